' Stand-in for the third-party Infragistics.Win control library, which no registry here serves:
' only the members that the forms' designer files use, built on the plain Windows Forms controls.

Namespace Infragistics.Win.Misc

    Public Class UltraLabel
        Inherits Label

        Private _appearance As Appearance

        Public Property Appearance As Appearance
            Get
                Return _appearance
            End Get
            Set(ByVal value As Appearance)
                _appearance = value
                value.ApplyColors(Me)
                Image = TryCast(value.Image, Image)
                TextAlign = value.TextAlignment()
            End Set
        End Property

        Public Property BorderStyleOuter As UIElementBorderStyle
    End Class

    Public Class UltraButton
        Inherits Button

        Private _appearance As Appearance

        Public Property Appearance As Appearance
            Get
                Return _appearance
            End Get
            Set(ByVal value As Appearance)
                _appearance = value
                value.ApplyColors(Me)
                Image = TryCast(value.Image, Image)
                ImageAlign = value.ImageAlignment()
            End Set
        End Property

        ''' <summary>
        ''' ButtonStyle, ImageSize, SupportThemes, ShowFocusRect and ShowOutline are only stored in
        ''' this stub and change nothing on screen, whereas the library's UltraButton draws by them.
        ''' </summary>
        Public Property ButtonStyle As UIElementButtonStyle
        Public Property ImageSize As Size
        Public Property SupportThemes As Boolean
        Public Property ShowFocusRect As Boolean
        Public Property ShowOutline As Boolean
    End Class

End Namespace

Namespace Infragistics.Win.UltraWinEditors

    Public Class UltraTextEditor
        Inherits TextBox
        Implements System.ComponentModel.ISupportInitialize

        Private _appearance As Appearance

        Public Property Appearance As Appearance
            Get
                Return _appearance
            End Get
            Set(ByVal value As Appearance)
                _appearance = value
                value.ApplyColors(Me)
            End Set
        End Property

        ''' <summary>
        ''' Only stored here, so the TextBox keeps its own border, unlike the library's editor,
        ''' which draws this style.
        ''' </summary>
        Public Shadows Property BorderStyle As UIElementBorderStyle

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class UltraPictureBox
        Inherits PictureBox

        Private _appearance As Appearance

        Public Property Appearance As Appearance
            Get
                Return _appearance
            End Get
            Set(ByVal value As Appearance)
                _appearance = value
                value.ApplyColors(Me)
            End Set
        End Property

        Public Property BorderShadowColor As Color

        Public Shadows Property Image As Object
            Get
                Return MyBase.Image
            End Get
            Set(ByVal value As Object)
                MyBase.Image = TryCast(value, System.Drawing.Image)
            End Set
        End Property
    End Class

End Namespace
