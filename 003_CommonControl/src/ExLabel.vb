' Draws a label whose background is a filled shape with separately rounded corners, in a color
' that falls back to the parent's color when none is set. The constructor makes the base
' background transparent, so the base paint shows what is behind the control. OnPaintBackground
' then fills the rounded path with the shadowed BackColor. Each radius and BackColor setter
' invalidates the control so it repaints. The key and color flags are only stored for the shared
' interfaces: the class has no focus handling, and DefaultColor does not change what is painted.
Imports System.Drawing.Drawing2D

Public Class ExLabel
    Inherits Label
    Implements IExControl, IExColor, IExSearch

    ''' <summary>
    ''' キー項目かどうか。
    ''' </summary>
    ''' <remarks></remarks>
    Private _isKey As Boolean = False

    ''' <summary>
    ''' キー項目使用可否。
    ''' </summary>
    ''' <remarks></remarks>
    Private _isKeyEnabled As Boolean = False

    ''' <summary>
    ''' フォーカス色自動設定可否。
    ''' </summary>
    ''' <remarks></remarks>
    Private _autoColor As Boolean = True

    ''' <summary>
    ''' デフォルトの背景色。
    ''' </summary>
    ''' <remarks></remarks>
    Private _defaultColor As Color = Nothing

    ''' <summary>
    ''' フォーカス取得時の背景色。
    ''' </summary>
    ''' <remarks></remarks>
    Private _focusColor As Color = Nothing

    ''' <summary>
    ''' キー項目かどうか設定（取得）します。
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <System.ComponentModel.Category("拡張"), System.ComponentModel.Description("キー項目")> _
    Public Property IsKey() As Boolean Implements IExControl.IsKey
        Set(ByVal value As Boolean)
            _isKey = value
        End Set
        Get
            Return _isKey
        End Get
    End Property

    ''' <summary>
    ''' キー項目使用可否を設定（取得）します。
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <System.ComponentModel.Category("拡張"), System.ComponentModel.Description("キー項目使用可否")> _
    Public Property IsKeyEnabled() As Boolean Implements IExControl.IsKeyEnabled
        Set(ByVal value As Boolean)
            ' This flag starts as False here, while ExDate and ExMask start it as True.
            _isKeyEnabled = value
        End Set
        Get
            Return _isKeyEnabled
        End Get
    End Property

    ''' <summary>
    ''' フォーカス色自動設定可否を設定（取得）します。
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <System.ComponentModel.Category("拡張"), System.ComponentModel.Description("共通色使用可否")> _
    Public Property AutoColor() As Boolean Implements IExColor.AutoColor
        Set(ByVal value As Boolean)
            _autoColor = value
        End Set
        Get
            Return _autoColor
        End Get
    End Property

    ''' <summary>
    ''' デフォルトの背景色を設定（取得）します。
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <System.ComponentModel.Browsable(False)> _
    Public Property DefaultColor() As Color Implements IExColor.DefaultColor
        Set(ByVal value As Color)
            ' Only stored; unlike ExDate, setting it neither changes BackColor nor repaints, and
            ' nothing in this class reads FocusColor either.
            _defaultColor = value
        End Set
        Get
            Return _defaultColor
        End Get
    End Property

    ''' <summary>
    ''' フォーカス取得時の背景色を設定（取得）します。
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <System.ComponentModel.Browsable(False)> _
    Public Property FocusColor() As Color Implements IExColor.FocusColor
        Set(ByVal value As Color)
            _focusColor = value
        End Set
        Get
            Return _focusColor
        End Get
    End Property

    ''' <summary>
    ''' コントロールに代入する値を設定します。
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    <System.ComponentModel.Browsable(False)> _
    Public WriteOnly Property InValue() As Object
        Set(ByVal value As Object)
            ' Any value is shown through ToString, with no formatting or validation.
            Me.Text = value.ToString
        End Set
    End Property

    ''' <summary>
    ''' コントロールに代入する値を取得します。
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property OutValue() As String
        Get
            Return Me.Text
        End Get
    End Property

    ''' <summary>
    ''' 検索時にコントロールに代入する値を設定します。
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    <System.ComponentModel.Browsable(False)> _
    Public WriteOnly Property SearchValue() As Object Implements IExSearch.SearchValue
        Set(ByVal value As Object)
            ' Search input is handled exactly like InValue.
            Me.Text = value.ToString
        End Set
    End Property

    Public Sub New()
        ' この呼び出しは、Windowsフォーム デザイナで必要です。
        InitializeComponent()
        ' The base color is transparent so the base background paint shows the parent, which
        ' leaves the area outside the rounded path see-through. The visible fill color comes from
        ' the shadowed BackColor.
        MyBase.BackColor = Color.Transparent
        MyBase.BorderStyle = BorderStyle.None
        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

