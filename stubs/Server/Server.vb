' Stand-in for the program's servers (the update server media-host.example and the download
' server downloads.example), which cannot be had here. It answers as an HTTP proxy on 127.0.0.1,
' so the program reaches it unchanged through the http_proxy variable: a request for
' http://HOST/PATH gets the file ROOT/HOST/PATH (stubs/www), and 404 where there is none.
' Usage: Server PORT ROOT
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text

Public Module Server
    Public Sub Main(ByVal args As String())
        Dim kok As String = args(1)
        Dim dinleyici As New TcpListener(IPAddress.Loopback, CInt(args(0)))
        dinleyici.Start()
        Do
            Using istemci As TcpClient = dinleyici.AcceptTcpClient()
                Dim akis As NetworkStream = istemci.GetStream()
                Dim okuyucu As New StreamReader(akis, Encoding.ASCII)
                Dim istek As String() = okuyucu.ReadLine().Split(" "c)
                Do While okuyucu.ReadLine() <> ""
                Loop
                Dim adres As New Uri(istek(1))
                Dim dosya As String = Path.Combine(kok, adres.Host & Uri.UnescapeDataString(adres.AbsolutePath))
                Dim govde As Byte() = New Byte() {}
                Dim durum As String = "404 Not Found"
                If File.Exists(dosya) Then
                    govde = File.ReadAllBytes(dosya)
                    durum = "200 OK"
                End If
                Dim baslik As Byte() = Encoding.ASCII.GetBytes("HTTP/1.1 " & durum & vbCrLf & "Content-Length: " & govde.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
                akis.Write(baslik, 0, baslik.Length)
                akis.Write(govde, 0, govde.Length)
            End Using
        Loop
    End Sub
End Module
