<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CsvTorikomiForm
    Inherits BaseForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CsvTorikomiForm))
        Me.FuncClose = New CommonControl.ExCustomButton
        Me.FuncCancel = New CommonControl.ExCustomButton
        Me.FuncSave = New CommonControl.ExCustomButton
        Me.FuncFind = New CommonControl.ExCustomButton
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.FuncFind)
        Me.Panel2.Controls.Add(Me.FuncClose)
        Me.Panel2.Controls.Add(Me.FuncCancel)
        Me.Panel2.Controls.Add(Me.FuncSave)
        Me.Panel2.Controls.SetChildIndex(Me.lblMenuBarTitle1, 0)
        Me.Panel2.Controls.SetChildIndex(Me.lblMenuBarTitle2, 0)
        Me.Panel2.Controls.SetChildIndex(Me.FuncSave, 0)
        Me.Panel2.Controls.SetChildIndex(Me.FuncCancel, 0)
        Me.Panel2.Controls.SetChildIndex(Me.FuncClose, 0)
        Me.Panel2.Controls.SetChildIndex(Me.FuncFind, 0)
        '
        'lblMenuBarTitle1
        '
        Me.lblMenuBarTitle1.Size = New System.Drawing.Size(139, 33)
        '
        'lblMenuBarTitle2
        '
        Me.lblMenuBarTitle2.Text = "CSV取込"
        '
        'FuncClose
        '
        Me.FuncClose.AutoColor = True
        Me.FuncClose.DefaultColor = System.Drawing.Color.Empty
        Me.FuncClose.FocusColor = System.Drawing.Color.Empty
        Me.FuncClose.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FuncClose.Image = CType(resources.GetObject("FuncClose.Image"), System.Drawing.Image)
        Me.FuncClose.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.FuncClose.IsKey = False
        Me.FuncClose.IsKeyEnabled = False
        Me.FuncClose.Location = New System.Drawing.Point(916, 10)
        Me.FuncClose.Name = "FuncClose"
        Me.FuncClose.Size = New System.Drawing.Size(88, 66)
        Me.FuncClose.TabIndex = 17
        Me.FuncClose.TabStop = False
        Me.FuncClose.Text = "終了(&X)"
        Me.FuncClose.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.FuncClose.UseVisualStyleBackColor = True
        '
        'FuncCancel
        '
        Me.FuncCancel.AutoColor = True
        Me.FuncCancel.DefaultColor = System.Drawing.Color.Empty
        Me.FuncCancel.FocusColor = System.Drawing.Color.Empty
        Me.FuncCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FuncCancel.Image = CType(resources.GetObject("FuncCancel.Image"), System.Drawing.Image)
        Me.FuncCancel.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.FuncCancel.IsKey = False
        Me.FuncCancel.IsKeyEnabled = False
        Me.FuncCancel.Location = New System.Drawing.Point(817, 10)
        Me.FuncCancel.Name = "FuncCancel"
        Me.FuncCancel.Size = New System.Drawing.Size(88, 66)
        Me.FuncCancel.TabIndex = 16
        Me.FuncCancel.TabStop = False
        Me.FuncCancel.Text = "ｷｬﾝｾﾙ(&C)"
        Me.FuncCancel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.FuncCancel.UseVisualStyleBackColor = True
        '
        'FuncSave
        '
        Me.FuncSave.AutoColor = True
        Me.FuncSave.DefaultColor = System.Drawing.Color.Empty
        Me.FuncSave.FocusColor = System.Drawing.Color.Empty
        Me.FuncSave.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FuncSave.Image = CType(resources.GetObject("FuncSave.Image"), System.Drawing.Image)
        Me.FuncSave.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.FuncSave.IsKey = False
        Me.FuncSave.IsKeyEnabled = False
        Me.FuncSave.Location = New System.Drawing.Point(717, 10)
        Me.FuncSave.Name = "FuncSave"
        Me.FuncSave.Size = New System.Drawing.Size(88, 66)
        Me.FuncSave.TabIndex = 15
        Me.FuncSave.TabStop = False
        Me.FuncSave.Text = "登録(&S)"
        Me.FuncSave.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.FuncSave.UseVisualStyleBackColor = True
        '
        'FuncFind
        '
        Me.FuncFind.AutoColor = True
        Me.FuncFind.DefaultColor = System.Drawing.Color.Empty
        Me.FuncFind.FocusColor = System.Drawing.Color.Empty
        Me.FuncFind.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FuncFind.Image = CType(resources.GetObject("FuncFind.Image"), System.Drawing.Image)
        Me.FuncFind.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.FuncFind.IsKey = False
        Me.FuncFind.IsKeyEnabled = False
        Me.FuncFind.Location = New System.Drawing.Point(617, 10)
        Me.FuncFind.Name = "FuncFind"
        Me.FuncFind.Size = New System.Drawing.Size(88, 66)
        Me.FuncFind.TabIndex = 18
        Me.FuncFind.TabStop = False
        Me.FuncFind.Text = "開始(&F)"
        Me.FuncFind.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.FuncFind.UseVisualStyleBackColor = True
        '
        'CsvTorikomiForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.Name = "CsvTorikomiForm"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FuncClose As CommonControl.ExCustomButton
    Friend WithEvents FuncCancel As CommonControl.ExCustomButton
    Friend WithEvents FuncSave As CommonControl.ExCustomButton
    Protected Friend WithEvents FuncFind As CommonControl.ExCustomButton

End Class
