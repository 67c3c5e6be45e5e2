' Wraps the Windows Forms folder, open-file and save-file dialogs in shared functions. Each one
' shows a modal dialog and, only when the user confirms with OK, writes the chosen path into the
' ByRef argument and returns True. Cancelling leaves the caller's path untouched and returns
' False. Two helpers return the bare file name or the directory of a path, or an empty string
' instead of throwing.
Imports System.Windows.Forms

Public Class Folder

#Region " フォルダ指定 "

    ''' <summary>
    ''' The incoming path preselects a folder in the dialog, so callers can seed it with the last
    ''' chosen folder.
    ''' </summary>
    Public Shared Function GetPath(ByRef path As String, Optional ByVal title As String = "フォルダを指定してください。") As Boolean
        Dim folderDlg As FolderBrowserDialog
        folderDlg = New FolderBrowserDialog

        folderDlg.Description = title
        folderDlg.SelectedPath = path
        folderDlg.ShowNewFolderButton = True

        If folderDlg.ShowDialog = DialogResult.OK Then
            path = folderDlg.SelectedPath
            Return True
        Else
            Return False
        End If
    End Function
#End Region

#Region " ファイル指定 "

    Public Shared Function GetFilePath(ByRef path As String, _
                                       ByVal sInitialDirectory As String, _
                                       ByVal sFilter As String, _
                                       Optional ByVal title As String = "ファイルを指定してください。") As Boolean
        Dim oDlg As OpenFileDialog
        oDlg = New OpenFileDialog
        ' Any exception raised while configuring or showing the dialog is swallowed, so the
        ' function ends with this False and path unchanged.
        GetFilePath = False
        Try
            oDlg.Title = title
            oDlg.InitialDirectory = sInitialDirectory
            oDlg.FileName = ""
            oDlg.Filter = sFilter
            ' FilterIndex counts the description|pattern pairs of sFilter from 1, so with
            ' "Text|*.txt|All|*.*" the All entry is preselected.
            oDlg.FilterIndex = 2
            oDlg.RestoreDirectory = True
            oDlg.Multiselect = False
            oDlg.ShowHelp = False
            oDlg.ShowReadOnly = False
            oDlg.ReadOnlyChecked = False

            If oDlg.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                path = oDlg.FileName
                Return True
            End If
        Catch ex As Exception
        Finally
            ' Disposing in Finally releases the dialog on OK, cancel and exception alike.
            oDlg.Dispose()
        End Try
    End Function

    Public Shared Function GetFileNameWithoutExtension(ByVal path As String) As String
        GetFileNameWithoutExtension = String.Empty
        Try
            ' For "C:\data\report.txt" this yields "report"; a rejected path goes to the Catch and
            ' returns an empty string.
            GetFileNameWithoutExtension = System.IO.Path.GetFileNameWithoutExtension(path)
        Catch ex As Exception
            GetFileNameWithoutExtension = String.Empty
        Finally

        End Try
    End Function

    Public Shared Function GetDirName(ByVal path As String) As String
        GetDirName = String.Empty
        Try
            ' For "C:\data\report.txt" this yields "C:\data".
            GetDirName = System.IO.Path.GetDirectoryName(path)
        Catch ex As Exception
            GetDirName = String.Empty
        Finally

        End Try
    End Function

#End Region

#Region " 保存ファイル指定 "

    Public Shared Function GetSaveFilePath(ByRef path As String, _
                                           ByVal sInitialDirectory As String, _
                                           ByVal sFilter As String, _
                                           Optional ByVal title As String = "ファイルを指定してください。") As Boolean
        Dim oDlg As SaveFileDialog
        oDlg = New SaveFileDialog
        GetSaveFilePath = False
        Try
            oDlg.Title = title
            oDlg.InitialDirectory = sInitialDirectory
            oDlg.FileName = ""
            oDlg.Filter = sFilter
            oDlg.FilterIndex = 2
            oDlg.RestoreDirectory = True
            oDlg.ShowHelp = False
            ' With both checks off, the user may type a name for a file or folder that does not
            ' exist yet.
            oDlg.CheckFileExists = False
            oDlg.CheckPathExists = False

            If oDlg.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                path = oDlg.FileName
                Return True
            End If
        Catch ex As Exception
        Finally
            oDlg.Dispose()
        End Try
    End Function

#End Region

End Class
