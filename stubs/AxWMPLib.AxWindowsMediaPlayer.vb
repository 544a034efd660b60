' Stand-in for the Windows Media Player ActiveX control (AxWMPLib), a COM player that only
' Windows provides. It keeps the track it is given and reports its play state to the forms,
' but renders no sound.
Namespace AxWMPLib
    Public Class AxWindowsMediaPlayer
        Inherits Control
        Implements System.ComponentModel.ISupportInitialize

        ''' <summary>
        ''' Raised when the play state changes: 3 when a track starts, 1 when it is stopped.
        ''' </summary>
        Public Event PlayStateChange(ByVal sender As Object, ByVal e As _WMPOCXEvents_PlayStateChangeEvent)
        Private Pista As String

        Public Property OcxState As AxHost.State

        ''' <summary>
        ''' Setting the track starts it, as the real control does.
        ''' </summary>
        Public Property URL As String
            Get
                Return Pista
            End Get
            Set(ByVal value As String)
                Pista = value
                RaiseEvent PlayStateChange(Me, New _WMPOCXEvents_PlayStateChangeEvent(3))
            End Set
        End Property

        ''' <summary>
        ''' The playing controls, which here are the player itself.
        ''' </summary>
        Public ReadOnly Property Ctlcontrols As AxWindowsMediaPlayer
            Get
                Return Me
            End Get
        End Property

        Public Sub [stop]()
            RaiseEvent PlayStateChange(Me, New _WMPOCXEvents_PlayStateChangeEvent(1))
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class _WMPOCXEvents_PlayStateChangeEvent
        Public ReadOnly newState As Integer

        Public Sub New(ByVal newState As Integer)
            Me.newState = newState
        End Sub
    End Class
End Namespace
