''' <summary>
''' Checks the fan page and the power it sets: mode clicks and the slider, the three curves in the
''' curve window, and Main.Fanspeed under each mode, all inside a running main window.
''' </summary>
Public Class FanTests
    <Fact>
    Sub A_mode_click_selects_it_and_the_slider_selects_custom_and_snaps_to_tens()
        Run(Nothing,
            Sub(form)
                Dim fan = Page(Of Fan)(form)
                Click(fan.silent)
                Assert.Equal(1, fan.mode)
                Assert.Equal("Segoe UI Semibold", fan.sil_lbl.Font.OriginalFontName)
                Assert.Equal("Segoe UI", fan.opt_lbl.Font.OriginalFontName)
                fan.TrackBar1.Value = 37
                ' Setting Value does not raise Scroll, so OnScroll is called as a drag would call
                ' it; 37 then snaps to 40 and selects custom mode 3.
                Raise(fan.TrackBar1, "OnScroll")
                Assert.Equal(3, fan.mode)
                Assert.Equal(40, fan.TrackBar1.Value)
                Assert.True(fan.Label4.Font.Bold)
                Assert.False(fan.Label2.Font.Bold)
            End Sub)
    End Sub

    <Fact>
    Sub The_info_button_opens_the_three_curves_and_closing_closes_them()
        Run(Nothing,
            Sub(form)
                Click(Page(Of Fan)(form).PictureBox1)
                Dim chart = CType(Application.OpenForms("curve"), curve).Chart1
                Dim at = Function(series As String, t As Integer) chart.Series(series).Points.Single(Function(p) p.XValue = t).YValues(0)
                ' At 50 °C, Optimized is 23.5 + 6.205 - 7.0264 = 22.68, Silent is 25.25 - 15.285 +
                ' 0.0278 = 9.99, and Maximum is -21 + 98.34 - 10.248 = 67.09.
                Assert.Equal(22.68, at("Optimized", 50), 2)
                Assert.Equal(9.99, at("Silent", 50), 2)
                Assert.Equal(67.09, at("Maximum", 50), 2)
                ' Limited to 0-100 %: Silent is below 0 at 30 °C.
                Assert.Equal(0, at("Silent", 30))
                Assert.All(chart.Series.SelectMany(Function(s) s.Points), Sub(p) Assert.InRange(p.YValues(0), 0, 100))
            End Sub)
        ' Closing the main window, as Run does, has also closed the curve window.
        Assert.Null(Application.OpenForms("curve"))
    End Sub

    <Fact>
    Sub Fanspeed_follows_the_mode_keeps_small_changes_limits_and_rounds_to_tens()
        Run(Nothing,
            Sub(form)
                Click(form.statistics_label)
                Dim fan = form.fan_form
                fan.mode = 0
                Assert.Equal(20, form.Fanspeed(50))      ' 22.68 rounds to 20
                Assert.Equal(20, form.Fanspeed(52))      ' 24.8: within 5 of 23, the last value stays
                fan.mode = 2
                Assert.Equal(70, form.Fanspeed(50))      ' 67.09
                Assert.Equal(100, form.Fanspeed(120))    ' 104.8 is held at 100
                fan.mode = 1
                Assert.Equal(0, form.Fanspeed(30))       ' below 10 is off
                fan.mode = 3
                ' In custom mode the slider's value, not the temperature, sets the power.
                fan.TrackBar1.Value = 25
                Assert.Equal(20, form.Fanspeed(50))      ' halves round to even tens
                fan.TrackBar1.Value = 35
                Assert.Equal(40, form.Fanspeed(50))
                ' Fanspeed also writes the power it returns to the Statistics page.
                Assert.Equal("Fan Power: 40 %", Page(Of Stats)(form).Label7.Text)
            End Sub)
    End Sub
End Class
