Imports System.IO
Imports System.Net
Imports System.Text

''' <summary>
''' The jobs that talk to the program's servers, answered by the stand-in server in stubs/.
''' </summary>
Public Class UpdateTests
    Shared Sub New()
        ' The local server from stubs/Server listens on port 8766 and serves files from stubs/www,
        ' so the program's requests get fixed files.
        Dim sunucu As New Threading.Thread(Sub() Server.Main({"8766", Path.GetFullPath("../../../../stubs/www")})) With {.IsBackground = True}
        sunucu.Start()
        ' Already at the server's versions, so a start's update changes no test's channels.
        File.Copy("../../../../stubs/www/media-host.example/kanal2/guncel.dat", "guncel.dat", True)
        ' Every WebRequest without its own proxy now goes through the local server, so the
        ' program's own addresses reach it unchanged.
        WebRequest.DefaultWebProxy = New WebProxy("http://127.0.0.1:8766")
    End Sub

    Private Shared Function Kanallar(ByVal dosya As String) As String()
        Dim c As New Crypter
        ' Reads a channel file as KanalDosyasi writes it: code page 28599, each line decrypted
        ' with CHANNEL_FILE_KEY.
        Return File.ReadAllLines(dosya, Encoding.GetEncoding(28599)).Select(Function(s) c.sifrecoz(s, "CHANNEL_FILE_KEY")).ToArray()
    End Function

    ''' <summary>A new Form1, as at a start, whose Activated runs the update.</summary>
    Private Shared Function Baslat() As Form1
        MyProject.Forms.Form1 = Nothing
        Dim f As Form1 = MyProject.Forms.Form1
        f.Show()
        ChannelTests.Sec(f, "GAMES")
        ' Raising OnActivated directly starts the update without needing real window activation.
        ' GAMES is chosen first, so a downloaded oyun.dat shows in the list.
        f.GetType().GetMethod("OnActivated", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, {EventArgs.Empty})
        ' 1.5 seconds of pumping gives the downloads time to finish on the UI thread.
        Ui.Pump(1500)
        Return f
    End Function

    <Fact>
    Public Sub StartTakesTheNewerFilesInTurnThenNothing()
        Ui.Run(Sub()
                   ' Local versions are guncel.dat 0 and tv.dat 1. The assertions show that
                   ' guncel.dat and the missing oyun.dat are fetched in turn, while tv.dat keeps
                   ' its local channel.
                   File.WriteAllText("guncel.dat", "guncel.dat 0" & vbCrLf & "tv.dat 1")
                   ChannelTests.KanalDosyasi("tv.dat", "Yerel", "http://yerel.example/*")
                   File.Delete("oyun.dat")
                   Dim f As Form1 = Baslat()
                   Assert.False(f.Label3.Visible)
                   Assert.Equal({"guncel.dat", "oyun.dat"}, f.Downloads.Cast(Of String))
                   Assert.Equal({"Mario", "Rally", "Oyun TV"}, f.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
                   Assert.Equal({"Yerel", "http://yerel.example/*"}, Kanallar("tv.dat"))
                   ' The version list is replaced by the served one, so the second start below
                   ' finds nothing newer and downloads nothing.
                   Assert.StartsWith("guncel.dat 1", File.ReadAllText("guncel.dat"))
                   Assert.Empty(Baslat().Downloads)
               End Sub)
    End Sub

    <Fact>
    Public Sub ManualUpdateWritesTheNamedFilesInsideTheProgramFolderOnly()
        Ui.Run(Sub()
                   Dim c As New Crypter
                   Dim upd As String = Path.GetFullPath("test.upd")
                   Dim satirlar As String() = {"tv.dat", c.sifrele("Yeni", "CHANNEL_FILE_KEY"), c.sifrele("http://yeni.example/*", "CHANNEL_FILE_KEY"),
                                               "..\dis.dat", c.sifrele("Dis", "CHANNEL_FILE_KEY")}
                   ' Each update line is encrypted a second time with UPDATE_FILE_KEY. Inside, a
                   ' file name line is followed by that file's channel lines, still encrypted with
                   ' CHANNEL_FILE_KEY.
                   File.WriteAllLines(upd, satirlar.Select(Function(s) c.sifrele(s, "UPDATE_FILE_KEY")), Encoding.GetEncoding(28599))
                   File.Delete(Path.Combine("..", "dis.dat"))
                   ChannelTests.KanalDosyasi("oyun.dat", "Eski", "http://eski.example/*")
                   Dim f As Form1 = MyProject.Forms.Form1
                   f.Show()
                   f.OpenDialog.FileName = upd
                   ' Two dialogs are accepted without typing. The second carries the "Updated"
                   ' message.
                   Dim seen = Ui.Answer(Nothing, Nothing)
                   f.ManuelGüncellemeToolStripMenuItem.PerformClick()
                   Assert.Contains("Updated", seen(1))
                   Assert.Equal({"Yeni", "http://yeni.example/*"}, Kanallar("tv.dat"))
                   Assert.False(File.Exists("oyun.dat"))
                   ' The entry that names a path outside the program folder is not written there.
                   Assert.False(File.Exists(Path.Combine("..", "dis.dat")))
               End Sub)
    End Sub

    <Fact>
    Public Sub ChannelFileBuilderWritesBothCases()
        Ui.Run(Sub()
                   Dim f As Form1 = ChannelTests.Genel()
                   ' The folder is created in case the test machine has no Desktop folder.
                   Dim dosya As String = Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.Desktop)).FullName & "/dosya.txt"
                   File.Delete(dosya)
                   Dim seen = Ui.Answer()
                   f.Button1.PerformClick()
                   Assert.Contains("Completed", seen.Single())
                   ' Plain addresses and * addresses are written as two different address forms,
                   ' which is why the test is called both cases.
                   Assert.Equal({"TRT 1", "http://media-host.example/live/trt1.ts", "Show TV", "http://media-host.example/live/showtv.html*",
                                 "Kanal D", "http://media-host.example/live/kanald.html*"}, File.ReadAllLines(dosya))
               End Sub)
    End Sub

    <Fact>
    Public Sub RecordingWritesTheServedStreamAndRecordStopsIt()
        Ui.Run(Sub()
                   ChannelTests.KanalDosyasi("tv.dat", "TRT 1", "http://media-host.example/live/trt1.ts")
                   Dim f As Form1 = MyProject.Forms.Form1
                   f.Show()
                   ChannelTests.Sec(f, "GENERAL")
                   f.ListView1.Items(0).Selected = True
                   f.FolderDialog.SelectedPath = Directory.CreateDirectory("kayit").FullName
                   For Each eski In Directory.GetFiles("kayit")
                       File.Delete(eski)
                   Next
                   f.YayınıToolStripMenuItem.PerformClick()
                   ' Starting and at once stopping a recording leaves a file with no bytes.
                   f.YayınıToolStripMenuItem.PerformClick()
                   Ui.Pump(10000, Function() Not f.Timer2.Enabled)
                   Assert.Equal(0, New FileInfo(Directory.GetFiles("kayit").Single()).Length)
                   File.Delete(Directory.GetFiles("kayit").Single())
                   f.YayınıToolStripMenuItem.PerformClick()
                   ' Recording once and waiting until Timer2 turns off lets the recording finish
                   ' on its own.
                   Ui.Pump(10000, Function() Not f.Timer2.Enabled)
                   Dim kayit As String = Directory.GetFiles("kayit").Single()
                   Assert.Matches("TRT 1 [0-9 .-]+\.ts$", kayit)
                   ' The file is named after the channel with digits of its start time. It holds
                   ' exactly the bytes served for the stream.
                   Assert.Equal(File.ReadAllBytes("../../../../stubs/www/media-host.example/live/trt1.ts"), File.ReadAllBytes(kayit))
                   Assert.False(f.Timer2.Enabled)
                   Assert.Equal("", f.Label1.Text)
               End Sub)
    End Sub
End Class
