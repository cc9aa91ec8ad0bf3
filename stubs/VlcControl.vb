' Stand-in for the VLC player control behind Form1.cnt; no VLC control is to be had here. It
' plays nothing, so it is never playing, and Stop has nothing to stop.
Imports System.Windows.Forms

Namespace Vlc.DotNet.Forms
    Public Class VlcControl
        Inherits Control

        Public ReadOnly Property IsPlaying As Boolean
            Get
                Return False
            End Get
        End Property

        Public Sub [Stop]()
        End Sub
    End Class
End Namespace
