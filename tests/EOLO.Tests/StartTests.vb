Public Class StartTests
    <Fact>
    Sub Start_reads_settings_and_opens_the_fan_page_in_the_stored_language()
        Run("1" & vbLf & "/dev/ttyUSB9" & vbLf & "0" & vbLf & "2" & vbLf & "0" & vbLf,
            Sub(form)
                Assert.Equal("          Fan control", form.fan_label.Text)
                Assert.True(form.arrow_f.Visible)
                Dim fan = Page(Of Fan)(form)
                Assert.True(fan.Visible)
                Assert.Equal(2, fan.mode)
                Assert.Equal("Maximum performance", fan.max_lbl.Text)
                Dim settings = Page(Of Settings)(form)
                Assert.NotNull(settings.EnglishToolStripMenuItem.Image)
                Assert.Null(settings.ItalianToolStripMenuItem.Image)
                Assert.False(settings.auto_port.Checked)
                Assert.Equal("/dev/ttyUSB9", settings.ports.SelectedItem)
            End Sub)
    End Sub
End Class
