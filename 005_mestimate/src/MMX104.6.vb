' Holds two display helpers for the MMX104 form, which inherits from CommonForm.MasterForm.
' Me_FormPrintLamp reads the saved print-output mode from an INI file and shows it as a lamp: one
' of three print buttons turns yellow and the other two turn olive. Me_ButtonControl shows or
' hides the whole set of lookup buttons beside the entry fields. It then moves and resizes the
' front and back colour comment text boxes. The two methods share no state, and neither depends on
' the other being called first.
Partial Public Class MMX104
    Inherits CommonForm.MasterForm

    Private Sub Me_FormPrintLamp()

        ' The INI file is looked up in the application's startup folder, so it must sit beside the
        ' executable.
        Dim filePath As String = Application.StartupPath + "\mthb401V2.ini"
        Dim STRPRINTSTATE1 As String = MyUtility.Ini.GetIniString(filePath, "REPORT", "OUTPUT", False)

        ' Output value "1" lights the tractor button and "2" lights the laser button.
        If STRPRINTSTATE1 = "1" Then
            Me.btnPrintNothing.BackColor = Color.Olive
            Me.btnPrintTractor.BackColor = Color.Yellow
            Me.btnPrintLaser.BackColor = Color.Olive
        ElseIf STRPRINTSTATE1 = "2" Then
            Me.btnPrintNothing.BackColor = Color.Olive
            Me.btnPrintTractor.BackColor = Color.Olive
            Me.btnPrintLaser.BackColor = Color.Yellow
        Else
            ' Any other value lights the "nothing" button, including an empty string or a missing
            ' key.
            Me.btnPrintNothing.BackColor = Color.Yellow
            Me.btnPrintTractor.BackColor = Color.Olive
            Me.btnPrintLaser.BackColor = Color.Olive
        End If
    End Sub

    ''' <summary>
    ''' Passing True shows every listed button and False hides them all, as one group.
    ''' </summary>
    Private Sub Me_ButtonControl(ByVal value As Boolean)
        Me.btn_TANKA.Visible = value
        Me.btn_KAMI_CODE1.Visible = value
        Me.btn_KAMI_CODE2.Visible = value
        Me.btn_KAMI_CODE3.Visible = value
        Me.btn_SUNPOU_CODE1.Visible = value
        Me.btn_SUNPOU_CODE2.Visible = value
        Me.btn_YAKITSUKE_COM.Visible = value
        Me.btn_OMOTE_COLOR.Visible = value
        Me.btn_URA_COLOR.Visible = value
        Me.btn_M_SHCODE1.Visible = value
        Me.btn_M_SHCODE2.Visible = value
        Me.btn_M_SHCODE3.Visible = value
        Me.btn_M_SHCODE4.Visible = value
        Me.btn_M_SHCODE5.Visible = value
        Me.btn_M_SHCODE6.Visible = value
        Me.btn_KOTEI1_CODE.Visible = value
        Me.btn_KOTEI2_CODE.Visible = value
        Me.btn_KOTEI3_CODE.Visible = value
        Me.btn_KOTEI4_CODE.Visible = value
        Me.btn_KOTEI5_CODE.Visible = value
        Me.btn_KOTEI6_CODE.Visible = value
        Me.btn_NOHIN_BASYO.Visible = value
        Me.btn_BETSU1_CODE.Visible = value
        Me.btn_BETSU2_CODE.Visible = value
        Me.btn_BETSU3_CODE.Visible = value
        Me.btn_BETSU4_CODE.Visible = value
        Me.btn_BETSU5_CODE.Visible = value
        Me.btn_BETSU6_CODE.Visible = value
        Me.btn_BETSU7_CODE.Visible = value
        Me.btn_BETSU8_CODE.Visible = value
        Me.btn_BETSU9_CODE.Visible = value
        Me.btn_KAMINE_CODE.Visible = value
        Me.btn_KAMINE2_CODE.Visible = value
        Me.btn_KAMINE3_CODE.Visible = value
        Me.btn_KAMINE4_CODE.Visible = value
        Me.btn_KAMINE5_CODE.Visible = value
        Me.btn_KAMINE_SURYO.Visible = value
        Me.btn_KAMINE2_SURYO.Visible = value
        Me.btn_KAMINE3_SURYO.Visible = value
        Me.btn_KAMINE4_SURYO.Visible = value
        Me.btn_KAMINE5_SURYO.Visible = value
        Me.btn_KAKO1_CODE.Visible = value
        Me.btn_KAKO2_CODE.Visible = value
        Me.btn_KAKO3_CODE.Visible = value
        Me.btn_KAKO4_CODE.Visible = value
        Me.btn_KAKO5_CODE.Visible = value
        Me.btn_KAKO6_CODE.Visible = value
        Me.btn_KAKO7_CODE.Visible = value
        Me.btn_KAKO8_CODE.Visible = value
        Me.btn_KAKO9_CODE.Visible = value
        Me.btn_KAKO10_CODE.Visible = value
        Me.btn_KAKO11_CODE.Visible = value
        Me.btn_KAKO12_CODE.Visible = value
        Me.btn_KAKO13_CODE.Visible = value
        Me.btn_KAKO14_CODE.Visible = value
        Me.btn_KAKO15_CODE.Visible = value
        'BTN位置
        Me.txt_OMOTE_COLOR_COM.Left = Me.btn_OMOTE_COLOR.Left + 1
        ' These text boxes are re-anchored one pixel right of their button's left edge whatever
        ' value is, so they start over the button's area.
        Me.txt_URA_COLOR_COM.Left = Me.btn_URA_COLOR.Left + 1
        'text寬度
        Me.txt_OMOTE_COLOR_COM.Width = 200
        Me.txt_URA_COLOR_COM.Width = 200
    End Sub

End Class
