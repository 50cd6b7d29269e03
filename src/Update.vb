Imports System.Net
Imports System.Net.NetworkInformation
Imports System.ComponentModel

Public Class Update
    ''' <summary>
    ''' Each of these three clients is replaced by a new WebClient just before its download starts.
    ''' Because they are declared WithEvents, the Handles clauses below attach to whichever instance
    ''' is currently assigned.
    ''' </summary>
    Public WithEvents download As System.Net.WebClient
    Public WithEvents download_v As System.Net.WebClient
    Public WithEvents download_driver As System.Net.WebClient

    Dim set1 As New Settings()
    ''' <summary>
    ''' Set to 0 before each update check and each driver download. It is set to 1 the first time
    ''' progress reaches 100, so the completion text replaces the percentage only once per download.
    ''' </summary>
    Private completed_shown As Integer = 0
    ''' <summary>
    ''' Version number read from the first line of the downloaded version file. It is compared
    ''' against Main.sw_version.
    ''' </summary>
    Private versione As Double
    ''' <summary>
    ''' Temporary target for the version file. It is read and then deleted in
    ''' download_v_DownloadFileCompleted.
    ''' </summary>
    Private version_path As String = System.Windows.Forms.Application.StartupPath + "/version"
    Private driver_path As String = System.Windows.Forms.Application.StartupPath + "/driver.zip"
    ''' <summary>
    ''' Installer name read from the second line of the version file. Aggiorna appends it to the
    ''' download address, so it must be filled before Aggiorna runs.
    ''' </summary>
    Private filename As String
    ''' <summary>
    ''' Shows progress for the installer download. Byte counts are divided by 1,000,000 and rounded
    ''' to two decimals; for example, 2,345,678 of 10,500,000 bytes displays as "2.35 / 10.5MB"
    ''' (with the decimal separator of the current culture).
    ''' </summary>
    Private Sub download_DownloadProgressChanged(ByVal sender As Object, ByVal e As System.Net.DownloadProgressChangedEventArgs) Handles download.DownloadProgressChanged
        Label4.Text = Math.Round(e.BytesReceived / (1000 * 1000), 2, MidpointRounding.AwayFromZero) & " / " & Math.Round(e.TotalBytesToReceive / (1000 * 1000), 2, MidpointRounding.AwayFromZero) & "MB"
        ProgressBar1.Value = e.ProgressPercentage
        Status.Text = "Download: " & ProgressBar1.Value & "%"
        If ProgressBar1.Value = 100 And completed_shown = 0 Then
            Status.Text = "Download completato"
            completed_shown = 1
        End If
        If ProgressBar1.Value = ProgressBar1.Maximum Then
        End If

    End Sub
    ''' <summary>
    ''' Replace swaps a comma decimal separator for a dot, so a culture that formats the version as
    ''' 1,2 still displays 1.2. The hardware part is added only when Main.hw_version is set.
    ''' </summary>
    Private Sub Update_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Main.hw_version Is Nothing Then
            Me.versions.Text = "Software v. " & Main.sw_version.ToString.Replace(",", ".")
        Else
            Me.versions.Text = "Software v. " & Main.sw_version.ToString.Replace(",", ".") & "   ||   Hardware v. " & Main.hw_version
        End If

    End Sub
    ''' <summary>
    ''' Starts the update check. The progress bar, status and completion flag are reset first
    ''' because Checkversione only starts an asynchronous download. The result is handled later in
    ''' download_v_DownloadFileCompleted.
    ''' </summary>
    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click

        ProgressBar1.Value = 0
        Status.Text = "Update check"
        completed_shown = 0
        Checkversione()

        PictureBox1.Cursor = Cursors.Hand
    End Sub
    Private Sub CynolincomToolStripMenuItem_Click(sender As Object, e As EventArgs)

    End Sub


    Private Sub EOLOHomePageToolStripMenuItem_Click(sender As Object, e As EventArgs)
        System.Diagnostics.Process.Start("https://www.cynolin.com")

    End Sub
    ''' <summary>
    ''' Probes connectivity by opening a stream to a public web address. It runs synchronously on
    ''' the calling thread. Any exception, such as a DNS failure or timeout, makes it return False.
    ''' </summary>
    Public Function CheckForInternetConnection() As Boolean
        Try
            Using client = New WebClient()
                Using stream = client.OpenRead("http://www.google.com")

                    Return True
                End Using
            End Using
        Catch
            Return False
        End Try
    End Function

    Private Sub Label4_Click(sender As Object, e As EventArgs) Handles Label4.Click

    End Sub

    ''' <summary>
    ''' Runs when the version file download ends. It reads two lines (version number, then installer
    ''' file name), deletes the file, and offers the update only when the remote version is newer.
    ''' If the download failed, the missing file makes StreamReader throw, and the inner Catch shows
    ''' the message.
    ''' </summary>
    Private Sub download_v_DownloadFileCompleted(sender As Object, e As System.ComponentModel.AsyncCompletedEventArgs) Handles download_v.DownloadFileCompleted
        Try
            Try
                Using sr As New System.IO.StreamReader(version_path)
                    versione = Convert.ToDouble(sr.ReadLine)
                    filename = sr.ReadLine
                    sr.Close()
                End Using

                ' The version file is deleted after reading, so the next check starts without a
                ' leftover file at version_path.
                My.Computer.FileSystem.DeleteFile(version_path)
                ' ReadLine returns Nothing when the file has only one line, so the name check
                ' blocks an update with no installer name. An equal version number falls to the
                ' Else branch and is reported as up to date.
                If versione > Main.sw_version And filename IsNot Nothing Then
                    Dim nuova As Integer
                    nuova = MsgBox("Nuova versione trovata, vuoi aggiornare?", MsgBoxStyle.YesNo, "Aggiornamento")
                    If nuova = MsgBoxResult.Yes Then
                        Label4.Visible = True
                        Aggiorna()
                    Else
                        Status.Text = "Update aborted."
                    End If

                Else
                    ' The bar is filled so the "already latest" case ends in the same visual state
                    ' as a finished download.
                    ProgressBar1.Value = 100
                    ' LANGUAGE equal to 1 selects the Italian message; any other value shows
                    ' English.
                    If Start.LANGUAGE = 1 Then
                        MsgBox("Hai la versione del SW più recente!", MsgBoxStyle.Information)
                    Else
                        MsgBox("Software is updated!", MsgBoxStyle.Information)

                    End If

                End If

            Catch ex As Exception
                Status.Text = "Download error:" & ex.Message
            End Try
        Finally

        End Try

    End Sub
    ''' <summary>
    ''' Checks connectivity first. Only then does it create a new client and start the asynchronous
    ''' version download to version_path. Exceptions from starting the download are shown in the
    ''' status box, and failures during the transfer surface in the completion handler.
    ''' </summary>
    Public Function Checkversione()
        'controllo la versione
        If CheckForInternetConnection() Then

            Try

                download_v = New System.Net.WebClient
                download_v.DownloadFileAsync(New Uri("https://www.cynolin.com/EOLO/version.txt"), version_path)

            Catch ex As Exception
                Status.Text = "Download error:" & ex.Message

            End Try
        Else
            Status.Text = "No internet connection"
            set1.write_log("No internet connection")
        End If
    End Function
    ''' <summary>
    ''' Starts the installer download to update.msi in the startup folder, using the name stored in
    ''' filename. Progress is reported by download_DownloadProgressChanged, and
    ''' download_DownloadFileCompleted validates and launches the result.
    ''' </summary>
    Public Function Aggiorna()
        'vado ad aggiornare

        Try
            Status.Text = "Download in corso..."

            download = New System.Net.WebClient
            download.DownloadFileAsync(New Uri("https://www.cynolin.com/EOLO/" & filename), System.Windows.Forms.Application.StartupPath + "/update.msi")

        Catch ex As Exception
            MsgBox("Error - " & ex.Message)
            Status.Text = "Download error:" & ex.Message
        End Try

    End Function

    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click

        ' The bar always ends at 100. When it already holds a nonzero value, it is first set to 0
        ' and then back to 100.
        If ProgressBar1.Value = 0 Then
            ProgressBar1.Value = 100
        Else
            ProgressBar1.Value = 0
            ProgressBar1.Value = 100
        End If
        Status.Text = "Microsoft Store link."

        ' Opens the store page through the ms-windows-store protocol handler registered with the
        ' shell.
        System.Diagnostics.Process.Start("ms-windows-store://pdp/?productid=YOUR_PRODUCT_ID")

    End Sub


    ''' <summary>
    ''' The pressed look (Fixed3D) is restored to FixedSingle on MouseUp and MouseLeave. The same
    ''' pattern repeats for the other picture boxes.
    ''' </summary>
    Private Sub PictureBox1_MouseDown(sender As Object, e As EventArgs) Handles PictureBox1.MouseDown
        PictureBox1.BorderStyle = BorderStyle.Fixed3D

    End Sub

    Private Sub PictureBox1_MouseUp(sender As Object, e As EventArgs) Handles PictureBox1.MouseUp
        PictureBox1.BorderStyle = BorderStyle.FixedSingle
    End Sub

    Private Sub PictureBox1_MouseLeave(sender As Object, e As EventArgs) Handles PictureBox1.MouseLeave
        PictureBox1.BorderStyle = BorderStyle.FixedSingle
        Tip1.Hide(PictureBox1)
    End Sub

    ''' <summary>
    ''' The tooltip is shown on enter and hidden on leave for the same control.
    ''' </summary>
    Private Sub PictureBox1_MouseEnter(sender As Object, e As EventArgs) Handles PictureBox1.MouseEnter
        Tip1.ToolTipTitle = "Update"
        Tip1.Show("Click here to update the software version", PictureBox1)
    End Sub
    Private Sub PictureBox2_MouseDown(sender As Object, e As EventArgs) Handles PictureBox2.MouseDown
        PictureBox2.BorderStyle = BorderStyle.Fixed3D
    End Sub

    Private Sub PictureBox2_MouseUp(sender As Object, e As EventArgs) Handles PictureBox2.MouseUp
        PictureBox2.BorderStyle = BorderStyle.FixedSingle
    End Sub

    Private Sub PictureBox2_MouseLeave(sender As Object, e As EventArgs) Handles PictureBox2.MouseLeave
        PictureBox2.BorderStyle = BorderStyle.FixedSingle
        Tip1.Hide(PictureBox2)
    End Sub

    Private Sub PictureBox2_MouseEnter(sender As Object, e As EventArgs) Handles PictureBox2.MouseEnter
        Tip1.ToolTipTitle = "Microsoft Store"
        Tip1.Show("Click here to go on the Microsoft Store to install any update", PictureBox2)
        ' Label2 is made visible on hover, but no handler here hides it again on leave.
        Label2.Visible = True
    End Sub
    Private Sub PictureBox3_MouseDown(sender As Object, e As EventArgs) Handles PictureBox3.MouseDown
        PictureBox3.BorderStyle = BorderStyle.Fixed3D
    End Sub
    Private Sub PictureBox3_MouseUp(sender As Object, e As EventArgs) Handles PictureBox3.MouseUp
        PictureBox3.BorderStyle = BorderStyle.FixedSingle
    End Sub
    Private Sub PictureBox3_MouseLeave(sender As Object, e As EventArgs) Handles PictureBox3.MouseLeave
        PictureBox3.BorderStyle = BorderStyle.FixedSingle
        Tip1.Hide(PictureBox3)
    End Sub
    Private Sub PictureBox3_MouseEnter(sender As Object, e As EventArgs) Handles PictureBox3.MouseEnter
        Tip1.ToolTipTitle = "Official Website"
        Tip1.Show("Click here to go on the Official EOLO Website", PictureBox3)
    End Sub

    Private Sub PictureBox3_Click(sender As Object, e As EventArgs) Handles PictureBox3.Click

        If ProgressBar1.Value = 0 Then
            ProgressBar1.Value = 100
        Else
            ProgressBar1.Value = 0
            ProgressBar1.Value = 100
        End If
        Status.Text = "EOLO Home Page."

        System.Diagnostics.Process.Start("https://www.cynolin.com")

    End Sub
    Private Sub PictureBox4_MouseDown(sender As Object, e As EventArgs) Handles PictureBox4.MouseDown
        PictureBox4.BorderStyle = BorderStyle.Fixed3D
    End Sub
    Private Sub PictureBox4_MouseUp(sender As Object, e As EventArgs) Handles PictureBox4.MouseUp
        PictureBox4.BorderStyle = BorderStyle.FixedSingle
    End Sub
    Private Sub PictureBox4_MouseLeave(sender As Object, e As EventArgs) Handles PictureBox4.MouseLeave
        PictureBox4.BorderStyle = BorderStyle.FixedSingle
        Tip1.Hide(PictureBox4)
    End Sub
    Private Sub PictureBox4_MouseEnter(sender As Object, e As EventArgs) Handles PictureBox4.MouseEnter
        Tip1.ToolTipTitle = "Driver"
        Tip1.Show("Click here to install Cooler driver", PictureBox4)
    End Sub
    ''' <summary>
    ''' Driver download flow: clear the status, fill the bar, reset completed_shown, check
    ''' connectivity, then start an asynchronous zip download to driver_path. Label4 is made visible
    ''' so download_driver_DownloadProgressChanged can show the size counter.
    ''' </summary>
    Private Sub PictureBox4_Click(sender As Object, e As EventArgs) Handles PictureBox4.Click
        Me.Status.Clear()
        If ProgressBar1.Value = 0 Then
            ProgressBar1.Value = 100
        Else
            ProgressBar1.Value = 0
            ProgressBar1.Value = 100
        End If
        completed_shown = 0
        If CheckForInternetConnection() Then

            Try

                download_driver = New System.Net.WebClient
                download_driver.DownloadFileAsync(New Uri("https://www.cynolin.com/EOLO/Driver/CH34x_Install_Windows_v3_4.zip"), driver_path)
                Label4.Visible = True
            Catch ex As Exception
                MsgBox("Error - " & ex.Message)
                Status.Text = "Download error:" & ex.Message

            End Try
        Else
            Status.Text = "No internet connection"
        End If
    End Sub

    ''' <summary>
    ''' PictureBox1.MouseDown also has the handler further up, which changes the border; both
    ''' handlers run on each press.
    ''' </summary>
    Private Sub PictureBox1_MouseDown(sender As Object, e As MouseEventArgs) Handles PictureBox1.MouseDown

    End Sub

    Private Sub PictureBox1_MouseUp(sender As Object, e As MouseEventArgs) Handles PictureBox1.MouseUp

    End Sub
    ''' <summary>
    ''' Hides the size counter and fills the bar before showing the FAQ message box.
    ''' </summary>
    Private Sub PictureBox5_Click(sender As Object, e As EventArgs) Handles PictureBox5.Click
        Label4.Hide()
        If ProgressBar1.Value = 0 Then
            ProgressBar1.Value = 100
        Else
            ProgressBar1.Value = 0
            ProgressBar1.Value = 100
        End If

        MsgBox("FAQ ")
    End Sub

    Private Sub PictureBox5_MouseDown(sender As Object, e As EventArgs) Handles PictureBox5.MouseDown
        PictureBox5.BorderStyle = BorderStyle.Fixed3D
    End Sub
    Private Sub PictureBox5_MouseUp(sender As Object, e As EventArgs) Handles PictureBox5.MouseUp
        PictureBox5.BorderStyle = BorderStyle.FixedSingle
    End Sub
    Private Sub PictureBox5_MouseLeave(sender As Object, e As EventArgs) Handles PictureBox5.MouseLeave
        PictureBox5.BorderStyle = BorderStyle.FixedSingle
        Tip1.Hide(PictureBox5)
    End Sub
    Private Sub PictureBox5_MouseEnter(sender As Object, e As EventArgs) Handles PictureBox5.MouseEnter
        Tip1.ToolTipTitle = "FAQ"
        Tip1.Show("Click here to open Question/Answer Page", PictureBox5)
    End Sub

    ''' <summary>
    ''' Runs when the installer download ends. Cancellation or an error only updates the status and
    ''' stops there.
    ''' </summary>
    Private Sub download_DownloadFileCompleted(sender As Object, e As AsyncCompletedEventArgs) Handles download.DownloadFileCompleted
        Dim size As Long

        If e.Cancelled Or e.Error IsNot Nothing Then
            Status.Text = "Download error:" & If(e.Error Is Nothing, " cancelled", e.Error.Message)
            Return
        End If
        size = My.Computer.FileSystem.GetFileInfo(System.Windows.Forms.Application.StartupPath + "/update.msi").Length
        ' A file under 10,000 bytes, such as an empty or truncated response, is rejected and is
        ' not launched.
        If size < 10000 Then
            MsgBox("Download file not valid.", MsgBoxStyle.Information)
            Status.Text = ""

        Else
            MsgBox("Download completed. The application will be updated.", MsgBoxStyle.Information)
            ' The installer is started through the shell's .msi association. The application exits
            ' right after, so it is no longer running while the installer works.
            System.Diagnostics.Process.Start(System.Windows.Forms.Application.StartupPath + "/update.msi")
            System.Windows.Forms.Application.Exit()
        End If


    End Sub

    ''' <summary>
    ''' On success, the downloaded zip is opened with whatever program the shell associates with
    ''' .zip files. A cancelled or failed download only updates the status.
    ''' </summary>
    Private Sub download_driver_DownloadFileCompleted(sender As Object, e As AsyncCompletedEventArgs) Handles download_driver.DownloadFileCompleted
        If e.Cancelled Or e.Error IsNot Nothing Then
            Status.Text = "Download error:" & If(e.Error Is Nothing, " cancelled", e.Error.Message)
            Return
        End If
        System.Diagnostics.Process.Start(driver_path)
    End Sub

    ''' <summary>
    ''' Same display logic as download_DownloadProgressChanged, including the shared completed_shown
    ''' flag that PictureBox4_Click resets before starting.
    ''' </summary>
    Private Sub download_driver_DownloadProgressChanged(sender As Object, e As DownloadProgressChangedEventArgs) Handles download_driver.DownloadProgressChanged
        Label4.Text = Math.Round(e.BytesReceived / (1000 * 1000), 2, MidpointRounding.AwayFromZero) & " / " & Math.Round(e.TotalBytesToReceive / (1000 * 1000), 2, MidpointRounding.AwayFromZero) & "MB"
        ProgressBar1.Value = e.ProgressPercentage
        Status.Text = "Download: " & ProgressBar1.Value & "%"
        If ProgressBar1.Value = 100 And completed_shown = 0 Then
            Status.Text = "Download completato"
            completed_shown = 1
        End If
        If ProgressBar1.Value = ProgressBar1.Maximum Then
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs)

    End Sub


    Private Sub Label5_Click(sender As Object, e As EventArgs) Handles Label5.Click

    End Sub

    Private Sub Label2_Click(sender As Object, e As EventArgs) Handles Label2.Click

    End Sub
End Class
