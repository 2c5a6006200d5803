<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmChildWarning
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
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents Label9 As System.Windows.Forms.Label
	Public WithEvents Label8 As System.Windows.Forms.Label
	Public WithEvents Label7 As System.Windows.Forms.Label
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents _lblResidesWith_6 As System.Windows.Forms.Label
	Public WithEvents _lblClaimedBy_6 As System.Windows.Forms.Label
	Public WithEvents _lblBirthdate_6 As System.Windows.Forms.Label
	Public WithEvents _lblNameOK_6 As System.Windows.Forms.Label
	Public WithEvents _lblResidesWith_5 As System.Windows.Forms.Label
	Public WithEvents _lblClaimedBy_5 As System.Windows.Forms.Label
	Public WithEvents _lblBirthdate_5 As System.Windows.Forms.Label
	Public WithEvents _lblNameOK_5 As System.Windows.Forms.Label
	Public WithEvents _lblResidesWith_4 As System.Windows.Forms.Label
	Public WithEvents _lblClaimedBy_4 As System.Windows.Forms.Label
	Public WithEvents _lblBirthdate_4 As System.Windows.Forms.Label
	Public WithEvents _lblNameOK_4 As System.Windows.Forms.Label
	Public WithEvents _lblResidesWith_3 As System.Windows.Forms.Label
	Public WithEvents _lblClaimedBy_3 As System.Windows.Forms.Label
	Public WithEvents _lblBirthdate_3 As System.Windows.Forms.Label
	Public WithEvents _lblNameOK_3 As System.Windows.Forms.Label
	Public WithEvents _lblResidesWith_2 As System.Windows.Forms.Label
	Public WithEvents _lblClaimedBy_2 As System.Windows.Forms.Label
	Public WithEvents _lblBirthdate_2 As System.Windows.Forms.Label
	Public WithEvents _lblNameOK_2 As System.Windows.Forms.Label
	Public WithEvents _lblResidesWith_1 As System.Windows.Forms.Label
	Public WithEvents _lblClaimedBy_1 As System.Windows.Forms.Label
	Public WithEvents _lblBirthdate_1 As System.Windows.Forms.Label
	Public WithEvents _lblNameOK_1 As System.Windows.Forms.Label
	Public WithEvents _Label2_3 As System.Windows.Forms.Label
	Public WithEvents _Label2_2 As System.Windows.Forms.Label
	Public WithEvents _Label2_1 As System.Windows.Forms.Label
	Public WithEvents _Label2_0 As System.Windows.Forms.Label
	Public WithEvents _Label1_6 As System.Windows.Forms.Label
	Public WithEvents _Label1_5 As System.Windows.Forms.Label
	Public WithEvents _Label1_4 As System.Windows.Forms.Label
	Public WithEvents _Label1_3 As System.Windows.Forms.Label
	Public WithEvents _Label1_2 As System.Windows.Forms.Label
	Public WithEvents _Label1_1 As System.Windows.Forms.Label
	Public WithEvents Label1 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents Label2 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents lblBirthdate As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents lblClaimedBy As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents lblNameOK As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents lblResidesWith As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Command1 = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me._lblResidesWith_6 = New System.Windows.Forms.Label()
        Me._lblClaimedBy_6 = New System.Windows.Forms.Label()
        Me._lblBirthdate_6 = New System.Windows.Forms.Label()
        Me._lblNameOK_6 = New System.Windows.Forms.Label()
        Me._lblResidesWith_5 = New System.Windows.Forms.Label()
        Me._lblClaimedBy_5 = New System.Windows.Forms.Label()
        Me._lblBirthdate_5 = New System.Windows.Forms.Label()
        Me._lblNameOK_5 = New System.Windows.Forms.Label()
        Me._lblResidesWith_4 = New System.Windows.Forms.Label()
        Me._lblClaimedBy_4 = New System.Windows.Forms.Label()
        Me._lblBirthdate_4 = New System.Windows.Forms.Label()
        Me._lblNameOK_4 = New System.Windows.Forms.Label()
        Me._lblResidesWith_3 = New System.Windows.Forms.Label()
        Me._lblClaimedBy_3 = New System.Windows.Forms.Label()
        Me._lblBirthdate_3 = New System.Windows.Forms.Label()
        Me._lblNameOK_3 = New System.Windows.Forms.Label()
        Me._lblResidesWith_2 = New System.Windows.Forms.Label()
        Me._lblClaimedBy_2 = New System.Windows.Forms.Label()
        Me._lblBirthdate_2 = New System.Windows.Forms.Label()
        Me._lblNameOK_2 = New System.Windows.Forms.Label()
        Me._lblResidesWith_1 = New System.Windows.Forms.Label()
        Me._lblClaimedBy_1 = New System.Windows.Forms.Label()
        Me._lblBirthdate_1 = New System.Windows.Forms.Label()
        Me._lblNameOK_1 = New System.Windows.Forms.Label()
        Me._Label2_3 = New System.Windows.Forms.Label()
        Me._Label2_2 = New System.Windows.Forms.Label()
        Me._Label2_1 = New System.Windows.Forms.Label()
        Me._Label2_0 = New System.Windows.Forms.Label()
        Me._Label1_6 = New System.Windows.Forms.Label()
        Me._Label1_5 = New System.Windows.Forms.Label()
        Me._Label1_4 = New System.Windows.Forms.Label()
        Me._Label1_3 = New System.Windows.Forms.Label()
        Me._Label1_2 = New System.Windows.Forms.Label()
        Me._Label1_1 = New System.Windows.Forms.Label()
        Me.Label1 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.Label2 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.lblBirthdate = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.lblClaimedBy = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.lblNameOK = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.lblResidesWith = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblBirthdate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblClaimedBy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblNameOK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblResidesWith, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(504, 280)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(81, 33)
        Me.Command1.TabIndex = 0
        Me.Command1.Text = "Close"
        Me.Command1.UseVisualStyleBackColor = False
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label9.Location = New System.Drawing.Point(48, 216)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(545, 1)
        Me.Label9.TabIndex = 41
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label8.Location = New System.Drawing.Point(48, 184)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(545, 1)
        Me.Label8.TabIndex = 40
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label7.Location = New System.Drawing.Point(48, 152)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(545, 1)
        Me.Label7.TabIndex = 39
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label6.Location = New System.Drawing.Point(48, 120)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(545, 1)
        Me.Label6.TabIndex = 38
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label5.Location = New System.Drawing.Point(48, 88)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(545, 1)
        Me.Label5.TabIndex = 37
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label4.Location = New System.Drawing.Point(48, 40)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(545, 1)
        Me.Label4.TabIndex = 36
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(108, 272)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(353, 41)
        Me.Label3.TabIndex = 35
        Me.Label3.Text = "Areas marked with ERROR must be resolved before you can move on to the next scree" &
    "n."
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblResidesWith_6
        '
        Me._lblResidesWith_6.BackColor = System.Drawing.SystemColors.Control
        Me._lblResidesWith_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblResidesWith_6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblResidesWith_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblResidesWith.SetIndex(Me._lblResidesWith_6, CType(6, Short))
        Me._lblResidesWith_6.Location = New System.Drawing.Point(480, 224)
        Me._lblResidesWith_6.Name = "_lblResidesWith_6"
        Me._lblResidesWith_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblResidesWith_6.Size = New System.Drawing.Size(73, 17)
        Me._lblResidesWith_6.TabIndex = 34
        Me._lblResidesWith_6.Text = "OK"
        Me._lblResidesWith_6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblClaimedBy_6
        '
        Me._lblClaimedBy_6.BackColor = System.Drawing.SystemColors.Control
        Me._lblClaimedBy_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblClaimedBy_6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblClaimedBy_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblClaimedBy.SetIndex(Me._lblClaimedBy_6, CType(6, Short))
        Me._lblClaimedBy_6.Location = New System.Drawing.Point(360, 224)
        Me._lblClaimedBy_6.Name = "_lblClaimedBy_6"
        Me._lblClaimedBy_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblClaimedBy_6.Size = New System.Drawing.Size(73, 17)
        Me._lblClaimedBy_6.TabIndex = 33
        Me._lblClaimedBy_6.Text = "OK"
        Me._lblClaimedBy_6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblBirthdate_6
        '
        Me._lblBirthdate_6.BackColor = System.Drawing.SystemColors.Control
        Me._lblBirthdate_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblBirthdate_6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblBirthdate_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBirthdate.SetIndex(Me._lblBirthdate_6, CType(6, Short))
        Me._lblBirthdate_6.Location = New System.Drawing.Point(256, 224)
        Me._lblBirthdate_6.Name = "_lblBirthdate_6"
        Me._lblBirthdate_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblBirthdate_6.Size = New System.Drawing.Size(73, 17)
        Me._lblBirthdate_6.TabIndex = 32
        Me._lblBirthdate_6.Text = "OK"
        Me._lblBirthdate_6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblNameOK_6
        '
        Me._lblNameOK_6.BackColor = System.Drawing.SystemColors.Control
        Me._lblNameOK_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblNameOK_6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblNameOK_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNameOK.SetIndex(Me._lblNameOK_6, CType(6, Short))
        Me._lblNameOK_6.Location = New System.Drawing.Point(144, 224)
        Me._lblNameOK_6.Name = "_lblNameOK_6"
        Me._lblNameOK_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblNameOK_6.Size = New System.Drawing.Size(73, 17)
        Me._lblNameOK_6.TabIndex = 31
        Me._lblNameOK_6.Text = "OK"
        Me._lblNameOK_6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblResidesWith_5
        '
        Me._lblResidesWith_5.BackColor = System.Drawing.SystemColors.Control
        Me._lblResidesWith_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblResidesWith_5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblResidesWith_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblResidesWith.SetIndex(Me._lblResidesWith_5, CType(5, Short))
        Me._lblResidesWith_5.Location = New System.Drawing.Point(480, 192)
        Me._lblResidesWith_5.Name = "_lblResidesWith_5"
        Me._lblResidesWith_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblResidesWith_5.Size = New System.Drawing.Size(73, 17)
        Me._lblResidesWith_5.TabIndex = 30
        Me._lblResidesWith_5.Text = "OK"
        Me._lblResidesWith_5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblClaimedBy_5
        '
        Me._lblClaimedBy_5.BackColor = System.Drawing.SystemColors.Control
        Me._lblClaimedBy_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblClaimedBy_5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblClaimedBy_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblClaimedBy.SetIndex(Me._lblClaimedBy_5, CType(5, Short))
        Me._lblClaimedBy_5.Location = New System.Drawing.Point(360, 192)
        Me._lblClaimedBy_5.Name = "_lblClaimedBy_5"
        Me._lblClaimedBy_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblClaimedBy_5.Size = New System.Drawing.Size(73, 17)
        Me._lblClaimedBy_5.TabIndex = 29
        Me._lblClaimedBy_5.Text = "OK"
        Me._lblClaimedBy_5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblBirthdate_5
        '
        Me._lblBirthdate_5.BackColor = System.Drawing.SystemColors.Control
        Me._lblBirthdate_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblBirthdate_5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblBirthdate_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBirthdate.SetIndex(Me._lblBirthdate_5, CType(5, Short))
        Me._lblBirthdate_5.Location = New System.Drawing.Point(256, 192)
        Me._lblBirthdate_5.Name = "_lblBirthdate_5"
        Me._lblBirthdate_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblBirthdate_5.Size = New System.Drawing.Size(73, 17)
        Me._lblBirthdate_5.TabIndex = 28
        Me._lblBirthdate_5.Text = "OK"
        Me._lblBirthdate_5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblNameOK_5
        '
        Me._lblNameOK_5.BackColor = System.Drawing.SystemColors.Control
        Me._lblNameOK_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblNameOK_5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblNameOK_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNameOK.SetIndex(Me._lblNameOK_5, CType(5, Short))
        Me._lblNameOK_5.Location = New System.Drawing.Point(144, 192)
        Me._lblNameOK_5.Name = "_lblNameOK_5"
        Me._lblNameOK_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblNameOK_5.Size = New System.Drawing.Size(73, 17)
        Me._lblNameOK_5.TabIndex = 27
        Me._lblNameOK_5.Text = "OK"
        Me._lblNameOK_5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblResidesWith_4
        '
        Me._lblResidesWith_4.BackColor = System.Drawing.SystemColors.Control
        Me._lblResidesWith_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblResidesWith_4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblResidesWith_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblResidesWith.SetIndex(Me._lblResidesWith_4, CType(4, Short))
        Me._lblResidesWith_4.Location = New System.Drawing.Point(480, 160)
        Me._lblResidesWith_4.Name = "_lblResidesWith_4"
        Me._lblResidesWith_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblResidesWith_4.Size = New System.Drawing.Size(73, 17)
        Me._lblResidesWith_4.TabIndex = 26
        Me._lblResidesWith_4.Text = "OK"
        Me._lblResidesWith_4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblClaimedBy_4
        '
        Me._lblClaimedBy_4.BackColor = System.Drawing.SystemColors.Control
        Me._lblClaimedBy_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblClaimedBy_4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblClaimedBy_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblClaimedBy.SetIndex(Me._lblClaimedBy_4, CType(4, Short))
        Me._lblClaimedBy_4.Location = New System.Drawing.Point(360, 160)
        Me._lblClaimedBy_4.Name = "_lblClaimedBy_4"
        Me._lblClaimedBy_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblClaimedBy_4.Size = New System.Drawing.Size(73, 17)
        Me._lblClaimedBy_4.TabIndex = 25
        Me._lblClaimedBy_4.Text = "OK"
        Me._lblClaimedBy_4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblBirthdate_4
        '
        Me._lblBirthdate_4.BackColor = System.Drawing.SystemColors.Control
        Me._lblBirthdate_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblBirthdate_4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblBirthdate_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBirthdate.SetIndex(Me._lblBirthdate_4, CType(4, Short))
        Me._lblBirthdate_4.Location = New System.Drawing.Point(256, 160)
        Me._lblBirthdate_4.Name = "_lblBirthdate_4"
        Me._lblBirthdate_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblBirthdate_4.Size = New System.Drawing.Size(73, 17)
        Me._lblBirthdate_4.TabIndex = 24
        Me._lblBirthdate_4.Text = "OK"
        Me._lblBirthdate_4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblNameOK_4
        '
        Me._lblNameOK_4.BackColor = System.Drawing.SystemColors.Control
        Me._lblNameOK_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblNameOK_4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblNameOK_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNameOK.SetIndex(Me._lblNameOK_4, CType(4, Short))
        Me._lblNameOK_4.Location = New System.Drawing.Point(144, 160)
        Me._lblNameOK_4.Name = "_lblNameOK_4"
        Me._lblNameOK_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblNameOK_4.Size = New System.Drawing.Size(73, 17)
        Me._lblNameOK_4.TabIndex = 23
        Me._lblNameOK_4.Text = "OK"
        Me._lblNameOK_4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblResidesWith_3
        '
        Me._lblResidesWith_3.BackColor = System.Drawing.SystemColors.Control
        Me._lblResidesWith_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblResidesWith_3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblResidesWith_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblResidesWith.SetIndex(Me._lblResidesWith_3, CType(3, Short))
        Me._lblResidesWith_3.Location = New System.Drawing.Point(480, 128)
        Me._lblResidesWith_3.Name = "_lblResidesWith_3"
        Me._lblResidesWith_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblResidesWith_3.Size = New System.Drawing.Size(73, 17)
        Me._lblResidesWith_3.TabIndex = 22
        Me._lblResidesWith_3.Text = "OK"
        Me._lblResidesWith_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblClaimedBy_3
        '
        Me._lblClaimedBy_3.BackColor = System.Drawing.SystemColors.Control
        Me._lblClaimedBy_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblClaimedBy_3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblClaimedBy_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblClaimedBy.SetIndex(Me._lblClaimedBy_3, CType(3, Short))
        Me._lblClaimedBy_3.Location = New System.Drawing.Point(360, 128)
        Me._lblClaimedBy_3.Name = "_lblClaimedBy_3"
        Me._lblClaimedBy_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblClaimedBy_3.Size = New System.Drawing.Size(73, 17)
        Me._lblClaimedBy_3.TabIndex = 21
        Me._lblClaimedBy_3.Text = "OK"
        Me._lblClaimedBy_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblBirthdate_3
        '
        Me._lblBirthdate_3.BackColor = System.Drawing.SystemColors.Control
        Me._lblBirthdate_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblBirthdate_3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblBirthdate_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBirthdate.SetIndex(Me._lblBirthdate_3, CType(3, Short))
        Me._lblBirthdate_3.Location = New System.Drawing.Point(256, 128)
        Me._lblBirthdate_3.Name = "_lblBirthdate_3"
        Me._lblBirthdate_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblBirthdate_3.Size = New System.Drawing.Size(73, 17)
        Me._lblBirthdate_3.TabIndex = 20
        Me._lblBirthdate_3.Text = "OK"
        Me._lblBirthdate_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblNameOK_3
        '
        Me._lblNameOK_3.BackColor = System.Drawing.SystemColors.Control
        Me._lblNameOK_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblNameOK_3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblNameOK_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNameOK.SetIndex(Me._lblNameOK_3, CType(3, Short))
        Me._lblNameOK_3.Location = New System.Drawing.Point(144, 128)
        Me._lblNameOK_3.Name = "_lblNameOK_3"
        Me._lblNameOK_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblNameOK_3.Size = New System.Drawing.Size(73, 17)
        Me._lblNameOK_3.TabIndex = 19
        Me._lblNameOK_3.Text = "OK"
        Me._lblNameOK_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblResidesWith_2
        '
        Me._lblResidesWith_2.BackColor = System.Drawing.SystemColors.Control
        Me._lblResidesWith_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblResidesWith_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblResidesWith_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblResidesWith.SetIndex(Me._lblResidesWith_2, CType(2, Short))
        Me._lblResidesWith_2.Location = New System.Drawing.Point(480, 96)
        Me._lblResidesWith_2.Name = "_lblResidesWith_2"
        Me._lblResidesWith_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblResidesWith_2.Size = New System.Drawing.Size(73, 17)
        Me._lblResidesWith_2.TabIndex = 18
        Me._lblResidesWith_2.Text = "OK"
        Me._lblResidesWith_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblClaimedBy_2
        '
        Me._lblClaimedBy_2.BackColor = System.Drawing.SystemColors.Control
        Me._lblClaimedBy_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblClaimedBy_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblClaimedBy_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblClaimedBy.SetIndex(Me._lblClaimedBy_2, CType(2, Short))
        Me._lblClaimedBy_2.Location = New System.Drawing.Point(360, 96)
        Me._lblClaimedBy_2.Name = "_lblClaimedBy_2"
        Me._lblClaimedBy_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblClaimedBy_2.Size = New System.Drawing.Size(73, 17)
        Me._lblClaimedBy_2.TabIndex = 17
        Me._lblClaimedBy_2.Text = "OK"
        Me._lblClaimedBy_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblBirthdate_2
        '
        Me._lblBirthdate_2.BackColor = System.Drawing.SystemColors.Control
        Me._lblBirthdate_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblBirthdate_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblBirthdate_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBirthdate.SetIndex(Me._lblBirthdate_2, CType(2, Short))
        Me._lblBirthdate_2.Location = New System.Drawing.Point(256, 96)
        Me._lblBirthdate_2.Name = "_lblBirthdate_2"
        Me._lblBirthdate_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblBirthdate_2.Size = New System.Drawing.Size(73, 17)
        Me._lblBirthdate_2.TabIndex = 16
        Me._lblBirthdate_2.Text = "OK"
        Me._lblBirthdate_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblNameOK_2
        '
        Me._lblNameOK_2.BackColor = System.Drawing.SystemColors.Control
        Me._lblNameOK_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblNameOK_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblNameOK_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNameOK.SetIndex(Me._lblNameOK_2, CType(2, Short))
        Me._lblNameOK_2.Location = New System.Drawing.Point(144, 96)
        Me._lblNameOK_2.Name = "_lblNameOK_2"
        Me._lblNameOK_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblNameOK_2.Size = New System.Drawing.Size(73, 17)
        Me._lblNameOK_2.TabIndex = 15
        Me._lblNameOK_2.Text = "OK"
        Me._lblNameOK_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblResidesWith_1
        '
        Me._lblResidesWith_1.BackColor = System.Drawing.SystemColors.Control
        Me._lblResidesWith_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblResidesWith_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblResidesWith_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblResidesWith.SetIndex(Me._lblResidesWith_1, CType(1, Short))
        Me._lblResidesWith_1.Location = New System.Drawing.Point(480, 64)
        Me._lblResidesWith_1.Name = "_lblResidesWith_1"
        Me._lblResidesWith_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblResidesWith_1.Size = New System.Drawing.Size(73, 17)
        Me._lblResidesWith_1.TabIndex = 14
        Me._lblResidesWith_1.Text = "OK"
        Me._lblResidesWith_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblClaimedBy_1
        '
        Me._lblClaimedBy_1.BackColor = System.Drawing.SystemColors.Control
        Me._lblClaimedBy_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblClaimedBy_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblClaimedBy_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblClaimedBy.SetIndex(Me._lblClaimedBy_1, CType(1, Short))
        Me._lblClaimedBy_1.Location = New System.Drawing.Point(360, 64)
        Me._lblClaimedBy_1.Name = "_lblClaimedBy_1"
        Me._lblClaimedBy_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblClaimedBy_1.Size = New System.Drawing.Size(73, 17)
        Me._lblClaimedBy_1.TabIndex = 13
        Me._lblClaimedBy_1.Text = "OK"
        Me._lblClaimedBy_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblBirthdate_1
        '
        Me._lblBirthdate_1.BackColor = System.Drawing.SystemColors.Control
        Me._lblBirthdate_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblBirthdate_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblBirthdate_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBirthdate.SetIndex(Me._lblBirthdate_1, CType(1, Short))
        Me._lblBirthdate_1.Location = New System.Drawing.Point(256, 64)
        Me._lblBirthdate_1.Name = "_lblBirthdate_1"
        Me._lblBirthdate_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblBirthdate_1.Size = New System.Drawing.Size(73, 17)
        Me._lblBirthdate_1.TabIndex = 12
        Me._lblBirthdate_1.Text = "OK"
        Me._lblBirthdate_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblNameOK_1
        '
        Me._lblNameOK_1.BackColor = System.Drawing.SystemColors.Control
        Me._lblNameOK_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblNameOK_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblNameOK_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNameOK.SetIndex(Me._lblNameOK_1, CType(1, Short))
        Me._lblNameOK_1.Location = New System.Drawing.Point(144, 64)
        Me._lblNameOK_1.Name = "_lblNameOK_1"
        Me._lblNameOK_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblNameOK_1.Size = New System.Drawing.Size(73, 17)
        Me._lblNameOK_1.TabIndex = 11
        Me._lblNameOK_1.Text = "OK"
        Me._lblNameOK_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label2_3
        '
        Me._Label2_3.BackColor = System.Drawing.SystemColors.Control
        Me._Label2_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label2_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.SetIndex(Me._Label2_3, CType(3, Short))
        Me._Label2_3.Location = New System.Drawing.Point(464, 16)
        Me._Label2_3.Name = "_Label2_3"
        Me._Label2_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_3.Size = New System.Drawing.Size(105, 17)
        Me._Label2_3.TabIndex = 10
        Me._Label2_3.Text = "Residence With"
        Me._Label2_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label2_2
        '
        Me._Label2_2.BackColor = System.Drawing.SystemColors.Control
        Me._Label2_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label2_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.SetIndex(Me._Label2_2, CType(2, Short))
        Me._Label2_2.Location = New System.Drawing.Point(344, 16)
        Me._Label2_2.Name = "_Label2_2"
        Me._Label2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_2.Size = New System.Drawing.Size(105, 17)
        Me._Label2_2.TabIndex = 9
        Me._Label2_2.Text = "Claimed By"
        Me._Label2_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label2_1
        '
        Me._Label2_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label2_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label2_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.SetIndex(Me._Label2_1, CType(1, Short))
        Me._Label2_1.Location = New System.Drawing.Point(240, 16)
        Me._Label2_1.Name = "_Label2_1"
        Me._Label2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_1.Size = New System.Drawing.Size(105, 17)
        Me._Label2_1.TabIndex = 8
        Me._Label2_1.Text = "Birthdate"
        Me._Label2_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label2_0
        '
        Me._Label2_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label2_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_0.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label2_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.SetIndex(Me._Label2_0, CType(0, Short))
        Me._Label2_0.Location = New System.Drawing.Point(128, 16)
        Me._Label2_0.Name = "_Label2_0"
        Me._Label2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_0.Size = New System.Drawing.Size(105, 17)
        Me._Label2_0.TabIndex = 7
        Me._Label2_0.Text = "Name"
        Me._Label2_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label1_6
        '
        Me._Label1_6.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.SetIndex(Me._Label1_6, CType(6, Short))
        Me._Label1_6.Location = New System.Drawing.Point(48, 224)
        Me._Label1_6.Name = "_Label1_6"
        Me._Label1_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_6.Size = New System.Drawing.Size(67, 17)
        Me._Label1_6.TabIndex = 6
        Me._Label1_6.Text = "Child 6"
        Me._Label1_6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label1_5
        '
        Me._Label1_5.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.SetIndex(Me._Label1_5, CType(5, Short))
        Me._Label1_5.Location = New System.Drawing.Point(48, 192)
        Me._Label1_5.Name = "_Label1_5"
        Me._Label1_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_5.Size = New System.Drawing.Size(67, 17)
        Me._Label1_5.TabIndex = 5
        Me._Label1_5.Text = "Child 5"
        Me._Label1_5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label1_4
        '
        Me._Label1_4.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.SetIndex(Me._Label1_4, CType(4, Short))
        Me._Label1_4.Location = New System.Drawing.Point(48, 160)
        Me._Label1_4.Name = "_Label1_4"
        Me._Label1_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_4.Size = New System.Drawing.Size(67, 17)
        Me._Label1_4.TabIndex = 4
        Me._Label1_4.Text = "Child 4"
        Me._Label1_4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label1_3
        '
        Me._Label1_3.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.SetIndex(Me._Label1_3, CType(3, Short))
        Me._Label1_3.Location = New System.Drawing.Point(48, 128)
        Me._Label1_3.Name = "_Label1_3"
        Me._Label1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_3.Size = New System.Drawing.Size(67, 17)
        Me._Label1_3.TabIndex = 3
        Me._Label1_3.Text = "Child 3"
        Me._Label1_3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label1_2
        '
        Me._Label1_2.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.SetIndex(Me._Label1_2, CType(2, Short))
        Me._Label1_2.Location = New System.Drawing.Point(48, 96)
        Me._Label1_2.Name = "_Label1_2"
        Me._Label1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_2.Size = New System.Drawing.Size(67, 17)
        Me._Label1_2.TabIndex = 2
        Me._Label1_2.Text = "Child 2"
        Me._Label1_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label1_1
        '
        Me._Label1_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.SetIndex(Me._Label1_1, CType(1, Short))
        Me._Label1_1.Location = New System.Drawing.Point(48, 64)
        Me._Label1_1.Name = "_Label1_1"
        Me._Label1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_1.Size = New System.Drawing.Size(67, 17)
        Me._Label1_1.TabIndex = 1
        Me._Label1_1.Text = "Child 1"
        Me._Label1_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'frmChildWarning
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(610, 337)
        Me.ControlBox = False
        Me.Controls.Add(Me.Command1)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me._lblResidesWith_6)
        Me.Controls.Add(Me._lblClaimedBy_6)
        Me.Controls.Add(Me._lblBirthdate_6)
        Me.Controls.Add(Me._lblNameOK_6)
        Me.Controls.Add(Me._lblResidesWith_5)
        Me.Controls.Add(Me._lblClaimedBy_5)
        Me.Controls.Add(Me._lblBirthdate_5)
        Me.Controls.Add(Me._lblNameOK_5)
        Me.Controls.Add(Me._lblResidesWith_4)
        Me.Controls.Add(Me._lblClaimedBy_4)
        Me.Controls.Add(Me._lblBirthdate_4)
        Me.Controls.Add(Me._lblNameOK_4)
        Me.Controls.Add(Me._lblResidesWith_3)
        Me.Controls.Add(Me._lblClaimedBy_3)
        Me.Controls.Add(Me._lblBirthdate_3)
        Me.Controls.Add(Me._lblNameOK_3)
        Me.Controls.Add(Me._lblResidesWith_2)
        Me.Controls.Add(Me._lblClaimedBy_2)
        Me.Controls.Add(Me._lblBirthdate_2)
        Me.Controls.Add(Me._lblNameOK_2)
        Me.Controls.Add(Me._lblResidesWith_1)
        Me.Controls.Add(Me._lblClaimedBy_1)
        Me.Controls.Add(Me._lblBirthdate_1)
        Me.Controls.Add(Me._lblNameOK_1)
        Me.Controls.Add(Me._Label2_3)
        Me.Controls.Add(Me._Label2_2)
        Me.Controls.Add(Me._Label2_1)
        Me.Controls.Add(Me._Label2_0)
        Me.Controls.Add(Me._Label1_6)
        Me.Controls.Add(Me._Label1_5)
        Me.Controls.Add(Me._Label1_4)
        Me.Controls.Add(Me._Label1_3)
        Me.Controls.Add(Me._Label1_2)
        Me.Controls.Add(Me._Label1_1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Location = New System.Drawing.Point(3, 29)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmChildWarning"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Input Error"
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblBirthdate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblClaimedBy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblNameOK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblResidesWith, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
