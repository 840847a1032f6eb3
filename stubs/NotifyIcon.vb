'Stand-in for OpenNETCF.Windows.Forms.NotifyIcon: hands on to System.Windows.Forms.NotifyIcon.
Namespace OpenNETCF.Windows.Forms
    Public Class NotifyIcon
        Inherits System.ComponentModel.Component
        Private ReadOnly tray As New System.Windows.Forms.NotifyIcon

        Public Sub New()
            'the icon leaves the tray when the program ends, while the display is still there
            AddHandler System.Windows.Forms.Application.ApplicationExit, Sub(sender, e) tray.Dispose()
        End Sub

        Public Custom Event Click As EventHandler
            AddHandler(ByVal value As EventHandler)
                AddHandler tray.Click, value
            End AddHandler
            RemoveHandler(ByVal value As EventHandler)
                RemoveHandler tray.Click, value
            End RemoveHandler
            RaiseEvent(ByVal sender As Object, ByVal e As EventArgs)
            End RaiseEvent
        End Event

        Public Custom Event DoubleClick As EventHandler
            AddHandler(ByVal value As EventHandler)
                AddHandler tray.DoubleClick, value
            End AddHandler
            RemoveHandler(ByVal value As EventHandler)
                RemoveHandler tray.DoubleClick, value
            End RemoveHandler
            RaiseEvent(ByVal sender As Object, ByVal e As EventArgs)
            End RaiseEvent
        End Event

        Public Property Text() As String
            Get
                Return tray.Text
            End Get
            Set(ByVal value As String)
                tray.Text = value
            End Set
        End Property

        Public Property Icon() As System.Drawing.Icon
            Get
                Return tray.Icon
            End Get
            Set(ByVal value As System.Drawing.Icon)
                tray.Icon = value
            End Set
        End Property

        Public Property Visible() As Boolean
            Get
                Return tray.Visible
            End Get
            Set(ByVal value As Boolean)
                tray.Visible = value
            End Set
        End Property

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then tray.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class
End Namespace
