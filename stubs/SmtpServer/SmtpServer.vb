' Stand-in for the mail server that the fail reports go to (a server, not rebuilt here): SMTP on
' port 25 of 127.0.0.1 with STARTTLS and AUTH, any credentials accepted. Each message it receives
' goes to a folder of its own under the folder it is given: message.eml as it came, and each
' attachment decoded under its own name.
'   SmtpServer.exe <folder> <certificate.pfx>
Imports System.IO
Imports System.Net
Imports System.Net.Security
Imports System.Net.Sockets
Imports System.Security.Cryptography.X509Certificates
Imports System.Text
Imports System.Text.RegularExpressions

Module SmtpServer
    Private Folder As String
    Private Certificate As X509Certificate2
    Private Count As Integer

    Sub Main(ByVal Args() As String)
        Folder = Args(0)
        Certificate = New X509Certificate2(Args(1), "")
        Directory.CreateDirectory(Folder)
        Dim Listener As New TcpListener(IPAddress.Loopback, 25)
        Listener.Start()
        Console.WriteLine("listening on 127.0.0.1:25")
        Do
            Dim Client = Listener.AcceptTcpClient()
            Threading.ThreadPool.QueueUserWorkItem(Sub() Serve(Client))
        Loop
    End Sub

    Private Sub Serve(ByVal Client As TcpClient)
        Try
            Using Client
                Dim Stream As Stream = Client.GetStream()
                Dim Reader As New StreamReader(Stream, Encoding.ASCII)
                Dim Writer As New StreamWriter(Stream, Encoding.ASCII) With {.NewLine = vbCrLf, .AutoFlush = True}
                Writer.WriteLine("220 localhost ESMTP")
                Do
                    Dim Line = Reader.ReadLine()
                    If Line Is Nothing Then Return
                    Dim Verb = Line.Split(" "c)(0).ToUpperInvariant
                    Select Case Verb
                        Case "EHLO", "HELO"
                            Writer.WriteLine("250-localhost")
                            If TypeOf Stream Is NetworkStream Then Writer.WriteLine("250-STARTTLS")
                            Writer.WriteLine("250 AUTH LOGIN PLAIN")
                        Case "STARTTLS"
                            Writer.WriteLine("220 ready")
                            Dim Tls As New SslStream(Stream)
                            Tls.AuthenticateAsServer(Certificate)
                            Stream = Tls
                            Reader = New StreamReader(Stream, Encoding.ASCII)
                            Writer = New StreamWriter(Stream, Encoding.ASCII) With {.NewLine = vbCrLf, .AutoFlush = True}
                        Case "AUTH"
                            ' LOGIN asks for the name and the password; PLAIN may bring both along.
                            If Line.ToUpperInvariant.StartsWith("AUTH LOGIN") Then
                                Writer.WriteLine("334 VXNlcm5hbWU6")
                                Reader.ReadLine()
                                Writer.WriteLine("334 UGFzc3dvcmQ6")
                                Reader.ReadLine()
                            ElseIf Line.Split(" "c).Length < 3 Then
                                Writer.WriteLine("334 ")
                                Reader.ReadLine()
                            End If
                            Writer.WriteLine("235 accepted")
                        Case "DATA"
                            Writer.WriteLine("354 end with .")
                            Dim Message As New StringBuilder
                            Do
                                Line = Reader.ReadLine()
                                ' A connection that closes before the lone dot still has its
                                ' partial text passed to Save, whereas a standard SMTP server
                                ' drops a message whose data was never ended.
                                If Line Is Nothing OrElse Line = "." Then Exit Do
                                Message.AppendLine(If(Line.StartsWith(".."), Line.Substring(1), Line))
                            Loop
                            Save(Message.ToString)
                            Writer.WriteLine("250 queued")
                        Case "QUIT"
                            Writer.WriteLine("221 bye")
                            Return
                        Case Else
                            ' Any verb not named above, MAIL and RCPT among them, gets 250 with
                            ' nothing checked or kept, whereas a standard SMTP server answers a
                            ' command it does not recognise with 500.
                            Writer.WriteLine("250 ok")
                    End Select
                Loop
            End Using
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the message and decodes each base64 part that names a file.
    ''' </summary>
    Private Sub Save(ByVal Message As String)
        Dim Dir = Path.Combine(Folder, String.Format("{0:yyyyMMdd-HHmmss}-{1}", Now, Threading.Interlocked.Increment(Count)))
        Directory.CreateDirectory(Dir)
        File.WriteAllText(Path.Combine(Dir, "message.eml"), Message)
        For Each Part In Regex.Split(Message, "\r?\n--")
            Dim Name = Regex.Match(Part, "(?:file)?name=""?([^"";\r\n]+)", RegexOptions.IgnoreCase)
            Dim Body = Regex.Split(Part, "\r?\n\r?\n", RegexOptions.None)
            If Name.Success AndAlso Body.Length > 1 AndAlso Regex.IsMatch(Part, "Content-Transfer-Encoding:\s*base64", RegexOptions.IgnoreCase) Then
                File.WriteAllBytes(Path.Combine(Dir, Path.GetFileName(Name.Groups(1).Value)), Convert.FromBase64String(Body(1).Trim))
            End If
        Next
        Console.WriteLine("message saved in " & Dir)
    End Sub
End Module
