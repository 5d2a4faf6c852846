''' <summary>
''' Sends built policies to the web service client. The constructor calls InitWS, which reads the
''' settings and picks the test or live URL by center_ObtevioWSIsTest. InitWS then lets
''' configuredUrl override that choice and sets TLS 1.2 for the process. SendPolicy builds the
''' request with a fresh ObtevioPolicyBuilder and calls Elozetes or Kotvenyesit according to
''' sendingtype. It copies the reply into an ObtevioPolicyResponse. TestWS calls Teszt and counts
''' only "OK!" as success.
''' </summary>
Public Class ObtevioPolicySender : Inherits AbstractModel
    
    ''' <summary>
    ''' All rows are returned, but InitWS reads only the first row.
    ''' </summary>
    Private SQL_SELECT_SETTINGS As String = "SELECT center_ObtevioID, center_ObtevioWSUsername, center_ObtevioWSPassword, center_ObtevioWSIsTest, center_ObtevioWSClientCode FROM istCenterInsuranceSending"

    Private aegonservice As CaltaVik.ObtevioWS.IObtevioUtasservice
    Private obtevioUser As String = ""
    Private obtevioPassword As String = ""
    Private obtevioID As String = ""
    Private isTest As Boolean = True
    Private obtevioClientCode As String = ""
    Private testUrl As String = "https://www.assistravel.hu/cgi-bin/ObtevioUtasWs/soap/IObtevioUtas"
    Private liveUrl As String = "https://www.assistravel.hu/cgi-bin/ObtevioUtasLiveWs/soap/IObtevioUtas"
    ''' <summary>
    ''' A program's ObtevioUrl setting, where it has one, points the client at another address. It is
    ''' read before any client exists, since under Mono the first web service client replaces the
    ''' configuration that ConfigurationManager reads.
    ''' </summary>
    Private Shared ReadOnly configuredUrl As String = System.Configuration.ConfigurationManager.AppSettings("ObtevioUrl")

    Public Sub New(ByVal conn As SqlClient.SqlConnection)
        MyBase.New(conn)
        InitWS()
    End Sub

    Private Sub InitWS()
        Dim dt As DataTable = ExecuteReader(SQL_SELECT_SETTINGS, Connection)
        ' With no settings row, Rows(0) throws and the constructor fails.
        obtevioID = dt.Rows(0).Item("center_ObtevioID")
        obtevioUser = dt.Rows(0).Item("center_ObtevioWSUsername")
        obtevioPassword = dt.Rows(0).Item("center_ObtevioWSPassword")
        isTest = dt.Rows(0).Item("center_ObtevioWSIsTest")
        obtevioClientCode = dt.Rows(0).Item("center_ObtevioWSClientCode")

        aegonservice = New CaltaVik.ObtevioWS.IObtevioUtasservice
        If isTest = True Then
            aegonservice.Url = testUrl
        Else
            aegonservice.Url = liveUrl
        End If
        ' A non-empty configured address overrides both the test and live URLs.
        If Not String.IsNullOrEmpty(configuredUrl) Then
            aegonservice.Url = configuredUrl
        End If

        ' This assignment replaces the protocol setting for every connection in the process, not
        ' only this client.
        System.Net.ServicePointManager.SecurityProtocol = Net.SecurityProtocolType.Tls12
    End Sub

    Public Function TestWS() As Boolean
        ' Any exception from Teszt is logged and reported as False, so callers cannot tell a
        ' failure from an unexpected reply.
        Try
            Dim eredmeny As String = aegonservice.Teszt()
            If eredmeny = "OK!" Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            WriteToLog(142, "ObtevioSender", ex.ToString)
            Return False
        End Try
    End Function

    Public Function SendPolicy(ByVal sendingtype As ObtevioSendingType, ByVal insurance As DataRow, ByVal insurancedetails As DataTable, ByVal insuranceadditions As DataTable) As ObtevioPolicyResponse
        ' obtevioID goes into the builder's alkuszkod slot, so it ends up in policy.AlkuszKod.
        Dim policybuilder As New ObtevioPolicyBuilder(obtevioUser, obtevioPassword, obtevioID, obtevioClientCode)
        Dim policyResponse As New ObtevioPolicyResponse
        policyResponse.SendingType = sendingtype

        ' The policy is built before sendingtype is checked, so an unknown type still queries the
        ' database before throwing.
        Dim policy As CaltaVik.ObtevioWS.TBemenet = policybuilder.BuildObtevioPolicy(insurance, insurancedetails, insuranceadditions)

        If sendingtype = CaltaVik.ObtevioSendingType.Elozetes Then

            ' Service exceptions propagate to the caller; Hiba carries only the error text the
            ' service returns.
            Dim eredmeny As CaltaVik.ObtevioWS.Eredmeny = aegonservice.Elozetes(policy)
            policyResponse.BiztDij = eredmeny.BiztDij
            policyResponse.Kedvezmeny = eredmeny.Kedvezmeny
            policyResponse.Hiba = eredmeny.Hiba

        ElseIf sendingtype = CaltaVik.ObtevioSendingType.Kotvenyesit Then

            Dim eredmeny As CaltaVik.ObtevioWS.PdfEredmeny = aegonservice.Kotvenyesit(policy)
            policyResponse.Kotvenyszam = eredmeny.KotvenySzam
            policyResponse.KotvenyPdf = eredmeny.KotvenyPdf
            policyResponse.FedezetPdf = eredmeny.FedezetPdf

        Else
            Throw New Exception("Unknown sendingtype!")
        End If

        Return policyResponse
    End Function
End Class
