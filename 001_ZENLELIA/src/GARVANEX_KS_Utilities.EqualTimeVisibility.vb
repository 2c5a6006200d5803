' Decides which custody-cost controls on FrmMainWin99 are shown, and checks the children's
' custodian choices. SetAO261Visibility is the entry point: depending on SplitCustody() it shows
' either one EQUALTIME selector or a pair of MK/DK selectors, gives any unselected one index 1,
' then calls the matching EQUALTIME*VIS and EQUALEXPENSE*VIS subs. Those subs show or hide
' dependent combos and Label36 captions from the current SelectedIndex values, so they must run
' after the selectors are set. Several Label36 captions are shared by the MK and DK groups, and a
' sub hides a shared caption only when the other group's control is already hidden.
Option Compare Text

Partial Module GARVANEX_KS_Utilities

    ''' <summary>
    ''' Returns True when every child whose CHILDX box holds "X" has custodian index 2; an unmarked
    ''' child counts as passing, so with no child marked the result is True. Example: children 1 and
    ''' 2 marked with indexes 2 and 1 gives SIGN2 False and a False result. Any runtime error jumps
    ''' to BADSUB and returns the default False.
    ''' </summary>
    Public Function AreAllChildrenBoth() As Boolean
        On Error GoTo BADSUB
        Dim SIGN1 As Boolean
        Dim SIGN2 As Boolean
        Dim SIGN3 As Boolean
        Dim SIGN4 As Boolean
        Dim SIGN5 As Boolean
        Dim SIGN6 As Boolean

        SIGN1 = False
        SIGN2 = False
        SIGN3 = False
        SIGN4 = False
        SIGN5 = False
        SIGN6 = False

        ' Each of the six blocks repeats this test for one child; the custodian combo is read only
        ' when that child is marked, and Option Compare Text makes the "X" match case-insensitive
        ' anyway.
        If UCase(FrmMainWin99.CHILDX(1).Text) = "X" Then
            If FrmMainWin99.CHILD1CUSTODIAN.SelectedIndex = 2 Then SIGN1 = True
        Else
            SIGN1 = True
        End If

        If UCase(FrmMainWin99.CHILDX(2).Text) = "X" Then
            If FrmMainWin99.CHILD2CUSTODIAN.SelectedIndex = 2 Then SIGN2 = True
        Else
            SIGN2 = True
        End If

        If UCase(FrmMainWin99.CHILDX(3).Text) = "X" Then
            If FrmMainWin99.CHILD3CUSTODIAN.SelectedIndex = 2 Then SIGN3 = True
        Else
            SIGN3 = True
        End If

        If UCase(FrmMainWin99.CHILDX(4).Text) = "X" Then
            If FrmMainWin99.CHILD4CUSTODIAN.SelectedIndex = 2 Then SIGN4 = True
        Else
            SIGN4 = True
        End If

        If UCase(FrmMainWin99.CHILDX(5).Text) = "X" Then
            If FrmMainWin99.CHILD5CUSTODIAN.SelectedIndex = 2 Then SIGN5 = True
        Else
            SIGN5 = True
        End If

        If UCase(FrmMainWin99.CHILDX(6).Text) = "X" Then
            If FrmMainWin99.CHILD6CUSTODIAN.SelectedIndex = 2 Then SIGN6 = True
        Else
            SIGN6 = True
        End If

        ' All six flags must hold; otherwise the function leaves with its default value False.
        If SIGN1 And SIGN2 And SIGN3 And SIGN4 And SIGN5 And SIGN6 Then AreAllChildrenBoth = True : GoTo EXITSUB
        Exit Function
EXITSUB:
        Exit Function
