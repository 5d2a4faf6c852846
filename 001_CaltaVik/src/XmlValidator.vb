Imports System.Xml
Imports System.Xml.Schema

Namespace Xml

    ''' <summary>
    ''' One problem found while validating a document.
    ''' </summary>
    Public Class XmlValidationMessage
        Public Text As String

        Public Sub New(ByVal text As String)
            Me.Text = text
        End Sub
    End Class

End Namespace

Namespace Xml.Validator

    ''' <summary>
    ''' Validates a document against one schema. A schema URI of the form
    ''' "res://assembly?resource.name" names a schema embedded in one of the loaded assemblies;
    ''' any other URI is read as a file or URL.
    ''' </summary>
    Public Class XmlValidator

        Private Const RESOURCE_PREFIX As String = "res://assembly?"

        Public Function ValidateXmlFromString(ByVal xml As String, ByVal schemaNamespace As String, ByVal schemaUri As String) As ArrayList
            Dim messages As New ArrayList
            Dim settings As New XmlReaderSettings
            settings.ValidationType = ValidationType.Schema
            settings.Schemas.Add(schemaNamespace, OpenSchema(schemaUri))
            AddHandler settings.ValidationEventHandler, Sub(sender, e) messages.Add(New CaltaVik.Xml.XmlValidationMessage(e.Message))
            Try
                Using reader As XmlReader = XmlReader.Create(New IO.StringReader(xml), settings)
                    While reader.Read()
                    End While
                End Using
            Catch ex As XmlException
                messages.Add(New CaltaVik.Xml.XmlValidationMessage(ex.Message))
            End Try
            Return messages
        End Function

        Private Function OpenSchema(ByVal schemaUri As String) As XmlReader
            If Not schemaUri.StartsWith(RESOURCE_PREFIX) Then Return XmlReader.Create(schemaUri)
            Dim resourceName As String = schemaUri.Substring(RESOURCE_PREFIX.Length)
            For Each asm As Reflection.Assembly In AppDomain.CurrentDomain.GetAssemblies()
                If asm.IsDynamic Then Continue For
                If Array.IndexOf(asm.GetManifestResourceNames(), resourceName) >= 0 Then
                    Return XmlReader.Create(asm.GetManifestResourceStream(resourceName))
                End If
            Next
            Throw New IO.FileNotFoundException("Schema resource not found: " & resourceName)
        End Function

    End Class

End Namespace
