Partial Class MMX103
    Inherits CommonForm.InputForm

    Friend WithEvents ExLabel1 As CommonControl.ExLabel
    Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
    Friend WithEvents txt_KanriNo As CommonControl.ExText
    Friend WithEvents ImageList As System.Windows.Forms.ImageList
    Friend WithEvents btnSearch_KanriNo As CommonControl.ExSearchButton
    Friend WithEvents ImageList48 As System.Windows.Forms.ImageList
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents txt_Biko As CommonControl.ExText
    Friend WithEvents ExLabel2 As CommonControl.ExLabel
    Friend WithEvents dte_UkeYmd As CommonControl.ExDate
    Friend WithEvents ExLabel21 As CommonControl.ExLabel
    Friend WithEvents dsp_InputName As CommonControl.ExLabel
    Friend WithEvents txt_InputCode As CommonControl.ExText
    Friend WithEvents ExLabel3 As CommonControl.ExLabel
    Friend WithEvents btnSearch_Syain As CommonControl.ExSearchButton
    Friend WithEvents spdList As CommonControl.ExSpread
    Friend WithEvents spdSheet As FarPoint.Win.Spread.SheetView
    Friend WithEvents repCtrl As AdvanceSoftware.VBReport7.Xlsx.XlsxReport
    Friend WithEvents cbx_MitsumorisyoList As CommonControl.ExCheckBox
    Friend WithEvents ExGroupBox1 As CommonControl.ExGroupBox
    Friend WithEvents ExLabel4 As CommonControl.ExLabel
    Friend WithEvents btnSearch_TorihikiHoho As CommonControl.ExSearchButton
    Friend WithEvents txt_TorihikiHohoCode As CommonControl.ExText
    Friend WithEvents txt_TorihikiHohoName As CommonControl.ExText
    Friend WithEvents txt_YukokigenName As CommonControl.ExText
    Friend WithEvents btnSearch_Yukokigen As CommonControl.ExSearchButton
    Friend WithEvents txt_YukokigenCode As CommonControl.ExText
    Friend WithEvents ExLabel6 As CommonControl.ExLabel
    Friend WithEvents txt_Mitsumori_Id As CommonControl.ExText
    Friend WithEvents dte_MitsumoriYmd As CommonControl.ExDate
    Friend WithEvents ExLabel7 As CommonControl.ExLabel
    Friend WithEvents ExLabel11 As CommonControl.ExLabel
    Friend WithEvents btnSearch_MitsumoriID As CommonControl.ExSearchButton
    Friend WithEvents spdBetsu As CommonControl.ExSpread
    Friend WithEvents spdBetsu_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents ExLabel5 As CommonControl.ExLabel
    Friend WithEvents ExLabel8 As CommonControl.ExLabel
    Friend WithEvents dte_MitsumoriPrintYmd As CommonControl.ExDate
    Friend WithEvents ExLabel9 As CommonControl.ExLabel
    Friend WithEvents txt_TkName As CommonControl.ExText
    Friend WithEvents hide_BetsuGenkaKeisanKanriNo As CommonControl.ExLabel
    Friend WithEvents btnBetsu As CommonControl.ExCustomButton
    Friend WithEvents btnMitsumori As CommonControl.ExCustomButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblGide As System.Windows.Forms.Label
    Friend WithEvents txt_AiteTanto As CommonControl.ExText
    Friend WithEvents ExLabel14 As CommonControl.ExLabel
    Friend WithEvents btnSearch_Main As CommonControl.ExCustomButton

    Friend WithEvents ToolTipText As System.Windows.Forms.ToolTip
End Class
