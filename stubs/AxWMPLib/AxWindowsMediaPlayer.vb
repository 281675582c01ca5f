' Stand-in for the Windows Media Player ActiveX control (AxWMPLib.AxWindowsMediaPlayer), which is a
' Windows device that is not to be had here. It plays nothing: openPlayer keeps the file it is
' given and writes one line naming it to standard output.
Public Class AxWindowsMediaPlayer
    Inherits Control
    Implements ISupportInitialize

    Public Property OcxState As AxHost.State

    ''' <summary>The file last handed to openPlayer.</summary>
    Public Property URL As String

    Public Sub openPlayer(ByVal url As String)
        Me.URL = url
        Console.WriteLine("openPlayer: " & url)
    End Sub

    Public Sub BeginInit() Implements ISupportInitialize.BeginInit
    End Sub

    Public Sub EndInit() Implements ISupportInitialize.EndInit
    End Sub
End Class
