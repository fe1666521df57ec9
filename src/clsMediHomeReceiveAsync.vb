' Exchanges JSON messages with a configured TCP server and acts on its replies, and separately
' rebuilds fonts in a rich text box. The three public Send methods serialise a DTO and hand it to
' SendToMdServerAsync. That method connects, sends, reads until the reply is whole JSON, then
' passes the reply and the still-open socket to MediHomeReceiveWrapper. The wrapper runs
' MediHomeReceive on the current synchronization context, where the reply's TITLE picks the action
' and an answer is written back on the same socket before it is shut down. SMS requests are
' skipped when brsmslist already holds a row for the chart from the last five minutes.
' RichTextExFontManager keeps one rich text box and rebuilds its selection font to change family,
' size or a single style while keeping the rest.
Imports System
Imports System.Linq
Imports System.Threading
Imports System.Threading.Tasks

Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports pelnodexModCommon.modCommon
Imports Newtonsoft.Json.Linq
Imports Newtonsoft.Json

Public Class clsMediHomeReceiveAsync
    Public Shared Function ChkExistSendSMS(Chart As String, URL As String) As Boolean
        Dim nowDate As DateTime = Now
        ' The window start is formatted like sms_sendymd. At 00:03 it is 23:58 of the previous
        ' day, which is why the query also accepts the earlier day's prefix.
        Dim nowDate5MinutesAgo As DateTime = nowDate.AddMinutes(-5)
        Dim retDate As String = nowDate5MinutesAgo.ToString("yyyyMMddHHmmss")
        ' Backslashes and single quotes are doubled so the chart value cannot end the SQL string
        ' literal, and a Nothing chart becomes an empty one.
        Dim safeChart As String = If(Chart, "").Replace("\", "\\").Replace("'", "''")
        ' Both filters compare text, which works because the fixed-width yyyyMMddHHmmss form sorts
        ' in time order. The LIKE limits matches to the calendar day of retDate or of now.
        Dim strSQL As String = $" SELECT * FROM brsmslist WHERE sms_sendymd >= '{retDate}' and (sms_sendymd like '{Strings.Left(retDate, 8)}%' or sms_sendymd like '{nowDate:yyyyMMdd}%') AND sms_chart = '{safeChart}' "
        Dim dt As DataTable = My_SELECT(myCon, strSQL, WSREC.DBDir)
        ' Any matching row counts; none of the selected columns are read.
        If dt.Rows.Count <> 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' A chart that already has a brsmslist row from the last five minutes is skipped, so repeated
    ''' SendSMSData replies inside that window send nothing.
    ''' </summary>
    Public Shared Sub RMSendSMS(Chart As String, URL As String)

        If ChkExistSendSMS(Chart, URL) = False Then
            SendSMSMediHome(URL, Chart)
        End If
    End Sub

    ''' <summary>
    ''' Wraps the event-based SendAsync in a Task. A False return means the operation finished
    ''' synchronously and Completed will not fire, so the task is completed here; otherwise the
    ''' Completed handler completes it.
    ''' </summary>
    Private Shared Function SendAsync(socket As Socket, args As SocketAsyncEventArgs) As Task
        Dim tcs = New TaskCompletionSource(Of Boolean)()
        AddHandler args.Completed, Sub(s, e) CompleteArgs(tcs, e)
        If Not socket.SendAsync(args) Then CompleteArgs(tcs, args)
        Return tcs.Task
    End Function
    ''' <summary>
    ''' Same pattern as SendAsync for a receive. The caller reads BytesTransferred from args after
    ''' the await, where 0 means the peer closed the connection.
    ''' </summary>
    Private Shared Function ReceiveAsync(socket As Socket, args As SocketAsyncEventArgs) As Task
        Dim tcs = New TaskCompletionSource(Of Boolean)()
        AddHandler args.Completed, Sub(s, e) CompleteArgs(tcs, e)
        If Not socket.ReceiveAsync(args) Then CompleteArgs(tcs, args)
        Return tcs.Task
    End Function

    ''' <summary>
    ''' Success completes the task with True; any other SocketError faults it with a SocketException
    ''' of that code, which the awaiting caller sees as a thrown exception.
    ''' </summary>
    Private Shared Sub CompleteArgs(tcs As TaskCompletionSource(Of Boolean), args As SocketAsyncEventArgs)
        If args.SocketError = SocketError.Success Then
            tcs.SetResult(True)
        Else
            tcs.SetException(New SocketException(CInt(args.SocketError)))
        End If
    End Sub

    ''' <summary>
    ''' Matches MdServerResponseDelegate and runs MediHomeReceive synchronously through the current
    ''' SynchronizationContext, waiting until it returns, so the socket is still open when the
    ''' answer is written.
    ''' </summary>
    Private Shared Sub MediHomeReceiveWrapper(obj As String, client As Socket)
        SynchronizationContext.Current.Send(Sub() MediHomeReceive(obj, client), Nothing)
    End Sub

    Public Delegate Sub MdServerResponseDelegate(message As String, client As Socket)

    ''' <summary>
    ''' Parses a server reply, dispatches on TITLE and writes returnJSon back to client. SendKakao,
    ''' MHMidSunapSMSsend and RequestSetSvcYN round-trip the JSON through their DTO, so only
    ''' properties those types declare are echoed. The other titles send an empty payload, except
    ''' snDeleteRequest, which shows a message and returns without sending.
    ''' </summary>
    Private Shared Sub MediHomeReceive(obj As String, client As Socket)
        Try

            Dim json As String

            json = obj

            Dim jsonOBJ As JObject = JObject.Parse(json)
            Dim tempOBJ = New JObject
            Dim returnJSon As String = ""

            ' A missing TITLE throws here. The catch logs it, and no reply is sent.
            Select Case jsonOBJ.SelectToken("TITLE").ToString
                Case "SendSMSData"
                    Dim model As SMSDto =
Newtonsoft.Json.JsonConvert.DeserializeObject(Of SMSDto)(json)

                    RMSendSMS(model.Chart, model.URL)

                Case "SendKakao"
                    Dim model As KaKaoDto =
Newtonsoft.Json.JsonConvert.DeserializeObject(Of KaKaoDto)(json)
                    returnJSon = Newtonsoft.Json.JsonConvert.SerializeObject(model)
                Case "URLMidSunap"
                    Dim URL As String = jsonOBJ.SelectToken("URL").ToString
                    ' Passes the reply's URL to MHMidSunapURL on the object DllReflection returns
                    ' for pelnodexAccounting.dll and clsMediCancel.
                    DllReflection("pelnodexAccounting.dll", "clsMediCancel").MHMidSunapURL(URL)

                Case "snDeleteRequest"
                    ' A JSON true and the string "True" both print as True; anything else,
                    ' including a lowercase "true" string, takes the failure branch.
                    Dim model As String = jsonOBJ.SelectToken("RESULT").ToString
                    If model = "True" Then
                        Msg("삭제하였습니다.")
                        Exit Sub
                    Else
                        Msg("삭제를 실패하였습니다.")
                        Exit Sub
                    End If


                Case "MHMidSunapSMSsend"
                    Dim model As MHMiddleSunapDto =
Newtonsoft.Json.JsonConvert.DeserializeObject(Of MHMiddleSunapDto)(json)
                    returnJSon = Newtonsoft.Json.JsonConvert.SerializeObject(model)

                Case "RequestSetSvcYN"
                    Dim model As MHClientSendRqSVCDto =
Newtonsoft.Json.JsonConvert.DeserializeObject(Of MHClientSendRqSVCDto)(json)
                    returnJSon = Newtonsoft.Json.JsonConvert.SerializeObject(model)
                Case Else

            End Select

            ' An empty returnJSon still reaches Send, as a zero-byte write.
            Dim returnMsg As Byte() = Encoding.UTF8.GetBytes(returnJSon)
            client.Send(returnMsg)

        Catch ex As Exception
            Console.WriteLine($"에러 발생: {ex.Message}")
        End Try
    End Sub

    ''' <summary>
    ''' Sends message to the configured server and returns the decoded reply. resRMSG keeps whatever
    ''' was decoded before an error, and stays empty if the failure came before the first receive.
    ''' The callback gets the reply and the live socket, so it can answer on the same connection.
    ''' </summary>
    Public Shared Async Function SendToMdServerAsync(message As String, callback As MdServerResponseDelegate) As Task(Of String)
        Dim resRMSG As String

        ' Without a configured IP the method returns before opening any socket.
        If Not BaseListR.실손보험청구.IsIPExists Then
            Return False
        End If

        resRMSG = ""

        Try
            Dim ip As New IPEndPoint(IPAddress.Parse(BaseListR.실손보험청구.IP), BaseListR.실손보험청구.Port)

            Using socket As Socket = New Socket(AddressFamily.InterNetwork, SocketType.Stream, ProtocolType.Tcp)
                ' These timeouts govern synchronous calls such as the reply Send in
                ' MediHomeReceive; the awaited connect, send and receive below are not bounded by
                ' them.
                socket.SendTimeout = 5000
                socket.ReceiveTimeout = 5000

                ' Connect uses the Begin/End pair wrapped by FromAsync, so an unreachable server
                ' surfaces as an exception caught below.
                Await Task.Factory.FromAsync(Of IPEndPoint)(AddressOf socket.BeginConnect, AddressOf socket.EndConnect, ip, Nothing)
                Console.WriteLine("서버에 연결되었습니다.")

                Dim sendBuffer As Byte() = Encoding.UTF8.GetBytes(message)
                ' Each operation gets fresh SocketAsyncEventArgs, so the Completed handler added
                ' in SendAsync or ReceiveAsync fires at most once and is disposed with it.
                Using sendArgs As SocketAsyncEventArgs = New SocketAsyncEventArgs()
                    sendArgs.SetBuffer(sendBuffer, 0, sendBuffer.Length)
                    Await SendAsync(socket, sendArgs)
                End Using
                Console.WriteLine($"서버로 전송: {message}")

                ' New Byte(1024) gives 1025 bytes a receive. The reply is read until it is whole
                ' JSON, however many packets it takes, or until the server closes.
                Dim receiveBuffer As Byte() = New Byte(1024) {}
                Dim received As New IO.MemoryStream()
                Dim bytesRead As Integer
                Do
                    Using receiveArgs As SocketAsyncEventArgs = New SocketAsyncEventArgs()
                        receiveArgs.SetBuffer(receiveBuffer, 0, receiveBuffer.Length)
                        Await ReceiveAsync(socket, receiveArgs)
                        bytesRead = receiveArgs.BytesTransferred
                        received.Write(receiveBuffer, 0, bytesRead)
                    End Using
                    ' The whole accumulated buffer is decoded on each pass, so a multi-byte UTF-8
                    ' character split across two reads decodes correctly once both parts have
                    ' arrived.
                    resRMSG = Encoding.UTF8.GetString(received.ToArray())
                Loop Until bytesRead = 0 OrElse clsMediHomeReceive.IsWholeJson(resRMSG)
                Console.WriteLine($"서버로부터 응답: {resRMSG}")

                ' Runs before Shutdown, so anything the callback sends still goes out on this
                ' connection.
                Call callback(resRMSG, socket)
                socket.Shutdown(SocketShutdown.Both)
                socket.Close()
            End Using

        Catch ex As Exception
            Console.WriteLine($"에러 발생: {ex.Message}")
        End Try
        Return resRMSG
    End Function


    ''' <summary>
    ''' Copies each argument onto an MHMiddleSunapDto, sends it as JSON and lets
    ''' MediHomeReceiveWrapper handle the reply; the returned string itself is not used here.
    ''' </summary>
    Public Shared Async Function MHMiddleSunapSMS(Title As String, Chart As String, Suname As String,
                                      YoyangNo As String, LinkArgs As String, SunapGubun As String,
                                      DeptCode As String, DrName As String, MisuGigan As String,
                                      SunapKumak As String, QRurl As String, HPnums As String,
                                      Auto As String) As Task

        Dim model As New MHMiddleSunapDto
        model.Title = Title
        model.Chart = Chart
        model.Suname = Suname
        model.YoyangNo = YoyangNo
        model.LinkArgs = LinkArgs
        model.SunapGubun = SunapGubun
        model.DeptCode = DeptCode
        model.DrName = DrName
        model.MisuGigan = MisuGigan
        model.SunapKumak = SunapKumak
        model.QRurl = QRurl
        model.HPnums = HPnums
        model.Auto = Auto
        Dim json As String = Newtonsoft.Json.JsonConvert.SerializeObject(model)
        Await SendToMdServerAsync(json, AddressOf MediHomeReceiveWrapper)

    End Function

    ''' <summary>
    ''' Same send path as MHMiddleSunapSMS with an SMSSendDto. The TITLE in the reply, not the one
    ''' sent, decides what MediHomeReceive does.
    ''' </summary>
    Public Shared Async Function MHClientSendSMS(TiTle As String, YoyangNo As String,
                                          Chart As String, Jinchal As String, HPNCustom As String) As Task

        Dim model As New SMSSendDto
        model.Title = TiTle
        model.YoyangNo = YoyangNo
        model.Chart = Chart
        model.Jinchal = Jinchal
        model.HPNCustom = HPNCustom
        Dim json As String = Newtonsoft.Json.JsonConvert.SerializeObject(model)
        Await SendToMdServerAsync(json, AddressOf MediHomeReceiveWrapper)

    End Function
    ''' <summary>
    ''' Same send path with a KaKaoDto, where Gubun is stored as SMSgubun.
    ''' </summary>
    Public Shared Async Function MHClientKaKaoSendAsync(TiTle As String, YoyangNo As String,
                                          Chart As String, Jinchal As String, HPNCustom As String, Gubun As String) As Task

        Dim model As New KaKaoDto

        model.Title = TiTle
        model.YoyangNo = YoyangNo
        model.Chart = Chart
        model.Jinchal = Jinchal
        model.SMSgubun = Gubun
        model.HPNcustom = HPNCustom
        Dim json As String = Newtonsoft.Json.JsonConvert.SerializeObject(model)
        Await SendToMdServerAsync(json, AddressOf MediHomeReceiveWrapper)

    End Function

End Class

''' <summary>
''' Holds one RichTextBoxEx set through SetRichTextBox, and each change method does nothing until
''' one is set.
''' </summary>
Public Class RichTextExFontManager
    Private richTextBox As DevComponents.DotNetBar.Controls.RichTextBoxEx
    ''' <summary>
    ''' Rebuilds the FontStyle flags from the font's four Boolean properties; for example, a bold
    ''' italic font gives Bold Or Italic.
    ''' </summary>
    Private Function GetSelectionFontStyle(ByVal selectionFont As Font) As FontStyle
        Dim retStyle As FontStyle = FontStyle.Regular
        If selectionFont.Bold Then retStyle = retStyle Or FontStyle.Bold
        If selectionFont.Italic Then retStyle = retStyle Or FontStyle.Italic
        If selectionFont.Underline Then retStyle = retStyle Or FontStyle.Underline
        If selectionFont.Strikeout Then retStyle = retStyle Or FontStyle.Strikeout

        Return retStyle
    End Function

    ''' <summary>
    ''' SelectionFont can be Nothing, as when the selection spans several fonts, so the control's
    ''' own font is used instead.
    ''' </summary>
    Private Function GetSelectionFont() As Font
        Return If(richTextBox.SelectionFont, richTextBox.Font)
    End Function

    Public Sub New()
    End Sub
    Public Sub SetRichTextBox(ByVal richTextBox As DevComponents.DotNetBar.Controls.RichTextBoxEx)
        If Me.richTextBox IsNot richTextBox Then Me.richTextBox = richTextBox
    End Sub
    ''' <summary>
    ''' Replaces family or size while keeping style, unit, charset and the vertical setting. Nothing
    ''' and "" compare equal in Visual Basic, so an omitted fontFamily keeps the current family, and
    ''' a size of 0 keeps the current size; for example, ChangeSelectionFont(, 12) changes only the
    ''' size.
    ''' </summary>
    Public Sub ChangeSelectionFont(Optional ByVal fontFamily As String = Nothing, Optional ByVal fontSize As Single = 0)
        If richTextBox IsNot Nothing Then
            Dim selectionFont As Font = GetSelectionFont()
            Dim selectionFontStyle As FontStyle = GetSelectionFontStyle(selectionFont)

            If fontFamily = "" Then fontFamily = selectionFont.FontFamily.Name
            If fontSize = 0 Then fontSize = selectionFont.Size

            richTextBox.SelectionFont = New Font(fontFamily, fontSize, selectionFontStyle, selectionFont.Unit, selectionFont.GdiCharSet, selectionFont.GdiVerticalFont)
        End If
    End Sub
    ''' <summary>
    ''' Toggles one style flag, removing it if set and adding it if clear, and keeps the others.
    ''' With Bold Or Italic current, SetFontStyle(Bold) gives Italic. Subtraction runs only when the
    ''' flag is known to be set, so it never touches other bits. A combined value such as Bold Or
    ''' Italic matches no branch and reapplies the current style.
    ''' </summary>
    Public Sub SetFontStyle(ByVal style As FontStyle)
        If richTextBox IsNot Nothing Then
            Dim selectionFont As Font = GetSelectionFont()
            Dim selectionFontStyle As FontStyle = GetSelectionFontStyle(selectionFont)
            If style = FontStyle.Bold AndAlso selectionFont.Bold = True Then
                selectionFontStyle -= style
            ElseIf style = FontStyle.Bold Then
                selectionFontStyle = selectionFontStyle Or style
            End If

            If style = FontStyle.Italic AndAlso selectionFont.Italic = True Then
                selectionFontStyle -= style
            ElseIf style = FontStyle.Italic Then
                selectionFontStyle = selectionFontStyle Or style
            End If

            If style = FontStyle.Underline AndAlso selectionFont.Underline = True Then
                selectionFontStyle -= style
            ElseIf style = FontStyle.Underline Then
                selectionFontStyle = selectionFontStyle Or style
            End If

            If style = FontStyle.Strikeout AndAlso selectionFont.Strikeout = True Then
                selectionFontStyle -= style
            ElseIf style = FontStyle.Strikeout Then
                selectionFontStyle = selectionFontStyle Or style
            End If

            richTextBox.SelectionFont = New Font(selectionFont, selectionFontStyle)
        End If
    End Sub
End Class
