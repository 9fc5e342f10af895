' Stand-in for the server that receives the program's error reports: a small HTTP server that
' stores every report posted to it, one text file each, in a folder, and answers "1".
' Start: mono ReportServer.exe [address] [folder]   (defaults: http://localhost:8471/ reports)
Public Module ReportServer

    Public Sub Main(ByVal args() As String)
        Dim adresa As String = If(args.Length > 0, args(0), "http://localhost:8471/")
        Dim slozka As String = If(args.Length > 1, args(1), "reports")
        Start(adresa, slozka)
        Console.WriteLine("Hlášení na " & adresa & " se ukládají do " & IO.Path.GetFullPath(slozka))
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub

    ''' <summary>Listens at the address and stores the reports in the folder until stopped.</summary>
    Public Function Start(ByVal adresa As String, ByVal slozka As String) As Net.HttpListener
        IO.Directory.CreateDirectory(slozka)
        Dim server As New Net.HttpListener
        server.Prefixes.Add(adresa)
        server.Start()
        Dim vlakno As New Threading.Thread(Sub() Obsluhovat(server, slozka))
        vlakno.IsBackground = True
        vlakno.Start()
        Return server
    End Function

    Private Sub Obsluhovat(ByVal server As Net.HttpListener, ByVal slozka As String)
        Dim pocet As Integer = IO.Directory.GetFiles(slozka, "report-*.txt").Length
        While server.IsListening
            Dim spojeni As Net.HttpListenerContext
            Try
                spojeni = server.GetContext()
            Catch ex As Exception
                Exit While
            End Try
            Dim telo As String
            Using ctenar As New IO.StreamReader(spojeni.Request.InputStream, Text.Encoding.UTF8)
                telo = ctenar.ReadToEnd()
            End Using
            ' The form's fields, one "name: value" line each.
            Dim zaznam As New Text.StringBuilder
            For Each pole As String In telo.Split("&"c)
                If pole = String.Empty Then Continue For
                Dim dvojice() As String = pole.Split(New Char() {"="c}, 2)
                zaznam.Append(Dekodovat(dvojice(0))).Append(": ")
                zaznam.AppendLine(If(dvojice.Length > 1, Dekodovat(dvojice(1)), String.Empty))
            Next
            pocet += 1
            IO.File.WriteAllText(IO.Path.Combine(slozka, "report-" & pocet & ".txt"), zaznam.ToString(), Text.Encoding.UTF8)
            Dim odpoved() As Byte = Text.Encoding.UTF8.GetBytes("1")
            spojeni.Response.ContentType = "text/plain"
            spojeni.Response.OutputStream.Write(odpoved, 0, odpoved.Length)
            spojeni.Response.Close()
        End While
    End Sub

    Private Function Dekodovat(ByVal hodnota As String) As String
        Return Uri.UnescapeDataString(hodnota.Replace("+", " "))
    End Function

End Module
