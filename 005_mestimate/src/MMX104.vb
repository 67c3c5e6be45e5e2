' Declares the designer-held fields of the MMX104 form, a CommonForm.MasterForm: option buttons,
' four pnl_Tani panels, an edit button and a tooltip, plus read-only code strings and private
' splash, data-table and change-flag state.
Imports System.ComponentModel.DescriptionAttribute
Imports VBReport7.Xlsx.Report
Imports System.Drawing.Printing
Imports System.Environment
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports GrapeCity.Win.Editors
Imports System.Data.SqlClient
Imports CommonControl

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MMX104
    Inherits CommonForm.MasterForm

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declared WithEvents so that event handlers in the class can bind to these controls with
    ''' Handles clauses.
    ''' </summary>
    Friend WithEvents ExRadioButton34 As CommonControl.ExRadioButton
    Friend WithEvents pnl_Tani4 As CommonControl.ExPanel
    Friend WithEvents ExRadioButton31 As CommonControl.ExRadioButton
    Friend WithEvents ExRadioButton32 As CommonControl.ExRadioButton
    Friend WithEvents pnl_Tani3 As CommonControl.ExPanel
    Friend WithEvents ExRadioButton29 As CommonControl.ExRadioButton
    Friend WithEvents ExRadioButton30 As CommonControl.ExRadioButton
    Friend WithEvents pnl_Tani2 As CommonControl.ExPanel
    Friend WithEvents ExRadioButton27 As CommonControl.ExRadioButton
    Friend WithEvents ExRadioButton28 As CommonControl.ExRadioButton
    Friend WithEvents pnl_Tani1 As CommonControl.ExPanel
    Friend WithEvents ExRadioButton25 As CommonControl.ExRadioButton
    Friend WithEvents ExRadioButton26 As CommonControl.ExRadioButton
    Friend WithEvents btnNohinEdit As CommonControl.ExCustomButton
    Friend WithEvents ToolTipText As System.Windows.Forms.ToolTip

    '必須項目マスタ
    Public ReadOnly ALLSHCODE1 As String
    ''' <summary>
    ''' Being ReadOnly, these two strings can be set only in their declaration or in a constructor
    ''' of this class.
    ''' </summary>
    Public ReadOnly ALLSHCODE2 As String

    ''' <summary>
    ''' Starts as Nothing, so no splash form exists until one is assigned.
    ''' </summary>
    Private _frmSplash As CommonForm.SplashForm

    '2022.01.27 * Code 003 * Thêm cho việc import dữ liệu từ mitsumori
    Private _showSplash As Boolean 'refactor mx104 thêm 2
    ''' <summary>
    ''' Starts as Nothing like the splash field, while the two Boolean flags start as False.
    ''' </summary>
    Private _prfData As DataTable 'refactor mx104 thêm 2
    '-----------------------------------------
    Private _CheckedChange As Boolean ''refactor mx104 thêm 3

End Class
