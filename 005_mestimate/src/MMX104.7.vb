' Loads a saved product cost estimate and copies it into the order-entry screen of MMX104. One
' T_GENKA row is fetched using the entry person, calculation date, estimate ID and branch shown on
' screen. Its 管理番号 then keys the paper, printing and processing detail rows, while other branches
' of the same estimate supply the extra lot quantities. Header, paper, schedule and
' separate-billing fields are filled or cleared in a fixed order, and per-slot paper and
' processing values are handed to helper methods of the class. Finally the processing row names
' are scanned for keywords to set the after-processing checkboxes and notes; nothing past the
' first query runs when no cost row exists.
Imports MyUtility
Imports MySqlDB
Imports MyMessage

Partial Public Class MMX104
    Inherits CommonForm.MasterForm

    ''' <summary>
    ''' 製品見積原価計算データセット
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Me_GenkaKeisanData()

        '******************************************************************************
        '原価計算データセット
        '******************************************************************************

        'T_GENKAデータ
        Dim R_GENKA As System.Data.DataRow = Nothing
        ' Holds the cost header query result. Every later detail query keys off 管理番号 of its first
        ' row, so this table must be loaded and checked before those queries are built.
        Dim D_GENKA As System.Data.DataTable = Nothing
        'T_YOSHIデータ
        Dim D_YOSHI As System.Data.DataTable = Nothing
        '他LOTデータ
        Dim D_GENKA_LOT3 As System.Data.DataTable = Nothing
        'T_INSATSUデータ
        Dim D_INSATSU As System.Data.DataTable = Nothing
        'T_KAKOデータ
        Dim D_KAKO As System.Data.DataTable = Nothing
        ' One builder is reused for all five queries. Its Length is reset to 0 before each one so
        ' text from the previous statement never carries into the next.
        Dim sb As New System.Text.StringBuilder
        ' Built later from the two header sizes, each padded to five characters and followed by
        ' mm, for example "  210mm×  297mm".
        Dim SHIAGARI_SUNPOU As String = String.Empty


        '印刷代集計変数
        Dim M_INSATSUHI1_TANKA_TMP As Decimal = 0 '表印刷費合計
        ' Receives only printing rows whose name contains 裏 and not 表, because the 表 test is made
        ' first in the totalling loop.
        Dim M_INSATSUHI2_TANKA_TMP As Decimal = 0 '裏印刷費合計

        ' These flags and note strings are filled while scanning T_KAKO row names near the end of
        ' the method. They are reset again right before that loop.
        Dim IS_AFTER_J_SELECT As Boolean = False
        Dim IS_AFTER_J_DANSAI As Boolean = False
        Dim M_AFTER_J_COM As String = String.Empty
        Dim IS_AFTER_T_SELECT As Boolean = False
        Dim IS_AFTER_T_KBN1 As Boolean = False
        Dim IS_AFTER_T_KBN2_J As Boolean = False 'トムソン自動貼り
        Dim IS_AFTER_T_KBN2_S As Boolean = False 'トムソン手貼り
        Dim M_AFTER_T_COM As String = String.Empty
        ' Collects デジカット row names. They are shown in the トムソン "other" field only when no トムソン row
        ' was found.
        Dim AFTER_T_ETC As String = String.Empty
        Dim M_AFTER_X_COM As String = String.Empty


        '**********************************************
        '原価計算データ取得
        '**********************************************
        sb.Length = 0
        ' Main cost query: returns the header, separate-billing, work-category, total and
        ' product-code columns of T_GENKA, plus the entry person's name.
        sb.Append(" SELECT ")
        sb.Append("      T.削除区分  ")
        sb.Append("    , T.更新端末  ")
        sb.Append("    , T.更新日時  ")
        sb.Append("    , T.管理番号  ")
        sb.Append("    , T.入力者  ")
        sb.Append("    , T.計算日  ")
        sb.Append("    , T.見積ＩＤ ")
        sb.Append("    , T.見積ＩＤ枝番 ")
        sb.Append("    , T.スクロール用エリア ")
        sb.Append("    , T.印刷ＩＤ ")
        sb.Append("    , T.見出寸法１  ")
        sb.Append("    , T.見出寸法２  ")
        sb.Append("    , T.受注先名称  ")
        sb.Append("    , T.受注品名  ")
        sb.Append("    , T.受注数量  ")
        sb.Append("    , T.相手担当者  ")
        sb.Append("    , T.本社受注先コード  ")
        sb.Append("    , T.本社品目コード  ")
        sb.Append("    , T.別請求_デザイン_加工先  ")
        sb.Append("    , T.別請求_デザイン_加工先名")
        sb.Append("    , T.別請求_デザイン_単価  ")
        sb.Append("    , T.別請求_デザイン_数量  ")
        sb.Append("    , T.別請求_デザイン_入金額  ")
        sb.Append("    , T.別請求_デザイン_売金額  ")
        sb.Append("    , T.別請求_版下_加工先  ")
        sb.Append("    , T.別請求_版下_加工先名")
        sb.Append("    , T.別請求_版下_単価  ")
        sb.Append("    , T.別請求_版下_数量  ")
        sb.Append("    , T.別請求_版下_入金額  ")
        sb.Append("    , T.別請求_版下_売金額  ")
        sb.Append("    , T.別請求_データ作成_加工先  ")
        sb.Append("    , T.別請求_データ作成_加工先名")
        sb.Append("    , T.別請求_データ作成_単価  ")
        sb.Append("    , T.別請求_データ作成_数量  ")
        sb.Append("    , T.別請求_データ作成_入金額  ")
        sb.Append("    , T.別請求_データ作成_売金額  ")
        sb.Append("    , T.別請求_製版_加工先  ")
        sb.Append("    , T.別請求_製版_加工先名")
        sb.Append("    , T.別請求_製版_単価  ")
        sb.Append("    , T.別請求_製版_数量  ")
        sb.Append("    , T.別請求_製版_入金額  ")
        sb.Append("    , T.別請求_製版_売金額  ")
        sb.Append("    , T.別請求_焼付_加工先  ")
        sb.Append("    , T.別請求_焼付_加工先名")
        sb.Append("    , T.別請求_焼付_単価  ")
        sb.Append("    , T.別請求_焼付_数量  ")
        sb.Append("    , T.別請求_焼付_入金額  ")
        sb.Append("    , T.別請求_焼付_売金額  ")

        sb.Append("    , T.別請求_木型_加工先  ") '170322
        sb.Append("    , T.別請求_木型_加工先名") '170322
        sb.Append("    , T.別請求_木型_単価  ") '170322
        sb.Append("    , T.別請求_木型_数量  ") '170322
        sb.Append("    , T.別請求_木型_入金額  ") '170322
        sb.Append("    , T.別請求_木型_売金額  ") '170322

        ' The three reserve billing slots carry a free 種類 text besides vendor and amounts. That
        ' text becomes the TEKIYO field of BETSU7 to BETSU9.
        sb.Append("    , T.別請求_予備１_種類  ")
        sb.Append("    , T.別請求_予備１_加工先  ")
        sb.Append("    , T.別請求_予備１_加工先名  ")
        sb.Append("    , T.別請求_予備１_単価  ")
        sb.Append("    , T.別請求_予備１_数量  ")
        sb.Append("    , T.別請求_予備１_入金額  ")
        sb.Append("    , T.別請求_予備１_売金額  ")

        sb.Append("    , T.別請求_予備２_種類  ")
        sb.Append("    , T.別請求_予備２_加工先  ")
        sb.Append("    , T.別請求_予備２_加工先名  ")
        sb.Append("    , T.別請求_予備２_単価  ")
        sb.Append("    , T.別請求_予備２_数量  ")
        sb.Append("    , T.別請求_予備２_入金額  ")
        sb.Append("    , T.別請求_予備２_売金額  ")

        sb.Append("    , T.別請求_予備３_種類  ")
        sb.Append("    , T.別請求_予備３_加工先  ")
        sb.Append("    , T.別請求_予備３_加工先名  ")
        sb.Append("    , T.別請求_予備３_単価  ")
        sb.Append("    , T.別請求_予備３_数量  ")
        sb.Append("    , T.別請求_予備３_入金額  ")
        sb.Append("    , T.別請求_予備３_売金額  ")

        sb.Append("    , T.別請求_合計_入金額  ")
        sb.Append("    , T.別請求_合計_売金額  ")
        sb.Append("    , T.別請求_合計_粗利益  ")
        sb.Append("    , T.別請求_合計_粗利率  ")
        sb.Append("    , T.作業区分１  ")
        sb.Append("    , T.作業区分２  ")
        sb.Append("    , T.作業区分３  ")
        sb.Append("    , T.作業区分４  ")
        sb.Append("    , T.作業区分５  ")
        sb.Append("    , T.作業区分６  ")
        sb.Append("    , T.作業区分７  ")
        sb.Append("    , T.作業区分１名  ")
        sb.Append("    , T.作業区分２名  ")
        sb.Append("    , T.作業区分３名  ")
        sb.Append("    , T.作業区分４名  ")
        sb.Append("    , T.作業区分５名  ")
        sb.Append("    , T.作業区分６名  ")
        sb.Append("    , T.作業区分７名  ")
        sb.Append("    , T.備考  ")
        sb.Append("    , T.脚注入合計  ")
        sb.Append("    , T.脚注売合計  ")
        sb.Append("    , T.脚注粗利益  ")
        sb.Append("    , T.脚注粗利率  ")
        sb.Append("    , T.販売総額  ")
        sb.Append("    , T.生産総額  ")
        sb.Append("    , T.経費率  ")
        sb.Append("    , T.割数  ")
        sb.Append("    , T.営業管理費  ")
        sb.Append("    , T.運賃  ")
        sb.Append("    , T.販売単価  ")
        sb.Append("    , T.最終販売単価  ")
        sb.Append("    , T.最終総額合計  ")
        sb.Append("    , T.グラム数１枚単位  ")
        sb.Append("    , T.本社用出力カウント  ")
        sb.Append("    , T.印刷伝票出力カウント  ")
        sb.Append("    , T.見積管理番号  ")
        sb.Append("    , T.本社受注先コード  ")
        sb.Append("    , T.本社品目コード  ")
        sb.Append("    , T.本社品目コード２  ")
        sb.Append("    , T.本社品目コード３  ")
        sb.Append("    , T.本社品目コード４  ")
        sb.Append("    , T.本社品目コード５  ")
        sb.Append("    , T.本社品目コード６  ")

        ' Per-category unit cost columns, selected alongside the cost and sale amounts of each
        ' billing category.
        sb.Append("    , T.別請求_デザイン_入単価  ")
        sb.Append("    , T.別請求_版下_入単価  ")
        sb.Append("    , T.別請求_データ作成_入単価  ")
        sb.Append("    , T.別請求_製版_入単価  ")
        sb.Append("    , T.別請求_焼付_入単価  ")

        sb.Append("    , T.別請求_木型_入単価  ")

        sb.Append("    , T.別請求_予備１_入単価  ")
        sb.Append("    , T.別請求_予備２_入単価  ")
        sb.Append("    , T.別請求_予備３_入単価  ")

        ' The LEFT JOIN keeps the cost row even when the entry code has no M_SYAIN record.
        ' COALESCE then yields an empty name instead of NULL.
        sb.Append("    ,COALESCE(C.社員名称,'')          AS 入力者名称")
        sb.Append(" FROM ")
        sb.Append("    T_GENKA T")
        sb.Append("       LEFT JOIN M_SYAIN  C  ON T.入力者 = C.社員コード")
        sb.Append(" WHERE 1 = 1 ")
        ' Filter: only rows with delete flag 0, for the entry code, calculation date, estimate ID
        ' and branch currently on screen. clsUtil.nz substitutes 0 or an empty string for a null
        ' control value. Single quotes in the ID are doubled so the literal stays intact, and the
        ' branch number is compared as quoted text.
        sb.Append(" AND   T.削除区分   = " & 0.ToString())
        sb.Append(" AND   T.入力者 = " & CInt(clsUtil.nz(txt_INPUT_CODE.OutValue, 0)).ToString) '入力者
        sb.Append(" AND   T.計算日 = " & CInt(clsUtil.nz(dte_MitsumoriYmd.YMDValue, 0)).ToString()) '計算日
        sb.Append(" AND   T.見積ＩＤ = '" & clsUtil.nz(txt_Mitsumori_Id.OutValue, "").ToString().Replace("'", "''") & "'") '見積ＩＤ
        sb.Append(" AND   T.見積ＩＤ枝番 = '" & CInt(clsUtil.nz(num_IdEda.OutValue, 0)).ToString() & "'") '見積ＩＤ枝番
        D_GENKA = SqlDB.SqlSelect(sb.ToString())
        ' Only the first matching row is used, even if several rows share the key.
        If D_GENKA.Rows.Count <> 0 Then
            R_GENKA = D_GENKA.Rows(0)
        Else
            ' With no cost row, focus moves to the customer name box and an error is shown. The
            ' method then returns before any screen field has been changed.
            SetErrorFocus(txt_TKNAME)
            MessageManager.ErrorMsg("原価計算データが登録されていません。")
            Exit Sub
        End If

        '作業用
        Dim M_001 As String = String.Empty
        '****************************************
        '他LOTデータ取得
        '****************************************
        sb.Length = 0
        ' Other lots: the same estimate under every other branch number, reading only quantity and
        ' final unit price. ORDER BY 受注数量 puts the smallest quantity into LOT2 and the next into
        ' LOT3; any further rows are not shown.
        sb.Append(" SELECT ")
        sb.Append("      T.削除区分  ")
        sb.Append("    , T.更新端末  ")
        sb.Append("    , T.更新日時  ")
        sb.Append("    , T.管理番号  ")
        sb.Append("    , T.入力者  ")
        sb.Append("    , T.計算日  ")
        sb.Append("    , T.見積ＩＤ ")
        sb.Append("    , T.見積ＩＤ枝番 ")
        sb.Append("    , T.受注数量  ")
        sb.Append("    , T.最終販売単価  ")
        sb.Append(" FROM ")
        sb.Append("    T_GENKA T")
        sb.Append(" WHERE 1 = 1 ")
        sb.Append(" AND   T.削除区分   = " & 0.ToString())
        sb.Append(" AND   T.入力者 = " & CInt(clsUtil.nz(txt_INPUT_CODE.OutValue, 0)).ToString) '入力者
        sb.Append(" AND   T.計算日 = " & CInt(clsUtil.nz(dte_MitsumoriYmd.YMDValue, 0)).ToString()) '計算日
        sb.Append(" AND   T.見積ＩＤ = '" & clsUtil.nz(txt_Mitsumori_Id.OutValue, "").ToString().Replace("'", "''") & "'") '見積ＩＤ
        ' The <> comparison on the branch excludes the row already loaded as LOT1.
        sb.Append(" AND   T.見積ＩＤ枝番 <> '" & CInt(clsUtil.nz(num_IdEda.OutValue, 0)).ToString() & "'") '見積ＩＤ枝番
        sb.Append(" ORDER BY ")
        sb.Append("       T.受注数量  ")
        D_GENKA_LOT3 = SqlDB.SqlSelect(sb.ToString())

        '****************************************
        'T_YOSHIデータ取得
        '****************************************
        sb.Length = 0
        ' Paper rows for this cost record. Rows 0 to 2 fill the three paper name fields, rows 0
        ' and 1 the cut-size fields and row 0 the sheet counts. Every row is also passed to
        ' Me_GenkaKeisanDataKamiNedan.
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
        ' COALESCE treats a NULL delete flag as 0, so such rows are still included. The main
        ' T_GENKA filter, by contrast, requires an explicit 0.
        sb.Append(" AND   COALESCE(T.削除区分,0)  = " & 0.ToString())
        ' 管理番号 comes from the loaded header row. ORDER BY 行番号 fixes which detail row becomes slot
        ' 1, slot 2 and so on.
        sb.Append(" AND   T.管理番号 = " & CLng(clsUtil.nz(R_GENKA("管理番号"), 0)).ToString) '管理番号
        sb.Append(" ORDER BY ")
        sb.Append("      T.管理番号  ")
        sb.Append("    , T.行番号  ")
        D_YOSHI = SqlDB.SqlSelect(sb.ToString())

        '****************************************
        'T_INSATSUデータ取得
        '****************************************
        sb.Length = 0
        ' Printing cost rows. Later only 加工印刷名 and 売金額 are read, to build the front and back
        ' printing totals.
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
        sb.Append(" AND   T.管理番号 = " & CLng(clsUtil.nz(R_GENKA("管理番号"), 0)).ToString) '管理番号
        sb.Append(" ORDER BY ")
        sb.Append("      T.管理番号  ")
        sb.Append("    , T.行番号  ")
        D_INSATSU = SqlDB.SqlSelect(sb.ToString())

        '****************************************
        'T_KAKOデータ取得
        '****************************************
        sb.Length = 0
        ' Processing rows. They feed the external processing slots, decide the freight slot number
        ' and are scanned by name for the after-processing checkboxes.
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
        sb.Append(" AND   T.管理番号 = " & CLng(clsUtil.nz(R_GENKA("管理番号"), 0)).ToString) '管理番号
        sb.Append(" ORDER BY ")
        sb.Append("      T.管理番号  ")
        sb.Append("    , T.行番号  ")
        D_KAKO = SqlDB.SqlSelect(sb.ToString())

        '****************************************
        '見出部セット
        '****************************************
        '得意先
        txt_TKNAME.InValue = R_GENKA("受注先名称") '受注先名称
        '品名
        txt_SHNAME.InValue = R_GENKA("受注品名") '受注品名
        If txt_SHCODE.OutValue <> ALLSHCODE1 AndAlso txt_SHCODE.OutValue = ALLSHCODE2 Then
        End If
        '発注日
        dte_HACCHU_BI.InValue = Now.ToString("yyyyMMdd") '初期値・当日
        '納期
        dte_NOKI.InValue = String.Empty '納期
        '納品日
        txt_NOKI_COM.InValue = String.Empty '納期_備考
        ' When the login code is 9999, the person-in-charge code and name are left as they are.
        ' Any other login writes its own code and name into those fields.
        If UserInfo.LoginCode = "9999" Then
        Else
            '担当者コード
            txt_TNCODE.InValue = UserInfo.LoginCode
            '担当者名
            lbl_TNNAME.InValue = UserInfo.LoginNM
        End If

        '得意先コード
        txt_TKCODE.InValue = R_GENKA("本社受注先コード") '本社受注先コード
        '証紙品目コード
        txt_SHCODE.InValue = R_GENKA("本社品目コード") '本社品目コード
        '最終注数
        txt_SURYO_COM.InValue = String.Empty '数量・利益率_備考
        '受注数量
        num_SURYO_ATAI.InValue = CDec(clsUtil.nz(R_GENKA("受注数量"), 0))
        '単価 最終単価
        num_TANKA.InValue = CDec(clsUtil.nz(R_GENKA("最終販売単価"), 0))

        '仕上寸法
        SHIAGARI_SUNPOU = String.Empty
        ' Each size is padded on the left to five characters so the two values line up. For
        ' example, sizes 210 and 297 give "  210mm×  297mm", and a null size becomes five spaces.
        SHIAGARI_SUNPOU = SHIAGARI_SUNPOU & clsUtil.nz(R_GENKA("見出寸法１"), "").ToString.PadLeft(5, " "c)
        SHIAGARI_SUNPOU = SHIAGARI_SUNPOU & "mm"
        SHIAGARI_SUNPOU = SHIAGARI_SUNPOU & "×"
        SHIAGARI_SUNPOU = SHIAGARI_SUNPOU & clsUtil.nz(R_GENKA("見出寸法２"), "").ToString.PadLeft(5, " "c)
        SHIAGARI_SUNPOU = SHIAGARI_SUNPOU & "mm"
        txt_SHIAGARI_SUNPOU.InValue = SHIAGARI_SUNPOU

        '****************************************
        '用紙部セット
        '****************************************
        '貼付ビラ・厚物CheckBox
        pnl_KAMI_KBN1.InValue = "0"
        ' All three paper-type panel values start at "0", and nothing later in this method changes
        ' them.
        pnl_KAMI_KBN2.InValue = "0"
        pnl_KAMI_KBN3.InValue = "0"
        '1番目情報
        If D_YOSHI.Rows.Count > 0 Then
            ' The paper code comes from Me_GenkaKeisanDataMkCode applied to the paper name, not
            ' from the 紙コード column.
            txt_KAMI_CODE1.InValue = Me_GenkaKeisanDataMkCode(clsUtil.nz(D_YOSHI.Rows(0)("紙名"), "").ToString) '紙コード1
            '紙名１
            M_001 = String.Empty
            M_001 = clsUtil.nz(D_YOSHI.Rows(0)("紙名"), "").ToString
            ' The display name is the paper name plus its weight with one decimal; for example,
            ' weight 90 gives "name 90.0kg". A zero or null weight puts five spaces before "kg" so
            ' the unit still appears.
            If CDec(clsUtil.nz(D_YOSHI.Rows(0)("重さ"), 0)) = 0 Then
                M_001 = M_001 & "     " & "kg"
            Else
                M_001 = M_001 & " " & CDec(clsUtil.nz(D_YOSHI.Rows(0)("重さ"), 0)).ToString("#0.0") & "kg"
            End If
            txt_KAMI_NAME1.InValue = M_001
        Else
            ' Without a first paper row the code becomes numeric 0 and the name an empty string;
            ' the second and third slots follow the same rule.
            txt_KAMI_CODE1.InValue = 0 '紙コード1
            txt_KAMI_NAME1.InValue = String.Empty
        End If

        '2番目情報
        If D_YOSHI.Rows.Count > 1 Then
            txt_KAMI_CODE2.InValue = Me_GenkaKeisanDataMkCode(clsUtil.nz(D_YOSHI.Rows(1)("紙名"), "").ToString) '紙コード2
            '紙名２
            M_001 = String.Empty
            M_001 = clsUtil.nz(D_YOSHI.Rows(1)("紙名"), "").ToString
            If CDec(clsUtil.nz(D_YOSHI.Rows(1)("重さ"), 0)) = 0 Then
                M_001 = M_001 & "     " & "kg"
            Else
                M_001 = M_001 & " " & CDec(clsUtil.nz(D_YOSHI.Rows(1)("重さ"), 0)).ToString("#0.0") & "kg"
            End If
            txt_KAMI_NAME2.InValue = M_001
        Else
            txt_KAMI_CODE2.InValue = 0 '紙コード2
            txt_KAMI_NAME2.InValue = String.Empty
        End If

        '3番目情報
        If D_YOSHI.Rows.Count > 2 Then
            txt_KAMI_CODE3.InValue = Me_GenkaKeisanDataMkCode(clsUtil.nz(D_YOSHI.Rows(2)("紙名"), "").ToString) '紙コード3
            '紙名３
            M_001 = String.Empty
            M_001 = clsUtil.nz(D_YOSHI.Rows(2)("紙名"), "").ToString
            If CDec(clsUtil.nz(D_YOSHI.Rows(2)("重さ"), 0)) = 0 Then
                M_001 = M_001 & "     " & "kg"
            Else
                M_001 = M_001 & " " & CDec(clsUtil.nz(D_YOSHI.Rows(2)("重さ"), 0)).ToString("#0.0") & "kg"
            End If
            txt_KAMI_NAME3.InValue = M_001
        Else
            txt_KAMI_CODE3.InValue = 0 '紙コード3
            txt_KAMI_NAME3.InValue = String.Empty
        End If

        '1番目情報
        If D_YOSHI.Rows.Count > 0 Then
            ' Cut description: when 切数２ is 1 it shows 全紙; otherwise it shows 切数１／切数２ as full-width
            ' digits. The 丁数 follows an arrow, so 1, 4 and 2 give "１／４→２丁", while 切数２ of 1 with 丁数
            ' 8 gives "全紙→８丁".
            M_001 = String.Empty
            '切
            If CInt(clsUtil.nz(D_YOSHI.Rows(0)("切数２"), 0)) = 1 Then
                M_001 = M_001 & "全紙"
            Else
                M_001 = M_001 & StrConv(clsUtil.nz(D_YOSHI.Rows(0)("切数１"), "").ToString, VbStrConv.Wide)
                M_001 = M_001 & "／"
                M_001 = M_001 & StrConv(clsUtil.nz(D_YOSHI.Rows(0)("切数２"), "").ToString, VbStrConv.Wide)
            End If
            M_001 = M_001 & "→"
            '丁
            M_001 = M_001 & StrConv(clsUtil.nz(D_YOSHI.Rows(0)("丁数"), "").ToString, VbStrConv.Wide)
            M_001 = M_001 & "丁"
            ' The size code is derived from the assembled text, so the code and name fields are
            ' built from the same string.
            txt_SUNPOU_CODE1.InValue = Me_GenkaKeisanDataMkCode(M_001) '寸法コード1
            txt_SUNPOU_NAME1.InValue = M_001
        Else
            txt_SUNPOU_CODE1.InValue = 0 '寸法コード1
            txt_SUNPOU_NAME1.InValue = String.Empty
        End If

        '2番目情報
        If D_YOSHI.Rows.Count > 1 Then
            M_001 = String.Empty
            '切
            If CInt(clsUtil.nz(D_YOSHI.Rows(1)("切数２"), 0)) = 1 Then
                M_001 = M_001 & "全紙"
            Else
                M_001 = M_001 & StrConv(clsUtil.nz(D_YOSHI.Rows(1)("切数１"), "").ToString, VbStrConv.Wide)
                M_001 = M_001 & "／"
                M_001 = M_001 & StrConv(clsUtil.nz(D_YOSHI.Rows(1)("切数２"), "").ToString, VbStrConv.Wide)
            End If
            M_001 = M_001 & "→"
            '丁
            M_001 = M_001 & StrConv(clsUtil.nz(D_YOSHI.Rows(1)("丁数"), "").ToString, VbStrConv.Wide)
            M_001 = M_001 & "丁"
            txt_SUNPOU_CODE2.InValue = Me_GenkaKeisanDataMkCode(M_001) '寸法コード2
            txt_SUNPOU_NAME2.InValue = M_001
        Else
            txt_SUNPOU_CODE2.InValue = 0 '寸法コード2
            txt_SUNPOU_NAME2.InValue = String.Empty
        End If

        '通し枚数
        txt_TOSHI_MAISU1_COM.InValue = String.Empty '通し枚数１_備考
        txt_TOSHI_MAISU2_COM.InValue = String.Empty '通し枚数２_備考
        If D_YOSHI.Rows.Count > 0 Then
            ' TOSHI1 is the run count and TOSHI2 adds the spare count; for example, 1000 and 50
            ' give 1000 and 1050. Without paper rows both become 0.
            num_TOSHI_MAISU1.InValue = CDec(clsUtil.nz(D_YOSHI.Rows(0)("通し枚数"), 0)).ToString
            num_TOSHI_MAISU2.InValue = (CDec(clsUtil.nz(D_YOSHI.Rows(0)("通し枚数"), 0)) + CDec(clsUtil.nz(D_YOSHI.Rows(0)("予備数"), 0))).ToString
        Else
            num_TOSHI_MAISU1.InValue = 0
            num_TOSHI_MAISU2.InValue = 0
        End If

        ' Fields with no source in the cost data are cleared here, so values from a previously
        ' displayed record do not remain.
        dte_YOSHI_NYUKA_BI.InValue = String.Empty '東マ_紙到着日
        txt_YOSHI_NYUKA_BI_COM.InValue = String.Empty '東マ_紙到着日_備考
        pnl_YAKITSUKE_SUNPOU.InValue = 0 '焼付寸法
        txt_SAPPAN_KBN.InValue = String.Empty '東マ_刷版寸法
        pnl_OKIBAN.InValue = 0 '東マ_置版

        '  '焼付
        txt_YAKITSUKE_COM.InValue = String.Empty '東マ_焼付_備考
        txt_YAKITSUKE_HAN.InValue = String.Empty '東マ_焼付_版
        '修正 2020/03/03 箱-その他 結果タブ、製品見積原価計算のデータ連動・転送連動 Start
        If clsUtil.nz(R_GENKA("別請求_焼付_加工先名"), "").ToString.Length = 0 Then
            ' An empty 焼付 vendor name gives class 0.
            pnl_YAKITSUKE_KBN.InValue = 0   '焼付区分包括ないに含む
        Else
            ' The keyword order matters: a name containing the first keyword gives class 1, and
            ' that test comes before the 自社 test. A name containing both keywords therefore gets
            ' class 1, while one containing only 自社 gets class 3.
            If clsUtil.nz(R_GENKA("別請求_焼付_加工先名"), "").ToString.IndexOf("山口") >= 0 Then
                pnl_YAKITSUKE_KBN.InValue = 1  '東マ_焼付区分
            ElseIf clsUtil.nz(R_GENKA("別請求_焼付_加工先名"), "").ToString.IndexOf("自社") >= 0 Then
                pnl_YAKITSUKE_KBN.InValue = 3  '東マ_焼付区分
            Else                                    '加工先が加工元
                ' Any other vendor name gives class 2, and the name is copied into the 焼付 note
                ' that was cleared just above.
                pnl_YAKITSUKE_KBN.InValue = 2  '東マ_焼付区分
                txt_YAKITSUKE_COM.InValue = clsUtil.nz(R_GENKA("別請求_焼付_加工先名"), "").ToString '東マ_焼付_備考
            End If
        End If
        '修正 2020/03/03 箱-その他 結果タブ、製品見積原価計算のデータ連動・転送連動 End

        dte_SHIAGE_YOTEI_BI.InValue = String.Empty '東マ_仕上予定
        txt_SHIAGE_YOTEI_BI_COM.InValue = String.Empty '東マ_仕上予定_備考
        '焼付方法
        pnl_YAKITSUKE_HOHOU.InValue = 0
        'CheckBox
        chk_YAKITSUKE_HOHOU1.InValue = 0 '手焼
        chk_YAKITSUKE_HOHOU2.InValue = 0 '機械焼①
        chk_YAKITSUKE_HOHOU3.InValue = 0 '機械焼②
        chk_YAKITSUKE_HOHOU4.InValue = 0 '機械焼③
        txt_OMOTE_KAISATSU.InValue = String.Empty '東マ_表改刷
        ' Colour counts are reset to 0 rather than derived from the printing rows. Only the front
        ' and back printing totals are computed from those rows, further down.
        txt_OMOTE_COLOR.InValue = 0 '東マ_表色数
        txt_OMOTE_COLOR_COM.InValue = String.Empty '東マ_表色数_備考
        txt_URA_KAISATSU.InValue = String.Empty '東マ_裏改刷
        txt_URA_COLOR.InValue = 0 '東マ_裏色数
        txt_URA_COLOR_COM.InValue = String.Empty '東マ_裏色数_備考

        '****************************************
        '印刷・加工部１セット
        '****************************************
        '印刷
        chk_AFTER_J_SELECT.InValue = 0 'CheckBox
        pnl_AFTER_J_DANSAI.InValue = 0 '東マ_断裁
        txt_AFTER_J_COM.InValue = String.Empty '東マ_断裁_備考
        '折加工
        chk_AFTER_F_SELECT.InValue = 0
        txt_AFTER_F_ETC.InValue = String.Empty '東マ_折_他
        chk_AFTER_F_KBN1.InValue = 0 'CheckBox_東マ_折_機械折①
        chk_AFTER_F_KBN2.InValue = 0 'CheckBox_東マ_折_機械折②
        chk_AFTER_F_KBN3.InValue = 0 'CheckBox_東マ_折_手折り
        txt_AFTER_F_COM.InValue = String.Empty '東マ_折_備考
        'トムソン
        chk_AFTER_T_SELECT.InValue = 0
        txt_AFTER_T_ETC.InValue = String.Empty '東マ_トムソン_他
        chk_AFTER_T_KBN1.InValue = 0 'CheckBox 東マ_トムソン_抜
        chk_AFTER_T_KBN2.InValue = 0 '東マ_トムソン
        pnl_AFTER_T_KBN2_AUTO.InValue = 0 '東マ_トムソン_自動
        txt_AFTER_T_COM.InValue = String.Empty '東マ_トムソン_備考
        'デジカット
        chk_AFTER_D_SELECT.InValue = 0
        txt_AFTER_D_ETC.InValue = String.Empty '東マ_デジカット_他
        chk_AFTER_D_KBN1.InValue = 0 'CheckBox 東マ_デジカット_片面
        chk_AFTER_D_KBN2.InValue = 0 'CheckBox 東マ_デジカット_両面
        chk_AFTER_D_KBN3.InValue = 0 'CheckBox 東マ_デジカット_車
        chk_AFTER_D_KBN4.InValue = 0 'CheckBox 東マ_デジカット_べた車
        chk_AFTER_D_KBN5.InValue = 0 'CheckBox 東マ_デジカット_スジ
        chk_AFTER_D_KBN6.InValue = 0 'CheckBox 東マ_デジカット_ブレスレット
        txt_AFTER_D_COM.InValue = String.Empty
        '内職加工
        chk_AFTER_X_SELECT.InValue = 0
        txt_AFTER_X_COM.InValue = String.Empty
        'トムソン抜
        chk_TOM_KBN1.InValue = 0 ' tom_kbn_nuki
        chk_TOM_KBN2.InValue = 0 ' tom_kbn_nuki
        chk_TOM_KBN3.InValue = 0 ' tom_kbn_nuki
        chk_TOM_KBN4.InValue = 0 ' tom_kbn_nuki
        '
        txt_AFTER_KAKOSAKIMEI.InValue = String.Empty '後加工名
        '
        num_KESSOKU_SU1.InValue = 0
        num_KESSOKU_SU2.InValue = 0
        ' The six 本社品目コード columns are copied as text, and a null column becomes an empty string.
        txt_M_SHCODE1.InValue = clsUtil.nz(R_GENKA("本社品目コード"), "").ToString
        txt_M_SHCODE2.InValue = clsUtil.nz(R_GENKA("本社品目コード２"), "").ToString
        txt_M_SHCODE3.InValue = clsUtil.nz(R_GENKA("本社品目コード３"), "").ToString
        txt_M_SHCODE4.InValue = clsUtil.nz(R_GENKA("本社品目コード４"), "").ToString
        txt_M_SHCODE5.InValue = clsUtil.nz(R_GENKA("本社品目コード５"), "").ToString
        txt_M_SHCODE6.InValue = clsUtil.nz(R_GENKA("本社品目コード６"), "").ToString
        '仕上寸法見本
        pnl_SHIAGARI_MIHON.InValue = 2
        num_CS_INFO1.InValue = 0
        num_CS_INFO2.InValue = 0
        num_CS_INFO3.InValue = 0
        txt_CS_INFO4.InValue = String.Empty
        num_CS_INFO5.InValue = String.Empty
        'パレット数
        pnl_PALET.InValue = 0
        '（ｶｽﾀﾑ_INFO）
        txt_BIKO1.InValue = String.Empty
        txt_BIKO2.InValue = String.Empty
        txt_BIKO3.InValue = String.Empty
        txt_BIKO4.InValue = String.Empty
        txt_BIKO5.InValue = String.Empty
        txt_BIKO6.InValue = String.Empty
        txt_BIKO7.InValue = String.Empty
        txt_BIKO8.InValue = String.Empty
        txt_BIKO9.InValue = String.Empty
        txt_BIKO10.InValue = String.Empty
        ''（ｶｽﾀﾑ_INFO）
        txt_BIKO1_history.InValue = String.Empty
        txt_BIKO2_history.InValue = String.Empty
        txt_BIKO3_history.InValue = String.Empty
        txt_BIKO4_history.InValue = String.Empty
        txt_BIKO5_history.InValue = String.Empty
        txt_BIKO6_history.InValue = String.Empty
        txt_BIKO7_history.InValue = String.Empty
        txt_BIKO8_history.InValue = String.Empty
        txt_BIKO9_history.InValue = String.Empty
        txt_BIKO10_history.InValue = String.Empty
        'プルーフ
        dte_PRUP_BI.InValue = String.Empty
        dte_PRUP_BI_END.InValue = String.Empty
        txt_PRUP_COM.InValue = String.Empty

        '****************************************
        '印刷・加工部２セット
        '****************************************
        '工程予定表（上段）
        '工程名1
        txt_KOTEI1_CODE.InValue = 0 '工程コード１
        txt_KOTEI1_NAME.InValue = String.Empty '工程1_名
        '工程名2
        txt_KOTEI2_CODE.InValue = 0 '工程コード２
        txt_KOTEI2_NAME.InValue = String.Empty '工程2_名
        '工程名3
        txt_KOTEI3_CODE.InValue = 0
        txt_KOTEI3_NAME.InValue = String.Empty
        '工程名4
        txt_KOTEI4_CODE.InValue = 0
        txt_KOTEI4_NAME.InValue = String.Empty
        '工程名5
        txt_KOTEI5_CODE.InValue = 0
        txt_KOTEI5_NAME.InValue = String.Empty
        '工程名6
        txt_KOTEI6_CODE.InValue = 0
        txt_KOTEI6_NAME.InValue = String.Empty
        '納品場所
        txt_NOHIN_BASYO.InValue = 0
        txt_NOHIN_BASYO_NAME.InValue = String.Empty
        txt_NOHIN_BASYO_ADR.InValue = String.Empty
        '工程予定表（スケジュール１）
        '工程1_日時
        dte_KOTEI1_BI.InValue = String.Empty
        dte_KOTEI1_BI_END.InValue = String.Empty
        '工程1_備考
        txt_KOTEI1_COM.InValue = String.Empty
        '工程2_日時
        dte_KOTEI2_BI.InValue = String.Empty
        dte_KOTEI2_BI_END.InValue = String.Empty
        '工程2_備考
        txt_KOTEI2_COM.InValue = String.Empty

        dte_KOTEI3_BI.InValue = String.Empty
        dte_KOTEI3_BI_END.InValue = String.Empty
        txt_KOTEI3_COM.InValue = String.Empty

        dte_KOTEI4_BI.InValue = String.Empty
        dte_KOTEI4_BI_END.InValue = String.Empty
        txt_KOTEI4_COM.InValue = String.Empty

        dte_KOTEI5_BI.InValue = String.Empty
        dte_KOTEI5_BI_END.InValue = String.Empty
        txt_KOTEI5_COM.InValue = String.Empty

        dte_KOTEI6_BI.InValue = String.Empty
        dte_KOTEI6_BI_END.InValue = String.Empty
        txt_KOTEI6_COM.InValue = String.Empty
        '納品日
        dte_NOHIN_BI.InValue = String.Empty
        txt_NOHIN_COM.InValue = String.Empty
        'LOT1フレーム
        num_LOT1_SURYO.InValue = CDec(clsUtil.nz(R_GENKA("受注数量"), 0))
        num_LOT1_TANKA.InValue = CDec(clsUtil.nz(R_GENKA("最終販売単価"), 0))

        'LOT2フレーム
        If D_GENKA_LOT3.Rows.Count = 0 Then
            num_LOT2_SURYO.InValue = 0
            num_LOT2_TANKA.InValue = 0
        Else
            num_LOT2_SURYO.InValue = CDec(clsUtil.nz(D_GENKA_LOT3.Rows(0)("受注数量"), 0)).ToString
            num_LOT2_TANKA.InValue = CDec(clsUtil.nz(D_GENKA_LOT3.Rows(0)("最終販売単価"), 0)).ToString
        End If
        If D_GENKA_LOT3.Rows.Count <= 1 Then
            num_LOT3_SURYO.InValue = 0
            num_LOT3_TANKA.InValue = 0
        Else
            num_LOT3_SURYO.InValue = CDec(clsUtil.nz(D_GENKA_LOT3.Rows(1)("受注数量"), 0)).ToString
            num_LOT3_TANKA.InValue = CDec(clsUtil.nz(D_GENKA_LOT3.Rows(1)("最終販売単価"), 0)).ToString
        End If

        '別請求入力CheckBox
        pnl_BETU_SEIKYU.InValue = 0
        'デザイン
        '加工先名から工程都のコードを求める
        txt_BETSU1_CODE.InValue = Me_GenkaKeisanDataMkCode(clsUtil.nz(R_GENKA("別請求_デザイン_加工先名"), "").ToString)
        txt_BETSU1_NAME.InValue = clsUtil.nz(R_GENKA("別請求_デザイン_加工先名"), "").ToString '別請求_デザイン_加工先名
        ' Cost and sale texts come from Me_GenkaKeisanDataBetsuSeikyuKingaku, given the header
        ' row, the category name and 入 for cost or 売 for sale.
        txt_BETSU1_GENKASTR.InValue = Me_GenkaKeisanDataBetsuSeikyuKingaku(R_GENKA, "デザイン", "入") '別請求_デザイン_入金額
        txt_BETSU1_BAIKASTR.InValue = Me_GenkaKeisanDataBetsuSeikyuKingaku(R_GENKA, "デザイン", "売") '別請求_デザイン_売金額
        txt_BETSU2_CODE.InValue = Me_GenkaKeisanDataMkCode(clsUtil.nz(R_GENKA("別請求_版下_加工先名"), "").ToString)
        txt_BETSU2_NAME.InValue = clsUtil.nz(R_GENKA("別請求_版下_加工先名"), "").ToString '別請求_版下_加工先名
        txt_BETSU2_GENKASTR.InValue = Me_GenkaKeisanDataBetsuSeikyuKingaku(R_GENKA, "版下", "入") '別請求_版下_入金額
        txt_BETSU2_BAIKASTR.InValue = Me_GenkaKeisanDataBetsuSeikyuKingaku(R_GENKA, "版下", "売") '別請求_版下_売金額
        txt_BETSU3_CODE.InValue = Me_GenkaKeisanDataMkCode(clsUtil.nz(R_GENKA("別請求_データ作成_加工先名"), "").ToString)
        txt_BETSU3_NAME.InValue = clsUtil.nz(R_GENKA("別請求_データ作成_加工先名"), "").ToString '別請求_データ作成_加工先名
        txt_BETSU3_GENKASTR.InValue = Me_GenkaKeisanDataBetsuSeikyuKingaku(R_GENKA, "データ作成", "入") '別請求_データ作成_入金額
        txt_BETSU3_BAIKASTR.InValue = Me_GenkaKeisanDataBetsuSeikyuKingaku(R_GENKA, "データ作成", "売") '別請求_データ作成_売金額
        txt_BETSU4_CODE.InValue = Me_GenkaKeisanDataMkCode(clsUtil.nz(R_GENKA("別請求_製版_加工先名"), "").ToString)
        txt_BETSU4_NAME.InValue = clsUtil.nz(R_GENKA("別請求_製版_加工先名"), "").ToString '別請求_製版_加工先名
        txt_BETSU4_GENKASTR.InValue = Me_GenkaKeisanDataBetsuSeikyuKingaku(R_GENKA, "製版", "入") '別請求_製版_入金額
        txt_BETSU4_BAIKASTR.InValue = Me_GenkaKeisanDataBetsuSeikyuKingaku(R_GENKA, "製版", "売") '別請求_製版_売金額
        txt_BETSU5_CODE.InValue = Me_GenkaKeisanDataMkCode(clsUtil.nz(R_GENKA("別請求_焼付_加工先名"), "").ToString)
        txt_BETSU5_NAME.InValue = clsUtil.nz(R_GENKA("別請求_焼付_加工先名"), "").ToString '別請求_焼付_加工先名
        txt_BETSU5_GENKASTR.InValue = Me_GenkaKeisanDataBetsuSeikyuKingaku(R_GENKA, "焼付", "入") '別請求_焼付_入金額
        txt_BETSU5_BAIKASTR.InValue = Me_GenkaKeisanDataBetsuSeikyuKingaku(R_GENKA, "焼付", "売") '別請求_焼付_売金額

        txt_BETSU6_CODE.InValue = Me_GenkaKeisanDataMkCode(clsUtil.nz(R_GENKA("別請求_木型_加工先名"), "").ToString) '170322
        txt_BETSU6_NAME.InValue = clsUtil.nz(R_GENKA("別請求_木型_加工先名"), "").ToString '別請求_木型_加工先名 '170322
        txt_BETSU6_GENKASTR.InValue = Me_GenkaKeisanDataBetsuSeikyuKingaku(R_GENKA, "木型", "入") '別請求_木型_入金額 '170322
        txt_BETSU6_BAIKASTR.InValue = Me_GenkaKeisanDataBetsuSeikyuKingaku(R_GENKA, "木型", "売") '別請求_木型_売金額 '170322

        ' Reserve slots 7 to 9 also show their 種類 text, passed through PrintOutToStringB with
        ' width 14, a space pad character and LEFT. The strings 予備１ to 予備３ select the matching
        ' amount columns.
        txt_BETSU7_TEKIYO.InValue = MyUtility.Str.PrintOutToStringB(clsUtil.nz(R_GENKA("別請求_予備１_種類"), "").ToString, 14, " ", "LEFT")
        txt_BETSU7_CODE.InValue = Me_GenkaKeisanDataMkCode(clsUtil.nz(R_GENKA("別請求_予備１_加工先名"), "").ToString)
        txt_BETSU7_NAME.InValue = clsUtil.nz(R_GENKA("別請求_予備１_加工先名"), "").ToString '別請求_予備１_加工先名
        txt_BETSU7_GENKASTR.InValue = Me_GenkaKeisanDataBetsuSeikyuKingaku(R_GENKA, "予備１", "入") '別請求_予備１_入金額
        txt_BETSU7_BAIKASTR.InValue = Me_GenkaKeisanDataBetsuSeikyuKingaku(R_GENKA, "予備１", "売") '別請求_予備１_売金額

        txt_BETSU8_TEKIYO.InValue = MyUtility.Str.PrintOutToStringB(clsUtil.nz(R_GENKA("別請求_予備２_種類"), "").ToString, 14, " ", "LEFT")
        txt_BETSU8_CODE.InValue = Me_GenkaKeisanDataMkCode(clsUtil.nz(R_GENKA("別請求_予備２_加工先名"), "").ToString)
        txt_BETSU8_NAME.InValue = clsUtil.nz(R_GENKA("別請求_予備２_加工先名"), "").ToString '別請求_予備２_加工先名
        txt_BETSU8_GENKASTR.InValue = Me_GenkaKeisanDataBetsuSeikyuKingaku(R_GENKA, "予備２", "入") '別請求_予備２_入金額
        txt_BETSU8_BAIKASTR.InValue = Me_GenkaKeisanDataBetsuSeikyuKingaku(R_GENKA, "予備２", "売") '別請求_予備２_売金額

        txt_BETSU9_TEKIYO.InValue = MyUtility.Str.PrintOutToStringB(clsUtil.nz(R_GENKA("別請求_予備３_種類"), "").ToString, 14, " ", "LEFT")
        txt_BETSU9_CODE.InValue = Me_GenkaKeisanDataMkCode(clsUtil.nz(R_GENKA("別請求_予備３_加工先名"), "").ToString)
        txt_BETSU9_NAME.InValue = clsUtil.nz(R_GENKA("別請求_予備３_加工先名"), "").ToString '別請求_予備３_加工先名
        txt_BETSU9_GENKASTR.InValue = Me_GenkaKeisanDataBetsuSeikyuKingaku(R_GENKA, "予備３", "入") '別請求_予備３_入金額
        txt_BETSU9_BAIKASTR.InValue = Me_GenkaKeisanDataBetsuSeikyuKingaku(R_GENKA, "予備３", "売") '別請求_予備３_売金額

        '******************************************
        '印刷費集計処理セット
        '******************************************
        M_INSATSUHI1_TANKA_TMP = 0
        M_INSATSUHI2_TANKA_TMP = 0
        If D_INSATSU.Rows.Count <> 0 Then
            For i As Integer = 0 To D_INSATSU.Rows.Count - 1
                ' Rows are classified by name: one containing 表 adds its 売金額 to the front total,
                ' otherwise one containing 裏 adds to the back total. A name with both counts as
                ' front, and all other rows are left out; for example, 表 12000, 裏 3000 and a 500
                ' spoilage row give 12000 and 3000.
                If clsUtil.nz(D_INSATSU.Rows(i)("加工印刷名"), "").ToString.IndexOf("表") >= 0 Then
                    '表印刷費合計
                    M_INSATSUHI1_TANKA_TMP = M_INSATSUHI1_TANKA_TMP + CDec(clsUtil.nz(D_INSATSU.Rows(i)("売金額"), 0))
                ElseIf clsUtil.nz(D_INSATSU.Rows(i)("加工印刷名"), "").ToString.IndexOf("裏") >= 0 Then
                    '裏印刷費合計
                    M_INSATSUHI2_TANKA_TMP = M_INSATSUHI2_TANKA_TMP + CDec(clsUtil.nz(D_INSATSU.Rows(i)("売金額"), 0))
                Else
                    '損紙・他お客様（その他 表印刷へ）
                End If
            Next
        End If
        '表印刷費単価
        '表印刷費数量
        txt_INSATSUHI1_SATSU.InValue = String.Empty '印刷費１_色数
        '表印刷費売上
        num_INSATSUHI1_TANKA.InValue = M_INSATSUHI1_TANKA_TMP
        '裏印刷費単価
        '裏印刷費数量
        txt_INSATSUHI2_SATSU.InValue = String.Empty '印刷費２_色数
        '裏印刷費売上
        num_INSATSUHI2_TANKA.InValue = M_INSATSUHI2_TANKA_TMP

        '************************************************
        ''用紙１
        '************************************************
        For i As Integer = 1 To 5
            ' The first pass calls Me_GenkaKeisanDataKamiNedan for all five paper slots with the
            ' header row and True. The second pass calls it again for each T_YOSHI row with False,
            ' so each slot that has a paper row is handled twice, header first.
            Me_GenkaKeisanDataKamiNedan(R_GENKA, i, True)
        Next i
        ''用紙1-5
        If D_YOSHI.Rows.Count <> 0 Then
            For i As Integer = 0 To D_YOSHI.Rows.Count - 1
                ' The slot number is the row index plus one, so the first paper row in 行番号 order
                ' goes to slot 1.
                Me_GenkaKeisanDataKamiNedan(D_YOSHI.Rows(i), i + 1, False)
            Next
        End If

        '************************************************
        ''印刷加工費１
        '************************************************
        For i As Integer = 1 To 15
            ' All fifteen processing slots first get mode 0 with the header row. T_KAKO rows then
            ' go through mode 1, starting again at slot 1.
            Me_GenkaKeisanDataKakotei(R_GENKA, i, 0)
        Next

        '************************************************
        ''外注加工費１
        '************************************************
        If D_KAKO.Rows.Count <> 0 Then
            For i As Integer = 0 To D_KAKO.Rows.Count - 1
                Me_GenkaKeisanDataKakotei(D_KAKO.Rows(i), i + 1, 1)
            Next
        End If

        ' The freight slot follows the last external processing row; for example, three T_KAKO
        ' rows put freight in slot 4. With no rows it is slot 1.
        Dim M_UNKIN_SEQ As Integer = D_KAKO.Rows.Count + 1

        ''************************************************
        ''運賃
        ''************************************************
        If CDec(clsUtil.nz(R_GENKA("運賃"), 0)) = 0 Then
        Else
            ' Freight is passed with mode 2 only when 運賃 is non-zero; a zero or null amount adds
            ' no freight slot.
            Me_GenkaKeisanDataKakotei(R_GENKA, M_UNKIN_SEQ, 2)
        End If

        ''*********************************************************************
        'CheckBox設定用
        '*********************************************************************
        IS_AFTER_J_SELECT = False
        IS_AFTER_J_DANSAI = False
        M_AFTER_J_COM = String.Empty
        IS_AFTER_T_SELECT = False
        IS_AFTER_T_KBN1 = False
        IS_AFTER_T_KBN2_J = False
        IS_AFTER_T_KBN2_S = False
        M_AFTER_T_COM = String.Empty
        AFTER_T_ETC = String.Empty
        M_AFTER_X_COM = String.Empty

        If D_KAKO.Rows.Count <> 0 Then
            For i As Integer = 0 To D_KAKO.Rows.Count - 1
                ' Rows whose name contains 代 are skipped entirely, whatever other keywords they
                ' contain. Each keyword block below is a separate If, so one row can feed several
                ' of them.
                If clsUtil.nz(D_KAKO.Rows(i)("加工印刷名"), "").ToString.IndexOf("代") >= 0 Then
                Else
                    '社内加工　断裁
                    If clsUtil.nz(D_KAKO.Rows(i)("加工印刷名"), "").ToString.IndexOf("社内加工") >= 0 Then
                        IS_AFTER_J_SELECT = True
                    End If
                    '社内加工　断裁
                    If clsUtil.nz(D_KAKO.Rows(i)("加工印刷名"), "").ToString.IndexOf("社内加工") >= 0 Then
                        ' Within 社内加工 rows, 断裁 sets the cutting flag. Otherwise the name minus
                        ' 社内加工 is appended to the note, separated by single spaces, so "社内加工 穴あけ"
                        ' adds "穴あけ".
                        If clsUtil.nz(D_KAKO.Rows(i)("加工印刷名"), "").ToString.IndexOf("断裁") >= 0 Then
                            IS_AFTER_J_DANSAI = True
                        Else
                            If M_AFTER_J_COM.Length = 0 Then
                            Else
                                M_AFTER_J_COM = M_AFTER_J_COM & " "
                            End If
                            M_AFTER_J_COM = M_AFTER_J_COM & clsUtil.nz(D_KAKO.Rows(i)("加工印刷名"), "").ToString.Replace("社内加工", "").Trim
                        End If
                    End If
                    '後加工　トムソン他
                    If clsUtil.nz(D_KAKO.Rows(i)("加工印刷名"), "").ToString.IndexOf("トムソン") >= 0 Then
                        IS_AFTER_T_SELECT = True
                    End If
                    '後加工　トムソン他
                    If clsUtil.nz(D_KAKO.Rows(i)("加工印刷名"), "").ToString.IndexOf("トムソン") >= 0 Then
                        ' The トムソン tests run in the order 抜, 自動貼り, 手貼り, so each row sets at most
                        ' one of those flags. A name matching none of them has トムソン removed and is
                        ' appended to the トムソン note.
                        If clsUtil.nz(D_KAKO.Rows(i)("加工印刷名"), "").ToString.IndexOf("抜") >= 0 Then
                            IS_AFTER_T_KBN1 = True
                        Else
                            If clsUtil.nz(D_KAKO.Rows(i)("加工印刷名"), "").ToString.IndexOf("自動貼り") >= 0 Then
                                IS_AFTER_T_KBN2_J = True
                            Else
                                If clsUtil.nz(D_KAKO.Rows(i)("加工印刷名"), "").ToString.IndexOf("手貼り") >= 0 Then
                                    IS_AFTER_T_KBN2_S = True
                                Else
                                    If M_AFTER_T_COM.Length = 0 Then
                                    Else
                                        M_AFTER_T_COM = M_AFTER_T_COM & " "
                                    End If
                                    M_AFTER_T_COM = M_AFTER_T_COM & clsUtil.nz(D_KAKO.Rows(i)("加工印刷名"), "").ToString.Replace("トムソン", "").Trim
                                End If
                            End If
                        End If
                    End If
                    'デジカットは他へまとめる
                    If clsUtil.nz(D_KAKO.Rows(i)("加工印刷名"), "").ToString.IndexOf("デジカット") >= 0 Then
                        ' Every デジカット row name is kept whole, trimmed and joined with single
                        ' spaces.
                        If AFTER_T_ETC.Length = 0 Then
                        Else
                            AFTER_T_ETC = AFTER_T_ETC & " "
                        End If
                        AFTER_T_ETC = AFTER_T_ETC & clsUtil.nz(D_KAKO.Rows(i)("加工印刷名"), "").ToString.Trim
                    End If
                    ' 内職加工 names are appended with the keyword removed. A name that is only the
                    ' keyword contributes an empty piece; if it is the only such row, the note
                    ' stays empty and the checkbox is later left off.
                    If clsUtil.nz(D_KAKO.Rows(i)("加工印刷名"), "").ToString.IndexOf("内職加工") >= 0 Then
                        If M_AFTER_X_COM.Length = 0 Then
                        Else
                            M_AFTER_X_COM = M_AFTER_X_COM & " "
                        End If
                        M_AFTER_X_COM = M_AFTER_X_COM & clsUtil.nz(D_KAKO.Rows(i)("加工印刷名"), "").ToString.Replace("内職加工", "").Trim
                    End If
                End If
            Next
        End If
        '************************************************
        '印刷・加工部１　後加工作業セット
        '************************************************

        '断裁
        '加工有
        chk_AFTER_J_SELECT.Checked = IS_AFTER_J_SELECT
        'CheckBox 断裁
        If IS_AFTER_J_DANSAI Then
            ' Panel value 1 means at least one 社内加工 row contained 断裁; otherwise the value is 0.
            pnl_AFTER_J_DANSAI.InValue = 1
        Else
            pnl_AFTER_J_DANSAI.InValue = 0
        End If
        '備考
        txt_AFTER_J_COM.InValue = M_AFTER_J_COM.Trim()
        'トムソン他
        '加工有
        chk_AFTER_T_SELECT.Checked = IS_AFTER_T_SELECT
        '抜
        chk_AFTER_T_KBN1.Checked = IS_AFTER_T_KBN1
        '自動or手貼り
        If IS_AFTER_T_KBN2_J Or IS_AFTER_T_KBN2_S Then
            ' KBN2 is checked when either an automatic or a manual paste row was found.
            chk_AFTER_T_KBN2.Checked = True
        Else
            chk_AFTER_T_KBN2.Checked = False
        End If
        '自動
        If IS_AFTER_T_KBN2_J Then
            ' The AUTO panel is 0 only when an automatic-paste row exists. Manual paste alone, or
            ' no paste at all, gives 1.
            pnl_AFTER_T_KBN2_AUTO.InValue = 0
        Else
            pnl_AFTER_T_KBN2_AUTO.InValue = 1
        End If
        '備考
        txt_AFTER_T_COM.InValue = M_AFTER_T_COM.Trim()
        'デジカット他（トムソン加工無の時）
        If IS_AFTER_T_SELECT Then
            ' デジカット names go into the トムソン "other" field only when no トムソン row exists; otherwise
            ' the field is emptied.
            txt_AFTER_T_ETC.InValue = String.Empty
        Else
            txt_AFTER_T_ETC.InValue = AFTER_T_ETC.Trim()
        End If
        ''内職加工
        txt_AFTER_X_COM.InValue = M_AFTER_X_COM
        '加工有
        If M_AFTER_X_COM.Length = 0 Then
            ' The 内職加工 checkbox follows whether any note text was collected. The note is assigned
            ' without a final Trim, but each piece was already trimmed when appended.
            chk_AFTER_X_SELECT.Checked = False
        Else
            chk_AFTER_X_SELECT.Checked = True
        End If

    End Sub

End Class
