''' <summary>
''' Loads a reservation XML string into a typed dataset. When it holds exactly one reservation,
''' StartParse replaces the tour-operator and sales client IDs with the matching active istClient
''' IDs and sets fixed user, office and reservation-type values. With any other row count the
''' dataset is returned unchanged.
''' </summary>
Public Class nu3b2bParser

    Private dsReservation As ReservationXML

    Public Sub New(ByVal xmlstr As String)

        dsReservation = New ReservationXML
        dsReservation.ReadXml(New System.IO.StringReader(xmlstr))

    End Sub

    Public Function StartParse() As DataSet

        If dsReservation.istReservation.Rows.Count = 1 Then
            Dim ClientTourOp As Integer = 0
            Dim ClientSales As Integer = 0
            Dim xresrow As ReservationXML.istReservationRow = dsReservation.istReservation.Rows(0)
            ' Looks up the active client whose client_trag_UniId equals the incoming ID, and the
            ' row is then overwritten with that local ID.
            ClientTourOp = CInt(CaltaVik.Globals.ExecuteScalar("SELECT client_TechId FROM istClient WHERE client_SysActive = 1 AND client_trag_UniId = " & xresrow.res_client_TechId_TourOperator.ToString, Nothing, False, -1))
            ClientSales = CInt(CaltaVik.Globals.ExecuteScalar("SELECT client_TechId FROM istClient WHERE client_SysActive = 1 AND client_trag_UniId = " & xresrow.res_client_TechId_Sales.ToString, Nothing, False, -1))
            xresrow.res_user_TechId = 25
            xresrow.res_office_TechId = 1
            xresrow.res_restype_UniId = 3
            xresrow.res_client_TechId_TourOperator = ClientTourOp
            xresrow.res_client_TechId_Sales = ClientSales
            xresrow.res_NumberSales = xresrow.res_Number
        End If

        Return dsReservation

    End Function

End Class
