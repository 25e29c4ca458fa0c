' Lists the USB HID devices reported by the native UsbHidApi library in a list view and passes the
' chosen device's details to Dialog1. On Load, MyRefreshCmd_Click calls GetDevices. GetDevices
' pins one set of name buffers per slot through MyStrPtr, passes an array of device records to
' GetList, frees the pins, and copies each result into the parallel Str arrays and the Interfaces
' and Collections arrays. Those arrays are indexed by list row and shared with OpenDev_Click,
' which copies the focused row's slot into Dialog1 and shows it modally. Each refresh disables the
' Open button, and only a click on the list enables it again.
Option Explicit On 
Friend Class Form1
	Inherits System.Windows.Forms.Form
	
	'--------------------------------------------------------------------------
	'  Class:	Form1				(This form is basically an enhanced data dialog.
	'																The user selects the USB HID device to send to/read from.)
	'--------------------------------------------------------------------------
	
	'--------------------------------------------------------------------------
	'  Constants...
	'--------------------------------------------------------------------------
	Private Const MAX_DEVICES As Short = 10

	''' <summary>
	''' Nine fields in this order: three full-width name buffer addresses, then six Integers.
	''' GetList receives DList(0) by reference and fills consecutive elements, so adding, removing
	''' or reordering fields shifts every entry after the first.
	''' </summary>
	Private Structure mdeviceList
		Dim DeviceName As System.IntPtr
		Dim Manufacturer As System.IntPtr
		Dim SerialNumber As System.IntPtr
		Dim VendorID As Integer
		Dim ProductID As Integer
		Dim InputReportLen As Integer
		Dim OutputReportLen As Integer
		Dim [Interface] As Integer
		Dim Collection As Integer
	End Structure

	'--------------------------------------------------------------------------
	'  Variables...
	'--------------------------------------------------------------------------
	Dim StrDeviceName(MAX_DEVICES) As String
	Dim StrManufacturer(MAX_DEVICES) As String
	Dim StrSerialNumber(MAX_DEVICES) As String
	Dim StrVendorID(MAX_DEVICES) As String
	Dim StrProductID(MAX_DEVICES) As String
	Dim StrInReportLen(MAX_DEVICES) As String
	Dim StrOutReportLen(MAX_DEVICES) As String

	''' <summary>
	''' The interface and collection numbers are kept as integers rather than text because
	''' OpenDev_Click hands them to Dialog1 unchanged.
	''' </summary>
	Dim Interfaces(MAX_DEVICES) As Integer
	Dim Collections(MAX_DEVICES) As Integer
	''' <summary>
	''' Holds the handles MyStrPtr creates for one GetList call and is emptied as soon as that call
	''' returns.
	''' </summary>
	Dim PinnedHandles As New System.Collections.Generic.List(Of System.Runtime.InteropServices.GCHandle)

	''' <summary>
	''' GetDevices sets VendorID and ProductID to &amp;HFFFF and passes them to GetList together
	''' with Manufacturer, SerialNumber and DeviceName.
	''' </summary>
	Public VendorID As Integer
	Public ProductID As Integer
	Public Manufacturer As String
	Public SerialNumber As String
	Public DeviceName As String
	Public InputReportLen As Integer
	Public OutputReportLen As Integer
	Public bAsync As Integer

	Private Declare Function SetInstance Lib "UsbHidApi" (ByVal val As Integer) As Integer

	Private Declare Function GetLibVersion Lib "UsbHidApi.dll" (ByRef pBuf As String) As Integer
	Private Declare Sub CloseWrite Lib "UsbHidApi.dll" ()
	Private Declare Sub CloseRead Lib "UsbHidApi.dll" ()

	Private Declare Function Read Lib "UsbHidApi.dll" (ByRef pBuf As Byte) As Integer
	Private Declare Function Write Lib "UsbHidApi.dll" (ByRef pBuf As Byte) As Integer

	Private Declare Sub ShowVersion Lib "UsbHidApi.dll" ()
	Private Declare Sub GetReportLengths Lib "UsbHidApi.dll" (ByRef inlen As Integer, ByRef outlen As Integer)

	Private Declare Function Open Lib "UsbHidApi.dll" (ByVal VendorID As Integer, ByVal ProductID As Integer, ByRef Manufacturer As String, ByRef SerialNumber As String, ByRef DeviceName As String, ByVal bAsync As Integer) As Integer

	''' <summary>
	''' The three name arguments are marshalled as ANSI strings. DeviceList passes the address of
	''' the first record, and the return value is the number of records filled.
	''' </summary>
	Private Declare Function GetList Lib "UsbHidApi.dll" (ByVal VendorID As Integer, ByVal ProductID As Integer, <MarshalAs(UnmanagedType.LPStr)> ByRef Manufacturer As String, <MarshalAs(UnmanagedType.LPStr)> ByRef SerialNumber As String, <MarshalAs(UnmanagedType.LPStr)> ByRef DeviceName As String, ByRef DeviceList As mdeviceList, ByVal MaxDevices As Integer) As Integer

	Private Declare Sub SetCollection Lib "UsbHidApi.dll" (ByVal col As System.Object)
	Private Declare Function GetCollection Lib "UsbHidApi.dll" () As Integer
	Private Declare Sub SetInterface Lib "UsbHidApi.dll" (ByVal iface As System.Object)
	Private Declare Function GetInterface Lib "UsbHidApi.dll" () As Integer

	''' <summary>
	''' Repeats MyRefreshCmd_Click line for line, so any change to the list columns has to be made
	''' in both places.
	''' </summary>
	Private Sub Command1_Click()
		Dim I As Short
		Dim NumDevices As Short
		Dim ItemX As System.Windows.Forms.ListViewItem 'Listview.ListitemClass

		OpenDev(0).Enabled = False
		Me.DeviceList.Items.Clear()
		NumDevices = GetDevices()
		If NumDevices > 0 Then
			For I = 0 To NumDevices - 1
				ItemX = Me.DeviceList.Items.Add(StrDeviceName(I))
                ' A newly added item holds only its own text, so Count is 1 and the Insert branch
                ' runs. Each later check then sees a count one higher. The columns end up as name,
                ' manufacturer, vendor ID, product ID, serial, input length, output length.
                If (ItemX.SubItems.Count > 1) Then
                    ItemX.SubItems.Item(1).Text = StrManufacturer(I)
                Else
                    ItemX.SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, StrManufacturer(I)))
                End If
                If (ItemX.SubItems.Count > 2) Then
                    ItemX.SubItems.Item(2).Text = StrVendorID(I)
                Else
                    ItemX.SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, StrVendorID(I)))
                End If
                If (ItemX.SubItems.Count > 3) Then
                    ItemX.SubItems.Item(3).Text = StrProductID(I)
                Else
                    ItemX.SubItems.Insert(3, New ListViewItem.ListViewSubItem(Nothing, StrProductID(I)))
                End If
                If (ItemX.SubItems.Count > 4) Then
                    ItemX.SubItems.Item(4).Text = StrSerialNumber(I)
                Else
                    ItemX.SubItems.Insert(4, New ListViewItem.ListViewSubItem(Nothing, StrSerialNumber(I)))
                End If
                If (ItemX.SubItems.Count > 5) Then
                    ItemX.SubItems.Item(5).Text = StrInReportLen(I)
                Else
                    ItemX.SubItems.Insert(5, New ListViewItem.ListViewSubItem(Nothing, StrInReportLen(I)))
                End If
                If (ItemX.SubItems.Count > 6) Then
                    ItemX.SubItems.Item(6).Text = StrOutReportLen(I)
                Else
                    ItemX.SubItems.Insert(6, New ListViewItem.ListViewSubItem(Nothing, StrOutReportLen(I)))
                End If
            Next
        End If
	End Sub

	Private Sub Form1_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		' Startup reuses the refresh handler. If no device is found, GetDevices ends the program
		' before the form appears.
		MyRefreshCmd_Click(MyRefreshCmd, New System.EventArgs())
	End Sub
	
	
	Public Sub MyRefreshCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyRefreshCmd.Click
		Dim I As Short
		Dim NumDevices As Short
		Dim ItemX As System.Windows.Forms.ListViewItem 'Listview.ListitemClass
		
		' Clearing the list drops any selection, so Open stays unavailable until a row is clicked
		' again.
		OpenDev(0).Enabled = False
		Me.DeviceList.Items.Clear()
		NumDevices = GetDevices()
		If NumDevices > 0 Then
			For I = 0 To NumDevices - 1
				' The row index equals the array slot I, which is how OpenDev_Click maps the
				' focused row back to its data.
				ItemX = Me.DeviceList.Items.Add(StrDeviceName(I))
                If (ItemX.SubItems.Count > 1) Then
                    ItemX.SubItems.Item(1).Text = StrManufacturer(I)
                Else
                    ItemX.SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, StrManufacturer(I)))
                End If
                If (ItemX.SubItems.Count > 2) Then
                    ItemX.SubItems.Item(2).Text = StrVendorID(I)
                Else
                    ItemX.SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, StrVendorID(I)))
                End If
                If (ItemX.SubItems.Count > 3) Then
                    ItemX.SubItems.Item(3).Text = StrProductID(I)
                Else
                    ItemX.SubItems.Insert(3, New ListViewItem.ListViewSubItem(Nothing, StrProductID(I)))
                End If
                If (ItemX.SubItems.Count > 4) Then
                    ItemX.SubItems.Item(4).Text = StrSerialNumber(I)
                Else
                    ItemX.SubItems.Insert(4, New ListViewItem.ListViewSubItem(Nothing, StrSerialNumber(I)))
                End If
                If (ItemX.SubItems.Count > 5) Then
                    ItemX.SubItems.Item(5).Text = StrInReportLen(I)
                Else
                    ItemX.SubItems.Insert(5, New ListViewItem.ListViewSubItem(Nothing, StrInReportLen(I)))
                End If
                If (ItemX.SubItems.Count > 6) Then
                    ItemX.SubItems.Item(6).Text = StrOutReportLen(I)
                Else
                    ItemX.SubItems.Insert(6, New ListViewItem.ListViewSubItem(Nothing, StrOutReportLen(I)))
                End If
            Next
        End If
	End Sub
	
	
	Private Sub OpenDev_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OpenDev.Click
		Dim N As Short
		
		'N = the currently chosen listview index in the device list box
		N = DeviceList.FocusedItem().Index
		' A negative index cannot address the slot arrays, so a message is shown and the dialog is
		' not opened.
		If N < 0 Then
			MsgBox("Invalid device index " & N) 'System error
			Exit Sub
		End If
		
		Dialog1.Interface = Interfaces(N)
		Dialog1.Collection = Collections(N)
		' Str stored the numbers as text with a sign position, so Val turns them back. For
		' example, Str(1234) gives " 1234" and Val(" 1234") gives 1234.
		Dialog1.VendorID = Val(StrVendorID(N))
		Dialog1.ProductID = Val(StrProductID(N))
		Dialog1.SerialNumber = StrSerialNumber(N)
		Dialog1.Manufacturer = StrManufacturer(N)
		Dialog1.DeviceName = StrDeviceName(N)
		Dialog1.OutputReportLen = Val(StrOutReportLen(N))
		Dialog1.InputReportLen = Val(StrInReportLen(N))
		' ShowDialog blocks until Dialog1 closes, so Dispose runs only afterwards.
		Dialog1.ShowDialog() 'Show the form w/the data dialog
		Dialog1.Dispose() 'As Unload did, so the next Open gets a fresh dialog
		DeviceList.Focus()
	End Sub

	''' <summary>
	''' End stops the whole program at once rather than closing the form.
	''' </summary>
	Private Sub Cancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Cancel.Click
		End
	End Sub

	''' <summary>
	''' Open becomes available only after a click on the list, and each refresh disables it again.
	''' </summary>
	Private Sub DeviceList_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DeviceList.Click
		OpenDev(0).Enabled = True
	End Sub

	''' <summary>
	''' Returns the number of devices GetList reports and fills slots 0 to count minus 1 of the
	''' shared arrays. If the count is zero or less, it shows a message and ends the program.
	''' </summary>
	Private Function GetDevices() As Short
		Dim DeviceCount As Short
		Dim I As Short
		Dim DList(MAX_DEVICES) As mdeviceList 'Enumerated device list
		Dim LocalManufacturer(MAX_DEVICES) As String
		Dim LocalSerialNumber(MAX_DEVICES) As String
		Dim LocalDeviceName(MAX_DEVICES) As String
        Dim status As Integer
		' Each name buffer starts as 50 spaces. The loop gives each slot a string of its own, which
		' GetList writes into, and runs 0 to MAX_DEVICES, which covers all 11 buffers.
		For I = 0 To MAX_DEVICES
			LocalManufacturer(I) = New String(" ", 50)
			LocalDeviceName(I) = New String(" ", 50)
			LocalSerialNumber(I) = New String(" ", 50)
		Next
		
		' The status from SetInstance(0) is stored but not examined.
		status = SetInstance(0)
		
		' Both IDs are set to &HFFFF, which is 65535, and passed as GetList's first two arguments.
		' The public fields keep this value afterwards.
		VendorID = &HFFFF
		ProductID = &HFFFF
		
		For I = 0 To MAX_DEVICES
			' Every slot's names are reset to 50 spaces before enumeration, so names from an
			' earlier refresh are replaced in every slot.
			StrDeviceName(I) = "                                                  "
			StrManufacturer(I) = "                                                  "
			StrSerialNumber(I) = "                                                  "
			' Each record receives the addresses of its own three pinned strings. Fifty UTF-16
			' characters give each buffer 100 bytes for GetList to write into.
			DList(I).DeviceName = MyStrPtr(LocalDeviceName(I))
			DList(I).Manufacturer = MyStrPtr(LocalManufacturer(I))
			DList(I).SerialNumber = MyStrPtr(LocalSerialNumber(I))
		Next
		
		' DList(0) is passed by reference, so GetList sees the whole contiguous array of records,
		' starting at the first one.
		DeviceCount = GetList(VendorID, ProductID, Manufacturer, SerialNumber, DeviceName, DList(0), MAX_DEVICES)
		' The addresses are needed only while GetList runs. After the pins are freed, the results
		' are still read through the string objects, so moving them does no harm.
		For Each PinnedHandle As System.Runtime.InteropServices.GCHandle In PinnedHandles
			PinnedHandle.Free()
		Next
		PinnedHandles.Clear()
		' Zero or a negative count both end the program, even on the first refresh at startup.
		If DeviceCount <= 0 Then
			MsgBox("No USB HID devices found - terminating!")
			End
		End If
		
		' Only the first DeviceCount slots are copied from the native records. Later slots keep
		' their earlier contents.
		For I = 0 To DeviceCount - 1
			' GetList wrote each name into its buffer as ANSI bytes ended by a NUL. Unicode.GetBytes
			' gives those bytes back and ASCII.GetString turns each into one character; the name is
			' what stands before the NUL, not the 100 characters of the whole buffer.
			StrSerialNumber(I) = System.Text.Encoding.ASCII.GetString(System.Text.Encoding.Unicode.GetBytes(LocalSerialNumber(I))).Split(ChrW(0))(0)
			StrManufacturer(I) = System.Text.Encoding.ASCII.GetString(System.Text.Encoding.Unicode.GetBytes(LocalManufacturer(I))).Split(ChrW(0))(0)
			StrDeviceName(I) = System.Text.Encoding.ASCII.GetString(System.Text.Encoding.Unicode.GetBytes(LocalDeviceName(I))).Split(ChrW(0))(0)
			' Str leaves a leading space for positive values, and the list shows that space, for
			' example " 1234".
			StrVendorID(I) = Str(DList(I).VendorID)
			StrProductID(I) = Str(DList(I).ProductID)
			StrInReportLen(I) = Str(DList(I).InputReportLen)
			StrOutReportLen(I) = Str(DList(I).OutputReportLen)
			Interfaces(I) = DList(I).Interface
			Collections(I) = DList(I).Collection
        Next
		
		' The caller uses this count both as the loop bound for list rows and as the test for an
		' empty result.
		GetDevices = DeviceCount
	End Function
	
	
	''' <summary>
	''' Returns the pinned address of obj at full width. Its handle waits in PinnedHandles, so obj
	''' stays fixed until GetDevices frees it after GetList has returned.
	''' </summary>
	Private Function MyStrPtr(ByVal obj As System.Object) As System.IntPtr
		Dim PinnedHandle As System.Runtime.InteropServices.GCHandle
		
		PinnedHandle = System.Runtime.InteropServices.GCHandle.Alloc(obj, System.Runtime.InteropServices.GCHandleType.Pinned)
		PinnedHandles.Add(PinnedHandle)
		
		' For a String, the pinned address points at its first character, so GetList's writes land
		' directly in that string's character data.
		MyStrPtr = PinnedHandle.AddrOfPinnedObject()
	End Function
End Class
