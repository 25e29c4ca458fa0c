''' <summary>
''' Opens one HID device in Load, then writes and reads raw reports shown as space-separated hex
''' bytes.
''' </summary>
Friend Class Dialog1
    Inherits System.Windows.Forms.Form
    'The reference to the dll needs to be fully qualified or
    'else the system will look for the function in this assembly.
    Public VendorID As Integer
    Public ProductID As Integer
    Public DeviceName As String
    Public Manufacturer As String
    Public SerialNumber As String
    Public InputReportLen As Integer
    Public OutputReportLen As Integer
    Public [Interface] As Integer
    Public Collection As Integer

    Private Declare Function Open Lib "UsbHidApi.dll" (ByVal VendorID As Integer, ByVal ProductID As Integer, <MarshalAs(UnmanagedType.LPStr)> ByRef Manufacturer As String, <MarshalAs(UnmanagedType.LPStr)> ByRef SerialNumber As String, <MarshalAs(UnmanagedType.LPStr)> ByRef DeviceName As String, ByVal bAsync As Integer) As Integer
    Private Declare Sub CloseWrite Lib "UsbHidApi.dll" ()
    Private Declare Sub CloseRead Lib "UsbHidApi.dll" ()
    Private Declare Function Read Lib "UsbHidApi.dll" (ByRef pBuf As Byte) As Integer
    Private Declare Function Write Lib "UsbHidApi.dll" (ByRef pBuf As Byte) As Integer
    Private Declare Sub SetCollection Lib "UsbHidApi.dll" (ByVal col As Integer)
    Private Declare Function GetCollection Lib "UsbHidApi.dll" () As Integer
    Private Declare Sub SetInterface Lib "UsbHidApi.dll" (ByVal iface As Integer)
    Private Declare Function GetInterface Lib "UsbHidApi.dll" () As Integer
    Private Declare Sub Sleep Lib "kernel32" (ByVal dwMilliseconds As Integer)

    Private Sub Cancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Cancel.Click
        ' Both the read and the write side are closed before the form closes, matching the Open
        ' done in Load.
        CloseRead()
        CloseWrite()
        Me.Close()
    End Sub


    ''' <summary>
    ''' The caller must set VendorID, ProductID and the other public fields before showing the form,
    ''' since Load displays them and opens the device with them.
    ''' </summary>
    Private Sub Dialog1_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        OutputReportID(0).Text = "0"
        InputReportID(1).Text = "0"
        WriteBuffer(1).Text = ""
        ReadBuffer(0).Text = ""

        ' Str adds a leading space for non-negative numbers, e.g. Str(1234) gives " 1234".
        ProdID(0).Text = Str(ProductID)
        VendID(0).Text = Str(VendorID)
        SerNum(2).Text = SerialNumber
        DevName(1).Text = DeviceName

        InRptLen(3).Text = InputReportLen
        OutRptLen(4).Text = OutputReportLen

        'The VB6 function SetInterface needs to come before
        'SetCollection because SetInterface clears the collection setting 
        SetInterface([Interface])
        'Use SetCollection if you have multiple HID collections with the same VendorID and
        'ProductID and you need to communicate with other than the first device.  Typically
        'not required.
        SetCollection(Collection)

        Dim Res As Short
        ' True is passed here as the Integer -1.
        Res = Open(VendorID, ProductID, Manufacturer, SerialNumber, DeviceName, True)
        ' Any result but 1 disables Send, so SendData and ReadData never run without an open
        ' device.
        If Res <> 1 Then
            Send.Enabled = False
            WriteBuffer(1).Enabled = False
            ReadBuffer(0).Enabled = False
            OutputReportID(0).Enabled = False
            InputReportID(1).Enabled = False
            Status.Text = "Open() failed!"
            Status.Text = Status.Text & "  - This error typically occurs when you have selected a system device that is in use by the operating system.  "
            Status.Text = Status.Text & "For security purposes, Windows 2000/NT/XP retains exclusive access to all system devices including mice, keyboards, etc."
        Else
            Status.Text = "Open Completed!"
        End If

    End Sub

    Private Sub Send_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Send.Click
        ' The write runs before the read; with neither box checked the click does nothing.
        If chkWrite.CheckState = System.Windows.Forms.CheckState.Checked Then SendData()
        If chkRead.CheckState = System.Windows.Forms.CheckState.Checked Then ReadData()
    End Sub

    Private Sub SendData()
        Dim SourceArray() As String
        Dim X, I, Res As Short
        ' Buffer(1000) holds 1001 bytes, indexes 0 to 1000.
        Dim Buffer(1000) As Byte
        For X = 0 To 999
            Buffer(X) = &H0
        Next X

        Status.Text = ""
        Form1.MyRefreshCmd_Click(Nothing, New System.EventArgs())
        Buffer(0) = Val("&H" & OutputReportID(0).Text) And &HFF
        SourceArray = Split(WriteBuffer(1).Text, " ")
        For X = 0 To UBound(SourceArray)
            ' Data bytes start at index 1 because index 0 holds the report ID. "1F" becomes &H1F =
            ' 31, an empty token from a double space gives 0, and a value above FF keeps only its
            ' low byte, as the report ID does.
            Buffer(X + 1) = Val("&H" & SourceArray(X)) And &HFF
        Next X
        WriteBuffer(1).Text = ""
        WriteBuffer(1).Refresh()
        OutputReportID(0).Text = ""
        OutputReportID(0).Refresh()

        ' Hex gives no leading zero, so single digits are padded: Hex(10) is "A", shown as "0A".
        If Len(Hex(Buffer(0))) = 1 Then
            OutputReportID(0).Text = "0" & Hex(Buffer(0))
        Else
            OutputReportID(0).Text = Hex(Buffer(0))
        End If

        Dim WBuf(1000) As String
        For X = 1 To OutputReportLen - 1    'Note: The output report length includes the one byte report ID
            If Len(Hex(Buffer(X))) = 1 Then
                WBuf(X) = "0" & Hex(Buffer(X))
            Else
                WBuf(X) = Hex(Buffer(X))
            End If

            WriteBuffer(1).Text = WriteBuffer(1).Text & WBuf(X) & " "
        Next X

        'Example demonstrating repeated attempts to write if unable to complete
        I = 0
        Do
            ' Passing Buffer(0) by reference hands the DLL the start of the array: the report ID
            ' at index 0, then the data bytes.
            Res = Write(Buffer(0))
            I = I + 1
        Loop While I < 20 And Res = 0
        ' Only a zero result is reported as failure; any other value counts as success.
        If Res = 0 Then
            Status.Text = "Write failed!" & vbNewLine
        Else
            Status.Text = Status.Text & "Write completed successfully! " & vbNewLine
        End If

        'This technique was used to insure that each write would succeed.
        Status.Text = Status.Text & "Write/Read attempts: " & I & vbNewLine

        Form1.MyRefreshCmd_Click(Nothing, New System.EventArgs())
    End Sub

    Private Sub ReadData()
        Dim Res, X, I As Short
        Dim Buffer(1000) As Byte
        For X = 0 To 999
            Buffer(X) = &H0
        Next X

        Status.Text = ""
        Form1.MyRefreshCmd_Click(Nothing, New System.EventArgs())
        ReadBuffer(0).Text = ""
        ReadBuffer(0).Refresh()
        InputReportID(1).Text = ""
        InputReportID(1).Refresh()

        I = 1
        ' Read fills the array from Buffer(0), so the report ID lands at index 0 and data bytes
        ' from index 1. Only a result equal to InputReportLen counts as success.
        Res = Read(Buffer(0))


        If Res <> InputReportLen Then
            Status.Text = Status.Text & "Read failed!" & vbNewLine
        Else
            Status.Text = Status.Text & "Read completed successfully!" & vbNewLine
        End If
        Status.Text = Status.Text & "Write/Read attempts: " & I & vbNewLine

        ReadBuffer(0).Text = ""
        Form1.MyRefreshCmd_Click(Nothing, New System.EventArgs())
        If Len(Hex(Buffer(0))) = 1 Then
            InputReportID(1).Text = "0" & Hex(Buffer(0))
        Else
            InputReportID(1).Text = Hex(Buffer(0))
        End If

        Dim RBuf(1000) As String
        For X = 1 To InputReportLen - 1    'Subtract one from the input report length because
            'the report ID is not included in the value returned.
            If Len(Hex(Buffer(X))) = 1 Then
                RBuf(X) = "0" & Hex(Buffer(X))
            Else
                RBuf(X) = Hex(Buffer(X))
            End If

            ReadBuffer(0).Text = ReadBuffer(0).Text & RBuf(X) & " "
        Next X

    End Sub

End Class
