Imports System.Collections.Concurrent
Imports System.Runtime.ExceptionServices
Imports System.Threading

''' <summary>
''' Runs test code on one thread, as the program runs on its UI thread, so that the default form
''' instances (Form1, Form6, ...) are the same in every test, and answers the modal dialogs that
''' the code under test opens.
''' </summary>
Public Module Ui
    Private ReadOnly Isler As New BlockingCollection(Of Action)
    Private ReadOnly Isci As Thread = Baslat()

    Private Function Baslat() As Thread
        Dim t As New Thread(Sub()
                                For Each is1 In Isler.GetConsumingEnumerable()
                                    is1()
                                Next
                            End Sub)
        t.IsBackground = True
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        Return t
    End Function

    Public Sub Run(ByVal test As Action)
        Dim hata As ExceptionDispatchInfo = Nothing
        Using bitti As New ManualResetEventSlim
            Isler.Add(Sub()
                          Try
                              test()
                          Catch ex As Exception
                              hata = ExceptionDispatchInfo.Capture(ex)
                          End Try
                          bitti.Set()
                      End Sub)
            bitti.Wait()
        End Using
        If hata IsNot Nothing Then hata.Throw()
    End Sub

    ''' <summary>Clicks a control that has no PerformClick, as the mouse does.</summary>
    Public Sub Tikla(ByVal c As Control)
        c.GetType().GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>Pumps the UI thread's messages for a while, or until bitti gives True.</summary>
    Public Sub Pump(Optional ByVal ms As Integer = 300, Optional ByVal bitti As Func(Of Boolean) = Nothing)
        Dim bitis As Date = Now.AddMilliseconds(ms)
        Do While Now < bitis AndAlso (bitti Is Nothing OrElse Not bitti())
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>
    ''' Answers the next modal dialogs, one for each text given (one when none is): types the
    ''' text into the dialog's first text box where it is not Nothing, then presses its accept
    ''' button. Returns the texts of the dialogs seen, for the test to check.
    ''' </summary>
    Public Function Answer(ParamArray texts As String()) As List(Of String)
        Dim seen As New List(Of String)
        Dim zaman As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler zaman.Tick, Sub()
                                   Dim f As Form = Form.ActiveForm
                                   If f Is Nothing OrElse Not f.Modal Then Exit Sub
                                   Dim text As String = If(seen.Count < texts.Length, texts(seen.Count), Nothing)
                                   seen.Add(Metinler(f))
                                   If seen.Count >= texts.Length Then zaman.Stop()
                                   If text IsNot Nothing Then Ilk(Of TextBox)(f).Text = text
                                   If f.AcceptButton IsNot Nothing Then f.AcceptButton.PerformClick() Else f.Close()
                               End Sub
        zaman.Start()
        Return seen
    End Function

    Private Function Metinler(ByVal c As Control) As String
        ' Mono's message box draws its text instead of holding it in a control.
        Dim mesaj = c.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Dim s As String = c.Text & If(mesaj Is Nothing, "", " " & mesaj.GetValue(c))
        For Each alt As Control In c.Controls
            s &= " " & Metinler(alt)
        Next
        Return s
    End Function

    Private Function Ilk(Of T As Control)(ByVal c As Control) As T
        For Each alt As Control In c.Controls
            If TypeOf alt Is T Then Return alt
            Dim bulunan As T = Ilk(Of T)(alt)
            If bulunan IsNot Nothing Then Return bulunan
        Next
        Return Nothing
    End Function
End Module
