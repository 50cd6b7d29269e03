Public Class UpdateTests
    <Fact>
    Sub Check_for_updates_without_network_says_so()
        Run(Nothing,
            Sub(form)
                Click(form.update_label)
                Dim upd = Page(Of Update)(form)
                Assert.Equal("Software v. 2.4", upd.versions.Text)
                Click(upd.PictureBox1)
                Assert.Equal("No internet connection", upd.Status.Text)
                Raise(upd.PictureBox4, "OnMouseEnter")
                Assert.Equal("Driver", upd.Tip1.ToolTipTitle)
            End Sub)
    End Sub
End Class
