<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Settings
    Inherits System.Windows.Forms.UserControl

    'UserControl esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Settings))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SerialPort2 = New System.IO.Ports.SerialPort(Me.components)
        Me.ports = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.auto_port = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.LanguageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ItalianToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnglishToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConfigurazioneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SalvaConfigurazioneCorrenteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CaricaUnaConfigurazioneDaFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CaricaConfigurazioneDefaultToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopiaToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.aggiorna_auto = New System.Windows.Forms.CheckBox()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(342, 60)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(41, 41)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 8
        Me.PictureBox1.TabStop = False
        '
        'Timer1
        '
        '
        'SerialPort2
        '
        '
        'ports
        '
        Me.ports.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ports.FormattingEnabled = True
        Me.ports.Location = New System.Drawing.Point(21, 60)
        Me.ports.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ports.Name = "ports"
        Me.ports.Size = New System.Drawing.Size(305, 38)
        Me.ports.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.aggiorna_auto)
        Me.GroupBox1.Controls.Add(Me.auto_port)
        Me.GroupBox1.Controls.Add(Me.CheckBox4)
        Me.GroupBox1.Controls.Add(Me.ports)
        Me.GroupBox1.Controls.Add(Me.CheckBox3)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.CheckBox2)
        Me.GroupBox1.Controls.Add(Me.PictureBox1)
        Me.GroupBox1.Controls.Add(Me.Panel1)
        Me.GroupBox1.Controls.Add(Me.CheckBox1)
        Me.GroupBox1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(27, 56)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox1.Size = New System.Drawing.Size(654, 547)
        Me.GroupBox1.TabIndex = 13
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Connection settings"
        '
        'auto_port
        '
        Me.auto_port.AutoSize = True
        Me.auto_port.Checked = True
        Me.auto_port.CheckState = System.Windows.Forms.CheckState.Checked
        Me.auto_port.Location = New System.Drawing.Point(400, 62)
        Me.auto_port.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.auto_port.Name = "auto_port"
        Me.auto_port.Size = New System.Drawing.Size(148, 34)
        Me.auto_port.TabIndex = 13
        Me.auto_port.Text = "Auto detect"
        Me.auto_port.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(24, 102)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(19, 30)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = " "
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.RichTextBox1)
        Me.Panel1.Controls.Add(Me.ToolStrip1)
        Me.Panel1.Location = New System.Drawing.Point(21, 344)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(575, 179)
        Me.Panel1.TabIndex = 22
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.AliceBlue
        Me.MenuStrip1.GripMargin = New System.Windows.Forms.Padding(2, 2, 0, 2)
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(28, 28)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LanguageToolStripMenuItem, Me.ConfigurazioneToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(6, 1, 0, 1)
        Me.MenuStrip1.Size = New System.Drawing.Size(820, 36)
        Me.MenuStrip1.TabIndex = 14
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'LanguageToolStripMenuItem
        '
        Me.LanguageToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ItalianToolStripMenuItem, Me.EnglishToolStripMenuItem})
        Me.LanguageToolStripMenuItem.Name = "LanguageToolStripMenuItem"
        Me.LanguageToolStripMenuItem.Size = New System.Drawing.Size(140, 34)
        Me.LanguageToolStripMenuItem.Text = "   Language"
        '
        'ItalianToolStripMenuItem
        '
        Me.ItalianToolStripMenuItem.Image = My.Resources.Resources.check_mini
        Me.ItalianToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ItalianToolStripMenuItem.Name = "ItalianToolStripMenuItem"
        Me.ItalianToolStripMenuItem.Size = New System.Drawing.Size(200, 40)
        Me.ItalianToolStripMenuItem.Text = "Italiano"
        '
        'EnglishToolStripMenuItem
        '
        Me.EnglishToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.EnglishToolStripMenuItem.Name = "EnglishToolStripMenuItem"
        Me.EnglishToolStripMenuItem.Size = New System.Drawing.Size(200, 40)
        Me.EnglishToolStripMenuItem.Text = "English"
        '
        'ConfigurazioneToolStripMenuItem
        '
        Me.ConfigurazioneToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SalvaConfigurazioneCorrenteToolStripMenuItem, Me.CaricaUnaConfigurazioneDaFileToolStripMenuItem, Me.CaricaConfigurazioneDefaultToolStripMenuItem})
        Me.ConfigurazioneToolStripMenuItem.Name = "ConfigurazioneToolStripMenuItem"
        Me.ConfigurazioneToolStripMenuItem.Size = New System.Drawing.Size(172, 34)
        Me.ConfigurazioneToolStripMenuItem.Text = "Configurazione"
        '
        'SalvaConfigurazioneCorrenteToolStripMenuItem
        '
        Me.SalvaConfigurazioneCorrenteToolStripMenuItem.Name = "SalvaConfigurazioneCorrenteToolStripMenuItem"
        Me.SalvaConfigurazioneCorrenteToolStripMenuItem.Size = New System.Drawing.Size(349, 40)
        Me.SalvaConfigurazioneCorrenteToolStripMenuItem.Text = "Export current settings"
        '
        'CaricaUnaConfigurazioneDaFileToolStripMenuItem
        '
        Me.CaricaUnaConfigurazioneDaFileToolStripMenuItem.Name = "CaricaUnaConfigurazioneDaFileToolStripMenuItem"
        Me.CaricaUnaConfigurazioneDaFileToolStripMenuItem.Size = New System.Drawing.Size(349, 40)
        Me.CaricaUnaConfigurazioneDaFileToolStripMenuItem.Text = "Load settings from file"
        '
        'CaricaConfigurazioneDefaultToolStripMenuItem
        '
        Me.CaricaConfigurazioneDefaultToolStripMenuItem.Name = "CaricaConfigurazioneDefaultToolStripMenuItem"
        Me.CaricaConfigurazioneDefaultToolStripMenuItem.Size = New System.Drawing.Size(349, 40)
        Me.CaricaConfigurazioneDefaultToolStripMenuItem.Text = "Restore default settings"
        '
        'CopiaToolStripButton
        '
        Me.CopiaToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CopiaToolStripButton.Image = CType(resources.GetObject("CopiaToolStripButton.Image"), System.Drawing.Image)
        Me.CopiaToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CopiaToolStripButton.Name = "CopiaToolStripButton"
        Me.CopiaToolStripButton.Size = New System.Drawing.Size(36, 16)
        Me.CopiaToolStripButton.Text = "&Copy"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = My.Resources.Resources.chiudi
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(36, 16)
        Me.ToolStripButton1.Text = "&Clear"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Right
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(12, 12)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopiaToolStripButton, Me.ToolStripButton1})
        Me.ToolStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
        Me.ToolStrip1.Location = New System.Drawing.Point(532, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.ToolStrip1.Size = New System.Drawing.Size(43, 179)
        Me.ToolStrip1.TabIndex = 0
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.Location = New System.Drawing.Point(50, 126)
        Me.CheckBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(293, 34)
        Me.CheckBox1.TabIndex = 14
        Me.CheckBox1.Text = "Esegui all'avvio di Windows"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox2.Location = New System.Drawing.Point(50, 210)
        Me.CheckBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(287, 34)
        Me.CheckBox2.TabIndex = 15
        Me.CheckBox2.Text = "Connetti automaticamente"
        Me.CheckBox2.UseVisualStyleBackColor = True
        Me.CheckBox2.Visible = False
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox3.Location = New System.Drawing.Point(50, 252)
        Me.CheckBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(243, 34)
        Me.CheckBox3.TabIndex = 16
        Me.CheckBox3.Text = "Alert alta temperatura"
        Me.CheckBox3.UseVisualStyleBackColor = True
        Me.CheckBox3.Visible = False
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox4.Location = New System.Drawing.Point(50, 294)
        Me.CheckBox4.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(318, 34)
        Me.CheckBox4.TabIndex = 17
        Me.CheckBox4.Text = "In basso a destra alla chiusura"
        Me.CheckBox4.UseVisualStyleBackColor = True
        Me.CheckBox4.Visible = False
        '
        'aggiorna_auto
        '
        Me.aggiorna_auto.AutoSize = True
        Me.aggiorna_auto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aggiorna_auto.Location = New System.Drawing.Point(50, 168)
        Me.aggiorna_auto.Margin = New System.Windows.Forms.Padding(4)
        Me.aggiorna_auto.Name = "aggiorna_auto"
        Me.aggiorna_auto.Size = New System.Drawing.Size(295, 34)
        Me.aggiorna_auto.TabIndex = 18
        Me.aggiorna_auto.Text = "Aggiornamento automatico"
        Me.aggiorna_auto.UseVisualStyleBackColor = True
        '
        'RichTextBox1
        '
        Me.RichTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RichTextBox1.Font = New System.Drawing.Font("Segoe UI", 8.142858!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBox1.Location = New System.Drawing.Point(3, 3)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.ReadOnly = True
        Me.RichTextBox1.Size = New System.Drawing.Size(530, 172)
        Me.RichTextBox1.TabIndex = 19
        Me.RichTextBox1.Text = ""
        '
        'Settings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(168.0!, 168.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "Settings"
        Me.Size = New System.Drawing.Size(820, 672)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Timer1 As Timer
    Friend WithEvents SerialPort2 As IO.Ports.SerialPort
    Friend WithEvents ports As ComboBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents auto_port As CheckBox
    Friend WithEvents Label1 As Label
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents LanguageToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ItalianToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents EnglishToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Panel1 As Panel
    Friend WithEvents ConfigurazioneToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SalvaConfigurazioneCorrenteToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CaricaUnaConfigurazioneDaFileToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CaricaConfigurazioneDefaultToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents aggiorna_auto As CheckBox
    Friend WithEvents CheckBox4 As CheckBox
    Friend WithEvents CheckBox3 As CheckBox
    Friend WithEvents CheckBox2 As CheckBox
    Friend WithEvents RichTextBox1 As RichTextBox
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents CopiaToolStripButton As ToolStripButton
    Friend WithEvents ToolStripButton1 As ToolStripButton
    Friend WithEvents CheckBox1 As CheckBox
End Class
