' Extends a spread grid so it follows the same key and color settings as the other extended
' controls, stored through IExControl and IExColor. While the grid has focus, the row holding the
' active cell is painted with FocusColor. Enter colors the active row, LeaveCell moves that color
' from the old row to the new one, and Leave clears it from every row, so the highlight follows
' the active row and disappears when focus leaves. The constructor rebinds Enter to move across
' columns, disables the function keys and a few letters, and sets arrow cursors. Date and number
' cells are kept from opening their sub-editors.
Option Explicit On
Option Strict On

Imports FarPoint.Win.Spread
Imports FarPoint.Win

<System.ComponentModel.LicenseProvider(GetType(System.ComponentModel.LicenseProvider))> _
Partial Public Class ExSpread
    Implements IExControl
    Implements IExColor

#Region "フィールド"

    Private _isKey As Boolean = False
    Private _isKeyEnabled As Boolean = True
    Private _autoColor As Boolean = True
    ''' <summary>
    ''' Both colors start as an empty Color until DefaultColor and FocusColor are assigned;
    ''' AutoColor starts True, so the row highlight is active unless a caller turns it off.
    ''' </summary>
    Private _defaultColor As Color = New Color
    Private _focusColor As Color = New Color

#End Region

#Region "プロパティ"

    <System.ComponentModel.Category("拡張"), _
 System.ComponentModel.Description("キー項目")> _
    Public Property IsKey() As Boolean Implements IExControl.IsKey
        Set(ByVal Value As Boolean)
            _isKey = Value
        End Set
        Get
            Return _isKey
        End Get
    End Property

    <System.ComponentModel.Category("拡張"), _
     System.ComponentModel.Description("キー項目使用可否")> _
    Public Property IsKeyEnabled() As Boolean Implements IExControl.IsKeyEnabled
        Set(ByVal Value As Boolean)
            _isKeyEnabled = Value
        End Set
        Get
            Return _isKeyEnabled
        End Get
    End Property

    <System.ComponentModel.Category("拡張")> _
    <System.ComponentModel.Description("共通色使用可否")> _
    Public Property AutoColor() As Boolean Implements IExColor.AutoColor
        Set(ByVal value As Boolean)
            _autoColor = value
        End Set
        Get
            Return _autoColor
        End Get
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public Property DefaultColor() As Color Implements IExColor.DefaultColor
        Set(ByVal value As Color)
            _defaultColor = value
            ' The default color is applied to the whole control at once, while the row handlers
            ' below never use it and reset each row's own color instead.
            Me.BackColor = value
        End Set
        Get
            Return _defaultColor
        End Get
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public Property FocusColor() As Color Implements IExColor.FocusColor
        Set(ByVal Value As Color)
            ' Only stored here; it takes effect the next time Enter or LeaveCell paints a row.
            _focusColor = Value
        End Set
        Get
            Return _focusColor
        End Get
    End Property

#End Region

