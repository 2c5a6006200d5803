<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMainWin99
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.CommonDialog1Open = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip()
        Me.mnufile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFileNew = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFileOpen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFileSave = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFileSaveAs = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFileSaveDefault = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFileSep1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuFilePageSetup = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFilePrint = New System.Windows.Forms.ToolStripMenuItem()
        Me._mnuPrtPage1_0 = New System.Windows.Forms.ToolStripMenuItem()
        Me._mnuPrtPage1_1 = New System.Windows.Forms.ToolStripMenuItem()
        Me._mnuPrtPage1_2 = New System.Windows.Forms.ToolStripMenuItem()
        Me._mnuPrtPage2_0 = New System.Windows.Forms.ToolStripMenuItem()
        Me._mnuPrtPage2_1 = New System.Windows.Forms.ToolStripMenuItem()
        Me._mnuPrtPage2_2 = New System.Windows.Forms.ToolStripMenuItem()
        Me._mnuPrtWorksheet_0 = New System.Windows.Forms.ToolStripMenuItem()
        Me._mnuPrtWorksheet_1 = New System.Windows.Forms.ToolStripMenuItem()
        Me._mnuPrtWorksheet_2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEqualPTWS = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRecentSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me._mnuRecentFile_1 = New System.Windows.Forms.ToolStripMenuItem()
        Me._mnuRecentFile_2 = New System.Windows.Forms.ToolStripMenuItem()
        Me._mnuRecentFile_3 = New System.Windows.Forms.ToolStripMenuItem()
        Me._mnuRecentFile_4 = New System.Windows.Forms.ToolStripMenuItem()
        Me._mnuRecentFile_5 = New System.Windows.Forms.ToolStripMenuItem()
        Me._mnuRecentFile_6 = New System.Windows.Forms.ToolStripMenuItem()
        Me._mnuRecentFile_7 = New System.Windows.Forms.ToolStripMenuItem()
        Me._mnuRecentFile_8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFileSep2 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuFileExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTools = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOptions = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCST = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCSTHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTransferLicense = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRegister = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelpContents = New System.Windows.Forms.ToolStripMenuItem()
        Me.Toolbar1 = New AxComctlLib.AxToolbar()
        Me.tbNew = New System.Windows.Forms.ToolStripButton()
        Me.tbOpen = New System.Windows.Forms.ToolStripButton()
        Me.tbSave = New System.Windows.Forms.ToolStripButton()
        Me.tbOptions = New System.Windows.Forms.ToolStripButton()
        Me.tbPageSetup = New System.Windows.Forms.ToolStripButton()
        Me.tbPrint = New System.Windows.Forms.ToolStripButton()
        Me.tbSaveAs = New System.Windows.Forms.ToolStripButton()
        Me.tbHelp = New System.Windows.Forms.ToolStripButton()
        Me.tbSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.SUPPORTOBLIGATION = New AxComctlLib.AxStatusBar()
        Me.SSTab1 = New System.Windows.Forms.TabControl()
        Me._SSTab1_TabPage0 = New System.Windows.Forms.TabPage()
        Me._SSTab1_TabPage1 = New System.Windows.Forms.TabPage()
        Me._SSTab1_TabPage2 = New System.Windows.Forms.TabPage()
        Me._SSTab1_TabPage3 = New System.Windows.Forms.TabPage()
        Me._SSTab1_TabPage4 = New System.Windows.Forms.TabPage()
        Me._SSTab1_TabPage5 = New System.Windows.Forms.TabPage()
        Me._SSTab1_TabPage6 = New System.Windows.Forms.TabPage()
        Me.lblCOURTNAME = New System.Windows.Forms.Label()
        Me.COURTNAME = New System.Windows.Forms.TextBox()
        Me.lblCOURTLINE2 = New System.Windows.Forms.Label()
        Me.COURTLINE2 = New System.Windows.Forms.TextBox()
        Me.lblCAPTIONLINE1 = New System.Windows.Forms.Label()
        Me.CAPTIONLINE1 = New System.Windows.Forms.TextBox()
        Me.lblCASENO = New System.Windows.Forms.Label()
        Me.CASENO = New System.Windows.Forms.TextBox()
        Me.lblCOURTNO = New System.Windows.Forms.Label()
        Me.COURTNO = New System.Windows.Forms.TextBox()
        Me.lblPETITIONER = New System.Windows.Forms.Label()
        Me.PETITIONER = New System.Windows.Forms.TextBox()
        Me.MOTHERLABEL = New System.Windows.Forms.Label()
        Me.lblRESPONDENT = New System.Windows.Forms.Label()
        Me.RESPONDENT = New System.Windows.Forms.TextBox()
        Me.FATHERLABEL = New System.Windows.Forms.Label()
        Me.lblFORWHO = New System.Windows.Forms.Label()
        Me.FORWHO = New System.Windows.Forms.ComboBox()
        Me.lblATTORNEYFOR = New System.Windows.Forms.Label()
        Me.ATTORNEYFOR = New System.Windows.Forms.ComboBox()
        Me.lblUSETODAY = New System.Windows.Forms.Label()
        Me.USETODAY = New System.Windows.Forms.ComboBox()
        Me.lblASOFDATE = New System.Windows.Forms.Label()
        Me.ASOFDATE = New System.Windows.Forms.TextBox()
        Me.lblEFILE = New System.Windows.Forms.Label()
        Me.cmbeFILE = New System.Windows.Forms.ComboBox()
        Me.lblDayCarePaidBy = New System.Windows.Forms.Label()
        Me._label1_5 = New System.Windows.Forms.Label()
        Me.lblChildBirthdate = New System.Windows.Forms.Label()
        Me.lblChildAge = New System.Windows.Forms.Label()
        Me.lblChildBracket = New System.Windows.Forms.Label()
        Me.lblChildClaimedBy = New System.Windows.Forms.Label()
        Me.lblChildResides = New System.Windows.Forms.Label()
        Me.lblChildPast18 = New System.Windows.Forms.Label()
        Me._Label36_3 = New System.Windows.Forms.Label()
        Me._Label36_2 = New System.Windows.Forms.Label()
        Me._CHILDX_1 = New System.Windows.Forms.Label()
        Me.CHILD1NAME = New AxSftMaskLib70.AxSftMask()
        Me.CHILD1BIRTHDATE = New System.Windows.Forms.DateTimePicker()
        Me.CHILD1CLAIMEDBY = New System.Windows.Forms.ComboBox()
        Me.CHILD1CUSTODIAN = New System.Windows.Forms.ComboBox()
        Me.CHILD1PAST18 = New System.Windows.Forms.ComboBox()
        Me.CHILD1DAYCAREMOMAMT = New AxSftMaskLib70.AxSftMask()
        Me.CHILD1DAYCAREDADAMT = New AxSftMaskLib70.AxSftMask()
        Me.cmdDelChild1 = New System.Windows.Forms.Button()
        Me._CHILDAGE_1 = New System.Windows.Forms.Label()
        Me._CHILDBRACKET_1 = New System.Windows.Forms.Label()
        Me._CHILDX_2 = New System.Windows.Forms.Label()
        Me.CHILD2NAME = New AxSftMaskLib70.AxSftMask()
        Me.CHILD2BIRTHDATE = New System.Windows.Forms.DateTimePicker()
        Me.CHILD2CLAIMEDBY = New System.Windows.Forms.ComboBox()
        Me.CHILD2CUSTODIAN = New System.Windows.Forms.ComboBox()
        Me.CHILD2PAST18 = New System.Windows.Forms.ComboBox()
        Me.CHILD2DAYCAREMOMAMT = New AxSftMaskLib70.AxSftMask()
        Me.CHILD2DAYCAREDADAMT = New AxSftMaskLib70.AxSftMask()
        Me.cmdDelChild2 = New System.Windows.Forms.Button()
        Me._CHILDAGE_2 = New System.Windows.Forms.Label()
        Me._CHILDBRACKET_2 = New System.Windows.Forms.Label()
        Me._CHILDX_3 = New System.Windows.Forms.Label()
        Me.CHILD3NAME = New AxSftMaskLib70.AxSftMask()
        Me.CHILD3BIRTHDATE = New System.Windows.Forms.DateTimePicker()
        Me.CHILD3CLAIMEDBY = New System.Windows.Forms.ComboBox()
        Me.CHILD3CUSTODIAN = New System.Windows.Forms.ComboBox()
        Me.CHILD3PAST18 = New System.Windows.Forms.ComboBox()
        Me.CHILD3DAYCAREMOMAMT = New AxSftMaskLib70.AxSftMask()
        Me.CHILD3DAYCAREDADAMT = New AxSftMaskLib70.AxSftMask()
        Me.cmdDelChild3 = New System.Windows.Forms.Button()
        Me._CHILDAGE_3 = New System.Windows.Forms.Label()
        Me._CHILDBRACKET_3 = New System.Windows.Forms.Label()
        Me._CHILDX_4 = New System.Windows.Forms.Label()
        Me.CHILD4NAME = New AxSftMaskLib70.AxSftMask()
        Me.CHILD4BIRTHDATE = New System.Windows.Forms.DateTimePicker()
        Me.CHILD4CLAIMEDBY = New System.Windows.Forms.ComboBox()
        Me.CHILD4CUSTODIAN = New System.Windows.Forms.ComboBox()
        Me.CHILD4PAST18 = New System.Windows.Forms.ComboBox()
        Me.CHILD4DAYCAREMOMAMT = New AxSftMaskLib70.AxSftMask()
        Me.CHILD4DAYCAREDADAMT = New AxSftMaskLib70.AxSftMask()
        Me.cmdDelChild4 = New System.Windows.Forms.Button()
        Me._CHILDAGE_4 = New System.Windows.Forms.Label()
        Me._CHILDBRACKET_4 = New System.Windows.Forms.Label()
        Me._CHILDX_5 = New System.Windows.Forms.Label()
        Me.CHILD5NAME = New AxSftMaskLib70.AxSftMask()
        Me.CHILD5BIRTHDATE = New System.Windows.Forms.DateTimePicker()
        Me.CHILD5CLAIMEDBY = New System.Windows.Forms.ComboBox()
        Me.CHILD5CUSTODIAN = New System.Windows.Forms.ComboBox()
        Me.CHILD5PAST18 = New System.Windows.Forms.ComboBox()
        Me.CHILD5DAYCAREMOMAMT = New AxSftMaskLib70.AxSftMask()
        Me.CHILD5DAYCAREDADAMT = New AxSftMaskLib70.AxSftMask()
        Me.cmdDelChild5 = New System.Windows.Forms.Button()
        Me._CHILDAGE_5 = New System.Windows.Forms.Label()
        Me._CHILDBRACKET_5 = New System.Windows.Forms.Label()
        Me._CHILDX_6 = New System.Windows.Forms.Label()
        Me.CHILD6NAME = New AxSftMaskLib70.AxSftMask()
        Me.CHILD6BIRTHDATE = New System.Windows.Forms.DateTimePicker()
        Me.CHILD6CLAIMEDBY = New System.Windows.Forms.ComboBox()
        Me.CHILD6CUSTODIAN = New System.Windows.Forms.ComboBox()
        Me.CHILD6PAST18 = New System.Windows.Forms.ComboBox()
        Me.CHILD6DAYCAREMOMAMT = New AxSftMaskLib70.AxSftMask()
        Me.CHILD6DAYCAREDADAMT = New AxSftMaskLib70.AxSftMask()
        Me.cmdDelChild6 = New System.Windows.Forms.Button()
        Me._CHILDAGE_6 = New System.Windows.Forms.Label()
        Me._CHILDBRACKET_6 = New System.Windows.Forms.Label()
        Me.lblDayCareTotal = New System.Windows.Forms.Label()
        Me._Label36_5 = New System.Windows.Forms.Label()
        Me._Label36_6 = New System.Windows.Forms.Label()
        Me.lblPERIOD = New System.Windows.Forms.Label()
        Me.PERIOD = New System.Windows.Forms.TextBox()
        Me._Frame1_0 = New System.Windows.Forms.GroupBox()
        Me._Frame1_1 = New System.Windows.Forms.GroupBox()
        Me.lblFILESAS = New System.Windows.Forms.Label()
        Me.lblWAGES = New System.Windows.Forms.Label()
        Me.lblOTHINCOME = New System.Windows.Forms.Label()
        Me.lblSSEGROSS = New System.Windows.Forms.Label()
        Me.lblBUSEXP = New System.Windows.Forms.Label()
        Me.lblAGI = New System.Windows.Forms.Label()
        Me.lblTOTINC = New System.Windows.Forms.Label()
        Me.lblPERCENT = New System.Windows.Forms.Label()
        Me.MOMFILESAS = New System.Windows.Forms.TextBox()
        Me.DADFILESAS = New System.Windows.Forms.TextBox()
        Me.MOMWAGES = New System.Windows.Forms.TextBox()
        Me.DADWAGES = New System.Windows.Forms.TextBox()
        Me.MOMOTHINCOME = New System.Windows.Forms.TextBox()
        Me.DADOTHINCOME = New System.Windows.Forms.TextBox()
        Me.MOMSSEGROSS = New System.Windows.Forms.TextBox()
        Me.DADSSEGROSS = New System.Windows.Forms.TextBox()
        Me.MOMBUSEXP = New System.Windows.Forms.TextBox()
        Me.DADBUSEXP = New System.Windows.Forms.TextBox()
        Me.MOMAGI = New System.Windows.Forms.TextBox()
        Me.DADAGI = New System.Windows.Forms.TextBox()
        Me.MOMTOTINC = New System.Windows.Forms.Label()
        Me.DADTOTINC = New System.Windows.Forms.Label()
        Me.MOMPERCENT = New System.Windows.Forms.Label()
        Me.DADPERCENT = New System.Windows.Forms.Label()
        Me.lblEXTENDEDINC = New System.Windows.Forms.Label()
        Me.EXTENDEDINC = New System.Windows.Forms.TextBox()
        Me._label1_44 = New System.Windows.Forms.Label()
        Me._label1_45 = New System.Windows.Forms.Label()
        Me.lblOTHCS = New System.Windows.Forms.Label()
        Me.MOMOTHCS = New System.Windows.Forms.TextBox()
        Me.DADOTHCS = New System.Windows.Forms.TextBox()
        Me.lblSTATE = New System.Windows.Forms.Label()
        Me.MOMSTATE = New System.Windows.Forms.ComboBox()
        Me.DADSTATE = New System.Windows.Forms.ComboBox()
        Me.lblCOLADJST = New System.Windows.Forms.Label()
        Me.COLADJST = New System.Windows.Forms.TextBox()
        Me._label1_13 = New System.Windows.Forms.Label()
        Me.MFA = New System.Windows.Forms.TextBox()
        Me._Frame1_3 = New System.Windows.Forms.GroupBox()
        Me.lblMEDINS = New System.Windows.Forms.Label()
        Me.MOMMEDINS = New System.Windows.Forms.TextBox()
        Me.DADMEDINS = New System.Windows.Forms.TextBox()
        Me._Frame1_5 = New System.Windows.Forms.GroupBox()
        Me._label1_56 = New System.Windows.Forms.Label()
        Me.MFAFORMOM = New System.Windows.Forms.TextBox()
        Me.MFAFORDAD = New System.Windows.Forms.TextBox()
        Me.lblMEDINSMK = New System.Windows.Forms.Label()
        Me.MOMMEDINSMK = New System.Windows.Forms.TextBox()
        Me.DADMEDINSMK = New System.Windows.Forms.TextBox()
        Me.lblMEDINSDK = New System.Windows.Forms.Label()
        Me.MOMMEDINSDK = New System.Windows.Forms.TextBox()
        Me.DADMEDINSDK = New System.Windows.Forms.TextBox()
        Me.lblParentingTime = New System.Windows.Forms.Label()
        Me._Label36_14 = New System.Windows.Forms.Label()
        Me._Label36_10 = New System.Windows.Forms.Label()
        Me._Label36_11 = New System.Windows.Forms.Label()
        Me.lblEqualTime = New System.Windows.Forms.Label()
        Me._Label36_15 = New System.Windows.Forms.Label()
        Me._Label36_12 = New System.Windows.Forms.Label()
        Me._Label36_13 = New System.Windows.Forms.Label()
        Me._Label36_8 = New System.Windows.Forms.Label()
        Me._Label36_16 = New System.Windows.Forms.Label()
        Me._Label36_17 = New System.Windows.Forms.Label()
        Me.lblPTAdj = New System.Windows.Forms.Label()
        Me._label1_42 = New System.Windows.Forms.Label()
        Me._label1_43 = New System.Windows.Forms.Label()
        Me.lblEPTAdj = New System.Windows.Forms.Label()
        Me._label1_50 = New System.Windows.Forms.Label()
        Me._label1_51 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me._Frame1_6 = New System.Windows.Forms.GroupBox()
        Me._Frame1_18 = New System.Windows.Forms.GroupBox()
        Me._Frame1_19 = New System.Windows.Forms.GroupBox()
        Me.EQUALTIME = New System.Windows.Forms.ComboBox()
        Me.EQUALEXPENSE = New System.Windows.Forms.ComboBox()
        Me.DIRECTPAIDBY = New System.Windows.Forms.ComboBox()
        Me.MOMVISIT = New AxSftMaskLib70.AxSftMask()
        Me.DADVISIT = New AxSftMaskLib70.AxSftMask()
        Me.MOMEPTA = New AxSftMaskLib70.AxSftMask()
        Me.DADEPTA = New AxSftMaskLib70.AxSftMask()
        Me.SUGGMOMVISIT = New AxSftMaskLib70.AxSftMask()
        Me.SUGGDADVISIT = New AxSftMaskLib70.AxSftMask()
        Me._Label32_37 = New System.Windows.Forms.Label()
        Me._Label32_38 = New System.Windows.Forms.Label()
        Me.EQUALTIMEMK = New System.Windows.Forms.ComboBox()
        Me.EQUALEXPENSEMK = New System.Windows.Forms.ComboBox()
        Me.DIRECTPAIDBYMK = New System.Windows.Forms.ComboBox()
        Me.EQUALTIMEDK = New System.Windows.Forms.ComboBox()
        Me.EQUALEXPENSEDK = New System.Windows.Forms.ComboBox()
        Me.DIRECTPAIDBYDK = New System.Windows.Forms.ComboBox()
        Me.MOMVISITMK = New System.Windows.Forms.Label()
        Me.DADVISITMK = New System.Windows.Forms.TextBox()
        Me.MOMVISITDK = New System.Windows.Forms.TextBox()
        Me.DADVISITDK = New System.Windows.Forms.Label()
        Me.MOMEPTAMK = New AxSftMaskLib70.AxSftMask()
        Me.DADEPTAMK = New AxSftMaskLib70.AxSftMask()
        Me.MOMEPTADK = New AxSftMaskLib70.AxSftMask()
        Me.DADEPTADK = New AxSftMaskLib70.AxSftMask()
        Me.SUGGDADVISITMK = New AxSftMaskLib70.AxSftMask()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.SUGGMOMVISITDK = New AxSftMaskLib70.AxSftMask()
        Me._Label32_36 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me._Label32_40 = New System.Windows.Forms.Label()
        Me.lblPTUSERMODE = New System.Windows.Forms.Label()
        Me.PTUSERMODE = New System.Windows.Forms.ComboBox()
        Me.cmdSetPTPercent = New System.Windows.Forms.Button()
        Me.cmdSetEPTPercent = New System.Windows.Forms.Button()
        Me.cmdParenTime = New System.Windows.Forms.Button()
        Me.cmdImportFromPT = New System.Windows.Forms.Button()
        Me.chkUSEPARENTINGTIME = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me._Frame1_13 = New System.Windows.Forms.GroupBox()
        Me._Frame1_9 = New System.Windows.Forms.GroupBox()
        Me._Frame1_8 = New System.Windows.Forms.GroupBox()
        Me.lblLDVISIT = New System.Windows.Forms.Label()
        Me.MOMLDVISIT = New System.Windows.Forms.TextBox()
        Me.DADLDVISIT = New System.Windows.Forms.TextBox()
        Me.lblSPNEEDS = New System.Windows.Forms.Label()
        Me.MOMSPNEEDS = New System.Windows.Forms.TextBox()
        Me.DADSPNEEDS = New System.Windows.Forms.TextBox()
        Me.lblOFC = New System.Windows.Forms.Label()
        Me.MOMOFC = New System.Windows.Forms.TextBox()
        Me.DADOFC = New System.Windows.Forms.TextBox()
        Me.lblAPM = New System.Windows.Forms.Label()
        Me.MOMAPM = New System.Windows.Forms.TextBox()
        Me.DADAPM = New System.Windows.Forms.TextBox()
        Me._Frame1_14 = New System.Windows.Forms.GroupBox()
        Me._label1_46 = New System.Windows.Forms.Label()
        Me._label1_47 = New System.Windows.Forms.Label()
        Me.lblLDVISITMK = New System.Windows.Forms.Label()
        Me.MOMLDVISITMK = New System.Windows.Forms.TextBox()
        Me.DADLDVISITMK = New System.Windows.Forms.TextBox()
        Me.lblSPNEEDSMK = New System.Windows.Forms.Label()
        Me.MOMSPNEEDSMK = New System.Windows.Forms.TextBox()
        Me.DADSPNEEDSMK = New System.Windows.Forms.TextBox()
        Me.lblOFCMK = New System.Windows.Forms.Label()
        Me.MOMOFCMK = New System.Windows.Forms.TextBox()
        Me.DADOFCMK = New System.Windows.Forms.TextBox()
        Me.lblAPMMK = New System.Windows.Forms.Label()
        Me.MOMAPMMK = New System.Windows.Forms.TextBox()
        Me.DADAPMMK = New System.Windows.Forms.TextBox()
        Me.lblTAXADJUSTMK = New System.Windows.Forms.Label()
        Me.MOMTAXADJUSTMK = New System.Windows.Forms.Label()
        Me.TAXADJUSTMK = New AxSftMaskLib70.AxSftMask()
        Me.lblTRUSTEEMK = New System.Windows.Forms.Label()
        Me.TRUSTEEMK = New System.Windows.Forms.TextBox()
        Me._Label32_41 = New System.Windows.Forms.Label()
        Me.lblHOHADJMK = New System.Windows.Forms.Label()
        Me.HOHADJMK = New System.Windows.Forms.TextBox()
        Me.lblSSDIMK = New System.Windows.Forms.Label()
        Me.SSDIMK = New System.Windows.Forms.TextBox()
        Me._Frame1_15 = New System.Windows.Forms.GroupBox()
        Me._label1_48 = New System.Windows.Forms.Label()
        Me._label1_49 = New System.Windows.Forms.Label()
        Me.lblLDVISITDK = New System.Windows.Forms.Label()
        Me.MOMLDVISITDK = New System.Windows.Forms.TextBox()
        Me.DADLDVISITDK = New System.Windows.Forms.TextBox()
        Me.lblSPNEEDSDK = New System.Windows.Forms.Label()
        Me.MOMSPNEEDSDK = New System.Windows.Forms.TextBox()
        Me.DADSPNEEDSDK = New System.Windows.Forms.TextBox()
        Me.lblOFCDK = New System.Windows.Forms.Label()
        Me.MOMOFCDK = New System.Windows.Forms.TextBox()
        Me.DADOFCDK = New System.Windows.Forms.TextBox()
        Me.lblAPMDK = New System.Windows.Forms.Label()
        Me.MOMAPMDK = New System.Windows.Forms.TextBox()
        Me.DADAPMDK = New System.Windows.Forms.TextBox()
        Me.lblTAXADJUSTDK = New System.Windows.Forms.Label()
        Me.MOMTAXADJUSTDK = New System.Windows.Forms.Label()
        Me.TAXADJUSTDK = New AxSftMaskLib70.AxSftMask()
        Me.lblTRUSTEEDK = New System.Windows.Forms.Label()
        Me.TRUSTEEDK = New System.Windows.Forms.TextBox()
        Me._Label32_24 = New System.Windows.Forms.Label()
        Me.lblHOHADJDK = New System.Windows.Forms.Label()
        Me.HOHADJDK = New System.Windows.Forms.TextBox()
        Me.lblSSDIDK = New System.Windows.Forms.Label()
        Me.SSDIDK = New System.Windows.Forms.TextBox()
        Me._Frame1_11 = New System.Windows.Forms.GroupBox()
        Me.lblTAXADJUST = New System.Windows.Forms.Label()
        Me.MOMTAXADJUST = New System.Windows.Forms.Label()
        Me.TAXADJUST = New AxSftMaskLib70.AxSftMask()
        Me.lblSUGGTAXADJUST = New System.Windows.Forms.Label()
        Me.SUGGTAXADJUST = New AxSftMaskLib70.AxSftMask()
        Me._Frame1_12 = New System.Windows.Forms.GroupBox()
        Me.lblTRUSTEE = New System.Windows.Forms.Label()
        Me.TRUSTEE = New System.Windows.Forms.TextBox()
        Me._Label32_42 = New System.Windows.Forms.Label()
        Me.lblSUGGENFORCEMENT = New System.Windows.Forms.Label()
        Me.SUGGENFORCEMENT = New AxSftMaskLib70.AxSftMask()
        Me.lblHOHADJ = New System.Windows.Forms.Label()
        Me.lblSSDI = New System.Windows.Forms.Label()
        Me._Label32_11 = New System.Windows.Forms.Label()
        Me.SUGGTAXADJUSTMK = New AxSftMaskLib70.AxSftMask()
        Me.SUGGTAXADJUSTDK = New AxSftMaskLib70.AxSftMask()
        Me.HOHADJ = New System.Windows.Forms.TextBox()
        Me.SSDI = New System.Windows.Forms.TextBox()
        Me._Label32_23 = New System.Windows.Forms.Label()
        Me.DEDUCTIONS = New System.Windows.Forms.ComboBox()
        Me._Frame1_90 = New System.Windows.Forms.GroupBox()
        Me._Frame1_91 = New System.Windows.Forms.GroupBox()
        Me.lblMaintTHIS = New System.Windows.Forms.Label()
        Me.MOMMAINTTHISCASE = New System.Windows.Forms.Label()
        Me.MAINTTHISCASE = New AxSftMaskLib70.AxSftMask()
        Me.lblMaintRATE = New System.Windows.Forms.Label()
        Me.MAINTRATEMOM = New AxSftMaskLib70.AxSftMask()
        Me.MAINTRATEDAD = New AxSftMaskLib70.AxSftMask()
        Me.lblMaintOTH = New System.Windows.Forms.Label()
        Me.MOMOTHMAINT = New System.Windows.Forms.TextBox()
        Me.DADOTHMAINT = New System.Windows.Forms.TextBox()
        Me.lblMaintOTHDATE = New System.Windows.Forms.Label()
        Me.OTHMAINTDATEMOM = New System.Windows.Forms.ComboBox()
        Me.OTHMAINTDATEDAD = New System.Windows.Forms.ComboBox()
        Me.lblMaintOTHRULE = New System.Windows.Forms.Label()
        Me.OTHMAINTRULEMOM = New System.Windows.Forms.ComboBox()
        Me.OTHMAINTRULEDAD = New System.Windows.Forms.ComboBox()
        Me.lblMaintOTHRATE = New System.Windows.Forms.Label()
        Me.OTHMAINTRATEMOM = New AxSftMaskLib70.AxSftMask()
        Me.OTHMAINTRATEDAD = New AxSftMaskLib70.AxSftMask()
        Me.lblMAINTDATE = New System.Windows.Forms.Label()
        Me.MAINTDATE = New System.Windows.Forms.ComboBox()
        Me.lblMAINTRULE = New System.Windows.Forms.Label()
        Me.MAINTRULE = New System.Windows.Forms.ComboBox()
        Me._Label32_28 = New System.Windows.Forms.Label()
        Me.SUGGMAINTENANCE = New AxSftMaskLib70.AxSftMask()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.fraViews = New System.Windows.Forms.Panel()
        Me._oViewName_0 = New System.Windows.Forms.RadioButton()
        Me._oViewName_1 = New System.Windows.Forms.RadioButton()
        Me._oViewName_2 = New System.Windows.Forms.RadioButton()
        Me._oViewName_3 = New System.Windows.Forms.RadioButton()
        Me._oViewName_4 = New System.Windows.Forms.RadioButton()
        Me._oViewName_5 = New System.Windows.Forms.RadioButton()
        Me._oViewName_12 = New System.Windows.Forms.RadioButton()
        Me._oViewName_6 = New System.Windows.Forms.RadioButton()
        Me._oViewName_7 = New System.Windows.Forms.RadioButton()
        Me._oViewName_8 = New System.Windows.Forms.RadioButton()
        Me._oViewName_9 = New System.Windows.Forms.RadioButton()
        Me._oViewName_11 = New System.Windows.Forms.RadioButton()
        Me._oViewName_10 = New System.Windows.Forms.RadioButton()
        Me._oViewName_13 = New System.Windows.Forms.RadioButton()
        Me._oViewName_14 = New System.Windows.Forms.RadioButton()
        Me.DisplayF1Book = New AxVCF150.AxF1Book()
        Me.bNextPage = New System.Windows.Forms.Button()
        Me._label1_54 = New System.Windows.Forms.Label()
        Me._label1_55 = New System.Windows.Forms.Label()
        Me.TBeVALUATION = New System.Windows.Forms.Label()
        Me.F1BookKS = New AxVCF150.AxF1Book()
        Me.label1 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.Label36 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.CHILDX = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.CHILDAGE = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.CHILDBRACKET = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.Frame1 = New Microsoft.VisualBasic.Compatibility.VB6.GroupBoxArray(Me.components)
        Me.Label32 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.oViewName = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me.mnuPrtPage1 = New Microsoft.VisualBasic.Compatibility.VB6.ToolStripMenuItemArray(Me.components)
        Me.mnuPrtPage2 = New Microsoft.VisualBasic.Compatibility.VB6.ToolStripMenuItemArray(Me.components)
        Me.mnuPrtWorksheet = New Microsoft.VisualBasic.Compatibility.VB6.ToolStripMenuItemArray(Me.components)
        Me.mnuRecentFile = New Microsoft.VisualBasic.Compatibility.VB6.ToolStripMenuItemArray(Me.components)
        Me.MainMenu1.SuspendLayout()
        Me.Toolbar1.SuspendLayout()
        Me.SSTab1.SuspendLayout()
        Me._SSTab1_TabPage0.SuspendLayout()
        Me._SSTab1_TabPage1.SuspendLayout()
        Me._SSTab1_TabPage2.SuspendLayout()
        Me._SSTab1_TabPage3.SuspendLayout()
        Me._SSTab1_TabPage4.SuspendLayout()
        Me._SSTab1_TabPage5.SuspendLayout()
        Me._SSTab1_TabPage6.SuspendLayout()
        Me._Frame1_0.SuspendLayout()
        Me._Frame1_1.SuspendLayout()
        Me._Frame1_3.SuspendLayout()
        Me._Frame1_5.SuspendLayout()
        Me._Frame1_6.SuspendLayout()
        Me._Frame1_18.SuspendLayout()
        Me._Frame1_19.SuspendLayout()
        Me._Frame1_13.SuspendLayout()
        Me._Frame1_9.SuspendLayout()
        Me._Frame1_8.SuspendLayout()
        Me._Frame1_14.SuspendLayout()
        Me._Frame1_15.SuspendLayout()
        Me._Frame1_11.SuspendLayout()
        Me._Frame1_12.SuspendLayout()
        Me._Frame1_90.SuspendLayout()
        Me._Frame1_91.SuspendLayout()
        Me.fraViews.SuspendLayout()
        CType(Me.label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CHILDX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CHILDAGE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CHILDBRACKET, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Frame1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.oViewName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mnuPrtPage1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mnuPrtPage2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mnuPrtWorksheet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mnuRecentFile, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnufile, Me.mnuTools, Me.mnuHelp})
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Size = New System.Drawing.Size(1000, 24)
        Me.MainMenu1.TabIndex = 0
        '
        'mnufile
        '
        Me.mnufile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFileNew, Me.mnuFileOpen, Me.mnuFileSave, Me.mnuFileSaveAs, Me.mnuFileSaveDefault, Me.mnuFileSep1, Me.mnuFilePageSetup, Me.mnuFilePrint, Me.mnuRecentSeparator, Me._mnuRecentFile_1, Me._mnuRecentFile_2, Me._mnuRecentFile_3, Me._mnuRecentFile_4, Me._mnuRecentFile_5, Me._mnuRecentFile_6, Me._mnuRecentFile_7, Me._mnuRecentFile_8, Me.mnuFileSep2, Me.mnuFileExit})
        Me.mnufile.Name = "mnufile"
        Me.mnufile.Text = "&File"
        '
        'mnuFileNew
        '
        Me.mnuFileNew.Name = "mnuFileNew"
        Me.mnuFileNew.Text = "&New"
        Me.mnuFileNew.ShortcutKeys = (System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N)
        '
        'mnuFileOpen
        '
        Me.mnuFileOpen.Name = "mnuFileOpen"
        Me.mnuFileOpen.Text = "&Open..."
        Me.mnuFileOpen.ShortcutKeys = (System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O)
        '
        'mnuFileSave
        '
        Me.mnuFileSave.Name = "mnuFileSave"
        Me.mnuFileSave.Text = "&Save"
        Me.mnuFileSave.ShortcutKeys = (System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S)
        '
        'mnuFileSaveAs
        '
        Me.mnuFileSaveAs.Name = "mnuFileSaveAs"
        Me.mnuFileSaveAs.Text = "Save &As..."
        '
        'mnuFileSaveDefault
        '
        Me.mnuFileSaveDefault.Name = "mnuFileSaveDefault"
        Me.mnuFileSaveDefault.Text = "Save as &Default"
        '
        'mnuFileSep1
        '
        Me.mnuFileSep1.Name = "mnuFileSep1"
        '
        'mnuFilePageSetup
        '
        Me.mnuFilePageSetup.Name = "mnuFilePageSetup"
        Me.mnuFilePageSetup.Text = "Page Set&up..."
        '
        'mnuFilePrint
        '
        Me.mnuFilePrint.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me._mnuPrtPage1_0, Me._mnuPrtPage1_1, Me._mnuPrtPage1_2, Me._mnuPrtPage2_0, Me._mnuPrtPage2_1, Me._mnuPrtPage2_2, Me._mnuPrtWorksheet_0, Me._mnuPrtWorksheet_1, Me._mnuPrtWorksheet_2, Me.mnuEqualPTWS})
        Me.mnuFilePrint.Name = "mnuFilePrint"
        Me.mnuFilePrint.Text = "&Print"
        '
        '_mnuPrtPage1_0
        '
        Me._mnuPrtPage1_0.Name = "_mnuPrtPage1_0"
        Me._mnuPrtPage1_0.Text = "Page &1"
        Me.mnuPrtPage1.SetIndex(Me._mnuPrtPage1_0, CType(0, Short))
        '
        '_mnuPrtPage1_1
        '
        Me._mnuPrtPage1_1.Name = "_mnuPrtPage1_1"
        Me._mnuPrtPage1_1.Text = "Page 1, children with mother"
        Me.mnuPrtPage1.SetIndex(Me._mnuPrtPage1_1, CType(1, Short))
        '
        '_mnuPrtPage1_2
        '
        Me._mnuPrtPage1_2.Name = "_mnuPrtPage1_2"
        Me._mnuPrtPage1_2.Text = "Page 1, children with father"
        Me.mnuPrtPage1.SetIndex(Me._mnuPrtPage1_2, CType(2, Short))
        '
        '_mnuPrtPage2_0
        '
        Me._mnuPrtPage2_0.Name = "_mnuPrtPage2_0"
        Me._mnuPrtPage2_0.Text = "Page &2"
        Me.mnuPrtPage2.SetIndex(Me._mnuPrtPage2_0, CType(0, Short))
        '
        '_mnuPrtPage2_1
        '
        Me._mnuPrtPage2_1.Name = "_mnuPrtPage2_1"
        Me._mnuPrtPage2_1.Text = "Page 2, children with mother"
        Me.mnuPrtPage2.SetIndex(Me._mnuPrtPage2_1, CType(1, Short))
        '
        '_mnuPrtPage2_2
        '
        Me._mnuPrtPage2_2.Name = "_mnuPrtPage2_2"
        Me._mnuPrtPage2_2.Text = "Page 2, children with father"
        Me.mnuPrtPage2.SetIndex(Me._mnuPrtPage2_2, CType(2, Short))
        '
        '_mnuPrtWorksheet_0
        '
        Me._mnuPrtWorksheet_0.Name = "_mnuPrtWorksheet_0"
        Me._mnuPrtWorksheet_0.Text = "&Worksheet"
        Me.mnuPrtWorksheet.SetIndex(Me._mnuPrtWorksheet_0, CType(0, Short))
        '
        '_mnuPrtWorksheet_1
        '
        Me._mnuPrtWorksheet_1.Name = "_mnuPrtWorksheet_1"
        Me._mnuPrtWorksheet_1.Text = "Worksheet, children with mother"
        Me.mnuPrtWorksheet.SetIndex(Me._mnuPrtWorksheet_1, CType(1, Short))
        '
        '_mnuPrtWorksheet_2
        '
        Me._mnuPrtWorksheet_2.Name = "_mnuPrtWorksheet_2"
        Me._mnuPrtWorksheet_2.Text = "Worksheet, children with father"
        Me.mnuPrtWorksheet.SetIndex(Me._mnuPrtWorksheet_2, CType(2, Short))
        '
        'mnuEqualPTWS
        '
        Me.mnuEqualPTWS.Name = "mnuEqualPTWS"
        Me.mnuEqualPTWS.Text = "Equal Parenting Time Worksheet"
        Me.mnuEqualPTWS.Visible = False
        '
        'mnuRecentSeparator
        '
        Me.mnuRecentSeparator.Name = "mnuRecentSeparator"
        Me.mnuRecentSeparator.Visible = False
        '
        '_mnuRecentFile_1
        '
        Me._mnuRecentFile_1.Name = "_mnuRecentFile_1"
        Me._mnuRecentFile_1.Text = "&1"
        Me._mnuRecentFile_1.Visible = False
        Me.mnuRecentFile.SetIndex(Me._mnuRecentFile_1, CType(1, Short))
        '
        '_mnuRecentFile_2
        '
        Me._mnuRecentFile_2.Name = "_mnuRecentFile_2"
        Me._mnuRecentFile_2.Text = "&2"
        Me._mnuRecentFile_2.Visible = False
        Me.mnuRecentFile.SetIndex(Me._mnuRecentFile_2, CType(2, Short))
        '
        '_mnuRecentFile_3
        '
        Me._mnuRecentFile_3.Name = "_mnuRecentFile_3"
        Me._mnuRecentFile_3.Text = "&3"
        Me._mnuRecentFile_3.Visible = False
        Me.mnuRecentFile.SetIndex(Me._mnuRecentFile_3, CType(3, Short))
        '
        '_mnuRecentFile_4
        '
        Me._mnuRecentFile_4.Name = "_mnuRecentFile_4"
        Me._mnuRecentFile_4.Text = "&4"
        Me._mnuRecentFile_4.Visible = False
        Me.mnuRecentFile.SetIndex(Me._mnuRecentFile_4, CType(4, Short))
        '
        '_mnuRecentFile_5
        '
        Me._mnuRecentFile_5.Name = "_mnuRecentFile_5"
        Me._mnuRecentFile_5.Text = "&5"
        Me._mnuRecentFile_5.Visible = False
        Me.mnuRecentFile.SetIndex(Me._mnuRecentFile_5, CType(5, Short))
        '
        '_mnuRecentFile_6
        '
        Me._mnuRecentFile_6.Name = "_mnuRecentFile_6"
        Me._mnuRecentFile_6.Text = "&6"
        Me._mnuRecentFile_6.Visible = False
        Me.mnuRecentFile.SetIndex(Me._mnuRecentFile_6, CType(6, Short))
        '
        '_mnuRecentFile_7
        '
        Me._mnuRecentFile_7.Name = "_mnuRecentFile_7"
        Me._mnuRecentFile_7.Text = "&7"
        Me._mnuRecentFile_7.Visible = False
        Me.mnuRecentFile.SetIndex(Me._mnuRecentFile_7, CType(7, Short))
        '
        '_mnuRecentFile_8
        '
        Me._mnuRecentFile_8.Name = "_mnuRecentFile_8"
        Me._mnuRecentFile_8.Text = "&8"
        Me._mnuRecentFile_8.Visible = False
        Me.mnuRecentFile.SetIndex(Me._mnuRecentFile_8, CType(8, Short))
        '
        'mnuFileSep2
        '
        Me.mnuFileSep2.Name = "mnuFileSep2"
        '
        'mnuFileExit
        '
        Me.mnuFileExit.Name = "mnuFileExit"
        Me.mnuFileExit.Text = "E&xit"
        '
        'mnuTools
        '
        Me.mnuTools.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuOptions, Me.mnuCST, Me.mnuCSTHelp, Me.mnuTransferLicense, Me.mnuRegister})
        Me.mnuTools.Name = "mnuTools"
        Me.mnuTools.Text = "&Tools"
        '
        'mnuOptions
        '
        Me.mnuOptions.Name = "mnuOptions"
        Me.mnuOptions.Text = "&Options..."
        '
        'mnuCST
        '
        Me.mnuCST.Name = "mnuCST"
        Me.mnuCST.Text = "Open from Alvotra &Online..."
        '
        'mnuCSTHelp
        '
        Me.mnuCSTHelp.Name = "mnuCSTHelp"
        Me.mnuCSTHelp.Text = "Alvotra Online &Help"
        '
        'mnuTransferLicense
        '
        Me.mnuTransferLicense.Name = "mnuTransferLicense"
        Me.mnuTransferLicense.Text = "&Transfer License..."
        '
        'mnuRegister
        '
        Me.mnuRegister.Name = "mnuRegister"
        Me.mnuRegister.Text = "&Register..."
        '
        'mnuHelp
        '
        Me.mnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuHelpContents})
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.Text = "&Help"
        '
        'mnuHelpContents
        '
        Me.mnuHelpContents.Name = "mnuHelpContents"
        Me.mnuHelpContents.Text = "&Contents"
        Me.mnuHelpContents.ShortcutKeys = System.Windows.Forms.Keys.F1
        '
        'Toolbar1
        '
        Me.Toolbar1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tbNew, Me.tbOpen, Me.tbOptions, Me.tbPageSetup, Me.tbHelp, Me.tbSave, Me.tbSaveAs, Me.tbSeparator, Me.tbPrint})
        Me.Toolbar1.Location = New System.Drawing.Point(0, 24)
        Me.Toolbar1.Name = "Toolbar1"
        Me.Toolbar1.Size = New System.Drawing.Size(1000, 25)
        Me.Toolbar1.TabIndex = 1
        '
        'tbNew
        '
        Me.tbNew.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbNew.Name = "tbNew"
        Me.tbNew.Text = "New"
        '
        'tbOpen
        '
        Me.tbOpen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbOpen.Name = "tbOpen"
        Me.tbOpen.Text = "Open"
        '
        'tbSave
        '
        Me.tbSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbSave.Name = "tbSave"
        Me.tbSave.Text = "Save"
        '
        'tbOptions
        '
        Me.tbOptions.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbOptions.Name = "tbOptions"
        Me.tbOptions.Text = "Options"
        '
        'tbPageSetup
        '
        Me.tbPageSetup.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbPageSetup.Name = "tbPageSetup"
        Me.tbPageSetup.Text = "Page Setup"
        '
        'tbPrint
        '
        Me.tbPrint.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbPrint.Name = "tbPrint"
        Me.tbPrint.Text = "Print"
        '
        'tbSaveAs
        '
        Me.tbSaveAs.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbSaveAs.Name = "tbSaveAs"
        Me.tbSaveAs.Text = "Save As"
        '
        'tbHelp
        '
        Me.tbHelp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbHelp.Name = "tbHelp"
        Me.tbHelp.Text = "Help"
        '
        'tbSeparator
        '
        Me.tbSeparator.Name = "tbSeparator"
        '
        'SSTab1
        '
        Me.SSTab1.Controls.Add(Me._SSTab1_TabPage0)
        Me.SSTab1.Controls.Add(Me._SSTab1_TabPage1)
        Me.SSTab1.Controls.Add(Me._SSTab1_TabPage2)
        Me.SSTab1.Controls.Add(Me._SSTab1_TabPage3)
        Me.SSTab1.Controls.Add(Me._SSTab1_TabPage4)
        Me.SSTab1.Controls.Add(Me._SSTab1_TabPage5)
        Me.SSTab1.Controls.Add(Me._SSTab1_TabPage6)
        Me.SSTab1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SSTab1.Location = New System.Drawing.Point(4, 54)
        Me.SSTab1.Name = "SSTab1"
        Me.SSTab1.Size = New System.Drawing.Size(992, 575)
        Me.SSTab1.SelectedIndex = 0
        Me.SSTab1.TabIndex = 2
        '
        '_SSTab1_TabPage0
        '
        Me._SSTab1_TabPage0.Controls.Add(Me.lblCOURTNAME)
        Me._SSTab1_TabPage0.Controls.Add(Me.COURTNAME)
        Me._SSTab1_TabPage0.Controls.Add(Me.lblCOURTLINE2)
        Me._SSTab1_TabPage0.Controls.Add(Me.COURTLINE2)
        Me._SSTab1_TabPage0.Controls.Add(Me.lblCAPTIONLINE1)
        Me._SSTab1_TabPage0.Controls.Add(Me.CAPTIONLINE1)
        Me._SSTab1_TabPage0.Controls.Add(Me.lblCASENO)
        Me._SSTab1_TabPage0.Controls.Add(Me.CASENO)
        Me._SSTab1_TabPage0.Controls.Add(Me.lblCOURTNO)
        Me._SSTab1_TabPage0.Controls.Add(Me.COURTNO)
        Me._SSTab1_TabPage0.Controls.Add(Me.lblPETITIONER)
        Me._SSTab1_TabPage0.Controls.Add(Me.PETITIONER)
        Me._SSTab1_TabPage0.Controls.Add(Me.MOTHERLABEL)
        Me._SSTab1_TabPage0.Controls.Add(Me.lblRESPONDENT)
        Me._SSTab1_TabPage0.Controls.Add(Me.RESPONDENT)
        Me._SSTab1_TabPage0.Controls.Add(Me.FATHERLABEL)
        Me._SSTab1_TabPage0.Controls.Add(Me.lblFORWHO)
        Me._SSTab1_TabPage0.Controls.Add(Me.FORWHO)
        Me._SSTab1_TabPage0.Controls.Add(Me.lblATTORNEYFOR)
        Me._SSTab1_TabPage0.Controls.Add(Me.ATTORNEYFOR)
        Me._SSTab1_TabPage0.Controls.Add(Me.lblUSETODAY)
        Me._SSTab1_TabPage0.Controls.Add(Me.USETODAY)
        Me._SSTab1_TabPage0.Controls.Add(Me.lblASOFDATE)
        Me._SSTab1_TabPage0.Controls.Add(Me.ASOFDATE)
        Me._SSTab1_TabPage0.Controls.Add(Me.lblEFILE)
        Me._SSTab1_TabPage0.Controls.Add(Me.cmbeFILE)
        Me._SSTab1_TabPage0.Location = New System.Drawing.Point(4, 22)
        Me._SSTab1_TabPage0.Name = "_SSTab1_TabPage0"
        Me._SSTab1_TabPage0.Size = New System.Drawing.Size(984, 549)
        Me._SSTab1_TabPage0.TabIndex = 0
        Me._SSTab1_TabPage0.Text = "Case"
        Me._SSTab1_TabPage0.UseVisualStyleBackColor = True
        '
        'lblCOURTNAME
        '
        Me.lblCOURTNAME.AutoSize = True
        Me.lblCOURTNAME.Location = New System.Drawing.Point(20, 23)
        Me.lblCOURTNAME.Name = "lblCOURTNAME"
        Me.lblCOURTNAME.Text = "Court:"
        '
        'COURTNAME
        '
        Me.COURTNAME.Location = New System.Drawing.Point(175, 20)
        Me.COURTNAME.Name = "COURTNAME"
        Me.COURTNAME.Size = New System.Drawing.Size(330, 20)
        Me.COURTNAME.TabIndex = 0
        '
        'lblCOURTLINE2
        '
        Me.lblCOURTLINE2.AutoSize = True
        Me.lblCOURTLINE2.Location = New System.Drawing.Point(20, 51)
        Me.lblCOURTLINE2.Name = "lblCOURTLINE2"
        Me.lblCOURTLINE2.Text = "Court, second line:"
        '
        'COURTLINE2
        '
        Me.COURTLINE2.Location = New System.Drawing.Point(175, 48)
        Me.COURTLINE2.Name = "COURTLINE2"
        Me.COURTLINE2.Size = New System.Drawing.Size(330, 20)
        Me.COURTLINE2.TabIndex = 1
        '
        'lblCAPTIONLINE1
        '
        Me.lblCAPTIONLINE1.AutoSize = True
        Me.lblCAPTIONLINE1.Location = New System.Drawing.Point(20, 79)
        Me.lblCAPTIONLINE1.Name = "lblCAPTIONLINE1"
        Me.lblCAPTIONLINE1.Text = "Caption:"
        '
        'CAPTIONLINE1
        '
        Me.CAPTIONLINE1.Location = New System.Drawing.Point(175, 76)
        Me.CAPTIONLINE1.Name = "CAPTIONLINE1"
        Me.CAPTIONLINE1.Size = New System.Drawing.Size(330, 20)
        Me.CAPTIONLINE1.TabIndex = 2
        '
        'lblCASENO
        '
        Me.lblCASENO.AutoSize = True
        Me.lblCASENO.Location = New System.Drawing.Point(20, 107)
        Me.lblCASENO.Name = "lblCASENO"
        Me.lblCASENO.Text = "Case No.:"
        '
        'CASENO
        '
        Me.CASENO.Location = New System.Drawing.Point(175, 104)
        Me.CASENO.Name = "CASENO"
        Me.CASENO.Size = New System.Drawing.Size(150, 20)
        Me.CASENO.TabIndex = 3
        '
        'lblCOURTNO
        '
        Me.lblCOURTNO.AutoSize = True
        Me.lblCOURTNO.Location = New System.Drawing.Point(20, 135)
        Me.lblCOURTNO.Name = "lblCOURTNO"
        Me.lblCOURTNO.Text = "Court No. / Division:"
        '
        'COURTNO
        '
        Me.COURTNO.Location = New System.Drawing.Point(175, 132)
        Me.COURTNO.Name = "COURTNO"
        Me.COURTNO.Size = New System.Drawing.Size(150, 20)
        Me.COURTNO.TabIndex = 4
        '
        'lblPETITIONER
        '
        Me.lblPETITIONER.AutoSize = True
        Me.lblPETITIONER.Location = New System.Drawing.Point(20, 173)
        Me.lblPETITIONER.Name = "lblPETITIONER"
        Me.lblPETITIONER.Text = "Petitioner:"
        '
        'PETITIONER
        '
        Me.PETITIONER.Location = New System.Drawing.Point(175, 170)
        Me.PETITIONER.Name = "PETITIONER"
        Me.PETITIONER.Size = New System.Drawing.Size(330, 20)
        Me.PETITIONER.TabIndex = 5
        '
        'MOTHERLABEL
        '
        Me.MOTHERLABEL.Location = New System.Drawing.Point(515, 170)
        Me.MOTHERLABEL.Name = "MOTHERLABEL"
        Me.MOTHERLABEL.Size = New System.Drawing.Size(200, 20)
        Me.MOTHERLABEL.Text = "MOTHER"
        Me.MOTHERLABEL.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRESPONDENT
        '
        Me.lblRESPONDENT.AutoSize = True
        Me.lblRESPONDENT.Location = New System.Drawing.Point(20, 201)
        Me.lblRESPONDENT.Name = "lblRESPONDENT"
        Me.lblRESPONDENT.Text = "Respondent:"
        '
        'RESPONDENT
        '
        Me.RESPONDENT.Location = New System.Drawing.Point(175, 198)
        Me.RESPONDENT.Name = "RESPONDENT"
        Me.RESPONDENT.Size = New System.Drawing.Size(330, 20)
        Me.RESPONDENT.TabIndex = 6
        '
        'FATHERLABEL
        '
        Me.FATHERLABEL.Location = New System.Drawing.Point(515, 198)
        Me.FATHERLABEL.Name = "FATHERLABEL"
        Me.FATHERLABEL.Size = New System.Drawing.Size(200, 20)
        Me.FATHERLABEL.Text = "FATHER"
        Me.FATHERLABEL.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblFORWHO
        '
        Me.lblFORWHO.AutoSize = True
        Me.lblFORWHO.Location = New System.Drawing.Point(20, 239)
        Me.lblFORWHO.Name = "lblFORWHO"
        Me.lblFORWHO.Text = "Prepared for:"
        '
        'FORWHO
        '
        Me.FORWHO.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.FORWHO.Items.AddRange(New Object() {"Mother", "Father", "Court", "Hearing Officer", "Trustee"})
        Me.FORWHO.Location = New System.Drawing.Point(175, 236)
        Me.FORWHO.Name = "FORWHO"
        Me.FORWHO.Size = New System.Drawing.Size(200, 21)
        Me.FORWHO.TabIndex = 7
        '
        'lblATTORNEYFOR
        '
        Me.lblATTORNEYFOR.AutoSize = True
        Me.lblATTORNEYFOR.Location = New System.Drawing.Point(20, 267)
        Me.lblATTORNEYFOR.Name = "lblATTORNEYFOR"
        Me.lblATTORNEYFOR.Text = "Attorney for:"
        '
        'ATTORNEYFOR
        '
        Me.ATTORNEYFOR.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.ATTORNEYFOR.Items.AddRange(New Object() {"Petitioner", "Respondent", "Court"})
        Me.ATTORNEYFOR.Location = New System.Drawing.Point(175, 264)
        Me.ATTORNEYFOR.Name = "ATTORNEYFOR"
        Me.ATTORNEYFOR.Size = New System.Drawing.Size(200, 21)
        Me.ATTORNEYFOR.TabIndex = 8
        '
        'lblUSETODAY
        '
        Me.lblUSETODAY.AutoSize = True
        Me.lblUSETODAY.Location = New System.Drawing.Point(20, 295)
        Me.lblUSETODAY.Name = "lblUSETODAY"
        Me.lblUSETODAY.Text = "Use today's date:"
        '
        'USETODAY
        '
        Me.USETODAY.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.USETODAY.Items.AddRange(New Object() {"Yes", "No"})
        Me.USETODAY.Location = New System.Drawing.Point(175, 292)
        Me.USETODAY.Name = "USETODAY"
        Me.USETODAY.Size = New System.Drawing.Size(70, 21)
        Me.USETODAY.TabIndex = 9
        '
        'lblASOFDATE
        '
        Me.lblASOFDATE.AutoSize = True
        Me.lblASOFDATE.Location = New System.Drawing.Point(260, 295)
        Me.lblASOFDATE.Name = "lblASOFDATE"
        Me.lblASOFDATE.Text = "As of date:"
        '
        'ASOFDATE
        '
        Me.ASOFDATE.Location = New System.Drawing.Point(335, 292)
        Me.ASOFDATE.Name = "ASOFDATE"
        Me.ASOFDATE.Size = New System.Drawing.Size(100, 20)
        Me.ASOFDATE.TabIndex = 10
        '
        'lblEFILE
        '
        Me.lblEFILE.AutoSize = True
        Me.lblEFILE.Location = New System.Drawing.Point(20, 323)
        Me.lblEFILE.Name = "lblEFILE"
        Me.lblEFILE.Text = "Signature on worksheet:"
        '
        'cmbeFILE
        '
        Me.cmbeFILE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbeFILE.Items.AddRange(New Object() {"Blank signature line", "PROPOSED", "E-signature"})
        Me.cmbeFILE.Location = New System.Drawing.Point(175, 320)
        Me.cmbeFILE.Name = "cmbeFILE"
        Me.cmbeFILE.Size = New System.Drawing.Size(200, 21)
        Me.cmbeFILE.TabIndex = 11
        '
        '_SSTab1_TabPage1
        '
        Me._SSTab1_TabPage1.Controls.Add(Me.lblDayCarePaidBy)
        Me._SSTab1_TabPage1.Controls.Add(Me._label1_5)
        Me._SSTab1_TabPage1.Controls.Add(Me.lblChildBirthdate)
        Me._SSTab1_TabPage1.Controls.Add(Me.lblChildAge)
        Me._SSTab1_TabPage1.Controls.Add(Me.lblChildBracket)
        Me._SSTab1_TabPage1.Controls.Add(Me.lblChildClaimedBy)
        Me._SSTab1_TabPage1.Controls.Add(Me.lblChildResides)
        Me._SSTab1_TabPage1.Controls.Add(Me.lblChildPast18)
        Me._SSTab1_TabPage1.Controls.Add(Me._Label36_3)
        Me._SSTab1_TabPage1.Controls.Add(Me._Label36_2)
        Me._SSTab1_TabPage1.Controls.Add(Me._CHILDX_1)
        Me._SSTab1_TabPage1.Controls.Add(Me.CHILD1NAME)
        Me._SSTab1_TabPage1.Controls.Add(Me.CHILD1BIRTHDATE)
        Me._SSTab1_TabPage1.Controls.Add(Me.CHILD1CLAIMEDBY)
        Me._SSTab1_TabPage1.Controls.Add(Me.CHILD1CUSTODIAN)
        Me._SSTab1_TabPage1.Controls.Add(Me.CHILD1PAST18)
        Me._SSTab1_TabPage1.Controls.Add(Me.CHILD1DAYCAREMOMAMT)
        Me._SSTab1_TabPage1.Controls.Add(Me.CHILD1DAYCAREDADAMT)
        Me._SSTab1_TabPage1.Controls.Add(Me.cmdDelChild1)
        Me._SSTab1_TabPage1.Controls.Add(Me._CHILDAGE_1)
        Me._SSTab1_TabPage1.Controls.Add(Me._CHILDBRACKET_1)
        Me._SSTab1_TabPage1.Controls.Add(Me._CHILDX_2)
        Me._SSTab1_TabPage1.Controls.Add(Me.CHILD2NAME)
        Me._SSTab1_TabPage1.Controls.Add(Me.CHILD2BIRTHDATE)
        Me._SSTab1_TabPage1.Controls.Add(Me.CHILD2CLAIMEDBY)
        Me._SSTab1_TabPage1.Controls.Add(Me.CHILD2CUSTODIAN)
        Me._SSTab1_TabPage1.Controls.Add(Me.CHILD2PAST18)
        Me._SSTab1_TabPage1.Controls.Add(Me.CHILD2DAYCAREMOMAMT)
        Me._SSTab1_TabPage1.Controls.Add(Me.CHILD2DAYCAREDADAMT)
        Me._SSTab1_TabPage1.Controls.Add(Me.cmdDelChild2)
        Me._SSTab1_TabPage1.Controls.Add(Me._CHILDAGE_2)
        Me._SSTab1_TabPage1.Controls.Add(Me._CHILDBRACKET_2)
        Me._SSTab1_TabPage1.Controls.Add(Me._CHILDX_3)
        Me._SSTab1_TabPage1.Controls.Add(Me.CHILD3NAME)
        Me._SSTab1_TabPage1.Controls.Add(Me.CHILD3BIRTHDATE)
        Me._SSTab1_TabPage1.Controls.Add(Me.CHILD3CLAIMEDBY)
        Me._SSTab1_TabPage1.Controls.Add(Me.CHILD3CUSTODIAN)
        Me._SSTab1_TabPage1.Controls.Add(Me.CHILD3PAST18)
        Me._SSTab1_TabPage1.Controls.Add(Me.CHILD3DAYCAREMOMAMT)
        Me._SSTab1_TabPage1.Controls.Add(Me.CHILD3DAYCAREDADAMT)
        Me._SSTab1_TabPage1.Controls.Add(Me.cmdDelChild3)
        Me._SSTab1_TabPage1.Controls.Add(Me._CHILDAGE_3)
        Me._SSTab1_TabPage1.Controls.Add(Me._CHILDBRACKET_3)
        Me._SSTab1_TabPage1.Controls.Add(Me._CHILDX_4)
        Me._SSTab1_TabPage1.Controls.Add(Me.CHILD4NAME)
        Me._SSTab1_TabPage1.Controls.Add(Me.CHILD4BIRTHDATE)
        Me._SSTab1_TabPage1.Controls.Add(Me.CHILD4CLAIMEDBY)
        Me._SSTab1_TabPage1.Controls.Add(Me.CHILD4CUSTODIAN)
        Me._SSTab1_TabPage1.Controls.Add(Me.CHILD4PAST18)
        Me._SSTab1_TabPage1.Controls.Add(Me.CHILD4DAYCAREMOMAMT)
        Me._SSTab1_TabPage1.Controls.Add(Me.CHILD4DAYCAREDADAMT)
        Me._SSTab1_TabPage1.Controls.Add(Me.cmdDelChild4)
        Me._SSTab1_TabPage1.Controls.Add(Me._CHILDAGE_4)
        Me._SSTab1_TabPage1.Controls.Add(Me._CHILDBRACKET_4)
        Me._SSTab1_TabPage1.Controls.Add(Me._CHILDX_5)
        Me._SSTab1_TabPage1.Controls.Add(Me.CHILD5NAME)
        Me._SSTab1_TabPage1.Controls.Add(Me.CHILD5BIRTHDATE)
        Me._SSTab1_TabPage1.Controls.Add(Me.CHILD5CLAIMEDBY)
        Me._SSTab1_TabPage1.Controls.Add(Me.CHILD5CUSTODIAN)
        Me._SSTab1_TabPage1.Controls.Add(Me.CHILD5PAST18)
        Me._SSTab1_TabPage1.Controls.Add(Me.CHILD5DAYCAREMOMAMT)
        Me._SSTab1_TabPage1.Controls.Add(Me.CHILD5DAYCAREDADAMT)
        Me._SSTab1_TabPage1.Controls.Add(Me.cmdDelChild5)
        Me._SSTab1_TabPage1.Controls.Add(Me._CHILDAGE_5)
        Me._SSTab1_TabPage1.Controls.Add(Me._CHILDBRACKET_5)
        Me._SSTab1_TabPage1.Controls.Add(Me._CHILDX_6)
        Me._SSTab1_TabPage1.Controls.Add(Me.CHILD6NAME)
        Me._SSTab1_TabPage1.Controls.Add(Me.CHILD6BIRTHDATE)
        Me._SSTab1_TabPage1.Controls.Add(Me.CHILD6CLAIMEDBY)
        Me._SSTab1_TabPage1.Controls.Add(Me.CHILD6CUSTODIAN)
        Me._SSTab1_TabPage1.Controls.Add(Me.CHILD6PAST18)
        Me._SSTab1_TabPage1.Controls.Add(Me.CHILD6DAYCAREMOMAMT)
        Me._SSTab1_TabPage1.Controls.Add(Me.CHILD6DAYCAREDADAMT)
        Me._SSTab1_TabPage1.Controls.Add(Me.cmdDelChild6)
        Me._SSTab1_TabPage1.Controls.Add(Me._CHILDAGE_6)
        Me._SSTab1_TabPage1.Controls.Add(Me._CHILDBRACKET_6)
        Me._SSTab1_TabPage1.Controls.Add(Me.lblDayCareTotal)
        Me._SSTab1_TabPage1.Controls.Add(Me._Label36_5)
        Me._SSTab1_TabPage1.Controls.Add(Me._Label36_6)
        Me._SSTab1_TabPage1.Location = New System.Drawing.Point(4, 22)
        Me._SSTab1_TabPage1.Name = "_SSTab1_TabPage1"
        Me._SSTab1_TabPage1.Size = New System.Drawing.Size(984, 549)
        Me._SSTab1_TabPage1.TabIndex = 1
        Me._SSTab1_TabPage1.Text = "Children"
        Me._SSTab1_TabPage1.UseVisualStyleBackColor = True
        '
        'lblDayCarePaidBy
        '
        Me.lblDayCarePaidBy.AutoSize = True
        Me.lblDayCarePaidBy.Location = New System.Drawing.Point(700, 12)
        Me.lblDayCarePaidBy.Name = "lblDayCarePaidBy"
        Me.lblDayCarePaidBy.Text = "Day care paid by:"
        '
        '_label1_5
        '
        Me._label1_5.AutoSize = True
        Me._label1_5.Location = New System.Drawing.Point(30, 32)
        Me._label1_5.Name = "_label1_5"
        Me._label1_5.Text = "Child's first name"
        Me.label1.SetIndex(Me._label1_5, CType(5, Short))
        '
        'lblChildBirthdate
        '
        Me.lblChildBirthdate.AutoSize = True
        Me.lblChildBirthdate.Location = New System.Drawing.Point(212, 32)
        Me.lblChildBirthdate.Name = "lblChildBirthdate"
        Me.lblChildBirthdate.Text = "Birth date"
        '
        'lblChildAge
        '
        Me.lblChildAge.AutoSize = True
        Me.lblChildAge.Location = New System.Drawing.Point(311, 32)
        Me.lblChildAge.Name = "lblChildAge"
        Me.lblChildAge.Text = "Age"
        '
        'lblChildBracket
        '
        Me.lblChildBracket.AutoSize = True
        Me.lblChildBracket.Location = New System.Drawing.Point(355, 32)
        Me.lblChildBracket.Name = "lblChildBracket"
        Me.lblChildBracket.Text = "Bracket"
        '
        'lblChildClaimedBy
        '
        Me.lblChildClaimedBy.AutoSize = True
        Me.lblChildClaimedBy.Location = New System.Drawing.Point(414, 32)
        Me.lblChildClaimedBy.Name = "lblChildClaimedBy"
        Me.lblChildClaimedBy.Text = "Claimed by"
        '
        'lblChildResides
        '
        Me.lblChildResides.AutoSize = True
        Me.lblChildResides.Location = New System.Drawing.Point(523, 32)
        Me.lblChildResides.Name = "lblChildResides"
        Me.lblChildResides.Text = "Resides with"
        '
        'lblChildPast18
        '
        Me.lblChildPast18.AutoSize = True
        Me.lblChildPast18.Location = New System.Drawing.Point(632, 32)
        Me.lblChildPast18.Name = "lblChildPast18"
        Me.lblChildPast18.Text = "Past 18?"
        '
        '_Label36_3
        '
        Me._Label36_3.Location = New System.Drawing.Point(700, 32)
        Me._Label36_3.Name = "_Label36_3"
        Me._Label36_3.Size = New System.Drawing.Size(90, 17)
        Me._Label36_3.Text = "MOTHER"
        Me.Label36.SetIndex(Me._Label36_3, CType(3, Short))
        '
        '_Label36_2
        '
        Me._Label36_2.Location = New System.Drawing.Point(795, 32)
        Me._Label36_2.Name = "_Label36_2"
        Me._Label36_2.Size = New System.Drawing.Size(90, 17)
        Me._Label36_2.Text = "FATHER"
        Me.Label36.SetIndex(Me._Label36_2, CType(2, Short))
        '
        '_CHILDX_1
        '
        Me._CHILDX_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._CHILDX_1.Location = New System.Drawing.Point(8, 57)
        Me._CHILDX_1.Name = "_CHILDX_1"
        Me._CHILDX_1.Size = New System.Drawing.Size(18, 17)
        Me._CHILDX_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CHILDX.SetIndex(Me._CHILDX_1, CType(1, Short))
        '
        'CHILD1NAME
        '
        Me.CHILD1NAME.Location = New System.Drawing.Point(30, 55)
        Me.CHILD1NAME.Name = "CHILD1NAME"
        Me.CHILD1NAME.Size = New System.Drawing.Size(150, 20)
        Me.CHILD1NAME.TabIndex = 12
        '
        'CHILD1BIRTHDATE
        '
        Me.CHILD1BIRTHDATE.CustomFormat = " "
        Me.CHILD1BIRTHDATE.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.CHILD1BIRTHDATE.Location = New System.Drawing.Point(212, 55)
        Me.CHILD1BIRTHDATE.Name = "CHILD1BIRTHDATE"
        Me.CHILD1BIRTHDATE.Size = New System.Drawing.Size(95, 20)
        Me.CHILD1BIRTHDATE.TabIndex = 13
        '
        'CHILD1CLAIMEDBY
        '
        Me.CHILD1CLAIMEDBY.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CHILD1CLAIMEDBY.Items.AddRange(New Object() {"Mother", "Father", "Alternating"})
        Me.CHILD1CLAIMEDBY.Location = New System.Drawing.Point(414, 55)
        Me.CHILD1CLAIMEDBY.Name = "CHILD1CLAIMEDBY"
        Me.CHILD1CLAIMEDBY.Size = New System.Drawing.Size(105, 21)
        Me.CHILD1CLAIMEDBY.TabIndex = 14
        '
        'CHILD1CUSTODIAN
        '
        Me.CHILD1CUSTODIAN.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CHILD1CUSTODIAN.Items.AddRange(New Object() {"Mother", "Father"})
        Me.CHILD1CUSTODIAN.Location = New System.Drawing.Point(523, 55)
        Me.CHILD1CUSTODIAN.Name = "CHILD1CUSTODIAN"
        Me.CHILD1CUSTODIAN.Size = New System.Drawing.Size(105, 21)
        Me.CHILD1CUSTODIAN.TabIndex = 15
        '
        'CHILD1PAST18
        '
        Me.CHILD1PAST18.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CHILD1PAST18.Items.AddRange(New Object() {"Yes", "No"})
        Me.CHILD1PAST18.Location = New System.Drawing.Point(632, 55)
        Me.CHILD1PAST18.Name = "CHILD1PAST18"
        Me.CHILD1PAST18.Size = New System.Drawing.Size(60, 21)
        Me.CHILD1PAST18.TabIndex = 16
        '
        'CHILD1DAYCAREMOMAMT
        '
        Me.CHILD1DAYCAREMOMAMT.Location = New System.Drawing.Point(700, 55)
        Me.CHILD1DAYCAREMOMAMT.Name = "CHILD1DAYCAREMOMAMT"
        Me.CHILD1DAYCAREMOMAMT.Size = New System.Drawing.Size(90, 20)
        Me.CHILD1DAYCAREMOMAMT.TabIndex = 17
        '
        'CHILD1DAYCAREDADAMT
        '
        Me.CHILD1DAYCAREDADAMT.Location = New System.Drawing.Point(795, 55)
        Me.CHILD1DAYCAREDADAMT.Name = "CHILD1DAYCAREDADAMT"
        Me.CHILD1DAYCAREDADAMT.Size = New System.Drawing.Size(90, 20)
        Me.CHILD1DAYCAREDADAMT.TabIndex = 18
        '
        'cmdDelChild1
        '
        Me.cmdDelChild1.Location = New System.Drawing.Point(183, 54)
        Me.cmdDelChild1.Name = "cmdDelChild1"
        Me.cmdDelChild1.Size = New System.Drawing.Size(24, 22)
        Me.cmdDelChild1.TabIndex = 19
        Me.cmdDelChild1.TabStop = False
        Me.cmdDelChild1.Text = "..."
        Me.cmdDelChild1.UseVisualStyleBackColor = True
        '
        '_CHILDAGE_1
        '
        Me._CHILDAGE_1.Location = New System.Drawing.Point(311, 57)
        Me._CHILDAGE_1.Name = "_CHILDAGE_1"
        Me._CHILDAGE_1.Size = New System.Drawing.Size(40, 17)
        Me.CHILDAGE.SetIndex(Me._CHILDAGE_1, CType(1, Short))
        '
        '_CHILDBRACKET_1
        '
        Me._CHILDBRACKET_1.Location = New System.Drawing.Point(355, 57)
        Me._CHILDBRACKET_1.Name = "_CHILDBRACKET_1"
        Me._CHILDBRACKET_1.Size = New System.Drawing.Size(55, 17)
        Me.CHILDBRACKET.SetIndex(Me._CHILDBRACKET_1, CType(1, Short))
        '
        '_CHILDX_2
        '
        Me._CHILDX_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._CHILDX_2.Location = New System.Drawing.Point(8, 87)
        Me._CHILDX_2.Name = "_CHILDX_2"
        Me._CHILDX_2.Size = New System.Drawing.Size(18, 17)
        Me._CHILDX_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CHILDX.SetIndex(Me._CHILDX_2, CType(2, Short))
        '
        'CHILD2NAME
        '
        Me.CHILD2NAME.Location = New System.Drawing.Point(30, 85)
        Me.CHILD2NAME.Name = "CHILD2NAME"
        Me.CHILD2NAME.Size = New System.Drawing.Size(150, 20)
        Me.CHILD2NAME.TabIndex = 20
        '
        'CHILD2BIRTHDATE
        '
        Me.CHILD2BIRTHDATE.CustomFormat = " "
        Me.CHILD2BIRTHDATE.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.CHILD2BIRTHDATE.Location = New System.Drawing.Point(212, 85)
        Me.CHILD2BIRTHDATE.Name = "CHILD2BIRTHDATE"
        Me.CHILD2BIRTHDATE.Size = New System.Drawing.Size(95, 20)
        Me.CHILD2BIRTHDATE.TabIndex = 21
        '
        'CHILD2CLAIMEDBY
        '
        Me.CHILD2CLAIMEDBY.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CHILD2CLAIMEDBY.Items.AddRange(New Object() {"Mother", "Father", "Alternating"})
        Me.CHILD2CLAIMEDBY.Location = New System.Drawing.Point(414, 85)
        Me.CHILD2CLAIMEDBY.Name = "CHILD2CLAIMEDBY"
        Me.CHILD2CLAIMEDBY.Size = New System.Drawing.Size(105, 21)
        Me.CHILD2CLAIMEDBY.TabIndex = 22
        '
        'CHILD2CUSTODIAN
        '
        Me.CHILD2CUSTODIAN.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CHILD2CUSTODIAN.Items.AddRange(New Object() {"Mother", "Father"})
        Me.CHILD2CUSTODIAN.Location = New System.Drawing.Point(523, 85)
        Me.CHILD2CUSTODIAN.Name = "CHILD2CUSTODIAN"
        Me.CHILD2CUSTODIAN.Size = New System.Drawing.Size(105, 21)
        Me.CHILD2CUSTODIAN.TabIndex = 23
        '
        'CHILD2PAST18
        '
        Me.CHILD2PAST18.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CHILD2PAST18.Items.AddRange(New Object() {"Yes", "No"})
        Me.CHILD2PAST18.Location = New System.Drawing.Point(632, 85)
        Me.CHILD2PAST18.Name = "CHILD2PAST18"
        Me.CHILD2PAST18.Size = New System.Drawing.Size(60, 21)
        Me.CHILD2PAST18.TabIndex = 24
        '
        'CHILD2DAYCAREMOMAMT
        '
        Me.CHILD2DAYCAREMOMAMT.Location = New System.Drawing.Point(700, 85)
        Me.CHILD2DAYCAREMOMAMT.Name = "CHILD2DAYCAREMOMAMT"
        Me.CHILD2DAYCAREMOMAMT.Size = New System.Drawing.Size(90, 20)
        Me.CHILD2DAYCAREMOMAMT.TabIndex = 25
        '
        'CHILD2DAYCAREDADAMT
        '
        Me.CHILD2DAYCAREDADAMT.Location = New System.Drawing.Point(795, 85)
        Me.CHILD2DAYCAREDADAMT.Name = "CHILD2DAYCAREDADAMT"
        Me.CHILD2DAYCAREDADAMT.Size = New System.Drawing.Size(90, 20)
        Me.CHILD2DAYCAREDADAMT.TabIndex = 26
        '
        'cmdDelChild2
        '
        Me.cmdDelChild2.Location = New System.Drawing.Point(183, 84)
        Me.cmdDelChild2.Name = "cmdDelChild2"
        Me.cmdDelChild2.Size = New System.Drawing.Size(24, 22)
        Me.cmdDelChild2.TabIndex = 27
        Me.cmdDelChild2.TabStop = False
        Me.cmdDelChild2.Text = "..."
        Me.cmdDelChild2.UseVisualStyleBackColor = True
        '
        '_CHILDAGE_2
        '
        Me._CHILDAGE_2.Location = New System.Drawing.Point(311, 87)
        Me._CHILDAGE_2.Name = "_CHILDAGE_2"
        Me._CHILDAGE_2.Size = New System.Drawing.Size(40, 17)
        Me.CHILDAGE.SetIndex(Me._CHILDAGE_2, CType(2, Short))
        '
        '_CHILDBRACKET_2
        '
        Me._CHILDBRACKET_2.Location = New System.Drawing.Point(355, 87)
        Me._CHILDBRACKET_2.Name = "_CHILDBRACKET_2"
        Me._CHILDBRACKET_2.Size = New System.Drawing.Size(55, 17)
        Me.CHILDBRACKET.SetIndex(Me._CHILDBRACKET_2, CType(2, Short))
        '
        '_CHILDX_3
        '
        Me._CHILDX_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._CHILDX_3.Location = New System.Drawing.Point(8, 117)
        Me._CHILDX_3.Name = "_CHILDX_3"
        Me._CHILDX_3.Size = New System.Drawing.Size(18, 17)
        Me._CHILDX_3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CHILDX.SetIndex(Me._CHILDX_3, CType(3, Short))
        '
        'CHILD3NAME
        '
        Me.CHILD3NAME.Location = New System.Drawing.Point(30, 115)
        Me.CHILD3NAME.Name = "CHILD3NAME"
        Me.CHILD3NAME.Size = New System.Drawing.Size(150, 20)
        Me.CHILD3NAME.TabIndex = 28
        '
        'CHILD3BIRTHDATE
        '
        Me.CHILD3BIRTHDATE.CustomFormat = " "
        Me.CHILD3BIRTHDATE.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.CHILD3BIRTHDATE.Location = New System.Drawing.Point(212, 115)
        Me.CHILD3BIRTHDATE.Name = "CHILD3BIRTHDATE"
        Me.CHILD3BIRTHDATE.Size = New System.Drawing.Size(95, 20)
        Me.CHILD3BIRTHDATE.TabIndex = 29
        '
        'CHILD3CLAIMEDBY
        '
        Me.CHILD3CLAIMEDBY.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CHILD3CLAIMEDBY.Items.AddRange(New Object() {"Mother", "Father", "Alternating"})
        Me.CHILD3CLAIMEDBY.Location = New System.Drawing.Point(414, 115)
        Me.CHILD3CLAIMEDBY.Name = "CHILD3CLAIMEDBY"
        Me.CHILD3CLAIMEDBY.Size = New System.Drawing.Size(105, 21)
        Me.CHILD3CLAIMEDBY.TabIndex = 30
        '
        'CHILD3CUSTODIAN
        '
        Me.CHILD3CUSTODIAN.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CHILD3CUSTODIAN.Items.AddRange(New Object() {"Mother", "Father"})
        Me.CHILD3CUSTODIAN.Location = New System.Drawing.Point(523, 115)
        Me.CHILD3CUSTODIAN.Name = "CHILD3CUSTODIAN"
        Me.CHILD3CUSTODIAN.Size = New System.Drawing.Size(105, 21)
        Me.CHILD3CUSTODIAN.TabIndex = 31
        '
        'CHILD3PAST18
        '
        Me.CHILD3PAST18.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CHILD3PAST18.Items.AddRange(New Object() {"Yes", "No"})
        Me.CHILD3PAST18.Location = New System.Drawing.Point(632, 115)
        Me.CHILD3PAST18.Name = "CHILD3PAST18"
        Me.CHILD3PAST18.Size = New System.Drawing.Size(60, 21)
        Me.CHILD3PAST18.TabIndex = 32
        '
        'CHILD3DAYCAREMOMAMT
        '
        Me.CHILD3DAYCAREMOMAMT.Location = New System.Drawing.Point(700, 115)
        Me.CHILD3DAYCAREMOMAMT.Name = "CHILD3DAYCAREMOMAMT"
        Me.CHILD3DAYCAREMOMAMT.Size = New System.Drawing.Size(90, 20)
        Me.CHILD3DAYCAREMOMAMT.TabIndex = 33
        '
        'CHILD3DAYCAREDADAMT
        '
        Me.CHILD3DAYCAREDADAMT.Location = New System.Drawing.Point(795, 115)
        Me.CHILD3DAYCAREDADAMT.Name = "CHILD3DAYCAREDADAMT"
        Me.CHILD3DAYCAREDADAMT.Size = New System.Drawing.Size(90, 20)
        Me.CHILD3DAYCAREDADAMT.TabIndex = 34
        '
        'cmdDelChild3
        '
        Me.cmdDelChild3.Location = New System.Drawing.Point(183, 114)
        Me.cmdDelChild3.Name = "cmdDelChild3"
        Me.cmdDelChild3.Size = New System.Drawing.Size(24, 22)
        Me.cmdDelChild3.TabIndex = 35
        Me.cmdDelChild3.TabStop = False
        Me.cmdDelChild3.Text = "..."
        Me.cmdDelChild3.UseVisualStyleBackColor = True
        '
        '_CHILDAGE_3
        '
        Me._CHILDAGE_3.Location = New System.Drawing.Point(311, 117)
        Me._CHILDAGE_3.Name = "_CHILDAGE_3"
        Me._CHILDAGE_3.Size = New System.Drawing.Size(40, 17)
        Me.CHILDAGE.SetIndex(Me._CHILDAGE_3, CType(3, Short))
        '
        '_CHILDBRACKET_3
        '
        Me._CHILDBRACKET_3.Location = New System.Drawing.Point(355, 117)
        Me._CHILDBRACKET_3.Name = "_CHILDBRACKET_3"
        Me._CHILDBRACKET_3.Size = New System.Drawing.Size(55, 17)
        Me.CHILDBRACKET.SetIndex(Me._CHILDBRACKET_3, CType(3, Short))
        '
        '_CHILDX_4
        '
        Me._CHILDX_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._CHILDX_4.Location = New System.Drawing.Point(8, 147)
        Me._CHILDX_4.Name = "_CHILDX_4"
        Me._CHILDX_4.Size = New System.Drawing.Size(18, 17)
        Me._CHILDX_4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CHILDX.SetIndex(Me._CHILDX_4, CType(4, Short))
        '
        'CHILD4NAME
        '
        Me.CHILD4NAME.Location = New System.Drawing.Point(30, 145)
        Me.CHILD4NAME.Name = "CHILD4NAME"
        Me.CHILD4NAME.Size = New System.Drawing.Size(150, 20)
        Me.CHILD4NAME.TabIndex = 36
        '
        'CHILD4BIRTHDATE
        '
        Me.CHILD4BIRTHDATE.CustomFormat = " "
        Me.CHILD4BIRTHDATE.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.CHILD4BIRTHDATE.Location = New System.Drawing.Point(212, 145)
        Me.CHILD4BIRTHDATE.Name = "CHILD4BIRTHDATE"
        Me.CHILD4BIRTHDATE.Size = New System.Drawing.Size(95, 20)
        Me.CHILD4BIRTHDATE.TabIndex = 37
        '
        'CHILD4CLAIMEDBY
        '
        Me.CHILD4CLAIMEDBY.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CHILD4CLAIMEDBY.Items.AddRange(New Object() {"Mother", "Father", "Alternating"})
        Me.CHILD4CLAIMEDBY.Location = New System.Drawing.Point(414, 145)
        Me.CHILD4CLAIMEDBY.Name = "CHILD4CLAIMEDBY"
        Me.CHILD4CLAIMEDBY.Size = New System.Drawing.Size(105, 21)
        Me.CHILD4CLAIMEDBY.TabIndex = 38
        '
        'CHILD4CUSTODIAN
        '
        Me.CHILD4CUSTODIAN.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CHILD4CUSTODIAN.Items.AddRange(New Object() {"Mother", "Father"})
        Me.CHILD4CUSTODIAN.Location = New System.Drawing.Point(523, 145)
        Me.CHILD4CUSTODIAN.Name = "CHILD4CUSTODIAN"
        Me.CHILD4CUSTODIAN.Size = New System.Drawing.Size(105, 21)
        Me.CHILD4CUSTODIAN.TabIndex = 39
        '
        'CHILD4PAST18
        '
        Me.CHILD4PAST18.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CHILD4PAST18.Items.AddRange(New Object() {"Yes", "No"})
        Me.CHILD4PAST18.Location = New System.Drawing.Point(632, 145)
        Me.CHILD4PAST18.Name = "CHILD4PAST18"
        Me.CHILD4PAST18.Size = New System.Drawing.Size(60, 21)
        Me.CHILD4PAST18.TabIndex = 40
        '
        'CHILD4DAYCAREMOMAMT
        '
        Me.CHILD4DAYCAREMOMAMT.Location = New System.Drawing.Point(700, 145)
        Me.CHILD4DAYCAREMOMAMT.Name = "CHILD4DAYCAREMOMAMT"
        Me.CHILD4DAYCAREMOMAMT.Size = New System.Drawing.Size(90, 20)
        Me.CHILD4DAYCAREMOMAMT.TabIndex = 41
        '
        'CHILD4DAYCAREDADAMT
        '
        Me.CHILD4DAYCAREDADAMT.Location = New System.Drawing.Point(795, 145)
        Me.CHILD4DAYCAREDADAMT.Name = "CHILD4DAYCAREDADAMT"
        Me.CHILD4DAYCAREDADAMT.Size = New System.Drawing.Size(90, 20)
        Me.CHILD4DAYCAREDADAMT.TabIndex = 42
        '
        'cmdDelChild4
        '
        Me.cmdDelChild4.Location = New System.Drawing.Point(183, 144)
        Me.cmdDelChild4.Name = "cmdDelChild4"
        Me.cmdDelChild4.Size = New System.Drawing.Size(24, 22)
        Me.cmdDelChild4.TabIndex = 43
        Me.cmdDelChild4.TabStop = False
        Me.cmdDelChild4.Text = "..."
        Me.cmdDelChild4.UseVisualStyleBackColor = True
        '
        '_CHILDAGE_4
        '
        Me._CHILDAGE_4.Location = New System.Drawing.Point(311, 147)
        Me._CHILDAGE_4.Name = "_CHILDAGE_4"
        Me._CHILDAGE_4.Size = New System.Drawing.Size(40, 17)
        Me.CHILDAGE.SetIndex(Me._CHILDAGE_4, CType(4, Short))
        '
        '_CHILDBRACKET_4
        '
        Me._CHILDBRACKET_4.Location = New System.Drawing.Point(355, 147)
        Me._CHILDBRACKET_4.Name = "_CHILDBRACKET_4"
        Me._CHILDBRACKET_4.Size = New System.Drawing.Size(55, 17)
        Me.CHILDBRACKET.SetIndex(Me._CHILDBRACKET_4, CType(4, Short))
        '
        '_CHILDX_5
        '
        Me._CHILDX_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._CHILDX_5.Location = New System.Drawing.Point(8, 177)
        Me._CHILDX_5.Name = "_CHILDX_5"
        Me._CHILDX_5.Size = New System.Drawing.Size(18, 17)
        Me._CHILDX_5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CHILDX.SetIndex(Me._CHILDX_5, CType(5, Short))
        '
        'CHILD5NAME
        '
        Me.CHILD5NAME.Location = New System.Drawing.Point(30, 175)
        Me.CHILD5NAME.Name = "CHILD5NAME"
        Me.CHILD5NAME.Size = New System.Drawing.Size(150, 20)
        Me.CHILD5NAME.TabIndex = 44
        '
        'CHILD5BIRTHDATE
        '
        Me.CHILD5BIRTHDATE.CustomFormat = " "
        Me.CHILD5BIRTHDATE.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.CHILD5BIRTHDATE.Location = New System.Drawing.Point(212, 175)
        Me.CHILD5BIRTHDATE.Name = "CHILD5BIRTHDATE"
        Me.CHILD5BIRTHDATE.Size = New System.Drawing.Size(95, 20)
        Me.CHILD5BIRTHDATE.TabIndex = 45
        '
        'CHILD5CLAIMEDBY
        '
        Me.CHILD5CLAIMEDBY.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CHILD5CLAIMEDBY.Items.AddRange(New Object() {"Mother", "Father", "Alternating"})
        Me.CHILD5CLAIMEDBY.Location = New System.Drawing.Point(414, 175)
        Me.CHILD5CLAIMEDBY.Name = "CHILD5CLAIMEDBY"
        Me.CHILD5CLAIMEDBY.Size = New System.Drawing.Size(105, 21)
        Me.CHILD5CLAIMEDBY.TabIndex = 46
        '
        'CHILD5CUSTODIAN
        '
        Me.CHILD5CUSTODIAN.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CHILD5CUSTODIAN.Items.AddRange(New Object() {"Mother", "Father"})
        Me.CHILD5CUSTODIAN.Location = New System.Drawing.Point(523, 175)
        Me.CHILD5CUSTODIAN.Name = "CHILD5CUSTODIAN"
        Me.CHILD5CUSTODIAN.Size = New System.Drawing.Size(105, 21)
        Me.CHILD5CUSTODIAN.TabIndex = 47
        '
        'CHILD5PAST18
        '
        Me.CHILD5PAST18.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CHILD5PAST18.Items.AddRange(New Object() {"Yes", "No"})
        Me.CHILD5PAST18.Location = New System.Drawing.Point(632, 175)
        Me.CHILD5PAST18.Name = "CHILD5PAST18"
        Me.CHILD5PAST18.Size = New System.Drawing.Size(60, 21)
        Me.CHILD5PAST18.TabIndex = 48
        '
        'CHILD5DAYCAREMOMAMT
        '
        Me.CHILD5DAYCAREMOMAMT.Location = New System.Drawing.Point(700, 175)
        Me.CHILD5DAYCAREMOMAMT.Name = "CHILD5DAYCAREMOMAMT"
        Me.CHILD5DAYCAREMOMAMT.Size = New System.Drawing.Size(90, 20)
        Me.CHILD5DAYCAREMOMAMT.TabIndex = 49
        '
        'CHILD5DAYCAREDADAMT
        '
        Me.CHILD5DAYCAREDADAMT.Location = New System.Drawing.Point(795, 175)
        Me.CHILD5DAYCAREDADAMT.Name = "CHILD5DAYCAREDADAMT"
        Me.CHILD5DAYCAREDADAMT.Size = New System.Drawing.Size(90, 20)
        Me.CHILD5DAYCAREDADAMT.TabIndex = 50
        '
        'cmdDelChild5
        '
        Me.cmdDelChild5.Location = New System.Drawing.Point(183, 174)
        Me.cmdDelChild5.Name = "cmdDelChild5"
        Me.cmdDelChild5.Size = New System.Drawing.Size(24, 22)
        Me.cmdDelChild5.TabIndex = 51
        Me.cmdDelChild5.TabStop = False
        Me.cmdDelChild5.Text = "..."
        Me.cmdDelChild5.UseVisualStyleBackColor = True
        '
        '_CHILDAGE_5
        '
        Me._CHILDAGE_5.Location = New System.Drawing.Point(311, 177)
        Me._CHILDAGE_5.Name = "_CHILDAGE_5"
        Me._CHILDAGE_5.Size = New System.Drawing.Size(40, 17)
        Me.CHILDAGE.SetIndex(Me._CHILDAGE_5, CType(5, Short))
        '
        '_CHILDBRACKET_5
        '
        Me._CHILDBRACKET_5.Location = New System.Drawing.Point(355, 177)
        Me._CHILDBRACKET_5.Name = "_CHILDBRACKET_5"
        Me._CHILDBRACKET_5.Size = New System.Drawing.Size(55, 17)
        Me.CHILDBRACKET.SetIndex(Me._CHILDBRACKET_5, CType(5, Short))
        '
        '_CHILDX_6
        '
        Me._CHILDX_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._CHILDX_6.Location = New System.Drawing.Point(8, 207)
        Me._CHILDX_6.Name = "_CHILDX_6"
        Me._CHILDX_6.Size = New System.Drawing.Size(18, 17)
        Me._CHILDX_6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CHILDX.SetIndex(Me._CHILDX_6, CType(6, Short))
        '
        'CHILD6NAME
        '
        Me.CHILD6NAME.Location = New System.Drawing.Point(30, 205)
        Me.CHILD6NAME.Name = "CHILD6NAME"
        Me.CHILD6NAME.Size = New System.Drawing.Size(150, 20)
        Me.CHILD6NAME.TabIndex = 52
        '
        'CHILD6BIRTHDATE
        '
        Me.CHILD6BIRTHDATE.CustomFormat = " "
        Me.CHILD6BIRTHDATE.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.CHILD6BIRTHDATE.Location = New System.Drawing.Point(212, 205)
        Me.CHILD6BIRTHDATE.Name = "CHILD6BIRTHDATE"
        Me.CHILD6BIRTHDATE.Size = New System.Drawing.Size(95, 20)
        Me.CHILD6BIRTHDATE.TabIndex = 53
        '
        'CHILD6CLAIMEDBY
        '
        Me.CHILD6CLAIMEDBY.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CHILD6CLAIMEDBY.Items.AddRange(New Object() {"Mother", "Father", "Alternating"})
        Me.CHILD6CLAIMEDBY.Location = New System.Drawing.Point(414, 205)
        Me.CHILD6CLAIMEDBY.Name = "CHILD6CLAIMEDBY"
        Me.CHILD6CLAIMEDBY.Size = New System.Drawing.Size(105, 21)
        Me.CHILD6CLAIMEDBY.TabIndex = 54
        '
        'CHILD6CUSTODIAN
        '
        Me.CHILD6CUSTODIAN.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CHILD6CUSTODIAN.Items.AddRange(New Object() {"Mother", "Father"})
        Me.CHILD6CUSTODIAN.Location = New System.Drawing.Point(523, 205)
        Me.CHILD6CUSTODIAN.Name = "CHILD6CUSTODIAN"
        Me.CHILD6CUSTODIAN.Size = New System.Drawing.Size(105, 21)
        Me.CHILD6CUSTODIAN.TabIndex = 55
        '
        'CHILD6PAST18
        '
        Me.CHILD6PAST18.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CHILD6PAST18.Items.AddRange(New Object() {"Yes", "No"})
        Me.CHILD6PAST18.Location = New System.Drawing.Point(632, 205)
        Me.CHILD6PAST18.Name = "CHILD6PAST18"
        Me.CHILD6PAST18.Size = New System.Drawing.Size(60, 21)
        Me.CHILD6PAST18.TabIndex = 56
        '
        'CHILD6DAYCAREMOMAMT
        '
        Me.CHILD6DAYCAREMOMAMT.Location = New System.Drawing.Point(700, 205)
        Me.CHILD6DAYCAREMOMAMT.Name = "CHILD6DAYCAREMOMAMT"
        Me.CHILD6DAYCAREMOMAMT.Size = New System.Drawing.Size(90, 20)
        Me.CHILD6DAYCAREMOMAMT.TabIndex = 57
        '
        'CHILD6DAYCAREDADAMT
        '
        Me.CHILD6DAYCAREDADAMT.Location = New System.Drawing.Point(795, 205)
        Me.CHILD6DAYCAREDADAMT.Name = "CHILD6DAYCAREDADAMT"
        Me.CHILD6DAYCAREDADAMT.Size = New System.Drawing.Size(90, 20)
        Me.CHILD6DAYCAREDADAMT.TabIndex = 58
        '
        'cmdDelChild6
        '
        Me.cmdDelChild6.Location = New System.Drawing.Point(183, 204)
        Me.cmdDelChild6.Name = "cmdDelChild6"
        Me.cmdDelChild6.Size = New System.Drawing.Size(24, 22)
        Me.cmdDelChild6.TabIndex = 59
        Me.cmdDelChild6.TabStop = False
        Me.cmdDelChild6.Text = "..."
        Me.cmdDelChild6.UseVisualStyleBackColor = True
        '
        '_CHILDAGE_6
        '
        Me._CHILDAGE_6.Location = New System.Drawing.Point(311, 207)
        Me._CHILDAGE_6.Name = "_CHILDAGE_6"
        Me._CHILDAGE_6.Size = New System.Drawing.Size(40, 17)
        Me.CHILDAGE.SetIndex(Me._CHILDAGE_6, CType(6, Short))
        '
        '_CHILDBRACKET_6
        '
        Me._CHILDBRACKET_6.Location = New System.Drawing.Point(355, 207)
        Me._CHILDBRACKET_6.Name = "_CHILDBRACKET_6"
        Me._CHILDBRACKET_6.Size = New System.Drawing.Size(55, 17)
        Me.CHILDBRACKET.SetIndex(Me._CHILDBRACKET_6, CType(6, Short))
        '
        'lblDayCareTotal
        '
        Me.lblDayCareTotal.AutoSize = True
        Me.lblDayCareTotal.Location = New System.Drawing.Point(655, 243)
        Me.lblDayCareTotal.Name = "lblDayCareTotal"
        Me.lblDayCareTotal.Text = "Totals:"
        '
        '_Label36_5
        '
        Me._Label36_5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label36_5.Location = New System.Drawing.Point(700, 241)
        Me._Label36_5.Name = "_Label36_5"
        Me._Label36_5.Size = New System.Drawing.Size(90, 20)
        Me._Label36_5.Text = "0.00"
        Me._Label36_5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label36.SetIndex(Me._Label36_5, CType(5, Short))
        '
        '_Label36_6
        '
        Me._Label36_6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label36_6.Location = New System.Drawing.Point(795, 241)
        Me._Label36_6.Name = "_Label36_6"
        Me._Label36_6.Size = New System.Drawing.Size(90, 20)
        Me._Label36_6.Text = "0.00"
        Me._Label36_6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label36.SetIndex(Me._Label36_6, CType(6, Short))
        '
        '_SSTab1_TabPage2
        '
        Me._SSTab1_TabPage2.Controls.Add(Me.lblPERIOD)
        Me._SSTab1_TabPage2.Controls.Add(Me.PERIOD)
        Me._SSTab1_TabPage2.Controls.Add(Me.lblFILESAS)
        Me._SSTab1_TabPage2.Controls.Add(Me.lblWAGES)
        Me._SSTab1_TabPage2.Controls.Add(Me.lblOTHINCOME)
        Me._SSTab1_TabPage2.Controls.Add(Me.lblSSEGROSS)
        Me._SSTab1_TabPage2.Controls.Add(Me.lblBUSEXP)
        Me._SSTab1_TabPage2.Controls.Add(Me.lblAGI)
        Me._SSTab1_TabPage2.Controls.Add(Me.lblTOTINC)
        Me._SSTab1_TabPage2.Controls.Add(Me.lblPERCENT)
        Me._SSTab1_TabPage2.Controls.Add(Me.lblEXTENDEDINC)
        Me._SSTab1_TabPage2.Controls.Add(Me.EXTENDEDINC)
        Me._SSTab1_TabPage2.Controls.Add(Me._Frame1_0)
        Me._SSTab1_TabPage2.Controls.Add(Me._Frame1_1)
        Me._SSTab1_TabPage2.Location = New System.Drawing.Point(4, 22)
        Me._SSTab1_TabPage2.Name = "_SSTab1_TabPage2"
        Me._SSTab1_TabPage2.Size = New System.Drawing.Size(984, 549)
        Me._SSTab1_TabPage2.TabIndex = 2
        Me._SSTab1_TabPage2.Text = "Income"
        Me._SSTab1_TabPage2.UseVisualStyleBackColor = True
        '
        'lblPERIOD
        '
        Me.lblPERIOD.AutoSize = True
        Me.lblPERIOD.Location = New System.Drawing.Point(10, 13)
        Me.lblPERIOD.Name = "lblPERIOD"
        Me.lblPERIOD.Text = "Income period:"
        '
        'PERIOD
        '
        Me.PERIOD.Location = New System.Drawing.Point(250, 10)
        Me.PERIOD.Name = "PERIOD"
        Me.PERIOD.Size = New System.Drawing.Size(100, 20)
        Me.PERIOD.TabIndex = 60
        '
        '_Frame1_0
        '
        Me._Frame1_0.Controls.Add(Me.MOMFILESAS)
        Me._Frame1_0.Controls.Add(Me.MOMWAGES)
        Me._Frame1_0.Controls.Add(Me.MOMOTHINCOME)
        Me._Frame1_0.Controls.Add(Me.MOMSSEGROSS)
        Me._Frame1_0.Controls.Add(Me.MOMBUSEXP)
        Me._Frame1_0.Controls.Add(Me.MOMAGI)
        Me._Frame1_0.Controls.Add(Me.MOMTOTINC)
        Me._Frame1_0.Controls.Add(Me.MOMPERCENT)
        Me._Frame1_0.Location = New System.Drawing.Point(245, 40)
        Me._Frame1_0.Name = "_Frame1_0"
        Me._Frame1_0.Size = New System.Drawing.Size(118, 233)
        Me._Frame1_0.TabIndex = 61
        Me._Frame1_0.TabStop = False
        Me._Frame1_0.Text = "MOTHER"
        Me.Frame1.SetIndex(Me._Frame1_0, CType(0, Short))
        '
        'MOMFILESAS
        '
        Me.MOMFILESAS.Location = New System.Drawing.Point(8, 20)
        Me.MOMFILESAS.Name = "MOMFILESAS"
        Me.MOMFILESAS.Size = New System.Drawing.Size(100, 20)
        Me.MOMFILESAS.TabIndex = 61
        '
        'MOMWAGES
        '
        Me.MOMWAGES.Location = New System.Drawing.Point(8, 46)
        Me.MOMWAGES.Name = "MOMWAGES"
        Me.MOMWAGES.Size = New System.Drawing.Size(100, 20)
        Me.MOMWAGES.TabIndex = 63
        '
        'MOMOTHINCOME
        '
        Me.MOMOTHINCOME.Location = New System.Drawing.Point(8, 72)
        Me.MOMOTHINCOME.Name = "MOMOTHINCOME"
        Me.MOMOTHINCOME.Size = New System.Drawing.Size(100, 20)
        Me.MOMOTHINCOME.TabIndex = 65
        '
        'MOMSSEGROSS
        '
        Me.MOMSSEGROSS.Location = New System.Drawing.Point(8, 98)
        Me.MOMSSEGROSS.Name = "MOMSSEGROSS"
        Me.MOMSSEGROSS.Size = New System.Drawing.Size(100, 20)
        Me.MOMSSEGROSS.TabIndex = 67
        '
        'MOMBUSEXP
        '
        Me.MOMBUSEXP.Location = New System.Drawing.Point(8, 124)
        Me.MOMBUSEXP.Name = "MOMBUSEXP"
        Me.MOMBUSEXP.Size = New System.Drawing.Size(100, 20)
        Me.MOMBUSEXP.TabIndex = 69
        '
        'MOMAGI
        '
        Me.MOMAGI.Location = New System.Drawing.Point(8, 150)
        Me.MOMAGI.Name = "MOMAGI"
        Me.MOMAGI.Size = New System.Drawing.Size(100, 20)
        Me.MOMAGI.TabIndex = 71
        '
        'MOMTOTINC
        '
        Me.MOMTOTINC.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.MOMTOTINC.Location = New System.Drawing.Point(8, 176)
        Me.MOMTOTINC.Name = "MOMTOTINC"
        Me.MOMTOTINC.Size = New System.Drawing.Size(100, 20)
        Me.MOMTOTINC.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MOMPERCENT
        '
        Me.MOMPERCENT.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.MOMPERCENT.Location = New System.Drawing.Point(8, 202)
        Me.MOMPERCENT.Name = "MOMPERCENT"
        Me.MOMPERCENT.Size = New System.Drawing.Size(100, 20)
        Me.MOMPERCENT.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Frame1_1
        '
        Me._Frame1_1.Controls.Add(Me.DADFILESAS)
        Me._Frame1_1.Controls.Add(Me.DADWAGES)
        Me._Frame1_1.Controls.Add(Me.DADOTHINCOME)
        Me._Frame1_1.Controls.Add(Me.DADSSEGROSS)
        Me._Frame1_1.Controls.Add(Me.DADBUSEXP)
        Me._Frame1_1.Controls.Add(Me.DADAGI)
        Me._Frame1_1.Controls.Add(Me.DADTOTINC)
        Me._Frame1_1.Controls.Add(Me.DADPERCENT)
        Me._Frame1_1.Location = New System.Drawing.Point(368, 40)
        Me._Frame1_1.Name = "_Frame1_1"
        Me._Frame1_1.Size = New System.Drawing.Size(118, 233)
        Me._Frame1_1.TabIndex = 62
        Me._Frame1_1.TabStop = False
        Me._Frame1_1.Text = "FATHER"
        Me.Frame1.SetIndex(Me._Frame1_1, CType(1, Short))
        '
        'DADFILESAS
        '
        Me.DADFILESAS.Location = New System.Drawing.Point(8, 20)
        Me.DADFILESAS.Name = "DADFILESAS"
        Me.DADFILESAS.Size = New System.Drawing.Size(100, 20)
        Me.DADFILESAS.TabIndex = 62
        '
        'DADWAGES
        '
        Me.DADWAGES.Location = New System.Drawing.Point(8, 46)
        Me.DADWAGES.Name = "DADWAGES"
        Me.DADWAGES.Size = New System.Drawing.Size(100, 20)
        Me.DADWAGES.TabIndex = 64
        '
        'DADOTHINCOME
        '
        Me.DADOTHINCOME.Location = New System.Drawing.Point(8, 72)
        Me.DADOTHINCOME.Name = "DADOTHINCOME"
        Me.DADOTHINCOME.Size = New System.Drawing.Size(100, 20)
        Me.DADOTHINCOME.TabIndex = 66
        '
        'DADSSEGROSS
        '
        Me.DADSSEGROSS.Location = New System.Drawing.Point(8, 98)
        Me.DADSSEGROSS.Name = "DADSSEGROSS"
        Me.DADSSEGROSS.Size = New System.Drawing.Size(100, 20)
        Me.DADSSEGROSS.TabIndex = 68
        '
        'DADBUSEXP
        '
        Me.DADBUSEXP.Location = New System.Drawing.Point(8, 124)
        Me.DADBUSEXP.Name = "DADBUSEXP"
        Me.DADBUSEXP.Size = New System.Drawing.Size(100, 20)
        Me.DADBUSEXP.TabIndex = 70
        '
        'DADAGI
        '
        Me.DADAGI.Location = New System.Drawing.Point(8, 150)
        Me.DADAGI.Name = "DADAGI"
        Me.DADAGI.Size = New System.Drawing.Size(100, 20)
        Me.DADAGI.TabIndex = 72
        '
        'DADTOTINC
        '
        Me.DADTOTINC.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DADTOTINC.Location = New System.Drawing.Point(8, 176)
        Me.DADTOTINC.Name = "DADTOTINC"
        Me.DADTOTINC.Size = New System.Drawing.Size(100, 20)
        Me.DADTOTINC.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DADPERCENT
        '
        Me.DADPERCENT.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DADPERCENT.Location = New System.Drawing.Point(8, 202)
        Me.DADPERCENT.Name = "DADPERCENT"
        Me.DADPERCENT.Size = New System.Drawing.Size(100, 20)
        Me.DADPERCENT.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblFILESAS
        '
        Me.lblFILESAS.AutoSize = True
        Me.lblFILESAS.Location = New System.Drawing.Point(10, 63)
        Me.lblFILESAS.Name = "lblFILESAS"
        Me.lblFILESAS.Text = "Tax filing status:"
        '
        'lblWAGES
        '
        Me.lblWAGES.AutoSize = True
        Me.lblWAGES.Location = New System.Drawing.Point(10, 89)
        Me.lblWAGES.Name = "lblWAGES"
        Me.lblWAGES.Text = "Wages:"
        '
        'lblOTHINCOME
        '
        Me.lblOTHINCOME.AutoSize = True
        Me.lblOTHINCOME.Location = New System.Drawing.Point(10, 115)
        Me.lblOTHINCOME.Name = "lblOTHINCOME"
        Me.lblOTHINCOME.Text = "Other income (interest, dividends):"
        '
        'lblSSEGROSS
        '
        Me.lblSSEGROSS.AutoSize = True
        Me.lblSSEGROSS.Location = New System.Drawing.Point(10, 141)
        Me.lblSSEGROSS.Name = "lblSSEGROSS"
        Me.lblSSEGROSS.Text = "Self-employment gross income:"
        '
        'lblBUSEXP
        '
        Me.lblBUSEXP.AutoSize = True
        Me.lblBUSEXP.Location = New System.Drawing.Point(10, 167)
        Me.lblBUSEXP.Name = "lblBUSEXP"
        Me.lblBUSEXP.Text = "Business expenses:"
        '
        'lblAGI
        '
        Me.lblAGI.AutoSize = True
        Me.lblAGI.Location = New System.Drawing.Point(10, 193)
        Me.lblAGI.Name = "lblAGI"
        Me.lblAGI.Text = "Adjusted gross income (annual):"
        '
        'lblTOTINC
        '
        Me.lblTOTINC.AutoSize = True
        Me.lblTOTINC.Location = New System.Drawing.Point(10, 219)
        Me.lblTOTINC.Name = "lblTOTINC"
        Me.lblTOTINC.Text = "Total child support income:"
        '
        'lblPERCENT
        '
        Me.lblPERCENT.AutoSize = True
        Me.lblPERCENT.Location = New System.Drawing.Point(10, 245)
        Me.lblPERCENT.Name = "lblPERCENT"
        Me.lblPERCENT.Text = "Share of total income:"
        '
        'lblEXTENDEDINC
        '
        Me.lblEXTENDEDINC.AutoSize = True
        Me.lblEXTENDEDINC.Location = New System.Drawing.Point(10, 291)
        Me.lblEXTENDEDINC.Name = "lblEXTENDEDINC"
        Me.lblEXTENDEDINC.Text = "Extended income:"
        '
        'EXTENDEDINC
        '
        Me.EXTENDEDINC.Location = New System.Drawing.Point(250, 288)
        Me.EXTENDEDINC.Name = "EXTENDEDINC"
        Me.EXTENDEDINC.Size = New System.Drawing.Size(100, 20)
        Me.EXTENDEDINC.TabIndex = 73
        '
        '_SSTab1_TabPage3
        '
        Me._SSTab1_TabPage3.Controls.Add(Me._label1_44)
        Me._SSTab1_TabPage3.Controls.Add(Me._label1_45)
        Me._SSTab1_TabPage3.Controls.Add(Me.lblOTHCS)
        Me._SSTab1_TabPage3.Controls.Add(Me.MOMOTHCS)
        Me._SSTab1_TabPage3.Controls.Add(Me.DADOTHCS)
        Me._SSTab1_TabPage3.Controls.Add(Me.lblSTATE)
        Me._SSTab1_TabPage3.Controls.Add(Me.MOMSTATE)
        Me._SSTab1_TabPage3.Controls.Add(Me.DADSTATE)
        Me._SSTab1_TabPage3.Controls.Add(Me.lblCOLADJST)
        Me._SSTab1_TabPage3.Controls.Add(Me.COLADJST)
        Me._SSTab1_TabPage3.Controls.Add(Me._label1_13)
        Me._SSTab1_TabPage3.Controls.Add(Me.MFA)
        Me._SSTab1_TabPage3.Controls.Add(Me.lblParentingTime)
        Me._SSTab1_TabPage3.Controls.Add(Me._Label36_14)
        Me._SSTab1_TabPage3.Controls.Add(Me._Label36_10)
        Me._SSTab1_TabPage3.Controls.Add(Me._Label36_11)
        Me._SSTab1_TabPage3.Controls.Add(Me.lblEqualTime)
        Me._SSTab1_TabPage3.Controls.Add(Me._Label36_15)
        Me._SSTab1_TabPage3.Controls.Add(Me._Label36_12)
        Me._SSTab1_TabPage3.Controls.Add(Me._Label36_13)
        Me._SSTab1_TabPage3.Controls.Add(Me._Label36_8)
        Me._SSTab1_TabPage3.Controls.Add(Me._Label36_16)
        Me._SSTab1_TabPage3.Controls.Add(Me._Label36_17)
        Me._SSTab1_TabPage3.Controls.Add(Me.lblPTAdj)
        Me._SSTab1_TabPage3.Controls.Add(Me._label1_42)
        Me._SSTab1_TabPage3.Controls.Add(Me._label1_43)
        Me._SSTab1_TabPage3.Controls.Add(Me.lblEPTAdj)
        Me._SSTab1_TabPage3.Controls.Add(Me._label1_50)
        Me._SSTab1_TabPage3.Controls.Add(Me._label1_51)
        Me._SSTab1_TabPage3.Controls.Add(Me.Label4)
        Me._SSTab1_TabPage3.Controls.Add(Me.lblPTUSERMODE)
        Me._SSTab1_TabPage3.Controls.Add(Me.PTUSERMODE)
        Me._SSTab1_TabPage3.Controls.Add(Me.cmdSetPTPercent)
        Me._SSTab1_TabPage3.Controls.Add(Me.cmdSetEPTPercent)
        Me._SSTab1_TabPage3.Controls.Add(Me.cmdParenTime)
        Me._SSTab1_TabPage3.Controls.Add(Me.cmdImportFromPT)
        Me._SSTab1_TabPage3.Controls.Add(Me.chkUSEPARENTINGTIME)
        Me._SSTab1_TabPage3.Controls.Add(Me.Label5)
        Me._SSTab1_TabPage3.Controls.Add(Me._Frame1_3)
        Me._SSTab1_TabPage3.Controls.Add(Me._Frame1_5)
        Me._SSTab1_TabPage3.Controls.Add(Me._Frame1_6)
        Me._SSTab1_TabPage3.Controls.Add(Me._Frame1_18)
        Me._SSTab1_TabPage3.Controls.Add(Me._Frame1_19)
        Me._SSTab1_TabPage3.Location = New System.Drawing.Point(4, 22)
        Me._SSTab1_TabPage3.Name = "_SSTab1_TabPage3"
        Me._SSTab1_TabPage3.Size = New System.Drawing.Size(984, 549)
        Me._SSTab1_TabPage3.TabIndex = 3
        Me._SSTab1_TabPage3.Text = "Support and Parenting Time"
        Me._SSTab1_TabPage3.UseVisualStyleBackColor = True
        '
        '_label1_44
        '
        Me._label1_44.Location = New System.Drawing.Point(250, 8)
        Me._label1_44.Name = "_label1_44"
        Me._label1_44.Size = New System.Drawing.Size(100, 17)
        Me._label1_44.Text = "MOTHER"
        Me.label1.SetIndex(Me._label1_44, CType(44, Short))
        '
        '_label1_45
        '
        Me._label1_45.Location = New System.Drawing.Point(373, 8)
        Me._label1_45.Name = "_label1_45"
        Me._label1_45.Size = New System.Drawing.Size(100, 17)
        Me._label1_45.Text = "FATHER"
        Me.label1.SetIndex(Me._label1_45, CType(45, Short))
        '
        'lblOTHCS
        '
        Me.lblOTHCS.AutoSize = True
        Me.lblOTHCS.Location = New System.Drawing.Point(10, 31)
        Me.lblOTHCS.Name = "lblOTHCS"
        Me.lblOTHCS.Text = "Child support, other cases:"
        '
        'MOMOTHCS
        '
        Me.MOMOTHCS.Location = New System.Drawing.Point(250, 28)
        Me.MOMOTHCS.Name = "MOMOTHCS"
        Me.MOMOTHCS.Size = New System.Drawing.Size(100, 20)
        Me.MOMOTHCS.TabIndex = 74
        '
        'DADOTHCS
        '
        Me.DADOTHCS.Location = New System.Drawing.Point(373, 28)
        Me.DADOTHCS.Name = "DADOTHCS"
        Me.DADOTHCS.Size = New System.Drawing.Size(100, 20)
        Me.DADOTHCS.TabIndex = 75
        '
        'lblSTATE
        '
        Me.lblSTATE.AutoSize = True
        Me.lblSTATE.Location = New System.Drawing.Point(10, 57)
        Me.lblSTATE.Name = "lblSTATE"
        Me.lblSTATE.Text = "State of residence:"
        '
        'MOMSTATE
        '
        Me.MOMSTATE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MOMSTATE.Items.AddRange(New Object() {"AK - Alaska", "AL - Alabama", "AR - Arkansas", "AZ - Arizona", "CA - California", "CO - Colorado", "CT - Connecticut", "DC - District of Columbia", "DE - Delaware", "FL - Florida", "GA - Georgia", "HI - Hawaii", "IA - Iowa", "ID - Idaho", "IL - Illinois", "IN - Indiana", "KS - Kansas", "KY - Kentucky", "LA - Louisiana", "MA - Massachusetts", "MD - Maryland", "ME - Maine", "MI - Michigan", "MN - Minnesota", "MO - Missouri", "MS - Mississippi", "MT - Montana", "NC - North Carolina", "ND - North Dakota", "NE - Nebraska", "NH - New Hampshire", "NJ - New Jersey", "NM - New Mexico", "NV - Nevada", "NY - New York", "OH - Ohio", "OK - Oklahoma", "OR - Oregon", "PA - Pennsylvania", "RI - Rhode Island", "SC - South Carolina", "SD - South Dakota", "TN - Tennessee", "TX - Texas", "UT - Utah", "VA - Virginia", "VT - Vermont", "WA - Washington", "WI - Wisconsin", "WV - West Virginia", "WY - Wyoming"})
        Me.MOMSTATE.Location = New System.Drawing.Point(250, 54)
        Me.MOMSTATE.Name = "MOMSTATE"
        Me.MOMSTATE.Size = New System.Drawing.Size(100, 21)
        Me.MOMSTATE.TabIndex = 76
        '
        'DADSTATE
        '
        Me.DADSTATE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DADSTATE.Items.AddRange(New Object() {"AK - Alaska", "AL - Alabama", "AR - Arkansas", "AZ - Arizona", "CA - California", "CO - Colorado", "CT - Connecticut", "DC - District of Columbia", "DE - Delaware", "FL - Florida", "GA - Georgia", "HI - Hawaii", "IA - Iowa", "ID - Idaho", "IL - Illinois", "IN - Indiana", "KS - Kansas", "KY - Kentucky", "LA - Louisiana", "MA - Massachusetts", "MD - Maryland", "ME - Maine", "MI - Michigan", "MN - Minnesota", "MO - Missouri", "MS - Mississippi", "MT - Montana", "NC - North Carolina", "ND - North Dakota", "NE - Nebraska", "NH - New Hampshire", "NJ - New Jersey", "NM - New Mexico", "NV - Nevada", "NY - New York", "OH - Ohio", "OK - Oklahoma", "OR - Oregon", "PA - Pennsylvania", "RI - Rhode Island", "SC - South Carolina", "SD - South Dakota", "TN - Tennessee", "TX - Texas", "UT - Utah", "VA - Virginia", "VT - Vermont", "WA - Washington", "WI - Wisconsin", "WV - West Virginia", "WY - Wyoming"})
        Me.DADSTATE.Location = New System.Drawing.Point(373, 54)
        Me.DADSTATE.Name = "DADSTATE"
        Me.DADSTATE.Size = New System.Drawing.Size(100, 21)
        Me.DADSTATE.TabIndex = 77
        '
        'lblCOLADJST
        '
        Me.lblCOLADJST.AutoSize = True
        Me.lblCOLADJST.Location = New System.Drawing.Point(10, 83)
        Me.lblCOLADJST.Name = "lblCOLADJST"
        Me.lblCOLADJST.Text = "Cost of living adjustment:"
        '
        'COLADJST
        '
        Me.COLADJST.Location = New System.Drawing.Point(250, 80)
        Me.COLADJST.Name = "COLADJST"
        Me.COLADJST.Size = New System.Drawing.Size(100, 20)
        Me.COLADJST.TabIndex = 78
        '
        '_label1_13
        '
        Me._label1_13.Location = New System.Drawing.Point(10, 106)
        Me._label1_13.Name = "_label1_13"
        Me._label1_13.Size = New System.Drawing.Size(235, 30)
        Me._label1_13.Text = "Of how many OTHER children does each parent have primary custody?"
        Me.label1.SetIndex(Me._label1_13, CType(13, Short))
        '
        'MFA
        '
        Me.MFA.Location = New System.Drawing.Point(250, 108)
        Me.MFA.Name = "MFA"
        Me.MFA.Size = New System.Drawing.Size(100, 20)
        Me.MFA.TabIndex = 79
        '
        '_Frame1_3
        '
        Me._Frame1_3.Controls.Add(Me.lblMEDINS)
        Me._Frame1_3.Controls.Add(Me.MOMMEDINS)
        Me._Frame1_3.Controls.Add(Me.DADMEDINS)
        Me._Frame1_3.Location = New System.Drawing.Point(5, 145)
        Me._Frame1_3.Name = "_Frame1_3"
        Me._Frame1_3.Size = New System.Drawing.Size(485, 50)
        Me._Frame1_3.TabIndex = 80
        Me._Frame1_3.TabStop = False
        Me._Frame1_3.Text = "Health insurance premium"
        Me.Frame1.SetIndex(Me._Frame1_3, CType(3, Short))
        '
        'lblMEDINS
        '
        Me.lblMEDINS.AutoSize = True
        Me.lblMEDINS.Location = New System.Drawing.Point(8, 23)
        Me.lblMEDINS.Name = "lblMEDINS"
        Me.lblMEDINS.Text = "Premium for the children on this worksheet:"
        '
        'MOMMEDINS
        '
        Me.MOMMEDINS.Location = New System.Drawing.Point(245, 20)
        Me.MOMMEDINS.Name = "MOMMEDINS"
        Me.MOMMEDINS.Size = New System.Drawing.Size(100, 20)
        Me.MOMMEDINS.TabIndex = 80
        '
        'DADMEDINS
        '
        Me.DADMEDINS.Location = New System.Drawing.Point(368, 20)
        Me.DADMEDINS.Name = "DADMEDINS"
        Me.DADMEDINS.Size = New System.Drawing.Size(100, 20)
        Me.DADMEDINS.TabIndex = 81
        '
        '_Frame1_5
        '
        Me._Frame1_5.Controls.Add(Me._label1_56)
        Me._Frame1_5.Controls.Add(Me.MFAFORMOM)
        Me._Frame1_5.Controls.Add(Me.MFAFORDAD)
        Me._Frame1_5.Controls.Add(Me.lblMEDINSMK)
        Me._Frame1_5.Controls.Add(Me.MOMMEDINSMK)
        Me._Frame1_5.Controls.Add(Me.DADMEDINSMK)
        Me._Frame1_5.Controls.Add(Me.lblMEDINSDK)
        Me._Frame1_5.Controls.Add(Me.MOMMEDINSDK)
        Me._Frame1_5.Controls.Add(Me.DADMEDINSDK)
        Me._Frame1_5.Location = New System.Drawing.Point(5, 145)
        Me._Frame1_5.Name = "_Frame1_5"
        Me._Frame1_5.Size = New System.Drawing.Size(485, 102)
        Me._Frame1_5.TabIndex = 82
        Me._Frame1_5.TabStop = False
        Me._Frame1_5.Text = "Divided custody"
        Me._Frame1_5.Visible = False
        Me.Frame1.SetIndex(Me._Frame1_5, CType(5, Short))
        '
        '_label1_56
        '
        Me._label1_56.AutoSize = True
        Me._label1_56.Location = New System.Drawing.Point(8, 23)
        Me._label1_56.Name = "_label1_56"
        Me._label1_56.Text = "Other children in primary custody:"
        Me.label1.SetIndex(Me._label1_56, CType(56, Short))
        '
        'MFAFORMOM
        '
        Me.MFAFORMOM.Location = New System.Drawing.Point(245, 20)
        Me.MFAFORMOM.Name = "MFAFORMOM"
        Me.MFAFORMOM.Size = New System.Drawing.Size(100, 20)
        Me.MFAFORMOM.TabIndex = 82
        '
        'MFAFORDAD
        '
        Me.MFAFORDAD.Location = New System.Drawing.Point(368, 20)
        Me.MFAFORDAD.Name = "MFAFORDAD"
        Me.MFAFORDAD.Size = New System.Drawing.Size(100, 20)
        Me.MFAFORDAD.TabIndex = 83
        '
        'lblMEDINSMK
        '
        Me.lblMEDINSMK.AutoSize = True
        Me.lblMEDINSMK.Location = New System.Drawing.Point(8, 49)
        Me.lblMEDINSMK.Name = "lblMEDINSMK"
        Me.lblMEDINSMK.Text = "Health insurance, children with petitioner:"
        '
        'MOMMEDINSMK
        '
        Me.MOMMEDINSMK.Location = New System.Drawing.Point(245, 46)
        Me.MOMMEDINSMK.Name = "MOMMEDINSMK"
        Me.MOMMEDINSMK.Size = New System.Drawing.Size(100, 20)
        Me.MOMMEDINSMK.TabIndex = 84
        '
        'DADMEDINSMK
        '
        Me.DADMEDINSMK.Location = New System.Drawing.Point(368, 46)
        Me.DADMEDINSMK.Name = "DADMEDINSMK"
        Me.DADMEDINSMK.Size = New System.Drawing.Size(100, 20)
        Me.DADMEDINSMK.TabIndex = 85
        '
        'lblMEDINSDK
        '
        Me.lblMEDINSDK.AutoSize = True
        Me.lblMEDINSDK.Location = New System.Drawing.Point(8, 75)
        Me.lblMEDINSDK.Name = "lblMEDINSDK"
        Me.lblMEDINSDK.Text = "Health insurance, children with respondent:"
        '
        'MOMMEDINSDK
        '
        Me.MOMMEDINSDK.Location = New System.Drawing.Point(245, 72)
        Me.MOMMEDINSDK.Name = "MOMMEDINSDK"
        Me.MOMMEDINSDK.Size = New System.Drawing.Size(100, 20)
        Me.MOMMEDINSDK.TabIndex = 86
        '
        'DADMEDINSDK
        '
        Me.DADMEDINSDK.Location = New System.Drawing.Point(368, 72)
        Me.DADMEDINSDK.Name = "DADMEDINSDK"
        Me.DADMEDINSDK.Size = New System.Drawing.Size(100, 20)
        Me.DADMEDINSDK.TabIndex = 87
        '
        'lblParentingTime
        '
        Me.lblParentingTime.AutoSize = True
        Me.lblParentingTime.Location = New System.Drawing.Point(500, 8)
        Me.lblParentingTime.Name = "lblParentingTime"
        Me.lblParentingTime.Text = "Parenting time"
        '
        '_Label36_14
        '
        Me._Label36_14.AutoSize = True
        Me._Label36_14.Location = New System.Drawing.Point(500, 30)
        Me._Label36_14.Name = "_Label36_14"
        Me._Label36_14.Text = "Children residing with:"
        Me._Label36_14.Visible = False
        Me.Label36.SetIndex(Me._Label36_14, CType(14, Short))
        '
        '_Label36_10
        '
        Me._Label36_10.Location = New System.Drawing.Point(645, 30)
        Me._Label36_10.Name = "_Label36_10"
        Me._Label36_10.Size = New System.Drawing.Size(150, 17)
        Me._Label36_10.Text = "MOTHER"
        Me._Label36_10.Visible = False
        Me.Label36.SetIndex(Me._Label36_10, CType(10, Short))
        '
        '_Label36_11
        '
        Me._Label36_11.Location = New System.Drawing.Point(810, 30)
        Me._Label36_11.Name = "_Label36_11"
        Me._Label36_11.Size = New System.Drawing.Size(150, 17)
        Me._Label36_11.Text = "FATHER"
        Me._Label36_11.Visible = False
        Me.Label36.SetIndex(Me._Label36_11, CType(11, Short))
        '
        'lblEqualTime
        '
        Me.lblEqualTime.AutoSize = True
        Me.lblEqualTime.Location = New System.Drawing.Point(500, 69)
        Me.lblEqualTime.Name = "lblEqualTime"
        Me.lblEqualTime.Text = "Equal parenting time?"
        '
        '_Label36_15
        '
        Me._Label36_15.AutoSize = True
        Me._Label36_15.Location = New System.Drawing.Point(500, 95)
        Me._Label36_15.Name = "_Label36_15"
        Me._Label36_15.Text = "Children residing with:"
        Me._Label36_15.Visible = False
        Me.Label36.SetIndex(Me._Label36_15, CType(15, Short))
        '
        '_Label36_12
        '
        Me._Label36_12.Location = New System.Drawing.Point(645, 95)
        Me._Label36_12.Name = "_Label36_12"
        Me._Label36_12.Size = New System.Drawing.Size(150, 17)
        Me._Label36_12.Text = "MOTHER"
        Me._Label36_12.Visible = False
        Me.Label36.SetIndex(Me._Label36_12, CType(12, Short))
        '
        '_Label36_13
        '
        Me._Label36_13.Location = New System.Drawing.Point(810, 95)
        Me._Label36_13.Name = "_Label36_13"
        Me._Label36_13.Size = New System.Drawing.Size(150, 17)
        Me._Label36_13.Text = "FATHER"
        Me._Label36_13.Visible = False
        Me.Label36.SetIndex(Me._Label36_13, CType(13, Short))
        '
        '_Label36_8
        '
        Me._Label36_8.AutoSize = True
        Me._Label36_8.Location = New System.Drawing.Point(500, 117)
        Me._Label36_8.Name = "_Label36_8"
        Me._Label36_8.Text = "Expenses shared equally?"
        Me._Label36_8.Visible = False
        Me.Label36.SetIndex(Me._Label36_8, CType(8, Short))
        '
        '_Label36_16
        '
        Me._Label36_16.AutoSize = True
        Me._Label36_16.Location = New System.Drawing.Point(500, 143)
        Me._Label36_16.Name = "_Label36_16"
        Me._Label36_16.Text = "Paid directly by:"
        Me._Label36_16.Visible = False
        Me.Label36.SetIndex(Me._Label36_16, CType(16, Short))
        '
        '_Label36_17
        '
        Me._Label36_17.Location = New System.Drawing.Point(500, 169)
        Me._Label36_17.Name = "_Label36_17"
        Me._Label36_17.Size = New System.Drawing.Size(465, 17)
        Me._Label36_17.Text = "The other parent pays one-half of these expenses to that parent."
        Me._Label36_17.Visible = False
        Me.Label36.SetIndex(Me._Label36_17, CType(17, Short))
        '
        'lblPTAdj
        '
        Me.lblPTAdj.AutoSize = True
        Me.lblPTAdj.Location = New System.Drawing.Point(500, 195)
        Me.lblPTAdj.Name = "lblPTAdj"
        Me.lblPTAdj.Text = "Adjustment:"
        '
        '_label1_42
        '
        Me._label1_42.Location = New System.Drawing.Point(570, 195)
        Me._label1_42.Name = "_label1_42"
        Me._label1_42.Size = New System.Drawing.Size(65, 17)
        Me._label1_42.Text = "MOTHER"
        Me.label1.SetIndex(Me._label1_42, CType(42, Short))
        '
        '_label1_43
        '
        Me._label1_43.Location = New System.Drawing.Point(570, 221)
        Me._label1_43.Name = "_label1_43"
        Me._label1_43.Size = New System.Drawing.Size(65, 17)
        Me._label1_43.Text = "FATHER"
        Me.label1.SetIndex(Me._label1_43, CType(43, Short))
        '
        'lblEPTAdj
        '
        Me.lblEPTAdj.AutoSize = True
        Me.lblEPTAdj.Location = New System.Drawing.Point(500, 247)
        Me.lblEPTAdj.Name = "lblEPTAdj"
        Me.lblEPTAdj.Text = "Extended:"
        '
        '_label1_50
        '
        Me._label1_50.Location = New System.Drawing.Point(570, 247)
        Me._label1_50.Name = "_label1_50"
        Me._label1_50.Size = New System.Drawing.Size(65, 17)
        Me._label1_50.Text = "MOTHER"
        Me.label1.SetIndex(Me._label1_50, CType(50, Short))
        '
        '_label1_51
        '
        Me._label1_51.Location = New System.Drawing.Point(570, 273)
        Me._label1_51.Name = "_label1_51"
        Me._label1_51.Size = New System.Drawing.Size(65, 17)
        Me._label1_51.Text = "FATHER"
        Me.label1.SetIndex(Me._label1_51, CType(51, Short))
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(500, 301)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Suggested:"
        Me.Label4.Visible = False
        '
        '_Frame1_6
        '
        Me._Frame1_6.Controls.Add(Me.EQUALTIME)
        Me._Frame1_6.Controls.Add(Me.EQUALEXPENSE)
        Me._Frame1_6.Controls.Add(Me.DIRECTPAIDBY)
        Me._Frame1_6.Controls.Add(Me.MOMVISIT)
        Me._Frame1_6.Controls.Add(Me.DADVISIT)
        Me._Frame1_6.Controls.Add(Me.MOMEPTA)
        Me._Frame1_6.Controls.Add(Me.DADEPTA)
        Me._Frame1_6.Controls.Add(Me.SUGGMOMVISIT)
        Me._Frame1_6.Controls.Add(Me.SUGGDADVISIT)
        Me._Frame1_6.Controls.Add(Me._Label32_37)
        Me._Frame1_6.Controls.Add(Me._Label32_38)
        Me._Frame1_6.Location = New System.Drawing.Point(640, 48)
        Me._Frame1_6.Name = "_Frame1_6"
        Me._Frame1_6.Size = New System.Drawing.Size(160, 306)
        Me._Frame1_6.TabIndex = 88
        Me._Frame1_6.TabStop = False
        Me._Frame1_6.Text = "All children"
        Me.Frame1.SetIndex(Me._Frame1_6, CType(6, Short))
        '
        'EQUALTIME
        '
        Me.EQUALTIME.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.EQUALTIME.Items.AddRange(New Object() {"Yes", "No"})
        Me.EQUALTIME.Location = New System.Drawing.Point(8, 18)
        Me.EQUALTIME.Name = "EQUALTIME"
        Me.EQUALTIME.Size = New System.Drawing.Size(70, 21)
        Me.EQUALTIME.TabIndex = 88
        '
        'EQUALEXPENSE
        '
        Me.EQUALEXPENSE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.EQUALEXPENSE.Items.AddRange(New Object() {"Yes", "No"})
        Me.EQUALEXPENSE.Location = New System.Drawing.Point(8, 66)
        Me.EQUALEXPENSE.Name = "EQUALEXPENSE"
        Me.EQUALEXPENSE.Size = New System.Drawing.Size(70, 21)
        Me.EQUALEXPENSE.TabIndex = 89
        Me.EQUALEXPENSE.Visible = False
        '
        'DIRECTPAIDBY
        '
        Me.DIRECTPAIDBY.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DIRECTPAIDBY.Items.AddRange(New Object() {"Mother", "Father", "(none)"})
        Me.DIRECTPAIDBY.Location = New System.Drawing.Point(8, 92)
        Me.DIRECTPAIDBY.Name = "DIRECTPAIDBY"
        Me.DIRECTPAIDBY.Size = New System.Drawing.Size(144, 21)
        Me.DIRECTPAIDBY.TabIndex = 90
        Me.DIRECTPAIDBY.Visible = False
        '
        'MOMVISIT
        '
        Me.MOMVISIT.Location = New System.Drawing.Point(8, 144)
        Me.MOMVISIT.Name = "MOMVISIT"
        Me.MOMVISIT.Size = New System.Drawing.Size(100, 20)
        Me.MOMVISIT.TabIndex = 91
        '
        'DADVISIT
        '
        Me.DADVISIT.Location = New System.Drawing.Point(8, 170)
        Me.DADVISIT.Name = "DADVISIT"
        Me.DADVISIT.Size = New System.Drawing.Size(100, 20)
        Me.DADVISIT.TabIndex = 92
        '
        'MOMEPTA
        '
        Me.MOMEPTA.Location = New System.Drawing.Point(8, 196)
        Me.MOMEPTA.Locked = True
        Me.MOMEPTA.Name = "MOMEPTA"
        Me.MOMEPTA.Size = New System.Drawing.Size(100, 20)
        Me.MOMEPTA.TabIndex = 93
        Me.MOMEPTA.TabStop = False
        '
        'DADEPTA
        '
        Me.DADEPTA.Location = New System.Drawing.Point(8, 222)
        Me.DADEPTA.Locked = True
        Me.DADEPTA.Name = "DADEPTA"
        Me.DADEPTA.Size = New System.Drawing.Size(100, 20)
        Me.DADEPTA.TabIndex = 94
        Me.DADEPTA.TabStop = False
        '
        'SUGGMOMVISIT
        '
        Me.SUGGMOMVISIT.Location = New System.Drawing.Point(8, 250)
        Me.SUGGMOMVISIT.Locked = True
        Me.SUGGMOMVISIT.Name = "SUGGMOMVISIT"
        Me.SUGGMOMVISIT.Size = New System.Drawing.Size(70, 20)
        Me.SUGGMOMVISIT.TabIndex = 95
        Me.SUGGMOMVISIT.TabStop = False
        Me.SUGGMOMVISIT.Visible = False
        '
        'SUGGDADVISIT
        '
        Me.SUGGDADVISIT.Location = New System.Drawing.Point(8, 276)
        Me.SUGGDADVISIT.Locked = True
        Me.SUGGDADVISIT.Name = "SUGGDADVISIT"
        Me.SUGGDADVISIT.Size = New System.Drawing.Size(70, 20)
        Me.SUGGDADVISIT.TabIndex = 96
        Me.SUGGDADVISIT.TabStop = False
        Me.SUGGDADVISIT.Visible = False
        '
        '_Label32_37
        '
        Me._Label32_37.AutoSize = True
        Me._Label32_37.Location = New System.Drawing.Point(82, 253)
        Me._Label32_37.Name = "_Label32_37"
        Me._Label32_37.Text = "(mother)"
        Me._Label32_37.Visible = False
        Me.Label32.SetIndex(Me._Label32_37, CType(37, Short))
        '
        '_Label32_38
        '
        Me._Label32_38.AutoSize = True
        Me._Label32_38.Location = New System.Drawing.Point(82, 279)
        Me._Label32_38.Name = "_Label32_38"
        Me._Label32_38.Text = "(father)"
        Me._Label32_38.Visible = False
        Me.Label32.SetIndex(Me._Label32_38, CType(38, Short))
        '
        '_Frame1_18
        '
        Me._Frame1_18.Controls.Add(Me.EQUALTIMEMK)
        Me._Frame1_18.Controls.Add(Me.EQUALEXPENSEMK)
        Me._Frame1_18.Controls.Add(Me.DIRECTPAIDBYMK)
        Me._Frame1_18.Controls.Add(Me.MOMVISITMK)
        Me._Frame1_18.Controls.Add(Me.DADVISITMK)
        Me._Frame1_18.Controls.Add(Me.MOMEPTAMK)
        Me._Frame1_18.Controls.Add(Me.DADEPTAMK)
        Me._Frame1_18.Controls.Add(Me.SUGGDADVISITMK)
        Me._Frame1_18.Controls.Add(Me.Label6)
        Me._Frame1_18.Controls.Add(Me.Label8)
        Me._Frame1_18.Location = New System.Drawing.Point(640, 48)
        Me._Frame1_18.Name = "_Frame1_18"
        Me._Frame1_18.Size = New System.Drawing.Size(160, 306)
        Me._Frame1_18.TabIndex = 97
        Me._Frame1_18.TabStop = False
        Me._Frame1_18.Text = "Children with MOTHER"
        Me._Frame1_18.Visible = False
        Me.Frame1.SetIndex(Me._Frame1_18, CType(18, Short))
        '
        'EQUALTIMEMK
        '
        Me.EQUALTIMEMK.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.EQUALTIMEMK.Items.AddRange(New Object() {"Yes", "No"})
        Me.EQUALTIMEMK.Location = New System.Drawing.Point(8, 18)
        Me.EQUALTIMEMK.Name = "EQUALTIMEMK"
        Me.EQUALTIMEMK.Size = New System.Drawing.Size(70, 21)
        Me.EQUALTIMEMK.TabIndex = 97
        '
        'EQUALEXPENSEMK
        '
        Me.EQUALEXPENSEMK.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.EQUALEXPENSEMK.Items.AddRange(New Object() {"Yes", "No"})
        Me.EQUALEXPENSEMK.Location = New System.Drawing.Point(8, 66)
        Me.EQUALEXPENSEMK.Name = "EQUALEXPENSEMK"
        Me.EQUALEXPENSEMK.Size = New System.Drawing.Size(70, 21)
        Me.EQUALEXPENSEMK.TabIndex = 98
        Me.EQUALEXPENSEMK.Visible = False
        '
        'DIRECTPAIDBYMK
        '
        Me.DIRECTPAIDBYMK.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DIRECTPAIDBYMK.Items.AddRange(New Object() {"Mother", "Father", "(none)"})
        Me.DIRECTPAIDBYMK.Location = New System.Drawing.Point(8, 92)
        Me.DIRECTPAIDBYMK.Name = "DIRECTPAIDBYMK"
        Me.DIRECTPAIDBYMK.Size = New System.Drawing.Size(144, 21)
        Me.DIRECTPAIDBYMK.TabIndex = 99
        Me.DIRECTPAIDBYMK.Visible = False
        '
        'MOMVISITMK
        '
        Me.MOMVISITMK.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.MOMVISITMK.Location = New System.Drawing.Point(8, 144)
        Me.MOMVISITMK.Name = "MOMVISITMK"
        Me.MOMVISITMK.Size = New System.Drawing.Size(100, 20)
        Me.MOMVISITMK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DADVISITMK
        '
        Me.DADVISITMK.Location = New System.Drawing.Point(8, 170)
        Me.DADVISITMK.Name = "DADVISITMK"
        Me.DADVISITMK.Size = New System.Drawing.Size(100, 20)
        Me.DADVISITMK.TabIndex = 103
        '
        'MOMEPTAMK
        '
        Me.MOMEPTAMK.Location = New System.Drawing.Point(8, 196)
        Me.MOMEPTAMK.Locked = True
        Me.MOMEPTAMK.Name = "MOMEPTAMK"
        Me.MOMEPTAMK.Size = New System.Drawing.Size(100, 20)
        Me.MOMEPTAMK.TabIndex = 105
        Me.MOMEPTAMK.TabStop = False
        '
        'DADEPTAMK
        '
        Me.DADEPTAMK.Location = New System.Drawing.Point(8, 222)
        Me.DADEPTAMK.Locked = True
        Me.DADEPTAMK.Name = "DADEPTAMK"
        Me.DADEPTAMK.Size = New System.Drawing.Size(100, 20)
        Me.DADEPTAMK.TabIndex = 106
        Me.DADEPTAMK.TabStop = False
        '
        'SUGGDADVISITMK
        '
        Me.SUGGDADVISITMK.Location = New System.Drawing.Point(8, 276)
        Me.SUGGDADVISITMK.Locked = True
        Me.SUGGDADVISITMK.Name = "SUGGDADVISITMK"
        Me.SUGGDADVISITMK.Size = New System.Drawing.Size(70, 20)
        Me.SUGGDADVISITMK.TabIndex = 109
        Me.SUGGDADVISITMK.TabStop = False
        Me.SUGGDADVISITMK.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(82, 279)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "(father)"
        Me.Label6.Visible = False
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(8, 144)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(144, 44)
        Me.Label8.Text = "Equal parenting time: no parenting time adjustment."
        Me.Label8.Visible = False
        '
        '_Frame1_19
        '
        Me._Frame1_19.Controls.Add(Me.EQUALTIMEDK)
        Me._Frame1_19.Controls.Add(Me.EQUALEXPENSEDK)
        Me._Frame1_19.Controls.Add(Me.DIRECTPAIDBYDK)
        Me._Frame1_19.Controls.Add(Me.MOMVISITDK)
        Me._Frame1_19.Controls.Add(Me.DADVISITDK)
        Me._Frame1_19.Controls.Add(Me.MOMEPTADK)
        Me._Frame1_19.Controls.Add(Me.DADEPTADK)
        Me._Frame1_19.Controls.Add(Me.SUGGMOMVISITDK)
        Me._Frame1_19.Controls.Add(Me._Label32_36)
        Me._Frame1_19.Controls.Add(Me._Label32_40)
        Me._Frame1_19.Location = New System.Drawing.Point(805, 48)
        Me._Frame1_19.Name = "_Frame1_19"
        Me._Frame1_19.Size = New System.Drawing.Size(160, 306)
        Me._Frame1_19.TabIndex = 100
        Me._Frame1_19.TabStop = False
        Me._Frame1_19.Text = "Children with FATHER"
        Me._Frame1_19.Visible = False
        Me.Frame1.SetIndex(Me._Frame1_19, CType(19, Short))
        '
        'EQUALTIMEDK
        '
        Me.EQUALTIMEDK.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.EQUALTIMEDK.Items.AddRange(New Object() {"Yes", "No"})
        Me.EQUALTIMEDK.Location = New System.Drawing.Point(8, 18)
        Me.EQUALTIMEDK.Name = "EQUALTIMEDK"
        Me.EQUALTIMEDK.Size = New System.Drawing.Size(70, 21)
        Me.EQUALTIMEDK.TabIndex = 100
        '
        'EQUALEXPENSEDK
        '
        Me.EQUALEXPENSEDK.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.EQUALEXPENSEDK.Items.AddRange(New Object() {"Yes", "No"})
        Me.EQUALEXPENSEDK.Location = New System.Drawing.Point(8, 66)
        Me.EQUALEXPENSEDK.Name = "EQUALEXPENSEDK"
        Me.EQUALEXPENSEDK.Size = New System.Drawing.Size(70, 21)
        Me.EQUALEXPENSEDK.TabIndex = 101
        Me.EQUALEXPENSEDK.Visible = False
        '
        'DIRECTPAIDBYDK
        '
        Me.DIRECTPAIDBYDK.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DIRECTPAIDBYDK.Items.AddRange(New Object() {"Mother", "Father", "(none)"})
        Me.DIRECTPAIDBYDK.Location = New System.Drawing.Point(8, 92)
        Me.DIRECTPAIDBYDK.Name = "DIRECTPAIDBYDK"
        Me.DIRECTPAIDBYDK.Size = New System.Drawing.Size(144, 21)
        Me.DIRECTPAIDBYDK.TabIndex = 102
        Me.DIRECTPAIDBYDK.Visible = False
        '
        'MOMVISITDK
        '
        Me.MOMVISITDK.Location = New System.Drawing.Point(8, 144)
        Me.MOMVISITDK.Name = "MOMVISITDK"
        Me.MOMVISITDK.Size = New System.Drawing.Size(100, 20)
        Me.MOMVISITDK.TabIndex = 104
        '
        'DADVISITDK
        '
        Me.DADVISITDK.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DADVISITDK.Location = New System.Drawing.Point(8, 170)
        Me.DADVISITDK.Name = "DADVISITDK"
        Me.DADVISITDK.Size = New System.Drawing.Size(100, 20)
        Me.DADVISITDK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MOMEPTADK
        '
        Me.MOMEPTADK.Location = New System.Drawing.Point(8, 196)
        Me.MOMEPTADK.Locked = True
        Me.MOMEPTADK.Name = "MOMEPTADK"
        Me.MOMEPTADK.Size = New System.Drawing.Size(100, 20)
        Me.MOMEPTADK.TabIndex = 107
        Me.MOMEPTADK.TabStop = False
        '
        'DADEPTADK
        '
        Me.DADEPTADK.Location = New System.Drawing.Point(8, 222)
        Me.DADEPTADK.Locked = True
        Me.DADEPTADK.Name = "DADEPTADK"
        Me.DADEPTADK.Size = New System.Drawing.Size(100, 20)
        Me.DADEPTADK.TabIndex = 108
        Me.DADEPTADK.TabStop = False
        '
        'SUGGMOMVISITDK
        '
        Me.SUGGMOMVISITDK.Location = New System.Drawing.Point(8, 250)
        Me.SUGGMOMVISITDK.Locked = True
        Me.SUGGMOMVISITDK.Name = "SUGGMOMVISITDK"
        Me.SUGGMOMVISITDK.Size = New System.Drawing.Size(70, 20)
        Me.SUGGMOMVISITDK.TabIndex = 110
        Me.SUGGMOMVISITDK.TabStop = False
        Me.SUGGMOMVISITDK.Visible = False
        '
        '_Label32_36
        '
        Me._Label32_36.AutoSize = True
        Me._Label32_36.Location = New System.Drawing.Point(82, 253)
        Me._Label32_36.Name = "_Label32_36"
        Me._Label32_36.Text = "(mother)"
        Me._Label32_36.Visible = False
        Me.Label32.SetIndex(Me._Label32_36, CType(36, Short))
        '
        '_Label32_40
        '
        Me._Label32_40.Location = New System.Drawing.Point(8, 144)
        Me._Label32_40.Name = "_Label32_40"
        Me._Label32_40.Size = New System.Drawing.Size(144, 44)
        Me._Label32_40.Text = "Equal parenting time: no parenting time adjustment."
        Me._Label32_40.Visible = False
        Me.Label32.SetIndex(Me._Label32_40, CType(40, Short))
        '
        'lblPTUSERMODE
        '
        Me.lblPTUSERMODE.AutoSize = True
        Me.lblPTUSERMODE.Location = New System.Drawing.Point(500, 367)
        Me.lblPTUSERMODE.Name = "lblPTUSERMODE"
        Me.lblPTUSERMODE.Text = "Adjustment method:"
        '
        'PTUSERMODE
        '
        Me.PTUSERMODE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PTUSERMODE.Items.AddRange(New Object() {"No parenting time adjustment", "Parenting time percentage", "ParentingTime® program"})
        Me.PTUSERMODE.Location = New System.Drawing.Point(640, 364)
        Me.PTUSERMODE.Name = "PTUSERMODE"
        Me.PTUSERMODE.Size = New System.Drawing.Size(325, 21)
        Me.PTUSERMODE.TabIndex = 111
        '
        'cmdSetPTPercent
        '
        Me.cmdSetPTPercent.Location = New System.Drawing.Point(500, 394)
        Me.cmdSetPTPercent.Name = "cmdSetPTPercent"
        Me.cmdSetPTPercent.Size = New System.Drawing.Size(150, 25)
        Me.cmdSetPTPercent.TabIndex = 112
        Me.cmdSetPTPercent.Text = "Parenting time %..."
        Me.cmdSetPTPercent.UseVisualStyleBackColor = True
        Me.cmdSetPTPercent.Visible = False
        '
        'cmdSetEPTPercent
        '
        Me.cmdSetEPTPercent.Location = New System.Drawing.Point(655, 394)
        Me.cmdSetEPTPercent.Name = "cmdSetEPTPercent"
        Me.cmdSetEPTPercent.Size = New System.Drawing.Size(150, 25)
        Me.cmdSetEPTPercent.TabIndex = 113
        Me.cmdSetEPTPercent.Text = "Extended time %..."
        Me.cmdSetEPTPercent.UseVisualStyleBackColor = True
        Me.cmdSetEPTPercent.Visible = False
        '
        'cmdParenTime
        '
        Me.cmdParenTime.Location = New System.Drawing.Point(810, 394)
        Me.cmdParenTime.Name = "cmdParenTime"
        Me.cmdParenTime.Size = New System.Drawing.Size(155, 25)
        Me.cmdParenTime.TabIndex = 114
        Me.cmdParenTime.Text = "ParentingTime®..."
        Me.cmdParenTime.UseVisualStyleBackColor = True
        Me.cmdParenTime.Visible = False
        '
        'cmdImportFromPT
        '
        Me.cmdImportFromPT.Location = New System.Drawing.Point(500, 424)
        Me.cmdImportFromPT.Name = "cmdImportFromPT"
        Me.cmdImportFromPT.Size = New System.Drawing.Size(150, 25)
        Me.cmdImportFromPT.TabIndex = 115
        Me.cmdImportFromPT.Text = "Import .PT8 schedule..."
        Me.cmdImportFromPT.UseVisualStyleBackColor = True
        Me.cmdImportFromPT.Visible = False
        '
        'chkUSEPARENTINGTIME
        '
        Me.chkUSEPARENTINGTIME.Enabled = False
        Me.chkUSEPARENTINGTIME.Location = New System.Drawing.Point(655, 427)
        Me.chkUSEPARENTINGTIME.Name = "chkUSEPARENTINGTIME"
        Me.chkUSEPARENTINGTIME.Size = New System.Drawing.Size(310, 20)
        Me.chkUSEPARENTINGTIME.TabIndex = 116
        Me.chkUSEPARENTINGTIME.TabStop = False
        Me.chkUSEPARENTINGTIME.Text = "Parenting time adjustment in use"
        Me.chkUSEPARENTINGTIME.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(500, 456)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(465, 17)
        Me.Label5.Text = "Equal parenting time: no parenting time adjustment applies."
        Me.Label5.Visible = False
        '
        '_SSTab1_TabPage4
        '
        Me._SSTab1_TabPage4.Controls.Add(Me._Label32_11)
        Me._SSTab1_TabPage4.Controls.Add(Me.SUGGTAXADJUSTMK)
        Me._SSTab1_TabPage4.Controls.Add(Me.SUGGTAXADJUSTDK)
        Me._SSTab1_TabPage4.Controls.Add(Me.HOHADJ)
        Me._SSTab1_TabPage4.Controls.Add(Me.SSDI)
        Me._SSTab1_TabPage4.Controls.Add(Me._Label32_23)
        Me._SSTab1_TabPage4.Controls.Add(Me.DEDUCTIONS)
        Me._SSTab1_TabPage4.Controls.Add(Me._Frame1_13)
        Me._SSTab1_TabPage4.Controls.Add(Me._Frame1_9)
        Me._SSTab1_TabPage4.Controls.Add(Me._Frame1_8)
        Me._SSTab1_TabPage4.Controls.Add(Me._Frame1_14)
        Me._SSTab1_TabPage4.Controls.Add(Me._Frame1_15)
        Me._SSTab1_TabPage4.Controls.Add(Me._Frame1_11)
        Me._SSTab1_TabPage4.Controls.Add(Me._Frame1_12)
        Me._SSTab1_TabPage4.Location = New System.Drawing.Point(4, 22)
        Me._SSTab1_TabPage4.Name = "_SSTab1_TabPage4"
        Me._SSTab1_TabPage4.Size = New System.Drawing.Size(984, 549)
        Me._SSTab1_TabPage4.TabIndex = 4
        Me._SSTab1_TabPage4.Text = "Adjustments"
        Me._SSTab1_TabPage4.UseVisualStyleBackColor = True
        '
        '_Frame1_13
        '
        Me._Frame1_13.Controls.Add(Me.lblLDVISIT)
        Me._Frame1_13.Controls.Add(Me.lblSPNEEDS)
        Me._Frame1_13.Controls.Add(Me.lblOFC)
        Me._Frame1_13.Controls.Add(Me.lblAPM)
        Me._Frame1_13.Location = New System.Drawing.Point(5, 5)
        Me._Frame1_13.Name = "_Frame1_13"
        Me._Frame1_13.Size = New System.Drawing.Size(235, 129)
        Me._Frame1_13.TabIndex = 1000000
        Me._Frame1_13.TabStop = False
        Me._Frame1_13.Text = "Adjustment"
        Me.Frame1.SetIndex(Me._Frame1_13, CType(13, Short))
        '
        'lblLDVISIT
        '
        Me.lblLDVISIT.AutoSize = True
        Me.lblLDVISIT.Location = New System.Drawing.Point(8, 23)
        Me.lblLDVISIT.Name = "lblLDVISIT"
        Me.lblLDVISIT.Text = "Long distance parenting costs:"
        '
        'lblSPNEEDS
        '
        Me.lblSPNEEDS.AutoSize = True
        Me.lblSPNEEDS.Location = New System.Drawing.Point(8, 49)
        Me.lblSPNEEDS.Name = "lblSPNEEDS"
        Me.lblSPNEEDS.Text = "Special needs:"
        '
        'lblOFC
        '
        Me.lblOFC.AutoSize = True
        Me.lblOFC.Location = New System.Drawing.Point(8, 75)
        Me.lblOFC.Name = "lblOFC"
        Me.lblOFC.Text = "Overall financial condition:"
        '
        'lblAPM
        '
        Me.lblAPM.AutoSize = True
        Me.lblAPM.Location = New System.Drawing.Point(8, 101)
        Me.lblAPM.Name = "lblAPM"
        Me.lblAPM.Text = "Support of adult children:"
        '
        '_Frame1_9
        '
        Me._Frame1_9.Controls.Add(Me.MOMLDVISIT)
        Me._Frame1_9.Controls.Add(Me.MOMSPNEEDS)
        Me._Frame1_9.Controls.Add(Me.MOMOFC)
        Me._Frame1_9.Controls.Add(Me.MOMAPM)
        Me._Frame1_9.Location = New System.Drawing.Point(245, 5)
        Me._Frame1_9.Name = "_Frame1_9"
        Me._Frame1_9.Size = New System.Drawing.Size(118, 129)
        Me._Frame1_9.TabIndex = 117
        Me._Frame1_9.TabStop = False
        Me._Frame1_9.Text = "MOTHER"
        Me.Frame1.SetIndex(Me._Frame1_9, CType(9, Short))
        '
        'MOMLDVISIT
        '
        Me.MOMLDVISIT.Location = New System.Drawing.Point(8, 20)
        Me.MOMLDVISIT.Name = "MOMLDVISIT"
        Me.MOMLDVISIT.Size = New System.Drawing.Size(100, 20)
        Me.MOMLDVISIT.TabIndex = 117
        '
        'MOMSPNEEDS
        '
        Me.MOMSPNEEDS.Location = New System.Drawing.Point(8, 46)
        Me.MOMSPNEEDS.Name = "MOMSPNEEDS"
        Me.MOMSPNEEDS.Size = New System.Drawing.Size(100, 20)
        Me.MOMSPNEEDS.TabIndex = 119
        '
        'MOMOFC
        '
        Me.MOMOFC.Location = New System.Drawing.Point(8, 72)
        Me.MOMOFC.Name = "MOMOFC"
        Me.MOMOFC.Size = New System.Drawing.Size(100, 20)
        Me.MOMOFC.TabIndex = 121
        '
        'MOMAPM
        '
        Me.MOMAPM.Location = New System.Drawing.Point(8, 98)
        Me.MOMAPM.Name = "MOMAPM"
        Me.MOMAPM.Size = New System.Drawing.Size(100, 20)
        Me.MOMAPM.TabIndex = 123
        '
        '_Frame1_8
        '
        Me._Frame1_8.Controls.Add(Me.DADLDVISIT)
        Me._Frame1_8.Controls.Add(Me.DADSPNEEDS)
        Me._Frame1_8.Controls.Add(Me.DADOFC)
        Me._Frame1_8.Controls.Add(Me.DADAPM)
        Me._Frame1_8.Location = New System.Drawing.Point(368, 5)
        Me._Frame1_8.Name = "_Frame1_8"
        Me._Frame1_8.Size = New System.Drawing.Size(118, 129)
        Me._Frame1_8.TabIndex = 118
        Me._Frame1_8.TabStop = False
        Me._Frame1_8.Text = "FATHER"
        Me.Frame1.SetIndex(Me._Frame1_8, CType(8, Short))
        '
        'DADLDVISIT
        '
        Me.DADLDVISIT.Location = New System.Drawing.Point(8, 20)
        Me.DADLDVISIT.Name = "DADLDVISIT"
        Me.DADLDVISIT.Size = New System.Drawing.Size(100, 20)
        Me.DADLDVISIT.TabIndex = 118
        '
        'DADSPNEEDS
        '
        Me.DADSPNEEDS.Location = New System.Drawing.Point(8, 46)
        Me.DADSPNEEDS.Name = "DADSPNEEDS"
        Me.DADSPNEEDS.Size = New System.Drawing.Size(100, 20)
        Me.DADSPNEEDS.TabIndex = 120
        '
        'DADOFC
        '
        Me.DADOFC.Location = New System.Drawing.Point(8, 72)
        Me.DADOFC.Name = "DADOFC"
        Me.DADOFC.Size = New System.Drawing.Size(100, 20)
        Me.DADOFC.TabIndex = 122
        '
        'DADAPM
        '
        Me.DADAPM.Location = New System.Drawing.Point(8, 98)
        Me.DADAPM.Name = "DADAPM"
        Me.DADAPM.Size = New System.Drawing.Size(100, 20)
        Me.DADAPM.TabIndex = 124
        '
        '_Frame1_14
        '
        Me._Frame1_14.Controls.Add(Me._label1_46)
        Me._Frame1_14.Controls.Add(Me._label1_47)
        Me._Frame1_14.Controls.Add(Me.lblLDVISITMK)
        Me._Frame1_14.Controls.Add(Me.MOMLDVISITMK)
        Me._Frame1_14.Controls.Add(Me.DADLDVISITMK)
        Me._Frame1_14.Controls.Add(Me.lblSPNEEDSMK)
        Me._Frame1_14.Controls.Add(Me.MOMSPNEEDSMK)
        Me._Frame1_14.Controls.Add(Me.DADSPNEEDSMK)
        Me._Frame1_14.Controls.Add(Me.lblOFCMK)
        Me._Frame1_14.Controls.Add(Me.MOMOFCMK)
        Me._Frame1_14.Controls.Add(Me.DADOFCMK)
        Me._Frame1_14.Controls.Add(Me.lblAPMMK)
        Me._Frame1_14.Controls.Add(Me.MOMAPMMK)
        Me._Frame1_14.Controls.Add(Me.DADAPMMK)
        Me._Frame1_14.Controls.Add(Me.lblTAXADJUSTMK)
        Me._Frame1_14.Controls.Add(Me.MOMTAXADJUSTMK)
        Me._Frame1_14.Controls.Add(Me.TAXADJUSTMK)
        Me._Frame1_14.Controls.Add(Me.lblTRUSTEEMK)
        Me._Frame1_14.Controls.Add(Me.TRUSTEEMK)
        Me._Frame1_14.Controls.Add(Me._Label32_41)
        Me._Frame1_14.Controls.Add(Me.lblHOHADJMK)
        Me._Frame1_14.Controls.Add(Me.HOHADJMK)
        Me._Frame1_14.Controls.Add(Me.lblSSDIMK)
        Me._Frame1_14.Controls.Add(Me.SSDIMK)
        Me._Frame1_14.Location = New System.Drawing.Point(5, 5)
        Me._Frame1_14.Name = "_Frame1_14"
        Me._Frame1_14.Size = New System.Drawing.Size(485, 252)
        Me._Frame1_14.TabIndex = 125
        Me._Frame1_14.TabStop = False
        Me._Frame1_14.Text = "Children with MOTHER"
        Me._Frame1_14.Visible = False
        Me.Frame1.SetIndex(Me._Frame1_14, CType(14, Short))
        '
        '_label1_46
        '
        Me._label1_46.Location = New System.Drawing.Point(240, 16)
        Me._label1_46.Name = "_label1_46"
        Me._label1_46.Size = New System.Drawing.Size(100, 17)
        Me._label1_46.Text = "MOTHER"
        Me.label1.SetIndex(Me._label1_46, CType(46, Short))
        '
        '_label1_47
        '
        Me._label1_47.Location = New System.Drawing.Point(363, 16)
        Me._label1_47.Name = "_label1_47"
        Me._label1_47.Size = New System.Drawing.Size(100, 17)
        Me._label1_47.Text = "FATHER"
        Me.label1.SetIndex(Me._label1_47, CType(47, Short))
        '
        'lblLDVISITMK
        '
        Me.lblLDVISITMK.AutoSize = True
        Me.lblLDVISITMK.Location = New System.Drawing.Point(8, 39)
        Me.lblLDVISITMK.Name = "lblLDVISITMK"
        Me.lblLDVISITMK.Text = "Long distance parenting costs:"
        '
        'MOMLDVISITMK
        '
        Me.MOMLDVISITMK.Location = New System.Drawing.Point(240, 36)
        Me.MOMLDVISITMK.Name = "MOMLDVISITMK"
        Me.MOMLDVISITMK.Size = New System.Drawing.Size(100, 20)
        Me.MOMLDVISITMK.TabIndex = 125
        '
        'DADLDVISITMK
        '
        Me.DADLDVISITMK.Location = New System.Drawing.Point(363, 36)
        Me.DADLDVISITMK.Name = "DADLDVISITMK"
        Me.DADLDVISITMK.Size = New System.Drawing.Size(100, 20)
        Me.DADLDVISITMK.TabIndex = 126
        '
        'lblSPNEEDSMK
        '
        Me.lblSPNEEDSMK.AutoSize = True
        Me.lblSPNEEDSMK.Location = New System.Drawing.Point(8, 65)
        Me.lblSPNEEDSMK.Name = "lblSPNEEDSMK"
        Me.lblSPNEEDSMK.Text = "Special needs:"
        '
        'MOMSPNEEDSMK
        '
        Me.MOMSPNEEDSMK.Location = New System.Drawing.Point(240, 62)
        Me.MOMSPNEEDSMK.Name = "MOMSPNEEDSMK"
        Me.MOMSPNEEDSMK.Size = New System.Drawing.Size(100, 20)
        Me.MOMSPNEEDSMK.TabIndex = 127
        '
        'DADSPNEEDSMK
        '
        Me.DADSPNEEDSMK.Location = New System.Drawing.Point(363, 62)
        Me.DADSPNEEDSMK.Name = "DADSPNEEDSMK"
        Me.DADSPNEEDSMK.Size = New System.Drawing.Size(100, 20)
        Me.DADSPNEEDSMK.TabIndex = 128
        '
        'lblOFCMK
        '
        Me.lblOFCMK.AutoSize = True
        Me.lblOFCMK.Location = New System.Drawing.Point(8, 91)
        Me.lblOFCMK.Name = "lblOFCMK"
        Me.lblOFCMK.Text = "Overall financial condition:"
        '
        'MOMOFCMK
        '
        Me.MOMOFCMK.Location = New System.Drawing.Point(240, 88)
        Me.MOMOFCMK.Name = "MOMOFCMK"
        Me.MOMOFCMK.Size = New System.Drawing.Size(100, 20)
        Me.MOMOFCMK.TabIndex = 129
        '
        'DADOFCMK
        '
        Me.DADOFCMK.Location = New System.Drawing.Point(363, 88)
        Me.DADOFCMK.Name = "DADOFCMK"
        Me.DADOFCMK.Size = New System.Drawing.Size(100, 20)
        Me.DADOFCMK.TabIndex = 130
        '
        'lblAPMMK
        '
        Me.lblAPMMK.AutoSize = True
        Me.lblAPMMK.Location = New System.Drawing.Point(8, 117)
        Me.lblAPMMK.Name = "lblAPMMK"
        Me.lblAPMMK.Text = "Support of adult children:"
        '
        'MOMAPMMK
        '
        Me.MOMAPMMK.Location = New System.Drawing.Point(240, 114)
        Me.MOMAPMMK.Name = "MOMAPMMK"
        Me.MOMAPMMK.Size = New System.Drawing.Size(100, 20)
        Me.MOMAPMMK.TabIndex = 131
        '
        'DADAPMMK
        '
        Me.DADAPMMK.Location = New System.Drawing.Point(363, 114)
        Me.DADAPMMK.Name = "DADAPMMK"
        Me.DADAPMMK.Size = New System.Drawing.Size(100, 20)
        Me.DADAPMMK.TabIndex = 132
        '
        'lblTAXADJUSTMK
        '
        Me.lblTAXADJUSTMK.AutoSize = True
        Me.lblTAXADJUSTMK.Location = New System.Drawing.Point(8, 143)
        Me.lblTAXADJUSTMK.Name = "lblTAXADJUSTMK"
        Me.lblTAXADJUSTMK.Text = "Tax adjustment:"
        '
        'MOMTAXADJUSTMK
        '
        Me.MOMTAXADJUSTMK.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.MOMTAXADJUSTMK.Location = New System.Drawing.Point(240, 140)
        Me.MOMTAXADJUSTMK.Name = "MOMTAXADJUSTMK"
        Me.MOMTAXADJUSTMK.Size = New System.Drawing.Size(100, 20)
        Me.MOMTAXADJUSTMK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TAXADJUSTMK
        '
        Me.TAXADJUSTMK.Location = New System.Drawing.Point(363, 140)
        Me.TAXADJUSTMK.Name = "TAXADJUSTMK"
        Me.TAXADJUSTMK.Size = New System.Drawing.Size(100, 20)
        Me.TAXADJUSTMK.TabIndex = 133
        '
        'lblTRUSTEEMK
        '
        Me.lblTRUSTEEMK.AutoSize = True
        Me.lblTRUSTEEMK.Location = New System.Drawing.Point(8, 169)
        Me.lblTRUSTEEMK.Name = "lblTRUSTEEMK"
        Me.lblTRUSTEEMK.Text = "Enforcement fee:"
        '
        'TRUSTEEMK
        '
        Me.TRUSTEEMK.Location = New System.Drawing.Point(363, 166)
        Me.TRUSTEEMK.Name = "TRUSTEEMK"
        Me.TRUSTEEMK.Size = New System.Drawing.Size(100, 20)
        Me.TRUSTEEMK.TabIndex = 134
        '
        '_Label32_41
        '
        Me._Label32_41.AutoSize = True
        Me._Label32_41.Location = New System.Drawing.Point(363, 169)
        Me._Label32_41.Name = "_Label32_41"
        Me._Label32_41.Text = "Applied automatically"
        Me._Label32_41.Visible = False
        Me.Label32.SetIndex(Me._Label32_41, CType(41, Short))
        '
        'lblHOHADJMK
        '
        Me.lblHOHADJMK.AutoSize = True
        Me.lblHOHADJMK.Location = New System.Drawing.Point(8, 195)
        Me.lblHOHADJMK.Name = "lblHOHADJMK"
        Me.lblHOHADJMK.Text = "Head of household adjustment:"
        '
        'HOHADJMK
        '
        Me.HOHADJMK.Location = New System.Drawing.Point(240, 192)
        Me.HOHADJMK.Name = "HOHADJMK"
        Me.HOHADJMK.Size = New System.Drawing.Size(100, 20)
        Me.HOHADJMK.TabIndex = 135
        '
        'lblSSDIMK
        '
        Me.lblSSDIMK.AutoSize = True
        Me.lblSSDIMK.Location = New System.Drawing.Point(8, 221)
        Me.lblSSDIMK.Name = "lblSSDIMK"
        Me.lblSSDIMK.Text = "Social Security disability:"
        '
        'SSDIMK
        '
        Me.SSDIMK.Location = New System.Drawing.Point(240, 218)
        Me.SSDIMK.Name = "SSDIMK"
        Me.SSDIMK.Size = New System.Drawing.Size(100, 20)
        Me.SSDIMK.TabIndex = 136
        '
        '_Frame1_15
        '
        Me._Frame1_15.Controls.Add(Me._label1_48)
        Me._Frame1_15.Controls.Add(Me._label1_49)
        Me._Frame1_15.Controls.Add(Me.lblLDVISITDK)
        Me._Frame1_15.Controls.Add(Me.MOMLDVISITDK)
        Me._Frame1_15.Controls.Add(Me.DADLDVISITDK)
        Me._Frame1_15.Controls.Add(Me.lblSPNEEDSDK)
        Me._Frame1_15.Controls.Add(Me.MOMSPNEEDSDK)
        Me._Frame1_15.Controls.Add(Me.DADSPNEEDSDK)
        Me._Frame1_15.Controls.Add(Me.lblOFCDK)
        Me._Frame1_15.Controls.Add(Me.MOMOFCDK)
        Me._Frame1_15.Controls.Add(Me.DADOFCDK)
        Me._Frame1_15.Controls.Add(Me.lblAPMDK)
        Me._Frame1_15.Controls.Add(Me.MOMAPMDK)
        Me._Frame1_15.Controls.Add(Me.DADAPMDK)
        Me._Frame1_15.Controls.Add(Me.lblTAXADJUSTDK)
        Me._Frame1_15.Controls.Add(Me.MOMTAXADJUSTDK)
        Me._Frame1_15.Controls.Add(Me.TAXADJUSTDK)
        Me._Frame1_15.Controls.Add(Me.lblTRUSTEEDK)
        Me._Frame1_15.Controls.Add(Me.TRUSTEEDK)
        Me._Frame1_15.Controls.Add(Me._Label32_24)
        Me._Frame1_15.Controls.Add(Me.lblHOHADJDK)
        Me._Frame1_15.Controls.Add(Me.HOHADJDK)
        Me._Frame1_15.Controls.Add(Me.lblSSDIDK)
        Me._Frame1_15.Controls.Add(Me.SSDIDK)
        Me._Frame1_15.Location = New System.Drawing.Point(5, 262)
        Me._Frame1_15.Name = "_Frame1_15"
        Me._Frame1_15.Size = New System.Drawing.Size(485, 252)
        Me._Frame1_15.TabIndex = 137
        Me._Frame1_15.TabStop = False
        Me._Frame1_15.Text = "Children with FATHER"
        Me._Frame1_15.Visible = False
        Me.Frame1.SetIndex(Me._Frame1_15, CType(15, Short))
        '
        '_label1_48
        '
        Me._label1_48.Location = New System.Drawing.Point(240, 16)
        Me._label1_48.Name = "_label1_48"
        Me._label1_48.Size = New System.Drawing.Size(100, 17)
        Me._label1_48.Text = "MOTHER"
        Me.label1.SetIndex(Me._label1_48, CType(48, Short))
        '
        '_label1_49
        '
        Me._label1_49.Location = New System.Drawing.Point(363, 16)
        Me._label1_49.Name = "_label1_49"
        Me._label1_49.Size = New System.Drawing.Size(100, 17)
        Me._label1_49.Text = "FATHER"
        Me.label1.SetIndex(Me._label1_49, CType(49, Short))
        '
        'lblLDVISITDK
        '
        Me.lblLDVISITDK.AutoSize = True
        Me.lblLDVISITDK.Location = New System.Drawing.Point(8, 39)
        Me.lblLDVISITDK.Name = "lblLDVISITDK"
        Me.lblLDVISITDK.Text = "Long distance parenting costs:"
        '
        'MOMLDVISITDK
        '
        Me.MOMLDVISITDK.Location = New System.Drawing.Point(240, 36)
        Me.MOMLDVISITDK.Name = "MOMLDVISITDK"
        Me.MOMLDVISITDK.Size = New System.Drawing.Size(100, 20)
        Me.MOMLDVISITDK.TabIndex = 137
        '
        'DADLDVISITDK
        '
        Me.DADLDVISITDK.Location = New System.Drawing.Point(363, 36)
        Me.DADLDVISITDK.Name = "DADLDVISITDK"
        Me.DADLDVISITDK.Size = New System.Drawing.Size(100, 20)
        Me.DADLDVISITDK.TabIndex = 138
        '
        'lblSPNEEDSDK
        '
        Me.lblSPNEEDSDK.AutoSize = True
        Me.lblSPNEEDSDK.Location = New System.Drawing.Point(8, 65)
        Me.lblSPNEEDSDK.Name = "lblSPNEEDSDK"
        Me.lblSPNEEDSDK.Text = "Special needs:"
        '
        'MOMSPNEEDSDK
        '
        Me.MOMSPNEEDSDK.Location = New System.Drawing.Point(240, 62)
        Me.MOMSPNEEDSDK.Name = "MOMSPNEEDSDK"
        Me.MOMSPNEEDSDK.Size = New System.Drawing.Size(100, 20)
        Me.MOMSPNEEDSDK.TabIndex = 139
        '
        'DADSPNEEDSDK
        '
        Me.DADSPNEEDSDK.Location = New System.Drawing.Point(363, 62)
        Me.DADSPNEEDSDK.Name = "DADSPNEEDSDK"
        Me.DADSPNEEDSDK.Size = New System.Drawing.Size(100, 20)
        Me.DADSPNEEDSDK.TabIndex = 140
        '
        'lblOFCDK
        '
        Me.lblOFCDK.AutoSize = True
        Me.lblOFCDK.Location = New System.Drawing.Point(8, 91)
        Me.lblOFCDK.Name = "lblOFCDK"
        Me.lblOFCDK.Text = "Overall financial condition:"
        '
        'MOMOFCDK
        '
        Me.MOMOFCDK.Location = New System.Drawing.Point(240, 88)
        Me.MOMOFCDK.Name = "MOMOFCDK"
        Me.MOMOFCDK.Size = New System.Drawing.Size(100, 20)
        Me.MOMOFCDK.TabIndex = 141
        '
        'DADOFCDK
        '
        Me.DADOFCDK.Location = New System.Drawing.Point(363, 88)
        Me.DADOFCDK.Name = "DADOFCDK"
        Me.DADOFCDK.Size = New System.Drawing.Size(100, 20)
        Me.DADOFCDK.TabIndex = 142
        '
        'lblAPMDK
        '
        Me.lblAPMDK.AutoSize = True
        Me.lblAPMDK.Location = New System.Drawing.Point(8, 117)
        Me.lblAPMDK.Name = "lblAPMDK"
        Me.lblAPMDK.Text = "Support of adult children:"
        '
        'MOMAPMDK
        '
        Me.MOMAPMDK.Location = New System.Drawing.Point(240, 114)
        Me.MOMAPMDK.Name = "MOMAPMDK"
        Me.MOMAPMDK.Size = New System.Drawing.Size(100, 20)
        Me.MOMAPMDK.TabIndex = 143
        '
        'DADAPMDK
        '
        Me.DADAPMDK.Location = New System.Drawing.Point(363, 114)
        Me.DADAPMDK.Name = "DADAPMDK"
        Me.DADAPMDK.Size = New System.Drawing.Size(100, 20)
        Me.DADAPMDK.TabIndex = 144
        '
        'lblTAXADJUSTDK
        '
        Me.lblTAXADJUSTDK.AutoSize = True
        Me.lblTAXADJUSTDK.Location = New System.Drawing.Point(8, 143)
        Me.lblTAXADJUSTDK.Name = "lblTAXADJUSTDK"
        Me.lblTAXADJUSTDK.Text = "Tax adjustment:"
        '
        'MOMTAXADJUSTDK
        '
        Me.MOMTAXADJUSTDK.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.MOMTAXADJUSTDK.Location = New System.Drawing.Point(240, 140)
        Me.MOMTAXADJUSTDK.Name = "MOMTAXADJUSTDK"
        Me.MOMTAXADJUSTDK.Size = New System.Drawing.Size(100, 20)
        Me.MOMTAXADJUSTDK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TAXADJUSTDK
        '
        Me.TAXADJUSTDK.Location = New System.Drawing.Point(363, 140)
        Me.TAXADJUSTDK.Name = "TAXADJUSTDK"
        Me.TAXADJUSTDK.Size = New System.Drawing.Size(100, 20)
        Me.TAXADJUSTDK.TabIndex = 145
        '
        'lblTRUSTEEDK
        '
        Me.lblTRUSTEEDK.AutoSize = True
        Me.lblTRUSTEEDK.Location = New System.Drawing.Point(8, 169)
        Me.lblTRUSTEEDK.Name = "lblTRUSTEEDK"
        Me.lblTRUSTEEDK.Text = "Enforcement fee:"
        '
        'TRUSTEEDK
        '
        Me.TRUSTEEDK.Location = New System.Drawing.Point(240, 166)
        Me.TRUSTEEDK.Name = "TRUSTEEDK"
        Me.TRUSTEEDK.Size = New System.Drawing.Size(100, 20)
        Me.TRUSTEEDK.TabIndex = 146
        '
        '_Label32_24
        '
        Me._Label32_24.AutoSize = True
        Me._Label32_24.Location = New System.Drawing.Point(240, 169)
        Me._Label32_24.Name = "_Label32_24"
        Me._Label32_24.Text = "Applied automatically"
        Me._Label32_24.Visible = False
        Me.Label32.SetIndex(Me._Label32_24, CType(24, Short))
        '
        'lblHOHADJDK
        '
        Me.lblHOHADJDK.AutoSize = True
        Me.lblHOHADJDK.Location = New System.Drawing.Point(8, 195)
        Me.lblHOHADJDK.Name = "lblHOHADJDK"
        Me.lblHOHADJDK.Text = "Head of household adjustment:"
        '
        'HOHADJDK
        '
        Me.HOHADJDK.Location = New System.Drawing.Point(363, 192)
        Me.HOHADJDK.Name = "HOHADJDK"
        Me.HOHADJDK.Size = New System.Drawing.Size(100, 20)
        Me.HOHADJDK.TabIndex = 147
        '
        'lblSSDIDK
        '
        Me.lblSSDIDK.AutoSize = True
        Me.lblSSDIDK.Location = New System.Drawing.Point(8, 221)
        Me.lblSSDIDK.Name = "lblSSDIDK"
        Me.lblSSDIDK.Text = "Social Security disability:"
        '
        'SSDIDK
        '
        Me.SSDIDK.Location = New System.Drawing.Point(363, 218)
        Me.SSDIDK.Name = "SSDIDK"
        Me.SSDIDK.Size = New System.Drawing.Size(100, 20)
        Me.SSDIDK.TabIndex = 148
        '
        '_Frame1_11
        '
        Me._Frame1_11.Controls.Add(Me.lblTAXADJUST)
        Me._Frame1_11.Controls.Add(Me.MOMTAXADJUST)
        Me._Frame1_11.Controls.Add(Me.TAXADJUST)
        Me._Frame1_11.Controls.Add(Me.lblSUGGTAXADJUST)
        Me._Frame1_11.Controls.Add(Me.SUGGTAXADJUST)
        Me._Frame1_11.Location = New System.Drawing.Point(495, 5)
        Me._Frame1_11.Name = "_Frame1_11"
        Me._Frame1_11.Size = New System.Drawing.Size(480, 78)
        Me._Frame1_11.TabIndex = 149
        Me._Frame1_11.TabStop = False
        Me._Frame1_11.Text = "Income tax considerations"
        Me.Frame1.SetIndex(Me._Frame1_11, CType(11, Short))
        '
        'lblTAXADJUST
        '
        Me.lblTAXADJUST.AutoSize = True
        Me.lblTAXADJUST.Location = New System.Drawing.Point(8, 23)
        Me.lblTAXADJUST.Name = "lblTAXADJUST"
        Me.lblTAXADJUST.Text = "Tax adjustment (mother / father):"
        '
        'MOMTAXADJUST
        '
        Me.MOMTAXADJUST.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.MOMTAXADJUST.Location = New System.Drawing.Point(175, 20)
        Me.MOMTAXADJUST.Name = "MOMTAXADJUST"
        Me.MOMTAXADJUST.Size = New System.Drawing.Size(100, 20)
        Me.MOMTAXADJUST.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TAXADJUST
        '
        Me.TAXADJUST.Location = New System.Drawing.Point(280, 20)
        Me.TAXADJUST.Name = "TAXADJUST"
        Me.TAXADJUST.Size = New System.Drawing.Size(100, 20)
        Me.TAXADJUST.TabIndex = 149
        '
        'lblSUGGTAXADJUST
        '
        Me.lblSUGGTAXADJUST.AutoSize = True
        Me.lblSUGGTAXADJUST.Location = New System.Drawing.Point(8, 49)
        Me.lblSUGGTAXADJUST.Name = "lblSUGGTAXADJUST"
        Me.lblSUGGTAXADJUST.Text = "Suggested tax adjustment:"
        '
        'SUGGTAXADJUST
        '
        Me.SUGGTAXADJUST.Location = New System.Drawing.Point(280, 46)
        Me.SUGGTAXADJUST.Locked = True
        Me.SUGGTAXADJUST.Name = "SUGGTAXADJUST"
        Me.SUGGTAXADJUST.Size = New System.Drawing.Size(100, 20)
        Me.SUGGTAXADJUST.TabIndex = 150
        Me.SUGGTAXADJUST.TabStop = False
        '
        '_Frame1_12
        '
        Me._Frame1_12.Controls.Add(Me.lblTRUSTEE)
        Me._Frame1_12.Controls.Add(Me.TRUSTEE)
        Me._Frame1_12.Controls.Add(Me._Label32_42)
        Me._Frame1_12.Controls.Add(Me.lblSUGGENFORCEMENT)
        Me._Frame1_12.Controls.Add(Me.SUGGENFORCEMENT)
        Me._Frame1_12.Controls.Add(Me.lblHOHADJ)
        Me._Frame1_12.Controls.Add(Me.lblSSDI)
        Me._Frame1_12.Location = New System.Drawing.Point(495, 88)
        Me._Frame1_12.Name = "_Frame1_12"
        Me._Frame1_12.Size = New System.Drawing.Size(480, 130)
        Me._Frame1_12.TabIndex = 151
        Me._Frame1_12.TabStop = False
        Me._Frame1_12.Text = "Other adjustments"
        Me.Frame1.SetIndex(Me._Frame1_12, CType(12, Short))
        '
        'lblTRUSTEE
        '
        Me.lblTRUSTEE.AutoSize = True
        Me.lblTRUSTEE.Location = New System.Drawing.Point(8, 23)
        Me.lblTRUSTEE.Name = "lblTRUSTEE"
        Me.lblTRUSTEE.Text = "One-half of the enforcement fee:"
        '
        'TRUSTEE
        '
        Me.TRUSTEE.Location = New System.Drawing.Point(175, 20)
        Me.TRUSTEE.Name = "TRUSTEE"
        Me.TRUSTEE.Size = New System.Drawing.Size(100, 20)
        Me.TRUSTEE.TabIndex = 151
        '
        '_Label32_42
        '
        Me._Label32_42.AutoSize = True
        Me._Label32_42.Location = New System.Drawing.Point(175, 23)
        Me._Label32_42.Name = "_Label32_42"
        Me._Label32_42.Text = "Enforcement fee is applied automatically"
        Me._Label32_42.Visible = False
        Me.Label32.SetIndex(Me._Label32_42, CType(42, Short))
        '
        'lblSUGGENFORCEMENT
        '
        Me.lblSUGGENFORCEMENT.AutoSize = True
        Me.lblSUGGENFORCEMENT.Location = New System.Drawing.Point(8, 49)
        Me.lblSUGGENFORCEMENT.Name = "lblSUGGENFORCEMENT"
        Me.lblSUGGENFORCEMENT.Text = "Suggested enforcement fee:"
        '
        'SUGGENFORCEMENT
        '
        Me.SUGGENFORCEMENT.Location = New System.Drawing.Point(175, 46)
        Me.SUGGENFORCEMENT.Locked = True
        Me.SUGGENFORCEMENT.Name = "SUGGENFORCEMENT"
        Me.SUGGENFORCEMENT.Size = New System.Drawing.Size(100, 20)
        Me.SUGGENFORCEMENT.TabIndex = 152
        Me.SUGGENFORCEMENT.TabStop = False
        '
        'lblHOHADJ
        '
        Me.lblHOHADJ.AutoSize = True
        Me.lblHOHADJ.Location = New System.Drawing.Point(8, 75)
        Me.lblHOHADJ.Name = "lblHOHADJ"
        Me.lblHOHADJ.Text = "Head of household adjustment:"
        '
        'lblSSDI
        '
        Me.lblSSDI.AutoSize = True
        Me.lblSSDI.Location = New System.Drawing.Point(8, 101)
        Me.lblSSDI.Name = "lblSSDI"
        Me.lblSSDI.Text = "Social Security disability:"
        '
        '_Label32_11
        '
        Me._Label32_11.Location = New System.Drawing.Point(500, 10)
        Me._Label32_11.Name = "_Label32_11"
        Me._Label32_11.Size = New System.Drawing.Size(470, 30)
        Me._Label32_11.Text = "Suggested tax adjustment, children with mother / children with father:"
        Me._Label32_11.Visible = False
        Me.Label32.SetIndex(Me._Label32_11, CType(11, Short))
        '
        'SUGGTAXADJUSTMK
        '
        Me.SUGGTAXADJUSTMK.Location = New System.Drawing.Point(670, 44)
        Me.SUGGTAXADJUSTMK.Locked = True
        Me.SUGGTAXADJUSTMK.Name = "SUGGTAXADJUSTMK"
        Me.SUGGTAXADJUSTMK.Size = New System.Drawing.Size(100, 20)
        Me.SUGGTAXADJUSTMK.TabIndex = 153
        Me.SUGGTAXADJUSTMK.TabStop = False
        Me.SUGGTAXADJUSTMK.Visible = False
        '
        'SUGGTAXADJUSTDK
        '
        Me.SUGGTAXADJUSTDK.Location = New System.Drawing.Point(780, 44)
        Me.SUGGTAXADJUSTDK.Locked = True
        Me.SUGGTAXADJUSTDK.Name = "SUGGTAXADJUSTDK"
        Me.SUGGTAXADJUSTDK.Size = New System.Drawing.Size(100, 20)
        Me.SUGGTAXADJUSTDK.TabIndex = 154
        Me.SUGGTAXADJUSTDK.TabStop = False
        Me.SUGGTAXADJUSTDK.Visible = False
        '
        'HOHADJ
        '
        Me.HOHADJ.Location = New System.Drawing.Point(670, 160)
        Me.HOHADJ.Name = "HOHADJ"
        Me.HOHADJ.Size = New System.Drawing.Size(100, 20)
        Me.HOHADJ.TabIndex = 155
        '
        'SSDI
        '
        Me.SSDI.Location = New System.Drawing.Point(670, 186)
        Me.SSDI.Name = "SSDI"
        Me.SSDI.Size = New System.Drawing.Size(100, 20)
        Me.SSDI.TabIndex = 156
        '
        '_Label32_23
        '
        Me._Label32_23.Location = New System.Drawing.Point(500, 230)
        Me._Label32_23.Name = "_Label32_23"
        Me._Label32_23.Size = New System.Drawing.Size(475, 17)
        Me._Label32_23.Text = "9) Who takes Standard Deduction, (M)other, (F)ather, (B)oth, (N)either"
        Me.Label32.SetIndex(Me._Label32_23, CType(23, Short))
        '
        'DEDUCTIONS
        '
        Me.DEDUCTIONS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DEDUCTIONS.Items.AddRange(New Object() {"Mother", "Father", "Both", "Neither"})
        Me.DEDUCTIONS.Location = New System.Drawing.Point(670, 252)
        Me.DEDUCTIONS.Name = "DEDUCTIONS"
        Me.DEDUCTIONS.Size = New System.Drawing.Size(100, 21)
        Me.DEDUCTIONS.TabIndex = 157
        '
        '_SSTab1_TabPage5
        '
        Me._SSTab1_TabPage5.Controls.Add(Me.lblMaintTHIS)
        Me._SSTab1_TabPage5.Controls.Add(Me.lblMaintRATE)
        Me._SSTab1_TabPage5.Controls.Add(Me.lblMaintOTH)
        Me._SSTab1_TabPage5.Controls.Add(Me.lblMaintOTHDATE)
        Me._SSTab1_TabPage5.Controls.Add(Me.lblMaintOTHRULE)
        Me._SSTab1_TabPage5.Controls.Add(Me.lblMaintOTHRATE)
        Me._SSTab1_TabPage5.Controls.Add(Me.lblMAINTDATE)
        Me._SSTab1_TabPage5.Controls.Add(Me.MAINTDATE)
        Me._SSTab1_TabPage5.Controls.Add(Me.lblMAINTRULE)
        Me._SSTab1_TabPage5.Controls.Add(Me.MAINTRULE)
        Me._SSTab1_TabPage5.Controls.Add(Me._Label32_28)
        Me._SSTab1_TabPage5.Controls.Add(Me.SUGGMAINTENANCE)
        Me._SSTab1_TabPage5.Controls.Add(Me.Label22)
        Me._SSTab1_TabPage5.Controls.Add(Me.Label23)
        Me._SSTab1_TabPage5.Controls.Add(Me._Frame1_90)
        Me._SSTab1_TabPage5.Controls.Add(Me._Frame1_91)
        Me._SSTab1_TabPage5.Location = New System.Drawing.Point(4, 22)
        Me._SSTab1_TabPage5.Name = "_SSTab1_TabPage5"
        Me._SSTab1_TabPage5.Size = New System.Drawing.Size(984, 549)
        Me._SSTab1_TabPage5.TabIndex = 5
        Me._SSTab1_TabPage5.Text = "Maintenance"
        Me._SSTab1_TabPage5.UseVisualStyleBackColor = True
        '
        '_Frame1_90
        '
        Me._Frame1_90.Controls.Add(Me.MOMMAINTTHISCASE)
        Me._Frame1_90.Controls.Add(Me.MAINTRATEMOM)
        Me._Frame1_90.Controls.Add(Me.MOMOTHMAINT)
        Me._Frame1_90.Controls.Add(Me.OTHMAINTDATEMOM)
        Me._Frame1_90.Controls.Add(Me.OTHMAINTRULEMOM)
        Me._Frame1_90.Controls.Add(Me.OTHMAINTRATEMOM)
        Me._Frame1_90.Location = New System.Drawing.Point(245, 5)
        Me._Frame1_90.Name = "_Frame1_90"
        Me._Frame1_90.Size = New System.Drawing.Size(118, 181)
        Me._Frame1_90.TabIndex = 159
        Me._Frame1_90.TabStop = False
        Me._Frame1_90.Text = "MOTHER"
        Me.Frame1.SetIndex(Me._Frame1_90, CType(90, Short))
        '
        'MOMMAINTTHISCASE
        '
        Me.MOMMAINTTHISCASE.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.MOMMAINTTHISCASE.Location = New System.Drawing.Point(8, 20)
        Me.MOMMAINTTHISCASE.Name = "MOMMAINTTHISCASE"
        Me.MOMMAINTTHISCASE.Size = New System.Drawing.Size(100, 20)
        Me.MOMMAINTTHISCASE.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MAINTRATEMOM
        '
        Me.MAINTRATEMOM.Location = New System.Drawing.Point(8, 46)
        Me.MAINTRATEMOM.Name = "MAINTRATEMOM"
        Me.MAINTRATEMOM.Size = New System.Drawing.Size(100, 20)
        Me.MAINTRATEMOM.TabIndex = 159
        '
        'MOMOTHMAINT
        '
        Me.MOMOTHMAINT.Location = New System.Drawing.Point(8, 72)
        Me.MOMOTHMAINT.Name = "MOMOTHMAINT"
        Me.MOMOTHMAINT.Size = New System.Drawing.Size(100, 20)
        Me.MOMOTHMAINT.TabIndex = 161
        '
        'OTHMAINTDATEMOM
        '
        Me.OTHMAINTDATEMOM.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.OTHMAINTDATEMOM.Items.AddRange(New Object() {"Yes", "No"})
        Me.OTHMAINTDATEMOM.Location = New System.Drawing.Point(8, 98)
        Me.OTHMAINTDATEMOM.Name = "OTHMAINTDATEMOM"
        Me.OTHMAINTDATEMOM.Size = New System.Drawing.Size(70, 21)
        Me.OTHMAINTDATEMOM.TabIndex = 163
        '
        'OTHMAINTRULEMOM
        '
        Me.OTHMAINTRULEMOM.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.OTHMAINTRULEMOM.Items.AddRange(New Object() {"Standard rate", "Marginal tax rate", "Entered rate"})
        Me.OTHMAINTRULEMOM.Location = New System.Drawing.Point(8, 124)
        Me.OTHMAINTRULEMOM.Name = "OTHMAINTRULEMOM"
        Me.OTHMAINTRULEMOM.Size = New System.Drawing.Size(100, 21)
        Me.OTHMAINTRULEMOM.TabIndex = 165
        '
        'OTHMAINTRATEMOM
        '
        Me.OTHMAINTRATEMOM.Location = New System.Drawing.Point(8, 150)
        Me.OTHMAINTRATEMOM.Name = "OTHMAINTRATEMOM"
        Me.OTHMAINTRATEMOM.Size = New System.Drawing.Size(100, 20)
        Me.OTHMAINTRATEMOM.TabIndex = 167
        '
        '_Frame1_91
        '
        Me._Frame1_91.Controls.Add(Me.MAINTTHISCASE)
        Me._Frame1_91.Controls.Add(Me.MAINTRATEDAD)
        Me._Frame1_91.Controls.Add(Me.DADOTHMAINT)
        Me._Frame1_91.Controls.Add(Me.OTHMAINTDATEDAD)
        Me._Frame1_91.Controls.Add(Me.OTHMAINTRULEDAD)
        Me._Frame1_91.Controls.Add(Me.OTHMAINTRATEDAD)
        Me._Frame1_91.Location = New System.Drawing.Point(368, 5)
        Me._Frame1_91.Name = "_Frame1_91"
        Me._Frame1_91.Size = New System.Drawing.Size(118, 181)
        Me._Frame1_91.TabIndex = 158
        Me._Frame1_91.TabStop = False
        Me._Frame1_91.Text = "FATHER"
        Me.Frame1.SetIndex(Me._Frame1_91, CType(91, Short))
        '
        'MAINTTHISCASE
        '
        Me.MAINTTHISCASE.Location = New System.Drawing.Point(8, 20)
        Me.MAINTTHISCASE.Name = "MAINTTHISCASE"
        Me.MAINTTHISCASE.Size = New System.Drawing.Size(100, 20)
        Me.MAINTTHISCASE.TabIndex = 158
        '
        'MAINTRATEDAD
        '
        Me.MAINTRATEDAD.Location = New System.Drawing.Point(8, 46)
        Me.MAINTRATEDAD.Name = "MAINTRATEDAD"
        Me.MAINTRATEDAD.Size = New System.Drawing.Size(100, 20)
        Me.MAINTRATEDAD.TabIndex = 160
        '
        'DADOTHMAINT
        '
        Me.DADOTHMAINT.Location = New System.Drawing.Point(8, 72)
        Me.DADOTHMAINT.Name = "DADOTHMAINT"
        Me.DADOTHMAINT.Size = New System.Drawing.Size(100, 20)
        Me.DADOTHMAINT.TabIndex = 162
        '
        'OTHMAINTDATEDAD
        '
        Me.OTHMAINTDATEDAD.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.OTHMAINTDATEDAD.Items.AddRange(New Object() {"Yes", "No"})
        Me.OTHMAINTDATEDAD.Location = New System.Drawing.Point(8, 98)
        Me.OTHMAINTDATEDAD.Name = "OTHMAINTDATEDAD"
        Me.OTHMAINTDATEDAD.Size = New System.Drawing.Size(70, 21)
        Me.OTHMAINTDATEDAD.TabIndex = 164
        '
        'OTHMAINTRULEDAD
        '
        Me.OTHMAINTRULEDAD.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.OTHMAINTRULEDAD.Items.AddRange(New Object() {"Standard rate", "Marginal tax rate", "Entered rate"})
        Me.OTHMAINTRULEDAD.Location = New System.Drawing.Point(8, 124)
        Me.OTHMAINTRULEDAD.Name = "OTHMAINTRULEDAD"
        Me.OTHMAINTRULEDAD.Size = New System.Drawing.Size(100, 21)
        Me.OTHMAINTRULEDAD.TabIndex = 166
        '
        'OTHMAINTRATEDAD
        '
        Me.OTHMAINTRATEDAD.Location = New System.Drawing.Point(8, 150)
        Me.OTHMAINTRATEDAD.Name = "OTHMAINTRATEDAD"
        Me.OTHMAINTRATEDAD.Size = New System.Drawing.Size(100, 20)
        Me.OTHMAINTRATEDAD.TabIndex = 168
        '
        'lblMaintTHIS
        '
        Me.lblMaintTHIS.AutoSize = True
        Me.lblMaintTHIS.Location = New System.Drawing.Point(10, 28)
        Me.lblMaintTHIS.Name = "lblMaintTHIS"
        Me.lblMaintTHIS.Text = "Maintenance in this case:"
        '
        'lblMaintRATE
        '
        Me.lblMaintRATE.AutoSize = True
        Me.lblMaintRATE.Location = New System.Drawing.Point(10, 54)
        Me.lblMaintRATE.Name = "lblMaintRATE"
        Me.lblMaintRATE.Text = "Tax rate, this case:"
        '
        'lblMaintOTH
        '
        Me.lblMaintOTH.AutoSize = True
        Me.lblMaintOTH.Location = New System.Drawing.Point(10, 80)
        Me.lblMaintOTH.Name = "lblMaintOTH"
        Me.lblMaintOTH.Text = "Maintenance in other cases:"
        '
        'lblMaintOTHDATE
        '
        Me.lblMaintOTHDATE.AutoSize = True
        Me.lblMaintOTHDATE.Location = New System.Drawing.Point(10, 106)
        Me.lblMaintOTHDATE.Name = "lblMaintOTHDATE"
        Me.lblMaintOTHDATE.Text = "Other cases: order dated 2019 or later?"
        '
        'lblMaintOTHRULE
        '
        Me.lblMaintOTHRULE.AutoSize = True
        Me.lblMaintOTHRULE.Location = New System.Drawing.Point(10, 132)
        Me.lblMaintOTHRULE.Name = "lblMaintOTHRULE"
        Me.lblMaintOTHRULE.Text = "Other cases: tax rate basis:"
        '
        'lblMaintOTHRATE
        '
        Me.lblMaintOTHRATE.AutoSize = True
        Me.lblMaintOTHRATE.Location = New System.Drawing.Point(10, 158)
        Me.lblMaintOTHRATE.Name = "lblMaintOTHRATE"
        Me.lblMaintOTHRATE.Text = "Other cases: tax rate:"
        '
        'lblMAINTDATE
        '
        Me.lblMAINTDATE.AutoSize = True
        Me.lblMAINTDATE.Location = New System.Drawing.Point(500, 28)
        Me.lblMAINTDATE.Name = "lblMAINTDATE"
        Me.lblMAINTDATE.Text = "This case: order dated 2019 or later?"
        '
        'MAINTDATE
        '
        Me.MAINTDATE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MAINTDATE.Items.AddRange(New Object() {"Yes", "No"})
        Me.MAINTDATE.Location = New System.Drawing.Point(760, 25)
        Me.MAINTDATE.Name = "MAINTDATE"
        Me.MAINTDATE.Size = New System.Drawing.Size(70, 21)
        Me.MAINTDATE.TabIndex = 169
        '
        'lblMAINTRULE
        '
        Me.lblMAINTRULE.AutoSize = True
        Me.lblMAINTRULE.Location = New System.Drawing.Point(500, 54)
        Me.lblMAINTRULE.Name = "lblMAINTRULE"
        Me.lblMAINTRULE.Text = "This case: tax rate basis:"
        '
        'MAINTRULE
        '
        Me.MAINTRULE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MAINTRULE.Items.AddRange(New Object() {"Standard rate", "Marginal tax rate", "Entered rate"})
        Me.MAINTRULE.Location = New System.Drawing.Point(760, 51)
        Me.MAINTRULE.Name = "MAINTRULE"
        Me.MAINTRULE.Size = New System.Drawing.Size(150, 21)
        Me.MAINTRULE.TabIndex = 170
        '
        '_Label32_28
        '
        Me._Label32_28.AutoSize = True
        Me._Label32_28.Location = New System.Drawing.Point(10, 204)
        Me._Label32_28.Name = "_Label32_28"
        Me._Label32_28.Text = "       Suggestion>>>         20% Maintenance Amount  = "
        Me.Label32.SetIndex(Me._Label32_28, CType(28, Short))
        '
        'SUGGMAINTENANCE
        '
        Me.SUGGMAINTENANCE.Location = New System.Drawing.Point(373, 201)
        Me.SUGGMAINTENANCE.Locked = True
        Me.SUGGMAINTENANCE.Name = "SUGGMAINTENANCE"
        Me.SUGGMAINTENANCE.Size = New System.Drawing.Size(100, 20)
        Me.SUGGMAINTENANCE.TabIndex = 171
        Me.SUGGMAINTENANCE.TabStop = False
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(10, 231)
        Me.Label22.Name = "Label22"
        Me.Label22.Text = "Johnson County guidelines are in use:"
        Me.Label22.Visible = False
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(10, 251)
        Me.Label23.Name = "Label23"
        Me.Label23.Text = "the suggestion follows the Johnson County maintenance guidelines."
        Me.Label23.Visible = False
        '
        '_SSTab1_TabPage6
        '
        Me._SSTab1_TabPage6.Controls.Add(Me.fraViews)
        Me._SSTab1_TabPage6.Controls.Add(Me.DisplayF1Book)
        Me._SSTab1_TabPage6.Location = New System.Drawing.Point(4, 22)
        Me._SSTab1_TabPage6.Name = "_SSTab1_TabPage6"
        Me._SSTab1_TabPage6.Size = New System.Drawing.Size(984, 549)
        Me._SSTab1_TabPage6.TabIndex = 6
        Me._SSTab1_TabPage6.Text = "Worksheet"
        Me._SSTab1_TabPage6.UseVisualStyleBackColor = True
        '
        'fraViews
        '
        Me.fraViews.Controls.Add(Me._oViewName_0)
        Me.fraViews.Controls.Add(Me._oViewName_1)
        Me.fraViews.Controls.Add(Me._oViewName_2)
        Me.fraViews.Controls.Add(Me._oViewName_3)
        Me.fraViews.Controls.Add(Me._oViewName_4)
        Me.fraViews.Controls.Add(Me._oViewName_5)
        Me.fraViews.Controls.Add(Me._oViewName_12)
        Me.fraViews.Controls.Add(Me._oViewName_6)
        Me.fraViews.Controls.Add(Me._oViewName_7)
        Me.fraViews.Controls.Add(Me._oViewName_8)
        Me.fraViews.Controls.Add(Me._oViewName_9)
        Me.fraViews.Controls.Add(Me._oViewName_11)
        Me.fraViews.Controls.Add(Me._oViewName_10)
        Me.fraViews.Controls.Add(Me._oViewName_13)
        Me.fraViews.Controls.Add(Me._oViewName_14)
        Me.fraViews.Location = New System.Drawing.Point(0, 0)
        Me.fraViews.Name = "fraViews"
        Me.fraViews.Size = New System.Drawing.Size(984, 62)
        Me.fraViews.TabIndex = 172
        '
        '_oViewName_0
        '
        Me._oViewName_0.Appearance = System.Windows.Forms.Appearance.Button
        Me._oViewName_0.Location = New System.Drawing.Point(4, 4)
        Me._oViewName_0.Name = "_oViewName_0"
        Me._oViewName_0.Size = New System.Drawing.Size(134, 26)
        Me._oViewName_0.TabIndex = 172
        Me._oViewName_0.Text = "Cover"
        Me._oViewName_0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._oViewName_0.UseVisualStyleBackColor = True
        Me.oViewName.SetIndex(Me._oViewName_0, CType(0, Short))
        '
        '_oViewName_1
        '
        Me._oViewName_1.Appearance = System.Windows.Forms.Appearance.Button
        Me._oViewName_1.Location = New System.Drawing.Point(142, 4)
        Me._oViewName_1.Name = "_oViewName_1"
        Me._oViewName_1.Size = New System.Drawing.Size(134, 26)
        Me._oViewName_1.TabIndex = 173
        Me._oViewName_1.Text = "Page 1"
        Me._oViewName_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._oViewName_1.UseVisualStyleBackColor = True
        Me.oViewName.SetIndex(Me._oViewName_1, CType(1, Short))
        '
        '_oViewName_2
        '
        Me._oViewName_2.Appearance = System.Windows.Forms.Appearance.Button
        Me._oViewName_2.Location = New System.Drawing.Point(280, 4)
        Me._oViewName_2.Name = "_oViewName_2"
        Me._oViewName_2.Size = New System.Drawing.Size(134, 26)
        Me._oViewName_2.TabIndex = 174
        Me._oViewName_2.Text = "Page 2"
        Me._oViewName_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._oViewName_2.UseVisualStyleBackColor = True
        Me.oViewName.SetIndex(Me._oViewName_2, CType(2, Short))
        '
        '_oViewName_3
        '
        Me._oViewName_3.Appearance = System.Windows.Forms.Appearance.Button
        Me._oViewName_3.Location = New System.Drawing.Point(418, 4)
        Me._oViewName_3.Name = "_oViewName_3"
        Me._oViewName_3.Size = New System.Drawing.Size(134, 26)
        Me._oViewName_3.TabIndex = 175
        Me._oViewName_3.Text = "Summary"
        Me._oViewName_3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._oViewName_3.UseVisualStyleBackColor = True
        Me.oViewName.SetIndex(Me._oViewName_3, CType(3, Short))
        '
        '_oViewName_4
        '
        Me._oViewName_4.Appearance = System.Windows.Forms.Appearance.Button
        Me._oViewName_4.Location = New System.Drawing.Point(556, 4)
        Me._oViewName_4.Name = "_oViewName_4"
        Me._oViewName_4.Size = New System.Drawing.Size(134, 26)
        Me._oViewName_4.TabIndex = 176
        Me._oViewName_4.Text = "Tax Adjustments"
        Me._oViewName_4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._oViewName_4.UseVisualStyleBackColor = True
        Me.oViewName.SetIndex(Me._oViewName_4, CType(4, Short))
        '
        '_oViewName_5
        '
        Me._oViewName_5.Appearance = System.Windows.Forms.Appearance.Button
        Me._oViewName_5.Location = New System.Drawing.Point(694, 4)
        Me._oViewName_5.Name = "_oViewName_5"
        Me._oViewName_5.Size = New System.Drawing.Size(134, 26)
        Me._oViewName_5.TabIndex = 177
        Me._oViewName_5.Text = "Tax Detail"
        Me._oViewName_5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._oViewName_5.UseVisualStyleBackColor = True
        Me.oViewName.SetIndex(Me._oViewName_5, CType(5, Short))
        '
        '_oViewName_12
        '
        Me._oViewName_12.Appearance = System.Windows.Forms.Appearance.Button
        Me._oViewName_12.Location = New System.Drawing.Point(832, 4)
        Me._oViewName_12.Name = "_oViewName_12"
        Me._oViewName_12.Size = New System.Drawing.Size(134, 26)
        Me._oViewName_12.TabIndex = 178
        Me._oViewName_12.Text = "Shared Tax Adjustments"
        Me._oViewName_12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._oViewName_12.UseVisualStyleBackColor = True
        Me.oViewName.SetIndex(Me._oViewName_12, CType(12, Short))
        '
        '_oViewName_6
        '
        Me._oViewName_6.Appearance = System.Windows.Forms.Appearance.Button
        Me._oViewName_6.Location = New System.Drawing.Point(4, 33)
        Me._oViewName_6.Name = "_oViewName_6"
        Me._oViewName_6.Size = New System.Drawing.Size(134, 26)
        Me._oViewName_6.TabIndex = 179
        Me._oViewName_6.Text = "MOTHER pg 1"
        Me._oViewName_6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._oViewName_6.UseVisualStyleBackColor = True
        Me.oViewName.SetIndex(Me._oViewName_6, CType(6, Short))
        '
        '_oViewName_7
        '
        Me._oViewName_7.Appearance = System.Windows.Forms.Appearance.Button
        Me._oViewName_7.Location = New System.Drawing.Point(142, 33)
        Me._oViewName_7.Name = "_oViewName_7"
        Me._oViewName_7.Size = New System.Drawing.Size(134, 26)
        Me._oViewName_7.TabIndex = 180
        Me._oViewName_7.Text = "MOTHER pg 2"
        Me._oViewName_7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._oViewName_7.UseVisualStyleBackColor = True
        Me.oViewName.SetIndex(Me._oViewName_7, CType(7, Short))
        '
        '_oViewName_8
        '
        Me._oViewName_8.Appearance = System.Windows.Forms.Appearance.Button
        Me._oViewName_8.Location = New System.Drawing.Point(280, 33)
        Me._oViewName_8.Name = "_oViewName_8"
        Me._oViewName_8.Size = New System.Drawing.Size(134, 26)
        Me._oViewName_8.TabIndex = 181
        Me._oViewName_8.Text = "FATHER pg 1"
        Me._oViewName_8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._oViewName_8.UseVisualStyleBackColor = True
        Me.oViewName.SetIndex(Me._oViewName_8, CType(8, Short))
        '
        '_oViewName_9
        '
        Me._oViewName_9.Appearance = System.Windows.Forms.Appearance.Button
        Me._oViewName_9.Location = New System.Drawing.Point(418, 33)
        Me._oViewName_9.Name = "_oViewName_9"
        Me._oViewName_9.Size = New System.Drawing.Size(134, 26)
        Me._oViewName_9.TabIndex = 182
        Me._oViewName_9.Text = "FATHER pg 2"
        Me._oViewName_9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._oViewName_9.UseVisualStyleBackColor = True
        Me.oViewName.SetIndex(Me._oViewName_9, CType(9, Short))
        '
        '_oViewName_11
        '
        Me._oViewName_11.Appearance = System.Windows.Forms.Appearance.Button
        Me._oViewName_11.Location = New System.Drawing.Point(556, 33)
        Me._oViewName_11.Name = "_oViewName_11"
        Me._oViewName_11.Size = New System.Drawing.Size(134, 26)
        Me._oViewName_11.TabIndex = 183
        Me._oViewName_11.Text = "MOTHER Tax Adjustments"
        Me._oViewName_11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._oViewName_11.UseVisualStyleBackColor = True
        Me.oViewName.SetIndex(Me._oViewName_11, CType(11, Short))
        '
        '_oViewName_10
        '
        Me._oViewName_10.Appearance = System.Windows.Forms.Appearance.Button
        Me._oViewName_10.Location = New System.Drawing.Point(694, 33)
        Me._oViewName_10.Name = "_oViewName_10"
        Me._oViewName_10.Size = New System.Drawing.Size(134, 26)
        Me._oViewName_10.TabIndex = 184
        Me._oViewName_10.Text = "FATHER Tax Adjustments"
        Me._oViewName_10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._oViewName_10.UseVisualStyleBackColor = True
        Me.oViewName.SetIndex(Me._oViewName_10, CType(10, Short))
        '
        '_oViewName_13
        '
        Me._oViewName_13.Appearance = System.Windows.Forms.Appearance.Button
        Me._oViewName_13.Location = New System.Drawing.Point(832, 33)
        Me._oViewName_13.Name = "_oViewName_13"
        Me._oViewName_13.Size = New System.Drawing.Size(134, 26)
        Me._oViewName_13.TabIndex = 185
        Me._oViewName_13.Text = "MOTHER Equal PT Worksheet"
        Me._oViewName_13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._oViewName_13.UseVisualStyleBackColor = True
        Me._oViewName_13.Visible = False
        Me.oViewName.SetIndex(Me._oViewName_13, CType(13, Short))
        '
        '_oViewName_14
        '
        Me._oViewName_14.Appearance = System.Windows.Forms.Appearance.Button
        Me._oViewName_14.Location = New System.Drawing.Point(970, 33)
        Me._oViewName_14.Name = "_oViewName_14"
        Me._oViewName_14.Size = New System.Drawing.Size(134, 26)
        Me._oViewName_14.TabIndex = 186
        Me._oViewName_14.Text = "FATHER Equal PT Worksheet"
        Me._oViewName_14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._oViewName_14.UseVisualStyleBackColor = True
        Me._oViewName_14.Visible = False
        Me.oViewName.SetIndex(Me._oViewName_14, CType(14, Short))
        '
        'DisplayF1Book
        '
        Me.DisplayF1Book.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DisplayF1Book.Location = New System.Drawing.Point(4, 66)
        Me.DisplayF1Book.Name = "DisplayF1Book"
        Me.DisplayF1Book.Size = New System.Drawing.Size(976, 476)
        '
        'bNextPage
        '
        Me.bNextPage.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bNextPage.Location = New System.Drawing.Point(876, 634)
        Me.bNextPage.Name = "bNextPage"
        Me.bNextPage.Size = New System.Drawing.Size(120, 25)
        Me.bNextPage.TabIndex = 187
        Me.bNextPage.Text = "Next Page >>"
        Me.bNextPage.UseVisualStyleBackColor = True
        '
        '_label1_54
        '
        Me._label1_54.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me._label1_54.Location = New System.Drawing.Point(4, 639)
        Me._label1_54.Name = "_label1_54"
        Me._label1_54.Size = New System.Drawing.Size(260, 17)
        Me._label1_54.Text = ""
        Me.label1.SetIndex(Me._label1_54, CType(54, Short))
        '
        '_label1_55
        '
        Me._label1_55.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me._label1_55.Location = New System.Drawing.Point(270, 639)
        Me._label1_55.Name = "_label1_55"
        Me._label1_55.Size = New System.Drawing.Size(380, 17)
        Me._label1_55.Text = ""
        Me._label1_55.Visible = False
        Me.label1.SetIndex(Me._label1_55, CType(55, Short))
        '
        'TBeVALUATION
        '
        Me.TBeVALUATION.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TBeVALUATION.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.TBeVALUATION.ForeColor = System.Drawing.Color.Red
        Me.TBeVALUATION.Location = New System.Drawing.Point(656, 636)
        Me.TBeVALUATION.Name = "TBeVALUATION"
        Me.TBeVALUATION.Size = New System.Drawing.Size(210, 20)
        Me.TBeVALUATION.Text = "EVALUATION VERSION"
        Me.TBeVALUATION.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TBeVALUATION.Visible = False
        '
        'F1BookKS
        '
        Me.F1BookKS.Location = New System.Drawing.Point(0, 0)
        Me.F1BookKS.Name = "F1BookKS"
        Me.F1BookKS.Size = New System.Drawing.Size(10, 10)
        Me.F1BookKS.Visible = False
        '
        'SUPPORTOBLIGATION
        '
        Me.SUPPORTOBLIGATION.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.SUPPORTOBLIGATION.Location = New System.Drawing.Point(0, 663)
        Me.SUPPORTOBLIGATION.Name = "SUPPORTOBLIGATION"
        Me.SUPPORTOBLIGATION.Size = New System.Drawing.Size(1000, 22)
        '
        'Timer1
        '
        Me.Timer1.Interval = 60000
        '
        'FrmMainWin99
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 685)
        Me.Controls.Add(Me.bNextPage)
        Me.Controls.Add(Me._label1_54)
        Me.Controls.Add(Me._label1_55)
        Me.Controls.Add(Me.TBeVALUATION)
        Me.Controls.Add(Me.SSTab1)
        Me.Controls.Add(Me.F1BookKS)
        Me.Controls.Add(Me.SUPPORTOBLIGATION)
        Me.Controls.Add(Me.Toolbar1)
        Me.Controls.Add(Me.MainMenu1)
        Me.MainMenuStrip = Me.MainMenu1
        Me.Name = "FrmMainWin99"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Kansas Child Support Calculator"
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        Me.Toolbar1.ResumeLayout(False)
        Me.Toolbar1.PerformLayout()
        Me.fraViews.ResumeLayout(False)
        Me.fraViews.PerformLayout()
        Me._Frame1_91.ResumeLayout(False)
        Me._Frame1_91.PerformLayout()
        Me._Frame1_90.ResumeLayout(False)
        Me._Frame1_90.PerformLayout()
        Me._Frame1_12.ResumeLayout(False)
        Me._Frame1_12.PerformLayout()
        Me._Frame1_11.ResumeLayout(False)
        Me._Frame1_11.PerformLayout()
        Me._Frame1_15.ResumeLayout(False)
        Me._Frame1_15.PerformLayout()
        Me._Frame1_14.ResumeLayout(False)
        Me._Frame1_14.PerformLayout()
        Me._Frame1_8.ResumeLayout(False)
        Me._Frame1_8.PerformLayout()
        Me._Frame1_9.ResumeLayout(False)
        Me._Frame1_9.PerformLayout()
        Me._Frame1_13.ResumeLayout(False)
        Me._Frame1_13.PerformLayout()
        Me._Frame1_19.ResumeLayout(False)
        Me._Frame1_19.PerformLayout()
        Me._Frame1_18.ResumeLayout(False)
        Me._Frame1_18.PerformLayout()
        Me._Frame1_6.ResumeLayout(False)
        Me._Frame1_6.PerformLayout()
        Me._Frame1_5.ResumeLayout(False)
        Me._Frame1_5.PerformLayout()
        Me._Frame1_3.ResumeLayout(False)
        Me._Frame1_3.PerformLayout()
        Me._Frame1_1.ResumeLayout(False)
        Me._Frame1_1.PerformLayout()
        Me._Frame1_0.ResumeLayout(False)
        Me._Frame1_0.PerformLayout()
        Me._SSTab1_TabPage6.ResumeLayout(False)
        Me._SSTab1_TabPage6.PerformLayout()
        Me._SSTab1_TabPage5.ResumeLayout(False)
        Me._SSTab1_TabPage5.PerformLayout()
        Me._SSTab1_TabPage4.ResumeLayout(False)
        Me._SSTab1_TabPage4.PerformLayout()
        Me._SSTab1_TabPage3.ResumeLayout(False)
        Me._SSTab1_TabPage3.PerformLayout()
        Me._SSTab1_TabPage2.ResumeLayout(False)
        Me._SSTab1_TabPage2.PerformLayout()
        Me._SSTab1_TabPage1.ResumeLayout(False)
        Me._SSTab1_TabPage1.PerformLayout()
        Me._SSTab1_TabPage0.ResumeLayout(False)
        Me._SSTab1_TabPage0.PerformLayout()
        Me.SSTab1.ResumeLayout(False)
        CType(Me.label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CHILDX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CHILDAGE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CHILDBRACKET, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Frame1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.oViewName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mnuPrtPage1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mnuPrtPage2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mnuPrtWorksheet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mnuRecentFile, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents CommonDialog1Open As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
    Friend WithEvents mnufile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFileNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFileOpen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFileSave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFileSaveAs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFileSaveDefault As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFileSep1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuFilePageSetup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFilePrint As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _mnuPrtPage1_0 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _mnuPrtPage1_1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _mnuPrtPage1_2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _mnuPrtPage2_0 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _mnuPrtPage2_1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _mnuPrtPage2_2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _mnuPrtWorksheet_0 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _mnuPrtWorksheet_1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _mnuPrtWorksheet_2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEqualPTWS As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRecentSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _mnuRecentFile_1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _mnuRecentFile_2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _mnuRecentFile_3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _mnuRecentFile_4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _mnuRecentFile_5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _mnuRecentFile_6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _mnuRecentFile_7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _mnuRecentFile_8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFileSep2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuFileExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTools As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOptions As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCST As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCSTHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTransferLicense As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRegister As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelpContents As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Toolbar1 As AxComctlLib.AxToolbar
    Friend WithEvents tbNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbOpen As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbOptions As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbPageSetup As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbSaveAs As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbHelp As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SUPPORTOBLIGATION As AxComctlLib.AxStatusBar
    Friend WithEvents SSTab1 As System.Windows.Forms.TabControl
    Friend WithEvents _SSTab1_TabPage0 As System.Windows.Forms.TabPage
    Friend WithEvents _SSTab1_TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents _SSTab1_TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents _SSTab1_TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents _SSTab1_TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents _SSTab1_TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents _SSTab1_TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents lblCOURTNAME As System.Windows.Forms.Label
    Friend WithEvents COURTNAME As System.Windows.Forms.TextBox
    Friend WithEvents lblCOURTLINE2 As System.Windows.Forms.Label
    Friend WithEvents COURTLINE2 As System.Windows.Forms.TextBox
    Friend WithEvents lblCAPTIONLINE1 As System.Windows.Forms.Label
    Friend WithEvents CAPTIONLINE1 As System.Windows.Forms.TextBox
    Friend WithEvents lblCASENO As System.Windows.Forms.Label
    Friend WithEvents CASENO As System.Windows.Forms.TextBox
    Friend WithEvents lblCOURTNO As System.Windows.Forms.Label
    Friend WithEvents COURTNO As System.Windows.Forms.TextBox
    Friend WithEvents lblPETITIONER As System.Windows.Forms.Label
    Friend WithEvents PETITIONER As System.Windows.Forms.TextBox
    Friend WithEvents MOTHERLABEL As System.Windows.Forms.Label
    Friend WithEvents lblRESPONDENT As System.Windows.Forms.Label
    Friend WithEvents RESPONDENT As System.Windows.Forms.TextBox
    Friend WithEvents FATHERLABEL As System.Windows.Forms.Label
    Friend WithEvents lblFORWHO As System.Windows.Forms.Label
    Friend WithEvents FORWHO As System.Windows.Forms.ComboBox
    Friend WithEvents lblATTORNEYFOR As System.Windows.Forms.Label
    Friend WithEvents ATTORNEYFOR As System.Windows.Forms.ComboBox
    Friend WithEvents lblUSETODAY As System.Windows.Forms.Label
    Friend WithEvents USETODAY As System.Windows.Forms.ComboBox
    Friend WithEvents lblASOFDATE As System.Windows.Forms.Label
    Friend WithEvents ASOFDATE As System.Windows.Forms.TextBox
    Friend WithEvents lblEFILE As System.Windows.Forms.Label
    Friend WithEvents cmbeFILE As System.Windows.Forms.ComboBox
    Friend WithEvents lblDayCarePaidBy As System.Windows.Forms.Label
    Friend WithEvents _label1_5 As System.Windows.Forms.Label
    Friend WithEvents lblChildBirthdate As System.Windows.Forms.Label
    Friend WithEvents lblChildAge As System.Windows.Forms.Label
    Friend WithEvents lblChildBracket As System.Windows.Forms.Label
    Friend WithEvents lblChildClaimedBy As System.Windows.Forms.Label
    Friend WithEvents lblChildResides As System.Windows.Forms.Label
    Friend WithEvents lblChildPast18 As System.Windows.Forms.Label
    Friend WithEvents _Label36_3 As System.Windows.Forms.Label
    Friend WithEvents _Label36_2 As System.Windows.Forms.Label
    Friend WithEvents _CHILDX_1 As System.Windows.Forms.Label
    Friend WithEvents CHILD1NAME As AxSftMaskLib70.AxSftMask
    Friend WithEvents CHILD1BIRTHDATE As System.Windows.Forms.DateTimePicker
    Friend WithEvents CHILD1CLAIMEDBY As System.Windows.Forms.ComboBox
    Friend WithEvents CHILD1CUSTODIAN As System.Windows.Forms.ComboBox
    Friend WithEvents CHILD1PAST18 As System.Windows.Forms.ComboBox
    Friend WithEvents CHILD1DAYCAREMOMAMT As AxSftMaskLib70.AxSftMask
    Friend WithEvents CHILD1DAYCAREDADAMT As AxSftMaskLib70.AxSftMask
    Friend WithEvents cmdDelChild1 As System.Windows.Forms.Button
    Friend WithEvents _CHILDAGE_1 As System.Windows.Forms.Label
    Friend WithEvents _CHILDBRACKET_1 As System.Windows.Forms.Label
    Friend WithEvents _CHILDX_2 As System.Windows.Forms.Label
    Friend WithEvents CHILD2NAME As AxSftMaskLib70.AxSftMask
    Friend WithEvents CHILD2BIRTHDATE As System.Windows.Forms.DateTimePicker
    Friend WithEvents CHILD2CLAIMEDBY As System.Windows.Forms.ComboBox
    Friend WithEvents CHILD2CUSTODIAN As System.Windows.Forms.ComboBox
    Friend WithEvents CHILD2PAST18 As System.Windows.Forms.ComboBox
    Friend WithEvents CHILD2DAYCAREMOMAMT As AxSftMaskLib70.AxSftMask
    Friend WithEvents CHILD2DAYCAREDADAMT As AxSftMaskLib70.AxSftMask
    Friend WithEvents cmdDelChild2 As System.Windows.Forms.Button
    Friend WithEvents _CHILDAGE_2 As System.Windows.Forms.Label
    Friend WithEvents _CHILDBRACKET_2 As System.Windows.Forms.Label
    Friend WithEvents _CHILDX_3 As System.Windows.Forms.Label
    Friend WithEvents CHILD3NAME As AxSftMaskLib70.AxSftMask
    Friend WithEvents CHILD3BIRTHDATE As System.Windows.Forms.DateTimePicker
    Friend WithEvents CHILD3CLAIMEDBY As System.Windows.Forms.ComboBox
    Friend WithEvents CHILD3CUSTODIAN As System.Windows.Forms.ComboBox
    Friend WithEvents CHILD3PAST18 As System.Windows.Forms.ComboBox
    Friend WithEvents CHILD3DAYCAREMOMAMT As AxSftMaskLib70.AxSftMask
    Friend WithEvents CHILD3DAYCAREDADAMT As AxSftMaskLib70.AxSftMask
    Friend WithEvents cmdDelChild3 As System.Windows.Forms.Button
    Friend WithEvents _CHILDAGE_3 As System.Windows.Forms.Label
    Friend WithEvents _CHILDBRACKET_3 As System.Windows.Forms.Label
    Friend WithEvents _CHILDX_4 As System.Windows.Forms.Label
    Friend WithEvents CHILD4NAME As AxSftMaskLib70.AxSftMask
    Friend WithEvents CHILD4BIRTHDATE As System.Windows.Forms.DateTimePicker
    Friend WithEvents CHILD4CLAIMEDBY As System.Windows.Forms.ComboBox
    Friend WithEvents CHILD4CUSTODIAN As System.Windows.Forms.ComboBox
    Friend WithEvents CHILD4PAST18 As System.Windows.Forms.ComboBox
    Friend WithEvents CHILD4DAYCAREMOMAMT As AxSftMaskLib70.AxSftMask
    Friend WithEvents CHILD4DAYCAREDADAMT As AxSftMaskLib70.AxSftMask
    Friend WithEvents cmdDelChild4 As System.Windows.Forms.Button
    Friend WithEvents _CHILDAGE_4 As System.Windows.Forms.Label
    Friend WithEvents _CHILDBRACKET_4 As System.Windows.Forms.Label
    Friend WithEvents _CHILDX_5 As System.Windows.Forms.Label
    Friend WithEvents CHILD5NAME As AxSftMaskLib70.AxSftMask
    Friend WithEvents CHILD5BIRTHDATE As System.Windows.Forms.DateTimePicker
    Friend WithEvents CHILD5CLAIMEDBY As System.Windows.Forms.ComboBox
    Friend WithEvents CHILD5CUSTODIAN As System.Windows.Forms.ComboBox
    Friend WithEvents CHILD5PAST18 As System.Windows.Forms.ComboBox
    Friend WithEvents CHILD5DAYCAREMOMAMT As AxSftMaskLib70.AxSftMask
    Friend WithEvents CHILD5DAYCAREDADAMT As AxSftMaskLib70.AxSftMask
    Friend WithEvents cmdDelChild5 As System.Windows.Forms.Button
    Friend WithEvents _CHILDAGE_5 As System.Windows.Forms.Label
    Friend WithEvents _CHILDBRACKET_5 As System.Windows.Forms.Label
    Friend WithEvents _CHILDX_6 As System.Windows.Forms.Label
    Friend WithEvents CHILD6NAME As AxSftMaskLib70.AxSftMask
    Friend WithEvents CHILD6BIRTHDATE As System.Windows.Forms.DateTimePicker
    Friend WithEvents CHILD6CLAIMEDBY As System.Windows.Forms.ComboBox
    Friend WithEvents CHILD6CUSTODIAN As System.Windows.Forms.ComboBox
    Friend WithEvents CHILD6PAST18 As System.Windows.Forms.ComboBox
    Friend WithEvents CHILD6DAYCAREMOMAMT As AxSftMaskLib70.AxSftMask
    Friend WithEvents CHILD6DAYCAREDADAMT As AxSftMaskLib70.AxSftMask
    Friend WithEvents cmdDelChild6 As System.Windows.Forms.Button
    Friend WithEvents _CHILDAGE_6 As System.Windows.Forms.Label
    Friend WithEvents _CHILDBRACKET_6 As System.Windows.Forms.Label
    Friend WithEvents lblDayCareTotal As System.Windows.Forms.Label
    Friend WithEvents _Label36_5 As System.Windows.Forms.Label
    Friend WithEvents _Label36_6 As System.Windows.Forms.Label
    Friend WithEvents lblPERIOD As System.Windows.Forms.Label
    Friend WithEvents PERIOD As System.Windows.Forms.TextBox
    Friend WithEvents _Frame1_0 As System.Windows.Forms.GroupBox
    Friend WithEvents _Frame1_1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblFILESAS As System.Windows.Forms.Label
    Friend WithEvents lblWAGES As System.Windows.Forms.Label
    Friend WithEvents lblOTHINCOME As System.Windows.Forms.Label
    Friend WithEvents lblSSEGROSS As System.Windows.Forms.Label
    Friend WithEvents lblBUSEXP As System.Windows.Forms.Label
    Friend WithEvents lblAGI As System.Windows.Forms.Label
    Friend WithEvents lblTOTINC As System.Windows.Forms.Label
    Friend WithEvents lblPERCENT As System.Windows.Forms.Label
    Friend WithEvents MOMFILESAS As System.Windows.Forms.TextBox
    Friend WithEvents DADFILESAS As System.Windows.Forms.TextBox
    Friend WithEvents MOMWAGES As System.Windows.Forms.TextBox
    Friend WithEvents DADWAGES As System.Windows.Forms.TextBox
    Friend WithEvents MOMOTHINCOME As System.Windows.Forms.TextBox
    Friend WithEvents DADOTHINCOME As System.Windows.Forms.TextBox
    Friend WithEvents MOMSSEGROSS As System.Windows.Forms.TextBox
    Friend WithEvents DADSSEGROSS As System.Windows.Forms.TextBox
    Friend WithEvents MOMBUSEXP As System.Windows.Forms.TextBox
    Friend WithEvents DADBUSEXP As System.Windows.Forms.TextBox
    Friend WithEvents MOMAGI As System.Windows.Forms.TextBox
    Friend WithEvents DADAGI As System.Windows.Forms.TextBox
    Friend WithEvents MOMTOTINC As System.Windows.Forms.Label
    Friend WithEvents DADTOTINC As System.Windows.Forms.Label
    Friend WithEvents MOMPERCENT As System.Windows.Forms.Label
    Friend WithEvents DADPERCENT As System.Windows.Forms.Label
    Friend WithEvents lblEXTENDEDINC As System.Windows.Forms.Label
    Friend WithEvents EXTENDEDINC As System.Windows.Forms.TextBox
    Friend WithEvents _label1_44 As System.Windows.Forms.Label
    Friend WithEvents _label1_45 As System.Windows.Forms.Label
    Friend WithEvents lblOTHCS As System.Windows.Forms.Label
    Friend WithEvents MOMOTHCS As System.Windows.Forms.TextBox
    Friend WithEvents DADOTHCS As System.Windows.Forms.TextBox
    Friend WithEvents lblSTATE As System.Windows.Forms.Label
    Friend WithEvents MOMSTATE As System.Windows.Forms.ComboBox
    Friend WithEvents DADSTATE As System.Windows.Forms.ComboBox
    Friend WithEvents lblCOLADJST As System.Windows.Forms.Label
    Friend WithEvents COLADJST As System.Windows.Forms.TextBox
    Friend WithEvents _label1_13 As System.Windows.Forms.Label
    Friend WithEvents MFA As System.Windows.Forms.TextBox
    Friend WithEvents _Frame1_3 As System.Windows.Forms.GroupBox
    Friend WithEvents lblMEDINS As System.Windows.Forms.Label
    Friend WithEvents MOMMEDINS As System.Windows.Forms.TextBox
    Friend WithEvents DADMEDINS As System.Windows.Forms.TextBox
    Friend WithEvents _Frame1_5 As System.Windows.Forms.GroupBox
    Friend WithEvents _label1_56 As System.Windows.Forms.Label
    Friend WithEvents MFAFORMOM As System.Windows.Forms.TextBox
    Friend WithEvents MFAFORDAD As System.Windows.Forms.TextBox
    Friend WithEvents lblMEDINSMK As System.Windows.Forms.Label
    Friend WithEvents MOMMEDINSMK As System.Windows.Forms.TextBox
    Friend WithEvents DADMEDINSMK As System.Windows.Forms.TextBox
    Friend WithEvents lblMEDINSDK As System.Windows.Forms.Label
    Friend WithEvents MOMMEDINSDK As System.Windows.Forms.TextBox
    Friend WithEvents DADMEDINSDK As System.Windows.Forms.TextBox
    Friend WithEvents lblParentingTime As System.Windows.Forms.Label
    Friend WithEvents _Label36_14 As System.Windows.Forms.Label
    Friend WithEvents _Label36_10 As System.Windows.Forms.Label
    Friend WithEvents _Label36_11 As System.Windows.Forms.Label
    Friend WithEvents lblEqualTime As System.Windows.Forms.Label
    Friend WithEvents _Label36_15 As System.Windows.Forms.Label
    Friend WithEvents _Label36_12 As System.Windows.Forms.Label
    Friend WithEvents _Label36_13 As System.Windows.Forms.Label
    Friend WithEvents _Label36_8 As System.Windows.Forms.Label
    Friend WithEvents _Label36_16 As System.Windows.Forms.Label
    Friend WithEvents _Label36_17 As System.Windows.Forms.Label
    Friend WithEvents lblPTAdj As System.Windows.Forms.Label
    Friend WithEvents _label1_42 As System.Windows.Forms.Label
    Friend WithEvents _label1_43 As System.Windows.Forms.Label
    Friend WithEvents lblEPTAdj As System.Windows.Forms.Label
    Friend WithEvents _label1_50 As System.Windows.Forms.Label
    Friend WithEvents _label1_51 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents _Frame1_6 As System.Windows.Forms.GroupBox
    Friend WithEvents _Frame1_18 As System.Windows.Forms.GroupBox
    Friend WithEvents _Frame1_19 As System.Windows.Forms.GroupBox
    Friend WithEvents EQUALTIME As System.Windows.Forms.ComboBox
    Friend WithEvents EQUALEXPENSE As System.Windows.Forms.ComboBox
    Friend WithEvents DIRECTPAIDBY As System.Windows.Forms.ComboBox
    Friend WithEvents MOMVISIT As AxSftMaskLib70.AxSftMask
    Friend WithEvents DADVISIT As AxSftMaskLib70.AxSftMask
    Friend WithEvents MOMEPTA As AxSftMaskLib70.AxSftMask
    Friend WithEvents DADEPTA As AxSftMaskLib70.AxSftMask
    Friend WithEvents SUGGMOMVISIT As AxSftMaskLib70.AxSftMask
    Friend WithEvents SUGGDADVISIT As AxSftMaskLib70.AxSftMask
    Friend WithEvents _Label32_37 As System.Windows.Forms.Label
    Friend WithEvents _Label32_38 As System.Windows.Forms.Label
    Friend WithEvents EQUALTIMEMK As System.Windows.Forms.ComboBox
    Friend WithEvents EQUALEXPENSEMK As System.Windows.Forms.ComboBox
    Friend WithEvents DIRECTPAIDBYMK As System.Windows.Forms.ComboBox
    Friend WithEvents EQUALTIMEDK As System.Windows.Forms.ComboBox
    Friend WithEvents EQUALEXPENSEDK As System.Windows.Forms.ComboBox
    Friend WithEvents DIRECTPAIDBYDK As System.Windows.Forms.ComboBox
    Friend WithEvents MOMVISITMK As System.Windows.Forms.Label
    Friend WithEvents DADVISITMK As System.Windows.Forms.TextBox
    Friend WithEvents MOMVISITDK As System.Windows.Forms.TextBox
    Friend WithEvents DADVISITDK As System.Windows.Forms.Label
    Friend WithEvents MOMEPTAMK As AxSftMaskLib70.AxSftMask
    Friend WithEvents DADEPTAMK As AxSftMaskLib70.AxSftMask
    Friend WithEvents MOMEPTADK As AxSftMaskLib70.AxSftMask
    Friend WithEvents DADEPTADK As AxSftMaskLib70.AxSftMask
    Friend WithEvents SUGGDADVISITMK As AxSftMaskLib70.AxSftMask
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents SUGGMOMVISITDK As AxSftMaskLib70.AxSftMask
    Friend WithEvents _Label32_36 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents _Label32_40 As System.Windows.Forms.Label
    Friend WithEvents lblPTUSERMODE As System.Windows.Forms.Label
    Friend WithEvents PTUSERMODE As System.Windows.Forms.ComboBox
    Friend WithEvents cmdSetPTPercent As System.Windows.Forms.Button
    Friend WithEvents cmdSetEPTPercent As System.Windows.Forms.Button
    Friend WithEvents cmdParenTime As System.Windows.Forms.Button
    Friend WithEvents cmdImportFromPT As System.Windows.Forms.Button
    Friend WithEvents chkUSEPARENTINGTIME As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents _Frame1_13 As System.Windows.Forms.GroupBox
    Friend WithEvents _Frame1_9 As System.Windows.Forms.GroupBox
    Friend WithEvents _Frame1_8 As System.Windows.Forms.GroupBox
    Friend WithEvents lblLDVISIT As System.Windows.Forms.Label
    Friend WithEvents MOMLDVISIT As System.Windows.Forms.TextBox
    Friend WithEvents DADLDVISIT As System.Windows.Forms.TextBox
    Friend WithEvents lblSPNEEDS As System.Windows.Forms.Label
    Friend WithEvents MOMSPNEEDS As System.Windows.Forms.TextBox
    Friend WithEvents DADSPNEEDS As System.Windows.Forms.TextBox
    Friend WithEvents lblOFC As System.Windows.Forms.Label
    Friend WithEvents MOMOFC As System.Windows.Forms.TextBox
    Friend WithEvents DADOFC As System.Windows.Forms.TextBox
    Friend WithEvents lblAPM As System.Windows.Forms.Label
    Friend WithEvents MOMAPM As System.Windows.Forms.TextBox
    Friend WithEvents DADAPM As System.Windows.Forms.TextBox
    Friend WithEvents _Frame1_14 As System.Windows.Forms.GroupBox
    Friend WithEvents _label1_46 As System.Windows.Forms.Label
    Friend WithEvents _label1_47 As System.Windows.Forms.Label
    Friend WithEvents lblLDVISITMK As System.Windows.Forms.Label
    Friend WithEvents MOMLDVISITMK As System.Windows.Forms.TextBox
    Friend WithEvents DADLDVISITMK As System.Windows.Forms.TextBox
    Friend WithEvents lblSPNEEDSMK As System.Windows.Forms.Label
    Friend WithEvents MOMSPNEEDSMK As System.Windows.Forms.TextBox
    Friend WithEvents DADSPNEEDSMK As System.Windows.Forms.TextBox
    Friend WithEvents lblOFCMK As System.Windows.Forms.Label
    Friend WithEvents MOMOFCMK As System.Windows.Forms.TextBox
    Friend WithEvents DADOFCMK As System.Windows.Forms.TextBox
    Friend WithEvents lblAPMMK As System.Windows.Forms.Label
    Friend WithEvents MOMAPMMK As System.Windows.Forms.TextBox
    Friend WithEvents DADAPMMK As System.Windows.Forms.TextBox
    Friend WithEvents lblTAXADJUSTMK As System.Windows.Forms.Label
    Friend WithEvents MOMTAXADJUSTMK As System.Windows.Forms.Label
    Friend WithEvents TAXADJUSTMK As AxSftMaskLib70.AxSftMask
    Friend WithEvents lblTRUSTEEMK As System.Windows.Forms.Label
    Friend WithEvents TRUSTEEMK As System.Windows.Forms.TextBox
    Friend WithEvents _Label32_41 As System.Windows.Forms.Label
    Friend WithEvents lblHOHADJMK As System.Windows.Forms.Label
    Friend WithEvents HOHADJMK As System.Windows.Forms.TextBox
    Friend WithEvents lblSSDIMK As System.Windows.Forms.Label
    Friend WithEvents SSDIMK As System.Windows.Forms.TextBox
    Friend WithEvents _Frame1_15 As System.Windows.Forms.GroupBox
    Friend WithEvents _label1_48 As System.Windows.Forms.Label
    Friend WithEvents _label1_49 As System.Windows.Forms.Label
    Friend WithEvents lblLDVISITDK As System.Windows.Forms.Label
    Friend WithEvents MOMLDVISITDK As System.Windows.Forms.TextBox
    Friend WithEvents DADLDVISITDK As System.Windows.Forms.TextBox
    Friend WithEvents lblSPNEEDSDK As System.Windows.Forms.Label
    Friend WithEvents MOMSPNEEDSDK As System.Windows.Forms.TextBox
    Friend WithEvents DADSPNEEDSDK As System.Windows.Forms.TextBox
    Friend WithEvents lblOFCDK As System.Windows.Forms.Label
    Friend WithEvents MOMOFCDK As System.Windows.Forms.TextBox
    Friend WithEvents DADOFCDK As System.Windows.Forms.TextBox
    Friend WithEvents lblAPMDK As System.Windows.Forms.Label
    Friend WithEvents MOMAPMDK As System.Windows.Forms.TextBox
    Friend WithEvents DADAPMDK As System.Windows.Forms.TextBox
    Friend WithEvents lblTAXADJUSTDK As System.Windows.Forms.Label
    Friend WithEvents MOMTAXADJUSTDK As System.Windows.Forms.Label
    Friend WithEvents TAXADJUSTDK As AxSftMaskLib70.AxSftMask
    Friend WithEvents lblTRUSTEEDK As System.Windows.Forms.Label
    Friend WithEvents TRUSTEEDK As System.Windows.Forms.TextBox
    Friend WithEvents _Label32_24 As System.Windows.Forms.Label
    Friend WithEvents lblHOHADJDK As System.Windows.Forms.Label
    Friend WithEvents HOHADJDK As System.Windows.Forms.TextBox
    Friend WithEvents lblSSDIDK As System.Windows.Forms.Label
    Friend WithEvents SSDIDK As System.Windows.Forms.TextBox
    Friend WithEvents _Frame1_11 As System.Windows.Forms.GroupBox
    Friend WithEvents lblTAXADJUST As System.Windows.Forms.Label
    Friend WithEvents MOMTAXADJUST As System.Windows.Forms.Label
    Friend WithEvents TAXADJUST As AxSftMaskLib70.AxSftMask
    Friend WithEvents lblSUGGTAXADJUST As System.Windows.Forms.Label
    Friend WithEvents SUGGTAXADJUST As AxSftMaskLib70.AxSftMask
    Friend WithEvents _Frame1_12 As System.Windows.Forms.GroupBox
    Friend WithEvents lblTRUSTEE As System.Windows.Forms.Label
    Friend WithEvents TRUSTEE As System.Windows.Forms.TextBox
    Friend WithEvents _Label32_42 As System.Windows.Forms.Label
    Friend WithEvents lblSUGGENFORCEMENT As System.Windows.Forms.Label
    Friend WithEvents SUGGENFORCEMENT As AxSftMaskLib70.AxSftMask
    Friend WithEvents lblHOHADJ As System.Windows.Forms.Label
    Friend WithEvents lblSSDI As System.Windows.Forms.Label
    Friend WithEvents _Label32_11 As System.Windows.Forms.Label
    Friend WithEvents SUGGTAXADJUSTMK As AxSftMaskLib70.AxSftMask
    Friend WithEvents SUGGTAXADJUSTDK As AxSftMaskLib70.AxSftMask
    Friend WithEvents HOHADJ As System.Windows.Forms.TextBox
    Friend WithEvents SSDI As System.Windows.Forms.TextBox
    Friend WithEvents _Label32_23 As System.Windows.Forms.Label
    Friend WithEvents DEDUCTIONS As System.Windows.Forms.ComboBox
    Friend WithEvents _Frame1_90 As System.Windows.Forms.GroupBox
    Friend WithEvents _Frame1_91 As System.Windows.Forms.GroupBox
    Friend WithEvents lblMaintTHIS As System.Windows.Forms.Label
    Friend WithEvents MOMMAINTTHISCASE As System.Windows.Forms.Label
    Friend WithEvents MAINTTHISCASE As AxSftMaskLib70.AxSftMask
    Friend WithEvents lblMaintRATE As System.Windows.Forms.Label
    Friend WithEvents MAINTRATEMOM As AxSftMaskLib70.AxSftMask
    Friend WithEvents MAINTRATEDAD As AxSftMaskLib70.AxSftMask
    Friend WithEvents lblMaintOTH As System.Windows.Forms.Label
    Friend WithEvents MOMOTHMAINT As System.Windows.Forms.TextBox
    Friend WithEvents DADOTHMAINT As System.Windows.Forms.TextBox
    Friend WithEvents lblMaintOTHDATE As System.Windows.Forms.Label
    Friend WithEvents OTHMAINTDATEMOM As System.Windows.Forms.ComboBox
    Friend WithEvents OTHMAINTDATEDAD As System.Windows.Forms.ComboBox
    Friend WithEvents lblMaintOTHRULE As System.Windows.Forms.Label
    Friend WithEvents OTHMAINTRULEMOM As System.Windows.Forms.ComboBox
    Friend WithEvents OTHMAINTRULEDAD As System.Windows.Forms.ComboBox
    Friend WithEvents lblMaintOTHRATE As System.Windows.Forms.Label
    Friend WithEvents OTHMAINTRATEMOM As AxSftMaskLib70.AxSftMask
    Friend WithEvents OTHMAINTRATEDAD As AxSftMaskLib70.AxSftMask
    Friend WithEvents lblMAINTDATE As System.Windows.Forms.Label
    Friend WithEvents MAINTDATE As System.Windows.Forms.ComboBox
    Friend WithEvents lblMAINTRULE As System.Windows.Forms.Label
    Friend WithEvents MAINTRULE As System.Windows.Forms.ComboBox
    Friend WithEvents _Label32_28 As System.Windows.Forms.Label
    Friend WithEvents SUGGMAINTENANCE As AxSftMaskLib70.AxSftMask
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents fraViews As System.Windows.Forms.Panel
    Friend WithEvents _oViewName_0 As System.Windows.Forms.RadioButton
    Friend WithEvents _oViewName_1 As System.Windows.Forms.RadioButton
    Friend WithEvents _oViewName_2 As System.Windows.Forms.RadioButton
    Friend WithEvents _oViewName_3 As System.Windows.Forms.RadioButton
    Friend WithEvents _oViewName_4 As System.Windows.Forms.RadioButton
    Friend WithEvents _oViewName_5 As System.Windows.Forms.RadioButton
    Friend WithEvents _oViewName_12 As System.Windows.Forms.RadioButton
    Friend WithEvents _oViewName_6 As System.Windows.Forms.RadioButton
    Friend WithEvents _oViewName_7 As System.Windows.Forms.RadioButton
    Friend WithEvents _oViewName_8 As System.Windows.Forms.RadioButton
    Friend WithEvents _oViewName_9 As System.Windows.Forms.RadioButton
    Friend WithEvents _oViewName_11 As System.Windows.Forms.RadioButton
    Friend WithEvents _oViewName_10 As System.Windows.Forms.RadioButton
    Friend WithEvents _oViewName_13 As System.Windows.Forms.RadioButton
    Friend WithEvents _oViewName_14 As System.Windows.Forms.RadioButton
    Friend WithEvents DisplayF1Book As AxVCF150.AxF1Book
    Friend WithEvents bNextPage As System.Windows.Forms.Button
    Friend WithEvents _label1_54 As System.Windows.Forms.Label
    Friend WithEvents _label1_55 As System.Windows.Forms.Label
    Friend WithEvents TBeVALUATION As System.Windows.Forms.Label
    Friend WithEvents F1BookKS As AxVCF150.AxF1Book
    Friend WithEvents label1 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Friend WithEvents Label36 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Friend WithEvents CHILDX As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Friend WithEvents CHILDAGE As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Friend WithEvents CHILDBRACKET As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Friend WithEvents Frame1 As Microsoft.VisualBasic.Compatibility.VB6.GroupBoxArray
    Friend WithEvents Label32 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Friend WithEvents oViewName As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
    Friend WithEvents mnuPrtPage1 As Microsoft.VisualBasic.Compatibility.VB6.ToolStripMenuItemArray
    Friend WithEvents mnuPrtPage2 As Microsoft.VisualBasic.Compatibility.VB6.ToolStripMenuItemArray
    Friend WithEvents mnuPrtWorksheet As Microsoft.VisualBasic.Compatibility.VB6.ToolStripMenuItemArray
    Friend WithEvents mnuRecentFile As Microsoft.VisualBasic.Compatibility.VB6.ToolStripMenuItemArray
#End Region
End Class
