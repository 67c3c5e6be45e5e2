Imports System.Globalization
Imports FarPoint.Win.Spread
Imports MySqlDB
Imports MyUtility
Imports CommonControl.Format

Partial Public Class MMX102
    Inherits CommonForm.MasterFormWide
    '***************************************************************************
    '*
    '* 機能　　　　： 原価計算明細入力
    '*                原価計算入力（MMX101）で登録した受注数量（枝番）ごとに、作業区分・用紙・印刷・加工と
    '*                脚注を T_GENKA / T_YOSHI / T_INSATSU / T_KAKO に登録し、原価計算書を印刷する
    '*
    '***************************************************************************

#Region "SpreadColIndex"
    ''' <summary>作業区分の列</summary>
    Enum SagyoCol
        ''' <summary>
        ''' Columns for the work-type sheet: a code, its search button and the name looked up from
        ''' name master category 501.
        ''' </summary>
        CODE = 0
        BTN = 1
        NAME = 2
    End Enum

    ''' <summary>
    ''' 用紙の列（１件を上下２行で表示する。上の行：紙・切数・枚数・入単価・入金額、下の行：重さ・kg単価・束枚数・丁数・売単価・売金額）
    ''' </summary>
    Enum YoshiCol
        CODE = 0        '紙コード（上）
        BTN = 1         '紙検索ボタン（上）
        NAME = 2        '紙名（上）
        KIRI1 = 7       '切数１（上）
        KIRI2 = 8       '切数２（上）
        TOSHI = 9       '通し枚数（上）
        YOBI = 10       '予備数（上）
        ZENSHI = 11     '全紙枚数（上）
        TANKA = 12      '入単価（上）・売単価（下）
        KINGAKU = 13    '入金額（上）・売金額（下）
        ''' <summary>
        ''' The bottom-row members reuse indexes of top-row members (OMOSA and CODE are both 0, CHO
        ''' and KIRI1 are both 7), so the row of a cell decides which field an index means. TANKA
        ''' and KINGAKU hold purchase values on the top row and sale values on the bottom row.
        ''' </summary>
        OMOSA = 0       '重さ（下）
        IRI_KG = 3      '入単価kg@（下）
        URI_KG = 5      '売単価kg@（下）
        TABA = 6        '束枚数（下）
        CHO = 7         '丁数（下）
    End Enum

    ''' <summary>印刷（平版・その他）と加工程の列</summary>
    Enum KakoCol
        CODE = 0        '加工印刷コード
        BTN = 1         '加工印刷検索ボタン
        NAME = 2        '加工印刷名
        ''' <summary>
        ''' Columns 4 and 6, between YOSO1, YOSO2 and URI_TANKA, hold fixed marks. The clear and
        ''' row-move routines copy those marks or leave them alone, and never treat them as input.
        ''' </summary>
        YOSO1 = 3       '要素１（通し数）
        YOSO2 = 5       '要素２
        URI_TANKA = 7   '売単価
        IRI_KINGAKU = 8 '入金額
        URI_KINGAKU = 9 '売金額
    End Enum
#End Region

    '加工程の行数
    Private Const _MAXDETAIL_KAKO As Integer = 15
    'スプレッドと並ぶラベルの高さ
    Private Const _SPREAD_ROW_HEIGHT As Integer = 24

    '作業区分は名称マスタの区分 501
    Private Const SAGYO_KBN As Integer = 501
    '作業区分１～７の列名の数字
    Private Const ZEN_NO As String = "１２３４５６７"

    '原価計算書のテンプレート（実行フォルダの xlsx）とシート名
    Private Const REPORT_FILE As String = "\xlsx\原価計算書.xlsx"
    ''' <summary>
    ''' The page name used by Me_ReportMake and by both viewers, so all three must agree on it.
    ''' </summary>
    Private Const REPORT_SHEET As String = "原価計算書"

#Region "コントロール（デザイナが生成し、宣言のないもの）"
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnSearch_MitsumoriID As CommonControl.ExSearchButton
    Friend WithEvents num_IdEda As CommonControl.ExNumber
    Friend WithEvents btnBikoEdit As CommonControl.ExCustomButton
    Friend WithEvents btnHistoryReport As CommonControl.ExCustomButton
    Friend WithEvents btnInsatsuAddRow As CommonControl.ExCustomButton
    Friend WithEvents btnInsatsuInsRow As CommonControl.ExCustomButton
    Friend WithEvents btnInsatsuDelRow As CommonControl.ExCustomButton
    Friend WithEvents btnKakoAddRow As CommonControl.ExCustomButton
    Friend WithEvents btnKakoInsRow As CommonControl.ExCustomButton
    Friend WithEvents btnKakoDelRow As CommonControl.ExCustomButton
    Friend WithEvents cbxFdrLock As CommonControl.ExCheckBox
    Friend WithEvents cbx_Suryo As CommonControl.ExComboBox
    Friend WithEvents num_Unchin As CommonControl.ExNumber
    Friend WithEvents num_Maisu As CommonControl.ExNumber
    Friend WithEvents num_KeihiRitsu As CommonControl.ExNumber
    Friend WithEvents num_Warisu As CommonControl.ExNumber
    Friend WithEvents num_HanbaiTanka As CommonControl.ExNumber
    Friend WithEvents num_LastTanka As CommonControl.ExNumber
    Friend WithEvents dsp_HonsyaCnt As CommonControl.ExLabel
    Friend WithEvents dsp_MitsumoriNo As CommonControl.ExLabel
    Friend WithEvents dsp_EigyoKanrihi As CommonControl.ExLabel
    Friend WithEvents dsp_HanbaiSogaku As CommonControl.ExLabel
    Friend WithEvents dsp_SaisyuSogakukei As CommonControl.ExLabel
    Friend WithEvents txt_AiteTanto As CommonControl.ExText
    Friend WithEvents pdc_PrintDocument As System.Drawing.Printing.PrintDocument
    Friend WithEvents ToolTipText As System.Windows.Forms.ToolTip
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ExLabel18 As CommonControl.ExLabel
    Friend WithEvents ExLabel19 As CommonControl.ExLabel
    Friend WithEvents ExLabel20 As CommonControl.ExLabel
    Friend WithEvents ExLabel21 As CommonControl.ExLabel
    Friend WithEvents ExLabel22 As CommonControl.ExLabel
    Friend WithEvents ExLabel24 As CommonControl.ExLabel
    Friend WithEvents ExLabel25 As CommonControl.ExLabel
    Friend WithEvents ExLabel26 As CommonControl.ExLabel
    Friend WithEvents ExLabel27 As CommonControl.ExLabel
#End Region

#Region "Fields(Private)"
    ''' <summary>
    ''' 枝番０の複写ができるか（表示の前に True にし、枝番０があるはずのデータなら SetControlValue が False にする）
    ''' </summary>
    Private _bIsEdaZeroCopy As Boolean

    ''' <summary>cbx_Suryo に並べた受注数量の枝番</summary>
    Private ReadOnly _suryoEda As New List(Of Integer)

    '脚注の合計（保存する値）
    Private _iriTotal As Decimal
    ''' <summary>
    ''' Me_Keisan sets these totals and ProcessSave writes them, which is why ProcessSave calls
    ''' Me_Keisan first so the saved footer matches the sheets.
    ''' </summary>
    Private _uriTotal As Decimal
    Private _seisanSogaku As Decimal
    Private _eigyoKanrihi As Decimal
    Private _hanbaiSogaku As Decimal
    Private _saisyuSogaku As Decimal
#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Releases the designer container only on an explicit dispose. The base dispose runs in
    ''' Finally so it still happens if the container throws.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

#Region "Form_Load"
    ''' <summary>
    ''' フォームロード時
    ''' </summary>
    Private Sub Form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The order matters: controls get their formats, ProcessCancel clears everything but the
        ' keys, and then the keys get their defaults (today's date, no 枝番). After that the
        ' function keys are set for the empty, non-displayed state.
        Try
            SetFuncKeyProperty()
            InitializeControl()
            ProcessCancel()
            'キー項目の初期値（デザイナの見本の値を消す）
            txt_InputCode.InValue = String.Empty
            dsp_InputName.InValue = String.Empty
            dte_MitsumoriYmd.Value = Today
            txt_Mitsumori_Id.InValue = String.Empty
            num_IdEda.Value = Nothing
            ChangeFuncKeyEnabled()
            InitializeForm()
        Catch ex As Exception
            MyMessage.MessageManager.ExceptionMsg(ex)
        End Try
    End Sub
#End Region

#Region "ファンクションキーイベントオーバーライド"

    Protected Overrides Sub SetFuncKeyProperty()
        Me.FuncBackVisible = True
        Me.FuncNextVisible = True
        Me.FuncSaveVisible = True
        Me.FuncDeleteVisible = True
        Me.FuncViewVisible = True
        Me.FuncPrintVisible = True
        Me.FuncCancelVisible = True
        Me.FuncCloseVisible = True
    End Sub

    Protected Overrides Sub InitializeControl()
        SetControlFormat()
        SetSpreadSheet()
        SetComboItem()
    End Sub

    Protected Overrides Sub SetControlFormat()
        SetTextFormat(txt_InputCode, 4, TextType.HankakuSuchi, True)
        txt_InputCode.ContentAlignment = ContentAlignment.MiddleRight
        SetDateFormat(dte_MitsumoriYmd, MySystem.Daykbn)
        SetTextFormat(txt_Mitsumori_Id, 200, TextType.HanZenAll, False)
        SetNumberFormat(num_IdEda, 5, 0, 0)
        SetTextFormat(txt_TkName, 80, TextType.HanZenAll, False)
        SetTextFormat(txt_ShName, 50, TextType.HanZenAll, False)
        SetTextFormat(txt_AiteTanto, 50, TextType.HanZenAll, False)
        SetNumberFormat(num_Suryo, 999999999999D, 0, 0)
        SetNumberFormat(num_Unchin, 999999999999D, 0, 0)
        SetNumberFormat(num_Maisu, 9999999999D, 0, 2)
        SetNumberFormat(num_KeihiRitsu, 99999D, 0, 2)
        SetNumberFormat(num_Warisu, 99999D, 0, 2)
        SetNumberFormat(num_HanbaiTanka, 9999999999D, 0, 2)
        SetNumberFormat(num_LastTanka, 9999999999D, 0, 2)
        SetTextFormat(txt_Biko, 100, TextType.HanZenAll, False)
    End Sub

    Protected Overrides Sub SetSpreadSheet()
    End Sub

    Protected Overrides Sub SetComboItem()
    End Sub

    Protected Overrides Sub ChangeFuncKeyEnabled()
        ' Save, delete, print and cancel are only allowed while a record is displayed; back, next
        ' and view stay off here.
        Dim isDisplay As Boolean = (Me.FormDisplayStatus = DisplayStatus.Display)
        Me.FuncBackEnabled = False
        Me.FuncNextEnabled = False
        Me.FuncSaveEnabled = isDisplay
        Me.FuncDeleteEnabled = isDisplay
        Me.FuncViewEnabled = False
        Me.FuncPrintEnabled = isDisplay
        Me.FuncCancelEnabled = isDisplay
        Me.FuncCloseEnabled = True
    End Sub

#End Region

#Region "コントロールイベント"

    ''' <summary>
    ''' 枝番でEnter：キー（入力者・計算日・見積ＩＤ・枝番）で表示する
    ''' </summary>
    Private Sub num_IdEda_EnterKeyDown(ByVal e As CommonControl.CustomKeyEventArgs) Handles num_IdEda.EnterKeyDown
        ' When CallDisplay reports success, the move is cancelled so the Enter key does not also
        ' advance focus past the 枝番 field.
        If CallDisplay() Then
            e.MoveCancel = True
        End If
    End Sub

    ''' <summary>
    ''' 入力者の名称を表示する（未登録のコードは「※未登録」）
    ''' </summary>
    Private Sub txt_InputCode_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_InputCode.Leave
        ' A blank or non-numeric code becomes 0 and gets the "※未登録" text, the same as an unknown
        ' employee.
        dsp_InputName.InValue = SqlGet.社員名称取得(CInt(clsUtil.nz(txt_InputCode.OutValue, 0)), "※未登録")
    End Sub

    ''' <summary>
    ''' 枠に入りきらない見積ＩＤ・得意先・備考は、ツールチップで全文を見せる
    ''' </summary>
    Private Sub txt_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_Mitsumori_Id.Leave, txt_TkName.Leave, txt_Biko.Leave
        ' Reads the control's current text each time it is left, so the tooltip follows edits.
        ToolTipText.SetToolTip(CType(sender, Control), CType(sender, Control).Text)
    End Sub

    ''' <summary>
    ''' 入力者検索
    ''' </summary>
    Private Sub btnSearch_Syain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch_Syain.Click
        ' The search gets an empty category; on a pick, the code goes into the key field and the
        ' name into the display label without another lookup.
        Dim mng As MySearch.SearchManager = Me_Search(MySearch.SearchManager.eSearchType.SearchSyain, String.Empty)
        If mng.IsSelect Then
            txt_InputCode.InValue = mng.ReturnValue(0).ToString
            dsp_InputName.InValue = mng.ReturnName(0).ToString
        End If
        txt_InputCode.Focus()
    End Sub

    ''' <summary>
    ''' 見積ＩＤ検索：枝番ごとの一覧から選び、その明細を表示する
    ''' </summary>
    Private Sub btnSearch_MitsumoriID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch_MitsumoriID.Click
        ' An empty category returns [管理番号, 入力者, 計算日, 見積ＩＤ, 枝番].
        Dim mng As MySearch.SearchManager = Me_Search(MySearch.SearchManager.eSearchType.SearchMitsumoriID, String.Empty)
        If mng.IsSelect Then
            ' Calls the Leave handler directly so the 入力者 name label is refreshed for the code
            ' taken from the search result.
            txt_InputCode.InValue = CInt(clsUtil.nz(mng.ReturnValue(1), 0)).ToString  '入力者
            txt_InputCode_Leave(Nothing, Nothing)
            dte_MitsumoriYmd.InValue = mng.ReturnValue(2).ToString                  '計算日
            txt_Mitsumori_Id.InValue = mng.ReturnValue(3).ToString                  '見積ID
            num_IdEda.InValue = CInt(clsUtil.nz(mng.ReturnValue(4), 0))             '枝番
            CallDisplay()
        Else
            txt_Mitsumori_Id.Focus()
        End If
    End Sub

    ''' <summary>
    ''' 複写：選んだ原価計算の明細（作業区分・用紙・印刷・加工・脚注）を表示中の枝番に写す。
    ''' 「編集項目をロック」のときは、得意先・受注名称・受注数・相手担当者・割数は今の値のまま。
    ''' </summary>
    Private Sub btnSHcopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSHcopy.Click
        ' The dialog gets the current key so it can offer records to copy from. Only its chosen
        ' 管理番号 comes back.
        Using copyForm As New frmCopyGenka
            copyForm.ParaSyain = CInt(clsUtil.nz(txt_InputCode.OutValue, 0))
            copyForm.ParaYmd = CInt(clsUtil.nz(dte_MitsumoriYmd.YMDValue, 0))
            copyForm.ParaMitsumoriID = txt_Mitsumori_Id.OutValue
            If copyForm.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' CLng makes the condition a plain number before it is joined into the where text.
                Dim data As DataTable = Common.Genka.Rows(New List(Of String) From {"管理番号 = " + CLng(copyForm.CopyKanriNo).ToString})
                If data.Rows.Count > 0 Then
                    ' All four sheets are emptied first, which also removes the cached code tags,
                    ' so copied codes are resolved fresh.
                    Me_SpreadClear(0, -1)
                    SetControlValue(data, False, cbxFdrLock.Checked)
                    ' Recomputes amounts and footer from the copied rows against the current
                    ' quantity and rates.
                    Me_Keisan()
                End If
            End If
        End Using
        Me.Activate()
    End Sub

    ''' <summary>
    ''' 編集項目をロック：得意先・受注名称・受注数・相手担当者・割数を書き換えられないようにする
    ''' </summary>
    Private Sub cbxFdrLock_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxFdrLock.CheckedChanged
        ' The same five controls are locked or unlocked together, and the copy button checks this
        ' box to decide which values to keep.
        For Each box As TextBoxBase In New TextBoxBase() {txt_TkName, txt_ShName, num_Suryo, txt_AiteTanto, num_Warisu}
            box.ReadOnly = cbxFdrLock.Checked
        Next
    End Sub

    ''' <summary>
    ''' 受注数量を選ぶと、その枝番の明細を表示する
    ''' </summary>
    Private Sub cbx_Suryo_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbx_Suryo.SelectionChangeCommitted
        ' SelectedIndex is -1 when nothing is chosen, and _suryoEda would throw on that index.
        If cbx_Suryo.SelectedIndex < 0 Then Return
        ' Sets the 枝番 key and goes through Display, so the key checks in IsDisplay run before the
        ' other branch is loaded.
        num_IdEda.InValue = _suryoEda(cbx_Suryo.SelectedIndex)
        Display()
        ExcuteFocus()
    End Sub

    ''' <summary>
    ''' 備考編集：備考の全文を入力ボックスで編集する
    ''' </summary>
    Private Sub btnBikoEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBikoEdit.Click
        Dim biko As String = InputBox("備考を入力してください。", "備考編集", txt_Biko.Text)
        ' InputBox returns "" when cancelled; the remark then stays as it was.
        If biko.Length > 0 Then txt_Biko.InValue = biko
        txt_Biko.Focus()
    End Sub

    ''' <summary>
    ''' 履歴：選んだ原価計算の原価計算書を、会社基本情報の履歴閲覧一括処理（0:PDF保存 1:印刷）で出力する
    ''' </summary>
    Private Sub btnHistoryReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHistoryReport.Click
        Try
            ' The third argument allows several picks, one report page per picked record.
            Dim mng As MySearch.SearchManager = Me_Search(MySearch.SearchManager.eSearchType.SearchHistoryReportMitsumoriID, String.Empty, True)
            If Not mng.IsSelect Then Return
            ' Each picked value is converted to a 管理番号. Nothing is shown when none of them still
            ' exists, because Me_ReportMake then returns False.
            If Not Me_ReportMake(mng.ReturnValue.Cast(Of Object).Select(Function(v) CLng(v)).ToList) Then Return
            Using vi As New MyPrintMaster.ViewerDialog
                vi.GetDocument(Me.repCtrl.GetDocument(REPORT_SHEET), REPORT_SHEET, 2, False)
                ' With 1 the pages are printed through the configured name. With any other value
                ' they go to a PDF in that folder named like "原価計算書" plus a 14-digit timestamp, so
                ' repeated runs do not overwrite each other.
                If MySystem.HistoryReportKbn = 1 Then
                    vi.PrintOutPDFWrite(MySystem.HistoryReportName)
                Else
                    vi.AutoSavePDF(IO.Path.Combine(MySystem.HistoryReportName, REPORT_SHEET + Now.ToString("yyyyMMddHHmmss") + ".pdf"))
                End If
            End Using
        Catch ex As Exception
            MyMessage.MessageManager.ExceptionMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 行挿入・行追加：選択行の前（挿入）または後（追加）に空の行を入れる。行数は変えず、最後の行が空いているときだけ。
    ''' </summary>
    Private Sub btnRow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInsatsuInsRow.Click, btnInsatsuAddRow.Click, btnKakoInsRow.Click, btnKakoAddRow.Click
        ' Insert and add buttons of the print grid work on spdInsatsu, and every other sender
        ' works on spdKako.
        Dim spd As CommonControl.ExSpread = If(sender Is btnInsatsuInsRow OrElse sender Is btnInsatsuAddRow, spdInsatsu, spdKako)
        Dim sheet As SheetView = spd.ActiveSheet
        Dim last As Integer = sheet.RowCount - 1
        ' The row count stays fixed: a new blank row is only possible by dropping the last row, so
        ' a filled last row blocks the action.
        If Not Me_IsEmptyRow(sheet, last) Then
            MyMessage.MessageManager.ErrorMsg("これ以上行を追加できません。")
            Return
        End If
        ' Insert places the row at the active row and Add places it one below. With the active row
        ' 3, Insert gives a new row 3 and Add gives a new row 4.
        Dim row As Integer = sheet.ActiveRowIndex + If(sender Is btnInsatsuAddRow OrElse sender Is btnKakoAddRow, 1, 0)
        ' The marks in columns 4 and 6 are taken from the row about to be removed and written into
        ' the new row, so every row keeps its fixed marks.
        Dim marks() As Object = {sheet.Cells(last, 4).Value, sheet.Cells(last, 6).Value}
        sheet.Rows(last).Remove()
        sheet.AddRows(row, 1)
        sheet.Cells(row, 4).Value = marks(0)
        sheet.Cells(row, 6).Value = marks(1)
        sheet.SetActiveCell(row, KakoCol.CODE)
        spd.Focus()
    End Sub

    ''' <summary>
    ''' 行削除：選択行を削除し、最後に空の行を足す
    ''' </summary>
    Private Sub btnDelRow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInsatsuDelRow.Click, btnKakoDelRow.Click
        Dim spd As CommonControl.ExSpread = If(sender Is btnInsatsuDelRow, spdInsatsu, spdKako)
        Dim sheet As SheetView = spd.ActiveSheet
        Dim row As Integer = sheet.ActiveRowIndex
        ' Same pattern in reverse: the deleted row's marks move to the blank row appended at the
        ' end, so the row count and the marks stay constant.
        Dim marks() As Object = {sheet.Cells(row, 4).Value, sheet.Cells(row, 6).Value}
        sheet.Rows(row).Remove()
        sheet.AddRows(sheet.RowCount, 1)
        sheet.Cells(sheet.RowCount - 1, 4).Value = marks(0)
        sheet.Cells(sheet.RowCount - 1, 6).Value = marks(1)
        ' Keeps the cursor on the row that slid up into the deleted position, or on the last row
        ' when the bottom row was deleted.
        sheet.SetActiveCell(Math.Min(row, sheet.RowCount - 1), KakoCol.CODE)
        ' The deleted row's amounts must leave the totals at once.
        Me_Keisan()
        spd.Focus()
    End Sub

    ''' <summary>
    ''' 検索ボタン：作業区分（名称マスタ 501）・紙（紙マスタ）・印刷／加工（加工印刷マスタ）
    ''' </summary>
    Private Sub spd_ButtonClicked(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles spdSagyo.ButtonClicked, spdList.ButtonClicked, spdInsatsu.ButtonClicked, spdKako.ButtonClicked
        ' All three column enums put the search button at index 1, so this one check serves every
        ' sheet.
        If e.Column <> SagyoCol.BTN Then Return
        Dim spd As CommonControl.ExSpread = CType(sender, CommonControl.ExSpread)
        Dim mng As MySearch.SearchManager
        If spd Is spdSagyo Then
            mng = Me_Search(MySearch.SearchManager.eSearchType.SearchMeisyo, SAGYO_KBN.ToString)
        ElseIf spd Is spdList Then
            mng = Me_Search(MySearch.SearchManager.eSearchType.SearchKami, String.Empty)
        Else
            ' The print and processing grids share the 加工印刷 master and are told apart by the
            ' category from Me_KakoInsatsuKbn.
            mng = Me_Search(MySearch.SearchManager.eSearchType.SearchKakoInsatsu, Me_KakoInsatsuKbn(spd))
        End If
        If mng.IsSelect Then
            ' After the chosen code is written, Me_CodeName resolves name and prices the same way
            ' as a typed code would.
            spd.ActiveSheet.Cells(e.Row, SagyoCol.CODE).Value = mng.ReturnValue(0).ToString
            Me_CodeName(spd, e.Row, SagyoCol.CODE)
        End If
        spd.ActiveSheet.SetActiveCell(e.Row, SagyoCol.CODE)
        spd.Focus()
    End Sub

    ''' <summary>
    ''' コードのセルを離れたとき、名称（と紙・加工印刷の単価）を表示する
    ''' </summary>
    Private Sub spd_LeaveCell(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.LeaveCellEventArgs) Handles spdSagyo.LeaveCell, spdList.LeaveCell, spdInsatsu.LeaveCell, spdKako.LeaveCell
        ' e.Column is the cell being left, and Me_CodeName ignores every column except the code
        ' column.
        Me_CodeName(CType(sender, CommonControl.ExSpread), e.Row, e.Column)
    End Sub

    ''' <summary>
    ''' スプレッドを離れたとき：LeaveCell と同じく、入力中だったコードの名称を表示する
    ''' </summary>
    Private Sub spd_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles spdSagyo.Leave, spdList.Leave, spdInsatsu.Leave, spdKako.Leave
        Dim spd As CommonControl.ExSpread = CType(sender, CommonControl.ExSpread)
        ' Focus can leave a sheet without a LeaveCell event, so the active cell's code is resolved
        ' here as well.
        Me_CodeName(spd, spd.ActiveSheet.ActiveRowIndex, spd.ActiveSheet.ActiveColumnIndex)
    End Sub

    ''' <summary>
    ''' スプレッドに入ったとき：コードや数値の入力なので日本語入力をオフにする
    ''' </summary>
    Private Sub spd_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles spdSagyo.Enter, spdList.Enter, spdInsatsu.Enter, spdKako.Enter
        CType(sender, Control).ImeMode = Windows.Forms.ImeMode.Off
    End Sub

    ''' <summary>
    ''' 品名（紙名）の入力時は日本語入力をオン
    ''' </summary>
    Private Sub spdList_EditModeOn(ByVal sender As Object, ByVal e As EventArgs) Handles spdList.EditModeOn
        ' Only even rows carry the paper name at column 2. The bottom row's columns use NoControl
        ' so the IME stays as it was.
        If spdSheet.ActiveColumnIndex = YoshiCol.NAME AndAlso spdSheet.ActiveRowIndex Mod 2 = 0 Then
            spdList.EditingControl.ImeMode = Windows.Forms.ImeMode.On
        Else
            spdList.EditingControl.ImeMode = Windows.Forms.ImeMode.NoControl
        End If
    End Sub

    ''' <summary>
    ''' 入力中・入力後に、金額と脚注を計算し直す（要素を変えた印刷・加工は、ロット単価を取り直す）
    ''' </summary>
    Private Sub spd_Change(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.ChangeEventArgs) Handles spdSagyo.Change, spdList.Change, spdInsatsu.Change, spdKako.Change
        ' The lot price depends on 要素１, so a change to either element re-reads the price before
        ' the amounts are recomputed.
        If (sender Is spdInsatsu OrElse sender Is spdKako) AndAlso (e.Column = KakoCol.YOSO1 OrElse e.Column = KakoCol.YOSO2) Then
            Me_KakoTanka(CType(sender, CommonControl.ExSpread).ActiveSheet, e.Row)
        End If
        Me_Keisan()
    End Sub

    Private Sub spd_EditChange(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles spdSagyo.EditChange, spdInsatsu.EditChange, spdKako.EditChange
        ' Recomputes on every keystroke in the work, print and processing sheets; the paper sheet
        ' relies on its Change event.
        Me_Keisan()
    End Sub

    ''' <summary>
    ''' 最後のセルから先へ進むと、次の項目へ
    ''' </summary>
    Private Sub spd_Advance(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.AdvanceEventArgs) Handles spdSagyo.Advance, spdList.Advance, spdInsatsu.Advance, spdKako.Advance
        ' Tab order decides the next control; forward, nested controls included, wrapping at the
        ' end.
        Me.SelectNextControl(CType(sender, Control), True, True, True, True)
    End Sub

    ''' <summary>
    ''' 脚注の数値・受注数を離れたとき、脚注を計算し直す
    ''' </summary>
    Private Sub num_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles num_Suryo.Leave, num_Unchin.Leave, num_KeihiRitsu.Leave, num_Warisu.Leave, num_LastTanka.Leave
        ' Each field that feeds the footer formulas recomputes when left, so the displayed totals
        ' follow the typed values.
        Me_Keisan()
    End Sub

#End Region

#Region "ボタンおよびダブルクリックイベント処理 function"

    Protected Overrides Function SaveClick() As Boolean
        ' Every function key below runs through Me_Confirm with its own check and process step.
        Return Me_Confirm(MyMessage.MessageManager.MsgType.Save, AddressOf IsSavable, AddressOf ProcessSave)
    End Function

    Protected Overrides Function DeleteClick() As Boolean
        Return Me_Confirm(MyMessage.MessageManager.MsgType.Delete, AddressOf IsDeletable, AddressOf ProcessDelete)
    End Function

    Protected Overrides Function PrintClick() As Boolean
        Return Me_Confirm(MyMessage.MessageManager.MsgType.Print, AddressOf IsPrintable, AddressOf ProcessPrint)
    End Function

    Protected Overrides Function CancelClick() As Boolean
        Return Me_Confirm(MyMessage.MessageManager.MsgType.Cancel, Function() True, AddressOf ProcessCancel)
    End Function

    Protected Overrides Function CloseClick() As Boolean
        Return Me_Confirm(MyMessage.MessageManager.MsgType.Close, Function() True, AddressOf ProcessClose)
    End Function

    ''' <summary>
    ''' チェックが通れば確認メッセージを出し、「はい」なら処理する
    ''' </summary>
    Private Function Me_Confirm(ByVal type As MyMessage.MessageManager.MsgType, ByVal check As Func(Of Boolean), ByVal process As Func(Of Boolean)) As Boolean
        ' Nothing is asked when the check fails. Any exception is shown as a message and reported
        ' as False instead of leaving the handler.
        Try
            If Not check() Then Return False
            If MyMessage.MessageManager.ComfirmeMsg(type) = System.Windows.Forms.DialogResult.Yes Then
                Return process()
            End If
        Catch ex As Exception
            MyMessage.MessageManager.ExceptionMsg(ex)
        End Try
        Return False
    End Function

#End Region

#Region "処理(Private)"

    Protected Overrides Function Display() As Boolean
        Try
            ' The key check runs first so ProcessDisplay never queries with blank keys.
            If Not IsDisplay() Then Return False
            Return ProcessDisplay()
        Catch ex As Exception
            MyMessage.MessageManager.ExceptionMsg(ex)
        End Try
        Return False
    End Function

    ''' <summary>
    ''' キー（入力者・計算日・見積ＩＤ・枝番）の入力チェック
    ''' </summary>
    Protected Overrides Function IsDisplay() As Boolean
        ' The keys are checked in this order, and only the first blank one gets the message and
        ' focus. A date field counts as blank only if its text is empty or spaces.
        Dim keys() As Control = {txt_InputCode, dte_MitsumoriYmd, txt_Mitsumori_Id, num_IdEda}
        Dim names() As String = {"入力者", "計算日", "見積ID", "枝番"}
        For i As Integer = 0 To keys.Length - 1
            If keys(i).Text.Trim.Length = 0 Then
                MyMessage.MessageManager.ErrorMsg(names(i) + "が未入力です。")
                Me.SetFocus(keys(i))
                Return False
            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' 保存チェック：受注数が要る
    ''' </summary>
    Protected Overrides Function IsSavable() As Boolean
        ' An empty quantity counts as 0; it is the divisor for the sale unit price, so saving is
        ' refused without it.
        If CDec(clsUtil.nz(num_Suryo.Value, 0)) = 0 Then
            SetErrorFocus(num_Suryo)
            MyMessage.MessageManager.ErrorMsg("受注数を入力してください。")
            Return False
        End If
        Return True
    End Function

    Protected Overrides Function IsDeletable() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' キーの枝番を表示する。原価計算入力で登録されていない枝番は表示しない。
    ''' </summary>
    Protected Overrides Function ProcessDisplay() As Boolean
        ' The 枝番 key comes from the field; a missing value becomes 0.
        Dim data As DataTable = Common.Genka.Rows(Me_KeyWhere(CInt(clsUtil.nz(num_IdEda.OutValue, 0))))
        If data.Rows.Count = 0 Then
            MyMessage.MessageManager.ErrorMsg("原価計算入力で登録されていません。")
            Me.SetFocus(txt_Mitsumori_Id)
            Return False
        End If
        ' The flag is reset before every load, so a value left over from an earlier record cannot
        ' carry into this one.
        _bIsEdaZeroCopy = True
        SetControlValue(data)
        ' The record's 管理番号 is kept in a hidden field, and save, delete and print all work on that
        ' number rather than on the keys.
        hide_KanriNo.InValue = CLng(data.Rows(0)("管理番号")).ToString
        Me.lbl_EditMsg.Text = "データを編集します．．．"
        Me_Keisan()

        '同じ見積ＩＤの受注数量（枝番）
        cbx_Suryo.SelectedIndex = -1
        cbx_Suryo.Items.Clear()
        _suryoEda.Clear()
        For Each row As DataRow In Common.Genka.Rows(Me_KeyWhere(-1)).Rows
            _suryoEda.Add(CInt(clsUtil.nz(row("見積ＩＤ枝番"), 0)))
            cbx_Suryo.Items.Add(CDec(clsUtil.nz(row("受注数量"), 0)).ToString("#,0"))
        Next
        ' IndexOf returns -1 when the 枝番 is missing from the list, which leaves the combo with no
        ' selection instead of throwing.
        cbx_Suryo.SelectedIndex = _suryoEda.IndexOf(CInt(clsUtil.nz(num_IdEda.OutValue, 0)))
        EditMode = EditModeType.DataEdit
        SetFocus(spdSagyo, 0, SagyoCol.CODE)
        Return True
    End Function

    ''' <summary>
    ''' T_GENKA の明細の列を更新し、枝番の用紙・印刷・加工を入れ替える（１つのトランザクション）。
    ''' 得意先・受注名称・相手担当者は、同じ見積ＩＤの全枝番に写す。
    ''' </summary>
    Protected Overrides Function ProcessSave() As Boolean
        Me_Keisan()
        Dim cmd As SqlserCommand = SqlDB.GetCommand
        Dim kanriNo As Long = CLng(clsUtil.nz(hide_KanriNo.OutValue, 0))
        ' One timestamp serves every statement, so the header and all detail rows get the same
        ' 更新日時.
        Dim stamp As String = Now.ToString("yyyyMMddHHmmss")

        Dim columns As New List(Of String)
        Dim values As New List(Of Object)
        ' Each call adds "column = @pN" where N is the index its value will take. After 7 work
        ' rows there are 3 + 14 + 15 = 32 columns, so 管理番号 is appended last as @p32 and matches
        ' the WHERE clause.
        Dim add = Sub(column As String, value As Object)
                      columns.Add(column + " = @p" & values.Count)
                      values.Add(value)
                  End Sub
        add("更新端末", UserInfo.SvMyName)
        add("更新日時", stamp)
        add("受注数量", CDec(clsUtil.nz(num_Suryo.Value, 0)))
        For row As Integer = 0 To spdSagyo_Sheet1.RowCount - 1
            ' An empty or non-numeric code becomes 0 and is stored as 0. Any other code is stored
            ' with the category in front, so code 3 becomes 50100003, the same form Me_CodeName
            ' uses for its lookup.
            Dim code As Integer = CInt(Me_Dec(spdSagyo_Sheet1.Cells(row, SagyoCol.CODE).Value))
            add("作業区分" + ZEN_NO(row), If(code = 0, 0, SAGYO_KBN * 100000 + code))
            add("作業区分" + ZEN_NO(row) + "名", clsUtil.nz(spdSagyo_Sheet1.Cells(row, SagyoCol.NAME).Value, "").ToString)
        Next
        add("運賃", CDec(clsUtil.nz(num_Unchin.Value, 0)))
        add("グラム数１枚単位", CDec(clsUtil.nz(num_Maisu.Value, 0)))
        add("経費率", CDec(clsUtil.nz(num_KeihiRitsu.Value, 0)))
        add("割数", CDec(clsUtil.nz(num_Warisu.Value, 0)))
        add("販売単価", CDec(clsUtil.nz(num_HanbaiTanka.Value, 0)))
        add("最終販売単価", CDec(clsUtil.nz(num_LastTanka.Value, 0)))
        add("備考", txt_Biko.OutValue)
        add("脚注入合計", _iriTotal)
        add("脚注売合計", _uriTotal)
        ' Gross profit is stored as sale total minus purchase total from this same calculation, so
        ' it always matches the two totals beside it.
        add("脚注粗利益", _uriTotal - _iriTotal)
        add("脚注粗利率", Me_Arariritsu())
        add("生産総額", _seisanSogaku)
        add("営業管理費", _eigyoKanrihi)
        add("販売総額", _hanbaiSogaku)
        add("最終総額合計", _saisyuSogaku)
        values.Add(kanriNo)
        cmd.AddQuery(" UPDATE T_GENKA SET " + String.Join(", ", columns) + " WHERE 管理番号 = @p" & columns.Count, values.ToArray)

        ' Parameter numbering starts again at @p0 because this query has its own value list; the
        ' condition selects every 枝番 of the 見積ＩＤ.
        cmd.AddQuery(" UPDATE T_GENKA SET 受注先名称 = @p0, 受注品名 = @p1, 相手担当者 = @p2" _
                   + " WHERE 入力者 = @p3 AND 計算日 = @p4 AND 見積ＩＤ = @p5",
                     txt_TkName.OutValue, txt_ShName.OutValue, txt_AiteTanto.OutValue,
                     CInt(clsUtil.nz(txt_InputCode.OutValue, 0)), CInt(clsUtil.nz(dte_MitsumoriYmd.YMDValue, 0)), txt_Mitsumori_Id.OutValue)

        ' Old detail rows are removed before the inserts, so rows cleared on screen disappear and
        ' line numbers restart at 1.
        Me_DeleteDetail(cmd, kanriNo)

        '用紙（上下２行で１件）
        Dim gyo As Integer = 0
        ' Stepping by two to RowCount - 2 guarantees a bottom row for each top row; an odd last
        ' row would be skipped.
        For top As Integer = 0 To spdSheet.RowCount - 2 Step 2
            If Me_IsEmptyRow(spdSheet, top) Then Continue For
            gyo += 1
            Dim bottom As Integer = top + 1
            cmd.AddQuery(" INSERT INTO T_YOSHI (削除区分, 更新端末, 更新日時, 管理番号, 行番号, 紙コード, 紙名, 重さ, 入単価１キロ, 売単価１キロ" _
                       + "   , 束枚数, 切数１, 切数２, 丁数, 通し枚数, 予備数, 全紙枚数重さ, 入単価, 売単価, 入金額, 売金額)" _
                       + " VALUES (0, @p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, @p11, @p12, @p13, @p14, @p15, @p16, @p17, @p18, @p19)",
                         UserInfo.SvMyName, stamp, kanriNo, gyo,
                         CInt(Me_Dec(spdSheet.Cells(top, YoshiCol.CODE).Value)), clsUtil.nz(spdSheet.Cells(top, YoshiCol.NAME).Value, "").ToString,
                         Me_Dec(spdSheet.Cells(bottom, YoshiCol.OMOSA).Value), Me_Dec(spdSheet.Cells(bottom, YoshiCol.IRI_KG).Value),
                         Me_Dec(spdSheet.Cells(bottom, YoshiCol.URI_KG).Value), Me_Dec(spdSheet.Cells(bottom, YoshiCol.TABA).Value),
                         Me_Dec(spdSheet.Cells(top, YoshiCol.KIRI1).Value), Me_Dec(spdSheet.Cells(top, YoshiCol.KIRI2).Value),
                         Me_Dec(spdSheet.Cells(bottom, YoshiCol.CHO).Value), Me_Dec(spdSheet.Cells(top, YoshiCol.TOSHI).Value),
                         Me_Dec(spdSheet.Cells(top, YoshiCol.YOBI).Value), Me_Dec(spdSheet.Cells(top, YoshiCol.ZENSHI).Value),
                         Me_Dec(spdSheet.Cells(top, YoshiCol.TANKA).Value), Me_Dec(spdSheet.Cells(bottom, YoshiCol.TANKA).Value),
                         Me_Dec(spdSheet.Cells(top, YoshiCol.KINGAKU).Value), Me_Dec(spdSheet.Cells(bottom, YoshiCol.KINGAKU).Value))
        Next

        '印刷・加工
        For Each table As String In {"T_INSATSU", "T_KAKO"}
            ' Print and processing rows have the same columns and go to separate tables, and each
            ' table numbers its rows from 1.
            Dim sheet As SheetView = If(table = "T_INSATSU", spdInsatsu_Sheet1, spdKako_Sheet1)
            gyo = 0
            For row As Integer = 0 To sheet.RowCount - 1
                If Me_IsEmptyRow(sheet, row) Then Continue For
                gyo += 1
                cmd.AddQuery(" INSERT INTO " + table + " (削除区分, 更新端末, 更新日時, 管理番号, 行番号, 加工印刷コード, 加工印刷名, 要素１, 要素２, 売単価, 入金額, 売金額)" _
                           + " VALUES (0, @p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10)",
                             UserInfo.SvMyName, stamp, kanriNo, gyo,
                             CInt(Me_Dec(sheet.Cells(row, KakoCol.CODE).Value)), clsUtil.nz(sheet.Cells(row, KakoCol.NAME).Value, "").ToString,
                             Me_Dec(sheet.Cells(row, KakoCol.YOSO1).Value), Me_Dec(sheet.Cells(row, KakoCol.YOSO2).Value),
                             Me_Dec(sheet.Cells(row, KakoCol.URI_TANKA).Value), Me_Dec(sheet.Cells(row, KakoCol.IRI_KINGAKU).Value),
                             Me_Dec(sheet.Cells(row, KakoCol.URI_KINGAKU).Value))
            Next
        Next

        ' The update, the name copy, the deletes and the inserts are all queued on one command and
        ' run by this single call.
        Return Common.Genka.Execute(cmd)
    End Function

    ''' <summary>
    ''' 枝番の明細（用紙・印刷・加工）と、T_GENKA の作業区分・脚注を消す。ヘッダ（原価計算入力の行）は残す。
    ''' </summary>
    Protected Overrides Function ProcessDelete() As Boolean
        Dim cmd As SqlserCommand = SqlDB.GetCommand
        Dim kanriNo As Long = CLng(clsUtil.nz(hide_KanriNo.OutValue, 0))
        Dim columns As New List(Of String)
        ' Builds the same work-type column names as the save: seven pairs, giving 14 columns plus
        ' the 15 footer columns set to NULL.
        For i As Integer = 0 To ZEN_NO.Length - 1
            columns.Add("作業区分" + ZEN_NO(i))
            columns.Add("作業区分" + ZEN_NO(i) + "名")
        Next
        columns.AddRange({"運賃", "グラム数１枚単位", "経費率", "割数", "販売単価", "最終販売単価", "備考", "脚注入合計", "脚注売合計",
                          "脚注粗利益", "脚注粗利率", "生産総額", "営業管理費", "販売総額", "最終総額合計"})
        cmd.AddQuery(" UPDATE T_GENKA SET 更新端末 = @p0, 更新日時 = @p1, " + String.Join(", ", columns.Select(Function(c) c + " = NULL")) _
                   + " WHERE 管理番号 = @p2", UserInfo.SvMyName, Now.ToString("yyyyMMddHHmmss"), kanriNo)
        ' The detail rows are removed in the same command, so header and details are cleared
        ' together.
        Me_DeleteDetail(cmd, kanriNo)
        Return Common.Genka.Execute(cmd)
    End Function

    ''' <summary>
    ''' 表示中の枝番の原価計算書をプレビューする（保存済みの内容）
    ''' </summary>
    Protected Overrides Function ProcessPrint() As Boolean
        ' The report reads the database by the hidden 管理番号, so edits not yet saved do not appear
        ' on it.
        If Not Me_ReportMake(New List(Of Long) From {CLng(clsUtil.nz(hide_KanriNo.OutValue, 0))}) Then Return False
        Using vi As New MyPrintMaster.ViewerDialog
            vi.GetDocument(Me.repCtrl.GetDocument(REPORT_SHEET), REPORT_SHEET, 1, True)
            vi.ShowDialog(Me)
        End Using
        Return True
    End Function

    ''' <summary>
    ''' キー以外を消す
    ''' </summary>
    Protected Overrides Function ProcessCancel() As Boolean
        ' Clears every sheet from row 0 across all columns, dropping the cached code tags and
        ' setting each bundle count back to 1000.
        Me_SpreadClear(0, -1)
        ' hide_KanriNo is cleared with the rest, so no later action can reach the previous
        ' record's number.
        For Each ctl As Control In New Control() {txt_TkName, txt_ShName, txt_AiteTanto, txt_Biko, dsp_HonsyaCnt, dsp_MitsumoriNo, hide_KanriNo}
            ctl.Text = String.Empty
        Next
        For Each num As CommonControl.ExNumber In New CommonControl.ExNumber() {num_Suryo, num_Unchin, num_Maisu, num_KeihiRitsu, num_Warisu, num_HanbaiTanka, num_LastTanka}
            num.Value = Nothing
        Next
        ' Running the calculation on empty sheets sets the totals to 0 and refreshes every footer
        ' label.
        Me_Keisan()
        cbx_Suryo.SelectedIndex = -1
        cbx_Suryo.Items.Clear()
        _suryoEda.Clear()
        Me.lbl_EditMsg.Text = String.Empty
        SetFocus(txt_InputCode)
        Return True
    End Function

    Protected Overrides Function ProcessClose() As Boolean
        My.Forms.frmMainMenu.Activate()
        Return True
    End Function

#End Region

#Region "スプレッド"

    ''' <summary>
    ''' 作業区分・用紙・印刷・加工のスプレッドの、row 行目からの入力値を消す（column が -1 なら全列、ほかはその列だけ）。
    ''' 「入」「売」「t×」などの見出しのセルは残す。
    ''' </summary>
    Private Sub Me_SpreadClear(ByVal row As Integer, ByVal column As Integer)
        ' The lambda captures column, so a call with -1 clears all listed cells and any other
        ' value clears only that column.
        Dim clear = Sub(sheet As SheetView, r As Integer, cols() As Integer)
                        For Each c As Integer In cols
                            If column = -1 OrElse column = c Then
                                sheet.Cells(r, c).Value = Nothing
                                sheet.Cells(r, c).Tag = Nothing
                            End If
                        Next
                    End Sub
        For r As Integer = row To spdSagyo_Sheet1.RowCount - 1
            clear(spdSagyo_Sheet1, r, {SagyoCol.CODE, SagyoCol.NAME})
        Next
        For r As Integer = row To spdSheet.RowCount - 1
            ' Even rows are the top rows of a paper pair.
            If r Mod 2 = 0 Then
                '上の行の 3・5・6 列は紙名（5 列の結合セル）の下に隠れるセル
                clear(spdSheet, r, {YoshiCol.CODE, YoshiCol.NAME, 3, 5, 6, YoshiCol.KIRI1, YoshiCol.KIRI2, YoshiCol.TOSHI, YoshiCol.YOBI, YoshiCol.ZENSHI, YoshiCol.TANKA, YoshiCol.KINGAKU})
            Else
                clear(spdSheet, r, {YoshiCol.OMOSA, YoshiCol.IRI_KG, YoshiCol.URI_KG, YoshiCol.CHO, YoshiCol.TANKA, YoshiCol.KINGAKU})
                '束枚数は 1000 枚から
                If column = -1 OrElse column = YoshiCol.TABA Then spdSheet.Cells(r, YoshiCol.TABA).Value = "1000"
            End If
        Next
        For Each sheet As SheetView In {spdInsatsu_Sheet1, spdKako_Sheet1}
            For r As Integer = row To sheet.RowCount - 1
                ' Columns 4 and 6 are not in this list, so the fixed marks survive.
                clear(sheet, r, {KakoCol.CODE, KakoCol.NAME, KakoCol.YOSO1, KakoCol.YOSO2, KakoCol.URI_TANKA, KakoCol.IRI_KINGAKU, KakoCol.URI_KINGAKU})
            Next
        Next
    End Sub

    ''' <summary>
    ''' 行（用紙は上の行と下の行）にコード・名称・金額のどれもない
    ''' </summary>
    Private Function Me_IsEmptyRow(ByVal sheet As SheetView, ByVal row As Integer) As Boolean
        ' Element values alone do not make a row filled; only a code, a name or an amount does.
        Dim cols() As Integer = If(sheet Is spdSheet, {YoshiCol.CODE, YoshiCol.NAME, YoshiCol.KINGAKU}, {KakoCol.CODE, KakoCol.NAME, KakoCol.IRI_KINGAKU, KakoCol.URI_KINGAKU})
        For Each c As Integer In cols
            If clsUtil.nz(sheet.Cells(row, c).Value, "").ToString.Trim.Length > 0 Then Return False
        Next
        ' A paper pair is empty only if the bottom row's sale amount is empty too, so a pair
        ' holding just a sale amount is still saved.
        If sheet Is spdSheet Then Return clsUtil.nz(sheet.Cells(row + 1, YoshiCol.KINGAKU).Value, "").ToString.Trim.Length = 0
        Return True
    End Function

    ''' <summary>
    ''' コードが変わっていれば名称を表示する。紙は紙マスタの単価（Kg単位は入単価kg@、ほかは入単価）、
    ''' 印刷・加工はロット単価も取る。
    ''' </summary>
    Private Sub Me_CodeName(ByVal spd As CommonControl.ExSpread, ByVal row As Integer, ByVal column As Integer)
        Dim sheet As SheetView = spd.ActiveSheet
        ' Rows outside the sheet, such as -1 when no cell is active, and every column other than
        ' the code are ignored.
        If column <> SagyoCol.CODE OrElse row < 0 OrElse row >= sheet.RowCount Then Return
        ' Paper codes exist only on top rows, and the bottom row's column 0 holds the weight.
        If spd Is spdList AndAlso row Mod 2 <> 0 Then Return
        Dim code As Integer = CInt(Me_Dec(sheet.Cells(row, SagyoCol.CODE).Value))
        ' The tag keeps the last resolved code. Leaving the cell again with the same code does no
        ' lookup and does not overwrite prices typed by hand; clearing the sheet removes the tag.
        If code = 0 OrElse clsUtil.nz(sheet.Cells(row, SagyoCol.CODE).Tag, "").ToString = code.ToString Then Return
        Dim name As String
        If spd Is spdSagyo Then
            name = SqlGet.名称マスタ区分名称(SAGYO_KBN * 100000 + code, "")
        ElseIf spd Is spdList Then
            name = SqlGet.紙名称取得(code, "")
        Else
            name = SqlGet.加工印刷名称取得(code, "", Me_KakoInsatsuKbn(spd))
        End If
        'マスタにないコードは、入力された名称・単価のまま
        If name.Length = 0 Then Return
        ' The tag is set only after a successful lookup, so an unknown code is looked up again on
        ' every visit.
        sheet.Cells(row, SagyoCol.CODE).Tag = code.ToString
        sheet.Cells(row, SagyoCol.NAME).Value = name

        If spd Is spdList Then
            Dim where As New List(Of String)
            where.Add("紙コード = " + code.ToString)
            Dim kami As DataTable = SqlGet.紙マスタ(where, Nothing)
            ' Price type 0 is per kg, so the price goes to the bottom row's kg column and
            ' Me_Keisan turns it into a sheet price. Any other type is taken as the purchase price
            ' per sheet.
            If CInt(clsUtil.nz(kami.Rows(0)("単価区分"), 0)) = 0 Then
                sheet.Cells(row + 1, YoshiCol.IRI_KG).Value = CDec(clsUtil.nz(kami.Rows(0)("紙単価"), 0))
            Else
                sheet.Cells(row, YoshiCol.TANKA).Value = CDec(clsUtil.nz(kami.Rows(0)("紙単価"), 0))
            End If
        ElseIf spd IsNot spdSagyo Then
            ' The work-type sheet has no prices; the print and processing sheets also fetch their
            ' lot price.
            Me_KakoTanka(sheet, row)
        End If
        ' New names and prices must show in the amounts and footer at once.
        Me_Keisan()
    End Sub

    ''' <summary>
    ''' 加工印刷区分：印刷のスプレッドは 1、加工は 0
    ''' </summary>
    Private Function Me_KakoInsatsuKbn(ByVal spd As CommonControl.ExSpread) As String
        Return If(spd Is spdInsatsu, "1", "0")
    End Function

    ''' <summary>
    ''' 加工印刷単価マスタから、要素１（通し数）に合うロットの単価を取り、売単価と入金額（要素１ × 要素２ × 入単価）にする
    ''' </summary>
    Private Sub Me_KakoTanka(ByVal sheet As SheetView, ByVal row As Integer)
        Dim code As Integer = CInt(Me_Dec(sheet.Cells(row, KakoCol.CODE).Value))
        If code = 0 Then Return
        ' The lot is chosen from the master by code and 要素１. When no row matches, the price and
        ' amount already in the cells stay.
        Dim tanka As DataRow = SqlGet.加工印刷単価マスタ単価取得(code, Me_Dec(sheet.Cells(row, KakoCol.YOSO1).Value))
        If tanka Is Nothing Then Return
        sheet.Cells(row, KakoCol.URI_TANKA).Value = CDec(clsUtil.nz(tanka("売単価"), 0))
        ' Example: 要素１ 1000, 要素２ 2 and purchase price 3.5 give 7,000. The sale amount is derived
        ' from 売単価 in Me_Keisan.
        sheet.Cells(row, KakoCol.IRI_KINGAKU).Value = Me_Round(Me_Suryo(sheet, row) * CDec(clsUtil.nz(tanka("入単価"), 0)))
    End Sub

    ''' <summary>
    ''' 印刷・加工の数量：要素１ × 要素２（要素２が空なら要素１）
    ''' </summary>
    Private Shared Function Me_Suryo(ByVal sheet As SheetView, ByVal row As Integer) As Decimal
        Dim yoso2 As Decimal = Me_Dec(sheet.Cells(row, KakoCol.YOSO2).Value)
        ' An empty or 0 second element counts as 1, so 要素１ 500 with no 要素２ gives 500.
        Return Me_Dec(sheet.Cells(row, KakoCol.YOSO1).Value) * If(yoso2 = 0, 1, yoso2)
    End Function

#End Region

#Region "計算"

    ''' <summary>
    ''' 明細の金額と脚注を計算して表示する。
    ''' 用紙：全紙枚数 = (通し枚数 + 予備) × 切数１ ÷ 切数２（切上げ）、単価 = 重さ × kg単価 ÷ 束枚数、金額 = 全紙枚数 × 単価。
    ''' 印刷・加工：売金額 = 要素１ × 要素２ × 売単価。
    ''' 脚注：生産総額 = 売金額合計 + 運賃、営業管理費 = 生産総額 × 経費率％、販売総額 = (生産総額 + 営業管理費) ÷ 割数、
    ''' 販売単価 = 販売総額 ÷ 受注数、最終総額計 = 最終単価 × 受注数、粗利 = 売金額合計 − 入金額合計。
    ''' </summary>
    Private Sub Me_Keisan()
        ' Totals are rebuilt from scratch on every call.
        _iriTotal = 0
        _uriTotal = 0
        With spdSheet
            For top As Integer = 0 To .RowCount - 2 Step 2
                Dim bottom As Integer = top + 1
                Dim maisu As Decimal = Me_Dec(.Cells(top, YoshiCol.TOSHI).Value) + Me_Dec(.Cells(top, YoshiCol.YOBI).Value)
                Dim kiri1 As Decimal = Me_Dec(.Cells(top, YoshiCol.KIRI1).Value)
                Dim kiri2 As Decimal = Me_Dec(.Cells(top, YoshiCol.KIRI2).Value)
                ' The full-sheet count is only derived when sheets and the divisor are present,
                ' otherwise a hand-typed value stays. Example: 通し 1000 + 予備 50 with 切数 1/4 gives
                ' 1050 / 4 = 262.5, rounded up to 263.
                If maisu > 0 AndAlso kiri2 > 0 Then
                    .Cells(top, YoshiCol.ZENSHI).Value = Math.Ceiling(maisu * If(kiri1 = 0, 1, kiri1) / kiri2)
                End If
                Dim omosa As Decimal = Me_Dec(.Cells(bottom, YoshiCol.OMOSA).Value)
                Dim taba As Decimal = Me_Dec(.Cells(bottom, YoshiCol.TABA).Value)
                ' The two passes read the kg prices from the bottom row; purchase goes to the top
                ' row's price and sale to the bottom row's. Example: weight 70, 200 per kg and
                ' bundle 1000 give 14.00.
                For Each kg In {New With {.Row = top, .Col = YoshiCol.IRI_KG}, New With {.Row = bottom, .Col = YoshiCol.URI_KG}}
                    Dim kgTanka As Decimal = Me_Dec(.Cells(bottom, kg.Col).Value)
                    If omosa > 0 AndAlso taba > 0 AndAlso kgTanka > 0 Then
                        .Cells(kg.Row, YoshiCol.TANKA).Value = Math.Round(omosa * kgTanka / taba, 2, MidpointRounding.AwayFromZero)
                    End If
                Next
                Dim zenshi As Decimal = Me_Dec(.Cells(top, YoshiCol.ZENSHI).Value)
                ' With 263 full sheets at 14.00 the amount is 3,682. Without a sheet count the
                ' amounts stay as entered.
                If zenshi > 0 Then
                    .Cells(top, YoshiCol.KINGAKU).Value = Me_Round(zenshi * Me_Dec(.Cells(top, YoshiCol.TANKA).Value))
                    .Cells(bottom, YoshiCol.KINGAKU).Value = Me_Round(zenshi * Me_Dec(.Cells(bottom, YoshiCol.TANKA).Value))
                End If
                ' Purchase totals come from top rows and sale totals from bottom rows; an empty
                ' pair adds 0.
                _iriTotal += Me_Dec(.Cells(top, YoshiCol.KINGAKU).Value)
                _uriTotal += Me_Dec(.Cells(bottom, YoshiCol.KINGAKU).Value)
            Next
        End With
        For Each sheet As SheetView In {spdInsatsu_Sheet1, spdKako_Sheet1}
            For row As Integer = 0 To sheet.RowCount - 1
                ' The sale amount is recomputed only when 要素１ is positive, so a hand-typed amount
                ' on a row without elements is kept. The purchase amount is never derived here;
                ' Me_KakoTanka sets it.
                If Me_Dec(sheet.Cells(row, KakoCol.YOSO1).Value) > 0 Then
                    sheet.Cells(row, KakoCol.URI_KINGAKU).Value = Me_Round(Me_Suryo(sheet, row) * Me_Dec(sheet.Cells(row, KakoCol.URI_TANKA).Value))
                End If
                _iriTotal += Me_Dec(sheet.Cells(row, KakoCol.IRI_KINGAKU).Value)
                _uriTotal += Me_Dec(sheet.Cells(row, KakoCol.URI_KINGAKU).Value)
            Next
        Next

        Dim suryo As Decimal = CDec(clsUtil.nz(num_Suryo.Value, 0))
        Dim warisu As Decimal = CDec(clsUtil.nz(num_Warisu.Value, 0))
        ' Example: sale total 100,000 plus freight 5,000 gives 105,000; at 10 percent the overhead
        ' is 10,500.
        _seisanSogaku = _uriTotal + CDec(clsUtil.nz(num_Unchin.Value, 0))
        _eigyoKanrihi = Me_Round(_seisanSogaku * CDec(clsUtil.nz(num_KeihiRitsu.Value, 0)) / 100)
        ' A 割数 of 0 counts as 1. With 0.8, (105,000 + 10,500) / 0.8 gives 144,375.
        _hanbaiSogaku = Me_Round((_seisanSogaku + _eigyoKanrihi) / If(warisu = 0, 1, warisu))
        _saisyuSogaku = Me_Round(suryo * CDec(clsUtil.nz(num_LastTanka.Value, 0)))
        ' With a quantity of 1000 that gives 144.375, rounded away from zero to 144.38. When the
        ' quantity is 0 the field keeps whatever value it had.
        If suryo > 0 Then num_HanbaiTanka.Value = Math.Round(_hanbaiSogaku / suryo, 2, MidpointRounding.AwayFromZero)

        dsp_IriTotal.InValue = Me_DecimalFormat(_iriTotal, 0)
        dsp_UriTotal.InValue = Me_DecimalFormat(_uriTotal, 0)
        dsp_Ararigaku.InValue = Me_DecimalFormat(_uriTotal - _iriTotal, 0)
        ' The rate is shown with one decimal, while the save stores the value returned by
        ' Me_Arariritsu.
        dsp_Arariritsu.InValue = Me_DecimalFormat(Me_Arariritsu(), 1) & "％"
        dsp_SeisanSogaku.InValue = Me_DecimalFormat(_seisanSogaku, 0)
        dsp_EigyoKanrihi.InValue = Me_DecimalFormat(_eigyoKanrihi, 0)
        dsp_HanbaiSogaku.InValue = Me_DecimalFormat(_hanbaiSogaku, 0)
        dsp_SaisyuSogakukei.InValue = Me_DecimalFormat(_saisyuSogaku, 0)
    End Sub

    ''' <summary>
    ''' 粗利益率（粗利益 ÷ 売金額合計 × 100、小数２桁）
    ''' </summary>
    Private Function Me_Arariritsu() As Decimal
        ' The rate uses the current totals, so it is only correct after Me_Keisan has run.
        Return Common.Genka.Arariritsu(_iriTotal, _uriTotal)
    End Function

    ''' <summary>
    ''' 金額は円未満四捨五入
    ''' </summary>
    Private Shared Function Me_Round(ByVal value As Decimal) As Decimal
        ' Half amounts round away from zero: 2.5 becomes 3 and -2.5 becomes -3, not the banker's
        ' rounding Math.Round uses by default.
        Return Math.Round(value, 0, MidpointRounding.AwayFromZero)
    End Function

    ''' <summary>
    ''' セルの値を数値で（空・数値でないものは 0）
    ''' </summary>
    Private Shared Function Me_Dec(ByVal value As Object) As Decimal
        Dim result As Decimal
        ' Number style with the current culture accepts separators and signs, so "1,234.5" gives
        ' 1234.5, while null, blank or other text gives 0.
        If Decimal.TryParse(clsUtil.nz(value, "").ToString, NumberStyles.Number, CultureInfo.CurrentCulture, result) Then Return result
        Return 0
    End Function

    ''' <summary>
    ''' 3 桁区切り・小数 digits 桁の文字列（1234.5 を 1 桁で "1,234.5"）
    ''' </summary>
    Private Shared Function Me_DecimalFormat(ByVal value As Decimal, ByVal digits As Integer) As String
        ' Zero gives "0", and negative values keep their sign, so -1234 gives "-1,234".
        Return value.ToString("#,0" + If(digits > 0, "." + New String("0"c, digits), ""))
    End Function

#End Region

#Region "DB"

    ''' <summary>
    ''' キーの条件（eda が -1 のときは枝番を問わない）
    ''' </summary>
    Private Function Me_KeyWhere(ByVal eda As Integer) As List(Of String)
        ' Blank keys become 0. The base condition covers 入力者, 計算日 and 見積ＩＤ; ProcessDisplay calls
        ' this with -1 to list every 枝番 for the quantity combo.
        Dim where As List(Of String) = Common.Genka.KeyWhere(CInt(clsUtil.nz(txt_InputCode.OutValue, 0)), CInt(clsUtil.nz(dte_MitsumoriYmd.YMDValue, 0)), txt_Mitsumori_Id.OutValue)
        If eda >= 0 Then where.Add("見積ＩＤ枝番 = " + eda.ToString)
        Return where
    End Function

    ''' <summary>
    ''' 管理番号の用紙・印刷・加工の削除を追加する
    ''' </summary>
    Private Shared Sub Me_DeleteDetail(ByVal cmd As SqlserCommand, ByVal kanriNo As Long)
        ' Each delete uses its own @p0, which is the 管理番号 shared by all three detail tables.
        For Each table As String In {"T_YOSHI", "T_INSATSU", "T_KAKO"}
            cmd.AddQuery(" DELETE FROM " + table + " WHERE 管理番号 = @p0", kanriNo)
        Next
    End Sub

    ''' <summary>
    ''' 検索画面を開き、閉じたら自分を前に戻す
    ''' </summary>
    Private Function Me_Search(ByVal type As MySearch.SearchManager.eSearchType, ByVal category As String, Optional ByVal isMultiple As Boolean = False) As MySearch.SearchManager
        Dim mng As New MySearch.SearchManager(type)
        ' Every search starts with an empty condition, so no filter carries over from an earlier
        ' search.
        mng.ParamCategory = category
        mng.ParamIsMultiple = isMultiple
        mng.ParamCondition = String.Empty
        mng.ShowForm(Nothing)
        ' The form is brought back to the front after the search window closes, whatever was
        ' picked.
        Me.Activate()
        Return mng
    End Function

#End Region

#Region "レポート"

    ''' <summary>
    ''' 管理番号ごとに１ページの原価計算書（保存済みの内容）を作る
    ''' </summary>
    Private Function Me_ReportMake(ByVal kanriNoList As List(Of Long)) As Boolean
        ' The template is read from the program folder; the report, file and first page must be
        ' started in this order before any cell is written.
        Me.repCtrl.FileName = Application.StartupPath & REPORT_FILE
        Me.repCtrl.Report.Start(REPORT_SHEET)
        Me.repCtrl.Report.File()
        Me.repCtrl.Page.Start(REPORT_SHEET, "1")
        Dim page As Integer = 0
        For Each kanriNo As Long In kanriNoList
            Dim data As DataTable = Common.Genka.Rows(New List(Of String) From {"管理番号 = " + kanriNo.ToString})
            ' Numbers with no row are skipped and add no page, so a list made only of missing
            ' numbers ends with the error message.
            If data.Rows.Count = 0 Then Continue For
            ' The name column is added after the query so the header output can read the employee
            ' name from the same row.
            data.Columns.Add("入力者名称")
            data.Rows(0)("入力者名称") = SqlGet.社員名称取得(CInt(clsUtil.nz(data.Rows(0)("入力者"), 0)), "")
            Dim totalIri As Decimal = 0
            Dim totalUri As Decimal = 0
            Me_Report_GenkaList_Header(totalIri, totalUri, data.Rows(0), page)
            ' With the "#,#" format a zero total prints as an empty string rather than "0".
            Me.repCtrl.Cell("**別請求入金額合計", 0, 0).Value = totalIri.ToString("#,#")
            Me.repCtrl.Cell("**別請求売金額合計", 0, 0).Value = totalUri.ToString("#,#")
            For Each detail In {New With {.Table = "T_YOSHI", .Info = "用紙"}, New With {.Table = "T_INSATSU", .Info = "印刷"}, New With {.Table = "T_KAKO", .Info = "加工"}}
                ' Only rows with 削除区分 0 (or NULL) are read, in stored line order, and each table's
                ' index starts again at 0.
                Dim rows As DataTable = SqlDB.SqlSelect(" SELECT * FROM " + detail.Table + " WHERE COALESCE(削除区分,0) = 0 AND 管理番号 = @p0 ORDER BY 行番号", kanriNo)
                For i As Integer = 0 To rows.Rows.Count - 1
                    Me_Report_GenkaList_Detail(i, rows.Rows(i), detail.Info)
                Next
            Next
            ' Counts only the numbers actually printed, and the page value is handed to the header
            ' before it is raised.
            page += 1
        Next
        Me.repCtrl.Page.End()
        Me.repCtrl.Report.End()
        ' The report is still closed before this check, so an empty run leaves the report control
        ' ended.
        If page = 0 Then MyMessage.MessageManager.ErrorMsg("データが存在しません。")
        Return page > 0
    End Function

    ''' <summary>
    ''' yyyyMMdd の日付を "yyyy年MM月dd日"（isKanji = False なら "yyyy/MM/dd"）にする。日付でなければ空。
    ''' </summary>
    Private Shared Function Me_Report_YmdString(ByVal ymd As Integer, ByVal isKanji As Boolean) As String
        Dim value As Date
        ' The number is padded to eight digits, so 0 becomes "00000000", which is no valid date
        ' and gives an empty string.
        If Not Date.TryParseExact(ymd.ToString("00000000"), "yyyyMMdd", CultureInfo.InvariantCulture, DateTimeStyles.None, value) Then Return String.Empty
        Return value.ToString(If(isKanji, "yyyy年MM月dd日", "yyyy/MM/dd"), CultureInfo.InvariantCulture)
    End Function

#End Region

End Class
