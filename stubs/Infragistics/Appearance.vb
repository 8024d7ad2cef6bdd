' Stand-in for the third-party Infragistics.Win control library, which no registry here serves:
' only the members that the forms' designer files use, built on the plain Windows Forms controls.

Namespace Infragistics.Win

    ''' <summary>
    ''' Colours, image and alignment that a control takes on when the Appearance is assigned to it.
    ''' </summary>
    Public Class Appearance
        Public Property BackColor As Color
        Public Property BackColor2 As Color
        Public Property BackGradientAlignment As GradientAlignment
        Public Property BackGradientStyle As GradientStyle
        Public Property ForeColor As Color
        Public Property BorderColor As Color
        Public Property ForegroundAlpha As Alpha
        Public Property ImageAlpha As Alpha
        Public Property Image As Object
        Public Property ImageHAlign As HAlign
        Public Property ImageVAlign As VAlign
        Public Property TextHAlign As HAlign

        Friend Sub ApplyColors(ByVal target As Control)
            If Not BackColor.IsEmpty Then target.BackColor = BackColor
            If Not ForeColor.IsEmpty Then target.ForeColor = ForeColor
        End Sub

        ' ContentAlignment's members are bit flags, three to a row and rows four bits apart.
        Friend Function ImageAlignment() As ContentAlignment
            Return CType((1 << ImageHAlign) << (4 * ImageVAlign), ContentAlignment)
        End Function

        Friend Function TextAlignment() As ContentAlignment
            Return CType(1 << TextHAlign, ContentAlignment)
        End Function
    End Class

    Public Enum GradientAlignment
        Element
        WrapToBorder
    End Enum

    Public Enum GradientStyle
        Vertical
        HorizontalBump
    End Enum

    Public Enum UIElementBorderStyle
        RuledEx
        Rounded4
    End Enum

    Public Enum UIElementButtonStyle
        WindowsVistaButton
    End Enum

    Public Enum Alpha
        UseAlphaLevel
    End Enum

    Public Enum HAlign
        Left
        Center
    End Enum

    Public Enum VAlign
        Top
        Middle
    End Enum

End Namespace
