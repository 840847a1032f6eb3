Imports System.IO
Imports Microsoft.Win32

'The home tab.
Public Class HomeTests
    ''' <summary>
    ''' The saved state is one comma-separated string in the "now" value under Software\fentatia.
    ''' Field 0 is the source, 1 the station index, 2 the MP3 path, 3 auto-play and 4 shuffle, as
    ''' the tests below check.
    ''' </summary>
    Private Shared Function Field(ByVal index As Integer) As String
        Return Saved().Split(","c)(index)
    End Function

    <Fact()> _
    Sub PickingAStationSavesIt()
        ' With no saved state, setting the selected index alone, without a click, must already
        ' write the new station index into field 1.
        Run(Nothing, Sub(form)
                         form.ComboBox1.SelectedIndex = 1
                         Assert.Equal("1", Field(1))
                     End Sub)
    End Sub

    <Fact()> _
    Sub PlayingAStationUnregisteredPlaysTheTrialStation()
        ' Station 2 is restored and the state is unregistered. Play must show the message once,
        ' both in a box and in showword, and stop the player. It also turns field 0 from 1 to 0
        ' and keeps the station at 2.
        Run("1,2,none,1,1,0,none", Sub(form)
                                       form.AxWindowsMediaPlayer1.URL = "mms://playing"
                                       Click(form.PictureBox12)
                                       Assert.Equal(New String() {"試用版只有中廣流行網電台可聽"}, Messages)
                                       Assert.Equal("試用版只有中廣流行網電台可聽", form.showword)
                                       Assert.Equal("Stopped", form.AxWindowsMediaPlayer1.Text)
                                       Assert.Equal("0,2,", Saved().Substring(0, 4))
                                   End Sub)
    End Sub

    <Fact()> _
    Sub StopStopsThePlayer()
        Run(Nothing, Sub(form)
                         form.AxWindowsMediaPlayer1.URL = "mms://playing"
                         Click(form.PictureBox11)
                         Assert.Equal("Stopped", form.AxWindowsMediaPlayer1.Text)
                     End Sub)
    End Sub

    ''' <summary>
    ''' When unregistered, the update shows only its one message and fetches nothing, so the list
    ''' keeps the 4 stations it started with.
    ''' </summary>
    <Fact()> _
    Sub UpdatingTheListUnregisteredFetchesNothing()
        Run(Nothing, Sub(form)
                         Click(form.PictureBox9)
                         Assert.Equal(New String() {"您還未註冊"}, Messages)
                         Assert.Equal(4, form.ComboBox1.Items.Count)
                     End Sub)
    End Sub

    <Fact()> _
    Sub ChoosingAnMp3SavesItAndCancellingKeepsIt()
        Dim song As String = Path.Combine(Path.GetTempPath(), "song.mp3")
        ' The file must exist, because OpenFileDialog by default refuses a name that isn't there.
        File.WriteAllText(song, "")
        Run(Nothing, Sub(form)
                         ChosenFile = song
                         Click(form.PictureBox10)
                         ' The chooser form runs its dialog from its Shown event, after Click
                         ' returns, so the test polls instead of checking at once.
                         Assert.True(Wait(Function() form.ennowmp3 = song))
                         Assert.Equal(song, Field(2))
                         ChosenFile = Nothing
                         ' With ChosenFile Nothing, Answer cancels the dialog. The second note in
                         ' Messages shows that the dialog was opened and answered. ennowmp3 keeps
                         ' the song because Form2 saves only on OK.
                         Click(form.PictureBox10)
                         Assert.True(Wait(Function() Messages.Count = 2))
                         Assert.Equal(song, form.ennowmp3)
                     End Sub)
    End Sub

    <Fact()> _
    Sub PlayingTheMp3OpensItWithTheDesktopOpener()
        Dim opener As String = Path.Combine(Path.GetTempPath(), "opener")
        Dim opened As String = Path.Combine(opener, "opened")
        Directory.CreateDirectory(opener)
        ' Removes the output of an earlier run, so a stale file can't make the wait below pass.
        File.Delete(opened)
        ' This script writes its first argument and a newline, hence the vbLf in the expected
        ' text. Quoting "$1" keeps the path with its space as one line.
        File.WriteAllText(Path.Combine(opener, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$1"" > " & opened & vbLf)
        Process.Start("chmod", "+x " & Path.Combine(opener, "xdg-open")).WaitForExit()
        ' Putting the folder first on the colon-separated PATH makes the script the xdg-open that
        ' is found first.
        Environment.SetEnvironmentVariable("PATH", opener & ":" & Environment.GetEnvironmentVariable("PATH"))
        Run("0,0,/music/my song.mp3,1,1,0,none", Sub(form)
                                                     Click(form.PictureBox8)
                                                     Assert.Equal("1", Field(0))
                                                     Assert.True(Wait(Function() File.Exists(opened) AndAlso File.ReadAllText(opened) = "/music/my song.mp3" & vbLf))
                                                 End Sub)
    End Sub

    <Fact()> _
    Sub HeadsetSourceIsSaved()
        Run(Nothing, Sub(form)
                         Click(form.PictureBox2)
                         Assert.Equal("0", Field(0))
                         Click(form.PictureBox3)
                         Assert.Equal("1", Field(0))
                     End Sub)
    End Sub

    <Fact()> _
    Sub AutoPlayAndShuffleAreSaved()
        ' Auto-play and shuffle both start at 1. Each click toggles one checkbox.
        Run("0,0,none,1,1,0,none", Sub(form)
                                       Dim preferences As String = "HKEY_CURRENT_USER\Software\Microsoft\MediaPlayer\Preferences"
                                       Click(form.CheckBox2)
                                       Assert.Equal("0", Field(3))
                                       Click(form.CheckBox1)
                                       Assert.Equal("0", Field(4))
                                       ' Shuffle is also written as a number to the Media Player
                                       ' preferences key. That key exists because the player
                                       ' control creates it.
                                       Assert.Equal(0, Registry.GetValue(preferences, "shuffle", Nothing))
                                       Click(form.CheckBox1)
                                       Assert.Equal("1", Field(4))
                                       Assert.Equal(1, Registry.GetValue(preferences, "shuffle", Nothing))
                                   End Sub)
    End Sub
End Class
