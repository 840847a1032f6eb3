Imports System.IO
Imports System.Net
Imports System.Net.Sockets

'The headset's states, the registration and the SMS inquiry.
Public Class PhoneTests
    ''' <summary>
    ''' Writes the file that the SystemState class polls every 500 ms, named by the property's
    ''' number. That class trims the value, so the trailing newline does no harm.
    ''' </summary>
    Private Shared Sub State(ByVal name As String, ByVal value As String)
        Dim folder As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "state")
        Directory.CreateDirectory(folder)
        File.WriteAllText(Path.Combine(folder, name), value & vbLf)
    End Sub

    <Fact()> _
    Sub HeadsetConnectingShowsAndAutoPlaysDisconnectingHides()
        ' 148 is BluetoothStereoConnected. It is set to 0 before the start so that the change to 1
        ' counts as a change and raises Changed.
        State("148", "0")
        Run("0,0,none,1,1,0,none", Sub(form)
                                       State("148", "1")
                                       Assert.True(Wait(Function() form.Visible))
                                       Assert.Equal(New String() {"試用版只有中廣流行網電台可聽"}, Messages)
                                       State("148", "0")
                                       Assert.True(Wait(Function() Not form.Visible))
                                   End Sub)
        ' Auto-play is off in field 3, so connecting shows the window but plays nothing and opens
        ' no box.
        Run("0,0,none,0,1,0,none", Sub(form)
                                       State("148", "1")
                                       Assert.True(Wait(Function() form.Visible))
                                       Assert.Empty(Messages)
                                   End Sub)
        ' Leaves the headset disconnected for the tests that follow.
        State("148", "0")
    End Sub

    <Fact()> _
    Sub TrackTitleShowsInTheMarquee()
        State("27", "")
        ' 27 is MediaPlayerTrackTitle. A title like Song.mp3 shows without its extension, and
        ' "News" shows as the station's name.
        Run("0,1,none,1,1,0,none", Sub(form)
                                       State("27", "Song.mp3")
                                       Assert.True(Wait(Function() form.showword = "Song"))
                                       State("27", "News")
                                       Assert.True(Wait(Function() form.showword = "中廣新聞網"))
                                   End Sub)
    End Sub

    <Fact()> _
    Sub RegisteringIsRefusedByTheLicenceService()
        ' Port 0 makes the system pick a free port. The listener is stopped so the service can
        ' bind that port.
        Dim free As New TcpListener(IPAddress.Loopback, 0)
        free.Start()
        Dim port As Integer = CType(free.LocalEndpoint, IPEndPoint).Port
        free.Stop()
        Dim service As New Process
        service.StartInfo = New ProcessStartInfo("mono", "LicenceService.exe " & port) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        service.Start()
        ' Reading the service's first printed line waits until it is listening, before any request
        ' is sent.
        Dim started As String = service.StandardOutput.ReadLine()
        ' The program's HTTP requests go through http_proxy to the service on this port.
        Environment.SetEnvironmentVariable("http_proxy", "http://127.0.0.1:" & port)
        Try
            Run(Nothing, Sub(form)
                             ' With the serial box empty, the click shows no box at all.
                             Click(form.Button9)
                             Assert.Empty(Messages)
                             form.TextBox2.Text = "SERIAL-1"
                             Click(form.Button9)
                             ' The service answers PASSERROR. That must give the refusal message,
                             ' enable the button again and leave no registration matching the
                             ' device ID.
                             Assert.Equal(New String() {"這不是正式版帳號"}, Messages)
                             Assert.True(form.Button9.Enabled)
                             Assert.NotEqual(SmartDeviceProject1.deviceid.GetDeviceID(), form.loadreg())
                         End Sub)
        Finally
            ' Killing the process in Finally stops the service even when an assertion fails.
            service.Kill()
        End Try
        ' After the kill, ReadToEnd returns everything the service printed. The space after
        ' SERIAL-1 comes before the HTTP version in the request line, so it shows that the serial
        ' ends the query.
        Assert.Contains("enewsm.asp?ord=check&myemail=SERIAL-1 ", service.StandardOutput.ReadToEnd())
    End Sub

    <Fact()> _
    Sub SmsInquirySendsOnlyWhenConfirmed()
        Dim printed As New StringWriter
        Dim console As TextWriter = System.Console.Out
        ' SmsMessage.Send prints to standard output, so capturing Console.Out records what was
        ' sent.
        System.Console.SetOut(printed)
        Try
            Run(Nothing, Sub(form)
                             form.TextBox3.Text = "Hello"
                             ' Answering the confirmation with No must send nothing. Answering
                             ' with Yes sends it, and two boxes have then been answered in all.
                             Reply = DialogResult.No
                             Click(form.Button1)
                             Assert.Equal("", printed.ToString())
                             Reply = DialogResult.Yes
                             Click(form.Button1)
                             Assert.Equal(2, Messages.Count)
                         End Sub)
        Finally
            System.Console.SetOut(console)
        End Try
        Assert.Equal("SMS to 0900000000: Hello" & Environment.NewLine, printed.ToString())
    End Sub
End Class
