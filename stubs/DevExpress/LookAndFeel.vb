' Stand-in for DevExpress.LookAndFeel and DevExpress.Skins: skin names are kept and can be
' listed, but no skin is drawn.
Namespace DevExpress.LookAndFeel

    Public Class UserLookAndFeel
        ''' <summary>
        ''' The skin that every control without a skin of its own follows.
        ''' </summary>
        Public Shared ReadOnly Property [Default] As New UserLookAndFeel

        Public Property SkinName As String = "DevExpress Style"
        Public Property UseDefaultLookAndFeel As Boolean = True

        Public Sub SetSkinStyle(ByVal skinName As String)
            Me.SkinName = skinName
        End Sub
    End Class

    ''' <summary>
    ''' Sets the default skin of the program, UserLookAndFeel.Default.
    ''' </summary>
    Public Class DefaultLookAndFeel
        Inherits Component

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public ReadOnly Property LookAndFeel As UserLookAndFeel
            Get
                Return UserLookAndFeel.Default
            End Get
        End Property
    End Class

End Namespace

Namespace DevExpress.Skins

    Public Class SkinContainer
        Public Sub New(ByVal skinName As String)
            Me.SkinName = skinName
        End Sub

        Public ReadOnly Property SkinName As String
    End Class

    Public Class SkinManager
        Public Shared ReadOnly Property [Default] As New SkinManager

        ''' <summary>
        ''' The registered skins: those that the forms name.
        ''' </summary>
        Public ReadOnly Property Skins As New List(Of SkinContainer) From {
            New SkinContainer("iMaginary"), New SkinContainer("Blue"), New SkinContainer("Black")}

        ''' <summary>
        ''' Lets forms draw their title bars with the skin. Nothing is drawn here.
        ''' </summary>
        Public Shared Sub EnableFormSkins()
        End Sub
    End Class

End Namespace
