' A dialog that shows a report name, paper and current driver supplied by the caller and lets the
' user choose an installed printer from a drop-down list. The caller sets RptName, Paper and
' Driver before the form loads, because Form_Load copies them into labels only once. Add or F3
' stores the chosen value and returns OK; Close or F9 returns Cancel. The caller reads
' TargetDriver after the dialog closes.
Imports CommonControl
Imports CommonForm
Imports FormLauncher
Imports MyMessage
Imports MyInfo

Public Class MMX990_ITEM
    Inherits CustomForm

    '変数定義
    Private _rptName As String = String.Empty
    Private _paper As String = String.Empty
    Private _driver As String = String.Empty
    Private _targetDriver As String = String.Empty

    Public WriteOnly Property RptName As String
        Set(value As String)
            _rptName = value
        End Set
    End Property

    Public WriteOnly Property Paper As String
        Set(value As String)
            _paper = value
        End Set
    End Property

    Public WriteOnly Property Driver As String
        Set(value As String)
            _driver = value
        End Set
    End Property

    ''' <summary>
    ''' Stays empty unless Add was used, and is also empty when the "(未設定)" entry was chosen.
    ''' </summary>
    Public ReadOnly Property TargetDriver As String
        Get
            Return _targetDriver
        End Get
    End Property

    ''' <summary>
    ''' The keys fire only when the matching button is visible and enabled, so they follow the same
    ''' rules as clicking it.
    ''' </summary>
    Private Sub Form_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F3
                With btnAdd
                    If .Visible AndAlso .Enabled Then
                        btnAdd_Click(Nothing, Nothing)
                    End If
                End With
            Case Keys.F9
                With btnClose
                    If .Visible AndAlso .Enabled Then
                        btnClose_Click(Nothing, Nothing)
                    End If
                End With
        End Select
    End Sub

    Private Sub Form_Load(sender As Object, e As EventArgs) Handles Me.Load

        Try
            ColorInfo = Launcher.ColorInfo
            MySystem = Launcher.MySystem

            Call Me.InitializeForm()

        Catch ex As Exception
            MessageManager.ExceptionMsg(ex)
        End Try

        ' 初期値の設定
        lbl_RPTNAME.InValue = _rptName
        lbl_PAPER.InValue = _paper
        lbl_DRIVER.InValue = _driver

        Dim printerName As String
        With cmb_DRIVER
            .DropDownStyle = ComboBoxStyle.DropDownList
            .ClearValue()
            .AddValue(String.Empty, "(未設定)")

            For Each printerName In System.Drawing.Printing.PrinterSettings.InstalledPrinters
                .AddValue(printerName, printerName)
            Next

            ' Index 0 is the empty "(未設定)" entry, so the list always starts unset, whatever the
            ' incoming driver is.
            .SelectedIndex = 0
        End With

    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        _targetDriver = cmb_DRIVER.OutValue
        DialogResult = Windows.Forms.DialogResult.OK
        Close()
    End Sub
End Class
