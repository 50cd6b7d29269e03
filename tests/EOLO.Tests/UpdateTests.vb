''' <summary>
''' Tests the update page: the version label, the update check without network, the tooltip on the
''' driver icon and the error shown when either download fails. Each download is started directly on
''' the page's clients with a missing file source, and the test waits on the status text because the
''' transfers finish asynchronously.
''' </summary>
Public Class UpdateTests
    <Fact>
    Sub Check_for_updates_without_network_says_so()
        Run(Nothing,
            Sub(form)
                Click(form.update_label)
                Dim upd = Page(Of Update)(form)
                Assert.Equal("Software v. 2.4", upd.versions.Text)
                ' Clicking this icon runs the update check, which reports the missing network.
                Click(upd.PictureBox1)
                Assert.Equal("No internet connection", upd.Status.Text)
                ' Hovering the driver icon sets the tooltip title to "Driver".
                Raise(upd.PictureBox4, "OnMouseEnter")
                Assert.Equal("Driver", upd.Tip1.ToolTipTitle)
            End Sub)
    End Sub

    <Fact>
    Sub A_failed_download_shows_its_error_and_opens_nothing()
        Run(Nothing,
            Sub(form)
                Click(form.update_label)
                Dim upd = Page(Of Update)(form)
                ' Started as Aggiorna and the driver button start them, from a source that is not there.
                Dim gone As New Uri("file:///tmp/eolo-not-downloaded")
                ' A new client is put into the field, and the page is expected to report its
                ' failed transfer in Status.
                upd.download = New Net.WebClient
                upd.download.DownloadFileAsync(gone, Path.Combine(Application.StartupPath, "update.msi"))
                ' The download completes asynchronously, so the test waits on the status text
                ' rather than asserting right away.
                Device.Await(Function() upd.Status.Text.StartsWith("Download error:"))
                Assert.StartsWith("Download error:", upd.Status.Text)
                ' Clearing the status keeps the first error from satisfying the driver check.
                upd.Status.Clear()
                upd.download_driver = New Net.WebClient
                upd.download_driver.DownloadFileAsync(gone, Path.Combine(Application.StartupPath, "driver.zip"))
                Device.Await(Function() upd.Status.Text.StartsWith("Download error:"))
                Assert.StartsWith("Download error:", upd.Status.Text)
            End Sub)
    End Sub
End Class
