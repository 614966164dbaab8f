' Stand-in for DevExpress.Drawing (DXFont, DXMargins, DXPaperKind) and DevExpress.Utils.PointFloat: plain values the report designers set.
Namespace DevExpress.Drawing
    ''' <summary>
    ''' This stub defines only Regular, Bold and Italic, while the DevExpress enum also has
    ''' Underline and Strikeout.
    ''' </summary>
    <Flags> Public Enum DXFontStyle
        Regular = 0
        Bold = 1
        Italic = 2
    End Enum

    Partial Public Class DXFont
        Public Sub New(name As String, size As Single, Optional style As DXFontStyle = DXFontStyle.Regular)
            Me.Name = name : Me.Size = size : Me.Style = style
        End Sub
        Public Property Name As String
        Public Property Size As Single
        Public Property Style As DXFontStyle
    End Class

    Partial Public Class DXMargins
        Public Sub New(left As Single, right As Single, top As Single, bottom As Single)
            Me.Left = left : Me.Right = right : Me.Top = top : Me.Bottom = bottom
        End Sub
        Public Property Left As Single
        Public Property Right As Single
        Public Property Top As Single
        Public Property Bottom As Single
    End Class
End Namespace

Namespace DevExpress.Drawing.Printing
    Public Enum DXPaperKind
        Custom = 0
        A4 = 9
    End Enum
End Namespace

Namespace DevExpress.Utils
    Public Structure PointFloat
        Public Sub New(x As Single, y As Single)
            Me.X = x : Me.Y = y
        End Sub
        Public Property X As Single
        Public Property Y As Single
    End Structure
End Namespace
