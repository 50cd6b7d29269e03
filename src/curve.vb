Imports System.Math

''' <summary>
''' The fan curves: the power that Main.Fanspeed's modes 0, 1 and 2 give for each CPU temperature
''' a CPU reports, limited to 0-100 %.
''' </summary>
Public Class curve
    Private Sub curve_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        For t = 30 To 90
            Chart1.Series("Optimized").Points.AddXY(t, Max(0, Min(100, 0.0094 * t ^ 2 + 0.1241 * t - 7.0264)))
            Chart1.Series("Silent").Points.AddXY(t, Max(0, Min(100, 0.0101 * t ^ 2 - 0.3057 * t + 0.0278)))
            Chart1.Series("Maximum").Points.AddXY(t, Max(0, Min(100, -0.0084 * t ^ 2 + 1.9668 * t - 10.248)))
        Next
    End Sub
End Class
