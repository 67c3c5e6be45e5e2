' A modal dialog that finds an existing cost-calculation record by input person, calculation date,
' estimate ID and branch number, and hands that record's management number back to the caller. The
' caller sets ParaSyain, ParaYmd and ParaMitsumoriID before showing the form. Form_Load copies
' these values into the inputs and runs the same lookup that Enter on the branch field triggers.
' Each lookup first empties the result fields through Clear and then fills them from the first
' matching row. Copy returns OK and exposes the number through CopyKanriNo only when a record was
' found, and Close returns Cancel.
Imports MySqlDB
Imports MyMessage
Imports MyUtility
Imports CommonControl
Imports MySearch
Imports FormLauncher

Public Class frmCopyGenka

    Inherits CommonForm.CustomForm

#Region "<< Properties >>"
    ''' <summary>
    ''' This is set only by a successful Copy, so it stays Nothing when the dialog is cancelled.
    ''' </summary>
    Private _copyKanriNo As String
    Private _ParaSyainCode As Integer
    Private _ParaMitsumoriID As String
    Private _ParaYmd As Integer

    Public Property ParaSyain() As Integer
        Get
            Return _ParaSyainCode
        End Get
        Set(ByVal value As Integer)
            _ParaSyainCode = value
        End Set
    End Property
    Public Property ParaYmd() As Integer
        Get
            Return _ParaYmd
        End Get
        Set(ByVal value As Integer)
            _ParaYmd = value
        End Set
    End Property
    Public Property ParaMitsumoriID() As String
        Get
            Return _ParaMitsumoriID
        End Get
        Set(ByVal value As String)
            _ParaMitsumoriID = value
        End Set
    End Property
    Public ReadOnly Property CopyKanriNo() As String
        Get
            Return _copyKanriNo
        End Get
    End Property
#End Region

#Region "<< Constructor >>"
#End Region

#Region "<<< Key Events >>>"
    ''' <summary>
    ''' F3 and F9 act as shortcuts for Copy and Close, but only while that button is visible and
    ''' enabled. The handlers are called with Nothing arguments, which neither of them reads.
    ''' </summary>
    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown


        Select Case e.KeyCode

            Case Windows.Forms.Keys.F3
                With btnCopy
                    If .Visible = True AndAlso .Enabled = True Then
                        btnCopy_Click(Nothing, Nothing)
                    End If
                End With

            Case Windows.Forms.Keys.F9
                With btnClose
                    If .Visible = True AndAlso .Enabled = True Then
                        btnClose_Click(Nothing, Nothing)
                    End If
                End With

        End Select

    End Sub
#End Region

#Region "<< ロードイベント >>"

    Private Sub Form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            '各種設定値を保持
            Me.ColorInfo = Launcher.ColorInfo
            Me.MySystem = Launcher.MySystem

            ' 各種初期化処理
            Me.InitializeForm()

        Catch ex As Exception

            MyMessage.MessageManager.ExceptionMsg(ex)

        End Try

        ' Clear sits outside the Try, so it runs even when initialization threw.
        Call Clear()


        ' The input code is limited to 4 half-width digits and is right-aligned.
        Format.SetTextFormat(txt_InputCode, 4, Format.TextType.HankakuSuchi, True)
        txt_InputCode.ContentAlignment = ContentAlignment.MiddleRight

        Format.SetDateFormat(dte_MitsumoriYmd, Me.MySystem.Daykbn, False)

        Format.SetTextFormat(txt_Mitsumori_Id, 40, Format.TextType.HankakuEiSu, False)
        Format.SetNumberFormat(num_IdEda, 9, 0, 0)

        dsp_InputName.InValue = String.Empty
        txt_Mitsumori_Id.InValue = String.Empty
        num_IdEda.InValue = String.Empty


        '入力者
        txt_InputCode.InValue = _ParaSyainCode
        '計算日
        dte_MitsumoriYmd.InValue = _ParaYmd.ToString

        ' Setting InValue in code does not move focus, so the Leave handler is called directly to
        ' show the preset employee's name.
        txt_InputCode_Leave(Nothing, Nothing)

        '見積Id
        txt_Mitsumori_Id.InValue = _ParaMitsumoriID

        '見積ID枝番
        num_IdEda.InValue = 0
        ' This runs the header lookup straight away, so the dialog opens showing the record for
        ' the caller's ID with branch 0.
        num_IdEda_EnterKeyDown(Nothing)

    End Sub
#End Region

#Region "<< Grid Events >>"
#End Region

#Region "<< Function >>"

    ''' <summary>
    ''' クリア
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Clear()

        dsp_JuchuName.InValue = String.Empty
        dsp_JuchuhinName.InValue = String.Empty
        dsp_JuchuSuryo.InValue = String.Empty
        hide_KanriNo.InValue = String.Empty
    End Sub

#End Region

#Region "<< Ctrl Events >>"
    ''' <summary>
    ''' ボタン[閉じる]クリックイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click

        Me.DialogResult = Windows.Forms.DialogResult.Cancel

        Me.Close()

    End Sub

    ''' <summary>
    ''' ボタン[複写]クリックイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.Click

        ' Both a customer name and a non-zero management number are required. For example, an
        ' empty hidden field becomes 0 through nz and is rejected by the second check.
        If dsp_JuchuName.OutValue.Length = 0 Then
            MessageManager.ErrorMsg("原価計算情報が未登録です。")
            txt_InputCode.Focus()
            Exit Sub
        End If
        If CLng(clsUtil.nz(hide_KanriNo.OutValue, 0)) = 0 Then
            MessageManager.ErrorMsg("原価計算情報が未登録です。")
            txt_InputCode.Focus()
            Exit Sub
        End If

        ' This is the hidden number's numeric text, which the caller reads through CopyKanriNo
        ' after an OK result.
        _copyKanriNo = CLng(clsUtil.nz(hide_KanriNo.OutValue, 0)).ToString

        Me.DialogResult = Windows.Forms.DialogResult.OK

        Me.Close()

    End Sub

    Private Sub txt_InputCode_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_InputCode.Leave
        ' An empty code is passed as 0 through nz, so the name lookup still runs.
        dsp_InputName.InValue = SqlGet.社員名称取得(CInt(clsUtil.nz(txt_InputCode.OutValue, 0)), "※未登録")
    End Sub

    Private Sub btnSearch_Syain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch_Syain.Click
        ' This is a single-selection employee search, where ReturnValue(0) is the code and
        ' ReturnName(0) is the name.
        Dim mng As New MySearch.SearchManager(SearchManager.eSearchType.SearchSyain)
        mng.ParamCategory = String.Empty
        mng.ParamIsMultiple = False
        mng.ParamCondition = String.Empty
        mng.ShowForm(Nothing)
        ' This returns activation to this dialog after the search window closes.
        Me.Activate()
        If mng.IsSelect Then
            txt_InputCode.InValue = mng.ReturnValue(0).ToString
            dsp_InputName.InValue = mng.ReturnName(0).ToString
        End If
        txt_InputCode.Focus()
    End Sub

    '見積ＩＤ検索ボタンをクリックした時にMySearchを表示し列をクリックした時
    Private Sub btnSearch_MitsumoriID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch_MitsumoriID.Click
        Dim mng As New MySearch.SearchManager(SearchManager.eSearchType.SearchMitsumoriID)
        mng.ParamCategory = String.Empty
        mng.ParamIsMultiple = False
        mng.ParamCondition = String.Empty
        mng.ShowForm(Nothing)
        Me.Activate()

        If mng.IsSelect Then
            ' This empties the previous record's results. The lookup is not re-run here, and the
            ' user confirms by pressing Enter on the branch field, which receives focus below.
            Clear()
            ' Per the trailing comments, ReturnValue indexes 1 to 4 hold the input person,
            ' calculation date, estimate ID and branch number.
            txt_InputCode.InValue = CInt(MyUtility.clsUtil.nz(mng.ReturnValue(1), 0)).ToString '入力者
            txt_InputCode_Leave(Nothing, Nothing)
            dte_MitsumoriYmd.InValue = mng.ReturnValue(2).ToString   '計算日
            txt_Mitsumori_Id.InValue = mng.ReturnValue(3).ToString   '見積ID
            num_IdEda.InValue = CInt(MyUtility.clsUtil.nz(mng.ReturnValue(4), 0)).ToString  '見積ID枝番
            num_IdEda.Focus()
        Else
            txt_Mitsumori_Id.Focus()
        End If

    End Sub

    ''' <summary>
    ''' 見積ID-枝番におけるエンターキーイベントハンドラ
    ''' </summary>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub num_IdEda_EnterKeyDown(ByVal e As CommonControl.CustomKeyEventArgs) Handles num_IdEda.EnterKeyDown
        Clear()
        Dim dt As DataTable

        ' Each condition is built from the current inputs, and empty numeric inputs become 0
        ' through nz.
        Dim where As New List(Of String)
        where.Add("入力者 = " & CInt(MyUtility.clsUtil.nz(txt_InputCode.OutValue, 0)).ToString)
        where.Add("計算日 = " & CInt(MyUtility.clsUtil.nz(dte_MitsumoriYmd.YMDValue, 0)).ToString)
        ' Single quotes are doubled, so an ID such as O'K is written as 'O''K' inside the SQL
        ' literal.
        where.Add("見積ＩＤ = '" & MyUtility.clsUtil.nz(txt_Mitsumori_Id.OutValue, "").ToString.Replace("'", "''") & "'")
        where.Add("見積ＩＤ枝番 = " & CInt(MyUtility.clsUtil.nz(num_IdEda.OutValue, 0)).ToString)
        ' Through COALESCE, rows whose 削除区分 is null count as not deleted, just like 0.
        where.Add("COALESCE(削除区分,0) = " & 0.ToString)

        ''原価計算ヘッダー
        dt = SqlGet.原価計算テーブル(where, Nothing)
        ' Only the first row is used. When there are no rows, the fields stay cleared and Copy
        ' will refuse.
        If dt.Rows.Count > 0 Then
            dsp_JuchuName.InValue = MyUtility.clsUtil.nz(dt.Rows(0)("受注先名称"), "").ToString
            dsp_JuchuhinName.InValue = MyUtility.clsUtil.nz(dt.Rows(0)("受注品名"), "").ToString
            ' The "#,#" format shows 12000 as "12,000" and shows a quantity of 0 as an empty
            ' string.
            dsp_JuchuSuryo.InValue = CDec(MyUtility.clsUtil.nz(dt.Rows(0)("受注数量"), 0)).ToString("#,#")
            hide_KanriNo.InValue = CLng(MyUtility.clsUtil.nz(dt.Rows(0)("管理番号"), 0)).ToString

        End If


    End Sub

#End Region

End Class
