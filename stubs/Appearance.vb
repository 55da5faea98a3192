' Stand-in for the Infragistics grid: the appearance settings and enums that Form1's designer sets,
' kept as plain stored state.
Imports System.Drawing

Namespace Infragistics.Win

    ''' <summary>
    ''' Only stored here; unlike the real grid, nothing paints with these settings.
    ''' </summary>
    Public Class Appearance
        Public Property BackColor As Color
        Public Property BackColor2 As Color
        Public Property BorderColor As Color
        Public Property ForeColor As Color
        Public Property BackGradientStyle As GradientStyle
        Public Property BackGradientAlignment As GradientAlignment
        Public Property TextTrimming As TextTrimming
        Public Property TextHAlignAsString As String
    End Class

    Public Enum UIElementBorderStyle
        Solid
        Dotted
    End Enum

    Public Enum DefaultableBoolean
        [False]
    End Enum

    Public Enum GradientStyle
        Vertical
        Elliptical
    End Enum

    Public Enum GradientAlignment
        Element
    End Enum

    Public Enum TextTrimming
        EllipsisCharacter
    End Enum

    Public Enum HeaderStyle
        WindowsXPCommand
    End Enum

End Namespace
