''' <summary>
''' Keeps program-wide state as public constants, scalars and fixed-size arrays, and declares the
''' external procedure CH102, so any code in the project can share these values directly.
''' </summary>
Module CH1
    Public Const g_FRM_HEIGHT As Short = 10875
    Public Const g_FRM_WIDTH As Short = 15030
    Public g_strBanner(3) As String
    Public UnitsValue As Short
    ''' <summary>
    ''' A bound of 50 gives indices 0 through 50, so each Loss array holds 51 entries.
    ''' </summary>
    Public LossArea(50) As Double
    Public LossAp(50) As Double
    Public LossAmc(50) As Double
    Public LossFp(50) As Double
    Public ProcessValue As Short
    Public Kvar As Short
    Public Kauth As Short
    Public D24 As Double
    Public Koption As Short
    Public Amc As Double
    Public OptFp As Double

    Public Kbanout As Double
    Public Fl2 As Double
    Public ch1file As String
    Public xtc As Double
    Public path As String
    Public g_bCountySB As Boolean 'g_bCounty added
    ''' <summary>
    ''' Both arguments are ByRef, so the DLL can change the caller's variables; the DLL must exist
    ''' at this absolute path when CH102 is first called.
    ''' </summary>
    Public Declare Sub CH102 Lib "c:\solbetor\hydrosft\ch1\CH113.DLL" (ByRef Kopt As Short, ByRef kopt2 As Short)
End Module
