' Holds Win32 declarations and a managed replacement for the Windows ini-file calls. The user32
' imports and menu constants work on a window's system menu and keyboard state. The ini path runs
' through ReadProfile, which loads the whole file as lines in code page 932, and FindProfileKey,
' which finds the key inside its section. GetPrivateProfileString returns the value found there,
' and WritePrivateProfileString edits the line list and rewrites the file. The IME and message
' constants and the public fields at the end are module-wide state shared by every caller.
Imports System.Runtime.InteropServices

Module yc_API

#Region "程式定義 : unmanaged code"

    '##########################################################
    '## 禁止表單可被關閉 (只有"結束"按鈕可被使用)
    '##########################################################

    ' --- 定義可用的 unmanaged code ---
    Public Declare Function GetSystemMenu Lib "user32.DLL" (ByVal hwnd As IntPtr, _
            ByVal bRevert As Boolean) As IntPtr

    ''' <summary>
    ''' With MF_BYCOMMAND the position argument is a command id such as SC_CLOSE, while
    ''' MF_BYPOSITION makes it a zero-based index into the menu.
    ''' </summary>
    Public Declare Function RemoveMenu Lib "user32.DLL" (ByVal hMenu As IntPtr, _
            ByVal nPosition As UInteger, _
            ByVal wFlags As UInteger) As Long

    Public Declare Function AppendMenu Lib "user32.DLL" (ByVal hMenu As IntPtr, _
            ByVal wFlags As UInteger, _
            ByVal wIDNewItem As IntPtr, _
            ByVal lpNewItem As String) As Long

    Public Declare Function DrawMenuBar Lib "user32.DLL" (ByVal hWnd As IntPtr) As Boolean

    Public Declare Function GetMenuItemCount Lib "user32.DLL" (ByVal hMenu As IntPtr) As Integer

    Public Declare Function GetSubMenu Lib "user32.DLL" (ByVal hMenu As IntPtr, _
                ByVal nPos As Integer) As IntPtr

    Public Declare Function DeleteMenu Lib "user32.DLL" (ByVal hMenu As IntPtr, _
        ByVal nPosition As UInteger, _
        ByVal wFlags As UInteger) As Long

    Public Declare Function InsertMenu Lib "user32.DLL" (ByVal hMenu As IntPtr, _
                                            ByVal nPosition As UInteger, _
                                            ByVal wFlags As UInteger, _
                                            ByVal wIDNewItem As IntPtr, _
                                            ByVal lpNewItem As String) As Long

    ''' <summary>
    ''' The Win32 call fills one byte per virtual key, so the caller must pass an array of 256
    ''' bytes.
    ''' </summary>
    Public Declare Function GetKeyboardState Lib "user32.DLL" (ByVal pbKeyState() As Byte) As Long

    Public Const MF_BYCOMMAND As UInteger = &H0
    Public Const MF_BYPOSITION As Integer = &H400
    Public Const SC_CLOSE As UInteger = &HF060
    Public Const MF_REMOVE As Integer = &H1000


    '##########################################################
    '## Windows 檔案 INI 讀寫
    '##########################################################

    ' The Windows profile API (KERNEL32) can't be had under Mono: these two read and write the
    ' ini file themselves, in Shift_JIS like the Windows API, with the same arguments.
    Public Function GetPrivateProfileString(ByVal lpAppName As String, _
    ByVal lpKeyName As String, _
    ByVal lpDefault As String, _
    ByRef lpReturnedString As String, _
    ByVal nSize As Integer, _
    ByVal iniFilename As String) As Integer
        ' A missing file gives an empty list, so no key is found and lpDefault is returned.
        Dim lines As List(Of String) = ReadProfile(iniFilename)
        Dim index As Integer = FindProfileKey(lines, lpAppName, lpKeyName)
        Dim value As String = lpDefault
        ' Only the text after the first '=' is kept, trimmed, so "Port = 8080 " yields "8080".
        If index >= 0 Then value = lines(index).Substring(lines(index).IndexOf("="c) + 1).Trim
        ' nSize counts a terminating null as the Windows buffer does, so nSize 4 keeps three
        ' characters. nSize must be at least 1 or Substring throws.
        If value.Length > nSize - 1 Then value = value.Substring(0, nSize - 1)
        ' The null is appended for callers that cut the result at vbNullChar, but the returned
        ' count leaves it out.
        lpReturnedString = value & vbNullChar
        Return value.Length
    End Function

    Public Function WritePrivateProfileString(ByVal lpApplicationName As String, _
     ByVal lpKeyName As String, _
     ByVal lpString As String, _
     ByVal lpFileName As String) As Int32
        Dim lines As List(Of String) = ReadProfile(lpFileName)
        Dim section As Integer = lines.FindIndex(Function(l) String.Equals(l.Trim, "[" & lpApplicationName & "]", StringComparison.OrdinalIgnoreCase))
        ' The key index is taken before a new section is appended; appending at the end shifts no
        ' lines, so the index stays valid.
        Dim index As Integer = FindProfileKey(lines, lpApplicationName, lpKeyName)
        If section < 0 Then
            ' Deleting from a section that does not exist changes nothing, and the file is not
            ' written.
            If lpKeyName Is Nothing OrElse lpString Is Nothing Then Return 1
            lines.Add("[" & lpApplicationName & "]")
            section = lines.Count - 1
        End If
        Dim sectionEnd As Integer = lines.FindIndex(section + 1, Function(l) l.Trim.StartsWith("["))
        If sectionEnd < 0 Then sectionEnd = lines.Count
        If lpKeyName Is Nothing Then
            ' A null key removes the header together with every line up to sectionEnd.
            lines.RemoveRange(section, sectionEnd - section)
        ElseIf lpString Is Nothing Then
            If index >= 0 Then lines.RemoveAt(index)
        ElseIf index >= 0 Then
            lines(index) = lpKeyName & "=" & lpString
        Else
            lines.Insert(sectionEnd, lpKeyName & "=" & lpString)
        End If
        ' Every call rewrites the whole file, and edited lines lose their old spacing around '='.
        IO.File.WriteAllLines(lpFileName, lines, Text.Encoding.GetEncoding(932))
        Return 1
    End Function

    Private Function ReadProfile(ByVal fileName As String) As List(Of String)
        If Not IO.File.Exists(fileName) Then Return New List(Of String)
        Return New List(Of String)(IO.File.ReadAllLines(fileName, Text.Encoding.GetEncoding(932)))
    End Function

    ''' <summary>
    ''' The line index of the key in the section, or -1.
    ''' </summary>
    Private Function FindProfileKey(ByVal lines As List(Of String), ByVal section As String, ByVal key As String) As Integer
        ' inSection is reset at every header, so a section name that appears twice is searched in
        ' both places, and the first match wins.
        Dim inSection As Boolean = False
        For i As Integer = 0 To lines.Count - 1
            Dim line As String = lines(i).Trim
            If line.StartsWith("[") Then
                inSection = String.Equals(line, "[" & section & "]", StringComparison.OrdinalIgnoreCase)
            ElseIf inSection AndAlso key IsNot Nothing AndAlso line.Contains("=") AndAlso _
                String.Equals(line.Substring(0, line.IndexOf("="c)).Trim, key, StringComparison.OrdinalIgnoreCase) Then
                Return i
            End If
        Next
        Return -1
    End Function

    ''' <summary>
    ''' The empty body is never run; the attribute sends calls to KERNEL32, not to the managed
    ''' parser above.
    ''' </summary>
    <DllImport("KERNEL32.DLL", EntryPoint:="GetPrivateProfileInt", CharSet:=CharSet.Auto)> _
    Public Function GetPrivateProfileInt(ByVal lpApplicationName As String, _
     ByVal lpKeyName As String, _
     ByVal nDefault As Int32, _
     ByVal lpFileName As String) As Int32
    End Function

    '##########################################################
    '## 輸入法設為半形英數
    '##########################################################

    Public Const WM_IME_COMPOSITION = &H10F
    Public Const GCS_RESULTREADSTR = &H200
    Public Const GCS_RESULTSTR = &H800

    Public Const WM_KEYUP = &H101
    Public Const WM_CHAR = &H102
    Public Const GWL_WNDPROC = -4
    Public Const g_cnsConvMode As Long = 24

    ''' <summary>
    ''' These are module fields, so each one holds a single value shared across the whole program.
    ''' </summary>
    Public g_lngSubHwnd As Long
    Public g_lngPrevWndFunc As Integer
    Public g_blnPoneticSW As Boolean
    Public g_blnDupSW As Boolean
#End Region

End Module
