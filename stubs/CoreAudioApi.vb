' Stand-in for NAudio.CoreAudioApi, whose Windows audio endpoint can't be reached here: a device
' stand-in that keeps the master volume level it is given (AudioEndpointVolume.Level).
Namespace NAudio.CoreAudioApi

    Public Enum DataFlow
        Render
        Capture
        All
    End Enum

    Public Enum Role
        Console
        Multimedia
        Communications
    End Enum

    Public Class AudioEndpointVolume
        Public Shared Level As Single = 1

        Public Property MasterVolumeLevelScalar As Single
            Get
                Return Level
            End Get
            Set(value As Single)
                Level = value
            End Set
        End Property
    End Class

    Public Class MMDevice
        Public ReadOnly Property AudioEndpointVolume As New AudioEndpointVolume
    End Class

    Public Class MMDeviceEnumerator
        Implements IDisposable

        Public Function GetDefaultAudioEndpoint(dataFlow As DataFlow, role As Role) As MMDevice
            Return New MMDevice
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

End Namespace
