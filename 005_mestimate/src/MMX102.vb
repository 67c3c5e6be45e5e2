' Loads one estimate record into the form: the first row of the passed table fills the header
' fields, the seven work-category rows of the work grid and the footer totals. The management
' number from that row keys three queries on T_YOSHI, T_INSATSU and T_KAKO, whose rows fill the
' paper, printing and processing grids. While loading, the method clears the shared flag
' _bIsEdaZeroCopy whenever the branch number is 1 or any work code or detail row is present, and
' it never sets that flag back to True. When bMotoYusen is True, the header fields are left as
' they are, the grids are not cleared first, and the divisor field keeps its current value. The
' passed table must hold at least one row, because Rows(0) is read without a check.
Option Explicit On

Imports CommonForm
Imports MySqlDB
Imports MyUtility
Imports MyPrintMaster
Imports Win32
Imports System.Text
Imports GrapeCity.Win.Editors
Imports FarPoint.Win
Imports System.Data.SqlTypes
Imports MessageControl

Partial Public Class MMX102
    Inherits CommonForm.MasterFormWide

    ''' <summary>
    ''' 取得データをコントロールに設定する
    ''' </summary>
    ''' <param name="data">設定したいデータ</param>
    ''' <param name="IsSet_KeyCode">基本ヘッダをセットするか</param>
    ''' <param name="bMotoYusen">元データ優先チェックのとき、基本ヘッダはマスタのものを採用する</param>
    Private Sub SetControlValue(ByVal data As DataTable,
                                Optional IsSet_KeyCode As Boolean = True,
                                Optional bMotoYusen As Boolean = False)

        ' dt is reused for all three detail queries, and each query replaces the previous result
        ' before its grid is filled.
        Dim dt As DataTable
        Dim iValue As Integer = 0

        ' One StringBuilder builds all three SELECT statements, and each statement starts by
        ' resetting Length to zero.
        Dim sb As New StringBuilder
        Dim i As Integer
        ' ii is the paper grid row index, which advances twice per record, while i is the index
        ' into the query result.
        Dim ii As Integer
        ' iii holds each raw work-category code before it is trimmed to its last five digits.
        Dim iii As Integer

        ' The header fields and the grid clear run only on the normal path. On the bMotoYusen
        ' path, the new detail rows are written over whatever the grids already show.
        If Not bMotoYusen Then
            ' ヘッダ

            txt_TkName.InValue = MyUtility.clsUtil.nz(data.Rows(0).Item("受注先名称"), "").ToString
            txt_ShName.InValue = MyUtility.clsUtil.nz(data.Rows(0).Item("受注品名"), "").ToString
            num_Suryo.InValue = CDec(MyUtility.clsUtil.nz(data.Rows(0).Item("受注数量"), 0))
            txt_AiteTanto.InValue = MyUtility.clsUtil.nz(data.Rows(0).Item("相手担当者"), "").ToString
            ' An output count of zero (or null, through nz) is shown as the text 未出力 rather than
            ' as the number 0.
            If CInt(MyUtility.clsUtil.nz(data.Rows(0).Item("本社用出力カウント"), 0)) = 0 Then
                dsp_HonsyaCnt.InValue = "未出力"
            Else
                dsp_HonsyaCnt.InValue = CInt(MyUtility.clsUtil.nz(data.Rows(0).Item("本社用出力カウント"), 0)).ToString
            End If

            ' A zero or null estimate number is shown as 未反映. Any other value is shown as its
            ' plain Long text.
            If CLng(MyUtility.clsUtil.nz(data.Rows(0).Item("見積管理番号"), 0)) = 0 Then
                dsp_MitsumoriNo.InValue = "未反映"
            Else
                dsp_MitsumoriNo.InValue = CLng(MyUtility.clsUtil.nz(data.Rows(0).Item("見積管理番号"), 0)).ToString
            End If

            ' The Tags always keep the numeric text, even when the display shows 未出力 or 未反映, so a
            ' count of 0 gives the display 未出力 and the Tag "0".
            dsp_HonsyaCnt.Tag = CInt(MyUtility.clsUtil.nz(data.Rows(0).Item("本社用出力カウント"), 0)).ToString
            dsp_MitsumoriNo.Tag = CLng(MyUtility.clsUtil.nz(data.Rows(0).Item("見積管理番号"), 0)).ToString

            ' The grids are emptied before the reload, so rows left over from a previous record do
            ' not survive on this path.
            Me_SpreadClear(0, -1)

            'もしも枝番１なら、枝番0は存在しているはず。
            If CInt(MyUtility.clsUtil.nz(num_IdEda.OutValue, 0)) = 1 Then
                _bIsEdaZeroCopy = False
            End If

            If IsSet_KeyCode = False Then
                'キー項目のセットはさせないので、枝番０の存在は未保証
                _bIsEdaZeroCopy = False
            End If

        End If

        '作業区分名・・・作業名と総合計行は固定項目(作業名もマスタを見に行って表示するから、Open時からわかる事）
        With spdSagyo_Sheet1

            ' Rows 0 to 6 of the work grid correspond to categories １ to ７, and each row repeats
            ' the same steps.
            iii = CInt(MyUtility.clsUtil.nz(data.Rows(0).Item("作業区分１"), 0))
            ' The code is padded to eight digits and only the last five are kept, so 12300045
            ' gives "12300045", then "00045", then 45. A plain 45 also gives 45.
            iValue = CInt(iii.ToString("00000000").Substring(3, 5))
            ' Formatting with "#" turns a zero code into an empty string, so an unused category
            ' shows as a blank cell.
            Me.spdSagyo_Sheet1.Cells(0, 0).Value = iValue.ToString("#")
            'もしも枝番１なら、枝番0は存在しているはず。
            If CInt(MyUtility.clsUtil.nz(num_IdEda.OutValue, 0)) = 1 Then
            ElseIf iValue <> 0 Then
                'もしも１件でも作業データが存在すれば、枝番０は存在しているはず。
                '枝番０のコピーをさせちゃだめ
                _bIsEdaZeroCopy = False
            End If
            ' The Tag keeps the same text as the cell, so a blank code is stored as an empty
            ' string.
            Me.spdSagyo_Sheet1.Cells(0, 0).Tag = iValue.ToString("#")

            ' Category ２ goes into row 1 in the same way. A nonzero code here also clears the copy
            ' flag unless the branch number is 1.
            iii = CInt(MyUtility.clsUtil.nz(data.Rows(0).Item("作業区分２"), 0))
            iValue = CInt(iii.ToString("00000000").Substring(3, 5))
            Me.spdSagyo_Sheet1.Cells(1, 0).Value = iValue.ToString("#")
            'もしも枝番１なら、枝番0は存在しているはず。
            If CInt(MyUtility.clsUtil.nz(num_IdEda.OutValue, 0)) = 1 Then
            ElseIf iValue <> 0 Then
                'もしも１件でも作業データが存在すれば、枝番０は存在しているはず。
                '枝番０のコピーをさせちゃだめ
                _bIsEdaZeroCopy = False
            End If
            Me.spdSagyo_Sheet1.Cells(1, 0).Tag = iValue.ToString("#")

            ' Category ３ goes into row 2 and follows the same trim, blank-on-zero and flag rules.
            iii = CInt(MyUtility.clsUtil.nz(data.Rows(0).Item("作業区分３"), 0))
            iValue = CInt(iii.ToString("00000000").Substring(3, 5))
            Me.spdSagyo_Sheet1.Cells(2, 0).Value = iValue.ToString("#")
            'もしも枝番１なら、枝番0は存在しているはず。
            If CInt(MyUtility.clsUtil.nz(num_IdEda.OutValue, 0)) = 1 Then
            ElseIf iValue <> 0 Then
                'もしも１件でも作業データが存在すれば、枝番０は存在しているはず。
                '枝番０のコピーをさせちゃだめ
                _bIsEdaZeroCopy = False
            End If
            Me.spdSagyo_Sheet1.Cells(2, 0).Tag = iValue.ToString("#")

            ' Category ４ goes into row 3 and follows the same steps.
            iii = CInt(MyUtility.clsUtil.nz(data.Rows(0).Item("作業区分４"), 0))
            iValue = CInt(iii.ToString("00000000").Substring(3, 5))
            Me.spdSagyo_Sheet1.Cells(3, 0).Value = iValue.ToString("#")
            'もしも枝番１なら、枝番0は存在しているはず。
            If CInt(MyUtility.clsUtil.nz(num_IdEda.OutValue, 0)) = 1 Then
            ElseIf iValue <> 0 Then
                'もしも１件でも作業データが存在すれば、枝番０は存在しているはず。
                '枝番０のコピーをさせちゃだめ
                _bIsEdaZeroCopy = False
            End If
            Me.spdSagyo_Sheet1.Cells(3, 0).Tag = iValue.ToString("#")

            ' Category ５ goes into row 4 and follows the same steps.
            iii = CInt(MyUtility.clsUtil.nz(data.Rows(0).Item("作業区分５"), 0))
            iValue = CInt(iii.ToString("00000000").Substring(3, 5))
            Me.spdSagyo_Sheet1.Cells(4, 0).Value = iValue.ToString("#")
            'もしも枝番１なら、枝番0は存在しているはず。
            If CInt(MyUtility.clsUtil.nz(num_IdEda.OutValue, 0)) = 1 Then
            ElseIf iValue <> 0 Then
                'もしも１件でも作業データが存在すれば、枝番０は存在しているはず。
                '枝番０のコピーをさせちゃだめ
                _bIsEdaZeroCopy = False
            End If
            Me.spdSagyo_Sheet1.Cells(4, 0).Tag = iValue.ToString("#")

            ' Category ６ goes into row 5 and follows the same steps.
            iii = CInt(MyUtility.clsUtil.nz(data.Rows(0).Item("作業区分６"), 0))
            iValue = CInt(iii.ToString("00000000").Substring(3, 5))
            Me.spdSagyo_Sheet1.Cells(5, 0).Value = iValue.ToString("#")
            'もしも枝番１なら、枝番0は存在しているはず。
            If CInt(MyUtility.clsUtil.nz(num_IdEda.OutValue, 0)) = 1 Then
            ElseIf iValue <> 0 Then
                'もしも１件でも作業データが存在すれば、枝番０は存在しているはず。
                '枝番０のコピーをさせちゃだめ
                _bIsEdaZeroCopy = False
            End If
            Me.spdSagyo_Sheet1.Cells(5, 0).Tag = iValue.ToString("#")

            ' Category ７ goes into row 6, which is the last of the seven fixed work rows.
            iii = CInt(MyUtility.clsUtil.nz(data.Rows(0).Item("作業区分７"), 0))
            iValue = CInt(iii.ToString("00000000").Substring(3, 5))
            Me.spdSagyo_Sheet1.Cells(6, 0).Value = iValue.ToString("#")
            'もしも枝番１なら、枝番0は存在しているはず。
            If CInt(MyUtility.clsUtil.nz(num_IdEda.OutValue, 0)) = 1 Then
            ElseIf iValue <> 0 Then
                'もしも１件でも作業データが存在すれば、枝番０は存在しているはず。
                '枝番０のコピーをさせちゃだめ
                _bIsEdaZeroCopy = False
            End If
            Me.spdSagyo_Sheet1.Cells(6, 0).Tag = iValue.ToString("#")

            ' Category names go into column 2. Column 1 of the work grid is not written here.
            Me.spdSagyo_Sheet1.Cells(0, 2).Value = MyUtility.clsUtil.nz(data.Rows(0).Item("作業区分１名"), "").ToString
            Me.spdSagyo_Sheet1.Cells(1, 2).Value = MyUtility.clsUtil.nz(data.Rows(0).Item("作業区分２名"), "").ToString
            Me.spdSagyo_Sheet1.Cells(2, 2).Value = MyUtility.clsUtil.nz(data.Rows(0).Item("作業区分３名"), "").ToString
            Me.spdSagyo_Sheet1.Cells(3, 2).Value = MyUtility.clsUtil.nz(data.Rows(0).Item("作業区分４名"), "").ToString
            Me.spdSagyo_Sheet1.Cells(4, 2).Value = MyUtility.clsUtil.nz(data.Rows(0).Item("作業区分５名"), "").ToString
            Me.spdSagyo_Sheet1.Cells(5, 2).Value = MyUtility.clsUtil.nz(data.Rows(0).Item("作業区分６名"), "").ToString
            Me.spdSagyo_Sheet1.Cells(6, 2).Value = MyUtility.clsUtil.nz(data.Rows(0).Item("作業区分７名"), "").ToString

        End With


        '見積書T_YOSHI
        sb.Length = 0
        ' This is the paper detail query. Its columns include both the per-kilo prices and the
        ' computed amounts shown in the paper grid.
        sb.Append(" SELECT ")
        sb.Append("      T.削除区分  ")
        sb.Append("    , T.更新端末  ")
        sb.Append("    , T.更新日時  ")
        sb.Append("    , T.管理番号  ")
        sb.Append("    , T.行番号  ")
        sb.Append("    , T.紙コード  ")
        sb.Append("    , T.紙名  ")
        sb.Append("    , T.紙名コメント  ")
        sb.Append("    , T.重さ  ")
        sb.Append("    , T.入単価１キロ  ")
        sb.Append("    , T.売単価１キロ  ")
        sb.Append("    , T.束枚数  ")
        sb.Append("    , T.切数１  ")
        sb.Append("    , T.切数２ ")
        sb.Append("    , T.丁数 ")
        sb.Append("    , T.通し枚数 ")
        sb.Append("    , T.予備数 ")
        sb.Append("    , T.全紙枚数重さ ")
        sb.Append("    , T.入単価 ")
        sb.Append("    , T.売単価 ")
        sb.Append("    , T.入金額 ")
        sb.Append("    , T.売金額 ")
        sb.Append(" FROM ")
        sb.Append("    T_YOSHI T")
        sb.Append(" WHERE 1 = 1 ")
        ' COALESCE makes a row with a null deletion flag count as not deleted, so only rows whose
        ' flag is 0 or null are loaded.
        sb.Append(" AND   COALESCE(T.削除区分,0)  = " & 0.ToString())

        ' The management number is converted to Long before it is joined into the SQL text, so a
        ' null key becomes 0.
        sb.Append(" AND   T.管理番号 = " & CLng(MyUtility.clsUtil.nz(data.Rows(0).Item("管理番号"), 0)).ToString())
        ' Ordering by line number decides the order in which the records are laid out in the grid.
        sb.Append(" ORDER BY ")
        sb.Append("      T.管理番号  ")
        sb.Append("    , T.行番号  ")

        ' When no rows come back, the paper grid keeps whatever it held before this step.
        dt = SqlDB.SqlSelect(sb.ToString())
        If dt.Rows.Count <> 0 Then

            'もしも枝番１なら、枝番0は存在しているはず。
            If CInt(MyUtility.clsUtil.nz(num_IdEda.OutValue, 0)) = 1 Then
            Else
                'もしも１件でも用紙データが存在すれば、枝番０は存在しているはず。
                '枝番０のコピーをさせちゃだめ
                _bIsEdaZeroCopy = False
            End If

            With Me.spdSheet

                ' Each paper record uses two grid rows. Starting ii at -1 and adding one before
                ' each row puts record i on rows 2i and 2i+1, so the third record lands on rows 4
                ' and 5.
                ii = -1
                For i = 0 To dt.Rows.Count - 1
                    ii = ii + 1
                    ' The paper code is shown and also kept in the Tag. A zero code shows blank
                    ' because of the "#" format.
                    Me.spdSheet.Cells(ii, 0).Value = CInt(MyUtility.clsUtil.nz(dt.Rows(i).Item("紙コード"), 0)).ToString("#")
                    Me.spdSheet.Cells(ii, 0).Tag = CInt(MyUtility.clsUtil.nz(dt.Rows(i).Item("紙コード"), 0)).ToString("#")

                    Me.spdSheet.Cells(ii, 2).Value = MyUtility.clsUtil.nz(dt.Rows(i).Item("紙名"), "").ToString

                    ' Columns 7 to 13 of the first row hold the cut counts, sheet counts, weight
                    ' total, purchase price and purchase amount. The second argument to
                    ' Me_DecimalFormat differs per column (0, 1 or 2).
                    Me.spdSheet.Cells(ii, 7).Value = Me_DecimalFormat(CDec(MyUtility.clsUtil.nz(dt.Rows(i).Item("切数１"), 0)), 0)
                    Me.spdSheet.Cells(ii, 8).Value = Me_DecimalFormat(CDec(MyUtility.clsUtil.nz(dt.Rows(i).Item("切数２"), 0)), 0)
                    Me.spdSheet.Cells(ii, 9).Value = Me_DecimalFormat(CDec(MyUtility.clsUtil.nz(dt.Rows(i).Item("通し枚数"), 0)), 0)
                    Me.spdSheet.Cells(ii, 10).Value = Me_DecimalFormat(CDec(MyUtility.clsUtil.nz(dt.Rows(i).Item("予備数"), 0)), 0)
                    Me.spdSheet.Cells(ii, 11).Value = Me_DecimalFormat(CDec(MyUtility.clsUtil.nz(dt.Rows(i).Item("全紙枚数重さ"), 0)), 0)
                    Me.spdSheet.Cells(ii, 12).Value = Me_DecimalFormat(CDec(MyUtility.clsUtil.nz(dt.Rows(i).Item("入単価"), 0)), 1)
                    Me.spdSheet.Cells(ii, 13).Value = Me_DecimalFormat(CDec(MyUtility.clsUtil.nz(dt.Rows(i).Item("入金額"), 0)), 0)

                    ' The second row of the same record starts here.
                    ii = ii + 1

                    ' On the second row, column 0 holds the weight, and columns 3 and 5 hold the
                    ' purchase and sale prices per kilo.
                    Me.spdSheet.Cells(ii, 0).Value = Me_DecimalFormat(CDec(MyUtility.clsUtil.nz(dt.Rows(i).Item("重さ"), 0)), 1)
                    Me.spdSheet.Cells(ii, 3).Value = Me_DecimalFormat(CDec(MyUtility.clsUtil.nz(dt.Rows(i).Item("入単価１キロ"), 0)), 2)
                    Me.spdSheet.Cells(ii, 5).Value = Me_DecimalFormat(CDec(MyUtility.clsUtil.nz(dt.Rows(i).Item("売単価１キロ"), 0)), 2)

                    ' The bundle sheet count is the only value written through Text with a plain
                    ' decimal ToString, rather than through Value and Me_DecimalFormat.
                    Me.spdSheet.Cells(ii, 6).Text = CDec(MyUtility.clsUtil.nz(dt.Rows(i).Item("束枚数"), 0)).ToString()

                    ' Column 7 on the second row holds the 丁数 value, just below the first cut
                    ' count.
                    Me.spdSheet.Cells(ii, 7).Value = Me_DecimalFormat(CDec(MyUtility.clsUtil.nz(dt.Rows(i).Item("丁数"), 0)), 2)
                    ' The sale price and sale amount use the same columns 12 and 13 as the
                    ' purchase price and purchase amount on the row above, so each pair is stacked
                    ' vertically.
                    Me.spdSheet.Cells(ii, 12).Value = Me_DecimalFormat(CDec(MyUtility.clsUtil.nz(dt.Rows(i).Item("売単価"), 0)), 1)
                    Me.spdSheet.Cells(ii, 13).Value = Me_DecimalFormat(CDec(MyUtility.clsUtil.nz(dt.Rows(i).Item("売金額"), 0)), 0)

                Next
            End With

        End If

        '見積書T_INSATSU
        sb.Length = 0
        ' The printing query has the same shape as the processing query below; only the table name
        ' differs.
        sb.Append(" SELECT ")
        sb.Append("      T.削除区分  ")
        sb.Append("    , T.更新端末  ")
        sb.Append("    , T.更新日時  ")
        sb.Append("    , T.管理番号  ")
        sb.Append("    , T.行番号  ")
        sb.Append("    , T.加工印刷コード  ")
        sb.Append("    , T.加工印刷名")
        sb.Append("    , T.要素１")
        sb.Append("    , T.要素２")
        sb.Append("    , T.売単価")
        sb.Append("    , T.入金額")
        sb.Append("    , T.売金額")
        sb.Append(" FROM ")
        sb.Append("    T_INSATSU T")
        sb.Append(" WHERE 1 = 1 ")
        sb.Append(" AND   COALESCE(T.削除区分,0)  = " & 0.ToString())

        sb.Append(" AND   T.管理番号 = " & CLng(MyUtility.clsUtil.nz(data.Rows(0).Item("管理番号"), 0)).ToString())
        sb.Append(" ORDER BY ")
        sb.Append("      T.管理番号  ")
        sb.Append("    , T.行番号  ")

        dt = SqlDB.SqlSelect(sb.ToString())
        ' Any printing row clears the copy flag unless the branch number is 1, following the same
        ' rule as the paper rows.
        If dt.Rows.Count <> 0 Then

            'もしも枝番１なら、枝番0は存在しているはず。
            If CInt(MyUtility.clsUtil.nz(num_IdEda.OutValue, 0)) = 1 Then
            Else
                'もしも１件でも印刷データが存在すれば、枝番０は存在しているはず。
                '枝番０のコピーをさせちゃだめ
                _bIsEdaZeroCopy = False
            End If

            With Me.spdInsatsu_Sheet1

                ' Printing records map one to one onto grid rows, so record i goes to row i.
                For i = 0 To dt.Rows.Count - 1

                    Me.spdInsatsu_Sheet1.Cells(i, 0).Value = CInt(MyUtility.clsUtil.nz(dt.Rows(i).Item("加工印刷コード"), 0)).ToString("#")
                    Me.spdInsatsu_Sheet1.Cells(i, 0).Tag = CInt(MyUtility.clsUtil.nz(dt.Rows(i).Item("加工印刷コード"), 0)).ToString("#")

                    Me.spdInsatsu_Sheet1.Cells(i, 2).Value = MyUtility.clsUtil.nz(dt.Rows(i).Item("加工印刷名"), "").ToString

                    ' The two factor values go into columns 3 and 5, and columns 4 and 6 are not
                    ' written here.
                    Me.spdInsatsu_Sheet1.Cells(i, 3).Value = Me_DecimalFormat(CDec(MyUtility.clsUtil.nz(dt.Rows(i).Item("要素１"), 0)), 0)
                    Me.spdInsatsu_Sheet1.Cells(i, 5).Value = Me_DecimalFormat(CDec(MyUtility.clsUtil.nz(dt.Rows(i).Item("要素２"), 0)), 0)

                    Me.spdInsatsu_Sheet1.Cells(i, 7).Value = Me_DecimalFormat(CDec(MyUtility.clsUtil.nz(dt.Rows(i).Item("売単価"), 0)), 2)
                    ' Here the purchase amount is formatted with argument 2, while the sale amount
                    ' in column 9 uses 0.
                    Me.spdInsatsu_Sheet1.Cells(i, 8).Value = Me_DecimalFormat(CDec(MyUtility.clsUtil.nz(dt.Rows(i).Item("入金額"), 0)), 2)
                    Me.spdInsatsu_Sheet1.Cells(i, 9).Value = Me_DecimalFormat(CDec(MyUtility.clsUtil.nz(dt.Rows(i).Item("売金額"), 0)), 0)

                Next
            End With

        End If



        '見積書T_KAKO
        sb.Length = 0
        ' The processing rows come from T_KAKO and fill spdKako_Sheet1 with the same column layout
        ' as the printing grid.
        sb.Append(" SELECT ")
        sb.Append("      T.削除区分  ")
        sb.Append("    , T.更新端末  ")
        sb.Append("    , T.更新日時  ")
        sb.Append("    , T.管理番号  ")
        sb.Append("    , T.行番号  ")
        sb.Append("    , T.加工印刷コード  ")
        sb.Append("    , T.加工印刷名")
        sb.Append("    , T.要素１")
        sb.Append("    , T.要素２")
        sb.Append("    , T.売単価")
        sb.Append("    , T.入金額")
        sb.Append("    , T.売金額")
        sb.Append(" FROM ")
        sb.Append("    T_KAKO T")
        sb.Append(" WHERE 1 = 1 ")
        sb.Append(" AND   COALESCE(T.削除区分,0)  = " & 0.ToString())

        sb.Append(" AND   T.管理番号 = " & CLng(MyUtility.clsUtil.nz(data.Rows(0).Item("管理番号"), 0)).ToString())
        sb.Append(" ORDER BY ")
        sb.Append("      T.管理番号  ")
        sb.Append("    , T.行番号  ")

        dt = SqlDB.SqlSelect(sb.ToString())
        ' Any processing row clears the copy flag under the same branch-number rule.
        If dt.Rows.Count <> 0 Then

            'もしも枝番１なら、枝番0は存在しているはず。
            If CInt(MyUtility.clsUtil.nz(num_IdEda.OutValue, 0)) = 1 Then
            Else
                'もしも１件でも加工データが存在すれば、枝番０は存在しているはず。
                '枝番０のコピーをさせちゃだめ
                _bIsEdaZeroCopy = False
            End If

            With Me.spdKako_Sheet1

                ' Each processing record i is written to grid row i, using the same columns 0, 2,
                ' 3, 5, 7, 8 and 9.
                For i = 0 To dt.Rows.Count - 1

                    Me.spdKako_Sheet1.Cells(i, 0).Value = CInt(MyUtility.clsUtil.nz(dt.Rows(i).Item("加工印刷コード"), 0)).ToString("#")
                    Me.spdKako_Sheet1.Cells(i, 0).Tag = CInt(MyUtility.clsUtil.nz(dt.Rows(i).Item("加工印刷コード"), 0)).ToString("#")

                    Me.spdKako_Sheet1.Cells(i, 2).Value = MyUtility.clsUtil.nz(dt.Rows(i).Item("加工印刷名"), "").ToString

                    Me.spdKako_Sheet1.Cells(i, 3).Value = Me_DecimalFormat(CDec(MyUtility.clsUtil.nz(dt.Rows(i).Item("要素１"), 0)), 0)
                    Me.spdKako_Sheet1.Cells(i, 5).Value = Me_DecimalFormat(CDec(MyUtility.clsUtil.nz(dt.Rows(i).Item("要素２"), 0)), 0)

                    Me.spdKako_Sheet1.Cells(i, 7).Value = Me_DecimalFormat(CDec(MyUtility.clsUtil.nz(dt.Rows(i).Item("売単価"), 0)), 2)
                    Me.spdKako_Sheet1.Cells(i, 8).Value = Me_DecimalFormat(CDec(MyUtility.clsUtil.nz(dt.Rows(i).Item("入金額"), 0)), 2)
                    Me.spdKako_Sheet1.Cells(i, 9).Value = Me_DecimalFormat(CDec(MyUtility.clsUtil.nz(dt.Rows(i).Item("売金額"), 0)), 0)

                Next
            End With
        End If

        'とりあえず作業予定行にフォーカス
        Me.spdSagyo_Sheet1.SetActiveCell(0, 0)
        ' Every grid, including the work grid above, has its active cell reset to the top-left
        ' corner after loading.
        Me.spdSheet.SetActiveCell(0, 0)
        Me.spdInsatsu_Sheet1.SetActiveCell(0, 0)
        Me.spdKako_Sheet1.SetActiveCell(0, 0)

        'フッタ
        num_Unchin.InValue = CDec(MyUtility.clsUtil.nz(data.Rows(0).Item("運賃"), 0))
        ' The footer values are read from the header row on both paths, unlike the header fields
        ' at the top.
        num_Maisu.InValue = CDec(MyUtility.clsUtil.nz(data.Rows(0).Item("グラム数１枚単位"), 0))
        ' A null expense rate becomes 0 through nz before it is converted to Decimal.
        num_KeihiRitsu.InValue = CDec(MyUtility.clsUtil.nz(data.Rows(0).Item("経費率"), 0)) '経費率
        If bMotoYusen = False Then
            ' On the bMotoYusen path, the divisor field keeps the value already entered on the
            ' form instead of taking the stored one.
            num_Warisu.InValue = CDec(MyUtility.clsUtil.nz(data.Rows(0).Item("割数"), 0)) '割数
        End If
        num_HanbaiTanka.InValue = CDec(MyUtility.clsUtil.nz(data.Rows(0).Item("販売単価"), 0)) '販売単価
        ' The final unit price is loaded as stored, separately from the sales unit price above it.
        num_LastTanka.InValue = CDec(MyUtility.clsUtil.nz(data.Rows(0).Item("最終販売単価"), 0)) '最終販売単価
        txt_Biko.InValue = MyUtility.clsUtil.nz(data.Rows(0).Item("備考"), "").ToString '保存注意文言
        ' The footer purchase total, sale total and gross profit are display fields, formatted
        ' with argument 0.
        dsp_IriTotal.InValue = Me_DecimalFormat(CDec(MyUtility.clsUtil.nz(data.Rows(0).Item("脚注入合計"), 0)), 0) '脚注入合計
        dsp_UriTotal.InValue = Me_DecimalFormat(CDec(MyUtility.clsUtil.nz(data.Rows(0).Item("脚注売合計"), 0)), 0) '脚注売合計
        dsp_Ararigaku.InValue = Me_DecimalFormat(CDec(MyUtility.clsUtil.nz(data.Rows(0).Item("脚注粗利益"), 0)), 0) '脚注粗利益
        ' The gross profit rate is formatted with argument 1 and then has a full-width percent
        ' sign appended to it as text.
        dsp_Arariritsu.InValue = Me_DecimalFormat(CDec(MyUtility.clsUtil.nz(data.Rows(0).Item("脚注粗利率"), 0)), 1) & "％" '脚注粗利率
        ' The production total, sales management cost, sales total and final grand total are also
        ' loaded straight from the header row with argument 0.
        dsp_SeisanSogaku.InValue = Me_DecimalFormat(CDec(MyUtility.clsUtil.nz(data.Rows(0).Item("生産総額"), 0)), 0) '生産総額
        dsp_EigyoKanrihi.InValue = Me_DecimalFormat(CDec(MyUtility.clsUtil.nz(data.Rows(0).Item("営業管理費"), 0)), 0) '営業管理費
        dsp_HanbaiSogaku.InValue = Me_DecimalFormat(CDec(MyUtility.clsUtil.nz(data.Rows(0).Item("販売総額"), 0)), 0) '販売総額
        ' This is the last footer value. Nothing after it depends on the order of the earlier
        ' steps.
        dsp_SaisyuSogakukei.InValue = Me_DecimalFormat(CDec(MyUtility.clsUtil.nz(data.Rows(0).Item("最終総額合計"), 0)), 0) '最終総額合計

    End Sub
End Class
