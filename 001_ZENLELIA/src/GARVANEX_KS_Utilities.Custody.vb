' Switches the main window between two layouts by custody type code: "F" or "M" shows one group of
' frames, print menu entries and adjustment controls, and any other code shows the alternate group
' with the DK/MK trustee and tax adjustment controls. Both paths read the APPLYENFORCEMENT field
' to choose whether trustee inputs or their labels appear. On the F/M path only the visit field
' matching the code stays editable. The code keeps no state of its own; it only sets properties on
' FrmMainWin99. Option Compare Text makes the string tests case-insensitive, so "f" and "m" behave
' like "F" and "M".
Option Compare Text
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility

Partial Module GARVANEX_KS_Utilities
    ''' <summary>
    ''' The Select sets bDisplay and bDisplay2nd to opposite values on every path. The block after
    ''' it uses them, so exactly one of the two control groups is visible when the sub returns.
    ''' </summary>
    Public Sub SetCUSTODIALDisplay(ByVal sType As String)
        Dim bDisplay As Boolean
        Dim bDisplay2nd As Boolean
        Dim varSetflag As Object
        ' Matching ignores case under Option Compare Text, so "m" takes this branch too. An empty
        ' or unknown code falls to Case Else.
        Select Case sType
            Case "F", "M"
                bDisplay = True
                bDisplay2nd = False
                ' A missing, blank or non-numeric field value is treated as 0, so the trustee
                ' input is shown rather than its label.
                varSetflag = GetSpecificField("APPLYENFORCEMENT")
                If Not IsNumeric(varSetflag) Then
                    varSetflag = 0
                End If
                ' The comparison is late-bound. A numeric string such as "1" or "1.0" equals 1 and
                ' selects the label instead of the TRUSTEE input.
                If varSetflag = 1 Then
                    FrmMainWin99.TRUSTEE.Visible = False
                    FrmMainWin99.Label32(42).Visible = True
                Else
                    FrmMainWin99.TRUSTEE.Visible = True
                    FrmMainWin99.Label32(42).Visible = False
                End If
                Dim blnTabstop As Boolean
                Dim blnTabStopDAD As Boolean
                ' Exactly one visit field becomes editable: MOMVISIT for "F" and DADVISIT for "M".
                ' The other is locked, greyed and set to 0.
                blnTabstop = (sType = "F")
                blnTabStopDAD = (sType = "M")
                'UPGRADE_WARNING: Couldn't resolve default property of object FrmMainWin99.MOMVISIT.TabStop. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                FrmMainWin99.MOMVISIT.TabStop = blnTabstop
                ' Locking the text, the dropdown and the ellipse together keeps every input route
                ' closed on the inactive visit field.
                FrmMainWin99.MOMVISIT.Locked = Not (blnTabstop)
                FrmMainWin99.MOMVISIT.LockedDropDown = Not (blnTabstop)
                FrmMainWin99.MOMVISIT.LockedEllipse = Not (blnTabstop) 'v19.7.1000.2
                FrmMainWin99.MOMVISIT.LockedDropDown = Not (blnTabstop)
                If blnTabstop Then
                    FrmMainWin99.MOMVISIT.CtlBackColor = System.Drawing.SystemColors.Window
                Else
                    'UPGRADE_WARNING: Couldn't resolve default property of object FrmMainWin99.MOMVISIT.CtlBackColor. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                    FrmMainWin99.MOMVISIT.CtlBackColor = System.Drawing.SystemColors.Control
                    ' Zeroing the locked field means a value entered under the other custody type
                    ' cannot persist here where it can no longer be edited.
                    FrmMainWin99.MOMVISIT.Text = 0
                End If
                'UPGRADE_WARNING: Couldn't resolve default property of object FrmMainWin99.DADVISIT.TabStop. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                FrmMainWin99.DADVISIT.TabStop = blnTabStopDAD
                FrmMainWin99.DADVISIT.Locked = Not (blnTabStopDAD)
                FrmMainWin99.DADVISIT.LockedDropDown = Not (blnTabStopDAD)
                FrmMainWin99.DADVISIT.LockedEllipse = Not (blnTabStopDAD) 'v19.7.1000.2
                FrmMainWin99.DADVISIT.LockedDropDown = Not (blnTabStopDAD)
                If blnTabStopDAD Then
                    FrmMainWin99.DADVISIT.CtlBackColor = System.Drawing.SystemColors.Window
                Else
                    'UPGRADE_WARNING: Couldn't resolve default property of object FrmMainWin99.DADVISIT.CtlBackColor. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                    FrmMainWin99.DADVISIT.CtlBackColor = System.Drawing.SystemColors.Control
                    FrmMainWin99.DADVISIT.Text = 0
                End If
                ' This runs only after both visit fields have their final lock state and values.
                SetParentingTimeAdjustmentDisplay()
                ' The three controls are centred inside Frame1(18), working in twips and
                ' converting back to pixels. For example, a frame Left of 1000 and Width of 3000
                ' with a control Width of 1000 gives 1000 + (3000 - 1000) / 2 = 2000 twips.
                FrmMainWin99.HOHADJ.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(FrmMainWin99.Frame1(18).Left) + (VB6.PixelsToTwipsX(FrmMainWin99.Frame1(18).Width) - VB6.PixelsToTwipsX(FrmMainWin99.HOHADJ.Width)) / 2) 'v19.7.1000.5 - was  SNCOMERCTHR (125)
                FrmMainWin99.SSDI.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(FrmMainWin99.Frame1(18).Left) + (VB6.PixelsToTwipsX(FrmMainWin99.Frame1(18).Width) - VB6.PixelsToTwipsX(FrmMainWin99.SSDI.Width)) / 2) 'v19.7.1000.5 - was  SNCOMERCTHR (125)
                FrmMainWin99.DEDUCTIONS.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(FrmMainWin99.Frame1(18).Left) + (VB6.PixelsToTwipsX(FrmMainWin99.Frame1(18).Width) - VB6.PixelsToTwipsX(FrmMainWin99.DEDUCTIONS.Width)) / 2) 'v19.7.1000.5 - was  SNCOMERCTHR (125)
            ' Any code other than F or M hides the single TRUSTEE input and switches to the
            ' alternate layout with separate DK and MK trustee controls.
            Case Else
                FrmMainWin99.TRUSTEE.Visible = False
                bDisplay = False
                bDisplay2nd = True
                ' A non-numeric value is coerced to 0 before the test, just as on the F/M path.
                varSetflag = GetSpecificField("APPLYENFORCEMENT")
                If Not IsNumeric(varSetflag) Then
                    varSetflag = 0
                End If
                If IsNumeric(varSetflag) Then
                    ' A value of 1 shows both labels and hides both TRUSTEEDK and TRUSTEEMK.
                    ' Otherwise both inputs are shown and their labels hidden, so the pairs always
                    ' change together.
                    If varSetflag = 1 Then
                        FrmMainWin99._Label32_24.Visible = True
                        FrmMainWin99.TRUSTEEDK.Visible = False
                        FrmMainWin99._Label32_41.Visible = True
                        FrmMainWin99.TRUSTEEMK.Visible = False
                    Else
                        FrmMainWin99._Label32_24.Visible = False
                        FrmMainWin99.TRUSTEEDK.Visible = True
                        FrmMainWin99._Label32_41.Visible = False
                        FrmMainWin99.TRUSTEEMK.Visible = True
                    End If
                Else
                    FrmMainWin99._Label32_24.Visible = False
                    FrmMainWin99.TRUSTEEDK.Visible = True
                    FrmMainWin99._Label32_41.Visible = False
                    FrmMainWin99.TRUSTEEMK.Visible = True
                End If
                ' Only DEDUCTIONS is re-centred on this path, using the same formula as the F/M
                ' branch.
                FrmMainWin99.DEDUCTIONS.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(FrmMainWin99.Frame1(18).Left) + (VB6.PixelsToTwipsX(FrmMainWin99.Frame1(18).Width) - VB6.PixelsToTwipsX(FrmMainWin99.DEDUCTIONS.Width)) / 2) 'v19.7.1000.5 - was  SNCOMERCTHR (125)
        End Select

        '10/14/05 attempt to turn off other objects
        FrmMainWin99.Frame1(6).Visible = bDisplay '- 10/4/05
        ' This is the F/M group: its frames, its SUGG adjustment fields and index 0 of each print
        ' menu all follow bDisplay.
        FrmMainWin99.Frame1(13).Visible = bDisplay '- 10/4/05
        FrmMainWin99.Frame1(3).Visible = bDisplay '- 10/4/05
        FrmMainWin99.Frame1(12).Visible = bDisplay '- 2008 CC 3.5.1059.0
        FrmMainWin99.Frame1(11).Visible = bDisplay '- 2008 CC 3.5.1059.0
        FrmMainWin99.Frame1(9).Visible = bDisplay '- 2008 CC 3.5.1059.0
        FrmMainWin99.Frame1(8).Visible = bDisplay '- 2008 CC 3.5.1059.0
        FrmMainWin99.SUGGTAXADJUST.Visible = bDisplay '- 2008 CC 3.5.1059.0
        FrmMainWin99.mnuPrtPage1(0).Visible = bDisplay '- 2008 CC 3.5.1059.0
        FrmMainWin99.mnuPrtPage2(0).Visible = bDisplay '- 2008 CC 3.5.1059.0
        FrmMainWin99.mnuPrtWorksheet(0).Visible = bDisplay '- 2008 CC 3.5.1059.0
        FrmMainWin99.SUGGENFORCEMENT.Visible = bDisplay '- v19.0.1070.1
        FrmMainWin99.HOHADJ.Visible = bDisplay  ' - Child 1 Plus Child 2 Plus child 3 Deviation Threshold v19.7.1000.2 v2021

        FrmMainWin99.SSDI.Visible = bDisplay ' v19.3.1011.1
        ' This is the alternate group: its frames, the DK/MK tax adjustment fields and print menu
        ' indices 1 and 2 all follow bDisplay2nd, the opposite of the group above.
        FrmMainWin99._Frame1_5.Visible = bDisplay2nd '- 10/4/05
        FrmMainWin99.Frame1(14).Visible = bDisplay2nd '- 10/4/05
        FrmMainWin99.Frame1(15).Visible = bDisplay2nd '- 10/4/05
        FrmMainWin99.Frame1(18).Visible = bDisplay2nd '- 2008 CC 3.5.1059.0
        FrmMainWin99._Frame1_19.Visible = bDisplay2nd '- 10/4/05
        FrmMainWin99.SUGGTAXADJUSTDK.Visible = bDisplay2nd
        FrmMainWin99.SUGGTAXADJUSTMK.Visible = bDisplay2nd
        FrmMainWin99._Label32_11.Visible = bDisplay2nd
        FrmMainWin99.mnuPrtPage1(1).Visible = bDisplay2nd
        FrmMainWin99.mnuPrtPage1(2).Visible = bDisplay2nd
        FrmMainWin99.mnuPrtPage2(1).Visible = bDisplay2nd
        FrmMainWin99.mnuPrtPage2(2).Visible = bDisplay2nd
        FrmMainWin99.mnuPrtWorksheet(1).Visible = bDisplay2nd
        FrmMainWin99.mnuPrtWorksheet(2).Visible = bDisplay2nd


    End Sub

    ''' <summary>
    ''' Shows all six child rows by calling each child visibility routine with True, in order from
    ''' child 1 to child 6.
    ''' </summary>
    Public Sub SetVisChildRows(iNumchildren As Short)

        child1visibility(True)
        child2visibility(True)
        child3visibility(True)
        child4visibility(True)
        child5visibility(True)
        child6visibility(True)


    End Sub

End Module
