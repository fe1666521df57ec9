' Stands in for the MediHome / eClick server (메디홈): takes the program's JSON messages over TCP on this machine.
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Text.RegularExpressions

''' <summary>
''' Each connection carries one JSON message from the program (notification, SMS, KakaoTalk, interim payment, service
''' request). The server answers with the REPLY of the data file whose title is the message's TITLE, its {Key}s filled
''' from the message's own fields (no such REPLY: {"TITLE":title,"RESULT":"OK"}), then reads the program's answer on the
''' same socket. Each message and answer is kept in Log ("&gt; " message, "&lt; " answer).
''' Usage: MediHome.exe [port] [data file]
''' </summary>
Public Class MediHomeServer
    Public Shared ReadOnly Log As New Concurrent.ConcurrentQueue(Of String)

    Public Shared Function Start(port As Integer, dataFile As String) As TcpListener
        Dim data = XDocument.Load(dataFile)
        Dim l As New TcpListener(IPAddress.Loopback, port)
        l.Start()
        Dim t As New Threading.Thread(Sub()
                                     While True
                                         Dim c As TcpClient
                                         Try
                                             c = l.AcceptTcpClient()
                                         Catch
                                             Exit While
                                         End Try
                                         Try
                                             Answer(c, data)
                                         Catch
                                         End Try
                                         c.Close()
                                     End While
                                 End Sub) With {.IsBackground = True}
        t.Start()
        Return l
    End Function

    Private Shared Sub Answer(c As TcpClient, data As XDocument)
        Dim s = c.GetStream()
        s.ReadTimeout = 3000
        Dim buf(65535) As Byte
        Dim msg = Encoding.UTF8.GetString(buf, 0, s.Read(buf, 0, buf.Length))
        Log.Enqueue("> " & msg)
        Dim fields = Regex.Matches(msg, """(\w+)"":""([^""]*)""").Cast(Of Match).ToDictionary(Function(m) m.Groups(1).Value, Function(m) m.Groups(2).Value, StringComparer.OrdinalIgnoreCase)
        Dim title As String = If(fields.ContainsKey("TITLE"), fields("TITLE"), "")
        Dim r = data.Root.Elements("REPLY").FirstOrDefault(Function(x) x.@title = title)
        Dim reply = If(r Is Nothing, "{""TITLE"":""" & title & """,""RESULT"":""OK""}",
                       Regex.Replace(r.Value.Trim(), "\{(\w+)\}", Function(m) If(fields.ContainsKey(m.Groups(1).Value), fields(m.Groups(1).Value), "")))
        Dim b = Encoding.UTF8.GetBytes(reply)
        s.Write(b, 0, b.Length)
        ' The program's answer: zero bytes (it closed) or its JSON.
        Try
            Dim n = s.Read(buf, 0, buf.Length)
            Log.Enqueue("< " & Encoding.UTF8.GetString(buf, 0, n))
        Catch
            Log.Enqueue("< ")
        End Try
    End Sub

    Shared Sub Main(args As String())
        Dim port = If(args.Length > 0, CInt(args(0)), 8093)
        Start(port, If(args.Length > 1, args(1), IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "replies.xml")))
        Console.WriteLine("MediHome stand-in on 127.0.0.1:" & port)
        Dim line As String = Nothing
        While True
            If Log.TryDequeue(line) Then Console.WriteLine(line) Else Threading.Thread.Sleep(200)
        End While
    End Sub
End Class
