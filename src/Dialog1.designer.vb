<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dialog1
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
	Public WithEvents _OutRptLen_4 As System.Windows.Forms.TextBox
	Public WithEvents _InRptLen_3 As System.Windows.Forms.TextBox
	Public WithEvents _SerNum_2 As System.Windows.Forms.TextBox
	Public WithEvents _DevName_1 As System.Windows.Forms.TextBox
	Public WithEvents _VendID_0 As System.Windows.Forms.TextBox
	Public WithEvents _ProdID_0 As System.Windows.Forms.TextBox
	Public WithEvents Label8 As System.Windows.Forms.Label
	Public WithEvents Label7 As System.Windows.Forms.Label
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents _Label2_2 As System.Windows.Forms.Label
	Public WithEvents _Frame1_2 As System.Windows.Forms.GroupBox
	Public WithEvents chkRead As System.Windows.Forms.CheckBox
	Public WithEvents _InputReportID_1 As System.Windows.Forms.TextBox
	Public WithEvents _ReadBuffer_0 As System.Windows.Forms.TextBox
	Public WithEvents _Label2_1 As System.Windows.Forms.Label
	Public WithEvents _Label4_1 As System.Windows.Forms.Label
	Public WithEvents _Frame1_1 As System.Windows.Forms.GroupBox
	Public WithEvents Status As System.Windows.Forms.TextBox
	Public WithEvents _CancelButton_0 As System.Windows.Forms.Button
	Public WithEvents Send As System.Windows.Forms.Button
	Public WithEvents chkWrite As System.Windows.Forms.CheckBox
	Public WithEvents _WriteBuffer_1 As System.Windows.Forms.TextBox
	Public WithEvents _OutputReportID_0 As System.Windows.Forms.TextBox
	Public WithEvents _Label4_0 As System.Windows.Forms.Label
	Public WithEvents _Label2_0 As System.Windows.Forms.Label
	Public WithEvents _Frame1_0 As System.Windows.Forms.GroupBox
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me._OutRptLen_4 = New System.Windows.Forms.TextBox
		Me._InRptLen_3 = New System.Windows.Forms.TextBox
		Me._SerNum_2 = New System.Windows.Forms.TextBox
		Me._DevName_1 = New System.Windows.Forms.TextBox
		Me._Frame1_2 = New System.Windows.Forms.GroupBox
		Me._VendID_0 = New System.Windows.Forms.TextBox
		Me._ProdID_0 = New System.Windows.Forms.TextBox
		Me.Label8 = New System.Windows.Forms.Label
		Me.Label7 = New System.Windows.Forms.Label
		Me.Label6 = New System.Windows.Forms.Label
		Me.Label5 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me._Label2_2 = New System.Windows.Forms.Label
		Me._Frame1_1 = New System.Windows.Forms.GroupBox
		Me.chkRead = New System.Windows.Forms.CheckBox
		Me._InputReportID_1 = New System.Windows.Forms.TextBox
		Me._ReadBuffer_0 = New System.Windows.Forms.TextBox
		Me._Label2_1 = New System.Windows.Forms.Label
		Me._Label4_1 = New System.Windows.Forms.Label
		Me.Status = New System.Windows.Forms.TextBox
		Me._CancelButton_0 = New System.Windows.Forms.Button
		Me.Send = New System.Windows.Forms.Button
		Me._Frame1_0 = New System.Windows.Forms.GroupBox
		Me.chkWrite = New System.Windows.Forms.CheckBox
		Me._WriteBuffer_1 = New System.Windows.Forms.TextBox
		Me._OutputReportID_0 = New System.Windows.Forms.TextBox
		Me._Label4_0 = New System.Windows.Forms.Label
		Me._Label2_0 = New System.Windows.Forms.Label
		Me.Cancel = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
		Me.DevName = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(components)
		Me.Frame1 = New Microsoft.VisualBasic.Compatibility.VB6.GroupBoxArray(components)
		Me.InRptLen = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(components)
		Me.InputReportID = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(components)
		Me.Label2 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(components)
		Me.Label4 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(components)
		Me.OutRptLen = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(components)
		Me.OutputReportID = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(components)
		Me.ProdID = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(components)
		Me.ReadBuffer = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(components)
		Me.SerNum = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(components)
		Me.VendID = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(components)
		Me.WriteBuffer = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(components)
		Me._Frame1_2.SuspendLayout()
		Me._Frame1_1.SuspendLayout()
		Me._Frame1_0.SuspendLayout()
		Me.SuspendLayout()
		Me.ToolTip1.Active = True
		CType(Me.Cancel, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.DevName, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Frame1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.InRptLen, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.InputReportID, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.OutRptLen, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.OutputReportID, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.ProdID, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.ReadBuffer, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.SerNum, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.VendID, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.WriteBuffer, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Text = "UsbHidDemoVB"
		Me.ClientSize = New System.Drawing.Size(498, 431)
		Me.Location = New System.Drawing.Point(184, 250)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.ShowInTaskbar = False
		Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ControlBox = True
		Me.Enabled = True
		Me.KeyPreview = False
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.HelpButton = False
		Me.WindowState = System.Windows.Forms.FormWindowState.Normal
		Me.Name = "Dialog1"
		Me._OutRptLen_4.AutoSize = False
		Me._OutRptLen_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me._OutRptLen_4.BackColor = System.Drawing.SystemColors.Control
		Me._OutRptLen_4.Size = New System.Drawing.Size(41, 20)
		Me._OutRptLen_4.Location = New System.Drawing.Point(432, 230)
		Me._OutRptLen_4.ReadOnly = True
		Me._OutRptLen_4.TabIndex = 20
		Me._OutRptLen_4.Text = "Text1"
		Me._OutRptLen_4.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._OutRptLen_4.AcceptsReturn = True
		Me._OutRptLen_4.CausesValidation = True
		Me._OutRptLen_4.Enabled = True
		Me._OutRptLen_4.ForeColor = System.Drawing.SystemColors.WindowText
		Me._OutRptLen_4.HideSelection = True
		Me._OutRptLen_4.MaxLength = 0
		Me._OutRptLen_4.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._OutRptLen_4.Multiline = False
		Me._OutRptLen_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._OutRptLen_4.ScrollBars = System.Windows.Forms.ScrollBars.None
		Me._OutRptLen_4.TabStop = True
		Me._OutRptLen_4.Visible = True
		Me._OutRptLen_4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._OutRptLen_4.Name = "_OutRptLen_4"
		Me._InRptLen_3.AutoSize = False
		Me._InRptLen_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me._InRptLen_3.BackColor = System.Drawing.SystemColors.Control
		Me._InRptLen_3.Size = New System.Drawing.Size(41, 20)
		Me._InRptLen_3.Location = New System.Drawing.Point(432, 206)
		Me._InRptLen_3.ReadOnly = True
		Me._InRptLen_3.TabIndex = 19
		Me._InRptLen_3.Text = "Text1"
		Me._InRptLen_3.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._InRptLen_3.AcceptsReturn = True
		Me._InRptLen_3.CausesValidation = True
		Me._InRptLen_3.Enabled = True
		Me._InRptLen_3.ForeColor = System.Drawing.SystemColors.WindowText
		Me._InRptLen_3.HideSelection = True
		Me._InRptLen_3.MaxLength = 0
		Me._InRptLen_3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._InRptLen_3.Multiline = False
		Me._InRptLen_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._InRptLen_3.ScrollBars = System.Windows.Forms.ScrollBars.None
		Me._InRptLen_3.TabStop = True
		Me._InRptLen_3.Visible = True
		Me._InRptLen_3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._InRptLen_3.Name = "_InRptLen_3"
		Me._SerNum_2.AutoSize = False
		Me._SerNum_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me._SerNum_2.BackColor = System.Drawing.SystemColors.Control
		Me._SerNum_2.Size = New System.Drawing.Size(97, 20)
		Me._SerNum_2.Location = New System.Drawing.Point(230, 230)
		Me._SerNum_2.ReadOnly = True
		Me._SerNum_2.TabIndex = 18
		Me._SerNum_2.Text = "Text1"
		Me._SerNum_2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._SerNum_2.AcceptsReturn = True
		Me._SerNum_2.CausesValidation = True
		Me._SerNum_2.Enabled = True
		Me._SerNum_2.ForeColor = System.Drawing.SystemColors.WindowText
		Me._SerNum_2.HideSelection = True
		Me._SerNum_2.MaxLength = 0
		Me._SerNum_2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._SerNum_2.Multiline = False
		Me._SerNum_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._SerNum_2.ScrollBars = System.Windows.Forms.ScrollBars.None
		Me._SerNum_2.TabStop = True
		Me._SerNum_2.Visible = True
		Me._SerNum_2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._SerNum_2.Name = "_SerNum_2"
		Me._DevName_1.AutoSize = False
		Me._DevName_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me._DevName_1.BackColor = System.Drawing.SystemColors.Control
		Me._DevName_1.Size = New System.Drawing.Size(97, 20)
		Me._DevName_1.Location = New System.Drawing.Point(230, 206)
		Me._DevName_1.ReadOnly = True
		Me._DevName_1.TabIndex = 17
		Me._DevName_1.Text = "Text1"
		Me._DevName_1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._DevName_1.AcceptsReturn = True
		Me._DevName_1.CausesValidation = True
		Me._DevName_1.Enabled = True
		Me._DevName_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me._DevName_1.HideSelection = True
		Me._DevName_1.MaxLength = 0
		Me._DevName_1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._DevName_1.Multiline = False
		Me._DevName_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._DevName_1.ScrollBars = System.Windows.Forms.ScrollBars.None
		Me._DevName_1.TabStop = True
		Me._DevName_1.Visible = True
		Me._DevName_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._DevName_1.Name = "_DevName_1"
		Me._Frame1_2.Text = "Device:"
		Me._Frame1_2.Size = New System.Drawing.Size(481, 81)
		Me._Frame1_2.Location = New System.Drawing.Point(9, 184)
		Me._Frame1_2.TabIndex = 13
		Me._Frame1_2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Frame1_2.BackColor = System.Drawing.SystemColors.Control
		Me._Frame1_2.Enabled = True
		Me._Frame1_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Frame1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Frame1_2.Visible = True
		Me._Frame1_2.Name = "_Frame1_2"
		Me._VendID_0.AutoSize = False
		Me._VendID_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me._VendID_0.BackColor = System.Drawing.SystemColors.Control
		Me._VendID_0.Size = New System.Drawing.Size(41, 20)
		Me._VendID_0.Location = New System.Drawing.Point(74, 46)
		Me._VendID_0.ReadOnly = True
		Me._VendID_0.TabIndex = 16
		Me._VendID_0.Text = "Text1"
		Me._VendID_0.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._VendID_0.AcceptsReturn = True
		Me._VendID_0.CausesValidation = True
		Me._VendID_0.Enabled = True
		Me._VendID_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me._VendID_0.HideSelection = True
		Me._VendID_0.MaxLength = 0
		Me._VendID_0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._VendID_0.Multiline = False
		Me._VendID_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._VendID_0.ScrollBars = System.Windows.Forms.ScrollBars.None
		Me._VendID_0.TabStop = True
		Me._VendID_0.Visible = True
		Me._VendID_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._VendID_0.Name = "_VendID_0"
		Me._ProdID_0.AutoSize = False
		Me._ProdID_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me._ProdID_0.BackColor = System.Drawing.SystemColors.Control
		Me._ProdID_0.Size = New System.Drawing.Size(40, 20)
		Me._ProdID_0.Location = New System.Drawing.Point(74, 21)
		Me._ProdID_0.ReadOnly = True
		Me._ProdID_0.TabIndex = 14
		Me._ProdID_0.Text = "Text2"
		Me._ProdID_0.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._ProdID_0.AcceptsReturn = True
		Me._ProdID_0.CausesValidation = True
		Me._ProdID_0.Enabled = True
		Me._ProdID_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me._ProdID_0.HideSelection = True
		Me._ProdID_0.MaxLength = 0
		Me._ProdID_0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._ProdID_0.Multiline = False
		Me._ProdID_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._ProdID_0.ScrollBars = System.Windows.Forms.ScrollBars.None
		Me._ProdID_0.TabStop = True
		Me._ProdID_0.Visible = True
		Me._ProdID_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._ProdID_0.Name = "_ProdID_0"
		Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.Label8.Text = "Output Report Len:"
		Me.Label8.Size = New System.Drawing.Size(94, 16)
		Me.Label8.Location = New System.Drawing.Point(322, 52)
		Me.Label8.TabIndex = 25
		Me.Label8.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label8.BackColor = System.Drawing.SystemColors.Control
		Me.Label8.Enabled = True
		Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label8.UseMnemonic = True
		Me.Label8.Visible = True
		Me.Label8.AutoSize = False
		Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.Label8.Name = "Label8"
		Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.Label7.Text = "Inut Report Len:"
		Me.Label7.Size = New System.Drawing.Size(84, 14)
		Me.Label7.Location = New System.Drawing.Point(331, 28)
		Me.Label7.TabIndex = 24
		Me.Label7.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label7.BackColor = System.Drawing.SystemColors.Control
		Me.Label7.Enabled = True
		Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label7.UseMnemonic = True
		Me.Label7.Visible = True
		Me.Label7.AutoSize = False
		Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.Label7.Name = "Label7"
		Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.Label6.Text = "Serial Number:"
		Me.Label6.Size = New System.Drawing.Size(94, 14)
		Me.Label6.Location = New System.Drawing.Point(123, 51)
		Me.Label6.TabIndex = 23
		Me.Label6.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label6.BackColor = System.Drawing.SystemColors.Control
		Me.Label6.Enabled = True
		Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label6.UseMnemonic = True
		Me.Label6.Visible = True
		Me.Label6.AutoSize = False
		Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.Label6.Name = "Label6"
		Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.Label5.Text = "Device Name:"
		Me.Label5.Size = New System.Drawing.Size(81, 14)
		Me.Label5.Location = New System.Drawing.Point(134, 28)
		Me.Label5.TabIndex = 22
		Me.Label5.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label5.BackColor = System.Drawing.SystemColors.Control
		Me.Label5.Enabled = True
		Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5.UseMnemonic = True
		Me.Label5.Visible = True
		Me.Label5.AutoSize = False
		Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.Label5.Name = "Label5"
		Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.Label3.Text = "VendorID:"
		Me.Label3.Size = New System.Drawing.Size(52, 14)
		Me.Label3.Location = New System.Drawing.Point(19, 48)
		Me.Label3.TabIndex = 21
		Me.Label3.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.Enabled = True
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.UseMnemonic = True
		Me.Label3.Visible = True
		Me.Label3.AutoSize = False
		Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.Label3.Name = "Label3"
		Me._Label2_2.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me._Label2_2.Text = "ProductID:"
		Me._Label2_2.Size = New System.Drawing.Size(57, 17)
		Me._Label2_2.Location = New System.Drawing.Point(15, 26)
		Me._Label2_2.TabIndex = 15
		Me._Label2_2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label2_2.BackColor = System.Drawing.SystemColors.Control
		Me._Label2_2.Enabled = True
		Me._Label2_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label2_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_2.UseMnemonic = True
		Me._Label2_2.Visible = True
		Me._Label2_2.AutoSize = False
		Me._Label2_2.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me._Label2_2.Name = "_Label2_2"
		Me._Frame1_1.Text = "Read:"
		Me._Frame1_1.Size = New System.Drawing.Size(481, 81)
		Me._Frame1_1.Location = New System.Drawing.Point(8, 96)
		Me._Frame1_1.TabIndex = 8
		Me._Frame1_1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Frame1_1.BackColor = System.Drawing.SystemColors.Control
		Me._Frame1_1.Enabled = True
		Me._Frame1_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Frame1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Frame1_1.Visible = True
		Me._Frame1_1.Name = "_Frame1_1"
		Me.chkRead.Size = New System.Drawing.Size(19, 29)
		Me.chkRead.Location = New System.Drawing.Point(12, 36)
		Me.chkRead.TabIndex = 27
		Me.chkRead.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkRead.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.chkRead.FlatStyle = System.Windows.Forms.FlatStyle.Standard
		Me.chkRead.BackColor = System.Drawing.SystemColors.Control
		Me.chkRead.Text = ""
		Me.chkRead.CausesValidation = True
		Me.chkRead.Enabled = True
		Me.chkRead.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkRead.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkRead.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkRead.Appearance = System.Windows.Forms.Appearance.Normal
		Me.chkRead.TabStop = True
		Me.chkRead.CheckState = System.Windows.Forms.CheckState.Unchecked
		Me.chkRead.Visible = True
		Me.chkRead.Name = "chkRead"
		Me._InputReportID_1.AutoSize = False
		Me._InputReportID_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me._InputReportID_1.Size = New System.Drawing.Size(33, 20)
		Me._InputReportID_1.Location = New System.Drawing.Point(56, 40)
		Me._InputReportID_1.TabIndex = 10
		Me._InputReportID_1.Text = "Text2"
		Me._InputReportID_1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._InputReportID_1.AcceptsReturn = True
		Me._InputReportID_1.BackColor = System.Drawing.SystemColors.Window
		Me._InputReportID_1.CausesValidation = True
		Me._InputReportID_1.Enabled = True
		Me._InputReportID_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me._InputReportID_1.HideSelection = True
		Me._InputReportID_1.ReadOnly = False
		Me._InputReportID_1.MaxLength = 0
		Me._InputReportID_1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._InputReportID_1.Multiline = False
		Me._InputReportID_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._InputReportID_1.ScrollBars = System.Windows.Forms.ScrollBars.None
		Me._InputReportID_1.TabStop = True
		Me._InputReportID_1.Visible = True
		Me._InputReportID_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._InputReportID_1.Name = "_InputReportID_1"
		Me._ReadBuffer_0.AutoSize = False
		Me._ReadBuffer_0.Size = New System.Drawing.Size(353, 20)
		Me._ReadBuffer_0.Location = New System.Drawing.Point(120, 40)
		Me._ReadBuffer_0.TabIndex = 9
		Me._ReadBuffer_0.Text = "Text2"
		Me._ReadBuffer_0.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._ReadBuffer_0.AcceptsReturn = True
		Me._ReadBuffer_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		Me._ReadBuffer_0.BackColor = System.Drawing.SystemColors.Window
		Me._ReadBuffer_0.CausesValidation = True
		Me._ReadBuffer_0.Enabled = True
		Me._ReadBuffer_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me._ReadBuffer_0.HideSelection = True
		Me._ReadBuffer_0.ReadOnly = False
		Me._ReadBuffer_0.MaxLength = 0
		Me._ReadBuffer_0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._ReadBuffer_0.Multiline = False
		Me._ReadBuffer_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._ReadBuffer_0.ScrollBars = System.Windows.Forms.ScrollBars.None
		Me._ReadBuffer_0.TabStop = True
		Me._ReadBuffer_0.Visible = True
		Me._ReadBuffer_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._ReadBuffer_0.Name = "_ReadBuffer_0"
		Me._Label2_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me._Label2_1.Text = "Report ID:"
		Me._Label2_1.Size = New System.Drawing.Size(57, 17)
		Me._Label2_1.Location = New System.Drawing.Point(48, 24)
		Me._Label2_1.TabIndex = 12
		Me._Label2_1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label2_1.BackColor = System.Drawing.SystemColors.Control
		Me._Label2_1.Enabled = True
		Me._Label2_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label2_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_1.UseMnemonic = True
		Me._Label2_1.Visible = True
		Me._Label2_1.AutoSize = False
		Me._Label2_1.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me._Label2_1.Name = "_Label2_1"
		Me._Label4_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me._Label4_1.Text = "Data Bytes (hex):"
		Me._Label4_1.Size = New System.Drawing.Size(105, 17)
		Me._Label4_1.Location = New System.Drawing.Point(240, 24)
		Me._Label4_1.TabIndex = 11
		Me._Label4_1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label4_1.BackColor = System.Drawing.SystemColors.Control
		Me._Label4_1.Enabled = True
		Me._Label4_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label4_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label4_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label4_1.UseMnemonic = True
		Me._Label4_1.Visible = True
		Me._Label4_1.AutoSize = False
		Me._Label4_1.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me._Label4_1.Name = "_Label4_1"
		Me.Status.AutoSize = False
		Me.Status.BackColor = System.Drawing.SystemColors.Control
		Me.Status.Size = New System.Drawing.Size(481, 101)
		Me.Status.Location = New System.Drawing.Point(8, 322)
		Me.Status.ReadOnly = True
		Me.Status.Multiline = True
		Me.Status.TabIndex = 2
		Me.Status.Text = "Text1"
		Me.Status.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Status.AcceptsReturn = True
		Me.Status.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		Me.Status.CausesValidation = True
		Me.Status.Enabled = True
		Me.Status.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Status.HideSelection = True
		Me.Status.MaxLength = 0
		Me.Status.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Status.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Status.ScrollBars = System.Windows.Forms.ScrollBars.None
		Me.Status.TabStop = True
		Me.Status.Visible = True
		Me.Status.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Status.Name = "Status"
		Me._CancelButton_0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.CancelButton = Me._CancelButton_0
		Me._CancelButton_0.Text = "&Cancel"
		Me._CancelButton_0.Size = New System.Drawing.Size(81, 25)
		Me._CancelButton_0.Location = New System.Drawing.Point(246, 272)
		Me._CancelButton_0.TabIndex = 1
		Me._CancelButton_0.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._CancelButton_0.BackColor = System.Drawing.SystemColors.Control
		Me._CancelButton_0.CausesValidation = True
		Me._CancelButton_0.Enabled = True
		Me._CancelButton_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._CancelButton_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._CancelButton_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._CancelButton_0.TabStop = True
		Me._CancelButton_0.Name = "_CancelButton_0"
		Me.Send.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.Send.Text = "&Send"
		Me.Send.Size = New System.Drawing.Size(81, 25)
		Me.Send.Location = New System.Drawing.Point(154, 272)
		Me.Send.TabIndex = 0
		Me.Send.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Send.BackColor = System.Drawing.SystemColors.Control
		Me.Send.CausesValidation = True
		Me.Send.Enabled = True
		Me.Send.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Send.Cursor = System.Windows.Forms.Cursors.Default
		Me.Send.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Send.TabStop = True
		Me.Send.Name = "Send"
		Me._Frame1_0.Text = "Write:"
		Me._Frame1_0.Size = New System.Drawing.Size(481, 81)
		Me._Frame1_0.Location = New System.Drawing.Point(8, 8)
		Me._Frame1_0.TabIndex = 3
		Me._Frame1_0.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Frame1_0.BackColor = System.Drawing.SystemColors.Control
		Me._Frame1_0.Enabled = True
		Me._Frame1_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Frame1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Frame1_0.Visible = True
		Me._Frame1_0.Name = "_Frame1_0"
		Me.chkWrite.Size = New System.Drawing.Size(23, 19)
		Me.chkWrite.Location = New System.Drawing.Point(12, 38)
		Me.chkWrite.TabIndex = 26
		Me.chkWrite.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkWrite.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.chkWrite.FlatStyle = System.Windows.Forms.FlatStyle.Standard
		Me.chkWrite.BackColor = System.Drawing.SystemColors.Control
		Me.chkWrite.Text = ""
		Me.chkWrite.CausesValidation = True
		Me.chkWrite.Enabled = True
		Me.chkWrite.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkWrite.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkWrite.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkWrite.Appearance = System.Windows.Forms.Appearance.Normal
		Me.chkWrite.TabStop = True
		Me.chkWrite.CheckState = System.Windows.Forms.CheckState.Unchecked
		Me.chkWrite.Visible = True
		Me.chkWrite.Name = "chkWrite"
		Me._WriteBuffer_1.AutoSize = False
		Me._WriteBuffer_1.Size = New System.Drawing.Size(353, 20)
		Me._WriteBuffer_1.Location = New System.Drawing.Point(120, 40)
		Me._WriteBuffer_1.TabIndex = 7
		Me._WriteBuffer_1.Text = "Text2"
		Me._WriteBuffer_1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._WriteBuffer_1.AcceptsReturn = True
		Me._WriteBuffer_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		Me._WriteBuffer_1.BackColor = System.Drawing.SystemColors.Window
		Me._WriteBuffer_1.CausesValidation = True
		Me._WriteBuffer_1.Enabled = True
		Me._WriteBuffer_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me._WriteBuffer_1.HideSelection = True
		Me._WriteBuffer_1.ReadOnly = False
		Me._WriteBuffer_1.MaxLength = 0
		Me._WriteBuffer_1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._WriteBuffer_1.Multiline = False
		Me._WriteBuffer_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._WriteBuffer_1.ScrollBars = System.Windows.Forms.ScrollBars.None
		Me._WriteBuffer_1.TabStop = True
		Me._WriteBuffer_1.Visible = True
		Me._WriteBuffer_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._WriteBuffer_1.Name = "_WriteBuffer_1"
		Me._OutputReportID_0.AutoSize = False
		Me._OutputReportID_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me._OutputReportID_0.Size = New System.Drawing.Size(33, 20)
		Me._OutputReportID_0.Location = New System.Drawing.Point(56, 40)
		Me._OutputReportID_0.TabIndex = 4
		Me._OutputReportID_0.Text = "Text2"
		Me._OutputReportID_0.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._OutputReportID_0.AcceptsReturn = True
		Me._OutputReportID_0.BackColor = System.Drawing.SystemColors.Window
		Me._OutputReportID_0.CausesValidation = True
		Me._OutputReportID_0.Enabled = True
		Me._OutputReportID_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me._OutputReportID_0.HideSelection = True
		Me._OutputReportID_0.ReadOnly = False
		Me._OutputReportID_0.MaxLength = 0
		Me._OutputReportID_0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._OutputReportID_0.Multiline = False
		Me._OutputReportID_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._OutputReportID_0.ScrollBars = System.Windows.Forms.ScrollBars.None
		Me._OutputReportID_0.TabStop = True
		Me._OutputReportID_0.Visible = True
		Me._OutputReportID_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._OutputReportID_0.Name = "_OutputReportID_0"
		Me._Label4_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me._Label4_0.Text = "Data Bytes (hex):"
		Me._Label4_0.Size = New System.Drawing.Size(105, 17)
		Me._Label4_0.Location = New System.Drawing.Point(240, 24)
		Me._Label4_0.TabIndex = 6
		Me._Label4_0.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label4_0.BackColor = System.Drawing.SystemColors.Control
		Me._Label4_0.Enabled = True
		Me._Label4_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label4_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label4_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label4_0.UseMnemonic = True
		Me._Label4_0.Visible = True
		Me._Label4_0.AutoSize = False
		Me._Label4_0.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me._Label4_0.Name = "_Label4_0"
		Me._Label2_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me._Label2_0.Text = "Report ID:"
		Me._Label2_0.Size = New System.Drawing.Size(57, 17)
		Me._Label2_0.Location = New System.Drawing.Point(48, 24)
		Me._Label2_0.TabIndex = 5
		Me._Label2_0.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label2_0.BackColor = System.Drawing.SystemColors.Control
		Me._Label2_0.Enabled = True
		Me._Label2_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label2_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_0.UseMnemonic = True
		Me._Label2_0.Visible = True
		Me._Label2_0.AutoSize = False
		Me._Label2_0.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me._Label2_0.Name = "_Label2_0"
		Me.Controls.Add(_OutRptLen_4)
		Me.Controls.Add(_InRptLen_3)
		Me.Controls.Add(_SerNum_2)
		Me.Controls.Add(_DevName_1)
		Me.Controls.Add(_Frame1_2)
		Me.Controls.Add(_Frame1_1)
		Me.Controls.Add(Status)
		Me.Controls.Add(_CancelButton_0)
		Me.Controls.Add(Send)
		Me.Controls.Add(_Frame1_0)
		Me._Frame1_2.Controls.Add(_VendID_0)
		Me._Frame1_2.Controls.Add(_ProdID_0)
		Me._Frame1_2.Controls.Add(Label8)
		Me._Frame1_2.Controls.Add(Label7)
		Me._Frame1_2.Controls.Add(Label6)
		Me._Frame1_2.Controls.Add(Label5)
		Me._Frame1_2.Controls.Add(Label3)
		Me._Frame1_2.Controls.Add(_Label2_2)
		Me._Frame1_1.Controls.Add(chkRead)
		Me._Frame1_1.Controls.Add(_InputReportID_1)
		Me._Frame1_1.Controls.Add(_ReadBuffer_0)
		Me._Frame1_1.Controls.Add(_Label2_1)
		Me._Frame1_1.Controls.Add(_Label4_1)
		Me._Frame1_0.Controls.Add(chkWrite)
		Me._Frame1_0.Controls.Add(_WriteBuffer_1)
		Me._Frame1_0.Controls.Add(_OutputReportID_0)
		Me._Frame1_0.Controls.Add(_Label4_0)
		Me._Frame1_0.Controls.Add(_Label2_0)
		Me.Cancel.SetIndex(_CancelButton_0, CType(0, Short))
		Me.DevName.SetIndex(_DevName_1, CType(1, Short))
		Me.Frame1.SetIndex(_Frame1_2, CType(2, Short))
		Me.Frame1.SetIndex(_Frame1_1, CType(1, Short))
		Me.Frame1.SetIndex(_Frame1_0, CType(0, Short))
		Me.InRptLen.SetIndex(_InRptLen_3, CType(3, Short))
		Me.InputReportID.SetIndex(_InputReportID_1, CType(1, Short))
		Me.Label2.SetIndex(_Label2_2, CType(2, Short))
		Me.Label2.SetIndex(_Label2_1, CType(1, Short))
		Me.Label2.SetIndex(_Label2_0, CType(0, Short))
		Me.Label4.SetIndex(_Label4_1, CType(1, Short))
		Me.Label4.SetIndex(_Label4_0, CType(0, Short))
		Me.OutRptLen.SetIndex(_OutRptLen_4, CType(4, Short))
		Me.OutputReportID.SetIndex(_OutputReportID_0, CType(0, Short))
		Me.ProdID.SetIndex(_ProdID_0, CType(0, Short))
		Me.ReadBuffer.SetIndex(_ReadBuffer_0, CType(0, Short))
		Me.SerNum.SetIndex(_SerNum_2, CType(2, Short))
		Me.VendID.SetIndex(_VendID_0, CType(0, Short))
		Me.WriteBuffer.SetIndex(_WriteBuffer_1, CType(1, Short))
		CType(Me.WriteBuffer, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.VendID, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.SerNum, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.ReadBuffer, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.ProdID, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.OutputReportID, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.OutRptLen, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.InputReportID, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.InRptLen, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Frame1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.DevName, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Cancel, System.ComponentModel.ISupportInitialize).EndInit()
		Me._Frame1_2.ResumeLayout(False)
		Me._Frame1_1.ResumeLayout(False)
		Me._Frame1_0.ResumeLayout(False)
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
	Public WithEvents Cancel As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
	Public WithEvents DevName As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
	Public WithEvents Frame1 As Microsoft.VisualBasic.Compatibility.VB6.GroupBoxArray
	Public WithEvents InRptLen As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
	Public WithEvents InputReportID As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
	Public WithEvents Label2 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents Label4 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents OutRptLen As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
	Public WithEvents OutputReportID As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
	Public WithEvents ProdID As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
	Public WithEvents ReadBuffer As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
	Public WithEvents SerNum As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
	Public WithEvents VendID As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
	Public WithEvents WriteBuffer As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
#End Region
End Class
