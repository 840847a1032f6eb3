'Stand-in for Microsoft.WindowsMobile.PocketOutlook: an SMS is printed on standard output.
Namespace Microsoft.WindowsMobile.PocketOutlook
    Public Class SmsMessage
        Private ReadOnly number As String
        Private ReadOnly body As String

        Public Sub New(ByVal toAddress As String, ByVal text As String)
            number = toAddress
            body = text
        End Sub

        Public Sub Send()
            Console.WriteLine("SMS to " & number & ": " & body)
        End Sub
    End Class
End Namespace
