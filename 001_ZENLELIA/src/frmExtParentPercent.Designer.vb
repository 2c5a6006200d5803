<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Friend Class frmExtParentPercent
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
	Public WithEvents PTADJPERCENT As AxSftMaskLib70.AxSftMask
	Public WithEvents PTDADADJPERCENTMK As AxSftMaskLib70.AxSftMask
	Public WithEvents PTMOMADJPERCENTDK As AxSftMaskLib70.AxSftMask
    Public CommonDialog1Font As FontDialog
    Public CommonDialog1Color As ColorDialog
	Public WithEvents cmdCancel As System.Windows.Forms.Button
	Public WithEvents cmdOK As System.Windows.Forms.Button
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label10 As System.Windows.Forms.Label
	Public WithEvents _Label1_9 As System.Windows.Forms.Label
	Public WithEvents _Label1_8 As System.Windows.Forms.Label
	Public WithEvents _Label1_7 As System.Windows.Forms.Label
	Public WithEvents lblEPTARESULT As System.Windows.Forms.Label
	Public WithEvents lblDADEPTARESULT As System.Windows.Forms.Label
	Public WithEvents lblMOMEPTARESULT As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents _Label2_1 As System.Windows.Forms.Label
	Public WithEvents _Label2_0 As System.Windows.Forms.Label
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents lblMOMLINED5 As System.Windows.Forms.Label
	Public WithEvents lblLINED5 As System.Windows.Forms.Label
	Public WithEvents lblDADLINED5 As System.Windows.Forms.Label
	Public WithEvents lblMOMEPTAAMOUNT As System.Windows.Forms.Label
	Public WithEvents lblEPTAAMOUNT As System.Windows.Forms.Label
	Public WithEvents lblDADEPTAAMOUNT As System.Windows.Forms.Label
	Public WithEvents _Label1_6 As System.Windows.Forms.Label
	Public WithEvents _Label1_5 As System.Windows.Forms.Label
	Public WithEvents _Label1_4 As System.Windows.Forms.Label
	Public WithEvents _Label1_3 As System.Windows.Forms.Label
	Public WithEvents _Label1_2 As System.Windows.Forms.Label
	Public WithEvents _Label1_1 As System.Windows.Forms.Label
	Public WithEvents _Label1_0 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmExtParentPercent))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PTADJPERCENT = New AxSftMaskLib70.AxSftMask
        Me.PTDADADJPERCENTMK = New AxSftMaskLib70.AxSftMask
        Me.PTMOMADJPERCENTDK = New AxSftMaskLib70.AxSftMask
        Me.CommonDialog1Font = New System.Windows.Forms.FontDialog
        Me.CommonDialog1Color = New System.Windows.Forms.ColorDialog
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me._Label1_9 = New System.Windows.Forms.Label
        Me._Label1_8 = New System.Windows.Forms.Label
        Me._Label1_7 = New System.Windows.Forms.Label
        Me.lblEPTARESULT = New System.Windows.Forms.Label
        Me.lblDADEPTARESULT = New System.Windows.Forms.Label
        Me.lblMOMEPTARESULT = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me._Label2_1 = New System.Windows.Forms.Label
        Me._Label2_0 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.lblMOMLINED5 = New System.Windows.Forms.Label
        Me.lblLINED5 = New System.Windows.Forms.Label
        Me.lblDADLINED5 = New System.Windows.Forms.Label
        Me.lblMOMEPTAAMOUNT = New System.Windows.Forms.Label
        Me.lblEPTAAMOUNT = New System.Windows.Forms.Label
        Me.lblDADEPTAAMOUNT = New System.Windows.Forms.Label
        Me._Label1_6 = New System.Windows.Forms.Label
        Me._Label1_5 = New System.Windows.Forms.Label
        Me._Label1_4 = New System.Windows.Forms.Label
        Me._Label1_3 = New System.Windows.Forms.Label
        Me._Label1_2 = New System.Windows.Forms.Label
        Me._Label1_1 = New System.Windows.Forms.Label
        Me._Label1_0 = New System.Windows.Forms.Label
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.Label7 = New System.Windows.Forms.Label
        CType(Me.PTADJPERCENT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PTDADADJPERCENTMK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PTMOMADJPERCENTDK, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PTADJPERCENT
        '
        Me.PTADJPERCENT.DataSource = Nothing
        Me.PTADJPERCENT.Location = New System.Drawing.Point(144, 72)
        Me.PTADJPERCENT.Name = "PTADJPERCENT"
        Me.PTADJPERCENT.OcxState = CType(resources.GetObject("PTADJPERCENT.OcxState"), System.Windows.Forms.AxHost.State)
        Me.PTADJPERCENT.Size = New System.Drawing.Size(49, 20)
        Me.PTADJPERCENT.TabIndex = 27
        '
        'PTDADADJPERCENTMK
        '
        Me.PTDADADJPERCENTMK.DataSource = Nothing
        Me.PTDADADJPERCENTMK.Location = New System.Drawing.Point(144, 72)
        Me.PTDADADJPERCENTMK.Name = "PTDADADJPERCENTMK"
        Me.PTDADADJPERCENTMK.OcxState = CType(resources.GetObject("PTDADADJPERCENTMK.OcxState"), System.Windows.Forms.AxHost.State)
        Me.PTDADADJPERCENTMK.Size = New System.Drawing.Size(49, 20)
        Me.PTDADADJPERCENTMK.TabIndex = 29
        '
        'PTMOMADJPERCENTDK
        '
        Me.PTMOMADJPERCENTDK.DataSource = Nothing
        Me.HelpProvider1.SetHelpNavigator(Me.PTMOMADJPERCENTDK, System.Windows.Forms.HelpNavigator.Index)
        Me.PTMOMADJPERCENTDK.Location = New System.Drawing.Point(256, 72)
        Me.PTMOMADJPERCENTDK.Name = "PTMOMADJPERCENTDK"
        Me.PTMOMADJPERCENTDK.OcxState = CType(resources.GetObject("PTMOMADJPERCENTDK.OcxState"), System.Windows.Forms.AxHost.State)
        Me.HelpProvider1.SetShowHelp(Me.PTMOMADJPERCENTDK, True)
        Me.PTMOMADJPERCENTDK.Size = New System.Drawing.Size(49, 20)
        Me.PTMOMADJPERCENTDK.TabIndex = 28
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Location = New System.Drawing.Point(304, 160)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.Size = New System.Drawing.Size(57, 25)
        Me.cmdCancel.TabIndex = 4
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(136, 160)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(113, 25)
        Me.cmdOK.TabIndex = 2
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Black
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label4.Location = New System.Drawing.Point(240, 130)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(75, 1)
        Me.Label4.TabIndex = 31
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Black
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label10.Location = New System.Drawing.Point(136, 130)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(75, 1)
        Me.Label10.TabIndex = 30
        '
        '_Label1_9
        '
        Me._Label1_9.BackColor = System.Drawing.Color.Transparent
        Me._Label1_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_9.Location = New System.Drawing.Point(236, 40)
        Me._Label1_9.Name = "_Label1_9"
        Me._Label1_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_9.Size = New System.Drawing.Size(133, 17)
        Me._Label1_9.TabIndex = 26
        Me._Label1_9.Text = "Children with Father"
        Me._Label1_9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._Label1_9.Visible = False
        '
        '_Label1_8
        '
        Me._Label1_8.BackColor = System.Drawing.Color.Transparent
        Me._Label1_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_8.Location = New System.Drawing.Point(92, 40)
        Me._Label1_8.Name = "_Label1_8"
        Me._Label1_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_8.Size = New System.Drawing.Size(133, 17)
        Me._Label1_8.TabIndex = 25
        Me._Label1_8.Text = "Children with Mother"
        Me._Label1_8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._Label1_8.Visible = False
        '
        '_Label1_7
        '
        Me._Label1_7.BackColor = System.Drawing.Color.Transparent
        Me._Label1_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._Label1_7.Location = New System.Drawing.Point(8, 16)
        Me._Label1_7.Name = "_Label1_7"
        Me._Label1_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_7.Size = New System.Drawing.Size(353, 17)
        Me._Label1_7.TabIndex = 24
        Me._Label1_7.Text = "(Range per guidelines is 0 to 50% - see below)"
        Me._Label1_7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblEPTARESULT
        '
        Me.lblEPTARESULT.BackColor = System.Drawing.Color.Transparent
        Me.lblEPTARESULT.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblEPTARESULT.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEPTARESULT.ForeColor = System.Drawing.Color.Black
        Me.lblEPTARESULT.Location = New System.Drawing.Point(136, 136)
        Me.lblEPTARESULT.Name = "lblEPTARESULT"
        Me.lblEPTARESULT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblEPTARESULT.Size = New System.Drawing.Size(73, 17)
        Me.lblEPTARESULT.TabIndex = 23
        Me.lblEPTARESULT.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblEPTARESULT.Visible = False
        '
        'lblDADEPTARESULT
        '
        Me.lblDADEPTARESULT.BackColor = System.Drawing.Color.Transparent
        Me.lblDADEPTARESULT.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDADEPTARESULT.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDADEPTARESULT.ForeColor = System.Drawing.Color.Black
        Me.lblDADEPTARESULT.Location = New System.Drawing.Point(136, 136)
        Me.lblDADEPTARESULT.Name = "lblDADEPTARESULT"
        Me.lblDADEPTARESULT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDADEPTARESULT.Size = New System.Drawing.Size(73, 17)
        Me.lblDADEPTARESULT.TabIndex = 22
        Me.lblDADEPTARESULT.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblDADEPTARESULT.Visible = False
        '
        'lblMOMEPTARESULT
        '
        Me.lblMOMEPTARESULT.BackColor = System.Drawing.Color.Transparent
        Me.lblMOMEPTARESULT.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMOMEPTARESULT.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMOMEPTARESULT.ForeColor = System.Drawing.Color.Black
        Me.lblMOMEPTARESULT.Location = New System.Drawing.Point(240, 136)
        Me.lblMOMEPTARESULT.Name = "lblMOMEPTARESULT"
        Me.lblMOMEPTARESULT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMOMEPTARESULT.Size = New System.Drawing.Size(73, 17)
        Me.lblMOMEPTARESULT.TabIndex = 21
        Me.lblMOMEPTARESULT.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblMOMEPTARESULT.Visible = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(8, 136)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(129, 17)
        Me.Label3.TabIndex = 20
        Me.Label3.Text = "Adjusted Support  $"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label3.Visible = False
        '
        '_Label2_1
        '
        Me._Label2_1.BackColor = System.Drawing.Color.Transparent
        Me._Label2_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label2_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_1.Location = New System.Drawing.Point(304, 72)
        Me._Label2_1.Name = "_Label2_1"
        Me._Label2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_1.Size = New System.Drawing.Size(25, 25)
        Me._Label2_1.TabIndex = 19
        Me._Label2_1.Text = "%"
        '
        '_Label2_0
        '
        Me._Label2_0.BackColor = System.Drawing.Color.Transparent
        Me._Label2_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_0.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label2_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_0.Location = New System.Drawing.Point(200, 72)
        Me._Label2_0.Name = "_Label2_0"
        Me._Label2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_0.Size = New System.Drawing.Size(25, 25)
        Me._Label2_0.TabIndex = 18
        Me._Label2_0.Text = "%"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(8, 96)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(129, 17)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "Line D.5 amount  $"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(8, 112)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(129, 17)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "Adjustment result  $"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblMOMLINED5
        '
        Me.lblMOMLINED5.BackColor = System.Drawing.Color.Transparent
        Me.lblMOMLINED5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMOMLINED5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMOMLINED5.ForeColor = System.Drawing.Color.Black
        Me.lblMOMLINED5.Location = New System.Drawing.Point(240, 96)
        Me.lblMOMLINED5.Name = "lblMOMLINED5"
        Me.lblMOMLINED5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMOMLINED5.Size = New System.Drawing.Size(73, 17)
        Me.lblMOMLINED5.TabIndex = 15
        Me.lblMOMLINED5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblLINED5
        '
        Me.lblLINED5.BackColor = System.Drawing.Color.Transparent
        Me.lblLINED5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLINED5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLINED5.ForeColor = System.Drawing.Color.Black
        Me.lblLINED5.Location = New System.Drawing.Point(136, 96)
        Me.lblLINED5.Name = "lblLINED5"
        Me.lblLINED5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLINED5.Size = New System.Drawing.Size(73, 17)
        Me.lblLINED5.TabIndex = 14
        Me.lblLINED5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblDADLINED5
        '
        Me.lblDADLINED5.BackColor = System.Drawing.Color.Transparent
        Me.lblDADLINED5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDADLINED5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDADLINED5.ForeColor = System.Drawing.Color.Black
        Me.lblDADLINED5.Location = New System.Drawing.Point(136, 96)
        Me.lblDADLINED5.Name = "lblDADLINED5"
        Me.lblDADLINED5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDADLINED5.Size = New System.Drawing.Size(73, 17)
        Me.lblDADLINED5.TabIndex = 13
        Me.lblDADLINED5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblMOMEPTAAMOUNT
        '
        Me.lblMOMEPTAAMOUNT.BackColor = System.Drawing.Color.Transparent
        Me.lblMOMEPTAAMOUNT.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMOMEPTAAMOUNT.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMOMEPTAAMOUNT.ForeColor = System.Drawing.Color.Black
        Me.lblMOMEPTAAMOUNT.Location = New System.Drawing.Point(240, 112)
        Me.lblMOMEPTAAMOUNT.Name = "lblMOMEPTAAMOUNT"
        Me.lblMOMEPTAAMOUNT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMOMEPTAAMOUNT.Size = New System.Drawing.Size(73, 17)
        Me.lblMOMEPTAAMOUNT.TabIndex = 12
        Me.lblMOMEPTAAMOUNT.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblEPTAAMOUNT
        '
        Me.lblEPTAAMOUNT.BackColor = System.Drawing.Color.Transparent
        Me.lblEPTAAMOUNT.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblEPTAAMOUNT.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEPTAAMOUNT.ForeColor = System.Drawing.Color.Black
        Me.lblEPTAAMOUNT.Location = New System.Drawing.Point(136, 112)
        Me.lblEPTAAMOUNT.Name = "lblEPTAAMOUNT"
        Me.lblEPTAAMOUNT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblEPTAAMOUNT.Size = New System.Drawing.Size(73, 17)
        Me.lblEPTAAMOUNT.TabIndex = 11
        Me.lblEPTAAMOUNT.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblDADEPTAAMOUNT
        '
        Me.lblDADEPTAAMOUNT.BackColor = System.Drawing.Color.Transparent
        Me.lblDADEPTAAMOUNT.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDADEPTAAMOUNT.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDADEPTAAMOUNT.ForeColor = System.Drawing.Color.Black
        Me.lblDADEPTAAMOUNT.Location = New System.Drawing.Point(136, 112)
        Me.lblDADEPTAAMOUNT.Name = "lblDADEPTAAMOUNT"
        Me.lblDADEPTAAMOUNT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDADEPTAAMOUNT.Size = New System.Drawing.Size(73, 17)
        Me.lblDADEPTAAMOUNT.TabIndex = 10
        Me.lblDADEPTAAMOUNT.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label1_6
        '
        Me._Label1_6.BackColor = System.Drawing.Color.Transparent
        Me._Label1_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_6.Location = New System.Drawing.Point(128, 56)
        Me._Label1_6.Name = "_Label1_6"
        Me._Label1_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_6.Size = New System.Drawing.Size(97, 17)
        Me._Label1_6.TabIndex = 9
        Me._Label1_6.Text = "Father"
        Me._Label1_6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._Label1_6.Visible = False
        '
        '_Label1_5
        '
        Me._Label1_5.BackColor = System.Drawing.Color.Transparent
        Me._Label1_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_5.Location = New System.Drawing.Point(232, 40)
        Me._Label1_5.Name = "_Label1_5"
        Me._Label1_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_5.Size = New System.Drawing.Size(121, 17)
        Me._Label1_5.TabIndex = 8
        Me._Label1_5.Visible = False
        '
        '_Label1_4
        '
        Me._Label1_4.BackColor = System.Drawing.Color.Transparent
        Me._Label1_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_4.Location = New System.Drawing.Point(128, 40)
        Me._Label1_4.Name = "_Label1_4"
        Me._Label1_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_4.Size = New System.Drawing.Size(121, 17)
        Me._Label1_4.TabIndex = 7
        Me._Label1_4.Visible = False
        '
        '_Label1_3
        '
        Me._Label1_3.BackColor = System.Drawing.Color.Transparent
        Me._Label1_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_3.Location = New System.Drawing.Point(228, 56)
        Me._Label1_3.Name = "_Label1_3"
        Me._Label1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_3.Size = New System.Drawing.Size(113, 17)
        Me._Label1_3.TabIndex = 5
        Me._Label1_3.Text = "Mother"
        Me._Label1_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._Label1_3.Visible = False
        '
        '_Label1_2
        '
        Me._Label1_2.BackColor = System.Drawing.Color.Transparent
        Me._Label1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_2.Location = New System.Drawing.Point(128, 56)
        Me._Label1_2.Name = "_Label1_2"
        Me._Label1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_2.Size = New System.Drawing.Size(97, 17)
        Me._Label1_2.TabIndex = 3
        Me._Label1_2.Text = "Father"
        Me._Label1_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._Label1_2.Visible = False
        '
        '_Label1_1
        '
        Me._Label1_1.BackColor = System.Drawing.Color.Transparent
        Me._Label1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_1.Location = New System.Drawing.Point(104, 40)
        Me._Label1_1.Name = "_Label1_1"
        Me._Label1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_1.Size = New System.Drawing.Size(169, 17)
        Me._Label1_1.TabIndex = 1
        Me._Label1_1.Visible = False
        '
        '_Label1_0
        '
        Me._Label1_0.BackColor = System.Drawing.Color.Transparent
        Me._Label1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_0.Location = New System.Drawing.Point(16, 0)
        Me._Label1_0.Name = "_Label1_0"
        Me._Label1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_0.Size = New System.Drawing.Size(353, 17)
        Me._Label1_0.TabIndex = 0
        Me._Label1_0.Text = "Enter the Extended Adjustment Percentage for non-custodial parent"
        Me._Label1_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(12, 205)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(400, 151)
        Me.Label7.TabIndex = 32
        Me.Label7.Text = resources.GetString("Label7.Text")
        '
        'frmExtParentPercent
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(424, 365)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.PTADJPERCENT)
        Me.Controls.Add(Me.PTDADADJPERCENTMK)
        Me.Controls.Add(Me.PTMOMADJPERCENTDK)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me._Label1_9)
        Me.Controls.Add(Me._Label1_8)
        Me.Controls.Add(Me._Label1_7)
        Me.Controls.Add(Me.lblEPTARESULT)
        Me.Controls.Add(Me.lblDADEPTARESULT)
        Me.Controls.Add(Me.lblMOMEPTARESULT)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me._Label2_1)
        Me.Controls.Add(Me._Label2_0)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.lblMOMLINED5)
        Me.Controls.Add(Me.lblLINED5)
        Me.Controls.Add(Me.lblDADLINED5)
        Me.Controls.Add(Me.lblMOMEPTAAMOUNT)
        Me.Controls.Add(Me.lblEPTAAMOUNT)
        Me.Controls.Add(Me.lblDADEPTAAMOUNT)
        Me.Controls.Add(Me._Label1_6)
        Me.Controls.Add(Me._Label1_5)
        Me.Controls.Add(Me._Label1_4)
        Me.Controls.Add(Me._Label1_3)
        Me.Controls.Add(Me._Label1_2)
        Me.Controls.Add(Me._Label1_1)
        Me.Controls.Add(Me._Label1_0)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmExtParentPercent"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Extended Parenting Time Percentage"
        CType(Me.PTADJPERCENT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PTDADADJPERCENTMK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PTMOMADJPERCENTDK, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents Label7 As System.Windows.Forms.Label
#End Region 
End Class
