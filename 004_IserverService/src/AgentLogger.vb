''' <summary>
''' Writes the service's entries to the event log that the manager watches.
''' </summary>
Public Class AgentLogger

    Public Const LOG_NAME As String = "IserverLog"
    Public Const SOURCE_NAME As String = "IserverSource"

    ''' <summary>
    ''' The entry reads "source: message". With toDatabase the entry also goes to the database's
    ''' log table (CaltaVik.Globals.WriteToLog, with the entry type as its event id).
    ''' </summary>
    Public Sub log(ByVal message As String, ByVal source As String, ByVal type As EventLogEntryType, ByVal toDatabase As Boolean)
        If Not EventLog.SourceExists(SOURCE_NAME) Then
            EventLog.CreateEventSource(SOURCE_NAME, LOG_NAME)
        End If
        EventLog.WriteEntry(SOURCE_NAME, source & ": " & message, type)
        If toDatabase Then
            CaltaVik.Globals.WriteToLog(CInt(type), source, message)
        End If
    End Sub

End Class
