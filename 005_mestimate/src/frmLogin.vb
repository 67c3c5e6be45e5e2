''' <summary>
''' A login form that loads colour settings and administrator credentials from mestimate.ini, sets
''' up the shared FormLauncher.Launcher state and opens the database connection when it loads,
''' closing itself if the connection fails. On login it accepts either the ini administrator pair or
''' an employee-master row whose ID and password match. It then fills Launcher.UserInfo, loads the
''' company master into MySystem and shows the main menu modally. Load must run before a login
''' because it creates the UserInfo object that the login writes into. Closing the form, for any
''' reason, disconnects the database.
''' </summary>
Public Class frmLogin

#Region "定数"
    ' 管理者のユーザID・パスワード (mestimate.ini の [ADMIN]。無ければ管理者ログインはできない)
    Private ADMIN_USERID As String
    Private ADMIN_PASSWD As String
#End Region


#Region "メンバー定数"
    ''' <summary>
    ''' Built from the ini file in GetIniInfo and handed to FormLauncher.Launcher during Load, so
    ''' later forms share these colours.
    ''' </summary>
    Private _colorInfo As MyInfo.ColorInfo
#End Region

#Region "フォームイベント"
    ''' <summary>
    ''' ロード時の処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmLogin_Load(sender As Object, e As EventArgs) Handles Me.Load
        'フォーカス設定
        Me.Activate()

        '初期INIファイル情報取得
        Me.GetIniInfo()
        '取得した情報をシステムに設定
        FormLauncher.Launcher.ColorInfo = Me._colorInfo
        'システム情報（初期値）クラス生成
        FormLauncher.Launcher.MySystem = New MyInfo.MySystem
        'ユーザー情報（初期値）クラス生成
        FormLauncher.Launcher.UserInfo = New MyInfo.UserInfo

        '=======================================================
        ' DB接続
        '=======================================================
        Dim retCon As Boolean = False
        ' The outcome is read back through retCon, which starts False, so the connection counts as
        ' failed unless the call sets it to True.
        MySqlDB.SqlDB.Sql_Connect(retCon)

        If retCon = True Then
        Else
            'DB接続失敗の場合、メッセージを表示し終了
            MyMessage.MessageManager.InformationMsg("DB接続失敗")
            ' Closing inside Load still raises FormClosed, so Sql_Disconnect runs even though the
            ' connection did not open.
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' フォームクローズ時に実行
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmLogin_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        '=======================================================
        ' DB切断
        '=======================================================
        MySqlDB.SqlDB.Sql_Disconnect()
    End Sub

    ''' <summary>
    ''' 初期INIファイル情報取得
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub GetIniInfo()
        Dim iniFileName As String
        Dim currentAppPath = Application.StartupPath
        ' Adds the separator only when it is missing, so the ini name is joined correctly whether
        ' or not StartupPath ends in a backslash.
        If currentAppPath.Substring(currentAppPath.Length - 1, 1) <> "\" Then
            currentAppPath &= "\"
        End If
        iniFileName = currentAppPath & "mestimate.ini"

        '===========================================================================================
        ' 色定義
        '===========================================================================================
        Me._colorInfo = New MyInfo.ColorInfo

        ' Every colour comes from the [COLOR] section under a key named the same as the property
        ' it fills.
        Me._colorInfo.LabelDefaultColor = MyUtility.Ini.GetCommonColor(iniFileName, "COLOR", "LabelDefaultColor", False)

        Me._colorInfo.InputDefaultColor = MyUtility.Ini.GetCommonColor(iniFileName, "COLOR", "InputDefaultColor", False)
        Me._colorInfo.InputFocusColor = MyUtility.Ini.GetCommonColor(iniFileName, "COLOR", "InputFocusColor", False)
        Me._colorInfo.InputErrorColor = MyUtility.Ini.GetCommonColor(iniFileName, "COLOR", "InputErrorColor", False)

        Me._colorInfo.MeisaiColorWhite = MyUtility.Ini.GetCommonColor(iniFileName, "COLOR", "MeisaiColorWhite", False)
        Me._colorInfo.MeisaiColorYellow = MyUtility.Ini.GetCommonColor(iniFileName, "COLOR", "MeisaiColorYellow", False)
        Me._colorInfo.MeisaiColorBlue = MyUtility.Ini.GetCommonColor(iniFileName, "COLOR", "MeisaiColorBlue", False)
        Me._colorInfo.MeisaiColorGreen = MyUtility.Ini.GetCommonColor(iniFileName, "COLOR", "MeisaiColorGreen", False)
        Me._colorInfo.MeisaiColorRed = MyUtility.Ini.GetCommonColor(iniFileName, "COLOR", "MeisaiColorRed", False)

        '===========================================================================================
        ' 管理者
        '===========================================================================================
        ADMIN_USERID = MyUtility.Ini.GetIniString(iniFileName, "ADMIN", "USERID", False)
        ' These credentials stay in fields for btnLogin_Click, which checks them before any
        ' database lookup.
        ADMIN_PASSWD = MyUtility.Ini.GetIniString(iniFileName, "ADMIN", "PASSWD", False)

    End Sub

    ''' <summary>
    ''' ログインボタン押下処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnLogin_Click(sender As Object, e As EventArgs) Handles btnLogin.Click
        'ログインが空白の場合、エラー
        If Me.txtLoginCode.Text.Trim.Equals("") Then
            ' Only the trimmed login ID is checked for blanks; an empty password is not rejected
            ' here.
            MyMessage.MessageManager.CustomMsg("ユーザIDは必須項目です。",
                                             "エラー",
                                             MessageBoxButtons.OK,
                                             MessageBoxIcon.Error,
                                             MessageBoxDefaultButton.Button1)
            Me.txtLoginCode.Focus()
            Exit Sub
        End If

        ' The administrator check uses the raw, untrimmed text with an exact, case-sensitive
        ' Equals, unlike the employee path below, which trims both values.
        If Me.txtLoginCode.Text.Equals(ADMIN_USERID) And
              Me.txtPassWord.Text.Equals(ADMIN_PASSWD) Then
            '管理者ログイン

            'ログインユーザー
            FormLauncher.Launcher.UserInfo.LoginCode = "9999"
            ' The administrator gets a fixed code, name and eight-character menu number instead of
            ' values from the employee master.
            FormLauncher.Launcher.UserInfo.LoginNM = "システム管理者"
            FormLauncher.Launcher.UserInfo.LoginMenuNo = "40499999"

            ' メニュー項目の読み込み、セット
            Dim dtSystem As DataTable = MySqlDB.SqlGet.会社基本マスタ(Nothing, Nothing)
            ' Both login branches load the company master without conditions and pass it to the
            ' shared SetData before the menu opens.
            MyInfo.MySystem.SetData(dtSystem)

        Else
            ' データテーブル生成
            Dim dt1 As New DataTable
            Dim condition1 As New List(Of String)
            Dim iret As Integer = 0

            ' ログインコード入力存在の場合（＝入力あり）
            condition1.Add(" ログインＩＤ = '" & Me.txtLoginCode.Text.ToString.Trim.Replace("'", "''") & "'")

            dt1 = MySqlDB.SqlGet.社員マスタ(condition1, Nothing)
            If dt1.Rows.Count <> 0 Then
                'パスワードチェック
                Dim flg As Boolean = False
                ' More than one row may share the ID, so the rows are scanned in order and the
                ' first one whose trimmed password equals the trimmed input is chosen; iret keeps
                ' its index.
                For i As Integer = 0 To dt1.Rows.Count - 1
                    If dt1.Rows(i)("パスワード").ToString.Trim = Me.txtPassWord.Text.ToString.Trim Then
                        'パスワードが一致する場合、カレントレコードのインデックスを更新
                        iret = i
                        flg = True
                        Exit For
                    End If
                Next
                If flg = False Then
                    'パスワードが一致しない場合、エラーメッセージ表示後、パスワード入力域にカーソルがフォーカスされる
                    ' フォーカス移動
                    MyMessage.MessageManager.CustomMsg("パスワードが一致しません。",
                                                     "エラー",
                                                     MessageBoxButtons.OK,
                                                     MessageBoxIcon.Error,
                                                     MessageBoxDefaultButton.Button1)
                    ' Focus returns to the password box so the user can retype it without
                    ' re-entering the ID.
                    Me.txtPassWord.Focus()
                    Exit Sub
                End If
            Else
                ' 対象データ0件の場合、エラーメッセージ表示後、ログインID入力域にカーソルがフォーカスされる
                MyMessage.MessageManager.CustomMsg("ユーザーIDが存在しません。",
                                                 "エラー",
                                                 MessageBoxButtons.OK,
                                                 MessageBoxIcon.Error,
                                                 MessageBoxDefaultButton.Button1)
                ' An unknown ID sends focus back to the ID box instead.
                Me.txtLoginCode.Focus()
                Exit Sub
            End If

            '=======================================================
            '社員マスタから対象ユーザーの権限（社員権限グループコード）を取得
            '=======================================================
            'ログインユーザー
            FormLauncher.Launcher.UserInfo.LoginCode = dt1.Rows(iret)("社員コード").ToString
            FormLauncher.Launcher.UserInfo.LoginNM = dt1.Rows(iret)("社員名称").ToString
            ' A null menu type falls back to 0 through nz, then the value is left-padded to eight
            ' digits, e.g. 123 becomes "00000123", matching the length of the administrator value.
            FormLauncher.Launcher.UserInfo.LoginMenuNo = CInt(MyUtility.clsUtil.nz(dt1.Rows(iret)("メニュー種類"), 0)).ToString.PadLeft(8, "0"c)

            ' メニュー項目の読み込み、セット
            Dim dtSystem As DataTable = MySqlDB.SqlGet.会社基本マスタ(Nothing, Nothing)
            MyInfo.MySystem.SetData(dtSystem)
        End If
        '======================================
        ' メニュー画面表示に移行
        '======================================
        Me.Hide()
        ' ShowDialog blocks until the main menu closes. The login form is hidden first so it does
        ' not stay visible behind the menu. Afterwards Close ends it, and FormClosed disconnects
        ' the database.
        frmMainMenu.ShowDialog()
        Me.Close()
    End Sub

    ''' <summary>
    ''' 表示時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmLogin_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' フォーカス設定
        Me.txtLoginCode.Focus()
    End Sub


#End Region


#Region "コントロールイベント"

    ''' <summary>
    ''' ログインコードでのキー入力時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txtLoginCode_KeyDown(sender As Object, e As KeyEventArgs) Handles txtLoginCode.KeyDown
        ' Enter in the ID box only moves focus to the password box and does not try to log in.
        If e.KeyCode = Keys.Enter Then
            ' フォーカス移動
            Me.txtPassWord.Focus()
        End If
    End Sub

    ''' <summary>
    ''' パスワードでのキー入力時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txtPassWord_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPassWord.KeyDown
        ' Enter in the password box runs the same login as the button; the handler never reads its
        ' sender or e, so passing Nothing is harmless.
        If e.KeyCode = Keys.Enter Then
            ' ログイン処理実行
            Me.btnLogin_Click(Nothing, Nothing)
        End If
    End Sub

#End Region


End Class
