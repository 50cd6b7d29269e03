' Main window of a fan controller that reads CPU temperatures through OpenHardwareMonitor and
' sends a fan power percentage to a device on a serial port. The Temperatura timer averages the
' CPU temperature sensors into cpu_avg_temp and a moving average media_mobile_cpu. The
' Comunication timer turns that average into a percentage with Fanspeed and writes it with
' Talking, while Grafico and connstatus copy readings and the link state onto the Stats page and
' the toolbar. Connect runs Check_conn, a "?"/"!" handshake that also fetches the hardware
' version, and starts Comunication only if it succeeds. connection_status is the flag these
' handlers share; a serial failure in Talking sets it to 0, and connstatus then stops the sends.
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Math
Imports System.Text
Imports OpenHardwareMonitor.Hardware

Public Class Main
    ''' <summary>
    ''' sw_version is shown with its decimal separator forced to a dot; hw_version is filled by
    ''' Check_conn from the device's reply.
    ''' </summary>
    Public sw_version As Double = 2.4, hw_version As String
    ''' <summary>
    ''' Win32 hit-test message and results that WndProc uses to make the window draggable by its
    ''' client area.
    ''' </summary>
    Private Const HTCLIENT As Integer = &H1
    Private Const HTCAPTION As Integer = &H2
    Private Const WM_NCHITTEST As Integer = &H84

    ''' <summary>
    ''' Page instances are created once and reused: the menu clicks only put them in Panel3 and show
    ''' or hide them, so their state lasts as long as this window.
    ''' </summary>
    Friend fan_form As New Fan
    Private set1 As New Settings
    Private stats As New Stats
    Private upd As New Update
    ''' <summary>
    ''' 1 after a successful handshake, 0 otherwise. Check_conn, Talking, Connect and disc write it,
    ''' and connstatus polls it to drive the UI and stop Comunication.
    ''' </summary>
    Public connection_status As Integer = 0
    ''' <summary>
    ''' fanspd_old keeps the raw curve value last accepted by the hysteresis in Fanspeed, taken
    ''' before clamping and rounding.
    ''' </summary>
    Private fanspd As Integer = 0, fanspd_old As Integer = 0
    ''' <summary>
    ''' Source of CPU sensors, opened on every Temperatura tick and closed when the window closes.
    ''' </summary>
    Private computer As New Computer()
    Public appPath As String = Application.StartupPath
    Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub
    Private Sub Main_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' Draw border around the form's client area
        ControlPaint.DrawBorder(e.Graphics, e.ClipRectangle, Color.Black, ButtonBorderStyle.Solid)
    End Sub
    ''' <summary>
    ''' The base class answers the hit test first; any bare client-area hit is then reported as
    ''' title bar, so the window can be dragged from empty space. Spots covered by child controls
    ''' get their own hit test, and top_panel handles its drags itself.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        MyBase.WndProc(m)
        If m.Msg = WM_NCHITTEST AndAlso m.Result = HTCLIENT Then
            m.Result = HTCAPTION
        End If
    End Sub
    Dim x As Integer
    ''' <summary>
    ''' Opens the port chosen in Settings if needed, sends "?" and reads up to four lines looking
    ''' for one that starts with "!". With the 500 ms ReadTimeout from Main_Load, each silent read
    ''' costs half a second, so a missing device takes about 2 s. A failure while opening or writing
    ''' is caught, yet the reads in Finally still run and fail quietly, leaving connection_status at
    ''' 0.
    ''' </summary>
    Public Function Check_conn() As Integer
        Try
            If SerialPort1.IsOpen = False Then
                SerialPort1.PortName = set1.ports.SelectedItem
                SerialPort1.Open()

            End If
            SerialPort1.Write("?")
            Threading.Thread.Sleep(50)
        Catch
            connection_status = 0
        Finally
            Dim received As String
            For index = 0 To 3
                Try
                    received = SerialPort1.ReadLine
                    ' An empty line makes received(0) throw; the empty Catch skips it like any
                    ' other read error, and the loop moves to the next try.
                    If received(0) = "!" Then
                        ' Setting the loop variable to 3 makes this the last pass once the
                        ' handshake has succeeded.
                        index = 3
                        connection_status = 1
                        ' After "#", the first reply line is read and dropped, and the second is
                        ' kept as the hardware version.
                        SerialPort1.Write("#")
                        Threading.Thread.Sleep(50)
                        hw_version = SerialPort1.ReadLine
                        hw_version = SerialPort1.ReadLine
                        ' Replace turns a comma decimal separator from the current culture into a
                        ' dot, so 2.4 shows as "2.4" either way.
                        upd.versions.Text = "Software v: " + sw_version.ToString.Replace(",", ".") + "  ||  Hardware v: " + hw_version
                    Else
                        connection_status = 0
                    End If
                Catch
                Finally
                End Try
            Next
        End Try
        Return connection_status
    End Function
    ''' <summary>
    ''' If the port is closed, this call only opens it and writes nothing, so the value goes out on
    ''' the next tick. Otherwise a pending incoming line is appended to TextBox1, then the value is
    ''' written and echoed there. ReadLine waits up to 500 ms for a line end; a timeout or a write
    ''' error sets connection_status to 0, after which connstatus stops Comunication. Always returns
    ''' 0.
    ''' </summary>
    Public Function Talking(ByVal talk As String) As Integer
        Try
            If SerialPort1.IsOpen = False Then
                SerialPort1.PortName = set1.ports.SelectedItem
                SerialPort1.Open()
                x = 0
            Else
                If SerialPort1.BytesToRead > 0 Then
                    TextBox1.Text = TextBox1.Text & SerialPort1.ReadLine()
                End If
                SerialPort1.Write(talk)
                TextBox1.Text = TextBox1.Text & talk
            End If
        Catch
            connection_status = 0
        Finally
        End Try
        Return 0
    End Function
    ''' <summary>
    ''' Maps a temperature to fan power in percent with one quadratic per mode of fan_form; mode 3
    ''' takes the TrackBar value as it is. Hysteresis, clamping and rounding to tens follow.
    ''' Example, mode 1 at 60: 36.36 - 18.342 + 0.0278 = 18.05, stored as 18, and Round(1.8) * 10
    ''' gives 20.
    ''' </summary>
    Public Function Fanspeed(ByVal temp_media_cpu As Integer) As Integer
        Try
            Select Case fan_form.mode
                Case 1 'ott 5 99
                    ' Assigning the Double to the Integer fanspd rounds it, e.g. 9.99 at 50
                    ' degrees becomes 10.
                    fanspd = 0.0101 * temp_media_cpu ^ 2 - 0.3057 * temp_media_cpu + 0.0278

                Case 0 'sil10 49
                    fanspd = 0.0094 * temp_media_cpu ^ 2 + 0.1241 * temp_media_cpu - 7.0264

                Case 2 'max 10 53

                    fanspd = -0.0084 * temp_media_cpu ^ 2 + 1.9668 * temp_media_cpu - 10.248

                Case 3
                    fanspd = fan_form.TrackBar1.Value
                ' An unknown mode leaves fanspd at its value from the previous call.
                Case Else
                    MsgBox("Error1")
            End Select
            ' A change of 5 or less from the last accepted raw value is ignored, so small swings
            ' of the average do not flip between two steps: old 18 and new 22 keeps 18.
            If Abs(fanspd - fanspd_old) <= 5 Then
                fanspd = fanspd_old
            Else
                fanspd_old = fanspd
            End If
            ' Below 10 the fan is switched off rather than run at a low step, and anything above
            ' 100 is capped. In between, Math.Round rounds halves to even, so 25 becomes 20 and 35
            ' becomes 40.
            If fanspd < 10 Then
                fanspd = 0
            ElseIf fanspd > 100 Then
                fanspd = 100
            Else
                fanspd = Round(fanspd / 10) * 10
            End If
        Catch
        Finally
        End Try
        ' Runs even when a step above threw, in which case the labels show the last value fanspd
        ' held.
        stats.Label6.Text = fanspd & " %"
        stats.Label7.Text = "Fan Power: " & stats.Label6.Text
        Return fanspd
    End Function

    ''' <summary>
    ''' Busy-waits while pumping messages with DoEvents, so the window keeps painting and
    ''' responding. DateAndTime.Timer counts seconds since midnight as a Single.
    ''' </summary>
    Public Sub wait(ByVal seconds As Single)
        Static wait_start As Single
        wait_start = DateAndTime.Timer
        Do While DateAndTime.Timer < wait_start + seconds
            Application.DoEvents()
        Loop
    End Sub
    Private Sub Main_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cambia_lingua(Start.LANGUAGE)
        wait(0.1)
        ' Marks the current language in the Settings menu; any value other than 0 or 1 leaves both
        ' images as they are.
        If Start.LANGUAGE = 0 Then
            set1.EnglishToolStripMenuItem.Image = My.Resources.check_mini
            set1.ItalianToolStripMenuItem.Image = Nothing
        ElseIf Start.LANGUAGE = 1 Then
            set1.EnglishToolStripMenuItem.Image = Nothing
            set1.ItalianToolStripMenuItem.Image = My.Resources.check_mini
        End If
        ' Settings sits in Panel3 but hidden, and the Fan page added after it is the visible page
        ' at start.
        Panel3.Controls.Add(set1)
        set1.Show()
        set1.Hide()
        Panel3.Controls.Add(fan_form)
        fan_form.Show()

        ' 9600 baud, 8 data bits, no parity, one stop bit and no handshake, which the device must
        ' match. The 500 ms timeouts bound each ReadLine and Write in Check_conn and Talking.
        SerialPort1.BaudRate = 9600
        SerialPort1.ReadTimeout = 500
        SerialPort1.WriteTimeout = 500
        SerialPort1.DataBits = 8
        SerialPort1.Parity = IO.Ports.Parity.None
        SerialPort1.StopBits = IO.Ports.StopBits.One
        SerialPort1.Handshake = IO.Ports.Handshake.None
        SerialPort1.Encoding = System.Text.Encoding.[Default]
        If Start.AUTO_UPDATE = 1 Then
            upd.Checkversione()
        End If
    End Sub
    ''' <summary>
    ''' Applies the _it resource strings for 1 or the _en ones for 0 to this form and the hosted
    ''' pages. It then stores the value in Start.LANGUAGE even when it matched neither, in which
    ''' case no text changes. The chart title is looked up by the name "Title1", so that title must
    ''' keep its name. Returns Nothing.
    ''' </summary>
    Public Function Cambia_lingua(ByVal value_lang As Integer)
        If value_lang = 1 Then
            set1.CheckBox1.Text = My.Resources.avvio_it
            fan_label.Text = My.Resources.fan_label_it
            update_label.Text = My.Resources.upd_it
            fan_form.Label9.Text = My.Resources.opt_1_it
            fan_form.Label8.Text = My.Resources.sil_1_it
            fan_form.Label10.Text = My.Resources.max_1_it
            fan_form.Label1.Text = My.Resources.cust_1_it
            fan_form.opt_lbl.Text = My.Resources.ottimizzato_it
            fan_form.sil_lbl.Text = My.Resources.silenzioso_it
            fan_form.max_lbl.Text = My.Resources.maxp_it
            fan_form.cust_lbl.Text = My.Resources.custom_it

            set1.GroupBox1.Text = My.Resources.Groupbox1_it
            stats.CPU_Temp.Text = My.Resources.CPU_Temp_it
            stats.Avg_temp.Text = My.Resources.Avg_temp_it
            stats.Max_T.Text = My.Resources.Max_T_it
            stats.Min_T.Text = My.Resources.Min_T_it
            stats.Pow.Text = My.Resources.Pow_it
            stats.Chart2.Titles.Item("Title1").Text = My.Resources.Chart_title_it
            statistics_label.Text = My.Resources.stat_label_it
            settings_label.Text = My.Resources.set_label_it

        ElseIf value_lang = 0 Then

            fan_label.Text = My.Resources.fan_label_en
            update_label.Text = My.Resources.upd_eng
            set1.CheckBox1.Text = My.Resources.avvio_en
            fan_form.Label9.Text = My.Resources.opt_1_eng
            fan_form.Label8.Text = My.Resources.sil_1_eng
            fan_form.Label10.Text = My.Resources.max_1_eng
            fan_form.Label1.Text = My.Resources.cust_1_eng
            fan_form.opt_lbl.Text = My.Resources.ottimizzato_eng
            fan_form.sil_lbl.Text = My.Resources.silenzioso_eng
            fan_form.max_lbl.Text = My.Resources.maxp_eng
            fan_form.cust_lbl.Text = My.Resources.custom_eng
            set1.GroupBox1.Text = My.Resources.Groupbox1_en
            stats.CPU_Temp.Text = My.Resources.CPU_Temp_en
            stats.Avg_temp.Text = My.Resources.Avg_temp_en
            stats.Max_T.Text = My.Resources.Max_T_en
            stats.Min_T.Text = My.Resources.Min_T_en
            stats.Pow.Text = My.Resources.Pow_en
            stats.Chart2.Titles.Item("Title1").Text = My.Resources.Chart_title_en
            statistics_label.Text = My.Resources.stat_label_en
            settings_label.Text = My.Resources.set_label_en

        End If
        Start.LANGUAGE = value_lang
        Return Nothing
    End Function
    ''' <summary>
    ''' Each menu entry is a panel with a label and a picture box on top, and all three set the same
    ''' panel's color. Moving from the panel onto a child raises the panel's MouseLeave, and the
    ''' child's MouseEnter restores the highlight.
    ''' </summary>
    Private Sub Fan_panel_MouseLeave(sender As Object, e As EventArgs) Handles Fan_panel.MouseLeave
        Fan_panel.BackColor = Color.SteelBlue
    End Sub

    Private Sub Set_panel_MouseLeave(sender As Object, e As EventArgs) Handles Set_panel.MouseLeave
        Set_panel.BackColor = Color.SteelBlue
    End Sub

    Private Sub Update_panel_MouseLeave(sender As Object, e As EventArgs) Handles Update_panel.MouseLeave
        Update_panel.BackColor = Color.SteelBlue
    End Sub

    Private Sub Stats_panel_MouseLeave(sender As Object, e As EventArgs) Handles Stats_panel.MouseLeave
        Stats_panel.BackColor = Color.SteelBlue
    End Sub

    Private Sub Fan_panel_MouseEnter(sender As Object, e As EventArgs) Handles Fan_panel.MouseEnter
        Fan_panel.BackColor = Color.DeepSkyBlue
    End Sub

    Private Sub Set_panel_MouseEnter(sender As Object, e As EventArgs) Handles Set_panel.MouseEnter
        Set_panel.BackColor = Color.DeepSkyBlue
    End Sub

    Private Sub Update_panel_MouseEnter(sender As Object, e As EventArgs) Handles Update_panel.MouseEnter
        Update_panel.BackColor = Color.DeepSkyBlue
    End Sub

    Private Sub Stats_panel_MouseEnter(sender As Object, e As EventArgs) Handles Stats_panel.MouseEnter
        Stats_panel.BackColor = Color.DeepSkyBlue
    End Sub

    Private Sub fan_label_MouseEnter(sender As Object, e As EventArgs) Handles fan_label.MouseEnter
        Fan_panel.BackColor = Color.DeepSkyBlue
    End Sub

    Private Sub fan_label_MouseLeave(sender As Object, e As EventArgs) Handles fan_label.MouseLeave
        Fan_panel.BackColor = Color.SteelBlue
    End Sub

    Private Sub update_label_MouseEnter(sender As Object, e As EventArgs) Handles update_label.MouseEnter
        Update_panel.BackColor = Color.DeepSkyBlue
    End Sub

    Private Sub update_label_MouseLeave(sender As Object, e As EventArgs) Handles update_label.MouseLeave
        Update_panel.BackColor = Color.SteelBlue
    End Sub

    Private Sub statistics_label_MouseEnter(sender As Object, e As EventArgs) Handles statistics_label.MouseEnter
        Stats_panel.BackColor = Color.DeepSkyBlue

    End Sub

    Private Sub statistics_label_MouseLeave(sender As Object, e As EventArgs) Handles statistics_label.MouseLeave
        Stats_panel.BackColor = Color.SteelBlue
    End Sub
    Private Sub settings_label_MouseEnter(sender As Object, e As EventArgs) Handles settings_label.MouseEnter
        Set_panel.BackColor = Color.DeepSkyBlue
    End Sub
    Private Sub settings_label_MouseLeave(sender As Object, e As EventArgs) Handles settings_label.MouseLeave
        Set_panel.BackColor = Color.SteelBlue
    End Sub
    Private Sub PictureBox2_MouseEnter(sender As Object, e As EventArgs) Handles PictureBox2.MouseEnter
        Fan_panel.BackColor = Color.DeepSkyBlue
    End Sub

    Private Sub PictureBox3_MouseEnter(sender As Object, e As EventArgs) Handles PictureBox3.MouseEnter
        Update_panel.BackColor = Color.DeepSkyBlue
    End Sub
    Private Sub PictureBox1_MouseEnter(sender As Object, e As EventArgs) Handles PictureBox1.MouseEnter
        Set_panel.BackColor = Color.DeepSkyBlue
    End Sub
    Private Sub PictureBox5_MouseEnter(sender As Object, e As EventArgs) Handles PictureBox5.MouseEnter
        Stats_panel.BackColor = Color.DeepSkyBlue
    End Sub
    Private Sub PictureBox2_MouseLeave(sender As Object, e As EventArgs) Handles PictureBox2.MouseLeave
        Fan_panel.BackColor = Color.SteelBlue
    End Sub

    Private Sub PictureBox3_MouseLeave(sender As Object, e As EventArgs) Handles PictureBox3.MouseLeave
        Update_panel.BackColor = Color.SteelBlue
    End Sub
    Private Sub PictureBox1_MouseLeave(sender As Object, e As EventArgs) Handles PictureBox1.MouseLeave
        Set_panel.BackColor = Color.SteelBlue
    End Sub
    Private Sub PictureBox5_MouseLeave(sender As Object, e As EventArgs) Handles PictureBox5.MouseLeave
        Stats_panel.BackColor = Color.SteelBlue
    End Sub
    Dim xpos1 As Integer
    Dim ypos1 As Integer
    ''' <summary>
    ''' Records the cursor's offset from the window's top-left corner, so MouseMove can keep that
    ''' offset while dragging by top_panel.
    ''' </summary>
    Private Sub top_panel_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles top_panel.MouseDown
        '  'per il drag e drop
        xpos1 = MousePosition.X - Me.Location.X
        ypos1 = MousePosition.Y - Me.Location.Y
    End Sub
    Dim newpoint As Point
    ''' <summary>
    ''' Moves only while the left button is held; without a MouseDown first, the offsets from the
    ''' previous drag are used.
    ''' </summary>
    Private Sub top_panel_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles top_panel.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            newpoint = MousePosition
            newpoint.X -= xpos1
            newpoint.Y -= ypos1
            Me.Location = newpoint
        End If
    End Sub
    ''' <summary>
    ''' Fanspeed's Integer is passed as Talking's String, so 40 is sent as the text "40" with no
    ''' line ending.
    ''' </summary>
    Private Sub Comunication_Tick(sender As Object, e As EventArgs) Handles Comunication.Tick
        Talking(Fanspeed(media_mobile_cpu))

    End Sub
    ''' <summary>
    ''' Hides the other pages, shows the Fan page in Panel3 and leaves only the Fan arrow visible.
    ''' </summary>
    Private Sub fan_label_Click(sender As Object, e As EventArgs) Handles fan_label.Click
        set1.Show()
        set1.Hide()
        stats.Hide()
        upd.Hide()
        arrow_hide()
        arrow_f.Visible = True

        Panel3.Controls.Add(fan_form)
        fan_form.Show()
    End Sub
    ''' <summary>
    ''' Hides all four menu arrows; each page click calls it and then shows its own arrow. Returns
    ''' Nothing.
    ''' </summary>
    Function arrow_hide()
        arrow_f.Visible = False
        arrow_set.Visible = False
        arrow_stat.Visible = False
        arrow_u.Visible = False

    End Function
    Private Sub Settings_MouseLeave(sender As Object, e As EventArgs)

        Update_panel.BackColor = Color.SteelBlue
    End Sub
    Private Sub Label4_MouseLeave(sender As Object, e As EventArgs)
        Update_panel.BackColor = Color.SteelBlue
    End Sub

    Private Sub Panel8_Paint(sender As Object, e As PaintEventArgs)
        fan_form.Hide()
        set1.Hide()

        stats.Show()
        set1.Size = Panel3.Size
        Panel3.Controls.Add(set1)
    End Sub
    ''' <summary>
    ''' Each page click hides the other three pages, sizes the chosen one to Panel3, adds it there
    ''' and shows it.
    ''' </summary>
    Private Sub update_label_Click(sender As Object, e As EventArgs) Handles update_label.Click
        fan_form.Hide()
        set1.Hide()
        stats.Hide()
        upd.Size = Panel3.Size
        Panel3.Controls.Add(upd)
        upd.Show()
        arrow_hide()
        arrow_u.Visible = True

    End Sub
    ''' <summary>
    ''' Closes curve before this window; Main_Closing still runs and saves the settings.
    ''' </summary>
    Private Sub PictureBox6_Click(sender As Object, e As EventArgs) Handles PictureBox6.Click
        curve.Close()
        Me.Close()
    End Sub

    Private Sub statistics_label_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles statistics_label.Click
        fan_form.Hide()
        set1.Hide()
        upd.Hide()
        stats.Size = Panel3.Size
        Panel3.Controls.Add(stats)
        stats.Show()
        arrow_hide()
        arrow_stat.Visible = True

    End Sub

    Private Sub settings_label_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles settings_label.Click
        fan_form.Hide()
        stats.Hide()
        upd.Hide()
        set1.Size = Panel3.Size
        Panel3.Controls.Add(set1)
        set1.Show()
        arrow_hide()
        arrow_set.Visible = True

    End Sub

    ''' <summary>
    ''' Runs the handshake when disconnected and starts Comunication only if it succeeds. When
    ''' connection_status is already 1, the button instead stops sending and closes the port. With
    ''' automatic port search on, FindEolo runs first, and a 1 s pause blocks the UI thread before
    ''' the handshake.
    ''' </summary>
    Private Sub Connect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Connect.Click
        If set1.auto_port.Checked Then
            set1.FindEolo()
            Threading.Thread.Sleep(1000)
        End If
        status.Visible = False
        status.Text = "Connection..."
        status.Visible = True
        If connection_status = 0 Then
            Check_conn()
            x = 0
            If connection_status = 1 Then
                Comunication.Start()
                PictureBox4.Image = My.Resources.connected1
                status.Text = "Connected"

            Else
                Comunication.Stop()
                ' Status text and icon change here only if the port got opened; otherwise
                ' connstatus sets them on its next tick.
                If SerialPort1.IsOpen = True Then
                    SerialPort1.Close()
                    PictureBox4.Image = My.Resources.not_connected1
                    status.Text = "Not connected"
                End If
            End If
        Else
            Comunication.Stop()
            connection_status = 0
            If SerialPort1.IsOpen = True Then
                SerialPort1.Close()
            End If
        End If
    End Sub
    ''' <summary>
    ''' times counts Temperatura ticks, and Grafico does nothing while it is 0. cpu_avg_temp is the
    ''' rounded mean of the CPU temperature sensors from the last tick.
    ''' </summary>
    Public times As Integer = 0, cpu_avg_temp As Integer = 0
    ''' <summary>
    ''' Reads the CPU temperature sensors, averages them into cpu_avg_temp and feeds
    ''' media_mobile_cpu, the value Comunication sends. Any error, such as no CPU hardware found,
    ''' ends the tick in the empty Catch and keeps the previous values.
    ''' </summary>
    Private Sub Temperatura_Tick(sender As Object, e As EventArgs) Handles Temperatura.Tick
        times = times + 1
        Dim hardwareItem As IHardware
        computer.Open()
        computer.CPUEnabled = True
        computer.GPUEnabled = True
        hardwareItem = computer.Hardware.Where(Function(h) h.HardwareType = HardwareType.CPU).FirstOrDefault()
        Try
            Dim results = hardwareItem.Sensors.Where(Function(s) s.SensorType = SensorType.Temperature)

            ' The last temperature sensor is left out of both the displayed count and the mean.
            ' With 5 sensors reading 40, 42, 44, 46 and 60, the first four sum to 172, and 172 / 4
            ' = 43.
            Dim count As Integer = results.Count

            stats.Label8.Text = count - 1
            If Not hardwareItem Is Nothing Then
                ' Sensor values are refreshed here, before the loop below reads them, while the
                ' count was taken before the refresh.
                hardwareItem.Update()
            End If

            Dim sum_temp As Integer = 0
            For i = 0 To count - 2
                sum_temp = sum_temp + results.ToList.Item(i).Value
            Next
            ' With a single sensor the divisor is 0, and the resulting NaN makes Convert.ToInt32
            ' throw, so the tick stops without storing a new reading.
            cpu_avg_temp = Convert.ToInt32(sum_temp / (count - 1))

            ' Ring index for last_temp; wraps before writing so only slots 0 to window_size - 1 are
            ' used.
            If next_slot > window_size - 1 Then
                next_slot = 0
            End If
            For j = 0 To window_size - 1
                sum_media_mobile = sum_media_mobile + last_temp(j)
            Next
            ' The mean is taken before the new reading is stored, so it lags one tick. Empty slots
            ' count as 0: one stored reading of 50 averages to 5, and the window fills after
            ' window_size readings (about 8 s).
            media_mobile_cpu = sum_media_mobile / window_size
            ' The sum must be back at 0 before the next tick adds up the window again.
            sum_media_mobile = 0
            last_temp(next_slot) = cpu_avg_temp
            next_slot = next_slot + 1
            media_mobile_cpu_old = media_mobile_cpu
        Catch
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Must stay declared above last_temp: field initializers run in text order, and
    ''' last_temp(window_size) gives window_size + 1 slots.
    ''' </summary>
    Public window_size As Integer = 10
    ''' <summary>
    ''' Slots 0 to window_size - 1 hold the latest readings; they start at 0 until filled.
    ''' </summary>
    Public last_temp(window_size) As Integer
    ''' <summary>
    ''' The slot the next reading overwrites, which is the oldest one once the window is full.
    ''' </summary>
    Private next_slot As Integer = 0
    Public sum_media_mobile As Integer = 0
    Public media_mobile_cpu As Integer = 0
    Dim media_mobile_cpu_old As Integer = 0
    ''' <summary>
    ''' Seeded with the extreme Integer values, so the first reading in Grafico sets both.
    ''' </summary>
    Private temp_max As Integer = Integer.MinValue, temp_min As Integer = Integer.MaxValue
    ''' <summary>
    ''' Every second, once Temperatura has read, the Statistics page shows the last reading, its moving
    ''' average and the highest and lowest reading so far, and the chart gets the reading.
    ''' </summary>
    Private Sub Grafico_Tick(sender As Object, e As EventArgs) Handles Grafico.Tick
        ' Returns until Temperatura has ticked once, so the seed values of temp_max and temp_min
        ' are never shown.
        If times = 0 Then Return
        temp_max = Max(temp_max, cpu_avg_temp)
        temp_min = Min(temp_min, cpu_avg_temp)
        stats.Label1.Text = cpu_avg_temp & " °C"
        stats.Label2.Text = media_mobile_cpu & " °C"
        stats.Label3.Text = temp_max & " °C"
        stats.Label4.Text = temp_min & " °C"
        stats.Chart2.Series(0).Points.AddY(cpu_avg_temp)
    End Sub
    Private Sub disc_MouseEnter(sender As Object, e As EventArgs) Handles disc.MouseEnter

    End Sub
    Private Sub disc_MouseLeave(sender As Object, e As EventArgs) Handles disc.MouseLeave

    End Sub
    ''' <summary>
    ''' Stops sending, drops unread input and closes the port, and connstatus then shows the
    ''' disconnected state. Does nothing when already disconnected.
    ''' </summary>
    Private Sub disc_Click(sender As Object, e As EventArgs) Handles disc.Click
        If connection_status = 0 Then

        Else
            Comunication.Stop()
            SerialPort1.DiscardInBuffer()
            SerialPort1.Close()
            connection_status = 0
        End If
    End Sub

    ''' <summary>
    ''' Polls connection_status and swaps Connect and disc, the icon and the status text. In the
    ''' disconnected state it also stops Comunication, which is how a failure flagged by Talking
    ''' stops further sends.
    ''' </summary>
    Private Sub connstatus_Tick(sender As Object, e As EventArgs) Handles connstatus.Tick
        If connection_status = 1 Then

            status.Text = "Connected"
            PictureBox4.Image = My.Resources.connected
            Connect.Visible = False
            disc.Visible = True
        Else
            status.Text = "Not connected"
            PictureBox4.Image = My.Resources.not_connected
            Comunication.Stop()
            Connect.Visible = True
            disc.Visible = False

            stats.Label6.Text = "-"
            stats.Label7.Text = "Fan Power: -"

        End If
    End Sub

    ''' <summary>
    ''' Minimizing hides the window to the tray icon, whose tooltip then carries the connection
    ''' status; otherwise the icon stays shown with the plain name.
    ''' </summary>
    Private Sub EOLO_SizeChanged(sender As Object, e As EventArgs) Handles MyBase.SizeChanged
        If WindowState = FormWindowState.Minimized Then

            Hide()
            NotifyIcon1.Visible = True
            NotifyIcon1.Text = "EOLO - " & status.Text
        Else
            NotifyIcon1.Visible = True
            NotifyIcon1.Text = "EOLO"
        End If
    End Sub

    Private Sub PictureBox7_Click(sender As Object, e As EventArgs) Handles PictureBox7.Click
        WindowState = FormWindowState.Minimized
    End Sub

    ''' <summary>
    ''' Restores the window from the tray and puts it back in the taskbar.
    ''' </summary>
    Private Sub NotifyIcon1_MouseClick(sender As Object, e As MouseEventArgs) Handles NotifyIcon1.MouseClick
        Visible = True
        Show()
        Me.ShowInTaskbar = True

        Me.WindowState = FormWindowState.Normal
    End Sub

    Private Sub Button1_Click_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick


    End Sub

    Private Sub TrackBar1_Scroll(sender As Object, e As EventArgs)
    End Sub

    Private Sub Panel2_Paint(sender As Object, e As PaintEventArgs) Handles Panel2.Paint

    End Sub

    Private Sub Panel3_Paint(sender As Object, e As PaintEventArgs) Handles Panel3.Paint

    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged

    End Sub

    Private Sub top_panel_Paint(sender As Object, e As PaintEventArgs) Handles top_panel.Paint

    End Sub

    Private Sub NotifyIcon1_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles NotifyIcon1.MouseDoubleClick

    End Sub
    ''' <summary>
    ''' Saves fan mode, auto-detect, port, language and update flag to settings.eolo in the program
    ''' folder, then closes the hardware monitor. Errors are swallowed, so they never block closing.
    ''' </summary>
    Private Sub Main_Closing(sender As Object, e As CancelEventArgs) Handles MyBase.Closing
        Try
            Start.FAN_MODE = fan_form.mode
            Dim file_to_save As String = appPath + "\settings.eolo"
            set1.SaveSettings(file_to_save, Start.AUTO_DETECT, Start.SERIAL_PORT, Start.LANGUAGE.ToString, Start.FAN_MODE, Start.AUTO_UPDATE)
            computer.Close()
        Catch ex As Exception
        Finally
        End Try
    End Sub
    <System.Runtime.InteropServices.DllImport("User32", SetLastError:=True, ExactSpelling:=True, CharSet:=System.Runtime.InteropServices.CharSet.Ansi)> _
    Private Shared Function SetWindowRgn(ByVal hWnd As Long, _
            ByVal hRgn As Long, ByVal bRedraw As Boolean) As Long
    End Function
End Class
