'Stand-in for Microsoft.WindowsMobile.Status, the phone's state broker.
'Each state is a text file in the folder "state" beside the program, named by the
'property's number or by the name given; a timer reads it and raises Changed when it changes.
Imports System.IO

Namespace Microsoft.WindowsMobile.Status
    Public Enum SystemProperty
        MediaPlayerTrackTitle = 27
        BluetoothStereoConnected = 148
    End Enum

    Public Class ChangeEventArgs
        Inherits EventArgs
        Private ReadOnly value As Object

        Public Sub New(ByVal newValue As Object)
            value = newValue
        End Sub

        Public ReadOnly Property NewValue() As Object
            Get
                Return value
            End Get
        End Property
    End Class

    Public Class SystemState
        Private ReadOnly path As String
        Private current As String
        Private WithEvents timer As New System.Windows.Forms.Timer

        Public Event Changed(ByVal sender As Object, ByVal args As ChangeEventArgs)

        Public Sub New(ByVal statePath As SystemProperty, ByVal trackChanges As Boolean)
            Me.New(CInt(statePath).ToString())
        End Sub

        Public Sub New(ByVal name As String)
            path = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, IO.Path.Combine("state", name))
            current = Read()
            timer.Interval = 500
            timer.Enabled = True
        End Sub

        Private Function Read() As String
            If File.Exists(path) Then Return File.ReadAllText(path).Trim()
            Return ""
        End Function

        Private Sub timer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles timer.Tick
            Dim text As String = Read()
            If text <> current Then
                current = text
                RaiseEvent Changed(Me, New ChangeEventArgs(text))
            End If
        End Sub
    End Class
End Namespace
