Imports System.Runtime.InteropServices

'The phone's unique ID, as coredll.dll gives it, written as hex text.
Public Class deviceid
    ''' <summary>
    ''' GetDeviceUniqueID fills deviceIDOutput with an ID that depends on both the device and
    ''' appData, and sets pcbDeviceIDOutput to the number of bytes it wrote.
    ''' </summary>
    <DllImport("coredll.dll")> _
    Private Shared Function GetDeviceUniqueID(ByVal appData As Byte(), ByVal cbApplicationData As Integer, ByVal dwDeviceIDVersion As Integer, ByVal deviceIDOutput As Byte(), ByRef pcbDeviceIDOutput As Integer) As Integer
    End Function

    Public Shared Function GetDeviceID() As String
        Dim appData As Byte() = System.Text.Encoding.ASCII.GetBytes("SmartDeviceProject1")
        Dim output(19) As Byte
        Dim size As Integer = output.Length
        ' size goes in as the buffer's length, 20, and comes back ByRef as the number of bytes
        ' written, so only those bytes are turned into text on the next line.
        GetDeviceUniqueID(appData, appData.Length, 1, output, size)
        ' BitConverter writes each byte as two hex digits joined by dashes, as in 0A-1F. Removing
        ' the dashes leaves 40 characters for a full 20-byte ID.
        Return BitConverter.ToString(output, 0, size).Replace("-", "")
    End Function
End Class
