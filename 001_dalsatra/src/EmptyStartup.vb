''' <summary>
''' Declares an empty class that has no members, fields or behavior.
''' </summary>
Class EmptyStartup

End Class
