Imports Microsoft.Win32

''' <summary>
''' Each test starts the program through Run, which first writes or deletes settings.eolo and closes
''' the window at the end, so the file checked after Run is the one that closing wrote.
''' </summary>
Public Class SettingsTests
    <Fact>
    Sub Export_then_load_brings_a_changed_file_back_into_the_running_program()
        Dim exported = Path.Combine(Path.GetTempPath(), "eolo_export.eolo")
        File.Delete(exported)
        Run(Nothing,
            Sub(form)
                Dim settings = Page(Of Settings)(form)
                Click(form.fan_form.silent)
                ' The dialog is modal, so its answer is set up before the click; the timer then
                ' fires inside the dialog's own message loop half a second later.
                Answer_dialog(exported)
                Click(settings.SalvaConfigurazioneCorrenteToolStripMenuItem)
                ' These are the defaults with Silent chosen: auto-detect 0, no port, Italian 1,
                ' fan mode 1 and no auto update, in the order Read_settings reads them.
                Assert.Equal({"0", "", "1", "1", "0"}, File.ReadAllLines(exported))
                ' Every value is changed: auto-detect off, port /dev/ttyUSB7, English, Maximum as
                ' mode 2, and auto update on.
                File.WriteAllLines(exported, {"1", "/dev/ttyUSB7", "0", "2", "1"})
                Answer_dialog(exported)
                Click(settings.CaricaUnaConfigurazioneDaFileToolStripMenuItem)
                Assert.False(settings.auto_port.Checked)
                Assert.Equal("/dev/ttyUSB7", settings.ports.SelectedItem)
                Assert.True(settings.aggiorna_auto.Checked)
                Assert.Equal("          Fan control", form.fan_label.Text)
                Assert.NotNull(settings.EnglishToolStripMenuItem.Image)
                Assert.Equal(2, form.fan_form.mode)
                Assert.Contains("Settings loaded from: " & exported, settings.RichTextBox1.Text)
            End Sub)
        ' Closing saved the loaded values, not those of the file the program started with.
        Assert.Equal({"1", "/dev/ttyUSB7", "0", "2", "1"}, File.ReadAllLines(SettingsFile))
    End Sub

    <Fact>
    Sub Restore_default_settings_brings_the_defaults_back()
        Run(String.Join(vbLf, {"1", "/dev/ttyUSB7", "0", "2", "1"}),
            Sub(form)
                Dim settings = Page(Of Settings)(form)
                ' Checking the box writes the Run key entry, which loading the defaults must leave
                ' alone; unchecking it below removes the entry again.
                settings.CheckBox1.Checked = True
                Click(settings.CaricaConfigurazioneDefaultToolStripMenuItem)
                ' Run at startup is not a stored setting: it stays as the Run key has it.
                Assert.True(settings.CheckBox1.Checked)
                settings.CheckBox1.Checked = False
                Assert.True(settings.auto_port.Checked)
                Assert.Equal("", settings.ports.SelectedItem)
                Assert.False(settings.aggiorna_auto.Checked)
                Assert.Equal("          Ventola", form.fan_label.Text)
                Assert.NotNull(settings.ItalianToolStripMenuItem.Image)
                Assert.Null(settings.EnglishToolStripMenuItem.Image)
                Assert.Equal(0, form.fan_form.mode)
            End Sub)
        ' These are the values Default_settings sets, saved by closing.
        Assert.Equal({"0", "", "1", "0", "0"}, File.ReadAllLines(SettingsFile))
    End Sub

    <Fact>
    Sub The_language_menu_switches_every_text_and_its_check_mark()
        Run(Nothing,
            Sub(form)
                Dim settings = Page(Of Settings)(form)
                ' Language is stored as 0 for English and 1 for Italian, and only the chosen item
                ' carries the check image.
                Click(settings.EnglishToolStripMenuItem)
                Assert.Equal({"          Fan control", "          Statistics", "          Settings", "          Updates"},
                             {form.fan_label.Text, form.statistics_label.Text, form.settings_label.Text, form.update_label.Text})
                Assert.Equal("Connection settings", settings.GroupBox1.Text)
                Assert.Equal("Optimized", form.fan_form.opt_lbl.Text)
                Assert.Null(settings.ItalianToolStripMenuItem.Image)
                Assert.Equal(0, Start.LANGUAGE)
                Click(settings.ItalianToolStripMenuItem)
                Assert.Equal("Esegui all'avvio di Windows", settings.CheckBox1.Text)
                Assert.Equal("Silenzioso", form.fan_form.sil_lbl.Text)
                Assert.Null(settings.EnglishToolStripMenuItem.Image)
                Assert.Equal(1, Start.LANGUAGE)
            End Sub)
    End Sub

    <Fact>
    Sub The_startup_box_writes_and_removes_the_run_key_value()
        ' The user's own key, which needs no elevation; the entry is there from an earlier start.
        Dim key = Registry.CurrentUser.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run", True)
        ' Set before Run so that the Settings page finds the entry at startup and shows the box
        ' checked.
        key.SetValue("EOLO", Application.ExecutablePath)
        Run(Nothing,
            Sub(form)
                Dim settings = Page(Of Settings)(form)
                Assert.True(settings.CheckBox1.Checked)
                settings.CheckBox1.Checked = False
                Assert.Null(key.GetValue("EOLO"))
                settings.CheckBox1.Checked = True
                Assert.Equal(Application.ExecutablePath, key.GetValue("EOLO"))
                ' Ends unchecked so that the test leaves no Run entry behind.
                settings.CheckBox1.Checked = False
            End Sub)
    End Sub

    <Fact>
    Sub The_log_box_copies_and_clears()
        Run(Nothing,
            Sub(form)
                Dim settings = Page(Of Settings)(form)
                Click(settings.CopiaToolStripButton)
                ' The log already holds the startup line about loading settings, even though Run
                ' removed the settings file.
                Assert.Contains("Settings loaded", Clipboard.GetText())
                Click(settings.ToolStripButton1)
                Assert.Equal("", settings.RichTextBox1.Text)
            End Sub)
    End Sub
End Class
