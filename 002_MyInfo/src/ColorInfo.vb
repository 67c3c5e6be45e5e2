' Holds nine System.Drawing colors for a form's look: defaults for labels and inputs, input colors
' for the focus and error states, and five row colors named white, yellow, blue, green and red.
' Every property is a plain read/write wrapper over its own private field, with no checks and no
' defaults of its own.
Imports System.Drawing
Public Class ColorInfo


    ''' <summary>
    ''' Color is a structure, so each field starts as Color.Empty until a caller assigns it; nothing
    ''' in this class fills in a real color.
    ''' </summary>
    Private _labelDefaultColor As Color
    Public Property LabelDefaultColor() As Color
        Get
            Return Me._labelDefaultColor
        End Get
        Set(ByVal Value As Color)
            Me._labelDefaultColor = Value
        End Set
    End Property
    Private _inputDefaultColor As Color
    Public Property InputDefaultColor() As Color
        Get
            Return Me._inputDefaultColor
        End Get
        Set(ByVal Value As Color)
            Me._inputDefaultColor = Value
        End Set
    End Property
    Private _inputFocusColor As Color
    Public Property InputFocusColor() As Color
        Get
            Return Me._inputFocusColor
        End Get
        Set(ByVal Value As Color)
            Me._inputFocusColor = Value
        End Set
    End Property
    Private _inputErrorColor As Color
    Public Property InputErrorColor() As Color
        Get
            Return Me._inputErrorColor
        End Get
        Set(ByVal Value As Color)
            Me._inputErrorColor = Value
        End Set
    End Property

    ''' <summary>
    ''' The five Meisai colors are named only by hue; the value each one actually holds is up to
    ''' whoever sets it, since the setters accept any Color.
    ''' </summary>
    Private _meisaiColorWhite As Color
    Public Property MeisaiColorWhite() As Color
        Get
            Return Me._meisaiColorWhite
        End Get
        Set(ByVal Value As Color)
            Me._meisaiColorWhite = Value
        End Set
    End Property
    Private _meisaiColorYellow As Color
    Public Property MeisaiColorYellow() As Color
        Get
            Return Me._meisaiColorYellow
        End Get
        Set(ByVal Value As Color)
            Me._meisaiColorYellow = Value
        End Set
    End Property
    Private _meisaiColorBlue As Color
    Public Property MeisaiColorBlue() As Color
        Get
            Return Me._meisaiColorBlue
        End Get
        Set(ByVal Value As Color)
            Me._meisaiColorBlue = Value
        End Set
    End Property
    Private _meisaiColorGreen As Color
    Public Property MeisaiColorGreen() As Color
        Get
            Return Me._meisaiColorGreen
        End Get
        Set(ByVal Value As Color)
            Me._meisaiColorGreen = Value
        End Set
    End Property
    Private _meisaiColorRed As Color
    Public Property MeisaiColorRed() As Color
        Get
            Return Me._meisaiColorRed
        End Get
        Set(ByVal Value As Color)
            Me._meisaiColorRed = Value
        End Set
    End Property

End Class
