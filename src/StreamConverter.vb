Imports System.ComponentModel
Imports System.IO
Imports System.Net

''' <summary>
''' Records a stream: Form1's "save".
''' </summary>
Public Class StreamConverter
    ''' <summary>
    ''' Copies the stream at adres into the file dosya until the stream ends or isci is cancelled.
    ''' </summary>
    Public Sub Kaydet(ByVal adres As String, ByVal dosya As String, ByVal isci As BackgroundWorker)
        Using kaynak As Stream = New WebClient().OpenRead(adres), hedef As New FileStream(dosya, FileMode.Create)
            Dim tampon(8191) As Byte
            Dim okunan As Integer = kaynak.Read(tampon, 0, tampon.Length)
            Do While okunan > 0 AndAlso Not isci.CancellationPending
                hedef.Write(tampon, 0, okunan)
                okunan = kaynak.Read(tampon, 0, tampon.Length)
            Loop
        End Using
    End Sub
End Class
