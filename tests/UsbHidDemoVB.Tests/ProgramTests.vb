Imports Xunit

''' <summary>
''' Jobs that end the program with End: they run the built program as a child process on the
''' display and answer its windows with xdotool.
''' </summary>
Public Class ProgramTests
    ''' <summary>Starts the program on a device list, lets Answer act, and returns its exit code.</summary>
    Private Shared Function RunProgram(ByVal DeviceList As String, ByVal Answer As System.Action) As Integer
        Dim Info As New System.Diagnostics.ProcessStartInfo("mono", """" & GetType(Global.UsbHidDemoVB.Form1).Assembly.Location & """")
        Info.UseShellExecute = False
        Info.EnvironmentVariables("USBHIDAPI_DEVICES") = DeviceList
        Using Program As System.Diagnostics.Process = System.Diagnostics.Process.Start(Info)
            Try
                Answer()
                Assert.True(Program.WaitForExit(30000), "The program did not end.")
                Return Program.ExitCode
            Finally
                If Not Program.HasExited Then Program.Kill()
            End Try
        End Using
    End Function

    ''' <summary>Runs xdotool and returns what it prints.</summary>
    Private Shared Function XDoTool(ByVal Arguments As String) As String
        Dim Info As New System.Diagnostics.ProcessStartInfo("xdotool", Arguments)
        Info.UseShellExecute = False
        Info.RedirectStandardOutput = True
        Using Tool As System.Diagnostics.Process = System.Diagnostics.Process.Start(Info)
            Dim Output As String = Tool.StandardOutput.ReadToEnd()
            Tool.WaitForExit()
            Return Output.Trim()
        End Using
    End Function

    ''' <summary>Waits up to 30 seconds for a visible window whose name fits the pattern.</summary>
    Private Shared Function FindWindow(ByVal Pattern As String) As String
        Dim Deadline As Date = Now.AddSeconds(30)
        Do
            Dim Found As String = XDoTool("search --onlyvisible --name """ & Pattern & """")
            If Found <> "" Then Return Split(Found, vbLf)(0)
            System.Threading.Thread.Sleep(200)
        Loop While Now < Deadline
        Throw New Xunit.Sdk.XunitException("No window " & Pattern)
    End Function

    <Fact>
    Public Sub WithNoDeviceTheProgramSaysSoAndEnds()
        Assert.Equal(0, RunProgram(UseDevices(), Sub()
                                                     Dim Box As String = FindWindow("^UsbHidDemoVB$")
                                                     Assert.NotEqual("", XDoTool("search --onlyvisible --name ""^OK$"""))
                                                     Assert.Equal("", XDoTool("search --onlyvisible --name ""USB HID Device List"""))
                                                     XDoTool("key --window " & Box & " Return")
                                                 End Sub))
    End Sub

    <Fact>
    Public Sub CancelEndsTheProgram()
        Assert.Equal(0, RunProgram(UseDevices(Loopback), Sub()
                                                             FindWindow("USB HID Device List")
                                                             XDoTool("mousemove --window " & FindWindow("^&Cancel$") & " 10 10 click 1")
                                                         End Sub))
    End Sub
End Class
