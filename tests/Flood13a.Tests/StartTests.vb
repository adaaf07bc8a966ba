Imports System.IO
Imports Xunit
Imports Flood13a

Public Class StartTests
    ' Start: FrmFlood's Load asks FLD03(0) for the licence file FLD03.ZZZ, reads 20 zeros (demo) and deletes it.
    <Fact>
    Public Sub StartReadsTheDemoLicence()
        Using w = Lay(), a As New Answerer()
            kautho(11) = 5
            Forms.FrmFlood.Show()
            Assert.Empty(a.Messages)
            Assert.Equal(0, kautho(11))
            Assert.False(WorkExists("FLD03.ZZZ"))
            Assert.Equal("c:\rensavia2013\hydrosft\floodx\", g_path)
        End Using
    End Sub

    ' New data file: each missing choice is named; Cancel in the file dialog stays here; with all made, the file dialog's
    ' name goes to FrmCont, whose OK writes the model (FLD03 1) and shows FrmPro.
    <Fact>
    Public Sub NewDataFileNeedsEveryChoice()
        Using w = Lay(), a As New Answerer()
            Dim f As FrmFlood = Forms.FrmFlood
            f.Show()
            f.cmmContinue.PerformClick()
            Assert.Equal("Nothing chosen!", a.Last)
            f.OptNew.Checked = True
            f.cmmContinue.PerformClick()
            Assert.Equal("Modeling Option is Not Selected ", a.Last)
            f.Optln.Checked = True
            f.cmmContinue.PerformClick()
            Assert.Equal("Module is Not Selected ", a.Last)
            f.Optuh1.Checked = True
            f.cmmContinue.PerformClick()
            Assert.Equal("Units of Measurement is Not Selected ", a.Last)
            f.optImperial.Checked = True
            f.cmmContinue.PerformClick()
            Assert.Equal("Rainfall Option is Not Selected ", a.Last)
            f.Optrain1.Checked = True
            f.cmmContinue.PerformClick()   ' the file dialog cancelled: nothing goes on
            Assert.False(Forms.FrmCont.Visible)
            Assert.Equal("Rainfall Option is Not Selected ", a.Last)
            Dim name As String = Path.Combine(w.Path, "new.fld")
            a.OnDialog = Sub(d) AnswerFile(d, name)
            f.cmmContinue.PerformClick()
            Assert.Equal(name, fldfile)
            Assert.Equal(11, kkuh)
            Dim c As FrmCont = Forms.FrmCont
            c.CmmJcNext.PerformClick()
            Assert.Equal("Design Storm Pattern Duration is Not Selected ", a.Last)
            c.Optiday1.Checked = True : c.Optjcom1.Checked = True : c.Optkadj1.Checked = True
            c.CmmJcNext.PerformClick()
            Assert.True(Forms.FrmPro.Visible)
            Dim m As String() = File.ReadAllLines(name)
            Assert.StartsWith("FLOODSCX MODEL", m(0))
            Assert.Equal({"-120299", "11", "0", "2"}, m.Skip(2).Take(4).ToArray())
        End Using
    End Sub
End Class
