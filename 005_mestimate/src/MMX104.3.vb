' Saves an estimate entered on this form and then optionally opens a print dialog for it.
' ProcessSave reads the form's controls into SQL statements. It queues those statements on one
' command object and runs them with a single Execute call. In new-data mode it first deletes and
' re-inserts the T_PRINT key row, so the UPDATE that follows has a row to fill. It then updates
' T_GENKA under the same four-part key (入力者, 計算日, 見積ＩＤ, 見積ＩＤ枝番). After a successful execute, the
' yellow print button decides whether to stop there or to show frmPrint_401V2 for the same key.
Imports System.Text
Imports MySqlDB
Imports CommonForm
Imports MyMessage

Imports MyPrintMaster
Imports MyUtility

Partial Public Class MMX104
    Inherits CommonForm.MasterForm

    ''' <summary>
    ''' Returns False only when the queued batch fails to execute, after calling
    ''' MessageManager.LockMsg. Otherwise it returns True, whether or not anything is printed. Every
    ''' statement is built before Execute runs. So if a control value cannot be converted by CInt or
    ''' CLng, the exception is raised before any SQL reaches the database.
    ''' </summary>
    Protected Overrides Function ProcessSave() As Boolean

        ' All statements are added to this one command with AddQuery. None of them runs until
        ' cmd.Execute is called further down.
        Dim cmd As SqlserCommand = SqlDB.GetCommand()
        ' One builder is reused for every statement. Each statement begins by setting Length to 0
        ' so text from the previous statement is not carried over.
        Dim sql As New StringBuilder

        ' Only a new record gets the delete-and-insert pair. In other edit modes the UPDATE below
        ' relies on a row that already exists. If no row matches the key, the UPDATE changes
        ' nothing.
        If EditMode = BaseForm.EditModeType.NewDataAppend Then

            sql.Length = 0
            ' Removing any row with the same four-part key before the INSERT means this save
            ' leaves at most one T_PRINT row for that key.
            sql.Append(" DELETE FROM T_PRINT")
            sql.Append(" WHERE 1 = 1 ")
            ' nz swaps in 0 when the control has no value, and CInt turns the result into an
            ' unquoted integer. For example, an empty input code produces "AND 入力者 = 0".
            sql.Append(" AND   入力者 = " & CInt(MyUtility.clsUtil.nz(txt_INPUT_CODE.OutValue, 0)).ToString)
            sql.Append(" AND   計算日 = " & CInt(MyUtility.clsUtil.nz(dte_MitsumoriYmd.YMDValue, 0)).ToString)
            ' The estimate ID is the only text part of the key. It defaults to an empty string,
            ' has its quotes doubled by EscapeSql, and is wrapped in single quotes.
            sql.Append(" AND   見積ＩＤ = '" & EscapeSql(MyUtility.clsUtil.nz(txt_Mitsumori_Id.OutValue, "").ToString) & "'")
            sql.Append(" AND   見積ＩＤ枝番 = " & CInt(MyUtility.clsUtil.nz(num_IdEda.OutValue, 0)).ToString)

            cmd.AddQuery(sql.ToString)

            sql.Length = 0
            ' The new row receives only the key columns, the two CSV counters and a management
            ' number. Every other column is filled by the UPDATE queued after this block.
            sql.Append(" INSERT INTO T_PRINT (入力者, 計算日,見積ＩＤ,見積ＩＤ枝番,CSV最終出力日,CSV回数,管理番号 )")
            sql.Append(" VALUES ( ")
            sql.Append("  " & CInt(MyUtility.clsUtil.nz(txt_INPUT_CODE.OutValue, 0)).ToString)
            sql.Append(" ," & CInt(MyUtility.clsUtil.nz(dte_MitsumoriYmd.YMDValue, 0)).ToString)
            sql.Append(" ,'" & EscapeSql(MyUtility.clsUtil.nz(txt_Mitsumori_Id.OutValue, "").ToString) & "'")
            sql.Append(" ," & CInt(MyUtility.clsUtil.nz(num_IdEda.OutValue, 0)).ToString)
            ' CSV最終出力日 and CSV回数 both start at 0 for a new record.
            sql.Append(" ,0")
            sql.Append(" ,0")
            ' The management number is the table's current maximum plus one, evaluated when the
            ' INSERT runs. If the maximum is 41, the new row gets 42. On an empty table COALESCE
            ' turns the NULL maximum into 0, giving 1.
            sql.Append(" ,(SELECT COALESCE(MAX(管理番号),0) + 1 FROM T_PRINT)")
            sql.Append(" ) ")

            ' At this point the batch holds the DELETE and then the INSERT, in that order, ahead
            ' of the UPDATE statements.
            cmd.AddQuery(sql.ToString)

        End If

        'Step-1 基本情報の更新
        sql.Length = 0
        ' Writes every field on the form into the T_PRINT row identified by the same four key
        ' values used above. Most values are concatenated inside single quotes regardless of the
        ' column's kind.
        sql.Append(" UPDATE T_PRINT")
        sql.Append(" SET")
        ' Each save clears 削除区分 back to 0 on the row it writes.
        sql.Append("     削除区分 = " & 0.ToString)
        ' The updating terminal's name comes from UserInfo.SvMyName and is quote-escaped like the
        ' other free text.
        sql.Append("    ,更新端末 = '" & EscapeSql(UserInfo.SvMyName) & "'")
        ' The update timestamp is a 14-character local-time string. For example, 2:05:09 PM on a
        ' given day becomes that day's yyyyMMdd followed by 140509.
        sql.Append("    ,更新日時 = '" & Now.ToString("yyyyMMddHHmmss") & "'")
        ' Free-text controls pass through EscapeSql, so a value such as O'Neil is written as
        ' 'O''Neil' and cannot end the literal early.
        sql.Append("     ,TKCODE = '" & EscapeSql(txt_TKCODE.OutValue) & "'")
        sql.Append("     ,SHCODE = '" & EscapeSql(txt_SHCODE.OutValue) & "'")
        sql.Append("     ,INPUT_CODE = '" & EscapeSql(txt_INPUT_CODE.OutValue) & "'")
        sql.Append("     ,TNCODE = '" & EscapeSql(txt_TNCODE.OutValue) & "'")
        sql.Append("     ,TKCODE_PAR = '" & EscapeSql(txt_TKCODE_PAR.OutValue) & "'")
        sql.Append("     ,TKNAME = '" & EscapeSql(txt_TKNAME.OutValue) & "'")
        sql.Append("     ,SHNAME = '" & EscapeSql(txt_SHNAME.OutValue) & "'")
        ' Unlike the other date fields, HACCHU_BI takes OutValue without nz. A Nothing value
        ' therefore concatenates to an empty string between the quotes rather than to '0'.
        sql.Append("     ,HACCHU_BI = '" & dte_HACCHU_BI.OutValue & "'")
        ' Optional dates default to 0 through nz. An empty 納期 is stored as '0'.
        sql.Append("     ,NOKI = '" & MyUtility.clsUtil.nz(dte_NOKI.OutValue, 0).ToString & "'")
        sql.Append("     ,NOKI_COM = '" & EscapeSql(txt_NOKI_COM.OutValue) & "'")
        sql.Append("     ,SURYO_COM = '" & EscapeSql(txt_SURYO_COM.OutValue) & "'")
        ' Numeric controls contribute their Value converted to a string and placed inside quotes.
        ' They do not go through EscapeSql.
        sql.Append("     ,SURYO_ATAI = '" & num_SURYO_ATAI.Value & "'")
        sql.Append("     ,TANKA = '" & num_TANKA.Value & "'")
        sql.Append("     ,SHIAGARI_SUNPOU = '" & EscapeSql(txt_SHIAGARI_SUNPOU.OutValue) & "'")
        ' Code fields are stored as a fixed base plus the entered number. Paper codes use 7010000,
        ' so an entered 25 becomes 7010025 and an empty field becomes 7010000. Input that CLng
        ' cannot convert throws here.
        sql.Append("     ,KAMI_CODE1 = '" & 7010000 + CLng(MyUtility.clsUtil.nz(txt_KAMI_CODE1.OutValue, 0)) & "'")
        sql.Append("     ,KAMI_NAME1 = '" & EscapeSql(txt_KAMI_NAME1.OutValue) & "'")
        sql.Append("     ,KAMI_CODE2 = '" & 7010000 + CLng(MyUtility.clsUtil.nz(txt_KAMI_CODE2.OutValue, 0)) & "'")
        sql.Append("     ,KAMI_NAME2 = '" & EscapeSql(txt_KAMI_NAME2.OutValue) & "'")
        ' Size codes follow the same scheme with base 7020000; for example, an entered 3 becomes
        ' 7020003.
        sql.Append("     ,SUNPOU_CODE1 = '" & 7020000 + CLng(MyUtility.clsUtil.nz(txt_SUNPOU_CODE1.OutValue, 0)) & "'")
        sql.Append("     ,SUNPOU_NAME1 = '" & EscapeSql(txt_SUNPOU_NAME1.OutValue) & "'")
        sql.Append("     ,SUNPOU_CODE2 = '" & 7020000 + CLng(MyUtility.clsUtil.nz(txt_SUNPOU_CODE2.OutValue, 0)) & "'")
        sql.Append("     ,SUNPOU_NAME2 = '" & EscapeSql(txt_SUNPOU_NAME2.OutValue) & "'")
        sql.Append("     ,TOSHI_MAISU1 = '" & num_TOSHI_MAISU1.Value & "'")
        sql.Append("     ,TOSHI_MAISU1_COM = '" & EscapeSql(txt_TOSHI_MAISU1_COM.OutValue) & "'")
        sql.Append("     ,TOSHI_MAISU2 = '" & num_TOSHI_MAISU2.Value & "'")
        sql.Append("     ,TOSHI_MAISU2_COM = '" & EscapeSql(txt_TOSHI_MAISU2_COM.OutValue) & "'")
        sql.Append("     ,YOSHI_NYUKA_BI = '" & MyUtility.clsUtil.nz(dte_YOSHI_NYUKA_BI.OutValue, 0).ToString & "'")
        sql.Append("     ,YOSHI_NYUKA_BI_COM = '" & EscapeSql(txt_YOSHI_NYUKA_BI_COM.OutValue) & "'")
        ' Panel selections are inserted as their OutValue string, without nz or escaping.
        sql.Append("     ,KAMI_KBN1 = '" & pnl_KAMI_KBN1.OutValue & "'")
        sql.Append("     ,KAMI_KBN2 = '" & pnl_KAMI_KBN2.OutValue & "'")
        ' The third paper code shares base 7010000 with the first two paper codes.
        sql.Append("     ,KAMI_CODE3 = '" & 7010000 + CLng(MyUtility.clsUtil.nz(txt_KAMI_CODE3.OutValue, 0)) & "'")
        sql.Append("     ,KAMI_NAME3 = '" & EscapeSql(txt_KAMI_NAME3.OutValue) & "'")
        sql.Append("     ,KAMI_KBN3 = '" & pnl_KAMI_KBN3.OutValue & "'")
        sql.Append("     ,YAKITSUKE_SUNPOU = '" & pnl_YAKITSUKE_SUNPOU.OutValue & "'")
        sql.Append("     ,SAPPAN_KBN = '" & EscapeSql(txt_SAPPAN_KBN.OutValue) & "'")
        sql.Append("     ,YAKITSUKE_KBN = '" & pnl_YAKITSUKE_KBN.OutValue & "'")
        sql.Append("     ,YAKITSUKE_COM = '" & EscapeSql(txt_YAKITSUKE_COM.OutValue) & "'")
        ' Although YAKITSUKE_HAN comes from a text control, it defaults to 0 through nz rather
        ' than being escaped as text.
        sql.Append("     ,YAKITSUKE_HAN = '" & MyUtility.clsUtil.nz(txt_YAKITSUKE_HAN.OutValue, 0).ToString & "'")
        sql.Append("     ,SHIAGE_YOTEI_BI = '" & MyUtility.clsUtil.nz(dte_SHIAGE_YOTEI_BI.OutValue, 0).ToString & "'")
        sql.Append("     ,SHIAGE_YOTEI_BI_COM = '" & EscapeSql(txt_SHIAGE_YOTEI_BI_COM.OutValue) & "'")
        sql.Append("     ,OKIBAN = '" & pnl_OKIBAN.OutValue & "'")
        sql.Append("     ,YAKITSUKE_HOHOU = '" & pnl_YAKITSUKE_HOHOU.OutValue & "'")
        ' Each checkbox's OutValue is written as its string form into its own column. The four
        ' YAKITSUKE_HOHOU flags are stored alongside the single panel value above.
        sql.Append("     ,YAKITSUKE_HOHOU1 = '" & chk_YAKITSUKE_HOHOU1.OutValue & "'")
        sql.Append("     ,YAKITSUKE_HOHOU2 = '" & chk_YAKITSUKE_HOHOU2.OutValue & "'")
        sql.Append("     ,YAKITSUKE_HOHOU3 = '" & chk_YAKITSUKE_HOHOU3.OutValue & "'")
        sql.Append("     ,YAKITSUKE_HOHOU4 = '" & chk_YAKITSUKE_HOHOU4.OutValue & "'")
        sql.Append("     ,OMOTE_KAISATSU = '" & EscapeSql(txt_OMOTE_KAISATSU.OutValue) & "'")
        ' Front and back colour codes use base 7030000, so colour 12 becomes 7030012.
        sql.Append("     ,OMOTE_COLOR = '" & 7030000 + CLng(MyUtility.clsUtil.nz(txt_OMOTE_COLOR.OutValue, 0)) & "'")
        sql.Append("     ,OMOTE_COLOR_COM = '" & EscapeSql(txt_OMOTE_COLOR_COM.OutValue) & "'")
        sql.Append("     ,URA_KAISATSU = '" & EscapeSql(txt_URA_KAISATSU.OutValue) & "'")
        sql.Append("     ,URA_COLOR = '" & 7030000 + CLng(MyUtility.clsUtil.nz(txt_URA_COLOR.OutValue, 0)) & "'")
        sql.Append("     ,URA_COLOR_COM = '" & EscapeSql(txt_URA_COLOR_COM.OutValue) & "'")
        ' The post-processing groups (J, F, T, D, X) each store a selection checkbox, their
        ' sub-flags or extra text, and a comment. Each column is taken directly from the matching
        ' control.
        sql.Append("     ,AFTER_J_SELECT = '" & chk_AFTER_J_SELECT.OutValue & "'")
        sql.Append("     ,AFTER_J_DANSAI = '" & pnl_AFTER_J_DANSAI.OutValue & "'")
        sql.Append("     ,AFTER_J_COM = '" & EscapeSql(txt_AFTER_J_COM.OutValue) & "'")
        sql.Append("     ,AFTER_F_SELECT = '" & chk_AFTER_F_SELECT.OutValue & "'")
        sql.Append("     ,AFTER_F_ETC = '" & EscapeSql(txt_AFTER_F_ETC.OutValue) & "'")
        sql.Append("     ,AFTER_F_KBN1 = '" & chk_AFTER_F_KBN1.OutValue & "'")
        sql.Append("     ,AFTER_F_KBN2 = '" & chk_AFTER_F_KBN2.OutValue & "'")
        sql.Append("     ,AFTER_F_KBN3 = '" & chk_AFTER_F_KBN3.OutValue & "'")
        sql.Append("     ,AFTER_F_COM = '" & EscapeSql(txt_AFTER_F_COM.OutValue) & "'")
        sql.Append("     ,AFTER_T_SELECT = '" & chk_AFTER_T_SELECT.OutValue & "'")
        sql.Append("     ,AFTER_T_ETC = '" & EscapeSql(txt_AFTER_T_ETC.OutValue) & "'")
        sql.Append("     ,AFTER_T_KBN1 = '" & chk_AFTER_T_KBN1.OutValue & "'")
        sql.Append("     ,AFTER_T_KBN2 = '" & chk_AFTER_T_KBN2.OutValue & "'")
        sql.Append("     ,AFTER_T_KBN2_AUTO = '" & pnl_AFTER_T_KBN2_AUTO.OutValue & "'")
        sql.Append("     ,AFTER_T_COM = '" & EscapeSql(txt_AFTER_T_COM.OutValue) & "'")
        sql.Append("     ,AFTER_D_SELECT = '" & chk_AFTER_D_SELECT.OutValue & "'")
        sql.Append("     ,AFTER_D_ETC = '" & EscapeSql(txt_AFTER_D_ETC.OutValue) & "'")
        sql.Append("     ,AFTER_D_KBN1 = '" & chk_AFTER_D_KBN1.OutValue & "'")
        sql.Append("     ,AFTER_D_KBN2 = '" & chk_AFTER_D_KBN2.OutValue & "'")
        sql.Append("     ,AFTER_D_KBN3 = '" & chk_AFTER_D_KBN3.OutValue & "'")
        sql.Append("     ,AFTER_D_KBN4 = '" & chk_AFTER_D_KBN4.OutValue & "'")
        sql.Append("     ,AFTER_D_KBN5 = '" & chk_AFTER_D_KBN5.OutValue & "'")
        sql.Append("     ,AFTER_D_KBN6 = '" & chk_AFTER_D_KBN6.OutValue & "'")
        sql.Append("     ,AFTER_D_COM = '" & EscapeSql(txt_AFTER_D_COM.OutValue) & "'")
        sql.Append("     ,AFTER_X_SELECT = '" & chk_AFTER_X_SELECT.OutValue & "'")
        sql.Append("     ,AFTER_X_COM = '" & EscapeSql(txt_AFTER_X_COM.OutValue) & "'")
        sql.Append("     ,TOM_KBN1 = '" & chk_TOM_KBN1.OutValue & "'")
        sql.Append("     ,TOM_KBN2 = '" & chk_TOM_KBN2.OutValue & "'")
        sql.Append("     ,TOM_KBN3 = '" & chk_TOM_KBN3.OutValue & "'")
        sql.Append("     ,TOM_KBN4 = '" & chk_TOM_KBN4.OutValue & "'")
        sql.Append("     ,AFTER_KAKOSAKIMEI = '" & EscapeSql(txt_AFTER_KAKOSAKIMEI.OutValue) & "'")
        sql.Append("     ,AFTER_F_KBN4 = '" & chk_AFTER_F_KBN4.OutValue & "'")
        sql.Append("     ,AFTER_F_KBN5 = '" & chk_AFTER_F_KBN5.OutValue & "'")
        sql.Append("     ,KESSOKU_SU1 = '" & num_KESSOKU_SU1.Value & "'")
        sql.Append("     ,KESSOKU_SU2 = '" & num_KESSOKU_SU2.Value & "'")
        ' When the unit combo box is empty, TANI falls back to 1020000 instead of 0.
        sql.Append("     ,TANI = '" & MyUtility.clsUtil.nz(cmb_TANI.OutValue, 1020000L).ToString & "'")
        sql.Append("     ,SHIAGARI_MIHON = '" & pnl_SHIAGARI_MIHON.OutValue & "'")
        sql.Append("     ,M_SHCODE1 = '" & EscapeSql(txt_M_SHCODE1.OutValue) & "'")
        sql.Append("     ,M_SHCODE2 = '" & EscapeSql(txt_M_SHCODE2.OutValue) & "'")
        sql.Append("     ,M_SHCODE3 = '" & EscapeSql(txt_M_SHCODE3.OutValue) & "'")
        sql.Append("     ,M_SHCODE4 = '" & EscapeSql(txt_M_SHCODE4.OutValue) & "'")
        sql.Append("     ,M_SHCODE5 = '" & EscapeSql(txt_M_SHCODE5.OutValue) & "'")
        sql.Append("     ,M_SHCODE6 = '" & EscapeSql(txt_M_SHCODE6.OutValue) & "'")
        ' CS_INFO1 to CS_INFO5 are numeric values except CS_INFO4, which is free text and is
        ' escaped.
        sql.Append("     ,CS_INFO1 = '" & num_CS_INFO1.Value & "'")
        sql.Append("     ,CS_INFO2 = '" & num_CS_INFO2.Value & "'")
        sql.Append("     ,CS_INFO3 = '" & num_CS_INFO3.Value & "'")
        sql.Append("     ,CS_INFO4 = '" & EscapeSql(txt_CS_INFO4.OutValue) & "'")
        sql.Append("     ,CS_INFO5 = '" & num_CS_INFO5.Value & "'")
        sql.Append("     ,PALET = '" & pnl_PALET.OutValue & "'")
        sql.Append("     ,BIKO1 = '" & EscapeSql(txt_BIKO1.OutValue) & "'")
        sql.Append("     ,BIKO2 = '" & EscapeSql(txt_BIKO2.OutValue) & "'")
        sql.Append("     ,BIKO3 = '" & EscapeSql(txt_BIKO3.OutValue) & "'")
        sql.Append("     ,BIKO4 = '" & EscapeSql(txt_BIKO4.OutValue) & "'")
        sql.Append("     ,BIKO5 = '" & EscapeSql(txt_BIKO5.OutValue) & "'")
        sql.Append("     ,BIKO6 = '" & EscapeSql(txt_BIKO6.OutValue) & "'")
        sql.Append("     ,BIKO7 = '" & EscapeSql(txt_BIKO7.OutValue) & "'")
        sql.Append("     ,BIKO8 = '" & EscapeSql(txt_BIKO8.OutValue) & "'")
        sql.Append("     ,BIKO9 = '" & EscapeSql(txt_BIKO9.OutValue) & "'")
        sql.Append("     ,BIKO10 = '" & EscapeSql(txt_BIKO10.OutValue) & "'")
        ' Each schedule entry (PRUP and KOTEI1 to KOTEI6) has a date that defaults to 0 and an
        ' escaped comment. The matching _END dates are written further down.
        sql.Append("     ,PRUP_BI = '" & MyUtility.clsUtil.nz(dte_PRUP_BI.OutValue, 0).ToString & "'")
        sql.Append("     ,PRUP_COM = '" & EscapeSql(txt_PRUP_COM.OutValue) & "'")
        ' Process codes use base 7040000; for example, process 8 becomes 7040008.
        sql.Append("     ,KOTEI1_CODE = '" & 7040000 + CLng(MyUtility.clsUtil.nz(txt_KOTEI1_CODE.OutValue, 0)) & "'")
        sql.Append("     ,KOTEI1_NAME = '" & EscapeSql(txt_KOTEI1_NAME.OutValue) & "'")
        sql.Append("     ,KOTEI1_BI = '" & MyUtility.clsUtil.nz(dte_KOTEI1_BI.OutValue, 0).ToString & "'")
        sql.Append("     ,KOTEI1_COM = '" & EscapeSql(txt_KOTEI1_COM.OutValue) & "'")
        sql.Append("     ,KOTEI2_CODE = '" & 7040000 + CLng(MyUtility.clsUtil.nz(txt_KOTEI2_CODE.OutValue, 0)) & "'")
        sql.Append("     ,KOTEI2_NAME = '" & EscapeSql(txt_KOTEI2_NAME.OutValue) & "'")
        sql.Append("     ,KOTEI2_BI = '" & MyUtility.clsUtil.nz(dte_KOTEI2_BI.OutValue, 0).ToString & "'")
        sql.Append("     ,KOTEI2_COM = '" & EscapeSql(txt_KOTEI2_COM.OutValue) & "'")
        sql.Append("     ,KOTEI3_CODE = '" & 7040000 + CLng(MyUtility.clsUtil.nz(txt_KOTEI3_CODE.OutValue, 0)) & "'")
        sql.Append("     ,KOTEI3_NAME = '" & EscapeSql(txt_KOTEI3_NAME.OutValue) & "'")
        sql.Append("     ,KOTEI3_BI = '" & MyUtility.clsUtil.nz(dte_KOTEI3_BI.OutValue, 0).ToString & "'")
        sql.Append("     ,KOTEI3_COM = '" & EscapeSql(txt_KOTEI3_COM.OutValue) & "'")
        sql.Append("     ,KOTEI4_CODE = '" & 7040000 + CLng(MyUtility.clsUtil.nz(txt_KOTEI4_CODE.OutValue, 0)) & "'")
        sql.Append("     ,KOTEI4_NAME = '" & EscapeSql(txt_KOTEI4_NAME.OutValue) & "'")
        sql.Append("     ,KOTEI4_BI = '" & MyUtility.clsUtil.nz(dte_KOTEI4_BI.OutValue, 0).ToString & "'")
        sql.Append("     ,KOTEI4_COM = '" & EscapeSql(txt_KOTEI4_COM.OutValue) & "'")
        sql.Append("     ,KOTEI5_CODE = '" & 7040000 + CLng(MyUtility.clsUtil.nz(txt_KOTEI5_CODE.OutValue, 0)) & "'")
        sql.Append("     ,KOTEI5_NAME = '" & EscapeSql(txt_KOTEI5_NAME.OutValue) & "'")
        sql.Append("     ,KOTEI5_BI = '" & MyUtility.clsUtil.nz(dte_KOTEI5_BI.OutValue, 0).ToString & "'")
        sql.Append("     ,KOTEI5_COM = '" & EscapeSql(txt_KOTEI5_COM.OutValue) & "'")
        sql.Append("     ,KOTEI6_CODE = '" & 7040000 + CLng(MyUtility.clsUtil.nz(txt_KOTEI6_CODE.OutValue, 0)) & "'")
        sql.Append("     ,KOTEI6_NAME = '" & EscapeSql(txt_KOTEI6_NAME.OutValue) & "'")
        sql.Append("     ,KOTEI6_BI = '" & MyUtility.clsUtil.nz(dte_KOTEI6_BI.OutValue, 0).ToString & "'")
        sql.Append("     ,KOTEI6_COM = '" & EscapeSql(txt_KOTEI6_COM.OutValue) & "'")
        ' The delivery date defaults to 0; the delivery place code, name and address are escaped
        ' text.
        sql.Append("     ,NOHIN_BI = '" & MyUtility.clsUtil.nz(dte_NOHIN_BI.OutValue, 0).ToString & "'")
        sql.Append("     ,NOHIN_COM = '" & EscapeSql(txt_NOHIN_COM.OutValue) & "'")
        sql.Append("     ,NOHIN_BASYO = '" & EscapeSql(txt_NOHIN_BASYO.OutValue) & "'")
        sql.Append("     ,NOHIN_BASYO_NAME = '" & EscapeSql(txt_NOHIN_BASYO_NAME.OutValue) & "'")
        sql.Append("     ,NOHIN_BASYO_ADR = '" & EscapeSql(txt_NOHIN_BASYO_ADR.OutValue) & "'")
        ' The end dates for the PRUP and KOTEI schedule entries follow the same default-to-0 rule
        ' as their start dates.
        sql.Append("     ,PRUP_BI_END = '" & MyUtility.clsUtil.nz(dte_PRUP_BI_END.OutValue, 0).ToString & "'")
        sql.Append("     ,KOTEI1_BI_END = '" & MyUtility.clsUtil.nz(dte_KOTEI1_BI_END.OutValue, 0).ToString & "'")
        sql.Append("     ,KOTEI2_BI_END = '" & MyUtility.clsUtil.nz(dte_KOTEI2_BI_END.OutValue, 0).ToString & "'")
        sql.Append("     ,KOTEI3_BI_END = '" & MyUtility.clsUtil.nz(dte_KOTEI3_BI_END.OutValue, 0).ToString & "'")
        sql.Append("     ,KOTEI4_BI_END = '" & MyUtility.clsUtil.nz(dte_KOTEI4_BI_END.OutValue, 0).ToString & "'")
        sql.Append("     ,KOTEI5_BI_END = '" & MyUtility.clsUtil.nz(dte_KOTEI5_BI_END.OutValue, 0).ToString & "'")
        sql.Append("     ,KOTEI6_BI_END = '" & MyUtility.clsUtil.nz(dte_KOTEI6_BI_END.OutValue, 0).ToString & "'")
        ' Each of the three lot rows stores a quantity and a unit price taken from numeric
        ' controls.
        sql.Append("     ,LOT1_SURYO = '" & num_LOT1_SURYO.Value & "'")
        sql.Append("     ,LOT1_TANKA = '" & num_LOT1_TANKA.Value & "'")
        sql.Append("     ,LOT2_SURYO = '" & num_LOT2_SURYO.Value & "'")
        sql.Append("     ,LOT2_TANKA = '" & num_LOT2_TANKA.Value & "'")
        sql.Append("     ,LOT3_SURYO = '" & num_LOT3_SURYO.Value & "'")
        sql.Append("     ,LOT3_TANKA = '" & num_LOT3_TANKA.Value & "'")
        sql.Append("     ,BETU_SEIKYU = '" & pnl_BETU_SEIKYU.OutValue & "'")
        ' Separate-billing codes use base 7050000. For every BETSU row, the numeric GENKA and
        ' BAIKA columns are forced to 0 on each save. The amounts entered on the form are saved as
        ' text in the _GENKASTR and _BAIKASTR columns further down.
        sql.Append("     ,BETSU1_CODE = '" & 7050000 + CLng(MyUtility.clsUtil.nz(txt_BETSU1_CODE.OutValue, 0)) & "'")
        sql.Append("     ,BETSU1_NAME = '" & EscapeSql(txt_BETSU1_NAME.OutValue) & "'")
        sql.Append("     ,BETSU1_GENKA = 0")
        sql.Append("     ,BETSU1_BAIKA = 0")
        sql.Append("     ,BETSU2_CODE = '" & 7050000 + CLng(MyUtility.clsUtil.nz(txt_BETSU2_CODE.OutValue, 0)) & "'")
        sql.Append("     ,BETSU2_NAME = '" & EscapeSql(txt_BETSU2_NAME.OutValue) & "'")
        sql.Append("     ,BETSU2_GENKA = 0")
        sql.Append("     ,BETSU2_BAIKA = 0")
        sql.Append("     ,BETSU3_CODE = '" & 7050000 + CLng(MyUtility.clsUtil.nz(txt_BETSU3_CODE.OutValue, 0)) & "'")
        sql.Append("     ,BETSU3_NAME = '" & EscapeSql(txt_BETSU3_NAME.OutValue) & "'")
        sql.Append("     ,BETSU3_GENKA = 0")
        sql.Append("     ,BETSU3_BAIKA = 0")
        sql.Append("     ,BETSU4_CODE = '" & 7050000 + CLng(MyUtility.clsUtil.nz(txt_BETSU4_CODE.OutValue, 0)) & "'")
        sql.Append("     ,BETSU4_NAME = '" & EscapeSql(txt_BETSU4_NAME.OutValue) & "'")
        sql.Append("     ,BETSU4_GENKA = 0")
        sql.Append("     ,BETSU4_BAIKA = 0")
        sql.Append("     ,BETSU5_CODE = '" & 7050000 + CLng(MyUtility.clsUtil.nz(txt_BETSU5_CODE.OutValue, 0)) & "'")
        sql.Append("     ,BETSU5_NAME = '" & EscapeSql(txt_BETSU5_NAME.OutValue) & "'")
        sql.Append("     ,BETSU5_GENKA = 0")
        sql.Append("     ,BETSU5_BAIKA = 0")

        ' BETSU6_TEKIYO is always cleared to an empty string. Only rows 7 to 9 take a TEKIYO value
        ' from the form.
        sql.Append("     ,BETSU6_TEKIYO = ''")
        sql.Append("     ,BETSU6_CODE = '" & 7050000 + CLng(MyUtility.clsUtil.nz(txt_BETSU6_CODE.OutValue, 0)) & "'")
        sql.Append("     ,BETSU6_NAME = '" & EscapeSql(txt_BETSU6_NAME.OutValue) & "'")
        sql.Append("     ,BETSU6_GENKA = 0")
        sql.Append("     ,BETSU6_BAIKA = 0")
        sql.Append("     ,BETSU7_TEKIYO = '" & EscapeSql(txt_BETSU7_TEKIYO.OutValue) & "'")
        sql.Append("     ,BETSU7_CODE = '" & 7050000 + CLng(MyUtility.clsUtil.nz(txt_BETSU7_CODE.OutValue, 0)) & "'")
        sql.Append("     ,BETSU7_NAME = '" & EscapeSql(txt_BETSU7_NAME.OutValue) & "'")
        sql.Append("     ,BETSU7_GENKA = 0")
        sql.Append("     ,BETSU7_BAIKA = 0")
        sql.Append("     ,BETSU8_TEKIYO = '" & EscapeSql(txt_BETSU8_TEKIYO.OutValue) & "'")
        sql.Append("     ,BETSU8_CODE = '" & 7050000 + CLng(MyUtility.clsUtil.nz(txt_BETSU8_CODE.OutValue, 0)) & "'")
        sql.Append("     ,BETSU8_NAME = '" & EscapeSql(txt_BETSU8_NAME.OutValue) & "'")
        sql.Append("     ,BETSU8_GENKA = 0")
        sql.Append("     ,BETSU8_BAIKA = 0")
        sql.Append("     ,BETSU9_TEKIYO = '" & EscapeSql(txt_BETSU9_TEKIYO.OutValue) & "'")
        sql.Append("     ,BETSU9_CODE = '" & 7050000 + CLng(MyUtility.clsUtil.nz(txt_BETSU9_CODE.OutValue, 0)) & "'")
        sql.Append("     ,BETSU9_NAME = '" & EscapeSql(txt_BETSU9_NAME.OutValue) & "'")
        sql.Append("     ,BETSU9_GENKA = 0")
        sql.Append("     ,BETSU9_BAIKA = 0")
        ' Print charges store the volume count as escaped text and the unit price as a number.
        sql.Append("     ,INSATSUHI1_SATSU = '" & EscapeSql(txt_INSATSUHI1_SATSU.OutValue) & "'")
        sql.Append("     ,INSATSUHI1_TANKA = '" & num_INSATSUHI1_TANKA.Value & "'")
        sql.Append("     ,INSATSUHI2_SATSU = '" & EscapeSql(txt_INSATSUHI2_SATSU.OutValue) & "'")
        sql.Append("     ,INSATSUHI2_TANKA = '" & num_INSATSUHI2_TANKA.Value & "'")
        ' KAMINE codes use base 7060000, the same base used for KAMINE2 to KAMINE5 below. Each row
        ' stores an escaped quantity text plus numeric cost and estimate values.
        sql.Append("     ,KAMINE_CODE = '" & 7060000 + CLng(MyUtility.clsUtil.nz(txt_KAMINE_CODE.OutValue, 0)) & "'")
        sql.Append("     ,KAMINE_NAME = '" & EscapeSql(txt_KAMINE_NAME.OutValue) & "'")
        sql.Append("     ,KAMINE_SURYO = '" & EscapeSql(txt_KAMINE_SURYO.OutValue) & "'")
        sql.Append("     ,KAMINE_GENKA = '" & num_KAMINE_GENKA.Value & "'")
        sql.Append("     ,KAMINE_MITSU = '" & num_KAMINE_MITSU.Value & "'")
        ' Processing rows KAKO1 to KAKO15 all use base 7070000, so KAKO3 with code 4 is written as
        ' 7070004.
        sql.Append("     ,KAKO1_CODE = '" & 7070000 + CLng(MyUtility.clsUtil.nz(txt_KAKO1_CODE.OutValue, 0)) & "'")
        sql.Append("     ,KAKO1_NAME = '" & EscapeSql(txt_KAKO1_NAME.OutValue) & "'")
        sql.Append("     ,KAKO1_GENKA = '" & num_KAKO1_GENKA.Value & "'")
        sql.Append("     ,KAKO1_MITSU = '" & num_KAKO1_MITSU.Value & "'")
        sql.Append("     ,KAKO2_CODE = '" & 7070000 + CLng(MyUtility.clsUtil.nz(txt_KAKO2_CODE.OutValue, 0)) & "'")
        sql.Append("     ,KAKO2_NAME = '" & EscapeSql(txt_KAKO2_NAME.OutValue) & "'")
        sql.Append("     ,KAKO2_GENKA = '" & num_KAKO2_GENKA.Value & "'")
        sql.Append("     ,KAKO2_MITSU = '" & num_KAKO2_MITSU.Value & "'")
        sql.Append("     ,KAKO3_CODE = '" & 7070000 + CLng(MyUtility.clsUtil.nz(txt_KAKO3_CODE.OutValue, 0)) & "'")
        sql.Append("     ,KAKO3_NAME = '" & EscapeSql(txt_KAKO3_NAME.OutValue) & "'")
        sql.Append("     ,KAKO3_GENKA = '" & num_KAKO3_GENKA.Value & "'")
        sql.Append("     ,KAKO3_MITSU = '" & num_KAKO3_MITSU.Value & "'")
        sql.Append("     ,KAKO4_CODE = '" & 7070000 + CLng(MyUtility.clsUtil.nz(txt_KAKO4_CODE.OutValue, 0)) & "'")
        sql.Append("     ,KAKO4_NAME = '" & EscapeSql(txt_KAKO4_NAME.OutValue) & "'")
        sql.Append("     ,KAKO4_GENKA = '" & num_KAKO4_GENKA.Value & "'")
        sql.Append("     ,KAKO4_MITSU = '" & num_KAKO4_MITSU.Value & "'")
        sql.Append("     ,KAKO5_CODE = '" & 7070000 + CLng(MyUtility.clsUtil.nz(txt_KAKO5_CODE.OutValue, 0)) & "'")
        sql.Append("     ,KAKO5_NAME = '" & EscapeSql(txt_KAKO5_NAME.OutValue) & "'")
        sql.Append("     ,KAKO5_GENKA = '" & num_KAKO5_GENKA.Value & "'")
        sql.Append("     ,KAKO5_MITSU = '" & num_KAKO5_MITSU.Value & "'")
        sql.Append("     ,KAKO6_CODE = '" & 7070000 + CLng(MyUtility.clsUtil.nz(txt_KAKO6_CODE.OutValue, 0)) & "'")
        sql.Append("     ,KAKO6_NAME = '" & EscapeSql(txt_KAKO6_NAME.OutValue) & "'")
        sql.Append("     ,KAKO6_GENKA = '" & num_KAKO6_GENKA.Value & "'")
        sql.Append("     ,KAKO6_MITSU = '" & num_KAKO6_MITSU.Value & "'")
        sql.Append("     ,KAKO7_CODE = '" & 7070000 + CLng(MyUtility.clsUtil.nz(txt_KAKO7_CODE.OutValue, 0)) & "'")
        sql.Append("     ,KAKO7_NAME = '" & EscapeSql(txt_KAKO7_NAME.OutValue) & "'")
        sql.Append("     ,KAKO7_GENKA = '" & num_KAKO7_GENKA.Value & "'")
        sql.Append("     ,KAKO7_MITSU = '" & num_KAKO7_MITSU.Value & "'")
        sql.Append("     ,KAKO8_CODE = '" & 7070000 + CLng(MyUtility.clsUtil.nz(txt_KAKO8_CODE.OutValue, 0)) & "'")
        sql.Append("     ,KAKO8_NAME = '" & EscapeSql(txt_KAKO8_NAME.OutValue) & "'")
        sql.Append("     ,KAKO8_GENKA = '" & num_KAKO8_GENKA.Value & "'")
        sql.Append("     ,KAKO8_MITSU = '" & num_KAKO8_MITSU.Value & "'")
        ' These text columns hold the entered cost and sale amounts for BETSU rows 1 to 9, escaped
        ' as free text. The numeric GENKA and BAIKA columns above stay at 0.
        sql.Append("     ,BETSU1_GENKASTR = '" & EscapeSql(txt_BETSU1_GENKASTR.OutValue) & "'")
        sql.Append("     ,BETSU1_BAIKASTR = '" & EscapeSql(txt_BETSU1_BAIKASTR.OutValue) & "'")
        sql.Append("     ,BETSU2_GENKASTR = '" & EscapeSql(txt_BETSU2_GENKASTR.OutValue) & "'")
        sql.Append("     ,BETSU2_BAIKASTR = '" & EscapeSql(txt_BETSU2_BAIKASTR.OutValue) & "'")
        sql.Append("     ,BETSU3_GENKASTR = '" & EscapeSql(txt_BETSU3_GENKASTR.OutValue) & "'")
        sql.Append("     ,BETSU3_BAIKASTR = '" & EscapeSql(txt_BETSU3_BAIKASTR.OutValue) & "'")
        sql.Append("     ,BETSU4_GENKASTR = '" & EscapeSql(txt_BETSU4_GENKASTR.OutValue) & "'")
        sql.Append("     ,BETSU4_BAIKASTR = '" & EscapeSql(txt_BETSU4_BAIKASTR.OutValue) & "'")
        sql.Append("     ,BETSU5_GENKASTR = '" & EscapeSql(txt_BETSU5_GENKASTR.OutValue) & "'")
        sql.Append("     ,BETSU5_BAIKASTR = '" & EscapeSql(txt_BETSU5_BAIKASTR.OutValue) & "'")
        sql.Append("     ,BETSU6_GENKASTR = '" & EscapeSql(txt_BETSU6_GENKASTR.OutValue) & "'")
        sql.Append("     ,BETSU6_BAIKASTR = '" & EscapeSql(txt_BETSU6_BAIKASTR.OutValue) & "'")
        sql.Append("     ,BETSU7_GENKASTR = '" & EscapeSql(txt_BETSU7_GENKASTR.OutValue) & "'")
        sql.Append("     ,BETSU7_BAIKASTR = '" & EscapeSql(txt_BETSU7_BAIKASTR.OutValue) & "'")
        sql.Append("     ,BETSU8_GENKASTR = '" & EscapeSql(txt_BETSU8_GENKASTR.OutValue) & "'")
        sql.Append("     ,BETSU8_BAIKASTR = '" & EscapeSql(txt_BETSU8_BAIKASTR.OutValue) & "'")
        sql.Append("     ,BETSU9_GENKASTR = '" & EscapeSql(txt_BETSU9_GENKASTR.OutValue) & "'")
        sql.Append("     ,BETSU9_BAIKASTR = '" & EscapeSql(txt_BETSU9_BAIKASTR.OutValue) & "'")
        ' Additional KAMINE rows 2 to 5 repeat the first row's layout and its 7060000 code base.
        sql.Append("     ,KAMINE2_CODE = '" & 7060000 + CLng(MyUtility.clsUtil.nz(txt_KAMINE2_CODE.OutValue, 0)) & "'")
        sql.Append("     ,KAMINE2_NAME = '" & EscapeSql(txt_KAMINE2_NAME.OutValue) & "'")
        sql.Append("     ,KAMINE2_SURYO = '" & EscapeSql(txt_KAMINE2_SURYO.OutValue) & "'")
        sql.Append("     ,KAMINE2_GENKA = '" & num_KAMINE2_GENKA.Value & "'")
        sql.Append("     ,KAMINE2_MITSU = '" & num_KAMINE2_MITSU.Value & "'")
        sql.Append("     ,KAMINE3_CODE = '" & 7060000 + CLng(MyUtility.clsUtil.nz(txt_KAMINE3_CODE.OutValue, 0)) & "'")
        sql.Append("     ,KAMINE3_NAME = '" & EscapeSql(txt_KAMINE3_NAME.OutValue) & "'")
        sql.Append("     ,KAMINE3_SURYO = '" & EscapeSql(txt_KAMINE3_SURYO.OutValue) & "'")
        sql.Append("     ,KAMINE3_GENKA = '" & num_KAMINE3_GENKA.Value & "'")
        sql.Append("     ,KAMINE3_MITSU = '" & num_KAMINE3_MITSU.Value & "'")
        sql.Append("     ,KAMINE4_CODE = '" & 7060000 + CLng(MyUtility.clsUtil.nz(txt_KAMINE4_CODE.OutValue, 0)) & "'")
        sql.Append("     ,KAMINE4_NAME = '" & EscapeSql(txt_KAMINE4_NAME.OutValue) & "'")
        sql.Append("     ,KAMINE4_SURYO = '" & EscapeSql(txt_KAMINE4_SURYO.OutValue) & "'")
        sql.Append("     ,KAMINE4_GENKA = '" & num_KAMINE4_GENKA.Value & "'")
        sql.Append("     ,KAMINE4_MITSU = '" & num_KAMINE4_MITSU.Value & "'")
        sql.Append("     ,KAMINE5_CODE = '" & 7060000 + CLng(MyUtility.clsUtil.nz(txt_KAMINE5_CODE.OutValue, 0)) & "'")
        sql.Append("     ,KAMINE5_NAME = '" & EscapeSql(txt_KAMINE5_NAME.OutValue) & "'")
        sql.Append("     ,KAMINE5_SURYO = '" & EscapeSql(txt_KAMINE5_SURYO.OutValue) & "'")
        sql.Append("     ,KAMINE5_GENKA = '" & num_KAMINE5_GENKA.Value & "'")
        sql.Append("     ,KAMINE5_MITSU = '" & num_KAMINE5_MITSU.Value & "'")

        ' KAKO rows 9 to 15 continue the same code base and layout as rows 1 to 8.
        sql.Append("     ,KAKO9_CODE = '" & 7070000 + CLng(MyUtility.clsUtil.nz(txt_KAKO9_CODE.OutValue, 0)) & "'")
        sql.Append("     ,KAKO9_NAME = '" & EscapeSql(txt_KAKO9_NAME.OutValue) & "'")
        sql.Append("     ,KAKO9_GENKA = '" & num_KAKO9_GENKA.Value & "'")
        sql.Append("     ,KAKO9_MITSU = '" & num_KAKO9_MITSU.Value & "'")
        sql.Append("     ,KAKO10_CODE = '" & 7070000 + CLng(MyUtility.clsUtil.nz(txt_KAKO10_CODE.OutValue, 0)) & "'")
        sql.Append("     ,KAKO10_NAME = '" & EscapeSql(txt_KAKO10_NAME.OutValue) & "'")
        sql.Append("     ,KAKO10_GENKA = '" & num_KAKO10_GENKA.Value & "'")
        sql.Append("     ,KAKO10_MITSU = '" & num_KAKO10_MITSU.Value & "'")
        sql.Append("     ,KAKO11_CODE = '" & 7070000 + CLng(MyUtility.clsUtil.nz(txt_KAKO11_CODE.OutValue, 0)) & "'")
        sql.Append("     ,KAKO11_NAME = '" & EscapeSql(txt_KAKO11_NAME.OutValue) & "'")
        sql.Append("     ,KAKO11_GENKA = '" & num_KAKO11_GENKA.Value & "'")
        sql.Append("     ,KAKO11_MITSU = '" & num_KAKO11_MITSU.Value & "'")
        sql.Append("     ,KAKO12_CODE = '" & 7070000 + CLng(MyUtility.clsUtil.nz(txt_KAKO12_CODE.OutValue, 0)) & "'")
        sql.Append("     ,KAKO12_NAME = '" & EscapeSql(txt_KAKO12_NAME.OutValue) & "'")
        sql.Append("     ,KAKO12_GENKA = '" & num_KAKO12_GENKA.Value & "'")
        sql.Append("     ,KAKO12_MITSU = '" & num_KAKO12_MITSU.Value & "'")
        sql.Append("     ,KAKO13_CODE = '" & 7070000 + CLng(MyUtility.clsUtil.nz(txt_KAKO13_CODE.OutValue, 0)) & "'")
        sql.Append("     ,KAKO13_NAME = '" & EscapeSql(txt_KAKO13_NAME.OutValue) & "'")
        sql.Append("     ,KAKO13_GENKA = '" & num_KAKO13_GENKA.Value & "'")
        sql.Append("     ,KAKO13_MITSU = '" & num_KAKO13_MITSU.Value & "'")
        sql.Append("     ,KAKO14_CODE = '" & 7070000 + CLng(MyUtility.clsUtil.nz(txt_KAKO14_CODE.OutValue, 0)) & "'")
        sql.Append("     ,KAKO14_NAME = '" & EscapeSql(txt_KAKO14_NAME.OutValue) & "'")
        sql.Append("     ,KAKO14_GENKA = '" & num_KAKO14_GENKA.Value & "'")
        sql.Append("     ,KAKO14_MITSU = '" & num_KAKO14_MITSU.Value & "'")
        sql.Append("     ,KAKO15_CODE = '" & 7070000 + CLng(MyUtility.clsUtil.nz(txt_KAKO15_CODE.OutValue, 0)) & "'")
        sql.Append("     ,KAKO15_NAME = '" & EscapeSql(txt_KAKO15_NAME.OutValue) & "'")
        sql.Append("     ,KAKO15_GENKA = '" & num_KAKO15_GENKA.Value & "'")
        sql.Append("     ,KAKO15_MITSU = '" & num_KAKO15_MITSU.Value & "'")
        'No.74084　2016.05.09　S
        sql.Append("     ,KAMINE_TANI = " & MyUtility.clsUtil.nz(pnl_Tani1.OutValue, 0).ToString)
        ' The five unit columns are appended without quotes and default to 0 when their panel has
        ' no selection.
        sql.Append("     ,KAMINE2_TANI = " & MyUtility.clsUtil.nz(pnl_Tani2.OutValue, 0).ToString)
        sql.Append("     ,KAMINE3_TANI = " & MyUtility.clsUtil.nz(pnl_Tani3.OutValue, 0).ToString)
        sql.Append("     ,KAMINE4_TANI = " & MyUtility.clsUtil.nz(pnl_Tani4.OutValue, 0).ToString)
        sql.Append("     ,KAMINE5_TANI = " & MyUtility.clsUtil.nz(pnl_Tani5.OutValue, 0).ToString)
        'No.74084　2016.05.09　E
        sql.Append("     ,KOSHIN_BI = " & Now.ToString("yyyyMMdd"))
        sql.Append("     ,KOSHIN_JIKAN = " & Now.ToString("HHmmss"))

        ' WHERE 1 = 1 lets every key condition be appended with the same leading AND. These four
        ' conditions must match the DELETE and INSERT above for a new record to be found.
        sql.Append(" WHERE 1 = 1 ")
        sql.Append(" AND   入力者 = " & CInt(MyUtility.clsUtil.nz(txt_INPUT_CODE.OutValue, 0)).ToString)
        sql.Append(" AND   計算日 = " & CInt(MyUtility.clsUtil.nz(dte_MitsumoriYmd.YMDValue, 0)).ToString)
        sql.Append(" AND   見積ＩＤ = '" & EscapeSql(MyUtility.clsUtil.nz(txt_Mitsumori_Id.OutValue, "").ToString) & "'")
        sql.Append(" AND   見積ＩＤ枝番 = " & CInt(MyUtility.clsUtil.nz(num_IdEda.OutValue, 0)).ToString)

        ' The T_PRINT UPDATE is queued after any DELETE and INSERT, so it runs on the freshly
        ' inserted row.
        cmd.AddQuery(sql.ToString)

        ' Mirrors the customer and item codes into T_GENKA rows with the same four-part key.
        ' Unlike in T_PRINT, here they are converted with CInt and written unquoted.
        sql.Length = 0
        sql.Append(" UPDATE ")
        sql.Append("   T_GENKA ")
        sql.Append(" SET ")
        sql.Append("     削除区分 = " & 0.ToString)
        sql.Append("   , 更新端末 = '" & EscapeSql(UserInfo.SvMyName) & "' ")
        sql.Append("   , 更新日時 = '" & Now.ToString("yyyyMMddHHmmss") & "' ")
        ' CInt turns an empty code into 0. A value that is not numeric, or that is outside the
        ' Int32 range, throws before the batch is executed.
        sql.Append("   , 本社受注先コード = " & CInt(MyUtility.clsUtil.nz(txt_TKCODE.OutValue, 0)).ToString)
        sql.Append("   , 本社品目コード = " & CInt(MyUtility.clsUtil.nz(txt_SHCODE.OutValue, 0)).ToString)
        ' 本社品目コード takes txt_SHCODE and the numbered columns take txt_M_SHCODE2 to 6. txt_M_SHCODE1
        ' is written only to T_PRINT.
        sql.Append("   , 本社品目コード２ = " & CInt(MyUtility.clsUtil.nz(txt_M_SHCODE2.OutValue, 0)).ToString)
        sql.Append("   , 本社品目コード３ = " & CInt(MyUtility.clsUtil.nz(txt_M_SHCODE3.OutValue, 0)).ToString)
        sql.Append("   , 本社品目コード４ = " & CInt(MyUtility.clsUtil.nz(txt_M_SHCODE4.OutValue, 0)).ToString)
        sql.Append("   , 本社品目コード５ = " & CInt(MyUtility.clsUtil.nz(txt_M_SHCODE5.OutValue, 0)).ToString)
        sql.Append("   , 本社品目コード６ = " & CInt(MyUtility.clsUtil.nz(txt_M_SHCODE6.OutValue, 0)).ToString)
        sql.Append(" WHERE 1 = 1 ")
        sql.Append(" AND   入力者 = " & CInt(MyUtility.clsUtil.nz(txt_INPUT_CODE.OutValue, 0)).ToString)
        sql.Append(" AND   計算日 = " & CInt(MyUtility.clsUtil.nz(dte_MitsumoriYmd.YMDValue, 0)).ToString)
        sql.Append(" AND   見積ＩＤ = '" & EscapeSql(MyUtility.clsUtil.nz(txt_Mitsumori_Id.OutValue, "").ToString) & "'")
        sql.Append(" AND   見積ＩＤ枝番 = " & CInt(MyUtility.clsUtil.nz(num_IdEda.OutValue, 0)).ToString)


        ' The batch now contains, in order, the optional DELETE and INSERT, the T_PRINT UPDATE and
        ' the T_GENKA UPDATE.
        cmd.AddQuery(sql.ToString)

        'SQL実行
        If cmd.Execute() <> SqlDB.SqlStatus.OK Then
            ' When execution does not report OK, the method shows the lock message and returns
            ' False. The print step is never reached.
            MessageManager.LockMsg()
            Return False
        End If

        ' The report settings file is looked up in the application's startup folder.
        Dim ini As String = Application.StartupPath + "\" + "mthb401V2.ini"
        Dim intDirect As Integer

        ' The REPORT section's DIRECT entry is read with a default of 0 when nz finds no value.
        intDirect = MyUtility.clsUtil.nz(MyUtility.Ini.GetIniString(ini, "REPORT", "DIRECT", False), 0)

        'レーザータグのチェック　無し　*****
        Dim flgLaser As Boolean = False

        ' The print mode is chosen by which button is currently painted yellow. The tractor button
        ' is checked first, and flgLaser stays False when neither button is yellow.
        If Me.btnPrintTractor.BackColor = Color.Yellow Then
            flgLaser = False
            'レーザータグのチェック　有り　*****
        ElseIf Me.btnPrintLaser.BackColor = Color.Yellow Then
            flgLaser = True
        End If

        ' A yellow "no print" button ends the save successfully without opening the print form.
        ' This check comes after the laser choice, so it takes precedence over it.
        If Me.btnPrintNothing.BackColor = Color.Yellow Then
            'レーザータグのチェック　印刷なし　*****
            Return True
        End If

        ' The Using block disposes the print form once its modal dialog closes.
        Using showFrm As New frmPrint_401V2

            ' The print form receives the same four key values, with the same nz defaults, that
            ' were used in the SQL. It therefore targets the row this save just wrote.
            showFrm.TARGET_INPUT = MyUtility.clsUtil.nz(txt_INPUT_CODE.OutValue, 0)
            showFrm.TARGET_YMD = MyUtility.clsUtil.nz(dte_MitsumoriYmd.YMDValue, 0)
            showFrm.TARGET_ID = MyUtility.clsUtil.nz(txt_Mitsumori_Id.OutValue, "").ToString
            showFrm.TARGET_EDA = MyUtility.clsUtil.nz(num_IdEda.OutValue, 0)

            ' ShowDialog blocks until the user closes the print form. Its result is not checked,
            ' and the method returns True either way.
            showFrm.ShowDialog()

        End Using

        ' Reaching this point means the batch executed and the optional print dialog has closed.
        Return True

    End Function

    ''' <summary>
    ''' Makes a string usable inside a single-quoted SQL literal by doubling each single quote, so
    ''' "it's" becomes "it''s". Nothing is returned as an empty string, which keeps concatenation
    ''' producing ''. No other characters are changed.
    ''' </summary>
    Private Shared Function EscapeSql(ByVal value As String) As String
        If value Is Nothing Then
            Return ""
        End If
        Return value.Replace("'", "''")
    End Function

End Class
