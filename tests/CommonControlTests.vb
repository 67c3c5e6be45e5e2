Imports System.Reflection
Imports CommonControl
Imports Xunit

''' <summary>
''' Drives the Ex* edit boxes on a shown form. Keys go in as window messages through the box's own
''' key handling (PreProcessMessage, then WndProc), since SendKeys finds no active window under
''' Xvfb without a window manager.
''' </summary>
Public Class CommonControlTests

    Private Const WM_KEYDOWN As Integer = &H100
    Private Const WM_CHAR As Integer = &H102
    Private Shared ReadOnly WndProc As MethodInfo = GetType(Control).GetMethod("WndProc", BindingFlags.NonPublic Or BindingFlags.Instance)

    ''' <summary>
    ''' Shows the box on a form, with a second box after it, and gives it the focus.
    ''' </summary>
    Private Shared Function ShowFocused(ByVal box As Control) As Form
        Dim frm As New Form
        frm.Controls.Add(box)
        frm.Controls.Add(New TextBox With {.Top = 40})
        frm.Show()
        box.Focus()
        Application.DoEvents()
        Return frm
    End Function

    Private Shared Sub Send(ByVal box As Control, ByVal msg As Integer, ByVal wParam As Integer)
        Dim m As Message = Message.Create(box.Handle, msg, New IntPtr(wParam), IntPtr.Zero)
        If msg = WM_CHAR OrElse Not box.PreProcessMessage(m) Then
            WndProc.Invoke(box, New Object() {m})
        End If
        Application.DoEvents()
    End Sub

    Private Shared Sub Type(ByVal box As Control, ByVal text As String)
        For Each c As Char In text
            Send(box, WM_CHAR, AscW(c))
        Next
    End Sub

    Private Shared Sub Press(ByVal box As Control, ByVal key As Keys)
        Send(box, WM_KEYDOWN, key)
    End Sub

    <Fact>
    Public Sub ExDateGivesYmdForATypedDateAndEmptyForAnEmptyBox()
        Dim dte As New ExDate
        Format.SetDateFormat(dte, Format.DayKbn.Seireki)
        Using frm As Form = ShowFocused(dte)
            Type(dte, "2024/01/05")
            Press(dte, Keys.Tab)
            Assert.Equal("20240105", dte.YMDValue)
            Assert.Equal("20240105", dte.OutValue)

            dte.InValue = ""
            Assert.Equal("", dte.YMDValue)
            Assert.Equal("", dte.OutValue)
        End Using
    End Sub

    <Fact>
    Public Sub ExNumberGivesTheShownTextAndEmptyForNothing()
        Dim num As New ExNumber
        Format.SetNumberFormat(num, 9999999.99D, 0, 2)
        Using frm As Form = ShowFocused(num)
            Type(num, "1234.5")
            Press(num, Keys.Tab)
            Assert.Equal("1234.50", num.OutValue)

            num.Value = Nothing
            Assert.Equal("", num.OutValue)
        End Using
    End Sub

    <Fact>
    Public Sub ExTextPadsNumbersAndRaisesEnterKeyDownOnEnter()
        Dim txt As New ExText With {.MaxLength = 5, .IsZeroSupplement = True}
        txt.InValue = 42
        Assert.Equal("00042", txt.OutValue)
        txt.InValue = "AB"
        Assert.Equal("AB", txt.OutValue)

        Dim raised As Integer = 0
        AddHandler txt.EnterKeyDown, Sub(e) raised += 1
        Using frm As Form = ShowFocused(txt)
            Press(txt, Keys.Enter)
            Assert.Equal(1, raised)
            Assert.NotSame(txt, frm.ActiveControl)
        End Using
    End Sub

End Class
