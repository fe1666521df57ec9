' Stands in for the vendor's HS API (클릭데스크 서비스 조회): answers each clinic id's services from clinics.xml.
Imports System.Net

''' <summary>
''' GET {base}/{id}/add-svcs: the services of the CLINIC with that id as {"clickDesk":..,"webApp":..,"questionnaire":..}
''' (attributes of the data file; an unknown id has none: all false). The base address is http://127.0.0.1:port/api/users/.
''' Usage: ClickDesk.exe [port] [data file]
''' </summary>
Public Class ClickDeskServer
    Public Shared Function Start(port As Integer, dataFile As String) As HttpListener
        Dim data = XDocument.Load(dataFile)
        Dim l As New HttpListener
        l.Prefixes.Add("http://127.0.0.1:" & port & "/api/users/")
        l.Start()
        Dim t As New Threading.Thread(Sub()
                                     While l.IsListening
                                         Dim c As HttpListenerContext
                                         Try
                                             c = l.GetContext()
                                         Catch
                                             Exit While
                                         End Try
                                         Dim parts = c.Request.Url.AbsolutePath.Trim("/"c).Split("/"c)
                                         Dim x = data.Root.Elements("CLINIC").FirstOrDefault(Function(e) parts.Length = 4 AndAlso e.@id = Uri.UnescapeDataString(parts(2)) AndAlso parts(3) = "add-svcs")
                                         Dim f = Function(n As String) If(x?.Attribute(n)?.Value = "true", "true", "false")
                                         Dim b = Text.Encoding.UTF8.GetBytes($"{{""clickDesk"":{f("clickDesk")},""webApp"":{f("webApp")},""questionnaire"":{f("questionnaire")}}}")
                                         c.Response.ContentType = "application/json; charset=utf-8"
                                         c.Response.OutputStream.Write(b, 0, b.Length)
                                         c.Response.Close()
                                     End While
                                 End Sub) With {.IsBackground = True}
        t.Start()
        Return l
    End Function

    Shared Sub Main(args As String())
        Dim port = If(args.Length > 0, CInt(args(0)), 8094)
        Start(port, If(args.Length > 1, args(1), IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "clinics.xml")))
        Console.WriteLine("ClickDesk stand-in on http://127.0.0.1:" & port & "/api/users/")
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub
End Class
