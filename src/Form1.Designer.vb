Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents Player As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ımageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents WebBrowser2 As System.Windows.Forms.WebBrowser
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ProgramToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ÇıkışToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UrlAçToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BağlantılarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents YazılımİndirToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents MediaAçToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents TarayıcıToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AçılışResmiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VarsayılanAçılışResmiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents HakkındaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CanlıTvToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TeletextToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProgramlarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents YoutubeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents YotubeMp3ÇeviriciToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FacebookVideoDownloaderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DilÇevirisiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FacebookSayfamToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BeğenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OyunlarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AngryBirdsRioToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MarioToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ÖlümMaçıToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SnowboardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
