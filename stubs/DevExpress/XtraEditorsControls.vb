' Stand-in for DevExpress.XtraEditors.Controls: editor buttons and the enums the forms set.
Namespace DevExpress.XtraEditors.Controls

    Public Enum BorderStyles
        [Default]
        NoBorder
        Simple
    End Enum

    Public Enum TextEditStyles
        Standard
        DisableTextEditor
        HideTextEditor
    End Enum

    Public Enum ButtonPredefines
        Glyph
        Combo
    End Enum

    Public Class EditorButton
        Public Sub New()
        End Sub

        Public Sub New(ByVal kind As ButtonPredefines)
            Me.Kind = kind
        End Sub

        Public Sub New(ByVal kind As ButtonPredefines, ByVal caption As String, ByVal width As Integer, ByVal enabled As Boolean, ByVal visible As Boolean, ByVal isLeft As Boolean, ByVal imageAlignment As DevExpress.Utils.HorzAlignment, ByVal image As Image)
            Me.Kind = kind
            Me.Caption = caption
            Me.Width = width
        End Sub

        Public ReadOnly Property Kind As ButtonPredefines
        Public ReadOnly Property Caption As String = ""
        Public ReadOnly Property Width As Integer = -1
    End Class

    ''' <summary>
    ''' The buttons of an editor. An editor that shows them is told of each one added.
    ''' </summary>
    Public Class EditorButtonCollection
        Inherits System.Collections.ObjectModel.Collection(Of EditorButton)

        Friend Event ButtonAdded(ByVal button As EditorButton)

        Public Sub AddRange(ByVal buttons As EditorButton())
            For Each button In buttons
                Add(button)
            Next
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As EditorButton)
            MyBase.InsertItem(index, item)
            RaiseEvent ButtonAdded(item)
        End Sub
    End Class

    Public Class ButtonPressedEventArgs
        Inherits EventArgs

        Public Sub New(ByVal button As EditorButton)
            Me.Button = button
        End Sub

        Public ReadOnly Property Button As EditorButton
    End Class

End Namespace
