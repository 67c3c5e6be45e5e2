Partial Class MMX102
    Inherits CommonForm.MasterFormWide

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbl_EditMsg As System.Windows.Forms.Label
    Friend WithEvents ExLabel11 As CommonControl.ExLabel
    Friend WithEvents btnImgListSearch As System.Windows.Forms.ImageList
    Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents btnSHcopy As CommonControl.ExCustomButton
    Friend WithEvents btnImgList As System.Windows.Forms.ImageList
    Friend WithEvents ExLabel2 As CommonControl.ExLabel
    Friend WithEvents dte_MitsumoriYmd As CommonControl.ExDate
    Friend WithEvents dsp_InputName As CommonControl.ExLabel
    Friend WithEvents txt_InputCode As CommonControl.ExText
    Friend WithEvents ExLabel15 As CommonControl.ExLabel
    Friend WithEvents hide_KanriNo As CommonControl.ExLabel
    Friend WithEvents btnSearch_Syain As CommonControl.ExSearchButton
    Friend WithEvents txt_Mitsumori_Id As CommonControl.ExText
    Friend WithEvents ExLabel7 As CommonControl.ExLabel
    Friend WithEvents txt_TkName As CommonControl.ExText
    Friend WithEvents ExLabel8 As CommonControl.ExLabel
    Friend WithEvents txt_ShName As CommonControl.ExText
    Friend WithEvents ExLabel9 As CommonControl.ExLabel
    Friend WithEvents num_Suryo As CommonControl.ExNumber
    Friend WithEvents spdList As CommonControl.ExSpread
    Friend WithEvents spdSheet As FarPoint.Win.Spread.SheetView
    Friend WithEvents spdSagyo As CommonControl.ExSpread
    Friend WithEvents spdSagyo_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents spdInsatsu As CommonControl.ExSpread
    Friend WithEvents spdInsatsu_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents spdKako As CommonControl.ExSpread
    Friend WithEvents spdKako_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents dsp_UriTotal As CommonControl.ExLabel
    Friend WithEvents dsp_IriTotal As CommonControl.ExLabel
    Friend WithEvents ExLabel3 As CommonControl.ExLabel
    Friend WithEvents dsp_Arariritsu As CommonControl.ExLabel
    Friend WithEvents dsp_Ararigaku As CommonControl.ExLabel
    Friend WithEvents ExLabel12 As CommonControl.ExLabel
    Friend WithEvents ExLabel1 As CommonControl.ExLabel
    Friend WithEvents txt_Biko As CommonControl.ExText
    Friend WithEvents ExLabel4 As CommonControl.ExLabel
    Friend WithEvents ExLabel5 As CommonControl.ExLabel
    Friend WithEvents ExLabel6 As CommonControl.ExLabel
    Friend WithEvents ExLabel10 As CommonControl.ExLabel
    Friend WithEvents ExLabel13 As CommonControl.ExLabel
    Friend WithEvents dsp_SeisanSogaku As CommonControl.ExLabel

End Class
