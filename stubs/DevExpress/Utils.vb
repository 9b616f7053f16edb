' Stand-in for DevExpress.Utils (appearance, tooltips, SVG images, options): plain stored values, nothing is drawn.
Imports System.ComponentModel

Namespace DevExpress.Utils
    Public Enum DefaultBoolean
        [True]
        [False]
        [Default]
    End Enum

    Public Enum HorzAlignment
        [Default]
        Near
        Center
        Far
    End Enum

    Public Class AppearanceOptions
        Public Property UseFont As Boolean
    End Class

    Public Class TextOptions
        Public Property HAlignment As HorzAlignment
    End Class

    Public Class AppearanceObject
        Public Property BackColor As Color
        ''' <summary>
        ''' Setting Font leaves Options.UseFont unchanged in this stub, while DevExpress turns
        ''' UseFont on when a font is assigned.
        ''' </summary>
        Public Property Font As Font
        Public ReadOnly Property Options As New AppearanceOptions
        Public ReadOnly Property TextOptions As New TextOptions
    End Class

    Public Class ImageCollectionOptions
        Public Property Image As Image
        Public Property SvgImage As Svg.SvgImage
        Public Property SvgImageSize As Size
    End Class

    Public MustInherit Class BaseToolTipItem
        Public Property Text As String
    End Class

    Public Class ToolTipTitleItem
        Inherits BaseToolTipItem
        Public ReadOnly Property ImageOptions As New ImageCollectionOptions
    End Class

    Public Class ToolTipItem
        Inherits BaseToolTipItem
        Public Property LeftIndent As Integer
        Public ReadOnly Property ImageOptions As New ImageCollectionOptions
    End Class

    Public Class SuperToolTip
        Public ReadOnly Property Items As New List(Of BaseToolTipItem)
    End Class
End Namespace

Namespace DevExpress.Utils.Svg
    Public Class SvgImage
    End Class
End Namespace
