Imports System.IO

''' <summary>
''' The playlist: plays its files in Form1.Player and, with Play All or Shuffle, takes the next
''' file itself when the player's media ends.
''' </summary>
Public Class Form6
    ''' <summary>
    ''' Holding Form1.Player through WithEvents lets this window receive its PlayStateChange. It is
    ''' set on load and cleared on close, so a closed playlist stops advancing.
    ''' </summary>
    Private WithEvents Oynatici As AxWMPLib.AxWindowsMediaPlayer
    ''' <summary>
    ''' A single Random is reused so shuffled picks do not repeat from identical seeds.
    ''' </summary>
    Dim rastgele As New Random

    Private Sub Form6_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Oynatici = Form1.Player
    End Sub

    Private Sub Form6_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Oynatici = Nothing
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If FolderBrowserDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        ' Adds every file directly in the folder, of any type; subfolders are not searched.
        ListBox1.Items.AddRange(Directory.GetFiles(FolderBrowserDialog1.SelectedPath))
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        ListBox1.Items.AddRange(OpenFileDialog1.FileNames)
    End Sub

    ''' <summary>
    ''' A playlist file holds one path a line.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        ' Button4 reads this format back, one item per line.
        File.WriteAllLines(SaveFileDialog1.FileName, ListBox1.Items.Cast(Of String)())
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        If OpenFileDialog2.ShowDialog() <> DialogResult.OK Then Exit Sub
        ListBox1.Items.Clear()
        ' Replaces the list; every line, empty ones included, becomes an item.
        ListBox1.Items.AddRange(File.ReadAllLines(OpenFileDialog2.FileName))
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        If ListBox1.SelectedIndex <> -1 Then ListBox1.Items.RemoveAt(ListBox1.SelectedIndex)
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        ListBox1.Items.Clear()
    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        If ListBox1.SelectedIndex = -1 Then Exit Sub
        ' In the player, setting URL raises Buffering and then Playing, so playback starts here;
        ' play() then keeps the state at Playing.
        Form1.Player.URL = ListBox1.SelectedItem
        Form1.Player.Ctlcontrols.play()
    End Sub

    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click
        Form1.Player.Ctlcontrols.pause()
    End Sub

    Private Sub PictureBox3_Click(sender As Object, e As EventArgs) Handles PictureBox3.Click
        Form1.Player.Ctlcontrols.stop()
    End Sub

    ''' <summary>
    ''' Shuffle picks any file of the list; Play All takes the next one and stops after the last.
    ''' </summary>
    Private Sub Oynatici_PlayStateChange(sender As Object, e As AxWMPLib._WMPOCXEvents_PlayStateChangeEvent) Handles Oynatici.PlayStateChange
        ' Only the end of a medium moves the list on, and only when the list has items.
        If e.newState <> WMPLib.WMPPlayState.wmppsMediaEnded OrElse ListBox1.Items.Count = 0 Then Exit Sub
        If CheckBox2.Checked Then
            ' Shuffle wins over Play All. Next(n) returns 0 to n-1, so the same file can come
            ' again.
            ListBox1.SelectedIndex = rastgele.Next(ListBox1.Items.Count)
        ElseIf CheckBox1.Checked AndAlso ListBox1.SelectedIndex < ListBox1.Items.Count - 1 Then
            ListBox1.SelectedIndex += 1
        Else
            Exit Sub
        End If
        ' The new URL leaves the player in Playing, so the player's EndMedia does not go on to
        ' Stopped.
        PictureBox1_Click(sender, EventArgs.Empty)
    End Sub

    Private Sub CheckBox3_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox3.CheckedChanged
        Me.TopMost = CheckBox3.Checked
    End Sub

    Private Sub CheckBox4_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox4.CheckedChanged
        ' Hides the video area while sound goes on.
        Form1.Player.Visible = Not CheckBox4.Checked
    End Sub

    Private Sub YazıTipiToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles YazıTipiToolStripMenuItem.Click
        If FontDialog1.ShowDialog() = DialogResult.OK Then ListBox1.Font = FontDialog1.Font
    End Sub

    Private Sub YazıTipiRengiToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles YazıTipiRengiToolStripMenuItem.Click
        If ColorDialog1.ShowDialog() = DialogResult.OK Then ListBox1.ForeColor = ColorDialog1.Color
    End Sub

    Private Sub VarsayılanToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles VarsayılanToolStripMenuItem.Click
        ' Returns the list to the font and color it inherits from the form.
        ListBox1.ResetFont()
        ListBox1.ResetForeColor()
    End Sub
End Class
