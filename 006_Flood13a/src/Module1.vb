' Holds the program-wide state that the forms share: input file names, the mode switch
' ProcessValue, stream flags, and many numeric parameters. It also holds basin and node arrays and
' the path prefix g_path. It declares the external routine FLD03 in fld13.dll, which the forms
' call after writing a parameter file into g_path. SizeMe maximizes any form passed to it. Values
' set by one form stay in these fields for the next form or call to read, so the order in which
' forms run decides what each sees.
Option Strict Off
Option Explicit On
Module Module1
	'----------------------------------------------------------
	'PROGRAM BASED ON:
	' DETENTION BASIN ALGORITHMS FOR MICROCOMPUTERS
	' MODELS: PSITES, BTECH AND PONDS
	' REVISED BTECH MODEL
	' VENTURA COUNTY HYDROLOGY MANUAL
	' CHAPTER 7, FLOOD CONTROL BASIN
	
    Public kautho(20) As Short
    ''' <summary>
    ''' frmzero reads elements 1 to 5 and treats a 0 as an empty stream; element 0 is not read by
    ''' the code shown.
    ''' </summary>
    Public istream(5) As Short 'int. value of stream number

	'VB Changes
	'USER CHANGES
	Public fldfile As String
	Public banfile As String
	''' <summary>
	''' A value of 3 takes frmzero down the editing path: it writes fld03.zzz, passes 36 to FLD03
	''' and opens frmeditorw. Any other value writes fld03.xyz, passes 10 and opens FrmOutput.
	''' </summary>
	Public ProcessValue As Short
	Public UnitsValue As Short
	
	
	'Variables previously defined elsewhere
	Public kkuh, irain, iday, ishape, iroute, isub, kadj, jcom As Short
	Public kxoc, iuhx, kauth As Short
    Public dafarea As Double
    Public xyear As Double
    ''' <summary>
    ''' frmzero sets this to -222222 before writing it, and the field keeps that value afterwards.
    ''' </summary>
    Public finit As Double
    Public zn1 As Double
    Public zn2 As Double
    Public zn11 As Double
    Public kvar As Short
    ''' <summary>
    ''' With ProcessValue 3 this is written as the first line of fld03.zzz, and a value of 3 makes
    ''' frmzero prefill its text box from xna.
    ''' </summary>
    Public kedit As Short
    Public kko As Short
    Public ksum As Short
    Public popt As Short
    Public olag As Double
    Public xkode1 As Double
    Public daopt As Double
    Public xoc As Double
    Public xitm As Double
    Public xksoil As Double
    Public xlag As Double
    Public area As Double
    Public bascon As Double
    Public vsl As Double
    Public slp As Double
    ''' <summary>
    ''' Holds the stream number entered in frmzero; it is accepted only in the range 1 to 5, and
    ''' fractions are kept as typed.
    ''' </summary>
    Public xna As Double
    Public xnb As Double
    Public time1 As Double
    Public time2 As Double
    Public xyear1 As Double
    Public xktype As Double
    Public pv1 As Double
    Public pf As Double
    Public pm As Double
    Public pv2 As Double
    Public pd As Double
    Public xl As Double
    Public xlca As Double
    Public hh As Double
    Public xn As Double
    Public r5 As Double
    Public r30 As Double
    Public r1 As Double
    Public r3 As Double
    Public r6 As Double
    Public r24 As Double
    Public fx5 As Double
    Public fx30 As Double
    Public fx1 As Double
    Public fx3 As Double
    Public fx6 As Double
    Public fx24 As Double
    Public cn As Double
    Public xkstorm As Double
    Public slope As Double
    Public fm As Double
    Public vsl2 As Double
    Public slp2 As Double
    Public vsl3 As Double
    Public slp3 As Double
    Public vsl4 As Double
    Public slp4 As Double
    Public vsl5 As Double
    Public slp5 As Double
    Public r2d As Double
    Public r3d As Double
    Public r4d As Double
    Public r5d As Double
    Public qcap As Double
    Public fby As Double
    Public qe1 As Double
    Public qp1 As Double
    Public qe2 As Double
    Public qp2 As Double
    Public qe3 As Double
    Public qp3 As Double
    Public qe4 As Double
    Public qp4 As Double
    Public qe5 As Double
    Public qp5 As Double
    Public deads As Double
    Public s0 As Double
    Public v0 As Double
    Public nbasin As Short
    Public xinf As Double
    Public e1 As Double
    Public e2 As Double
    Public xlp As Double
    Public xnp As Double
    Public diam As Double
    Public xkopt As Double
    Public cinp As Double
    Public bb As Double
    Public z As Double
    Public xx As Double
    Public xv0 As Double
    Public pb As Double
    Public delt As Double
    Public xarea As Double
    Public xmm As Double
    Public dnafile As String
    Public xchan As Double
    Public xold As Double
    Public xnew As Double
    Public tp1 As Double
    Public tp2 As Double
    Public tp3 As Double
    Public tp4 As Double
    Public tp5 As Double
    Public tp6 As Double
    Public xdtopt As Double
    Public filexdt As String
    Public nnxdt As Short
    Public kdatab As Short
    Public kdatab1 As Short
    ''' <summary>
    ''' Prepended directly to bare file names such as fld03.zzz with no separator added, so it must
    ''' already end in one.
    ''' </summary>
    Public g_path As String

    ''' <summary>
    ''' Both arguments are passed by reference, so the library routine can change the caller's
    ''' variables.
    ''' </summary>
    Declare Sub FLD03 Lib "fld13.dll" (ByRef Kopt As Short, ByRef kopt2 As Short)
    ''' <summary>
    ''' Each array declared with an upper bound of 40 has 41 elements, indexed 0 to 40.
    ''' </summary>
    Public bdepth(40) As Double
    Public bout(40) As Double
    Public bvol(40) As Double
    Public useri(100) As Double
    Public userf(100) As Double
    Public upnode(20) As Double
    Public dwnode(20) As Double
    Public code(20) As Double
    Public earea(20) As Double
    Public uarea(20) As Double

    Public Sub SizeMe(ByRef objForm As Form)
        '--------------------------------------------
        'SizeMe Mod resizes the form to fit the screen:
        'Arguments: objForm (form object)
        'Called by:   User-Defined
        'Calls: n/a

        objForm.WindowState = System.Windows.Forms.FormWindowState.Maximized  'fits form
    End Sub
End Module
