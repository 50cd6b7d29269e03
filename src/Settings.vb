' Runs the settings page: it lists serial ports, probes them for a device that answers "!" to "?",
' and shows and edits the values kept on Start. It also saves those values to a five-line file or
' loads them back, and adds or removes the program's entry in the current user's Run key. Each
' change on the page goes straight into Start's shared fields. The port search first drops Main's
' open connection. Loading a file or the defaults goes through Start and then Apply_settings,
' which reruns Settings_Load and the language clicks so the controls, language and Main's fan page
' follow.
Imports System.Globalization, System.Threading
Imports Microsoft.Win32
Imports System
Imports System.IO


Public Class Settings
    ''' <summary>
    ''' Port found by FindEolo or picked in the list; "" means none, and FindEolo probes only while
    ''' it is still "".
    ''' </summary>
    Public com As String = ""
    ''' <summary>
    ''' Probe text sent to each port; a device counts as found when the first character of its reply
    ''' line is "!".
    ''' </summary>
    Dim begin As String = "?"
    Dim response As String = ""
    Public appPath As String = Application.StartupPath

    ''' <summary>
    ''' Field initializers run when the control is built, so this key is opened once and `value` is
    ''' read once, for Settings_Load; the checkbox handler reads the entry afresh. The user's own key
    ''' needs no elevation to be opened for writing.
    ''' </summary>
    Dim regStartUp As RegistryKey = Registry.CurrentUser.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run", True)
    Dim value As String = regStartUp.GetValue("EOLO")

    ''' <summary>
    ''' Resets Main's link and refills the list with the port names. Any exception in the reset is
    ''' swallowed and skips the remaining reset steps, but the listing below still runs. Always
    ''' returns 0.
    ''' </summary>
    Public Function FindPort() As Integer
        Try
            Main.Comunication.Stop()
            Main.SerialPort1.Close()
            Main.status.Text = "Not connected"
            Main.connection_status = 0
            ports.Items.Clear()
            com = ""
            SerialPort2.Close()
        Catch
        Finally
        End Try
        For Each port As String In My.Computer.Ports.SerialPortNames
            ports.Items.Add(port)
        Next
        write_log("Executed")
        Return 0
    End Function
    ''' <summary>
    ''' Adds each port to the list. While no device has been found it also probes the port: up to
    ''' three times it clears the input, sends `begin`, waits 200 ms and reads one line. Once a port
    ''' matches, later ports are only listed.
    ''' </summary>
    Public Function FindEolo() As Integer
        Try
            Main.Comunication.Stop()
            Main.SerialPort1.Close()
            write_log("Not connected")
            Main.status.Text = "Not connected"
            Main.connection_status = 0
            ports.Items.Clear()
            com = ""
            SerialPort2.Close()
        Catch
        Finally
        End Try


        For Each port As String In My.Computer.Ports.SerialPortNames
            ports.Items.Add(port)
            write_log("Wait please...")

            If com = "" Then
                SerialPort2.PortName = port
                SerialPort2.ReadTimeout = 500
                SerialPort2.WriteTimeout = 500
                SerialPort2.BaudRate = 9600
                write_log("Prova: " & port)
                ' A port that cannot be opened, e.g. one in use, ends in the Catch like a silent one.
                Try
                    SerialPort2.Open()
                    ' Counter trace: with no match, i goes 1 to 2 to 3 to 4, which gives three
                    ' tries; with a match, i is set to 3, then becomes 4, so the loop ends at
                    ' once.
                    Dim i As Integer = 1
                    Do
                        SerialPort2.DiscardInBuffer()
                        SerialPort2.Write(begin)
                        Threading.Thread.Sleep(200)
                        ' A read past the 500 ms timeout throws, and so does an empty line at
                        ' Chars(0). Either way the rest of this port's tries are skipped and
                        ' "Timeout" is logged.
                        response = SerialPort2.ReadLine()
                        If response.Chars(0) = "!" Then
                            write_log(port & ": OK")
                            com = port
                            i = 3
                        Else
                            com = ""
                            write_log(port & ": No response")
                        End If
                        i = i + 1
                    Loop While (i <= 3)
                Catch
                    write_log(port & ": Timeout")
                    response = ""
                Finally
                End Try
            End If

            SerialPort2.Close()


        Next
        ' Selecting the item fires ports_SelectedIndexChanged, which also copies it into
        ' Start.SERIAL_PORT.
        ports.SelectedItem = com
        If com = "" Then
            write_log("No EOLO device found")
        Else
            write_log("Port " + com + " found!")
            Start.SERIAL_PORT = com
        End If

        ' This is the 0 set by the reset above, unless that reset failed before reaching it.
        Return Main.connection_status
    End Function

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        PictureBox1.Enabled = False
        FindPort()
        PictureBox1.Enabled = True
    End Sub

    ''' <summary>
    ''' Prepends, so the newest line is on top; the time comes from TimeOfDay formatted by string
    ''' concatenation.
    ''' </summary>
    Public Function write_log(st As String)
        RichTextBox1.Text = "[" & TimeOfDay & "]" & " - " & st & Environment.NewLine & RichTextBox1.Text
    End Function

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick


    End Sub

    Private Sub Settings_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        write_log("Settings loaded")
        write_log("SERIAL PORT = " & Start.SERIAL_PORT)
        write_log("LANGUAGE = " & Start.LANGUAGE)
        write_log("FAN MODE = " & Start.FAN_MODE)
        Try

            ' The list holds only the saved port. Setting SelectedIndex fires the selection
            ' handler, which writes that same port back to com and Start.
            ports.Items.Clear()
            ports.Items.Add(Start.SERIAL_PORT)
            ports.SelectedIndex = 0
            ' AUTO_DETECT 0 means automatic detection, matching the auto_port handler, which
            ' stores 0 when checked.
            If Start.AUTO_DETECT = 0 Then ' sulla base dello startup.txt
                auto_port.Checked = True
            Else
                auto_port.Checked = False
            End If
            ' Any nonzero value checks the box. When the box changes, its handler stores 1 or 0
            ' back into Start.
            If Start.AUTO_UPDATE = 0 Then
                aggiorna_auto.Checked = False
            Else
                aggiorna_auto.Checked = True
            End If
        Catch
        Finally
        End Try

        ' A missing entry compares as unequal, so the box is left unchecked.
        If value <> Application.ExecutablePath Then
            CheckBox1.Checked = False
        Else
            ' This fires the startup handler, but the entry already equals the path, so nothing is
            ' written.
            CheckBox1.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Writes five lines in fixed order: auto, com, lang, mode, agg_auto. Returns Nothing, or the
    ''' error's message when the file could not be written.
    ''' </summary>
    Public Function SaveSettings(save_path As String, auto As Integer, com As String, lang As String, mode As Integer, agg_auto As Integer) As String
        Try
            ' Overwrites any existing file. Integers are written as their decimal text, one value
            ' per line, in the order the summary gives.
            Using outputFile As StreamWriter = New StreamWriter(save_path)
                outputFile.WriteLine(auto)
                outputFile.WriteLine(com)
                outputFile.WriteLine(lang)
                outputFile.WriteLine(mode)
                outputFile.WriteLine(agg_auto)
                outputFile.Close()
            End Using
        Catch ex As Exception
            Return ex.Message
        Finally
        End Try


    End Function

    ''' <summary>
    ''' 0 when the port is found automatically, 1 when it is chosen by hand.
    ''' </summary>
    Public auto As Integer
    Private Sub auto_port_CheckedChanged(sender As Object, e As EventArgs) Handles auto_port.CheckedChanged

        ' Automatic mode locks the port list and the search button, so the port can then only come
        ' from FindEolo.
        If auto_port.Checked = True Then
            PictureBox1.Enabled = False
            ports.Enabled = False
            PictureBox1.Cursor = Cursors.Default
            auto = 0
            write_log("Autocheck ON")
        Else
            PictureBox1.Enabled = True
            ports.Enabled = True
            PictureBox1.Cursor = Cursors.Hand
            auto = 1
            write_log("Autocheck OFF")
        End If
        ' The designer's Checked = True also lands here while the control is built, before any handle.
        If IsHandleCreated Then Start.AUTO_DETECT = auto
    End Sub

    Private Sub ports_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ports.SelectedIndexChanged
        ' The item is the port name string; it becomes the port used for the connection held in
        ' Start.
        com = ports.SelectedItem
        Start.SERIAL_PORT = com
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Label2_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        Try
            If CheckBox1.Checked = True Then
                ' The Run key value is compared as text with the program path, so an entry that
                ' already matches is not rewritten.
                If regStartUp.GetValue("EOLO") <> Application.ExecutablePath Then
                    regStartUp.CreateSubKey("EOLO")
                    regStartUp.SetValue("EOLO", Application.ExecutablePath)
                    write_log("EOLO Startup OK")
                End If
            Else
                ' The value is removed before the subkey. Whichever call throws first, for example
                ' because nothing was there, ends in the Catch and logs the error line.
                regStartUp.DeleteValue("EOLO")
                regStartUp.DeleteSubKey("EOLO")
                write_log("EOLO NOT at StartUp")
            End If
        Catch
            write_log("EOLO Startup Error")
        Finally

        End Try
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs)

    End Sub


    Private Sub ItalianToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ItalianToolStripMenuItem.Click
        ItalianToolStripMenuItem.Image = My.Resources.check_mini
        EnglishToolStripMenuItem.Image = Nothing
        ' Passes 1 for Italian and 0 for English, the same codes Apply_settings reads from
        ' Start.LANGUAGE.
        Main.Cambia_lingua(1)
        write_log("Language=IT")
    End Sub

    Private Sub MenuStrip1_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles MenuStrip1.ItemClicked

    End Sub

    Private Sub EnglishToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EnglishToolStripMenuItem.Click
        EnglishToolStripMenuItem.Image = My.Resources.check_mini
        ItalianToolStripMenuItem.Image = Nothing
        write_log("Language=EN")
        Main.Cambia_lingua(0)
    End Sub

    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        RichTextBox1.Clear()
    End Sub

    Private Sub CopiaToolStripButton_Click(sender As Object, e As EventArgs) Handles CopiaToolStripButton.Click
        Try
            ' The Try swallows a clipboard failure, so the copy then has no effect and no log
            ' line.
            Clipboard.SetText(RichTextBox1.Text)
        Catch
        Finally
        End Try
    End Sub

    Private Sub RichTextBox1_TextChanged(sender As Object, e As EventArgs) Handles RichTextBox1.TextChanged

    End Sub

    Private Sub aggiorna_auto_CheckedChanged(sender As Object, e As EventArgs) Handles aggiorna_auto.CheckedChanged
        ' Stored as 1 or 0, the values SaveSettings writes as the last line of the file.
        If aggiorna_auto.Checked = True Then
            Start.AUTO_UPDATE = 1
            write_log("AUTO UPDATE = 1")
        Else
            Start.AUTO_UPDATE = 0
            write_log("AUTO UPDATE = 0")
        End If

    End Sub

    Private Sub SalvaConfigurazioneCorrenteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SalvaConfigurazioneCorrenteToolStripMenuItem.Click
        Try
            Dim saving As New SaveFileDialog
            saving.Filter = "EOLO Settings (*.eolo*)|*.eolo"
            ' The default name uses the "dMyy" pattern, in which day and month are not
            ' zero-padded.
            saving.FileName = "Settings_EOLO_" & DateTime.Now.ToString("dMyy") & ".eolo"
            If saving.ShowDialog = DialogResult.OK Then
                ' The fan page's current mode is copied into Start first, so the file holds what
                ' is on screen rather than the last loaded value.
                Start.FAN_MODE = Main.fan_form.mode
                Dim failed As String = SaveSettings(saving.FileName, Start.AUTO_DETECT, Start.SERIAL_PORT, Start.LANGUAGE.ToString, Start.FAN_MODE, Start.AUTO_UPDATE)
                ' A Nothing result from SaveSettings means the file was written; otherwise the
                ' error text is logged.
                write_log(If(failed Is Nothing, "Setting exported in: " & saving.FileName, "Setting not exported: " & failed))
            End If

        Catch
        Finally

        End Try
    End Sub

    Private Sub CaricaUnaConfigurazioneDaFileToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CaricaUnaConfigurazioneDaFileToolStripMenuItem.Click
        Try
            Dim loading As New OpenFileDialog
            loading.Filter = "EOLO Settings (*.eolo*)|*.eolo"
            If loading.ShowDialog = DialogResult.OK Then
                ' A failure in reading or applying falls into the Catch, and nothing is logged for
                ' it.
                Start.Read_settings(loading.FileName)
                Apply_settings()
                write_log("Settings loaded from: " & loading.FileName)
            End If
        Catch
        Finally
        End Try
    End Sub

    Private Sub CaricaConfigurazioneDefaultToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CaricaConfigurazioneDefaultToolStripMenuItem.Click
        ' Start's fields are reset first; Apply_settings then carries them onto the page and into
        ' Main.
        Start.Default_settings()
        Apply_settings()
        write_log("Default settings restored")
    End Sub

    ''' <summary>
    ''' Shows Start's values in the running program: this page's boxes and port, the language with
    ''' its check mark, and the mode of the Fan page that Main shows. `value` is read again first, so
    ''' Settings_Load leaves the startup box as the Run key has it.
    ''' </summary>
    Private Sub Apply_settings()
        value = regStartUp.GetValue("EOLO")
        Settings_Load(Me, EventArgs.Empty)
        ' PerformClick runs the menu handler, which moves the check mark and calls
        ' Main.Cambia_lingua. A value other than 0 or 1 leaves the language as it is.
        If Start.LANGUAGE = 1 Then
            ItalianToolStripMenuItem.PerformClick()
        ElseIf Start.LANGUAGE = 0 Then
            EnglishToolStripMenuItem.PerformClick()
        End If
        ' Passes the loaded mode on to Main's fan page, so the running program uses it as well as
        ' the saved file.
        Main.fan_form.Select_mode(Start.FAN_MODE)
    End Sub
End Class
