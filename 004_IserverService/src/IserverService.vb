Imports System.Collections.Specialized
Imports System.Configuration
Imports System.Data.SqlClient
Imports System.ServiceProcess
Imports CaltaVik.Enums

''' <summary>
''' The back office service: each cycle queues the default jobs and works the queue off. Its
''' settings are in its app config; they are read at start, since under Mono the first web service
''' client replaces the configuration that ConfigurationManager reads.
''' </summary>
Public Class IserverService
    Inherits ServiceBase

    Private logger As New AgentLogger
    Private serviceEventLog As New EventLog(AgentLogger.LOG_NAME, ".", AgentLogger.SOURCE_NAME)
    Private jobs As JobControl
    Private WithEvents cycleTimer As Timers.Timer
    Private connectionString As String
    Private webReservationUrl As String
    Private webPaymentUrl As String
    Private webAnswerUrl As String
    ''' <summary>
    ''' The export date of the last web reservation imported; the web site is asked for what it
    ''' exported after it.
    ''' </summary>
    Private lastExportDate As DateTime = DateTime.MinValue

    Public Sub New()
        ServiceName = "IserverService"
        CanStop = True
    End Sub

    Public Shared Sub Main()
        ServiceBase.Run(New IserverService)
    End Sub

    Protected Overrides Sub OnStart(ByVal args() As String)
        logger.log("Starting Iserver Service " & Reflection.Assembly.GetExecutingAssembly().GetName().Version.ToString(), "OnStart()", EventLogEntryType.Information, False)
        connectionString = ConfigurationManager.ConnectionStrings("Backend").ConnectionString
        webReservationUrl = ConfigurationManager.AppSettings("WebReservationUrl")
        webPaymentUrl = ConfigurationManager.AppSettings("WebPaymentUrl")
        webAnswerUrl = ConfigurationManager.AppSettings("WebAnswerUrl")
        CaltaVik.Globals.DefaultConnection = New SqlConnection(connectionString)

        Dim center As DataTable = CaltaVik.Globals.ExecuteReader("SELECT TOP 1 * FROM istCenter WHERE center_SysActive = 1")
        jobs = New JobControl(logger, center.Rows(0))
        jobs.WebReservationImportEnabled = CBool(ConfigurationManager.AppSettings("WebReservationImportEnabled"))
        jobs.LibraBookkeepingEnabled = CBool(ConfigurationManager.AppSettings("LibraBookkeepingEnabled"))

        cycleTimer = New Timers.Timer(CInt(ConfigurationManager.AppSettings("CycleSeconds")) * 1000)
        cycleTimer.AutoReset = False
        cycleTimer.Start()
    End Sub

    Protected Overrides Sub OnStop()
        cycleTimer.Stop()
        logger.log("Stopping Iserver Service", "OnStop()", EventLogEntryType.Information, False)
    End Sub

    ''' <summary>
    ''' A command whose work this service holds queues that job; the others are only logged.
    ''' </summary>
    Protected Overrides Sub OnCustomCommand(ByVal command As Integer)
        Select Case CType(command, IserverCustomCommand)
            Case IserverCustomCommand.UploadWebFoglalasok
                jobs.SubmitJob(MiteniaNotifyMessageType.ImportWebReservation)
            Case IserverCustomCommand.UploadObtevioContracts
                jobs.SubmitJob(MiteniaNotifyMessageType.InsuranceFinalization)
            Case IserverCustomCommand.UploadLibraZaradekok
                jobs.SubmitJob(MiteniaNotifyMessageType.BookkeepingLibraExport)
            Case Else
                logger.log("custom command received: " & CType(command, IserverCustomCommand).ToString(), "OnCustomCommand()", EventLogEntryType.Information, False)
        End Select
    End Sub

    Private Sub cycleTimer_Elapsed(ByVal sender As Object, ByVal e As Timers.ElapsedEventArgs) Handles cycleTimer.Elapsed
        RunCycle()
        cycleTimer.Start()
    End Sub

    ''' <summary>
    ''' Queues the default jobs and runs every queued job; a job that fails is logged as an error
    ''' and the next one still runs.
    ''' </summary>
    Friend Sub RunCycle()
        jobs.DropDefaultJobs()
        Dim job As Job = jobs.Dequeue()
        While job IsNot Nothing
            Try
                Select Case job.type
                    Case MiteniaNotifyMessageType.ImportWebReservation
                        ImportWebReservation()
                    Case MiteniaNotifyMessageType.InsuranceFinalization
                        InsuranceFinalization()
                End Select
            Catch ex As Exception
                logger.log("job failed: " & job.type.ToString() & ": " & ex.ToString(), "RunCycle()", EventLogEntryType.Error, True)
            End Try
            logger.log("job dequeued: id=" & job.id.ToString(), "RunCycle()", EventLogEntryType.Information, False)
            job = jobs.Dequeue()
        End While
    End Sub

    ''' <summary>
    ''' Imports the reservations and then the payments that the web site exported since the last
    ''' export date.
    ''' </summary>
    Private Sub ImportWebReservation()
        Dim request As String = "<Export><LastExportDate>" & lastExportDate.ToString("yyyy-MM-dd HH:mm:ss") & "</LastExportDate></Export>"
        Dim exportDate As DateTime = lastExportDate
        Using conn As New SqlConnection(connectionString)
            Dim reservations As String = New CaltaVik.WebClientForXml(webReservationUrl).Send(request, New StringDictionary)
            Dim control As New ReservationInterface.WebReservationControl(reservations, conn, webAnswerUrl, serviceEventLog)
            control.Import(exportDate)
            Dim payments As String = New CaltaVik.WebClientForXml(webPaymentUrl).Send(request, New StringDictionary)
            Dim paymentControl As New ReservationInterface.CashReceiptControl(payments, conn, serviceEventLog)
            paymentControl.Import()
        End Using
        lastExportDate = exportDate
    End Sub

    ''' <summary>
    ''' Sends each insurance that waits for its policy to the insurer and stores the policy
    ''' number and documents it answers with.
    ''' </summary>
    Private Sub InsuranceFinalization()
        Using conn As New SqlConnection(connectionString)
            Dim sender As New CaltaVik.ObtevioPolicySender(conn)
            For Each insurance As DataRow In CaltaVik.Globals.ExecuteReader("SELECT * FROM istInsurance WHERE ins_SysActive = 1 AND ins_PolicyNumber IS NULL", conn).Rows
                Dim details As DataTable = CaltaVik.Globals.ExecuteReader("SELECT * FROM istInsuranceDetail WHERE insdet_ins_UniId = @ins_UniId", conn, Nothing, True,
                                                                          {New SqlParameter("@ins_UniId", insurance("ins_UniId"))})
                Dim additions As DataTable = CaltaVik.Globals.ExecuteReader("SELECT insadd_UniId, selected FROM istInsuranceAddition WHERE insadd_ins_UniId = @ins_UniId", conn, Nothing, True,
                                                                            {New SqlParameter("@ins_UniId", insurance("ins_UniId"))})
                Dim policy As CaltaVik.ObtevioPolicyResponse = sender.SendPolicy(CaltaVik.ObtevioSendingType.Kotvenyesit, insurance, details, additions)
                CaltaVik.Globals.ExecuteReader("UPDATE istInsurance SET ins_PolicyNumber = @number, ins_PolicyPdf = @policy, ins_CoverPdf = @cover WHERE ins_UniId = @ins_UniId", conn, Nothing, True,
                                               {New SqlParameter("@number", policy.Kotvenyszam), New SqlParameter("@policy", policy.KotvenyPdf),
                                                New SqlParameter("@cover", policy.FedezetPdf), New SqlParameter("@ins_UniId", insurance("ins_UniId"))})
            Next
        End Using
    End Sub

End Class
