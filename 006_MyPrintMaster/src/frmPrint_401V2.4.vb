' Fills the named cells of the report control repCtrlV7 from one order row, turning codes, flags,
' dates and amounts into the text each cell shows. SetPrintSet reads the row in a fixed order:
' header and quantities, outside-processing flags, paper and carton details, dates, estimate and
' cost lines, and finally the paper-unit labels. Many flag cells are written only when their flag
' is set, so otherwise they keep whatever the cell already holds. When iShiji is nonzero, a
' further instruction-sheet block handles paper slot iShiji. That block reads the form's
' checkboxes cbx1 to cbx3 and derives a normalised cutting fraction and a full-sheet count.
Imports CommonForm
Imports CommonControl
Imports MySqlDB
Imports MyUtility.clsFild
Imports MyUtility.Str
Imports MyUtility.SystemInfo
Imports MySqlDB.SqlGet
Imports MyUtility.clsUtil


Partial Public Class frmPrint_401V2
    Inherits CommonForm.PrintForm

    ''' <summary>
    ''' Writes the report cells from dtRow, with ReportTitle as the heading. iShiji 0, the default,
    ''' fills only the common cells; 1, 2 or 3 also fill the instruction-sheet cells for that paper
    ''' slot. The slot number is appended to column names such as KAMI_NAME and KAMI_KBN. A suffix
    ''' whose column the table lacks makes the DataRow indexer raise ArgumentException.
    ''' </summary>
    Private Function SetPrintSet(ByVal dtRow As DataRow, ByVal ReportTitle As String, Optional ByVal iShiji As Integer = 0) As Boolean
        ' Assigning to the function name sets the value the caller receives when the method ends.
        SetPrintSet = False
        ' strWork is a scratch buffer reused by every composed cell. Each use starts by resetting
        ' or overwriting it, so text from one cell never carries into the next.
        Dim strWork As String = "" '2015/02/13追加
        ' strDanban carries the cutting-size text for the instruction sheet. It stays empty unless
        ' slot 1 or 2 is requested with its checkbox ticked.
        Dim strDanban As String = "" ' 2016/06/07追加
        '帳票設定
        Dim strWorkTitle As String = ReportTitle 'タイトル(START)

        '**帳票タイトル
        repCtrlV7.Cell("**帳票タイトル").Value = strWorkTitle
        '**担当者名
        repCtrlV7.Cell("**担当者名").Value = SqlGet.社員名称取得(CInt(nz(dtRow("INPUT_CODE"), 0)), "")

        '**受注先名
        repCtrlV7.Cell("**受注先名").Value = " " & nz(dtRow("TKNAME"), "").ToString
        '**商品名
        repCtrlV7.Cell("**商品名").Value = " " & nz(dtRow("SHNAME"), "").ToString
        '**数量文字
        repCtrlV7.Cell("**数量文字").Value = " " & nz(dtRow("SURYO_COM"), "").ToString
        '**数量数値
        repCtrlV7.Cell("**数量数値").Value = CType(nz(dtRow("SURYO_ATAI"), 0), Decimal).ToString("#,#")
        '**仕上寸法
        repCtrlV7.Cell("**仕上寸法").Value = " " & nz(dtRow("SHIAGARI_SUNPOU"), "").ToString
        '**紙質１
        repCtrlV7.Cell("**紙質１").Value = " " & nz(dtRow("KAMI_NAME1"), "").ToString
        '**紙質２
        repCtrlV7.Cell("**紙質２").Value = " " & nz(dtRow("KAMI_NAME2"), "").ToString
        '**印刷寸法１
        repCtrlV7.Cell("**印刷寸法１").Value = " " & nz(dtRow("SUNPOU_NAME1"), "").ToString
        '**印刷寸法２
        repCtrlV7.Cell("**印刷寸法２").Value = " " & nz(dtRow("SUNPOU_NAME2"), "").ToString
        '**通し枚数実数
        repCtrlV7.Cell("**通し枚数実数").Value = CType(nz(dtRow("TOSHI_MAISU1"), 0), Decimal).ToString("#,#")
        '**通し枚数実数文字
        repCtrlV7.Cell("**通し枚数実数文字").Value = nz(dtRow("TOSHI_MAISU1_COM"), "").ToString
        '**通し枚数予備入
        repCtrlV7.Cell("**通し枚数予備入").Value = CType(nz(dtRow("TOSHI_MAISU2"), 0), Decimal).ToString("#,#")
        '**通し枚数予備入文字
        repCtrlV7.Cell("**通し枚数予備入文字").Value = nz(dtRow("TOSHI_MAISU2_COM"), "").ToString
        '**用紙入荷月日曜日
        repCtrlV7.Cell("**用紙入荷月日曜日").Value = Me_ChangeDateFormat(nz(dtRow("YOSHI_NYUKA_BI"), 0), "MD", False, True)
        '**用紙入荷日文字
        repCtrlV7.Cell("**用紙入荷日文字").Value = nz(dtRow("YOSHI_NYUKA_BI_COM"), "").ToString
        '**加工自社名
        If CInt(nz(dtRow("AFTER_J_SELECT"), 0)) <> 0 Then
            ' Written only when AFTER_J_SELECT is nonzero. With 0 the in-house name cell is not
            ' touched and shows whatever it already held.
            repCtrlV7.Cell("**加工自社名").Value = "自　　　　社"
        End If
        '**加工自社断裁
        strWork = String.Empty
        ' This flag is built through strWork, so a zero flag still writes an empty string and
        ' clears the cell, unlike the name cell above.
        If CInt(nz(dtRow("AFTER_J_DANSAI"), 0)) <> 0 Then
            strWork = "断裁"
        End If
        repCtrlV7.Cell("**加工自社断裁").Value = strWork
        '**加工自社備考
        strWork = String.Empty
        ' The remark is trimmed and wrapped in full-width parentheses, so "  glossy " becomes
        ' "（glossy）". A blank or whitespace-only remark writes an empty string, which clears the
        ' cell.
        If nz(dtRow("AFTER_J_COM"), "").ToString.Trim.Length > 0 Then
            strWork += "（"
            strWork += nz(dtRow("AFTER_J_COM"), "").ToString.Trim
            strWork += "）"
        End If
        ' The same empty-or-parenthesised rule is repeated below for each vendor group's remark
        ' cell.
        repCtrlV7.Cell("**加工自社備考").Value = strWork
        '**加工富士名
        '2015/03/17 修正
        If CInt(nz(dtRow("AFTER_F_SELECT"), 0)) = 0 Then
            ' With AFTER_F_SELECT at 0, the free-text vendor name goes into the separate 他名 cell,
            ' and only if it is non-blank after trimming. The value written is untrimmed, so
            ' leading spaces reach the report.
            If nz(dtRow("AFTER_F_ETC"), "").ToString.Trim.Length <> 0 Then
                repCtrlV7.Cell("**加工富士他名").Value = nz(dtRow("AFTER_F_ETC"), "").ToString
            End If
        Else
            ' A nonzero selection writes the fixed vendor label into a different cell, so at most
            ' one of the two name cells is written per call.
            repCtrlV7.Cell("**加工富士名").Value = "富士ビニール"
        End If
        '**加工富士プレスコート引
        If CInt(nz(dtRow("AFTER_F_KBN1"), 0)) <> 0 Then
            ' Each process flag in this group writes its fixed label only when nonzero. A zero
            ' flag leaves the cell unwritten rather than clearing it.
            repCtrlV7.Cell("**加工富士プレスコート引").Value = "プレスコート引"
        End If
        '**加工富士ビニール引
        If CInt(nz(dtRow("AFTER_F_KBN2"), 0)) <> 0 Then
            ' The flags are independent columns, so any combination of these labels can appear
            ' together.
            repCtrlV7.Cell("**加工富士ビニール引").Value = "ビニール引"
        End If
        '**加工富士PET用
        If CInt(nz(dtRow("AFTER_F_KBN3"), 0)) <> 0 Then
            repCtrlV7.Cell("**加工富士PET用").Value = "PET用プリスター引"
        End If
        '**加工富士備考
        strWork = String.Empty
        ' Same trimmed, parenthesised remark rule as the in-house group, applied to AFTER_F_COM.
        If nz(dtRow("AFTER_F_COM"), "").ToString.Trim.Length > 0 Then
            strWork += "（"
            strWork += nz(dtRow("AFTER_F_COM"), "").ToString.Trim
            strWork += "）"
        End If
        repCtrlV7.Cell("**加工富士備考").Value = strWork
        '**加工トムソン名
        If CInt(nz(dtRow("AFTER_T_SELECT"), 0)) = 0 Then
            ' Same two-cell rule as the vendor above: a zero selection shows the free-text name
            ' when non-blank, and a nonzero selection shows the fixed label in its own cell.
            If nz(dtRow("AFTER_T_ETC"), "").ToString.Trim.Length <> 0 Then
                repCtrlV7.Cell("**加工トムソン他名").Value = nz(dtRow("AFTER_T_ETC"), "").ToString
            End If
        Else
            repCtrlV7.Cell("**加工トムソン").Value = "和歌山トムソン"
        End If
        '**加工トムソン抜
        If CInt(nz(dtRow("AFTER_T_KBN1"), 0)) <> 0 Then
            ' The punching flag writes only when nonzero; a zero flag leaves the cell as it was.
            repCtrlV7.Cell("**加工トムソン抜").Value = "抜"
        End If
        '**加工トムソン貼
        If CInt(nz(dtRow("AFTER_T_KBN2"), 0)) <> 0 Then
            ' The pasting flag gates the sub-choice: AFTER_T_KBN2_AUTO is read only when pasting
            ' is on. Otherwise neither the paste cell nor the auto/manual cell is written.
            repCtrlV7.Cell("**加工トムソン貼").Value = "貼"
            ' A zero AUTO value prints 自動 and any nonzero value prints 手貼. For example, 0 gives
            ' 自動, while 1 or 2 gives 手貼.
            If CInt(nz(dtRow("AFTER_T_KBN2_AUTO"), 0)) = 0 Then
                repCtrlV7.Cell("**加工トムソン貼自動手貼").Value = "自動"
            Else
                repCtrlV7.Cell("**加工トムソン貼自動手貼").Value = "手貼"
            End If
        End If
        '**加工トムソン備考
        strWork = String.Empty
        ' Trimmed remark wrapped in full-width parentheses, or an empty string when blank.
        If nz(dtRow("AFTER_T_COM"), "").ToString.Trim.Length > 0 Then
            strWork += "（"
            strWork += nz(dtRow("AFTER_T_COM"), "").ToString.Trim
            strWork += "）"
        End If
        repCtrlV7.Cell("**加工トムソン備考").Value = strWork
        '**加工富士PP貼り
        If CInt(nz(dtRow("AFTER_F_KBN4"), 0)) <> 0 Then
            ' These two flags write cells of the 加工富士 group, even though they come after the
            ' die-cutting group. The order has no effect on output because each statement targets
            ' its own cell.
            repCtrlV7.Cell("**加工富士PP貼り").Value = "PP貼り"
        End If
        '**加工富士合紙
        If CInt(nz(dtRow("AFTER_F_KBN5"), 0)) <> 0 Then
            repCtrlV7.Cell("**加工富士合紙").Value = "合紙"
        End If
        '**加工大一名
        '2015/03/17 修正
        If CInt(nz(dtRow("AFTER_D_SELECT"), 0)) = 0 Then
            ' Free-text versus fixed-label name choice, same as the two vendor groups above.
            If nz(dtRow("AFTER_D_ETC"), "").ToString.Trim.Length <> 0 Then
                repCtrlV7.Cell("**加工大一他名").Value = nz(dtRow("AFTER_D_ETC"), "").ToString
            End If
        Else
            repCtrlV7.Cell("**加工大一").Value = "大 一 紙 工"
        End If
        '**加工大一折
        If CInt(nz(dtRow("AFTER_D_KBN1"), 0)) <> 0 Then
            ' Six independent flags follow, each writing its own cell only when nonzero.
            repCtrlV7.Cell("**加工大一折").Value = "折"
        End If
        '**加工大一穴明
        If CInt(nz(dtRow("AFTER_D_KBN2"), 0)) <> 0 Then
            repCtrlV7.Cell("**加工大一穴明").Value = "穴明"
        End If
        '**加工大一断裁
        If CInt(nz(dtRow("AFTER_D_KBN3"), 0)) <> 0 Then
            repCtrlV7.Cell("**加工大一断裁").Value = "断裁"
        End If
        '**加工大一ケイ入
        If CInt(nz(dtRow("AFTER_D_KBN4"), 0)) <> 0 Then
            repCtrlV7.Cell("**加工大一ケイ入").Value = "ケイ入"
        End If
        '**加工大一角丸
        If CInt(nz(dtRow("AFTER_D_KBN5"), 0)) <> 0 Then
            repCtrlV7.Cell("**加工大一角丸").Value = "角丸"
        End If
        '**加工大一抜
        If CInt(nz(dtRow("AFTER_D_KBN6"), 0)) <> 0 Then
            repCtrlV7.Cell("**加工大一抜").Value = "抜"
        End If
        '**加工大一備考
        strWork = String.Empty
        ' Remark for this group uses the same parenthesised form.
        If nz(dtRow("AFTER_D_COM"), "").ToString.Trim.Length > 0 Then
            strWork += "（"
            strWork += nz(dtRow("AFTER_D_COM"), "").ToString.Trim
            strWork += "）"
        End If
        repCtrlV7.Cell("**加工大一備考").Value = strWork
        '**加工その他名
        If CInt(nz(dtRow("AFTER_X_SELECT"), 0)) <> 0 Then
            ' Only a nonzero AFTER_X_SELECT writes the 'other' heading. The remark below is
            ' written either way, so a remark can print without its heading.
            repCtrlV7.Cell("**加工その他").Value = "そ　の　他"
        End If
        '**加工その他備考
        strWork = String.Empty
        If nz(dtRow("AFTER_X_COM"), "").ToString.Trim.Length > 0 Then
            strWork += "（"
            strWork += nz(dtRow("AFTER_X_COM"), "").ToString.Trim
            strWork += "）"
        End If
        repCtrlV7.Cell("**加工その他備考").Value = strWork
        '**トムソン旧版木型
        If CInt(nz(dtRow("TOM_KBN1"), 0)) <> 0 Then
            ' Four die-form flags are checked independently, so two or more labels can appear
            ' together when the row sets several of them.
            repCtrlV7.Cell("**トムソン旧版木型").Value = "旧版木型"
        End If
        '**トムソン旧版木型を改版
        If CInt(nz(dtRow("TOM_KBN2"), 0)) <> 0 Then
            repCtrlV7.Cell("**トムソン旧版木型を改版").Value = "旧版木型を改版"
        End If
        '**トムソン新版木型
        If CInt(nz(dtRow("TOM_KBN3"), 0)) <> 0 Then
            repCtrlV7.Cell("**トムソン新版木型").Value = "新版木型"
        End If
        '**トムソン旧版木型をそのまま
        If CInt(nz(dtRow("TOM_KBN4"), 0)) <> 0 Then
            repCtrlV7.Cell("**トムソン旧版木型をそのまま").Value = "旧版木型をそのまま流用"
        End If
        '**結束数１
        strWork = String.Empty
        ' The bundling count is two integers joined by ×. The "#" format drops a zero entirely, so
        ' 50 and 10 give "50×10", while 0 and 0 give just "×".
        strWork += CType(nz(dtRow("KESSOKU_SU1"), 0), Long).ToString("#")
        strWork += "×"
        strWork += CType(nz(dtRow("KESSOKU_SU2"), 0), Long).ToString("#")
        repCtrlV7.Cell("**結束数１").Value = strWork
        '**結束数２
        repCtrlV7.Cell("**結束数２").Value = String.Empty
        '**仕上見本
        If CInt(nz(dtRow("SHIAGARI_MIHON"), 0)) = 1 Then
            ' Only the exact value 1 means a finished sample is needed. 0, 2 or any other value
            ' prints 不要.
            repCtrlV7.Cell("**仕上見本").Value = "必要"
        Else
            repCtrlV7.Cell("**仕上見本").Value = "不要"
        End If
        '**商品コード１
        repCtrlV7.Cell("**商品コード１").Value = CType(nz(dtRow("M_SHCODE1"), 0), Long).ToString("#").PadLeft(6, " "c)
        '**商品コード２
        repCtrlV7.Cell("**商品コード２").Value = CType(nz(dtRow("M_SHCODE2"), 0), Long).ToString("#").PadLeft(6, " "c)
        '**商品コード３
        repCtrlV7.Cell("**商品コード３").Value = CType(nz(dtRow("M_SHCODE3"), 0), Long).ToString("#").PadLeft(6, " "c)
        '**商品コード４
        repCtrlV7.Cell("**商品コード４").Value = CType(nz(dtRow("M_SHCODE4"), 0), Long).ToString("#").PadLeft(6, " "c)
        '**商品コード５
        repCtrlV7.Cell("**商品コード５").Value = CType(nz(dtRow("M_SHCODE5"), 0), Long).ToString("#").PadLeft(6, " "c)
        '**商品コード６
        repCtrlV7.Cell("**商品コード６").Value = CType(nz(dtRow("M_SHCODE6"), 0), Long).ToString("#").PadLeft(6, " "c)

        '**紙質１Ｔ目
        Select Case CType(nz(dtRow("KAMI_KBN1"), 0), Integer)
            ' Grain code 1 prints Ｔ目 and 2 prints Ｙ目. Any other code, including 0, writes an empty
            ' string.
            Case 1
                repCtrlV7.Cell("**紙質１Ｔ目").Value = "Ｔ目"
            Case 2
                repCtrlV7.Cell("**紙質１Ｔ目").Value = "Ｙ目"
            Case Else
                repCtrlV7.Cell("**紙質１Ｔ目").Value = String.Empty
        End Select
        '**紙質２Ｔ目
        Select Case CType(nz(dtRow("KAMI_KBN2"), 0), Integer)
            ' Same grain mapping for the second paper slot.
            Case 1
                repCtrlV7.Cell("**紙質２Ｔ目").Value = "Ｔ目"
            Case 2
                repCtrlV7.Cell("**紙質２Ｔ目").Value = "Ｙ目"
            Case Else
                repCtrlV7.Cell("**紙質２Ｔ目").Value = String.Empty
        End Select
        '**印刷後加工先名
        If nz(dtRow("AFTER_KAKOSAKIMEI"), "").ToString = "" Then
            ' An empty processor name falls back to the label トムソン. Only the exact empty string
            ' counts, so a value made of spaces is printed as it is.
            repCtrlV7.Cell("**印刷後加工先名").Value = "トムソン"
        Else
            repCtrlV7.Cell("**印刷後加工先名").Value = nz(dtRow("AFTER_KAKOSAKIMEI"), "").ToString
        End If
        '**紙質１
        repCtrlV7.Cell("**紙質１").Value = " " & nz(dtRow("KAMI_NAME1"), "").ToString
        '**紙質２
        repCtrlV7.Cell("**紙質２").Value = " " & nz(dtRow("KAMI_NAME2"), "").ToString
        '**紙質３
        repCtrlV7.Cell("**紙質３").Value = " " & nz(dtRow("KAMI_NAME3"), "").ToString
        '**紙質３Ｔ目
        Select Case CType(nz(dtRow("KAMI_KBN3"), 0), Integer)
            ' Same grain mapping for the third paper slot.
            Case 1
                repCtrlV7.Cell("**紙質３Ｔ目").Value = "Ｔ目"
            Case 2
                repCtrlV7.Cell("**紙質３Ｔ目").Value = "Ｙ目"
            Case Else
                repCtrlV7.Cell("**紙質３Ｔ目").Value = String.Empty
        End Select
        ' These checks must run after the three grain Selects. A slot with no paper name has its
        ' grain cell cleared even when its grain code is 1 or 2, and reversing the two blocks
        ' would let the grain label reappear.
        If nz(dtRow("KAMI_NAME1"), "").ToString.Trim.Length = 0 Then
            repCtrlV7.Cell("**紙質１Ｔ目").Value = String.Empty
        End If
        If nz(dtRow("KAMI_NAME2"), "").ToString.Trim.Length = 0 Then
            repCtrlV7.Cell("**紙質２Ｔ目").Value = String.Empty
        End If
        If nz(dtRow("KAMI_NAME3"), "").ToString.Trim.Length = 0 Then
            repCtrlV7.Cell("**紙質３Ｔ目").Value = String.Empty
        End If
        '**カートン寸法１
        repCtrlV7.Cell("**カートン寸法１").Value = CType(nz(dtRow("CS_INFO1"), 0), Decimal).ToString("#,#")
        '**カートン寸法２
        repCtrlV7.Cell("**カートン寸法２").Value = CType(nz(dtRow("CS_INFO2"), 0), Decimal).ToString("#,#")
        '**カートン寸法３
        repCtrlV7.Cell("**カートン寸法３").Value = CType(nz(dtRow("CS_INFO3"), 0), Decimal).ToString("#,#")
        '**カートンコメント
        repCtrlV7.Cell("**カートンコメント").Value = nz(dtRow("CS_INFO4"), "").ToString
        '**カートン寸法４
        repCtrlV7.Cell("**カートン寸法４").Value = CType(nz(dtRow("CS_INFO5"), 0), Decimal).ToString("#,#")
        '**カートンパレット丸
        If CType(nz(dtRow("PALET"), 0), Integer) = 0 Then
            ' PALET 0 leaves the cell empty, 1 prints ○, and any other value such as 2 or -1
            ' prints ×.
            repCtrlV7.Cell("**カートンパレット丸").Value = ""
        ElseIf CType(nz(dtRow("PALET"), 0), Integer) = 1 Then
            repCtrlV7.Cell("**カートンパレット丸").Value = "○"
        Else
            repCtrlV7.Cell("**カートンパレット丸").Value = "×"
        End If
        '**発注日
        repCtrlV7.Cell("**発注日").Value = Me_ChangeDateFormat(nz(dtRow("HACCHU_BI"), 0), "YMD", True, False)

        '**納期
        repCtrlV7.Cell("**納期").Value = Me_ChangeDateFormat(nz(dtRow("NOKI"), 0), "YMD", True, False)
        '**納期備考
        repCtrlV7.Cell("**納期備考").Value = nz(dtRow("NOKI_COM"), "").ToString
        '**担当者コード
        repCtrlV7.Cell("**担当者コード").Value = CType(nz(dtRow("TNCODE"), 0), Long).ToString("#").PadLeft(2, " "c)
        '**得意先コード
        repCtrlV7.Cell("**得意先コード").Value = CType(nz(dtRow("TKCODE"), 0), Long).ToString("#").PadLeft(5, " "c)
        '**菊全
        If CType(nz(dtRow("YAKITSUKE_SUNPOU"), 0), Integer) = 1 Then
            ' Only values 1 and 2 of YAKITSUKE_SUNPOU mark a cell, each writing its own cell. Any
            ' other value writes neither.
            repCtrlV7.Cell("**菊全").Value = "菊全"
        End If
        '**菊半
        If CType(nz(dtRow("YAKITSUKE_SUNPOU"), 0), Integer) = 2 Then
            repCtrlV7.Cell("**菊半").Value = "菊半"
        End If
        '**版区分
        repCtrlV7.Cell("**版区分").Value = CType(nz(dtRow("SAPPAN_KBN"), 0), Long).ToString("#").PadLeft(2, " "c)
        '**焼付山口製作所
        If CType(nz(dtRow("YAKITSUKE_KBN"), 0), Integer) = 1 Then
            ' YAKITSUKE_KBN values 1 and 3 target the same cell with different labels. Value 2, or
            ' any other value, leaves that cell unwritten.
            repCtrlV7.Cell("**焼付山口製作所").Value = "山口製作所"
        End If
        If CType(nz(dtRow("YAKITSUKE_KBN"), 0), Integer) = 3 Then
            repCtrlV7.Cell("**焼付山口製作所").Value = "自社"
        End If
        '**焼付その他
        repCtrlV7.Cell("**焼付その他").Value = nz(dtRow("YAKITSUKE_COM"), "").ToString
        '**焼付版
        repCtrlV7.Cell("**焼付版").Value = CType(nz(dtRow("YAKITSUKE_HAN"), 0), Long).ToString("#").PadLeft(2, " "c)
        '**新版仕上予定日曜日
        '2015/02/13 修正
        strWork = String.Empty
        ' The finish date and its remark are joined with two spaces. Even when the remark is
        ' empty, the cell gets the formatted date followed by two trailing spaces.
        strWork += Me_ChangeDateFormat(nz(dtRow("SHIAGE_YOTEI_BI"), 0), "YMD", False, False)
        strWork += "  "
        strWork += nz(dtRow("SHIAGE_YOTEI_BI_COM"), "").ToString
        repCtrlV7.Cell("**新版仕上予定日曜日").Value = strWork

        '**置版
        If CType(nz(dtRow("OKIBAN"), 0), Integer) = 1 Then
            ' Only the exact value 1 marks the stored-plate cell.
            repCtrlV7.Cell("**置版").Value = "置版"
        End If
        '**片面刷
        If CType(nz(dtRow("YAKITSUKE_HOHOU"), 0), Integer) = 1 Then
            ' YAKITSUKE_HOHOU picks single-sided (1) or double-sided (2), each in a separate cell.
            ' Any other value leaves both unwritten.
            repCtrlV7.Cell("**片面刷").Value = "片面刷"
        End If
        '**両面刷
        If CType(nz(dtRow("YAKITSUKE_HOHOU"), 0), Integer) = 2 Then
            repCtrlV7.Cell("**両面刷").Value = "両面刷"
        End If
        '**単品
        If CType(nz(dtRow("YAKITSUKE_HOHOU1"), 0), Integer) <> 0 Then
            ' YAKITSUKE_HOHOU1 to HOHOU4 are separate columns, so several of these four labels may
            ' print at once.
            repCtrlV7.Cell("**単品").Value = "単品"
        End If
        '**付合わせ
        If CType(nz(dtRow("YAKITSUKE_HOHOU2"), 0), Integer) <> 0 Then
            repCtrlV7.Cell("**付合わせ").Value = "付合わせ"
        End If
        '**差しかえ
        If CType(nz(dtRow("YAKITSUKE_HOHOU3"), 0), Integer) <> 0 Then
            repCtrlV7.Cell("**差しかえ").Value = "差しかえ"
        End If
        '**ドン天
        If CType(nz(dtRow("YAKITSUKE_HOHOU4"), 0), Integer) <> 0 Then
            repCtrlV7.Cell("**ドン天").Value = "ドン天"
        End If
        '**表面回
        repCtrlV7.Cell("**表面回").Value = CType(nz(dtRow("OMOTE_KAISATSU"), 0), Long).ToString("#").PadLeft(2, " "c)
        '**表面刷色
        repCtrlV7.Cell("**表面刷色").Value = PrintOutToStringLeftSpace(nz(dtRow("OMOTE_COLOR_COM"), "").ToString)
        '**裏面回
        repCtrlV7.Cell("**裏面回").Value = CType(nz(dtRow("URA_KAISATSU"), 0), Long).ToString("#").PadLeft(2, " "c)
        '**裏面刷色
        repCtrlV7.Cell("**裏面刷色").Value = PrintOutToStringLeftSpace(nz(dtRow("URA_COLOR_COM"), "").ToString)

        '**注意事項１
        repCtrlV7.Cell("**注意事項１").Value = nz(dtRow("BIKO1"), "").ToString
        '**注意事項２
        repCtrlV7.Cell("**注意事項２").Value = nz(dtRow("BIKO2"), "").ToString
        '**注意事項３
        repCtrlV7.Cell("**注意事項３").Value = nz(dtRow("BIKO3"), "").ToString
        '**注意事項４
        repCtrlV7.Cell("**注意事項４").Value = nz(dtRow("BIKO4"), "").ToString
        '**注意事項５
        repCtrlV7.Cell("**注意事項５").Value = nz(dtRow("BIKO5"), "").ToString
        '**注意事項６
        repCtrlV7.Cell("**注意事項６").Value = nz(dtRow("BIKO6"), "").ToString
        '**注意事項７
        repCtrlV7.Cell("**注意事項７").Value = nz(dtRow("BIKO7"), "").ToString
        '**注意事項８
        repCtrlV7.Cell("**注意事項８").Value = nz(dtRow("BIKO8"), "").ToString
        '**注意事項９
        repCtrlV7.Cell("**注意事項９").Value = nz(dtRow("BIKO9"), "").ToString
        '**注意事項１０
        repCtrlV7.Cell("**注意事項１０").Value = nz(dtRow("BIKO10"), "").ToString
        '**印刷ＵＰ月日曜日
        repCtrlV7.Cell("**印刷ＵＰ月日曜日").Value = Me_ChangeDateFormat(nz(dtRow("PRUP_BI"), 0), "MD", False, True)

        '**印刷ＵＰ備考
        repCtrlV7.Cell("**印刷ＵＰ備考").Value = nz(dtRow("PRUP_COM"), "").ToString
        '**工程名１
        repCtrlV7.Cell("**工程名１").Value = nz(dtRow("KOTEI1_NAME"), "").ToString
        '**工程１月日曜日
        repCtrlV7.Cell("**工程１月日曜日").Value = Me_ChangeDateFormat(nz(dtRow("KOTEI1_BI"), 0), "MD", False, True)

        '**工程１備考
        repCtrlV7.Cell("**工程１備考").Value = nz(dtRow("KOTEI1_COM"), "").ToString
        '**工程名２
        repCtrlV7.Cell("**工程名２").Value = nz(dtRow("KOTEI2_NAME"), "").ToString
        '**工程２月日曜日
        repCtrlV7.Cell("**工程２月日曜日").Value = Me_ChangeDateFormat(nz(dtRow("KOTEI2_BI"), 0), "MD", False, True)

        '**工程２備考
        repCtrlV7.Cell("**工程２備考").Value = nz(dtRow("KOTEI2_COM"), "").ToString
        '**工程名３
        repCtrlV7.Cell("**工程名３").Value = nz(dtRow("KOTEI3_NAME"), "").ToString
        '**工程３月日曜日
        repCtrlV7.Cell("**工程３月日曜日").Value = Me_ChangeDateFormat(nz(dtRow("KOTEI3_BI"), 0), "MD", False, True)

        '**工程３備考
        repCtrlV7.Cell("**工程３備考").Value = nz(dtRow("KOTEI3_COM"), "").ToString
        '**工程名４
        repCtrlV7.Cell("**工程名４").Value = nz(dtRow("KOTEI4_NAME"), "").ToString
        '**工程４月日曜日
        repCtrlV7.Cell("**工程４月日曜日").Value = Me_ChangeDateFormat(nz(dtRow("KOTEI4_BI"), 0), "MD", False, True)

        '**工程４備考
        repCtrlV7.Cell("**工程４備考").Value = nz(dtRow("KOTEI4_COM"), "").ToString
        '**工程名５
        repCtrlV7.Cell("**工程名５").Value = nz(dtRow("KOTEI5_NAME"), "").ToString
        '**工程５月日曜日
        repCtrlV7.Cell("**工程５月日曜日").Value = Me_ChangeDateFormat(nz(dtRow("KOTEI5_BI"), 0), "MD", False, True)

        '**工程５備考
        repCtrlV7.Cell("**工程５備考").Value = nz(dtRow("KOTEI5_COM"), "").ToString
        '**工程名６
        repCtrlV7.Cell("**工程名６").Value = nz(dtRow("KOTEI6_NAME"), "").ToString
        '**工程６月日曜日
        repCtrlV7.Cell("**工程６月日曜日").Value = Me_ChangeDateFormat(nz(dtRow("KOTEI6_BI"), 0), "MD", False, True)

        '**工程６備考
        repCtrlV7.Cell("**工程６備考").Value = nz(dtRow("KOTEI6_COM"), "").ToString
        '**納品日月日曜日
        repCtrlV7.Cell("**納品日月日曜日").Value = Me_ChangeDateFormat(nz(dtRow("NOHIN_BI"), 0), "MD", False, True)

        '**納品日備考
        repCtrlV7.Cell("**納品日備考").Value = nz(dtRow("NOHIN_COM"), "").ToString
        '**納品場所
        repCtrlV7.Cell("**納品場所").Value = PrintOutToStringLeftSpace(nz(dtRow("NOHIN_BASYO_NAME"), "").ToString)
        '**印刷ＵＰ月日曜日
        repCtrlV7.Cell("**印刷ＵＰ月日曜日").Value = Me_ChangeDateFormat(nz(dtRow("PRUP_BI"), 0), "MD", False, True)
        '**工程１月日曜日
        repCtrlV7.Cell("**工程１月日曜日").Value = Me_ChangeDateFormat(nz(dtRow("KOTEI1_BI"), 0), "MD", False, True)
        '**工程２月日曜日
        repCtrlV7.Cell("**工程２月日曜日").Value = Me_ChangeDateFormat(nz(dtRow("KOTEI2_BI"), 0), "MD", False, True)
        '**工程３月日曜日
        repCtrlV7.Cell("**工程３月日曜日").Value = Me_ChangeDateFormat(nz(dtRow("KOTEI3_BI"), 0), "MD", False, True)
        '**工程４月日曜日
        repCtrlV7.Cell("**工程４月日曜日").Value = Me_ChangeDateFormat(nz(dtRow("KOTEI4_BI"), 0), "MD", False, True)
        '**工程５月日曜日
        repCtrlV7.Cell("**工程５月日曜日").Value = Me_ChangeDateFormat(nz(dtRow("KOTEI5_BI"), 0), "MD", False, True)
        '**工程６月日曜日
        repCtrlV7.Cell("**工程６月日曜日").Value = Me_ChangeDateFormat(nz(dtRow("KOTEI6_BI"), 0), "MD", False, True)

        '**印刷ＵＰ月日曜日終了
        repCtrlV7.Cell("**印刷ＵＰ月日曜日終了").Value = Me_ChangeDateFormat(nz(dtRow("PRUP_BI_END"), 0), "MD", False, True)
        '**工程１月日曜日終了
        repCtrlV7.Cell("**工程１月日曜日終了").Value = Me_ChangeDateFormat(nz(dtRow("KOTEI1_BI_END"), 0), "MD", False, True)
        '**工程２月日曜日終了
        repCtrlV7.Cell("**工程２月日曜日終了").Value = Me_ChangeDateFormat(nz(dtRow("KOTEI2_BI_END"), 0), "MD", False, True)
        '**工程３月日曜日終了
        repCtrlV7.Cell("**工程３月日曜日終了").Value = Me_ChangeDateFormat(nz(dtRow("KOTEI3_BI_END"), 0), "MD", False, True)
        '**工程４月日曜日終了
        repCtrlV7.Cell("**工程４月日曜日終了").Value = Me_ChangeDateFormat(nz(dtRow("KOTEI4_BI_END"), 0), "MD", False, True)
        '**工程５月日曜日終了
        repCtrlV7.Cell("**工程５月日曜日終了").Value = Me_ChangeDateFormat(nz(dtRow("KOTEI5_BI_END"), 0), "MD", False, True)
        '**工程６月日曜日終了
        repCtrlV7.Cell("**工程６月日曜日終了").Value = Me_ChangeDateFormat(nz(dtRow("KOTEI6_BI_END"), 0), "MD", False, True)
        '**納品住所
        repCtrlV7.Cell("**納品住所").Value = PrintOutToStringLeftSpace(nz(dtRow("NOHIN_BASYO_ADR"), "").ToString)
        '**発注ロット１
        repCtrlV7.Cell("**発注ロット１").Value = PrintOutToStringB(CType(nz(dtRow("LOT1_SURYO"), 0), Decimal).ToString("#,#"), 7, " ", "RIGHT")
        '**発注ロット２
        repCtrlV7.Cell("**発注ロット２").Value = PrintOutToStringB(CType(nz(dtRow("LOT2_SURYO"), 0), Decimal).ToString("#,#"), 7, " ", "RIGHT")
        '**発注ロット３
        repCtrlV7.Cell("**発注ロット３").Value = PrintOutToStringB(CType(nz(dtRow("LOT3_SURYO"), 0), Decimal).ToString("#,#"), 7, " ", "RIGHT")
        '**単価１整数
        repCtrlV7.Cell("**単価１整数").Value = Me_ChangeStringNumric(CType(nz(dtRow("LOT1_TANKA"), 0), Decimal), False)
        '**単価２整数
        repCtrlV7.Cell("**単価２整数").Value = Me_ChangeStringNumric(CType(nz(dtRow("LOT2_TANKA"), 0), Decimal), False)
        '**単価３整数
        repCtrlV7.Cell("**単価３整数").Value = Me_ChangeStringNumric(CType(nz(dtRow("LOT3_TANKA"), 0), Decimal), False)
        '**単価１少数
        repCtrlV7.Cell("**単価１少数").Value = Me_ChangeStringNumric(CType(nz(dtRow("LOT1_TANKA"), 0), Decimal), True)
        '**単価２少数
        repCtrlV7.Cell("**単価２少数").Value = Me_ChangeStringNumric(CType(nz(dtRow("LOT2_TANKA"), 0), Decimal), True)
        '**単価３少数
        repCtrlV7.Cell("**単価３少数").Value = Me_ChangeStringNumric(CType(nz(dtRow("LOT3_TANKA"), 0), Decimal), True)

        '**新版
        If CType(nz(dtRow("BETU_SEIKYU"), 0), Integer) = 1 Then
            ' BETU_SEIKYU chooses between the new-plate cell (1) and the old-plate cell (2). Any
            ' other value marks neither.
            repCtrlV7.Cell("**新版").Value = "新　版"
        End If
        '**旧版
        If CType(nz(dtRow("BETU_SEIKYU"), 0), Integer) = 2 Then
            repCtrlV7.Cell("**旧版").Value = "旧　版"
        End If
        '**別請求備考１
        repCtrlV7.Cell("**別請求備考１").Value = nz(dtRow("BETSU1_NAME"), "").ToString
        '**別請求入単価１
        repCtrlV7.Cell("**別請求入単価１").Value = nz(dtRow("BETSU1_GENKASTR"), "").ToString
        '**別請求売単価１
        repCtrlV7.Cell("**別請求売単価１").Value = nz(dtRow("BETSU1_BAIKASTR"), "").ToString
        ' After each cost and sale text is written, the same string and the name of the cell just
        ' filled go to Me_IsNumericPosHorz. The name passed here must stay identical to the cell
        ' name used in the assignment above.
        Call Me_IsNumericPosHorz(nz(dtRow("BETSU1_GENKASTR"), "").ToString(), "**別請求入単価１")
        Call Me_IsNumericPosHorz(nz(dtRow("BETSU1_BAIKASTR"), "").ToString(), "**別請求売単価１")
        '**別請求備考２
        repCtrlV7.Cell("**別請求備考２").Value = nz(dtRow("BETSU2_NAME"), "").ToString
        '**別請求入単価２
        repCtrlV7.Cell("**別請求入単価２").Value = nz(dtRow("BETSU2_GENKASTR"), "").ToString
        '**別請求売単価２
        repCtrlV7.Cell("**別請求売単価２").Value = nz(dtRow("BETSU2_BAIKASTR"), "").ToString
        ' Same pairing for slot 2: the value text and its cell name must match the assignments
        ' above.
        Call Me_IsNumericPosHorz(nz(dtRow("BETSU2_GENKASTR"), "").ToString(), "**別請求入単価２")
        Call Me_IsNumericPosHorz(nz(dtRow("BETSU2_BAIKASTR"), "").ToString(), "**別請求売単価２")
        '**別請求備考３
        repCtrlV7.Cell("**別請求備考３").Value = nz(dtRow("BETSU3_NAME"), "").ToString
        '**別請求入単価３
        repCtrlV7.Cell("**別請求入単価３").Value = nz(dtRow("BETSU3_GENKASTR"), "").ToString
        '**別請求売単価３
        repCtrlV7.Cell("**別請求売単価３").Value = nz(dtRow("BETSU3_BAIKASTR"), "").ToString
        ' Same pairing for slot 3.
        Call Me_IsNumericPosHorz(nz(dtRow("BETSU3_GENKASTR"), "").ToString(), "**別請求入単価３")
        Call Me_IsNumericPosHorz(nz(dtRow("BETSU3_BAIKASTR"), "").ToString(), "**別請求売単価３")
        '**別請求備考４
        repCtrlV7.Cell("**別請求備考４").Value = nz(dtRow("BETSU4_NAME"), "").ToString
        '**別請求入単価４
        repCtrlV7.Cell("**別請求入単価４").Value = nz(dtRow("BETSU4_GENKASTR"), "").ToString
        '**別請求売単価４
        repCtrlV7.Cell("**別請求売単価４").Value = nz(dtRow("BETSU4_BAIKASTR"), "").ToString
        ' Same pairing for slot 4.
        Call Me_IsNumericPosHorz(nz(dtRow("BETSU4_GENKASTR"), "").ToString(), "**別請求入単価４")
        Call Me_IsNumericPosHorz(nz(dtRow("BETSU4_BAIKASTR"), "").ToString(), "**別請求売単価４")
        '**別請求備考５
        repCtrlV7.Cell("**別請求備考５").Value = nz(dtRow("BETSU5_NAME"), "").ToString
        '**別請求入単価５
        repCtrlV7.Cell("**別請求入単価５").Value = nz(dtRow("BETSU5_GENKASTR"), "").ToString
        '**別請求売単価５
        repCtrlV7.Cell("**別請求売単価５").Value = nz(dtRow("BETSU5_BAIKASTR"), "").ToString
        ' Same pairing for slot 5.
        Call Me_IsNumericPosHorz(nz(dtRow("BETSU5_GENKASTR"), "").ToString(), "**別請求入単価５")
        Call Me_IsNumericPosHorz(nz(dtRow("BETSU5_BAIKASTR"), "").ToString(), "**別請求売単価５")
        '**別請求備考６
        repCtrlV7.Cell("**別請求備考６").Value = nz(dtRow("BETSU6_NAME"), "").ToString
        '**別請求入単価６
        repCtrlV7.Cell("**別請求入単価６").Value = nz(dtRow("BETSU6_GENKASTR"), "").ToString
        '**別請求売単価６
        repCtrlV7.Cell("**別請求売単価６").Value = nz(dtRow("BETSU6_BAIKASTR"), "").ToString
        ' Same pairing for slot 6.
        Call Me_IsNumericPosHorz(nz(dtRow("BETSU6_GENKASTR"), "").ToString(), "**別請求入単価６")
        Call Me_IsNumericPosHorz(nz(dtRow("BETSU6_BAIKASTR"), "").ToString(), "**別請求売単価６")
        '**別請求見出７
        repCtrlV7.Cell("**別請求見出７").Value = nz(dtRow("BETSU7_TEKIYO"), "").ToString
        '**別請求備考７
        repCtrlV7.Cell("**別請求備考７").Value = nz(dtRow("BETSU7_NAME"), "").ToString
        '**別請求入単価７
        repCtrlV7.Cell("**別請求入単価７").Value = nz(dtRow("BETSU7_GENKASTR"), "").ToString
        '**別請求売単価７
        repCtrlV7.Cell("**別請求売単価７").Value = nz(dtRow("BETSU7_BAIKASTR"), "").ToString
        ' Slot 7 has a heading cell (見出) that slots 1 to 6 lack. Slots 8 and 9 further down follow
        ' the slot-7 layout, with the same pairing call after each value.
        Call Me_IsNumericPosHorz(nz(dtRow("BETSU7_GENKASTR"), "").ToString(), "**別請求入単価７")
        Call Me_IsNumericPosHorz(nz(dtRow("BETSU7_BAIKASTR"), "").ToString(), "**別請求売単価７")
        '**印刷費１
        repCtrlV7.Cell("**印刷費１").Value = nz(dtRow("INSATSUHI1_SATSU"), "").ToString
        '**印刷費単価１整数
        repCtrlV7.Cell("**印刷費単価１整数").Value = Me_ChangeStringNumric(CType(nz(dtRow("INSATSUHI1_TANKA"), 0), Decimal), False)
        '**印刷費単価１少数
        repCtrlV7.Cell("**印刷費単価１少数").Value = Me_ChangeStringNumric(CType(nz(dtRow("INSATSUHI1_TANKA"), 0), Decimal), True)
        '**印刷費２
        repCtrlV7.Cell("**印刷費２").Value = nz(dtRow("INSATSUHI2_SATSU"), "").ToString
        '**印刷費単価２整数
        repCtrlV7.Cell("**印刷費単価２整数").Value = Me_ChangeStringNumric(CType(nz(dtRow("INSATSUHI2_TANKA"), 0), Decimal), False)
        '**印刷費単価２少数
        repCtrlV7.Cell("**印刷費単価２少数").Value = Me_ChangeStringNumric(CType(nz(dtRow("INSATSUHI2_TANKA"), 0), Decimal), True)
        '**加工用紙１業者
        repCtrlV7.Cell("**加工用紙１業者").Value = nz(dtRow("KAMINE_NAME"), "").ToString
        '**加工用紙１単位
        repCtrlV7.Cell("**加工用紙１単位").Value = nz(dtRow("KAMINE_SURYO"), "").ToString
        '**加工用紙１原価単価整数
        repCtrlV7.Cell("**加工用紙１原価単価整数").Value = Me_ChangeStringNumric(CType(nz(dtRow("KAMINE_GENKA"), 0), Decimal), False)
        '**加工用紙１原価単価少数
        repCtrlV7.Cell("**加工用紙１原価単価少数").Value = Me_ChangeStringNumric(CType(nz(dtRow("KAMINE_GENKA"), 0), Decimal), True)
        '**加工用紙１見積単価整数
        repCtrlV7.Cell("**加工用紙１見積単価整数").Value = Me_ChangeStringNumric(CType(nz(dtRow("KAMINE_MITSU"), 0), Decimal), False)
        '**加工用紙１見積単価少数
        repCtrlV7.Cell("**加工用紙１見積単価少数").Value = Me_ChangeStringNumric(CType(nz(dtRow("KAMINE_MITSU"), 0), Decimal), True)
        '**加工１名称
        repCtrlV7.Cell("**加工１名称").Value = nz(dtRow("KAKO1_NAME"), "").ToString
        '**加工１原価単価整数
        repCtrlV7.Cell("**加工１原価単価整数").Value = Me_ChangeStringNumric(CType(nz(dtRow("KAKO1_GENKA"), 0), Decimal), False)
        '**加工１原価単価少数
        repCtrlV7.Cell("**加工１原価単価少数").Value = Me_ChangeStringNumric(CType(nz(dtRow("KAKO1_GENKA"), 0), Decimal), True)
        '**加工１見積単価整数
        repCtrlV7.Cell("**加工１見積単価整数").Value = Me_ChangeStringNumric(CType(nz(dtRow("KAKO1_MITSU"), 0), Decimal), False)
        '**加工１見積単価少数
        repCtrlV7.Cell("**加工１見積単価少数").Value = Me_ChangeStringNumric(CType(nz(dtRow("KAKO1_MITSU"), 0), Decimal), True)
        '**加工２名称
        repCtrlV7.Cell("**加工２名称").Value = nz(dtRow("KAKO2_NAME"), "").ToString
        '**加工２原価単価整数
        repCtrlV7.Cell("**加工２原価単価整数").Value = Me_ChangeStringNumric(CType(nz(dtRow("KAKO2_GENKA"), 0), Decimal), False)
        '**加工２原価単価少数
        repCtrlV7.Cell("**加工２原価単価少数").Value = Me_ChangeStringNumric(CType(nz(dtRow("KAKO2_GENKA"), 0), Decimal), True)
        '**加工２見積単価整数
        repCtrlV7.Cell("**加工２見積単価整数").Value = Me_ChangeStringNumric(CType(nz(dtRow("KAKO2_MITSU"), 0), Decimal), False)
        '**加工２見積単価少数
        repCtrlV7.Cell("**加工２見積単価少数").Value = Me_ChangeStringNumric(CType(nz(dtRow("KAKO2_MITSU"), 0), Decimal), True)
        '**加工３名称
        repCtrlV7.Cell("**加工３名称").Value = nz(dtRow("KAKO3_NAME"), "").ToString
        '**加工３原価単価整数
        repCtrlV7.Cell("**加工３原価単価整数").Value = Me_ChangeStringNumric(CType(nz(dtRow("KAKO3_GENKA"), 0), Decimal), False)
        '**加工３原価単価少数
        repCtrlV7.Cell("**加工３原価単価少数").Value = Me_ChangeStringNumric(CType(nz(dtRow("KAKO3_GENKA"), 0), Decimal), True)
        '**加工３見積単価整数
        repCtrlV7.Cell("**加工３見積単価整数").Value = Me_ChangeStringNumric(CType(nz(dtRow("KAKO3_MITSU"), 0), Decimal), False)
        '**加工３見積単価少数
        repCtrlV7.Cell("**加工３見積単価少数").Value = Me_ChangeStringNumric(CType(nz(dtRow("KAKO3_MITSU"), 0), Decimal), True)
        '**加工４名称
        repCtrlV7.Cell("**加工４名称").Value = nz(dtRow("KAKO4_NAME"), "").ToString
        '**加工４原価単価整数
        repCtrlV7.Cell("**加工４原価単価整数").Value = Me_ChangeStringNumric(CType(nz(dtRow("KAKO4_GENKA"), 0), Decimal), False)
        '**加工４原価単価少数
        repCtrlV7.Cell("**加工４原価単価少数").Value = Me_ChangeStringNumric(CType(nz(dtRow("KAKO4_GENKA"), 0), Decimal), True)
        '**加工４見積単価整数
        repCtrlV7.Cell("**加工４見積単価整数").Value = Me_ChangeStringNumric(CType(nz(dtRow("KAKO4_MITSU"), 0), Decimal), False)
        '**加工４見積単価少数
        repCtrlV7.Cell("**加工４見積単価少数").Value = Me_ChangeStringNumric(CType(nz(dtRow("KAKO4_MITSU"), 0), Decimal), True)
        '**加工５名称
        repCtrlV7.Cell("**加工５名称").Value = nz(dtRow("KAKO5_NAME"), "").ToString
        '**加工５原価単価整数
        repCtrlV7.Cell("**加工５原価単価整数").Value = Me_ChangeStringNumric(CType(nz(dtRow("KAKO5_GENKA"), 0), Decimal), False)
        '**加工５原価単価少数
        repCtrlV7.Cell("**加工５原価単価少数").Value = Me_ChangeStringNumric(CType(nz(dtRow("KAKO5_GENKA"), 0), Decimal), True)
        '**加工５見積単価整数
        repCtrlV7.Cell("**加工５見積単価整数").Value = Me_ChangeStringNumric(CType(nz(dtRow("KAKO5_MITSU"), 0), Decimal), False)
        '**加工５見積単価少数
        repCtrlV7.Cell("**加工５見積単価少数").Value = Me_ChangeStringNumric(CType(nz(dtRow("KAKO5_MITSU"), 0), Decimal), True)
        '**加工６名称
        repCtrlV7.Cell("**加工６名称").Value = nz(dtRow("KAKO6_NAME"), "").ToString
        '**加工６原価単価整数
        repCtrlV7.Cell("**加工６原価単価整数").Value = Me_ChangeStringNumric(CType(nz(dtRow("KAKO6_GENKA"), 0), Decimal), False)
        '**加工６原価単価少数
        repCtrlV7.Cell("**加工６原価単価少数").Value = Me_ChangeStringNumric(CType(nz(dtRow("KAKO6_GENKA"), 0), Decimal), True)
        '**加工６見積単価整数
        repCtrlV7.Cell("**加工６見積単価整数").Value = Me_ChangeStringNumric(CType(nz(dtRow("KAKO6_MITSU"), 0), Decimal), False)
        '**加工６見積単価少数
        repCtrlV7.Cell("**加工６見積単価少数").Value = Me_ChangeStringNumric(CType(nz(dtRow("KAKO6_MITSU"), 0), Decimal), True)
        '**加工７名称
        repCtrlV7.Cell("**加工７名称").Value = nz(dtRow("KAKO7_NAME"), "").ToString
        '**加工７原価単価整数
        repCtrlV7.Cell("**加工７原価単価整数").Value = Me_ChangeStringNumric(CType(nz(dtRow("KAKO7_GENKA"), 0), Decimal), False)
        '**加工７原価単価少数
        repCtrlV7.Cell("**加工７原価単価少数").Value = Me_ChangeStringNumric(CType(nz(dtRow("KAKO7_GENKA"), 0), Decimal), True)
        '**加工７見積単価整数
        repCtrlV7.Cell("**加工７見積単価整数").Value = Me_ChangeStringNumric(CType(nz(dtRow("KAKO7_MITSU"), 0), Decimal), False)
        '**加工７見積単価少数
        repCtrlV7.Cell("**加工７見積単価少数").Value = Me_ChangeStringNumric(CType(nz(dtRow("KAKO7_MITSU"), 0), Decimal), True)
        '**加工８名称
        repCtrlV7.Cell("**加工８名称").Value = nz(dtRow("KAKO8_NAME"), "").ToString
        '**加工８原価単価整数
        repCtrlV7.Cell("**加工８原価単価整数").Value = Me_ChangeStringNumric(CType(nz(dtRow("KAKO8_GENKA"), 0), Decimal), False)
        '**加工８原価単価少数
        repCtrlV7.Cell("**加工８原価単価少数").Value = Me_ChangeStringNumric(CType(nz(dtRow("KAKO8_GENKA"), 0), Decimal), True)
        '**加工８見積単価整数
        repCtrlV7.Cell("**加工８見積単価整数").Value = Me_ChangeStringNumric(CType(nz(dtRow("KAKO8_MITSU"), 0), Decimal), False)
        '**加工８見積単価少数
        repCtrlV7.Cell("**加工８見積単価少数").Value = Me_ChangeStringNumric(CType(nz(dtRow("KAKO8_MITSU"), 0), Decimal), True)
        '**別請求見出８
        repCtrlV7.Cell("**別請求見出８").Value = nz(dtRow("BETSU8_TEKIYO"), "").ToString
        '**別請求備考８
        repCtrlV7.Cell("**別請求備考８").Value = nz(dtRow("BETSU8_NAME"), "").ToString
        '**別請求入単価８
        repCtrlV7.Cell("**別請求入単価８").Value = nz(dtRow("BETSU8_GENKASTR"), "").ToString
        '**別請求売単価８
        repCtrlV7.Cell("**別請求売単価８").Value = nz(dtRow("BETSU8_BAIKASTR"), "").ToString
        ' Slot 8 value and cell-name pairing, as for the slots above.
        Call Me_IsNumericPosHorz(nz(dtRow("BETSU8_GENKASTR"), "").ToString(), "**別請求入単価８")
        Call Me_IsNumericPosHorz(nz(dtRow("BETSU8_BAIKASTR"), "").ToString(), "**別請求売単価８")
        '**別請求見出９
        repCtrlV7.Cell("**別請求見出９").Value = nz(dtRow("BETSU9_TEKIYO"), "").ToString
        '**別請求備考９
        repCtrlV7.Cell("**別請求備考９").Value = nz(dtRow("BETSU9_NAME"), "").ToString
        '**別請求入単価９
        repCtrlV7.Cell("**別請求入単価９").Value = nz(dtRow("BETSU9_GENKASTR"), "").ToString
        '**別請求売単価９
        repCtrlV7.Cell("**別請求売単価９").Value = nz(dtRow("BETSU9_BAIKASTR"), "").ToString
        ' Slot 9 value and cell-name pairing, as for the slots above.
        Call Me_IsNumericPosHorz(nz(dtRow("BETSU9_GENKASTR"), "").ToString(), "**別請求入単価９")
        Call Me_IsNumericPosHorz(nz(dtRow("BETSU9_BAIKASTR"), "").ToString(), "**別請求売単価９")
        '**加工用紙２業者
        repCtrlV7.Cell("**加工用紙２業者").Value = nz(dtRow("KAMINE2_NAME"), "").ToString
        '**加工用紙２単位
        repCtrlV7.Cell("**加工用紙２単位").Value = nz(dtRow("KAMINE2_SURYO"), "").ToString
        '**加工用紙２原価単価整数
        repCtrlV7.Cell("**加工用紙２原価単価整数").Value = Me_ChangeStringNumric(CType(nz(dtRow("KAMINE2_GENKA"), 0), Decimal), False)
        '**加工用紙２原価単価少数
        repCtrlV7.Cell("**加工用紙２原価単価少数").Value = Me_ChangeStringNumric(CType(nz(dtRow("KAMINE2_GENKA"), 0), Decimal), True)
        '**加工用紙２見積単価整数
        repCtrlV7.Cell("**加工用紙２見積単価整数").Value = Me_ChangeStringNumric(CType(nz(dtRow("KAMINE2_MITSU"), 0), Decimal), False)
        '**加工用紙２見積単価少数
        repCtrlV7.Cell("**加工用紙２見積単価少数").Value = Me_ChangeStringNumric(CType(nz(dtRow("KAMINE2_MITSU"), 0), Decimal), True)
        '**加工用紙３業者
        repCtrlV7.Cell("**加工用紙３業者").Value = nz(dtRow("KAMINE3_NAME"), "").ToString
        '**加工用紙３単位
        repCtrlV7.Cell("**加工用紙３単位").Value = nz(dtRow("KAMINE3_SURYO"), "").ToString
        '**加工用紙３原価単価整数
        repCtrlV7.Cell("**加工用紙３原価単価整数").Value = Me_ChangeStringNumric(CType(nz(dtRow("KAMINE3_GENKA"), 0), Decimal), False)
        '**加工用紙３原価単価少数
        repCtrlV7.Cell("**加工用紙３原価単価少数").Value = Me_ChangeStringNumric(CType(nz(dtRow("KAMINE3_GENKA"), 0), Decimal), True)
        '**加工用紙３見積単価整数
        repCtrlV7.Cell("**加工用紙３見積単価整数").Value = Me_ChangeStringNumric(CType(nz(dtRow("KAMINE3_MITSU"), 0), Decimal), False)
        '**加工用紙３見積単価少数
        repCtrlV7.Cell("**加工用紙３見積単価少数").Value = Me_ChangeStringNumric(CType(nz(dtRow("KAMINE3_MITSU"), 0), Decimal), True)
        '**加工用紙４業者
        repCtrlV7.Cell("**加工用紙４業者").Value = nz(dtRow("KAMINE4_NAME"), "").ToString
        '**加工用紙４単位
        repCtrlV7.Cell("**加工用紙４単位").Value = nz(dtRow("KAMINE4_SURYO"), "").ToString
        '**加工用紙４原価単価整数
        repCtrlV7.Cell("**加工用紙４原価単価整数").Value = Me_ChangeStringNumric(CType(nz(dtRow("KAMINE4_GENKA"), 0), Decimal), False)
        '**加工用紙４原価単価少数
        repCtrlV7.Cell("**加工用紙４原価単価少数").Value = Me_ChangeStringNumric(CType(nz(dtRow("KAMINE4_GENKA"), 0), Decimal), True)
        '**加工用紙４見積単価整数
        repCtrlV7.Cell("**加工用紙４見積単価整数").Value = Me_ChangeStringNumric(CType(nz(dtRow("KAMINE4_MITSU"), 0), Decimal), False)
        '**加工用紙４見積単価少数
        repCtrlV7.Cell("**加工用紙４見積単価少数").Value = Me_ChangeStringNumric(CType(nz(dtRow("KAMINE4_MITSU"), 0), Decimal), True)
        '**加工用紙５業者
        repCtrlV7.Cell("**加工用紙５業者").Value = nz(dtRow("KAMINE5_NAME"), "").ToString
        '**加工用紙５単位
        repCtrlV7.Cell("**加工用紙５単位").Value = nz(dtRow("KAMINE5_SURYO"), "").ToString
        '**加工用紙５原価単価整数
        repCtrlV7.Cell("**加工用紙５原価単価整数").Value = Me_ChangeStringNumric(CType(nz(dtRow("KAMINE5_GENKA"), 0), Decimal), False)
        '**加工用紙５原価単価少数
        repCtrlV7.Cell("**加工用紙５原価単価少数").Value = Me_ChangeStringNumric(CType(nz(dtRow("KAMINE5_GENKA"), 0), Decimal), True)
        '**加工用紙５見積単価整数
        repCtrlV7.Cell("**加工用紙５見積単価整数").Value = Me_ChangeStringNumric(CType(nz(dtRow("KAMINE5_MITSU"), 0), Decimal), False)
        '**加工用紙５見積単価少数
        repCtrlV7.Cell("**加工用紙５見積単価少数").Value = Me_ChangeStringNumric(CType(nz(dtRow("KAMINE5_MITSU"), 0), Decimal), True)
        '**加工９名称
        repCtrlV7.Cell("**加工９名称").Value = nz(dtRow("KAKO9_NAME"), "").ToString
        '**加工９原価単価整数
        repCtrlV7.Cell("**加工９原価単価整数").Value = Me_ChangeStringNumric(CType(nz(dtRow("KAKO9_GENKA"), 0), Decimal), False)
        '**加工９原価単価少数
        repCtrlV7.Cell("**加工９原価単価少数").Value = Me_ChangeStringNumric(CType(nz(dtRow("KAKO9_GENKA"), 0), Decimal), True)
        '**加工９見積単価整数
        repCtrlV7.Cell("**加工９見積単価整数").Value = Me_ChangeStringNumric(CType(nz(dtRow("KAKO9_MITSU"), 0), Decimal), False)
        '**加工９見積単価少数
        repCtrlV7.Cell("**加工９見積単価少数").Value = Me_ChangeStringNumric(CType(nz(dtRow("KAKO9_MITSU"), 0), Decimal), True)
        '**加工１０名称
        repCtrlV7.Cell("**加工１０名称").Value = nz(dtRow("KAKO10_NAME"), "").ToString
        '**加工１０原価単価整数
        repCtrlV7.Cell("**加工１０原価単価整数").Value = Me_ChangeStringNumric(CType(nz(dtRow("KAKO10_GENKA"), 0), Decimal), False)
        '**加工１０原価単価少数
        repCtrlV7.Cell("**加工１０原価単価少数").Value = Me_ChangeStringNumric(CType(nz(dtRow("KAKO10_GENKA"), 0), Decimal), True)
        '**加工１０見積単価整数
        repCtrlV7.Cell("**加工１０見積単価整数").Value = Me_ChangeStringNumric(CType(nz(dtRow("KAKO10_MITSU"), 0), Decimal), False)
        '**加工１０見積単価少数
        repCtrlV7.Cell("**加工１０見積単価少数").Value = Me_ChangeStringNumric(CType(nz(dtRow("KAKO10_MITSU"), 0), Decimal), True)
        '**加工１１名称
        repCtrlV7.Cell("**加工１１名称").Value = nz(dtRow("KAKO11_NAME"), "").ToString
        '**加工１１原価単価整数
        repCtrlV7.Cell("**加工１１原価単価整数").Value = Me_ChangeStringNumric(CType(nz(dtRow("KAKO11_GENKA"), 0), Decimal), False)
        '**加工１１原価単価少数
        repCtrlV7.Cell("**加工１１原価単価少数").Value = Me_ChangeStringNumric(CType(nz(dtRow("KAKO11_GENKA"), 0), Decimal), True)
        '**加工１１見積単価整数
        repCtrlV7.Cell("**加工１１見積単価整数").Value = Me_ChangeStringNumric(CType(nz(dtRow("KAKO11_MITSU"), 0), Decimal), False)
        '**加工１１見積単価少数
        repCtrlV7.Cell("**加工１１見積単価少数").Value = Me_ChangeStringNumric(CType(nz(dtRow("KAKO11_MITSU"), 0), Decimal), True)
        '**加工１２名称
        repCtrlV7.Cell("**加工１２名称").Value = nz(dtRow("KAKO12_NAME"), "").ToString
        '**加工１２原価単価整数
        repCtrlV7.Cell("**加工１２原価単価整数").Value = Me_ChangeStringNumric(CType(nz(dtRow("KAKO12_GENKA"), 0), Decimal), False)
        '**加工１２原価単価少数
        repCtrlV7.Cell("**加工１２原価単価少数").Value = Me_ChangeStringNumric(CType(nz(dtRow("KAKO12_GENKA"), 0), Decimal), True)
        '**加工１２見積単価整数
        repCtrlV7.Cell("**加工１２見積単価整数").Value = Me_ChangeStringNumric(CType(nz(dtRow("KAKO12_MITSU"), 0), Decimal), False)
        '**加工１２見積単価少数
        repCtrlV7.Cell("**加工１２見積単価少数").Value = Me_ChangeStringNumric(CType(nz(dtRow("KAKO12_MITSU"), 0), Decimal), True)
        '**加工１３名称
        repCtrlV7.Cell("**加工１３名称").Value = nz(dtRow("KAKO13_NAME"), "").ToString
        '**加工１３原価単価整数
        repCtrlV7.Cell("**加工１３原価単価整数").Value = Me_ChangeStringNumric(CType(nz(dtRow("KAKO13_GENKA"), 0), Decimal), False)
        '**加工１３原価単価少数
        repCtrlV7.Cell("**加工１３原価単価少数").Value = Me_ChangeStringNumric(CType(nz(dtRow("KAKO13_GENKA"), 0), Decimal), True)
        '**加工１３見積単価整数
        repCtrlV7.Cell("**加工１３見積単価整数").Value = Me_ChangeStringNumric(CType(nz(dtRow("KAKO13_MITSU"), 0), Decimal), False)
        '**加工１３見積単価少数
        repCtrlV7.Cell("**加工１３見積単価少数").Value = Me_ChangeStringNumric(CType(nz(dtRow("KAKO13_MITSU"), 0), Decimal), True)
        '**加工１４名称
        repCtrlV7.Cell("**加工１４名称").Value = nz(dtRow("KAKO14_NAME"), "").ToString
        '**加工１４原価単価整数
        repCtrlV7.Cell("**加工１４原価単価整数").Value = Me_ChangeStringNumric(CType(nz(dtRow("KAKO14_GENKA"), 0), Decimal), False)
        '**加工１４原価単価少数
        repCtrlV7.Cell("**加工１４原価単価少数").Value = Me_ChangeStringNumric(CType(nz(dtRow("KAKO14_GENKA"), 0), Decimal), True)
        '**加工１４見積単価整数
        repCtrlV7.Cell("**加工１４見積単価整数").Value = Me_ChangeStringNumric(CType(nz(dtRow("KAKO14_MITSU"), 0), Decimal), False)
        '**加工１４見積単価少数
        repCtrlV7.Cell("**加工１４見積単価少数").Value = Me_ChangeStringNumric(CType(nz(dtRow("KAKO14_MITSU"), 0), Decimal), True)
        '**加工１５名称
        repCtrlV7.Cell("**加工１５名称").Value = nz(dtRow("KAKO15_NAME"), "").ToString
        '**加工１５原価単価整数
        repCtrlV7.Cell("**加工１５原価単価整数").Value = Me_ChangeStringNumric(CType(nz(dtRow("KAKO15_GENKA"), 0), Decimal), False)
        '**加工１５原価単価少数
        repCtrlV7.Cell("**加工１５原価単価少数").Value = Me_ChangeStringNumric(CType(nz(dtRow("KAKO15_GENKA"), 0), Decimal), True)
        '**加工１５見積単価整数
        repCtrlV7.Cell("**加工１５見積単価整数").Value = Me_ChangeStringNumric(CType(nz(dtRow("KAKO15_MITSU"), 0), Decimal), False)
        '**加工１５見積単価少数
        repCtrlV7.Cell("**加工１５見積単価少数").Value = Me_ChangeStringNumric(CType(nz(dtRow("KAKO15_MITSU"), 0), Decimal), True)
        '**加工用紙１単位
        strWork = nz(dtRow("KAMINE_SURYO"), "").ToString
        ' Overwrites the unit cell that earlier received the bare quantity. When a vendor name is
        ' present, a suffix follows KAMINE_TANI: 0 gives Kg and anything else gives 枚, so quantity
        ' "500" with unit 1 prints "500枚". Without a vendor name, the bare quantity stays.
        If nz(dtRow("KAMINE_NAME"), "").ToString.Trim.Length <> 0 Then
            ' IIf evaluates both branch strings and returns an Object, and the & operator turns
            ' that result back into text.
            strWork = strWork & IIf(CType(nz(dtRow("KAMINE_TANI"), 0), Integer) = 0, "Kg", "枚")
        End If
        '2015/03/16 追加
        repCtrlV7.Cell("**加工用紙１単位").Value = strWork
        '**加工用紙２単位
        strWork = nz(dtRow("KAMINE2_SURYO"), "").ToString
        ' Same unit rule for slot 2, read from KAMINE2_NAME, KAMINE2_SURYO and KAMINE2_TANI.
        If nz(dtRow("KAMINE2_NAME"), "").ToString.Trim.Length <> 0 Then
            strWork = strWork & IIf(CType(nz(dtRow("KAMINE2_TANI"), 0), Integer) = 0, "Kg", "枚")
        End If
        '2015/03/16 追加
        repCtrlV7.Cell("**加工用紙２単位").Value = strWork
        '**加工用紙３単位
        strWork = nz(dtRow("KAMINE3_SURYO"), "").ToString
        ' Same unit rule for slot 3.
        If nz(dtRow("KAMINE3_NAME"), "").ToString.Trim.Length <> 0 Then
            strWork = strWork & IIf(CType(nz(dtRow("KAMINE3_TANI"), 0), Integer) = 0, "Kg", "枚")
        End If
        '2015/03/16 追加
        repCtrlV7.Cell("**加工用紙３単位").Value = strWork
        '**加工用紙４単位
        strWork = nz(dtRow("KAMINE4_SURYO"), "").ToString
        ' Same unit rule for slot 4.
        If nz(dtRow("KAMINE4_NAME"), "").ToString.Trim.Length <> 0 Then
            strWork = strWork & IIf(CType(nz(dtRow("KAMINE4_TANI"), 0), Integer) = 0, "Kg", "枚")
        End If
        '2015/03/16 追加
        repCtrlV7.Cell("**加工用紙４単位").Value = strWork
        '**加工用紙５単位
        strWork = nz(dtRow("KAMINE5_SURYO"), "").ToString
        ' Same unit rule for slot 5.
        If nz(dtRow("KAMINE5_NAME"), "").ToString.Trim.Length <> 0 Then
            strWork = strWork & IIf(CType(nz(dtRow("KAMINE5_TANI"), 0), Integer) = 0, "Kg", "枚")
        End If
        '2015/03/16 追加
        repCtrlV7.Cell("**加工用紙５単位").Value = strWork

        ' iShiji 0 skips the instruction-sheet block entirely. Every other value enters Case Else,
        ' which assumes the row has columns suffixed with that number.
        Select Case iShiji
            '2016/04/15 追加
            Case 0
            Case Else
                '**指示書発注日
                repCtrlV7.Cell("**指示書発注日").Value = Me_ChangeDateFormat(nz(dtRow("HACCHU_BI"), 0), "YMD", True, False)
                ' Cleared here and again before the checkbox test, so only a ticked slot 1 or 2
                ' can give it a value.
                strDanban = String.Empty
                '**指示書断裁方法
                Dim dblRoll As Decimal = 0
                ' dblCount holds the through-sheet count from TOSHI_MAISU2 and dblRoll holds the
                ' divisor taken from the cutting fraction. dblSokateSuu is the derived full-sheet
                ' count, which stays 0 when no fraction is recognised.
                Dim dblCount As Decimal = 0
                Dim dblSokateSuu As Decimal = 0
                ' strDanbas holds the normalised fraction label that replaces the raw cutting text
                ' in the cell.
                Dim strDanbas As String = String.Empty

                '2016/04/15 追加
                '***指示書入荷予定日
                repCtrlV7.Cell("**指示書入荷予定日").Value = Me_ChangeDateFormat(nz(dtRow("YOSHI_NYUKA_BI"), 0), "MD", False, True)
                '2016/04/20 追加
                '***指示書通し枚数
                repCtrlV7.Cell("**指示書通し枚数").Value = CType(nz(dtRow("TOSHI_MAISU2"), 0), Decimal).ToString("#,0")

                '***指示書品名
                strWork = String.Empty

                ' Column names are built from the slot number, so iShiji 2 reads KAMI_NAME2 and
                ' KAMI_KBN2.
                strWork = strWork & nz(dtRow("KAMI_NAME" + iShiji.ToString), "").ToString
                ' Unlike the grain Selects above, any code other than 1, including 0 and 2, is
                ' shown here as Ｙ目.
                If CType(nz(dtRow("KAMI_KBN" + iShiji.ToString), 0), Integer) = 1 Then
                    strWork += "Ｔ目"
                Else
                    strWork += "Ｙ目"
                End If

                strDanban = String.Empty
                ' The checkbox for the slot decides what the sheet shows. Ticked slots 1 and 2
                ' take the cutting text from SUNPOU_NAMEn. Ticked slot 3 keeps the product text
                ' but leaves the cutting text empty. An unticked box blanks the product text.
                Select Case iShiji
                    Case 1
                        If cbx1.Checked Then
                            strDanban = nz(dtRow("SUNPOU_NAME" + iShiji.ToString), "").ToString
                        Else
                            strWork = String.Empty
                        End If
                    Case 2
                        If cbx2.Checked Then
                            strDanban = nz(dtRow("SUNPOU_NAME" + iShiji.ToString), "").ToString
                        Else
                            strWork = String.Empty
                        End If
                    Case 3
                        ' A ticked slot 3 sets nothing here, so strDanban remains empty and the
                        ' fraction search below finds no match, giving a divisor of 0.
                        If cbx3.Checked Then
                        Else
                            strWork = String.Empty
                        End If
                End Select


                ' Holds paper name plus grain, or an empty string when the slot's checkbox is not
                ' ticked.
                repCtrlV7.Cell("**指示書品名").Value = strWork

                ' This raw cutting text is overwritten a few lines below by the normalised label.
                ' The cell therefore ends up holding one of the fixed fraction labels, 全紙, or
                ' empty.
                repCtrlV7.Cell("**指示書断裁方法").Value = strDanban

                '2016/06/06追加
                dblCount = Convert.ToDecimal(nz(dtRow("TOSHI_MAISU2"), 0))

                ' Matching is by substring, accepts full-width and half-width forms, and runs in
                ' this order with the first hit winning. "B5 1/4" gives １／４ and divisor 4. Because
                ' 全紙 is tested last, a text naming both 全紙 and a fraction counts as the fraction.
                If strDanban.IndexOf("１／２") >= 0 Or strDanban.IndexOf("1/2") >= 0 Then
                    strDanbas = "１／２"
                    dblRoll = 2
                ElseIf strDanban.IndexOf("１／３") >= 0 Or strDanban.IndexOf("1/3") >= 0 Then
                    strDanbas = "１／３"
                    dblRoll = 3
                ElseIf strDanban.IndexOf("１／４") >= 0 Or strDanban.IndexOf("1/4") >= 0 Then
                    strDanbas = "１／４"
                    dblRoll = 4
                ElseIf strDanban.IndexOf("１／６") >= 0 Or strDanban.IndexOf("1/6") >= 0 Then
                    strDanbas = "１／６"
                    dblRoll = 6
                ElseIf strDanban.IndexOf("１／８") >= 0 Or strDanban.IndexOf("1/8") >= 0 Then
                    strDanbas = "１／８"
                    dblRoll = 8
                ElseIf strDanban.IndexOf("全紙") >= 0 Then
                    strDanbas = "全紙"
                    dblRoll = 1
                Else
                    ' No recognised fraction leaves the label empty and the divisor at 0, which
                    ' the next step uses to skip the division.
                    strDanbas = ""
                    dblRoll = 0
                End If

                '''
                ''' Add Start 2016/07/08 全紙だった場合は一致して１とする
                '''
                repCtrlV7.Cell("**指示書断裁方法").Value = strDanbas

                ' Decimal division by zero throws DivideByZeroException. A divisor of 0 therefore
                ' leaves the full-sheet count at its initial 0, which the "#,0" format prints as
                ' "0" rather than empty.
                If dblRoll = 0 Then
                    '' 特に変わりを入れない
                Else
                    ' The through-sheet count divided by the divisor goes to ToRoundUp with 0
                    ' decimal places. For example, 1,001 sheets at １／２ give a quotient of 500.5.
                    dblSokateSuu = MyUtility.clsUtil.ToRoundUp(dblCount / dblRoll, 0)
                End If


                '***指示書全紙枚数
                repCtrlV7.Cell("**指示書全紙枚数").Value = dblSokateSuu.ToString("#,0")
                '***指示書用途１
                repCtrlV7.Cell("**指示書用途１").Value = nz(dtRow("TKNAME"), "").ToString
                '***指示書用途２
                repCtrlV7.Cell("**指示書用途２").Value = nz(dtRow("SHNAME"), "").ToString
                '***指示書角カット
                If nz(dtRow("OMOTE_COLOR_COM"), "").ToString.Trim.Length <> 0 And nz(dtRow("URA_COLOR_COM"), "").ToString.Trim.Length <> 0 Then
                    ' The corner-cut label needs both the front and back colour remarks to be
                    ' non-blank. The non-short-circuit And operator reads both columns either way.
                    repCtrlV7.Cell("**指示書角カット").Value = "角カット"
                Else
                    repCtrlV7.Cell("**指示書角カット").Value = String.Empty
                End If

                '***指示書備考
                repCtrlV7.Cell("**指示書備考").Value = String.Empty
                ' For slots 2 and 3, these cells are blanked after being filled above. Only slot 1
                ' shows the corner cut, through-sheet count, cutting method and full-sheet count,
                ' so this block must stay after the writes it undoes.
                If iShiji = 2 Or iShiji = 3 Then
                    '***指示書角カット
                    repCtrlV7.Cell("**指示書角カット").Value = String.Empty
                    '***指示書通し枚数
                    repCtrlV7.Cell("**指示書通し枚数").Value = String.Empty
                    '***指示書断裁方法
                    repCtrlV7.Cell("**指示書断裁方法").Value = String.Empty
                    '***指示書全紙枚数
                    repCtrlV7.Cell("**指示書全紙枚数").Value = String.Empty
                End If
        End Select

    End Function

End Class
