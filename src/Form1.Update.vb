Imports System.Threading
Imports System.Net
Imports System.IO
Imports System.Xml.Serialization
Partial Public Class Form1
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Acts only when the server's guncel.dat can be reached. Its lines are compared by position
    ''' with the local guncel.dat, and files whose version number is higher go into Downloads. Those
    ''' files are then fetched one after another through the Downloader completion handler.
    ''' </summary>
    Private Sub Guncelle()
        If Not UrlExists(server & "guncel.dat") Then
            Exit Sub
        End If
        ' Any runtime error jumps to label 1 and ends the method silently. This covers a missing
        ' local guncel.dat or a version that is not a number, and whatever was already added to
        ' the lists stays there.
        On Error GoTo 1
        Dim gunc1 As String = server & "guncel.dat"
        Dim ky1, ky2 As String()
        Dim cl As New WebClient
        Dim rd As String = cl.DownloadString(gunc1)
        ' The server list is used only if its text mentions tv.dat.
        If Not rd.Contains("tv.dat") Then
        Else
            ' Passing the text through the RichTextBox splits it into lines for UpdateFiles.
            RichTextBox1.Text = rd
            For Each line In RichTextBox1.Lines
                UpdateFiles.Add(line.Trim)
            Next
            Dim fs As New FileStream("guncel.dat", FileMode.Open)
            Dim sr As New StreamReader(fs)
            Dim tmp As String
            Do While sr.Peek <> -1
                tmp = sr.ReadLine
                Updates2.Add(tmp)
            Loop
            sr.Close()
            ' Lines are paired by position, not by file name. For server line "tv.dat 5" and local
            ' line "tv.dat 3", 5 > 3, so tv.dat is queued.
            For i As Integer = 1 To UpdateFiles.Count
                ky1 = UpdateFiles(i).ToString().Split(" ")
                ' When the local file has fewer lines, splitting "" gives one element, so
                ' ky2.Length < 2 and the server's file counts as new.
                ky2 = If(i <= Updates2.Count, Updates2(i).ToString(), "").Split(" ")
                If ky1.Length > 1 AndAlso (ky2.Length < 2 OrElse CInt(ky1(1)) > CInt(ky2(1))) AndAlso IsInsideAppFolder(ky1(0).Trim) Then
                    Downloads.Add(ky1(0).Trim)
                End If
            Next
            If Downloads.Count = 0 Then
            Else
                dsay = 1
                Label3.Visible = True
                ' The call returns at once; Downloader_DownloadFileCompleted starts the next file,
                ' and each file is saved under its own relative name.
                Downloader.DownloadFileAsync(New Uri(server & Downloads(dsay)), Downloads(dsay))
            End If
        End If
        Exit Sub
1:
    End Sub
    ''' <summary>
    ''' Takes the next of the files that Guncelle found newer; after the last, hides the notice
    ''' and shows the chosen list again from the new files.
    ''' </summary>
    Private Sub Downloader_DownloadFileCompleted(sender As Object, e As System.ComponentModel.AsyncCompletedEventArgs) Handles Downloader.DownloadFileCompleted
        ' dsay starts at 1 in Guncelle, so Count completions pass before the notice is hidden.
        If dsay < Downloads.Count Then
            dsay = dsay + 1
            Downloader.DownloadFileAsync(New Uri(server & Downloads(dsay)), Downloads(dsay))
        Else
            Label3.Visible = False
            ComboBox2_SelectedIndexChanged(ComboBox2, EventArgs.Empty)
        End If
    End Sub
    ''' <summary>
    ''' Accepts only a relative name that resolves inside the current directory. For example,
    ''' "..\x.dat" resolves outside it and is refused.
    ''' </summary>
    Private Function IsInsideAppFolder(ByVal name As String) As Boolean
        If String.IsNullOrEmpty(name) OrElse Path.IsPathRooted(name) Then Return False
        Try
            Dim baseDir As String = Path.GetFullPath(Directory.GetCurrentDirectory())
            ' The trailing separator keeps a sibling folder such as App2 from passing the prefix
            ' test for App.
            If Not baseDir.EndsWith(Path.DirectorySeparatorChar.ToString()) Then baseDir &= Path.DirectorySeparatorChar
            Dim full As String = Path.GetFullPath(Path.Combine(baseDir, name))
            Return full.StartsWith(baseDir, StringComparison.OrdinalIgnoreCase)
        Catch
            Return False
        End Try
    End Function
    Private Sub pencere()

    End Sub

    Private Sub Form1_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' Activated fires each time the form regains focus. Clearing firstrun before the call
        ' makes Guncelle run only once.
        If firstrun = False Then
            Exit Sub
        Else
            firstrun = False
            Guncelle()
        End If
        Exit Sub


    End Sub
    Private Sub Form1_Click(sender As Object, e As EventArgs) Handles Me.Click

    End Sub

End Class
