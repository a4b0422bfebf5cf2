' A small replacement for the PowerPacks shapes library, written for this program's callers: the
' styles that the form designers give a RectangleShape.

Namespace Microsoft.VisualBasic.PowerPacks

    ''' <summary>Whether the inside of a rectangle is filled with FillColor.</summary>
    Public Enum FillStyle
        ''' <summary>No fill (the default): only BackStyle and the border show.</summary>
        Transparent = 0
        ''' <summary>Filled with FillColor, or with a gradient when FillGradientStyle asks for one.</summary>
        Solid = 1
    End Enum

    ''' <summary>How a solid fill runs from FillColor to FillGradientColor.</summary>
    Public Enum FillGradientStyle
        ''' <summary>No gradient (the default): FillColor alone.</summary>
        None = 0
        ''' <summary>FillColor at the top edge, FillGradientColor at the bottom edge.</summary>
        Vertical = 1
    End Enum

    ''' <summary>Whether a rectangle's background is painted with its BackColor.</summary>
    Public Enum BackStyle
        ''' <summary>Not painted (the default): what lies below shows through.</summary>
        Transparent = 0
        ''' <summary>Painted with BackColor, below any fill.</summary>
        Opaque = 1
    End Enum

End Namespace
