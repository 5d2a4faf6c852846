Imports System.Text

''' <summary>
''' Collection di una coppia di valori (Item,Key)
''' </summary>
Public Class Properties

    ' declare a system NameValueCollection object
    Private Coll As Specialized.NameValueCollection

    ' initialize the collection object
    Public Sub New()
        ' Remove and the indexer look up by name, and the indexer also accepts a numeric position.
        Coll = New Specialized.NameValueCollection
    End Sub

    ' return the value for an item by it's index
    Default Public ReadOnly Property Item(ByVal Index) As Object
        Get
            ' call the get item method to return the value
            Return Coll(Index)
        End Get
    End Property


    ' add an item to the collection
    Public Sub Add(ByVal Name As String, ByVal Value As String)
        ' add the item name and item value to the collection
        Coll.Add(Name, Value)
    End Sub

    ' remove an item from the collection
    Public Sub Remove(ByVal Key As String)
        '--------------------------------------
        ' Summary      : Remove an item from this Properties collection.
        ' Classification   : Public Sub
        ' Parameters   : Name of the property
        '--------------------------------------
        Coll.Remove(Key)
    End Sub

    ' fill collection from a file
    Public Sub ReadFromFile(ByVal FileName As String)
        '--------------------------------------
        ' Summary      : Fill this collection with the property values 
        '         read from a propertiesFile.
        ' Classification   : Public Sub
        ' Parameters   : Name of the properties file
        '--------------------------------------
        Dim X As New IO.StreamReader(FileName, System.Text.Encoding.Default, False)
        ' Existing entries are cleared first, so the file replaces the collection rather than
        ' merging. Text is read in the system default code page with no byte order mark detection.
        ' Lines starting with "#" or lacking "=" are skipped.
        Dim PropertyName As String
        Dim PropertyValue As String
        ' remove current settings
        Coll.Clear()
        ' loop thru the values in the reader
        While X.Peek > -1
            ' get the line
            Dim Line As String = X.ReadLine
            ' only process if it is a setting line
            If Not (Line.StartsWith("#")) AndAlso Line.IndexOf("=") >= 0 Then
                ' split between key/value 
                PropertyName = Line.Split(New String() {"="}, StringSplitOptions.None)(0).Trim()
                ' Everything after the first "=" is the value, so it may hold "=" itself. A repeated
                ' name is not replaced: NameValueCollection joins its values with commas.
                PropertyValue = Line.Substring(Line.IndexOf("=") + 1).Trim()
                PropertyName = PropertyName.Trim(" ")
                PropertyName = PropertyName.Trim(vbTab)
                ' add the item to our collection
                Coll.Add(PropertyName, PropertyValue)
            End If
        End While
        ' close the underlying stream
        X.Close()
    End Sub


    ' save collection settings to a file
    Public Sub WriteToFile(ByVal FileName As String)
        '--------------------------------------
        ' Summary      : Write all properties in this properties
        '         collection to a Properties File.
        ' Classification   : Public Sub
        ' Parameters   : Name of the properties file
        '--------------------------------------
        Dim Writer As New System.IO.StreamWriter(FileName)
        ' loop thru the keys in the collection
        Dim key As String
        Dim ItemX As String
        ' Each name is written once as name=value, with comma-joined values for repeated names.
        ' The file is created or overwritten as UTF-8.
        For Each key In Coll.Keys
            ' get the value for this key
            ItemX = Coll.Item(key)
            ' write out a key/value pair
            Writer.WriteLine(key & "=" & ItemX)
        Next
        ' close the outstream
        Writer.Close()
    End Sub
End Class
