' Stand-in for FarPoint Spread for Windows Forms, written for this project from its callers: the grid
' inside the spread that shows the active sheet and turns what the user does into events and values.

Imports FarPoint.Win.Spread.CellType

Namespace Global.FarPoint.Win.Spread

    Friend NotInheritable Class SpreadView
        Inherits DataGridView

        Private ReadOnly _owner As FpSpread
        Private _dirty As Boolean
        Private _scheduled As Boolean
        ''' <summary>True while the grid is filled from the sheet: what it raises then is not the user's doing.</summary>
        Private _syncing As Boolean
        ''' <summary>Above 0 while one of the spread's events is being handled.</summary>
        Private _inEvent As Integer
        Private _editor As Control
        Private _valueAtEditStart As Object
        Private _leaving As Boolean

        Friend Sub New(owner As FpSpread)
            _owner = owner
            Dock = DockStyle.Fill
            AllowUserToAddRows = False
            AllowUserToDeleteRows = False
            SelectionMode = DataGridViewSelectionMode.CellSelect
            ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
            ColumnHeadersDefaultCellStyle.WrapMode = DataGridViewTriState.True
            EditMode = DataGridViewEditMode.EditOnKeystrokeOrF2
        End Sub

        Private ReadOnly Property Sheet As SheetView
            Get
                Return _owner.ActiveSheet
            End Get
        End Property

        Private Sub Handling(action As Action)
            _inEvent += 1
            Try
                action()
            Finally
                _inEvent -= 1
            End Try
        End Sub

        Private Sub Later(action As MethodInvoker)
            If IsHandleCreated Then BeginInvoke(action)
        End Sub

