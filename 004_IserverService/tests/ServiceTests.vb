Imports System.IO
Imports CaltaVik.Enums

' The tests share the event log and Globals.DefaultConnection, so they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The service itself, with the settings in the tests' App.config, against the stand-ins.
''' </summary>
Public Class ServiceTests

    ''' <summary>
    ''' Exposes the service's protected start, command and stop hooks so the test can drive them
    ''' directly.
    ''' </summary>
    Private Class TestedService
        Inherits IserverService

        Public Sub Start()
            ' OnStart reads App.config, connects to the database, loads the active center and
            ' starts the cycle timer.
            OnStart(Nothing)
        End Sub

        Public Sub Command(ByVal command As IserverCustomCommand)
            OnCustomCommand(command)
        End Sub

        Public Sub Halt()
            OnStop()
        End Sub
    End Class

    <Fact>
    Public Sub ACycleWorksOffEveryJobEvenAfterOneFails()
        ' The web site hands out a document that fails the schema, so the import job throws.
        Dim folder As String = Path.Combine(Environment.GetEnvironmentVariable("BACKEND_TEST_WEB_FOLDER"), "reservations")
        Directory.CreateDirectory(folder)
        File.WriteAllText(Path.Combine(folder, "broken.xml"), "<Reservations><BusinessCase><ExportDate>01/01/2030 0:00:00</ExportDate><Unknown /></BusinessCase></Reservations>")
        ' Counts the entries already in the log (0 if the log does not exist yet), so Skip(before)
        ' later reads only this run's entries.
        Dim before As Integer = If(EventLog.Exists(AgentLogger.LOG_NAME), New EventLog(AgentLogger.LOG_NAME).Entries.Count, 0)

        Dim service As New TestedService
        service.Start()
        Try
            ' The command queues the insurance job first, with id 0; DownloadUpdates is not
            ' handled, so it is only logged.
            service.Command(IserverCustomCommand.UploadObtevioContracts)
            service.Command(IserverCustomCommand.DownloadUpdates)
            service.RunCycle()
        Finally
            service.Halt()
            File.Delete(Path.Combine(folder, "broken.xml"))
        End Try

        Dim entries() As EventLogEntry = New EventLog(AgentLogger.LOG_NAME).Entries.Cast(Of EventLogEntry).Skip(before).ToArray()
        Dim messages() As String = entries.Select(Function(e) e.Message).ToArray()
        Assert.Equal("OnStart(): Starting Iserver Service " & GetType(IserverService).Assembly.GetName().Version.ToString(), messages(0))
        Assert.EndsWith("job enqueued: id=0; type=InsuranceFinalization; msg=", messages(1))
        Assert.Equal("OnCustomCommand(): custom command received: DownloadUpdates", messages(2))
        ' Nine enqueues and nine dequeues with ids 0 to 8: the commanded insurance job plus the
        ' default jobs the cycle queued.
        Assert.Equal(9, messages.Count(Function(m) m.Contains("job enqueued:")))
        Dim dequeued() As String = messages.Where(Function(m) m.Contains("job dequeued:")).ToArray()
        Assert.Equal(Enumerable.Range(0, 9).Select(Function(i) "RunCycle(): job dequeued: id=" & i).ToArray(), dequeued)

        ' RunCycle logs the failure before the job's own dequeue entry. So the next entry names
        ' the failed job, id 7, the web reservation import.
        Dim failed As Integer = Array.FindIndex(entries, Function(e) e.EntryType = EventLogEntryType.Error)
        Assert.StartsWith("RunCycle(): job failed: ImportWebReservation: ReservationInterface.ResException: Invalid XML", messages(failed))
        Assert.Equal("RunCycle(): job dequeued: id=7", messages(failed + 1))
        ' Job 8 still runs after the failure, which shows one failed job does not end the cycle.
        Assert.Equal("RunCycle(): job dequeued: id=8", messages(failed + 2))
        ' OnStop's entry closes the run, so nothing was logged after the stop.
        Assert.Equal("OnStop(): Stopping Iserver Service", messages.Last())

        ' The insurance job stored the insurer's policies.
        Assert.Equal(0, CInt(CaltaVik.Globals.ExecuteScalar("SELECT COUNT(*) FROM istInsurance WHERE ins_PolicyNumber IS NULL")))
    End Sub

End Class
