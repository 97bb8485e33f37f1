' Stand-in for DevExpress.XtraEditors: each editor is the matching Windows Forms control, with the
' DevExpress members that the forms call. Skins and appearances are kept, not drawn.
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors

    Public Enum LabelAutoSizeMode
        [Default]
        None
    End Enum

    Public Enum LineLocation
        [Default]
        Top
    End Enum

    Public Enum LabelLineOrientation
        [Default]
        Horizontal
    End Enum

    Public Class XtraForm
        Inherits Form

        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
    End Class

    ''' <summary>
    ''' A label that fits its text unless AutoSizeMode is None.
    ''' </summary>
    Public Class LabelControl
        Inherits Label

        Public Sub New()
            AutoSize = True
        End Sub

        Public ReadOnly Property Appearance As New AppearanceObject

        Public Property AutoSizeMode As LabelAutoSizeMode
            Get
                Return If(AutoSize, LabelAutoSizeMode.Default, LabelAutoSizeMode.None)
            End Get
            Set(ByVal value As LabelAutoSizeMode)
                AutoSize = (value <> LabelAutoSizeMode.None)
            End Set
        End Property

        Public Property LineColor As Color
        Public Property LineLocation As LineLocation
        Public Property LineOrientation As LabelLineOrientation
        Public Property LineVisible As Boolean

        Public Shadows Property BorderStyle As BorderStyles
            Get
                Return If(MyBase.BorderStyle = System.Windows.Forms.BorderStyle.None, BorderStyles.NoBorder, BorderStyles.Simple)
            End Get
            Set(ByVal value As BorderStyles)
                MyBase.BorderStyle = If(value = BorderStyles.Simple, System.Windows.Forms.BorderStyle.FixedSingle, System.Windows.Forms.BorderStyle.None)
            End Set
        End Property
    End Class

    Public Class SimpleButton
        Inherits Button

        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
    End Class

    Public Class PanelControl
        Inherits Panel
        Implements ISupportInitialize

        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel

        Public Sub New()
            MyBase.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        End Sub

        Public Shadows Property BorderStyle As BorderStyles
            Get
                Return If(MyBase.BorderStyle = System.Windows.Forms.BorderStyle.None, BorderStyles.NoBorder, BorderStyles.Simple)
            End Get
            Set(ByVal value As BorderStyles)
                MyBase.BorderStyle = If(value = BorderStyles.NoBorder, System.Windows.Forms.BorderStyle.None, System.Windows.Forms.BorderStyle.FixedSingle)
            End Set
        End Property

        Public Property ContentImage As Image
            Get
                Return BackgroundImage
            End Get
            Set(ByVal value As Image)
                BackgroundImage = value
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class CheckEdit
        Inherits CheckBox

        Public Sub New()
            Properties = New RepositoryItemCheckEdit(Me)
        End Sub

        Public ReadOnly Property Properties As RepositoryItemCheckEdit
    End Class

    Public Class MemoEdit
        Inherits TextBox

        Public Sub New()
            Multiline = True
            Properties = New RepositoryItemMemoEdit(Me)
        End Sub

        Public ReadOnly Property Properties As RepositoryItemMemoEdit

        Public Property EditValue As Object
            Get
                Return Text
            End Get
            Set(ByVal value As Object)
                Text = CStr(value)
            End Set
        End Property
    End Class

    ''' <summary>
    ''' A drop-down list with the editor's buttons beside it. Each button other than the Combo one
    ''' shows its Caption and raises ButtonClick.
    ''' </summary>
    Public Class ComboBoxEdit
        Inherits Control

        Private WithEvents List As New ComboBox With {.Dock = DockStyle.Fill, .DropDownStyle = ComboBoxStyle.DropDownList}
        Public Event SelectedIndexChanged As EventHandler
        Public Event ButtonClick(ByVal sender As Object, ByVal e As ButtonPressedEventArgs)

        Public Sub New()
            Properties = New RepositoryItemComboBox(List.Items)
            AddHandler Properties.Buttons.ButtonAdded, AddressOf ShowButton
            Controls.Add(List)
        End Sub

        Public ReadOnly Property Properties As RepositoryItemComboBox

        Public Property SelectedIndex As Integer
            Get
                Return List.SelectedIndex
            End Get
            Set(ByVal value As Integer)
                List.SelectedIndex = value
            End Set
        End Property

        Public Property SelectedItem As Object
            Get
                Return List.SelectedItem
            End Get
            Set(ByVal value As Object)
                List.SelectedItem = value
            End Set
        End Property

        Private Sub ShowButton(ByVal editorButton As EditorButton)
            If editorButton.Kind = ButtonPredefines.Combo Then Return
            Dim shown As New Button With {.Text = editorButton.Caption, .Dock = DockStyle.Right, .AutoSize = True}
            If editorButton.Width > 0 Then shown.Width = editorButton.Width
            AddHandler shown.Click, Sub() RaiseEvent ButtonClick(Me, New ButtonPressedEventArgs(editorButton))
            Controls.Add(shown)
        End Sub

        Private Sub List_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles List.SelectedIndexChanged
            RaiseEvent SelectedIndexChanged(Me, e)
        End Sub
    End Class

    ''' <summary>
    ''' A track bar whose value is brought into its range instead of raising an error.
    ''' </summary>
    Public Class TrackBarControl
        Inherits TrackBar

        Public Event EditValueChanged As EventHandler

        Public Sub New()
            Properties = New RepositoryItemTrackBar(Me)
            AddHandler ValueChanged, Sub(sender, e) RaiseEvent EditValueChanged(Me, e)
        End Sub

        Public ReadOnly Property Properties As RepositoryItemTrackBar

        Public Shadows Property Value As Integer
            Get
                Return MyBase.Value
            End Get
            Set(ByVal value As Integer)
                MyBase.Value = Math.Min(Math.Max(value, Minimum), Maximum)
            End Set
        End Property

        Public Property EditValue As Object
            Get
                Return Value
            End Get
            Set(ByVal value As Object)
                Me.Value = CInt(value)
            End Set
        End Property
    End Class

    Public Class SpinEdit
        Inherits NumericUpDown

        Public Event EditValueChanged As EventHandler

        Public Sub New()
            Properties = New RepositoryItemSpinEdit(Me)
            AddHandler ValueChanged, Sub(sender, e) RaiseEvent EditValueChanged(Me, e)
        End Sub

        Public ReadOnly Property Properties As RepositoryItemSpinEdit

        Public Property EditValue As Object
            Get
                Return Value
            End Get
            Set(ByVal value As Object)
                Me.Value = CDec(value)
            End Set
        End Property
    End Class

    Public Class ProgressBarControl
        Inherits ProgressBar

        Public Sub New()
            Properties = New RepositoryItemProgressBar(Me)
        End Sub

        Public ReadOnly Property Properties As RepositoryItemProgressBar

        Public Property Position As Integer
            Get
                Return Value
            End Get
            Set(ByVal value As Integer)
                Me.Value = value
            End Set
        End Property

        Public Property EditValue As Object
            Get
                Return Value
            End Get
            Set(ByVal value As Object)
                Me.Value = CInt(value)
            End Set
        End Property
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Repository

    ''' <summary>
    ''' The Properties of an editor. The forms begin and end their initialization.
    ''' </summary>
    Public MustInherit Class RepositoryItem
        Implements ISupportInitialize

        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property Buttons As New EditorButtonCollection
        Public Property BorderStyle As BorderStyles

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem

        Private ReadOnly Owner As CheckBox

        Friend Sub New(ByVal owner As CheckBox)
            Me.Owner = owner
        End Sub

        Public Property Caption As String
            Get
                Return Owner.Text
            End Get
            Set(ByVal value As String)
                Owner.Text = value
            End Set
        End Property
    End Class

    Public Class RepositoryItemMemoEdit
        Inherits RepositoryItem

        Private ReadOnly Owner As TextBox

        Friend Sub New(ByVal owner As TextBox)
            Me.Owner = owner
        End Sub

        Public Property ScrollBars As ScrollBars
            Get
                Return Owner.ScrollBars
            End Get
            Set(ByVal value As ScrollBars)
                Owner.ScrollBars = value
            End Set
        End Property
    End Class

    Public Class RepositoryItemComboBox
        Inherits RepositoryItem

        Friend Sub New(ByVal items As ComboBox.ObjectCollection)
            Me.Items = items
        End Sub

        Public ReadOnly Property Items As ComboBox.ObjectCollection
        Public Property AutoComplete As Boolean
        Public Property DropDownRows As Integer
        Public Property PopupSizeable As Boolean
        Public Property TextEditStyle As TextEditStyles
        Public Property UseParentBackground As Boolean
    End Class

    Public Class RepositoryItemTrackBar
        Inherits RepositoryItem

        Private ReadOnly Owner As TrackBar

        Friend Sub New(ByVal owner As TrackBar)
            Me.Owner = owner
        End Sub

        Public Property Minimum As Integer
            Get
                Return Owner.Minimum
            End Get
            Set(ByVal value As Integer)
                Owner.Minimum = value
            End Set
        End Property

        Public Property Maximum As Integer
            Get
                Return Owner.Maximum
            End Get
            Set(ByVal value As Integer)
                Owner.Maximum = value
            End Set
        End Property

        Public Property TickStyle As TickStyle
            Get
                Return Owner.TickStyle
            End Get
            Set(ByVal value As TickStyle)
                Owner.TickStyle = value
            End Set
        End Property
    End Class

    Public Class MaskProperties
        Public Property EditMask As String
    End Class

    Public Class RepositoryItemSpinEdit
        Inherits RepositoryItem

        Private ReadOnly Owner As NumericUpDown

        Friend Sub New(ByVal owner As NumericUpDown)
            Me.Owner = owner
        End Sub

        Public ReadOnly Property Mask As New MaskProperties

        Public Property MinValue As Decimal
            Get
                Return Owner.Minimum
            End Get
            Set(ByVal value As Decimal)
                Owner.Minimum = value
            End Set
        End Property

        Public Property MaxValue As Decimal
            Get
                Return Owner.Maximum
            End Get
            Set(ByVal value As Decimal)
                Owner.Maximum = value
            End Set
        End Property
    End Class

    Public Class FormatInfo
        Public Property FormatString As String
    End Class

    Public Class RepositoryItemProgressBar
        Inherits RepositoryItem

        Private ReadOnly Owner As ProgressBar

        Friend Sub New(ByVal owner As ProgressBar)
            Me.Owner = owner
        End Sub

        Public ReadOnly Property DisplayFormat As New FormatInfo
        Public Property ShowTitle As Boolean

        Public Property Maximum As Integer
            Get
                Return Owner.Maximum
            End Get
            Set(ByVal value As Integer)
                Owner.Maximum = value
            End Set
        End Property
    End Class

End Namespace
