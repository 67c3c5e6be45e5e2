<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class SearchTorihikiForm
    Inherits CommonForm.BaseForm

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SearchTorihikiForm))
        Me.FuncClose = New CommonControl.ExCustomButton()
        Me.btnImgList = New System.Windows.Forms.ImageList(Me.components)
        Me.FuncFind = New CommonControl.ExCustomButton()
        Me.FuncSelect = New CommonControl.ExCustomButton()
        Me.gbx_PgsBar = New CommonControl.ExGroupBox()
        Me.btn_Cansel = New CommonControl.ExCustomButton()
        Me.prb_PgsBar = New System.Windows.Forms.ProgressBar()
        Me.lbl_SearchMsg = New System.Windows.Forms.Label()
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.gbx_PgsBar.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.Size = New System.Drawing.Size(1016, 0)
        '
        'FuncClose
        '
        Me.FuncClose.AutoColor = True
        Me.FuncClose.BackColor = System.Drawing.Color.Transparent
        Me.FuncClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FuncClose.DefaultColor = System.Drawing.Color.Empty
        Me.FuncClose.FlatAppearance.BorderSize = 0
        Me.FuncClose.FlatAppearanceBorderColor = System.Drawing.SystemColors.Control
        Me.FuncClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.FuncClose.FocusColor = System.Drawing.Color.Empty
        Me.FuncClose.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FuncClose.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.FuncClose.ImageKey = "終了.png"
        Me.FuncClose.ImageList = Me.btnImgList
        Me.FuncClose.ImageOffKey = "終了.png"
        Me.FuncClose.ImageOnKey = "終了ON.png"
        Me.FuncClose.IsKey = False
        Me.FuncClose.IsKeyEnabled = False
        Me.FuncClose.Location = New System.Drawing.Point(916, 629)
        Me.FuncClose.Name = "FuncClose"
        Me.FuncClose.Size = New System.Drawing.Size(88, 88)
        Me.FuncClose.TabIndex = 10
        Me.FuncClose.TabStop = False
        Me.FuncClose.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.FuncClose.UseVisualStyleBackColor = False
        '
        'btnImgList
        '
        Me.btnImgList.ImageStream = CType(resources.GetObject("btnImgList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.btnImgList.TransparentColor = System.Drawing.Color.Transparent
        Me.btnImgList.Images.SetKeyName(0, "検索ON.png")
        Me.btnImgList.Images.SetKeyName(1, "終了.png")
        Me.btnImgList.Images.SetKeyName(2, "終了ON.png")
        Me.btnImgList.Images.SetKeyName(3, "選択.png")
        Me.btnImgList.Images.SetKeyName(4, "選択ON.png")
        Me.btnImgList.Images.SetKeyName(5, "検索.png")
        '
        'FuncFind
        '
        Me.FuncFind.AutoColor = True
        Me.FuncFind.BackColor = System.Drawing.Color.Transparent
        Me.FuncFind.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FuncFind.DefaultColor = System.Drawing.Color.Empty
        Me.FuncFind.FlatAppearance.BorderSize = 0
        Me.FuncFind.FlatAppearanceBorderColor = System.Drawing.SystemColors.Control
        Me.FuncFind.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.FuncFind.FocusColor = System.Drawing.Color.Empty
        Me.FuncFind.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FuncFind.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.FuncFind.ImageKey = "検索.png"
        Me.FuncFind.ImageList = Me.btnImgList
        Me.FuncFind.ImageOffKey = "検索.png"
        Me.FuncFind.ImageOnKey = "検索ON.png"
        Me.FuncFind.IsKey = False
        Me.FuncFind.IsKeyEnabled = False
        Me.FuncFind.Location = New System.Drawing.Point(916, 0)
        Me.FuncFind.Name = "FuncFind"
        Me.FuncFind.Size = New System.Drawing.Size(88, 87)
        Me.FuncFind.TabIndex = 9
        Me.FuncFind.TabStop = False
        Me.FuncFind.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.FuncFind.UseVisualStyleBackColor = False
        '
        'FuncSelect
        '
        Me.FuncSelect.AutoColor = True
        Me.FuncSelect.BackColor = System.Drawing.Color.Transparent
        Me.FuncSelect.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FuncSelect.DefaultColor = System.Drawing.Color.Empty
        Me.FuncSelect.FlatAppearance.BorderSize = 0
        Me.FuncSelect.FlatAppearanceBorderColor = System.Drawing.SystemColors.Control
        Me.FuncSelect.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.FuncSelect.FocusColor = System.Drawing.Color.Empty
        Me.FuncSelect.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FuncSelect.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.FuncSelect.ImageKey = "選択.png"
        Me.FuncSelect.ImageList = Me.btnImgList
        Me.FuncSelect.ImageOffKey = "選択.png"
        Me.FuncSelect.ImageOnKey = "選択ON.png"
        Me.FuncSelect.IsKey = False
        Me.FuncSelect.IsKeyEnabled = False
        Me.FuncSelect.Location = New System.Drawing.Point(822, 629)
        Me.FuncSelect.Name = "FuncSelect"
        Me.FuncSelect.Size = New System.Drawing.Size(88, 88)
        Me.FuncSelect.TabIndex = 8
        Me.FuncSelect.TabStop = False
        Me.FuncSelect.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.FuncSelect.UseVisualStyleBackColor = False
        '
        'gbx_PgsBar
        '
        Me.gbx_PgsBar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbx_PgsBar.Controls.Add(Me.btn_Cansel)
        Me.gbx_PgsBar.Controls.Add(Me.prb_PgsBar)
        Me.gbx_PgsBar.Controls.Add(Me.lbl_SearchMsg)
        Me.gbx_PgsBar.Location = New System.Drawing.Point(32, 638)
        Me.gbx_PgsBar.Name = "gbx_PgsBar"
        Me.gbx_PgsBar.Size = New System.Drawing.Size(768, 74)
        Me.gbx_PgsBar.TabIndex = 365
        Me.gbx_PgsBar.TabStop = False
        Me.gbx_PgsBar.Visible = False
        '
        'btn_Cansel
        '
        Me.btn_Cansel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_Cansel.AutoColor = True
        Me.btn_Cansel.DefaultColor = System.Drawing.Color.Empty
        Me.btn_Cansel.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btn_Cansel.FocusColor = System.Drawing.Color.Empty
        Me.btn_Cansel.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_Cansel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Cansel.ImageOffKey = ""
        Me.btn_Cansel.ImageOnKey = ""
        Me.btn_Cansel.IsKey = False
        Me.btn_Cansel.IsKeyEnabled = False
        Me.btn_Cansel.Location = New System.Drawing.Point(696, 13)
        Me.btn_Cansel.Name = "btn_Cansel"
        Me.btn_Cansel.Size = New System.Drawing.Size(55, 26)
        Me.btn_Cansel.TabIndex = 365
        Me.btn_Cansel.TabStop = False
        Me.btn_Cansel.Text = "中止"
        Me.btn_Cansel.UseVisualStyleBackColor = True
        '
        'prb_PgsBar
        '
        Me.prb_PgsBar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.prb_PgsBar.Location = New System.Drawing.Point(11, 43)
        Me.prb_PgsBar.Maximum = 500
        Me.prb_PgsBar.Name = "prb_PgsBar"
        Me.prb_PgsBar.Size = New System.Drawing.Size(740, 23)
        Me.prb_PgsBar.TabIndex = 1
        '
        'lbl_SearchMsg
        '
        Me.lbl_SearchMsg.Location = New System.Drawing.Point(9, 15)
        Me.lbl_SearchMsg.Name = "lbl_SearchMsg"
        Me.lbl_SearchMsg.Size = New System.Drawing.Size(215, 23)
        Me.lbl_SearchMsg.TabIndex = 0
        Me.lbl_SearchMsg.Text = "検索中です．．．"
        Me.lbl_SearchMsg.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SearchTorihikiForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.Controls.Add(Me.gbx_PgsBar)
        Me.Controls.Add(Me.FuncClose)
        Me.Controls.Add(Me.FuncSelect)
        Me.Controls.Add(Me.FuncFind)
        Me.Name = "SearchTorihikiForm"
        Me.Controls.SetChildIndex(Me.FuncFind, 0)
        Me.Controls.SetChildIndex(Me.FuncSelect, 0)
        Me.Controls.SetChildIndex(Me.FuncClose, 0)
        Me.Controls.SetChildIndex(Me.Panel2, 0)
        Me.Controls.SetChildIndex(Me.gbx_PgsBar, 0)
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.gbx_PgsBar.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Protected Friend WithEvents FuncClose As CommonControl.ExCustomButton
    Protected Friend WithEvents FuncFind As CommonControl.ExCustomButton
    Protected Friend WithEvents FuncSelect As CommonControl.ExCustomButton
    Protected WithEvents gbx_PgsBar As CommonControl.ExGroupBox
    Protected WithEvents btn_Cansel As CommonControl.ExCustomButton
    Protected WithEvents prb_PgsBar As System.Windows.Forms.ProgressBar
    Protected WithEvents lbl_SearchMsg As System.Windows.Forms.Label
    Friend WithEvents btnImgList As System.Windows.Forms.ImageList

End Class
