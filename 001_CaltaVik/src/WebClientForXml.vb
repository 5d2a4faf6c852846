Imports System.Collections.Specialized
Imports System.Net

''' <summary>
''' Posts an XML document to one URL and returns the reply's text.
''' </summary>
Public Class WebClientForXml

    Private m_Url As String

    Public Sub New(ByVal url As String)
        m_Url = url
    End Sub

    ''' <summary>
    ''' The dictionary's entries go along as request headers.
    ''' </summary>
    Public Function Send(ByVal xml As String, ByVal values As StringDictionary) As String
        Using client As New WebClient
            client.Encoding = Text.Encoding.UTF8
            client.Headers(HttpRequestHeader.ContentType) = "text/xml; charset=utf-8"
            For Each key As String In values.Keys
                client.Headers(key) = values(key)
            Next
            Return client.UploadString(m_Url, "POST", xml)
        End Using
    End Function

End Class
