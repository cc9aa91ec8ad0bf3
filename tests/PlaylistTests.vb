Imports System.IO

Public Class PlaylistTests
    ''' <summary>
    ''' Paths only need to be stored and handed to the player, so no files exist at these paths.
    ''' </summary>
    Shared ReadOnly Dosyalar As String() = {"/medya/a.mp4", "/medya/b.mp4", "/medya/c.mp4"}

    Private Shared ReadOnly Property Oynatici As AxWMPLib.AxWindowsMediaPlayer
        Get
            ' Always the current default Form1's player, even after a test replaces Form1.
            Return MyProject.Forms.Form1.Player
        End Get
    End Property

    ''' <summary>The playlist opened from Form1 anew, holding Dosyalar, the first selected.</summary>
    Private Shared Function Ac() As Form6
        Dim f As Form1 = MyProject.Forms.Form1
        f.Show()
        ' Clearing the default instance makes the click on PictureBox3 build a new playlist, so no
        ' earlier test's list or check boxes carry over.
        MyProject.Forms.Form6 = Nothing
        Ui.Tikla(f.PictureBox3)
        Dim p As Form6 = MyProject.Forms.Form6
        p.ListBox1.Items.AddRange(Dosyalar)
        ' The first file starts selected. The tests move the selection before playing.
        p.ListBox1.SelectedIndex = 0
        Return p
    End Function

    <Fact>
    Public Sub PlayPauseAndStopDriveThePlayer()
        Ui.Run(Sub()
                   Dim p As Form6 = Ac()
                   p.ListBox1.SelectedIndex = 1
                   ' PictureBox1 plays the selected file, here index 1.
                   Ui.Tikla(p.PictureBox1)
                   Assert.Equal("/medya/b.mp4", Oynatici.URL)
                   Ui.Tikla(p.PictureBox2)
                   Assert.Equal(WMPLib.WMPPlayState.wmppsPaused, Oynatici.playState)
                   Ui.Tikla(p.PictureBox3)
                   ' PictureBox3 stops playback and puts the start media from the ares setting
                   ' back in the player.
                   Assert.Equal(MySettings.Default.ares, Oynatici.URL)
               End Sub)
    End Sub

    <Fact>
    Public Sub PlayAllTakesTheNextFileAndStopsAfterTheLast()
        Ui.Run(Sub()
                   Dim p As Form6 = Ac()
                   p.CheckBox1.Checked = True
                   p.ListBox1.SelectedIndex = 1
                   Ui.Tikla(p.PictureBox1)
                   ' With CheckBox1 checked, the end of each file plays the next in the list.
                   Oynatici.EndMedia()
                   Assert.Equal("/medya/c.mp4", Oynatici.URL)
                   Assert.Equal(WMPLib.WMPPlayState.wmppsPlaying, Oynatici.playState)
                   Oynatici.EndMedia()
                   Assert.Equal("/medya/c.mp4", Oynatici.URL)
                   ' After the last file there is no next, so c.mp4 stays loaded and the player
                   ' stops.
                   Assert.Equal(WMPLib.WMPPlayState.wmppsStopped, Oynatici.playState)
               End Sub)
    End Sub

    <Fact>
    Public Sub ShufflePicksAFileOfTheList()
        Ui.Run(Sub()
                   Dim p As Form6 = Ac()
                   ' With CheckBox2 checked, the next file comes from a random pick, so the test
                   ' can only check that the pick is in the list.
                   p.CheckBox2.Checked = True
                   Ui.Tikla(p.PictureBox1)
                   Oynatici.EndMedia()
                   Assert.Contains(Oynatici.URL, Dosyalar)
                   Assert.Equal(WMPLib.WMPPlayState.wmppsPlaying, Oynatici.playState)
               End Sub)
    End Sub

    <Fact>
    Public Sub SavedPlaylistLoadsBackAndFilesAreDeleted()
        Ui.Run(Sub()
                   Dim p As Form6 = Ac()
                   ' A folder without pictures: Mono's file dialog deadlocks when it closes while it makes thumbnails.
                   Dim liste As String = Path.Combine(Directory.CreateDirectory("listeler").FullName, "liste.txt")
                   File.Delete(liste)
                   p.SaveFileDialog1.FileName = liste
                   Ui.Answer()
                   ' Save writes the list to the chosen file. Button6 then empties the list, so
                   ' the load that follows must come from the file.
                   p.Button3.PerformClick()
                   p.Button6.PerformClick()
                   Assert.Empty(p.ListBox1.Items)
                   p.OpenFileDialog2.FileName = liste
                   Ui.Answer()
                   p.Button4.PerformClick()
                   ' The loaded list holds the saved paths in their saved order.
                   Assert.Equal(Dosyalar, p.ListBox1.Items.Cast(Of String))
                   p.ListBox1.SelectedIndex = 1
                   p.Button5.PerformClick()
                   ' Button5 removes only the selected entry, here b.mp4.
                   Assert.Equal({"/medya/a.mp4", "/medya/c.mp4"}, p.ListBox1.Items.Cast(Of String))
               End Sub)
    End Sub

    <Fact>
    Public Sub ShowHidePlayerAndAlwaysOnTop()
        Ui.Run(Sub()
                   Dim p As Form6 = Ac()
                   p.CheckBox4.Checked = True
                   ' CheckBox4 hides the player while checked and shows it again when unchecked.
                   Assert.False(Oynatici.Visible)
                   p.CheckBox4.Checked = False
                   Assert.True(Oynatici.Visible)
                   p.CheckBox3.Checked = True
                   Assert.True(p.TopMost)
               End Sub)
    End Sub
End Class
