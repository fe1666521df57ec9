' Sends JSON requests over TCP to the server set in BaseListR.실손보험청구, then answers its reply on
' the same socket. Each public sender fills a DTO, serializes it and passes it to SendToMdServer
' with MediHomeReceiveWrapper as the callback. SendToMdServer connects, sends, reads until the
' reply is complete JSON or the server closes, and then calls the callback while the socket is
' still open. The callback runs on the current SynchronizationContext, picks a branch by the
' reply's TITLE and writes its response back. Only after that does SendToMdServer shut down and
' close the socket.
Imports System.Windows.Forms
Imports System.Net.Sockets
Imports System.Net
Imports System.Threading
Imports System.Text
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports ConvenientLib
Imports pelnodexModCommon.modCommon

Public Class clsMediHomeReceive
    Public MHMidSunapURL As String

    ''' <summary>
    ''' True if a brsmslist row for this chart was sent in the last five minutes of the current day.
    ''' </summary>
    Public Shared Function ChkExistSendSMS(Chart As String, URL As String) As Boolean
        Dim mRS As DataTable
        Dim sql As String
        Dim strYmdHms As String

        ' yyyyMMddHHmmss has a fixed width, so comparing these strings with >= matches time order.
        ' At 00:03 this gives 23:58 of the previous day, but the LIKE on today's date then narrows
        ' the window to 00:00–00:03.
        strYmdHms = Now.AddMinutes(-5).ToString("yyyyMMddHHmmss")

        sql = String.Format(" SELECT * FROM brsmslist WHERE sms_sendymd >= '{0}' and sms_sendymd like '{1}%' ", strYmdHms, Now.ToString("yyyyMMdd"))

        mRS = My_SELECT(myCon, sql, WSREC.DBDir)
        ' The chart is matched in memory, and & "" turns the cell into a string before the
        ' comparison.
        If mRS.AsEnumerable().Any(Function(r) r("sms_chart") & "" = Chart) Then
            ChkExistSendSMS = True
        Else
            ChkExistSendSMS = False
        End If
    End Function

    ''' <summary>
    ''' Skips the send when an SMS went to this chart within the window.
    ''' </summary>
    Public Shared Sub RMSendSMS(Chart As String, URL As String)
        ' When a recent row exists for the chart, the send is skipped.
        If (ChkExistSendSMS(Chart, URL) = False) Then
            SendSMSMediHome(URL, Chart)
        End If
    End Sub

    ''' <summary>
    ''' Returns False without connecting when no IP is set. Otherwise it returns the reply text, or
    ''' what had arrived ("" if nothing) when connecting, sending or receiving fails; both timeouts
    ''' are 5 s.
    ''' </summary>
    Public Shared Function SendToMdServer(message As String, callback As MdServerResponseDelegate)
        If BaseListR.실손보험청구.IsIPExists = False Then
            Return False
        End If
        ' Starts empty, so a failure before any bytes arrive returns "".
        Dim receivedMessage As String = ""
        ' Declared outside Try so Finally can close a socket that connected before an error.
        Dim client As Socket = Nothing
        Try
            ' 소켓 생성
            Dim endPoint As New IPEndPoint(IPAddress.Parse(BaseListR.실손보험청구.IP), BaseListR.실손보험청구.Port)
            client = New Socket(AddressFamily.InterNetwork, SocketType.Stream, ProtocolType.Tcp) With {
                .SendTimeout = 5000,
                .ReceiveTimeout = 5000
            }

            ' 서버에 연결
            client.Connect(endPoint)
            Console.WriteLine("서버에 연결되었습니다.")

            ' 메시지 전송
            Dim sendData As Byte() = Encoding.UTF8.GetBytes(message)
            client.Send(sendData)
            Console.WriteLine($"서버로 전송: {message}")

            ' 응답 받기
            Dim buffer(1024) As Byte
            ' The server keeps the socket open for the answer, so the reply is read until it is
            ' whole JSON, however many packets it takes, or until the server closes.
            Dim received As New IO.MemoryStream()
            Dim bytesRead As Integer
            Do
                ' Blocks for up to 5 s. On a timeout the exception skips the callback, and the
                ' partial text is returned.
                bytesRead = client.Receive(buffer)
                received.Write(buffer, 0, bytesRead)
                ' The whole buffer is decoded on every pass, not each chunk alone, so a UTF-8
                ' character split across two reads comes out whole once its second half arrives.
                receivedMessage = Encoding.UTF8.GetString(received.ToArray())
            Loop Until bytesRead = 0 OrElse IsWholeJson(receivedMessage)
            ' The socket is still connected here, so the callback's reply is sent before Shutdown.
            callback.Invoke(receivedMessage, client)

            ' 소켓 닫기
            client.Shutdown(SocketShutdown.Both)
        Catch ex As Exception
            Console.WriteLine($"에러 발생: {ex.Message}")
        Finally
            If client IsNot Nothing Then
                client.Close()
            End If
        End Try
        ' With no As clause the function returns Object, so callers get either the Boolean False
        ' or a String.
        Return receivedMessage
    End Function

    ''' <summary>True when text parses as one JSON value, so a reply read so far is complete.</summary>
    Friend Shared Function IsWholeJson(text As String) As Boolean
        ' Empty or cut-off text such as {"TITLE":"Send throws JsonReaderException and yields
        ' False, and reading continues. Other exception types are not caught here.
        Try
            JToken.Parse(text)
            Return True
        Catch ex As JsonReaderException
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Receives the decoded reply and the open socket so a handler can answer on the same
    ''' connection.
    ''' </summary>
    Public Delegate Sub MdServerResponseDelegate(message As String, client As Socket)

    Public Shared Sub MHMiddleSunapSMS(
        Title As String,
        Chart As String,
        Suname As String,
        YoyangNo As String,
        LinkArgs As String,
        SunapGubun As String,
        DeptCode As String,
        DrName As String,
        MisuGigan As String,
        SunapKumak As String,
        QRurl As String,
        HPnums As String,
        Auto As String
    )
        Dim rData As MHMiddleSunapDto = New MHMiddleSunapDto() With {
            .Title = Title,
            .Chart = Chart,
            .Suname = Suname,
            .YoyangNo = YoyangNo,
            .LinkArgs = LinkArgs,
            .SunapGubun = SunapGubun,
            .DeptCode = DeptCode,
            .DrName = DrName,
            .MisuGigan = MisuGigan,
            .SunapKumak = SunapKumak,
            .QRurl = QRurl,
            .HPnums = HPnums,
            .Auto = Auto
        }
        Dim sMessage As String = JsonConvert.SerializeObject(rData)
        ' The return value is discarded; the reply is handled only through the callback.
        SendToMdServer(sMessage, AddressOf MediHomeReceiveWrapper)
    End Sub

    Public Shared Sub MHClientKaKaoSend(TiTle As String, YoyangNo As String, Chart As String, Jinchal As String, HPNCustom As String, Gubun As String)
        Dim rdata As KaKaoDto = New KaKaoDto() With {
            .Title = TiTle,
            .YoyangNo = YoyangNo,
            .Chart = Chart,
            .Jinchal = Jinchal,
            .SMSgubun = Gubun,
            .HPNcustom = HPNCustom
        }

        Dim SendMessage As String = JsonConvert.SerializeObject(rdata)

        SendToMdServer(SendMessage, AddressOf MediHomeReceiveWrapper)
    End Sub

    Public Shared Sub MHClientSendSMS(TiTle As String, YoyangNo As String, Chart As String, Jinchal As String, HPNCustom As String)
        Dim rData As SMSSendDto = New SMSSendDto() With {
            .Chart = Chart,
            .HPNCustom = HPNCustom,
            .Jinchal = Jinchal,
            .Title = TiTle,
            .YoyangNo = YoyangNo
        }
        Dim SendMessage As String = JsonConvert.SerializeObject(rData)

        SendToMdServer(SendMessage, AddressOf MediHomeReceiveWrapper)
    End Sub

    Private Shared Sub MediHomeReceiveWrapper(obj As String, client As Socket)
        ' Send runs MediHomeReceive synchronously, so SendToMdServer waits for the response to be
        ' written before it closes the socket.
        SynchronizationContext.Current.Send(Sub() MediHomeReceive(obj, client), Nothing)
    End Sub

    Private Shared Sub MediHomeReceive(obj As String, client As Socket)
        Try
            Dim sReceivedMessage As String = obj
            ' A reply that is not a JSON object throws here, and the catch logs it without sending
            ' a response.
            Dim res As JObject = JObject.Parse(sReceivedMessage)

            Dim respsond As New JObject()
            Dim sresponsMessage As String = ""

            ' A missing TITLE makes ToString throw, which is caught and logged. An unmatched title
            ' leaves sresponsMessage empty, so zero bytes are sent back.
            Select Case res.SelectToken("TITLE").ToString()
                Case "SendSMSData"
                    Dim SMSres As SMSDto = JsonConvert.DeserializeObject(Of SMSDto)(sReceivedMessage)
                    Dim Url As String = SMSres.URL

                    ' Sends a reply of zero bytes after the SMS check.
                    RMSendSMS(SMSres.Chart, Url)
                Case "SendKakao"
                    Dim KAKAOres As KaKaoDto = JsonConvert.DeserializeObject(Of KaKaoDto)(sReceivedMessage)
                    ' The reply is passed through KaKaoDto, so only what that type maps is echoed
                    ' back.
                    sresponsMessage = JsonConvert.SerializeObject(KAKAOres)
                Case "URLMidSunap"
                    Dim sURL As String = res.SelectToken("URL").ToString()

                    ' Created by name through reflection, so MHMidSunapURL is bound late at run
                    ' time on the Object.
                    Dim clsCancel As Object = DllReflection("pelnodexAccounting.dll", "clsMediCancel")

                    clsCancel.MHMidSunapURL(sURL)
                Case "snDeleteRequest"
                    Dim mResult As String = res.SelectToken("RESULT").ToString()
                    ' JValue.ToString gives "True" for both a JSON true and the string "True", so
                    ' either counts as success.
                    If mResult = "True" Then
                        Msg("삭제하였습니다.", MessageBoxButtons.OK, 1, "")
                    Else
                        Msg("삭제를 실패하였습니다.", MessageBoxButtons.OK, 1, "")
                    End If
                    ' This branch shows a message and returns without writing anything back to the
                    ' server.
                    Return
                Case "MHMidSunapSMSsend"
                    Dim SMSres As MHMiddleSunapDto = JsonConvert.DeserializeObject(Of MHMiddleSunapDto)(sReceivedMessage)
                    sresponsMessage = JsonConvert.SerializeObject(SMSres)
                Case "RequestSetSvcYN"
                    Dim SMSres As MHClientSendRqSVCDto = JsonConvert.DeserializeObject(Of MHClientSendRqSVCDto)(sReceivedMessage)
                    sresponsMessage = JsonConvert.SerializeObject(SMSres)
            End Select

            ' An empty message encodes to an empty array.
            Dim sresponsData As Byte() = Encoding.UTF8.GetBytes(sresponsMessage)
            ' Any parse or send failure ends here and is logged.
            client.Send(sresponsData)
        Catch ex As Exception
            Console.WriteLine($"에러 발생: {ex.Message}")
        End Try
    End Sub

    Public Shared Sub MHClientSendRqSVC(Title As String, YoyangNo As String, Chart As String, Request As String)
        ' Same send pattern as the other senders: DTO, JSON, then SendToMdServer with the shared
        ' handler.
        Dim rData As MHClientSendRqSVCDto = New MHClientSendRqSVCDto() With {
            .Title = Title,
            .YoyangNo = YoyangNo,
            .Chart = Chart,
            .Request = Request
        }
        Dim SendMessage As String = JsonConvert.SerializeObject(rData)

        SendToMdServer(SendMessage, AddressOf MediHomeReceiveWrapper)
    End Sub

    Public Shared Sub MHClientSendNotification(Title As String, Gubun As String, Chart As String, Yoyangkiho As String, LinkCode As String, LinkArgs As String, Jinchal As String, HPNCustom As String)
        ' Yoyangkiho is stored in the DTO's YoyangNo field.
        Dim rData As MHClientSendNotificationDto = New MHClientSendNotificationDto() With {
            .Title = Title,
            .Gubun = Gubun,
            .Chart = Chart,
            .YoyangNo = Yoyangkiho,
            .LinkCode = LinkCode,
            .LinkArgs = LinkArgs,
            .Jinchal = Jinchal,
            .HPNCustom = HPNCustom
        }
        Dim SendMessage As String = JsonConvert.SerializeObject(rData)

        SendToMdServer(SendMessage, AddressOf MediHomeReceiveWrapper)
    End Sub
End Class
