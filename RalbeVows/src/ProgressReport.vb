''' <summary>
''' What a sync step hands to Worker.ReportProgress: the kind chooses the target, and the message
''' is text for the log and the status label or a number for the progress bar.
''' </summary>
Public Class ProgressReport
    Public ReadOnly MsgType As ProgressKind
    Public ReadOnly Message As Object

    Public Sub New(ByVal kind As ProgressKind, ByVal text As Object)
        MsgType = kind
        Message = text
    End Sub
End Class
