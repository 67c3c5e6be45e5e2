Imports System.Windows.Forms
Imports CommonForm
Imports MySearch
Imports MyUtility

Partial Public Class MMX104
    Inherits CommonForm.MasterForm
    ''' <summary>
    ''' Copies one saved estimate record into the screen controls. It only fills fields and does not
    ''' validate or save anything.
    ''' </summary>
    Private Sub SetControlValue(ByVal data As DataTable)
        ' Only the first row is read, so callers must pass a table holding at least one row. An
        ' empty table throws on Rows(0) before any control changes. Extra rows are ignored. Every
        ' column named below must exist in the table, because dr!X throws when the column is
        ' missing.
        Dim dr As DataRow = data.Rows(0)

        ' The first three columns are assigned before the input-code handler below runs, so
        ' TKCODE, SHCODE and INPUT_CODE already hold their stored values when it is called.
        ' Columns without ToString hand the raw Object to InValue, DBNull included, so how a null
        ' looks is up to each control.
        txt_TKCODE.InValue = dr!TKCODE
        txt_SHCODE.InValue = dr!SHCODE
        txt_INPUT_CODE.InValue = dr!INPUT_CODE
        ' The input-code Enter handler runs here with Nothing as its argument, so it must not
        ' depend on it. It runs before most fields are filled, so the stored values set below
        ' replace anything it writes into those fields. Moving this call lower would let it
        ' overwrite loaded data.
        txt_INPUT_CODE_EnterKeyDown(Nothing)
        ' TNCODE follows the same pattern as INPUT_CODE: the value is assigned first and its Enter
        ' handler is then called with Nothing. The handler runs before TKCODE_PAR, TKNAME and
        ' SHNAME are set, so the stored values on the next three lines replace anything it writes
        ' into those three fields.
        txt_TNCODE.InValue = dr!TNCODE
        txt_TNCODE_EnterKeyDown(Nothing)
        txt_TKCODE_PAR.InValue = dr!TKCODE_PAR
        ' Both names come from the saved record as stored, not from a lookup on TKCODE or SHCODE.
        ' A renamed master entry therefore still shows the old name here.
        txt_TKNAME.InValue = dr!TKNAME
        txt_SHNAME.InValue = dr!SHNAME
        ' Date columns go through ToString before DisplayYMDValue, so a DBNull reaches it as a
        ' string rather than as DBNull.
        dte_HACCHU_BI.InValue = clsUtil.DisplayYMDValue(dr!HACCHU_BI.ToString)
        ' NOKI uses the same ToString and DisplayYMDValue path as HACCHU_BI. Its comment goes to a
        ' separate text box, unchanged.
        dte_NOKI.InValue = clsUtil.DisplayYMDValue(dr!NOKI.ToString)
        txt_NOKI_COM.InValue = dr!NOKI_COM
        txt_SURYO_COM.InValue = dr!SURYO_COM
        ' This numeric box gets the raw SURYO_ATAI, DBNull included. The label near the end of the
        ' method reads the same column through nz instead.
        num_SURYO_ATAI.InValue = dr!SURYO_ATAI
        num_TANKA.InValue = dr!TANKA
        txt_SHIAGARI_SUNPOU.InValue = dr!SHIAGARI_SUNPOU

        ' Every code field passes through Str.StringRight with length 4 before display, while name
        ' and comment fields take the column unchanged. New code fields should follow the same
        ' pattern to stay consistent with the rest of the screen.
        txt_KAMI_CODE1.InValue = Str.StringRight(dr!KAMI_CODE1.ToString, 4)
        txt_KAMI_NAME1.InValue = dr!KAMI_NAME1
        txt_KAMI_CODE2.InValue = Str.StringRight(dr!KAMI_CODE2.ToString, 4)
        txt_KAMI_NAME2.InValue = dr!KAMI_NAME2
        txt_SUNPOU_CODE1.InValue = Str.StringRight(dr!SUNPOU_CODE1.ToString, 4)
        txt_SUNPOU_NAME1.InValue = dr!SUNPOU_NAME1
        txt_SUNPOU_CODE2.InValue = Str.StringRight(dr!SUNPOU_CODE2.ToString, 4)
        txt_SUNPOU_NAME2.InValue = dr!SUNPOU_NAME2
        ' Each sheet count goes into a numeric box and is paired with a free-text comment column
        ' that is copied as is.
        num_TOSHI_MAISU1.InValue = dr!TOSHI_MAISU1
        txt_TOSHI_MAISU1_COM.InValue = dr!TOSHI_MAISU1_COM
        num_TOSHI_MAISU2.InValue = dr!TOSHI_MAISU2
        txt_TOSHI_MAISU2_COM.InValue = dr!TOSHI_MAISU2_COM
        ' The paper arrival date uses the same DisplayYMDValue conversion as the other date
        ' columns.
        dte_YOSHI_NYUKA_BI.InValue = clsUtil.DisplayYMDValue(dr!YOSHI_NYUKA_BI.ToString)
        txt_YOSHI_NYUKA_BI_COM.InValue = dr!YOSHI_NYUKA_BI_COM
        ' The pnl_ controls take the stored column value directly as their InValue. Nothing here
        ' checks that the value matches one of the panel's choices.
        pnl_KAMI_KBN1.InValue = dr!KAMI_KBN1
        pnl_KAMI_KBN2.InValue = dr!KAMI_KBN2

        ' The third paper group is filled apart from groups 1 and 2, but its code takes the same
        ' StringRight length of 4. Its KBN goes to a panel, as KAMI_KBN1 and KAMI_KBN2 do.
        txt_KAMI_CODE3.InValue = Str.StringRight(dr!KAMI_CODE3.ToString, 4)
        txt_KAMI_NAME3.InValue = dr!KAMI_NAME3
        pnl_KAMI_KBN3.InValue = dr!KAMI_KBN3

        ' YAKITSUKE_SUNPOU goes to a panel, while SHIAGARI_SUNPOU above goes to a text box. A
        ' change to either column's type must match its own control.
        pnl_YAKITSUKE_SUNPOU.InValue = dr!YAKITSUKE_SUNPOU
        txt_SAPPAN_KBN.InValue = dr!SAPPAN_KBN

        pnl_OKIBAN.InValue = dr!OKIBAN

        pnl_YAKITSUKE_KBN.InValue = dr!YAKITSUKE_KBN
        txt_YAKITSUKE_COM.InValue = dr!YAKITSUKE_COM
        txt_YAKITSUKE_HAN.InValue = dr!YAKITSUKE_HAN
        dte_SHIAGE_YOTEI_BI.InValue = clsUtil.DisplayYMDValue(dr!SHIAGE_YOTEI_BI.ToString)
        txt_SHIAGE_YOTEI_BI_COM.InValue = dr!SHIAGE_YOTEI_BI_COM
        pnl_YAKITSUKE_HOHOU.InValue = dr!YAKITSUKE_HOHOU
        ' The four method checkboxes are loaded on their own next to pnl_YAKITSUKE_HOHOU. Nothing
        ' here keeps them consistent with the panel value.
        chk_YAKITSUKE_HOHOU1.InValue = dr!YAKITSUKE_HOHOU1
        chk_YAKITSUKE_HOHOU2.InValue = dr!YAKITSUKE_HOHOU2
        chk_YAKITSUKE_HOHOU3.InValue = dr!YAKITSUKE_HOHOU3
        chk_YAKITSUKE_HOHOU4.InValue = dr!YAKITSUKE_HOHOU4

        txt_OMOTE_KAISATSU.InValue = dr!OMOTE_KAISATSU
        ' The colour codes pass through StringRight with length 4. The KAISATSU and colour comment
        ' columns are copied unchanged.
        txt_OMOTE_COLOR.InValue = Str.StringRight(dr!OMOTE_COLOR.ToString, 4)
        txt_OMOTE_COLOR_COM.InValue = dr!OMOTE_COLOR_COM
        txt_URA_KAISATSU.InValue = dr!URA_KAISATSU
        txt_URA_COLOR.InValue = Str.StringRight(dr!URA_COLOR.ToString, 4)
        txt_URA_COLOR_COM.InValue = dr!URA_COLOR_COM

        ' Each after-process block starts with its SELECT checkbox, and its detail fields are then
        ' filled whatever that checkbox holds. No enabling or clearing of the detail controls
        ' happens in this method.
        chk_AFTER_J_SELECT.InValue = dr!AFTER_J_SELECT
        pnl_AFTER_J_DANSAI.InValue = dr!AFTER_J_DANSAI
        txt_AFTER_J_COM.InValue = dr!AFTER_J_COM

        chk_AFTER_F_SELECT.InValue = dr!AFTER_F_SELECT
        txt_AFTER_F_ETC.InValue = dr!AFTER_F_ETC
        ' AFTER_F_KBN1 to AFTER_F_KBN3 are set here, and AFTER_F_KBN4 and AFTER_F_KBN5 much
        ' further down. A change to the AFTER_F checkboxes has to touch both places.
        chk_AFTER_F_KBN1.InValue = dr!AFTER_F_KBN1
        chk_AFTER_F_KBN2.InValue = dr!AFTER_F_KBN2
        chk_AFTER_F_KBN3.InValue = dr!AFTER_F_KBN3
        txt_AFTER_F_COM.InValue = dr!AFTER_F_COM

        chk_AFTER_T_SELECT.InValue = dr!AFTER_T_SELECT
        txt_AFTER_T_ETC.InValue = dr!AFTER_T_ETC
        chk_AFTER_T_KBN1.InValue = dr!AFTER_T_KBN1
        chk_AFTER_T_KBN2.InValue = dr!AFTER_T_KBN2
        ' AFTER_T_KBN2_AUTO goes to a panel, though the other AFTER_T flags are checkboxes.
        pnl_AFTER_T_KBN2_AUTO.InValue = dr!AFTER_T_KBN2_AUTO
        txt_AFTER_T_COM.InValue = dr!AFTER_T_COM

        chk_AFTER_D_SELECT.InValue = dr!AFTER_D_SELECT
        txt_AFTER_D_ETC.InValue = dr!AFTER_D_ETC
        ' The D block has six KBN checkboxes, KBN1 to KBN6, all loaded in order.
        chk_AFTER_D_KBN1.InValue = dr!AFTER_D_KBN1
        chk_AFTER_D_KBN2.InValue = dr!AFTER_D_KBN2
        chk_AFTER_D_KBN3.InValue = dr!AFTER_D_KBN3
        chk_AFTER_D_KBN4.InValue = dr!AFTER_D_KBN4
        chk_AFTER_D_KBN5.InValue = dr!AFTER_D_KBN5
        chk_AFTER_D_KBN6.InValue = dr!AFTER_D_KBN6
        txt_AFTER_D_COM.InValue = dr!AFTER_D_COM

        ' The X block has only a SELECT checkbox and a comment, with no ETC or KBN fields.
        chk_AFTER_X_SELECT.InValue = dr!AFTER_X_SELECT
        txt_AFTER_X_COM.InValue = dr!AFTER_X_COM

        chk_TOM_KBN1.InValue = dr!TOM_KBN1
        chk_TOM_KBN2.InValue = dr!TOM_KBN2
        chk_TOM_KBN3.InValue = dr!TOM_KBN3
        chk_TOM_KBN4.InValue = dr!TOM_KBN4
        txt_AFTER_KAKOSAKIMEI.InValue = dr!AFTER_KAKOSAKIMEI
        ' These two AFTER_F flags continue the AFTER_F_KBN1 to AFTER_F_KBN3 series set earlier.
        chk_AFTER_F_KBN4.InValue = dr!AFTER_F_KBN4
        chk_AFTER_F_KBN5.InValue = dr!AFTER_F_KBN5
        num_KESSOKU_SU1.InValue = dr!KESSOKU_SU1
        num_KESSOKU_SU2.InValue = dr!KESSOKU_SU2
        ' The unit column goes into a combo box through InValue like every other control.
        cmb_TANI.InValue = dr!TANI
        pnl_SHIAGARI_MIHON.InValue = dr!SHIAGARI_MIHON

        ' The six M_SHCODE columns are copied unchanged and do not pass through StringRight as the
        ' other code fields do.
        txt_M_SHCODE1.InValue = dr!M_SHCODE1
        txt_M_SHCODE2.InValue = dr!M_SHCODE2
        txt_M_SHCODE3.InValue = dr!M_SHCODE3
        txt_M_SHCODE4.InValue = dr!M_SHCODE4
        txt_M_SHCODE5.InValue = dr!M_SHCODE5
        txt_M_SHCODE6.InValue = dr!M_SHCODE6

        ' CS_INFO4 is loaded into a text box, while CS_INFO1 to CS_INFO3 and CS_INFO5 use numeric
        ' boxes.
        num_CS_INFO1.InValue = dr!CS_INFO1
        num_CS_INFO2.InValue = dr!CS_INFO2
        num_CS_INFO3.InValue = dr!CS_INFO3
        txt_CS_INFO4.InValue = dr!CS_INFO4
        num_CS_INFO5.InValue = dr!CS_INFO5

        pnl_PALET.InValue = dr!PALET

        ' The ten note columns, BIKO1 to BIKO10, are copied unchanged into their text boxes.
        txt_BIKO1.InValue = dr!BIKO1
        txt_BIKO2.InValue = dr!BIKO2
        txt_BIKO3.InValue = dr!BIKO3
        txt_BIKO4.InValue = dr!BIKO4
        txt_BIKO5.InValue = dr!BIKO5
        txt_BIKO6.InValue = dr!BIKO6
        txt_BIKO7.InValue = dr!BIKO7
        txt_BIKO8.InValue = dr!BIKO8
        txt_BIKO9.InValue = dr!BIKO9
        txt_BIKO10.InValue = dr!BIKO10
        ' PRUP_BI is the start of a date pair. Its end, PRUP_BI_END, is set further down, after
        ' the delivery fields.
        dte_PRUP_BI.InValue = clsUtil.DisplayYMDValue(dr!PRUP_BI.ToString)
        txt_PRUP_COM.InValue = dr!PRUP_COM

        ' Each of the six KOTEI groups loads a code through StringRight, a name, a date through
        ' DisplayYMDValue and a comment. The matching end dates are all set together after the
        ' delivery fields.
        txt_KOTEI1_CODE.InValue = Str.StringRight(dr!KOTEI1_CODE.ToString, 4)
        txt_KOTEI1_NAME.InValue = dr!KOTEI1_NAME
        dte_KOTEI1_BI.InValue = clsUtil.DisplayYMDValue(dr!KOTEI1_BI.ToString)
        txt_KOTEI1_COM.InValue = dr!KOTEI1_COM

        txt_KOTEI2_CODE.InValue = Str.StringRight(dr!KOTEI2_CODE.ToString, 4)
        txt_KOTEI2_NAME.InValue = dr!KOTEI2_NAME
        dte_KOTEI2_BI.InValue = clsUtil.DisplayYMDValue(dr!KOTEI2_BI.ToString)
        txt_KOTEI2_COM.InValue = dr!KOTEI2_COM

        txt_KOTEI3_CODE.InValue = Str.StringRight(dr!KOTEI3_CODE.ToString, 4)
        txt_KOTEI3_NAME.InValue = dr!KOTEI3_NAME
        dte_KOTEI3_BI.InValue = clsUtil.DisplayYMDValue(dr!KOTEI3_BI.ToString)
        txt_KOTEI3_COM.InValue = dr!KOTEI3_COM

        txt_KOTEI4_CODE.InValue = Str.StringRight(dr!KOTEI4_CODE.ToString, 4)
        txt_KOTEI4_NAME.InValue = dr!KOTEI4_NAME
        dte_KOTEI4_BI.InValue = clsUtil.DisplayYMDValue(dr!KOTEI4_BI.ToString)
        txt_KOTEI4_COM.InValue = dr!KOTEI4_COM

        txt_KOTEI5_CODE.InValue = Str.StringRight(dr!KOTEI5_CODE.ToString, 4)
        txt_KOTEI5_NAME.InValue = dr!KOTEI5_NAME
        dte_KOTEI5_BI.InValue = clsUtil.DisplayYMDValue(dr!KOTEI5_BI.ToString)
        txt_KOTEI5_COM.InValue = dr!KOTEI5_COM

        txt_KOTEI6_CODE.InValue = Str.StringRight(dr!KOTEI6_CODE.ToString, 4)
        txt_KOTEI6_NAME.InValue = dr!KOTEI6_NAME
        dte_KOTEI6_BI.InValue = clsUtil.DisplayYMDValue(dr!KOTEI6_BI.ToString)
        txt_KOTEI6_COM.InValue = dr!KOTEI6_COM
        ' The delivery place column and its name and address are copied unchanged, without the
        ' StringRight step used for the KOTEI codes.
        txt_NOHIN_BASYO.InValue = dr!NOHIN_BASYO
        txt_NOHIN_BASYO_NAME.InValue = dr!NOHIN_BASYO_NAME
        dte_NOHIN_BI.InValue = clsUtil.DisplayYMDValue(dr!NOHIN_BI.ToString)
        txt_NOHIN_COM.InValue = dr!NOHIN_COM
        dte_PRUP_BI_END.InValue = clsUtil.DisplayYMDValue(dr!PRUP_BI_END.ToString)
        txt_NOHIN_BASYO_ADR.InValue = dr!NOHIN_BASYO_ADR
        ' These end dates pair with KOTEI1_BI to KOTEI6_BI in the same order and use the same date
        ' conversion.
        dte_KOTEI1_BI_END.InValue = clsUtil.DisplayYMDValue(dr!KOTEI1_BI_END.ToString)
        dte_KOTEI2_BI_END.InValue = clsUtil.DisplayYMDValue(dr!KOTEI2_BI_END.ToString)
        dte_KOTEI3_BI_END.InValue = clsUtil.DisplayYMDValue(dr!KOTEI3_BI_END.ToString)
        dte_KOTEI4_BI_END.InValue = clsUtil.DisplayYMDValue(dr!KOTEI4_BI_END.ToString)
        dte_KOTEI5_BI_END.InValue = clsUtil.DisplayYMDValue(dr!KOTEI5_BI_END.ToString)
        dte_KOTEI6_BI_END.InValue = clsUtil.DisplayYMDValue(dr!KOTEI6_BI_END.ToString)

        ' The label is made visible here and is not hidden anywhere in this method. Once a record
        ' has been loaded, it stays shown.
        lbl_RirekiLot.Visible = True
        ' The stored lot prices belong to one specific quantity, and this label names it. A null
        ' SURYO_ATAI shows as 0 here through nz, while num_SURYO_ATAI above gets the raw value.
        ' The value is formatted with thousands separators, e.g. 12500 becomes "12,500". A
        ' non-numeric value would make CDec throw.
        lbl_RirekiLot.InValue = "この内容は数量が " & CDec(clsUtil.nz(dr!SURYO_ATAI, 0)).ToString("#,##0") & " の場合の情報です。"
        ' The three lot quantity and unit price pairs are loaded raw. The label above only shows
        ' text and does not compute or check them.
        num_LOT1_SURYO.InValue = dr!LOT1_SURYO
        num_LOT1_TANKA.InValue = dr!LOT1_TANKA
        num_LOT2_SURYO.InValue = dr!LOT2_SURYO
        num_LOT2_TANKA.InValue = dr!LOT2_TANKA
        num_LOT3_SURYO.InValue = dr!LOT3_SURYO
        num_LOT3_TANKA.InValue = dr!LOT3_TANKA

        ' The separate-billing panel is filled just before the nine BETSU groups.
        pnl_BETU_SEIKYU.InValue = dr!BETU_SEIKYU

        ' BETSU1 to BETSU6 each load four fields: the code through StringRight, plus name,
        ' GENKASTR and BAIKASTR unchanged. GENKASTR and BAIKASTR go into text boxes, so
        ' non-numeric content still shows.
        txt_BETSU1_CODE.InValue = Str.StringRight(dr!BETSU1_CODE.ToString, 4)
        txt_BETSU1_NAME.InValue = dr!BETSU1_NAME
        txt_BETSU1_GENKASTR.InValue = dr!BETSU1_GENKASTR
        txt_BETSU1_BAIKASTR.InValue = dr!BETSU1_BAIKASTR

        txt_BETSU2_CODE.InValue = Str.StringRight(dr!BETSU2_CODE.ToString, 4)
        txt_BETSU2_NAME.InValue = dr!BETSU2_NAME
        txt_BETSU2_GENKASTR.InValue = dr!BETSU2_GENKASTR
        txt_BETSU2_BAIKASTR.InValue = dr!BETSU2_BAIKASTR

        txt_BETSU3_CODE.InValue = Str.StringRight(dr!BETSU3_CODE.ToString, 4)
        txt_BETSU3_NAME.InValue = dr!BETSU3_NAME
        txt_BETSU3_GENKASTR.InValue = dr!BETSU3_GENKASTR
        txt_BETSU3_BAIKASTR.InValue = dr!BETSU3_BAIKASTR

        txt_BETSU4_CODE.InValue = Str.StringRight(dr!BETSU4_CODE.ToString, 4)
        txt_BETSU4_NAME.InValue = dr!BETSU4_NAME
        txt_BETSU4_GENKASTR.InValue = dr!BETSU4_GENKASTR
        txt_BETSU4_BAIKASTR.InValue = dr!BETSU4_BAIKASTR

        txt_BETSU5_CODE.InValue = Str.StringRight(dr!BETSU5_CODE.ToString, 4)
        txt_BETSU5_NAME.InValue = dr!BETSU5_NAME
        txt_BETSU5_GENKASTR.InValue = dr!BETSU5_GENKASTR
        txt_BETSU5_BAIKASTR.InValue = dr!BETSU5_BAIKASTR

        txt_BETSU6_CODE.InValue = Str.StringRight(dr!BETSU6_CODE.ToString, 4)
        txt_BETSU6_NAME.InValue = dr!BETSU6_NAME
        txt_BETSU6_GENKASTR.InValue = dr!BETSU6_GENKASTR
        txt_BETSU6_BAIKASTR.InValue = dr!BETSU6_BAIKASTR

        ' BETSU7 to BETSU9 add a TEKIYO column ahead of the same four fields used by groups 1 to
        ' 6.
        txt_BETSU7_TEKIYO.InValue = dr!BETSU7_TEKIYO
        txt_BETSU7_CODE.InValue = Str.StringRight(dr!BETSU7_CODE.ToString, 4)
        txt_BETSU7_NAME.InValue = dr!BETSU7_NAME
        txt_BETSU7_GENKASTR.InValue = dr!BETSU7_GENKASTR
        txt_BETSU7_BAIKASTR.InValue = dr!BETSU7_BAIKASTR

        txt_BETSU8_TEKIYO.InValue = dr!BETSU8_TEKIYO
        txt_BETSU8_CODE.InValue = Str.StringRight(dr!BETSU8_CODE.ToString, 4)
        txt_BETSU8_NAME.InValue = dr!BETSU8_NAME
        txt_BETSU8_GENKASTR.InValue = dr!BETSU8_GENKASTR
        txt_BETSU8_BAIKASTR.InValue = dr!BETSU8_BAIKASTR

        txt_BETSU9_TEKIYO.InValue = dr!BETSU9_TEKIYO
        txt_BETSU9_CODE.InValue = Str.StringRight(dr!BETSU9_CODE.ToString, 4)
        txt_BETSU9_NAME.InValue = dr!BETSU9_NAME
        txt_BETSU9_GENKASTR.InValue = dr!BETSU9_GENKASTR
        txt_BETSU9_BAIKASTR.InValue = dr!BETSU9_BAIKASTR

        ' Both SATSU values go into text boxes and both TANKA values into numeric boxes, so a
        ' non-numeric SATSU still displays.
        txt_INSATSUHI1_SATSU.InValue = dr!INSATSUHI1_SATSU
        num_INSATSUHI1_TANKA.InValue = dr!INSATSUHI1_TANKA
        txt_INSATSUHI2_SATSU.InValue = dr!INSATSUHI2_SATSU
        num_INSATSUHI2_TANKA.InValue = dr!INSATSUHI2_TANKA

        ' The unnumbered KAMINE group loads SURYO into a text box and GENKA and MITSU into numeric
        ' boxes. KAMINE2 to KAMINE5 below repeat this split.
        txt_KAMINE_CODE.InValue = Str.StringRight(dr!KAMINE_CODE.ToString, 4)
        txt_KAMINE_NAME.InValue = dr!KAMINE_NAME
        txt_KAMINE_SURYO.InValue = dr!KAMINE_SURYO
        num_KAMINE_GENKA.InValue = dr!KAMINE_GENKA
        num_KAMINE_MITSU.InValue = dr!KAMINE_MITSU
        ' KAKO1 to KAKO8 each load a code through StringRight and a name, then GENKA and MITSU
        ' into numeric boxes.
        txt_KAKO1_CODE.InValue = Str.StringRight(dr!KAKO1_CODE.ToString, 4)
        txt_KAKO1_NAME.InValue = dr!KAKO1_NAME
        num_KAKO1_GENKA.InValue = dr!KAKO1_GENKA
        num_KAKO1_MITSU.InValue = dr!KAKO1_MITSU
        txt_KAKO2_CODE.InValue = Str.StringRight(dr!KAKO2_CODE.ToString, 4)
        txt_KAKO2_NAME.InValue = dr!KAKO2_NAME
        num_KAKO2_GENKA.InValue = dr!KAKO2_GENKA
        num_KAKO2_MITSU.InValue = dr!KAKO2_MITSU
        txt_KAKO3_CODE.InValue = Str.StringRight(dr!KAKO3_CODE.ToString, 4)
        txt_KAKO3_NAME.InValue = dr!KAKO3_NAME
        num_KAKO3_GENKA.InValue = dr!KAKO3_GENKA
        num_KAKO3_MITSU.InValue = dr!KAKO3_MITSU
        txt_KAKO4_CODE.InValue = Str.StringRight(dr!KAKO4_CODE.ToString, 4)
        txt_KAKO4_NAME.InValue = dr!KAKO4_NAME
        num_KAKO4_GENKA.InValue = dr!KAKO4_GENKA
        num_KAKO4_MITSU.InValue = dr!KAKO4_MITSU
        txt_KAKO5_CODE.InValue = Str.StringRight(dr!KAKO5_CODE.ToString, 4)
        txt_KAKO5_NAME.InValue = dr!KAKO5_NAME
        num_KAKO5_GENKA.InValue = dr!KAKO5_GENKA
        num_KAKO5_MITSU.InValue = dr!KAKO5_MITSU
        txt_KAKO6_CODE.InValue = Str.StringRight(dr!KAKO6_CODE.ToString, 4)
        txt_KAKO6_NAME.InValue = dr!KAKO6_NAME
        num_KAKO6_GENKA.InValue = dr!KAKO6_GENKA
        num_KAKO6_MITSU.InValue = dr!KAKO6_MITSU
        txt_KAKO7_CODE.InValue = Str.StringRight(dr!KAKO7_CODE.ToString, 4)
        txt_KAKO7_NAME.InValue = dr!KAKO7_NAME
        num_KAKO7_GENKA.InValue = dr!KAKO7_GENKA
        num_KAKO7_MITSU.InValue = dr!KAKO7_MITSU
        txt_KAKO8_CODE.InValue = Str.StringRight(dr!KAKO8_CODE.ToString, 4)
        txt_KAKO8_NAME.InValue = dr!KAKO8_NAME
        num_KAKO8_GENKA.InValue = dr!KAKO8_GENKA
        num_KAKO8_MITSU.InValue = dr!KAKO8_MITSU
        ' The second to fifth KAMINE groups are filled between KAKO8 and KAKO9. Each group uses
        ' the same five fields as the unnumbered KAMINE group.
        txt_KAMINE2_CODE.InValue = Str.StringRight(dr!KAMINE2_CODE.ToString, 4)
        txt_KAMINE2_NAME.InValue = dr!KAMINE2_NAME
        txt_KAMINE2_SURYO.InValue = dr!KAMINE2_SURYO
        num_KAMINE2_GENKA.InValue = dr!KAMINE2_GENKA
        num_KAMINE2_MITSU.InValue = dr!KAMINE2_MITSU
        txt_KAMINE3_CODE.InValue = Str.StringRight(dr!KAMINE3_CODE.ToString, 4)
        txt_KAMINE3_NAME.InValue = dr!KAMINE3_NAME
        txt_KAMINE3_SURYO.InValue = dr!KAMINE3_SURYO
        num_KAMINE3_GENKA.InValue = dr!KAMINE3_GENKA
        num_KAMINE3_MITSU.InValue = dr!KAMINE3_MITSU
        txt_KAMINE4_CODE.InValue = Str.StringRight(dr!KAMINE4_CODE.ToString, 4)
        txt_KAMINE4_NAME.InValue = dr!KAMINE4_NAME
        txt_KAMINE4_SURYO.InValue = dr!KAMINE4_SURYO
        num_KAMINE4_GENKA.InValue = dr!KAMINE4_GENKA
        num_KAMINE4_MITSU.InValue = dr!KAMINE4_MITSU
        txt_KAMINE5_CODE.InValue = Str.StringRight(dr!KAMINE5_CODE.ToString, 4)
        txt_KAMINE5_NAME.InValue = dr!KAMINE5_NAME
        txt_KAMINE5_SURYO.InValue = dr!KAMINE5_SURYO
        num_KAMINE5_GENKA.InValue = dr!KAMINE5_GENKA
        num_KAMINE5_MITSU.InValue = dr!KAMINE5_MITSU
        ' KAKO9 to KAKO15 go on with the same four-field pattern as KAKO1 to KAKO8, after the
        ' KAMINE2 to KAMINE5 groups.
        txt_KAKO9_CODE.InValue = Str.StringRight(dr!KAKO9_CODE.ToString, 4)
        txt_KAKO9_NAME.InValue = dr!KAKO9_NAME
        num_KAKO9_GENKA.InValue = dr!KAKO9_GENKA
        num_KAKO9_MITSU.InValue = dr!KAKO9_MITSU
        txt_KAKO10_CODE.InValue = Str.StringRight(dr!KAKO10_CODE.ToString, 4)
        txt_KAKO10_NAME.InValue = dr!KAKO10_NAME
        num_KAKO10_GENKA.InValue = dr!KAKO10_GENKA
        num_KAKO10_MITSU.InValue = dr!KAKO10_MITSU
        txt_KAKO11_CODE.InValue = Str.StringRight(dr!KAKO11_CODE.ToString, 4)
        txt_KAKO11_NAME.InValue = dr!KAKO11_NAME
        num_KAKO11_GENKA.InValue = dr!KAKO11_GENKA
        num_KAKO11_MITSU.InValue = dr!KAKO11_MITSU
        txt_KAKO12_CODE.InValue = Str.StringRight(dr!KAKO12_CODE.ToString, 4)
        txt_KAKO12_NAME.InValue = dr!KAKO12_NAME
        num_KAKO12_GENKA.InValue = dr!KAKO12_GENKA
        num_KAKO12_MITSU.InValue = dr!KAKO12_MITSU
        txt_KAKO13_CODE.InValue = Str.StringRight(dr!KAKO13_CODE.ToString, 4)
        txt_KAKO13_NAME.InValue = dr!KAKO13_NAME
        num_KAKO13_GENKA.InValue = dr!KAKO13_GENKA
        num_KAKO13_MITSU.InValue = dr!KAKO13_MITSU
        txt_KAKO14_CODE.InValue = Str.StringRight(dr!KAKO14_CODE.ToString, 4)
        txt_KAKO14_NAME.InValue = dr!KAKO14_NAME
        num_KAKO14_GENKA.InValue = dr!KAKO14_GENKA
        num_KAKO14_MITSU.InValue = dr!KAKO14_MITSU
        txt_KAKO15_CODE.InValue = Str.StringRight(dr!KAKO15_CODE.ToString, 4)
        txt_KAKO15_NAME.InValue = dr!KAKO15_NAME
        num_KAKO15_GENKA.InValue = dr!KAKO15_GENKA
        num_KAKO15_MITSU.InValue = dr!KAKO15_MITSU

        ' The panel numbering is offset from the column names. pnl_Tani1 pairs with the unnumbered
        ' KAMINE_TANI, and pnl_Tani2 to pnl_Tani5 pair with KAMINE2_TANI to KAMINE5_TANI. This
        ' mirrors the unnumbered KAMINE block and KAMINE2 to KAMINE5.
        pnl_Tani1.InValue = dr!KAMINE_TANI
        pnl_Tani2.InValue = dr!KAMINE2_TANI
        pnl_Tani3.InValue = dr!KAMINE3_TANI
        pnl_Tani4.InValue = dr!KAMINE4_TANI
        pnl_Tani5.InValue = dr!KAMINE5_TANI
    End Sub
End Class
