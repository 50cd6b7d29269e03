''' <summary>
''' Checks the main window's navigation: each side-menu label shows only its own page in Panel3 and
''' only its own arrow, hovering recolours the Statistics panel, and the tray icon brings back a
''' hidden window.
''' </summary>
Public Class PagesTests
    <Fact>
    Sub The_side_menu_shows_each_page_and_marks_it()
        Run(Nothing,
            Sub(form)
                For Each item In {(form.statistics_label, GetType(Stats), form.arrow_stat),
                                  (form.settings_label, GetType(Settings), form.arrow_set),
                                  (form.update_label, GetType(Update), form.arrow_u),
                                  (form.fan_label, GetType(Fan), form.arrow_f)}
                    Click(item.Item1)
                    ' Several pages sit in Panel3, and the shown page is the only visible one.
                    Dim shown = form.Panel3.Controls.OfType(Of UserControl)().Where(Function(c) c.Visible).ToList()
                    Assert.Equal(item.Item2, shown.Single().GetType())
                    Assert.True(item.Item3.Visible)
                    Assert.Equal(1, {form.arrow_f, form.arrow_stat, form.arrow_set, form.arrow_u}.Count(Function(a) a.Visible))
                Next
                Raise(form.statistics_label, "OnMouseEnter")
                Assert.Equal(Color.DeepSkyBlue, form.Stats_panel.BackColor)
                Raise(form.statistics_label, "OnMouseLeave")
                Assert.Equal(Color.SteelBlue, form.Stats_panel.BackColor)
            End Sub)
    End Sub

    <Fact>
    Sub The_tray_icon_restores_the_window_that_minimizing_hid()
        Run(Nothing,
            Sub(form)
                form.Hide()
                ' A left click on the tray icon must both show the window and take it out of the
                ' minimized state.
                Raise(form.NotifyIcon1, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
                Assert.True(form.Visible)
                Assert.Equal(FormWindowState.Normal, form.WindowState)
            End Sub)
    End Sub
End Class
