' Register and close, through RegoForm as the example program shows it, against the
' registration stand-in in stubs/, reached through the proxy setting.
Public Class RegisterTests
    Private Shared ReadOnly store As String = Path.GetTempFileName()

    Shared Sub New()
        Dim probe As New Sockets.TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Dim port As Integer = CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()
        Dim server As New Thread(Sub() RegistrationServer.Main({port.ToString(), store})) With {.IsBackground = True}
        server.Start()
        For attempt As Integer = 1 To 50
            Try
                Using New Sockets.TcpClient("127.0.0.1", port)
                End Using
                Exit For
            Catch ex As Sockets.SocketException
                Thread.Sleep(100)
            End Try
        Next
        WebRequest.DefaultWebProxy = New WebProxy("http://127.0.0.1:" & port)
    End Sub

    Private Shared Sub FillAll(form As RegoForm, email As String)
        form.Company_Box.Text = "acme"
        form.FirstName_Box.Text = "jo"
        form.LastName_Box.Text = "smith"
        form.Address_Box.Text = "1 Main St"
        form.City_Box.Text = "Sydney"
        form.State_Box.Text = "NSW"
        form.PostCode_Box.Text = "2000"
        form.Email_Box.Text = email
        form.Mobile_Box.Text = "0412 345 678"
    End Sub

    ' Shows the dialog as the example does, and once it is shown fills it in and clicks Register.
    Private Shared Function Register(email As String) As DialogResult
        Using form As New RegoForm()
            form.setkey("KEY-" & email)
            ' ShowDialog blocks until the form closes, so filling the fields and clicking run from
            ' Shown, inside the modal loop. If the click leaves DialogResult at None, Close makes
            ' ShowDialog return instead of waiting forever.
            AddHandler form.Shown, Sub()
                                       FillAll(form, email)
                                       form.Register_Button.PerformClick()
                                       If form.DialogResult = DialogResult.None Then form.Close()
                                   End Sub
            Return form.ShowDialog()
        End Using
    End Function

    <Fact>
    Public Sub RegisterWithEveryFieldGoodPostsFieldsAndKeyAndReturnsYes()
        Dim email As String = Guid.NewGuid().ToString("N") & "@example.com"
        Assert.Equal(DialogResult.Yes, Register(email))
        ' Tests run one at a time, so the last line in the store is this registration. The form
        ' sends "acme" as "Acme", and the country defaults to Australia.
        Dim record = HttpUtility.ParseQueryString(File.ReadLines(store).Last())
        Assert.Equal("Acme", record("company"))
        Assert.Equal("Jo", record("fname"))
        Assert.Equal("Smith", record("sname"))
        Assert.Equal("Australia", record("country"))
        Assert.Equal(email, record("email"))
        Assert.Equal("0412 345 678", record("mob"))
        Assert.Equal("KEY-" & email, record("key"))
    End Sub

    <Fact>
    Public Sub RegisterWithARequiredFieldEmptyPostsNothingAndStaysOpen()
        ' Snapshot of the store, so the test can show that the refused click posted nothing.
        Dim before As String = File.ReadAllText(store)
        Using form As New RegoForm()
            ' Shown modelessly, so the test can click and then inspect the form while it stays
            ' open.
            form.Show()
            FillAll(form, Guid.NewGuid().ToString("N") & "@example.com")
            form.LastName_Box.Text = ""
            form.Register_Button.PerformClick()
            Assert.Equal(Color.OrangeRed, form.LastName_Box.BackColor)
            Assert.True(form.Visible)
            Assert.Equal(DialogResult.None, form.DialogResult)
        End Using
        Assert.Equal(before, File.ReadAllText(store))
    End Sub

    <Fact>
    Public Sub SecondRegistrationWithTheSameEmailIsRefusedAndReturnsNo()
        Dim email As String = Guid.NewGuid().ToString("N") & "@example.com"
        Assert.Equal(DialogResult.Yes, Register(email))
        Assert.Equal(DialogResult.No, Register(email))
    End Sub

    <Fact>
    Public Sub ClosingUnregisteredReturnsNo()
        Using form As New RegoForm()
            ' Closes the dialog as soon as it opens, without registering.
            AddHandler form.Shown, Sub() form.Close()
            Assert.Equal(DialogResult.No, form.ShowDialog())
        End Using
    End Sub
End Class
