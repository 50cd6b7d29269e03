Public Class DeviceTests
    <Fact>
    Sub Connect_finds_the_device_and_shows_its_hardware_version()
        Using device As New Device(answering:=True)
            Run(Nothing,
                Sub(form)
                    Click(form.Connect)
                    Device.Await(Function() form.status.Text = "Connected")
                    Assert.Equal("Connected", form.status.Text)
                    Assert.Equal("/dev/ttyUSB0", Page(Of Settings)(form).com)
                    Click(form.update_label)
                    Assert.EndsWith("Hardware v. 1.0", Page(Of Update)(form).versions.Text)
                End Sub)
        End Using
    End Sub

    <Fact>
    Sub Connect_to_a_port_chosen_by_hand_after_a_refresh()
        Using New Device(answering:=True)
            Run(Nothing,
                Sub(form)
                    Dim settings = Page(Of Settings)(form)
                    settings.auto_port.Checked = False
                    ' With auto-detect off, the port comes from the list, which this click fills
                    ' again so that it holds the link socat made.
                    Click(settings.PictureBox1)
                    Assert.Contains("/dev/ttyUSB0", settings.ports.Items.Cast(Of String)())
                    settings.ports.SelectedItem = "/dev/ttyUSB0"
                    Click(form.Connect)
                    Device.Await(Function() form.status.Text = "Connected")
                    Assert.Equal(1, form.connection_status)
                End Sub)
        End Using
    End Sub

    <Fact>
    Sub Connect_with_nothing_answering_stays_not_connected()
        Using New Device(answering:=False)
            ' A listed port that cannot be opened: it is no terminal.
            File.WriteAllText("/dev/ttyUSB1", "")
            Try
                Run(Nothing,
                    Sub(form)
                        Click(form.Connect)
                        ' Nothing answers "?" on /dev/ttyUSB0, and /dev/ttyUSB1 is a plain file,
                        ' so after half a second the search has failed on both ports.
                        form.wait(0.5)
                        Assert.Equal("Not connected", form.status.Text)
                        Assert.Contains("No EOLO device found", Page(Of Settings)(form).RichTextBox1.Text)
                    End Sub)
            Finally
                File.Delete("/dev/ttyUSB1")
            End Try
        End Using
    End Sub

    <Fact>
    Sub The_moving_average_becomes_the_power_the_device_drives()
        Hwmon_folder(90, 90, 90, 90)
        Using device As New Device(answering:=True)
            Run(Nothing,
                Sub(form)
                    ' Fills window_size + 1 slots, 0 through window_size, so every reading the
                    ' average takes is 90.
                    For i = 0 To form.window_size
                        form.last_temp(i) = 90
                    Next
                    Click(form.Connect)
                    Device.Await(Function() device.Lines().Any(Function(l) l.StartsWith("Fan power")))
                    ' Optimized at 90 °C: 0.0094 * 8100 + 0.1241 * 90 - 7.0264 = 80.3, so 80.
                    Assert.Equal("Fan power: 80 %", device.Lines().Last())
                    Click(form.statistics_label)
                    Assert.Equal("80 %", Page(Of Stats)(form).Label6.Text)
                End Sub)
        End Using
    End Sub

    <Fact>
    Sub Disconnect_closes_the_port_and_the_device_gets_nothing_more()
        Using device As New Device(answering:=True)
            Run(Nothing,
                Sub(form)
                    Click(form.Connect)
                    Device.Await(Function() device.Lines().Any(Function(l) l.StartsWith("Fan power")))
                    Click(form.disc)
                    Assert.False(form.SerialPort1.IsOpen)
                    form.wait(0.5)
                    Dim count = device.Lines().Count
                    form.wait(2)
                    Assert.Equal(count, device.Lines().Count)
                    Assert.Equal("Not connected", form.status.Text)
                End Sub)
        End Using
    End Sub
End Class
