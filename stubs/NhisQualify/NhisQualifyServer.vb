' Stands in for the NHIS eligibility service (건강보험 자격조회): answers from persons.xml instead of the government server.
Imports System.Net

''' <summary>
''' POST jumin, name (form fields): the PERSON of the data file with that resident number and name (its attributes are the
''' reply fields the program stores in nmessage2, its DIS children the nmsgdis rows), or &lt;PERSON found="N"/&gt;.
''' POST qr (a mobile insurance card's QR code) instead: the PERSON whose qr attribute it is, in the same reply.
''' Usage: NhisQualify.exe [port] [data file]
''' </summary>
Public Class NhisQualifyServer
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
                                         Dim p = data.Root.Elements("PERSON").FirstOrDefault(Function(x) If(form("qr") <> "", x.@qr = form("qr"), x.@jumin = form("jumin") AndAlso x.@name = form("name")))
                                         Dim reply = If(p Is Nothing, <PERSON found="N"/>, New XElement(p))
                                         If p IsNot Nothing Then reply.SetAttributeValue("found", "Y")
                                         Dim b = Text.Encoding.UTF8.GetBytes(reply.ToString())
                                         c.Response.ContentType = "text/xml; charset=utf-8"
                                         c.Response.OutputStream.Write(b, 0, b.Length)
                                         c.Response.Close()
                                     End While
                                 End Sub)
        Return l
    End Function

    Shared Sub Main(args As String())
        Dim port = If(args.Length > 0, CInt(args(0)), 8091)
        Start(port, If(args.Length > 1, args(1), IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "persons.xml")))
        Console.WriteLine("NHIS eligibility stand-in on http://127.0.0.1:" & port & "/")
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub
End Class
