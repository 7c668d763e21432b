' Stand-in for the registration server that RegoForm posts to, which can't be had here.
' Usage: RegistrationServer PORT [FILE]. It takes the form fields posted through it as an
' HTTP proxy on PORT, records each registration as one line (the posted fields as sent)
' in FILE (registrations.txt by default) and on its console, and replies "Done".
' A registration whose email is already on file is refused. The key is recorded, not judged.
Public Module RegistrationServer
    Public Sub Main(args As String())
        Dim store As String = If(args.Length > 1, args(1), "registrations.txt")
        Dim listener As New HttpListener()
        ' The dialog's request comes through the proxy setting with the server's own host name.
        listener.Prefixes.Add("http://+:" & args(0) & "/")
        listener.Start()
        Console.WriteLine("Registration stand-in on port " & args(0) & ", recording to " & store)
        Do
            Dim context As HttpListenerContext = listener.GetContext()
            Dim record As String = New StreamReader(context.Request.InputStream).ReadToEnd()
            Dim email As String = HttpUtility.ParseQueryString(record)("email")
            Dim reply As String = "Done"
            If File.Exists(store) AndAlso File.ReadLines(store).Any(Function(line) String.Equals(HttpUtility.ParseQueryString(line)("email"), email, StringComparison.OrdinalIgnoreCase)) Then
                reply = "Refused: " & email & " is already registered"
            Else
                File.AppendAllText(store, record & Environment.NewLine)
            End If
            Console.WriteLine(reply & ": " & record)
            Dim body As Byte() = Encoding.UTF8.GetBytes(reply)
            context.Response.ContentLength64 = body.Length
            context.Response.OutputStream.Write(body, 0, body.Length)
            context.Response.Close()
        Loop
    End Sub
End Module
