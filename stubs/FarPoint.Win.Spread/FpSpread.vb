' Stand-in for FarPoint Spread for Windows Forms, written for this project from its callers:
' the grid control, its sheets, key map and events.

Imports System.ComponentModel
Imports FarPoint.Win.Spread.CellType

Namespace Global.FarPoint.Win.Spread

    Public Enum CellHorizontalAlignment
        General
        Left
        Center
        Right
    End Enum

    Public Enum CellVerticalAlignment
        Top
        Center
    End Enum

    Public Enum ScrollBarPolicy
        AsNeeded
        Always
        Never
    End Enum

    Public Enum CursorType
        [Default]
        ExpandSelection
    End Enum

    Public Enum InputMapMode
        WhenAncestorOfFocused
    End Enum

    Public Enum SpreadActions
        None
        MoveToNextColumnWrap
        MoveToPreviousColumnWrap
    End Enum

    ''' <summary>A key with its modifier keys.</summary>
    Public NotInheritable Class Keystroke
        Friend ReadOnly KeyData As Keys

        Public Sub New(keyCode As Keys, modifiers As Keys)
            KeyData = keyCode Or modifiers
        End Sub
    End Class

    ''' <summary>What the grid does for a key. A key put with None makes the grid do nothing of its own for it.</summary>
    Public NotInheritable Class InputMap
        Private ReadOnly _actions As New Dictionary(Of Keys, SpreadActions)

        Public Sub Put(keystroke As Keystroke, action As SpreadActions)
            _actions(keystroke.KeyData) = action
        End Sub

        Friend Function TryGetAction(keyData As Keys, ByRef action As SpreadActions) As Boolean
            Return _actions.TryGetValue(keyData, action)
        End Function
    End Class

    Public NotInheritable Class LeaveCellEventArgs
        Inherits EventArgs

        Friend Sub New(row As Integer, column As Integer, newRow As Integer, newColumn As Integer)
            Me.Row = row
            Me.Column = column
            Me.NewRow = newRow
            Me.NewColumn = newColumn
        End Sub

        ''' <summary>The cell being left.</summary>
        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Column As Integer
        ''' <summary>The cell becoming active.</summary>
        Public ReadOnly Property NewRow As Integer
        Public ReadOnly Property NewColumn As Integer
    End Class

    Public NotInheritable Class EditorNotifyEventArgs
        Inherits EventArgs

        Friend Sub New(row As Integer, column As Integer)
            Me.Row = row
            Me.Column = column
        End Sub

        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Column As Integer
    End Class

    Public NotInheritable Class ChangeEventArgs
        Inherits EventArgs

        Friend Sub New(row As Integer, column As Integer)
            Me.Row = row
            Me.Column = column
        End Sub

        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Column As Integer
    End Class

    Public NotInheritable Class SubEditorOpeningEventArgs
        Inherits CancelEventArgs

        Friend Sub New(row As Integer, column As Integer)
            Me.Row = row
            Me.Column = column
        End Sub

        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Column As Integer
    End Class

    Public NotInheritable Class CellClickEventArgs
        Inherits EventArgs

        Friend Sub New()
        End Sub
    End Class

    Public NotInheritable Class AdvanceEventArgs
        Inherits EventArgs

        Friend Sub New()
        End Sub
    End Class

    ''' <summary>The sheets of a spread; the first one added is the one shown.</summary>
    Public NotInheritable Class SheetViewCollection
        Private ReadOnly _owner As FpSpread
        Friend ReadOnly List As New List(Of SheetView)

        Friend Sub New(owner As FpSpread)
            _owner = owner
        End Sub

        Public Sub AddRange(sheets As SheetView())
            For Each sheet As SheetView In sheets
                sheet.Owner = _owner
                List.Add(sheet)
            Next
            _owner.View.MarkDirty()
        End Sub
    End Class

    ''' <summary>
    ''' The grid control: shows its active sheet as a grid the user clicks, moves in with the keys and
    ''' types into, and raises the events below from what the user does.
    ''' </summary>
    Public Class FpSpread
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly _inputMaps As New Dictionary(Of InputMapMode, InputMap)
        Private _initCount As Integer
        Private _editModePermanent As Boolean
        Private _horizontalPolicy As ScrollBarPolicy
        Private _verticalPolicy As ScrollBarPolicy
        Private _focusWithin As Boolean

        Friend ReadOnly View As SpreadView

        ''' <summary>The active cell moves: e holds the cell left and the new one.</summary>
        Public Event LeaveCell(sender As Object, e As LeaveCellEventArgs)
        ''' <summary>The user pressed the button of a button cell.</summary>
        Public Event ButtonClicked(sender As Object, e As EditorNotifyEventArgs)
        Public Event CellDoubleClick(sender As Object, e As CellClickEventArgs)
        ''' <summary>A cell's editor has opened (EditingControl is it).</summary>
        Public Event EditModeOn As EventHandler
        ''' <summary>The text in a cell's editor changed.</summary>
        Public Event EditChange(sender As Object, e As EditorNotifyEventArgs)
        ''' <summary>The user changed a cell's value (after its edit ended).</summary>
        Public Event Change(sender As Object, e As ChangeEventArgs)
        ''' <summary>A move past the first or last cell.</summary>
        Public Event Advance(sender As Object, e As AdvanceEventArgs)

        Public Sub New()
            Sheets = New SheetViewCollection(Me)
            View = New SpreadView(Me)
            Controls.Add(View)
        End Sub

        Public ReadOnly Property Sheets As SheetViewCollection

        Public ReadOnly Property ActiveSheet As SheetView
            Get
                Return Sheets.List.FirstOrDefault()
            End Get
        End Property

        ''' <summary>True: the active cell is always in edit mode.</summary>
        Public Property EditModePermanent As Boolean
            Get
                Return _editModePermanent
            End Get
            Set(value As Boolean)
                _editModePermanent = value
                View.EditMode = If(value, DataGridViewEditMode.EditOnEnter, DataGridViewEditMode.EditOnKeystrokeOrF2)
            End Set
        End Property

        Public Property EditModeReplace As Boolean
        Public Property AllowDragDrop As Boolean

        Public Property HorizontalScrollBarPolicy As ScrollBarPolicy
            Get
                Return _horizontalPolicy
            End Get
            Set(value As ScrollBarPolicy)
                _horizontalPolicy = value
                ApplyScrollBars()
            End Set
        End Property

        Public Property VerticalScrollBarPolicy As ScrollBarPolicy
            Get
                Return _verticalPolicy
            End Get
            Set(value As ScrollBarPolicy)
                _verticalPolicy = value
                ApplyScrollBars()
            End Set
        End Property

        Private Sub ApplyScrollBars()
            Dim bars As ScrollBars = ScrollBars.None
            If _horizontalPolicy <> ScrollBarPolicy.Never Then bars = bars Or ScrollBars.Horizontal
            If _verticalPolicy <> ScrollBarPolicy.Never Then bars = bars Or ScrollBars.Vertical
            View.ScrollBars = bars
        End Sub

        Public Property BorderStyle As BorderStyle
            Get
                Return View.BorderStyle
            End Get
            Set(value As BorderStyle)
                View.BorderStyle = value
            End Set
        End Property

        ''' <summary>The editor of the cell in edit mode, Nothing when no cell is being edited.</summary>
        Public ReadOnly Property EditingControl As Control
            Get
                Return View.EditingControl
            End Get
        End Property

        Public Function GetInputMap(mode As InputMapMode) As InputMap
            Dim map As InputMap = Nothing
            If Not _inputMaps.TryGetValue(mode, map) Then
                map = New InputMap()
                _inputMaps(mode) = map
            End If
            Return map
        End Function

        Friend Function TryGetAction(keyData As Keys, ByRef action As SpreadActions) As Boolean
            Dim map As InputMap = Nothing
            Return _inputMaps.TryGetValue(InputMapMode.WhenAncestorOfFocused, map) AndAlso map.TryGetAction(keyData, action)
        End Function

        ''' <summary>The mouse pointer over the cells (CursorType.Default); other places keep theirs.</summary>
        Public Sub SetCursor(type As CursorType, cursor As Cursor)
            If type = CursorType.Default Then View.Cursor = cursor
        End Sub

        ''' <summary>
        ''' Called before a cell's drop-down editor (calendar, calculator) opens; e.Cancel keeps it closed.
        ''' The stand-in's cells have no drop-down editors, so it never calls this; ExSpread overrides it.
        ''' </summary>
        Protected Overridable Sub OnSubEditorOpening(e As SubEditorOpeningEventArgs)
        End Sub

        ''' <summary>
        ''' Makes (row, column) the active cell of the active sheet. LeaveCell is raised first, while
        ''' ActiveRowIndex still names the cell left; a handler may move the active cell elsewhere.
        ''' </summary>
        Friend Sub MoveActiveCell(row As Integer, column As Integer, fromGrid As Boolean)
            Dim sheet As SheetView = ActiveSheet
            If row <> sheet.ActiveRowIndex OrElse column <> sheet.ActiveColumnIndex Then
                Dim version As Integer = sheet.ActiveVersion
                RaiseEvent LeaveCell(Me, New LeaveCellEventArgs(sheet.ActiveRowIndex, sheet.ActiveColumnIndex, row, column))
                If sheet.ActiveVersion <> version Then Return
                sheet.SetActive(row, column)
            End If
            If Not fromGrid Then View.ShowActiveCell()
        End Sub

        Friend Function SelectedRows() As IEnumerable(Of Integer)
            Return View.SelectedRowIndexes()
        End Function

        Friend Sub RaiseButtonClicked(row As Integer, column As Integer)
            RaiseEvent ButtonClicked(Me, New EditorNotifyEventArgs(row, column))
        End Sub

        Friend Sub RaiseCellDoubleClick()
            RaiseEvent CellDoubleClick(Me, New CellClickEventArgs())
        End Sub

        Friend Sub RaiseEditModeOn()
            RaiseEvent EditModeOn(Me, EventArgs.Empty)
        End Sub

        Friend Sub RaiseEditChange(row As Integer, column As Integer)
            RaiseEvent EditChange(Me, New EditorNotifyEventArgs(row, column))
        End Sub

        Friend Sub RaiseChange(row As Integer, column As Integer)
            RaiseEvent Change(Me, New ChangeEventArgs(row, column))
        End Sub

        Friend Sub RaiseAdvance()
            RaiseEvent Advance(Me, New AdvanceEventArgs())
        End Sub

        ' Keys and mouse presses in the grid are the spread's own (forms handle spdList.KeyDown/MouseDown).
        Friend Sub RaiseKeyDown(e As KeyEventArgs)
            OnKeyDown(e)
        End Sub

        Friend Function PreviewKey(ByRef m As Message) As Boolean
            Return ProcessKeyPreview(m)
        End Function

        ''' <summary>True while the grid handles a key of a cell's editor that the form has already previewed.</summary>
        Friend KeyPreviewed As Boolean

        ''' <summary>The grid hands keys on to the form: not a key that the form has already had (it would act twice).</summary>
        Protected Overrides Function ProcessKeyPreview(ByRef m As Message) As Boolean
            Return Not KeyPreviewed AndAlso MyBase.ProcessKeyPreview(m)
        End Function

        Friend Sub RaiseMouseDown(e As MouseEventArgs)
            OnMouseDown(e)
        End Sub

        ''' <summary>
        ''' Enter is raised when the focus comes into the spread (the grid or a cell editor) and Leave when
        ''' it goes out, once each: Mono raises them again, or not at all, as the focus moves between the
        ''' grid and its editors, so the spread follows where the focus is instead.
        ''' </summary>
        Protected Overrides Sub OnEnter(e As EventArgs)
            FocusMoved()
        End Sub

        Protected Overrides Sub OnLeave(e As EventArgs)
            FocusMoved()
        End Sub

        ''' <summary>The focus moved in or near the spread: once it has settled, Enter or Leave if it came in or went out.</summary>
        Friend Sub FocusMoved()
            If IsHandleCreated Then BeginInvoke(New MethodInvoker(AddressOf CheckFocus))
        End Sub

        Private Sub CheckFocus()
            If ContainsFocus AndAlso Not _focusWithin Then
                _focusWithin = True
                MyBase.OnEnter(EventArgs.Empty)
            ElseIf Not ContainsFocus AndAlso _focusWithin Then
                _focusWithin = False
                MyBase.OnLeave(EventArgs.Empty)
            End If
        End Sub

        ''' <summary>Focus given to the spread goes on to the grid inside it.</summary>
        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            View.Focus()
        End Sub

        Protected Overrides Sub OnBackColorChanged(e As EventArgs)
            MyBase.OnBackColorChanged(e)
            View.BackgroundColor = If(BackColor.IsEmpty, SystemColors.AppWorkspace, BackColor)
        End Sub

        Friend ReadOnly Property Initializing As Boolean
            Get
                Return _initCount > 0
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initCount += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _initCount = Math.Max(0, _initCount - 1)
            View.MarkDirty()
        End Sub

    End Class

End Namespace
