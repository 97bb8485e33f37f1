' Provides a custom message box with one, two or three buttons whose captions the caller supplies,
' and returns the clicked button's DialogResult. DisplayLocal creates the form and sets
' always-on-top from a registry value. It fills the message and calls ResizeForm to size the
' label, form height and button rows. It then calls Yes, YesNo or YesNoCancel to place the buttons
' across the width ResizeForm set, so the resize must happen first. The button handlers set
' canClose before assigning DialogResult, which ends ShowDialog.
Imports DevExpress.XtraEditors

Imports BradeLor.VALDETIA

Public Class valdetiaMsg
    Inherits DevExpress.XtraEditors.XtraForm
    ''' <summary>
    ''' Becomes True only when one of the three buttons is clicked.
    ''' </summary>
    Private canClose As Boolean = False
    Public Sub New()
        MyBase.New()
        DevExpress.Skins.SkinManager.EnableFormSkins()

        InitializeComponent()

    End Sub
    Public Enum VALDETIAButtons
        OK
        YesNo
        YesNoCancel
    End Enum
    ''' <summary>
    ''' The label is autosized to measure the text width. Above 248 px, the form widens to the label
    ''' plus 88 px of margin. Height is then fixed at 15 px per line of txtPoruka. For example, 3
    ''' lines give 45 px, which is at least 38, so the buttons sit 8 px below the label. One or two
    ''' lines use fixed tops and a 128 px form.
    ''' </summary>
    Public Sub ResizeForm()

        LabelControl1.Text = txtPoruka.Text

        If LabelControl1.Width > 248 Then
            Me.Width = LabelControl1.Width + 32 + 56
        End If

        Dim labelWidth As Integer
        labelWidth = LabelControl1.Width

        ' AutoSize is turned off so the explicit height holds; the width measured above is
        ' restored afterwards.
        LabelControl1.AutoSize = False
        LabelControl1.Height = txtPoruka.Lines.Length * 15
        LabelControl1.Width = labelWidth


        If LabelControl1.Height < 38 Then
            btnCancel.Top = 57
        Else
            btnCancel.Top = LabelControl1.Bottom + 8
        End If

        If LabelControl1.Height < 38 Then
            btnYes.Top = 56
        Else
            btnYes.Top = LabelControl1.Bottom + 8
        End If

        If LabelControl1.Height < 38 Then
            btnNo.Top = 56
        Else
            btnNo.Top = LabelControl1.Bottom + 8
        End If

        If LabelControl1.Height < 38 Then
            Me.Height = 128 '33+64+31
        Else
            Me.Height = btnYes.Bottom + 41
        End If

    End Sub
    Public Sub SetIcon(ByVal image As Image)
        PictureBox1.Image = image
    End Sub
    Public Sub Yes()
        btnYes.Visible = True
        btnNo.Visible = False
        btnCancel.Visible = False
        ' Centres the single button. With a 300 px form and a 75 px button, 112.5 is converted to
        ' 112.
        btnYes.Left = (Me.Width - btnYes.Width) / 2
    End Sub

    Public Sub YesNo()
        btnYes.Visible = True
        btnNo.Visible = True
        btnCancel.Visible = False
        ' Yes ends 5 px left of centre and No starts 5 px after it. With a 300 px form and 75 px
        ' buttons, Yes sits at 70 and No at 150.
        btnYes.Left = (Me.Width / 2) - btnYes.Width - 5
        btnNo.Left = btnYes.Right + 5
    End Sub

    Public Sub YesNoCancel()
        btnYes.Visible = True
        btnNo.Visible = True
        btnCancel.Visible = True
        ' With a 300 px form and 75 px buttons, 27.5 converts to 28, which puts No at 108 and
        ' Cancel at 188.
        btnYes.Left = ((Me.Width / 2) - btnYes.Width - (btnYes.Width / 2) - 10)
        btnNo.Left = btnYes.Right + 5
        btnCancel.Left = btnNo.Right + 5
    End Sub

  
    Private Sub btnNo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNo.Click
        canClose = True
        Me.DialogResult = Windows.Forms.DialogResult.No
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        canClose = True
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub btnYes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnYes.Click
        canClose = True
        Me.DialogResult = Windows.Forms.DialogResult.Yes
    End Sub

    Private Sub Poruka_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        ' Cancels the close request unless a button click has set canClose.
        e.Cancel = Not canClose
    End Sub


    Public Shared Function DisplayLocal(ByVal message As String, ByVal caption As String, ByVal buttons As VALDETIAButtons, ByVal icon As System.Drawing.Image, ByVal defaultButton As MessageBoxDefaultButton, ByVal yesButtonText As String, ByVal noButtonText As String, ByVal abortButtonText As String) As System.Windows.Forms.DialogResult


        Dim msg As valdetiaMsg = New valdetiaMsg
        ' Any non-zero stored value keeps the dialog above other windows.
        msg.TopMost = (Registry.RegIntegerRead("Main", "alwaysontop", 0) <> 0)


        msg.btnYes.Text = yesButtonText
        msg.btnNo.Text = noButtonText
        msg.btnCancel.Text = abortButtonText

        msg.txtPoruka.Text = message
        msg.ResizeForm()

        msg.Text = caption


        msg.SetIcon(icon)

        Select Case buttons

            Case VALDETIAButtons.YesNo
                msg.YesNo()

            Case VALDETIAButtons.YesNoCancel
                msg.YesNoCancel()

            ' Also covers VALDETIAButtons.OK.
            Case Else
                msg.Yes()

        End Select

        ' The default button gets tab index 0. Any other value leaves the tab order unchanged.
        Select Case defaultButton

            Case MessageBoxDefaultButton.Button1
                msg.btnYes.TabIndex = 0

            Case MessageBoxDefaultButton.Button2
                msg.btnNo.TabIndex = 0

            Case MessageBoxDefaultButton.Button3
                msg.btnCancel.TabIndex = 0

        End Select
        Dim result As DialogResult = msg.ShowDialog()
        msg.Dispose()
        Return result

    End Function


End Class
