' Opening the dialog, and the checks that run as the user leaves a field.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class RegoFormTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit makes a new instance for each test, so each test gets its own form. The form is shown
    ''' here so that focus changes raise Leave, and it is disposed afterwards.
    ''' </summary>
    Private ReadOnly form As New RegoForm()

    Public Sub New()
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
    End Sub

    ' Types into a box, then moves on to the company box, which raises the box's Leave.
    Private Sub Fill(box As Control, text As String)
        ' Focusing the box and then Company_Box raises the box's Leave. Calling Fill on
        ' Company_Box itself would raise nothing.
        form.ActiveControl = box
        box.Text = text
        form.ActiveControl = form.Company_Box
    End Sub

    <Fact>
    Public Sub OpensWithLogoAndCountryListWithTheFirstSelected()
        Assert.NotNull(form.PictureBox1.BackgroundImage)
        Assert.True(form.Country_Box.Items.Count > 200)
        ' Australia is item 0 and selected, and the alphabetical list starts at item 1.
        Assert.Equal("Afghanistan", form.Country_Box.Items(1))
        Assert.DoesNotContain("", form.Country_Box.Items.Cast(Of String)())
        Assert.Equal(0, form.Country_Box.SelectedIndex)
        Assert.Equal("Australia", form.Country_Box.Text)
    End Sub

    <Fact>
    Public Sub EmptyNameTurnsRedAndGoodNameTurnsWhite()
        Fill(form.FirstName_Box, "")
        Assert.Equal(Color.OrangeRed, form.FirstName_Box.BackColor)
        Fill(form.FirstName_Box, "jo")
        Assert.Equal(Color.White, form.FirstName_Box.BackColor)
    End Sub

    <Theory>
    <InlineData("200")>
    <InlineData("20OO")>
    Public Sub PostCodeShortOrNotANumberIsRefused(code As String)
        ' "20OO" holds the letter O, so it is four characters long but not a number.
        Fill(form.PostCode_Box, code)
        Assert.Equal(Color.OrangeRed, form.PostCode_Box.BackColor)
    End Sub

    <Fact>
    Public Sub BadEmailIsRefused()
        Fill(form.Email_Box, "jo@example")
        Assert.Equal(Color.OrangeRed, form.Email_Box.BackColor)
    End Sub

    <Fact>
    Public Sub MobileNumberInPhoneBoxMovesToMobileBox()
        Fill(form.Phone_Box, "0412 345 678")
        Assert.Equal("0412345678", form.Mobile_Box.Text)
        Assert.Equal("", form.Phone_Box.Text)
        Assert.Equal(Color.Yellow, form.Phone_Box.BackColor)
    End Sub

    <Fact>
    Public Sub BothNumbersBadTurnRedAndOneGoodClearsTheOtherToYellow()
        ' With Phone_Box empty and Mobile_Box invalid, neither number is usable, so both boxes
        ' turn red.
        Fill(form.Mobile_Box, "123")
        Assert.Equal(Color.OrangeRed, form.Phone_Box.BackColor)
        Assert.Equal(Color.OrangeRed, form.Mobile_Box.BackColor)
        ' A valid landline clears the invalid mobile number and turns that box yellow.
        Fill(form.Phone_Box, "(02) 9876 5432")
        Assert.Equal("", form.Mobile_Box.Text)
        Assert.Equal(Color.Yellow, form.Mobile_Box.BackColor)
    End Sub
End Class
