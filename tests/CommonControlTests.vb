Imports CommonControl
Imports Xunit

''' <summary>
''' The Ex* edit boxes on a shown form, typed into as a user does.
''' </summary>
Public Class CommonControlTests

    ''' <summary>
    ''' Shows the box on a form, with a second box after it, and gives it the focus.
    ''' </summary>
    Private Shared Function ShowFocused(ByVal box As Control) As Form
        ' The second TextBox gives the focus somewhere to go, so a Tab or Enter pressed in the box
        ' makes the box lose the focus. The form is shown before Focus because a control that is
        ' not visible cannot take the focus. DoEvents lets the focus messages run before the
        ' caller types.
        Dim frm As New Form
        frm.Controls.Add(box)
        frm.Controls.Add(New TextBox With {.Top = 40})
        frm.Show()
        box.Focus()
        Application.DoEvents()
        Return frm
    End Function

    <Fact>
    Public Sub ExDateGivesYmdForATypedDateAndEmptyForAnEmptyBox()
        Dim dte As New ExDate
        Format.SetDateFormat(dte, Format.DayKbn.Seireki)
        Using frm As Form = ShowFocused(dte)
            Type(dte, "2024/01/05")
            ' Tab moves the focus to the second box, so the values are read only after the box has
            ' been left.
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
            ' The typed "1234.5" comes back with two decimals and no group separator, so OutValue
            ' is the box's formatted text, not the typed text.
            Assert.Equal("1234.50", num.OutValue)

            num.Value = Nothing
            Assert.Equal("", num.OutValue)
        End Using
    End Sub

    <Fact>
    Public Sub ExTextPadsNumbersAndRaisesEnterKeyDownOnEnter()
        Dim txt As New ExText With {.MaxLength = 5, .IsZeroSupplement = True}
        txt.InValue = 42
        ' 42 is padded with zeros up to MaxLength 5; the letters set next come back unpadded.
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

    <Fact>
    Public Sub ANumericCodeBoxTakesOnlyDigits()
        Dim txt As New ExText
        Format.SetTextFormat(txt, 4, Format.TextType.HankakuSuchi, True)
        Using frm As Form = ShowFocused(txt)
            Type(txt, "1a2")
            ' The letter is refused as it is typed, which leaves "12"; that is padded to the
            ' length 4 given to SetTextFormat.
            Assert.Equal("0012", txt.OutValue)
        End Using
    End Sub

End Class
