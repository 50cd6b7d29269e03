<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Connect = New System.Windows.Forms.PictureBox()
        Me.Update_panel = New System.Windows.Forms.Panel()
        Me.arrow_u = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.update_label = New System.Windows.Forms.Label()
        Me.Set_panel = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.arrow_set = New System.Windows.Forms.PictureBox()
        Me.settings_label = New System.Windows.Forms.Label()
        Me.Stats_panel = New System.Windows.Forms.Panel()
        Me.arrow_stat = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.statistics_label = New System.Windows.Forms.Label()
        Me.Fan_panel = New System.Windows.Forms.Panel()
        Me.arrow_f = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.fan_label = New System.Windows.Forms.Label()
        Me.disc = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.top_panel = New System.Windows.Forms.Panel()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.Comunication = New System.Windows.Forms.Timer(Me.components)
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.status = New System.Windows.Forms.Label()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.Grafico = New System.Windows.Forms.Timer(Me.components)
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.Temperatura = New System.Windows.Forms.Timer(Me.components)
        Me.connstatus = New System.Windows.Forms.Timer(Me.components)
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel2.SuspendLayout()
        CType(Me.Connect, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Update_panel.SuspendLayout()
        CType(Me.arrow_u, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Set_panel.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.arrow_set, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Stats_panel.SuspendLayout()
        CType(Me.arrow_stat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Fan_panel.SuspendLayout()
        CType(Me.arrow_f, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.disc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.top_panel.SuspendLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.SteelBlue
        Me.Panel2.Controls.Add(Me.TextBox1)
        Me.Panel2.Controls.Add(Me.Connect)
        Me.Panel2.Controls.Add(Me.Update_panel)
        Me.Panel2.Controls.Add(Me.Set_panel)
        Me.Panel2.Controls.Add(Me.Stats_panel)
        Me.Panel2.Controls.Add(Me.Fan_panel)
        Me.Panel2.Controls.Add(Me.disc)
        Me.Panel2.Location = New System.Drawing.Point(0, 43)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(248, 440)
        Me.Panel2.TabIndex = 1
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(15, 433)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(37, 15)
        Me.TextBox1.TabIndex = 37
        Me.TextBox1.Visible = False
        '
        'Connect
        '
        Me.Connect.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Connect.Image = My.Resources.Resources._on
        Me.Connect.Location = New System.Drawing.Point(83, 245)
        Me.Connect.Name = "Connect"
        Me.Connect.Size = New System.Drawing.Size(75, 69)
        Me.Connect.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Connect.TabIndex = 33
        Me.Connect.TabStop = False
        '
        'Update_panel
        '
        Me.Update_panel.BackColor = System.Drawing.Color.SteelBlue
        Me.Update_panel.Controls.Add(Me.arrow_u)
        Me.Update_panel.Controls.Add(Me.PictureBox3)
        Me.Update_panel.Controls.Add(Me.update_label)
        Me.Update_panel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Update_panel.Dock = System.Windows.Forms.DockStyle.Top
        Me.Update_panel.Location = New System.Drawing.Point(0, 153)
        Me.Update_panel.Name = "Update_panel"
        Me.Update_panel.Padding = New System.Windows.Forms.Padding(11, 0, 0, 0)
        Me.Update_panel.Size = New System.Drawing.Size(248, 51)
        Me.Update_panel.TabIndex = 31
        '
        'arrow_u
        '
        Me.arrow_u.BackColor = System.Drawing.Color.Transparent
        Me.arrow_u.Image = My.Resources.Resources.freccia3
        Me.arrow_u.Location = New System.Drawing.Point(225, 7)
        Me.arrow_u.Margin = New System.Windows.Forms.Padding(4)
        Me.arrow_u.Name = "arrow_u"
        Me.arrow_u.Size = New System.Drawing.Size(18, 17)
        Me.arrow_u.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.arrow_u.TabIndex = 2
        Me.arrow_u.TabStop = False
        Me.arrow_u.Visible = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox3.Image = My.Resources.Resources.icons8_upgrade_641
        Me.PictureBox3.InitialImage = CType(resources.GetObject("PictureBox3.InitialImage"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(11, 3)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(40, 39)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox3.TabIndex = 9
        Me.PictureBox3.TabStop = False
        '
        'update_label
        '
        Me.update_label.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.update_label.Cursor = System.Windows.Forms.Cursors.Hand
        Me.update_label.Font = New System.Drawing.Font("Segoe UI Semibold", 13.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.update_label.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.update_label.Location = New System.Drawing.Point(0, 0)
        Me.update_label.Name = "update_label"
        Me.update_label.Size = New System.Drawing.Size(245, 51)
        Me.update_label.TabIndex = 2
        Me.update_label.Text = "          Updates"
        '
        'Set_panel
        '
        Me.Set_panel.BackColor = System.Drawing.Color.SteelBlue
        Me.Set_panel.Controls.Add(Me.PictureBox1)
        Me.Set_panel.Controls.Add(Me.arrow_set)
        Me.Set_panel.Controls.Add(Me.settings_label)
        Me.Set_panel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Set_panel.Dock = System.Windows.Forms.DockStyle.Top
        Me.Set_panel.Location = New System.Drawing.Point(0, 102)
        Me.Set_panel.Name = "Set_panel"
        Me.Set_panel.Padding = New System.Windows.Forms.Padding(11, 0, 0, 0)
        Me.Set_panel.Size = New System.Drawing.Size(248, 51)
        Me.Set_panel.TabIndex = 28
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox1.Image = My.Resources.Resources.icons8_settings_50
        Me.PictureBox1.InitialImage = CType(resources.GetObject("PictureBox1.InitialImage"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(11, 4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(40, 39)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 9
        Me.PictureBox1.TabStop = False
        '
        'arrow_set
        '
        Me.arrow_set.BackColor = System.Drawing.Color.Transparent
        Me.arrow_set.Image = My.Resources.Resources.freccia3
        Me.arrow_set.Location = New System.Drawing.Point(225, 8)
        Me.arrow_set.Margin = New System.Windows.Forms.Padding(4)
        Me.arrow_set.Name = "arrow_set"
        Me.arrow_set.Size = New System.Drawing.Size(18, 17)
        Me.arrow_set.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.arrow_set.TabIndex = 10
        Me.arrow_set.TabStop = False
        Me.arrow_set.Visible = False
        '
        'settings_label
        '
        Me.settings_label.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.settings_label.Cursor = System.Windows.Forms.Cursors.Hand
        Me.settings_label.Font = New System.Drawing.Font("Segoe UI Semibold", 13.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.settings_label.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.settings_label.Location = New System.Drawing.Point(0, -1)
        Me.settings_label.Name = "settings_label"
        Me.settings_label.Size = New System.Drawing.Size(245, 51)
        Me.settings_label.TabIndex = 2
        Me.settings_label.Text = "          Settings"
        '
        'Stats_panel
        '
        Me.Stats_panel.BackColor = System.Drawing.Color.SteelBlue
        Me.Stats_panel.Controls.Add(Me.arrow_stat)
        Me.Stats_panel.Controls.Add(Me.PictureBox5)
        Me.Stats_panel.Controls.Add(Me.statistics_label)
        Me.Stats_panel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Stats_panel.Dock = System.Windows.Forms.DockStyle.Top
        Me.Stats_panel.ForeColor = System.Drawing.Color.Black
        Me.Stats_panel.Location = New System.Drawing.Point(0, 51)
        Me.Stats_panel.Name = "Stats_panel"
        Me.Stats_panel.Padding = New System.Windows.Forms.Padding(11, 0, 0, 0)
        Me.Stats_panel.Size = New System.Drawing.Size(248, 51)
        Me.Stats_panel.TabIndex = 25
        '
        'arrow_stat
        '
        Me.arrow_stat.BackColor = System.Drawing.Color.Transparent
        Me.arrow_stat.Image = My.Resources.Resources.freccia3
        Me.arrow_stat.Location = New System.Drawing.Point(225, 9)
        Me.arrow_stat.Margin = New System.Windows.Forms.Padding(4)
        Me.arrow_stat.Name = "arrow_stat"
        Me.arrow_stat.Size = New System.Drawing.Size(18, 17)
        Me.arrow_stat.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.arrow_stat.TabIndex = 11
        Me.arrow_stat.TabStop = False
        Me.arrow_stat.Visible = False
        '
        'PictureBox5
        '
        Me.PictureBox5.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.PictureBox5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox5.Image = My.Resources.Resources.Statistiche
        Me.PictureBox5.InitialImage = CType(resources.GetObject("PictureBox5.InitialImage"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(11, 4)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(40, 39)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5.TabIndex = 9
        Me.PictureBox5.TabStop = False
        '
        'statistics_label
        '
        Me.statistics_label.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.statistics_label.Cursor = System.Windows.Forms.Cursors.Hand
        Me.statistics_label.Font = New System.Drawing.Font("Segoe UI Semibold", 13.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.statistics_label.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.statistics_label.Location = New System.Drawing.Point(0, 3)
        Me.statistics_label.Name = "statistics_label"
        Me.statistics_label.Size = New System.Drawing.Size(245, 45)
        Me.statistics_label.TabIndex = 2
        Me.statistics_label.Text = "          Statistics"
        '
        'Fan_panel
        '
        Me.Fan_panel.BackColor = System.Drawing.Color.SteelBlue
        Me.Fan_panel.Controls.Add(Me.arrow_f)
        Me.Fan_panel.Controls.Add(Me.PictureBox2)
        Me.Fan_panel.Controls.Add(Me.fan_label)
        Me.Fan_panel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Fan_panel.Dock = System.Windows.Forms.DockStyle.Top
        Me.Fan_panel.Location = New System.Drawing.Point(0, 0)
        Me.Fan_panel.Name = "Fan_panel"
        Me.Fan_panel.Padding = New System.Windows.Forms.Padding(11, 0, 0, 0)
        Me.Fan_panel.Size = New System.Drawing.Size(248, 51)
        Me.Fan_panel.TabIndex = 9
        '
        'arrow_f
        '
        Me.arrow_f.BackColor = System.Drawing.Color.Transparent
        Me.arrow_f.Image = My.Resources.Resources.freccia3
        Me.arrow_f.Location = New System.Drawing.Point(225, 12)
        Me.arrow_f.Margin = New System.Windows.Forms.Padding(4)
        Me.arrow_f.Name = "arrow_f"
        Me.arrow_f.Size = New System.Drawing.Size(18, 17)
        Me.arrow_f.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.arrow_f.TabIndex = 12
        Me.arrow_f.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox2.Image = My.Resources.Resources.Ventola
        Me.PictureBox2.Location = New System.Drawing.Point(11, 6)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(40, 39)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 9
        Me.PictureBox2.TabStop = False
        '
        'fan_label
        '
        Me.fan_label.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.fan_label.BackColor = System.Drawing.Color.Transparent
        Me.fan_label.Cursor = System.Windows.Forms.Cursors.Hand
        Me.fan_label.Font = New System.Drawing.Font("Segoe UI Semibold", 13.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fan_label.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.fan_label.Location = New System.Drawing.Point(0, 4)
        Me.fan_label.Name = "fan_label"
        Me.fan_label.Size = New System.Drawing.Size(245, 45)
        Me.fan_label.TabIndex = 2
        Me.fan_label.Text = "          Fan control"
        '
        'disc
        '
        Me.disc.Cursor = System.Windows.Forms.Cursors.Hand
        Me.disc.Image = My.Resources.Resources.disconnesso
        Me.disc.Location = New System.Drawing.Point(84, 245)
        Me.disc.Name = "disc"
        Me.disc.Size = New System.Drawing.Size(73, 69)
        Me.disc.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.disc.TabIndex = 34
        Me.disc.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(813, 52)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Label1"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(457, 52)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 16)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Label2"
        '
        'top_panel
        '
        Me.top_panel.BackColor = System.Drawing.Color.SteelBlue
        Me.top_panel.Controls.Add(Me.PictureBox7)
        Me.top_panel.Controls.Add(Me.PictureBox6)
        Me.top_panel.Controls.Add(Me.Label2)
        Me.top_panel.Controls.Add(Me.Label1)
        Me.top_panel.Location = New System.Drawing.Point(-7, 0)
        Me.top_panel.Name = "top_panel"
        Me.top_panel.Size = New System.Drawing.Size(837, 44)
        Me.top_panel.TabIndex = 0
        '
        'PictureBox7
        '
        Me.PictureBox7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox7.Image = My.Resources.Resources.riduci_ad_icona
        Me.PictureBox7.Location = New System.Drawing.Point(765, 0)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(32, 28)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox7.TabIndex = 3
        Me.PictureBox7.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox6.Image = My.Resources.Resources.chiudi
        Me.PictureBox6.Location = New System.Drawing.Point(799, 0)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(32, 28)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox6.TabIndex = 2
        Me.PictureBox6.TabStop = False
        '
        'Comunication
        '
        Me.Comunication.Interval = 800
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Panel3.Controls.Add(Me.PictureBox8)
        Me.Panel3.Controls.Add(Me.PictureBox9)
        Me.Panel3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel3.Location = New System.Drawing.Point(245, 28)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(585, 458)
        Me.Panel3.TabIndex = 2
        '
        'PictureBox8
        '
        Me.PictureBox8.Image = CType(resources.GetObject("PictureBox8.Image"), System.Drawing.Image)
        Me.PictureBox8.Location = New System.Drawing.Point(-28, 429)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(55, 52)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox8.TabIndex = 0
        Me.PictureBox8.TabStop = False
        '
        'PictureBox9
        '
        Me.PictureBox9.Image = CType(resources.GetObject("PictureBox9.Image"), System.Drawing.Image)
        Me.PictureBox9.Location = New System.Drawing.Point(-25, -27)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(45, 44)
        Me.PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox9.TabIndex = 1
        Me.PictureBox9.TabStop = False
        '
        'Panel7
        '
        Me.Panel7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel7.BackColor = System.Drawing.Color.SteelBlue
        Me.Panel7.Controls.Add(Me.status)
        Me.Panel7.Controls.Add(Me.PictureBox4)
        Me.Panel7.Location = New System.Drawing.Point(0, 481)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(837, 29)
        Me.Panel7.TabIndex = 3
        '
        'status
        '
        Me.status.AutoSize = True
        Me.status.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.status.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.status.Location = New System.Drawing.Point(29, 4)
        Me.status.Name = "status"
        Me.status.Size = New System.Drawing.Size(110, 20)
        Me.status.TabIndex = 1
        Me.status.Text = "Not connected"
        '
        'PictureBox4
        '
        Me.PictureBox4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(4, 4)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 0
        Me.PictureBox4.TabStop = False
        '
        'Grafico
        '
        Me.Grafico.Enabled = True
        Me.Grafico.Interval = 1000
        '
        'SerialPort1
        '
        '
        'Temperatura
        '
        Me.Temperatura.Enabled = True
        Me.Temperatura.Interval = 800
        '
        'connstatus
        '
        Me.connstatus.Enabled = True
        Me.connstatus.Interval = 250
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "EOLO"
        Me.NotifyIcon1.Visible = True
        '
        'Timer1
        '
        Me.Timer1.Interval = 300
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(827, 508)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.top_panel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "EOLO"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.Connect, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Update_panel.ResumeLayout(False)
        CType(Me.arrow_u, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Set_panel.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.arrow_set, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Stats_panel.ResumeLayout(False)
        CType(Me.arrow_stat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Fan_panel.ResumeLayout(False)
        CType(Me.arrow_f, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.disc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.top_panel.ResumeLayout(False)
        Me.top_panel.PerformLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents fan_label As Label
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Fan_panel As Panel
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents top_panel As Panel
    Friend WithEvents Comunication As Timer
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Panel7 As Panel
    Friend WithEvents PictureBox4 As PictureBox
    Friend WithEvents status As Label
    Friend WithEvents Grafico As Timer
    Friend WithEvents settings_label As Label
    Friend WithEvents Stats_panel As Panel
    Friend WithEvents statistics_label As Label
    Friend WithEvents PictureBox5 As PictureBox
    Friend WithEvents update_label As Label
    Friend WithEvents PictureBox3 As PictureBox
    Friend WithEvents PictureBox6 As PictureBox
    Friend WithEvents SerialPort1 As IO.Ports.SerialPort
    Friend WithEvents Connect As PictureBox
    Friend WithEvents Temperatura As Timer
    Friend WithEvents disc As PictureBox
    Friend WithEvents connstatus As Timer
    Friend WithEvents PictureBox8 As PictureBox
    Friend WithEvents PictureBox9 As PictureBox
    Friend WithEvents Set_panel As Panel
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents NotifyIcon1 As NotifyIcon
    Friend WithEvents PictureBox7 As PictureBox
    Friend WithEvents Timer1 As Timer
    Friend WithEvents Update_panel As Panel
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents arrow_u As PictureBox
    Friend WithEvents arrow_set As PictureBox
    Friend WithEvents arrow_stat As PictureBox
    Friend WithEvents arrow_f As PictureBox
End Class
