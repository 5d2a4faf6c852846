Imports System.IO
Imports System.Xml
Imports System.Xml.Serialization
Imports BookkeepingSending.Szamla_WebService

Public Class SoapTypesTests

    ''' <summary>
    ''' A response type that TBaseResponse lists in SoapInclude goes out SOAP-encoded as the base
    ''' type and comes back as that response type.
    ''' </summary>
    <Fact>
    Public Sub IncludedResponseTypeReadsBackAsItself()
        Dim serializer As New XmlSerializer(New SoapReflectionImporter().ImportTypeMapping(GetType(TBaseResponse)))
        Dim text As New StringWriter
        Using writer As New XmlTextWriter(text)
            writer.WriteStartElement("Envelope")
            serializer.Serialize(writer, New TInsertBizonylatResponse)
            writer.WriteEndElement()
        End Using
        Assert.Contains("TInsertBizonylatResponse", text.ToString())

        Using reader As XmlReader = XmlReader.Create(New StringReader(text.ToString()))
            reader.ReadStartElement("Envelope")
            Assert.IsType(Of TInsertBizonylatResponse)(serializer.Deserialize(reader))
        End Using
    End Sub

End Class
