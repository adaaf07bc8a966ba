' Writes AESCOM.DAT, a plain-text file of values one per line, whose content depends on the module
' chosen by WhereItsAt and on the IdeasMode, UpdateGIS, shortcut, ChangeParams and ChangeControl
' flags shared with the rest of the form. MakeAESCOM2 runs first, then the file is recreated and
' XX and IdeasMode are written as its first two lines. Exactly one If/ElseIf branch then appends
' that module's block, which is ten lines in most cases, so a typical file holds twelve lines.
' Modules 13 to 17, unmatched WhereItsAt values and flag values outside those tested leave the
' block short or empty.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class frmSIMS
    Inherits System.Windows.Forms.Form

    Private Sub MakeAESCOM()
        ' MakeAESCOM2 finishes its work before AESCOM.DAT is touched, so whatever it does has
        ' already happened even if the open below fails.
        MakeAESCOM2()

        Dim ff As Object
        Dim fc As Object
        ' FreeFile returns a file number that is not in use; it is held in an Object, so every
        ' call below converts it with CInt.
        ff = FreeFile
        ' The parts are joined with no separator, so rensaviaPath and ratscxPath must already end
        ' in one or the names run together.
        fc = rensaviaPath & ratscxPath & "AESCOM.DAT"
        ' Output mode creates the file or empties an existing one, so each call rewrites
        ' AESCOM.DAT from scratch instead of appending; there is no error handler here, so a
        ' failed open propagates to the caller.
        FileOpen(ff, fc, OpenMode.Output)

        ' These two header lines are written for every WhereItsAt value, including values with no
        ' branch, so a successfully opened file always has at least two lines.
        PrintLine(CInt(ff), XX)
        PrintLine(CInt(ff), IdeasMode)

        Dim i As Object

        ' WhereItsAt values outside 1 to 23 match no branch, and the file then holds only the two
        ' header lines.
        If WhereItsAt = 1 Then '1 River hydraulics module
            ' The inner tests match exactly 0 and 1 with no Else, so an IdeasMode or UpdateGIS of,
            ' say, 2 writes nothing for this module.
            If IdeasMode = 0 Then
                If UpdateGIS = 0 Then
                    ' With UpdateGIS 0 the block is ten zero values; with UpdateGIS 1 the first of
                    ' the ten becomes 00007.00000 and nine zeros follow, so the count stays at
                    ' ten.
                    For i = 1 To 10 Step 1
                        PrintLine(CInt(ff), "00000.00000")
                    Next i
                ElseIf UpdateGIS = 1 Then
                    PrintLine(CInt(ff), "00007.00000")
                    For i = 1 To 9 Step 1
                        PrintLine(CInt(ff), "00000.00000")
                    Next i
                End If
            ElseIf IdeasMode = 1 Then 'IDEAS Mode
                If UpdateGIS = 0 Then
                    ' In IDEAS mode without a GIS update the block is 00004.00000 followed by nine
                    ' zeros (one written singly, eight in the loop); with UpdateGIS 1 it is
                    ' identical to the non-IDEAS GIS case.
                    PrintLine(CInt(ff), "00004.00000")
                    PrintLine(CInt(ff), "00000.00000")
                    For i = 1 To 8 Step 1
                        PrintLine(CInt(ff), "00000.00000")
                    Next i
                ElseIf UpdateGIS = 1 Then
                    PrintLine(CInt(ff), "00007.00000")
                    For i = 1 To 9 Step 1
                        PrintLine(CInt(ff), "00000.00000")
                    Next i
                End If
            End If
        ElseIf WhereItsAt = 2 Then '2 River sediment transport
            ' Module 2 reads no flags and always writes 00005.00000 followed by nine zeros.
            PrintLine(CInt(ff), "00005.00000")
            For i = 1 To 9 Step 1
                PrintLine(CInt(ff), "00000.00000")
            Next i
        ElseIf WhereItsAt = 3 Then '3 Plant growth
            PrintLine(CInt(ff), "00005.00000")
            PrintLine(CInt(ff), "00006.00000")
            For i = 1 To 8 Step 1
                PrintLine(CInt(ff), "00000.00000")
            Next i
        ElseIf WhereItsAt = 4 Then '4 Reservoir hydraulics
            ' The two single lines plus the eight-pass loop write ten zeros, the same output as
            ' module 12's ten-pass loop.
            PrintLine(CInt(ff), "00000.00000")
            PrintLine(CInt(ff), "00000.00000")
            For i = 1 To 8 Step 1
                PrintLine(CInt(ff), "00000.00000")
            Next i
        ElseIf WhereItsAt = 5 Then '5 Physical controls module
            ' Modules 5 and 22 are the only ones that write the short "1.0" form instead of the
            ' padded form. Shortcut 1 gives 1.0, 1.0 and shortcut 0 gives 1.0, 2.0, each followed
            ' by eight zeros; any other shortcut value writes nothing.
            If shortcut = 1 Then
                PrintLine(CInt(ff), "1.0")
                PrintLine(CInt(ff), "1.0")
                For i = 1 To 8 Step 1
                    PrintLine(CInt(ff), "00000.00000")
                Next i
            ElseIf shortcut = 0 Then
                PrintLine(CInt(ff), "1.0")
                PrintLine(CInt(ff), "2.0")
                For i = 1 To 8 Step 1
                    PrintLine(CInt(ff), "00000.00000")
                Next i
            End If
        ElseIf WhereItsAt = 6 Then '6 Wasteload allocation
            PrintLine(CInt(ff), "00002.00000")
            PrintLine(CInt(ff), "00003.00000")
            For i = 1 To 8 Step 1
                PrintLine(CInt(ff), "00000.00000")
            Next i
        ElseIf WhereItsAt = 7 Then '7 Streambank/Lakeshore erosion
            PrintLine(CInt(ff), "00002.00000")
            PrintLine(CInt(ff), "00001.00000")
            For i = 1 To 8 Step 1
                PrintLine(CInt(ff), "00000.00000")
            Next i
        ElseIf WhereItsAt = 8 Then '8 Annual Damage assessment
            PrintLine(CInt(ff), "00001.00000")
            PrintLine(CInt(ff), "00002.00000")
            For i = 1 To 8 Step 1
                PrintLine(CInt(ff), "00000.00000")
            Next i
        ElseIf WhereItsAt = 9 Then '9 Navigation Project Evaluation
            PrintLine(CInt(ff), "00002.00000")
            PrintLine(CInt(ff), "00005.00000")
            For i = 1 To 8 Step 1
                PrintLine(CInt(ff), "00000.00000")
            Next i
        ElseIf WhereItsAt = 10 Then '10 Water release forecasting
            PrintLine(CInt(ff), "00002.00000")
            PrintLine(CInt(ff), "00002.00000")
            For i = 1 To 8 Step 1
                PrintLine(CInt(ff), "00000.00000")
            Next i
        ElseIf WhereItsAt = 11 Then '11 Navigation Touring Model
            ' Outside IDEAS mode module 11 writes ten zeros; in IDEAS mode the first line depends
            ' on ChangeParams, with 0 giving 00002.00000 and 1 giving 00001.00000.
            If IdeasMode = 0 Then
                For i = 1 To 10 Step 1
                    PrintLine(CInt(ff), "00000.00000")
                Next i
            ElseIf IdeasMode = 1 Then
                If ChangeParams = 0 Then
                    PrintLine(CInt(ff), "00002.00000")
                ElseIf ChangeParams = 1 Then
                    PrintLine(CInt(ff), "00001.00000")
                Else
                    ' This test has an Else, so any other ChangeParams value still writes a line
                    ' and the block stays at ten.
                    PrintLine(CInt(ff), "00000.00000")
                End If
                For i = 1 To 9 Step 1
                    PrintLine(CInt(ff), "00000.00000")
                Next i
            End If
        ElseIf WhereItsAt = 12 Then '12 Reservoir Regulation Model
            For i = 1 To 10 Step 1
                PrintLine(CInt(ff), "00000.00000")
            Next i
        ElseIf WhereItsAt = 13 Then '13 Bank Hardness
        ElseIf WhereItsAt = 14 Then '14 Therompokes
        ElseIf WhereItsAt = 15 Then '15 EPRI Spillway
        ElseIf WhereItsAt = 16 Then '16 Columbia River model
        ElseIf WhereItsAt = 17 Then '17 Threshold Analysis
        ElseIf WhereItsAt = 18 Then '18 Bank Erosion
            ' Modules 18, 19 and 20 share one shape: ten zeros, unless IDEAS mode is on with
            ' shortcut 0, where the first value is 00005.00000, 00003.00000 or 00002.00000
            ' respectively. Any nonzero shortcut falls to the Else and writes ten zeros.
            If IdeasMode = 0 Then
                For i = 1 To 10 Step 1
                    PrintLine(CInt(ff), "00000.00000")
                Next i
            ElseIf IdeasMode = 1 Then
                If shortcut = 0 Then
                    PrintLine(CInt(ff), "00005.00000")
                    For i = 1 To 9 Step 1
                        PrintLine(CInt(ff), "00000.00000")
                    Next i
                Else
                    For i = 1 To 10 Step 1
                        PrintLine(CInt(ff), "00000.00000")
                    Next i
                End If
            End If
        ElseIf WhereItsAt = 19 Then '19 Flood Damage
            If IdeasMode = 0 Then
                For i = 1 To 10 Step 1
                    PrintLine(CInt(ff), "00000.00000")
                Next i
            ElseIf IdeasMode = 1 Then
                If shortcut = 0 Then
                    PrintLine(CInt(ff), "00003.00000")
                    For i = 1 To 9 Step 1
                        PrintLine(CInt(ff), "00000.00000")
                    Next i
                Else
                    For i = 1 To 10 Step 1
                        PrintLine(CInt(ff), "00000.00000")
                    Next i
                End If
            End If
        ElseIf WhereItsAt = 20 Then '20 Water Quality
            If IdeasMode = 0 Then
                For i = 1 To 10 Step 1
                    PrintLine(CInt(ff), "00000.00000")
                Next i
            ElseIf IdeasMode = 1 Then
                If shortcut = 0 Then
                    PrintLine(CInt(ff), "00002.00000")
                    For i = 1 To 9 Step 1
                        PrintLine(CInt(ff), "00000.00000")
                    Next i
                Else
                    For i = 1 To 10 Step 1
                        PrintLine(CInt(ff), "00000.00000")
                    Next i
                End If
            End If
        ElseIf WhereItsAt = 21 Then '21 Navigation cost estimation
            ' Module 21 is the only one whose non-IDEAS block starts with a nonzero value. That
            ' block equals IDEAS mode with a nonzero shortcut, while IDEAS mode with shortcut 0
            ' inserts 00001.00000 as the second line and writes one zero fewer.
            If IdeasMode = 0 Then
                PrintLine(CInt(ff), "00002.00000")
                For i = 1 To 9 Step 1
                    PrintLine(CInt(ff), "00000.00000")
                Next i
            ElseIf IdeasMode = 1 Then
                If shortcut = 0 Then
                    PrintLine(CInt(ff), "00002.00000")
                    PrintLine(CInt(ff), "00001.00000")
                    For i = 1 To 8 Step 1
                        PrintLine(CInt(ff), "00000.00000")
                    Next i
                Else
                    PrintLine(CInt(ff), "00002.00000")
                    For i = 1 To 9 Step 1
                        PrintLine(CInt(ff), "00000.00000")
                    Next i
                End If
            End If
        ElseIf WhereItsAt = 22 Then '22 Technology evaluation
            PrintLine(CInt(ff), "00001.00000")
            ' The second line reflects ChangeControl as 1.0 or 0.0; any other value skips it,
            ' leaving nine lines instead of ten.
            If ChangeControl = 1 Then
                PrintLine(CInt(ff), "1.0")
            ElseIf ChangeControl = 0 Then
                PrintLine(CInt(ff), "0.0")
            End If
            For i = 1 To 8 Step 1
                PrintLine(CInt(ff), "00000.00000")
            Next i
        ElseIf WhereItsAt = 23 Then '23 Lock Delay
            PrintLine(CInt(ff), "00003.00000")
            PrintLine(CInt(ff), "00004.00000")
            For i = 1 To 8 Step 1
                PrintLine(CInt(ff), "00000.00000")
            Next i
        End If

        ' FileClose takes a ParamArray of file numbers and closes every open file when given none,
        ' so the one number is packed into an array to close only this file's handle.
        Dim hh(0) As Integer
        hh(0) = CInt(ff)
        FileClose((hh))
    End Sub
End Class
