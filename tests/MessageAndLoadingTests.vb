Imports BradeLor

Public Class MessageBoxTests
    Inherits DialogTest

    <Theory>
    <InlineData(valdetiaMsg.VALDETIAButtons.OK, "Okay", DialogResult.Yes)>
    <InlineData(valdetiaMsg.VALDETIAButtons.YesNo, "Nope", DialogResult.No)>
    <InlineData(valdetiaMsg.VALDETIAButtons.YesNoCancel, "Abort", DialogResult.Cancel)>
    Public Sub ReturnsTheButtonPressed(ByVal buttons As valdetiaMsg.VALDETIAButtons, ByVal pressed As String, ByVal expected As DialogResult)
        Dim shown As String() = Nothing
        Dim result = Run(Function() valdetiaMsg.DisplayLocal("Hello", "Caption", buttons, Nothing, MessageBoxDefaultButton.Button1, "Okay", "Nope", "Abort"),
                         Sub(f)
                             Dim msg = CType(f, valdetiaMsg)
                             shown = {msg.btnYes, msg.btnNo, msg.btnCancel}.Where(Function(b) b.Visible).Select(Function(b) b.Text).ToArray()
                             Assert.Equal("Caption", msg.Text)
                             Press(msg, pressed)
                         End Sub)
        Assert.Equal(expected, result)
        Assert.Equal({"Okay", "Nope", "Abort"}.Take(CInt(buttons) + 1), shown)
    End Sub

    <Fact>
    Public Sub GrowsToFitALongMessage()
        Dim message = "A line that is long enough to need a wider box than the designer gives it." & vbCrLf & "2" & vbCrLf & "3" & vbCrLf & "4"
        Run(Function() valdetiaMsg.DisplayLocal(message, "", valdetiaMsg.VALDETIAButtons.YesNo, Nothing, MessageBoxDefaultButton.Button2, "Yes", "No", ""),
            Sub(f)
                Dim msg = CType(f, valdetiaMsg)
                Assert.Equal(60, msg.LabelControl1.Height)
                Assert.Equal(msg.LabelControl1.Width + 88, msg.Width)
                Assert.Equal(msg.LabelControl1.Bottom + 8, msg.btnNo.Top)
                Assert.Equal(msg.btnYes.Bottom + 41, msg.Height)
                Assert.Equal(msg.btnYes.Right + 5, msg.btnNo.Left)
                Assert.Equal(0, msg.btnNo.TabIndex)
                msg.btnNo.PerformClick()
            End Sub)
    End Sub
End Class

Public Class LoadingTests
    Inherits DialogTest

    <Fact>
    Public Sub ShowsTheLabelAnimatesAndClosesItselfWithOK()
        Dim frames As New List(Of Image)
        Dim shown As frm_loading = Nothing
        Dim watch = Diagnostics.Stopwatch.StartNew()
        Dim result = Run(Function() frm_loading.DisplayLoading(1500, "Working"),
                         Sub(f)
                             Dim loading = CType(f, frm_loading)
                             shown = loading
                             Assert.Equal("Working", loading.LabelControl1.Text)
                             frames.Add(loading.LoadingGif.Image)
                         End Sub,
                         Sub(f) frames.Add(CType(f, frm_loading).LoadingGif.Image))
        Assert.Equal(DialogResult.OK, result)
        Assert.InRange(watch.ElapsedMilliseconds, 1400, 5000)
        Assert.NotSame(frames(0), frames(1))
        Assert.True(shown.IsDisposed)
    End Sub
End Class
