' Stand-ins for two ActiveX controls that do not exist here: AxShockwaveFlashObjects.AxShockwaveFlash
' (the Flash player that shows the main window's clock) and AxWMPLib.AxWindowsMediaPlayer with
' WMPLib (Windows Media Player). Neither renders nor plays sound. Setting the player's URL "plays"
' the file: playState goes to wmppsPlaying and, after the file's playing time at 128 kbit/s, to
' wmppsMediaEnded, raising PlayStateChange each time.
Imports System.ComponentModel

Namespace AxShockwaveFlashObjects
    Public Class AxShockwaveFlash
        Inherits Control
        Implements ISupportInitialize

        Public OcxState As AxHost.State

        ''' <summary>
        ''' There is no Flash player to play the movie with.
        ''' </summary>
        Public Sub LoadMovie(ByVal layer As Integer, ByVal url As String)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace WMPLib
    Public Enum WMPPlayState
        wmppsUndefined = 0
        wmppsPlaying = 3
        wmppsMediaEnded = 8
    End Enum

    Public Class MediaCollection
        ''' <summary>
        ''' There is no media library to add the file to.
        ''' </summary>
        Public Sub add(ByVal bstrURL As String)
        End Sub
    End Class
End Namespace

Namespace AxWMPLib
    Public Class _WMPOCXEvents_PlayStateChangeEvent
        Public ReadOnly newState As Integer

        Public Sub New(ByVal newState As Integer)
            Me.newState = newState
        End Sub
    End Class

    Public Class AxWindowsMediaPlayer
        Inherits Control
        Implements ISupportInitialize

        Public OcxState As AxHost.State
        Public ReadOnly mediaCollection As New WMPLib.MediaCollection
        Public Event PlayStateChange(ByVal sender As Object, ByVal e As _WMPOCXEvents_PlayStateChangeEvent)
        Private _URL As String
        Private _playState As WMPLib.WMPPlayState = WMPLib.WMPPlayState.wmppsUndefined
        Private WithEvents PlayTimer As New Timer

        Public Property URL() As String
            Get
                Return _URL
            End Get
            Set(ByVal value As String)
                _URL = value
                PlayTimer.Stop()
                ' 128 kbit/s is 16 bytes a millisecond.
                PlayTimer.Interval = Math.Max(1, CInt(New IO.FileInfo(value).Length \ 16))
                SetPlayState(WMPLib.WMPPlayState.wmppsPlaying)
                PlayTimer.Start()
            End Set
        End Property

        Public ReadOnly Property playState() As WMPLib.WMPPlayState
            Get
                Return _playState
            End Get
        End Property

        Private Sub SetPlayState(ByVal State As WMPLib.WMPPlayState)
            _playState = State
            RaiseEvent PlayStateChange(Me, New _WMPOCXEvents_PlayStateChangeEvent(State))
        End Sub

        Private Sub PlayTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles PlayTimer.Tick
            PlayTimer.Stop()
            SetPlayState(WMPLib.WMPPlayState.wmppsMediaEnded)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
