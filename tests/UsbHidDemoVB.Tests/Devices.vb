''' <summary>
''' Device lists for the UsbHidApi stand-in, and the ways a user drives the program's forms.
''' </summary>
Friend Module Devices
    Public Const Loopback As String = "Loopback Device|Test Maker|LB01|0x04D8|0x0001|9|9|0|0|0"
    Public Const Keyboard As String = "USB Keyboard|Test Maker|KB01|0x046D|0xC31C|9|2|0|0|1"

    ''' <summary>Writes a device list and points the UsbHidApi stand-in at it.</summary>
    Public Function UseDevices(ByVal ParamArray Lines() As String) As String
        Dim Path As String = System.IO.Path.GetTempFileName()
        System.IO.File.WriteAllLines(Path, Lines)
        System.Environment.SetEnvironmentVariable("USBHIDAPI_DEVICES", Path)
        Return Path
    End Function

    ''' <summary>The texts of a row of Form1's list.</summary>
    Public Function Row(ByVal Form As Global.UsbHidDemoVB.Form1, ByVal Index As Integer) As String()
        Dim Texts As New System.Collections.Generic.List(Of String)
        For Each SubItem As System.Windows.Forms.ListViewItem.ListViewSubItem In Form.DeviceList.Items(Index).SubItems
            Texts.Add(SubItem.Text)
        Next
        Return Texts.ToArray()
    End Function

    ''' <summary>Clicks a row of Form1's list.</summary>
    Public Sub ClickRow(ByVal Form As Global.UsbHidDemoVB.Form1, ByVal Index As Integer)
        Form.DeviceList.Items(Index).Focused = True
        Form.DeviceList.Items(Index).Selected = True
        GetType(System.Windows.Forms.Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Form.DeviceList, {System.EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Clicks a row of Form1's list and Open, runs Steps once Dialog1's modal loop is idle, then
    ''' clicks its Cancel. Returns once Open's click has returned.
    ''' </summary>
    Public Sub OpenRow(ByVal Form As Global.UsbHidDemoVB.Form1, ByVal Index As Integer, ByVal Steps As System.Action(Of Global.UsbHidDemoVB.Dialog1))
        Dim Failure As System.Runtime.ExceptionServices.ExceptionDispatchInfo = Nothing
        Dim Idle As System.EventHandler = Nothing
        Idle = Sub()
                   RemoveHandler System.Windows.Forms.Application.Idle, Idle
                   Dim Dialog As Global.UsbHidDemoVB.Dialog1 = Global.UsbHidDemoVB.My.MyProject.Forms.Dialog1
                   Try
                       Steps(Dialog)
                   Catch ex As System.Exception
                       Failure = System.Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(ex)
                   End Try
                   Dialog.Cancel(0).PerformClick()
               End Sub
        AddHandler System.Windows.Forms.Application.Idle, Idle
        ClickRow(Form, Index)
        Form.OpenDev(0).PerformClick()
        If Failure IsNot Nothing Then Failure.Throw()
    End Sub

    ''' <summary>Types a report into Dialog1's write fields and sends it, with only the Write box checked.</summary>
    Public Sub WriteReport(ByVal Dialog As Global.UsbHidDemoVB.Dialog1, ByVal ReportID As String, ByVal Data As String)
        Dialog.chkWrite.Checked = True
        Dialog.chkRead.Checked = False
        Dialog.OutputReportID(0).Text = ReportID
        Dialog.WriteBuffer(1).Text = Data
        Dialog.Send.PerformClick()
    End Sub

    ''' <summary>Sends with only the Read box checked.</summary>
    Public Sub ReadReport(ByVal Dialog As Global.UsbHidDemoVB.Dialog1)
        Dialog.chkWrite.Checked = False
        Dialog.chkRead.Checked = True
        Dialog.Send.PerformClick()
    End Sub
End Module