BADSUB:
    End Function

    Public Sub SetAO261Visibility()
        If SplitCustody() Then
            FrmMainWin99.EQUALTIME.Visible = False
            ' Tag 0 marks that the single EQUALTIME selector is hidden; the other branch sets it
            ' to 1.
            FrmMainWin99.EQUALTIME.Tag = 0
            FrmMainWin99.EQUALEXPENSE.Visible = False
            FrmMainWin99.DIRECTPAIDBY.Visible = False
            FrmMainWin99.Label36(10).Visible = True
            FrmMainWin99.Label36(11).Visible = True
            FrmMainWin99.Label36(14).Visible = True
            ' An unselected combo gets index 1, so the VIS subs below never see -1 and take their
            ' non-zero branch for it.
            If FrmMainWin99.EQUALTIMEMK.SelectedIndex = -1 Then FrmMainWin99.EQUALTIMEMK.SelectedIndex = 1
            FrmMainWin99.EQUALTIMEMK.Visible = True
            If FrmMainWin99.EQUALTIMEDK.SelectedIndex = -1 Then FrmMainWin99.EQUALTIMEDK.SelectedIndex = 1
            FrmMainWin99.EQUALTIMEDK.Visible = True
            ' Lets queued window messages run before the dependent subs read the controls.
            Application.DoEvents()
            ' MK must run before DK: DKVIS reads EQUALEXPENSEMK.Visible and
            ' DIRECTPAIDBYMK.Visible, which MKVIS has just set, to decide whether shared captions
            ' may be hidden.
            SetAO261EQUALTIMEMKVIS()
            SetAO261EQUALTIMEDKVIS()
            ' The expense subs run only for time index 0, the only case in which the matching
            ' EQUALEXPENSE combo is shown. DK runs first so the MK sub's check of
            ' DIRECTPAIDBYDK.Visible sees the DK result.
            If FrmMainWin99.EQUALTIMEDK.SelectedIndex = 0 Then
                SetAO261EQUALEXPENSEDKVIS()
            End If
            If FrmMainWin99.EQUALTIMEMK.SelectedIndex = 0 Then
                SetAO261EQUALEXPENSEMKVIS()
            End If

        Else
            ' Without split custody every MK/DK control, its payer combos and captions Label36(10)
            ' to (17) are hidden before the single selector is shown.
            FrmMainWin99.EQUALTIMEMK.Visible = False
            FrmMainWin99.EQUALEXPENSEMK.Visible = False
            FrmMainWin99.EQUALTIMEDK.Visible = False
            FrmMainWin99.EQUALEXPENSEDK.Visible = False
            FrmMainWin99.Label36(10).Visible = False
            FrmMainWin99.Label36(11).Visible = False
            FrmMainWin99.Label36(12).Visible = False
            FrmMainWin99.Label36(13).Visible = False
            FrmMainWin99.Label36(14).Visible = False
            FrmMainWin99.Label36(15).Visible = False
            FrmMainWin99.Label36(16).Visible = False
            FrmMainWin99.Label36(17).Visible = False
            FrmMainWin99.DIRECTPAIDBY.Visible = False
            FrmMainWin99.DIRECTPAIDBYMK.Visible = False
            FrmMainWin99.DIRECTPAIDBYDK.Visible = False

            If FrmMainWin99.EQUALTIME.SelectedIndex = -1 Then FrmMainWin99.EQUALTIME.SelectedIndex = 1
            FrmMainWin99.EQUALTIME.Visible = True
            FrmMainWin99.EQUALTIME.Tag = 1
            Application.DoEvents()
            SetAO261EQUALTIMEVIS()
            ' As in the split branch, expense visibility follows only when EQUALTIME is at index
            ' 0.
            If FrmMainWin99.EQUALTIME.SelectedIndex = 0 Then
                SetAO261EQUALEXPENSEVIS()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Index 0 shows EQUALEXPENSEMK and its captions and hides the MK visit and EPTA fields. The
    ''' parenting-time controls are hidden only when EQUALTIMEDK is also 0; example MK=0, DK=1 keeps
    ''' PTUSERMODE visible.
    ''' </summary>
    Public Sub SetAO261EQUALTIMEMKVIS()
        If FrmMainWin99.EQUALTIMEMK.SelectedIndex = 0 Then
            FrmMainWin99.Label36(8).Visible = True
            FrmMainWin99.Label36(12).Visible = True
            FrmMainWin99.Label36(15).Visible = True
            FrmMainWin99.EQUALEXPENSEMK.Visible = True
            FrmMainWin99.EQUALEXPENSEMK.TabStop = True
            If FrmMainWin99.EQUALTIMEDK.SelectedIndex = 0 Then
                FrmMainWin99.PTUSERMODE.Visible = False
                FrmMainWin99.cmdSetPTPercent.Visible = False
                FrmMainWin99.cmdSetEPTPercent.Visible = False
                FrmMainWin99.cmdParenTime.Visible = False
                FrmMainWin99.Label4.Visible = False
                FrmMainWin99._Label32_36.Visible = False
                FrmMainWin99._Label32_37.Visible = False
                FrmMainWin99.Label5.Visible = True
            Else
                FrmMainWin99.PTUSERMODE.Visible = True
                ' Calls the form's handler directly with no sender, so its effects are reapplied
                ' for the current PTUSERMODE selection now that the combo is shown again.
                FrmMainWin99.PTUSERMODE_SelectedIndexChanged(Nothing, New System.EventArgs())
                FrmMainWin99.Label5.Visible = False
            End If
            FrmMainWin99.MOMVISITMK.Visible = False
            FrmMainWin99.MOMVISITMK.Visible = False
            FrmMainWin99.DADVISITMK.Visible = False
            FrmMainWin99.MOMEPTAMK.Visible = False
            FrmMainWin99.DADEPTAMK.Visible = False
            FrmMainWin99.Label8.Visible = True
            ' Writes the visibility of MOMVISITMK, DADVISITMK and Label8 to the console, ending
            ' with CR LF.
            Console.Write("Mom=" & FrmMainWin99.MOMVISITMK.Visible & "Dad=" & FrmMainWin99.DADVISITMK.Visible & "Label8=" & FrmMainWin99.Label8.Visible & vbCr & vbLf)
            FrmMainWin99.Label6.Visible = False
            FrmMainWin99._Label32_38.Visible = False
            FrmMainWin99.SUGGDADVISIT.Visible = False
            FrmMainWin99.SUGGDADVISITMK.Visible = False
            FrmMainWin99.mnuEqualPTWS.Visible = False
        Else
            FrmMainWin99.Label36(12).Visible = False
            ' Label36(8) is shared with the DK expense combo, so it stays up while EQUALEXPENSEDK
            ' is shown.
            If FrmMainWin99.EQUALEXPENSEDK.Visible = False Then
                FrmMainWin99.Label36(8).Visible = False
            End If
            FrmMainWin99.EQUALEXPENSEMK.Visible = False
            FrmMainWin99.EQUALEXPENSEMK.TabStop = False
            FrmMainWin99.Label36(12).Visible = False


            ' Captions 13 and 15 to 17 also serve the DK payer combo and are hidden only when that
            ' combo is hidden.
            If FrmMainWin99.DIRECTPAIDBYDK.Visible = False Then
                FrmMainWin99.Label36(15).Visible = False
                FrmMainWin99.Label36(13).Visible = False
                FrmMainWin99.Label36(16).Visible = False
                FrmMainWin99.Label36(17).Visible = False
            End If
            FrmMainWin99.DIRECTPAIDBYMK.Visible = False
            FrmMainWin99.DIRECTPAIDBYMK.TabStop = False
            FrmMainWin99.MOMVISITMK.Visible = True
            FrmMainWin99.DADVISITMK.Visible = True
            FrmMainWin99.MOMEPTAMK.Visible = True
            FrmMainWin99.DADEPTAMK.Visible = True
            FrmMainWin99.Label8.Visible = False
            FrmMainWin99.PTUSERMODE.Visible = True
            FrmMainWin99.PTUSERMODE_SelectedIndexChanged(Nothing, New System.EventArgs())
            FrmMainWin99.Label5.Visible = False
            ' Both branches hide mnuEqualPTWS; the DK index only decides whether SUGGMOMVISITDK is
            ' hidden as well.
            If FrmMainWin99.EQUALTIMEDK.SelectedIndex = 0 Then

                FrmMainWin99.SUGGMOMVISITDK.Visible = False
                FrmMainWin99.mnuEqualPTWS.Visible = False
            Else
                FrmMainWin99.mnuEqualPTWS.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Index 1 shows the MK payer combo; if that combo was left at index 2 it is reset to 0 as it
    ''' appears.
    ''' </summary>
    Public Sub SetAO261EQUALEXPENSEMKVIS()
        If FrmMainWin99.EQUALEXPENSEMK.SelectedIndex = 1 Then
            FrmMainWin99.DIRECTPAIDBYMK.Visible = True
            If FrmMainWin99.DIRECTPAIDBYMK.SelectedIndex = 2 Then FrmMainWin99.DIRECTPAIDBYMK.SelectedIndex = 0
            FrmMainWin99.DIRECTPAIDBYMK.TabStop = True
            FrmMainWin99.Label36(12).Visible = True
            FrmMainWin99.Label36(15).Visible = True
            FrmMainWin99.Label36(16).Visible = True
            FrmMainWin99.Label36(17).Visible = True
        Else
            ' Captions 15 to 17 stay up while the DK payer combo still uses them.
            If FrmMainWin99.DIRECTPAIDBYDK.Visible = False Then
                FrmMainWin99.Label36(15).Visible = False
                FrmMainWin99.Label36(16).Visible = False
                FrmMainWin99.Label36(17).Visible = False
            End If
            FrmMainWin99.DIRECTPAIDBYMK.Visible = False
            FrmMainWin99.DIRECTPAIDBYMK.TabStop = False
            FrmMainWin99.Label36(12).Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Mirror of the MK sub, with Label36(13) as the DK caption and the shared captions kept while
    ''' DIRECTPAIDBYMK is shown.
    ''' </summary>
    Public Sub SetAO261EQUALEXPENSEDKVIS()
        If FrmMainWin99.EQUALEXPENSEDK.SelectedIndex = 1 Then
            FrmMainWin99.DIRECTPAIDBYDK.Visible = True
            If FrmMainWin99.DIRECTPAIDBYDK.SelectedIndex = 2 Then FrmMainWin99.DIRECTPAIDBYDK.SelectedIndex = 0
            FrmMainWin99.DIRECTPAIDBYDK.TabStop = True
            FrmMainWin99.Label36(13).Visible = True
            FrmMainWin99.Label36(15).Visible = True
            FrmMainWin99.Label36(16).Visible = True
            FrmMainWin99.Label36(17).Visible = True
        Else
            FrmMainWin99.DIRECTPAIDBYDK.Visible = False
            FrmMainWin99.DIRECTPAIDBYDK.TabStop = False
            FrmMainWin99.Label36(13).Visible = False
            If FrmMainWin99.DIRECTPAIDBYMK.Visible = False Then
                FrmMainWin99.Label36(15).Visible = False
                FrmMainWin99.Label36(16).Visible = False
                FrmMainWin99.Label36(17).Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Single-selector version: index 1 shows DIRECTPAIDBY and captions 16 and 17, resetting a
    ''' leftover index 2 to 0; any other index hides them and drops them from the tab order.
    ''' </summary>
    Public Sub SetAO261EQUALEXPENSEVIS()
        If FrmMainWin99.EQUALEXPENSE.SelectedIndex = 1 Then
            FrmMainWin99.Label36(16).Visible = True
            FrmMainWin99.Label36(17).Visible = True
            FrmMainWin99.DIRECTPAIDBY.Visible = True
            If FrmMainWin99.DIRECTPAIDBY.SelectedIndex = 2 Then FrmMainWin99.DIRECTPAIDBY.SelectedIndex = 0
            FrmMainWin99.DIRECTPAIDBY.TabStop = True
        Else
            FrmMainWin99.Label36(16).Visible = False
            FrmMainWin99.Label36(17).Visible = False
            FrmMainWin99.DIRECTPAIDBY.Visible = False
            FrmMainWin99.DIRECTPAIDBY.TabStop = False
        End If
    End Sub

    ''' <summary>
    ''' Index 0 swaps the visit and EPTA fields for EQUALEXPENSE and always hides the parenting-time
    ''' controls, since there is no second selector to consult. Any other index reverses this and
    ''' also hides DIRECTPAIDBY and its captions, because their parent EQUALEXPENSE is hidden.
    ''' </summary>
    Public Sub SetAO261EQUALTIMEVIS()
        If FrmMainWin99.EQUALTIME.SelectedIndex = 0 Then
            FrmMainWin99.Label36(8).Visible = True
            FrmMainWin99.EQUALEXPENSE.Visible = True
            FrmMainWin99.EQUALEXPENSE.TabStop = True
            FrmMainWin99.MOMVISIT.Visible = False
            FrmMainWin99.DADVISIT.Visible = False
            FrmMainWin99.MOMEPTA.Visible = False
            FrmMainWin99.DADEPTA.Visible = False
            FrmMainWin99.PTUSERMODE.Visible = False
            FrmMainWin99.cmdSetPTPercent.Visible = False
            FrmMainWin99.cmdSetEPTPercent.Visible = False
            FrmMainWin99.cmdParenTime.Visible = False
            FrmMainWin99.Label4.Visible = False
            FrmMainWin99.Label6.Visible = False
            FrmMainWin99.SUGGDADVISITMK.Visible = False
            FrmMainWin99._Label32_36.Visible = False
            FrmMainWin99.SUGGMOMVISITDK.Visible = False
            FrmMainWin99._Label32_37.Visible = False
            FrmMainWin99._Label32_38.Visible = False
            FrmMainWin99.SUGGDADVISIT.Visible = False
            FrmMainWin99.Label5.Visible = True
            FrmMainWin99.mnuEqualPTWS.Visible = False

        Else

            FrmMainWin99.Label36(8).Visible = False
            FrmMainWin99.EQUALEXPENSE.Visible = False
            'tab modif
            FrmMainWin99.EQUALEXPENSE.TabStop = False
            FrmMainWin99.Label36(16).Visible = False
            FrmMainWin99.Label36(17).Visible = False
            FrmMainWin99.DIRECTPAIDBY.Visible = False
            'tab modif
            FrmMainWin99.DIRECTPAIDBY.TabStop = False
            FrmMainWin99.MOMVISIT.Visible = True
            FrmMainWin99.DADVISIT.Visible = True
            FrmMainWin99.MOMEPTA.Visible = True
            FrmMainWin99.DADEPTA.Visible = True
            FrmMainWin99.PTUSERMODE.Visible = True
            ' Re-runs the PTUSERMODE handler now that the combo is visible again, as the MK and DK
            ' subs do.
            FrmMainWin99.PTUSERMODE_SelectedIndexChanged(Nothing, New System.EventArgs())
            FrmMainWin99.Label5.Visible = False
            FrmMainWin99.mnuEqualPTWS.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Mirror of SetAO261EQUALTIMEMKVIS for the DK group, with _Label32_40 shown alongside
    ''' EQUALEXPENSEDK.
    ''' </summary>
    Public Sub SetAO261EQUALTIMEDKVIS()
        If FrmMainWin99.EQUALTIMEDK.SelectedIndex = 0 Then
            FrmMainWin99.Label36(8).Visible = True
            FrmMainWin99.EQUALEXPENSEDK.Visible = True
            FrmMainWin99.EQUALEXPENSEDK.TabStop = True
            If FrmMainWin99.EQUALTIMEMK.SelectedIndex = 0 Then 'If both are 0 then you can't do PT
                FrmMainWin99.PTUSERMODE.Visible = False
                FrmMainWin99.cmdSetPTPercent.Visible = False
                FrmMainWin99.cmdSetEPTPercent.Visible = False
                FrmMainWin99.cmdParenTime.Visible = False
                FrmMainWin99.Label4.Visible = False
                FrmMainWin99.Label6.Visible = False
                FrmMainWin99._Label32_38.Visible = False
                FrmMainWin99.Label5.Visible = True
            Else
                FrmMainWin99.PTUSERMODE.Visible = True
                FrmMainWin99.PTUSERMODE_SelectedIndexChanged(Nothing, New System.EventArgs())
                FrmMainWin99.Label5.Visible = False
            End If


            ' The DK visit and EPTA fields are hidden whatever the MK index is.
            FrmMainWin99.MOMVISITDK.Visible = False
            FrmMainWin99.DADVISITDK.Visible = False
            FrmMainWin99.MOMEPTADK.Visible = False
            FrmMainWin99.DADEPTADK.Visible = False
            FrmMainWin99._Label32_40.Visible = True
            FrmMainWin99._Label32_36.Visible = False
            FrmMainWin99._Label32_37.Visible = False
            FrmMainWin99.SUGGMOMVISITDK.Visible = False
            FrmMainWin99.SUGGDADVISIT.Visible = False
            FrmMainWin99.mnuEqualPTWS.Visible = False
        Else
            ' Label36(8) is hidden only when the MK expense combo no longer needs it.
            If FrmMainWin99.EQUALEXPENSEMK.Visible = False Then
                FrmMainWin99.Label36(8).Visible = False
            End If
            FrmMainWin99.EQUALEXPENSEDK.Visible = False
            FrmMainWin99.EQUALEXPENSEDK.TabStop = False
            FrmMainWin99.Label36(13).Visible = False
            ' This check also covers Label36(12), the MK caption, so while DIRECTPAIDBYMK is shown
            ' captions 12 and 15 to 17 all stay visible.
            If FrmMainWin99.DIRECTPAIDBYMK.Visible = False Then
                FrmMainWin99.Label36(12).Visible = False
                FrmMainWin99.Label36(15).Visible = False
                FrmMainWin99.Label36(16).Visible = False
                FrmMainWin99.Label36(17).Visible = False
            End If
            FrmMainWin99.DIRECTPAIDBYDK.Visible = False
            FrmMainWin99.DIRECTPAIDBYDK.TabStop = False
            FrmMainWin99.MOMVISITDK.Visible = True
            FrmMainWin99.DADVISITDK.Visible = True
            FrmMainWin99.MOMEPTADK.Visible = True
            FrmMainWin99.DADEPTADK.Visible = True
            FrmMainWin99._Label32_40.Visible = False
            FrmMainWin99.PTUSERMODE.Visible = True
            FrmMainWin99.PTUSERMODE_SelectedIndexChanged(Nothing, New System.EventArgs())
            FrmMainWin99.Label5.Visible = False
            ' As in the MK sub, mnuEqualPTWS is hidden either way; only the MK index 0 case also
            ' hides SUGGDADVISITMK.
            If FrmMainWin99.EQUALTIMEMK.SelectedIndex = 0 Then
                FrmMainWin99.SUGGDADVISITMK.Visible = False
                FrmMainWin99.mnuEqualPTWS.Visible = False
            Else
                FrmMainWin99.mnuEqualPTWS.Visible = False
            End If
        End If
    End Sub

End Module
