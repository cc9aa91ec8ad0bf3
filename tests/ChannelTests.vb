Imports System.IO
Imports System.Text

Public Class ChannelTests
    ''' <summary>
    ''' Folder under ApplicationData where Form1 keeps mych.dat and fav.dat. The tests delete those
    ''' files there so that each test starts with none.
    ''' </summary>
    Shared ReadOnly Tvm As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "Tvm")

    ''' <summary>Writes a channel file as the program does: name then address, each encrypted.</summary>
    Friend Shared Sub KanalDosyasi(ByVal ad As String, ParamArray satirlar As String())
        Dim c As New Crypter
        ' Each line is encrypted on its own with CHANNEL_FILE_KEY and written in code page 28599.
        ' UpdateTests.Kanallar reads files back the same way. Lines alternate between a name and
        ' its address.
        File.WriteAllLines(Path.Combine(Application.StartupPath, ad), satirlar.Select(Function(s) c.sifrele(s, "CHANNEL_FILE_KEY")), Encoding.GetEncoding(28599))
    End Sub

    ''' <summary>Form1 shown, with these channels in tv.dat chosen under GENERAL.</summary>
    Friend Shared Function Genel() As Form1
        ' The three address forms the tests use: a plain stream address, which Player plays; one
        ' ending in *, which WebBrowser2 shows; and one with a <40/250/926/650/off suffix. The
        ' assertions read that suffix as scroll 40 and 250, size 926 by 650, and scroll bars off.
        KanalDosyasi("tv.dat", "TRT 1", "http://tv.example/trt1.m3u8", "Show TV", "http://web.example/show*", "Kanal D", "http://web.example/d<40/250/926/650/off")
        ' Default instance, shared by every test because Ui.Run runs them all on one thread, so
        ' state carries from test to test.
        Dim f As Form1 = MyProject.Forms.Form1
        f.Show()
        ' Timer1 drives the auto scan. It is stopped so that it cannot move the selection while a
        ' test checks it.
        f.Timer1.Enabled = False
        Sec(f, "GENERAL")
        Return f
    End Function

    Friend Shared Sub Sec(ByVal f As Form1, ByVal kategori As String)
        ' Clearing the selection first makes setting a category count as a change even when Form1
        ' already shows that category, so the list always reloads from its file.
        f.ComboBox2.SelectedIndex = -1
        f.ComboBox2.SelectedItem = kategori
    End Sub

    Private Shared Function Adlar(ByVal f As Form1) As String()
        ' Names come back in display order. ListView2 holds the matching addresses at the same
        ' indexes.
        Return f.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray()
    End Function

    <Fact>
    Public Sub ListIsLoadedFromTheChannelFileAndEmptyWhenItIsMissing()
        Ui.Run(Sub()
                   Dim f As Form1 = Genel()
                   Assert.Equal({"TRT 1", "Show TV", "Kanal D"}, Adlar(f))
                   ' The address is kept exactly as stored, including the trailing *.
                   Assert.Equal("http://web.example/show*", f.ListView2.Items(1).Text)
                   ' With oyun.dat gone, choosing GAMES still sets oyun but leaves the list empty
                   ' rather than failing.
                   File.Delete(Path.Combine(Application.StartupPath, "oyun.dat"))
                   Sec(f, "GAMES")
                   Assert.True(f.oyun)
                   Assert.Empty(Adlar(f))
               End Sub)
    End Sub

    <Fact>
    Public Sub ChoosingAChannelPlaysItWhereItsAddressSays()
        Ui.Run(Sub()
                   Dim f As Form1 = Genel()
                   ' With Mouse False, changing the selection alone is enough to play the channel.
                   f.Mouse = False
                   f.ListView1.Items(1).Selected = True
                   Assert.True(f.WebBrowser2.Visible)
                   Assert.False(f.Player.Visible)
                   f.ListView1.Items(2).Selected = True
                   ' Size, scroll position and scroll bar state all come from the
                   ' <40/250/926/650/off suffix of Kanal D's address.
                   Assert.Equal(New Size(926, 650), f.WebBrowser2.Size)
                   Assert.Equal({40, 250}, {f.ScrollX, f.ScrollY})
                   Assert.False(f.ScrollBarsOn)
                   ' The Answer timer must be running before the selection, because the dialog
                   ' opens inside the Selected setter and blocks until Answer closes it.
                   Dim seen = Ui.Answer()
                   f.ListView1.Items(0).Selected = True
                   Assert.Contains("demo", seen.Single())
                   Assert.Equal("http://tv.example/trt1.m3u8", f.Player.URL)
                   Assert.True(f.Player.Visible)
                   Assert.False(f.WebBrowser2.Visible)
                   ' With Mouse True, the Down key sent through key preprocessing moves from TRT 1
                   ' to Show TV, whose * address brings the browser back.
                   f.Mouse = True
                   ' Down as the message loop hands it on (WM_KEYDOWN), after a click set Mouse.
                   f.ListView1.PreProcessControlMessage(Message.Create(f.ListView1.Handle, &H100, New IntPtr(Keys.Down), IntPtr.Zero))
                   Assert.True(f.WebBrowser2.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub FilterKeepsTheNamesThatStartWithTheText()
        Ui.Run(Sub()
                   Dim f As Form1 = Genel()
                   f.TextBox1.Focus()
                   ' Focus is given and the resulting messages are pumped through before the text
                   ' changes, as when a user types.
                   Ui.Pump(100)
                   f.TextBox1.Text = "TR"
                   ' Only names beginning with "TR" stay. ListView2 is filtered alongside, so
                   ' index 0 still holds TRT 1's address.
                   Assert.Equal({"TRT 1"}, Adlar(f))
                   Assert.Equal("http://tv.example/trt1.m3u8", f.ListView2.Items(0).Text)
                   f.TextBox1.Text = ""
                   ' An empty filter brings all three addresses back.
                   Assert.Equal(3, f.ListView2.Items.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub CategorySwitchIsRefusedDuringAnAutoScan()
        Ui.Run(Sub()
                   Dim f As Form1 = Genel()
                   f.ListView1.Items(0).Selected = True
                   ' Selecting a channel and then enabling Timer1 puts Form1 in the state of a
                   ' running auto scan.
                   f.Timer1.Enabled = True
                   Dim seen = Ui.Answer()
                   f.ComboBox2.SelectedItem = "MY CHANNELS"
                   ' The timer is stopped right after the attempt, so no tick changes the list
                   ' before the assertions run.
                   f.Timer1.Enabled = False
                   Assert.Contains("Stop Auto Look", seen.Single())
                   Assert.False(f.mych)
                   ' The refusal leaves mych False and the three GENERAL channels in place.
                   Assert.Equal(3, f.ListView1.Items.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub ChannelAddedInForm3IsShownUnderMyChannelsAndDeleted()
        Ui.Run(Sub()
                   Dim f As Form1 = Genel()
                   File.Delete(Path.Combine(Tvm, "mych.dat"))
                   Dim f3 As Form3 = MyProject.Forms.Form3
                   f3.Show()
                   f3.TextBox1.Text = "http://tv.example/live/kanal.m3u8"
                   ' Button1 previews the typed address in Form1's WebBrowser2.
                   f3.Button1.PerformClick()
                   Assert.True(f.WebBrowser2.Visible)
                   Dim seen = Ui.Answer()
                   f3.Button2.PerformClick()
                   ' Saving with no name only shows this message.
                   Assert.Contains("Enter channel name", seen.Single())
                   f3.TextBox2.Text = "Benim"
                   ' Closes the single dialog that the save with a name shows.
                   Ui.Answer()
                   f3.Button2.PerformClick()
                   Sec(f, "MY CHANNELS")
                   Assert.Equal({"Benim"}, Adlar(f))
                   ' The stored address ends with the URL-encoded original followed by *, so it
                   ' opens in the browser.
                   Assert.EndsWith("file=http%3A%2F%2Ftv.example%2Flive%2Fkanal.m3u8*", f.ListView2.Items(0).Text)
                   Assert.True(f.KanalıSilToolStripMenuItem.Enabled)
                   f.ListView1.Items(0).Selected = True
                   f.KanalıSilToolStripMenuItem.PerformClick()
                   Assert.Empty(Adlar(f))
                   ' Deleting the last channel removes mych.dat itself rather than leaving an
                   ' empty file.
                   Assert.False(File.Exists(Path.Combine(Tvm, "mych.dat")))
               End Sub)
    End Sub

    <Fact>
    Public Sub FavouritesAreAddedShownAndRemoved()
        Ui.Run(Sub()
                   Dim f As Form1 = Genel()
                   File.Delete(Path.Combine(Tvm, "fav.dat"))
                   f.Mouse = True
                   f.ListView1.Items(1).Selected = True
                   ' Each click adds the currently selected channel, so the favourites keep the
                   ' order in which they were added.
                   f.FavEkle.PerformClick()
                   f.ListView1.Items(2).Selected = True
                   f.FavEkle.PerformClick()
                   Sec(f, "FAVORITES")
                   Assert.Equal({"Show TV", "Kanal D"}, Adlar(f))
                   ' FavEkle is disabled while the favourites themselves are shown.
                   Assert.False(f.FavEkle.Enabled)
                   f.ListView1.Items(0).Selected = True
                   f.FavoriSil.PerformClick()
                   Assert.Equal({"Kanal D"}, Adlar(f))
                   ' Removing the first favourite leaves Kanal D with its full address, suffix
                   ' included.
                   Assert.Equal("http://web.example/d<40/250/926/650/off", f.ListView2.Items(0).Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub AutoScanStepsThroughTheListToTheEnd()
        Ui.Run(Sub()
                   Dim f As Form1 = Genel()
                   f.Mouse = True
                   f.ListView1.Items(1).Selected = True
                   ' Four dialogs over two clicks. The first click types 2 and is then told the
                   ' value is "less then 3". The second click types an empty text and is told
                   ' "Wrong value". The message boxes get Nothing because they have no text box.
                   Dim seen = Ui.Answer("2", Nothing, "", Nothing)
                   f.OtomatikGözAtmaToolStripMenuItem.PerformClick()
                   f.OtomatikGözAtmaToolStripMenuItem.PerformClick()
                   Assert.Contains("less then 3", seen(1))
                   Assert.Contains("Wrong value", seen(3))
                   Assert.False(f.Timer1.Enabled)
                   Ui.Answer("3")
                   f.OtomatikGözAtmaToolStripMenuItem.PerformClick()
                   ' The seconds typed are turned into milliseconds: 3 becomes 3000.
                   Assert.Equal(3000, f.Timer1.Interval)
                   Ui.Pump(3400)
                   ' After one tick, the selection has stepped from item 1 to item 2, and Kanal
                   ' D's size is applied.
                   Assert.True(f.ListView1.Items(2).Selected)
                   Assert.Equal(New Size(926, 650), f.WebBrowser2.Size)
                   f.TextBox1.Focus()
                   Ui.Pump(100)
                   f.TextBox1.Text = "S"
                   Ui.Pump(3400)
                   ' The filter "S" leaves only Show TV, so the scan continues on it at index 0.
                   Assert.True(f.ListView1.Items(0).Selected)
                   seen = Ui.Answer()
                   Ui.Pump(3400)
                   ' With only one item left, the next tick finds the end of the list, shows
                   ' "Completed", stops the timer and sets its interval back to 1000.
                   Assert.Contains("Completed", seen.Single())
                   Assert.False(f.Timer1.Enabled)
                   Assert.Equal(1000, f.Timer1.Interval)
                   f.TextBox1.Text = ""
                   f.OtomatikGözAtmaDurdurToolStripMenuItem.PerformClick()
                   ' Stopping from the menu when no scan is running leaves the interval at 1000.
                   Assert.Equal(1000, f.Timer1.Interval)
               End Sub)
    End Sub
End Class
