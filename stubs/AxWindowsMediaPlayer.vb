' Stand-in for Windows Media Player's ActiveX control (AxWMPLib.AxWindowsMediaPlayer): there is no
' ActiveX or COM here. It holds only what MyBar calls, plays nothing and shows the name of the file
' that it was handed.
Namespace Global.AxWMPLib
    Public Class AxWindowsMediaPlayer
        Inherits System.Windows.Forms.Label
        Implements System.ComponentModel.ISupportInitialize

        Public Property OcxState As System.Windows.Forms.AxHost.State

        Private _URL As String = ""
        Public Property URL As String
            Get
                Return _URL
            End Get
            Set(ByVal value As String)
                _URL = value
                Text = System.IO.Path.GetFileName(value)
            End Set
        End Property

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
