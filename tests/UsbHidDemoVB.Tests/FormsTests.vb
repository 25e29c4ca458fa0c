Imports Xunit

''' <summary>
''' The jobs of Form1 and Dialog1 through their default instances, as the program joins them.
''' </summary>
Public Class FormsTests
    Implements System.IDisposable

    ''' <summary>
    ''' xUnit builds a new FormsTests for each test, so every test gets its own Form1 default
    ''' instance between the constructor and Dispose.
    ''' </summary>
    Private ReadOnly Form As Global.UsbHidDemoVB.Form1

    Public Sub New()
        ' The device list is written before the default Form1 is first touched, so the form starts
        ' up listing these two devices.
        UseDevices(Loopback, Keyboard)
        Form = Global.UsbHidDemoVB.My.MyProject.Forms.Form1
        Form.Show()
    End Sub

    Public Sub Dispose() Implements System.IDisposable.Dispose
        ' Setting a My.Forms default instance to Nothing disposes that form, so the next test's
        ' access creates a fresh Form1.
        Global.UsbHidDemoVB.My.MyProject.Forms.Form1 = Nothing
        ' Lets the windows' destruction reach the display, where the next test looks for windows.
        System.Windows.Forms.Application.DoEvents()
    End Sub

    <Fact>
    Public Sub StartListsEveryDeviceAndMyRefreshShowsAChangedList()
        Assert.Equal(2, Form.DeviceList.Items.Count)
        ' Each row shows the line's fields up to the two report lengths, with hex IDs turned into
        ' decimal with a leading space: 0x04D8 becomes " 1240" and 0xC31C becomes " 49948".
        Assert.Equal({"Loopback Device", "Test Maker", " 1240", " 1", "LB01", " 9", " 9"}, Row(Form, 0))
        Assert.Equal({"USB Keyboard", "Test Maker", " 1133", " 49948", "KB01", " 9", " 2"}, Row(Form, 1))
        ' Open stays disabled until a row has been clicked.
        Assert.False(Form.OpenDev(0).Enabled)
        ClickRow(Form, 1)
        Assert.True(Form.OpenDev(0).Enabled)

        UseDevices(Keyboard)
        ' After a refresh the list no longer has a selected row, so Open is disabled again.
        Form.MyRefreshCmd.PerformClick()
        Assert.Equal(1, Form.DeviceList.Items.Count)
        Assert.Equal("USB Keyboard", Row(Form, 0)(0))
        Assert.False(Form.OpenDev(0).Enabled)
    End Sub

    <Fact>
    Public Sub OpenShowsTheChosenDevice()
        ' The checks run inside Dialog1's modal loop; a failed Assert is captured there and
        ' rethrown by OpenRow once the dialog has closed.
        OpenRow(Form, 0, Sub(Dialog)
                             Assert.Equal("Open Completed!", Dialog.Status.Text)
                             Assert.Equal(" 1", Dialog.ProdID(0).Text)
                             Assert.Equal(" 1240", Dialog.VendID(0).Text)
                             Assert.Equal("LB01", Dialog.SerNum(2).Text)
                             Assert.Equal("Loopback Device", Dialog.DevName(1).Text)
                             ' Unlike Form1's list, the dialog shows the report lengths without a
                             ' leading space.
                             Assert.Equal("9", Dialog.InRptLen(3).Text)
                             Assert.Equal("9", Dialog.OutRptLen(4).Text)
                             Assert.True(Dialog.Send.Enabled)
                         End Sub)
    End Sub

    <Fact>
    Public Sub WriteSendsTheReportPaddedToTheOutputReportLength()
        OpenRow(Form, 0, Sub(Dialog)
                             WriteReport(Dialog, "5", "1F 2 ab")
                             Assert.StartsWith("Write completed successfully!", Dialog.Status.Text)
                             Assert.Contains("Write/Read attempts: 1" & vbNewLine, Dialog.Status.Text)
                             Assert.Equal("05", Dialog.OutputReportID(0).Text)
                             ' The output report length of 9 is the report ID plus eight data
                             ' bytes. So "1F 2 ab" is padded with zeros to eight bytes, and both
                             ' fields are rewritten as two-digit uppercase hex.
                             Assert.Equal("1F 02 AB 00 00 00 00 00 ", Dialog.WriteBuffer(1).Text)

                             ' Values above FF, in either box, are sent as their low byte.
                             WriteReport(Dialog, "105", "1FF FFFF")
                             ' "105" is sent as 05, and "1FF" and "FFFF" are both sent as FF.
                             Assert.StartsWith("Write completed successfully!", Dialog.Status.Text)
                             Assert.Equal("05", Dialog.OutputReportID(0).Text)
                             Assert.Equal("FF FF 00 00 00 00 00 00 ", Dialog.WriteBuffer(1).Text)
                         End Sub)
    End Sub

    <Fact>
    Public Sub ReadReturnsTheReportWrittenThenFailsWhenNoneWaits()
        OpenRow(Form, 0, Sub(Dialog)
                             WriteReport(Dialog, "5", "1F 2 ab")
                             ' The loopback device hands back on the next read the report last
                             ' written, with the same report ID.
                             ReadReport(Dialog)
                             Assert.StartsWith("Read completed successfully!", Dialog.Status.Text)
                             Assert.Equal("05", Dialog.InputReportID(1).Text)
                             Assert.Equal("1F 02 AB 00 00 00 00 00 ", Dialog.ReadBuffer(0).Text)

                             ' That report has now been read, so with nothing queued the second
                             ' read fails.
                             ReadReport(Dialog)
                             Assert.StartsWith("Read failed!", Dialog.Status.Text)
                         End Sub)
    End Sub

    <Fact>
    Public Sub CancelClosesTheDeviceAndTheDialog()
        Dim Dialog As Global.UsbHidDemoVB.Dialog1 = Nothing
        OpenRow(Form, 0, Sub(Shown)
                             Dialog = Shown
                             WriteReport(Shown, "5", "1F")
                         End Sub)
        ' OpenRow has returned, so the dialog has closed; and the report written before Cancel can
        ' no longer be read, so the device has closed.
        Dim Buffer(1000) As Byte
        ' Passing Buffer(0) ByRef gives the native Read the address of the array's first byte, so
        ' it can fill the 1001-byte buffer.
        Assert.Equal(0, ReadStandIn(Buffer(0)))
    End Sub

    ''' <summary>
    ''' Calls the exported Read of the UsbHidApi library directly, outside any form.
    ''' </summary>
    Private Declare Function ReadStandIn Lib "UsbHidApi" Alias "Read" (ByRef pBuf As Byte) As Integer

    <Fact>
    Public Sub AfterAFailedOpenTheNextDeviceOpenedCanWriteAndRead()
        ' The keyboard line ends in 1, marking the device as held by the system, so opening it
        ' fails.
        OpenRow(Form, 1, Sub(Dialog)
                             ' After a failed open, Send and every report field are disabled.
                             Assert.StartsWith("Open() failed!", Dialog.Status.Text)
                             Assert.False(Dialog.Send.Enabled)
                             Assert.False(Dialog.WriteBuffer(1).Enabled)
                             Assert.False(Dialog.ReadBuffer(0).Enabled)
                             Assert.False(Dialog.OutputReportID(0).Enabled)
                             Assert.False(Dialog.InputReportID(1).Enabled)
                         End Sub)
        ' The failed open leaves nothing behind: the loopback device then opens, writes and reads
        ' normally.
        OpenRow(Form, 0, Sub(Dialog)
                             Assert.True(Dialog.Send.Enabled)
                             WriteReport(Dialog, "1", "AA")
                             ReadReport(Dialog)
                             Assert.Equal("01", Dialog.InputReportID(1).Text)
                             Assert.StartsWith("AA 00", Dialog.ReadBuffer(0).Text)
                         End Sub)
    End Sub

    <Fact>
    Public Sub OpenTakesTheInterfaceAndCollectionOfTheChosenRow()
        ' One device under four interface and collection pairs, the first two held by the system.
        Dim Combo As String = "Combo|Test Maker|CB01|0x1234|0x5678|9|9|"
        ' All four rows share the same name, IDs and serial number. Only rows 2 and 3 end in 0, so
        ' they can be opened only if Open uses the chosen row's interface and collection.
        UseDevices(Combo & "0|0|1", Combo & "1|0|1", Combo & "1|1|0", Combo & "2|0|0")
        Form.MyRefreshCmd.PerformClick()
        OpenRow(Form, 2, Sub(Dialog) Assert.Equal("Open Completed!", Dialog.Status.Text))
        OpenRow(Form, 3, Sub(Dialog) Assert.Equal("Open Completed!", Dialog.Status.Text))
    End Sub
End Class
