Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ProgramToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MediaAçToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UrlAçToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AçılışResmiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VarsayılanAçılışResmiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OtomatikGözAtmaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OtomatikGözAtmaDurdurToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.YayınKaydetmeDiziniToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ManuelGüncellemeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ÇıkışToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GörünümToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BüyükSimgelerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.YazıTipiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.YazRengiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VarsayılanYazıTipiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VarsayılanYazıRengiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GenişEkranToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TarayıcıToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BağlantılarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProgramlarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TarayıcıAnaSayfaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TeletextToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TvRehberiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DilÇevirisiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FacebookSayfamToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SohbetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.YazılımİndirToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.YoutubeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.YotubeMp3ÇeviriciToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FacebookVideoDownloaderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OyunlarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AngryBirdsRioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MarioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ÖlümMaçıToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SnowboardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StreetFighterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RallyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OyunİndirToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OyunTamEkranToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HakkındaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CanlıTvToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BeğenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.İletişimToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HomeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.YayınıToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FavEkle = New System.Windows.Forms.ToolStripMenuItem()
        Me.FavoriSil = New System.Windows.Forms.ToolStripMenuItem()
        Me.KanalıSilToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Button1 = New System.Windows.Forms.Button()
        Me.ListView2 = New System.Windows.Forms.ListView()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.Player = New AxWMPLib.AxWindowsMediaPlayer()
        Me.WebBrowser2 = New System.Windows.Forms.WebBrowser()
        Me.cnt = New Vlc.DotNet.Forms.VlcControl()
        Me.LogoPictureBox = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundWorker2 = New System.ComponentModel.BackgroundWorker()
        Me.OpenDialog = New System.Windows.Forms.OpenFileDialog()
        Me.FolderDialog = New System.Windows.Forms.FolderBrowserDialog()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.MenuStrip1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ProgramToolStripMenuItem, Me.GörünümToolStripMenuItem, Me.TarayıcıToolStripMenuItem, Me.BağlantılarToolStripMenuItem, Me.ProgramlarToolStripMenuItem, Me.OyunlarToolStripMenuItem, Me.HakkındaToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1024, 24)
        Me.MenuStrip1.TabIndex = 0
        '
        'ProgramToolStripMenuItem
        '
        Me.ProgramToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MediaAçToolStripMenuItem, Me.UrlAçToolStripMenuItem, Me.AçılışResmiToolStripMenuItem, Me.VarsayılanAçılışResmiToolStripMenuItem, Me.OtomatikGözAtmaToolStripMenuItem, Me.OtomatikGözAtmaDurdurToolStripMenuItem, Me.YayınKaydetmeDiziniToolStripMenuItem, Me.ManuelGüncellemeToolStripMenuItem, Me.ÇıkışToolStripMenuItem})
        Me.ProgramToolStripMenuItem.Text = "Program"
        '
        'MediaAçToolStripMenuItem
        '
        Me.MediaAçToolStripMenuItem.Text = "Media Aç"
        '
        'UrlAçToolStripMenuItem
        '
        Me.UrlAçToolStripMenuItem.Text = "Url Aç"
        '
        'AçılışResmiToolStripMenuItem
        '
        Me.AçılışResmiToolStripMenuItem.Text = "Açılış Resmi"
        '
        'VarsayılanAçılışResmiToolStripMenuItem
        '
        Me.VarsayılanAçılışResmiToolStripMenuItem.Text = "Varsayılan Açılış Resmi"
        '
        'OtomatikGözAtmaToolStripMenuItem
        '
        Me.OtomatikGözAtmaToolStripMenuItem.Text = "Otomatik Göz Atma"
        '
        'OtomatikGözAtmaDurdurToolStripMenuItem
        '
        Me.OtomatikGözAtmaDurdurToolStripMenuItem.Text = "Otomatik Göz Atma Durdur"
        '
        'YayınKaydetmeDiziniToolStripMenuItem
        '
        Me.YayınKaydetmeDiziniToolStripMenuItem.Text = "Yayın Kaydetme Dizini"
        '
        'ManuelGüncellemeToolStripMenuItem
        '
        Me.ManuelGüncellemeToolStripMenuItem.Text = "Manuel Güncelleme"
        '
        'ÇıkışToolStripMenuItem
        '
        Me.ÇıkışToolStripMenuItem.Text = "Çıkış"
        '
        'GörünümToolStripMenuItem
        '
        Me.GörünümToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ListeToolStripMenuItem, Me.BüyükSimgelerToolStripMenuItem, Me.YazıTipiToolStripMenuItem, Me.YazRengiToolStripMenuItem, Me.VarsayılanYazıTipiToolStripMenuItem, Me.VarsayılanYazıRengiToolStripMenuItem, Me.GenişEkranToolStripMenuItem})
        Me.GörünümToolStripMenuItem.Text = "Görünüm"
        '
        'ListeToolStripMenuItem
        '
        Me.ListeToolStripMenuItem.Text = "Liste"
        '
        'BüyükSimgelerToolStripMenuItem
        '
        Me.BüyükSimgelerToolStripMenuItem.Text = "Büyük Simgeler"
        '
        'YazıTipiToolStripMenuItem
        '
        Me.YazıTipiToolStripMenuItem.Text = "Yazı Tipi"
        '
        'YazRengiToolStripMenuItem
        '
        Me.YazRengiToolStripMenuItem.Text = "Yaz Rengi"
        '
        'VarsayılanYazıTipiToolStripMenuItem
        '
        Me.VarsayılanYazıTipiToolStripMenuItem.Text = "Varsayılan Yazı Tipi"
        '
        'VarsayılanYazıRengiToolStripMenuItem
        '
        Me.VarsayılanYazıRengiToolStripMenuItem.Text = "Varsayılan Yazı Rengi"
        '
        'GenişEkranToolStripMenuItem
        '
        Me.GenişEkranToolStripMenuItem.Text = "Geniş Ekran"
        '
        'TarayıcıToolStripMenuItem
        '
        Me.TarayıcıToolStripMenuItem.Text = "Tarayıcı"
        '
        'BağlantılarToolStripMenuItem
        '
        Me.BağlantılarToolStripMenuItem.Text = "Bağlantılar"
        '
        'ProgramlarToolStripMenuItem
        '
        Me.ProgramlarToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TarayıcıAnaSayfaToolStripMenuItem, Me.TeletextToolStripMenuItem, Me.TvRehberiToolStripMenuItem, Me.DilÇevirisiToolStripMenuItem, Me.FacebookSayfamToolStripMenuItem, Me.SohbetToolStripMenuItem, Me.YazılımİndirToolStripMenuItem, Me.YoutubeToolStripMenuItem, Me.YotubeMp3ÇeviriciToolStripMenuItem, Me.FacebookVideoDownloaderToolStripMenuItem})
        Me.ProgramlarToolStripMenuItem.Text = "Programlar"
        '
        'TarayıcıAnaSayfaToolStripMenuItem
        '
        Me.TarayıcıAnaSayfaToolStripMenuItem.Text = "Tarayıcı Ana Sayfa"
        '
        'TeletextToolStripMenuItem
        '
        Me.TeletextToolStripMenuItem.Text = "Teletext"
        '
        'TvRehberiToolStripMenuItem
        '
        Me.TvRehberiToolStripMenuItem.Text = "Tv Rehberi"
        '
        'DilÇevirisiToolStripMenuItem
        '
        Me.DilÇevirisiToolStripMenuItem.Text = "Dil Çevirisi"
        '
        'FacebookSayfamToolStripMenuItem
        '
        Me.FacebookSayfamToolStripMenuItem.Text = "Facebook Sayfam"
        '
        'SohbetToolStripMenuItem
        '
        Me.SohbetToolStripMenuItem.Text = "Sohbet"
        '
        'YazılımİndirToolStripMenuItem
        '
        Me.YazılımİndirToolStripMenuItem.Text = "Yazılım İndir"
        '
        'YoutubeToolStripMenuItem
        '
        Me.YoutubeToolStripMenuItem.Text = "Youtube"
        '
        'YotubeMp3ÇeviriciToolStripMenuItem
        '
        Me.YotubeMp3ÇeviriciToolStripMenuItem.Text = "Yotube Mp3 Çevirici"
        '
        'FacebookVideoDownloaderToolStripMenuItem
        '
        Me.FacebookVideoDownloaderToolStripMenuItem.Text = "Facebook Video Downloader"
        '
        'OyunlarToolStripMenuItem
        '
        Me.OyunlarToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AngryBirdsRioToolStripMenuItem, Me.MarioToolStripMenuItem, Me.ÖlümMaçıToolStripMenuItem, Me.SnowboardToolStripMenuItem, Me.StreetFighterToolStripMenuItem, Me.RallyToolStripMenuItem, Me.OyunİndirToolStripMenuItem, Me.OyunTamEkranToolStripMenuItem})
        Me.OyunlarToolStripMenuItem.Text = "Oyunlar"
        '
        'AngryBirdsRioToolStripMenuItem
        '
        Me.AngryBirdsRioToolStripMenuItem.Text = "Angry Birds Rio"
        '
        'MarioToolStripMenuItem
        '
        Me.MarioToolStripMenuItem.Text = "Mario"
        '
        'ÖlümMaçıToolStripMenuItem
        '
        Me.ÖlümMaçıToolStripMenuItem.Text = "Ölüm Maçı"
        '
        'SnowboardToolStripMenuItem
        '
        Me.SnowboardToolStripMenuItem.Text = "Snowboard"
        '
        'StreetFighterToolStripMenuItem
        '
        Me.StreetFighterToolStripMenuItem.Text = "Street Fighter"
        '
        'RallyToolStripMenuItem
        '
        Me.RallyToolStripMenuItem.Text = "Rally"
        '
        'OyunİndirToolStripMenuItem
        '
        Me.OyunİndirToolStripMenuItem.Text = "Oyun İndir"
        '
        'OyunTamEkranToolStripMenuItem
        '
        Me.OyunTamEkranToolStripMenuItem.Text = "Oyun Tam Ekran"
        '
        'HakkındaToolStripMenuItem
        '
        Me.HakkındaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CanlıTvToolStripMenuItem, Me.BeğenToolStripMenuItem, Me.İletişimToolStripMenuItem, Me.HomeToolStripMenuItem})
        Me.HakkındaToolStripMenuItem.Text = "Hakkında"
        '
        'CanlıTvToolStripMenuItem
        '
        Me.CanlıTvToolStripMenuItem.Text = "Canlı Tv"
        '
        'BeğenToolStripMenuItem
        '
        Me.BeğenToolStripMenuItem.Text = "Beğen"
        '
        'İletişimToolStripMenuItem
        '
        Me.İletişimToolStripMenuItem.Text = "İletişim"
        '
        'HomeToolStripMenuItem
        '
        Me.HomeToolStripMenuItem.Text = "Home"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.YayınıToolStripMenuItem, Me.FavEkle, Me.FavoriSil, Me.KanalıSilToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(160, 92)
        '
        'YayınıToolStripMenuItem
        '
        Me.YayınıToolStripMenuItem.Text = "Yayını"
        '
        'FavEkle
        '
        Me.FavEkle.Text = "Fav Ekle"
        '
        'FavoriSil
        '
        Me.FavoriSil.Text = "Favori Sil"
        '
        'KanalıSilToolStripMenuItem
        '
        Me.KanalıSilToolStripMenuItem.Text = "Kanalı Sil"
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.Items.AddRange(New Object() {"GENERAL", "GAMES", "FAVORITES", "MY CHANNELS"})
        Me.ComboBox2.Location = New System.Drawing.Point(12, 35)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(330, 21)
        Me.ComboBox2.TabIndex = 1
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(12, 62)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(330, 20)
        Me.TextBox1.TabIndex = 2
        '
        'ListView1
        '
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.ListView1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.ListView1.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.ListView1.ForeColor = System.Drawing.Color.Black
        Me.ListView1.HideSelection = False
        Me.ListView1.LargeImageList = Me.ImageList1
        Me.ListView1.Location = New System.Drawing.Point(12, 88)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(330, 610)
        Me.ListView1.SmallImageList = Me.ImageList1
        Me.ListView1.TabIndex = 3
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.List
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Width = 300
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(32, 32)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(12, 704)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(330, 23)
        Me.Button1.TabIndex = 4
        Me.Button1.Text = "Build Channel File"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'ListView2
        '
        Me.ListView2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2})
        Me.ListView2.Location = New System.Drawing.Point(12, 740)
        Me.ListView2.Name = "ListView2"
        Me.ListView2.Size = New System.Drawing.Size(100, 40)
        Me.ListView2.TabIndex = 5
        Me.ListView2.UseCompatibleStateImageBehavior = False
        Me.ListView2.View = System.Windows.Forms.View.List
        Me.ListView2.Visible = False
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Location = New System.Drawing.Point(120, 740)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(100, 40)
        Me.RichTextBox1.TabIndex = 6
        Me.RichTextBox1.Text = ""
        Me.RichTextBox1.Visible = False
        '
        'Player
        '
        Me.Player.Location = New System.Drawing.Point(356, 35)
        Me.Player.Name = "Player"
        Me.Player.Size = New System.Drawing.Size(656, 491)
        Me.Player.TabIndex = 7
        '
        'WebBrowser2
        '
        Me.WebBrowser2.Location = New System.Drawing.Point(356, 35)
        Me.WebBrowser2.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser2.Name = "WebBrowser2"
        Me.WebBrowser2.Size = New System.Drawing.Size(656, 491)
        Me.WebBrowser2.ScrollBarsEnabled = False
        Me.WebBrowser2.TabIndex = 8
        Me.WebBrowser2.Visible = False
        '
        'cnt
        '
        Me.cnt.Location = New System.Drawing.Point(356, 35)
        Me.cnt.Name = "cnt"
        Me.cnt.Size = New System.Drawing.Size(656, 491)
        Me.cnt.TabIndex = 9
        Me.cnt.Visible = False
        '
        'LogoPictureBox
        '
        Me.LogoPictureBox.Location = New System.Drawing.Point(356, 35)
        Me.LogoPictureBox.Name = "LogoPictureBox"
        Me.LogoPictureBox.Size = New System.Drawing.Size(656, 491)
        Me.LogoPictureBox.TabStop = False
        Me.LogoPictureBox.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.SteelBlue
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.Location = New System.Drawing.Point(356, 532)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.SteelBlue
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox2.Location = New System.Drawing.Point(402, 532)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox2.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.SteelBlue
        Me.PictureBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox3.Location = New System.Drawing.Point(448, 532)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox3.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.SteelBlue
        Me.PictureBox4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox4.Location = New System.Drawing.Point(494, 532)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox4.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.SteelBlue
        Me.PictureBox5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox5.Location = New System.Drawing.Point(540, 532)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox5.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.BackColor = System.Drawing.Color.SteelBlue
        Me.PictureBox6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox6.Location = New System.Drawing.Point(586, 532)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox6.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(640, 532)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(0, 13)
        Me.Label1.TabIndex = 11
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(640, 552)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(0, 13)
        Me.Label2.TabIndex = 12
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(820, 532)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 13)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "Label3"
        Me.Label3.Visible = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(820, 552)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(192, 16)
        Me.ProgressBar1.TabIndex = 14
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Location = New System.Drawing.Point(356, 580)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(656, 210)
        Me.WebBrowser1.TabIndex = 15
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'Timer2
        '
        Me.Timer2.Interval = 1000
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        '
        'Form1
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1024, 804)
        Me.Controls.Add(Me.cnt)
        Me.Controls.Add(Me.WebBrowser2)
        Me.Controls.Add(Me.LogoPictureBox)
        Me.Controls.Add(Me.Player)
        Me.Controls.Add(Me.WebBrowser1)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox6)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.RichTextBox1)
        Me.Controls.Add(Me.ListView2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.ComboBox2)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form1"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Player As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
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
    Friend WithEvents cnt As Vlc.DotNet.Forms.VlcControl
End Class
