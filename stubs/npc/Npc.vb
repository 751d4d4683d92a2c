' Stand-in for the NPC lighting controller: only its FTP server, on 127.0.0.1, over one folder.
' USER nsi is logged in at once; RETR, STOR and DELE act on files in the folder; TYPE, PASV, PWD,
' SYST and QUIT get the usual replies; anything else gets 502. No other device logic (no reboot).
' Usage: npc [port] [folder]   (port 21 and the current folder by default)

Module Npc

    Private Folder As String

    Sub Main(ByVal args() As String)
        Dim Port As Integer = If(args.Length > 0, CInt(args(0)), 21)
        Folder = Path.GetFullPath(If(args.Length > 1, args(1), "."))
        Dim Listener As New TcpListener(IPAddress.Loopback, Port)
        Listener.Start()
        Console.WriteLine("NPC stand-in serving " & Folder & " on 127.0.0.1 port " & Port)
        Do
            Dim Client As TcpClient = Listener.AcceptTcpClient()
            Dim Session As New Thread(Sub() Serve(Client))
            Session.IsBackground = True
            Session.Start()
        Loop
    End Sub

    Private Sub Serve(ByVal Client As TcpClient)
        Using Client
            Dim Stream As NetworkStream = Client.GetStream()
            Dim Reader As New StreamReader(Stream, Encoding.ASCII)
            Dim LoggedIn As Boolean = False
            Dim Passive As TcpListener = Nothing
            Dim Reply As Action(Of String) = Sub(Text As String)
                                                 Dim Bytes() As Byte = Encoding.ASCII.GetBytes(Text & vbCrLf)
                                                 Stream.Write(Bytes, 0, Bytes.Length)
                                             End Sub
            Reply("220 NPC ready")
            Try
                Do
                    Dim Line As String = Reader.ReadLine()
                    If Line Is Nothing Then Exit Do
                    Dim Space As Integer = Line.IndexOf(" "c)
                    Dim Verb As String = If(Space < 0, Line, Line.Substring(0, Space)).ToUpperInvariant()
                    Dim Argument As String = If(Space < 0, "", Line.Substring(Space + 1).Trim())
                    ' Only the file's own name is used, so nothing outside the folder is reached.
                    Dim Target As String = Path.Combine(Folder, Path.GetFileName(Argument))

                    If Verb = "QUIT" Then
                        Reply("221 Goodbye")
                        Exit Do
                    ElseIf Verb = "USER" Then
                        LoggedIn = (Argument = "nsi")
                        Reply(If(LoggedIn, "230 User logged in", "530 Not logged in"))
                    ElseIf Not LoggedIn Then
                        Reply("530 Not logged in")
                    Else
                        Select Case Verb
                            Case "TYPE"
                                Reply("200 Type set to " & Argument)
                            Case "SYST"
                                Reply("215 UNIX Type: L8")
                            Case "PWD"
                                Reply("257 ""/"" is the current directory")
                            Case "PASV"
                                If Passive IsNot Nothing Then Passive.Stop()
                                Passive = New TcpListener(IPAddress.Loopback, 0)
                                Passive.Start()
                                Dim DataPort As Integer = CType(Passive.LocalEndpoint, IPEndPoint).Port
                                Reply("227 Entering Passive Mode (127,0,0,1," & (DataPort \ 256) & "," & (DataPort Mod 256) & ")")
                            Case "RETR", "STOR"
                                If Passive Is Nothing Then
                                    Reply("425 Use PASV first")
                                ElseIf Verb = "RETR" And Not File.Exists(Target) Then
                                    Reply("550 " & Argument & ": No such file")
                                Else
                                    Reply("150 Opening BINARY mode data connection for " & Argument)
                                    Using Data As TcpClient = Passive.AcceptTcpClient()
                                        If Verb = "RETR" Then
                                            Dim Bytes() As Byte = File.ReadAllBytes(Target)
                                            Data.GetStream().Write(Bytes, 0, Bytes.Length)
                                        Else
                                            Using Received As New MemoryStream()
                                                Data.GetStream().CopyTo(Received)
                                                File.WriteAllBytes(Target, Received.ToArray())
                                            End Using
                                        End If
                                    End Using
                                    Passive.Stop()
                                    Passive = Nothing
                                    Reply("226 Transfer complete")
                                End If
                            Case "DELE"
                                If File.Exists(Target) Then
                                    File.Delete(Target)
                                    Reply("250 DELE command successful")
                                Else
                                    Reply("550 " & Argument & ": No such file")
                                End If
                            Case Else
                                Reply("502 Command not implemented")
                        End Select
                    End If
                Loop
            Catch ex As IOException
                ' The client went away.
            End Try
            If Passive IsNot Nothing Then Passive.Stop()
        End Using
    End Sub

End Module
