''' <summary>
''' Shares public values across the program and declares an external DLL routine.
''' </summary>
Module Module1
    Public year_Renamed As Short
    Public area As Double
    Public r6, r24 As Double
    Public cn As Double
    Public xlag As Double
    Public xktype As Double
    Public id As String

    ''' <summary>
    ''' ByRef passes each Short's address, so the DLL can overwrite the caller's values.
    ''' </summary>
    Declare Sub SDUH Lib "SDUH1.DLL" (ByRef Kopt As Short, ByRef kopt2 As Short)

End Module
