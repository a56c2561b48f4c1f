''' <summary>
''' Writes log entries through the web service's PelleNia proxy, tagging each with the local machine
''' name and the service's UserID. Every overload funnels into the four-argument Add, which renders
''' any exception and then rebuilds the proxy.
''' </summary>
Public Class Log
    Public Shared Sub Add(ByRef webservice As WebService, ByVal name As String, ByVal additionalInfo As String)
        Add(Nothing, webservice, name, additionalInfo)
    End Sub

    Public Shared Sub AddError(ByVal ex As Exception, ByRef webservice As WebService, ByVal additionalInfo As String)
        Add(ex, webservice, "Exception", additionalInfo)
    End Sub

    Public Shared Sub Add(ByVal ex As Exception, ByRef webService As WebService, ByVal name As String, ByVal additionalInfo As String)
        ' With no exception the message is additionalInfo alone, so ex may be Nothing.
        Dim message As String = If(ex IsNot Nothing, BuildErrorMessage(ex, additionalInfo), additionalInfo)
        webService.PelleNia.InsertLog(name, message, My.Computer.Name, webService.UserID)
        ' Every log write disposes the proxy, so callers must reread PelleNia afterward; if
        ' InsertLog throws, this never runs.
        webService.Reload()
    End Sub

    Private Shared Function BuildErrorMessage(ByVal ex As Exception, ByVal additionalInfo As String) As String
        Dim errorMessage As String = additionalInfo & "; Exception: " & ex.Message & ex.StackTrace
        If ex.InnerException Is Nothing Then
            Return errorMessage
        Else
            ' Recursion walks the inner-exception chain: one inner exception yields two blocks
            ' split by a blank line, the second labelled additionalInfo plus " Inner", and a third
            ' level gets " Inner Inner".
            Return errorMessage & ControlChars.NewLine & ControlChars.NewLine & BuildErrorMessage(ex.InnerException, additionalInfo & " Inner")
        End If
    End Function
End Class
