Imports System.Collections.Generic
Imports System.Reflection
Imports System.Threading
Imports Microsoft.Win32
Imports SmartDeviceProject1

'Runs Form1 as the program makes it (My.Forms' default instance) on a Windows Forms thread of
'its own, and answers the message boxes and file dialogs that it opens, as a user would.
Module Program
    Public ReadOnly Messages As New List(Of String)
    Public Reply As DialogResult
    Public ChosenFile As String

    'Starts unregistered with the saved state given (Nothing: none), shows the window and runs the test.
    Sub Run(ByVal saved As String, ByVal test As Action(Of Form1))
        Dim failure As Exception = Nothing
        Dim ui As New Thread(Sub()
                                 Application.DoEvents() 'the thread's message queue first, so that its timers go to it
                                 Dim answering As New System.Windows.Forms.Timer With {.Interval = 100, .Enabled = True}
                                 AddHandler answering.Tick, AddressOf Answer
                                 Try
                                     Messages.Clear()
                                     Reply = DialogResult.OK
                                     Registry.CurrentUser.DeleteSubKeyTree("Software\fentatia", False)
                                     If saved IsNot Nothing Then Registry.CurrentUser.CreateSubKey("Software\fentatia").SetValue("now", saved)
                                     SmartDeviceProject1.My.MyProject.Forms.Form1.Show()
                                     Pump(300)
                                     test(SmartDeviceProject1.My.MyProject.Forms.Form1)
                                 Catch ex As Exception
                                     failure = ex
                                 Finally
                                     answering.Dispose()
                                     SmartDeviceProject1.My.MyProject.Forms.Form1 = Nothing
                                 End Try
                             End Sub)
        ui.SetApartmentState(ApartmentState.STA)
        ui.Start()
        ui.Join()
        If failure IsNot Nothing Then Throw New Exception(failure.ToString(), failure)
    End Sub

    Sub Pump(ByVal milliseconds As Integer)
        Dim until As Date = Date.Now.AddMilliseconds(milliseconds)
        Do While Date.Now < until
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
    End Sub

    'Pumps until the condition holds, for at most five seconds.
    Function Wait(ByVal condition As Func(Of Boolean)) As Boolean
        Dim limit As Date = Date.Now.AddSeconds(5)
        Do Until condition() OrElse Date.Now > limit
            Pump(50)
        Loop
        Return condition()
    End Function

    Sub Click(ByVal control As Control)
        Member(control, "OnClick", EventArgs.Empty)
        Pump(200)
    End Sub

    Function Saved() As String
        Return Registry.CurrentUser.OpenSubKey("Software\fentatia").GetValue("now")
    End Function

    'Reaches a member that the program keeps to itself: a control's OnClick, the tray icon.
    Function Member(ByVal target As Object, ByVal name As String, ByVal ParamArray args As Object()) As Object
        Dim type As Type = target.GetType()
        Do
            Dim field As FieldInfo = type.GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance)
            If field IsNot Nothing Then Return field.GetValue(target)
            Dim method As MethodInfo = type.GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance)
            If method IsNot Nothing Then Return method.Invoke(target, args)
            type = type.BaseType
        Loop
    End Function

    Private Function All(ByVal parent As Control) As List(Of Control)
        Dim found As New List(Of Control)
        For Each child As Control In parent.Controls
            found.Add(child)
            found.AddRange(All(child))
        Next
        Return found
    End Function

    'Answers a message box with Reply, and a file dialog with ChosenFile (Nothing: Cancel); notes each in Messages.
    Private Sub Answer(ByVal sender As Object, ByVal e As EventArgs)
        For Each open As Form In Application.OpenForms
            If TypeOf open Is Form1 Then Continue For
            Dim text As FieldInfo = open.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            If text IsNot Nothing Then
                Messages.Add(text.GetValue(open))
                open.DialogResult = Reply
                Exit Sub
            End If
            Dim controls As List(Of Control) = All(open)
            Dim boxes As List(Of Control) = controls.FindAll(Function(c) TypeOf c Is ComboBox)
            If boxes.Count < 2 Then Continue For
            Messages.Add(open.Text)
            If ChosenFile Is Nothing Then
                open.DialogResult = DialogResult.Cancel
            Else
                boxes(1).Text = ChosenFile
                CType(controls.Find(Function(c) c.Text.Replace("&", "") = "Open"), Button).PerformClick()
            End If
            Exit Sub
        Next
    End Sub
End Module
