Imports System.Data.SqlClient
Imports System.Reflection

''' <summary>
''' Insurance sending against the database and insurer stand-ins that run-tests.sh starts.
''' </summary>
Public Class InsuranceTests
    Implements IDisposable

    ''' <summary>
    ''' Field initializers run before the constructor body, so this captures the default as it was
    ''' before the test. Dispose puts it back.
    ''' </summary>
    Private ReadOnly previous As SqlConnection = DefaultConnection
    ''' <summary>
    ''' This connection is used for the test's own queries and is separate from DefaultConnection.
    ''' </summary>
    Private ReadOnly conn As New SqlConnection(GlobalsTests.ConnectionString)

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test gets a fresh default connection.
    ''' </summary>
    Public Sub New()
        DefaultConnection = New SqlConnection(GlobalsTests.ConnectionString)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        DefaultConnection = previous
    End Sub

    Private Function Send(ByVal sendingType As ObtevioSendingType, ByVal insurance As Integer) As ObtevioPolicyResponse
        ' Each query gets a new parameter array, so no SqlParameter object is shared between the
        ' three commands.
        Dim id As New Func(Of SqlParameter())(Function() {New SqlParameter("@id", insurance)})
        ' Rows(0) throws when no insurance has this id.
        Dim row As DataRow = ExecuteReader("SELECT * FROM istInsurance WHERE ins_UniId = @id", conn, Nothing, True, id()).Rows(0)
        Dim details As DataTable = ExecuteReader("SELECT * FROM istInsuranceDetail WHERE insdet_ins_UniId = @id", conn, Nothing, True, id())
        ' The additions' insadd_UniId values are the ones matched against
        ' Enums.Insurance.ObtevioAddition.
        Dim additions As DataTable = ExecuteReader("SELECT insadd_UniId, selected FROM istInsuranceAddition WHERE insadd_ins_UniId = @id", conn, Nothing, True, id())
        Return New ObtevioPolicySender(conn).SendPolicy(sendingType, row, details, additions)
    End Function

    <Fact>
    Public Sub QuoteFollowsPersonsDaysAndAdditions()
        ' Two insured for 8 days outside Europe: 800 x 2 x 8, three times over.
        Dim travel As ObtevioPolicyResponse = Send(ObtevioSendingType.Elozetes, 1)
        ' 800 x 2 persons x 8 days = 12800. Three times that is 38400.
        Assert.Equal(38400D, travel.BiztDij)
        Assert.Equal("", travel.Hiba)
        ' A cancellation insurance is 3% of the price it covers, and needs the day of purchase.
        Dim cancellation As ObtevioPolicyResponse = Send(ObtevioSendingType.Elozetes, 2)
        ' 4500 is 3% of 150000, so the covered price in the test data is 150000.
        Assert.Equal(4500D, cancellation.BiztDij)
        Assert.Equal("", cancellation.Hiba)
    End Sub

    <Fact>
    Public Sub PolicyCarriesItsNumberAndDocuments()
        Dim policy As ObtevioPolicyResponse = Send(ObtevioSendingType.Kotvenyesit, 1)
        Assert.Matches("^P-12-20240701-[0-9A-F]{8}$", policy.Kotvenyszam)
        ' The policy document must start with the four-byte %PDF signature.
        Assert.Equal("%PDF", Text.Encoding.ASCII.GetString(policy.KotvenyPdf, 0, 4))
        Assert.Contains("Kiss", Text.Encoding.ASCII.GetString(policy.FedezetPdf))
        ' A sending type outside the enum raises a plain Exception.
        Assert.Throws(Of Exception)(Function() Send(CType(9, ObtevioSendingType), 1))
    End Sub

    <Fact>
    Public Sub TestWSAnswersOnlyWhenTheServiceDoes()
        Dim sender As New ObtevioPolicySender(conn)
        ' Building the sender must leave the process on TLS 1.2.
        Assert.Equal(Net.SecurityProtocolType.Tls12, Net.ServicePointManager.SecurityProtocol)
        Assert.True(sender.TestWS())

        ' The sender's private web-service client field is read by reflection, so its address can
        ' be changed. Late binding on Object allows the Url assignment.
        Dim client As Object = GetType(ObtevioPolicySender).GetField("aegonservice", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(sender)
        ' Nothing listens on port 1, so the next test call fails.
        client.Url = "http://127.0.0.1:1/"
        Dim before As Integer = CInt(ExecuteScalar("SELECT COUNT(*) FROM istLog WHERE log_EventId = 142", conn))
        Assert.False(sender.TestWS())
        ' A failed test writes exactly one istLog row with event 142.
        Assert.Equal(before + 1, CInt(ExecuteScalar("SELECT COUNT(*) FROM istLog WHERE log_EventId = 142", conn)))
    End Sub

End Class
