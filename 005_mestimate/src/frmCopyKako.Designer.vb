<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCopyKako
    Inherits CommonForm.CustomForm

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCopyKako))
        Me.btnImgList = New System.Windows.Forms.ImageList(Me.components)
        Me.btnCopy = New CommonControl.ExCustomButton()
        Me.btnImgList80 = New System.Windows.Forms.ImageList(Me.components)
        Me.btnClose = New CommonControl.ExCustomButton()
        Me.ExLabel3 = New CommonControl.ExLabel()
        Me.lbl_NAME = New CommonControl.ExLabel()
        Me.txt_CODE = New CommonControl.ExText()
        Me.ExLabel5 = New CommonControl.ExLabel()
        Me.btnSearch_Shohin = New CommonControl.ExSearchButton()
        Me.ExLabel7 = New CommonControl.ExLabel()
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.txt_CODE, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.BackgroundImage = CType(resources.GetObject("Panel2.BackgroundImage"), System.Drawing.Image)
        Me.Panel2.Size = New System.Drawing.Size(620, 82)
        '
        'lblMenuBarTitle1
        '
        Me.lblMenuBarTitle1.Size = New System.Drawing.Size(144, 29)
        Me.lblMenuBarTitle1.Text = "加工・印刷"
        '
        'lblMenuBarTitle2
        '
        Me.lblMenuBarTitle2.Size = New System.Drawing.Size(71, 29)
        Me.lblMenuBarTitle2.Text = "複写"
        '
        'btnImgList
        '
        Me.btnImgList.ImageStream = CType(resources.GetObject("btnImgList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.btnImgList.TransparentColor = System.Drawing.Color.Transparent
        Me.btnImgList.Images.SetKeyName(0, "さがすON.png")
        Me.btnImgList.Images.SetKeyName(1, "さがす.png")
        '
        'btnCopy
        '
        Me.btnCopy.AutoColor = True
        Me.btnCopy.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCopy.DefaultColor = System.Drawing.Color.Empty
        Me.btnCopy.FlatAppearance.BorderSize = 0
        Me.btnCopy.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btnCopy.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCopy.FocusColor = System.Drawing.Color.Empty
        Me.btnCopy.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnCopy.ForeColor = System.Drawing.Color.White
        Me.btnCopy.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCopy.ImageKey = "保存.png"
        Me.btnCopy.ImageList = Me.btnImgList80
        Me.btnCopy.ImageOffKey = "保存.png"
        Me.btnCopy.ImageOnKey = "保存ON.png"
        Me.btnCopy.IsKey = False
        Me.btnCopy.IsKeyEnabled = False
        Me.btnCopy.Location = New System.Drawing.Point(164, 312)
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.Size = New System.Drawing.Size(100, 80)
        Me.btnCopy.TabIndex = 188
        Me.btnCopy.TabStop = False
        Me.btnCopy.Text = "複写(F3)"
        Me.btnCopy.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnCopy.UseVisualStyleBackColor = True
        '
        'btnImgList80
        '
        Me.btnImgList80.ImageStream = CType(resources.GetObject("btnImgList80.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.btnImgList80.TransparentColor = System.Drawing.Color.Transparent
        Me.btnImgList80.Images.SetKeyName(0, "戻る.png")
        Me.btnImgList80.Images.SetKeyName(1, "戻るON.png")
        Me.btnImgList80.Images.SetKeyName(2, "保存ON.png")
        Me.btnImgList80.Images.SetKeyName(3, "保存.png")
        Me.btnImgList80.Images.SetKeyName(4, "選択ON.png")
        Me.btnImgList80.Images.SetKeyName(5, "選択.png")
        Me.btnImgList80.Images.SetKeyName(6, "検索ON.png")
        Me.btnImgList80.Images.SetKeyName(7, "検索.png")
        Me.btnImgList80.Images.SetKeyName(8, "プレビューON.png")
        Me.btnImgList80.Images.SetKeyName(9, "プレビュー.png")
        Me.btnImgList80.Images.SetKeyName(10, "保存ON.png")
        Me.btnImgList80.Images.SetKeyName(11, "保存.png")
        Me.btnImgList80.Images.SetKeyName(12, "削除.png")
        Me.btnImgList80.Images.SetKeyName(13, "削除ON.png")
        Me.btnImgList80.Images.SetKeyName(14, "取消ON.png")
        Me.btnImgList80.Images.SetKeyName(15, "取消.png")
        '
        'btnClose
        '
        Me.btnClose.AutoColor = True
        Me.btnClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClose.DefaultColor = System.Drawing.Color.Empty
        Me.btnClose.FlatAppearance.BorderSize = 0
        Me.btnClose.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClose.FocusColor = System.Drawing.Color.Empty
        Me.btnClose.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.White
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnClose.ImageKey = "戻る.png"
        Me.btnClose.ImageList = Me.btnImgList80
        Me.btnClose.ImageOffKey = "戻る.png"
        Me.btnClose.ImageOnKey = "戻るON.png"
        Me.btnClose.IsKey = False
        Me.btnClose.IsKeyEnabled = False
        Me.btnClose.Location = New System.Drawing.Point(357, 312)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(100, 80)
        Me.btnClose.TabIndex = 188
        Me.btnClose.TabStop = False
        Me.btnClose.Text = "戻る(F9)"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'ExLabel3
        '
        Me.ExLabel3.AutoColor = True
        Me.ExLabel3.AutoSize = True
        Me.ExLabel3.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel3.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel3.IsKey = False
        Me.ExLabel3.IsKeyEnabled = False
        Me.ExLabel3.Location = New System.Drawing.Point(19, 97)
        Me.ExLabel3.Name = "ExLabel3"
        Me.ExLabel3.Size = New System.Drawing.Size(279, 15)
        Me.ExLabel3.TabIndex = 189
        Me.ExLabel3.Text = "コピー元のコードを入力して下さい。"
        Me.ExLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_NAME
        '
        Me.lbl_NAME.AutoColor = False
        Me.lbl_NAME.BackColor = System.Drawing.Color.Gray
        Me.lbl_NAME.DefaultColor = System.Drawing.Color.Empty
        Me.lbl_NAME.FocusColor = System.Drawing.Color.Empty
        Me.lbl_NAME.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_NAME.ForeColor = System.Drawing.Color.White
        Me.lbl_NAME.IsKey = False
        Me.lbl_NAME.IsKeyEnabled = False
        Me.lbl_NAME.Location = New System.Drawing.Point(162, 205)
        Me.lbl_NAME.Name = "lbl_NAME"
        Me.lbl_NAME.Size = New System.Drawing.Size(441, 23)
        Me.lbl_NAME.TabIndex = 190
        Me.lbl_NAME.Text = "あいうえおかきくけこさしすせそ"
        Me.lbl_NAME.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_CODE
        '
        Me.txt_CODE.AutoColor = True
        Me.txt_CODE.DefaultColor = System.Drawing.Color.Empty
        Me.txt_CODE.DropDown.AllowDrop = False
        Me.txt_CODE.FocusColor = System.Drawing.Color.Empty
        Me.txt_CODE.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_CODE.HighlightText = True
        Me.txt_CODE.IsKey = True
        Me.txt_CODE.IsKeyEnabled = True
        Me.txt_CODE.IsZeroSupplement = False
        Me.txt_CODE.Location = New System.Drawing.Point(162, 138)
        Me.txt_CODE.Name = "txt_CODE"
        Me.txt_CODE.Size = New System.Drawing.Size(90, 23)
        Me.txt_CODE.TabIndex = 0
        '
        'ExLabel5
        '
        Me.ExLabel5.AutoColor = True
        Me.ExLabel5.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel5.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel5.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ExLabel5.IsKey = False
        Me.ExLabel5.IsKeyEnabled = False
        Me.ExLabel5.Location = New System.Drawing.Point(22, 138)
        Me.ExLabel5.Name = "ExLabel5"
        Me.ExLabel5.Size = New System.Drawing.Size(140, 23)
        Me.ExLabel5.TabIndex = 196
        Me.ExLabel5.Text = "加工・印刷コード"
        Me.ExLabel5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnSearch_Shohin
        '
        Me.btnSearch_Shohin.AutoColor = True
        Me.btnSearch_Shohin.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSearch_Shohin.DefaultColor = System.Drawing.Color.Empty
        Me.btnSearch_Shohin.FlatAppearance.BorderSize = 0
        Me.btnSearch_Shohin.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btnSearch_Shohin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSearch_Shohin.FocusColor = System.Drawing.Color.Empty
        Me.btnSearch_Shohin.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSearch_Shohin.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSearch_Shohin.ImageKey = "さがす.png"
        Me.btnSearch_Shohin.ImageList = Me.btnImgList
        Me.btnSearch_Shohin.ImageOffKey = "さがす.png"
        Me.btnSearch_Shohin.ImageOnKey = "さがすON.png"
        Me.btnSearch_Shohin.IsKey = True
        Me.btnSearch_Shohin.IsKeyEnabled = True
        Me.btnSearch_Shohin.Location = New System.Drawing.Point(251, 134)
        Me.btnSearch_Shohin.Name = "btnSearch_Shohin"
        Me.btnSearch_Shohin.Size = New System.Drawing.Size(32, 29)
        Me.btnSearch_Shohin.TabIndex = 197
        Me.btnSearch_Shohin.TabStop = False
        Me.btnSearch_Shohin.UseVisualStyleBackColor = False
        '
        'ExLabel7
        '
        Me.ExLabel7.AutoColor = True
        Me.ExLabel7.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel7.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel7.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ExLabel7.IsKey = False
        Me.ExLabel7.IsKeyEnabled = False
        Me.ExLabel7.Location = New System.Drawing.Point(22, 205)
        Me.ExLabel7.Name = "ExLabel7"
        Me.ExLabel7.Size = New System.Drawing.Size(140, 23)
        Me.ExLabel7.TabIndex = 199
        Me.ExLabel7.Text = "加工・印刷名"
        Me.ExLabel7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmCopyKako
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(620, 412)
        Me.ControlBox = False
        Me.Controls.Add(Me.ExLabel7)
        Me.Controls.Add(Me.txt_CODE)
        Me.Controls.Add(Me.btnSearch_Shohin)
        Me.Controls.Add(Me.ExLabel5)
        Me.Controls.Add(Me.lbl_NAME)
        Me.Controls.Add(Me.ExLabel3)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnCopy)
        Me.Name = "frmCopyKako"
        Me.ShowSplash = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "加工印刷複写"
        Me.Controls.SetChildIndex(Me.btnCopy, 0)
        Me.Controls.SetChildIndex(Me.btnClose, 0)
        Me.Controls.SetChildIndex(Me.ExLabel3, 0)
        Me.Controls.SetChildIndex(Me.lbl_NAME, 0)
        Me.Controls.SetChildIndex(Me.Panel2, 0)
        Me.Controls.SetChildIndex(Me.ExLabel5, 0)
        Me.Controls.SetChildIndex(Me.btnSearch_Shohin, 0)
        Me.Controls.SetChildIndex(Me.txt_CODE, 0)
        Me.Controls.SetChildIndex(Me.ExLabel7, 0)
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.txt_CODE, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnImgList As System.Windows.Forms.ImageList
    Friend WithEvents btnCopy As CommonControl.ExCustomButton
    Friend WithEvents btnClose As CommonControl.ExCustomButton
    Friend WithEvents ExLabel3 As CommonControl.ExLabel
    Friend WithEvents lbl_NAME As CommonControl.ExLabel
    Friend WithEvents txt_CODE As CommonControl.ExText
    Friend WithEvents ExLabel5 As CommonControl.ExLabel
    Friend WithEvents btnSearch_Shohin As CommonControl.ExSearchButton
    Friend WithEvents ExLabel7 As CommonControl.ExLabel
    Friend WithEvents btnImgList80 As System.Windows.Forms.ImageList
End Class
