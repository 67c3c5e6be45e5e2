' Provides a base search dialog with three function buttons (select, find, close), each routed to
' an overridable hook that subclasses replace. A select or close hook that returns True closes the
' form. The find hook's result instead sets the inherited FormDisplayStatus, after which the
' inherited ChangeKeyControl and ChangeFuncKeyEnabled run. Alt+S, Alt+X and Alt+F repeat the
' button logic, but only for buttons that are currently visible and enabled. Subclasses call
' CallDisplay to run their Display override.
Option Explicit On 
Option Strict On

Imports System
Imports System.Collections
Imports CommonControl

Public Class SearchTorihikiForm
    Inherits BaseForm

#Region "変数定義"

#End Region

    ''' <summary>
    ''' The nine Func* properties pass straight through to the buttons' Visible, Enabled and Text.
    ''' The Alt key handler checks these same Visible and Enabled flags, so hiding or disabling a
    ''' button here also turns off its shortcut.
    ''' </summary>
    Protected Property FuncSelectVisible() As Boolean
        Get
            Return FuncSelect.Visible
        End Get
        Set(ByVal value As Boolean)
            FuncSelect.Visible = value
        End Set
    End Property

    Protected Property FuncFindVisible() As Boolean
        Get
            Return FuncFind.Visible
        End Get
        Set(ByVal value As Boolean)
            FuncFind.Visible = value
        End Set
    End Property

    Protected Property FuncCloseVisible() As Boolean
        Get
            Return FuncClose.Visible
        End Get
        Set(ByVal value As Boolean)
            FuncClose.Visible = value
        End Set
    End Property

    Protected Property FuncSelectEnabled() As Boolean
        Get
            Return FuncSelect.Enabled
        End Get
        Set(ByVal value As Boolean)
            FuncSelect.Enabled = value
        End Set
    End Property

    Protected Property FuncFindEnabled() As Boolean
        Get
            Return FuncFind.Enabled
        End Get
        Set(ByVal value As Boolean)
            FuncFind.Enabled = value
        End Set
    End Property

    Protected Property FuncCloseEnabled() As Boolean
        Get
            Return FuncClose.Enabled
        End Get
        Set(ByVal value As Boolean)
            FuncClose.Enabled = value
        End Set
    End Property

    Protected Property FuncSelectText() As String
        Get
            Return FuncSelect.Text
        End Get
        Set(ByVal value As String)
            FuncSelect.Text = value
        End Set
    End Property

    Protected Property FuncFindText() As String
        Get
            Return FuncFind.Text
        End Get
        Set(ByVal value As String)
            FuncFind.Text = value
        End Set
    End Property

    Protected Property FuncCloseText() As String
        Get
            Return FuncClose.Text
        End Get
        Set(ByVal value As String)
            FuncClose.Text = value
        End Set
    End Property

    ''' <summary>
    ''' Stores the Hashtable reference as given, which may be Nothing; this class never reads it
    ''' itself.
    ''' </summary>
    Private _param As Hashtable
    Public Property Param As Hashtable
        Get
            Return _param
        End Get
        Set(ByVal Value As Hashtable)
            _param = Value
        End Set
    End Property

    ''' <summary>
    ''' SearchValue and IsSelect are plain storage that nothing in this class reads or writes.
    ''' </summary>
    Private _searchValue As String
    Public Property SearchValue As String
        Get
            Return _searchValue
        End Get
        Set(ByVal Value As String)
            _searchValue = Value
        End Set
    End Property

    Private _IsSelect As Boolean
    Public Property IsSelect As Boolean
        Get
            Return _IsSelect
        End Get
        Set(ByVal Value As Boolean)
            _IsSelect = Value
        End Set
    End Property

    ''' <summary>
    ''' Only a True result from Display sets the status to Display and refreshes the keys; on False
    ''' the status is left untouched. The function returns True in both cases, so callers cannot
    ''' detect a failed Display from its result.
    ''' </summary>
    Protected Function CallDisplay() As Boolean
        If Display() Then
            FormDisplayStatus = DisplayStatus.Display
            ChangeKeyControl()
            ChangeFuncKeyEnabled()
        End If

        Return True

    End Function

    ''' <summary>
    ''' Every default hook returns True, so without overrides Select and Close close the form at
    ''' once. The Process* hooks below are never called from this class.
    ''' </summary>
    Protected Overridable Function Display() As Boolean
        Return True
    End Function

    Protected Overridable Function SelectClick() As Boolean
        Return True
    End Function

    Protected Overridable Function FindClick() As Boolean
        Return True
    End Function

    Protected Overridable Function CloseClick() As Boolean
        Return True
    End Function

    Protected Overridable Function ProcessDisplay() As Boolean
        Return True
    End Function

    Protected Overridable Function ProcessSelect() As Boolean
        Return True
    End Function

    Protected Overridable Function ProcessFind() As Boolean
        Return True
    End Function

    Protected Overridable Function ProcessCancel() As Boolean
        Return True
    End Function

    Protected Overridable Function ProcessClose() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' The form closes only when SelectClick returns True; returning False keeps the dialog open.
    ''' </summary>
    Private Sub FuncSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FuncSelect.Click
        If SelectClick() Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Find never closes the form and sets the status either way. For example, a FindClick
    ''' returning False leaves the status at NotDisplay before the key refresh runs.
    ''' </summary>
    Private Sub FuncFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FuncFind.Click
        If FindClick() Then
            FormDisplayStatus = DisplayStatus.Display
        Else
            FormDisplayStatus = DisplayStatus.NotDisplay
        End If

        ChangeKeyControl()
        ChangeFuncKeyEnabled()
    End Sub

    ''' <summary>
    ''' Same close-on-True rule as select, driven by CloseClick.
    ''' </summary>
    Private Sub FuncClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FuncClose.Click
        If CloseClick() Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' キー押下処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub SearchForm_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        ' Shortcuts apply only while Alt is held; other key presses pass through without effect.
        If e.Alt Then
            Select Case e.KeyCode
                ' Each case repeats the matching click handler, so a change to one must be copied
                ' to the other.
                Case Keys.S
                    If FuncSelect.Visible Then
                        If FuncSelect.Enabled Then
                            If SelectClick() Then
                                Me.Close()
                            End If
                        End If
                    End If

                ' Alt+X behaves like clicking the close button.
                Case Keys.X
                    If FuncClose.Visible Then
                        If Me.FuncClose.Enabled Then
                            If CloseClick() Then
                                Me.Close()
                            End If
                        End If
                    End If

                ' Alt+F repeats the find handler, including setting the status on both True and
                ' False.
                Case Keys.F
                    If FuncFind.Visible Then
                        If FuncFind.Enabled Then
                            If FindClick() Then
                                FormDisplayStatus = DisplayStatus.Display
                            Else
                                FormDisplayStatus = DisplayStatus.NotDisplay
                            End If

                            ChangeKeyControl()
                            ChangeFuncKeyEnabled()
                        End If
                    End If

            End Select
        End If

    End Sub

End Class
