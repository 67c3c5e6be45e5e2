' Writes one estimate's cost sheet into the named cells of an XlsxReport template. The header
' routine starts or advances a page for each source row. It fills that page's header fields, then
' calls the separate-billing helper once for each of nine fixed categories. The helper adds each
' category's 入金額 and 売金額 into two totals passed by reference from the caller. The detail routine
' writes one 用紙, 印刷 or 加工 line at a given row offset. All output goes through the repCtrl field,
' addressing cells by "**" keys with x and y offsets.
Imports CommonForm

Imports MyUtility
Imports MyInfo
Imports MySearch
Imports CommonForm.Utility.clsUtil
Imports FarPoint.Win.SpreadJ
Imports FarPoint.Win

Partial Public Class MMX102
    Inherits CommonForm.MasterFormWide

    ''' <summary>
    ''' Every routine here writes through this report control; cell names such as "**計算日" must exist
    ''' in the template, with y used as the repeated row offset.
    ''' </summary>
    Friend WithEvents repCtrl As AdvanceSoftware.VBReport7.Xlsx.XlsxReport

#Region "レポート"

    ''' <summary>
    ''' TotalIri and totalUri are never reset here, only added to through HeaderBetsu, so they
    ''' accumulate across every call until the caller clears them. iMain of 0 marks the first
    ''' record.
    ''' </summary>
    Private Sub Me_Report_GenkaList_Header(ByRef TotalIri As Decimal, ByRef totalUri As Decimal, dtRow As DataRow, iMain As Integer)

        ' The first record repeats onto the current page; each later record first calls Next(True)
        ' so its header lands on a fresh page.
        If iMain = 0 Then
            Me.repCtrl.Page.Repeat(1)
        Else
            Me.repCtrl.Page.Next(True)
            Me.repCtrl.Page.Repeat(1)
        End If

        ' 計算日時
        Me.repCtrl.Cell("**計算日", 0, 0).Value = Me_Report_YmdString(CInt(MyUtility.clsUtil.nz(dtRow("計算日"), 0)), True)
        ' 入力者
        Me.repCtrl.Cell("**担当者", 0, 0).Value = MyUtility.clsUtil.nz(dtRow("入力者名称"), "").ToString()
        '見積ＩＤ
        Me.repCtrl.Cell("**見積ID", 0, 0).Value = MyUtility.clsUtil.nz(dtRow("見積ＩＤ"), "").ToString()
        '印刷ＩＤ
        Me.repCtrl.Cell("**印刷ID", 0, 0).Value = MyUtility.clsUtil.nz(dtRow("印刷ＩＤ"), "").ToString()
        '印刷寸法
        Dim strInput As String = String.Empty
        ' Both dimensions are passed to PrintOutToStringB with width 5, a space fill and "RIGHT",
        ' then joined with the fixed " mm × " and " mm" text.
        strInput = strInput + MyUtility.Str.PrintOutToStringB(MyUtility.clsUtil.nz(dtRow("見出寸法１"), "").ToString(), 5, " ", "RIGHT")
        strInput = strInput + " mm × "
        strInput = strInput + MyUtility.Str.PrintOutToStringB(MyUtility.clsUtil.nz(dtRow("見出寸法２"), "").ToString(), 5, " ", "RIGHT")
        strInput = strInput + " mm"
        Me.repCtrl.Cell("**印刷寸法", 0, 0).Value = strInput
        '受注先名
        Me.repCtrl.Cell("**受注先名", 0, 0).Value = MyUtility.clsUtil.nz(dtRow("受注先名称"), "").ToString()
        ' Names whose UniLenB length is over 70 are set to 8 point. Both branches set the size
        ' explicitly, so each page gets a value decided by its own row.
        If MyUtility.Str.UniLenB(MyUtility.clsUtil.nz(dtRow("受注先名称"), "").ToString()) > 70 Then
            Me.repCtrl.Cell("**受注先名", 0, 0).Attr.FontPoint = 8
        Else
            Me.repCtrl.Cell("**受注先名", 0, 0).Attr.FontPoint = 10
        End If
        '受注品名
        Me.repCtrl.Cell("**受注品名", 0, 0).Value = MyUtility.clsUtil.nz(dtRow("受注品名"), "").ToString()
        '受注数量
        Me.repCtrl.Cell("**受注数量", 0, 0).Value = CDec(MyUtility.clsUtil.nz(dtRow("受注数量"), 0)).ToString("#,#")
        ' Each category name is spliced into column names (別請求_<name>_加工先名, _数量, _単価, _入金額, _売金額)
        ' and cell names, so the row and template must provide all of them. The call order changes
        ' no totals.
        Me_Report_GenkaList_HeaderBetsu(TotalIri, totalUri, "デザイン", dtRow)
        Me_Report_GenkaList_HeaderBetsu(TotalIri, totalUri, "版下", dtRow)
        Me_Report_GenkaList_HeaderBetsu(TotalIri, totalUri, "データ作成", dtRow)
        Me_Report_GenkaList_HeaderBetsu(TotalIri, totalUri, "製版", dtRow)
        Me_Report_GenkaList_HeaderBetsu(TotalIri, totalUri, "焼付", dtRow)
        Me_Report_GenkaList_HeaderBetsu(TotalIri, totalUri, "木型", dtRow)
        Me_Report_GenkaList_HeaderBetsu(TotalIri, totalUri, "予備１", dtRow)
        Me_Report_GenkaList_HeaderBetsu(TotalIri, totalUri, "予備２", dtRow)
        Me_Report_GenkaList_HeaderBetsu(TotalIri, totalUri, "予備３", dtRow)
        '備考
        Me.repCtrl.Cell("**備考", 0, 0).Value = MyUtility.clsUtil.nz(dtRow("備考"), "").ToString()

        '販売総額
        Me.repCtrl.Cell("**販売総額", 0, 0).Value = CDec(MyUtility.clsUtil.nz(dtRow("販売総額"), 0)).ToString("#,#")
        '生産総額
        Me.repCtrl.Cell("**生産総額", 0, 0).Value = CDec(MyUtility.clsUtil.nz(dtRow("生産総額"), 0)).ToString("#,#")

        '経費率
        If CDec(MyUtility.clsUtil.nz(dtRow("経費率"), 0)) = 0 Then
            ' A zero rate is shown blank rather than "0.00". Fields formatted with "#,#" get the
            ' same effect automatically, since that pattern renders 0 as an empty string, e.g. 0 →
            ' "" and 1234 → "1,234".
            Me.repCtrl.Cell("**経費率", 0, 0).Value = String.Empty
        Else
            Me.repCtrl.Cell("**経費率", 0, 0).Value = CDec(MyUtility.clsUtil.nz(dtRow("経費率"), 0)).ToString("#,0.00")
        End If


        '割数
        Me.repCtrl.Cell("**割数", 0, 0).Value = CDec(MyUtility.clsUtil.nz(dtRow("割数"), 0)).ToString("#,0.00")
        '営業管理費
        If CDec(MyUtility.clsUtil.nz(dtRow("営業管理費"), 0)) = 0 Then
            Me.repCtrl.Cell("**営業管理費", 0, 0).Value = String.Empty
        Else
            ' Unlike the two-decimal fields around it, this one keeps one decimal: 12.34 → "12.3".
            Me.repCtrl.Cell("**営業管理費", 0, 0).Value = CDec(MyUtility.clsUtil.nz(dtRow("営業管理費"), 0)).ToString("#,0.0")
        End If
        '運賃
        Me.repCtrl.Cell("**運賃", 0, 0).Value = CDec(MyUtility.clsUtil.nz(dtRow("運賃"), 0)).ToString("#,#")
        '販売単価
        If CDec(MyUtility.clsUtil.nz(dtRow("販売単価"), 0)) = 0 Then
            Me.repCtrl.Cell("**販売単価", 0, 0).Value = String.Empty
        Else
            Me.repCtrl.Cell("**販売単価", 0, 0).Value = CDec(MyUtility.clsUtil.nz(dtRow("販売単価"), 0)).ToString("#,0.00")
        End If
        '最終販売単価
        If CDec(MyUtility.clsUtil.nz(dtRow("最終販売単価"), 0)) = 0 Then
            Me.repCtrl.Cell("**最終販売単価", 0, 0).Value = String.Empty
        Else
            Me.repCtrl.Cell("**最終販売単価", 0, 0).Value = CDec(MyUtility.clsUtil.nz(dtRow("最終販売単価"), 0)).ToString("#,0.00")
        End If

        'g枚
        Me.repCtrl.Cell("**g枚", 0, 0).Value = CDec(MyUtility.clsUtil.nz(dtRow("グラム数１枚単位"), 0)).ToString("#,#")

        '最終総額合計
        Me.repCtrl.Cell("**最終総額合計", 0, 0).Value = CDec(MyUtility.clsUtil.nz(dtRow("最終総額合計"), 0)).ToString("#,#")

    End Sub

    ''' <summary>
    ''' レポート別請求ヘッダー表示作成部分
    ''' </summary>
    ''' <param name="TotalIri">販売</param>
    ''' <param name="totalUri">生産</param>
    ''' <param name="targetColumn">対象名称</param>
    ''' <param name="dtRow">データテーブル行</param>
    ''' <remarks></remarks>
    Private Sub Me_Report_GenkaList_HeaderBetsu(ByRef TotalIri As Decimal, ByRef TotalUri As Decimal, targetColumn As String, ByVal dtRow As DataRow)

        '別請求種類名 =====================================
        '予備１，２，３以外の場合表示しない
        If targetColumn = "予備１" Or targetColumn = "予備２" Or targetColumn = "予備３" Then
            ' Only the three 予備 rows read a _種類 column and write a type-name cell. The other six
            ' categories never access that column.
            Me.repCtrl.Cell("**別請求" + targetColumn, 0, 0).Value = MyUtility.clsUtil.nz(dtRow("別請求_" + targetColumn + "_種類"), "").ToString()
        End If


        '別請求加工先名 =====================================
        '加工先名
        Me.repCtrl.Cell("**別請求加工先名" + targetColumn, 0, 0).Value = MyUtility.clsUtil.nz(dtRow("別請求_" + targetColumn + "_加工先名"), "").ToString()

        ' A category counts as empty only when the trimmed 加工先名 is blank and all four amounts are
        ' zero; nulls count as "" or 0 through nz.
        Dim isEmpty As Boolean = False
        If MyUtility.clsUtil.nz(dtRow("別請求_" + targetColumn + "_加工先名"), "").ToString().Trim.Length = 0 _
        AndAlso CDec(MyUtility.clsUtil.nz(dtRow("別請求_" + targetColumn + "_数量"), 0)) = 0 _
        AndAlso CDec(MyUtility.clsUtil.nz(dtRow("別請求_" + targetColumn + "_単価"), 0)) = 0 _
        AndAlso CDec(MyUtility.clsUtil.nz(dtRow("別請求_" + targetColumn + "_入金額"), 0)) = 0 _
        AndAlso CDec(MyUtility.clsUtil.nz(dtRow("別請求_" + targetColumn + "_売金額"), 0)) = 0 Then
            isEmpty = True
        End If

        ' For an empty category the "#,#" pattern blanks every zero. Otherwise "#,0" is used, so a
        ' partly filled row shows its zeros: 加工先名 set with 単価 0 prints "0" instead of a blank.
        If isEmpty Then
            '数量
            Me.repCtrl.Cell("**別請求数量" + targetColumn, 0, 0).Value = CDec(MyUtility.clsUtil.nz(dtRow("別請求_" + targetColumn + "_数量"), 0)).ToString("#,#")
            '単価
            Me.repCtrl.Cell("**別請求単価" + targetColumn, 0, 0).Value = CDec(MyUtility.clsUtil.nz(dtRow("別請求_" + targetColumn + "_単価"), 0)).ToString("#,#")
            '入金額
            Me.repCtrl.Cell("**別請求入金額" + targetColumn, 0, 0).Value = CDec(MyUtility.clsUtil.nz(dtRow("別請求_" + targetColumn + "_入金額"), 0)).ToString("#,#")
            '売金額
            Me.repCtrl.Cell("**別請求売金額" + targetColumn, 0, 0).Value = CDec(MyUtility.clsUtil.nz(dtRow("別請求_" + targetColumn + "_売金額"), 0)).ToString("#,#")
        Else
            '数量
            Me.repCtrl.Cell("**別請求数量" + targetColumn, 0, 0).Value = CDec(MyUtility.clsUtil.nz(dtRow("別請求_" + targetColumn + "_数量"), 0)).ToString("#,0")
            '単価
            Me.repCtrl.Cell("**別請求単価" + targetColumn, 0, 0).Value = CDec(MyUtility.clsUtil.nz(dtRow("別請求_" + targetColumn + "_単価"), 0)).ToString("#,0")
            '入金額
            Me.repCtrl.Cell("**別請求入金額" + targetColumn, 0, 0).Value = CDec(MyUtility.clsUtil.nz(dtRow("別請求_" + targetColumn + "_入金額"), 0)).ToString("#,0")
            '売金額
            Me.repCtrl.Cell("**別請求売金額" + targetColumn, 0, 0).Value = CDec(MyUtility.clsUtil.nz(dtRow("別請求_" + targetColumn + "_売金額"), 0)).ToString("#,0")
        End If
        ' The totals grow whether or not the category is empty, since an empty one adds exactly
        ' zero.
        TotalIri += CDec(MyUtility.clsUtil.nz(dtRow("別請求_" + targetColumn + "_入金額"), 0))
        TotalUri += CDec(MyUtility.clsUtil.nz(dtRow("別請求_" + targetColumn + "_売金額"), 0))
    End Sub

    ''' <summary>
    ''' tmpCy is the y offset given to every Cell call, so each call fills one repeated line. A
    ''' targetInfo other than the three cases writes nothing.
    ''' </summary>
    Private Sub Me_Report_GenkaList_Detail(tmpCy As Integer, dtRow As DataRow, targetInfo As String)
        '販売単価計　（入金額計、売金額計、総金額計を除いて計算する）
        Dim TotalHanbai As Decimal = 0
        Dim strInput As String = String.Empty


        ' The 印刷 and 加工 branches read the same columns (加工印刷名, 要素１, 要素２, 売単価, 入金額, 売金額); they
        ' differ only in the cell names and so in the report area they fill.
        Select Case targetInfo
            Case "用紙"
                Me.repCtrl.Cell("**品名", 0, tmpCy).Value = MyUtility.clsUtil.nz(dtRow("紙名"), "").ToString() '品名
                ' A zero weight leaves the cell blank. Any other weight keeps one decimal, e.g.
                ' 1234.56 → "1,234.6".
                If CDec(MyUtility.clsUtil.nz(dtRow("重さ"), 0)) = 0 Then '重さ
                    Me.repCtrl.Cell("**重さ", 0, tmpCy).Value = "" 'g
                Else
                    Me.repCtrl.Cell("**重さ", 0, tmpCy).Value = CDec(MyUtility.clsUtil.nz(dtRow("重さ"), 0)).ToString("#,0.0") 'g
                End If

                If CDec(MyUtility.clsUtil.nz(dtRow("入単価１キロ"), 0)) = 0 Then 'kg入単価
                    Me.repCtrl.Cell("**kg入単価", 0, tmpCy).Value = ""
                Else
                    Me.repCtrl.Cell("**kg入単価", 0, tmpCy).Value = CDec(MyUtility.clsUtil.nz(dtRow("入単価１キロ"), 0)).ToString("#,0.00")
                    'kg入単価
                End If
                If CDec(MyUtility.clsUtil.nz(dtRow("売単価１キロ"), 0)) = 0 Then 'kg売単価
                    Me.repCtrl.Cell("**kg売単価", 0, tmpCy).Value = ""
                Else
                    Me.repCtrl.Cell("**kg売単価", 0, tmpCy).Value = CDec(MyUtility.clsUtil.nz(dtRow("売単価１キロ"), 0)).ToString("#,0.00")
                    'kg売単価
                End If
                Me.repCtrl.Cell("**束枚数", 0, tmpCy).Value = CDec(MyUtility.clsUtil.nz(dtRow("束枚数"), 0)).ToString("#,#") '束枚数
                ' The 切数 cell is filled from the 切数２ column.
                Me.repCtrl.Cell("**切数", 0, tmpCy).Value = CDec(MyUtility.clsUtil.nz(dtRow("切数２"), 0)).ToString("#,#") '切数
                strInput = ""
                ' A zero count still prints the 丁 unit, using a fixed blank-padded string.
                ' Otherwise the count is formatted with two decimals and padded by
                ' PrintOutToStringB to width 6 before " 丁 ", e.g. 2 → "2.00".
                If CDec(MyUtility.clsUtil.nz(dtRow("丁数"), 0)) = 0 Then '丁数
                    strInput = "        丁 "
                Else
                    strInput = MyUtility.Str.PrintOutToStringB(CDec(MyUtility.clsUtil.nz(dtRow("丁数"), 0)).ToString("#,0.00"), 6, " ", "RIGHT") + " 丁 "
                End If
                Me.repCtrl.Cell("**丁数", 0, tmpCy).Value = strInput '丁数
                Me.repCtrl.Cell("**通し枚数", 0, tmpCy).Value = CDec(MyUtility.clsUtil.nz(dtRow("通し枚数"), 0)).ToString("#,#") '通し枚数
                Me.repCtrl.Cell("**予備枚数", 0, tmpCy).Value = CDec(MyUtility.clsUtil.nz(dtRow("予備数"), 0)).ToString("#,#") '予備枚数

                ' The 全紙枚数 cell is filled from the 全紙枚数重さ column.
                Me.repCtrl.Cell("**全紙枚数", 0, tmpCy).Value = CDec(MyUtility.clsUtil.nz(dtRow("全紙枚数重さ"), 0)).ToString("#,#") '全紙枚数
                '入単価
                If CDec(MyUtility.clsUtil.nz(dtRow("入単価"), 0)) = 0 Then
                    Me.repCtrl.Cell("**用紙入単価", 0, tmpCy).Value = ""
                Else
                    Me.repCtrl.Cell("**用紙入単価", 0, tmpCy).Value = CDec(MyUtility.clsUtil.nz(dtRow("入単価"), 0)).ToString("#,0.00")

                    '用紙入単価
                End If
                If CDec(MyUtility.clsUtil.nz(dtRow("売単価"), 0)) = 0 Then
                    Me.repCtrl.Cell("**用紙売単価", 0, tmpCy).Value = ""
                Else
                    Me.repCtrl.Cell("**用紙売単価", 0, tmpCy).Value = CDec(MyUtility.clsUtil.nz(dtRow("売単価"), 0)).ToString("#,0.00")
                    '用紙売単価
                End If
                ' The amount is prefixed with "入 " after padding to width 11. Because "#,#"
                ' renders zero as an empty string, a zero amount leaves only the prefix and the
                ' padding.
                strInput = "入 " + MyUtility.Str.PrintOutToStringB(CDec(MyUtility.clsUtil.nz(dtRow("入金額"), 0)).ToString("#,#"), 11, " ", "RIGHT")

                Me.repCtrl.Cell("**用紙入金額", 0, tmpCy).Value = strInput
                '入金額
                strInput = "売 " + MyUtility.Str.PrintOutToStringB(CDec(MyUtility.clsUtil.nz(dtRow("売金額"), 0)).ToString("#,#"), 11, " ", "RIGHT")

                Me.repCtrl.Cell("**用紙売金額", 0, tmpCy).Value = strInput '売金額
            Case "印刷"
                Me.repCtrl.Cell("**印刷工程名称", 0, tmpCy).Value = MyUtility.clsUtil.nz(dtRow("加工印刷名"), "").ToString() '工程名称
                Me.repCtrl.Cell("**印刷工程重さ", 0, tmpCy).Value = CDec(MyUtility.clsUtil.nz(dtRow("要素１"), 0)).ToString("#,#") '工程重さ
                Me.repCtrl.Cell("**印刷工程数量", 0, tmpCy).Value = CDec(MyUtility.clsUtil.nz(dtRow("要素２"), 0)).ToString("#,#") '工程数量

                If CDec(MyUtility.clsUtil.nz(dtRow("売単価"), 0)) = 0 Then
                    Me.repCtrl.Cell("**印刷工程単価", 0, tmpCy).Value = "" '単価
                Else
                    Me.repCtrl.Cell("**印刷工程単価", 0, tmpCy).Value = CDec(MyUtility.clsUtil.nz(dtRow("売単価"), 0)).ToString("#,0.00") '単価
                End If
                ' In the process lines, a zero 入金額 goes through "#,#" and so prints nothing after
                ' the padding. A non-zero one keeps two decimals, e.g. 1500 → "1,500.00".
                If CDec(MyUtility.clsUtil.nz(dtRow("入金額"), 0)) = 0 Then
                    strInput = "入 " + MyUtility.Str.PrintOutToStringB(CDec(MyUtility.clsUtil.nz(dtRow("入金額"), 0)).ToString("#,#"), 11, " ", "RIGHT")
                Else
                    strInput = "入 " + MyUtility.Str.PrintOutToStringB(CDec(MyUtility.clsUtil.nz(dtRow("入金額"), 0)).ToString("#,0.00"), 11, " ", "RIGHT")
                End If

                Me.repCtrl.Cell("**印刷工程入金額", 0, tmpCy).Value = strInput '入金額
                ' 売金額 always uses the whole-number "#,#" pattern, so it can show fewer decimals
                ' than the 入金額 cell beside it.
                strInput = "売 " + MyUtility.Str.PrintOutToStringB(CDec(MyUtility.clsUtil.nz(dtRow("売金額"), 0)).ToString("#,#"), 11, " ", "RIGHT")

                Me.repCtrl.Cell("**印刷工程売金額", 0, tmpCy).Value = strInput '売金額
            ' Mirrors the 印刷 branch, including the zero handling of 単価 and 入金額, but writes to the
            ' 加工程 cells.
            Case "加工"
                Me.repCtrl.Cell("**加工程名称", 0, tmpCy).Value = MyUtility.clsUtil.nz(dtRow("加工印刷名"), "").ToString() '工程名称
                Me.repCtrl.Cell("**加工程重さ", 0, tmpCy).Value = CDec(MyUtility.clsUtil.nz(dtRow("要素１"), 0)).ToString("#,#") '工程重さ
                Me.repCtrl.Cell("**加工程数量", 0, tmpCy).Value = CDec(MyUtility.clsUtil.nz(dtRow("要素２"), 0)).ToString("#,#") '工程数量
                If CDec(MyUtility.clsUtil.nz(dtRow("売単価"), 0)) = 0 Then
                    Me.repCtrl.Cell("**加工程単価", 0, tmpCy).Value = ""  '単価
                Else
                    Me.repCtrl.Cell("**加工程単価", 0, tmpCy).Value = CDec(MyUtility.clsUtil.nz(dtRow("売単価"), 0)).ToString("#,0.00")   '単価
                End If

                If CDec(MyUtility.clsUtil.nz(dtRow("入金額"), 0)) = 0 Then
                    strInput = "入 " + MyUtility.Str.PrintOutToStringB(CDec(MyUtility.clsUtil.nz(dtRow("入金額"), 0)).ToString("#,#"), 11, " ", "RIGHT")
                Else
                    strInput = "入 " + MyUtility.Str.PrintOutToStringB(CDec(MyUtility.clsUtil.nz(dtRow("入金額"), 0)).ToString("#,0.00"), 11, " ", "RIGHT")
                End If

                Me.repCtrl.Cell("**加工程入金額", 0, tmpCy).Value = strInput '入金額
                strInput = "売 " + MyUtility.Str.PrintOutToStringB(CDec(MyUtility.clsUtil.nz(dtRow("売金額"), 0)).ToString("#,#"), 11, " ", "RIGHT")

                Me.repCtrl.Cell("**加工程売金額", 0, tmpCy).Value = strInput '売金額
        End Select

    End Sub


#End Region

End Class
