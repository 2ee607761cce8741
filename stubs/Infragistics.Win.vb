' Stand-in for the Infragistics WinForms library (Infragistics.Win): the appearance settings and
' enums that the forms' designer code stores. Written from the project's callers; the real library
' is not served by any registry here.

Namespace Infragistics.Win

    Public Enum DefaultableBoolean
        [Default]
        [True]
        [False]
    End Enum

    ''' <summary>
    ''' This stub's GradientStyle holds only four members, while the Infragistics enum has more,
    ''' such as Circular and Elliptical.
    ''' </summary>
    Public Enum GradientStyle
        None
        Vertical
        Horizontal
        GlassBottom
    End Enum

    Public Enum GradientAlignment
        [Default]
        Element
    End Enum

    Public Enum BackHatchStyle
        [Default]
        None
        Divot
    End Enum

    Public Enum Alpha
        [Default]
        UseAlphaLevel
    End Enum

    ''' <summary>
    ''' This stub's UIElementBorderStyle holds only five members, while the Infragistics enum also
    ''' has styles such as Inset and Raised.
    ''' </summary>
    Public Enum UIElementBorderStyle
        [Default]
        None
        Solid
        Dotted
        RoundedSolid
    End Enum

    Public Enum TextTrimming
        [Default]
        Character
        EllipsisCharacter
    End Enum

    Public Enum HeaderStyle
        [Default]
        WindowsXPCommand
    End Enum

    ''' <summary>Font settings of an Appearance; Changed tells its owner that a value was set.</summary>
    Public Class FontData
        Private wd_SizeInPoints As Single
        Public Property Name As String
        Public Property BoldAsString As String
        Public Property Bold As DefaultableBoolean
        Public Event Changed As EventHandler

        Public Property SizeInPoints As Single
            Get
                Return wd_SizeInPoints
            End Get
            Set(ByVal value As Single)
                wd_SizeInPoints = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
    End Class

    Public Class Appearance
        Public Property BackColor As Color
        Public Property BackColor2 As Color
        Public Property ForeColor As Color
        Public Property BorderColor As Color
        Public Property BackGradientStyle As GradientStyle
        Public Property BackGradientAlignment As GradientAlignment
        Public Property BackHatchStyle As BackHatchStyle
        Public Property BorderAlpha As Alpha
        Public Property TextHAlignAsString As String
        Public Property TextTrimming As TextTrimming
        Public ReadOnly Property FontData As New FontData
    End Class

End Namespace

Namespace Infragistics.Win.UltraWinScrollBar

    Public Class ScrollBarLook
        Public Property ButtonAppearance As New Appearance
        Public Property ThumbAppearance As New Appearance
        Public Property TrackAppearance As New Appearance
    End Class

End Namespace
