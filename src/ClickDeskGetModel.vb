''' <summary>
''' Holds three Boolean flags named ClickDesk, WebApp and Questionnaire.
''' </summary>
Public Class ClickDeskGetModel
    Public Property ClickDesk As Boolean
    Public Property WebApp As Boolean
    Public Property Questionnaire As Boolean
End Class
