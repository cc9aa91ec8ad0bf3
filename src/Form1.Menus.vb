' Handles the main form's menu commands: importing an update file into the channel .dat files,
' removing channels, adding and removing favourites, keeping view, font and colour choices,
' full-screen mode, and recording the selected stream in the background. Channels are stored as
' name and address line pairs. Names come from ListView1 and addresses from ListView2 at the same
' index, so every writer here walks both lists together. Each change to mych.dat or fav.dat is
' followed by list.Getir, which shows the list again from that file. Recording hands the address
' and target file to BackgroundWorker1, and Timer2 shows the elapsed time until the worker stops.
Imports System.Net
Imports System.IO
Imports System.Text

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Enum Exec
        ''' <summary>
        ''' The value is fixed at 63 by the explicit literal, and the &amp; suffix makes that
        ''' literal a Long.
        ''' </summary>
        OLECMDID_OPTICAL_ZOOM = 63&  ' (&H3F)
    End Enum
    ''' <summary>
    ''' Members without initialisers take 0 to 3 in declaration order.
    ''' </summary>
    Private Enum ExecOpt
        OLECMDEXECOPT_DODEFAULT
        OLECMDEXECOPT_PROMPTUSER
        OLECMDEXECOPT_DONTPROMPTUSER
        OLECMDEXECOPT_SHOWHELP
    End Enum

    ''' <summary>
    ''' Deletes every .dat file under the startup folder and its subfolders whose path lacks guncel,
    ''' then appends the lines of the chosen update file to the .dat files it names.
    ''' </summary>
    Private Sub ManuelGüncellemeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ManuelGüncellemeToolStripMenuItem.Click
        WebBrowser1.Visible = False
        OpenDialog.Filter = "Update File |*.upd;|Tümü (*.*)|*.*"
        If OpenDialog.ShowDialog = DialogResult.OK Then
            If OpenDialog.FileName = "" Then Exit Sub
            Try
                ' The search is recursive. An UnauthorizedAccessException ends the deletion pass
                ' early, but the import below still runs.
                Dim dosya As String() = Directory.GetFiles(Application.StartupPath + "\", "*.dat", IO.SearchOption.AllDirectories)
                Dim d1 As String
                Dim dd1 As Integer
                For dd1 = 0 To dosya.Length - 1 Step +1
                    d1 = dosya(dd1)
                    ' Contains tests the full path, so guncel in a folder name also keeps the
                    ' file.
                    If d1.Contains("guncel") Then
                    Else
                        IO.File.Delete(d1)
                    End If
                Next
            Catch ex As UnauthorizedAccessException
            End Try
            Dim kaynak As New System.IO.FileStream(OpenDialog.FileName, System.IO.FileMode.Open)
            ' Uses code page 28599, the same as every other reader and writer here, so the text
            ' read matches what they write.
            Dim okuyucu As New StreamReader(kaynak, Encoding.GetEncoding(28599))
            Dim satir As String
            Dim der As Integer
            Do While Not okuyucu.Peek() = -1
                satir = okuyucu.ReadLine()
                satir = sifre.sifrecoz(satir, "UPDATE_FILE_KEY")
                ' A line containing .dat after sifre.sifrecoz is a header naming the target of the
                ' lines that follow it. der=1 marks that the next content line gets no leading
                ' newline.
                If satir.Contains(".dat") Then
                    ChannelFile = satir
                    der = 1
                Else
                    ' KanalYolu returns Nothing for a header that resolves outside the startup
                    ' folder, so that header's lines are dropped.
                    Dim hedef As String = KanalYolu(ChannelFile)
                    If hedef IsNot Nothing Then
                        Dim akis As New System.IO.FileStream(hedef, System.IO.FileMode.Append)
                        Dim yazici As New StreamWriter(akis, Encoding.GetEncoding(28599))
                        ' Trace: a header, then A, then B appends A directly at the file's current
                        ' end, then a newline and B. The writer is opened and closed for each
                        ' line, so each line is flushed before the next one.
                        If der = 0 Then
                            yazici.Write(vbNewLine)
                        End If
                        yazici.Write(satir)
                        der = 0
                        yazici.Close()
                    End If
                End If
            Loop
            okuyucu.Close()
            MsgBox("Updated")
        End If
    End Sub
    ''' <summary>
    ''' Resolves a name against the startup folder and accepts it only if the result lies strictly
    ''' inside that folder. With the folder C:\App\, a.dat gives C:\App\a.dat. ..\x.dat gives
    ''' C:\x.dat and is refused. An empty name gives the folder itself, which is refused because its
    ''' length is equal.
    ''' </summary>
    Private Function KanalYolu(ByVal ad As String) As String
        Dim kok As String = IO.Path.GetFullPath(Application.StartupPath + "\")
        Dim tam As String = IO.Path.GetFullPath(kok + ad)
        If tam.Length > kok.Length AndAlso tam.StartsWith(kok, StringComparison.OrdinalIgnoreCase) Then
            Return tam
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Saves klist to a file named kadi on the desktop, overwriting any existing one. belge starts
    ''' at 1, so the first item gets no leading newline and the file ends without a trailing one.
    ''' </summary>
    Private Sub kanalyaz(ByVal kadi As String)
        Dim belge As Integer = 1
        Dim akis As New System.IO.FileStream(Environment.GetFolderPath(Environment.SpecialFolder.Desktop) & "\" & kadi, System.IO.FileMode.Create)
        Dim Yaz As New StreamWriter(akis, Encoding.GetEncoding(28599))
        For Each eleman In klist
            If belge = 0 Then
                Yaz.Write(vbNewLine)
            End If
            Yaz.Write(eleman)
            belge = 0
        Next
        Yaz.Close()
    End Sub

    ''' <summary>
    ''' Returns True only when a response arrives. Any exception, including an error status thrown
    ''' by GetResponse or a response that cannot be cast to HttpWebResponse, gives False.
    ''' </summary>
    Private Function UrlExists(ByVal url As String) As Boolean
        Dim remoteURI As WebRequest
        Try
            remoteURI = WebRequest.Create(url)
            Dim webresponse As HttpWebResponse = CType(remoteURI.GetResponse(), HttpWebResponse)
            webresponse.Close()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Removes the selected channel from mych.dat and shows the list again. With nothing selected
    ''' it only shows the list again.
    ''' </summary>
    Private Sub KanalıSilToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KanalıSilToolStripMenuItem.Click
        If ListView1.SelectedItems.Count > 0 Then
            Dim it As Integer
            Dim adlar As New Collection
            Dim adresler As New Collection
            ' adlar and adresler are index-aligned, so ListView2 needs at least as many items as
            ' ListView1.
            For it = 0 To ListView1.Items.Count - 1 Step +1
                adlar.Add(ListView1.Items.Item(it).Text)
            Next
            For it = 0 To ListView2.Items.Count - 1 Step +1
                adresler.Add(ListView2.Items.Item(it).Text)
            Next
            ' With a single channel, removing it leaves nothing, so the file is deleted rather
            ' than rewritten.
            If adlar.Count = 1 Then
                System.IO.File.Delete(System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) & "\Tvm\mych.dat")
                mych = True
                list.Getir("oyun.dat")
                Exit Sub
            End If
            ' Create truncates the file, so it is rebuilt entirely from the two collections.
            Dim akis As New System.IO.FileStream(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Tvm\mych.dat", System.IO.FileMode.Create)
            Dim yazici As New StreamWriter(akis, Encoding.GetEncoding(28599))
            Dim sel As Integer
            sel = ListView1.SelectedIndices(0)
            ' Collection indexes start at 1 while SelectedIndices starts at 0, hence it - 1. With
            ' sel 2, the third pair is the one skipped.
            For it = 1 To adlar.Count Step +1
                If it - 1 = sel Then
                Else
                    yazici.WriteLine(sifre.sifrele(adlar(it).ToString, "CHANNEL_FILE_KEY"))
                    yazici.WriteLine(sifre.sifrele(adresler(it).ToString, "CHANNEL_FILE_KEY"))
                End If
            Next
            yazici.Close()
        End If
        mych = True
        list.Getir("oyun.dat")
    End Sub

    Private Sub FavEkle_Click(sender As Object, e As EventArgs) Handles FavEkle.Click
        If ListView1.SelectedItems.Count = 0 Then Exit Sub
        Dim sel As Integer = ListView1.SelectedIndices(0)
        ' The True argument appends, so the pair goes at the end in the same name-then-address
        ' order as mych.dat. The file is created if missing, but its folder must already exist.
        Dim fav As New StreamWriter(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Tvm\fav.dat", True, Encoding.GetEncoding(28599))
        fav.WriteLine(sifre.sifrele(ListView1.Items(sel).Text, "CHANNEL_FILE_KEY"))
        fav.WriteLine(sifre.sifrele(ListView2.Items(sel).Text, "CHANNEL_FILE_KEY"))
        fav.Close()
    End Sub

    ''' <summary>
    ''' Writes fav.dat anew from the list without the selected channel, then shows it again.
    ''' </summary>
    Private Sub FavoriSil_Click(sender As Object, e As EventArgs) Handles FavoriSil.Click
        If ListView1.SelectedItems.Count = 0 Then Exit Sub
        Dim sel As Integer = ListView1.SelectedIndices(0)
        ' False overwrites, so whatever ListView1 currently shows becomes the whole favourite
        ' file.
        Dim fav As New StreamWriter(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Tvm\fav.dat", False, Encoding.GetEncoding(28599))
        For it As Integer = 0 To ListView1.Items.Count - 1
            If it <> sel Then
                fav.WriteLine(sifre.sifrele(ListView1.Items(it).Text, "CHANNEL_FILE_KEY"))
                fav.WriteLine(sifre.sifrele(ListView2.Items(it).Text, "CHANNEL_FILE_KEY"))
            End If
        Next
        fav.Close()
        list.Getir("fav.dat")
    End Sub

    ''' <summary>
    ''' Makes the folder of my channels and favourites, which are written without creating it.
    ''' </summary>
    Private Sub BackgroundWorker2_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker2.DoWork
        ' CreateDirectory does nothing when the folder already exists.
        Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Tvm")
    End Sub

    Private Sub GörünümToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GörünümToolStripMenuItem.Click
        ' Refreshes the check marks from the stored setting each time the menu is clicked, so
        ' exactly one of the two views is ticked.
        ListeToolStripMenuItem.Checked = My.Settings.liste
        BüyükSimgelerToolStripMenuItem.Checked = Not My.Settings.liste
    End Sub

    Private Sub ListeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ListeToolStripMenuItem.Click
        ' Saved at once so the choice lasts beyond the session, and the same applies to the other
        ' settings below.
        My.Settings.liste = True
        My.Settings.Save()
        ListView1.View = View.List
    End Sub

    Private Sub BüyükSimgelerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BüyükSimgelerToolStripMenuItem.Click
        My.Settings.liste = False
        My.Settings.Save()
        ImageList1.ImageSize = New Drawing.Size(16, 16)
        ListView1.View = View.LargeIcon
    End Sub

    Private Sub YazıTipiToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles YazıTipiToolStripMenuItem.Click
        ' Cancelling leaves both the setting and the list font unchanged.
        If FontDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        My.Settings.font = FontDialog1.Font
        My.Settings.Save()
        ListView1.Font = My.Settings.font
    End Sub

    Private Sub YazRengiToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles YazRengiToolStripMenuItem.Click
        If ColorDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        My.Settings.renk = ColorDialog1.Color
        My.Settings.Save()
        ListView1.ForeColor = My.Settings.renk
    End Sub

    ''' <summary>
    ''' The defaults are the settings' own default values.
    ''' </summary>
    Private Sub VarsayılanYazıTipiToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles VarsayılanYazıTipiToolStripMenuItem.Click
        ' A fresh SettingsPropertyValue holds no stored value, so PropertyValue gives the
        ' property's declared default rather than the current user value.
        My.Settings.font = New System.Configuration.SettingsPropertyValue(My.Settings.Properties("font")).PropertyValue
        My.Settings.Save()
        ListView1.Font = My.Settings.font
    End Sub

    Private Sub VarsayılanYazıRengiToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles VarsayılanYazıRengiToolStripMenuItem.Click
        ' Uses the same default lookup as the font.
        My.Settings.renk = New System.Configuration.SettingsPropertyValue(My.Settings.Properties("renk")).PropertyValue
        My.Settings.Save()
        ListView1.ForeColor = My.Settings.renk
    End Sub

    ''' <summary>
    ''' No border, maximised, no menu; any key brings the window back (Form1_KeyDown).
    ''' </summary>
    Private Sub GenişEkranToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GenişEkranToolStripMenuItem.Click
        Me.FormBorderStyle = FormBorderStyle.None
        Me.WindowState = FormWindowState.Maximized
        MenuStrip1.Visible = False
        cnt.Dock = DockStyle.Fill
    End Sub

    Private Sub YayınKaydetmeDiziniToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles YayınKaydetmeDiziniToolStripMenuItem.Click
        ' The dialog result is not checked. The record handler reads SelectedPath, which stays
        ' empty until a folder has been picked.
        FolderDialog.ShowDialog()
    End Sub

    ''' <summary>
    ''' Records the selected channel's address into the record folder, in a file named after the
    ''' channel and the start time; while a recording runs, stops it.
    ''' </summary>
    Private Sub YayınıToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles YayınıToolStripMenuItem.Click
        ' A second click while recording asks the worker to cancel. IsBusy stays true until
        ' save.Kaydet returns.
        If BackgroundWorker1.IsBusy Then
            BackgroundWorker1.CancelAsync()
            Exit Sub
        End If
        If ListView1.SelectedItems.Count = 0 Then Exit Sub
        ' Without a folder the picker is shown once, and if the path is still empty nothing is
        ' recorded.
        If FolderDialog.SelectedPath = "" Then YayınKaydetmeDiziniToolStripMenuItem.PerformClick()
        If FolderDialog.SelectedPath = "" Then Exit Sub
        Dim sel As Integer = ListView1.SelectedIndices(0)
        Dim adres As String = ListView2.Items(sel).Text
        ' kayitBasi is shared with Timer2_Tick for the elapsed-time display.
        kayitBasi = Now
        ' The name joins the channel name, the start time with dots in place of colons, and the
        ' address's extension. For example, News with an address ending .ts gives News, a space,
        ' the time stamp and .ts. An address without an extension gives a file without one.
        Dim dosya As String = Path.Combine(FolderDialog.SelectedPath, ListView1.Items(sel).Text & " " & kayitBasi.ToString("yyyy-MM-dd HH.mm.ss") & Path.GetExtension(adres))
        ' Both values travel in one array, which DoWork reads back by index.
        BackgroundWorker1.RunWorkerAsync({adres, dosya})
        Timer2.Start()
    End Sub

    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        ' Runs on a worker thread, so it must not touch controls. The worker itself is passed
        ' along to Kaydet.
        save.Kaydet(e.Argument(0), e.Argument(1), BackgroundWorker1)
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        If BackgroundWorker1.IsBusy Then
            ' Shows the time elapsed since kayitBasi as hours, minutes and seconds. Once the
            ' worker finishes, the label clears and the timer stops itself.
            Label1.Text = (Now - kayitBasi).ToString("hh\:mm\:ss")
        Else
            Label1.Text = ""
            Timer2.Stop()
        End If
    End Sub

    Private Sub SohbetToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SohbetToolStripMenuItem.Click
        ' Opens in the embedded WebBrowser1, while the two items below open their address in an
        ' external program through Process.Start.
        WebBrowser1.Navigate("http://chat.example")
    End Sub

    Private Sub İletişimToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles İletişimToolStripMenuItem.Click
        System.Diagnostics.Process.Start("xdg-open", "http://software.example/p/contact-us.html")
    End Sub

    Private Sub HomeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HomeToolStripMenuItem.Click
        System.Diagnostics.Process.Start("xdg-open", "http://software.example")
    End Sub
End Class
