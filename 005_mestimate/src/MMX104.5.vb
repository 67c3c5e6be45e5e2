' Loads one record from a DataTable into the form's input controls by assigning each control's
' InValue from a column of the same or similar name. Only the first row is read, and every value
' is looked up by column name, so the table must carry each column named here. Most values are
' handed over as raw objects. Some columns are converted first: code columns are turned to text
' and passed through MyUtility.Str.StringRight with length 4, and BETSU names go through
' MyUtility.clsUtil.nz. The finish date goes through clsUtil.DisplayYMDValue, and the TEKIYO texts
' through PrintOutToStringB and Trim. The assignments run top to bottom in one pass, and no value
' is returned.
Partial Public Class MMX104
    Inherits CommonForm.MasterForm

#Region "Function"

    ''' <summary>
    ''' Set Control Value
    ''' </summary>
    Private Sub SetControlValue_Nouse(ByVal data As DataTable)

        ' Only the first row is used and any later rows are ignored. An empty table makes Rows(0)
        ' throw IndexOutOfRangeException before any control is touched, so the caller must pass at
        ' least one row.
        Dim rowData As DataRow = data.Rows(0)
        ' Each Item lookup is by column name and throws ArgumentException when the table lacks
        ' that column. Because the assignments run in sequence, a missing column partway down
        ' leaves the controls above it loaded and those below it unchanged. These header codes are
        ' assigned as stored, without the StringRight step used further down.
        txt_TNCODE.InValue = rowData.Item("TNCODE")
        txt_TKCODE.InValue = rowData.Item("TKCODE")
        txt_TKCODE_PAR.InValue = rowData.Item("TKCODE_PAR")

        txt_TKCODE_PAR.InValue = rowData.Item("TKCODE_PAR")

        ' The code and the two names are all copied straight from the row; the name boxes are not
        ' looked up from the codes here.
        txt_SHCODE.InValue = rowData.Item("SHCODE")
        txt_TKNAME.InValue = rowData.Item("TKNAME")
        txt_SHNAME.InValue = rowData.Item("SHNAME")

        If txt_SHCODE.OutValue <> ALLSHCODE1 AndAlso txt_SHCODE.OutValue = ALLSHCODE2 Then
        End If

        ' The stored date is turned to text first, so a DBNull value reaches DisplayYMDValue as an
        ' empty string, because DBNull.ToString returns String.Empty. The control receives
        ' whatever that helper returns, not the raw column value.
        dte_SHIAGE_YOTEI_BI.InValue = MyUtility.clsUtil.DisplayYMDValue(rowData.Item("SHIAGE_YOTEI_BI").ToString())
        txt_SHIAGE_YOTEI_BI_COM.InValue = rowData.Item("SHIAGE_YOTEI_BI_COM")
        txt_SURYO_COM.InValue = rowData.Item("SURYO_COM")

        ' Quantity and unit price go into numeric controls as raw objects, with no conversion or
        ' null handling in this method; a DBNull value is passed on as is.
        num_SURYO_ATAI.InValue = rowData.Item("SURYO_ATAI")
        num_TANKA.InValue = rowData.Item("TANKA")
        txt_SHIAGARI_SUNPOU.InValue = rowData.Item("SHIAGARI_SUNPOU")
        ' Every column whose name contains _CODE, plus OMOTE_COLOR and URA_COLOR, is turned to
        ' text and passed to StringRight with length 4 before assignment, so a DBNull code reaches
        ' the helper as an empty string. The matching name column is copied separately and is not
        ' derived from the code.
        txt_KAMI_CODE1.InValue = MyUtility.Str.StringRight(rowData.Item("KAMI_CODE1").ToString, 4)
        txt_KAMI_NAME1.InValue = rowData.Item("KAMI_NAME1")
        txt_KAMI_CODE2.InValue = MyUtility.Str.StringRight(rowData.Item("KAMI_CODE2").ToString, 4)
        txt_KAMI_NAME2.InValue = rowData.Item("KAMI_NAME2")
        txt_SUNPOU_CODE1.InValue = MyUtility.Str.StringRight(rowData.Item("SUNPOU_CODE1").ToString, 4)
        txt_SUNPOU_NAME1.InValue = rowData.Item("SUNPOU_NAME1")
        txt_SUNPOU_CODE2.InValue = MyUtility.Str.StringRight(rowData.Item("SUNPOU_CODE2").ToString, 4)
        txt_SUNPOU_NAME2.InValue = rowData.Item("SUNPOU_NAME2")


        ' Each TOSHI_MAISU count has its own comment column, and both the count and the comment
        ' are copied raw.
        num_TOSHI_MAISU1.InValue = rowData.Item("TOSHI_MAISU1")
        txt_TOSHI_MAISU1_COM.InValue = rowData.Item("TOSHI_MAISU1_COM")
        num_TOSHI_MAISU2.InValue = rowData.Item("TOSHI_MAISU2")
        txt_TOSHI_MAISU2_COM.InValue = rowData.Item("TOSHI_MAISU2_COM")
        ' Panel controls take their value through InValue in the same way as the text and numeric
        ' boxes, so the panel's state comes directly from the raw column value.
        pnl_KAMI_KBN1.InValue = rowData.Item("KAMI_KBN1")
        pnl_KAMI_KBN2.InValue = rowData.Item("KAMI_KBN2")
        txt_KAMI_CODE3.InValue = MyUtility.Str.StringRight(rowData.Item("KAMI_CODE3").ToString, 4)
        txt_KAMI_NAME3.InValue = rowData.Item("KAMI_NAME3")
        pnl_KAMI_KBN3.InValue = rowData.Item("KAMI_KBN3")
        pnl_YAKITSUKE_SUNPOU.InValue = rowData.Item("YAKITSUKE_SUNPOU")
        txt_SAPPAN_KBN.InValue = rowData.Item("SAPPAN_KBN")
        pnl_YAKITSUKE_HOHOU.InValue = rowData.Item("YAKITSUKE_HOHOU")
        ' The four YAKITSUKE_HOHOU flags load into separate check boxes, in addition to the
        ' pnl_YAKITSUKE_HOHOU value just above. The row supplies both, and this method does
        ' nothing to make them agree.
        chk_YAKITSUKE_HOHOU1.InValue = rowData.Item("YAKITSUKE_HOHOU1")
        chk_YAKITSUKE_HOHOU2.InValue = rowData.Item("YAKITSUKE_HOHOU2")
        chk_YAKITSUKE_HOHOU3.InValue = rowData.Item("YAKITSUKE_HOHOU3")
        chk_YAKITSUKE_HOHOU4.InValue = rowData.Item("YAKITSUKE_HOHOU4")
        txt_OMOTE_KAISATSU.InValue = rowData.Item("OMOTE_KAISATSU")
        txt_OMOTE_COLOR.InValue = MyUtility.Str.StringRight(rowData.Item("OMOTE_COLOR").ToString, 4)
        txt_OMOTE_COLOR_COM.InValue = rowData.Item("OMOTE_COLOR_COM")
        txt_URA_KAISATSU.InValue = rowData.Item("URA_KAISATSU")
        txt_URA_COLOR.InValue = MyUtility.Str.StringRight(rowData.Item("URA_COLOR").ToString, 4)
        txt_URA_COLOR_COM.InValue = rowData.Item("URA_COLOR_COM")
        ' The finishing groups share one shape: a SELECT check box, the group's detail fields,
        ' then a COM comment. J has a DANSAI panel and no ETC text. F has ETC text and three
        ' flags. T has ETC text, two flags and a KBN2_AUTO panel. D has ETC text and six flags. X
        ' has only the comment.
        chk_AFTER_J_SELECT.InValue = rowData.Item("AFTER_J_SELECT")
        pnl_AFTER_J_DANSAI.InValue = rowData.Item("AFTER_J_DANSAI")
        txt_AFTER_J_COM.InValue = rowData.Item("AFTER_J_COM")
        chk_AFTER_F_SELECT.InValue = rowData.Item("AFTER_F_SELECT")
        txt_AFTER_F_ETC.InValue = rowData.Item("AFTER_F_ETC")
        chk_AFTER_F_KBN1.InValue = rowData.Item("AFTER_F_KBN1")
        chk_AFTER_F_KBN2.InValue = rowData.Item("AFTER_F_KBN2")
        chk_AFTER_F_KBN3.InValue = rowData.Item("AFTER_F_KBN3")
        txt_AFTER_F_COM.InValue = rowData.Item("AFTER_F_COM")
        chk_AFTER_T_SELECT.InValue = rowData.Item("AFTER_T_SELECT")
        txt_AFTER_T_ETC.InValue = rowData.Item("AFTER_T_ETC")
        chk_AFTER_T_KBN1.InValue = rowData.Item("AFTER_T_KBN1")
        chk_AFTER_T_KBN2.InValue = rowData.Item("AFTER_T_KBN2")
        pnl_AFTER_T_KBN2_AUTO.InValue = rowData.Item("AFTER_T_KBN2_AUTO")
        txt_AFTER_T_COM.InValue = rowData.Item("AFTER_T_COM")
        chk_AFTER_D_SELECT.InValue = rowData.Item("AFTER_D_SELECT")
        txt_AFTER_D_ETC.InValue = rowData.Item("AFTER_D_ETC")
        chk_AFTER_D_KBN1.InValue = rowData.Item("AFTER_D_KBN1")
        chk_AFTER_D_KBN2.InValue = rowData.Item("AFTER_D_KBN2")
        chk_AFTER_D_KBN3.InValue = rowData.Item("AFTER_D_KBN3")
        chk_AFTER_D_KBN4.InValue = rowData.Item("AFTER_D_KBN4")
        chk_AFTER_D_KBN5.InValue = rowData.Item("AFTER_D_KBN5")
        chk_AFTER_D_KBN6.InValue = rowData.Item("AFTER_D_KBN6")
        txt_AFTER_D_COM.InValue = rowData.Item("AFTER_D_COM")
        chk_AFTER_X_SELECT.InValue = rowData.Item("AFTER_X_SELECT")
        txt_AFTER_X_COM.InValue = rowData.Item("AFTER_X_COM")
        ' The four TOM_KBN flags and the AFTER_KAKOSAKIMEI text are loaded independently of the
        ' SELECT check boxes above.
        chk_TOM_KBN1.InValue = rowData.Item("TOM_KBN1")
        chk_TOM_KBN2.InValue = rowData.Item("TOM_KBN2")
        chk_TOM_KBN3.InValue = rowData.Item("TOM_KBN3")
        chk_TOM_KBN4.InValue = rowData.Item("TOM_KBN4")
        txt_AFTER_KAKOSAKIMEI.InValue = rowData.Item("AFTER_KAKOSAKIMEI")
        pnl_SHIAGARI_MIHON.InValue = rowData.Item("SHIAGARI_MIHON")

        Dim row As DataRow = Nothing

        ' The six M_SHCODE code boxes are filled in order from 1 to 6 as stored, without the
        ' StringRight step applied to _CODE columns.
        txt_M_SHCODE1.InValue = rowData.Item("M_SHCODE1")
        If Not row Is Nothing Then
            lbl_M_SHNAME1.InValue = row.Item("SHNAME")
        End If

        txt_M_SHCODE2.InValue = rowData.Item("M_SHCODE2")
        If Not row Is Nothing Then
            lbl_M_SHNAME2.InValue = row.Item("SHNAME")
        End If

        txt_M_SHCODE3.InValue = rowData.Item("M_SHCODE3")
        If Not row Is Nothing Then
            lbl_M_SHNAME3.InValue = row.Item("SHNAME")
        End If

        txt_M_SHCODE4.InValue = rowData.Item("M_SHCODE4")
        If Not row Is Nothing Then
            lbl_M_SHNAME4.InValue = row.Item("SHNAME")
        End If

        txt_M_SHCODE5.InValue = rowData.Item("M_SHCODE5")
        If Not row Is Nothing Then
            lbl_M_SHNAME5.InValue = row.Item("SHNAME")
        End If

        txt_M_SHCODE6.InValue = rowData.Item("M_SHCODE6")
        If Not row Is Nothing Then
            lbl_M_SHNAME6.InValue = row.Item("SHNAME")
        End If

        ' CS_INFO4 goes into a text box, while CS_INFO1, 2, 3 and 5 go into numeric controls.
        num_CS_INFO1.InValue = rowData.Item("CS_INFO1")
        num_CS_INFO2.InValue = rowData.Item("CS_INFO2")
        num_CS_INFO3.InValue = rowData.Item("CS_INFO3")
        txt_CS_INFO4.InValue = rowData.Item("CS_INFO4")
        num_CS_INFO5.InValue = rowData.Item("CS_INFO5")
        pnl_PALET.InValue = rowData.Item("PALET")
        txt_BIKO1.InValue = rowData.Item("BIKO1")
        txt_BIKO2.InValue = rowData.Item("BIKO2")
        txt_BIKO3.InValue = rowData.Item("BIKO3")
        txt_BIKO4.InValue = rowData.Item("BIKO4")
        txt_BIKO5.InValue = rowData.Item("BIKO5")
        txt_BIKO6.InValue = rowData.Item("BIKO6")
        txt_BIKO7.InValue = rowData.Item("BIKO7")
        txt_BIKO8.InValue = rowData.Item("BIKO8")
        txt_BIKO9.InValue = rowData.Item("BIKO9")
        txt_BIKO10.InValue = rowData.Item("BIKO10")
        ' Each history box is loaded from the same BIKO column as the matching editable box above,
        ' so both sets hold identical values when this method finishes. If the column feeding a
        ' BIKO box changes, its history twin must change with it to keep the pairs matched.
        txt_BIKO1_history.InValue = rowData.Item("BIKO1")
        txt_BIKO2_history.InValue = rowData.Item("BIKO2")
        txt_BIKO3_history.InValue = rowData.Item("BIKO3")
        txt_BIKO4_history.InValue = rowData.Item("BIKO4")
        txt_BIKO5_history.InValue = rowData.Item("BIKO5")
        txt_BIKO6_history.InValue = rowData.Item("BIKO6")
        txt_BIKO7_history.InValue = rowData.Item("BIKO7")
        txt_BIKO8_history.InValue = rowData.Item("BIKO8")
        txt_BIKO9_history.InValue = rowData.Item("BIKO9")
        txt_BIKO10_history.InValue = rowData.Item("BIKO10")
        txt_KOTEI1_CODE.InValue = MyUtility.Str.StringRight(rowData.Item("KOTEI1_CODE").ToString, 4)
        txt_KOTEI1_NAME.InValue = rowData.Item("KOTEI1_NAME")
        txt_KOTEI2_CODE.InValue = MyUtility.Str.StringRight(rowData.Item("KOTEI2_CODE").ToString, 4)
        txt_KOTEI2_NAME.InValue = rowData.Item("KOTEI2_NAME")
        txt_KOTEI3_CODE.InValue = MyUtility.Str.StringRight(rowData.Item("KOTEI3_CODE").ToString, 4)
        txt_KOTEI3_NAME.InValue = rowData.Item("KOTEI3_NAME")
        txt_KOTEI4_CODE.InValue = MyUtility.Str.StringRight(rowData.Item("KOTEI4_CODE").ToString, 4)
        txt_KOTEI4_NAME.InValue = rowData.Item("KOTEI4_NAME")
        txt_KOTEI5_CODE.InValue = MyUtility.Str.StringRight(rowData.Item("KOTEI5_CODE").ToString, 4)
        txt_KOTEI5_NAME.InValue = rowData.Item("KOTEI5_NAME")
        txt_KOTEI6_CODE.InValue = MyUtility.Str.StringRight(rowData.Item("KOTEI6_CODE").ToString, 4)
        txt_KOTEI6_NAME.InValue = rowData.Item("KOTEI6_NAME")
        ' The delivery code, name and address are copied raw. Unlike the _CODE columns,
        ' NOHIN_BASYO is not passed through StringRight.
        txt_NOHIN_BASYO.InValue = rowData.Item("NOHIN_BASYO")
        txt_NOHIN_BASYO_NAME.InValue = rowData.Item("NOHIN_BASYO_NAME")
        txt_NOHIN_BASYO_ADR.InValue = rowData.Item("NOHIN_BASYO_ADR")
        ' BETSU1 to BETSU9 share one layout: the code goes through StringRight, the name goes
        ' through nz and ToString, and GENKASTR and BAIKASTR are copied raw into text boxes. Only
        ' blocks 7 to 9 also carry a TEKIYO column.
        pnl_BETU_SEIKYU.InValue = rowData.Item("BETU_SEIKYU")
        txt_BETSU1_CODE.InValue = MyUtility.Str.StringRight(rowData.Item("BETSU1_CODE").ToString, 4)
        ' The name is passed to nz with an empty string as the second argument and then converted
        ' with ToString, so the box is given a String. Most other columns are handed over as plain
        ' objects.
        txt_BETSU1_NAME.InValue = MyUtility.clsUtil.nz(rowData.Item("BETSU1_NAME"), "").ToString
        txt_BETSU1_GENKASTR.InValue = rowData.Item("BETSU1_GENKASTR")
        txt_BETSU1_BAIKASTR.InValue = rowData.Item("BETSU1_BAIKASTR")
        txt_BETSU2_CODE.InValue = MyUtility.Str.StringRight(rowData.Item("BETSU2_CODE").ToString, 4)
        txt_BETSU2_NAME.InValue = MyUtility.clsUtil.nz(rowData.Item("BETSU2_NAME"), "").ToString
        txt_BETSU2_GENKASTR.InValue = rowData.Item("BETSU2_GENKASTR")
        txt_BETSU2_BAIKASTR.InValue = rowData.Item("BETSU2_BAIKASTR")
        txt_BETSU3_CODE.InValue = MyUtility.Str.StringRight(rowData.Item("BETSU3_CODE").ToString, 4)
        txt_BETSU3_NAME.InValue = MyUtility.clsUtil.nz(rowData.Item("BETSU3_NAME"), "").ToString
        txt_BETSU3_GENKASTR.InValue = rowData.Item("BETSU3_GENKASTR")
        txt_BETSU3_BAIKASTR.InValue = rowData.Item("BETSU3_BAIKASTR")
        txt_BETSU4_CODE.InValue = MyUtility.Str.StringRight(rowData.Item("BETSU4_CODE").ToString, 4)
        txt_BETSU4_NAME.InValue = MyUtility.clsUtil.nz(rowData.Item("BETSU4_NAME"), "").ToString
        txt_BETSU4_GENKASTR.InValue = rowData.Item("BETSU4_GENKASTR")
        txt_BETSU4_BAIKASTR.InValue = rowData.Item("BETSU4_BAIKASTR")
        txt_BETSU5_CODE.InValue = MyUtility.Str.StringRight(rowData.Item("BETSU5_CODE").ToString, 4)
        txt_BETSU5_NAME.InValue = MyUtility.clsUtil.nz(rowData.Item("BETSU5_NAME"), "").ToString
        txt_BETSU5_GENKASTR.InValue = rowData.Item("BETSU5_GENKASTR")
        txt_BETSU5_BAIKASTR.InValue = rowData.Item("BETSU5_BAIKASTR")
        txt_BETSU6_CODE.InValue = MyUtility.Str.StringRight(rowData.Item("BETSU6_CODE").ToString, 4)
        txt_BETSU6_NAME.InValue = MyUtility.clsUtil.nz(rowData.Item("BETSU6_NAME"), "").ToString
        txt_BETSU6_GENKASTR.InValue = rowData.Item("BETSU6_GENKASTR")
        txt_BETSU6_BAIKASTR.InValue = rowData.Item("BETSU6_BAIKASTR")

        ' TEKIYO takes three steps. It goes through nz with an empty-string argument and ToString,
        ' then through PrintOutToStringB with the arguments 14, a single space and "LEFT", and
        ' finally through Trim. Because Trim runs last, leading and trailing whitespace in the
        ' helper's result is removed before it reaches the box.
        txt_BETSU7_TEKIYO.InValue = MyUtility.Str.PrintOutToStringB(MyUtility.clsUtil.nz(rowData.Item("BETSU7_TEKIYO"), "").ToString, 14, " ", "LEFT").Trim

        txt_BETSU7_CODE.InValue = MyUtility.Str.StringRight(rowData.Item("BETSU7_CODE").ToString, 4)
        txt_BETSU7_NAME.InValue = MyUtility.clsUtil.nz(rowData.Item("BETSU7_NAME"), "").ToString
        txt_BETSU7_GENKASTR.InValue = rowData.Item("BETSU7_GENKASTR")
        txt_BETSU7_BAIKASTR.InValue = rowData.Item("BETSU7_BAIKASTR")
        txt_BETSU8_TEKIYO.InValue = MyUtility.Str.PrintOutToStringB(MyUtility.clsUtil.nz(rowData.Item("BETSU8_TEKIYO"), "").ToString, 14, " ", "LEFT").Trim
        txt_BETSU8_CODE.InValue = MyUtility.Str.StringRight(rowData.Item("BETSU8_CODE").ToString, 4)
        txt_BETSU8_NAME.InValue = MyUtility.clsUtil.nz(rowData.Item("BETSU8_NAME"), "").ToString
        txt_BETSU8_GENKASTR.InValue = rowData.Item("BETSU8_GENKASTR")
        txt_BETSU8_BAIKASTR.InValue = rowData.Item("BETSU8_BAIKASTR")
        txt_BETSU9_TEKIYO.InValue = MyUtility.Str.PrintOutToStringB(MyUtility.clsUtil.nz(rowData.Item("BETSU9_TEKIYO"), "").ToString, 14, " ", "LEFT").Trim
        txt_BETSU9_CODE.InValue = MyUtility.Str.StringRight(rowData.Item("BETSU9_CODE").ToString, 4)
        txt_BETSU9_NAME.InValue = MyUtility.clsUtil.nz(rowData.Item("BETSU9_NAME"), "").ToString
        txt_BETSU9_GENKASTR.InValue = rowData.Item("BETSU9_GENKASTR")
        txt_BETSU9_BAIKASTR.InValue = rowData.Item("BETSU9_BAIKASTR")
        ' Three LOT quantity and unit-price pairs load into numeric controls, raw and in order 1
        ' to 3.
        num_LOT1_SURYO.InValue = rowData.Item("LOT1_SURYO")
        num_LOT1_TANKA.InValue = rowData.Item("LOT1_TANKA")
        num_LOT2_SURYO.InValue = rowData.Item("LOT2_SURYO")
        num_LOT2_TANKA.InValue = rowData.Item("LOT2_TANKA")
        num_LOT3_SURYO.InValue = rowData.Item("LOT3_SURYO")
        num_LOT3_TANKA.InValue = rowData.Item("LOT3_TANKA")
        ' Each INSATSUHI entry puts SATSU into a text box and TANKA into a numeric control.
        txt_INSATSUHI1_SATSU.InValue = rowData.Item("INSATSUHI1_SATSU")
        num_INSATSUHI1_TANKA.InValue = rowData.Item("INSATSUHI1_TANKA")
        txt_INSATSUHI2_SATSU.InValue = rowData.Item("INSATSUHI2_SATSU")
        num_INSATSUHI2_TANKA.InValue = rowData.Item("INSATSUHI2_TANKA")
        ' The cost blocks run in this order: KAMINE, KAKO1 to KAKO8, KAMINE2 to KAMINE5, then
        ' KAKO9 to KAKO15. A KAMINE block has a code, a name, a text SURYO and numeric GENKA and
        ' MITSU. A KAKO block has the same fields without SURYO.
        txt_KAMINE_CODE.InValue = MyUtility.Str.StringRight(rowData.Item("KAMINE_CODE").ToString, 4)
        txt_KAMINE_NAME.InValue = rowData.Item("KAMINE_NAME")
        txt_KAMINE_SURYO.InValue = rowData.Item("KAMINE_SURYO")
        num_KAMINE_GENKA.InValue = rowData.Item("KAMINE_GENKA")
        num_KAMINE_MITSU.InValue = rowData.Item("KAMINE_MITSU")
        txt_KAKO1_CODE.InValue = MyUtility.Str.StringRight(rowData.Item("KAKO1_CODE").ToString, 4)
        txt_KAKO1_NAME.InValue = rowData.Item("KAKO1_NAME")
        num_KAKO1_GENKA.InValue = rowData.Item("KAKO1_GENKA")
        num_KAKO1_MITSU.InValue = rowData.Item("KAKO1_MITSU")
        txt_KAKO2_CODE.InValue = MyUtility.Str.StringRight(rowData.Item("KAKO2_CODE").ToString, 4)
        txt_KAKO2_NAME.InValue = rowData.Item("KAKO2_NAME")
        num_KAKO2_GENKA.InValue = rowData.Item("KAKO2_GENKA")
        num_KAKO2_MITSU.InValue = rowData.Item("KAKO2_MITSU")
        txt_KAKO3_CODE.InValue = MyUtility.Str.StringRight(rowData.Item("KAKO3_CODE").ToString, 4)
        txt_KAKO3_NAME.InValue = rowData.Item("KAKO3_NAME")
        num_KAKO3_GENKA.InValue = rowData.Item("KAKO3_GENKA")
        num_KAKO3_MITSU.InValue = rowData.Item("KAKO3_MITSU")
        txt_KAKO4_CODE.InValue = MyUtility.Str.StringRight(rowData.Item("KAKO4_CODE").ToString, 4)
        txt_KAKO4_NAME.InValue = rowData.Item("KAKO4_NAME")
        num_KAKO4_GENKA.InValue = rowData.Item("KAKO4_GENKA")
        num_KAKO4_MITSU.InValue = rowData.Item("KAKO4_MITSU")
        txt_KAKO5_CODE.InValue = MyUtility.Str.StringRight(rowData.Item("KAKO5_CODE").ToString, 4)
        txt_KAKO5_NAME.InValue = rowData.Item("KAKO5_NAME")
        num_KAKO5_GENKA.InValue = rowData.Item("KAKO5_GENKA")
        num_KAKO5_MITSU.InValue = rowData.Item("KAKO5_MITSU")
        txt_KAKO6_CODE.InValue = MyUtility.Str.StringRight(rowData.Item("KAKO6_CODE").ToString, 4)
        txt_KAKO6_NAME.InValue = rowData.Item("KAKO6_NAME")
        num_KAKO6_GENKA.InValue = rowData.Item("KAKO6_GENKA")
        num_KAKO6_MITSU.InValue = rowData.Item("KAKO6_MITSU")
        txt_KAKO7_CODE.InValue = MyUtility.Str.StringRight(rowData.Item("KAKO7_CODE").ToString, 4)
        txt_KAKO7_NAME.InValue = rowData.Item("KAKO7_NAME")
        num_KAKO7_GENKA.InValue = rowData.Item("KAKO7_GENKA")
        num_KAKO7_MITSU.InValue = rowData.Item("KAKO7_MITSU")
        txt_KAKO8_CODE.InValue = MyUtility.Str.StringRight(rowData.Item("KAKO8_CODE").ToString, 4)
        txt_KAKO8_NAME.InValue = rowData.Item("KAKO8_NAME")
        num_KAKO8_GENKA.InValue = rowData.Item("KAKO8_GENKA")
        num_KAKO8_MITSU.InValue = rowData.Item("KAKO8_MITSU")
        txt_KAMINE2_CODE.InValue = MyUtility.Str.StringRight(rowData.Item("KAMINE2_CODE").ToString, 4)
        txt_KAMINE2_NAME.InValue = rowData.Item("KAMINE2_NAME")
        txt_KAMINE2_SURYO.InValue = rowData.Item("KAMINE2_SURYO")
        num_KAMINE2_GENKA.InValue = rowData.Item("KAMINE2_GENKA")
        num_KAMINE2_MITSU.InValue = rowData.Item("KAMINE2_MITSU")
        txt_KAMINE3_CODE.InValue = MyUtility.Str.StringRight(rowData.Item("KAMINE3_CODE").ToString, 4)
        txt_KAMINE3_NAME.InValue = rowData.Item("KAMINE3_NAME")
        txt_KAMINE3_SURYO.InValue = rowData.Item("KAMINE3_SURYO")
        num_KAMINE3_GENKA.InValue = rowData.Item("KAMINE3_GENKA")
        num_KAMINE3_MITSU.InValue = rowData.Item("KAMINE3_MITSU")
        txt_KAMINE4_CODE.InValue = MyUtility.Str.StringRight(rowData.Item("KAMINE4_CODE").ToString, 4)
        txt_KAMINE4_NAME.InValue = rowData.Item("KAMINE4_NAME")
        txt_KAMINE4_SURYO.InValue = rowData.Item("KAMINE4_SURYO")
        num_KAMINE4_GENKA.InValue = rowData.Item("KAMINE4_GENKA")
        num_KAMINE4_MITSU.InValue = rowData.Item("KAMINE4_MITSU")
        txt_KAMINE5_CODE.InValue = MyUtility.Str.StringRight(rowData.Item("KAMINE5_CODE").ToString, 4)
        txt_KAMINE5_NAME.InValue = rowData.Item("KAMINE5_NAME")
        txt_KAMINE5_SURYO.InValue = rowData.Item("KAMINE5_SURYO")
        num_KAMINE5_GENKA.InValue = rowData.Item("KAMINE5_GENKA")
        num_KAMINE5_MITSU.InValue = rowData.Item("KAMINE5_MITSU")
        ' KAKO9 picks up the numbering from KAKO8 after the KAMINE2 to KAMINE5 blocks. Every block
        ' needs all of its columns present in the table.
        txt_KAKO9_CODE.InValue = MyUtility.Str.StringRight(rowData.Item("KAKO9_CODE").ToString, 4)
        txt_KAKO9_NAME.InValue = rowData.Item("KAKO9_NAME")
        num_KAKO9_GENKA.InValue = rowData.Item("KAKO9_GENKA")
        num_KAKO9_MITSU.InValue = rowData.Item("KAKO9_MITSU")
        txt_KAKO10_CODE.InValue = MyUtility.Str.StringRight(rowData.Item("KAKO10_CODE").ToString, 4)
        txt_KAKO10_NAME.InValue = rowData.Item("KAKO10_NAME")
        num_KAKO10_GENKA.InValue = rowData.Item("KAKO10_GENKA")
        num_KAKO10_MITSU.InValue = rowData.Item("KAKO10_MITSU")
        txt_KAKO11_CODE.InValue = MyUtility.Str.StringRight(rowData.Item("KAKO11_CODE").ToString, 4)
        txt_KAKO11_NAME.InValue = rowData.Item("KAKO11_NAME")
        num_KAKO11_GENKA.InValue = rowData.Item("KAKO11_GENKA")
        num_KAKO11_MITSU.InValue = rowData.Item("KAKO11_MITSU")
        txt_KAKO12_CODE.InValue = MyUtility.Str.StringRight(rowData.Item("KAKO12_CODE").ToString, 4)
        txt_KAKO12_NAME.InValue = rowData.Item("KAKO12_NAME")
        num_KAKO12_GENKA.InValue = rowData.Item("KAKO12_GENKA")
        num_KAKO12_MITSU.InValue = rowData.Item("KAKO12_MITSU")
        txt_KAKO13_CODE.InValue = MyUtility.Str.StringRight(rowData.Item("KAKO13_CODE").ToString, 4)
        txt_KAKO13_NAME.InValue = rowData.Item("KAKO13_NAME")
        num_KAKO13_GENKA.InValue = rowData.Item("KAKO13_GENKA")
        num_KAKO13_MITSU.InValue = rowData.Item("KAKO13_MITSU")
        txt_KAKO14_CODE.InValue = MyUtility.Str.StringRight(rowData.Item("KAKO14_CODE").ToString, 4)
        txt_KAKO14_NAME.InValue = rowData.Item("KAKO14_NAME")
        num_KAKO14_GENKA.InValue = rowData.Item("KAKO14_GENKA")
        num_KAKO14_MITSU.InValue = rowData.Item("KAKO14_MITSU")
        ' KAKO15 is the last block, which makes fifteen KAKO blocks and five KAMINE blocks loaded
        ' in total.
        txt_KAKO15_CODE.InValue = MyUtility.Str.StringRight(rowData.Item("KAKO15_CODE").ToString, 4)
        txt_KAKO15_NAME.InValue = rowData.Item("KAKO15_NAME")
        num_KAKO15_GENKA.InValue = rowData.Item("KAKO15_GENKA")
        num_KAKO15_MITSU.InValue = rowData.Item("KAKO15_MITSU")
    End Sub

#End Region

End Class
