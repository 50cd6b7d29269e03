''' <summary>
''' Tests how the main form starts from a five-line settings text, how closing writes that text
''' back, and how the reader handles a missing or bad file. The lines hold, in order, the
''' auto-detect flag, the serial port, the language (0 is English), the fan mode and the auto-update
''' flag. The closing test saves the file and then starts again from it, so it checks the saved
''' format and the reading code together.
''' </summary>
Public Class StartTests
    <Fact>
    Sub Start_reads_settings_and_opens_the_fan_page_in_the_stored_language()
        Run(String.Join(vbLf, {"1", "/dev/ttyUSB9", "0", "2", "1"}),
            Sub(form)
                ' The expected label text keeps its leading spaces, so the padding must match
                ' exactly.
                Assert.Equal("          Fan control", form.fan_label.Text)
                Assert.True(form.arrow_f.Visible)
                Dim fan = Page(Of Fan)(form)
                Assert.True(fan.Visible)
                Assert.Equal(2, fan.mode)
                Assert.Equal("Maximum performance", fan.max_lbl.Text)
                Dim settings = Page(Of Settings)(form)
                ' The selected language is marked by an image on its menu item, and the other item
                ' has none.
                Assert.NotNull(settings.EnglishToolStripMenuItem.Image)
                Assert.Null(settings.ItalianToolStripMenuItem.Image)
                Assert.False(settings.auto_port.Checked)
                Assert.Equal("/dev/ttyUSB9", settings.ports.SelectedItem)
                ' Auto update 1: the update check ran at start.
                Click(form.update_label)
                ' Opening the update page only shows the result, so this message must come from
                ' the check run at start without network.
                Assert.Equal("No internet connection", Page(Of Update)(form).Status.Text)
            End Sub)
    End Sub

    <Fact>
    Sub Closing_saves_what_the_next_start_reads()
        Run(Nothing,
            Sub(form)
                Dim settings = Page(Of Settings)(form)
                Click(settings.EnglishToolStripMenuItem)
                Click(Page(Of Fan)(form).silent)
                settings.auto_port.Checked = False
                settings.ports.Items.Add("/dev/ttyUSB5")
                settings.ports.SelectedItem = "/dev/ttyUSB5"
                settings.aggiorna_auto.Checked = True
            End Sub)
        ' English is stored as "0", the silent fan mode as "1" and the enabled update check as
        ' "1".
        Assert.Equal({"1", "/dev/ttyUSB5", "0", "1", "1"}, File.ReadAllLines(SettingsFile))
        Run(File.ReadAllText(SettingsFile),
            Sub(form)
                Dim settings = Page(Of Settings)(form)
                Assert.False(settings.auto_port.Checked)
                Assert.Equal("/dev/ttyUSB5", settings.ports.SelectedItem)
                Assert.Equal("          Settings", form.settings_label.Text)
                ' The fan mode saved by the first run is read back into the new form.
                Assert.Equal(1, form.fan_form.mode)
            End Sub)
    End Sub

    <Fact>
    Sub Reading_keeps_the_defaults_where_the_file_is_missing_or_a_line_is_not_a_number()
        Start.Read_settings(Path.Combine(Path.GetTempPath(), "no-such-file.eolo"))
        ' With no file, every field keeps its default: language 1, all others 0.
        Assert.Equal({0, 1, 0, 0}, {Start.AUTO_DETECT, Start.LANGUAGE, Start.FAN_MODE, Start.AUTO_UPDATE})
        Assert.Equal("", Start.SERIAL_PORT)
        Dim file = Path.GetTempFileName()
        IO.File.WriteAllText(file, "1" & vbLf & "COM3" & vbLf & "x" & vbLf & "2" & vbLf & "1" & vbLf)
        Start.Read_settings(file)
        ' The "x" line is the language, so it keeps 1. Fan mode and auto-update also stay 0 even
        ' though "2" and "1" follow, so reading stops at the first line that is not a number.
        Assert.Equal({1, 1, 0, 0}, {Start.AUTO_DETECT, Start.LANGUAGE, Start.FAN_MODE, Start.AUTO_UPDATE})
        Assert.Equal("COM3", Start.SERIAL_PORT)
    End Sub
End Class
