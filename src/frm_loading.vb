' Shows a modal loading dialog with a caller-supplied message that closes itself after a set
' delay, while a second timer cycles twelve frame images to animate a spinner. DisplayLoading
' builds the form, puts the text in the label and the delay in Timer1's interval, then blocks in
' ShowDialog. Once Timer1 ticks, setting DialogResult ends the modal loop and control returns to
' DisplayLoading, which disposes the form.
Imports DevExpress.XtraEditors


Public Class frm_loading
    Inherits DevExpress.XtraEditors.XtraForm
    Public Sub New()

        MyBase.New()
        LookAndFeel.SkinName = "Blue"
        DevExpress.Skins.SkinManager.EnableFormSkins()
        InitializeComponent()

    End Sub
    ''' <summary>
    ''' Time is the delay before Timer1's first tick. The return value is always OK, whatever
    ''' ShowDialog reports.
    ''' </summary>
    Public Shared Function DisplayLoading(ByVal Time As Integer, ByVal label As String) As System.Windows.Forms.DialogResult

        Dim frm As frm_loading = New frm_loading
        frm.LabelControl1.Text = label
        frm.Timer1.Interval = Time
        frm.ShowDialog()
        ' ShowDialog only hides a form when it closes, so it is disposed here explicitly.
        frm.Dispose()
        Return DialogResult.OK

    End Function

    Private Sub Loadtime_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()

    End Sub

    ''' <summary>
    ''' Index of the frame the next Gif_LoadTimer tick shows. Values outside 0 to 11 select no
    ''' frame.
    ''' </summary>
    Public RefreshGif As Integer

    Private Sub Gif_LoadTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Gif_LoadTimer.Tick

        ' Frames play as Loading_1 through Loading_11, then Loading_0. For example, a tick with 11
        ' shows Loading_0 and wraps the index to 0, so the next tick shows Loading_1.
        Select Case RefreshGif
            Case 0
                LoadingGif.Image = My.Resources.Loading_1
            Case 1
                LoadingGif.Image = My.Resources.Loading_2
            Case 2
                LoadingGif.Image = My.Resources.Loading_3
            Case 3
                LoadingGif.Image = My.Resources.Loading_4
            Case 4
                LoadingGif.Image = My.Resources.Loading_5
            Case 5
                LoadingGif.Image = My.Resources.Loading_6
            Case 6
                LoadingGif.Image = My.Resources.Loading_7
            Case 7
                LoadingGif.Image = My.Resources.Loading_8
            Case 8
                LoadingGif.Image = My.Resources.Loading_9
            Case 9
                LoadingGif.Image = My.Resources.Loading_10
            Case 10
                LoadingGif.Image = My.Resources.Loading_11
            Case 11
                LoadingGif.Image = My.Resources.Loading_0
        End Select

        If RefreshGif = 11 Then
            RefreshGif = 0
        Else
            RefreshGif = RefreshGif + 1
        End If

    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Setting DialogResult on a modal form closes it, which ends ShowDialog in DisplayLoading.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

End Class
