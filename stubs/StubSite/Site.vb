' Stand-in for the launcher's web sites, which can't be had here: a small HTTPS server on
' 127.0.0.1:443 that answers for contact.example, launcher.example, servers.example and
' updates.example. The form endpoints "send" their mail by appending it to outbox.txt in the
' outbox folder (a sign-up also records the name in registered.txt there, and a name already
' registered is refused); /TorneNixUpdate/ serves the files of the update folder.
' Usage: mono StubSite.exe OUTBOX_FOLDER UPDATE_FOLDER (stubs/setup.sh starts it).
Imports System.Collections.Generic
Imports System.IO
Imports System.Linq
Imports System.Net
Imports System.Text
Imports System.Web

Module Site
    ' The fields that each form endpoint needs, every one present and not blank.
    Private ReadOnly Forms As New Dictionary(Of String, String()) From {
        {"contact.example/send_contact_mail.php", {"fname", "lname", "name", "email", "message"}},
        {"launcher.example/send_name_change_mail.php", {"name", "newname", "email", "reason"}},
        {"launcher.example/send_register_mail.php", {"fname", "lname", "name", "email"}},
        {"servers.example/send_host_server.php", {"name", "email", "server_ip", "server_port", "server_password"}}}

    Private outbox As String
    Private updates As String

    Sub Main(args As String())
        outbox = Path.GetFullPath(args(0))
        updates = Path.GetFullPath(args(1))
        Directory.CreateDirectory(outbox)
        Dim listener As New HttpListener()
        For Each host In {"contact.example", "launcher.example", "servers.example", "updates.example"}
            listener.Prefixes.Add("https://" & host & ":443/")
        Next
        listener.Start()
        Console.WriteLine("StubSite: listening on 443, outbox " & outbox & ", updates " & updates)
        While True
            Dim context = listener.GetContext()
            Try
                Answer(context)
            Catch ex As Exception
                Console.Error.WriteLine(ex)
                context.Response.Abort()
            End Try
        End While
    End Sub

    Private Sub Answer(context As HttpListenerContext)
        Dim request = context.Request
        Dim route = request.Url.Host & request.Url.AbsolutePath
        ' The launcher asks for update files such as /TorneNixUpdate//version.txt: the file name is the last segment.
        Dim update = Path.Combine(updates, Path.GetFileName(request.Url.AbsolutePath))
        Dim body As Byte()
        If request.HttpMethod = "POST" AndAlso Forms.ContainsKey(route) Then
            Dim form = HttpUtility.ParseQueryString(New StreamReader(request.InputStream, Encoding.UTF8).ReadToEnd())
            body = Encoding.UTF8.GetBytes(Send(route, Forms(route), form))
        ElseIf request.HttpMethod = "GET" AndAlso route.StartsWith("updates.example/TorneNixUpdate/") AndAlso File.Exists(update) Then
            body = File.ReadAllBytes(update)
        Else
            context.Response.StatusCode = 404
            body = Encoding.UTF8.GetBytes("Not found")
        End If
        context.Response.ContentLength64 = body.Length
        context.Response.OutputStream.Write(body, 0, body.Length)
        context.Response.Close()
    End Sub

    ' Checks the fields and appends the mail to the outbox; the reply is "success" or what went wrong.
    Private Function Send(route As String, fields As String(), form As Specialized.NameValueCollection) As String
        For Each field In fields
            If String.IsNullOrWhiteSpace(form(field)) Then Return "All fields are required: " & field & " is missing."
        Next
        If route.EndsWith("/send_register_mail.php") Then
            Dim registered = Path.Combine(outbox, "registered.txt")
            If IO.File.Exists(registered) AndAlso IO.File.ReadAllLines(registered).Contains(form("name"), StringComparer.OrdinalIgnoreCase) Then
                Return "The multiplayer name " & form("name") & " is already registered."
            End If
            IO.File.AppendAllText(registered, form("name") & vbLf)
        End If
        Dim mail As New StringBuilder("Mail from https://" & route & vbLf)
        For Each field In fields
            mail.Append(field & ": " & form(field) & vbLf)
        Next
        Try
            IO.File.AppendAllText(Path.Combine(outbox, "outbox.txt"), mail.ToString() & vbLf)
        Catch ex As Exception
            Return "Mail could not be sent: " & ex.Message
        End Try
        Return "success"
    End Function
End Module