#Region "Filling the grid from the sheet"

        ''' <summary>The sheet's rows or columns changed: the grid is rebuilt once the current work is done.</summary>
        Friend Sub MarkDirty()
            _dirty = True
            If Not _scheduled AndAlso IsHandleCreated Then
                _scheduled = True
                BeginInvoke(New MethodInvoker(AddressOf EnsureBuilt))
            End If
        End Sub

        Friend Sub EnsureBuilt()
            _scheduled = False
            If _dirty AndAlso Not _owner.Initializing Then Rebuild()
        End Sub

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            EnsureBuilt()
        End Sub

        ''' <summary>
        ''' The grid is never bound to data. Mono's grid rebinds when the form first makes its binding
        ''' context (which a combo cell's editor asks for) and then jumps to the first cell; that is left out.
        ''' </summary>
        Protected Overrides Sub OnBindingContextChanged(e As EventArgs)
        End Sub

        Private Sub Rebuild()
            If IsCurrentCellInEditMode Then EndEdit()
            _dirty = False
            Dim was As Boolean = _syncing
            _syncing = True
            Try
                Rows.Clear()
                Columns.Clear()
                Dim s As SheetView = Sheet
                If s Is Nothing Then Return

                RowHeadersVisible = s.RowHeader.Visible
                If s.RowHeaderWidth >= 4 Then RowHeadersWidth = CInt(s.RowHeaderWidth)
                ColumnHeadersHeight = Math.Max(4, s.HeaderRowHeights.Sum(Function(h) If(h > 0, CInt(h), Font.Height + 7)))
                AllowUserToResizeColumns = s.Columns.Default.Resizable
                AllowUserToResizeRows = s.Rows.Default.Resizable
                Dim headerBack As Color = s.ColumnHeader.DefaultStyle.BackColor
                EnableHeadersVisualStyles = headerBack.IsEmpty
                If Not headerBack.IsEmpty Then ColumnHeadersDefaultCellStyle.BackColor = headerBack

                For c As Integer = 0 To s.ColumnCount - 1
                    Dim column As Column = s.Columns(c)
                    Dim shown As New DataGridViewColumn(New DataGridViewTextBoxCell()) With {
                        .HeaderText = s.HeaderText(c),
                        .SortMode = DataGridViewColumnSortMode.NotSortable,
                        .Visible = column.Visible,
                        .Resizable = If(column.Resizable, DataGridViewTriState.NotSet, DataGridViewTriState.False)}
                    If column.Width > 0 Then shown.Width = CInt(column.Width)
                    shown.DefaultCellStyle.Alignment = Alignment(column.HorizontalAlignment, column.VerticalAlignment)
                    Columns.Add(shown)
                Next

                Dim newRows As New List(Of DataGridViewRow)
                For r As Integer = 0 To s.RowCount - 1
                    Dim shown As New DataGridViewRow()
                    For c As Integer = 0 To s.ColumnCount - 1
                        shown.Cells.Add(s.GetCellType(r, c).CreateGridCell())
                    Next
                    shown.HeaderCell.Value = (r + 1).ToString()
                    If s.Rows(r).Height > 0 Then shown.Height = CInt(s.Rows(r).Height)
                    shown.Resizable = If(s.Rows(r).Resizable, DataGridViewTriState.NotSet, DataGridViewTriState.False)
                    newRows.Add(shown)
                Next
                If newRows.Count > 0 Then Rows.AddRange(newRows.ToArray())

                For r As Integer = 0 To s.RowCount - 1
                    For c As Integer = 0 To s.ColumnCount - 1
                        Dim cell As Cell = s.FindCell(CellArea.Data, r, c, False)
                        Rows(r).Cells(c).Value = s.GetCellType(r, c).ToGrid(If(cell Is Nothing, Nothing, cell.Value))
                    Next
                Next
                SelectActive()
            Finally
                _syncing = was
            End Try
        End Sub

        Private Shared Function Alignment(horizontal As CellHorizontalAlignment, vertical As CellVerticalAlignment) As DataGridViewContentAlignment
            Dim top As Boolean = vertical = CellVerticalAlignment.Top
            Select Case horizontal
                Case CellHorizontalAlignment.Left
                    Return If(top, DataGridViewContentAlignment.TopLeft, DataGridViewContentAlignment.MiddleLeft)
                Case CellHorizontalAlignment.Center
                    Return If(top, DataGridViewContentAlignment.TopCenter, DataGridViewContentAlignment.MiddleCenter)
                Case CellHorizontalAlignment.Right
                    Return If(top, DataGridViewContentAlignment.TopRight, DataGridViewContentAlignment.MiddleRight)
                Case Else
                    Return DataGridViewContentAlignment.NotSet
            End Select
        End Function

        ''' <summary>A cell's value changed in the sheet: the grid shows it.</summary>
        Friend Sub UpdateCell(row As Integer, column As Integer)
            If _syncing OrElse _dirty OrElse row < 0 OrElse column < 0 OrElse row >= RowCount OrElse column >= ColumnCount Then Return
            _syncing = True
            Try
                Rows(row).Cells(column).Value = Sheet.GetCellType(row, column).ToGrid(Sheet.Cells(row, column).Value)
                If IsCurrentCellInEditMode AndAlso CurrentCellAddress = New Point(column, row) Then RefreshEdit()
            Finally
                _syncing = False
            End Try
        End Sub

        ''' <summary>Moves the grid's current cell to the sheet's active cell.</summary>
        Friend Sub ShowActiveCell()
            If _inEvent > 0 Then
                Later(AddressOf ShowActiveCell)
                Return
            End If
            EnsureBuilt()
            If IsCurrentCellInEditMode Then EndEdit()
            Dim was As Boolean = _syncing
            _syncing = True
            Try
                SelectActive()
            Finally
                _syncing = was
            End Try
        End Sub

        Private Sub SelectActive()
            Dim r As Integer = Sheet.ActiveRowIndex
            Dim c As Integer = Sheet.ActiveColumnIndex
            If r >= 0 AndAlso r < RowCount AndAlso c >= 0 AndAlso c < ColumnCount AndAlso Columns(c).Visible Then
                CurrentCell = Rows(r).Cells(c)
            End If
        End Sub

        Friend Function SelectedRowIndexes() As IEnumerable(Of Integer)
            If _dirty Then Return Nothing
            Return SelectedCells.Cast(Of DataGridViewCell)().Select(Function(cell) cell.RowIndex).ToList()
        End Function

#End Region

#Region "What the user does"

        Protected Overrides Sub OnCurrentCellChanged(e As EventArgs)
            MyBase.OnCurrentCellChanged(e)
            Dim p As Point = CurrentCellAddress
            If _syncing OrElse _dirty OrElse Sheet Is Nothing OrElse p.X < 0 OrElse p.Y < 0 Then Return
            Handling(Sub() _owner.MoveActiveCell(p.Y, p.X, True))
        End Sub

        Private Function IsLocked(row As Integer, column As Integer) As Boolean
            Dim s As SheetView = Sheet
            Dim columnLocked As Boolean = s.Columns(column).Locked
            Dim cell As Cell = s.FindCell(CellArea.Data, row, column, False)
            Return If(cell Is Nothing, columnLocked, cell.IsLocked(columnLocked)) OrElse s.GetCellType(row, column).IsReadOnly
        End Function

        Protected Overrides Sub OnCellBeginEdit(e As DataGridViewCellCancelEventArgs)
            MyBase.OnCellBeginEdit(e)
            If _dirty OrElse IsLocked(e.RowIndex, e.ColumnIndex) Then
                e.Cancel = True
            Else
                _valueAtEditStart = Sheet.Cells(e.RowIndex, e.ColumnIndex).Value
            End If
        End Sub

        Protected Overrides Sub OnEditingControlShowing(e As DataGridViewEditingControlShowingEventArgs)
            MyBase.OnEditingControlShowing(e)
            Unhook()
            _editor = e.Control
            Dim p As Point = CurrentCellAddress
            Dim box As TextBox = TryCast(e.Control, TextBox)
            If box IsNot Nothing Then
                Dim text As TextCellType = TryCast(Sheet.GetCellType(p.Y, p.X), TextCellType)
                Dim was As Boolean = _syncing
                _syncing = True
                box.MaxLength = If(text IsNot Nothing AndAlso text.MaxLength > 0, text.MaxLength, 32767)
                box.PasswordChar = If(text IsNot Nothing, text.PasswordChar, ChrW(0))
                box.Text = Sheet.Cells(p.Y, p.X).Text
                If _owner.EditModeReplace Then box.SelectAll() Else box.SelectionStart = box.TextLength
                _syncing = was
            End If
            AddHandler _editor.TextChanged, AddressOf EditorTextChanged
            If TypeOf _editor Is ComboBox Then AddHandler CType(_editor, ComboBox).SelectedIndexChanged, AddressOf EditorTextChanged
            AddHandler _editor.DoubleClick, AddressOf EditorDoubleClick
            AddHandler _editor.GotFocus, AddressOf EditorFocusChanged
            AddHandler _editor.LostFocus, AddressOf EditorFocusChanged
            Handling(AddressOf _owner.RaiseEditModeOn)
        End Sub

        ''' <summary>While the user types, the sheet already holds what the text stands for.</summary>
        Private Sub EditorTextChanged(sender As Object, e As EventArgs)
            Dim p As Point = CurrentCellAddress
            If _syncing OrElse _dirty OrElse p.Y < 0 Then Return
            Dim value As Object = Nothing
            If Sheet.GetCellType(p.Y, p.X).FromGrid(_editor.Text, value) Then
                _syncing = True
                Try
                    Sheet.Cells(p.Y, p.X).Value = value
                Finally
                    _syncing = False
                End Try
            End If
            Handling(Sub() _owner.RaiseEditChange(p.Y, p.X))
        End Sub

        ''' <summary>A double click in a cell being edited is a double click on the cell.</summary>
        Private Sub EditorDoubleClick(sender As Object, e As EventArgs)
            Handling(AddressOf _owner.RaiseCellDoubleClick)
        End Sub

        ''' <summary>
        ''' When the active cell moves, the grid takes the focus back from the editor before the editor is
        ''' removed; Mono otherwise hands it to the form's next control for a moment. Not when the focus is
        ''' leaving the grid anyway.
        ''' </summary>
        Protected Overrides Sub OnCellValidating(e As DataGridViewCellValidatingEventArgs)
            If Not _leaving AndAlso _editor IsNot Nothing AndAlso _editor.ContainsFocus Then Focus()
            MyBase.OnCellValidating(e)
        End Sub

        Protected Overrides Sub OnLeave(e As EventArgs)
            _leaving = True
            Try
                MyBase.OnLeave(e)
            Finally
                _leaving = False
            End Try
            Later(AddressOf RefocusForm)
        End Sub

        ''' <summary>
        ''' Mono drops the keyboard focus when the grid's open editor is removed as the focus leaves it; the
        ''' control the form made active gets it back.
        ''' </summary>
        Private Sub RefocusForm()
            Dim form As Form = FindForm()
            If form IsNot Nothing AndAlso form.ActiveControl IsNot Nothing AndAlso Not ContainsFocus AndAlso Not form.ActiveControl.ContainsFocus Then
                form.ActiveControl.Focus()
            End If
        End Sub

        Private Sub EditorFocusChanged(sender As Object, e As EventArgs)
            _owner.FocusMoved()
        End Sub

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            _owner.FocusMoved()
        End Sub

        Protected Overrides Sub OnLostFocus(e As EventArgs)
            MyBase.OnLostFocus(e)
            _owner.FocusMoved()
        End Sub

        Protected Overrides Sub OnCellEndEdit(e As DataGridViewCellEventArgs)
            MyBase.OnCellEndEdit(e)
            Unhook()
            _editor = Nothing
        End Sub

        Private Sub Unhook()
            If _editor Is Nothing Then Return
            RemoveHandler _editor.TextChanged, AddressOf EditorTextChanged
            RemoveHandler _editor.DoubleClick, AddressOf EditorDoubleClick
            RemoveHandler _editor.GotFocus, AddressOf EditorFocusChanged
            RemoveHandler _editor.LostFocus, AddressOf EditorFocusChanged
            If TypeOf _editor Is ComboBox Then RemoveHandler CType(_editor, ComboBox).SelectedIndexChanged, AddressOf EditorTextChanged
        End Sub

        ''' <summary>Check and combo cells take a choice at once, not only when the cell is left.</summary>
        Protected Overrides Sub OnCurrentCellDirtyStateChanged(e As EventArgs)
            MyBase.OnCurrentCellDirtyStateChanged(e)
            If IsCurrentCellDirty AndAlso (TypeOf CurrentCell Is DataGridViewCheckBoxCell OrElse TypeOf CurrentCell Is DataGridViewComboBoxCell) Then
                CommitEdit(DataGridViewDataErrorContexts.Commit)
            End If
        End Sub

        ''' <summary>
        ''' An edit is committed: the sheet takes the value and the grid shows it as the cell type
        ''' formats it. Text that is no value of the type (or out of range) brings back the value the
        ''' cell had before the edit.
        ''' </summary>
        Protected Overrides Sub OnCellValueChanged(e As DataGridViewCellEventArgs)
            MyBase.OnCellValueChanged(e)
            If _syncing OrElse _dirty OrElse e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
            Dim type As CellTypeBase = Sheet.GetCellType(e.RowIndex, e.ColumnIndex)
            Dim cell As Cell = Sheet.Cells(e.RowIndex, e.ColumnIndex)
            Dim value As Object = Nothing
            _syncing = True
            Try
                cell.Value = If(type.FromGrid(Rows(e.RowIndex).Cells(e.ColumnIndex).Value, value), value, _valueAtEditStart)
                Rows(e.RowIndex).Cells(e.ColumnIndex).Value = type.ToGrid(cell.Value)
            Finally
                _syncing = False
            End Try
            If Not Object.Equals(cell.Value, _valueAtEditStart) Then _owner.RaiseChange(e.RowIndex, e.ColumnIndex)
        End Sub

        ''' <summary>A value the grid cell cannot show (a combo value not in its list) shows as blank, without a message.</summary>
        Protected Overrides Sub OnDataError(displayErrorDialogIfNoHandler As Boolean, e As DataGridViewDataErrorEventArgs)
            e.ThrowException = False
        End Sub

        Protected Overrides Sub OnCellContentClick(e As DataGridViewCellEventArgs)
            MyBase.OnCellContentClick(e)
            If e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 AndAlso TypeOf Rows(e.RowIndex).Cells(e.ColumnIndex) Is DataGridViewButtonCell Then
                Handling(Sub() _owner.RaiseButtonClicked(e.RowIndex, e.ColumnIndex))
            End If
            ' Mono raises no dirty-state change for a check cell: the tick is taken here.
            If e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 AndAlso TypeOf Rows(e.RowIndex).Cells(e.ColumnIndex) Is DataGridViewCheckBoxCell Then
                CommitEdit(DataGridViewDataErrorContexts.Commit)
            End If
        End Sub

        Protected Overrides Sub OnCellDoubleClick(e As DataGridViewCellEventArgs)
            MyBase.OnCellDoubleClick(e)
            If e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 Then Handling(AddressOf _owner.RaiseCellDoubleClick)
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            _owner.RaiseMouseDown(e)
        End Sub

        Protected Overrides Sub OnColumnWidthChanged(e As DataGridViewColumnEventArgs)
            MyBase.OnColumnWidthChanged(e)
            If Not _syncing AndAlso Not _dirty Then Sheet.Columns(e.Column.Index).KeepWidth(e.Column.Width)
        End Sub

        ' Keys: the spread's KeyDown sees them first; then the spread's input map; then the grid's own handling.
        Protected Overrides Function IsInputKey(keyData As Keys) As Boolean
            Dim action As SpreadActions
            Return _owner.TryGetAction(keyData, action) OrElse MyBase.IsInputKey(keyData)
        End Function

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            Handling(Sub() _owner.RaiseKeyDown(e))
            If e.Handled Then Return
            Dim action As SpreadActions
            If _owner.TryGetAction(e.KeyData, action) Then
                If action <> SpreadActions.None Then DoAction(action)
                e.Handled = True
                Return
            End If
            If ComboKey(e.KeyData) Then
                e.Handled = True
                Return
            End If
            MyBase.OnKeyDown(e)
        End Sub

        ''' <summary>
        ''' Up/Down (with or without Alt) in a combo cell are the combo's own: Mono's grid passes them on
        ''' to the grid after the combo has used them, and the grid would move to another row.
        ''' </summary>
        Private Function ComboKey(keyData As Keys) As Boolean
            Dim key As Keys = keyData And Not Keys.Alt
            Return TypeOf EditingControl Is ComboBox AndAlso (key = Keys.Down OrElse key = Keys.Up)
        End Function

        ''' <summary>
        ''' Keys typed into a cell's editor go to the form's key preview first (the forms' function keys);
        ''' Mono's grid keeps them from it otherwise. When the form's handling of the key ends the edit
        ''' (a message box, the active cell moved), the key is done.
        ''' </summary>
        Protected Overrides Function ProcessKeyPreview(ByRef m As Message) As Boolean
            Dim editor As Control = _editor
            Dim previewed As Boolean = editor IsNot Nothing AndAlso editor.ContainsFocus
            If previewed AndAlso (_owner.PreviewKey(m) OrElse _editor IsNot editor) Then Return True
            If IsDisposed Then Return True ' the form closed on the key
            _owner.KeyPreviewed = previewed
            Try
                Return MyBase.ProcessKeyPreview(m)
            Finally
                _owner.KeyPreviewed = False
            End Try
        End Function

        ''' <summary>Keys typed into a cell's editor reach the grid here.</summary>
        Protected Overrides Function ProcessDialogKey(keyData As Keys) As Boolean
            Dim action As SpreadActions
            If _editor IsNot Nothing AndAlso _editor.ContainsFocus AndAlso _owner.TryGetAction(keyData, action) AndAlso action <> SpreadActions.None Then
                DoAction(action)
                Return True
            End If
            Return MyBase.ProcessDialogKey(keyData)
        End Function

        ''' <summary>Moves to the next (or previous) shown column, wrapping to the next (previous) row; Advance at the sheet's edge.</summary>
        Private Sub DoAction(action As SpreadActions)
            Dim p As Point = CurrentCellAddress
            If p.Y < 0 OrElse ColumnCount = 0 Then Return
            Dim stepBy As Integer = If(action = SpreadActions.MoveToNextColumnWrap, 1, -1)
            Dim r As Integer = p.Y, c As Integer = p.X
            Do
                c += stepBy
                If c >= ColumnCount Then c = 0 : r += 1
                If c < 0 Then c = ColumnCount - 1 : r -= 1
                If r < 0 OrElse r >= RowCount Then
                    Handling(AddressOf _owner.RaiseAdvance)
                    Return
                End If
            Loop Until Columns(c).Visible
            CurrentCell = Rows(r).Cells(c)
        End Sub

#End Region

#Region "Painting"

        ''' <summary>Colours and fonts from the sheet (cell, else row, else column) and hidden password text.</summary>
        Protected Overrides Sub OnCellFormatting(e As DataGridViewCellFormattingEventArgs)
            MyBase.OnCellFormatting(e)
            Dim s As SheetView = Sheet
            If _dirty OrElse s Is Nothing OrElse e.RowIndex < 0 OrElse e.ColumnIndex < 0 OrElse e.RowIndex >= s.RowCount OrElse e.ColumnIndex >= s.ColumnCount Then Return
            Dim cell As Cell = s.FindCell(CellArea.Data, e.RowIndex, e.ColumnIndex, False)
            Dim back As Color = If(cell Is Nothing, Color.Empty, cell.BackColor)
            If back.IsEmpty Then back = s.Rows(e.RowIndex).BackColor
            If back.IsEmpty Then back = s.Columns(e.ColumnIndex).BackColor
            If Not back.IsEmpty Then e.CellStyle.BackColor = back
            If cell IsNot Nothing AndAlso Not cell.ForeColor.IsEmpty Then e.CellStyle.ForeColor = cell.ForeColor
            If cell IsNot Nothing AndAlso cell.Font IsNot Nothing Then e.CellStyle.Font = cell.Font
            Dim text As TextCellType = TryCast(s.GetCellType(e.RowIndex, e.ColumnIndex), TextCellType)
            If text IsNot Nothing AndAlso text.PasswordChar <> ChrW(0) AndAlso TypeOf e.Value Is String Then
                e.Value = New String(text.PasswordChar, CStr(e.Value).Length)
                e.FormattingApplied = True
            End If
        End Sub

        ''' <summary>A button cell's Picture is drawn on its button.</summary>
        Protected Overrides Sub OnCellPainting(e As DataGridViewCellPaintingEventArgs)
            MyBase.OnCellPainting(e)
            If _dirty OrElse e.RowIndex < 0 OrElse e.ColumnIndex < 0 OrElse Sheet Is Nothing Then Return
            Dim button As ButtonCellType = TryCast(Sheet.GetCellType(e.RowIndex, e.ColumnIndex), ButtonCellType)
            If button Is Nothing OrElse button.Picture Is Nothing Then Return
            e.Paint(e.ClipBounds, DataGridViewPaintParts.All)
            Dim image As Image = button.Picture
            e.Graphics.DrawImage(image, e.CellBounds.Left + (e.CellBounds.Width - image.Width) \ 2,
                                 e.CellBounds.Top + (e.CellBounds.Height - image.Height) \ 2, image.Width, image.Height)
            e.Handled = True
        End Sub

#End Region

    End Class

End Namespace
