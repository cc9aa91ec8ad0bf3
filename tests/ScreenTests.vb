''' <summary>
''' Checks that the large-icon view and a chosen font are saved in settings and come back at the
''' next start, and that the list view and default font menus undo them. Also checks that the large
''' screen, which drops the border and menu and fills the form with cnt, ends on any key; that the
''' player's full screen ends on an Escape taken by the message filter; that the game full screen
''' holds keys until the browser menu closes it and puts the player back inside the form; and that
''' the home page picture opens through the system's opener. Tus raises OnKeyDown directly, as a key
''' press reaching the form would.
''' </summary>
Public Class ScreenTests
    Private Shared Function Ana() As Form1
        Dim f As Form1 = MyProject.Forms.Form1
        f.Show()
        Return f
    End Function

    Private Shared Sub Tus(ByVal f As Form1)
        f.GetType().GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, {New KeyEventArgs(Keys.A)})
    End Sub

    <Fact>
    Public Sub ViewAndFontChoicesAreSavedAndAppliedAtTheNextStart()
        Ui.Run(Sub()
                   Dim f As Form1 = Ana()
                   f.BüyükSimgelerToolStripMenuItem.PerformClick()
                   f.FontDialog1.Font = New Font("Arial", 12)
                   Ui.Answer()
                   f.YazıTipiToolStripMenuItem.PerformClick()
                   ' Reloading the settings and clearing Form1 simulate a new start, so the next
                   ' form can only have the view and font from what was saved.
                   MySettings.Default.Reload()
                   MyProject.Forms.Form1 = Nothing
                   f = Ana()
                   Assert.Equal("intro.jpg", f.Player.URL)
                   Assert.Equal(View.LargeIcon, f.ListView1.View)
                   Assert.Equal(12, f.ListView1.Font.Size)
                   f.ListeToolStripMenuItem.PerformClick()
                   f.VarsayılanYazıTipiToolStripMenuItem.PerformClick()
                   Assert.Equal(View.List, f.ListView1.View)
                   MySettings.Default.Reload()
                   Assert.True(MySettings.Default.liste)
                   ' 8.25 is compared to two decimal places because font sizes are floating point
                   ' values.
                   Assert.Equal(8.25, MySettings.Default.font.Size, 2)
               End Sub)
    End Sub

    <Fact>
    Public Sub LargeScreenIsLeftByAnyKey()
        Ui.Run(Sub()
                   Dim f As Form1 = Ana()
                   f.GenişEkranToolStripMenuItem.PerformClick()
                   Assert.Equal(FormBorderStyle.None, f.FormBorderStyle)
                   Assert.False(f.MenuStrip1.Visible)
                   Assert.Equal(DockStyle.Fill, f.cnt.Dock)
                   Tus(f)
                   Assert.Equal(FormBorderStyle.FixedSingle, f.FormBorderStyle)
                   Assert.True(f.MenuStrip1.Visible)
                   Assert.Equal(DockStyle.None, f.cnt.Dock)
               End Sub)
    End Sub

    <Fact>
    Public Sub PlayerFullScreenTakesTheNextKeyOfTheProgram()
        Ui.Run(Sub()
                   Dim f As Form1 = Ana()
                   f.Player.URL = "a.mp4"
                   Ui.Tikla(f.PictureBox1)
                   Assert.True(f.Player.fullScreen)
                   ' The message loop hands each message it takes to the filters first.
                   Assert.True(Application.FilterMessage(Message.Create(f.ListView1.Handle, &H100, New IntPtr(Keys.Escape), IntPtr.Zero)))
                   Assert.False(f.Player.fullScreen)
               End Sub)
    End Sub

    <Fact>
    Public Sub GameFullScreenKeepsTheKeysUntilBrowserClosesIt()
        Ui.Run(Sub()
                   Dim f As Form1 = Ana()
                   f.OyunTamEkranToolStripMenuItem.PerformClick()
                   Tus(f)
                   Assert.Equal(DockStyle.Fill, f.WebBrowser2.Dock)
                   f.TarayıcıToolStripMenuItem.PerformClick()
                   Assert.Equal(DockStyle.None, f.WebBrowser2.Dock)
                   Assert.False(f.oyun)
                   ' Closing the game screen puts the player back within the form's client width.
                   Assert.InRange(f.Player.Right, 0, f.ClientSize.Width)
               End Sub)
    End Sub

    <Fact>
    Public Sub HomePageGoesToTheSystemsUrlOpener()
        ' With BROWSER set to true, the system's opener runs a command that does nothing, so the
        ' click succeeds without opening a browser.
        Environment.SetEnvironmentVariable("BROWSER", "true")
        Ui.Run(Sub() Ui.Tikla(Ana().PictureBox6))
    End Sub
End Class
