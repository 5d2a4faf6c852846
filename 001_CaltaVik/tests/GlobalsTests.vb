Imports System.Data.SqlClient

' The tests share Globals.DefaultConnection, so they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Globals against the database stand-in that run-tests.sh starts.
''' </summary>
Public Class GlobalsTests

    ''' <summary>
    ''' Read once, when the class is first used. InsuranceTests builds its connections from this
    ''' same value.
    ''' </summary>
    Friend Shared ReadOnly ConnectionString As String = Environment.GetEnvironmentVariable("BACKEND_TEST_DB")

    <Fact>
    Public Sub ReaderAndScalarReturnRealRows()
        ' The connection goes in closed, so the State asserts below check that each helper leaves
        ' it as it found it.
        Using conn As New SqlConnection(ConnectionString)
            Dim given As New DataTable
            ' Passing a table makes ExecuteReader fill that instance and return it, rather than
            ' creating a new one.
            Dim dt As DataTable = ExecuteReader("SELECT TOP 2 country_Code, country_SysActive FROM istCountry ORDER BY country_UniId", conn, given)
            Assert.Same(given, dt)
            Assert.Equal({"HU", "GR"}, dt.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("country_Code"))))
            ' A bit column arrives as Boolean in the filled table.
            Assert.Equal(GetType(Boolean), dt.Columns("country_SysActive").DataType)
            Assert.Equal(ConnectionState.Closed, conn.State)

            Dim count As Object = ExecuteScalar("SELECT COUNT(*) FROM istCurrency", conn)
            ' COUNT(*) returns an SQL int, so the boxed value is Integer and not Long.
            Assert.IsType(Of Integer)(count)
            Assert.Equal(3, count)
            ' A query that matches no row gives Nothing, not DBNull.
            Assert.Null(ExecuteScalar("SELECT curr_UniId FROM istCurrency WHERE curr_Name = 'XXX'", conn))
        End Using
    End Sub

    <Fact>
    Public Sub FailingStatementThrowsOnlyWhenAsked()
        Using conn As New SqlConnection(ConnectionString)
            ' The default throwOnError True lets the SqlException out, and its message names the
            ' missing table.
            Dim ex As SqlException = Assert.Throws(Of SqlException)(Function() ExecuteReader("SELECT missing_Column FROM istNoSuchTable", conn))
            Assert.Contains("istNoSuchTable", ex.Message)
            Assert.Throws(Of SqlException)(Function() ExecuteScalar("SELECT missing_Column FROM istNoSuchTable", conn))

            Dim given As New DataTable
            ' With throwOnError False, the same table comes back without rows.
            Assert.Same(given, ExecuteReader("SELECT missing_Column FROM istNoSuchTable", conn, given, False))
            Assert.Equal(0, given.Rows.Count)
            Assert.Null(ExecuteScalar("SELECT missing_Column FROM istNoSuchTable", conn, False, -1))
            ' Even after the failures, the Finally blocks have closed the connection again.
            Assert.Equal(ConnectionState.Closed, conn.State)
        End Using
    End Sub

    <Fact>
    Public Sub WriteToLogAndCallsWithoutConnectionUseTheDefault()
        ' The previous default is kept and restored in Finally, because all tests share one
        ' Globals module.
        Dim previous As SqlConnection = DefaultConnection
        DefaultConnection = New SqlConnection(ConnectionString)
        Try
            ' The marker makes the row found belong to this run, even when istLog still holds rows
            ' from earlier runs.
            Dim marker As String = Guid.NewGuid().ToString()
            WriteToLog(142, "GlobalsTests", marker)
            ' An explicit Nothing for conn also falls back to DefaultConnection.
            WriteToLog(7, "GlobalsTests", "table", "12", "B1/W1", "", Nothing)
            ' No connection is passed here either, so the read uses the same default as the
            ' writes.
            Dim rows As DataTable = ExecuteReader("SELECT log_EventId, log_LogicalTable, log_InstanceId2 FROM istLog WHERE log_Form = 'GlobalsTests' ORDER BY log_UniId")
            Assert.Contains(rows.Rows.Cast(Of DataRow), Function(r) CInt(r("log_EventId")) = 142 AndAlso CStr(r("log_LogicalTable")) = marker)
            Assert.Contains(rows.Rows.Cast(Of DataRow), Function(r) CInt(r("log_EventId")) = 7 AndAlso CStr(r("log_InstanceId2")) = "B1/W1")

            ' A log write that fails does not stop its caller.
            WriteToLog(1, "GlobalsTests", "lost", "", "", "", New SqlConnection("Server=127.0.0.1,1;Connect Timeout=1;Encrypt=False"))
        Finally
            DefaultConnection = previous
        End Try
    End Sub

End Class
