Imports System.IO
Imports System.Text

''' <summary>
''' Fills Form1's channel list from a channel file and plays a chosen channel.
''' </summary>
Public Class ChannelLoader
    Dim sifre As New Crypter

    ''' <summary>
    ''' Reads the pairs of lines, name then address, each written with sifrele in code page 28599,
    ''' into ListView1 (names) and ListView2 (addresses at the same index). My channels and the
    ''' favourites come from ApplicationData\Tvm, every other list from dosya beside the program.
    ''' </summary>
    Public Sub Getir(ByVal dosya As String)
        Dim yol As String = Application.StartupPath & "\" & dosya
        If Form1.mych Then
            yol = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Tvm\mych.dat"
        ElseIf Form1.FavoritesMode Then
            yol = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Tvm\fav.dat"
        End If
        Form1.ListView1.Items.Clear()
        Form1.ListView2.Items.Clear()
        If Not File.Exists(yol) Then Exit Sub
        Dim okuyucu As New StreamReader(yol, Encoding.GetEncoding(28599))
        Do While okuyucu.Peek() <> -1
            Dim ad As String = sifre.sifrecoz(okuyucu.ReadLine(), "CHANNEL_FILE_KEY")
            Dim adres As String = sifre.sifrecoz(okuyucu.ReadLine(), "CHANNEL_FILE_KEY")
            If Form1.tvicon = True Then
                Form1.ListView1.Items.Add(ad, 0)
            Else
                Form1.ListView1.Items.Add(ad, 1)
            End If
            Form1.ListView2.Items.Add(adres)
        Loop
        okuyucu.Close()
    End Sub

    ''' <summary>
    ''' An address ending in "&lt;x/y/w/h/off" is a web page shown in WebBrowser2 at w x h, scrolled
    ''' to x, y, without scroll bars for "off". Every other address goes to Form1.OpenUrl.
    ''' </summary>
    Public Sub cal(ByVal url As String)
        Dim yer As Integer = url.LastIndexOf("<")
        If yer = -1 Then
            Form1.OpenUrl(url)
            Exit Sub
        End If
        Dim ayar As String() = url.Substring(yer + 1).Split("/"c)
        Form1.ScrollX = CInt(ayar(0))
        Form1.ScrollY = CInt(ayar(1))
        Form1.ScrollBarsOn = ayar(4) <> "off"
        Form1.Player.Ctlcontrols.stop()
        Form1.Player.Visible = False
        Form1.WebBrowser2.ScrollBarsEnabled = Form1.ScrollBarsOn
        Form1.WebBrowser2.Size = New Size(CInt(ayar(2)), CInt(ayar(3)))
        Form1.WebBrowser2.Visible = True
        Form1.WebBrowser2.Navigate(url.Substring(0, yer))
    End Sub
End Class
