'Stand-in for the Windows Media Player control (AxWMPLib, WMPLib): it shows what it plays,
'and keeps its settings key as an installed player has it.
Namespace WMPLib
    Public Interface IWMPControls
        Sub [stop]()
    End Interface

    Public Interface IWMPNetwork
    End Interface
End Namespace

Namespace AxWMPLib
    Public Class AxWindowsMediaPlayer
        Inherits System.Windows.Forms.Label
        Implements WMPLib.IWMPControls
        Private playing As String = ""

        Public Sub New()
            Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\Microsoft\MediaPlayer\Preferences").Close()
        End Sub

        Public Property Ctlenabled() As Boolean
        Public Property fullScreen() As Boolean

        Public Property URL() As String
            Get
                Return playing
            End Get
            Set(ByVal value As String)
                playing = value
                Text = "Playing " & value
            End Set
        End Property

        Public ReadOnly Property Ctlcontrols() As WMPLib.IWMPControls
            Get
                Return Me
            End Get
        End Property

        Public Sub [stop]() Implements WMPLib.IWMPControls.stop
            Text = "Stopped"
        End Sub
    End Class
End Namespace
