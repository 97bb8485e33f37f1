' Stand-in for DevExpress.XtraBars: the status bar of a BarManager is shown as a StatusStrip along
' the bottom of its form, one label per item. Other bars are not shown.
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraBars

    Public Enum BarCanDockStyle
        [Default]
        Bottom
    End Enum

    Public Enum BarDockStyle
        None
        Bottom
    End Enum

    Public Enum BarItemVisibility
        Always
        Never
    End Enum

    Public Enum BarItemLinkAlignment
        [Default]
        Right
    End Enum

    Public Class BarItem
        Friend ReadOnly Label As New ToolStripStatusLabel

        Public Property Id As Integer
        Public Property Name As String
        Public Property Border As BorderStyles
        Public Property TextAlignment As StringAlignment

        ''' <summary>
        ''' Items on the left take the free width, so right-aligned ones sit at the far right.
        ''' </summary>
        Public Property Alignment As BarItemLinkAlignment
            Get
                Return If(Label.Spring, BarItemLinkAlignment.Default, BarItemLinkAlignment.Right)
            End Get
            Set(ByVal value As BarItemLinkAlignment)
                Label.Spring = (value <> BarItemLinkAlignment.Right)
            End Set
        End Property

        Public Property Caption As String
            Get
                Return Label.Text
            End Get
            Set(ByVal value As String)
                Label.Text = value
            End Set
        End Property

        Public Property Visibility As BarItemVisibility
            Get
                Return If(Label.Available, BarItemVisibility.Always, BarItemVisibility.Never)
            End Get
            Set(ByVal value As BarItemVisibility)
                Label.Available = (value <> BarItemVisibility.Never)
            End Set
        End Property

        Public Sub New()
            Label.Spring = True
            Label.TextAlign = ContentAlignment.MiddleLeft
        End Sub
    End Class

    Public Class BarStaticItem
        Inherits BarItem
    End Class

    Public Class LinkPersistInfo
        Public Sub New(ByVal item As BarItem)
            Me.Item = item
        End Sub

        Public ReadOnly Property Item As BarItem
    End Class

    Public Class OptionsBar
        Public Property AllowQuickCustomization As Boolean
        Public Property DrawDragBorder As Boolean
        Public Property UseWholeRow As Boolean
    End Class

    Public Class LinkPersistInfoCollection
        Inherits List(Of LinkPersistInfo)
    End Class

    Public Class Bar
        Public Property BarName As String
        Public Property Text As String
        Public Property CanDockStyle As BarCanDockStyle
        Public Property DockStyle As BarDockStyle
        Public Property DockCol As Integer
        Public Property DockRow As Integer
        Public ReadOnly Property OptionsBar As New OptionsBar
        Public ReadOnly Property LinksPersistInfo As New LinkPersistInfoCollection
    End Class

    ''' <summary>
    ''' One of the four edges of a form where bars dock. Here it takes no room.
    ''' </summary>
    Public Class BarDockControl
        Inherits Control

        Public Sub New()
            Size = Size.Empty
        End Sub
    End Class

    Public Class BarManager
        Inherits Component
        Implements ISupportInitialize

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public ReadOnly Property Bars As New List(Of Bar)
        Public ReadOnly Property Items As New List(Of BarItem)
        Public ReadOnly Property DockControls As New List(Of BarDockControl)
        Public Property Form As Control
        Public Property StatusBar As Bar
        Public Property MaxItemId As Integer

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        ''' <summary>
        ''' Shows the status bar's items once the form has set it up.
        ''' </summary>
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If Form Is Nothing OrElse StatusBar Is Nothing Then Return
            Dim strip As New StatusStrip With {.Text = StatusBar.Text, .SizingGrip = False}
            For Each link In StatusBar.LinksPersistInfo
                strip.Items.Add(link.Item.Label)
            Next
            Form.Controls.Add(strip)
        End Sub
    End Class

End Namespace
