Imports Xunit
Imports Flood13a

' The mended slips the jobs rest on.
Public Class SlipTests
    ' A stream number out of range is told as out of range (not as an empty stream) in frmpipe, frmadd and frmwrite.
    <Fact>
    Public Sub OutOfRangeStreamNumbersSayTheRange()
        Using a As New Answerer(), w = Lay()
            NewModel(w) : istream(1) = 1
            Const Range As String = "Please enter stream number in range [1 to 5]"
            Choose(Forms.FrmPro.opt4, "1", "2")
            Assert.True(Leave(Forms.frmpipe.txtxna, "7"))
            Assert.Equal(Range, a.Last)
            Forms.frmpipe.Close()
            Choose(Forms.FrmPro.opt7, "1", "2")
            Key(Forms.frmadd.Txtxna, "1")
            Assert.True(Leave(Forms.frmadd.txtxnb, "9"))
            Assert.Equal(Range, a.Last)
            Forms.frmadd.Close()
            Choose(Forms.FrmPro.Opt103, "1", "2")
            Assert.True(Leave(Forms.frmwrite.Txtxna, "0"))
            Assert.Equal(Range, a.Last)
        End Using
    End Sub

    ' Accept marks the stream the checks chose (2.7 is stream 2, as Fix gives), not the rounded one.
    <Fact>
    Public Sub AcceptMarksTheTruncatedStream()
        Using a As New Answerer(), w = Lay()
            NewModel(w) : istream(2) = 1
            Choose(Forms.FrmPro.opt11, "1", "2")
            Key(Forms.frmview.txtxna, "2.7") : Key(Forms.frmview.Txttime1, "0") : Key(Forms.frmview.Txttime2, "9")
            Forms.frmview.Command1.PerformClick()
            Accept()
            Assert.Equal(0, istream(3))
            Assert.Equal(1, istream(2))
        End Using
    End Sub
End Class
