' A dialog for editing a delivery destination's name and address. The caller sets the two
' properties before showing it. Form_Load applies shared colour and system settings, sets up both
' text boxes, empties them and then fills them from the properties. The reflect button (or F3)
' writes the box contents back into the properties and closes with OK. The back button (or F9)
' closes with Cancel and leaves the properties as they were.
Imports CommonControl
Imports CommonForm
Imports MyUtility

Public Class MMX104Nohinsaki


#Region "変数"
    ''' <summary>
    ''' Backing field that keeps the caller's incoming name until btnCopy_Click overwrites it.
    ''' </summary>
    Private _NohinsakiNameValue As String
    Private _NohinsakiAdrValue As String

#End Region

#Region "プロパティ"
    Public Property NohinsakiNameValue As String
        Get
            Return _NohinsakiNameValue
        End Get
        Set(ByVal Value As String)
            _NohinsakiNameValue = Value
        End Set
    End Property
    Public Property NohinsakiAdrValue As String
        Get
            Return _NohinsakiAdrValue
        End Get
        Set(ByVal Value As String)
            _NohinsakiAdrValue = Value
        End Set
    End Property

#End Region


#Region "イベント処理"
    'キー処理
    Private Sub Form_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case System.Windows.Forms.Keys.F3 '反映
                Dim btnCustom As CommonControl.ExCustomButton = btnCopy
                ' F3 acts only when the button is visible and enabled, so the key cannot bypass a
                ' hidden or disabled button. The handler receives Nothing arguments, which it
                ' never reads.
                If btnCustom.Visible AndAlso btnCustom.Enabled Then
                    btnCopy_Click(Nothing, Nothing)
                End If
            Case System.Windows.Forms.Keys.F9 '戻る
                Dim btnCustom As CommonControl.ExCustomButton = btnClose
                If btnCustom.Visible AndAlso btnCustom.Enabled Then
                    btnClose_Click(Nothing, Nothing)
                End If
        End Select
    End Sub


    ''' <summary>
    ''' 初期表示処理
    ''' </summary>
    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '========================================================
        '共通コントロール
        '========================================================
        Try
            'システムからカラー設定とシステム項目を取得
            Me.ColorInfo = FormLauncher.Launcher.ColorInfo
            Me.MySystem = FormLauncher.Launcher.MySystem
            'フォームの構成デザインと、グリッドの色・サイズ、データソースの設定
            InitializeForm()
        Catch ex As Exception
            ' The failure is reported, but loading continues, so the text boxes below are still
            ' formatted and filled.
            MyMessage.MessageManager.ExceptionMsg(ex)
        End Try

        ' Both boxes allow up to 80 characters of half- or full-width text and are forced onto a
        ' single line.
        CommonControl.Format.SetTextFormat(txt_NOHIN_BASYO_NAME, 80, CommonControl.Format.TextType.HanZenAll, False)
        CommonControl.Format.SetTextFormat(txt_NOHIN_BASYO_ADR, 80, CommonControl.Format.TextType.HanZenAll, False)
        txt_NOHIN_BASYO_NAME.Multiline = False
        txt_NOHIN_BASYO_ADR.Multiline = False

        'クリア
        Clear()

        ' These run after Clear, so the values preset by the caller replace the emptied contents.
        txt_NOHIN_BASYO_NAME.InValue = _NohinsakiNameValue
        txt_NOHIN_BASYO_ADR.InValue = _NohinsakiAdrValue

    End Sub

    ''' <summary>
    ''' クリア
    ''' </summary>
    Private Sub Clear()
        txt_NOHIN_BASYO_NAME.InValue = String.Empty
        txt_NOHIN_BASYO_ADR.InValue = String.Empty

    End Sub

    ''' <summary>
    ''' 戻るボタン押下
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' The properties are not touched here, so after Cancel they still hold the values the
        ' caller passed in.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    ''' <summary>
    ''' 反映ボタン押下
    ''' </summary>
    Private Sub btnCopy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCopy.Click

        ' OutValue goes through clsUtil.nz with an empty-string argument and then ToString. Only
        ' this path changes the properties.
        _NohinsakiNameValue = clsUtil.nz(txt_NOHIN_BASYO_NAME.OutValue, "").ToString
        _NohinsakiAdrValue = clsUtil.nz(txt_NOHIN_BASYO_ADR.OutValue, "").ToString

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

#End Region

End Class
