' Covers three features of the sprDaegi grid: a menu action that passes the active row's chart
' number to Ref.CspModCommon.PatientBarCode, a tooltip that shows multi-line values of two columns
' in full, and a ClickDesk check. ClickDeskUsedCheck builds a URL from the socket daemon ID and an
' optional ini override, then starts GetClickDeskUsedFromUrlAsync without waiting for it. That
' method parses the JSON reply through ParseJsonToCDGetModel and shows the 본인확인 column on the
' first two sheets when clickDesk is true.
Imports pelnodexModels
Imports pelnodexModCommon.modInterface
Imports pelnodexModCommon.modCommon
Imports pelnodexModCommon.BaseListData
Imports pelnodexCalculateStructure.CalculateRepository
Imports pelnodexControls
Imports pelnodexModels.Inside
Imports pelnodexModCommon
Imports pelnodexModComSpread
Imports Newtonsoft.Json.Linq

Partial Public Class frmSprDaegi
    Inherits System.Windows.Forms.UserControl

    Private Sub mnuPbarcode_Click(sender As Object, e As EventArgs) Handles mnuPbarcode.Click
        Dim ss = sprDaegi.ActiveSheet
        Dim currRow = ss.ActiveRowIndex
        ' Exits when the active row index is past the last row, as on an empty sheet, where
        ' RowCount 0 and index 0 would fail.
        If ss.RowCount <= currRow Then Exit Sub

        Dim mChart = Trim(CellX(ss, currRow, "차트번호").Value & "")
        ' The last argument is always the opposite of WSREC.PBarcodeMsg.
        If WSREC.PBarcodeMsg = False Then
            Ref.CspModCommon.PatientBarCode(mChart, "", "", True)
        Else
            Ref.CspModCommon.PatientBarCode(mChart, "", "", False)
        End If
    End Sub


    Private Sub sprDaegi_TextTipFetch(sender As Object, e As FarPoint.Win.Spread.TextTipFetchEventArgs) Handles sprDaegi.TextTipFetch
        Dim ss = Me.sprDaegi.ActiveSheet
        If e.Column = ss.Columns("일반검진").Index Or e.Column = ss.Columns("검사항목").Index Then
            Dim strtext As String = Trim(Me.sprDaegi.ActiveSheet.Cells(e.Row, e.Column).Value & "")
            If strtext <> "" Then
                ' Single-line values get no tip; only text containing a line feed is shown this
                ' way.
                If strtext.Contains(vbLf) Then
                    e.TipText = strtext    '---- Tip 내용
                    e.ShowTip = True                      '---- Tip 보여주기
                End If
            End If
        End If
    End Sub

    Private Sub ClickDeskUsedCheck()
        Dim clickDeskId As String = Trim(BaseListData.SocketDaemon.ID & "")

        ' With an empty ID no request is made and the column keeps its current visibility.
        If clickDeskId <> "" Then
            ' 매개변수를 이용한 URL 생성
            ' suclient.ini [ClickDesk] BaseUrl overrides the vendor's address.
            Dim baseUrl = IniFile_Read(BasePath & "\suclient.ini", "ClickDesk", "BaseUrl")
            If baseUrl = "" Then baseUrl = "https://hs.vendor.example/api/users/"
            Dim clickDeskPath = "/add-svcs"
            ' A base ending in "/users/" with ID "A1" gives ".../users/A1/add-svcs".
            Dim url = baseUrl & clickDeskId & clickDeskPath

            ' 비동기 작업 실행
            GetClickDeskUsedFromUrlAsync(url)
        End If
    End Sub

    ''' <summary>
    ''' Missing keys become False, so a reply of {} yields a model with every flag False.
    ''' </summary>
    Private Function ParseJsonToCDGetModel(jsonObject As Newtonsoft.Json.Linq.JObject) As ClickDeskGetModel
        If jsonObject Is Nothing Then
            Return Nothing
        End If

        ' JObject를 ClickDeskGetModel로 변환
        Dim clickDeskModel As New ClickDeskGetModel With {
            .ClickDesk = If(jsonObject.ContainsKey("clickDesk"), jsonObject("clickDesk").Value(Of Boolean)(), False),
            .WebApp = If(jsonObject.ContainsKey("webApp"), jsonObject("webApp").Value(Of Boolean)(), False),
            .Questionnaire = If(jsonObject.ContainsKey("questionnaire"), jsonObject("questionnaire").Value(Of Boolean)(), False)
        }

        Return clickDeskModel
    End Function

    ' <summary>
    ' URL에서 데이터를 비동기적으로 가져오는 함수
    ' </summary>
    ' <param name="url">요청할 URL</param>
    Private Async Sub GetClickDeskUsedFromUrlAsync(url As String)
        ' Being Async Sub, the caller returns at the first Await and the column may appear later.
        Using client As New Net.Http.HttpClient()
          Try
            Dim jsonObject As Newtonsoft.Json.Linq.JObject
            ' 응답 결과 읽기
            Dim response As Net.Http.HttpResponseMessage = Await client.GetAsync(url)
            ' The status code is not checked, so a reply that is not a JSON object throws at Parse
            ' and lands in the Catch.
            Dim responseBody As String = Await response.Content.ReadAsStringAsync()
            jsonObject = Newtonsoft.Json.Linq.JObject.Parse(responseBody)
            Dim clickDeskModel = ParseJsonToCDGetModel(jsonObject)
            If clickDeskModel IsNot Nothing AndAlso clickDeskModel.ClickDesk Then
                ' Only sheets 0 and 1 change, and only ever to visible.
                Dim sheets = New FarPoint.Win.Spread.SheetView() {sprDaegi.Sheets(0), sprDaegi.Sheets(1)}
                For Each sheet In sheets
                    sheet.Columns("본인확인").Visible = True
                Next
            End If
          Catch ex As Exception
            ' If the request or the reply cannot be read, the column stays hidden.
          End Try
        End Using
    End Sub
End Class
