<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmParentPercent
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
	Public CommonDialog1Open As System.Windows.Forms.OpenFileDialog
	Public CommonDialog1Save As System.Windows.Forms.SaveFileDialog
	Public CommonDialog1Font As System.Windows.Forms.FontDialog
	Public CommonDialog1Color As System.Windows.Forms.ColorDialog
	Public CommonDialog1Print As System.Windows.Forms.PrintDialog
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	Public WithEvents cmdCancel As System.Windows.Forms.Button
	Public WithEvents cmdOK As System.Windows.Forms.Button
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label10 As System.Windows.Forms.Label
	Public WithEvents _Label1_9 As System.Windows.Forms.Label
	Public WithEvents _Label1_8 As System.Windows.Forms.Label
	Public WithEvents _Label1_7 As System.Windows.Forms.Label
	Public WithEvents lblADJRESULT As System.Windows.Forms.Label
	Public WithEvents lblPTDADADJRESULTMK As System.Windows.Forms.Label
	Public WithEvents lblPTMOMADJRESULTDK As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents _Label2_1 As System.Windows.Forms.Label
	Public WithEvents _Label2_0 As System.Windows.Forms.Label
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents lblMOMLINED5 As System.Windows.Forms.Label
	Public WithEvents lblLINED5 As System.Windows.Forms.Label
	Public WithEvents lblDADLINED5 As System.Windows.Forms.Label
	Public WithEvents lblPTMOMADJPERCENTDK As System.Windows.Forms.Label
	Public WithEvents lblPTADJPERCENT As System.Windows.Forms.Label
	Public WithEvents lblPTDADADJPERCENTMK As System.Windows.Forms.Label
	Public WithEvents _Label1_6 As System.Windows.Forms.Label
	Public WithEvents _Label1_5 As System.Windows.Forms.Label
	Public WithEvents _Label1_4 As System.Windows.Forms.Label
	Public WithEvents _Label1_3 As System.Windows.Forms.Label
	Public WithEvents _Label1_2 As System.Windows.Forms.Label
	Public WithEvents _Label1_1 As System.Windows.Forms.Label
	Public WithEvents _Label1_0 As System.Windows.Forms.Label
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmParentPercent))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.PTADJPERCENT = New AxSftMaskLib70.AxSftMask()
		Me.PTDADADJPERCENTMK = New AxSftMaskLib70.AxSftMask()
		Me.PTMOMADJPERCENTDK = New AxSftMaskLib70.AxSftMask()
		Me.CommonDialog1Open = New System.Windows.Forms.OpenFileDialog()
		Me.CommonDialog1Save = New System.Windows.Forms.SaveFileDialog()
		Me.CommonDialog1Font = New System.Windows.Forms.FontDialog()
		Me.CommonDialog1Color = New System.Windows.Forms.ColorDialog()
		Me.CommonDialog1Print = New System.Windows.Forms.PrintDialog()
		Me.cmdCancel = New System.Windows.Forms.Button()
		Me.cmdOK = New System.Windows.Forms.Button()
		Me.Label4 = New System.Windows.Forms.Label()
		Me.Label10 = New System.Windows.Forms.Label()
		Me._Label1_9 = New System.Windows.Forms.Label()
		Me._Label1_8 = New System.Windows.Forms.Label()
		Me._Label1_7 = New System.Windows.Forms.Label()
		Me.lblADJRESULT = New System.Windows.Forms.Label()
		Me.lblPTDADADJRESULTMK = New System.Windows.Forms.Label()
		Me.lblPTMOMADJRESULTDK = New System.Windows.Forms.Label()
		Me.Label3 = New System.Windows.Forms.Label()
		Me._Label2_1 = New System.Windows.Forms.Label()
		Me._Label2_0 = New System.Windows.Forms.Label()
		Me.Label6 = New System.Windows.Forms.Label()
		Me.Label5 = New System.Windows.Forms.Label()
		Me.lblMOMLINED5 = New System.Windows.Forms.Label()
		Me.lblLINED5 = New System.Windows.Forms.Label()
		Me.lblDADLINED5 = New System.Windows.Forms.Label()
		Me.lblPTMOMADJPERCENTDK = New System.Windows.Forms.Label()
		Me.lblPTADJPERCENT = New System.Windows.Forms.Label()
		Me.lblPTDADADJPERCENTMK = New System.Windows.Forms.Label()
		Me._Label1_6 = New System.Windows.Forms.Label()
		Me._Label1_5 = New System.Windows.Forms.Label()
		Me._Label1_4 = New System.Windows.Forms.Label()
		Me._Label1_3 = New System.Windows.Forms.Label()
		Me._Label1_2 = New System.Windows.Forms.Label()
		Me._Label1_1 = New System.Windows.Forms.Label()
		Me._Label1_0 = New System.Windows.Forms.Label()
		Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
		Me.Label7 = New System.Windows.Forms.Label()
		Me.Label8 = New System.Windows.Forms.Label()
		Me.Label9 = New System.Windows.Forms.Label()
		Me.Label11 = New System.Windows.Forms.Label()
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
		Me._Label1_7.Text = "(Range per guidelines is 10 to 30% - see below)"
		Me._Label1_7.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblADJRESULT
		'
		Me.lblADJRESULT.BackColor = System.Drawing.Color.Transparent
		Me.lblADJRESULT.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblADJRESULT.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblADJRESULT.ForeColor = System.Drawing.Color.Black
		Me.lblADJRESULT.Location = New System.Drawing.Point(136, 136)
		Me.lblADJRESULT.Name = "lblADJRESULT"
		Me.lblADJRESULT.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblADJRESULT.Size = New System.Drawing.Size(73, 17)
		Me.lblADJRESULT.TabIndex = 23
		Me.lblADJRESULT.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.lblADJRESULT.Visible = False
		'
		'lblPTDADADJRESULTMK
		'
		Me.lblPTDADADJRESULTMK.BackColor = System.Drawing.Color.Transparent
		Me.lblPTDADADJRESULTMK.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblPTDADADJRESULTMK.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblPTDADADJRESULTMK.ForeColor = System.Drawing.Color.Black
		Me.lblPTDADADJRESULTMK.Location = New System.Drawing.Point(136, 136)
		Me.lblPTDADADJRESULTMK.Name = "lblPTDADADJRESULTMK"
		Me.lblPTDADADJRESULTMK.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblPTDADADJRESULTMK.Size = New System.Drawing.Size(73, 17)
		Me.lblPTDADADJRESULTMK.TabIndex = 22
		Me.lblPTDADADJRESULTMK.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.lblPTDADADJRESULTMK.Visible = False
		'
		'lblPTMOMADJRESULTDK
		'
		Me.lblPTMOMADJRESULTDK.BackColor = System.Drawing.Color.Transparent
		Me.lblPTMOMADJRESULTDK.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblPTMOMADJRESULTDK.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblPTMOMADJRESULTDK.ForeColor = System.Drawing.Color.Black
		Me.lblPTMOMADJRESULTDK.Location = New System.Drawing.Point(240, 136)
		Me.lblPTMOMADJRESULTDK.Name = "lblPTMOMADJRESULTDK"
		Me.lblPTMOMADJRESULTDK.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblPTMOMADJRESULTDK.Size = New System.Drawing.Size(73, 17)
		Me.lblPTMOMADJRESULTDK.TabIndex = 21
		Me.lblPTMOMADJRESULTDK.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.lblPTMOMADJRESULTDK.Visible = False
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
		'lblPTMOMADJPERCENTDK
		'
		Me.lblPTMOMADJPERCENTDK.BackColor = System.Drawing.Color.Transparent
		Me.lblPTMOMADJPERCENTDK.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblPTMOMADJPERCENTDK.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblPTMOMADJPERCENTDK.ForeColor = System.Drawing.Color.Black
		Me.lblPTMOMADJPERCENTDK.Location = New System.Drawing.Point(240, 112)
		Me.lblPTMOMADJPERCENTDK.Name = "lblPTMOMADJPERCENTDK"
		Me.lblPTMOMADJPERCENTDK.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblPTMOMADJPERCENTDK.Size = New System.Drawing.Size(73, 17)
		Me.lblPTMOMADJPERCENTDK.TabIndex = 12
		Me.lblPTMOMADJPERCENTDK.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'lblPTADJPERCENT
		'
		Me.lblPTADJPERCENT.BackColor = System.Drawing.Color.Transparent
		Me.lblPTADJPERCENT.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblPTADJPERCENT.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblPTADJPERCENT.ForeColor = System.Drawing.Color.Black
		Me.lblPTADJPERCENT.Location = New System.Drawing.Point(136, 112)
		Me.lblPTADJPERCENT.Name = "lblPTADJPERCENT"
		Me.lblPTADJPERCENT.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblPTADJPERCENT.Size = New System.Drawing.Size(73, 17)
		Me.lblPTADJPERCENT.TabIndex = 11
		Me.lblPTADJPERCENT.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'lblPTDADADJPERCENTMK
		'
		Me.lblPTDADADJPERCENTMK.BackColor = System.Drawing.Color.Transparent
		Me.lblPTDADADJPERCENTMK.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblPTDADADJPERCENTMK.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblPTDADADJPERCENTMK.ForeColor = System.Drawing.Color.Black
		Me.lblPTDADADJPERCENTMK.Location = New System.Drawing.Point(136, 112)
		Me.lblPTDADADJPERCENTMK.Name = "lblPTDADADJPERCENTMK"
		Me.lblPTDADADJPERCENTMK.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblPTDADADJPERCENTMK.Size = New System.Drawing.Size(73, 17)
		Me.lblPTDADADJPERCENTMK.TabIndex = 10
		Me.lblPTDADADJPERCENTMK.TextAlign = System.Drawing.ContentAlignment.TopRight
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
		Me._Label1_0.Text = "Enter the Adjustment Percentage for non-custodial parent"
		Me._Label1_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label7
		'
		Me.Label7.Location = New System.Drawing.Point(12, 188)
		Me.Label7.Name = "Label7"
		Me.Label7.Size = New System.Drawing.Size(400, 147)
		Me.Label7.TabIndex = 32
		Me.Label7.Text = resources.GetString("Label7.Text")
		'
		'Label8
		'
		Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label8.Location = New System.Drawing.Point(15, 335)
		Me.Label8.Name = "Label8"
		Me.Label8.Size = New System.Drawing.Size(397, 20)
		Me.Label8.TabIndex = 33
		Me.Label8.Text = "Nonresidential Parent's Parenting Time"
		Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label9
		'
		Me.Label9.Location = New System.Drawing.Point(81, 355)
		Me.Label9.Name = "Label9"
		Me.Label9.Size = New System.Drawing.Size(112, 64)
		Me.Label9.TabIndex = 34
		Me.Label9.Text = "% of Child's Time" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "35%-39%" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "40%-44%" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "45%-49%"
		Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label11
		'
		Me.Label11.Location = New System.Drawing.Point(240, 355)
		Me.Label11.Name = "Label11"
		Me.Label11.Size = New System.Drawing.Size(89, 64)
		Me.Label11.TabIndex = 35
		Me.Label11.Text = "Adjustment" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "10%" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "20%" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "30%"
		Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'frmParentPercent
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.ClientSize = New System.Drawing.Size(424, 429)
		Me.ControlBox = False
		Me.Controls.Add(Me.Label11)
		Me.Controls.Add(Me.Label9)
		Me.Controls.Add(Me.Label8)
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
		Me.Controls.Add(Me.lblADJRESULT)
		Me.Controls.Add(Me.lblPTDADADJRESULTMK)
		Me.Controls.Add(Me.lblPTMOMADJRESULTDK)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me._Label2_1)
		Me.Controls.Add(Me._Label2_0)
		Me.Controls.Add(Me.Label6)
		Me.Controls.Add(Me.Label5)
		Me.Controls.Add(Me.lblMOMLINED5)
		Me.Controls.Add(Me.lblLINED5)
		Me.Controls.Add(Me.lblDADLINED5)
		Me.Controls.Add(Me.lblPTMOMADJPERCENTDK)
		Me.Controls.Add(Me.lblPTADJPERCENT)
		Me.Controls.Add(Me.lblPTDADADJPERCENTMK)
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
		Me.Name = "frmParentPercent"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Parenting Time Percentage"
		CType(Me.PTADJPERCENT, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.PTDADADJPERCENTMK, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.PTMOMADJPERCENTDK, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
	Friend WithEvents Label7 As System.Windows.Forms.Label
	Friend WithEvents Label8 As System.Windows.Forms.Label
	Friend WithEvents Label9 As System.Windows.Forms.Label
	Friend WithEvents Label11 As System.Windows.Forms.Label
#End Region
End Class
