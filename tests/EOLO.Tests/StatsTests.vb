''' <summary>
''' Tests the statistics page against fake temperature sensors, covering the average, the sensor
''' count, the highest and lowest values, the per-second chart and the chart title after a language
''' change. The second test changes the readings while the page is closed, so the highest and lowest
''' values must be kept from the start.
''' </summary>
Public Class StatsTests
    <Fact>
    Sub Statistics_show_the_readings_and_the_chart_grows_each_second()
        Hwmon_folder(40, 44, 48, 90)
        Run(Nothing,
            Sub(form)
                Click(form.statistics_label)
                Dim stats = Page(Of Stats)(form)
                form.wait(2.5)
                ' The last sensor is left out: (40 + 44 + 48) / 3.
                Assert.Equal("44 °C", stats.Label1.Text)
                Assert.Equal("3", stats.Label8.Text)
                Assert.Equal("44 °C", stats.Label3.Text)
                Assert.Equal("44 °C", stats.Label4.Text)
                ' The moving average lags one reading and counts the empty slots as 0.
                Assert.Equal(CInt(44 * Math.Min(form.times - 1, form.window_size) / form.window_size), form.media_mobile_cpu)
                Dim points = stats.Chart2.Series(0).Points.Count
                ' The range allows for timer jitter around the 2.5 seconds waited.
                Assert.InRange(points, 1, 3)
                form.wait(1.1)
                Assert.InRange(stats.Chart2.Series(0).Points.Count, points + 1, points + 2)
                ' The default language is Italian, so the title starts out in Italian.
                Assert.Equal("Temperatura CPU nel tempo", stats.Chart2.Titles("Title1").Text)
                Click(Page(Of Settings)(form).EnglishToolStripMenuItem)
                ' Changing the language also retitles a chart that is already open.
                Assert.Equal("CPU temperature over time", stats.Chart2.Titles("Title1").Text)
                Assert.Equal("Fan power", stats.Pow.Text)
            End Sub)
    End Sub

    <Fact>
    Sub Highest_and_lowest_follow_the_readings()
        ' The zero reading is the excluded last sensor, so the average is 50.
        Hwmon_folder(50, 50, 0)
        Run(Nothing,
            Sub(form)
                form.wait(1.5)
                Hwmon_folder(30, 30, 0)
                form.wait(2)
                Click(form.statistics_label)
                Dim stats = Page(Of Stats)(form)
                ' The page opens only after the drop, yet it still shows 50 as the highest, so
                ' readings are tracked while the page is closed.
                Assert.Equal("50 °C", stats.Label3.Text)
                Assert.Equal("30 °C", stats.Label4.Text)
                Assert.Equal("30 °C", stats.Label1.Text)
            End Sub)
    End Sub
End Class
