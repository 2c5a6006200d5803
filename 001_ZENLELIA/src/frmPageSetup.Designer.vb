<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmPageSetup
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
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents gtnLeftMargin As AxSftMaskLib70.AxSftMask
	Public WithEvents gtnTopMargin As AxSftMaskLib70.AxSftMask
	Public WithEvents gtnRightMargin As AxSftMaskLib70.AxSftMask
	Public WithEvents gtnBottomMargin As AxSftMaskLib70.AxSftMask
	Public WithEvents gtnPrintScale As AxSftMaskLib70.AxSftMask
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents Check1 As System.Windows.Forms.CheckBox
	Public WithEvents cmdApplyToAll As System.Windows.Forms.Button
	Public WithEvents _Option1_0 As System.Windows.Forms.RadioButton
	Public WithEvents _Option1_1 As System.Windows.Forms.RadioButton
	Public WithEvents _Option1_2 As System.Windows.Forms.RadioButton
	Public WithEvents _PageHeader_2 As System.Windows.Forms.TextBox
	Public WithEvents _PageFooter_2 As System.Windows.Forms.TextBox
	Public WithEvents _PageHeader_1 As System.Windows.Forms.TextBox
	Public WithEvents _PageFooter_1 As System.Windows.Forms.TextBox
	Public WithEvents bCancel As System.Windows.Forms.Button
	Public WithEvents bOK As System.Windows.Forms.Button
	Public WithEvents _PageFooter_0 As System.Windows.Forms.TextBox
	Public WithEvents _PageHeader_0 As System.Windows.Forms.TextBox
	Public WithEvents Label10 As System.Windows.Forms.Label
	Public WithEvents Label9 As System.Windows.Forms.Label
	Public WithEvents Label8 As System.Windows.Forms.Label
	Public WithEvents Label7 As System.Windows.Forms.Label
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Option1 As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
	Public WithEvents PageFooter As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
	Public WithEvents PageHeader As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPageSetup))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.gtnLeftMargin = New AxSftMaskLib70.AxSftMask()
		Me.gtnTopMargin = New AxSftMaskLib70.AxSftMask()
		Me.gtnRightMargin = New AxSftMaskLib70.AxSftMask()
		Me.gtnBottomMargin = New AxSftMaskLib70.AxSftMask()
		Me.gtnPrintScale = New AxSftMaskLib70.AxSftMask()
		Me.Command1 = New System.Windows.Forms.Button()
		Me.Check1 = New System.Windows.Forms.CheckBox()
		Me.cmdApplyToAll = New System.Windows.Forms.Button()
		Me._Option1_0 = New System.Windows.Forms.RadioButton()
		Me._Option1_1 = New System.Windows.Forms.RadioButton()
		Me._Option1_2 = New System.Windows.Forms.RadioButton()
		Me._PageHeader_2 = New System.Windows.Forms.TextBox()
		Me._PageFooter_2 = New System.Windows.Forms.TextBox()
		Me._PageHeader_1 = New System.Windows.Forms.TextBox()
		Me._PageFooter_1 = New System.Windows.Forms.TextBox()
		Me.bCancel = New System.Windows.Forms.Button()
		Me.bOK = New System.Windows.Forms.Button()
		Me._PageFooter_0 = New System.Windows.Forms.TextBox()
		Me._PageHeader_0 = New System.Windows.Forms.TextBox()
		Me.Label10 = New System.Windows.Forms.Label()
		Me.Label9 = New System.Windows.Forms.Label()
		Me.Label8 = New System.Windows.Forms.Label()
		Me.Label7 = New System.Windows.Forms.Label()
		Me.Label6 = New System.Windows.Forms.Label()
		Me.Label5 = New System.Windows.Forms.Label()
		Me.Label4 = New System.Windows.Forms.Label()
		Me.Label3 = New System.Windows.Forms.Label()
		Me.Label2 = New System.Windows.Forms.Label()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.Option1 = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
		Me.PageFooter = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
		Me.PageHeader = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
		Me.SftHelperComponent1 = New Alnonix.OCXHelper.SftHelperComponent(Me.components)
		CType(Me.gtnLeftMargin, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.gtnTopMargin, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.gtnRightMargin, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.gtnBottomMargin, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.gtnPrintScale, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Option1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.PageFooter, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.PageHeader, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'gtnLeftMargin
		'
		Me.gtnLeftMargin.DataSource = Nothing
		Me.gtnLeftMargin.Location = New System.Drawing.Point(144, 304)
		Me.gtnLeftMargin.Name = "gtnLeftMargin"
		Me.gtnLeftMargin.OcxState = CType(resources.GetObject("gtnLeftMargin.OcxState"), System.Windows.Forms.AxHost.State)
		Me.gtnLeftMargin.Size = New System.Drawing.Size(49, 20)
		Me.gtnLeftMargin.TabIndex = 8
		'
		'gtnTopMargin
		'
		Me.gtnTopMargin.DataSource = Nothing
		Me.gtnTopMargin.Location = New System.Drawing.Point(200, 288)
		Me.gtnTopMargin.Name = "gtnTopMargin"
		Me.gtnTopMargin.OcxState = CType(resources.GetObject("gtnTopMargin.OcxState"), System.Windows.Forms.AxHost.State)
		Me.gtnTopMargin.Size = New System.Drawing.Size(49, 20)
		Me.gtnTopMargin.TabIndex = 9
		'
		'gtnRightMargin
		'
		Me.gtnRightMargin.DataSource = Nothing
		Me.gtnRightMargin.Location = New System.Drawing.Point(264, 304)
		Me.gtnRightMargin.Name = "gtnRightMargin"
		Me.gtnRightMargin.OcxState = CType(resources.GetObject("gtnRightMargin.OcxState"), System.Windows.Forms.AxHost.State)
		Me.gtnRightMargin.Size = New System.Drawing.Size(49, 20)
		Me.gtnRightMargin.TabIndex = 11
		'
		'gtnBottomMargin
		'
		Me.gtnBottomMargin.DataSource = Nothing
		Me.gtnBottomMargin.Location = New System.Drawing.Point(200, 324)
		Me.gtnBottomMargin.Name = "gtnBottomMargin"
		Me.gtnBottomMargin.OcxState = CType(resources.GetObject("gtnBottomMargin.OcxState"), System.Windows.Forms.AxHost.State)
		Me.gtnBottomMargin.Size = New System.Drawing.Size(49, 20)
		Me.gtnBottomMargin.TabIndex = 10
		'
		'gtnPrintScale
		'
		Me.gtnPrintScale.DataSource = Nothing
		Me.gtnPrintScale.Location = New System.Drawing.Point(368, 240)
		Me.gtnPrintScale.Name = "gtnPrintScale"
		Me.gtnPrintScale.OcxState = CType(resources.GetObject("gtnPrintScale.OcxState"), System.Windows.Forms.AxHost.State)
		Me.gtnPrintScale.Size = New System.Drawing.Size(49, 20)
		Me.gtnPrintScale.TabIndex = 6
		'
		'Command1
		'
		Me.Command1.BackColor = System.Drawing.SystemColors.Control
		Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command1.Location = New System.Drawing.Point(16, 268)
		Me.Command1.Name = "Command1"
		Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command1.Size = New System.Drawing.Size(89, 29)
		Me.Command1.TabIndex = 7
		Me.Command1.Text = "Defaults"
		Me.Command1.UseVisualStyleBackColor = False
		'
		'Check1
		'
		Me.Check1.BackColor = System.Drawing.SystemColors.Control
		Me.Check1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Check1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Check1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Check1.Location = New System.Drawing.Point(192, 240)
		Me.Check1.Name = "Check1"
		Me.Check1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Check1.Size = New System.Drawing.Size(113, 17)
		Me.Check1.TabIndex = 5
		Me.Check1.Text = "Print to Fit page"
		Me.Check1.UseVisualStyleBackColor = False
		'
		'cmdApplyToAll
		'
		Me.cmdApplyToAll.BackColor = System.Drawing.SystemColors.Control
		Me.cmdApplyToAll.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdApplyToAll.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdApplyToAll.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdApplyToAll.Location = New System.Drawing.Point(16, 368)
		Me.cmdApplyToAll.Name = "cmdApplyToAll"
		Me.cmdApplyToAll.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdApplyToAll.Size = New System.Drawing.Size(129, 25)
		Me.cmdApplyToAll.TabIndex = 14
		Me.cmdApplyToAll.Text = "Apply to all "
		Me.cmdApplyToAll.UseVisualStyleBackColor = False
		'
		'_Option1_0
		'
		Me._Option1_0.BackColor = System.Drawing.SystemColors.Control
		Me._Option1_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Option1_0.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Option1_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Option1.SetIndex(Me._Option1_0, CType(0, Short))
		Me._Option1_0.Location = New System.Drawing.Point(304, 8)
		Me._Option1_0.Name = "_Option1_0"
		Me._Option1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Option1_0.Size = New System.Drawing.Size(145, 17)
		Me._Option1_0.TabIndex = 2
		Me._Option1_0.TabStop = True
		Me._Option1_0.Text = "All other reports"
		Me._Option1_0.UseVisualStyleBackColor = False
		'
		'_Option1_1
		'
		Me._Option1_1.BackColor = System.Drawing.SystemColors.Control
		Me._Option1_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Option1_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Option1_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Option1.SetIndex(Me._Option1_1, CType(1, Short))
		Me._Option1_1.Location = New System.Drawing.Point(160, 8)
		Me._Option1_1.Name = "_Option1_1"
		Me._Option1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Option1_1.Size = New System.Drawing.Size(145, 17)
		Me._Option1_1.TabIndex = 1
		Me._Option1_1.TabStop = True
		Me._Option1_1.Text = "Dad - page 1 and 2"
		Me._Option1_1.UseVisualStyleBackColor = False
		'
		'_Option1_2
		'
		Me._Option1_2.BackColor = System.Drawing.SystemColors.Control
		Me._Option1_2.Checked = True
		Me._Option1_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Option1_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Option1_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Option1.SetIndex(Me._Option1_2, CType(2, Short))
		Me._Option1_2.Location = New System.Drawing.Point(8, 8)
		Me._Option1_2.Name = "_Option1_2"
		Me._Option1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Option1_2.Size = New System.Drawing.Size(145, 17)
		Me._Option1_2.TabIndex = 0
		Me._Option1_2.TabStop = True
		Me._Option1_2.Text = "Mom - page 1 and 2"
		Me._Option1_2.UseVisualStyleBackColor = False
		'
		'_PageHeader_2
		'
		Me._PageHeader_2.AcceptsReturn = True
		Me._PageHeader_2.BackColor = System.Drawing.SystemColors.Window
		Me._PageHeader_2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._PageHeader_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._PageHeader_2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.PageHeader.SetIndex(Me._PageHeader_2, CType(2, Short))
		Me._PageHeader_2.Location = New System.Drawing.Point(16, 56)
		Me._PageHeader_2.MaxLength = 0
		Me._PageHeader_2.Multiline = True
		Me._PageHeader_2.Name = "_PageHeader_2"
		Me._PageHeader_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._PageHeader_2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me._PageHeader_2.Size = New System.Drawing.Size(401, 65)
		Me._PageHeader_2.TabIndex = 3
		Me._PageHeader_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me._PageHeader_2.Visible = False
		'
		'_PageFooter_2
		'
		Me._PageFooter_2.AcceptsReturn = True
		Me._PageFooter_2.BackColor = System.Drawing.SystemColors.Window
		Me._PageFooter_2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._PageFooter_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._PageFooter_2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.PageFooter.SetIndex(Me._PageFooter_2, CType(2, Short))
		Me._PageFooter_2.Location = New System.Drawing.Point(16, 152)
		Me._PageFooter_2.MaxLength = 0
		Me._PageFooter_2.Multiline = True
		Me._PageFooter_2.Name = "_PageFooter_2"
		Me._PageFooter_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._PageFooter_2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me._PageFooter_2.Size = New System.Drawing.Size(401, 65)
		Me._PageFooter_2.TabIndex = 4
		Me._PageFooter_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me._PageFooter_2.Visible = False
		'
		'_PageHeader_1
		'
		Me._PageHeader_1.AcceptsReturn = True
		Me._PageHeader_1.BackColor = System.Drawing.SystemColors.Window
		Me._PageHeader_1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._PageHeader_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._PageHeader_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.PageHeader.SetIndex(Me._PageHeader_1, CType(1, Short))
		Me._PageHeader_1.Location = New System.Drawing.Point(16, 56)
		Me._PageHeader_1.MaxLength = 0
		Me._PageHeader_1.Multiline = True
		Me._PageHeader_1.Name = "_PageHeader_1"
		Me._PageHeader_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._PageHeader_1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me._PageHeader_1.Size = New System.Drawing.Size(401, 65)
		Me._PageHeader_1.TabIndex = 16
		Me._PageHeader_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me._PageHeader_1.Visible = False
		'
		'_PageFooter_1
		'
		Me._PageFooter_1.AcceptsReturn = True
		Me._PageFooter_1.BackColor = System.Drawing.SystemColors.Window
		Me._PageFooter_1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._PageFooter_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._PageFooter_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.PageFooter.SetIndex(Me._PageFooter_1, CType(1, Short))
		Me._PageFooter_1.Location = New System.Drawing.Point(16, 152)
		Me._PageFooter_1.MaxLength = 0
		Me._PageFooter_1.Multiline = True
		Me._PageFooter_1.Name = "_PageFooter_1"
		Me._PageFooter_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._PageFooter_1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me._PageFooter_1.Size = New System.Drawing.Size(401, 65)
		Me._PageFooter_1.TabIndex = 18
		Me._PageFooter_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me._PageFooter_1.Visible = False
		'
		'bCancel
		'
		Me.bCancel.BackColor = System.Drawing.SystemColors.Control
		Me.bCancel.Cursor = System.Windows.Forms.Cursors.Default
		Me.bCancel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.bCancel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.bCancel.Location = New System.Drawing.Point(304, 368)
		Me.bCancel.Name = "bCancel"
		Me.bCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.bCancel.Size = New System.Drawing.Size(129, 25)
		Me.bCancel.TabIndex = 13
		Me.bCancel.Text = "Cancel"
		Me.bCancel.UseVisualStyleBackColor = False
		'
		'bOK
		'
		Me.bOK.BackColor = System.Drawing.SystemColors.Control
		Me.bOK.Cursor = System.Windows.Forms.Cursors.Default
		Me.bOK.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.bOK.ForeColor = System.Drawing.SystemColors.ControlText
		Me.bOK.Location = New System.Drawing.Point(160, 368)
		Me.bOK.Name = "bOK"
		Me.bOK.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.bOK.Size = New System.Drawing.Size(129, 25)
		Me.bOK.TabIndex = 12
		Me.bOK.Text = "OK"
		Me.bOK.UseVisualStyleBackColor = False
		'
		'_PageFooter_0
		'
		Me._PageFooter_0.AcceptsReturn = True
		Me._PageFooter_0.BackColor = System.Drawing.SystemColors.Window
		Me._PageFooter_0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._PageFooter_0.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._PageFooter_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.PageFooter.SetIndex(Me._PageFooter_0, CType(0, Short))
		Me._PageFooter_0.Location = New System.Drawing.Point(16, 152)
		Me._PageFooter_0.MaxLength = 0
		Me._PageFooter_0.Multiline = True
		Me._PageFooter_0.Name = "_PageFooter_0"
		Me._PageFooter_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._PageFooter_0.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me._PageFooter_0.Size = New System.Drawing.Size(401, 65)
		Me._PageFooter_0.TabIndex = 17
		Me._PageFooter_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me._PageFooter_0.Visible = False
		'
		'_PageHeader_0
		'
		Me._PageHeader_0.AcceptsReturn = True
		Me._PageHeader_0.BackColor = System.Drawing.SystemColors.Window
		Me._PageHeader_0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._PageHeader_0.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._PageHeader_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.PageHeader.SetIndex(Me._PageHeader_0, CType(0, Short))
		Me._PageHeader_0.Location = New System.Drawing.Point(16, 56)
		Me._PageHeader_0.MaxLength = 0
		Me._PageHeader_0.Multiline = True
		Me._PageHeader_0.Name = "_PageHeader_0"
		Me._PageHeader_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._PageHeader_0.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me._PageHeader_0.Size = New System.Drawing.Size(401, 65)
		Me._PageHeader_0.TabIndex = 15
		Me._PageHeader_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me._PageHeader_0.Visible = False
		'
		'Label10
		'
		Me.Label10.BackColor = System.Drawing.Color.Black
		Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label10.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label10.Location = New System.Drawing.Point(16, 224)
		Me.Label10.Name = "Label10"
		Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label10.Size = New System.Drawing.Size(401, 1)
		Me.Label10.TabIndex = 28
		'
		'Label9
		'
		Me.Label9.BackColor = System.Drawing.SystemColors.Control
		Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label9.ForeColor = System.Drawing.Color.Red
		Me.Label9.Location = New System.Drawing.Point(272, 268)
		Me.Label9.Name = "Label9"
		Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label9.Size = New System.Drawing.Size(153, 17)
		Me.Label9.TabIndex = 27
		Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.Label9.Visible = False
		'
		'Label8
		'
		Me.Label8.BackColor = System.Drawing.SystemColors.Control
		Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label8.Location = New System.Drawing.Point(296, 232)
		Me.Label8.Name = "Label8"
		Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label8.Size = New System.Drawing.Size(65, 33)
		Me.Label8.TabIndex = 26
		Me.Label8.Text = "Scale:    (10-400)"
		Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.Label8.Visible = False
		'
		'Label7
		'
		Me.Label7.BackColor = System.Drawing.SystemColors.Control
		Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label7.Location = New System.Drawing.Point(8, 232)
		Me.Label7.Name = "Label7"
		Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label7.Size = New System.Drawing.Size(153, 33)
		Me.Label7.TabIndex = 25
		Me.Label7.Text = "Note: Margin Settings apply to all pages printed."
		'
		'Label6
		'
		Me.Label6.BackColor = System.Drawing.SystemColors.Control
		Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label6.Location = New System.Drawing.Point(320, 312)
		Me.Label6.Name = "Label6"
		Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label6.Size = New System.Drawing.Size(105, 17)
		Me.Label6.TabIndex = 24
		Me.Label6.Text = "Right Margin"
		'
		'Label5
		'
		Me.Label5.BackColor = System.Drawing.SystemColors.Control
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label5.Location = New System.Drawing.Point(24, 312)
		Me.Label5.Name = "Label5"
		Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5.Size = New System.Drawing.Size(105, 17)
		Me.Label5.TabIndex = 23
		Me.Label5.Text = "Left Margin"
		Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label4
		'
		Me.Label4.BackColor = System.Drawing.SystemColors.Control
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(168, 348)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(105, 17)
		Me.Label4.TabIndex = 22
		Me.Label4.Text = "Bottom Margin"
		Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(168, 272)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(105, 17)
		Me.Label3.TabIndex = 21
		Me.Label3.Text = "Top Margin"
		Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(16, 136)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(201, 17)
		Me.Label2.TabIndex = 20
		Me.Label2.Text = "Page Footer Text"
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(16, 40)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(201, 17)
		Me.Label1.TabIndex = 19
		Me.Label1.Text = "Page Header Text"
		'
		'frmPageSetup
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(436, 403)
		Me.Controls.Add(Me.gtnLeftMargin)
		Me.Controls.Add(Me.gtnTopMargin)
		Me.Controls.Add(Me.gtnRightMargin)
		Me.Controls.Add(Me.gtnBottomMargin)
		Me.Controls.Add(Me.gtnPrintScale)
		Me.Controls.Add(Me.Command1)
		Me.Controls.Add(Me.Check1)
		Me.Controls.Add(Me.cmdApplyToAll)
		Me.Controls.Add(Me._Option1_0)
		Me.Controls.Add(Me._Option1_1)
		Me.Controls.Add(Me._Option1_2)
		Me.Controls.Add(Me._PageHeader_2)
		Me.Controls.Add(Me._PageFooter_2)
		Me.Controls.Add(Me._PageHeader_1)
		Me.Controls.Add(Me._PageFooter_1)
		Me.Controls.Add(Me.bCancel)
		Me.Controls.Add(Me.bOK)
		Me.Controls.Add(Me._PageFooter_0)
		Me.Controls.Add(Me._PageHeader_0)
		Me.Controls.Add(Me.Label10)
		Me.Controls.Add(Me.Label9)
		Me.Controls.Add(Me.Label8)
		Me.Controls.Add(Me.Label7)
		Me.Controls.Add(Me.Label6)
		Me.Controls.Add(Me.Label5)
		Me.Controls.Add(Me.Label4)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.Label1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(3, 22)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmPageSetup"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Header-Footer Setup"
		CType(Me.gtnLeftMargin, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.gtnTopMargin, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.gtnRightMargin, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.gtnBottomMargin, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.gtnPrintScale, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Option1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.PageFooter, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.PageHeader, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents SftHelperComponent1 As Alnonix.OCXHelper.SftHelperComponent
#End Region
End Class
