' Stand-in for DevExpress.Utils: the appearance settings that the forms set. They are kept, not
' drawn.
Namespace DevExpress.Utils

    Public Enum VertAlignment
        [Default]
        Top
    End Enum

    Public Enum HorzAlignment
        [Default]
        Center
    End Enum

    Public Enum WordWrap
        [Default]
        Wrap
        NoWrap
    End Enum

    Public Class AppearanceOptions
        Public Property UseFont As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseBackColor As Boolean
        Public Property UseTextOptions As Boolean
    End Class

    Public Class TextOptions
        Public Property VAlignment As VertAlignment
        Public Property WordWrap As WordWrap
    End Class

    Public Class AppearanceObject
        Public Property Font As Font
        Public Property ForeColor As Color
        Public Property BackColor As Color
        Public ReadOnly Property Options As New AppearanceOptions
        Public ReadOnly Property TextOptions As New TextOptions
    End Class

End Namespace