#Region "以下、カスタマイズ"

    Protected Overrides Sub OnPaintBackground(ByVal pevent As System.Windows.Forms.PaintEventArgs)
        ' The base call paints the transparent background first, and the rounded shape is drawn on
        ' top of it.
        MyBase.OnPaintBackground(pevent)
        Dim rect As Rectangle = Me.ClientRectangle

        ' Shrinking by one pixel keeps arcs that touch the right and bottom edges inside the
        ' client area, since the last pixel column and row sit at Width - 1 and Height - 1.
        rect.Width -= 1
        rect.Height -= 1


        Dim isSmoothingMode As Boolean
        Dim orgRect As Rectangle = Me.ClientRectangle
        ' A control one pixel wide or high leaves a zero or negative size. In that case no arcs
        ' are drawn, every corner becomes a point of the unshrunk client rectangle, and
        ' anti-aliasing stays off.
        If rect.Width <= 0 OrElse rect.Height <= 0 Then
            isSmoothingMode = False
        Else
            isSmoothingMode = True
        End If

        Using path As GraphicsPath = New GraphicsPath
            Dim r As Integer
            Dim h As Integer
            ' Corners are added clockwise from the top-right. GraphicsPath joins each segment to
            ' the previous one with a straight line, and CloseFigure joins the top-left back to
            ' the top-right.
            path.StartFigure()
            If Me.RadiusTopRight > 0 AndAlso isSmoothingMode Then
                ' The radius is capped separately by width and by height and then used as the size
                ' of the arc's bounding box. For a 100 by 40 control, rect is 99 by 39, so a
                ' radius of 60 gives r = 60 and h = 39. The arc then sits in the box from x 39 to
                ' 99 and y 0 to 39, sweeping 90 degrees from the top at 270 to the right side.
                r = If(Me.RadiusTopRight > rect.Width, rect.Width, Me.RadiusTopRight)
                h = If(Me.RadiusTopRight > rect.Height, rect.Height, Me.RadiusTopRight)
                path.AddArc(rect.Right - r, rect.Top, r, h, 270, 90)
            Else
                ' A zero-length line only adds the corner point, so the two straight sides meet
                ' there in a square corner.
                path.AddLine(orgRect.Right, orgRect.Top, orgRect.Right, orgRect.Top)
            End If
            If Me.RadiusBottomRight > 0 AndAlso isSmoothingMode Then
                r = If(Me.RadiusBottomRight > rect.Width, rect.Width, Me.RadiusBottomRight)
                h = If(Me.RadiusBottomRight > rect.Height, rect.Height, Me.RadiusBottomRight)
                path.AddArc(rect.Right - r, rect.Bottom - h, r, h, 0, 90)
            Else
                path.AddLine(orgRect.Right, orgRect.Bottom, orgRect.Right, orgRect.Bottom)
            End If
            If Me.RadiusBottomLeft > 0 AndAlso isSmoothingMode Then
                r = If(Me.RadiusBottomLeft > rect.Width, rect.Width, Me.RadiusBottomLeft)
                h = If(Me.RadiusBottomLeft > rect.Height, rect.Height, Me.RadiusBottomLeft)
                path.AddArc(rect.Left, rect.Bottom - h, r, h, 90, 90)
            Else
                path.AddLine(orgRect.Left, orgRect.Bottom, orgRect.Left, orgRect.Bottom)
            End If
            If Me.RadiusTopLeft > 0 AndAlso isSmoothingMode Then
                r = If(Me.RadiusTopLeft > rect.Width, rect.Width, Me.RadiusTopLeft)
                h = If(Me.RadiusTopLeft > rect.Height, rect.Height, RadiusTopLeft)
                path.AddArc(rect.Left, rect.Top, r, h, 180, 90)
            Else
                path.AddLine(orgRect.Left, orgRect.Top, orgRect.Left, orgRect.Top)
            End If
            path.CloseFigure()
            ' Anti-aliasing is switched on only for the fill and set back to Default afterwards,
            ' so later drawing on the same Graphics, such as the text, is not affected.
            If isSmoothingMode Then
                pevent.Graphics.SmoothingMode = SmoothingMode.AntiAlias
            End If
            ' Me.BackColor is the shadowed property here, not the transparent base color.
            Using backBrush As New SolidBrush(Me.BackColor)
                pevent.Graphics.FillPath(backBrush, path)
            End Using

            If isSmoothingMode Then
                pevent.Graphics.SmoothingMode = SmoothingMode.Default
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Color.Empty means no color has been set for this label.
    ''' </summary>
    Private _BackColor As Color
    Public Shadows Property BackColor As Color
        Get

            If _BackColor <> Color.Empty Then
                Return _BackColor
            End If

            ' Falls back to the parent's color, then to the system default when there is no
            ' parent.
            If Me.Parent IsNot Nothing Then
                Return Me.Parent.BackColor
            End If

            Return Control.DefaultBackColor
        End Get
        Set(value As Color)
            ' Only the private field changes and the base BackColor stays transparent; Invalidate
            ' repaints the fill with the new color.
            _BackColor = value
            Me.Invalidate()
        End Set
    End Property

    Public Overrides Sub ResetBackColor()
        ' Resetting returns the field to Color.Empty, so the parent fallback applies again.
        Me.BackColor = Color.Empty
    End Sub

    Private Function ShouldSerializeBackColor() As Boolean
        ' The designer writes BackColor only when a color has been set explicitly.
        Return If(_BackColor <> Color.Empty, True, False)
    End Function

    ''' <summary>
    ''' For every radius, a value of zero or less gives a square corner, because painting draws an
    ''' arc only for values above zero. DefaultValue(0) keeps the designer from writing a zero.
    ''' </summary>
    Private _RadiusTopLeft As Integer
    <System.ComponentModel.Category("表示")>
    <System.ComponentModel.Description("コントロールの左上の角の半径を取得または設定します。")>
    <System.ComponentModel.DefaultValue(0)>
    Public Property RadiusTopLeft As Integer
        Get
            Return _RadiusTopLeft
        End Get
        Set(value As Integer)
            _RadiusTopLeft = value
            Me.Invalidate()
        End Set
    End Property

    Private _RadiusTopRight As Integer
    <System.ComponentModel.Category("表示")>
    <System.ComponentModel.Description("コントロールの右上の角の半径を取得または設定します。")>
    <System.ComponentModel.DefaultValue(0)>
    Public Property RadiusTopRight As Integer
        Get
            Return _RadiusTopRight
        End Get
        Set(value As Integer)
            _RadiusTopRight = value
            Me.Invalidate()
        End Set
    End Property
    Private _RadiusBottomLeft As Integer
    <System.ComponentModel.Category("表示")>
    <System.ComponentModel.Description("コントロールの左下の角の半径を取得または設定します。")>
    <System.ComponentModel.DefaultValue(0)>
    Public Property RadiusBottomLeft As Integer
        Get
            Return _RadiusBottomLeft
        End Get
        Set(value As Integer)
            _RadiusBottomLeft = value
            Me.Invalidate()
        End Set
    End Property
    Private _RadiusBottomRight As Integer
    <System.ComponentModel.Category("表示")>
    <System.ComponentModel.Description("コントロールの右下の角の半径を取得または設定します。")>
    <System.ComponentModel.DefaultValue(0)>
    Public Property RadiusBottomRight As Integer
        Get
            Return _RadiusBottomRight
        End Get
        Set(value As Integer)
            _RadiusBottomRight = value
            Me.Invalidate()
        End Set
    End Property

#End Region

End Class
