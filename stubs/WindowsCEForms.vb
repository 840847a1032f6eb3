'Stand-in for Microsoft.WindowsCE.Forms: the notification balloon, of which only its event is used.
Namespace Microsoft.WindowsCE.Forms
    Public Class BalloonChangedEventArgs
        Inherits EventArgs
    End Class

    Public Class Notification
        Public Event BalloonChanged(ByVal sender As Object, ByVal e As BalloonChangedEventArgs)
    End Class
End Namespace
