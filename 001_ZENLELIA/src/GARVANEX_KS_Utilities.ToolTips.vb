' Sets hover help text on the main window's input controls through one shared ToolTip component,
' and writes trustee-fee settings into named cells of a spreadsheet object. The two routines share
' no state: the tooltip routine touches only FrmMainWin99 controls, and SetTrusteeFee touches only
' F1Book1. In SetTrusteeFee, each assignment to Selection picks a named cell and the Entry
' assignment right after it writes into that cell, so those pairs must stay together and in order.
' Option Compare Text makes string comparisons in this module case-insensitive, so a lowercase fee
' code matches the same branch as its uppercase form.
Option Compare Text
Option Strict Off
Option Explicit On

Imports AxFPSpreadADO
Imports System.Windows.Forms
Imports Microsoft.VisualBasic.Compatibility
Imports VB = Microsoft.VisualBasic
Imports System.IO
Imports System.Math
Imports Microsoft.Win32
Imports System.management
Imports System.Security.Cryptography

Partial Module GARVANEX_KS_Utilities

    Public Sub setToolTipTextFRMMAINWIN()
        ' With Resume Next, a SetToolTip call that fails is skipped and the calls after it still
        ' run, so one missing or renamed control never stops the rest of the form from getting its
        ' text, and the caller never sees an error.
        On Error Resume Next
        ' The six child rows get identical text in each group below, differing only in the row
        ' number inside the control name; a new child row needs its own line added to every group.
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.CHILD1NAME, "Enter the child's first name - click ... to delete child")
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.CHILD2NAME, "Enter the child's first name - click ... to delete child")
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.CHILD3NAME, "Enter the child's first name - click ... to delete child")
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.CHILD4NAME, "Enter the child's first name - click ... to delete child")
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.CHILD5NAME, "Enter the child's first name - click ... to delete child")
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.CHILD6NAME, "Enter the child's first name - click ... to delete child")
        ' This text only advises the user on date formats; nothing in this routine parses or
        ' checks the dates entered.
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.CHILD1BIRTHDATE, "You may use MMDDYY or MMDDYYYY format")
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.CHILD2BIRTHDATE, "You may use MMDDYY or MMDDYYYY format")
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.CHILD3BIRTHDATE, "You may use MMDDYY or MMDDYYYY format")
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.CHILD4BIRTHDATE, "You may use MMDDYY or MMDDYYYY format")
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.CHILD5BIRTHDATE, "You may use MMDDYY or MMDDYYYY format")
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.CHILD6BIRTHDATE, "You may use MMDDYY or MMDDYYYY format")
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.CHILD1CLAIMEDBY, "Who claims this child as a dependent?")
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.CHILD2CLAIMEDBY, "Who claims this child as a dependent?")
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.CHILD3CLAIMEDBY, "Who claims this child as a dependent?")
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.CHILD4CLAIMEDBY, "Who claims this child as a dependent?")
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.CHILD5CLAIMEDBY, "Who claims this child as a dependent?")
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.CHILD6CLAIMEDBY, "Who claims this child as a dependent?")
        ' The petitioner and respondent day-care groups differ only in which party the text names;
        ' MOM-prefixed controls get petitioner wording and DAD-prefixed controls get respondent
        ' wording, a pairing kept throughout the routine.
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.CHILD1DAYCAREMOMAMT, "Enter the amount that the petitioner pays this child's day care")
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.CHILD2DAYCAREMOMAMT, "Enter the amount that the petitioner pays this child's day care")
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.CHILD3DAYCAREMOMAMT, "Enter the amount that the petitioner pays this child's day care")
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.CHILD4DAYCAREMOMAMT, "Enter the amount that the petitioner pays this child's day care")
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.CHILD5DAYCAREMOMAMT, "Enter the amount that the petitioner pays this child's day care")
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.CHILD6DAYCAREMOMAMT, "Enter the amount that the petitioner pays this child's day care")
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.CHILD1DAYCAREDADAMT, "Enter the amount that the respondent pays this child's day care")
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.CHILD2DAYCAREDADAMT, "Enter the amount that the respondent pays this child's day care")
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.CHILD3DAYCAREDADAMT, "Enter the amount that the respondent pays this child's day care")
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.CHILD4DAYCAREDADAMT, "Enter the amount that the respondent pays this child's day care")
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.CHILD5DAYCAREDADAMT, "Enter the amount that the respondent pays this child's day care")
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.CHILD6DAYCAREDADAMT, "Enter the amount that the respondent pays this child's day care")
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.CHILD1CUSTODIAN, "Where does this child reside?")
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.CHILD2CUSTODIAN, "Where does this child reside?")
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.CHILD3CUSTODIAN, "Where does this child reside?")
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.CHILD4CUSTODIAN, "Where does this child reside?")
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.CHILD5CUSTODIAN, "Where does this child reside?")
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.CHILD6CUSTODIAN, "Where does this child reside?")
        ' The text asks for 'Y', but nothing in this routine reads or checks the field.
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.CHILD1PAST18, "Enter 'Y' to calculate support for this child past age 18.")
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.CHILD2PAST18, "Enter 'Y' to calculate support for this child past age 18.")
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.CHILD3PAST18, "Enter 'Y' to calculate support for this child past age 18.")
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.CHILD4PAST18, "Enter 'Y' to calculate support for this child past age 18.")
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.CHILD5PAST18, "Enter 'Y' to calculate support for this child past age 18.")
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.CHILD6PAST18, "Enter 'Y' to calculate support for this child past age 18.")
        ' All three MFA controls share one message that sends the user to the F1 help file.
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.MFA, "This adjustment may not be available; touch F1 for the Help file")
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.MFAFORDAD, "This adjustment may not be available; touch F1 for the Help file")
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.MFAFORMOM, "This adjustment may not be available; touch F1 for the Help file")
        ' Both AGI controls get the same long text, which tells the user the figure is annual and
        ' sends them to the help file.
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.MOMAGI, "The AGI is an annual amount, and not necessarily the same as child support income. Open the Help file with your F1 key, and browse to Adjusted Gross Income.")
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.DADAGI, "The AGI is an annual amount, and not necessarily the same as child support income. Open the Help file with your F1 key, and browse to Adjusted Gross Income.")
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.MOMFILESAS, "Enter the petitioner's tax filing status")
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.MOMWAGES, "Enter the petitioner's wages before any deductions")
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.MOMOTHINCOME, "Include interest, dividends")
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.DADFILESAS, "Enter respondent's tax filing status")
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.DADWAGES, "Enter respondent's wages before any deductions")
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.DADOTHINCOME, "Include interest, dividends")
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.MOMSTATE, "Select the petitioner's two letter state identifier")
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.DADSTATE, "Select respondent's two letter state identifier")
        ' Five controls share one sign rule: sums paid are entered as negative amounts. The
        ' tooltip only states the rule and does not enforce it.
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.MOMOTHCS, "Enter negative amount for sums paid using ' - '")
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.DADOTHCS, "Enter negative amount for sums paid using ' - '")
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.MAINTTHISCASE, "Enter negative amount for sums paid using ' - '")
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.DADOTHMAINT, "Enter negative amount for sums paid using ' - '")
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.MOMOTHMAINT, "Enter negative amount for sums paid using ' - '")

        '100% premium
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.MOMMEDINS, "Portion of premium for children on this worksheet only")
        ' Within each pair here, the two texts differ only in which parent's household the
        ' children live in; keep that split intact when editing either member.
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.MOMMEDINSMK, "Portion of premium paid by the petitioner for children residing with the petitioner")
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.MOMMEDINSDK, "Portion of premium paid by the petitioner for children residing with the respondent")
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.DADMEDINS, "Portion of premium for children on this worksheet only")
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.DADMEDINSDK, "Portion of premium paid by the respondent for children residing with the respondent")
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.DADMEDINSMK, "Portion of premium paid by the respondent for children residing with the petitioner")

        '100% worksheet
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.MOMPERCENT, "The petitioner's percentage of total income")
        ' This field is described as a percentage of total income, and it pairs with the
        ' MOMPERCENT text directly above.
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.DADPERCENT, "The respondent's percentage of total income")
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.MOMLDVISITMK, "Costs paid by the petitioner for the respondent's long distance parenting of children residing with the petitioner")
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.MOMLDVISITDK, "Costs paid by the petitioner for the petitioner's long distance parenting of children residing with the respondent")
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.DADLDVISITMK, "Costs paid by the respondent for the respondent's long distance parenting of children residing with the petitioner")
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.DADLDVISITDK, "Costs paid by the respondent for the petitioner's long distance parenting of children residing with the respondent")
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.MOMVISITDK, "Adjustment for the petitioner's additional parenting time of children residing with the respondent")
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.DADVISITMK, "Adjustment for the respondent's additional parenting time of children residing with the petitioner")
        ' Both tax-adjust controls point the user to a suggested amount elsewhere on the form;
        ' this routine does not compute or show it.
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.TAXADJUSTMK, "See suggested amount below")
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.TAXADJUSTDK, "See suggested amount below")
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.MOMSPNEEDSMK, "the petitioner's share of special needs costs of children residing with the petitioner")
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.MOMSPNEEDSDK, "the petitioner's share of special needs costs of children residing with the respondent")
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.DADSPNEEDSMK, "the respondent's share of special needs costs of children residing with the petitioner")
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.DADSPNEEDSDK, "the respondent's share of special needs costs of children residing with the respondent")
        ' The trailing space in this text and in the respondent's MK text is part of the string
        ' and shows in the tooltip.
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.MOMOFCMK, "Portion of the petitioner's overall financial condition adjustment applicable to children residing with the petitioner ")
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.MOMOFCDK, "Portion of the petitioner's overall financial condition adjustment applicable to children residing with the respondent")
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.DADOFCMK, "Portion of the respondent's overall financial condition adjustment applicable to children residing with the petitioner ")
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.DADOFCDK, "Portion of the respondent's overall financial condition adjustment applicable to children residing with the respondent")
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.MOMAPMMK, "Adjustment for support of adult children - portion applicable to children residing with the petitioner")
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.MOMAPMDK, "Adjustment for support of adult children - portion applicable to children residing with the respondent")
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.DADAPMMK, "Adjustment for support of adult children - portion applicable to children residing with the petitioner")
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.DADAPMDK, "Adjustment for support of adult children - portion applicable to children residing with the respondent")
        ' In these two lines, the text for each control names the party that is not in the
        ' household the control covers.
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.TRUSTEEMK, "the respondent's share of enforcement fee for children residing with the petitioner")
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.TRUSTEEDK, "the petitioner's share of enforcement fee for children residing with the respondent")


        ' The Head of Household condition is only stated to the user; this routine does not enable
        ' or disable the controls.
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.HOHADJMK, "Only available if the petitioner files as 'Head of Household'")
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.HOHADJDK, "Only available if the respondent files as 'Head of Household'")

        ' Only this button's hover text is set here; what the button does on click is handled
        ' outside this routine.
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.cmdParenTime, "Click to run the ParentingTime® program.")

        'three column worksheet
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.MOMLDVISIT, "Costs paid by the petitioner for long distance parenting")
        ' The three-column worksheet uses one control per adjustment with no household split, so
        ' its texts are the unsplit forms of the ones above.
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.DADLDVISIT, "Costs paid by the respondent for long distance parenting")
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.TAXADJUST, "See suggested amount below")
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.MOMSPNEEDS, "the petitioner's share of special needs costs")
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.DADSPNEEDS, "the respondent's share of special needs costs")
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.MOMOFC, "Adjustment for the petitioner's overall financial condition")
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.DADOFC, "Adjustment for the respondent's overall financial condition")
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.MOMAPM, "Adjustment for the petitioner's support of adult children")
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.DADAPM, "Adjustment for the respondent's support of adult children")
        ' The text says one-half, but this routine only sets the tooltip and takes no part in any
        ' fee arithmetic.
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.TRUSTEE, "One-half of enforcement fee")
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.HOHADJ, "Only available if residential parent files as 'Head of Household'")
        ' Like the HOHADJ line above it, this availability rule is only advice to the user and is
        ' not applied here.
        FrmMainWin99.ToolTip1.SetToolTip(FrmMainWin99.DEDUCTIONS, "Only available if residential parent takes standard deduction rather than itemizing")
    End Sub

    ''' <summary>
    ''' Picks one of three fee modes from trusteefee and writes FEEPERCENT, FEEMAX and FEEFIXED in
    ''' the workbook. The four arguments are ByRef but none is assigned to, so the caller's values
    ''' are unchanged. A code other than N, D or P (in any letter case), including an empty string,
    ''' matches no branch and leaves all three cells as they were. There is no error handler, so an
    ''' error from the workbook reaches the caller, and cells written before it keep their new
    ''' values.
    ''' </summary>
    Public Sub SetTrusteeFee(ByRef dollar As String, ByRef MAXFEE As String, ByRef Percent As String, ByRef trusteefee As String)

        ' Mode N zeroes all three cells, so no value left by an earlier D or P call stays in
        ' effect.
        If trusteefee = "N" Then
            ' Selection must be set before each Entry, since Entry fills the current selection;
            ' swapping two lines would put a value into the wrong named cell.
            F1Book1.Selection = F1Book1.DefinedName("FEEPERCENT")
            F1Book1.Entry = 0
            F1Book1.Selection = F1Book1.DefinedName("FEEMAX")
            F1Book1.Entry = 0
            F1Book1.Selection = F1Book1.DefinedName("FEEFIXED")
            F1Book1.Entry = 0


        ElseIf trusteefee = "D" Then

            ' Mode D zeroes the percent and writes the fixed amount and the cap. The 0.0# Double
            ' literal stores the same zero as the Integer 0 used in the other branches.
            F1Book1.Selection = F1Book1.DefinedName("FEEPERCENT")
            F1Book1.Entry = 0.0#
            F1Book1.Selection = F1Book1.DefinedName("FEEMAX")
            ' The cap comes from MAXFEE in both D and P modes, so it applies whichever of the
            ' percent or fixed amount is in use.
            F1Book1.Entry = MAXFEE
            F1Book1.Selection = F1Book1.DefinedName("FEEFIXED")
            ' The fixed amount is written as the string passed in; Option Strict Off lets a String
            ' go to Entry without an explicit conversion here.
            F1Book1.Entry = dollar

        ElseIf trusteefee = "P" Then

            ' Mode P writes the percent and the cap and zeroes the fixed amount. For example,
            ' Percent "5" with MAXFEE "100" leaves FEEPERCENT 5, FEEMAX 100 and FEEFIXED 0.
            F1Book1.Selection = F1Book1.DefinedName("FEEPERCENT")
            F1Book1.Entry = Percent
            F1Book1.Selection = F1Book1.DefinedName("FEEMAX")
            F1Book1.Entry = MAXFEE
            F1Book1.Selection = F1Book1.DefinedName("FEEFIXED")
            ' Zeroing the fixed amount here, and the percent in mode D, means that after any D or
            ' P call at most one of percent or fixed holds a value taken from the arguments.
            F1Book1.Entry = 0
        End If

    End Sub

End Module
