' Builds and runs the main menu window. On load it gathers the exported types deriving from
' CommonForm.BaseForm and picks a menu XML file from the login user's employee record. Each child
' of /MAINMENU/APP becomes a side button whose Tag holds its pruned XML node. Clicking a side
' button opens or closes a single submenu panel beneath it and shifts the buttons below it.
' Clicking a submenu entry either creates the matching form type and hosts it in pnlMain, or
' starts a process. Header labels and an information box read from M_INFO are refreshed on load
' and on each activation.
Imports System.IO
Imports System.Reflection
Imports System.Xml
Imports System.Text
Imports CommonControl
Imports FormLauncher

Public Class frmMainMenu
    Private _colorInfo As MyInfo.ColorInfo
    ''' <summary>
    ''' Form types found by reflection in Load; btnSub_Click matches a submenu entry's fourth field
    ''' against each type's Name to choose what to instantiate.
    ''' </summary>
    Private _formList As List(Of Type)
    ''' <summary>
    ''' Menu definition loaded in Load; GetMenuNode edits its nodes in place, so after the side menu
    ''' is built it holds only the items that can be shown.
    ''' </summary>
    Private _xmlDoc As XmlDocument

    ''' <summary>
    ''' Runs each time the window gains focus, so the information box is re-queried and rebuilt
    ''' every time rather than only once.
    ''' </summary>
    Private Sub frmMainMenu_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        Call Me_Infomation()
    End Sub

    Private Sub frmMainMenu_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' The database connection is dropped before disposal, so closing this window ends the
        ' session for everything it hosted.
        MySqlDB.SqlDB.Sql_Disconnect()
        Me.Dispose()
    End Sub

    Private Sub frmMainMenu_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.SuspendLayout()
        Me._formList = New List(Of Type)
        Dim asm As Reflection.Assembly = Reflection.Assembly.GetExecutingAssembly()


        '-- Formクラスのみ抽出
        For Each typ As Type In asm.GetExportedTypes()
            ' Only public types deriving from BaseForm are collected; a screen class that is not
            ' exported cannot be launched from the menu.
            If typ.IsSubclassOf(GetType(CommonForm.BaseForm)) Then
                Me._formList.Add(typ)
            End If
        Next typ

        '-- XMLファイル（メニュー設定）の読込
        Dim strXMLFile As String
        strXMLFile = Application.StartupPath
        If Not MyUtility.Str.StringRight(strXMLFile, 1) = "\" Then strXMLFile = strXMLFile & "\"
        ' Login code "9999" uses the fixed file mestimate_menumanager.xml; any other user gets a
        ' file chosen by the menu type stored in their employee record.
        If (Launcher.UserInfo.LoginCode = "9999") Then
            strXMLFile = (strXMLFile & "mestimate_menumanager.xml")
        Else
            Dim dt As DataTable = New DataTable()
            Dim whereList As List(Of String) = New List(Of String)()
            Dim i As Integer = 0
            Dim int_MenuType As Integer
            whereList.Add(String.Concat(" 社員コード = ", Launcher.UserInfo.LoginCode.ToString().Trim()))
            dt = MySqlDB.SqlGet.社員マスタ(whereList, Nothing)
            If dt.Rows.Count <> 0 Then
                ' The menu type is the stored value modulo 40400000, with null treated as 0. For
                ' example, 40400003 gives 3, so the file is mestimate_menu3.xml.
                int_MenuType = CInt(CDec(MyUtility.clsUtil.nz(dt.Rows(0)("メニュー種類"), 0)) Mod 40400000D)
                strXMLFile = strXMLFile + "mestimate_menu"
                strXMLFile = strXMLFile + int_MenuType.ToString("0")
                strXMLFile = (strXMLFile & ".xml")
            Else
                ' An empty path never exists, so an unknown employee falls into the error branch
                ' below.
                strXMLFile = String.Empty
            End If
        End If
        Me._xmlDoc = New XmlDocument()
        ' With no resolver, external resources referenced by the menu file are not fetched while
        ' it loads.
        Me._xmlDoc.XmlResolver = Nothing
        If File.Exists(strXMLFile) Then
            Me._xmlDoc.Load(strXMLFile)
        Else
            ' When the menu file is missing, the side menu and header labels are left unbuilt.
            ' Layout is resumed before returning so the window still draws.
            MyMessage.MessageManager.CustomMsg("メニュ設定が取得できません。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1)
            Me.ResumeLayout()
            Return
        End If
        Call Me_FromLoading()

        Call Me_Infomation()

        Me.ResumeLayout()
    End Sub

    Private Sub btn_Close_Click(sender As Object, e As EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    Private Sub pnlLogo_Click(sender As Object, e As EventArgs) Handles pnlLogo.Click
        ' Runs backwards because closing a hosted form removes it from pnlMain.Controls, which
        ' would shift later indexes. Controls that are not forms fail the cast, and that error is
        ' ignored.
        For i As Integer = pnlMain.Controls.Count - 1 To 0 Step -1
            Try
                CType(pnlMain.Controls(i), Form).Close()
            Catch ex As Exception
            End Try
        Next
    End Sub

#Region "Private 処理"

    Private Sub Me_FromLoading()
        Call Me_SideMenuCreate()

        Dim hdrInfo As String = String.Empty
        Dim exeFullPath As String = String.Empty
        ' Rebuilds the full path of the running assembly from its directory and file name, adding
        ' a separator only when a directory was found.
        exeFullPath = exeFullPath & Path.GetDirectoryName(Reflection.Assembly.GetExecutingAssembly().Location)
        If String.IsNullOrEmpty(exeFullPath) Then
        Else
            exeFullPath = exeFullPath & "\"
        End If
        exeFullPath = exeFullPath & Path.GetFileName(Reflection.Assembly.GetExecutingAssembly().Location)

        '-- 接続先名表示
        Me.lblMyDb.Text = "接 続 先 名：" & Me.ReadXML_MyDBUser()

        '-- 最終更新日時を取得して更新者欄に表示
        hdrInfo = hdrInfo & "最終更新日時："
        hdrInfo = hdrInfo & File.GetLastWriteTime(exeFullPath).ToString("yyyy年MM月dd日")
        hdrInfo = hdrInfo & " "
        ' The short time string has its colon turned into 時 and 分 appended, so "14:05" becomes
        ' "14時05分".
        hdrInfo = hdrInfo & File.GetLastWriteTime(exeFullPath).ToShortTimeString.Replace(":", "時") & "分"
        Me.lblMyUpdateTime.Text = hdrInfo

        '-- 会社名表示
        Me.lblCompany.Text = "会 社 名：" & Launcher.MySystem.KaisyaName

        '-- PC名表示
        Me.lblPcName.Text = "コンピュータ名：" & My.Computer.Name

        '-- ログイン者表示
        Me.lblUser.Text = "ログイン利用者：" & Launcher.UserInfo.LoginNM

    End Sub

    '----------------------------------------------------------------------------------------------------
    ' 概　　要：サイドメニュー生成処理
    ' 戻 り 値：
    ' 引　　数：
    ' 備　　考：
    '----------------------------------------------------------------------------------------------------
    Private Sub Me_SideMenuCreate()
        ' Reserves a top margin in pnlMain equal to pnlHdr's height.
        Me.pnlMain.Padding = New Padding(0, Me.pnlHdr.Height, 0, 0)
        Dim startTop As Integer = Me.pnlLogo.Height
        Dim rootNode As XmlNode = Me.GetRootNode

        For i As Integer = 0 To rootNode.ChildNodes.Count - 1
            ' TITLE must be "caption,imageKey" with at least one comma. Element 0 becomes the
            ' button text, and element 1 selects the main_menu_*_on/off images from
            ' mainMenuImgList.
            Dim menuTitle As String = rootNode.ChildNodes(i).Attributes("TITLE").InnerText
            Dim btnItem() As String = menuTitle.Split(","c)
            Dim menuImgOn As String = "main_menu_" & btnItem(1) & "_on.jpg" 'On画像
            Dim menufImgOff As String = "main_menu_" & btnItem(1) & "_off.jpg" 'Off画像

            Dim menuBtn As New CommonControl.ExCustomButton
            Dim menuImgList As New ImageList
            With menuBtn
                ' btnMain_Click finds buttons again by this name and by TabIndex, so name,
                ' TabIndex and child position must all share the same index.
                .Name = ("MENU" & i.ToString.Trim.PadLeft(2, "0"c)) 'ボタン名:0詰：MENU01
                .TabIndex = i
                ' GetMenuNode strips the non-launchable children from this node before it is
                ' stored, which keeps later child counts equal to the number of submenu buttons.
                .Tag = Me.GetMenuNode(rootNode.ChildNodes(i))
                menuImgList.Images.Add(mainMenuImgList.Images(menufImgOff))
                menuImgList.Images.Add(mainMenuImgList.Images(menuImgOn))
                menuImgList.Images.SetKeyName(0, menufImgOff)
                menuImgList.Images.SetKeyName(1, menuImgOn)
                menuImgList.ImageSize = mainMenuImgList.ImageSize
                menuImgList.ColorDepth = Windows.Forms.ColorDepth.Depth32Bit
                .ImageList = menuImgList
                .ImageKey = menufImgOff
                .ImageOffKey = menufImgOff
                .ImageOnKey = menuImgOn
                .FlatStyle = FlatStyle.Flat
                .FlatAppearance.BorderSize = 0
                .Size = mainMenuImgList.ImageSize
                .Cursor = Cursors.Hand
                ' Buttons are stacked below the logo with a 5-pixel gap. With a logo height of 100
                ' and an image height of 40, button 2 sits at y = 100 + 2 × 45 = 190.
                .Location = New Point(12, startTop + (i * (menuImgList.ImageSize.Height + 5)))
                .TextAlign = ContentAlignment.MiddleLeft
                .Text = Space(8) & btnItem(0)
                .ForeColor = Color.White
                .Font = New Font("MS UI Gothic", 12, FontStyle.Bold, GraphicsUnit.Point, CType(128, Byte))
                AddHandler .Click, AddressOf btnMain_Click
                Me.pnlMenu.Controls.Add(menuBtn)
            End With
        Next i
    End Sub

    '----------------------------------------------------------------------------------------------------
    ' 概　　要：メニュー選択処理
    ' 戻 り 値：
    ' 引　　数：
    ' 備　　考：
    '----------------------------------------------------------------------------------------------------
    Private Sub btnMain_Click(sender As Object, e As EventArgs)
        Dim strButtonName As String
        Dim menuNode As XmlNode
        Dim ktSubMenu As String
        Dim rootNodeCnt As Integer
        Dim menuCnt As Integer
        Dim subMenuTitle() As String

        strButtonName = CType(sender, Button).Name
        menuNode = CType(CType(sender, Button).Tag, XmlNode)
        rootNodeCnt = Me.GetRootNode.ChildNodes.Count
        ktSubMenu = String.Empty
        Dim xMenu As Button
        ' Toggle: if this button's submenu panel is already open, it is closed; otherwise any
        ' other open submenu is closed and this one is opened.
        If Me.pnlMenu.Controls.ContainsKey(("subPanel" &
            Me.pnlMenu.Controls(strButtonName).Name)) Then
            '-- サブメニュー存在
            '-- サブメニュー数取得
            Dim subMenuCnt As Integer = menuNode.ChildNodes.Count
            Dim subMenuHeight As Integer = (Me.subMenuImgList.ImageSize.Height * subMenuCnt) + 10

            '-- サブメニュー削除とメニュー表示位置変更（元に戻す）
            Dim s As Integer
            Dim m As Integer
            For s = 0 To Me.pnlMenu.Controls.Count - 1
                ' At most one submenu panel exists at a time, so the first match is closed and the
                ' handler returns right away.
                If Me.pnlMenu.Controls(s).Name.StartsWith("subPanelMENU") Then
                    Dim pnl As Panel = DirectCast(Me.pnlMenu.Controls.Item(s), Panel)
                    ' The panel's Tag holds the index of the main button it opened under, so only
                    ' the buttons after that index move back up by the panel's height.
                    For m = CInt(pnl.Tag) + 1 To rootNodeCnt - 1
                        xMenu = DirectCast(Me.pnlMenu.Controls.Item("MENU" & m.ToString.Trim.PadLeft(2, "0"c)), Button)
                        xMenu.Top -= pnl.Height
                    Next
                    Me.pnlMenu.Controls.Remove(pnl)
                    Return
                End If
            Next
        Else
            '-- 選択メニュー（一覧の対象行）
            For menuCnt = 0 To rootNodeCnt - 1
                Dim targetBtn As String = "MENU" & menuCnt.ToString.Trim.PadLeft(2, "0"c)
                If targetBtn = strButtonName Then
                    '-- サブナビゲーション追加
                    Dim subItemCounter As Integer = menuNode.ChildNodes.Count
                    ' Panel height is the sub image height times the child count plus 10. For
                    ' example, 4 items of 30 pixels give 130.
                    Dim subMenuHeight As Integer = (Me.subMenuImgList.ImageSize.Height * subItemCounter) + 10
                    Dim i As Integer
                    For i = 0 To Me.pnlMenu.Controls.Count - 1
                        If Me.pnlMenu.Controls(i).Name.StartsWith("subPanelMENU") Then
                            Dim delPanel As Panel = DirectCast(Me.pnlMenu.Controls(i), Panel)
                            Dim j As Integer
                            For j = CInt(delPanel.Tag) + 1 To rootNodeCnt - 1
                                xMenu = DirectCast(Me.pnlMenu.Controls.Item("MENU" & j.ToString.Trim.PadLeft(2, "0"c)), Button)
                                xMenu.Top -= delPanel.Height
                            Next
                            Me.pnlMenu.Controls.Remove(delPanel)
                            Exit For
                        End If
                    Next i
                    Dim subMenu As New Panel
                    subMenu.Name = "subPanel" & targetBtn
                    subMenu.Tag = menuCnt
                    subMenu.BackColor = Color.FromArgb(148, 198, 251)
                    subMenu.Size = New Size(180, subMenuHeight)
                    ' The panel is placed 2 pixels below the clicked button, at an x close to that
                    ' of the main buttons.
                    subMenu.Location = New Point(13, CType(sender, Button).Top + CType(sender, Button).Height + 2)
                    subMenu.BorderStyle = BorderStyle.Fixed3D
                    Dim cnt As Integer = 0
                    Dim kCnt As Integer
                    For kCnt = 0 To menuNode.ChildNodes.Count - 1
                        If menuNode.ChildNodes(kCnt).Name.Equals("ITEM") Then
                            Dim item As String = menuNode.ChildNodes(kCnt).InnerText '# Node
                            ' Each ITEM needs four comma-separated fields, or the indexing below
                            ' throws.
                            subMenuTitle = item.Split(","c) ' 0:Form名称, 1:処理種別(SHOW/LINK), 2:MDI FormType, 3:FormClass名/path(link)
                            Dim menuTitle As String = subMenuTitle(0) & ""
                            Dim execType As String = subMenuTitle(1) & ""
                            Dim execParam As String = subMenuTitle(2) & ""
                            Dim execTarget As String = subMenuTitle(3) & ""
                            If (execType.ToUpper = "SHOW") Or (execType.ToUpper = "LINK") Then
                                cnt += 1 'ID
                                Dim subMenuBtn As New ExCustomButton
                                Dim menuImgList As New ImageList
                                menuImgList.Images.Add(subMenuImgList.Images("sub_menu_off.jpg"))
                                menuImgList.Images.Add(subMenuImgList.Images("sub_menu_on.jpg"))
                                menuImgList.Images.SetKeyName(0, "sub_menu_off.jpg")
                                menuImgList.Images.SetKeyName(1, "sub_menu_on.jpg")
                                menuImgList.ImageSize = subMenuImgList.ImageSize
                                menuImgList.ColorDepth = Windows.Forms.ColorDepth.Depth32Bit

                                subMenuBtn.Tag = subMenuTitle
                                subMenuBtn.ImageList = menuImgList
                                subMenuBtn.ImageKey = "sub_menu_off.jpg"
                                subMenuBtn.ImageOffKey = "sub_menu_off.jpg"
                                subMenuBtn.ImageOnKey = "sub_menu_on.jpg"
                                subMenuBtn.FlatStyle = FlatStyle.Flat
                                subMenuBtn.FlatAppearanceBorderColor = Color.FromArgb(148, 198, 251)
                                subMenuBtn.FlatAppearance.BorderSize = 0
                                subMenuBtn.Height = subMenuImgList.ImageSize.Height
                                subMenuBtn.Width = subMenuImgList.ImageSize.Width
                                subMenuBtn.Cursor = Cursors.Hand
                                ' Sub buttons stack with no gap, using the number of buttons made
                                ' so far; the first is pushed down 3 pixels below.
                                subMenuBtn.Location = New Point(5, (cnt - 1) * menuImgList.ImageSize.Height)
                                subMenuBtn.Text = menuTitle
                                subMenuBtn.TextAlign = ContentAlignment.MiddleLeft
                                subMenuBtn.Font = New Font("MS UI Gothic", 11, FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))

                                If cnt = 1 Then
                                    subMenuBtn.Top += 3
                                End If
                                AddHandler subMenuBtn.Click, AddressOf btnSub_Click
                                subMenu.Controls.Add(subMenuBtn)
                            End If
                        End If
                    Next kCnt

                    Dim cnt2 As Integer
                    ' TabIndex equals this button's menu index, so every later main button is
                    ' moved down by the new panel's height to make room.
                    For cnt2 = CType(sender, Button).TabIndex + 1 To rootNodeCnt - 1
                        xMenu = DirectCast(Me.pnlMenu.Controls.Item("MENU" & cnt2.ToString.Trim.PadLeft(2, "0"c)), Button)
                        xMenu.Top += subMenuHeight
                    Next
                    Me.pnlMenu.Controls.Add(subMenu)
                    Exit For
                End If
            Next menuCnt
        End If


    End Sub

    Private Sub btnSub_Click(sender As Object, e As EventArgs)
        Dim subMenuTitle() As String
        ' The Tag holds the four split fields of the ITEM text, set when the submenu button was
        ' created.
        subMenuTitle = CType(CType(sender, Button).Tag, String())
        Try
            '-- FormTypeのキャッシュ（Indexとサブメニュー名称）
            Dim indexNum As Integer = -1
            Dim index As Integer
            For index = 0 To Me._formList.Count - 1
                ' If no collected form type has this name, indexNum stays -1, and a SHOW entry
                ' then fails in the catch below with the not-registered message.
                If subMenuTitle(3) = Me._formList(index).Name Then
                    indexNum = index
                    Exit For
                End If
            Next index
            '-- メニューを無効化しビジー状態表示
            Me.Cursor = Cursors.WaitCursor
            Me.Refresh()
            ' Lets the wait cursor and repaint appear before the possibly slow form creation.
            Application.DoEvents()

            Dim menuTitle As String = subMenuTitle(0) & ""
            Dim execType As String = subMenuTitle(1) & ""
            Dim execParam As String = subMenuTitle(2) & ""
            Dim execTarget As String = subMenuTitle(3) & ""

            Select Case execType.ToUpper
                Case "SHOW"
                    '-- 画面処理
                    Dim _form As CommonForm.BaseForm = TryCast(Activator.CreateInstance(Me._formList(indexNum)), CommonForm.BaseForm)
                    ' The third field is converted to an integer and passed to the launcher
                    ' together with pnlMain as the host panel.
                    Launcher.ShowFormMenu(_form, Me, Me.pnlMain, CInt(subMenuTitle(2)))

                Case "LINK"
                    '-- プログラム起動処理
                    Process.Start(subMenuTitle(3))

            End Select
            '-- メニューのの無効化と、ビジー状態解除
            Me.Cursor = Cursors.Default
            Me.Refresh()

        Catch ex As Exception
            '-- メニューのの無効化と、ビジー状態解除
            Me.Cursor = Cursors.Default
            ' Any failure, such as a bad index, a non-numeric third field or a failed process
            ' start, restores the cursor and shows the entry's caption.
            Me.Refresh()
            Dim errMsg As String = String.Empty
            errMsg = errMsg & "アプリケーション名：" & subMenuTitle(0)
            errMsg = errMsg & Chr(13) & Chr(10)
            errMsg = errMsg & "プログラムが登録されていません"

            MessageBox.Show(errMsg, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Warning)

        End Try
    End Sub

    Public Function GetRootNode() As XmlNode
        ' Each child of MAINMENU/APP is one side menu entry; Nothing is returned if the path is
        ' absent.
        Return _xmlDoc.SelectSingleNode("/MAINMENU/APP")
    End Function

    Public Function GetMenuNode(ByVal xNode As XmlNode) As XmlNode
        Dim rtnNode As XmlNode = xNode
        Dim removeFlg As Boolean = False
        ' An APP node is returned untouched.
        If xNode.Name.Equals("APP") Then
            Return rtnNode
        End If

        '-- Select Nodeいがい消す
        For i As Integer = xNode.ChildNodes.Count - 1 To 0 Step -1
            removeFlg = True
            ' An ITEM child is kept when its text contains SHOW or LINK in any case; every other
            ' child is removed from the node itself, which belongs to _xmlDoc.
            If xNode.ChildNodes(i).Name.Equals("ITEM") AndAlso xNode.ChildNodes(i).InnerText.ToUpper.Contains("SHOW") Then
                removeFlg = False
            End If
            If xNode.ChildNodes(i).Name.Equals("ITEM") AndAlso xNode.ChildNodes(i).InnerText.ToUpper.Contains("LINK") Then
                removeFlg = False
            End If
            If removeFlg Then
                rtnNode.RemoveChild(xNode.ChildNodes(i))
            End If
        Next
        Return rtnNode
    End Function

    '----------------------------------------------------------------------------------------------------
    ' 概　　要：インフォメーション表示
    ' 戻 り 値：
    ' 引　　数：
    ' 備　　考：
    '----------------------------------------------------------------------------------------------------
    Private Sub Me_Infomation()
        Dim dt As DataTable
        Dim objSb As New StringBuilder

        Dim hdrInfo As String = String.Empty    'レコードヘッダー編集用
        Dim dtlInfo As String = String.Empty   '明細部表示編集用
        Me.txt_Info.Text = String.Empty

        '-- Infomation内容取得
        objSb.Length = 0
        objSb.Append("SELECT ")
        objSb.Append(" COALESCE(適用開始日付,0) AS START_DATE, ")
        objSb.Append(" 内容 AS INFO_VALUE ")
        objSb.Append("FROM ")
        objSb.Append(" M_INFO ")
        objSb.Append("WHERE ")
        ' Only rows whose start and end values bracket today's date written as a yyyyMMdd number
        ' are selected, ordered by start date and then by row number.
        objSb.Append("     適用開始日付 <= " & DateAndTime.Now.ToString("yyyyMMdd") & " ")
        objSb.Append(" AND 適用終了日付 >= " & DateAndTime.Now.ToString("yyyyMMdd") & " ")
        objSb.Append("ORDER BY ")
        objSb.Append("     適用開始日付,行番号 ")
        dt = MySqlDB.SqlDB.SqlSelect(objSb.ToString())
        For i As Integer = 0 To dt.Rows.Count - 1

            hdrInfo = String.Empty
            ' The start value is printed through a numeric mask, so 12345678 shows as
            ' 【1234/56/78】.
            hdrInfo = hdrInfo & "【" & CType(dt.Rows(i)("START_DATE"), Integer).ToString("0000/00/00") & "】"
            ' Each {} marker in the text becomes a line break followed by 23 spaces, indenting
            ' continuation lines under the text after the date header.
            hdrInfo = hdrInfo & dt.Rows(i)("INFO_VALUE").ToString.Replace("{}", vbNewLine & Space(23))
            If Me.txt_Info.Text.Trim = "" Then
            Else
                Me.txt_Info.Text = Me.txt_Info.Text & vbNewLine
            End If
            Me.txt_Info.Text = Me.txt_Info.Text & hdrInfo
            ' The loop stops after the fifth row, so at most five notices are shown.
            If i >= 4 Then Exit For
        Next i
    End Sub


    Private Function ReadXML_MyDBUser() As String
        Dim DBName As String = ""
        Dim xDoc As XmlDocument
        Dim xNodes As XmlNodeList
        Dim xNode As XmlNode

        '-- XMLファイル読込
        xDoc = New XmlDocument
        xDoc.XmlResolver = Nothing
        Dim strXMLFile As String
        strXMLFile = Application.StartupPath
        If MyUtility.Str.StringRight(strXMLFile, 1) = "\" Then
        Else
            strXMLFile = strXMLFile & "\"
        End If
        strXMLFile = strXMLFile & "mestimate_conf.xml"
        ' The load throws if mestimate_conf.xml is missing from the startup folder.
        xDoc.Load(strXMLFile)

        '-- 接続先取得
        xNodes = xDoc.SelectNodes("/AppConf/DataBaseConf")
        ' When several DataBaseConf nodes exist, the last one's DataBaseName wins; with none, an
        ' empty string is returned.
        For Each xNode In xNodes
            DBName = xNode("DataBaseName").InnerText
        Next

        Return DBName

    End Function
#End Region

End Class
