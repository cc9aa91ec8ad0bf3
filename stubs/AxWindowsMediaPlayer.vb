' Stand-in for Windows Media Player's ActiveX control (AxWMPLib, WMPLib), which does not exist
' here. It renders nothing: it keeps the URL and the play state, raises PlayStateChange as the
' program's calls change them, and paints both so a screen shows what it plays. In full screen it
' takes every key of the program, as the real full-screen window does, and raises KeyDownEvent.
Imports System.Drawing
Imports System.Windows.Forms

Namespace WMPLib
    Public Enum WMPPlayState
        wmppsUndefined = 0
        wmppsStopped = 1
        wmppsPaused = 2
        wmppsPlaying = 3
        wmppsScanForward = 4
        wmppsScanReverse = 5
        wmppsBuffering = 6
        wmppsWaiting = 7
        wmppsMediaEnded = 8
        wmppsTransitioning = 9
        wmppsReady = 10
        wmppsReconnecting = 11
    End Enum
End Namespace

Namespace AxWMPLib
    Public Class _WMPOCXEvents_PlayStateChangeEvent
        Public newState As Integer
        Public Sub New(ByVal newState As Integer)
            Me.newState = newState
        End Sub
    End Class

    Public Class _WMPOCXEvents_KeyDownEvent
        Public nKeyCode As Short
        Public nShiftState As Short
        Public Sub New(ByVal nKeyCode As Short, ByVal nShiftState As Short)
            Me.nKeyCode = nKeyCode
            Me.nShiftState = nShiftState
        End Sub
    End Class

    Public Class AxWindowsMediaPlayer
        Inherits Control
        Implements IMessageFilter

        Public Event PlayStateChange As EventHandler(Of _WMPOCXEvents_PlayStateChangeEvent)
        Public Event KeyDownEvent As EventHandler(Of _WMPOCXEvents_KeyDownEvent)

        Private adres As String = ""
        Private durum As WMPLib.WMPPlayState = WMPLib.WMPPlayState.wmppsUndefined
        Private tam As Boolean
        Public uiMode As String = "full"
        Public ReadOnly Ctlcontrols As New Controls(Me)
        Public ReadOnly settings As New PlayerSettings

        Public Property URL As String
            Get
                Return adres
            End Get
            Set(ByVal value As String)
                adres = If(value, "")
                If adres = "" Then
                    Durumu(WMPLib.WMPPlayState.wmppsUndefined)
                Else
                    Durumu(WMPLib.WMPPlayState.wmppsBuffering)
                    Durumu(WMPLib.WMPPlayState.wmppsPlaying)
                End If
            End Set
        End Property

        Public ReadOnly Property playState As WMPLib.WMPPlayState
            Get
                Return durum
            End Get
        End Property

        Public Property fullScreen As Boolean
            Get
                Return tam
            End Get
            Set(ByVal value As Boolean)
                If value AndAlso Not tam Then Application.AddMessageFilter(Me)
                If tam AndAlso Not value Then Application.RemoveMessageFilter(Me)
                tam = value
                Invalidate()
            End Set
        End Property

        ''' <summary>Ends the current media as a real player does at its end: MediaEnded, then
        ''' Stopped unless a handler has already started other media.</summary>
        Public Sub EndMedia()
            Durumu(WMPLib.WMPPlayState.wmppsMediaEnded)
            If durum = WMPLib.WMPPlayState.wmppsMediaEnded Then Durumu(WMPLib.WMPPlayState.wmppsStopped)
        End Sub

        Private Sub Durumu(ByVal yeni As WMPLib.WMPPlayState)
            durum = yeni
            Invalidate()
            RaiseEvent PlayStateChange(Me, New _WMPOCXEvents_PlayStateChangeEvent(yeni))
        End Sub

        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            RaiseEvent KeyDownEvent(Me, New _WMPOCXEvents_KeyDownEvent(CShort(e.KeyValue), CShort(CInt(e.Modifiers) >> 16)))
        End Sub

        ''' <summary>While in full screen, a key pressed anywhere (WM_KEYDOWN) is the player's own.</summary>
        Private Function PreFilterMessage(ByRef m As Message) As Boolean Implements IMessageFilter.PreFilterMessage
            If m.Msg <> &H100 Then Return False
            OnKeyDown(New KeyEventArgs(CType(m.WParam.ToInt32(), Keys) Or ModifierKeys))
            Return True
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            e.Graphics.Clear(Color.Black)
            Dim yazi As String = durum.ToString().Substring(5) & If(tam, " (full screen)", "") & Environment.NewLine & adres
            e.Graphics.DrawString(yazi, Font, Brushes.White, New RectangleF(8, 8, Width - 16, Height - 16))
        End Sub

        Public Class Controls
            Private ReadOnly oynatici As AxWindowsMediaPlayer
            Friend Sub New(ByVal oynatici As AxWindowsMediaPlayer)
                Me.oynatici = oynatici
            End Sub
            Public Sub play()
                If oynatici.adres <> "" Then oynatici.Durumu(WMPLib.WMPPlayState.wmppsPlaying)
            End Sub
            Public Sub pause()
                If oynatici.durum = WMPLib.WMPPlayState.wmppsPlaying Then oynatici.Durumu(WMPLib.WMPPlayState.wmppsPaused)
            End Sub
            Public Sub [stop]()
                oynatici.Durumu(WMPLib.WMPPlayState.wmppsStopped)
            End Sub
        End Class

        Public Class PlayerSettings
            ' Modes such as "loop" only matter to a real renderer.
            Public Sub setMode(ByVal modeName As String, ByVal value As Boolean)
            End Sub
        End Class
    End Class
End Namespace
