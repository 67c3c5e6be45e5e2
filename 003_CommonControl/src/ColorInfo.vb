''' <summary>カラー設定クラス</summary>
Public Class ColorInfo
    ''' <summary>ラベル色(ノーマル)</summary>
    Private _labelDefaultColor As Drawing.Color = Nothing
    ''' <summary>
    ''' Shared colour settings. Every Color starts as Color.Empty until assigned, and nothing in
    ''' this class applies the colours to controls.
    ''' </summary>
    Public Property LabelDefaultColor() As Drawing.Color
        Get
            ' Color is a Structure, so the getter returns a copy. Changing that copy leaves the
            ' stored value untouched, and a caller must assign through the setter to alter it.
            Return _labelDefaultColor
        End Get
        Set(ByVal Value As Drawing.Color)
            ' Any Color is accepted without a check, including Color.Empty, which returns the
            ' setting to its unset state.
            _labelDefaultColor = Value
        End Set
    End Property
    ''' <summary>コントロール色(ノーマル)</summary>
    Private _inputDefaultColor As Drawing.Color = Nothing
    Public Property InputDefaultColor() As Drawing.Color
        Get
            Return _inputDefaultColor
        End Get
        Set(ByVal Value As Drawing.Color)
            _inputDefaultColor = Value
        End Set
    End Property
    ''' <summary>フォーカス入力色</summary>
    Private _inputFocusColor As Drawing.Color = Nothing
    Public Property InputFocusColor() As Drawing.Color
        Get
            ' When unset this returns Color.Empty, whose IsEmpty is True, so a caller can test
            ' IsEmpty before painting with the focus colour rather than drawing with a fully
            ' transparent value.
            Return _inputFocusColor
        End Get
        Set(ByVal Value As Drawing.Color)
            _inputFocusColor = Value
        End Set
    End Property
    ''' <summary>エラー入力色</summary>
    Private _inputErrorColor As Drawing.Color = Nothing
    Public Property InputErrorColor() As Drawing.Color
        Get
            ' Color equality compares more than the ARGB value. A stored Color.Red and
            ' Color.FromArgb(255, 0, 0) are not Equal, so comparing this error colour by ToArgb
            ' avoids false mismatches.
            Return _inputErrorColor
        End Get
        Set(ByVal Value As Drawing.Color)
            _inputErrorColor = Value
        End Set
    End Property
    ''' <summary>パネルノーマル色(赤)</summary>
    Private _panelDefaultColor_R As Integer
    ''' <summary>
    ''' The panel default colour is held as three separate Integer channels rather than as a Color.
    ''' No range check is made here. Color.FromArgb needs each channel in 0 to 255, so 240, 240, 240
    ''' gives a light grey.
    ''' </summary>
    Public Property PanelDefaultColor_R() As Integer
        Get
            ' Integer fields start at 0, so if none of the three channels is set,
            ' Color.FromArgb(R, G, B) gives black rather than an empty colour.
            Return _panelDefaultColor_R
        End Get
        Set(ByVal Value As Integer)
            ' A value such as 300 or -1 is stored as given and only fails later, with
            ' ArgumentException, when it reaches Color.FromArgb.
            _panelDefaultColor_R = Value
        End Set
    End Property
    ''' <summary>パネルノーマル色(緑)</summary>
    Private _panelDefaultColor_G As Integer
    Public Property PanelDefaultColor_G() As Integer
        Get
            Return _panelDefaultColor_G
        End Get
        Set(ByVal Value As Integer)
            ' Each channel is assigned on its own, so code reading the three properties between
            ' two assignments can combine old and new channels into an unintended colour.
            _panelDefaultColor_G = Value
        End Set
    End Property
    ''' <summary>パネルノーマル色(青)</summary>
    Private _panelDefaultColor_B As Integer
    Public Property PanelDefaultColor_B() As Integer
        Get
            Return _panelDefaultColor_B
        End Get
        Set(ByVal Value As Integer)
            _panelDefaultColor_B = Value
        End Set
    End Property
    ''' <summary>明細色(白)</summary>
    Private _meisaiColorWhite As Drawing.Color = Nothing
    Public Property MeisaiColorWhite() As Drawing.Color
        Get
            Return _meisaiColorWhite
        End Get
        Set(ByVal Value As Drawing.Color)
            _meisaiColorWhite = Value
        End Set
    End Property
    ''' <summary>明細色(黄)</summary>
    Private _meisaiColorYellow As Drawing.Color = Nothing
    Public Property MeisaiColorYellow() As Drawing.Color
        Get
            ' Like the other colours in this group, this is stored as a whole Color, alpha
            ' included, so a value with alpha below 255 stays partly transparent when applied.
            Return _meisaiColorYellow
        End Get
        Set(ByVal Value As Drawing.Color)
            _meisaiColorYellow = Value
        End Set
    End Property
    ''' <summary>明細色(青)</summary>
    Private _meisaiColorBlue As Drawing.Color = Nothing
    Public Property MeisaiColorBlue() As Drawing.Color
        Get
            Return _meisaiColorBlue
        End Get
        Set(ByVal Value As Drawing.Color)
            _meisaiColorBlue = Value
        End Set
    End Property
    ''' <summary>明細色(緑)</summary>
    Private _meisaiColorGreen As Drawing.Color = Nothing
    Public Property MeisaiColorGreen() As Drawing.Color
        Get
            Return _meisaiColorGreen
        End Get
        Set(ByVal Value As Drawing.Color)
            _meisaiColorGreen = Value
        End Set
    End Property
    ''' <summary>明細色(赤)</summary>
    Private _meisaiColorRed As Drawing.Color = Nothing
    Public Property MeisaiColorRed() As Drawing.Color
        Get
            Return _meisaiColorRed
        End Get
        Set(ByVal Value As Drawing.Color)
            _meisaiColorRed = Value
        End Set
    End Property
    ''' <summary>パネルカラー(上)</summary>
    Private _colorPanelUp As Drawing.Color = Nothing
    Public Property ColorPanelUp() As Drawing.Color
        Get
            Return _colorPanelUp
        End Get
        Set(ByVal Value As Drawing.Color)
            ' The up and down panel colours are independent fields; setting one never changes or
            ' checks the other.
            _colorPanelUp = Value
        End Set
    End Property
    ''' <summary>パネルカラー(下)</summary>
    Private _colorPanelDown As Drawing.Color = Nothing
    Public Property ColorPanelDown() As Drawing.Color
        Get
            Return _colorPanelDown
        End Get
        Set(ByVal Value As Drawing.Color)
            ' Assigning Nothing here stores Color.Empty, the same state the field starts in.
            _colorPanelDown = Value
        End Set
    End Property
End Class
