Imports System.IO
Imports System.Reflection

''' <summary>
''' Drives forms as a user does. Keys go in as window messages through the control's own key
''' handling (PreProcessMessage, then WndProc), since SendKeys finds no active window under Xvfb
''' without a window manager.
''' </summary>
Public Module Ui

    Private Const WM_KEYDOWN As Integer = &H100
    Private Const WM_CHAR As Integer = &H102
    Private ReadOnly WndProc As MethodInfo = GetType(Control).GetMethod("WndProc", BindingFlags.NonPublic Or BindingFlags.Instance)

    Private Sub Send(ByVal box As Control, ByVal msg As Integer, ByVal wParam As Integer)
        Dim m As Message = Message.Create(box.Handle, msg, New IntPtr(wParam), IntPtr.Zero)
        If msg = WM_CHAR OrElse Not box.PreProcessMessage(m) Then
            WndProc.Invoke(box, New Object() {m})
        End If
        Application.DoEvents()
    End Sub

    Public Sub Type(ByVal box As Control, ByVal text As String)
        For Each c As Char In text
            Send(box, WM_CHAR, AscW(c))
        Next
    End Sub

    Public Sub Press(ByVal box As Control, ByVal key As Keys)
        Send(box, WM_KEYDOWN, key)
    End Sub

    Public Sub Pump()
        For i As Integer = 1 To 5
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Next
    End Sub

    ''' <summary>
    ''' The program reads its files (icons, ini, menus, templates) beside its exe; under the test
    ''' runner that is the runner's folder, so the program's files are copied there once.
    ''' </summary>
    Public Sub ProgramFiles()
        Dim source As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "program")
        For Each file As String In Directory.GetFiles(source, "*", SearchOption.AllDirectories)
            Dim target As String = Path.Combine(Application.StartupPath, file.Substring(source.Length + 1))
            Directory.CreateDirectory(Path.GetDirectoryName(target))
            IO.File.Copy(file, target, True)
        Next
    End Sub

End Module
