Imports CaltaVik.Enums

Public Class JobControlTests

    ''' <summary>
    ''' Builds a one-column center row; the tests use only center_InsuranceSending, which switches
    ''' the insurance job on or off.
    ''' </summary>
    Private Shared Function Center(ByVal insuranceSending As Boolean) As DataRow
        Dim dt As New DataTable
        dt.Columns.Add("center_InsuranceSending", GetType(Boolean))
        Return dt.Rows.Add(insuranceSending)
    End Function

    ''' <summary>
    ''' Dequeues until Dequeue returns Nothing and returns the jobs in the order the queue handed
    ''' them out.
    ''' </summary>
    Private Shared Function Drain(ByVal jc As JobControl) As List(Of Job)
        Dim jobs As New List(Of Job)
        Dim j As Job = jc.Dequeue()
        While j IsNot Nothing
            jobs.Add(j)
            j = jc.Dequeue()
        End While
        Return jobs
    End Function

    <Fact>
    Public Sub OptionalJobsFollowTheFlags()
        ' With insurance sending off and both flags at their defaults, DropDefaultJobs queues
        ' exactly these six jobs, in this order.
        Dim plain As New JobControl(New AgentLogger, Center(False))
        plain.DropDefaultJobs()
        Assert.Equal(New MiteniaNotifyMessageType() {MiteniaNotifyMessageType.TicketsUpdateTKTT, MiteniaNotifyMessageType.NonValidatedRefreshScrap, MiteniaNotifyMessageType.AmadeusAutoVoidScan,
                      MiteniaNotifyMessageType.SendNewAirQuotes, MiteniaNotifyMessageType.FOP_Exchange, MiteniaNotifyMessageType.Accounting_ExportMovements},
                     Drain(plain).Select(Function(j) j.type).ToArray())

        ' With all three switches on, the same six come first, then Libra export, web reservation
        ' import and insurance finalization; Skip(6) checks only these three.
        Dim all As New JobControl(New AgentLogger, Center(True))
        all.LibraBookkeepingEnabled = True
        all.WebReservationImportEnabled = True
        all.DropDefaultJobs()
        Assert.Equal(New MiteniaNotifyMessageType() {MiteniaNotifyMessageType.BookkeepingLibraExport, MiteniaNotifyMessageType.ImportWebReservation, MiteniaNotifyMessageType.InsuranceFinalization},
                     Drain(all).Skip(6).Select(Function(j) j.type).ToArray())
    End Sub

    <Fact>
    Public Sub DuplicatesAreDroppedOnlyWhileTheQueueHoldsJobs()
        Dim jc As New JobControl(New AgentLogger, Center(False))
        ' The second identical submission is dropped, so the first gives id 0. The one with
        ' message "other" differs and becomes id 1.
        jc.SubmitJob(MiteniaNotifyMessageType.FOP_Exchange)
        jc.SubmitJob(MiteniaNotifyMessageType.FOP_Exchange)
        jc.SubmitJob(MiteniaNotifyMessageType.FOP_Exchange, "other")
        Dim first As List(Of Job) = Drain(jc)
        Assert.Equal(New Integer() {0, 1}, first.Select(Function(j) j.id).ToArray())
        Assert.Equal("other", first(1).message)

        ' The queue was found empty, so ids start again at 0 and the same job is taken again.
        jc.SubmitJob(MiteniaNotifyMessageType.FOP_Exchange, "other")
        ' After the drain the queue was empty, so the resubmitted job is accepted again with id 0.
        Assert.Equal(0, jc.Dequeue().id)
    End Sub

    <Fact>
    Public Sub EnqueuedJobsAreWrittenToTheEventLog()
        Dim jc As New JobControl(New AgentLogger, Center(False))
        ' A fresh GUID as the message lets the assertion find this test's entry among earlier
        ' entries in the shared log.
        Dim marker As String = Guid.NewGuid().ToString()
        jc.SubmitJob(MiteniaNotifyMessageType.SendNewAirQuotes, marker)
        Dim log As New EventLog(AgentLogger.LOG_NAME)
        ' EndsWith is used because AgentLogger puts "source: " in front of every entry.
        Assert.Contains(log.Entries.Cast(Of EventLogEntry), Function(e) e.Message.EndsWith("job enqueued: id=0; type=SendNewAirQuotes; msg=" & marker))
    End Sub

End Class
