''' <summary>
''' The Statistics page: Main's Temperatura, Grafico and Fanspeed fill its values and chart.
''' </summary>
Public Class Stats

End Class
