' Stand-in for the Windows command-line ftp client, for the scripts that Form1 writes and starts
' as `ftp -s:<script>`. It runs the script's lines in order: lcd "<folder>", open <host> [port],
' the user name (and a password after a 331 reply), get, put, del and bye. Transfers are real FTP
' over TCP, binary and passive.

Module Ftp

    Private Control As TcpClient
    Private Reader As StreamReader
    Private LocalFolder As String = Directory.GetCurrentDirectory()

    Function Main(ByVal args() As String) As Integer
        Dim ScriptPath As String = ""
        For Each Arg As String In args
            If Arg.StartsWith("-s:", StringComparison.OrdinalIgnoreCase) Then ScriptPath = Arg.Substring(3).Trim(""""c)
        Next
        If ScriptPath = "" Then
            Console.WriteLine("Usage: ftp -s:<script>")
            Return 1
        End If

        Dim Lines() As String = File.ReadAllLines(LocalPath(ScriptPath))
        Dim i As Integer = 0
        While i < Lines.Length
            Dim Line As String = Lines(i).Trim()
            i += 1
            If Line = "" Then Continue While
            Dim Space As Integer = Line.IndexOf(" "c)
            Dim Verb As String = If(Space < 0, Line, Line.Substring(0, Space)).ToLowerInvariant()
            Dim Argument As String = If(Space < 0, "", Line.Substring(Space + 1).Trim().Trim(""""c))

            Select Case Verb
                Case "lcd"
                    LocalFolder = LocalPath(Argument)
                    Console.WriteLine("Local directory now " & LocalFolder & ".")
                Case "open"
                    If Open(Argument) AndAlso i < Lines.Length Then
                        ' The next script line answers the user name prompt, and after a 331 the
                        ' line after it answers the password prompt.
                        Dim Reply As String = Command("USER " & Lines(i).Trim())
                        i += 1
                        If Reply.StartsWith("331") AndAlso i < Lines.Length Then
                            Command("PASS " & Lines(i).Trim())
                            i += 1
                        End If
                    End If
                Case "get", "recv"
                    If Connected() Then Transfer("RETR", Argument)
                Case "put", "send"
                    If Connected() Then Transfer("STOR", Argument)
                Case "del", "delete"
                    If Connected() Then Command("DELE " & Argument)
                Case "bye", "quit"
                    If Control IsNot Nothing Then Command("QUIT")
                    Exit While
                Case Else
                    Console.WriteLine("Invalid command.")
            End Select
        End While

        If Control IsNot Nothing Then Control.Close()
        Return 0
    End Function

    ' Windows paths in the scripts are mapped onto this file system.
    Private Function LocalPath(ByVal WindowsPath As String) As String
        Return WindowsPath.Replace("\"c, "/"c)
    End Function

    Private Function Connected() As Boolean
        If Control Is Nothing Then Console.WriteLine("Not connected.")
        Return Control IsNot Nothing
    End Function

    Private Function Open(ByVal Argument As String) As Boolean
        Dim Parts() As String = Argument.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
        Dim Port As Integer = If(Parts.Length > 1, CInt(Parts(1)), 21)
        Try
            Control = New TcpClient()
            Control.Connect(Parts(0), Port)
            Control.ReceiveTimeout = 10000
            Reader = New StreamReader(Control.GetStream(), Encoding.ASCII)
        Catch ex As Exception
            Console.WriteLine("> ftp: connect :" & ex.Message)
            Control = Nothing
            Return False
        End Try
        Console.WriteLine("Connected to " & Parts(0) & ".")
        Return ReadReply().StartsWith("2")
    End Function

    ' Sends one command and returns the last line of its reply.
    Private Function Command(ByVal Text As String) As String
        Dim Bytes() As Byte = Encoding.ASCII.GetBytes(Text & vbCrLf)
        Control.GetStream().Write(Bytes, 0, Bytes.Length)
        Return ReadReply()
    End Function

    ' A reply of several lines starts "123-" and ends with a line starting "123 ".
    Private Function ReadReply() As String
        Dim Line As String = Reader.ReadLine()
        If Line Is Nothing Then Return "421 Connection closed"
        Console.WriteLine(Line)
        If Line.Length > 3 AndAlso Line(3) = "-"c Then
            Dim Code As String = Line.Substring(0, 3) & " "
            Do
                Line = Reader.ReadLine()
                If Line Is Nothing Then Return "421 Connection closed"
                Console.WriteLine(Line)
            Loop Until Line.StartsWith(Code)
        End If
        Return Line
    End Function

    Private Sub Transfer(ByVal Verb As String, ByVal FileName As String)
        Dim LocalFile As String = Path.Combine(LocalFolder, FileName)
        Dim Upload() As Byte = Nothing
        If Verb = "STOR" Then
            If Not File.Exists(LocalFile) Then
                Console.WriteLine(LocalFile & ": File not found")
                Exit Sub
            End If
            Upload = File.ReadAllBytes(LocalFile)
        End If

        If Not Command("TYPE I").StartsWith("2") Then Exit Sub
        Dim Passive As String = Command("PASV")
        If Not Passive.StartsWith("227") Then Exit Sub
        ' 227 Entering Passive Mode (h1,h2,h3,h4,p1,p2)
        Dim Numbers() As String = Passive.Substring(Passive.IndexOf("("c) + 1).Split(")"c)(0).Split(","c)
        Dim DataHost As String = String.Join(".", Numbers, 0, 4)
        Dim DataPort As Integer = CInt(Numbers(4)) * 256 + CInt(Numbers(5))

        Using Data As New TcpClient()
            Data.Connect(DataHost, DataPort)
            Data.ReceiveTimeout = 10000
            If Not Command(Verb & " " & FileName).StartsWith("1") Then Exit Sub
            Dim Stream As NetworkStream = Data.GetStream()
            If Upload IsNot Nothing Then
                Stream.Write(Upload, 0, Upload.Length)
                Data.Client.Shutdown(SocketShutdown.Send)
            Else
                Using Received As New MemoryStream()
                    Stream.CopyTo(Received)
                    ' The file appears only once it is whole.
                    File.WriteAllBytes(LocalFile, Received.ToArray())
                End Using
            End If
        End Using
        ReadReply()
    End Sub

End Module
