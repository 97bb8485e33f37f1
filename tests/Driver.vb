Imports System.Reflection

''' <summary>
''' Drives the library's modal dialogs as a user would. Each step runs on the newest open form,
''' one every 200 ms, from the message loop of the dialog that is showing, so a step that opens
''' another dialog hands the next step to it. A failed step, or a dialog still open 10 s after the
''' last step, closes every form and fails the test, and so does a dialog closed before its last step.
''' </summary>
Module Driver
    Public Function Run(Of T)(ByVal openDialog As Func(Of T), ByVal ParamArray steps As Action(Of Form)()) As T
        Dim pending As New Queue(Of Action(Of Form))(steps)
        Dim failure As Exception = Nothing
        Dim idleTicks As Integer
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick,
            Sub()
                If Application.OpenForms.Count = 0 Then Return
                Dim form = Application.OpenForms(Application.OpenForms.Count - 1)
                If pending.Count = 0 Then
                    idleTicks += 1
                    If idleTicks = 50 Then
                        failure = New TimeoutException("The dialog did not close after its last step.")
                        CloseAll()
                    End If
                    Return
                End If
                Dim stepToRun = pending.Dequeue()
                form.BeginInvoke(New MethodInvoker(
                    Sub()
                        Try
                            stepToRun(form)
                        Catch ex As Exception
                            failure = ex
                            CloseAll()
                        End Try
                    End Sub))
            End Sub
        timer.Start()
        ' The pointer waits in a corner: moved over a dialog, it raises mouse events of its own.
        Cursor.Position = Point.Empty
        Try
            Dim result = openDialog()
            If failure IsNot Nothing Then Throw New Exception("A step failed: " & failure.Message, failure)
            If pending.Count > 0 Then Throw New Exception("The dialog closed with " & pending.Count & " steps left.")
            Return result
        Finally
            timer.Dispose()
        End Try
    End Function

    Private Sub CloseAll()
        For Each form In Application.OpenForms.Cast(Of Form)().Reverse().ToArray()
            form.Close()
        Next
    End Sub

    ''' <summary>
    ''' Clicks the button that shows text, wherever it sits on form.
    ''' </summary>
    Public Sub Press(ByVal form As Control, ByVal text As String)
        Dim button = FindButton(form, text)
        If button Is Nothing Then Throw New InvalidOperationException("No button """ & text & """ on " & form.Text)
        button.PerformClick()
    End Sub

    Private Function FindButton(ByVal parent As Control, ByVal text As String) As Button
        For Each child As Control In parent.Controls
            If TypeOf child Is Button AndAlso child.Text = text Then Return CType(child, Button)
            Dim inner = FindButton(child, text)
            If inner IsNot Nothing Then Return inner
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Clicks a link label's first link.
    ''' </summary>
    Public Sub ClickLink(ByVal link As LinkLabel)
        GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(link, {New LinkLabelLinkClickedEventArgs(link.Links(0))})
    End Sub
End Module

''' <summary>
''' Each test starts with none of the program's settings stored and none of its startup entries.
''' </summary>
Public MustInherit Class DialogTest
    Protected Const RunKey As String = "Software\Microsoft\Windows\CurrentVersion\Run"

    Protected Sub New()
        Registry.CurrentUser.DeleteSubKeyTree("Software\VALDETIA", False)
        Using run = Registry.CurrentUser.CreateSubKey(RunKey)
            For Each name In run.GetValueNames().Where(Function(n) n.StartsWith("XPRP "))
                run.DeleteValue(name)
            Next
        End Using
    End Sub

    Protected Shared Sub Store(ByVal section As String, ByVal name As String, ByVal value As Object)
        Using key = Registry.CurrentUser.CreateSubKey("Software\VALDETIA\" & section)
            key.SetValue(name, value)
        End Using
    End Sub

    Protected Shared Function Stored(ByVal section As String, ByVal name As String) As Object
        Using key = Registry.CurrentUser.OpenSubKey("Software\VALDETIA\" & section)
            Return If(key Is Nothing, Nothing, key.GetValue(name))
        End Using
    End Function

    Protected Shared Function StoredRun(ByVal name As String) As Object
        Using key = Registry.CurrentUser.OpenSubKey(RunKey)
            Return key.GetValue(name)
        End Using
    End Function
End Class

''' <summary>
''' The addresses that the browser stand-in (stubs/browser/xdg-open, on PATH for the test run) is
''' asked to open while this lives.
''' </summary>
Friend NotInheritable Class Browser
    Implements IDisposable

    Private ReadOnly Log As String = Path.GetTempFileName()

    Public Sub New()
        Environment.SetEnvironmentVariable("XDG_OPEN_LOG", Log)
    End Sub

    ''' <summary>
    ''' The addresses opened so far, after waiting up to 5 s for the first.
    ''' </summary>
    Public Function Opened() As String()
        For attempt = 1 To 50
            If New FileInfo(Log).Length > 0 Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Return File.ReadAllLines(Log)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Environment.SetEnvironmentVariable("XDG_OPEN_LOG", Nothing)
        File.Delete(Log)
    End Sub
End Class
