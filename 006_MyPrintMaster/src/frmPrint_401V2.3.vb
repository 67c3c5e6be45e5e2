' Blanks the named placeholder cells of a VBReport7 report on this print form by writing an empty
' string into each one, so no value from an earlier print remains. SetPrintClear is the only
' routine in this part of frmPrint_401V2, which inherits CommonForm.PrintForm. It reads no input,
' checks no condition and shows no message. It goes through repCtrlV7 one cell at a time, under
' the same group headings as its inline comments.
Option Strict Off
Option Explicit On

Imports MyUtility
Imports AdvanceSoftware.VBReport7
Imports CommonForm

Partial Public Class frmPrint_401V2
    Inherits CommonForm.PrintForm

#Region "EXCEL Report関数"
    ''' <summary>
    ''' エラー表示せず、クリアする場合
    ''' </summary>
    Private Function SetPrintClear() As Boolean

        ' The function never assigns its result, so under Visual Basic rules every call returns
        ' False; all of its effect is on repCtrlV7. Every line has the same shape: the '**' string
        ' picks the cell by name and the two zeros are passed unchanged. Adding a field to the
        ' sheet means adding one more line here with the identical name string, including the
        ' leading asterisks.
        repCtrlV7.Cell("**帳票タイトル", 0, 0).Value = ""
        repCtrlV7.Cell("**担当者名", 0, 0).Value = ""
        repCtrlV7.Cell("**受注先名", 0, 0).Value = ""
        repCtrlV7.Cell("**商品名", 0, 0).Value = ""
        ' Quantity is kept as two cells, a text form and a numeric form. Both are cleared because
        ' blanking only one would leave, say, a previous 1000 printed beside an empty partner
        ' cell.
        repCtrlV7.Cell("**数量文字", 0, 0).Value = ""
        repCtrlV7.Cell("**数量数値", 0, 0).Value = ""

        ' Finished size is a single cell. Paper quality and print size each come as a numbered
        ' pair (１ and ２), and every cell in a pair must be cleared on its own.
        repCtrlV7.Cell("**仕上寸法", 0, 0).Value = ""
        '紙質・印刷寸法
        repCtrlV7.Cell("**紙質１", 0, 0).Value = ""
        repCtrlV7.Cell("**紙質２", 0, 0).Value = ""

        repCtrlV7.Cell("**印刷寸法１", 0, 0).Value = ""
        repCtrlV7.Cell("**印刷寸法２", 0, 0).Value = ""
        '通し数値
        repCtrlV7.Cell("**通し枚数実数", 0, 0).Value = ""
        ' The actual sheet count and the spare-included count each have a number cell and a text
        ' cell, so four writes are needed to blank both figures completely.
        repCtrlV7.Cell("**通し枚数実数文字", 0, 0).Value = ""

        repCtrlV7.Cell("**通し枚数予備入", 0, 0).Value = ""
        repCtrlV7.Cell("**通し枚数予備入文字", 0, 0).Value = ""
        '用紙入荷
        repCtrlV7.Cell("**用紙入荷月日曜日", 0, 0).Value = ""
        ' The arrival date is split into a month/day/weekday cell and a separate text cell, and
        ' both are emptied.
        repCtrlV7.Cell("**用紙入荷日文字", 0, 0).Value = ""
        '加工 自社
        repCtrlV7.Cell("**加工自社名", 0, 0).Value = ""
        ' From here on, the processing groups each hold a name cell, several operation cells and a
        ' remarks cell. A group is only fully blank once all of its cells are written, including
        ' the remarks at the end.
        repCtrlV7.Cell("**加工自社断裁", 0, 0).Value = ""
        repCtrlV7.Cell("**加工自社備考", 0, 0).Value = ""

        '加工 富士
        repCtrlV7.Cell("**加工富士名", 0, 0).Value = ""
        repCtrlV7.Cell("**加工富士他名", 0, 0).Value = ""
        repCtrlV7.Cell("**加工富士プレスコート引", 0, 0).Value = ""
        repCtrlV7.Cell("**加工富士ビニール引", 0, 0).Value = ""
        repCtrlV7.Cell("**加工富士PET用", 0, 0).Value = ""
        repCtrlV7.Cell("**加工富士備考", 0, 0).Value = ""
        '加工 トムソン
        repCtrlV7.Cell("**加工トムソン", 0, 0).Value = ""
        ' The Thomson group clears both its base cell and the 他名 cell, then the operation cells
        ' and remarks, matching the pattern of the other processing groups.
        repCtrlV7.Cell("**加工トムソン他名", 0, 0).Value = ""
        repCtrlV7.Cell("**加工トムソン抜", 0, 0).Value = ""
        repCtrlV7.Cell("**加工トムソン貼", 0, 0).Value = ""
        repCtrlV7.Cell("**加工トムソン貼自動手貼", 0, 0).Value = ""
        repCtrlV7.Cell("**加工トムソン備考", 0, 0).Value = ""
        '加工 大一
        repCtrlV7.Cell("**加工大一", 0, 0).Value = ""
        ' The 大一 group has the most operation cells of the processing groups. Each one is
        ' independent, so leaving any out would keep that single mark from the last print.
        repCtrlV7.Cell("**加工大一他名", 0, 0).Value = ""
        repCtrlV7.Cell("**加工大一折", 0, 0).Value = ""
        repCtrlV7.Cell("**加工大一穴明", 0, 0).Value = ""
        repCtrlV7.Cell("**加工大一断裁", 0, 0).Value = ""
        repCtrlV7.Cell("**加工大一ケイ入", 0, 0).Value = ""
        repCtrlV7.Cell("**加工大一角丸", 0, 0).Value = ""
        repCtrlV7.Cell("**加工大一抜", 0, 0).Value = ""
        repCtrlV7.Cell("**加工大一備考", 0, 0).Value = ""
        '加工 その他
        repCtrlV7.Cell("**加工その他", 0, 0).Value = ""
        repCtrlV7.Cell("**加工その他備考", 0, 0).Value = ""

        '加工 その他
        repCtrlV7.Cell("**その他丸", 0, 0).Value = ""
        repCtrlV7.Cell("**加工その他備考", 0, 0).Value = ""

        ' These four old/new die cells are cleared one by one, so whichever of them was filled
        ' last time becomes empty again.
        repCtrlV7.Cell("**トムソン旧版木型", 0, 0).Value = ""
        repCtrlV7.Cell("**トムソン旧版木型を改版", 0, 0).Value = ""
        repCtrlV7.Cell("**トムソン新版木型", 0, 0).Value = ""
        repCtrlV7.Cell("**トムソン旧版木型をそのまま", 0, 0).Value = ""
        '結束
        repCtrlV7.Cell("**結束数１", 0, 0).Value = ""
        ' Binding counts and product codes are numbered series (three and six cells). Every index
        ' is listed explicitly because each numbered name is a separate cell.
        repCtrlV7.Cell("**結束数２", 0, 0).Value = ""
        repCtrlV7.Cell("**結束数３", 0, 0).Value = ""
        repCtrlV7.Cell("**商品コード１", 0, 0).Value = ""
        repCtrlV7.Cell("**商品コード２", 0, 0).Value = ""
        repCtrlV7.Cell("**商品コード３", 0, 0).Value = ""
        repCtrlV7.Cell("**商品コード４", 0, 0).Value = ""
        repCtrlV7.Cell("**商品コード５", 0, 0).Value = ""
        repCtrlV7.Cell("**商品コード６", 0, 0).Value = ""
        repCtrlV7.Cell("**仕上見本", 0, 0).Value = ""

        'カートン寸法
        repCtrlV7.Cell("**カートン寸法１", 0, 0).Value = ""
        ' Carton size uses four numbered cells plus a comment cell and a pallet mark, all emptied
        ' together.
        repCtrlV7.Cell("**カートン寸法２", 0, 0).Value = ""
        repCtrlV7.Cell("**カートン寸法３", 0, 0).Value = ""
        repCtrlV7.Cell("**カートンコメント", 0, 0).Value = ""
        repCtrlV7.Cell("**カートン寸法４", 0, 0).Value = ""
        repCtrlV7.Cell("**カートンパレット丸", 0, 0).Value = ""

        'その他
        repCtrlV7.Cell("**発注日", 0, 0).Value = ""
        ' Order date, delivery date with its remark, and the person and customer codes are plain
        ' single cells.
        repCtrlV7.Cell("**納期", 0, 0).Value = ""
        repCtrlV7.Cell("**納期備考", 0, 0).Value = ""
        repCtrlV7.Cell("**担当者コード", 0, 0).Value = ""
        repCtrlV7.Cell("**得意先コード", 0, 0).Value = ""

        '製版関連
        repCtrlV7.Cell("**菊全", 0, 0).Value = ""
        ' The plate-making cells and the new-plate finish date are cleared in the same pass as
        ' everything else, so the whole sheet is reset in one call.
        repCtrlV7.Cell("**菊半", 0, 0).Value = ""
        repCtrlV7.Cell("**版区分", 0, 0).Value = ""
        repCtrlV7.Cell("**焼付山口製作所", 0, 0).Value = ""
        repCtrlV7.Cell("**焼付その他", 0, 0).Value = ""
        repCtrlV7.Cell("**焼付版", 0, 0).Value = ""

        '新版仕上予定日
        repCtrlV7.Cell("**新版仕上予定日曜日", 0, 0).Value = ""

        '印刷請求書仕様
        repCtrlV7.Cell("**置版", 0, 0).Value = ""
        ' The print spec cells for one side or two sides, and for front and back passes and
        ' colours, are each reset to an empty string.
        repCtrlV7.Cell("**片面刷", 0, 0).Value = ""
        repCtrlV7.Cell("**両面刷", 0, 0).Value = ""
        repCtrlV7.Cell("**単品", 0, 0).Value = ""
        repCtrlV7.Cell("**付合わせ", 0, 0).Value = ""
        repCtrlV7.Cell("**差しかえ", 0, 0).Value = ""
        repCtrlV7.Cell("**ドン天", 0, 0).Value = ""
        repCtrlV7.Cell("**表面回", 0, 0).Value = ""
        repCtrlV7.Cell("**表面刷色", 0, 0).Value = ""
        repCtrlV7.Cell("**裏面回", 0, 0).Value = ""
        repCtrlV7.Cell("**裏面刷色", 0, 0).Value = ""

        '注意事項1-10
        repCtrlV7.Cell("**注意事項１", 0, 0).Value = ""
        ' The notes series runs from １ to １０, and all ten cells are cleared by name.
        repCtrlV7.Cell("**注意事項２", 0, 0).Value = ""
        repCtrlV7.Cell("**注意事項３", 0, 0).Value = ""
        repCtrlV7.Cell("**注意事項４", 0, 0).Value = ""
        repCtrlV7.Cell("**注意事項５", 0, 0).Value = ""
        repCtrlV7.Cell("**注意事項６", 0, 0).Value = ""
        repCtrlV7.Cell("**注意事項７", 0, 0).Value = ""
        repCtrlV7.Cell("**注意事項８", 0, 0).Value = ""
        repCtrlV7.Cell("**注意事項９", 0, 0).Value = ""
        repCtrlV7.Cell("**注意事項１０", 0, 0).Value = ""

        '工程
        repCtrlV7.Cell("**印刷ＵＰ月日曜日", 0, 0).Value = ""
        ' The schedule is a print-up row followed by six process rows. Each row has a name, a
        ' month/day/weekday cell and a remarks cell, so six rows make eighteen writes after the
        ' print-up pair.
        repCtrlV7.Cell("**印刷ＵＰ備考", 0, 0).Value = ""
        repCtrlV7.Cell("**工程名１", 0, 0).Value = ""
        repCtrlV7.Cell("**工程１月日曜日", 0, 0).Value = ""
        repCtrlV7.Cell("**工程１備考", 0, 0).Value = ""
        repCtrlV7.Cell("**工程名２", 0, 0).Value = ""
        repCtrlV7.Cell("**工程２月日曜日", 0, 0).Value = ""
        repCtrlV7.Cell("**工程２備考", 0, 0).Value = ""
        repCtrlV7.Cell("**工程名３", 0, 0).Value = ""
        repCtrlV7.Cell("**工程３月日曜日", 0, 0).Value = ""
        repCtrlV7.Cell("**工程３備考", 0, 0).Value = ""
        repCtrlV7.Cell("**工程名４", 0, 0).Value = ""
        repCtrlV7.Cell("**工程４月日曜日", 0, 0).Value = ""
        repCtrlV7.Cell("**工程４備考", 0, 0).Value = ""
        repCtrlV7.Cell("**工程名５", 0, 0).Value = ""
        repCtrlV7.Cell("**工程５月日曜日", 0, 0).Value = ""
        repCtrlV7.Cell("**工程５備考", 0, 0).Value = ""
        repCtrlV7.Cell("**工程名６", 0, 0).Value = ""
        repCtrlV7.Cell("**工程６月日曜日", 0, 0).Value = ""
        repCtrlV7.Cell("**工程６備考", 0, 0).Value = ""

        ' The delivery date, its remark and the delivery place finish the schedule group.
        repCtrlV7.Cell("**納品日月日曜日", 0, 0).Value = ""
        repCtrlV7.Cell("**納品日備考", 0, 0).Value = ""
        repCtrlV7.Cell("**納品場所", 0, 0).Value = ""

        '単価
        repCtrlV7.Cell("**発注ロット１", 0, 0).Value = ""
        repCtrlV7.Cell("**発注ロット２", 0, 0).Value = ""
        repCtrlV7.Cell("**発注ロット３", 0, 0).Value = ""
        ' Each unit price is stored as an integer cell and a separate fraction cell. Both must be
        ' cleared: if only the integer were blanked, an old fraction would still print alone.
        repCtrlV7.Cell("**単価１整数", 0, 0).Value = ""
        repCtrlV7.Cell("**単価２整数", 0, 0).Value = ""
        repCtrlV7.Cell("**単価３整数", 0, 0).Value = ""
        repCtrlV7.Cell("**単価１少数", 0, 0).Value = ""
        repCtrlV7.Cell("**単価２少数", 0, 0).Value = ""
        repCtrlV7.Cell("**単価３少数", 0, 0).Value = ""

        '印刷請求書仕様
        repCtrlV7.Cell("**新版", 0, 0).Value = ""
        ' New-plate and old-plate marks are two separate cells, and both are blanked.
        repCtrlV7.Cell("**旧版", 0, 0).Value = ""

        ' Extra billing rows one to five have three cells each: remarks, purchase unit price and
        ' selling unit price.
        repCtrlV7.Cell("**別請求備考１", 0, 0).Value = ""
        repCtrlV7.Cell("**別請求入単価１", 0, 0).Value = ""
        repCtrlV7.Cell("**別請求売単価１", 0, 0).Value = ""

        repCtrlV7.Cell("**別請求備考２", 0, 0).Value = ""
        repCtrlV7.Cell("**別請求入単価２", 0, 0).Value = ""
        repCtrlV7.Cell("**別請求売単価２", 0, 0).Value = ""

        repCtrlV7.Cell("**別請求備考３", 0, 0).Value = ""
        repCtrlV7.Cell("**別請求入単価３", 0, 0).Value = ""
        repCtrlV7.Cell("**別請求売単価３", 0, 0).Value = ""

        repCtrlV7.Cell("**別請求備考４", 0, 0).Value = ""
        repCtrlV7.Cell("**別請求入単価４", 0, 0).Value = ""
        repCtrlV7.Cell("**別請求売単価４", 0, 0).Value = ""

        repCtrlV7.Cell("**別請求備考５", 0, 0).Value = ""
        repCtrlV7.Cell("**別請求入単価５", 0, 0).Value = ""
        repCtrlV7.Cell("**別請求売単価５", 0, 0).Value = ""

        ' Rows six and seven add a heading cell, so they take four writes each instead of three.
        repCtrlV7.Cell("**別請求見出６", 0, 0).Value = ""
        repCtrlV7.Cell("**別請求備考６", 0, 0).Value = ""
        repCtrlV7.Cell("**別請求入単価６", 0, 0).Value = ""
        repCtrlV7.Cell("**別請求売単価６", 0, 0).Value = ""

        repCtrlV7.Cell("**別請求見出７", 0, 0).Value = ""
        repCtrlV7.Cell("**別請求備考７", 0, 0).Value = ""
        repCtrlV7.Cell("**別請求入単価７", 0, 0).Value = ""
        repCtrlV7.Cell("**別請求売単価７", 0, 0).Value = ""

        ' Both printing-cost rows carry a name cell plus an integer and a fraction unit-price
        ' cell.
        repCtrlV7.Cell("**印刷費１", 0, 0).Value = ""
        repCtrlV7.Cell("**印刷費単価１整数", 0, 0).Value = ""
        repCtrlV7.Cell("**印刷費単価１少数", 0, 0).Value = ""
        repCtrlV7.Cell("**印刷費２", 0, 0).Value = ""
        repCtrlV7.Cell("**印刷費単価２整数", 0, 0).Value = ""
        repCtrlV7.Cell("**印刷費単価２少数", 0, 0).Value = ""

        '加工・自社
        repCtrlV7.Cell("**加工用紙業者", 0, 0).Value = ""
        ' The paper line under processing holds supplier and unit cells plus cost and estimate
        ' prices. Each price is split into integer and fraction cells, so it needs four price
        ' writes in total.
        repCtrlV7.Cell("**加工用紙単位", 0, 0).Value = ""
        repCtrlV7.Cell("**加工用紙原価単価整数", 0, 0).Value = ""
        repCtrlV7.Cell("**加工用紙原価単価少数", 0, 0).Value = ""
        repCtrlV7.Cell("**加工用紙見積単価整数", 0, 0).Value = ""
        repCtrlV7.Cell("**加工用紙見積単価少数", 0, 0).Value = ""

        ' Processing lines one to eight each take five writes: the name, the cost price integer
        ' and fraction, and the estimate price integer and fraction. That comes to forty cells for
        ' the eight lines.
        repCtrlV7.Cell("**加工１名称", 0, 0).Value = ""
        repCtrlV7.Cell("**加工１原価単価整数", 0, 0).Value = ""
        repCtrlV7.Cell("**加工１原価単価少数", 0, 0).Value = ""
        repCtrlV7.Cell("**加工１見積単価整数", 0, 0).Value = ""
        repCtrlV7.Cell("**加工１見積単価少数", 0, 0).Value = ""
        repCtrlV7.Cell("**加工２名称", 0, 0).Value = ""
        repCtrlV7.Cell("**加工２原価単価整数", 0, 0).Value = ""
        repCtrlV7.Cell("**加工２原価単価少数", 0, 0).Value = ""
        repCtrlV7.Cell("**加工２見積単価整数", 0, 0).Value = ""
        repCtrlV7.Cell("**加工２見積単価少数", 0, 0).Value = ""
        repCtrlV7.Cell("**加工３名称", 0, 0).Value = ""
        repCtrlV7.Cell("**加工３原価単価整数", 0, 0).Value = ""
        repCtrlV7.Cell("**加工３原価単価少数", 0, 0).Value = ""
        repCtrlV7.Cell("**加工３見積単価整数", 0, 0).Value = ""
        repCtrlV7.Cell("**加工３見積単価少数", 0, 0).Value = ""
        repCtrlV7.Cell("**加工４名称", 0, 0).Value = ""
        repCtrlV7.Cell("**加工４原価単価整数", 0, 0).Value = ""
        repCtrlV7.Cell("**加工４原価単価少数", 0, 0).Value = ""
        repCtrlV7.Cell("**加工４見積単価整数", 0, 0).Value = ""
        repCtrlV7.Cell("**加工４見積単価少数", 0, 0).Value = ""
        repCtrlV7.Cell("**加工５名称", 0, 0).Value = ""
        repCtrlV7.Cell("**加工５原価単価整数", 0, 0).Value = ""
        repCtrlV7.Cell("**加工５原価単価少数", 0, 0).Value = ""
        repCtrlV7.Cell("**加工５見積単価整数", 0, 0).Value = ""
        repCtrlV7.Cell("**加工５見積単価少数", 0, 0).Value = ""
        repCtrlV7.Cell("**加工６名称", 0, 0).Value = ""
        repCtrlV7.Cell("**加工６原価単価整数", 0, 0).Value = ""
        repCtrlV7.Cell("**加工６原価単価少数", 0, 0).Value = ""
        repCtrlV7.Cell("**加工６見積単価整数", 0, 0).Value = ""
        repCtrlV7.Cell("**加工６見積単価少数", 0, 0).Value = ""
        repCtrlV7.Cell("**加工７名称", 0, 0).Value = ""
        repCtrlV7.Cell("**加工７原価単価整数", 0, 0).Value = ""
        repCtrlV7.Cell("**加工７原価単価少数", 0, 0).Value = ""
        repCtrlV7.Cell("**加工７見積単価整数", 0, 0).Value = ""
        repCtrlV7.Cell("**加工７見積単価少数", 0, 0).Value = ""
        repCtrlV7.Cell("**加工８名称", 0, 0).Value = ""
        repCtrlV7.Cell("**加工８原価単価整数", 0, 0).Value = ""
        repCtrlV7.Cell("**加工８原価単価少数", 0, 0).Value = ""
        repCtrlV7.Cell("**加工８見積単価整数", 0, 0).Value = ""
        ' This is the last cell the routine clears. Any cell name not listed in this routine keeps
        ' whatever value it already had.
        repCtrlV7.Cell("**加工８見積単価少数", 0, 0).Value = ""

    End Function
#End Region

End Class