#Region "イベント"

    Protected Overrides Sub OnSubEditorOpening(ByVal e As SubEditorOpeningEventArgs)
        ' Cancelling the event stops the sub-editor of date and number cells from opening; the
        ' base handler still runs with the cancelled arguments.
        If TypeOf Me.ActiveSheet.GetCellType(e.Row, e.Column) Is FarPoint.Win.Spread.CellType.DateTimeCellType Then
            e.Cancel = True
        ElseIf TypeOf Me.ActiveSheet.GetCellType(e.Row, e.Column) Is FarPoint.Win.Spread.CellType.NumberCellType Then
            e.Cancel = True
        End If
        MyBase.OnSubEditorOpening(e)
    End Sub

    Private Sub spread_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Enter

        If Me.AutoColor Then
            Try
                ' An empty sheet has no row to color; any exception raised while coloring is
                ' swallowed, so focus still enters the grid.
                If Me.ActiveSheet.RowCount > 0 Then
                    Me.ActiveSheet.Rows(Me.ActiveSheet.ActiveRowIndex).BackColor = Me.FocusColor
                End If
            Catch ex As Exception
            End Try
        End If

    End Sub
    Private Sub spread_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Leave

        If Me.AutoColor Then
            Try
                ' Resetting every row clears the highlight wherever it is, without tracking which
                ' row was painted; each row then falls back to its inherited color rather than to
                ' DefaultColor.
                For row As Integer = 0 To Me.ActiveSheet.RowCount - 1
                    Me.ActiveSheet.Rows(row).ResetBackColor()
                Next
            Catch ex As Exception
            End Try
        End If

    End Sub

    Private Sub spread_LeaveCell(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.LeaveCellEventArgs) Handles MyBase.LeaveCell
        If Me.AutoColor Then
            ' If the old row lies past the last row there is nothing to reset, so the index is
            ' checked against RowCount first.
            If e.Row <= Me.ActiveSheet.RowCount - 1 Then
                Me.ActiveSheet.Rows(e.Row).ResetBackColor()
            End If
            ' A new row below 0 or past the last row gets no color: with 5 rows, NewRow 5 exits
            ' here while NewRow 4 is painted.
            If e.NewRow < 0 Then Exit Sub
            If e.NewRow > Me.ActiveSheet.RowCount - 1 Then Exit Sub
            Me.ActiveSheet.Rows(e.NewRow).BackColor = Me.FocusColor
        End If
    End Sub

#End Region

#Region "コンストラクタ"

    Public Sub New()
        MyBase.New()

        InitializeComponent()

        Dim im As FarPoint.Win.Spread.InputMap = New InputMap
        ' The bindings apply while focus is inside the grid, including its cell editor: Enter
        ' moves to the next column and wraps to the next row at the end, Shift+Enter moves back
        ' the same way.
        im = Me.GetInputMap(FarPoint.Win.Spread.InputMapMode.WhenAncestorOfFocused)
        im.Put(New Keystroke(System.Windows.Forms.Keys.Enter, Keys.None), FarPoint.Win.Spread.SpreadActions.MoveToNextColumnWrap)
        im.Put(New Keystroke(System.Windows.Forms.Keys.Enter, Keys.Shift), FarPoint.Win.Spread.SpreadActions.MoveToPreviousColumnWrap)
        ' F1 to F12 and the unmodified M, T, S and H keys are mapped to no action, so the grid
        ' itself does nothing for them.
        im.Put(New Keystroke(System.Windows.Forms.Keys.F1, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.None)
        im.Put(New Keystroke(System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.None)
        im.Put(New Keystroke(System.Windows.Forms.Keys.F3, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.None)
        im.Put(New Keystroke(System.Windows.Forms.Keys.F4, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.None)
        im.Put(New Keystroke(System.Windows.Forms.Keys.F5, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.None)
        im.Put(New Keystroke(System.Windows.Forms.Keys.F6, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.None)
        im.Put(New Keystroke(System.Windows.Forms.Keys.F7, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.None)
        im.Put(New Keystroke(System.Windows.Forms.Keys.F8, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.None)
        im.Put(New Keystroke(System.Windows.Forms.Keys.F9, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.None)
        im.Put(New Keystroke(System.Windows.Forms.Keys.F10, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.None)
        im.Put(New Keystroke(System.Windows.Forms.Keys.F11, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.None)
        im.Put(New Keystroke(System.Windows.Forms.Keys.F12, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.None)
        im.Put(New Keystroke(System.Windows.Forms.Keys.M, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.None)
        im.Put(New Keystroke(System.Windows.Forms.Keys.T, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.None)
        im.Put(New Keystroke(System.Windows.Forms.Keys.S, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.None)
        im.Put(New Keystroke(System.Windows.Forms.Keys.H, System.Windows.Forms.Keys.None), FarPoint.Win.Spread.SpreadActions.None)


        ' Both the normal cursor and the selection-extending cursor are set to the plain arrow.
        Me.SetCursor(CursorType.Default, System.Windows.Forms.Cursors.Arrow)
        Me.SetCursor(CursorType.ExpandSelection, System.Windows.Forms.Cursors.Arrow)

    End Sub

#End Region

End Class
