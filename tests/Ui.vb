Imports System.IO
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports MySqlDB
Imports Xunit

''' <summary>
''' Drives forms as a user does. Keys go in as window messages through the control's own key
''' handling (PreProcessMessage, then WndProc), since SendKeys finds no active window under Xvfb
''' without a window manager.
''' </summary>
Public Module Ui

    Private Const WM_KEYDOWN As Integer = &H100
    Private Const WM_CHAR As Integer = &H102
    Private Const WM_LBUTTONDOWN As Integer = &H201
    Private Const WM_LBUTTONUP As Integer = &H202
    Private Const WM_LBUTTONDBLCLK As Integer = &H203
    Private ReadOnly WndProc As MethodInfo = GetType(Control).GetMethod("WndProc", BindingFlags.NonPublic Or BindingFlags.Instance)

    Private Sub Send(ByVal box As Control, ByVal msg As Integer, ByVal wParam As Integer, Optional ByVal lParam As Integer = 0)
        Dim m As Message = Message.Create(box.Handle, msg, New IntPtr(wParam), New IntPtr(lParam))
        If msg = WM_CHAR OrElse Not box.PreProcessMessage(m) Then
            WndProc.Invoke(box, New Object() {m})
        End If
        Application.DoEvents()
    End Sub

    ''' <summary>Runs the statements in one command; they must succeed.</summary>
    Public Sub Run(ParamArray sqls() As String)
        Dim cmd As SqlserCommand = SqlDB.GetCommand()
        For Each sql As String In sqls
            cmd.AddQuery(sql)
        Next
        Assert.Equal(SqlDB.SqlStatus.OK, cmd.Execute())
    End Sub

    ''' <summary>The one control of that name below the parent.</summary>
    Public Function Find(Of T As Control)(ByVal parent As Control, ByVal name As String) As T
        Return CType(parent.Controls.Find(name, True).Single(), T)
    End Function

    Public Sub Type(ByVal box As Control, ByVal text As String)
        For Each c As Char In text
            Send(box, WM_CHAR, AscW(c))
        Next
    End Sub

    Public Sub Press(ByVal box As Control, ByVal key As Keys)
        Send(box, WM_KEYDOWN, key)
    End Sub

    ''' <summary>
    ''' Clicks (or double-clicks) a cell of a spread with the mouse. The pointer is put there too,
    ''' since Mono's grid finds the cell of a double click where the pointer is.
    ''' </summary>
    Public Sub Click(ByVal spread As FarPoint.Win.Spread.FpSpread, ByVal row As Integer, ByVal column As Integer, Optional ByVal twice As Boolean = False)
        Dim grid As DataGridView = CType(spread.Controls(0), DataGridView)
        Dim cell As Rectangle = grid.GetCellDisplayRectangle(column, row, False)
        Dim at As New Point(cell.X + cell.Width \ 2, cell.Y + cell.Height \ 2)
        Cursor.Position = grid.PointToScreen(at)
        Dim msgs() As Integer = If(twice, {WM_LBUTTONDOWN, WM_LBUTTONUP, WM_LBUTTONDBLCLK, WM_LBUTTONUP}, {WM_LBUTTONDOWN, WM_LBUTTONUP})
        For Each msg As Integer In msgs
            Send(grid, msg, If(msg = WM_LBUTTONUP, 0, 1), (at.Y << 16) Or at.X)
            If grid.IsDisposed Then Return
        Next
    End Sub

    ''' <summary>
    ''' Runs show, which opens a modal dialog, and does the action in the dialog (the first shown
    ''' form of type T) once it is open: the dialog's own message loop runs the timer that finds it,
    ''' so the action works in it as the user does. Should the action fail, the dialog is closed and
    ''' the failure is thrown once show has returned.
    ''' </summary>
    Public Sub WhenShown(Of T As Form)(ByVal show As Action, ByVal action As Action(Of T))
        Dim failure As Exception = Nothing
        OnceOpen(Of T)(Sub(frm)
                           Try
                               action(frm)
                           Catch ex As Exception
                               failure = ex
                               frm.Close()
                           End Try
                       End Sub, Function(frm) True)
        show()
        If failure IsNot Nothing Then ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>Answers the next message box with this caption; the list gets the caption once it is answered.</summary>
    Public Function Answer(ByVal caption As String, ByVal result As DialogResult) As List(Of String)
        Dim answered As New List(Of String)
        OnceOpen(Of Form)(Sub(box)
                              answered.Add(box.Text)
                              box.DialogResult = result
                          End Sub, Function(f) f.Text = caption AndAlso f.GetType().Name = "MessageBoxForm")
        Return answered
    End Function

    ''' <summary>
    ''' Whether a form's Shown event has been raised (Mono keeps it in this field). A form is already
    ''' Visible during its Load, and the lookups search from Load and pump messages while they fill
    ''' the list, so Visible alone would let the action in too early.
    ''' </summary>
    Private ReadOnly ShownRaised As FieldInfo = GetType(Form).GetField("shown_raised", BindingFlags.NonPublic Or BindingFlags.Instance)

    Private Sub OnceOpen(Of T As Form)(ByVal action As Action(Of T), ByVal fits As Func(Of T, Boolean))
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   Dim frm As T = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(f) CBool(ShownRaised.GetValue(f)) AndAlso fits(f))
                                   If frm Is Nothing Then Return
                                   timer.Dispose()
                                   action(frm)
                               End Sub
        timer.Start()
    End Sub

    Public Sub Pump()
        For i As Integer = 1 To 5
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Next
    End Sub

    ''' <summary>
    ''' The program reads its files (icons, ini, menus, templates) beside its exe; under the test
    ''' runner that is the runner's folder, so the program's files (copied with mestimate.exe into
    ''' the tests' folder) are copied there.
    ''' </summary>
    Public Sub ProgramFiles()
        Dim source As String = AppDomain.CurrentDomain.BaseDirectory
        Dim files = Directory.GetFiles(source, "*.ini").Concat(Directory.GetFiles(source, "mestimate_*.xml")) _
            .Concat(Directory.GetFiles(Path.Combine(source, "icon"))).Concat(Directory.GetFiles(Path.Combine(source, "xlsx")))
        For Each file As String In files
            Dim target As String = Path.Combine(Application.StartupPath, file.Substring(source.Length).TrimStart("/"c))
            Directory.CreateDirectory(Path.GetDirectoryName(target))
            IO.File.Copy(file, target, True)
        Next
    End Sub

End Module
