<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Stats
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
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Title1 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Me.CPU_Temp = New System.Windows.Forms.Label()
        Me.Avg_temp = New System.Windows.Forms.Label()
        Me.Max_T = New System.Windows.Forms.Label()
        Me.Min_T = New System.Windows.Forms.Label()
        Me.Pow = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Chart2 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        CType(Me.Chart2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CPU_Temp
        '
        Me.CPU_Temp.AutoSize = True
        Me.CPU_Temp.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.CPU_Temp.Location = New System.Drawing.Point(20, 20)
        Me.CPU_Temp.Name = "CPU_Temp"
        Me.CPU_Temp.Text = "Temperatura CPU"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(220, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "-"
        '
        'Avg_temp
        '
        Me.Avg_temp.AutoSize = True
        Me.Avg_temp.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Avg_temp.Location = New System.Drawing.Point(20, 50)
        Me.Avg_temp.Name = "Avg_temp"
        Me.Avg_temp.Text = "Temperatura media"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.Location = New System.Drawing.Point(220, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "-"
        '
        'Max_T
        '
        Me.Max_T.AutoSize = True
        Me.Max_T.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Max_T.Location = New System.Drawing.Point(20, 80)
        Me.Max_T.Name = "Max_T"
        Me.Max_T.Text = "Temperatura massima"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.Location = New System.Drawing.Point(220, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "-"
        '
        'Min_T
        '
        Me.Min_T.AutoSize = True
        Me.Min_T.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Min_T.Location = New System.Drawing.Point(20, 110)
        Me.Min_T.Name = "Min_T"
        Me.Min_T.Text = "Temperatura minima"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label4.Location = New System.Drawing.Point(220, 110)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "-"
        '
        'Pow
        '
        Me.Pow.AutoSize = True
        Me.Pow.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Pow.Location = New System.Drawing.Point(20, 140)
        Me.Pow.Name = "Pow"
        Me.Pow.Text = "Potenza ventola"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label6.Location = New System.Drawing.Point(220, 140)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "-"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label5.Location = New System.Drawing.Point(330, 20)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "Sensori / Sensors"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label8.Location = New System.Drawing.Point(490, 20)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "-"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label7.Location = New System.Drawing.Point(330, 50)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "Fan Power: -"
        '
        'Chart2
        '
        ChartArea1.Name = "ChartArea1"
        Me.Chart2.ChartAreas.Add(ChartArea1)
        Me.Chart2.BackColor = System.Drawing.Color.AliceBlue
        Me.Chart2.Location = New System.Drawing.Point(20, 180)
        Me.Chart2.Name = "Chart2"
        Series1.ChartArea = "ChartArea1"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series1.Name = "Series1"
        Me.Chart2.Series.Add(Series1)
        Me.Chart2.Size = New System.Drawing.Size(545, 260)
        Me.Chart2.TabIndex = 0
        Title1.Name = "Title1"
        Title1.Text = "Temperatura CPU nel tempo"
        Me.Chart2.Titles.Add(Title1)
        '
        'Stats
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(120.0!, 120.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.Controls.Add(Me.Chart2)
        Me.Controls.Add(Me.CPU_Temp)
        Me.Controls.Add(Me.Avg_temp)
        Me.Controls.Add(Me.Max_T)
        Me.Controls.Add(Me.Min_T)
        Me.Controls.Add(Me.Pow)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "Stats"
        Me.Size = New System.Drawing.Size(585, 458)
        CType(Me.Chart2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents CPU_Temp As Label
    Friend WithEvents Avg_temp As Label
    Friend WithEvents Max_T As Label
    Friend WithEvents Min_T As Label
    Friend WithEvents Pow As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Chart2 As System.Windows.Forms.DataVisualization.Charting.Chart
End Class
