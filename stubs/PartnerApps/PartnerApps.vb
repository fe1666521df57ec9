' Stands in for the host EMR's Goodoc (굿닥) and Ddocdoc (똑닥) partner objects that it hands to JupsuStart.
Namespace PartnerApps
    ''' <summary>Keeps each call the plug-in makes as "Member(arg, arg, ...)" in Calls and writes it to the console.</summary>
    Public MustInherit Class PartnerRecorder
        Public ReadOnly Calls As New List(Of String)
        Protected Sub Record(name As String, ParamArray args() As Object)
            Dim line = name & "(" & String.Join(", ", args) & ")"
            SyncLock Calls
                Calls.Add(line)
            End SyncLock
            Console.WriteLine(Me.GetType().Name & "." & line)
        End Sub
    End Class

    Public Class clsGoodoc : Inherits PartnerRecorder
        Public Sub GDSequenceChg(jinchal As Object)
            Record("GDSequenceChg", jinchal)
        End Sub
        Public Sub Goodoc_DataInput(kind As Object, id As Object, chart As Object, jinchal As Object, code As Object)
            Record("Goodoc_DataInput", kind, id, chart, jinchal, code)
        End Sub
        Public Sub GDJinryoChg(code As Object, chart As Object)
            Record("GDJinryoChg", code, chart)
        End Sub
        Public Sub JupsuCancel(chart As Object, ask As Object, ByRef message As Object, id As Object)
            Record("JupsuCancel", chart, ask, id)
        End Sub
        Public Sub YeyakCancelRequest(id As Object, ask As Object)
            Record("YeyakCancelRequest", id, ask)
        End Sub
    End Class

    Public Class clsDdocdoc : Inherits PartnerRecorder
        Public Sub JupsuSangtaeChg(status As Object, waitNum As Object, ask As Object, jupsuId As Object)
            Record("JupsuSangtaeChg", status, waitNum, ask, jupsuId)
        End Sub
    End Class
End Namespace
