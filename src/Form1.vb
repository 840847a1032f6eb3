Imports System.Net
Imports System.IO
Imports System.Text
Imports System.Runtime.InteropServices
Imports Microsoft.Win32
Imports Microsoft.WindowsMobile.Status
Public Class Form1
    <DllImport("coredll.dll", SetLastError:=True)> _
    Public Shared Function SendMessage(ByVal hWnd As IntPtr, ByVal Msg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As IntPtr
    End Function
    Public Const WM_CLOSE = &H10
    Public Const WM_KEYDOWN = &H100
    Public Const VK_RETURN = 13
    Public musicpath As String
    Const SW_HIDE = 0
    Const SW_SHOWNORMAL = 1
    Const SW_SHOW = 5
    Public Shared Sub ShowApp(ByVal formname As String)
        Dim h As IntPtr
        h = FindWindow(Nothing, formname)
        ShowWindow(h, SW_SHOW)
    End Sub
    Public Shared Sub HideApp(ByVal formname As String)
        Dim h As IntPtr
        h = FindWindow(Nothing, formname)
        ShowWindow(h, SW_HIDE)
    End Sub
    Public Shared Sub closeApp(ByVal formname As String)
        Dim h As IntPtr
        h = FindWindow(Nothing, formname)
        SendMessage(h, WM_CLOSE, 0, 0)
    End Sub
    Public Shared Sub tee()
        Form1.Text = "a2dp2"
    End Sub

    <DllImport("coredll.dll", CharSet:=CharSet.Auto)> _
    Private Shared Function FindWindow(ByVal lpClassName As String, ByVal lpWindowName As String) As IntPtr
    End Function
    <DllImport("coredll.dll", CharSet:=CharSet.Auto)> _
    Private Shared Function ShowWindow(ByVal hwnd As IntPtr, ByVal nCmdShow As Integer) As Boolean
    End Function

    <DllImport("coredll.dll", CharSet:=CharSet.Auto)> _
    Private Shared Function EnableWindow(ByVal hwnd As System.IntPtr, ByVal enabled As Boolean) As Boolean
    End Function

    Private Function GetEmbededResource(ByVal ResourceName As String) As Byte()
        Dim stream1 As IO.Stream
        stream1 = System.Reflection.Assembly.GetExecutingAssembly.GetManifestResourceStream(ResourceName)

        Return ToBytes(stream1)
    End Function
    Private Function ToBytes(ByVal stream As IO.Stream) As Byte()
        Dim old As Long = stream.Position

        stream.Position = 0
        Dim ret(stream.Length - 1) As Byte
        stream.Read(ret, 0, ret.Length)


        stream.Position = old
        Return ret
    End Function

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs)
        Application.DoEvents()

        Application.DoEvents()
    End Sub

    Private Sub Form1_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

    End Sub

    Private Sub Form1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Click


    End Sub

    Private Sub Form1_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate

    End Sub

    Private Sub Form1_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged

    End Sub

    Private Sub Form1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus

    End Sub

    Private Sub Form1_HandleCreated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.HandleCreated

    End Sub

    Private Sub Form1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp

    End Sub

    Public ennowmp3 As String = "none"
    Public enwhichnow As String = "1"
    Public enradioindex As String = "none"
    Public entvindex As String = "none"
    Public enisa2dpauto As String = "1"
    Public enisa2dpshuffle As String = "1"

    Public enistv As String = "0"
    Public first As Boolean = True
    Private WithEvents NTF As New Microsoft.WindowsCE.Forms.Notification
    Private WithEvents notif As New OpenNETCF.Windows.Forms.NotifyIcon

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        On Error Resume Next
        showword = "歡迎使用"
        Application.DoEvents()


        Application.DoEvents()
        notif.Text = "立體聲藍芽耳機-星辰科技"

        notif.Icon = My.Resources.Resource1.藍芽
        notif.Visible = True

        Application.DoEvents()

        Dim writerKey As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\fentatia", True)

        Dim nowspilt As String = writerKey.GetValue("now")
        writerKey.Close()
        Dim ss() As String = Split(nowspilt, ",")

        enwhichnow = ss(0)

        ennowmp3 = ss(2)
        enisa2dpauto = ss(3)
        If enisa2dpauto = "1" Then
            CheckBox2.Checked = True
        Else
            CheckBox2.Checked = False

        End If

        enisa2dpshuffle = ss(4)
        If enisa2dpshuffle = "1" Then
            CheckBox1.Checked = True
        Else
            CheckBox1.Checked = False
        End If
        enistv = ss(5)
        If enistv = "1" Then
            RadioButton2.Checked = True

        ElseIf enistv = "0" Then
            RadioButton1.Checked = True
        End If

        'file sam path
        Dim hpath As String
        Dim isTvOrRadioFilePath As String
        Dim fullPath As String = System.Reflection.Assembly.GetExecutingAssembly().GetName().CodeBase
        hpath = Path.GetDirectoryName(New Uri(fullPath).LocalPath)
        If enistv = "0" Then
            isTvOrRadioFilePath = (hpath & "\music.txt").Replace("\", "/")
        ElseIf enistv = "1" Then
            isTvOrRadioFilePath = (hpath & "\tv.txt").Replace("\", "/")
        End If

        Dim strstr As String
        Dim sr As New StreamReader(isTvOrRadioFilePath)
        strstr = sr.ReadToEnd
        sr.Close()

        radiolist = Split(strstr, vbNewLine)


        Dim tel As String


        ComboBox1.Items.Clear()
        For Each tel In radiolist
            Dim tes() As String
            tes = Split(tel, "#")

            If tes(2).Length > 0 Then
                ComboBox1.Items.Add(tes(2))
            End If

        Next

        enradioindex = ss(1)
        entvindex = ss(6)
        If enistv = "0" Then
            If enradioindex <> "none" Then
                ComboBox1.SelectedIndex = Val(enradioindex)
            End If

        ElseIf enistv = "1" Then
            If entvindex <> "none" Then
                ComboBox1.SelectedIndex = Val(entvindex)
            End If


        End If


        Timer1.Enabled = True



    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Application.Exit()
    End Sub


    Private Sub Button3_Click(ByVal sender As Object, ByVal e As EventArgs)

        On Error Resume Next

        Dim sendweb As New Uri("http://stationlist.example/pda/radiotv.asp#R1")
        WebBrowser1.Navigate(sendweb)


    End Sub
    Private Sub NTF_BalloonChanged(ByVal sender As Object, ByVal e As Microsoft.WindowsCE.Forms.BalloonChangedEventArgs) Handles NTF.BalloonChanged
        MsgBox("change")
    End Sub

    Private Sub notif_Click(ByVal sender As Object, ByVal e As EventArgs) Handles notif.Click
        Application.DoEvents()
        Me.Show()
        Application.DoEvents()

    End Sub

    Private Sub notif_Disposed(ByVal sender As Object, ByVal e As EventArgs) Handles notif.Disposed
    End Sub

    Private Sub notif_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles notif.DoubleClick
    End Sub

    Private Sub WebBrowser1_DocumentCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs)

    End Sub

    Private Sub Form1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.TextChanged

    End Sub
    Public showword As String

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        If first Then
            first = False
            Me.Hide()
        End If
        Dim handle1, handle2 As IntPtr
        handle1 = FindWindow(Nothing, "下載檔案")
        If handle1.ToInt32 > 0 Then
            SendMessage(handle1, WM_KEYDOWN, VK_RETURN, 0)
        End If

        handle2 = FindWindow(Nothing, "Windows Media")
        If handle2.ToInt32 > 0 Then

            ShowWindow(handle2, SW_HIDE)
        End If

        Label8.Text = Marquee2(showword, 70)
        Application.DoEvents()

    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PictureBox1_Click(ByVal sender As Object, ByVal e As EventArgs)

    End Sub

    Private Sub PictureBox2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox2.Click
        enwhichnow = "0"
        savestate()

    End Sub
    Public Sub radiostream(ByVal haddress As String, ByVal ishinet As Boolean)
        If ishinet Then


            If Not haddress Like "http*" And Not haddress Like "mms*" Then
                Dim sendweb As New Uri("http://apply.radioservice.example/hinetradio.asp?id=" & haddress & "&my=" & deviceid.GetDeviceID())
                WebBrowser1.Navigate(sendweb)
            Else
                Dim sendweb As New Uri(haddress)
                WebBrowser1.Navigate(sendweb)
            End If
            Timer1.Enabled = True
        End If
    End Sub
    Private Sub Button2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Application.Exit()
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub


    Private Sub Button3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        If RadioButton2.Checked Then
            enistv = "1"
            If ComboBox1.SelectedIndex <> -1 Then
                entvindex = ComboBox1.SelectedIndex
            End If

        Else
            enistv = "0"
            If ComboBox1.SelectedIndex <> -1 Then
                enradioindex = ComboBox1.SelectedIndex
            End If

        End If

        savestate()


    End Sub

    Private Sub PictureBox3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox3.Click
        enwhichnow = "1"
        savestate()


    End Sub



    Private Sub Button1_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error Resume Next

        '******拾取電台檔案並且寫入music.txt

        Dim str As String = "http://apply.radioservice.example/radiolist.htm"
        Dim elstr As String
        Dim objHttpRequest As HttpWebRequest = WebRequest.Create(str)
        Dim objHttpResponse As HttpWebResponse

        objHttpResponse = objHttpRequest.GetResponse
        '将HTTP相应返回的目标数据读入StreamReader
        Dim sr As New StreamReader(objHttpResponse.GetResponseStream, System.Text.Encoding.GetEncoding(950))
        elstr = sr.ReadToEnd
        sr.Close()

        radiolist = Split(elstr, vbNewLine)

        For Each tel In radiolist
            Dim tes() As String
            tes = Split(tel, "#")

            If tes(2).Length > 2 Then
                ComboBox1.Items.Add(tes(2))
            End If

        Next

        Dim hpath As String
        Dim fullPath As String = System.Reflection.Assembly.GetExecutingAssembly().GetName().CodeBase
        hpath = Path.GetDirectoryName(New Uri(fullPath).LocalPath)
        Dim sw As New StreamWriter(hpath & "\music.txt")

        sw.Write(elstr)
        sw.Close()


    End Sub

    Private Sub WebBrowser1_DocumentCompleted_1(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted

    End Sub
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error Resume Next

        Dim handle2 As IntPtr
        handle2 = FindWindow(Nothing, "Windows Media")
        If handle2 <> 0 Then
            closeApp("Windows Media")
        End If

        Application.Exit()
    End Sub

    Private Sub LinkLabel1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles LinkLabel1.Click

    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error Resume Next
        Application.DoEvents()
        If ComboBox1.SelectedIndex <> -1 Then

            Dim tes() As String

            tes = Split(radiolist(ComboBox1.SelectedIndex), "#")

            enradioindex = ComboBox1.SelectedIndex.ToString
            enwhichnow = "0"

            savestate()
            radiostream(tes(1), True)


        End If

    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Shell("\windows\wmplayer.exe http://grm.cdn.hinet.net/media/hich/playmms.asp?mmsurl=mms://live.media.hinet.net/Radio_HITFM-TC?hich{HINET_APP_ID}", AppWinStyle.Hide)
    End Sub

    Private Sub a2dptitle_Changed(ByVal sender As System.Object, _
                                ByVal args As ChangeEventArgs) Handles a2dptitle.Changed

        On Error Resume Next
        If args.NewValue.ToString.Contains(".mp3") Or args.NewValue.ToString.Contains(".wma") Then
            showword = Replace(Replace(args.NewValue.ToString, ".mp3", ""), ".wma", "")
        Else
            showword = ComboBox1.Text
        End If


    End Sub


    Private Sub Button4_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim handle2 As IntPtr
        handle2 = FindWindow(Nothing, "Windows Media")
        If handle2.ToInt32 > 0 Then
            closeApp("Windows Media")
        End If

        Application.Exit()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim dd As New Form2
        dd.Show()


    End Sub

    Private Sub p_Disposed(ByVal sender As Object, ByVal e As EventArgs) Handles p.Disposed

    End Sub
    Private Sub p_Exited(ByVal sender As Object, ByVal e As EventArgs) Handles p.Exited

    End Sub
    Public WithEvents p As System.Diagnostics.Process

    Private Sub Button7_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        enwhichnow = "1"
        savestate()
        If ennowmp3 <> "none" Then
            System.Diagnostics.Process.Start(ennowmp3.Replace("\", "/"))


        End If

    End Sub
    Dim b As Integer
    Dim c As Integer
    Private Function Marquee(ByVal MyText As String, ByVal Num As Integer) As String

        Dim StrOut As String

        StrOut = Space(Num)
        b += c
        If b > (Num - Len(MyText)) Then c = -1
        If b < 1 Then
            b = 2
            c = 1
        End If
        Mid(StrOut, b, Len(MyText)) = MyText
        Marquee = StrOut
    End Function
    Public Function loadreg() As String
        On Error Resume Next

        Dim subreg As Microsoft.Win32.RegistryKey
        subreg = Registry.CurrentUser.OpenSubKey("Software\fentatia", True)
        Dim regvalue As String
        regvalue = subreg.GetValue("yes")


        subreg.Close()
        Return regvalue


    End Function
    Public Sub savereg()
        On Error Resume Next
        Dim reg As Microsoft.Win32.RegistryKey
        reg = Registry.CurrentUser.OpenSubKey("Software", True)
        reg = reg.CreateSubKey("fentatia")

        reg.SetValue("yes", deviceid.GetDeviceID, RegistryValueKind.String)

        reg.Close()
    End Sub
    Public Sub savestate()
        On Error Resume Next
        Dim reg As Microsoft.Win32.RegistryKey
        reg = Registry.CurrentUser.CreateSubKey("Software\fentatia")

        reg.SetValue("now", enwhichnow & "," & enradioindex & "," & ennowmp3 & "," & enisa2dpauto & "," & _
                              enisa2dpshuffle & "," & enistv & "," & entvindex, RegistryValueKind.String)

        reg.Close()
    End Sub
    Dim d As Integer
    Private Function Marquee2(ByVal MyText As String, ByVal Num As Integer) As String
        d += 1
        Dim StrOut As String
        StrOut = Space(Num) & MyText & Space(Num)

        If d > Num * 2 - 2 Then
            d = 1
        End If
        Marquee2 = Mid(StrOut, d)

    End Function

    Private Sub Label8_ParentChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Label8.ParentChanged

    End Sub
    Private Sub CheckBox3_CheckStateChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox3.CheckStateChanged
        If CheckBox3.Checked Then
            Timer3.Enabled = True
        Else
            Timer3.Enabled = False
        End If


    End Sub

    Private Sub CheckBox1_CheckStateChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox1.CheckStateChanged
        If Not first Then


            If CheckBox1.Checked Then
                Dim key As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\MediaPlayer\Preferences", True)
                key.SetValue("shuffle", 1, RegistryValueKind.DWord)

                key.Close()
                enisa2dpshuffle = "1"

                savestate()
            Else
                Dim key As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\MediaPlayer\Preferences", True)
                key.SetValue("shuffle", 0, RegistryValueKind.DWord)
                key.Close()

                enisa2dpshuffle = "0"

                savestate()
            End If

        End If


    End Sub

    Private Sub CheckBox2_CheckStateChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox2.CheckStateChanged
        If Not first Then


            If CheckBox2.Checked Then
                enisa2dpauto = "1"
                savestate()

            Else
                enisa2dpauto = "0"
                savestate()
            End If
        End If
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)




    End Sub

    Private Sub rtrhrPictureBox8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error Resume Next
        Application.DoEvents()

        If ComboBox1.SelectedIndex <> -1 Then

            Dim tes() As String

            tes = Split(radiolist(ComboBox1.SelectedIndex), "#")

            enradioindex = ComboBox1.SelectedIndex.ToString
            enwhichnow = "0"

            savestate()
            radiostream(tes(1), True)


        End If


    End Sub

    Private Sub trhtrPictureBox9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        enwhichnow = "1"
        savestate()
        If ennowmp3 <> "none" Then
            System.Diagnostics.Process.Start(ennowmp3.Replace("\", "/"))

        End If

    End Sub


    Private Sub PictureBox10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error Resume Next

        If loadreg() <> deviceid.GetDeviceID() Then

            MsgBox("您還未註冊")
            Exit Sub

        End If
        Dim str As String = "http://apply.radioservice.example/radiolist.htm"
        Dim elstr As String
        Dim objHttpRequest As HttpWebRequest = WebRequest.Create(str)
        Dim objHttpResponse As HttpWebResponse

        objHttpResponse = objHttpRequest.GetResponse
        '将HTTP相应返回的目标数据读入StreamReader
        Dim sr As New StreamReader(objHttpResponse.GetResponseStream, System.Text.Encoding.GetEncoding(950))
        elstr = sr.ReadToEnd
        sr.Close()

        radiolist = Split(elstr, vbNewLine)

        For Each tel In radiolist
            Dim tes() As String
            tes = Split(tel, "#")

            If tes(2).Length > 2 Then
                ComboBox1.Items.Add(tes(2))
            End If

        Next

        Dim hpath As String
        Dim fullPath As String = System.Reflection.Assembly.GetExecutingAssembly().GetName().CodeBase
        hpath = Path.GetDirectoryName(New Uri(fullPath).LocalPath)
        Dim sw As New StreamWriter(hpath & "\music.txt")

        sw.Write(elstr)
        sw.Close()



    End Sub

    Private Sub dfbfbdPictureBox11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If loadreg() <> deviceid.GetDeviceID() Then

            MsgBox("您還未註冊")
            Exit Sub

        End If
        Dim dd As New Form2
        dd.Show()


    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        On Error Resume Next


        If TextBox2.Text = "" Then
            Exit Sub
        End If
        Button9.Enabled = False

        Dim objhtml As String
        Dim str As String = "http://radioservice.example/order/radio/enewsm.asp?ord=check&myemail=" & TextBox2.Text
        Dim objHttpRequest As HttpWebRequest = WebRequest.Create(str)
        Dim objHttpResponse As HttpWebResponse

        objHttpResponse = objHttpRequest.GetResponse
        '将HTTP相应返回的目标数据读入StreamReader
        Dim sr As New StreamReader(objHttpResponse.GetResponseStream, System.Text.Encoding.GetEncoding(950))
        objhtml = sr.ReadToEnd
        objHttpResponse.Close()
        sr.Close()

        If objhtml = "YESBUTNOREG" Then
            Dim objhtml2 As String
            Dim str2 As String = "http://radioservice.example/order/radio/enewsm2.asp?ord=update&myemail=" & TextBox2.Text & "&info=" & deviceid.GetDeviceID()
            Dim objHttpRequest2 As HttpWebRequest = WebRequest.Create(str2)
            Dim objHttpResponse2 As HttpWebResponse

            objHttpResponse2 = objHttpRequest2.GetResponse
            '将HTTP相应返回的目标数据读入StreamReader
            Dim sr2 As New StreamReader(objHttpResponse2.GetResponseStream, System.Text.Encoding.GetEncoding(950))
            objhtml2 = sr2.ReadToEnd
            objHttpResponse2.Close()
            sr2.Close()
            If objhtml2 = "YESREGNOW" Then
                savereg()
                MsgBox("註冊成功", MsgBoxStyle.ApplicationModal, "註冊成功")

            Else

                MsgBox("註冊失敗,帳號錯誤或無連線")
            End If
        ElseIf objhtml = "PASSERROR" Then
            MsgBox("這不是正式版帳號", MsgBoxStyle.ApplicationModal, "帳號輸入")
        ElseIf objhtml = "YESREG" Then
            MsgBox("您已註冊了")
        ElseIf objhtml = "NOTHESAMEINF" Then
            MsgBox("本序號已被註冊")
        End If

        Button9.Enabled = True

    End Sub
    Private Sub reg(ByVal ss As String)
        Dim objhtml As String
        Dim str2 As String = "http://radioservice.example/order/radio/enewsm2.asp?ord=update&myemail=" & ss & "&info=" & deviceid.GetDeviceID()
        Dim objHttpRequest2 As HttpWebRequest = WebRequest.Create(str2)
        Dim objHttpResponse2 As HttpWebResponse

        objHttpResponse2 = objHttpRequest2.GetResponse
        '将HTTP相应返回的目标数据读入StreamReader
        Dim sr2 As New StreamReader(objHttpResponse2.GetResponseStream, System.Text.Encoding.GetEncoding(950))
        objhtml = sr2.ReadToEnd
        If objhtml = "YESREGNOW" Then
            savereg()
            MsgBox("註冊成功", MsgBoxStyle.ApplicationModal, "註冊成功")

        Else

            MsgBox("註冊失敗,帳號錯誤或無連線")
        End If

    End Sub
    Private Sub upword(ByVal sayword As String)

        Dim sendweb As New Uri("http://radioservice.example/order/radio/enewsm2.asp?ord=updateword&myword=" & Uri.EscapeDataString(sayword) & "&info=" & deviceid.GetDeviceID())
        WebBrowser1.Navigate(sendweb)
    End Sub

    Private Function downword() As String
        On Error Resume Next
        Dim objhtml As String
        Dim str2 As String = "http://radioservice.example/order/radio/enewsm2.asp?ord=readword"
        Dim objHttpRequest2 As HttpWebRequest = WebRequest.Create(str2)
        Dim objHttpResponse2 As HttpWebResponse

        objHttpResponse2 = objHttpRequest2.GetResponse
        '将HTTP相应返回的目标数据读入StreamReader
        Dim sr2 As New StreamReader(objHttpResponse2.GetResponseStream, System.Text.Encoding.GetEncoding(950))
        objhtml = sr2.ReadToEnd
        objHttpResponse2.Close()
        sr2.Close()
        Return objhtml

    End Function
    Private Sub Button1_Click_3(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Label8.Text = Marquee2(showword, 70)

    End Sub

    Private Sub PictureBox5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.Click


    End Sub

    Private Sub PictureBox5_Disposed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.Disposed

    End Sub

    Private Sub TabPage2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage2.Click

    End Sub

    Private Sub Button1_Click_4(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub fthjytyjtPictureBox12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error Resume Next
        Application.DoEvents()

        If ComboBox1.SelectedIndex <> -1 Then

            Dim tes() As String

            tes = Split(radiolist(ComboBox1.SelectedIndex), "#")

            enradioindex = ComboBox1.SelectedIndex.ToString
            enwhichnow = "0"

            savestate()
            radiostream(tes(1), True)


        End If

    End Sub

    Private Sub PictureBox12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox12.Click
        On Error Resume Next

        If loadreg() <> deviceid.GetDeviceID() Then

        End If
        Application.DoEvents()

        If ComboBox1.SelectedIndex <> -1 Then

            Dim tes() As String

            tes = Split(radiolist(ComboBox1.SelectedIndex), "#")

            enradioindex = ComboBox1.SelectedIndex.ToString
            enwhichnow = "0"
            If RadioButton2.Checked Then
                enistv = "1"
            Else
                enistv = "0"

            End If
            savestate()
            If RadioButton2.Checked Then
                PictureBox11_Click(Nothing, Nothing)

                If loadreg() <> deviceid.GetDeviceID() Then
                    MsgBox("試用版只有中廣流行網電台可聽")
                    showword = "試用版只有中廣流行網電台可聽"
                    radiostream("000009", True)

                Else
                    AxWindowsMediaPlayer1.fullScreen = False
                    AxWindowsMediaPlayer1.URL = tes(1)
                    showword = tes(2)

                End If
            Else
                PictureBox11_Click(Nothing, Nothing)

                If loadreg() <> deviceid.GetDeviceID() Then
                    MsgBox("試用版只有中廣流行網電台可聽")
                    showword = "試用版只有中廣流行網電台可聽"
                    radiostream("000009", True)

                Else
                    showword = tes(2)
                    radiostream(tes(1), True)

                End If

            End If

        End If

    End Sub

    Private Sub PictureBox8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox8.Click
        enwhichnow = "1"
        savestate()
        If ennowmp3 <> "none" Then
            System.Diagnostics.Process.Start("xdg-open", """" & ennowmp3.Replace("\", "/") & """")


        End If

    End Sub

    Private Sub PictureBox9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox9.Click
        On Error Resume Next
        If loadreg() <> deviceid.GetDeviceID() Then

            MsgBox("您還未註冊")
            Exit Sub

        End If
        Dim str As String
        If RadioButton1.Checked Then
            str = "http://apply.radioservice.example/radiolist.htm"
        ElseIf RadioButton2.Checked Then
            str = "http://apply.radioservice.example/tvlist.htm"
        End If
        Dim elstr As String
        Dim objHttpRequest As HttpWebRequest = WebRequest.Create(str)
        Dim objHttpResponse As HttpWebResponse

        objHttpResponse = objHttpRequest.GetResponse
        '将HTTP相应返回的目标数据读入StreamReader
        Dim sr As New StreamReader(objHttpResponse.GetResponseStream, System.Text.Encoding.GetEncoding(950))
        elstr = sr.ReadToEnd
        sr.Close()

        radiolist = Split(elstr, vbNewLine)
        ComboBox1.Items.Clear()
        For Each tel In radiolist
            Dim tes() As String
            tes = Split(tel, "#")

            If tes(2).Length > 0 Then
                ComboBox1.Items.Add(tes(2))
            End If

        Next

        Dim hpath As String
        Dim fullPath As String = System.Reflection.Assembly.GetExecutingAssembly().GetName().CodeBase
        hpath = Path.GetDirectoryName(New Uri(fullPath).LocalPath)
        If RadioButton1.Checked Then
            Dim sw As New StreamWriter(hpath & "\music.txt")

            sw.Write(elstr)
            sw.Close()
        ElseIf RadioButton2.Checked Then
            Dim sw As New StreamWriter(hpath & "\tv.txt")

            sw.Write(elstr)
            sw.Close()

        End If


    End Sub

    Private Sub PictureBox10_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox10.Click
        Dim dd As New Form2
        dd.Show()


    End Sub

    Private Sub Button1_Click_5(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim ok As MsgBoxResult = MsgBox("按確定後會傳送一封簡訊,是否確定", MsgBoxStyle.YesNo, "確認")


        If ok = MsgBoxResult.Yes Then
            Dim msg As Microsoft.WindowsMobile.PocketOutlook.SmsMessage
            msg = New Microsoft.WindowsMobile.PocketOutlook.SmsMessage("0900000000", TextBox3.Text)
            msg.Send()

        End If

    End Sub

    Private Sub Label2_ParentChanged(ByVal sender As Object, ByVal e As EventArgs)

    End Sub

    Private Sub PictureBox13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox13.Click

        If loadreg() <> deviceid.GetDeviceID() Then

            MsgBox("您還未註冊")
            Exit Sub

        End If
        On Error Resume Next
        If Label8.Visible Then

            Label8.Visible = False
            TextBox1.Visible = True

        ElseIf Not Label8.Visible Then
            If TextBox1.Text <> "" Then

                upword(TextBox1.Text)
                TextBox1.Text = ""
            End If
            Label8.Visible = True
            TextBox1.Visible = False
        End If

    End Sub
    Private Sub Timer3_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer3.Tick
        On Error Resume Next
        showword = downword()

    End Sub

    Private Sub WebBrowser1_Navigated(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserNavigatedEventArgs) Handles WebBrowser1.Navigated

    End Sub

    Private Sub TabPage3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TabPage3.Click

    End Sub

    Private Sub TextBox2_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles TextBox2.GotFocus

    End Sub

    Private Sub TextBox2_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles TextBox2.LostFocus

    End Sub

    Private Sub TextBox2_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TextBox2.TextChanged

    End Sub

    Private Sub TextBox1_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles TextBox1.GotFocus

    End Sub
    Private Sub TextBox1_TextChanged_1(ByVal sender As Object, ByVal e As EventArgs) Handles TextBox1.TextChanged


    End Sub


    Private WithEvents a2dptitle As New SystemState(CType(27, SystemProperty), True)
    Private WithEvents a2dpmedia As New SystemState("Windows Media")


    Private WithEvents a2dpstate As New SystemState(CType(148, SystemProperty), True)

    Private Sub a2dpstate_Changed(ByVal sender As System.Object, _
                            ByVal args As ChangeEventArgs) Handles a2dpstate.Changed

        On Error Resume Next
        If args.NewValue.ToString = 0 Then

            Dim handle3 As IntPtr
            handle3 = FindWindow(Nothing, "Windows Media")
            If handle3.ToInt32 > 0 Then
                closeApp("Windows Media")
            End If
            Me.Hide()

        Else
            Me.Show()
            If enisa2dpauto = "1" Then
                If enwhichnow = "0" Then
                    PictureBox12_Click(Nothing, Nothing)
                ElseIf enwhichnow = "1" Then
                    PictureBox8_Click(Nothing, Nothing)
                End If

            End If

        End If

    End Sub


    Private Sub PictureBox11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox11.Click

        On Error Resume Next
        playercontrols = AxWindowsMediaPlayer1.Ctlcontrols
        playercontrols.stop()
        Dim handle3 As IntPtr
        handle3 = FindWindow(Nothing, "Windows Media")
        If handle3.ToInt32 > 0 Then
            closeApp("Windows Media")
        End If

    End Sub

    Private Sub AxWindowsMediaPlayer1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub
    Private playercontrols As WMPLib.IWMPControls
    Private playernetwork As WMPLib.IWMPNetwork
    Public radiolist() As String
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged

        On Error Resume Next

        If RadioButton1.Checked Then
            If Not first Then
                Dim tes() As String

                Dim hpath As String
                Dim fullPath As String = System.Reflection.Assembly.GetExecutingAssembly().GetName().CodeBase
                hpath = Path.GetDirectoryName(New Uri(fullPath).LocalPath)
                Dim sde As String

                sde = (hpath & "\music.txt").Replace("\", "/")
                Dim strstr As String
                Dim sr As New StreamReader(sde)
                strstr = sr.ReadToEnd
                sr.Close()

                radiolist = Split(strstr, vbNewLine)
                ComboBox1.Items.Clear()
                For Each tel In radiolist
                    tes = Split(tel, "#")

                    If tes(2).Length > 0 Then
                        ComboBox1.Items.Add(tes(2))
                    End If

                Next
                ComboBox1.SelectedIndex = enradioindex

                enistv = "0"
                savestate()
            End If


        End If
    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        On Error Resume Next
        If RadioButton2.Checked Then
            If Not first Then
                Dim tes() As String

                Dim hpath As String
                Dim fullPath As String = System.Reflection.Assembly.GetExecutingAssembly().GetName().CodeBase
                hpath = Path.GetDirectoryName(New Uri(fullPath).LocalPath)
                Dim sde As String

                sde = (hpath & "\tv.txt").Replace("\", "/")
                Dim strstr As String
                Dim sr As New StreamReader(sde)
                strstr = sr.ReadToEnd
                sr.Close()

                radiolist = Split(strstr, vbNewLine)
                ComboBox1.Items.Clear()
                For Each tel In radiolist
                    tes = Split(tel, "#")

                    If tes(2).Length > 0 Then
                        ComboBox1.Items.Add(tes(2))
                    End If

                Next
                ComboBox1.SelectedIndex = entvindex
                enistv = "1"
                savestate()
            End If



        End If
    End Sub

    Private Sub TabPage5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim handle2 As IntPtr
        handle2 = FindWindow(Nothing, "Windows Media")
        If handle2.ToInt32 > 0 Then
            closeApp("Windows Media")
        End If

        Application.Exit()
    End Sub

    Private Sub AxWindowsMediaPlayer1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AxWindowsMediaPlayer1.Click

    End Sub

    Private Sub TrackBar1_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)

    End Sub
End Class
