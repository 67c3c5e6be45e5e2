' Stand-in for FarPoint Spread for Windows Forms, written for this project from its callers:
' the FarPoint.Win settings the designers set (pictures, alignments, visual styles).

Namespace Global.FarPoint.Win

    Public Enum AutoSearch
        None
    End Enum

    Public Enum ButtonAlign
        Right
        Left
    End Enum

    Public Enum HorizontalAlignment
        Left
        Center
        Right
        Near
    End Enum

    Public Enum VerticalAlignment
        Top
        Center
        Bottom
    End Enum

    Public Enum RenderStyle
        Normal
    End Enum

    Public Enum VisualStyles
        Auto
        [On]
        Off
        [True]
        [False]
    End Enum

    ''' <summary>A background picture for a cell type; the grid keeps it and does not draw it.</summary>
    Public Class Picture
        Private ReadOnly _image As Image
        Private ReadOnly _style As RenderStyle

        Public Sub New(image As Image, style As RenderStyle, transparencyColor As Color, transparencyTolerance As Integer,
                       alignHorz As HorizontalAlignment, alignVert As VerticalAlignment)
            _image = image
            _style = style
            Me.TransparencyColor = transparencyColor
            Me.TransparencyTolerance = transparencyTolerance
            Me.AlignHorz = alignHorz
            Me.AlignVert = alignVert
        End Sub

        Public Property TransparencyColor As Color
        Public Property TransparencyTolerance As Integer
        Public Property AlignHorz As HorizontalAlignment
        Public Property AlignVert As VerticalAlignment
    End Class

End Namespace

Namespace Global.FarPoint.Win.SuperEdit

    Public Enum AcceptsArrowKeys
        None
        [False]
    End Enum

End Namespace

Namespace Global.FarPoint.Win.SpreadJ

    ''' <summary>
    ''' MMX102.2.vb imports this namespace and uses nothing from it; this empty type only lets the
    ''' import resolve.
    ''' </summary>
    Public NotInheritable Class NamespaceMarker
        Private Sub New()
        End Sub
    End Class

End Namespace
