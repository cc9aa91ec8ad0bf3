''' <summary>
''' Starts Form1 from a fresh default instance and checks its title, menu texts, hidden links menu,
''' the playlist's PLAY tooltip and the start media setting. It then opens an address through the
''' URL menu, where an empty answer keeps the address already playing, and checks that the live TV
''' menu shows hakkında and PictureBox5 opens Form3 with an icon.
''' </summary>
Public Class MainWindowTests
    <Fact>
    Public Sub Form1LoadsItsTitleMenusAndStartImageAndOpensItsWindows()
        Ui.Run(Sub()
                   MyProject.Forms.Form1 = Nothing
                   Dim f As Form1 = MyProject.Forms.Form1
                   f.Show()
                   Assert.Equal("Advanced Tv Player", f.Text)
                   Assert.Equal("Open Media", f.MediaAçToolStripMenuItem.Text)
                   Assert.Equal("Record", f.YayınıToolStripMenuItem.Text)
                   Assert.False(f.BağlantılarToolStripMenuItem.Visible)
                   Assert.Equal("PLAY", MyProject.Forms.Form6.tt.GetToolTip(MyProject.Forms.Form6.PictureBox1))
                   Assert.Equal(MySettings.Default.ares, f.Player.URL)
                   Ui.Answer("http://tv.example/a.m3u8")
                   f.UrlAçToolStripMenuItem.PerformClick()
                   Ui.Answer("")
                   f.UrlAçToolStripMenuItem.PerformClick()
                   Assert.Equal("http://tv.example/a.m3u8", f.Player.URL)

                   f.CanlıTvToolStripMenuItem.PerformClick()
                   Assert.True(MyProject.Forms.hakkında.Visible)
                   Ui.Tikla(f.PictureBox5)
                   Assert.True(MyProject.Forms.Form3.Visible)
                   Assert.NotNull(MyProject.Forms.Form3.Icon)
               End Sub)
    End Sub
End Class
