' Stands in for the NHIS screening Open API (건강검진 대상자 조회, provideHccInfo.do): answers from targets.xml instead of the government server.
Imports System.Net

''' <summary>
''' POST RRNO, OBJT_FNM, REQUEST_GB (1 personal, 2 eligibility, 3 screening history) as the program sends them: the ROWs of
''' that request's element (REQ1..REQ3) of the TARGET with that resident number and name, as DATALIST/ROWDATA/ROW
''' (ROWDATA always, empty for an unknown person). Usage: NhisExamApi.exe [port] [data file]
''' </summary>
Public Class NhisExamApiServer
    Public Shared Function Start(port As Integer, dataFile As String) As HttpListener
        Dim data = XDocument.Load(dataFile)
        Dim l As New HttpListener
        l.Prefixes.Add("http://127.0.0.1:" & port & "/")
        l.Start()
        Threading.Tasks.Task.Run(Sub()
                                     While l.IsListening
                                         Dim c As HttpListenerContext
                                         Try
                                             c = l.GetContext()
                                         Catch
                                             Exit While
                                         End Try
                                         Dim form = Web.HttpUtility.ParseQueryString(New IO.StreamReader(c.Request.InputStream).ReadToEnd())
                                         Dim t = data.Root.Elements("TARGET").FirstOrDefault(Function(x) x.@RRNO = form("RRNO") AndAlso x.@OBJT_FNM = form("OBJT_FNM"))
                                         Dim rows = If(t Is Nothing, Nothing, t.Element("REQ" & form("REQUEST_GB"))?.Elements("ROW"))
                                         Dim b = Text.Encoding.UTF8.GetBytes(New XElement("DATALIST", New XElement("ROWDATA", rows)).ToString())
                                         c.Response.ContentType = "text/xml; charset=utf-8"
                                         c.Response.OutputStream.Write(b, 0, b.Length)
                                         c.Response.Close()
                                     End While
                                 End Sub)
        Return l
    End Function

    Shared Sub Main(args As String())
        Dim port = If(args.Length > 0, CInt(args(0)), 8092)
        Start(port, If(args.Length > 1, args(1), IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "targets.xml")))
        Console.WriteLine("NHIS screening API stand-in on http://127.0.0.1:" & port & "/")
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub
End Class
