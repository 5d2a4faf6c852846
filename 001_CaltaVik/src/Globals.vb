Imports System.Data.SqlClient

''' <summary>
''' Database helpers shared by every part. A program sets DefaultConnection at its start; a caller
''' that passes no connection (or Nothing) uses it. A closed connection is opened for the call and
''' closed again; an open one is left open.
''' </summary>
Public Module Globals

    Public DefaultConnection As SqlConnection

    Private Function NewCommand(ByVal sql As String, ByVal conn As SqlConnection, ByVal parameters As SqlParameter(), ByVal timeout As Integer) As SqlCommand
        Dim cmd As New SqlCommand(sql, If(conn, DefaultConnection))
        If parameters IsNot Nothing Then cmd.Parameters.AddRange(parameters)
        If timeout >= 0 Then cmd.CommandTimeout = timeout
        Return cmd
    End Function

    ''' <summary>
    ''' Fills table (a new one when none is given) with the rows of sql and returns it. With
    ''' throwOnError False a failing statement leaves the table as it was. A timeout of -1 keeps the
    ''' command's default.
    ''' </summary>
    Public Function ExecuteReader(ByVal sql As String, Optional ByVal conn As SqlConnection = Nothing, Optional ByVal table As DataTable = Nothing, Optional ByVal throwOnError As Boolean = True, Optional ByVal parameters As SqlParameter() = Nothing, Optional ByVal timeout As Integer = -1) As DataTable
        If table Is Nothing Then table = New DataTable
        Using cmd As SqlCommand = NewCommand(sql, conn, parameters, timeout)
            Try
                ' The adapter opens a closed connection for the fill and closes it again.
                Dim da As New SqlDataAdapter(cmd)
                da.Fill(table)
            Catch ex As SqlException When Not throwOnError
            Finally
                cmd.Parameters.Clear()
            End Try
        End Using
        Return table
    End Function

    ''' <summary>
    ''' The first column of the first row, or Nothing when there is no row. With throwOnError False
    ''' a failing statement gives Nothing.
    ''' </summary>
    Public Function ExecuteScalar(ByVal sql As String, Optional ByVal conn As SqlConnection = Nothing, Optional ByVal throwOnError As Boolean = True, Optional ByVal timeout As Integer = -1) As Object
        Using cmd As SqlCommand = NewCommand(sql, conn, Nothing, timeout)
            Dim opened As Boolean = cmd.Connection.State = ConnectionState.Closed
            Try
                If opened Then cmd.Connection.Open()
                Return cmd.ExecuteScalar()
            Catch ex As SqlException When Not throwOnError
                Return Nothing
            Finally
                If opened Then cmd.Connection.Close()
            End Try
        End Using
    End Function

    ''' <summary>
    ''' Writes one row to istLog. Logging never stops the caller: a failing insert is dropped.
    ''' </summary>
    Public Sub WriteToLog(ByVal eventId As Integer, ByVal form As String, ByVal logicalTable As String, Optional ByVal instanceId As String = "", Optional ByVal instanceId2 As String = "", Optional ByVal remark As String = "", Optional ByVal conn As SqlConnection = Nothing)
        ExecuteReader("INSERT INTO istLog (log_Date, log_EventId, log_Form, log_LogicalTable, log_InstanceId, log_InstanceId2, log_Remark) " &
                      "VALUES (GETDATE(), @eventid, @form, @logicaltable, @instanceid, @instanceid2, @remark)", conn, Nothing, False,
                      New SqlParameter() {New SqlParameter("@eventid", eventId), New SqlParameter("@form", form), New SqlParameter("@logicaltable", logicalTable),
                                          New SqlParameter("@instanceid", instanceId), New SqlParameter("@instanceid2", instanceId2), New SqlParameter("@remark", remark)})
    End Sub

    ''' <summary>
    ''' For example 1 day, 2 hours, 3 minutes and 4 seconds gives "1 day(s) 02:03:04".
    ''' </summary>
    Public Function CalculateUptime(ByVal span As TimeSpan) As String
        Return String.Format("{0} day(s) {1:00}:{2:00}:{3:00}", span.Days, span.Hours, span.Minutes, span.Seconds)
    End Function

End Module
