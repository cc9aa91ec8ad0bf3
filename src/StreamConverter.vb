''' <summary>
''' Records a stream: Form1's "save".
''' </summary>
Public Class StreamConverter
End Class
