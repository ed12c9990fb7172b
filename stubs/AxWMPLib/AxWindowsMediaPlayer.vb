' Stand-in for the Windows Media Player ActiveX control (AxWMPLib.AxWindowsMediaPlayer).
' There is no COM here: this is a plain Control with only the members the forms use.
' Setting URL is where the real control starts playing; the stand-in prints one line naming it.
Namespace Global.AxWMPLib
    Public Class AxWindowsMediaPlayer
        Inherits System.Windows.Forms.Control
        Implements System.ComponentModel.ISupportInitialize

        Private _url As String = ""

        Public Property OcxState As System.Windows.Forms.AxHost.State

        Public Property URL As String
            Get
                Return _url
            End Get
            Set(value As String)
                _url = value
                Console.WriteLine("media player: playing " & value)
            End Set
        End Property

        Public Sub close()
            _url = ""
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
