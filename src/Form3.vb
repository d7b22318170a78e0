''' <summary>
''' Form3 lists the records that Form1's ReadADIF skipped.
''' </summary>
Public Class Form3

End Class
