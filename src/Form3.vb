' Lets the user try a typed stream address and then save it as a channel. Button1 chooses how to
' play it: rtmp and m3u8 addresses are wrapped into a local pl2.swf player page shown in
' Form1.WebBrowser2, and other addresses go to that browser or to Form1.Player depending on
' CheckBox1. Each path stores the played address in url and enables TextBox2 and Button2, so
' saving can only follow a test. Button2 appends the name and url to mych.dat as a pair.
Imports System
Imports System.IO
Imports System.Text
Public Class Form3
    Dim kanal As String
    Dim sifre As New Crypter
    ''' <summary>
    ''' Set by each play path in Button1_Click or m3u8, and read by Button2_Click when saving.
    ''' </summary>
    Dim url As String
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        ' Checked first, so an address containing both rtmp and m3u8 takes this branch.
        If TextBox1.Text.Contains("rtmp") Then
            Dim text As String = TextBox1.Text
            ' Splits at the last slash: a/b/c gives the server a/b and the stream c. The address
            ' must contain a slash, because a LastIndexOf result of -1 makes Substring throw.
            Dim lastslash As Integer = text.LastIndexOf("/")
            Dim sunucu As String = text.Substring(0, lastslash)
            Dim str() As String = text.Split("/")
            Dim yayin As String = str(str.Length - 1)
            url = Application.StartupPath + "\pl2.swf?file=" + yayin + "&controlbar=over&streamer=" + sunucu + "&skin=dangdang.swf&autostart=true&controlbar=over&" + _
            "stretching=exactfit&backcolor=282828&frontcolor=808080&"
            Form1.WebBrowser2.Size = New Size(656, 491)
            Form1.Player.Ctlcontrols.stop()
            Form1.Player.Visible = False
            Form1.WebBrowser2.Visible = True
            Form1.WebBrowser2.Navigate(url)
            TextBox2.Enabled = True
            Button2.Enabled = True
        ElseIf TextBox1.Text.Contains("m3u8") Then

            Call m3u8()
        Else
            If CheckBox1.Checked Then
                Form1.Player.Ctlcontrols.stop()
                Form1.Player.Visible = False
                Form1.WebBrowser2.Visible = True
                url = TextBox1.Text
                Form1.WebBrowser2.Navigate(url)
                TextBox2.Enabled = True
                Button2.Enabled = True
            Else
                ' Player mode stores the typed address itself as url.
                Form1.Player.URL = TextBox1.Text
                url = TextBox1.Text
                TextBox2.Enabled = True
                Button2.Enabled = True
            End If

        End If

    End Sub
    Private Sub m3u8()
        ' The whole address goes into file=, escaped, unlike the rtmp branch, which splits it.
        url = Application.StartupPath + "\pl2.swf?provider=pl.swf&autostart=1&stretching=exactfit&backcolor=282828&frontcolor=808080&" + _
         "file=" + Uri.EscapeDataString(TextBox1.Text)

        Form1.WebBrowser2.Size = New Size(656, 491)
        Form1.Player.Ctlcontrols.stop()
        Form1.Player.Visible = False
        Form1.WebBrowser2.Visible = True
        Form1.WebBrowser2.Navigate(url)
        TextBox2.Enabled = True
        Button2.Enabled = True
    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If TextBox2.Text = "" Then
            MsgBox("Enter channel name if its tested", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' CreateDirectory does nothing when the folder already exists.
        If Not IO.File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Tvm") Then
            IO.Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Tvm")
        End If
        ' Append creates mych.dat if it is missing. The name line is written first, then the
        ' address line, which is the pair layout the main form's removal and favourite code reads
        ' and writes.
        Dim akis As New System.IO.FileStream(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Tvm\mych.dat", System.IO.FileMode.Append)
        Dim yazici As New StreamWriter(akis, Encoding.GetEncoding(28599))
        yazici.WriteLine(sifre.sifrele(TextBox2.Text, "CHANNEL_FILE_KEY"))
        ' CheckBox1 is read at save time rather than at test time, so the suffix follows its
        ' current state: * when unchecked, the other fixed suffix when checked.
        If Not CheckBox1.Checked Then
            yazici.WriteLine(sifre.sifrele(url + "*", "CHANNEL_FILE_KEY"))
        Else
            yazici.WriteLine(sifre.sifrele(url + "<40/250/926/650/off", "CHANNEL_FILE_KEY"))
        End If
        yazici.Close()
        MsgBox("Channel added", MsgBoxStyle.Information)
    End Sub

    ''' <summary>
    ''' The empty handlers below only keep their designer wiring.
    ''' </summary>
    Private Sub Form3_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged

    End Sub

    Private Sub Label2_Click(sender As Object, e As EventArgs) Handles Label2.Click

    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged

    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click

    End Sub

    Private Sub TextBox2_TextChanged(sender As Object, e As EventArgs) Handles TextBox2.TextChanged

    End Sub
End Class
