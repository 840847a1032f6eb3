'The start, the tray icon and quitting.
Public Class StartTests
    <Fact()> _
    Sub StartFillsStationsRestoresStateAndHidesToTray()
        ' The saved state has station 2 and auto-play 0. The start must fill the list, restore
        ' both of them and leave the window hidden.
        Run("0,2,none,0,1,0,none", Sub(form)
                                       Assert.Equal("星辰藍芽網路收音機&MP3自動撥放軟體1.0版", form.Text)
                                       Assert.Equal("中廣流行網", form.ComboBox1.Items(0))
                                       Assert.Equal(2, form.ComboBox1.SelectedIndex)
                                       Assert.False(form.CheckBox2.Checked)
                                       Assert.False(form.Visible)
                                       Assert.Contains("歡迎使用", form.Label8.Text)
                                   End Sub)
    End Sub

    <Fact()> _
    Sub TrayIconClickShowsTheWindow()
        Run(Nothing, Sub(form)
                         ' _notif holds the tray-icon wrapper and tray holds its Windows Forms
                         ' icon. OnClick on that icon raises the Click event that the wrapper
                         ' forwarded to the form.
                         Member(Member(Member(form, "_notif"), "tray"), "OnClick", EventArgs.Empty)
                         Assert.True(form.Visible)
                     End Sub)
    End Sub

    <Fact()> _
    Sub QuitEndsTheProgram()
        Run(Nothing, Sub(form)
                         ' Quit must dispose the form and leave no form open.
                         Click(form.Button4)
                         Assert.True(form.IsDisposed)
                         Assert.Equal(0, Application.OpenForms.Count)
                     End Sub)
    End Sub
End Class
