' Stand-in for the Windows Media Player ActiveX control (AxWMPLib), a renderer that can't be had
' here. It renders and fetches nothing: a URL naming an existing file "plays" (playState 3, with
' PlayStateChange raised), and close() stops it.
Imports System.ComponentModel

Namespace AxWMPLib

    Public Class _WMPOCXEvents_PlayStateChangeEvent
        Public newState As Integer

        Public Sub New(newState As Integer)
            Me.newState = newState
        End Sub
    End Class

    Public Class WMPSettings
        Public Property volume As Integer = 50
        Public Property rate As Double = 1
    End Class

    Public Class AxWindowsMediaPlayer
        Inherits Control
        Implements ISupportInitialize

        Private _URL As String = ""
        Public ReadOnly Property settings As New WMPSettings
        Public Property playState As Integer
        Public Property OcxState As AxHost.State
        Public Event PlayStateChange(sender As Object, e As _WMPOCXEvents_PlayStateChangeEvent)

        Public Property URL As String
            Get
                Return _URL
            End Get
            Set(value As String)
                _URL = value
                If IO.File.Exists(value) Then
                    playState = 3
                    RaiseEvent PlayStateChange(Me, New _WMPOCXEvents_PlayStateChangeEvent(3))
                End If
            End Set
        End Property

        Public Sub close()
            playState = 0
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
