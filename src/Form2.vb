''' <summary>
''' Form2 shows the yearly chart that Form1's ChartYearly fills.
''' </summary>
Public Class Form2

End Class
