''' <summary>
''' Keeps a queue of numbered jobs, each a notification message type plus optional message text, for
''' a consumer that takes them one at a time. SubmitJob adds a job unless it repeats the type and
''' message of the last job submitted while the queue still holds items. DropDefaultJobs adds the
''' fixed per-cycle set plus the jobs switched on by the two flags and the center row. Dequeue hands
''' jobs out in order. IDs count up from zero and go back to zero when Dequeue finds the queue
''' empty.
''' </summary>
Public Class Job
    Public id As Integer
    Public type As CaltaVik.Enums.MiteniaNotifyMessageType
    Public message As String
End Class

'----------------------------------------------------------------------------------------------
Public Class JobControl

    Private logger As AgentLogger
    ''' <summary>
    ''' The synchronized wrapper locks each single queue call; 16 is only the starting capacity and
    ''' the queue grows past it.
    ''' </summary>
    Private jobQ As Queue = Queue.Synchronized(New Queue(16))
    ''' <summary>
    ''' Holds the last job that was actually queued, and SubmitJob uses it only to skip repeats.
    ''' </summary>
    Private lastJobSubmitted As Job
    Private jobID As Integer

    Public Property LibraBookkeepingEnabled As Boolean = False
    Public Property WebReservationImportEnabled As Boolean = False
    Private CenterRow As DataRow

    '------------------------------------------------------------------------------------------
    Public Sub New(ByVal logger As AgentLogger, ByVal center As DataRow)
        Me.logger = logger
        CenterRow = center
    End Sub

    Public Sub SubmitJob(ByVal type As CaltaVik.Enums.MiteniaNotifyMessageType, Optional ByVal message As String = "")
        ' OrElse skips the comparison on an empty queue, so lastJobSubmitted may still be Nothing
        ' on the first call. Only the last job is compared, so submitting A, B, A queues all
        ' three.
        If jobQ.Count = 0 OrElse Not ((type = lastJobSubmitted.type) And (message = lastJobSubmitted.message)) Then
            Dim j As New Job()
            j.id = jobID
            jobID = jobID + 1
            j.type = type
            j.message = message
            jobQ.Enqueue(j)
            logger.log("job enqueued: id=" & j.id.ToString() & "; type=" & j.type.ToString() & "; msg=" & j.message, "SubmitJob()", EventLogEntryType.Information, False)
            lastJobSubmitted = j
        End If
    End Sub
    '------------------------------------------------------------------------------------------
    Public Sub DropDefaultJobs()
        'Jobs to do each cycle
        SubmitJob(CaltaVik.Enums.MiteniaNotifyMessageType.TicketsUpdateTKTT)

        SubmitJob(CaltaVik.Enums.MiteniaNotifyMessageType.NonValidatedRefreshScrap)

        SubmitJob(CaltaVik.Enums.MiteniaNotifyMessageType.AmadeusAutoVoidScan)

        SubmitJob(CaltaVik.Enums.MiteniaNotifyMessageType.SendNewAirQuotes, "objAvail")

        SubmitJob(CaltaVik.Enums.MiteniaNotifyMessageType.FOP_Exchange)

        'Jobs send relevant info to other systems
        SubmitJob(CaltaVik.Enums.MiteniaNotifyMessageType.Accounting_ExportMovements)

        If LibraBookkeepingEnabled Then
            SubmitJob(CaltaVik.Enums.MiteniaNotifyMessageType.BookkeepingLibraExport)
        End If

        If WebReservationImportEnabled Then
            SubmitJob(CaltaVik.Enums.MiteniaNotifyMessageType.ImportWebReservation)
        End If

        ' The column is read on every call, so this job follows the row's current value each
        ' cycle.
        If CBool(CenterRow("center_InsuranceSending")) Then
            SubmitJob(CaltaVik.Enums.MiteniaNotifyMessageType.InsuranceFinalization)
        End If
    End Sub
    '------------------------------------------------------------------------------------------
    Public Function Dequeue() As Job
        If (jobQ.Count = 0) Then
            ' Draining the queue restarts numbering, so the next cycle's first job gets id 0.
            jobID = 0
            Dequeue = Nothing
            Exit Function
        End If
        Dequeue = jobQ.Dequeue()
    End Function
    '------------------------------------------------------------------------------------------
End Class
