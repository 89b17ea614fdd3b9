' Stand-in for Windows Media Player's ActiveX control (AxWMPLib), a renderer that can't be had here.
' A plain control that Form1's designer places; it plays no sound (see WMPLib.Controls).
Namespace AxWMPLib

    Public Class AxWindowsMediaPlayer
        Inherits System.Windows.Forms.Control
        Implements System.ComponentModel.ISupportInitialize

        Public Property OcxState As System.Windows.Forms.AxHost.State
        Public ReadOnly Property mediaCollection As New WMPLib.MediaCollection
        Public ReadOnly Property Ctlcontrols As New WMPLib.Controls

        ''' <summary>Setting the media starts it playing from the beginning.</summary>
        Public Property currentMedia() As WMPLib.Media
            Get
                Return Ctlcontrols.media
            End Get
            Set(ByVal value As WMPLib.Media)
                Ctlcontrols.Load(value)
            End Set
        End Property

        Public ReadOnly Property playState() As WMPLib.WMPPlayState
            Get
                Return Ctlcontrols.playState
            End Get
        End Property

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
