Imports CommonForm
Imports Xunit

''' <summary>
''' The base forms as a screen of the program uses them.
''' </summary>
Public Class FormTests

    ''' <summary>
    ''' No connection is made; the colours are set because the test checks that a field takes them
    ''' from the launcher.
    ''' </summary>
    Public Sub New()
        Ui.ProgramFiles()
        FormLauncher.Launcher.ColorInfo = New MyInfo.ColorInfo With {.InputFocusColor = Color.LightYellow, .InputDefaultColor = Color.White}
    End Sub

    ''' <summary>A master screen with one field, following the program's Load pattern.</summary>
    Private Class TestMaster
        Inherits MasterForm

        ''' <summary>
        ''' Placed and brought to the front so that the base form's own controls do not cover it.
        ''' </summary>
        Friend ReadOnly txtName As New CommonControl.ExText With {.Location = New Point(200, 120), .AutoColor = True, .IsKey = True}
        Friend ReadOnly Calls As New List(Of String)
        ''' <summary>
        ''' Lets a test choose whether SaveClick reports success.
        ''' </summary>
        Friend SaveResult As Boolean = True

        Public Sub New()
            Controls.Add(txtName)
            txtName.BringToFront()
        End Sub

        ''' <summary>
        ''' ProcessCancel runs first and focuses the field, which the first assertion of the test
        ''' depends on.
        ''' </summary>
        Private Sub Form_Load(sender As Object, e As EventArgs) Handles Me.Load
            ProcessCancel()
            InitializeForm()
        End Sub

        Protected Overrides Function SaveClick() As Boolean
            Calls.Add("Save")
            Return SaveResult
        End Function

        Protected Overrides Function DeleteClick() As Boolean
            Calls.Add("Delete")
            Return True
        End Function

        Protected Overrides Function CancelClick() As Boolean
            Calls.Add("Cancel")
            Return True
        End Function

        Protected Overrides Function CloseClick() As Boolean
            Calls.Add("Close")
            Return True
        End Function

        ''' <summary>
        ''' Clears and focuses the field; the test shows that it also runs after a save returns
        ''' True.
        ''' </summary>
        Protected Overrides Function ProcessCancel() As Boolean
            txtName.Text = String.Empty
            SetFocus(txtName)
            Return True
        End Function
    End Class

    <Fact>
    Public Sub MasterFormKeysCallTheClickHooksAndASaveClearsTheScreen()
        Using owner As New Form, panel As New Panel With {.Dock = DockStyle.Fill}
            owner.Controls.Add(panel)
            owner.Show()
            Dim frm As New TestMaster
            FormLauncher.Launcher.ShowFormMenu(frm, owner, panel, 0)
            Pump()
            Assert.Same(frm.txtName, frm.ActiveControl)
            Assert.Equal(Color.White, frm.txtName.DefaultColor)
            Assert.Equal(Color.LightYellow, frm.txtName.FocusColor)

            Type(frm.txtName, "紙")
            ' With SaveClick returning False the typed text stays, so a failed save leaves the
            ' screen as it is.
            frm.SaveResult = False
            Press(frm.txtName, Keys.F3)
            Assert.Equal("紙", frm.txtName.Text)

            frm.SaveResult = True
            ' With True the field is cleared again.
            Press(frm.txtName, Keys.F3)
            Assert.Equal("", frm.txtName.Text)

            ' F4, F8 and F9 call DeleteClick, CancelClick and CloseClick; after CloseClick returns
            ' True the form is disposed.
            Press(frm.txtName, Keys.F4)
            Press(frm.txtName, Keys.F8)
            Press(frm.txtName, Keys.F9)
            Pump()
            Assert.Equal({"Save", "Save", "Delete", "Cancel", "Close"}, frm.Calls)
            Assert.True(frm.IsDisposed)
        End Using
    End Sub

    ''' <summary>A lookup dialog whose list is a list box; select hands back the chosen row.</summary>
    Private Class TestSearch
        Inherits SearchForm

        Friend ReadOnly lstRows As New ListBox With {.Location = New Point(20, 120)}

        Public Sub New()
            lstRows.Items.AddRange({"101 上質紙", "102 コート紙", "103 マット紙"})
            Controls.Add(lstRows)
            lstRows.BringToFront()
            ' Shown can be raised more than once, so IsSelect stops the handler once a row was
            ' chosen; it selects the second row and presses F3, so the dialog chooses without a
            ' user.
            AddHandler Shown, Sub()
                                  If IsSelect Then Return
                                  lstRows.Focus()
                                  lstRows.SelectedIndex = 1
                                  Press(lstRows, Keys.F3)
                              End Sub
        End Sub

        Protected Overrides Function SelectClick() As Boolean
            ' Keeps the text before the first space, so 102 コート紙 gives 102.
            SearchValue = New ArrayList From {lstRows.SelectedItem.ToString.Split(" "c)(0)}
            IsSelect = True
            Return True
        End Function
    End Class

    <Fact>
    Public Sub SearchFormSelectHandsBackTheChosenRow()
        Dim frm As New TestSearch
        ' ShowSearchForm returns True after SelectClick has set IsSelect.
        Assert.True(FormLauncher.Launcher.ShowSearchForm(frm))
        Assert.Equal("102", frm.SearchValue(0))
    End Sub

    <Fact>
    Public Sub ShowFormMenuPutsTheScreenInThePanelAndTheNextOneReplacesIt()
        Using owner As New Form, panel As New Panel With {.Dock = DockStyle.Fill}
            owner.Controls.Add(panel)
            owner.Show()
            Dim first As New TestMaster
            FormLauncher.Launcher.ShowFormMenu(first, owner, panel, 0)
            Pump()
            ' The panel holds only the form just shown, and the form gets the launcher's ColorInfo
            ' object itself.
            Assert.Equal({first}, panel.Controls.OfType(Of Form)())
            Assert.True(first.Visible)
            Assert.Same(FormLauncher.Launcher.ColorInfo, first.ColorInfo)

            Dim second As New TestMaster
            FormLauncher.Launcher.ShowFormMenu(second, owner, panel, 0)
            Pump()
            Assert.Equal({second}, panel.Controls.OfType(Of Form)())
            ' Showing the second screen disposes the first one.
            Assert.True(first.IsDisposed)
        End Using
    End Sub

End Class
