' Stand-in for the vendor's web servers (update list and pattern downloads). Listens on
' 127.0.0.1 only and serves the files under a folder by host and path:
' GET http://updates.example/download/version.xml -> <folder>/updates.example/download/version.xml.
' Anything else gets 404. The program reaches it through http_proxy.
' Start: mono Webserver.exe <port> <folder>
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Module Webserver

    Private Wurzel As String

    Sub Main(ByVal args As String())
        Dim port As Integer = CInt(args(0))
        Wurzel = Path.GetFullPath(args(1))
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("Webserver auf 127.0.0.1:" & port & " für " & Wurzel)
        Do
            Dim client As TcpClient = listener.AcceptTcpClient()
            Dim t As New Thread(Sub() Beantworten(client))
            t.IsBackground = True
            t.Start()
        Loop
    End Sub

    Private Sub Beantworten(ByVal client As TcpClient)
        Try
            Using client
                Dim stream As NetworkStream = client.GetStream()
                Dim reader As New StreamReader(stream, Encoding.ASCII)
                Dim anfrage As String = reader.ReadLine()
                If anfrage Is Nothing Then Return
                Dim teile As String() = anfrage.Split(" "c)
                Dim host As String = ""
                Dim zeile As String = reader.ReadLine()
                Do While zeile <> ""
                    If zeile.StartsWith("Host:", StringComparison.OrdinalIgnoreCase) Then host = zeile.Substring(5).Trim()
                    zeile = reader.ReadLine()
                Loop
                ' A proxy request names the whole URL; a direct one only the path.
                Dim ziel As Uri = If(teile(1).StartsWith("http://"), New Uri(teile(1)), New Uri("http://" & host & teile(1)))
                Dim datei As String = Path.GetFullPath(Path.Combine(Wurzel, ziel.Host & Uri.UnescapeDataString(ziel.AbsolutePath)))
                Dim inhalt As Byte() = Nothing
                If teile(0) = "GET" AndAlso datei.StartsWith(Wurzel & Path.DirectorySeparatorChar) AndAlso File.Exists(datei) Then inhalt = File.ReadAllBytes(datei)
                Dim status As String = If(inhalt Is Nothing, "404 Not Found", "200 OK")
                If inhalt Is Nothing Then inhalt = Encoding.ASCII.GetBytes("Not Found")
                Dim typ As String = If(datei.EndsWith(".xml"), "text/xml", If(datei.EndsWith(".jpg"), "image/jpeg", "text/plain"))
                Dim kopf As Byte() = Encoding.ASCII.GetBytes("HTTP/1.1 " & status & vbCrLf & "Content-Type: " & typ & vbCrLf & "Content-Length: " & inhalt.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
                stream.Write(kopf, 0, kopf.Length)
                stream.Write(inhalt, 0, inhalt.Length)
                Console.WriteLine(teile(0) & " " & ziel.ToString() & " " & status)
            End Using
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
    End Sub
End Module
