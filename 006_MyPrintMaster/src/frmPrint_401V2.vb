' Declares the designer-generated fields for a print form that inherits CommonForm.PrintForm: code
' text boxes with search buttons and name labels, saved date and time labels, check boxes and
' radio buttons in panels, and an XlsxReport control. Constants name the xlsx template and its two
' sheets, a ViewerDialog is created with the form, and Dispose releases the component container
' before the base form's cleanup.
Imports CommonForm
Imports CommonControl
Imports FormLauncher
Imports MyUtility
Imports MyInfo
Imports MySqlDB
Imports MyMessage
Imports AdvanceSoftware.VBReport7.Viewer
Imports AdvanceSoftware.VBReport7.Document

Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports System.ComponentModel
Imports AdvanceSoftware.VBReport7
Imports AdvanceSoftware.VBReport7.Xlsx

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmPrint_401V2
    Inherits CommonForm.PrintForm

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnImgList As System.Windows.Forms.ImageList
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents gbx_Condtion As CommonControl.ExGroupBox
    Friend WithEvents ExLabel4 As CommonControl.ExLabel
    Friend WithEvents lbl_TKNAME As CommonControl.ExLabel
    Friend WithEvents txt_TKCODE As CommonControl.ExText
    Friend WithEvents btnSearch_TK As CommonControl.ExSearchButton
    Friend WithEvents ExLabel1 As CommonControl.ExLabel
    Friend WithEvents btnSearch_SH As CommonControl.ExSearchButton
    Friend WithEvents txt_SHCODE As CommonControl.ExText
    Friend WithEvents lbl_SHNAME As CommonControl.ExLabel
    Friend WithEvents lbl_Gide As CommonControl.ExLabel
    Friend WithEvents lbl_HIstoryMidasi As CommonControl.ExLabel
    Friend WithEvents btnRirekiSearch As CommonControl.ExSearchButton
    Friend WithEvents lbl_SAVE_DATE_TIME As CommonControl.ExLabel
    Friend WithEvents lbl_SAVE_TIME As CommonControl.ExLabel
    Friend WithEvents lbl_SAVE_DATE As CommonControl.ExLabel
    Friend WithEvents txt_TKCODE_PAR As CommonControl.ExText
    Friend WithEvents pnl_InjiKBN As CommonControl.ExPanel
    Friend WithEvents cbx3 As CommonControl.ExCheckBox
    Friend WithEvents cbx2 As CommonControl.ExCheckBox
    Friend WithEvents cbx1 As CommonControl.ExCheckBox
    Friend WithEvents ExLabel16 As CommonControl.ExLabel
    Friend WithEvents pnl_HakoKbn As CommonControl.ExPanel
    Friend WithEvents rbx1 As CommonControl.ExRadioButton
    Friend WithEvents rbx0 As CommonControl.ExRadioButton
    Friend WithEvents ExLabel2 As CommonControl.ExLabel
    ''' <summary>
    ''' Report control from the VBReport7 Xlsx namespace, alongside the Viewer and Document imports.
    ''' </summary>
    Friend WithEvents repCtrlV7 As AdvanceSoftware.VBReport7.Xlsx.XlsxReport

    ''' <summary>
    ''' レポートタイトル
    ''' </summary>
    Private Const _REPORTTITLE As String = "印刷伝票"
    ''' <summary>
    ''' レポート定義ファイル
    ''' </summary>
    Private Const _ReportFilePath As String = "\xlsx\印刷伝票V2.xlsx"
    ''' <summary>
    ''' The template named by _ReportFilePath holds this sheet and _ReportSheetName2. The leading
    ''' backslash makes that path a fragment, not a full path.
    ''' </summary>
    Private Const _ReportSheetName As String = "印刷伝票"
    Private Const _ReportSheetName2 As String = "印刷伝票社内"
    ''' <summary>
    ''' One viewer dialog is created per form instance, when the form is constructed.
    ''' </summary>
    Private Vi As New ViewerDialog
    ''' <summary>
    ''' These target fields start at zero or String.Empty, so they hold no target until assigned.
    ''' </summary>
    Private _MY_TARGET_INPUT As Integer = 0
    Private _MY_TARGET_YMD As Integer = 0
    Private _MY_TARGET_ID As String = String.Empty
    Private _MY_TARGET_EDA As Integer = 0

    ''' <summary>
    ''' InitializeComponent must run here, before any declared control is used.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components is Nothing when no container-owned components were added. When disposing is
        ' False, managed objects are left alone.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base Dispose runs in both cases, so PrintForm's own cleanup always happens.
        MyBase.Dispose(disposing)
    End Sub

End Class
