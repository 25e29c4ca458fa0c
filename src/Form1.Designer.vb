<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
	Public WithEvents MyRefreshCmd As System.Windows.Forms.Button
	Public WithEvents _DeviceList_ColumnHeader_1 As System.Windows.Forms.ColumnHeader
	Public WithEvents _DeviceList_ColumnHeader_2 As System.Windows.Forms.ColumnHeader
	Public WithEvents _DeviceList_ColumnHeader_3 As System.Windows.Forms.ColumnHeader
	Public WithEvents _DeviceList_ColumnHeader_4 As System.Windows.Forms.ColumnHeader
	Public WithEvents _DeviceList_ColumnHeader_5 As System.Windows.Forms.ColumnHeader
	Public WithEvents _DeviceList_ColumnHeader_6 As System.Windows.Forms.ColumnHeader
	Public WithEvents _DeviceList_ColumnHeader_7 As System.Windows.Forms.ColumnHeader
	Public WithEvents DeviceList As System.Windows.Forms.ListView
	Public WithEvents _OpenDev_0 As System.Windows.Forms.Button
	Public WithEvents _Cancel_2 As System.Windows.Forms.Button
	Public WithEvents Devices As System.Windows.Forms.Label
	Public WithEvents Cancel As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
	Public WithEvents OpenDev As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.MyRefreshCmd = New System.Windows.Forms.Button
		Me.DeviceList = New System.Windows.Forms.ListView
		Me._DeviceList_ColumnHeader_1 = New System.Windows.Forms.ColumnHeader
		Me._DeviceList_ColumnHeader_2 = New System.Windows.Forms.ColumnHeader
		Me._DeviceList_ColumnHeader_3 = New System.Windows.Forms.ColumnHeader
		Me._DeviceList_ColumnHeader_4 = New System.Windows.Forms.ColumnHeader
		Me._DeviceList_ColumnHeader_5 = New System.Windows.Forms.ColumnHeader
		Me._DeviceList_ColumnHeader_6 = New System.Windows.Forms.ColumnHeader
		Me._DeviceList_ColumnHeader_7 = New System.Windows.Forms.ColumnHeader
		Me._OpenDev_0 = New System.Windows.Forms.Button
		Me._Cancel_2 = New System.Windows.Forms.Button
		Me.Devices = New System.Windows.Forms.Label
		Me.Cancel = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(components)
		Me.OpenDev = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(components)
		Me.DeviceList.SuspendLayout()
		Me.SuspendLayout()
		Me.ToolTip1.Active = True
		CType(Me.Cancel, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.OpenDev, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Text = "USB HID Device List"
		Me.ClientSize = New System.Drawing.Size(637, 386)
		Me.Location = New System.Drawing.Point(4, 23)
		Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultLocation
		Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable
		Me.ControlBox = True
		Me.Enabled = True
		Me.KeyPreview = False
		Me.MaximizeBox = True
		Me.MinimizeBox = True
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = True
		Me.HelpButton = False
		Me.WindowState = System.Windows.Forms.FormWindowState.Normal
		Me.Name = "Form1"
		Me.MyRefreshCmd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.MyRefreshCmd.Text = "My refresh"
		Me.MyRefreshCmd.Size = New System.Drawing.Size(83, 29)
		Me.MyRefreshCmd.Location = New System.Drawing.Point(82, 346)
		Me.MyRefreshCmd.TabIndex = 4
		Me.MyRefreshCmd.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.MyRefreshCmd.BackColor = System.Drawing.SystemColors.Control
		Me.MyRefreshCmd.CausesValidation = True
		Me.MyRefreshCmd.Enabled = True
		Me.MyRefreshCmd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.MyRefreshCmd.Cursor = System.Windows.Forms.Cursors.Default
		Me.MyRefreshCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.MyRefreshCmd.TabStop = True
		Me.MyRefreshCmd.Name = "MyRefreshCmd"
		Me.DeviceList.Size = New System.Drawing.Size(585, 257)
		Me.DeviceList.Location = New System.Drawing.Point(32, 72)
		Me.DeviceList.TabIndex = 3
		Me.DeviceList.View = System.Windows.Forms.View.Details
		Me.DeviceList.LabelEdit = False
		Me.DeviceList.LabelWrap = True
		Me.DeviceList.HideSelection = True
		Me.DeviceList.FullRowSelect = True
		Me.DeviceList.ForeColor = System.Drawing.SystemColors.WindowText
		Me.DeviceList.BackColor = System.Drawing.SystemColors.Window
		Me.DeviceList.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.DeviceList.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.DeviceList.Name = "DeviceList"
		Me._DeviceList_ColumnHeader_1.Text = "Device Name"
		Me._DeviceList_ColumnHeader_1.Width = 146
		Me._DeviceList_ColumnHeader_2.Text = "Manufacturer"
		Me._DeviceList_ColumnHeader_2.Width = 146
		Me._DeviceList_ColumnHeader_3.Text = "Vendor ID"
		Me._DeviceList_ColumnHeader_3.Width = 146
		Me._DeviceList_ColumnHeader_4.Text = "Product ID"
		Me._DeviceList_ColumnHeader_4.Width = 146
		Me._DeviceList_ColumnHeader_5.Text = "Serial Number"
		Me._DeviceList_ColumnHeader_5.Width = 146
		Me._DeviceList_ColumnHeader_6.Text = "In Rpt Len"
		Me._DeviceList_ColumnHeader_6.Width = 146
		Me._DeviceList_ColumnHeader_7.Text = "Out Rpt Len"
		Me._DeviceList_ColumnHeader_7.Width = 146
		Me._OpenDev_0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me._OpenDev_0.Text = "&Open"
		Me._OpenDev_0.Size = New System.Drawing.Size(81, 25)
		Me._OpenDev_0.Location = New System.Drawing.Point(184, 352)
		Me._OpenDev_0.TabIndex = 2
		Me._OpenDev_0.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._OpenDev_0.BackColor = System.Drawing.SystemColors.Control
		Me._OpenDev_0.CausesValidation = True
		Me._OpenDev_0.Enabled = True
		Me._OpenDev_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._OpenDev_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._OpenDev_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._OpenDev_0.TabStop = True
		Me._OpenDev_0.Name = "_OpenDev_0"
		Me._Cancel_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.CancelButton = Me._Cancel_2
		Me._Cancel_2.Text = "&Cancel"
		Me._Cancel_2.Size = New System.Drawing.Size(81, 25)
		Me._Cancel_2.Location = New System.Drawing.Point(376, 352)
		Me._Cancel_2.TabIndex = 1
		Me._Cancel_2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Cancel_2.BackColor = System.Drawing.SystemColors.Control
		Me._Cancel_2.CausesValidation = True
		Me._Cancel_2.Enabled = True
		Me._Cancel_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Cancel_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Cancel_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Cancel_2.TabStop = True
		Me._Cancel_2.Name = "_Cancel_2"
		Me.Devices.Text = "Choose an available device below by clicking its name.  Then click ""Open"" to conn" & _
		"ect to it.  Click ""Refresh"" to update the device list."
		Me.Devices.Size = New System.Drawing.Size(577, 25)
		Me.Devices.Location = New System.Drawing.Point(24, 16)
		Me.Devices.TabIndex = 0
		Me.Devices.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Devices.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.Devices.BackColor = System.Drawing.SystemColors.Control
		Me.Devices.Enabled = True
		Me.Devices.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Devices.Cursor = System.Windows.Forms.Cursors.Default
		Me.Devices.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Devices.UseMnemonic = True
		Me.Devices.Visible = True
		Me.Devices.AutoSize = False
		Me.Devices.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.Devices.Name = "Devices"
		Me.Controls.Add(MyRefreshCmd)
		Me.Controls.Add(DeviceList)
		Me.Controls.Add(_OpenDev_0)
		Me.Controls.Add(_Cancel_2)
		Me.Controls.Add(Devices)
		Me.DeviceList.Columns.Add(_DeviceList_ColumnHeader_1)
		Me.DeviceList.Columns.Add(_DeviceList_ColumnHeader_2)
		Me.DeviceList.Columns.Add(_DeviceList_ColumnHeader_3)
		Me.DeviceList.Columns.Add(_DeviceList_ColumnHeader_4)
		Me.DeviceList.Columns.Add(_DeviceList_ColumnHeader_5)
		Me.DeviceList.Columns.Add(_DeviceList_ColumnHeader_6)
		Me.DeviceList.Columns.Add(_DeviceList_ColumnHeader_7)
		Me.Cancel.SetIndex(_Cancel_2, CType(2, Short))
		Me.OpenDev.SetIndex(_OpenDev_0, CType(0, Short))
		CType(Me.OpenDev, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Cancel, System.ComponentModel.ISupportInitialize).EndInit()
		Me.DeviceList.ResumeLayout(False)
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
#End Region 
End Class
