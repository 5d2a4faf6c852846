''' <summary>
''' Holds one send's results: price data for Elozetes, or policy number and PDFs for Kotvenyesit.
''' </summary>
Public Class ObtevioPolicyResponse
    Public SendingType As ObtevioSendingType
    
    Public BiztDij As Decimal
    Public Kedvezmeny() As String
    Public Hiba As String

    ' Kotveny
    Public Kotvenyszam As String
    Public KotvenyPdf() As Byte
    Public FedezetPdf() As Byte

End Class
