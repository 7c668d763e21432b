' The caller's part: creates the registration dialog, hands it the key given on the
' command line, shows it and prints the DialogResult it returns (Yes when registered).
Module Example
    Sub Main(args As String())
        Dim form As New RegoForm()
        form.setkey(If(args.Length > 0, args(0), ""))
        Console.WriteLine(form.ShowDialog().ToString())
    End Sub
End Module
