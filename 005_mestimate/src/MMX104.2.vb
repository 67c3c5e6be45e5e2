' Sets the input rules and the look of the MMX104 form's entry controls in one overriding method,
' with one helper call per control chosen by the control's kind. SetTextFormat handles text boxes,
' SetNumberFormat handles the num_ boxes, and SetDateFormat or SetDateFormatDayOfWeekKihon handles
' the dte_ boxes. Code boxes are then right-aligned in groups, and two delivery boxes are made
' read-only and given the colours of lbl_M_SHNAME1. The method keeps no state of its own: every
' statement only sets properties on controls of the form, and no control's value is read or
' written.
Imports CommonControl.Format

Partial Public Class MMX104
    Inherits CommonForm.MasterForm

    ''' <summary>
    ''' As an Overrides of a CommonForm.MasterForm member, this runs when the base form calls
    ''' SetControlFormat, not by itself. Adding a new entry control to the form means adding its
    ''' helper call here. A code box also needs its MiddleRight line.
    ''' </summary>
    Protected Overrides Sub SetControlFormat()
        ' Code boxes follow one pattern: SetTextFormat with TextType.HankakuSuchi and True, then a
        ' MiddleRight alignment. The number argument differs per box: 4 here, 3 for txt_TNCODE, 5
        ' for txt_TKCODE and 6 for txt_SHCODE and the txt_M_SHCODE boxes.
        Call SetTextFormat(txt_INPUT_CODE, 4, TextType.HankakuSuchi, True)
        ' The alignment is set after SetTextFormat. If that call touches alignment, this later
        ' assignment is the one that takes effect.
        txt_INPUT_CODE.ContentAlignment = ContentAlignment.MiddleRight
        ' Every date box in this method is passed the same MySystem.Daykbn, so that one setting
        ' decides how all of them are set up. This box and dte_HACCHU_BI, dte_NOKI and
        ' dte_SHIAGE_YOTEI_BI use SetDateFormat; the rest use SetDateFormatDayOfWeekKihon.
        Call SetDateFormat(dte_MitsumoriYmd, MySystem.Daykbn)
        Call SetTextFormat(txt_Mitsumori_Id, 200, TextType.HanZenAll, False)
        ' In SetNumberFormat calls, the last argument matches the digits after the point in the
        ' first argument. For example, 9 and 999999 come with 0, while 9999999.99D and 99999.99D
        ' come with 2.
        Call SetNumberFormat(num_IdEda, 9, 0, 0)
        Call SetTextFormat(txt_TKCODE, 5, TextType.HankakuSuchi, True)
        txt_TKCODE.ContentAlignment = ContentAlignment.MiddleRight
        Call SetTextFormat(txt_SHCODE, 6, TextType.HankakuSuchi, True)
        ' Like the other code boxes in this method, this one uses MiddleRight.
        txt_SHCODE.ContentAlignment = ContentAlignment.MiddleRight
        ' Name and comment boxes use TextType.HanZenAll with False. Their numbers differ (80 for
        ' txt_TKNAME, 50 for txt_SHNAME), so each one has to be checked on its own rather than
        ' copied from a neighbour.
        Call SetTextFormat(txt_TKNAME, 80, TextType.HanZenAll, False)
        Call SetTextFormat(txt_SHNAME, 50, TextType.HanZenAll, False)
        Call SetDateFormat(dte_HACCHU_BI, MySystem.Daykbn)
        Call SetDateFormat(dte_NOKI, MySystem.Daykbn)
        Call SetTextFormat(txt_NOKI_COM, 10, TextType.HanZenAll, False)
        Call SetTextFormat(txt_TNCODE, 3, TextType.HankakuSuchi, True)
        txt_TNCODE.ContentAlignment = ContentAlignment.MiddleRight
        Call SetTextFormat(txt_SURYO_COM, 10, TextType.HanZenAll, False)
        ' num_SURYO_ATAI uses the same 999999 / 0 / 0 arguments as the num_LOT1..3_SURYO boxes. If
        ' one of these changes, the others are likely to need the same change.
        Call SetNumberFormat(num_SURYO_ATAI, 999999, 0, 0)
        ' The D suffix makes 9999999.99 a Decimal literal, so the value keeps exactly two
        ' fractional digits. A plain literal would be a Double.
        Call SetNumberFormat(num_TANKA, 9999999.99D, 0, 2)
        Call SetTextFormat(txt_SHIAGARI_SUNPOU, 40, TextType.HanZenAll, False)
        Call SetTextFormat(txt_KAMI_CODE1, 4, TextType.HankakuSuchi, True)
        Call SetTextFormat(txt_KAMI_NAME1, 50, TextType.HanZenAll, False)
        Call SetTextFormat(txt_KAMI_CODE2, 4, TextType.HankakuSuchi, True)
        Call SetTextFormat(txt_KAMI_NAME2, 50, TextType.HanZenAll, False)
        Call SetTextFormat(txt_SUNPOU_CODE1, 4, TextType.HankakuSuchi, True)
        Call SetTextFormat(txt_SUNPOU_NAME1, 40, TextType.HanZenAll, False)
        Call SetTextFormat(txt_SUNPOU_CODE2, 4, TextType.HankakuSuchi, True)
        Call SetTextFormat(txt_SUNPOU_NAME2, 40, TextType.HanZenAll, False)

        ' Each count box is paired with a HanZenAll comment box of 20 for free text beside the
        ' number.
        Call SetNumberFormat(num_TOSHI_MAISU1, 999999, 0, 0)
        Call SetTextFormat(txt_TOSHI_MAISU1_COM, 20, TextType.HanZenAll, False)
        Call SetNumberFormat(num_TOSHI_MAISU2, 999999, 0, 0)
        Call SetTextFormat(txt_TOSHI_MAISU2_COM, 20, TextType.HanZenAll, False)
        ' From here on, most dates use SetDateFormatDayOfWeekKihon rather than SetDateFormat. Both
        ' helpers receive MySystem.Daykbn.
        Call SetDateFormatDayOfWeekKihon(dte_YOSHI_NYUKA_BI, MySystem.Daykbn)
        Call SetTextFormat(txt_YOSHI_NYUKA_BI_COM, 20, TextType.HanZenAll, False)

        ' These four alignments are grouped after the format calls for the paper and size code
        ' boxes they belong to. The same format-then-align order is used for each later group.
        txt_KAMI_CODE1.ContentAlignment = ContentAlignment.MiddleRight
        txt_KAMI_CODE2.ContentAlignment = ContentAlignment.MiddleRight
        txt_SUNPOU_CODE1.ContentAlignment = ContentAlignment.MiddleRight
        txt_SUNPOU_CODE2.ContentAlignment = ContentAlignment.MiddleRight

        ' These 2-character boxes use TextType.HankakuSuchi with False. The 4-to-6-character code boxes
        ' use TextType.HankakuSuchi with True.
        Call SetTextFormat(txt_SAPPAN_KBN, 2, TextType.HankakuSuchi, False)
        ' txt_YAKITSUKE_COM sits between two 2-character boxes covered by the note above. Only its
        ' own arguments (20, HanZenAll, False) differ.
        Call SetTextFormat(txt_YAKITSUKE_COM, 20, TextType.HanZenAll, False)
        Call SetTextFormat(txt_YAKITSUKE_HAN, 2, TextType.HankakuSuchi, False)
        Call SetDateFormat(dte_SHIAGE_YOTEI_BI, MySystem.Daykbn)
        Call SetTextFormat(txt_SHIAGE_YOTEI_BI_COM, 10, TextType.HanZenAll, False)
        ' The OMOTE and URA groups are built from the same three calls with the same arguments: 2,
        ' 4 and 24. A change to one side should usually be mirrored on the other.
        Call SetTextFormat(txt_OMOTE_KAISATSU, 2, TextType.HankakuSuchi, False)
        Call SetTextFormat(txt_OMOTE_COLOR, 4, TextType.HankakuSuchi, True)
        Call SetTextFormat(txt_OMOTE_COLOR_COM, 24, TextType.HanZenAll, False)
        Call SetTextFormat(txt_URA_KAISATSU, 2, TextType.HankakuSuchi, False)
        Call SetTextFormat(txt_URA_COLOR, 4, TextType.HankakuSuchi, True)
        Call SetTextFormat(txt_URA_COLOR_COM, 24, TextType.HanZenAll, False)
        ' In the AFTER_ groups, the _ETC boxes take 10 and the _COM boxes take 30. J and X have
        ' only a _COM box, and the processor-name box takes 20.
        Call SetTextFormat(txt_AFTER_J_COM, 30, TextType.HanZenAll, False)
        Call SetTextFormat(txt_AFTER_F_ETC, 10, TextType.HanZenAll, False)
        Call SetTextFormat(txt_AFTER_F_COM, 30, TextType.HanZenAll, False)
        Call SetTextFormat(txt_AFTER_T_ETC, 10, TextType.HanZenAll, False)
        Call SetTextFormat(txt_AFTER_T_COM, 30, TextType.HanZenAll, False)
        Call SetTextFormat(txt_AFTER_D_ETC, 10, TextType.HanZenAll, False)
        Call SetTextFormat(txt_AFTER_D_COM, 30, TextType.HanZenAll, False)
        Call SetTextFormat(txt_AFTER_X_COM, 30, TextType.HanZenAll, False)
        Call SetTextFormat(txt_AFTER_KAKOSAKIMEI, 20, TextType.HanZenAll, False)
        Call SetTextFormat(txt_NOHIN_BASYO_ADR, 80, TextType.HanZenAll, False)
        ' The colours are copied from lbl_M_SHNAME1 at the moment this line runs. A later change
        ' to that label's colours is not followed by this box.
        txt_NOHIN_BASYO_ADR.ForeColor = lbl_M_SHNAME1.ForeColor
        txt_NOHIN_BASYO_ADR.BackColor = lbl_M_SHNAME1.BackColor
        ' These three assignments come after SetTextFormat, so they win over any colour or
        ' read-only state that call applies. Moving them above it could undo them.
        txt_NOHIN_BASYO_ADR.ReadOnly = True
        ' The two binding counts have different ceilings, 99999 and 9999. They are not
        ' interchangeable when copying a call.
        Call SetNumberFormat(num_KESSOKU_SU1, 99999, 0, 0)
        Call SetNumberFormat(num_KESSOKU_SU2, 9999, 0, 0)
        ' The six M_SHCODE boxes get the same arguments as txt_SHCODE (6, HankakuSuchi, True).
        ' Their MiddleRight lines follow after the CS_INFO group.
        Call SetTextFormat(txt_M_SHCODE1, 6, TextType.HankakuSuchi, True)
        Call SetTextFormat(txt_M_SHCODE2, 6, TextType.HankakuSuchi, True)
        Call SetTextFormat(txt_M_SHCODE3, 6, TextType.HankakuSuchi, True)
        Call SetTextFormat(txt_M_SHCODE4, 6, TextType.HankakuSuchi, True)
        Call SetTextFormat(txt_M_SHCODE5, 6, TextType.HankakuSuchi, True)
        Call SetTextFormat(txt_M_SHCODE6, 6, TextType.HankakuSuchi, True)

        ' CS_INFO1 to 3 share 99999 and CS_INFO5 uses 999999. CS_INFO4 is a text box, not a num_
        ' box, so it goes through SetTextFormat.
        Call SetNumberFormat(num_CS_INFO1, 99999, 0, 0)
        Call SetNumberFormat(num_CS_INFO2, 99999, 0, 0)
        Call SetNumberFormat(num_CS_INFO3, 99999, 0, 0)
        Call SetTextFormat(txt_CS_INFO4, 20, TextType.HanZenAll, False)
        Call SetNumberFormat(num_CS_INFO5, 999999, 0, 0)

        ' The right alignment for the six M_SHCODE boxes is applied here, after their
        ' SetTextFormat calls above.
        txt_M_SHCODE1.ContentAlignment = ContentAlignment.MiddleRight
        txt_M_SHCODE2.ContentAlignment = ContentAlignment.MiddleRight
        txt_M_SHCODE3.ContentAlignment = ContentAlignment.MiddleRight
        txt_M_SHCODE4.ContentAlignment = ContentAlignment.MiddleRight
        txt_M_SHCODE5.ContentAlignment = ContentAlignment.MiddleRight
        txt_M_SHCODE6.ContentAlignment = ContentAlignment.MiddleRight

        ' The ten BIKO boxes get identical arguments, one call each.
        Call SetTextFormat(txt_BIKO1, 40, TextType.HanZenAll, False)
        Call SetTextFormat(txt_BIKO2, 40, TextType.HanZenAll, False)
        Call SetTextFormat(txt_BIKO3, 40, TextType.HanZenAll, False)
        Call SetTextFormat(txt_BIKO4, 40, TextType.HanZenAll, False)
        Call SetTextFormat(txt_BIKO5, 40, TextType.HanZenAll, False)
        Call SetTextFormat(txt_BIKO6, 40, TextType.HanZenAll, False)
        Call SetTextFormat(txt_BIKO7, 40, TextType.HanZenAll, False)
        Call SetTextFormat(txt_BIKO8, 40, TextType.HanZenAll, False)
        Call SetTextFormat(txt_BIKO9, 40, TextType.HanZenAll, False)
        Call SetTextFormat(txt_BIKO10, 40, TextType.HanZenAll, False)

        ' The PRUP row and each KOTEI1 to KOTEI6 row are made of the same kinds of calls. Each
        ' KOTEI row is a code (4, HankakuSuchi, True), a name (50), a date and a comment (20);
        ' PRUP has only the date and the comment. Their end dates are set further down.
        Call SetDateFormatDayOfWeekKihon(dte_PRUP_BI, MySystem.Daykbn)
        Call SetTextFormat(txt_PRUP_COM, 20, TextType.HanZenAll, False)
        Call SetTextFormat(txt_KOTEI1_CODE, 4, TextType.HankakuSuchi, True)
        Call SetTextFormat(txt_KOTEI1_NAME, 50, TextType.HanZenAll, False)
        Call SetDateFormatDayOfWeekKihon(dte_KOTEI1_BI, MySystem.Daykbn)
        Call SetTextFormat(txt_KOTEI1_COM, 20, TextType.HanZenAll, False)
        Call SetTextFormat(txt_KOTEI2_CODE, 4, TextType.HankakuSuchi, True)
        Call SetTextFormat(txt_KOTEI2_NAME, 50, TextType.HanZenAll, False)
        Call SetDateFormatDayOfWeekKihon(dte_KOTEI2_BI, MySystem.Daykbn)
        Call SetTextFormat(txt_KOTEI2_COM, 20, TextType.HanZenAll, False)
        Call SetTextFormat(txt_KOTEI3_CODE, 4, TextType.HankakuSuchi, True)
        Call SetTextFormat(txt_KOTEI3_NAME, 50, TextType.HanZenAll, False)
        Call SetDateFormatDayOfWeekKihon(dte_KOTEI3_BI, MySystem.Daykbn)
        Call SetTextFormat(txt_KOTEI3_COM, 20, TextType.HanZenAll, False)
        Call SetTextFormat(txt_KOTEI4_CODE, 4, TextType.HankakuSuchi, True)
        Call SetTextFormat(txt_KOTEI4_NAME, 50, TextType.HanZenAll, False)
        Call SetDateFormatDayOfWeekKihon(dte_KOTEI4_BI, MySystem.Daykbn)
        Call SetTextFormat(txt_KOTEI4_COM, 20, TextType.HanZenAll, False)
        Call SetTextFormat(txt_KOTEI5_CODE, 4, TextType.HankakuSuchi, True)
        Call SetTextFormat(txt_KOTEI5_NAME, 50, TextType.HanZenAll, False)
        Call SetDateFormatDayOfWeekKihon(dte_KOTEI5_BI, MySystem.Daykbn)
        Call SetTextFormat(txt_KOTEI5_COM, 20, TextType.HanZenAll, False)
        Call SetTextFormat(txt_KOTEI6_CODE, 4, TextType.HankakuSuchi, True)
        Call SetTextFormat(txt_KOTEI6_NAME, 50, TextType.HanZenAll, False)
        Call SetDateFormatDayOfWeekKihon(dte_KOTEI6_BI, MySystem.Daykbn)
        Call SetTextFormat(txt_KOTEI6_COM, 20, TextType.HanZenAll, False)
        ' The delivery date uses the same weekday-style date helper as the process dates above.
        Call SetDateFormatDayOfWeekKihon(dte_NOHIN_BI, MySystem.Daykbn)
        Call SetTextFormat(txt_NOHIN_COM, 20, TextType.HanZenAll, False)
        ' txt_NOHIN_BASYO is a 4-character code box. Its name box below is read-only and coloured
        ' like the delivery address box, and its own alignment is set after the KOTEI codes.
        Call SetTextFormat(txt_NOHIN_BASYO, 4, TextType.HankakuSuchi, True)
        Call SetTextFormat(txt_NOHIN_BASYO_NAME, 80, TextType.HanZenAll, False)
        ' Same colour copy as for txt_NOHIN_BASYO_ADR. If lbl_M_SHNAME1 were styled differently,
        ' both read-only boxes would change together the next time this method runs.
        txt_NOHIN_BASYO_NAME.ForeColor = lbl_M_SHNAME1.ForeColor
        txt_NOHIN_BASYO_NAME.BackColor = lbl_M_SHNAME1.BackColor
        txt_NOHIN_BASYO_NAME.ReadOnly = True

        ' Right alignment for the six KOTEI code boxes, set after all their format calls.
        txt_KOTEI1_CODE.ContentAlignment = ContentAlignment.MiddleRight
        txt_KOTEI2_CODE.ContentAlignment = ContentAlignment.MiddleRight
        txt_KOTEI3_CODE.ContentAlignment = ContentAlignment.MiddleRight
        txt_KOTEI4_CODE.ContentAlignment = ContentAlignment.MiddleRight
        txt_KOTEI5_CODE.ContentAlignment = ContentAlignment.MiddleRight
        txt_KOTEI6_CODE.ContentAlignment = ContentAlignment.MiddleRight

        txt_NOHIN_BASYO.ContentAlignment = ContentAlignment.MiddleRight

        ' Each _END date uses the same helper and the same MySystem.Daykbn as its start date
        ' above. This keeps the start and end of each pair set up alike. A new process row needs
        ' both.
        Call SetDateFormatDayOfWeekKihon(dte_PRUP_BI_END, MySystem.Daykbn)
        Call SetDateFormatDayOfWeekKihon(dte_KOTEI1_BI_END, MySystem.Daykbn)
        Call SetDateFormatDayOfWeekKihon(dte_KOTEI2_BI_END, MySystem.Daykbn)
        Call SetDateFormatDayOfWeekKihon(dte_KOTEI3_BI_END, MySystem.Daykbn)
        Call SetDateFormatDayOfWeekKihon(dte_KOTEI4_BI_END, MySystem.Daykbn)
        Call SetDateFormatDayOfWeekKihon(dte_KOTEI5_BI_END, MySystem.Daykbn)
        Call SetDateFormatDayOfWeekKihon(dte_KOTEI6_BI_END, MySystem.Daykbn)

        ' LOT1 to LOT3 repeat the quantity and unit price arguments of num_SURYO_ATAI and
        ' num_TANKA: 999999 with 0 decimals, and 9999999.99D with 2.
        Call SetNumberFormat(num_LOT1_SURYO, 999999, 0, 0)
        Call SetNumberFormat(num_LOT1_TANKA, 9999999.99D, 0, 2)
        Call SetNumberFormat(num_LOT2_SURYO, 999999, 0, 0)
        Call SetNumberFormat(num_LOT2_TANKA, 9999999.99D, 0, 2)
        Call SetNumberFormat(num_LOT3_SURYO, 999999, 0, 0)
        Call SetNumberFormat(num_LOT3_TANKA, 9999999.99D, 0, 2)
        ' BETSU1 to BETSU6 each take four boxes: code, name, GENKASTR and BAIKASTR. BETSU7 to
        ' BETSU9 add a TEKIYO box of 14 in front.
        Call SetTextFormat(txt_BETSU1_CODE, 4, TextType.HankakuSuchi, True)
        Call SetTextFormat(txt_BETSU1_NAME, 20, TextType.HanZenAll, False)
        ' GENKASTR and BAIKASTR are set up as HanZenAll text boxes through SetTextFormat, not as
        ' num_ boxes. Whatever they hold is handled as text.
        Call SetTextFormat(txt_BETSU1_GENKASTR, 20, TextType.HanZenAll, False)
        Call SetTextFormat(txt_BETSU1_BAIKASTR, 20, TextType.HanZenAll, False)
        Call SetTextFormat(txt_BETSU2_CODE, 4, TextType.HankakuSuchi, True)
        Call SetTextFormat(txt_BETSU2_NAME, 20, TextType.HanZenAll, False)
        Call SetTextFormat(txt_BETSU2_GENKASTR, 20, TextType.HanZenAll, False)
        Call SetTextFormat(txt_BETSU2_BAIKASTR, 20, TextType.HanZenAll, False)
        Call SetTextFormat(txt_BETSU3_CODE, 4, TextType.HankakuSuchi, True)
        Call SetTextFormat(txt_BETSU3_NAME, 20, TextType.HanZenAll, False)
        Call SetTextFormat(txt_BETSU3_GENKASTR, 20, TextType.HanZenAll, False)
        Call SetTextFormat(txt_BETSU3_BAIKASTR, 20, TextType.HanZenAll, False)
        Call SetTextFormat(txt_BETSU4_CODE, 4, TextType.HankakuSuchi, True)
        Call SetTextFormat(txt_BETSU4_NAME, 20, TextType.HanZenAll, False)
        Call SetTextFormat(txt_BETSU4_GENKASTR, 20, TextType.HanZenAll, False)
        Call SetTextFormat(txt_BETSU4_BAIKASTR, 20, TextType.HanZenAll, False)
        Call SetTextFormat(txt_BETSU5_CODE, 4, TextType.HankakuSuchi, True)
        Call SetTextFormat(txt_BETSU5_NAME, 20, TextType.HanZenAll, False)
        Call SetTextFormat(txt_BETSU5_GENKASTR, 20, TextType.HanZenAll, False)
        Call SetTextFormat(txt_BETSU5_BAIKASTR, 20, TextType.HanZenAll, False)
        Call SetTextFormat(txt_BETSU6_CODE, 4, TextType.HankakuSuchi, True)
        Call SetTextFormat(txt_BETSU6_NAME, 20, TextType.HanZenAll, False)
        Call SetTextFormat(txt_BETSU6_GENKASTR, 20, TextType.HanZenAll, False)
        Call SetTextFormat(txt_BETSU6_BAIKASTR, 20, TextType.HanZenAll, False)
        ' The TEKIYO boxes exist only for rows 7 to 9, so this call has no counterpart in rows 1
        ' to 6.
        Call SetTextFormat(txt_BETSU7_TEKIYO, 14, TextType.HanZenAll, False)
        Call SetTextFormat(txt_BETSU7_CODE, 4, TextType.HankakuSuchi, True)
        Call SetTextFormat(txt_BETSU7_NAME, 20, TextType.HanZenAll, False)
        Call SetTextFormat(txt_BETSU7_GENKASTR, 20, TextType.HanZenAll, False)
        Call SetTextFormat(txt_BETSU7_BAIKASTR, 20, TextType.HanZenAll, False)
        Call SetTextFormat(txt_BETSU8_TEKIYO, 14, TextType.HanZenAll, False)
        Call SetTextFormat(txt_BETSU8_CODE, 4, TextType.HankakuSuchi, True)
        Call SetTextFormat(txt_BETSU8_NAME, 20, TextType.HanZenAll, False)
        Call SetTextFormat(txt_BETSU8_GENKASTR, 20, TextType.HanZenAll, False)
        Call SetTextFormat(txt_BETSU8_BAIKASTR, 20, TextType.HanZenAll, False)
        Call SetTextFormat(txt_BETSU9_TEKIYO, 14, TextType.HanZenAll, False)
        Call SetTextFormat(txt_BETSU9_CODE, 4, TextType.HankakuSuchi, True)
        Call SetTextFormat(txt_BETSU9_NAME, 20, TextType.HanZenAll, False)
        Call SetTextFormat(txt_BETSU9_GENKASTR, 20, TextType.HanZenAll, False)
        Call SetTextFormat(txt_BETSU9_BAIKASTR, 20, TextType.HanZenAll, False)


        ' Right alignment for all nine BETSU code boxes. The name, GENKASTR and BAIKASTR boxes
        ' keep whatever alignment SetTextFormat leaves.
        txt_BETSU1_CODE.ContentAlignment = ContentAlignment.MiddleRight
        txt_BETSU2_CODE.ContentAlignment = ContentAlignment.MiddleRight
        txt_BETSU3_CODE.ContentAlignment = ContentAlignment.MiddleRight
        txt_BETSU4_CODE.ContentAlignment = ContentAlignment.MiddleRight
        txt_BETSU5_CODE.ContentAlignment = ContentAlignment.MiddleRight
        txt_BETSU6_CODE.ContentAlignment = ContentAlignment.MiddleRight
        txt_BETSU7_CODE.ContentAlignment = ContentAlignment.MiddleRight
        txt_BETSU8_CODE.ContentAlignment = ContentAlignment.MiddleRight
        txt_BETSU9_CODE.ContentAlignment = ContentAlignment.MiddleRight

        ' The SATSU boxes are HanZenAll text of 8, not numbers. The paired TANKA boxes take
        ' 99999.99D, one digit fewer before the point than num_TANKA.
        Call SetTextFormat(txt_INSATSUHI1_SATSU, 8, TextType.HanZenAll, False)
        Call SetNumberFormat(num_INSATSUHI1_TANKA, 99999.99D, 0, 2)
        Call SetTextFormat(txt_INSATSUHI2_SATSU, 8, TextType.HanZenAll, False)
        Call SetNumberFormat(num_INSATSUHI2_TANKA, 99999.99D, 0, 2)
        ' A KAMINE row has a code, a name of 10, a SURYO box of 4 set up as HanZenAll text, and
        ' GENKA and MITSU numbers of 999999.99D with 2 decimals.
        Call SetTextFormat(txt_KAMINE_CODE, 4, TextType.HankakuSuchi, True)
        Call SetTextFormat(txt_KAMINE_NAME, 10, TextType.HanZenAll, False)
        Call SetTextFormat(txt_KAMINE_SURYO, 4, TextType.HanZenAll, False)
        Call SetNumberFormat(num_KAMINE_GENKA, 999999.99D, 0, 2)
        Call SetNumberFormat(num_KAMINE_MITSU, 999999.99D, 0, 2)
        ' KAKO1 to KAKO8 repeat one pattern: a code of 4, a name of 50, and GENKA and MITSU of
        ' 999999.99D with 2 decimals.
        Call SetTextFormat(txt_KAKO1_CODE, 4, TextType.HankakuSuchi, True)
        Call SetTextFormat(txt_KAKO1_NAME, 50, TextType.HanZenAll, False)
        Call SetNumberFormat(num_KAKO1_GENKA, 999999.99D, 0, 2)
        Call SetNumberFormat(num_KAKO1_MITSU, 999999.99D, 0, 2)
        Call SetTextFormat(txt_KAKO2_CODE, 4, TextType.HankakuSuchi, True)
        Call SetTextFormat(txt_KAKO2_NAME, 50, TextType.HanZenAll, False)
        Call SetNumberFormat(num_KAKO2_GENKA, 999999.99D, 0, 2)
        Call SetNumberFormat(num_KAKO2_MITSU, 999999.99D, 0, 2)
        Call SetTextFormat(txt_KAKO3_CODE, 4, TextType.HankakuSuchi, True)
        Call SetTextFormat(txt_KAKO3_NAME, 50, TextType.HanZenAll, False)
        Call SetNumberFormat(num_KAKO3_GENKA, 999999.99D, 0, 2)
        Call SetNumberFormat(num_KAKO3_MITSU, 999999.99D, 0, 2)
        Call SetTextFormat(txt_KAKO4_CODE, 4, TextType.HankakuSuchi, True)
        Call SetTextFormat(txt_KAKO4_NAME, 50, TextType.HanZenAll, False)
        Call SetNumberFormat(num_KAKO4_GENKA, 999999.99D, 0, 2)
        Call SetNumberFormat(num_KAKO4_MITSU, 999999.99D, 0, 2)
        Call SetTextFormat(txt_KAKO5_CODE, 4, TextType.HankakuSuchi, True)
        Call SetTextFormat(txt_KAKO5_NAME, 50, TextType.HanZenAll, False)
        Call SetNumberFormat(num_KAKO5_GENKA, 999999.99D, 0, 2)
        Call SetNumberFormat(num_KAKO5_MITSU, 999999.99D, 0, 2)
        Call SetTextFormat(txt_KAKO6_CODE, 4, TextType.HankakuSuchi, True)
        Call SetTextFormat(txt_KAKO6_NAME, 50, TextType.HanZenAll, False)
        Call SetNumberFormat(num_KAKO6_GENKA, 999999.99D, 0, 2)
        Call SetNumberFormat(num_KAKO6_MITSU, 999999.99D, 0, 2)
        Call SetTextFormat(txt_KAKO7_CODE, 4, TextType.HankakuSuchi, True)
        Call SetTextFormat(txt_KAKO7_NAME, 50, TextType.HanZenAll, False)
        Call SetNumberFormat(num_KAKO7_GENKA, 999999.99D, 0, 2)
        Call SetNumberFormat(num_KAKO7_MITSU, 999999.99D, 0, 2)
        Call SetTextFormat(txt_KAKO8_CODE, 4, TextType.HankakuSuchi, True)
        Call SetTextFormat(txt_KAKO8_NAME, 50, TextType.HanZenAll, False)
        Call SetNumberFormat(num_KAKO8_GENKA, 999999.99D, 0, 2)
        Call SetNumberFormat(num_KAKO8_MITSU, 999999.99D, 0, 2)

        ' This alignment block covers only KAMINE and KAKO1 to KAKO8. The later rows get their own
        ' block further down.
        txt_KAMINE_CODE.ContentAlignment = ContentAlignment.MiddleRight
        txt_KAKO1_CODE.ContentAlignment = ContentAlignment.MiddleRight
        txt_KAKO2_CODE.ContentAlignment = ContentAlignment.MiddleRight
        txt_KAKO3_CODE.ContentAlignment = ContentAlignment.MiddleRight
        txt_KAKO4_CODE.ContentAlignment = ContentAlignment.MiddleRight
        txt_KAKO5_CODE.ContentAlignment = ContentAlignment.MiddleRight
        txt_KAKO6_CODE.ContentAlignment = ContentAlignment.MiddleRight
        txt_KAKO7_CODE.ContentAlignment = ContentAlignment.MiddleRight
        txt_KAKO8_CODE.ContentAlignment = ContentAlignment.MiddleRight

        ' KAMINE2 to KAMINE5 copy KAMINE's arguments exactly, and KAKO9 onward copy KAKO1's.
        Call SetTextFormat(txt_KAMINE2_CODE, 4, TextType.HankakuSuchi, True)
        Call SetTextFormat(txt_KAMINE2_NAME, 10, TextType.HanZenAll, False)
        Call SetTextFormat(txt_KAMINE2_SURYO, 4, TextType.HanZenAll, False)
        Call SetNumberFormat(num_KAMINE2_GENKA, 999999.99D, 0, 2)
        Call SetNumberFormat(num_KAMINE2_MITSU, 999999.99D, 0, 2)
        Call SetTextFormat(txt_KAMINE3_CODE, 4, TextType.HankakuSuchi, True)
        Call SetTextFormat(txt_KAMINE3_NAME, 10, TextType.HanZenAll, False)
        Call SetTextFormat(txt_KAMINE3_SURYO, 4, TextType.HanZenAll, False)
        Call SetNumberFormat(num_KAMINE3_GENKA, 999999.99D, 0, 2)
        Call SetNumberFormat(num_KAMINE3_MITSU, 999999.99D, 0, 2)
        Call SetTextFormat(txt_KAMINE4_CODE, 4, TextType.HankakuSuchi, True)
        Call SetTextFormat(txt_KAMINE4_NAME, 10, TextType.HanZenAll, False)
        Call SetTextFormat(txt_KAMINE4_SURYO, 4, TextType.HanZenAll, False)
        Call SetNumberFormat(num_KAMINE4_GENKA, 999999.99D, 0, 2)
        Call SetNumberFormat(num_KAMINE4_MITSU, 999999.99D, 0, 2)
        Call SetTextFormat(txt_KAMINE5_CODE, 4, TextType.HankakuSuchi, True)
        Call SetTextFormat(txt_KAMINE5_NAME, 10, TextType.HanZenAll, False)
        Call SetTextFormat(txt_KAMINE5_SURYO, 4, TextType.HanZenAll, False)
        Call SetNumberFormat(num_KAMINE5_GENKA, 999999.99D, 0, 2)
        Call SetNumberFormat(num_KAMINE5_MITSU, 999999.99D, 0, 2)
        Call SetTextFormat(txt_KAKO9_CODE, 4, TextType.HankakuSuchi, True)
        Call SetTextFormat(txt_KAKO9_NAME, 50, TextType.HanZenAll, False)
        Call SetNumberFormat(num_KAKO9_GENKA, 999999.99D, 0, 2)
        Call SetNumberFormat(num_KAKO9_MITSU, 999999.99D, 0, 2)
        Call SetTextFormat(txt_KAKO10_CODE, 4, TextType.HankakuSuchi, True)
        Call SetTextFormat(txt_KAKO10_NAME, 50, TextType.HanZenAll, False)
        Call SetNumberFormat(num_KAKO10_GENKA, 999999.99D, 0, 2)
        Call SetNumberFormat(num_KAKO10_MITSU, 999999.99D, 0, 2)

        ' KAKO11 to KAKO15 continue the same four-call pattern. Their code boxes are aligned in
        ' the block below.
        Call SetTextFormat(txt_KAKO11_CODE, 4, TextType.HankakuSuchi, True)
        Call SetTextFormat(txt_KAKO11_NAME, 50, TextType.HanZenAll, False)
        Call SetNumberFormat(num_KAKO11_GENKA, 999999.99D, 0, 2)
        Call SetNumberFormat(num_KAKO11_MITSU, 999999.99D, 0, 2)

        Call SetTextFormat(txt_KAKO12_CODE, 4, TextType.HankakuSuchi, True)
        Call SetTextFormat(txt_KAKO12_NAME, 50, TextType.HanZenAll, False)
        Call SetNumberFormat(num_KAKO12_GENKA, 999999.99D, 0, 2)
        Call SetNumberFormat(num_KAKO12_MITSU, 999999.99D, 0, 2)

        Call SetTextFormat(txt_KAKO13_CODE, 4, TextType.HankakuSuchi, True)
        Call SetTextFormat(txt_KAKO13_NAME, 50, TextType.HanZenAll, False)
        Call SetNumberFormat(num_KAKO13_GENKA, 999999.99D, 0, 2)
        Call SetNumberFormat(num_KAKO13_MITSU, 999999.99D, 0, 2)

        Call SetTextFormat(txt_KAKO14_CODE, 4, TextType.HankakuSuchi, True)
        Call SetTextFormat(txt_KAKO14_NAME, 50, TextType.HanZenAll, False)
        Call SetNumberFormat(num_KAKO14_GENKA, 999999.99D, 0, 2)
        Call SetNumberFormat(num_KAKO14_MITSU, 999999.99D, 0, 2)

        Call SetTextFormat(txt_KAKO15_CODE, 4, TextType.HankakuSuchi, True)
        Call SetTextFormat(txt_KAKO15_NAME, 50, TextType.HanZenAll, False)
        Call SetNumberFormat(num_KAKO15_GENKA, 999999.99D, 0, 2)
        Call SetNumberFormat(num_KAKO15_MITSU, 999999.99D, 0, 2)

        ' Right alignment for the KAMINE2 to KAMINE5 and KAKO9 to KAKO15 code boxes, all set after
        ' their format calls.
        txt_KAMINE2_CODE.ContentAlignment = ContentAlignment.MiddleRight
        txt_KAMINE3_CODE.ContentAlignment = ContentAlignment.MiddleRight
        txt_KAMINE4_CODE.ContentAlignment = ContentAlignment.MiddleRight
        txt_KAMINE5_CODE.ContentAlignment = ContentAlignment.MiddleRight
        txt_KAKO9_CODE.ContentAlignment = ContentAlignment.MiddleRight
        txt_KAKO10_CODE.ContentAlignment = ContentAlignment.MiddleRight
        txt_KAKO11_CODE.ContentAlignment = ContentAlignment.MiddleRight
        txt_KAKO12_CODE.ContentAlignment = ContentAlignment.MiddleRight
        txt_KAKO13_CODE.ContentAlignment = ContentAlignment.MiddleRight
        txt_KAKO14_CODE.ContentAlignment = ContentAlignment.MiddleRight
        txt_KAKO15_CODE.ContentAlignment = ContentAlignment.MiddleRight

        ' txt_KAMI_CODE3 gets the same code-box setup as txt_KAMI_CODE1 and 2. Its alignment is
        ' applied right here instead of in the earlier group with those two.
        Call SetTextFormat(txt_KAMI_CODE3, 4, TextType.HankakuSuchi, True)
        Call SetTextFormat(txt_KAMI_NAME3, 50, TextType.HanZenAll, False)
        txt_KAMI_CODE3.ContentAlignment = ContentAlignment.MiddleRight

    End Sub

End Class
