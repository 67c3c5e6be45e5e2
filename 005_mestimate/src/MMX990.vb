' Lists printed reports with their paper size and printer driver, read from Printer.ini in the
' application's startup folder, and lets the user change each report's driver. The 一覧 section
' holds COUNT and keys "01", "02" and so on naming each report, and each report name is itself a
' section holding PAPERSIZE and DRIVER. On load, ProcessCancel triggers the read that fills the
' sheet. A row's button opens MMX990_ITEM with that row's values, and the chosen driver is written
' straight back to the ini file. Save, delete, view, print and page moves do no work here beyond
' returning True.
Option Strict On
Option Explicit On
Imports CommonForm

Public Class MMX990
#Region "定数定義"
    ''' <summary>
    ''' Column indices of spdSheet in display order (NO = 0 through BTN = 4); ProcessDisplay and the
    ''' button handler address cells by these values, so they must match the sheet's column layout.
    ''' </summary>
    Public Enum SpdCol As Integer
        NO
        RPTNAME
        PAPER
        DRIVER
        BTN
    End Enum

#End Region
#Region "変数定義"

    ''' <summary>
    ''' INIファイルのパス名
    ''' </summary>
    Dim INI_PATH As String = System.Windows.Forms.Application.StartupPath & "\Printer.ini"

#End Region
#Region "画面イベント"

    ''' <summary>
    ''' Form.Load 時の処理
    ''' </summary>
    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Order matters: keys and sheet format are set before ProcessCancel loads the rows, and
        ' key enabling runs after loading. Any exception skips the remaining steps and is only
        ' reported.
        Try
            SetFuncKeyProperty()                 ' Function キーのプロパティを設定する
            InitializeControl()                  ' コントロールの初期化
            ProcessCancel()                      ' 表示データを取得
            ChangeFuncKeyEnabled()               ' Function キーの制御
            InitializeForm()                     ' クリア処理

        Catch ex As Exception
            MyMessage.MessageManager.ExceptionMsg(ex)
        Finally

        End Try

    End Sub

    ''' <summary>
    ''' Form.Shown 時の処理
    ''' </summary>
    Private Sub Form_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        'フォーカスの設定
        If spdSheet.RowCount > 0 Then
            ' Runs only when ProcessDisplay produced rows, so an empty COUNT leaves focus and
            ' highlighting untouched.
            spdSheet.Rows(spdSheet.ActiveRowIndex).BackColor = Me.ColorInfo.InputFocusColor
            spdSheet.SetActiveCell(0, 0)
            spdList.Focus()
        End If
    End Sub
#End Region
#Region "マスタフォーム関係のICommonProcessをオーバーライド"

    ''' <summary>
    ''' Function キーのプロパティを設定
    ''' </summary>
    Protected Overrides Sub SetFuncKeyProperty()

        ' Function キーを表示する
        Me.FuncBackVisible = True               '前ﾍﾟｰｼﾞKey
        Me.FuncNextVisible = True               '次ﾍﾟｰｼﾞKey
        Me.FuncSaveVisible = True               '登録Key
        Me.FuncDeleteVisible = True             '削除Key
        Me.FuncViewVisible = True               '検索Key
        Me.FuncPrintVisible = True               '印刷Key
        Me.FuncCancelVisible = True               '中止Key
        Me.FuncCloseVisible = True               '終了Key

    End Sub

    ''' <summary>
    ''' コントロール初期化
    ''' </summary>
    Protected Overrides Sub InitializeControl()
        ' コントロールの書式設定
        SetControlFormat()

        '表示行初期設定
        SetSpreadSheet()

        ' コンボボックスへのアイテム設定
        SetComboItem()

    End Sub

    ''' <summary>
    ''' コントロールの書式設定
    ''' </summary>
    Protected Overrides Sub SetControlFormat()
    End Sub

    ''' <summary>
    ''' Spreadシートの書式設定
    ''' </summary>
    Protected Overrides Sub SetSpreadSheet()
        ' Fixed row and column sizes keep the 25-point row height set in ProcessDisplay from being
        ' changed by the user.
        spdSheet.Columns.Default.Resizable = False
        spdSheet.Rows.Default.Resizable = False
    End Sub

    ''' <summary>
    ''' コンボボックスへのアイテム設定
    ''' </summary>
    Protected Overrides Sub SetComboItem()
    End Sub

    ''' <summary>
    ''' 画面のFunctionキー制御
    ''' </summary>
    Protected Overrides Sub ChangeFuncKeyEnabled()

        ' Both branches set the same states, so in either display status only the close key is
        ' enabled.
        If Me.FormDisplayStatus = DisplayStatus.NotDisplay Then        ' 通常時のFuncキー制御
            FuncBackEnabled = False              '前ﾍﾟｰｼﾞKey
            FuncNextEnabled = False              '次ﾍﾟｰｼﾞKey
            FuncSaveEnabled = False              '登録Key
            FuncDeleteEnabled = False             '削除Key
            FuncViewEnabled = False              '検索Key
            FuncPrintEnabled = False              '印刷Key
            FuncCancelEnabled = False              '中止Key
            FuncCloseEnabled = True              '終了Key
        Else                                                         ' 登録時のFuncキー制御
            FuncBackEnabled = False              '前ﾍﾟｰｼﾞKey
            FuncNextEnabled = False              '次ﾍﾟｰｼﾞKey
            FuncSaveEnabled = False              '登録Key
            FuncDeleteEnabled = False             '削除Key
            FuncViewEnabled = False              '検索Key
            FuncPrintEnabled = False              '印刷Key
            FuncCancelEnabled = False              '中止Key
            FuncCloseEnabled = True              '終了Key
        End If

    End Sub

    ''' <summary>
    ''' 前頁ボタン処理
    ''' </summary>
    Protected Overrides Function BackPageClick() As Boolean

        ' An exception is reported and control falls through to the final Return True.
        Try
            'ページ移動処理
            Return ProcessMovePage(BaseForm.PageMoveType.BackPage)

        Catch ex As Exception
            MyMessage.MessageManager.ExceptionMsg(ex)
        Finally
        End Try

        Return True

    End Function

    ''' <summary>
    ''' 次頁ボタン処理
    ''' </summary>
    Protected Overrides Function NextPageClick() As Boolean

        Try
            'ページ移動処理
            Return ProcessMovePage(BaseForm.PageMoveType.NextPage)

        Catch ex As Exception
            MyMessage.MessageManager.ExceptionMsg(ex)
        Finally
        End Try
        Return True

    End Function

    ''' <summary>
    ''' Save処理（登録）ボタン処理
    ''' </summary>
    Protected Overrides Function SaveClick() As Boolean

        ' IsSavable always returns True here, so the confirmation dialog is always reached.
        Try

            ' 更新可能かどうか
            If IsSavable() = False Then                ' 更新可能かどうか
                Return False
            End If

            If MyMessage.MessageManager.ComfirmeMsg(MyMessage.MessageManager.MsgType.Save) = Windows.Forms.DialogResult.Yes Then
                'Save処理
                Return ProcessSave()
            Else
                ' Declining the confirmation returns focus to the list and ends with Return True.
                Me.spdList.Focus()

            End If

        Catch ex As Exception
            MyMessage.MessageManager.ExceptionMsg(ex)
        Finally
        End Try
        Return True

    End Function

    ''' <summary>
    ''' Delete処理（削除）ボタン処理
    ''' </summary>
    Protected Overrides Function DeleteClick() As Boolean

        Try

            ' 破棄可能かどうか
            If IsDeletable() = False Then                ' 破棄可能かどうか
                Return False
            End If

            ' Same flow as SaveClick: the IsDeletable check always passes, then the user is asked
            ' to confirm the delete.
            If MyMessage.MessageManager.ComfirmeMsg(MyMessage.MessageManager.MsgType.Delete) = Windows.Forms.DialogResult.Yes Then
                'Delete処理
                Return ProcessDelete()
            Else
                Me.spdList.Focus()

            End If

        Catch ex As Exception
            MyMessage.MessageManager.ExceptionMsg(ex)
        Finally
        End Try
        Return True

    End Function

    ''' <summary>
    ''' View処理（検索）ボタン処理
    ''' </summary>
    Protected Overrides Function ViewClick() As Boolean

        Try

            ' View処理
            Return ProcessView()

        Catch ex As Exception
            MyMessage.MessageManager.ExceptionMsg(ex)
        Finally
        End Try

        Return True

    End Function

    ''' <summary>
    ''' Print処理ボタン処理
    ''' </summary>
    Protected Overrides Function PrintClick() As Boolean

        Try
            ' IsPrintable always returns True, so this method reaches Return True; ProcessPrint is
            ' not called from here.
            If IsPrintable() = False Then
                Return False
            End If

        Catch ex As Exception
            MyMessage.MessageManager.ExceptionMsg(ex)
        Finally
        End Try

        Return True

    End Function

    ''' <summary>
    ''' Cancel処理（中止）ボタン処理
    ''' </summary>
    Protected Overrides Function CancelClick() As Boolean

        Try

            ' Button2 as the default makes Enter answer No, so an accidental key press does not
            ' reload the list. On Yes, ProcessCancel re-reads the ini file, discarding nothing
            ' since edits are already saved per row.
            If MyMessage.MessageManager.ComfirmeMsg(MyMessage.MessageManager.MsgType.Cancel, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                'Cancel処理
                Return ProcessCancel()

            Else
                Return False
            End If

        Catch ex As Exception
            MyMessage.MessageManager.ExceptionMsg(ex)
        Finally

        End Try

        Return True

    End Function

    ''' <summary>
    ''' Close処理（終了）ボタン処理
    ''' </summary>
    Protected Overrides Function CloseClick() As Boolean

        Try

            ' On Yes, ProcessClose activates frmMainMenu and returns True; on No, False is
            ' returned.
            If MyMessage.MessageManager.ComfirmeMsg(MyMessage.MessageManager.MsgType.Close) = Windows.Forms.DialogResult.Yes Then
                'Close処理
                Return ProcessClose()
            Else
                Return False
            End If

        Catch ex As Exception
            MyMessage.MessageManager.ExceptionMsg(ex)
        Finally
        End Try

        Return True

    End Function

    ''' <summary>
    ''' 表示処理
    ''' </summary>
    Protected Overrides Function Display() As Boolean
        Dim sReturn As String
        sReturn = ""
        Try

            ' 表示可能かどうか
            If IsDisplay() = False Then
                ' IsDisplay always returns True, so ProcessDisplay always runs.
                Return False
            End If

            Return ProcessDisplay()

        Catch ex As Exception
            MyMessage.MessageManager.ExceptionMsg(ex)
        Finally
        End Try

        Return True

    End Function

    ''' <summary>
    ''' データ表示可能かどうか？
    ''' </summary>
    Protected Overrides Function IsDisplay() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' 登録可能かどうか？
    ''' </summary>
    Protected Overrides Function IsSavable() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' 破棄可能かどうか？  
    ''' </summary>
    Protected Overrides Function IsDeletable() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' 印刷可能かどうか？  
    ''' </summary>
    Protected Overrides Function IsPrintable() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' 表示処理
    ''' </summary>
    Protected Overrides Function ProcessDisplay() As Boolean
        Dim iCount As Integer
        Dim iRow As Integer
        ' The row count comes from COUNT in the 一覧 section; a value of 0 leaves the sheet with no
        ' rows and skips the loop.
        iCount = CInt(MyUtility.clsUtil.nz(MyUtility.Ini.GetIniString(INI_PATH, "一覧", "COUNT", False), 0))
        spdSheet.RowCount = iCount
        ' For each row, the number key builds the lookup: iRow 0 gives "01", iRow 9 gives "10";
        ' values of 100 or more are longer than two characters, so PadLeft leaves them unchanged.
        For iRow = 0 To iCount - 1
            Dim strDriver As String
            Dim strName As String
            spdSheet.Rows(iRow).Height = 25.0!
            Dim strRow As String
            strRow = (iRow + 1).ToString.PadLeft(2, "0"c)
            spdSheet.Cells(iRow, SpdCol.NO).Value = strRow
            ' The value under the row's key is the report name, which then serves as the section
            ' name for that report's paper and driver settings.
            strName = MyUtility.Ini.GetIniString(INI_PATH, "一覧", strRow, False)
            spdSheet.Cells(iRow, SpdCol.RPTNAME).Value = strName

            spdSheet.Cells(iRow, SpdCol.PAPER).Value = MyUtility.Ini.GetIniString(INI_PATH, strName, "PAPERSIZE", False)
            strDriver = MyUtility.Ini.GetIniString(INI_PATH, strName, "DRIVER", False)
            ' A blank or whitespace-only DRIVER is shown as the default-printer label instead of
            ' an empty cell; the same rule is used when a driver is chosen in the button handler.
            If strDriver.Trim().Length > 0 Then
                spdSheet.Cells(iRow, SpdCol.DRIVER).Value = MyUtility.Ini.GetIniString(INI_PATH, strName, "DRIVER", False)
            Else
                spdSheet.Cells(iRow, SpdCol.DRIVER).Value = "通常使うプリンタ"
            End If

        Next
        'フォーカス設定
        SetFocus(Me.spdList, 0, MMX990.SpdCol.NO)
        Return True
    End Function


    ''' <summary>
    ''' ページを移動する
    ''' </summary>
    Protected Overrides Function ProcessMovePage(ByVal move As BaseForm.PageMoveType) As Boolean

        Return True
    End Function

    ''' <summary>
    ''' 内容の登録処理
    ''' </summary>
    Protected Overrides Function ProcessSave() As Boolean

        Return True

    End Function

    ''' <summary>
    ''' 内容の削除処理
    ''' </summary>
    Protected Overrides Function ProcessDelete() As Boolean

        Return True

    End Function

    ''' <summary>
    ''' 内容の参照、再表示処理
    ''' </summary>
    Protected Overrides Function ProcessView() As Boolean

        Return True

    End Function

    ''' <summary>
    ''' 印刷処理
    ''' </summary>
    Protected Overrides Function ProcessPrint() As Boolean

        Return True

    End Function

    ''' <summary>
    ''' 登録、修正作業を中止
    ''' </summary>
    Protected Overrides Function ProcessCancel() As Boolean

        ' Reloading through CallDisplay is how both form load and CancelClick refresh the sheet
        ' from the ini file.
        CallDisplay()
        SetFocus(Me.spdList, 0, MMX990.SpdCol.NO)
        Return True

    End Function

    ''' <summary>
    ''' 終了処理
    ''' </summary>
    Protected Overrides Function ProcessClose() As Boolean

        ' 画面を閉じる
        Call frmMainMenu.Activate()

        Return True

    End Function

    ''' <summary>
    ''' スプレッドのボタンクリック時
    ''' </summary>
    Private Sub spdList_ButtonClicked(ByVal sender As System.Object, ByVal e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles spdList.ButtonClicked
        Dim r As Integer
        Dim dr As Windows.Forms.DialogResult
        ' ActiveRowIndex is converted to Integer; a negative value means there is no active row,
        ' so no dialog is opened.
        r = CInt(spdSheet.ActiveRowIndex)
        If r < 0 Then Exit Sub
        ' Using disposes the dialog after it closes. Its three inputs are the current cell texts,
        ' so the displayed default-printer label is passed as Driver when no driver is set.
        Using o As New MMX990_ITEM
            o.RptName = spdSheet.Cells(r, SpdCol.RPTNAME).Text
            o.Paper = spdSheet.Cells(r, SpdCol.PAPER).Text
            o.Driver = spdSheet.Cells(r, SpdCol.DRIVER).Text
            dr = o.ShowDialog()
            If dr = Windows.Forms.DialogResult.OK Then
                ' The driver is written to the section named by the row's report name before the
                ' cell is updated, even when TargetDriver is blank, so a blank choice clears the
                ' stored driver. Cancelling the dialog changes neither the file nor the sheet.
                MyUtility.Ini.PutIniString(INI_PATH, spdSheet.Cells(r, SpdCol.RPTNAME).Text, "DRIVER", o.TargetDriver)
                ' Mirrors ProcessDisplay: a blank driver is displayed as the default-printer label
                ' so the sheet matches what a reload would show.
                If o.TargetDriver.Trim().Length > 0 Then
                    spdSheet.Cells(r, SpdCol.DRIVER).Value = o.TargetDriver
                Else
                    spdSheet.Cells(r, SpdCol.DRIVER).Value = "通常使うプリンタ"
                End If
            End If

        End Using


    End Sub
#End Region
End Class
