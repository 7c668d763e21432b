Imports System.Text
Imports Microsoft.Win32
Imports System.Net
Imports System.Text.RegularExpressions
Imports System.ComponentModel
Imports System.Windows.Forms

Public Class RegoForm
    ''' <summary>
    ''' Error tags such as "[FN]" are concatenated here; the form counts as valid only when this
    ''' string is empty. The tags are added by adderror and removed only by single-field runs of
    ''' validatebox.
    ''' </summary>
    Dim formerror As String = ""
    Dim cdcode As String = ""
    Dim ccodes() As String
    Dim fsubmitted As Boolean = False

    ''' <summary>
    ''' Stores the value that Register_Button_Click later posts as the "key" field. Call it before
    ''' the form is submitted.
    ''' </summary>
    Public Sub setkey(ck As String)
        cdcode = ck
    End Sub
    ''' <summary>
    ''' Unless a registration reply has already set fsubmitted, closing the form reports No. This
    ''' covers cancelling with the window's close button.
    ''' </summary>
    Private Sub RegoForm_Closing(ByVal sender As Object, ByVal e As CancelEventArgs) Handles Me.Closing
        If fsubmitted = False Then
            Me.DialogResult = Windows.Forms.DialogResult.No
        End If
    End Sub


    ''' <summary>
    ''' Shrinks the form's height to the current screen's working area and fills the country list
    ''' from a resource.
    ''' </summary>
    Private Sub RegoForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Make sure everything fits into the visible screen area.

        Dim curscreen As Screen = Screen.FromControl(Me)

        If curscreen.WorkingArea.Height < Me.Height Then
            Me.Size = New Size(Me.Width, curscreen.WorkingArea.Height)
            Me.ResizeRedraw = True
        End If

        ' Load Country Codes into the combo box

        Dim ctrcodes() As String
        ' Line feeds are dropped first, so CRLF or CR line endings both split into one entry per
        ' line. Split always returns at least one element, which is why selecting index 0 below
        ' cannot fail.
        ctrcodes = My.Resources.countrycodes.Replace(ControlChars.Lf, "").Split(ControlChars.Cr)

        For Each cccode As String In ctrcodes
            ' Mid from position 4 discards the first three characters of each line. A line shorter
            ' than four characters adds an empty item.
            Me.Country_Box.Items.Add(Mid(cccode, 4))
        Next
        Me.Country_Box.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Adds a tag only once, so repeated failures of the same field do not stack up in formerror.
    ''' </summary>
    Private Sub adderror(et As String)
        If formerror.Contains(et) = False Then

            formerror = formerror & et
        End If
    End Sub

    ''' <summary>
    ''' btype selects one field tag, or "ALL" for every field. In single-field mode a failing field
    ''' exits early, and a passing field has its tag removed and its colour reset to white. In "ALL"
    ''' mode no exit happens and passing fields are left untouched, so tags already present from
    ''' earlier failures stay until that field's own event revalidates it.
    ''' </summary>
    Private Sub validatebox(btype As String)
        ' Do Validation against Datatype

        Dim jumpall As Boolean
        If btype = "ALL" Then
            jumpall = True
        End If

        ' First Name

        If btype = "FN" Or btype = "ALL" Then
            If FirstName_Box.Text.Length = 0 Then
                FirstName_Box.BackColor = Color.OrangeRed
                adderror("[FN]")
                If Not jumpall Then
                    Exit Sub
                End If
            Else
                If Not jumpall Then
                    formerror = formerror.Replace("[FN]", "")
                    FirstName_Box.BackColor = Color.White
                End If
            End If
        End If

        ' Last Name

        If btype = "LN" Or btype = "ALL" Then
            If LastName_Box.Text.Length = 0 Then
                LastName_Box.BackColor = Color.OrangeRed
                adderror("[LN]")
                If Not jumpall Then
                    Exit Sub
                End If
            Else
                If Not jumpall Then
                    formerror = formerror.Replace("[LN]", "")
                    LastName_Box.BackColor = Color.White
                End If
            End If
        End If


        ' Address

        If btype = "AD" Or btype = "ALL" Then
            ' The field is flagged only when both conditions hold: shorter than two characters and
            ' containing no space. For example, a single space passes.
            If Address_Box.Text.Length < 2 And Not Address_Box.Text.Contains(" ") Then
                Address_Box.BackColor = Color.OrangeRed
                adderror("[AD]")
                If Not jumpall Then
                    Exit Sub
                End If
            Else
                If Not jumpall Then
                    formerror = formerror.Replace("[AD]", "")
                    Address_Box.BackColor = Color.White
                End If
            End If
        End If


        ' City

        If btype = "CY" Or btype = "ALL" Then
            If City_Box.Text.Length = 0 Then
                City_Box.BackColor = Color.OrangeRed
                adderror("[CY]")
                If Not jumpall Then
                    Exit Sub
                End If
            Else
                If Not jumpall Then
                    formerror = formerror.Replace("[CY]", "")
                    City_Box.BackColor = Color.White
                End If
            End If
        End If

        ' State

        If btype = "ST" Or btype = "ALL" Then
            If State_Box.Text.Length = 0 Then
                State_Box.BackColor = Color.OrangeRed
                adderror("[ST]")
                If Not jumpall Then
                    Exit Sub
                End If
            Else
                If Not jumpall Then
                    formerror = formerror.Replace("[ST]", "")
                    State_Box.BackColor = Color.White
                End If
            End If
        End If


        ' PostCode

        If btype = "PC" Or btype = "ALL" Then
            ' Fewer than four characters fails. A four-character value must also convert to an
            ' Integer with CInt below, so "12a4" fails there instead.
            If PostCode_Box.Text.Length < 4 Then
                PostCode_Box.BackColor = Color.OrangeRed
                adderror("[PC]")
                If Not jumpall Then
                    Exit Sub
                End If
            End If
            Try
                Dim pcval As Integer = CInt(PostCode_Box.Text)
            Catch ex As Exception
                PostCode_Box.BackColor = Color.OrangeRed
                adderror("[PC]")
                If Not jumpall Then
                    Exit Sub
                End If
            End Try

            ' This point is reached in single-field mode only when both checks passed, because
            ' each failure above exits first.
            If Not jumpall Then
                formerror = formerror.Replace("[PC]", "")
                PostCode_Box.BackColor = Color.White
            End If
        End If

        ' Email

        If btype = "EM" Or btype = "ALL" Then
            Dim strPattern As String = "\w+([-+.']\w+)*@\w+([-.]\w+)*\.\w+([-.]\w+)*"
            If Regex.Match(Email_Box.Text, strPattern).Success = False Then
                Email_Box.BackColor = Color.OrangeRed
                adderror("[EM]")
                If Not jumpall Then
                    Exit Sub
                End If
            Else
                If Not jumpall Then
                    formerror = formerror.Replace("[EM]", "")
                    Email_Box.BackColor = Color.White
                End If
            End If
        End If

        ' PHONE NUMBER

        If btype = "PN" Or btype = "MN" Or btype = "ALL" Then

            Dim Phbad As Boolean = False
            Dim Mobbad As Boolean = False

            ' Brackets, spaces, hyphens and plus signs are stripped before the length and prefix
            ' tests. The raw box text is tested only for the mobile move below.
            Dim Phone As String = Phone_Box.Text
            Phone = Phone.Replace("(", "")
            Phone = Phone.Replace(")", "")
            Phone = Phone.Replace(" ", "")
            Phone = Phone.Replace("-", "")
            Phone = Phone.Replace("+", "")

            If Phone.Length < 10 Then
                Phbad = True
            End If

            If Phbad = False Then
                ' Check if it looks like a mobile been entered in the phone number field
                If Phone.StartsWith("04") Then
                    Mobile_Box.Text = Phone
                    Phone_Box.Text = ""
                    Phbad = True
                End If
            End If

            Try
                Dim phval As Integer = CInt(Phone)
            Catch ex As Exception
                Phbad = True
            End Try

            ' Mobile_Box is read here, after any number was moved into it above, and is stripped
            ' the same way as the phone value.
            Dim Mobile As String = Mobile_Box.Text.Replace("(", "").Replace(")", "").Replace(" ", "").Replace("-", "").Replace("+", "")

            If Mobile.Length < 10 Then
                Mobbad = True
            End If

            If Mobile.StartsWith("04") = False Then
                Mobbad = True
            End If

            ' Both tags are cleared together before re-evaluation, because one check decides both
            ' fields.
            If Not jumpall Then
                formerror = formerror.Replace("[PN]", "").Replace("[MN]", "")
            End If

            ' Only when both numbers fail are the tags added, so one valid number is enough to
            ' pass. Example: "(04) 1234 5678" in Phone becomes "0412345678" and moves to Mobile,
            ' making the phone bad and the mobile good, so no tag is added.
            If Phbad And Mobbad Then
                adderror("[PN]")
                adderror("[MN]")
                Phone_Box.BackColor = Color.OrangeRed
                Mobile_Box.BackColor = Color.OrangeRed
                If Not jumpall Then
                    Exit Sub
                End If
            End If

            ' With only a good mobile, the phone box is emptied and marked yellow rather than red,
            ' and no error tag is recorded.
            If Phbad And Not Mobbad Then
                Phone_Box.Text = ""
                Phone_Box.BackColor = Color.Yellow
                ' Ok to have no Phone Number but not Mobile Number
                If Not jumpall Then
                    Exit Sub
                End If
            End If

            ' The mirror case: with only a good phone, the mobile box is emptied and marked
            ' yellow.
            If Not Phbad And Mobbad Then
                Mobile_Box.Text = ""
                Mobile_Box.BackColor = Color.Yellow
            End If

        End If

    End Sub

    Private Sub FirstName_Box_Leave(sender As Object, e As EventArgs) Handles FirstName_Box.Leave
        validatebox("FN")
    End Sub

    Private Sub LastName_Box_Leave(sender As Object, e As EventArgs) Handles LastName_Box.Leave
        validatebox("LN")
    End Sub

    Private Sub Address_Box_Leave(sender As Object, e As EventArgs) Handles Address_Box.Leave
        validatebox("AD")
    End Sub

    ''' <summary>
    ''' City is revalidated on every keystroke rather than when focus leaves, so its colour updates
    ''' while typing.
    ''' </summary>
    Private Sub City_Box_TextChanged(sender As Object, e As EventArgs) Handles City_Box.TextChanged
        validatebox("CY")
    End Sub

    Private Sub State_Box_Leave(sender As Object, e As EventArgs) Handles State_Box.Leave
        validatebox("ST")
    End Sub

    Private Sub PostCode_Box_Leave(sender As Object, e As EventArgs) Handles PostCode_Box.Leave
        validatebox("PC")
    End Sub

    Private Sub Email_Box_Leave(sender As Object, e As EventArgs) Handles Email_Box.Leave
        validatebox("EM")
    End Sub

    Private Sub Phone_Box_Leave(sender As Object, e As EventArgs) Handles Phone_Box.Leave
        validatebox("PN")
    End Sub

    Private Sub Mobile_Box_Leave(sender As Object, e As EventArgs) Handles Mobile_Box.Leave
        validatebox("MN")
    End Sub

    ''' <summary>
    ''' Mid returns an empty string for an empty input, so an empty field stays empty instead of
    ''' raising an error.
    ''' </summary>
    Private Function capfirst(dstr As String)
        ' Capitalises first character of dstr , e.g. smith becomes Smith

        Return Mid(dstr, 1, 1).ToUpper + (Mid(dstr, 2))
    End Function

    Private Sub Register_Button_Click(sender As Object, e As EventArgs) Handles Register_Button.Click
        ' Full validation runs first. Any tag left in formerror, including one from an earlier
        ' field check, blocks the upload.
        validatebox("ALL")
        If formerror.Length = 0 Then
            ' We've passed validation, try and upload

            Try
                Using client As New WebClient()

                    ' define the keys and values to post

                    Dim pdata As New Specialized.NameValueCollection()
                    ' Only company and the two name fields are capitalised. The other values are
                    ' posted exactly as typed, after any clearing or moving done by validation.
                    pdata.Add("company", capfirst(Company_Box.Text))
                    pdata.Add("fname", capfirst(FirstName_Box.Text))
                    pdata.Add("sname", capfirst(LastName_Box.Text))
                    pdata.Add("address", Address_Box.Text)
                    pdata.Add("city", City_Box.Text)
                    pdata.Add("gstate", State_Box.Text)
                    pdata.Add("pcode", PostCode_Box.Text)
                    pdata.Add("country", Country_Box.Text)
                    pdata.Add("email", Email_Box.Text)
                    pdata.Add("phone", Phone_Box.Text)
                    pdata.Add("mob", Mobile_Box.Text)
                    pdata.Add("fax", "")
                    pdata.Add("key", cdcode)
                    pdata.Add("serialnumber", "Loader")
                    pdata.Add("newregister", "newregister")

                    'perform the upload

                    Dim dres As Byte() = client.UploadValues("http://registry.example/register/registerloader.php", "POST", pdata)

                    ' Decode the responses

                    Dim reply = (New UTF8Encoding()).GetString(dres)
                    ' The reply is decoded as UTF-8, and only a reply starting with "Done" counts
                    ' as success. fsubmitted is set before DialogResult so the Closing handler
                    ' keeps Yes instead of overwriting it with No.
                    If reply.StartsWith("Done") Then
                        fsubmitted = True
                        Me.DialogResult = Windows.Forms.DialogResult.Yes
                    Else
                        Me.DialogResult = Windows.Forms.DialogResult.No
                    End If

                End Using
            Catch ex As Exception

            End Try


        End If
    End Sub
End Class
