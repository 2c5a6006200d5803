<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOptions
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
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents MnuSaveExit As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuExit As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuHelpTopics As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuHelp As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
	Public WithEvents cmdGetPrevYearSettings As System.Windows.Forms.Button
	Public WithEvents MAINTPERCENT As AxSftMaskLib70.AxSftMask
	Public WithEvents chkLabelWarning As System.Windows.Forms.CheckBox
	Public WithEvents cmbPrintFileInFooter As System.Windows.Forms.ComboBox
	Public WithEvents chkApplyEnforcement As System.Windows.Forms.CheckBox
	Public WithEvents chkNLTZ As System.Windows.Forms.CheckBox
	Public WithEvents cmbApplyEnforcement As System.Windows.Forms.ComboBox
	Public WithEvents Label20 As System.Windows.Forms.Label
	Public WithEvents Label15 As System.Windows.Forms.Label
	Public WithEvents Label14 As System.Windows.Forms.Label
	Public WithEvents Label16 As System.Windows.Forms.Label
	Public WithEvents Frame7 As System.Windows.Forms.Panel
	Public WithEvents _ckShowSplash_2 As System.Windows.Forms.CheckBox
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents _ckShowSplash_1 As System.Windows.Forms.CheckBox
	Public WithEvents _ckShowSplash_0 As System.Windows.Forms.CheckBox
	Public WithEvents Label11 As System.Windows.Forms.Label
	Public WithEvents Frame6 As System.Windows.Forms.Panel
	Public WithEvents txtFORFATHERUSE As System.Windows.Forms.TextBox
	Public WithEvents txtFORMOTHERUSE As System.Windows.Forms.TextBox
	Public WithEvents FATHERLABEL As System.Windows.Forms.ComboBox
	Public WithEvents MOTHERLABEL As System.Windows.Forms.ComboBox
	Public WithEvents Label10 As System.Windows.Forms.Label
	Public WithEvents Label9 As System.Windows.Forms.Label
	Public WithEvents Label8 As System.Windows.Forms.Label
	Public WithEvents Frame5 As System.Windows.Forms.Panel
	Public CommonDialog2Open As System.Windows.Forms.OpenFileDialog
	Public CommonDialog2Save As System.Windows.Forms.SaveFileDialog
	Public CommonDialog2Font As System.Windows.Forms.FontDialog
	Public CommonDialog2Color As System.Windows.Forms.ColorDialog
	Public CommonDialog2Print As System.Windows.Forms.PrintDialog
	Public WithEvents Def_directory As System.Windows.Forms.TextBox
	Public WithEvents Reset_Renamed As System.Windows.Forms.Button
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents DefDirFrame As System.Windows.Forms.Panel
	Public WithEvents PhoneNo As AxSftMaskLib70.AxSftMask
	Public WithEvents txteSignature As System.Windows.Forms.TextBox
	Public WithEvents EMAILADDRESS As System.Windows.Forms.TextBox
	Public WithEvents ATTORNEYNAME As System.Windows.Forms.TextBox
	Public WithEvents Address2 As System.Windows.Forms.TextBox
	Public WithEvents CityState As System.Windows.Forms.TextBox
	Public WithEvents StAddress As System.Windows.Forms.TextBox
	Public WithEvents Attorney As System.Windows.Forms.TextBox
	Public WithEvents Label19 As System.Windows.Forms.Label
	Public WithEvents Label18 As System.Windows.Forms.Label
	Public WithEvents Label12 As System.Windows.Forms.Label
	Public WithEvents AddressLine2 As System.Windows.Forms.Label
	Public WithEvents FirmName As System.Windows.Forms.Label
	Public WithEvents StreetAddress As System.Windows.Forms.Label
	Public WithEvents CityStateZip As System.Windows.Forms.Label
	Public WithEvents Telephone As System.Windows.Forms.Label
	Public WithEvents Frame3 As System.Windows.Forms.Panel
	Public WithEvents Cover As System.Windows.Forms.CheckBox
	Public WithEvents Details As System.Windows.Forms.CheckBox
	Public WithEvents Worksheet As System.Windows.Forms.CheckBox
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Frame2 As System.Windows.Forms.Panel
	Public WithEvents cmdCancel As System.Windows.Forms.Button
	Public WithEvents cmdOK As System.Windows.Forms.Button
	Public WithEvents SRS As System.Windows.Forms.RadioButton
	Public WithEvents Hearing As System.Windows.Forms.RadioButton
	Public WithEvents Court As System.Windows.Forms.RadioButton
	Public WithEvents Trustee As System.Windows.Forms.RadioButton
	Public WithEvents Father As System.Windows.Forms.RadioButton
	Public WithEvents Mother As System.Windows.Forms.RadioButton
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents Frame1 As System.Windows.Forms.Panel
	Public WithEvents DOLLARAMOUNT As AxSftMaskLib70.AxSftMask
	Public WithEvents PERCENTAGE As AxSftMaskLib70.AxSftMask
	Public WithEvents MAXFEE As AxSftMaskLib70.AxSftMask
	Public WithEvents DollarFee As System.Windows.Forms.RadioButton
	Public WithEvents PercFee As System.Windows.Forms.RadioButton
	Public WithEvents NoTrustFee As System.Windows.Forms.RadioButton
	Public WithEvents Label13 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Frame4 As System.Windows.Forms.Panel
	Public WithEvents Label21 As System.Windows.Forms.Label
	Public WithEvents _Label17_1 As System.Windows.Forms.Label
	Public WithEvents _Label17_0 As System.Windows.Forms.Label
	Public WithEvents Label7 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label17 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents ckShowSplash As Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOptions))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Def_directory = New System.Windows.Forms.TextBox()
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip()
        Me.MnuSaveExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelpTopics = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmdGetPrevYearSettings = New System.Windows.Forms.Button()
        Me.Frame7 = New System.Windows.Forms.Panel()
        Me.chkUseJocoGuidelines = New System.Windows.Forms.CheckBox()
        Me.chkMaintWarning = New System.Windows.Forms.CheckBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.MAINTPERCENT = New AxSftMaskLib70.AxSftMask()
        Me.chkLabelWarning = New System.Windows.Forms.CheckBox()
        Me.cmbPrintFileInFooter = New System.Windows.Forms.ComboBox()
        Me.chkApplyEnforcement = New System.Windows.Forms.CheckBox()
        Me.chkNLTZ = New System.Windows.Forms.CheckBox()
        Me.cmbApplyEnforcement = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Frame6 = New System.Windows.Forms.Panel()
        Me.ckWarnOnSave = New System.Windows.Forms.CheckBox()
        Me._ckShowSplash_2 = New System.Windows.Forms.CheckBox()
        Me.Command1 = New System.Windows.Forms.Button()
        Me._ckShowSplash_1 = New System.Windows.Forms.CheckBox()
        Me._ckShowSplash_0 = New System.Windows.Forms.CheckBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Frame5 = New System.Windows.Forms.Panel()
        Me.txtFORFATHERUSE = New System.Windows.Forms.TextBox()
        Me.txtFORMOTHERUSE = New System.Windows.Forms.TextBox()
        Me.FATHERLABEL = New System.Windows.Forms.ComboBox()
        Me.MOTHERLABEL = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.CommonDialog2Open = New System.Windows.Forms.OpenFileDialog()
        Me.CommonDialog2Save = New System.Windows.Forms.SaveFileDialog()
        Me.CommonDialog2Font = New System.Windows.Forms.FontDialog()
        Me.CommonDialog2Color = New System.Windows.Forms.ColorDialog()
        Me.CommonDialog2Print = New System.Windows.Forms.PrintDialog()
        Me.DefDirFrame = New System.Windows.Forms.Panel()
        Me.Reset_Renamed = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Frame3 = New System.Windows.Forms.Panel()
        Me.PhoneNo = New AxSftMaskLib70.AxSftMask()
        Me.txteSignature = New System.Windows.Forms.TextBox()
        Me.EMAILADDRESS = New System.Windows.Forms.TextBox()
        Me.ATTORNEYNAME = New System.Windows.Forms.TextBox()
        Me.Address2 = New System.Windows.Forms.TextBox()
        Me.CityState = New System.Windows.Forms.TextBox()
        Me.StAddress = New System.Windows.Forms.TextBox()
        Me.Attorney = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.AddressLine2 = New System.Windows.Forms.Label()
        Me.FirmName = New System.Windows.Forms.Label()
        Me.StreetAddress = New System.Windows.Forms.Label()
        Me.CityStateZip = New System.Windows.Forms.Label()
        Me.Telephone = New System.Windows.Forms.Label()
        Me.Frame2 = New System.Windows.Forms.Panel()
        Me.Cover = New System.Windows.Forms.CheckBox()
        Me.Details = New System.Windows.Forms.CheckBox()
        Me.Worksheet = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.Frame1 = New System.Windows.Forms.Panel()
        Me.SRS = New System.Windows.Forms.RadioButton()
        Me.Hearing = New System.Windows.Forms.RadioButton()
        Me.Court = New System.Windows.Forms.RadioButton()
        Me.Trustee = New System.Windows.Forms.RadioButton()
        Me.Father = New System.Windows.Forms.RadioButton()
        Me.Mother = New System.Windows.Forms.RadioButton()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Frame4 = New System.Windows.Forms.Panel()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.DOLLARAMOUNT = New AxSftMaskLib70.AxSftMask()
        Me.PERCENTAGE = New AxSftMaskLib70.AxSftMask()
        Me.MAXFEE = New AxSftMaskLib70.AxSftMask()
        Me.DollarFee = New System.Windows.Forms.RadioButton()
        Me.PercFee = New System.Windows.Forms.RadioButton()
        Me.NoTrustFee = New System.Windows.Forms.RadioButton()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me._Label17_1 = New System.Windows.Forms.Label()
        Me._Label17_0 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label17 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.ckShowSplash = New Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray(Me.components)
        Me.SftHelperComponent1 = New Alnonix.OCXHelper.SftHelperComponent(Me.components)
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.MainMenu1.SuspendLayout()
        Me.Frame7.SuspendLayout()
        CType(Me.MAINTPERCENT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame6.SuspendLayout()
        Me.Frame5.SuspendLayout()
        Me.DefDirFrame.SuspendLayout()
        Me.Frame3.SuspendLayout()
        CType(Me.PhoneNo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame2.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.Frame4.SuspendLayout()
        CType(Me.DOLLARAMOUNT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PERCENTAGE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MAXFEE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckShowSplash, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Def_directory
        '
        Me.Def_directory.AcceptsReturn = True
        Me.Def_directory.BackColor = System.Drawing.SystemColors.Window
        Me.Def_directory.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Def_directory.Enabled = False
        Me.Def_directory.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Def_directory.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Def_directory.Location = New System.Drawing.Point(8, 24)
        Me.Def_directory.MaxLength = 0
        Me.Def_directory.Name = "Def_directory"
        Me.Def_directory.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Def_directory.Size = New System.Drawing.Size(253, 20)
        Me.Def_directory.TabIndex = 43
        Me.ToolTip1.SetToolTip(Me.Def_directory, "Location of the .KS8 files")
        '
        'MainMenu1
        '
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuSaveExit, Me.mnuExit, Me.mnuHelp})
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Size = New System.Drawing.Size(1130, 24)
        Me.MainMenu1.TabIndex = 78
        '
        'MnuSaveExit
        '
        Me.MnuSaveExit.Name = "MnuSaveExit"
        Me.MnuSaveExit.Size = New System.Drawing.Size(62, 20)
        Me.MnuSaveExit.Text = "Save&Exit"
        '
        'mnuExit
        '
        Me.mnuExit.Name = "mnuExit"
        Me.mnuExit.Size = New System.Drawing.Size(38, 20)
        Me.mnuExit.Text = "Exit"
        '
        'mnuHelp
        '
        Me.mnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuHelpTopics})
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.Size = New System.Drawing.Size(44, 20)
        Me.mnuHelp.Text = "Help"
        '
        'mnuHelpTopics
        '
        Me.mnuHelpTopics.Name = "mnuHelpTopics"
        Me.mnuHelpTopics.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.mnuHelpTopics.Size = New System.Drawing.Size(154, 22)
        Me.mnuHelpTopics.Text = "Help Topics"
        '
        'cmdGetPrevYearSettings
        '
        Me.cmdGetPrevYearSettings.BackColor = System.Drawing.SystemColors.Control
        Me.cmdGetPrevYearSettings.CausesValidation = False
        Me.cmdGetPrevYearSettings.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdGetPrevYearSettings.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGetPrevYearSettings.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdGetPrevYearSettings.Location = New System.Drawing.Point(754, 446)
        Me.cmdGetPrevYearSettings.Name = "cmdGetPrevYearSettings"
        Me.cmdGetPrevYearSettings.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdGetPrevYearSettings.Size = New System.Drawing.Size(169, 25)
        Me.cmdGetPrevYearSettings.TabIndex = 76
        Me.cmdGetPrevYearSettings.Text = "Get Previous Years Settings"
        Me.cmdGetPrevYearSettings.UseVisualStyleBackColor = False
        '
        'Frame7
        '
        Me.Frame7.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Frame7.Controls.Add(Me.chkUseJocoGuidelines)
        Me.Frame7.Controls.Add(Me.chkMaintWarning)
        Me.Frame7.Controls.Add(Me.Label22)
        Me.Frame7.Controls.Add(Me.MAINTPERCENT)
        Me.Frame7.Controls.Add(Me.chkLabelWarning)
        Me.Frame7.Controls.Add(Me.cmbPrintFileInFooter)
        Me.Frame7.Controls.Add(Me.chkApplyEnforcement)
        Me.Frame7.Controls.Add(Me.chkNLTZ)
        Me.Frame7.Controls.Add(Me.cmbApplyEnforcement)
        Me.Frame7.Controls.Add(Me.Label20)
        Me.Frame7.Controls.Add(Me.Label15)
        Me.Frame7.Controls.Add(Me.Label14)
        Me.Frame7.Controls.Add(Me.Label16)
        Me.Frame7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Frame7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame7.Location = New System.Drawing.Point(567, 190)
        Me.Frame7.Name = "Frame7"
        Me.Frame7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame7.Size = New System.Drawing.Size(545, 231)
        Me.Frame7.TabIndex = 63
        '
        'chkUseJocoGuidelines
        '
        Me.chkUseJocoGuidelines.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkUseJocoGuidelines.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkUseJocoGuidelines.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkUseJocoGuidelines.ForeColor = System.Drawing.Color.White
        Me.chkUseJocoGuidelines.Location = New System.Drawing.Point(48, 44)
        Me.chkUseJocoGuidelines.Name = "chkUseJocoGuidelines"
        Me.chkUseJocoGuidelines.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkUseJocoGuidelines.Size = New System.Drawing.Size(489, 20)
        Me.chkUseJocoGuidelines.TabIndex = 77
        Me.chkUseJocoGuidelines.Text = "Use Johnson County Guidelines for Maintenance suggestion"
        Me.chkUseJocoGuidelines.UseVisualStyleBackColor = False
        '
        'chkMaintWarning
        '
        Me.chkMaintWarning.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkMaintWarning.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkMaintWarning.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMaintWarning.ForeColor = System.Drawing.Color.White
        Me.chkMaintWarning.Location = New System.Drawing.Point(48, 69)
        Me.chkMaintWarning.Name = "chkMaintWarning"
        Me.chkMaintWarning.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkMaintWarning.Size = New System.Drawing.Size(489, 20)
        Me.chkMaintWarning.TabIndex = 26
        Me.chkMaintWarning.Text = "Do Not warn when Maintenance changes effect AGI Suggestion"
        Me.chkMaintWarning.UseVisualStyleBackColor = False
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label22.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.White
        Me.Label22.Location = New System.Drawing.Point(8, 1)
        Me.Label22.Name = "Label22"
        Me.Label22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label22.Size = New System.Drawing.Size(203, 17)
        Me.Label22.TabIndex = 76
        Me.Label22.Text = "Other Settings"
        '
        'MAINTPERCENT
        '
        Me.MAINTPERCENT.DataSource = Nothing
        Me.MAINTPERCENT.Location = New System.Drawing.Point(344, 23)
        Me.MAINTPERCENT.Name = "MAINTPERCENT"
        Me.MAINTPERCENT.OcxState = CType(resources.GetObject("MAINTPERCENT.OcxState"), System.Windows.Forms.AxHost.State)
        Me.MAINTPERCENT.Size = New System.Drawing.Size(53, 20)
        Me.MAINTPERCENT.TabIndex = 25
        '
        'chkLabelWarning
        '
        Me.chkLabelWarning.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkLabelWarning.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkLabelWarning.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLabelWarning.ForeColor = System.Drawing.Color.White
        Me.chkLabelWarning.Location = New System.Drawing.Point(48, 144)
        Me.chkLabelWarning.Name = "chkLabelWarning"
        Me.chkLabelWarning.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkLabelWarning.Size = New System.Drawing.Size(465, 20)
        Me.chkLabelWarning.TabIndex = 30
        Me.chkLabelWarning.Text = "Do Not warn when Party Label is not first name of party"
        Me.chkLabelWarning.UseVisualStyleBackColor = False
        '
        'cmbPrintFileInFooter
        '
        Me.cmbPrintFileInFooter.BackColor = System.Drawing.SystemColors.Window
        Me.cmbPrintFileInFooter.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbPrintFileInFooter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPrintFileInFooter.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPrintFileInFooter.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbPrintFileInFooter.Items.AddRange(New Object() {"Never", "Always", "Always except e-File"})
        Me.cmbPrintFileInFooter.Location = New System.Drawing.Point(248, 173)
        Me.cmbPrintFileInFooter.Name = "cmbPrintFileInFooter"
        Me.cmbPrintFileInFooter.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbPrintFileInFooter.Size = New System.Drawing.Size(197, 22)
        Me.cmbPrintFileInFooter.TabIndex = 31
        '
        'chkApplyEnforcement
        '
        Me.chkApplyEnforcement.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkApplyEnforcement.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkApplyEnforcement.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkApplyEnforcement.ForeColor = System.Drawing.Color.White
        Me.chkApplyEnforcement.Location = New System.Drawing.Point(48, 94)
        Me.chkApplyEnforcement.Name = "chkApplyEnforcement"
        Me.chkApplyEnforcement.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkApplyEnforcement.Size = New System.Drawing.Size(385, 20)
        Me.chkApplyEnforcement.TabIndex = 27
        Me.chkApplyEnforcement.Text = "Automatically calculate and apply enforcement fee"
        Me.chkApplyEnforcement.UseVisualStyleBackColor = False
        '
        'chkNLTZ
        '
        Me.chkNLTZ.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkNLTZ.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkNLTZ.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNLTZ.ForeColor = System.Drawing.Color.White
        Me.chkNLTZ.Location = New System.Drawing.Point(48, 119)
        Me.chkNLTZ.Name = "chkNLTZ"
        Me.chkNLTZ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkNLTZ.Size = New System.Drawing.Size(289, 20)
        Me.chkNLTZ.TabIndex = 29
        Me.chkNLTZ.Text = "Apply Not Less Than Zero Limitation"
        Me.chkNLTZ.UseVisualStyleBackColor = False
        '
        'cmbApplyEnforcement
        '
        Me.cmbApplyEnforcement.BackColor = System.Drawing.SystemColors.Window
        Me.cmbApplyEnforcement.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbApplyEnforcement.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbApplyEnforcement.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbApplyEnforcement.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbApplyEnforcement.Items.AddRange(New Object() {"No", "Yes"})
        Me.cmbApplyEnforcement.Location = New System.Drawing.Point(395, 204)
        Me.cmbApplyEnforcement.Name = "cmbApplyEnforcement"
        Me.cmbApplyEnforcement.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbApplyEnforcement.Size = New System.Drawing.Size(81, 22)
        Me.cmbApplyEnforcement.TabIndex = 32
        Me.cmbApplyEnforcement.Visible = False
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label20.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.White
        Me.Label20.Location = New System.Drawing.Point(48, 173)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label20.Size = New System.Drawing.Size(325, 20)
        Me.Label20.TabIndex = 74
        Me.Label20.Text = "Print filename in page footer : "
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.White
        Me.Label15.Location = New System.Drawing.Point(27, 204)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(341, 20)
        Me.Label15.TabIndex = 66
        Me.Label15.Text = "Automatically calculate and apply enforcement fee"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label15.Visible = False
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.Location = New System.Drawing.Point(403, 26)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(110, 20)
        Me.Label14.TabIndex = 65
        Me.Label14.Text = "% (non-JoCo )"
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(8, 24)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(325, 17)
        Me.Label16.TabIndex = 64
        Me.Label16.Text = "Maintenance Percent for Suggested Amount:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Frame6
        '
        Me.Frame6.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Frame6.Controls.Add(Me.ckWarnOnSave)
        Me.Frame6.Controls.Add(Me._ckShowSplash_2)
        Me.Frame6.Controls.Add(Me.Command1)
        Me.Frame6.Controls.Add(Me._ckShowSplash_1)
        Me.Frame6.Controls.Add(Me._ckShowSplash_0)
        Me.Frame6.Controls.Add(Me.Label11)
        Me.Frame6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Frame6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame6.Location = New System.Drawing.Point(16, 348)
        Me.Frame6.Name = "Frame6"
        Me.Frame6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame6.Size = New System.Drawing.Size(373, 104)
        Me.Frame6.TabIndex = 58
        Me.Frame6.Text = "Default File locations"
        '
        'ckWarnOnSave
        '
        Me.ckWarnOnSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ckWarnOnSave.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckWarnOnSave.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckWarnOnSave.ForeColor = System.Drawing.Color.White
        Me.ckWarnOnSave.Location = New System.Drawing.Point(16, 58)
        Me.ckWarnOnSave.Name = "ckWarnOnSave"
        Me.ckWarnOnSave.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ckWarnOnSave.Size = New System.Drawing.Size(314, 20)
        Me.ckWarnOnSave.TabIndex = 33
        Me.ckWarnOnSave.Text = "Inform me once saving file is complete"
        Me.ckWarnOnSave.UseVisualStyleBackColor = False
        '
        '_ckShowSplash_2
        '
        Me._ckShowSplash_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._ckShowSplash_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._ckShowSplash_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ckShowSplash_2.ForeColor = System.Drawing.Color.White
        Me.ckShowSplash.SetIndex(Me._ckShowSplash_2, CType(2, Short))
        Me._ckShowSplash_2.Location = New System.Drawing.Point(16, 79)
        Me._ckShowSplash_2.Name = "_ckShowSplash_2"
        Me._ckShowSplash_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._ckShowSplash_2.Size = New System.Drawing.Size(354, 20)
        Me._ckShowSplash_2.TabIndex = 32
        Me._ckShowSplash_2.Text = "Print multiple pages as as one file"
        Me._ckShowSplash_2.UseVisualStyleBackColor = False
        Me._ckShowSplash_2.Visible = False
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(240, 8)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(121, 25)
        Me.Command1.TabIndex = 34
        Me.Command1.Text = "AutoSave - OFF"
        Me.Command1.UseVisualStyleBackColor = False
        '
        '_ckShowSplash_1
        '
        Me._ckShowSplash_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._ckShowSplash_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._ckShowSplash_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ckShowSplash_1.ForeColor = System.Drawing.Color.White
        Me.ckShowSplash.SetIndex(Me._ckShowSplash_1, CType(1, Short))
        Me._ckShowSplash_1.Location = New System.Drawing.Point(16, 37)
        Me._ckShowSplash_1.Name = "_ckShowSplash_1"
        Me._ckShowSplash_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._ckShowSplash_1.Size = New System.Drawing.Size(354, 20)
        Me._ckShowSplash_1.TabIndex = 31
        Me._ckShowSplash_1.Text = "Apply settings to previous worksheets when opened"
        Me._ckShowSplash_1.UseVisualStyleBackColor = False
        '
        '_ckShowSplash_0
        '
        Me._ckShowSplash_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._ckShowSplash_0.Checked = True
        Me._ckShowSplash_0.CheckState = System.Windows.Forms.CheckState.Checked
        Me._ckShowSplash_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._ckShowSplash_0.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ckShowSplash_0.ForeColor = System.Drawing.Color.White
        Me.ckShowSplash.SetIndex(Me._ckShowSplash_0, CType(0, Short))
        Me._ckShowSplash_0.Location = New System.Drawing.Point(16, 16)
        Me._ckShowSplash_0.Name = "_ckShowSplash_0"
        Me._ckShowSplash_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._ckShowSplash_0.Size = New System.Drawing.Size(321, 20)
        Me._ckShowSplash_0.TabIndex = 30
        Me._ckShowSplash_0.Text = "Show Splash Screen at Startup"
        Me._ckShowSplash_0.UseVisualStyleBackColor = False
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(16, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(203, 17)
        Me.Label11.TabIndex = 59
        Me.Label11.Text = "Start Up / Save Settings"
        '
        'Frame5
        '
        Me.Frame5.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Frame5.Controls.Add(Me.txtFORFATHERUSE)
        Me.Frame5.Controls.Add(Me.txtFORMOTHERUSE)
        Me.Frame5.Controls.Add(Me.FATHERLABEL)
        Me.Frame5.Controls.Add(Me.MOTHERLABEL)
        Me.Frame5.Controls.Add(Me.Label10)
        Me.Frame5.Controls.Add(Me.Label9)
        Me.Frame5.Controls.Add(Me.Label8)
        Me.Frame5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Frame5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame5.Location = New System.Drawing.Point(567, 121)
        Me.Frame5.Name = "Frame5"
        Me.Frame5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame5.Size = New System.Drawing.Size(545, 67)
        Me.Frame5.TabIndex = 52
        '
        'txtFORFATHERUSE
        '
        Me.txtFORFATHERUSE.AcceptsReturn = True
        Me.txtFORFATHERUSE.BackColor = System.Drawing.SystemColors.Window
        Me.txtFORFATHERUSE.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtFORFATHERUSE.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFORFATHERUSE.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFORFATHERUSE.Location = New System.Drawing.Point(312, 40)
        Me.txtFORFATHERUSE.MaxLength = 0
        Me.txtFORFATHERUSE.Name = "txtFORFATHERUSE"
        Me.txtFORFATHERUSE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtFORFATHERUSE.Size = New System.Drawing.Size(225, 20)
        Me.txtFORFATHERUSE.TabIndex = 24
        Me.txtFORFATHERUSE.Visible = False
        '
        'txtFORMOTHERUSE
        '
        Me.txtFORMOTHERUSE.AcceptsReturn = True
        Me.txtFORMOTHERUSE.BackColor = System.Drawing.SystemColors.Window
        Me.txtFORMOTHERUSE.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtFORMOTHERUSE.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFORMOTHERUSE.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFORMOTHERUSE.Location = New System.Drawing.Point(40, 40)
        Me.txtFORMOTHERUSE.MaxLength = 0
        Me.txtFORMOTHERUSE.Name = "txtFORMOTHERUSE"
        Me.txtFORMOTHERUSE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtFORMOTHERUSE.Size = New System.Drawing.Size(225, 20)
        Me.txtFORMOTHERUSE.TabIndex = 22
        Me.txtFORMOTHERUSE.Visible = False
        '
        'FATHERLABEL
        '
        Me.FATHERLABEL.BackColor = System.Drawing.SystemColors.Window
        Me.FATHERLABEL.Cursor = System.Windows.Forms.Cursors.Default
        Me.FATHERLABEL.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.FATHERLABEL.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FATHERLABEL.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FATHERLABEL.Items.AddRange(New Object() {"Father", "DCF", "Other"})
        Me.FATHERLABEL.Location = New System.Drawing.Point(392, 16)
        Me.FATHERLABEL.Name = "FATHERLABEL"
        Me.FATHERLABEL.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FATHERLABEL.Size = New System.Drawing.Size(145, 22)
        Me.FATHERLABEL.TabIndex = 23
        '
        'MOTHERLABEL
        '
        Me.MOTHERLABEL.BackColor = System.Drawing.SystemColors.Window
        Me.MOTHERLABEL.Cursor = System.Windows.Forms.Cursors.Default
        Me.MOTHERLABEL.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MOTHERLABEL.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MOTHERLABEL.ForeColor = System.Drawing.SystemColors.WindowText
        Me.MOTHERLABEL.Items.AddRange(New Object() {"Mother", "DCF", "Other"})
        Me.MOTHERLABEL.Location = New System.Drawing.Point(120, 16)
        Me.MOTHERLABEL.Name = "MOTHERLABEL"
        Me.MOTHERLABEL.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.MOTHERLABEL.Size = New System.Drawing.Size(145, 22)
        Me.MOTHERLABEL.TabIndex = 21
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(392, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(145, 17)
        Me.Label10.TabIndex = 55
        Me.Label10.Text = " For Respondent"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(120, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(137, 17)
        Me.Label9.TabIndex = 54
        Me.Label9.Text = "For Petitioner"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(16, 2)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(101, 17)
        Me.Label8.TabIndex = 53
        Me.Label8.Text = "Party Labels:"
        '
        'DefDirFrame
        '
        Me.DefDirFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DefDirFrame.Controls.Add(Me.Def_directory)
        Me.DefDirFrame.Controls.Add(Me.Reset_Renamed)
        Me.DefDirFrame.Controls.Add(Me.Label3)
        Me.DefDirFrame.Cursor = System.Windows.Forms.Cursors.Default
        Me.DefDirFrame.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DefDirFrame.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DefDirFrame.Location = New System.Drawing.Point(16, 40)
        Me.DefDirFrame.Name = "DefDirFrame"
        Me.DefDirFrame.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DefDirFrame.Size = New System.Drawing.Size(269, 82)
        Me.DefDirFrame.TabIndex = 42
        Me.DefDirFrame.Text = "Default File locations"
        '
        'Reset_Renamed
        '
        Me.Reset_Renamed.BackColor = System.Drawing.SystemColors.Control
        Me.Reset_Renamed.Cursor = System.Windows.Forms.Cursors.Default
        Me.Reset_Renamed.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Reset_Renamed.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Reset_Renamed.Location = New System.Drawing.Point(112, 48)
        Me.Reset_Renamed.Name = "Reset_Renamed"
        Me.Reset_Renamed.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Reset_Renamed.Size = New System.Drawing.Size(57, 19)
        Me.Reset_Renamed.TabIndex = 0
        Me.Reset_Renamed.Text = "Change"
        Me.Reset_Renamed.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(14, 6)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(203, 17)
        Me.Label3.TabIndex = 45
        Me.Label3.Text = "Default File Location"
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Frame3.Controls.Add(Me.PhoneNo)
        Me.Frame3.Controls.Add(Me.txteSignature)
        Me.Frame3.Controls.Add(Me.EMAILADDRESS)
        Me.Frame3.Controls.Add(Me.ATTORNEYNAME)
        Me.Frame3.Controls.Add(Me.Address2)
        Me.Frame3.Controls.Add(Me.CityState)
        Me.Frame3.Controls.Add(Me.StAddress)
        Me.Frame3.Controls.Add(Me.Attorney)
        Me.Frame3.Controls.Add(Me.Label19)
        Me.Frame3.Controls.Add(Me.Label18)
        Me.Frame3.Controls.Add(Me.Label12)
        Me.Frame3.Controls.Add(Me.AddressLine2)
        Me.Frame3.Controls.Add(Me.FirmName)
        Me.Frame3.Controls.Add(Me.StreetAddress)
        Me.Frame3.Controls.Add(Me.CityStateZip)
        Me.Frame3.Controls.Add(Me.Telephone)
        Me.Frame3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Frame3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame3.Location = New System.Drawing.Point(16, 141)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame3.Size = New System.Drawing.Size(545, 201)
        Me.Frame3.TabIndex = 38
        '
        'PhoneNo
        '
        Me.PhoneNo.DataSource = Nothing
        Me.PhoneNo.Location = New System.Drawing.Point(144, 150)
        Me.PhoneNo.Name = "PhoneNo"
        Me.PhoneNo.OcxState = CType(resources.GetObject("PhoneNo.OcxState"), System.Windows.Forms.AxHost.State)
        Me.PhoneNo.Size = New System.Drawing.Size(129, 20)
        Me.PhoneNo.TabIndex = 10
        '
        'txteSignature
        '
        Me.txteSignature.AcceptsReturn = True
        Me.txteSignature.BackColor = System.Drawing.SystemColors.Window
        Me.txteSignature.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txteSignature.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txteSignature.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txteSignature.Location = New System.Drawing.Point(144, 174)
        Me.txteSignature.MaxLength = 0
        Me.txteSignature.Name = "txteSignature"
        Me.txteSignature.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txteSignature.Size = New System.Drawing.Size(353, 20)
        Me.txteSignature.TabIndex = 11
        '
        'EMAILADDRESS
        '
        Me.EMAILADDRESS.AcceptsReturn = True
        Me.EMAILADDRESS.BackColor = System.Drawing.SystemColors.Window
        Me.EMAILADDRESS.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EMAILADDRESS.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EMAILADDRESS.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EMAILADDRESS.Location = New System.Drawing.Point(144, 126)
        Me.EMAILADDRESS.MaxLength = 0
        Me.EMAILADDRESS.Name = "EMAILADDRESS"
        Me.EMAILADDRESS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EMAILADDRESS.Size = New System.Drawing.Size(353, 20)
        Me.EMAILADDRESS.TabIndex = 9
        '
        'ATTORNEYNAME
        '
        Me.ATTORNEYNAME.AcceptsReturn = True
        Me.ATTORNEYNAME.BackColor = System.Drawing.SystemColors.Window
        Me.ATTORNEYNAME.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ATTORNEYNAME.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ATTORNEYNAME.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ATTORNEYNAME.Location = New System.Drawing.Point(144, 6)
        Me.ATTORNEYNAME.MaxLength = 0
        Me.ATTORNEYNAME.Name = "ATTORNEYNAME"
        Me.ATTORNEYNAME.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ATTORNEYNAME.Size = New System.Drawing.Size(353, 20)
        Me.ATTORNEYNAME.TabIndex = 4
        '
        'Address2
        '
        Me.Address2.AcceptsReturn = True
        Me.Address2.BackColor = System.Drawing.SystemColors.Window
        Me.Address2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Address2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Address2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Address2.Location = New System.Drawing.Point(144, 78)
        Me.Address2.MaxLength = 0
        Me.Address2.Name = "Address2"
        Me.Address2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Address2.Size = New System.Drawing.Size(353, 20)
        Me.Address2.TabIndex = 7
        '
        'CityState
        '
        Me.CityState.AcceptsReturn = True
        Me.CityState.BackColor = System.Drawing.SystemColors.Window
        Me.CityState.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.CityState.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CityState.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CityState.Location = New System.Drawing.Point(144, 102)
        Me.CityState.MaxLength = 0
        Me.CityState.Name = "CityState"
        Me.CityState.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CityState.Size = New System.Drawing.Size(353, 20)
        Me.CityState.TabIndex = 8
        '
        'StAddress
        '
        Me.StAddress.AcceptsReturn = True
        Me.StAddress.BackColor = System.Drawing.SystemColors.Window
        Me.StAddress.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.StAddress.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StAddress.ForeColor = System.Drawing.SystemColors.WindowText
        Me.StAddress.Location = New System.Drawing.Point(144, 54)
        Me.StAddress.MaxLength = 0
        Me.StAddress.Name = "StAddress"
        Me.StAddress.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StAddress.Size = New System.Drawing.Size(353, 20)
        Me.StAddress.TabIndex = 6
        '
        'Attorney
        '
        Me.Attorney.AcceptsReturn = True
        Me.Attorney.BackColor = System.Drawing.SystemColors.Window
        Me.Attorney.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Attorney.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Attorney.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Attorney.Location = New System.Drawing.Point(144, 30)
        Me.Attorney.MaxLength = 0
        Me.Attorney.Name = "Attorney"
        Me.Attorney.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Attorney.Size = New System.Drawing.Size(353, 20)
        Me.Attorney.TabIndex = 5
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.White
        Me.Label19.Location = New System.Drawing.Point(16, 174)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(121, 17)
        Me.Label19.TabIndex = 73
        Me.Label19.Text = " e-Signature"
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.White
        Me.Label18.Location = New System.Drawing.Point(16, 128)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(121, 17)
        Me.Label18.TabIndex = 72
        Me.Label18.Text = " Email Address"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(16, 8)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(121, 17)
        Me.Label12.TabIndex = 60
        Me.Label12.Text = " Attorney Name"
        '
        'AddressLine2
        '
        Me.AddressLine2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.AddressLine2.Cursor = System.Windows.Forms.Cursors.Default
        Me.AddressLine2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddressLine2.ForeColor = System.Drawing.Color.White
        Me.AddressLine2.Location = New System.Drawing.Point(16, 80)
        Me.AddressLine2.Name = "AddressLine2"
        Me.AddressLine2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AddressLine2.Size = New System.Drawing.Size(121, 17)
        Me.AddressLine2.TabIndex = 57
        Me.AddressLine2.Text = " Address Line 2"
        '
        'FirmName
        '
        Me.FirmName.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.FirmName.Cursor = System.Windows.Forms.Cursors.Default
        Me.FirmName.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FirmName.ForeColor = System.Drawing.Color.White
        Me.FirmName.Location = New System.Drawing.Point(16, 32)
        Me.FirmName.Name = "FirmName"
        Me.FirmName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FirmName.Size = New System.Drawing.Size(121, 17)
        Me.FirmName.TabIndex = 49
        Me.FirmName.Text = " Name of Firm"
        '
        'StreetAddress
        '
        Me.StreetAddress.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.StreetAddress.Cursor = System.Windows.Forms.Cursors.Default
        Me.StreetAddress.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StreetAddress.ForeColor = System.Drawing.Color.White
        Me.StreetAddress.Location = New System.Drawing.Point(16, 56)
        Me.StreetAddress.Name = "StreetAddress"
        Me.StreetAddress.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StreetAddress.Size = New System.Drawing.Size(121, 17)
        Me.StreetAddress.TabIndex = 48
        Me.StreetAddress.Text = " Street Address"
        '
        'CityStateZip
        '
        Me.CityStateZip.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CityStateZip.Cursor = System.Windows.Forms.Cursors.Default
        Me.CityStateZip.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CityStateZip.ForeColor = System.Drawing.Color.White
        Me.CityStateZip.Location = New System.Drawing.Point(16, 104)
        Me.CityStateZip.Name = "CityStateZip"
        Me.CityStateZip.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CityStateZip.Size = New System.Drawing.Size(121, 17)
        Me.CityStateZip.TabIndex = 47
        Me.CityStateZip.Text = " City, State, Zip"
        '
        'Telephone
        '
        Me.Telephone.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Telephone.Cursor = System.Windows.Forms.Cursors.Default
        Me.Telephone.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Telephone.ForeColor = System.Drawing.Color.White
        Me.Telephone.Location = New System.Drawing.Point(16, 152)
        Me.Telephone.Name = "Telephone"
        Me.Telephone.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Telephone.Size = New System.Drawing.Size(121, 17)
        Me.Telephone.TabIndex = 46
        Me.Telephone.Text = " Telephone"
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Frame2.Controls.Add(Me.Cover)
        Me.Frame2.Controls.Add(Me.Details)
        Me.Frame2.Controls.Add(Me.Worksheet)
        Me.Frame2.Controls.Add(Me.Label5)
        Me.Frame2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Frame2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(296, 40)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(265, 82)
        Me.Frame2.TabIndex = 37
        Me.Frame2.Text = "Select Pages To Print"
        '
        'Cover
        '
        Me.Cover.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Cover.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cover.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cover.ForeColor = System.Drawing.Color.White
        Me.Cover.Location = New System.Drawing.Point(16, 60)
        Me.Cover.Name = "Cover"
        Me.Cover.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cover.Size = New System.Drawing.Size(231, 20)
        Me.Cover.TabIndex = 3
        Me.Cover.Text = "Cover Page (Summary)"
        Me.Cover.UseVisualStyleBackColor = False
        '
        'Details
        '
        Me.Details.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Details.Cursor = System.Windows.Forms.Cursors.Default
        Me.Details.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Details.ForeColor = System.Drawing.Color.White
        Me.Details.Location = New System.Drawing.Point(16, 43)
        Me.Details.Name = "Details"
        Me.Details.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Details.Size = New System.Drawing.Size(231, 20)
        Me.Details.TabIndex = 2
        Me.Details.Text = "Tax Adj Detail Page"
        Me.Details.UseVisualStyleBackColor = False
        '
        'Worksheet
        '
        Me.Worksheet.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Worksheet.Checked = True
        Me.Worksheet.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Worksheet.Cursor = System.Windows.Forms.Cursors.Default
        Me.Worksheet.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Worksheet.ForeColor = System.Drawing.Color.White
        Me.Worksheet.Location = New System.Drawing.Point(16, 26)
        Me.Worksheet.Name = "Worksheet"
        Me.Worksheet.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Worksheet.Size = New System.Drawing.Size(231, 20)
        Me.Worksheet.TabIndex = 1
        Me.Worksheet.Text = "Worksheet Only (2 pages)"
        Me.Worksheet.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(16, 6)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(233, 17)
        Me.Label5.TabIndex = 39
        Me.Label5.Text = "Select Default Pages To Print"
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Location = New System.Drawing.Point(1045, 446)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.Size = New System.Drawing.Size(73, 25)
        Me.cmdCancel.TabIndex = 35
        Me.cmdCancel.Tag = "Cancel"
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(952, 446)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(73, 25)
        Me.cmdOK.TabIndex = 34
        Me.cmdOK.Tag = "OK"
        Me.cmdOK.Text = "Save"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Frame1.Controls.Add(Me.SRS)
        Me.Frame1.Controls.Add(Me.Hearing)
        Me.Frame1.Controls.Add(Me.Court)
        Me.Frame1.Controls.Add(Me.Trustee)
        Me.Frame1.Controls.Add(Me.Father)
        Me.Frame1.Controls.Add(Me.Mother)
        Me.Frame1.Controls.Add(Me.Label6)
        Me.Frame1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Frame1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(847, 40)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(265, 79)
        Me.Frame1.TabIndex = 36
        '
        'SRS
        '
        Me.SRS.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.SRS.Cursor = System.Windows.Forms.Cursors.Default
        Me.SRS.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SRS.ForeColor = System.Drawing.Color.White
        Me.SRS.Location = New System.Drawing.Point(152, 56)
        Me.SRS.Name = "SRS"
        Me.SRS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SRS.Size = New System.Drawing.Size(69, 17)
        Me.SRS.TabIndex = 20
        Me.SRS.TabStop = True
        Me.SRS.Text = "DCF"
        Me.SRS.UseVisualStyleBackColor = False
        '
        'Hearing
        '
        Me.Hearing.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Hearing.Cursor = System.Windows.Forms.Cursors.Default
        Me.Hearing.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Hearing.ForeColor = System.Drawing.Color.White
        Me.Hearing.Location = New System.Drawing.Point(36, 56)
        Me.Hearing.Name = "Hearing"
        Me.Hearing.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Hearing.Size = New System.Drawing.Size(129, 20)
        Me.Hearing.TabIndex = 17
        Me.Hearing.TabStop = True
        Me.Hearing.Text = "Hearing Officer"
        Me.Hearing.UseVisualStyleBackColor = False
        '
        'Court
        '
        Me.Court.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Court.Cursor = System.Windows.Forms.Cursors.Default
        Me.Court.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Court.ForeColor = System.Drawing.Color.White
        Me.Court.Location = New System.Drawing.Point(152, 40)
        Me.Court.Name = "Court"
        Me.Court.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Court.Size = New System.Drawing.Size(69, 17)
        Me.Court.TabIndex = 19
        Me.Court.TabStop = True
        Me.Court.Text = "Court"
        Me.Court.UseVisualStyleBackColor = False
        '
        'Trustee
        '
        Me.Trustee.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Trustee.Cursor = System.Windows.Forms.Cursors.Default
        Me.Trustee.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Trustee.ForeColor = System.Drawing.Color.White
        Me.Trustee.Location = New System.Drawing.Point(152, 24)
        Me.Trustee.Name = "Trustee"
        Me.Trustee.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Trustee.Size = New System.Drawing.Size(105, 17)
        Me.Trustee.TabIndex = 18
        Me.Trustee.TabStop = True
        Me.Trustee.Text = "Trustee"
        Me.Trustee.UseVisualStyleBackColor = False
        '
        'Father
        '
        Me.Father.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Father.Cursor = System.Windows.Forms.Cursors.Default
        Me.Father.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Father.ForeColor = System.Drawing.Color.White
        Me.Father.Location = New System.Drawing.Point(36, 40)
        Me.Father.Name = "Father"
        Me.Father.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Father.Size = New System.Drawing.Size(73, 17)
        Me.Father.TabIndex = 16
        Me.Father.TabStop = True
        Me.Father.Text = "Father"
        Me.Father.UseVisualStyleBackColor = False
        '
        'Mother
        '
        Me.Mother.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Mother.Checked = True
        Me.Mother.Cursor = System.Windows.Forms.Cursors.Default
        Me.Mother.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Mother.ForeColor = System.Drawing.Color.White
        Me.Mother.Location = New System.Drawing.Point(36, 24)
        Me.Mother.Name = "Mother"
        Me.Mother.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Mother.Size = New System.Drawing.Size(77, 17)
        Me.Mother.TabIndex = 15
        Me.Mother.TabStop = True
        Me.Mother.Text = "Mother"
        Me.Mother.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(16, 2)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(101, 17)
        Me.Label6.TabIndex = 40
        Me.Label6.Text = "Prepare For:"
        '
        'Frame4
        '
        Me.Frame4.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Frame4.Controls.Add(Me.Label23)
        Me.Frame4.Controls.Add(Me.DOLLARAMOUNT)
        Me.Frame4.Controls.Add(Me.PERCENTAGE)
        Me.Frame4.Controls.Add(Me.MAXFEE)
        Me.Frame4.Controls.Add(Me.DollarFee)
        Me.Frame4.Controls.Add(Me.PercFee)
        Me.Frame4.Controls.Add(Me.NoTrustFee)
        Me.Frame4.Controls.Add(Me.Label13)
        Me.Frame4.Controls.Add(Me.Label2)
        Me.Frame4.Controls.Add(Me.Label1)
        Me.Frame4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Frame4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame4.Location = New System.Drawing.Point(567, 40)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame4.Size = New System.Drawing.Size(269, 79)
        Me.Frame4.TabIndex = 41
        Me.Frame4.Text = "Enforcement Fee"
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label23.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label23.Location = New System.Drawing.Point(163, 2)
        Me.Label23.Name = "Label23"
        Me.Label23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label23.Size = New System.Drawing.Size(106, 17)
        Me.Label23.TabIndex = 70
        Me.Label23.Text = "Find my Fee"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'DOLLARAMOUNT
        '
        Me.DOLLARAMOUNT.DataSource = Nothing
        Me.DOLLARAMOUNT.Location = New System.Drawing.Point(200, 24)
        Me.DOLLARAMOUNT.Name = "DOLLARAMOUNT"
        Me.DOLLARAMOUNT.OcxState = CType(resources.GetObject("DOLLARAMOUNT.OcxState"), System.Windows.Forms.AxHost.State)
        Me.DOLLARAMOUNT.Size = New System.Drawing.Size(55, 20)
        Me.DOLLARAMOUNT.TabIndex = 67
        '
        'PERCENTAGE
        '
        Me.PERCENTAGE.DataSource = Nothing
        Me.PERCENTAGE.Location = New System.Drawing.Point(128, 48)
        Me.PERCENTAGE.Name = "PERCENTAGE"
        Me.PERCENTAGE.OcxState = CType(resources.GetObject("PERCENTAGE.OcxState"), System.Windows.Forms.AxHost.State)
        Me.PERCENTAGE.Size = New System.Drawing.Size(55, 20)
        Me.PERCENTAGE.TabIndex = 68
        '
        'MAXFEE
        '
        Me.MAXFEE.DataSource = Nothing
        Me.MAXFEE.Location = New System.Drawing.Point(200, 48)
        Me.MAXFEE.Name = "MAXFEE"
        Me.MAXFEE.OcxState = CType(resources.GetObject("MAXFEE.OcxState"), System.Windows.Forms.AxHost.State)
        Me.MAXFEE.Size = New System.Drawing.Size(55, 20)
        Me.MAXFEE.TabIndex = 69
        '
        'DollarFee
        '
        Me.DollarFee.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DollarFee.Cursor = System.Windows.Forms.Cursors.Default
        Me.DollarFee.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DollarFee.ForeColor = System.Drawing.Color.White
        Me.DollarFee.Location = New System.Drawing.Point(16, 32)
        Me.DollarFee.Name = "DollarFee"
        Me.DollarFee.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DollarFee.Size = New System.Drawing.Size(89, 17)
        Me.DollarFee.TabIndex = 13
        Me.DollarFee.TabStop = True
        Me.DollarFee.Text = "Dollar Fee"
        Me.DollarFee.UseVisualStyleBackColor = False
        '
        'PercFee
        '
        Me.PercFee.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PercFee.Cursor = System.Windows.Forms.Cursors.Default
        Me.PercFee.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PercFee.ForeColor = System.Drawing.Color.White
        Me.PercFee.Location = New System.Drawing.Point(16, 48)
        Me.PercFee.Name = "PercFee"
        Me.PercFee.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PercFee.Size = New System.Drawing.Size(105, 17)
        Me.PercFee.TabIndex = 14
        Me.PercFee.TabStop = True
        Me.PercFee.Text = "Percentage Fee"
        Me.PercFee.UseVisualStyleBackColor = False
        '
        'NoTrustFee
        '
        Me.NoTrustFee.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.NoTrustFee.Cursor = System.Windows.Forms.Cursors.Default
        Me.NoTrustFee.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NoTrustFee.ForeColor = System.Drawing.Color.White
        Me.NoTrustFee.Location = New System.Drawing.Point(16, 16)
        Me.NoTrustFee.Name = "NoTrustFee"
        Me.NoTrustFee.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.NoTrustFee.Size = New System.Drawing.Size(57, 17)
        Me.NoTrustFee.TabIndex = 12
        Me.NoTrustFee.TabStop = True
        Me.NoTrustFee.Text = "None"
        Me.NoTrustFee.UseVisualStyleBackColor = False
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.Label13.Location = New System.Drawing.Point(184, 52)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(35, 13)
        Me.Label13.TabIndex = 62
        Me.Label13.Text = "%"
        Me.Label13.Visible = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.Label2.Location = New System.Drawing.Point(176, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(99, 21)
        Me.Label2.TabIndex = 56
        Me.Label2.Text = "Maximum Fee"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label2.Visible = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(16, 2)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(141, 17)
        Me.Label1.TabIndex = 44
        Me.Label1.Text = "Enforcement Fee"
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Yellow
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label21.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Yellow
        Me.Label21.Location = New System.Drawing.Point(16, 122)
        Me.Label21.Name = "Label21"
        Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label21.Size = New System.Drawing.Size(545, 2)
        Me.Label21.TabIndex = 77
        '
        '_Label17_1
        '
        Me._Label17_1.BackColor = System.Drawing.Color.Transparent
        Me._Label17_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label17_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label17_1.ForeColor = System.Drawing.Color.White
        Me.Label17.SetIndex(Me._Label17_1, CType(1, Short))
        Me._Label17_1.Location = New System.Drawing.Point(395, 431)
        Me._Label17_1.Name = "_Label17_1"
        Me._Label17_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label17_1.Size = New System.Drawing.Size(329, 49)
        Me._Label17_1.TabIndex = 71
        Me._Label17_1.Text = "To set these settings for ALL NEW worksheets, first start a new worksheet, then o" & _
    "pen OPTIONS and SAVE this window. Then click FILE and click SAVE DEFAULT SETTING" & _
    "S. "
        '
        '_Label17_0
        '
        Me._Label17_0.BackColor = System.Drawing.Color.Transparent
        Me._Label17_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label17_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label17_0.ForeColor = System.Drawing.Color.White
        Me.Label17.SetIndex(Me._Label17_0, CType(0, Short))
        Me._Label17_0.Location = New System.Drawing.Point(395, 414)
        Me._Label17_0.Name = "_Label17_0"
        Me._Label17_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label17_0.Size = New System.Drawing.Size(129, 17)
        Me._Label17_0.TabIndex = 70
        Me._Label17_0.Text = "Note:"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Navy
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(16, 24)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(329, 17)
        Me.Label7.TabIndex = 51
        Me.Label7.Text = "Values for ALL Worksheets"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Navy
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(16, 124)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(329, 17)
        Me.Label4.TabIndex = 50
        Me.Label4.Text = "Values for Current Worksheet Only"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        Me.Button1.CausesValidation = False
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button1.Location = New System.Drawing.Point(415, 359)
        Me.Button1.Name = "Button1"
        Me.Button1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button1.Size = New System.Drawing.Size(113, 25)
        Me.Button1.TabIndex = 79
        Me.Button1.Text = "Reset Display"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.ForeColor = System.Drawing.Color.White
        Me.CheckBox1.Location = New System.Drawing.Point(415, 390)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(123, 18)
        Me.CheckBox1.TabIndex = 80
        Me.CheckBox1.Text = "Use Display Resizer"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'frmOptions
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Navy
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(1130, 483)
        Me.ControlBox = False
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.cmdGetPrevYearSettings)
        Me.Controls.Add(Me.Frame7)
        Me.Controls.Add(Me.Frame6)
        Me.Controls.Add(Me.Frame5)
        Me.Controls.Add(Me.DefDirFrame)
        Me.Controls.Add(Me.Frame3)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.Frame4)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me._Label17_1)
        Me.Controls.Add(Me._Label17_0)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.MainMenu1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(113, 50)
        Me.Name = "frmOptions"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Tag = "Options"
        Me.Text = "Kansas Child Support Calculator"
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        Me.Frame7.ResumeLayout(False)
        CType(Me.MAINTPERCENT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame6.ResumeLayout(False)
        Me.Frame5.ResumeLayout(False)
        Me.Frame5.PerformLayout()
        Me.DefDirFrame.ResumeLayout(False)
        Me.DefDirFrame.PerformLayout()
        Me.Frame3.ResumeLayout(False)
        Me.Frame3.PerformLayout()
        CType(Me.PhoneNo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame2.ResumeLayout(False)
        Me.Frame1.ResumeLayout(False)
        Me.Frame4.ResumeLayout(False)
        CType(Me.DOLLARAMOUNT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PERCENTAGE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MAXFEE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckShowSplash, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

	End Sub
    Friend WithEvents SftHelperComponent1 As Alnonix.OCXHelper.SftHelperComponent
    Public WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Public WithEvents Button1 As System.Windows.Forms.Button
    Public WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Public WithEvents chkMaintWarning As System.Windows.Forms.CheckBox
    Public WithEvents ckWarnOnSave As System.Windows.Forms.CheckBox
    Public WithEvents chkUseJocoGuidelines As System.Windows.Forms.CheckBox
#End Region
End Class
