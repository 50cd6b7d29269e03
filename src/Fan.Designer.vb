<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Fan
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TrackBar1 = New System.Windows.Forms.TrackBar()
        Me.cust_lbl = New System.Windows.Forms.Label()
        Me.custom = New System.Windows.Forms.PictureBox()
        Me.max_lbl = New System.Windows.Forms.Label()
        Me.maximum1 = New System.Windows.Forms.PictureBox()
        Me.opt_lbl = New System.Windows.Forms.Label()
        Me.optm = New System.Windows.Forms.PictureBox()
        Me.sil_lbl = New System.Windows.Forms.Label()
        Me.silent = New System.Windows.Forms.PictureBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.custom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.maximum1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.silent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TrackBar1
        '
        Me.TrackBar1.BackColor = System.Drawing.Color.AliceBlue
        Me.TrackBar1.LargeChange = 10
        Me.TrackBar1.Location = New System.Drawing.Point(20, 377)
        Me.TrackBar1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TrackBar1.Maximum = 100
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Size = New System.Drawing.Size(519, 56)
        Me.TrackBar1.SmallChange = 5
        Me.TrackBar1.TabIndex = 9
        Me.TrackBar1.TickFrequency = 10
        Me.TrackBar1.TickStyle = System.Windows.Forms.TickStyle.Both
        '
        'cust_lbl
        '
        Me.cust_lbl.AutoSize = True
        Me.cust_lbl.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.cust_lbl.Location = New System.Drawing.Point(51, 317)
        Me.cust_lbl.Name = "cust_lbl"
        Me.cust_lbl.Size = New System.Drawing.Size(69, 23)
        Me.cust_lbl.TabIndex = 8
        Me.cust_lbl.Text = "Custom"
        '
        'custom
        '
        Me.custom.Cursor = System.Windows.Forms.Cursors.Hand
        Me.custom.Location = New System.Drawing.Point(20, 317)
        Me.custom.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.custom.Name = "custom"
        Me.custom.Size = New System.Drawing.Size(25, 25)
        Me.custom.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.custom.TabIndex = 7
        Me.custom.TabStop = False
        '
        'max_lbl
        '
        Me.max_lbl.AutoSize = True
        Me.max_lbl.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.max_lbl.Location = New System.Drawing.Point(51, 213)
        Me.max_lbl.Name = "max_lbl"
        Me.max_lbl.Size = New System.Drawing.Size(164, 23)
        Me.max_lbl.TabIndex = 6
        Me.max_lbl.Text = "Prestazioni massime"
        '
        'maximum1
        '
        Me.maximum1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.maximum1.Location = New System.Drawing.Point(20, 213)
        Me.maximum1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.maximum1.Name = "maximum1"
        Me.maximum1.Size = New System.Drawing.Size(25, 25)
        Me.maximum1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.maximum1.TabIndex = 5
        Me.maximum1.TabStop = False
        '
        'opt_lbl
        '
        Me.opt_lbl.AutoSize = True
        Me.opt_lbl.Font = New System.Drawing.Font("Segoe UI", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opt_lbl.Location = New System.Drawing.Point(51, 13)
        Me.opt_lbl.Name = "opt_lbl"
        Me.opt_lbl.Size = New System.Drawing.Size(99, 23)
        Me.opt_lbl.TabIndex = 4
        Me.opt_lbl.Text = "Ottimizzato"
        '
        'optm
        '
        Me.optm.Cursor = System.Windows.Forms.Cursors.Hand
        Me.optm.Location = New System.Drawing.Point(20, 13)
        Me.optm.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.optm.Name = "optm"
        Me.optm.Size = New System.Drawing.Size(25, 25)
        Me.optm.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.optm.TabIndex = 3
        Me.optm.TabStop = False
        '
        'sil_lbl
        '
        Me.sil_lbl.AutoSize = True
        Me.sil_lbl.Font = New System.Drawing.Font("Segoe UI", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sil_lbl.Location = New System.Drawing.Point(51, 107)
        Me.sil_lbl.Name = "sil_lbl"
        Me.sil_lbl.Size = New System.Drawing.Size(85, 23)
        Me.sil_lbl.TabIndex = 2
        Me.sil_lbl.Text = "Silenzioso"
        '
        'silent
        '
        Me.silent.Cursor = System.Windows.Forms.Cursors.Hand
        Me.silent.Location = New System.Drawing.Point(20, 107)
        Me.silent.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.silent.Name = "silent"
        Me.silent.Size = New System.Drawing.Size(25, 25)
        Me.silent.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.silent.TabIndex = 1
        Me.silent.TabStop = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(51, 137)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(401, 40)
        Me.Label8.TabIndex = 42
        Me.Label8.Text = "The speed of the cooling system is set to promote comfort " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "and limit noise" &
    " while still ensuring good cooling."
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(51, 246)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(401, 40)
        Me.Label10.TabIndex = 44
        Me.Label10.Text = "Cooling system at maximum performance to prefer system " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "cooling r" &
    "egardless of noise."
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(51, 347)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(198, 20)
        Me.Label1.TabIndex = 45
        Me.Label1.Text = "Set your custom speed value"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(51, 45)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(394, 40)
        Me.Label9.TabIndex = 46
        Me.Label9.Text = "Standard setting with optimal compromise of cooling fan " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "performance."
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(25, 427)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(29, 20)
        Me.Label2.TabIndex = 47
        Me.Label2.Text = "0%"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(121, 427)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(37, 20)
        Me.Label3.TabIndex = 48
        Me.Label3.Text = "20%"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(214, 427)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(37, 20)
        Me.Label4.TabIndex = 49
        Me.Label4.Text = "40%"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(313, 427)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(37, 20)
        Me.Label5.TabIndex = 50
        Me.Label5.Text = "60%"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(407, 427)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(37, 20)
        Me.Label6.TabIndex = 51
        Me.Label6.Text = "80%"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(503, 427)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(45, 20)
        Me.Label7.TabIndex = 52
        Me.Label7.Text = "100%"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(455, 427)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(37, 20)
        Me.Label12.TabIndex = 57
        Me.Label12.Text = "90%"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(359, 427)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(37, 20)
        Me.Label13.TabIndex = 56
        Me.Label13.Text = "70%"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(263, 427)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(37, 20)
        Me.Label14.TabIndex = 55
        Me.Label14.Text = "50%"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(165, 427)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(37, 20)
        Me.Label15.TabIndex = 54
        Me.Label15.Text = "30%"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(73, 427)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(37, 20)
        Me.Label16.TabIndex = 53
        Me.Label16.Text = "10%"
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.Image = My.Resources.Resources.info
        Me.PictureBox1.Location = New System.Drawing.Point(507, 4)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(31, 31)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 58
        Me.PictureBox1.TabStop = False
        '
        'Fan
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(120.0!, 120.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.TrackBar1)
        Me.Controls.Add(Me.silent)
        Me.Controls.Add(Me.cust_lbl)
        Me.Controls.Add(Me.custom)
        Me.Controls.Add(Me.sil_lbl)
        Me.Controls.Add(Me.max_lbl)
        Me.Controls.Add(Me.optm)
        Me.Controls.Add(Me.maximum1)
        Me.Controls.Add(Me.opt_lbl)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "Fan"
        Me.Size = New System.Drawing.Size(595, 467)
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.custom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.maximum1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.silent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents TrackBar1 As TrackBar
    Friend WithEvents cust_lbl As Label
    Friend WithEvents custom As PictureBox
    Friend WithEvents max_lbl As Label
    Friend WithEvents maximum1 As PictureBox
    Friend WithEvents opt_lbl As Label
    Friend WithEvents optm As PictureBox
    Friend WithEvents sil_lbl As Label
    Friend WithEvents silent As PictureBox
    Friend WithEvents Label8 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents PictureBox1 As PictureBox
End Class
