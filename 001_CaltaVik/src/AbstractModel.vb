Imports System.Collections.Specialized
Imports System.Data.SqlClient

''' <summary>
''' Base of the data models: a table written through DataAdapter's commands, loaded through
''' FilterDataAdapter's text, and child models saved after it in the order they were added.
''' </summary>
Public Class AbstractModel

    Public Connection As SqlConnection
    Public Table As DataTable
    Public DataAdapter As SqlDataAdapter
    Public FilterDataAdapter As SqlDataAdapter
    ''' <summary>
    ''' Child model (key) and its ChildMapping (value), in the order they were added.
    ''' </summary>
    Public Children As New OrderedDictionary

    Private m_Transaction As SqlTransaction

    Public Sub New(ByVal conn As SqlConnection)
        Connection = conn
    End Sub

    ''' <summary>
    ''' Creates the adapters; models override it to set their commands.
    ''' </summary>
    Public Overridable Sub Init()
        DataAdapter = New SqlDataAdapter
        FilterDataAdapter = New SqlDataAdapter
    End Sub

    Public Overridable Function DoCommand(ByVal sender As Object, ByVal args As Hashtable) As Object
        Return Nothing
    End Function

    ''' <summary>
    ''' Writes Table through DataAdapter, then saves the children.
    ''' </summary>
    Public Overridable Sub Save()
        For Each cmd As SqlCommand In New SqlCommand() {DataAdapter.InsertCommand, DataAdapter.UpdateCommand, DataAdapter.DeleteCommand}
            If cmd IsNot Nothing Then cmd.Transaction = m_Transaction
        Next
        DataAdapter.Update(Table)
        For Each child As AbstractModel In Children.Keys
            child.Save()
        Next
    End Sub

    ''' <summary>
    ''' Fills Table from FilterDataAdapter's text, whose @columns, @filters and @sort placeholders
    ''' take columns (all when Nothing), filter and sort; an empty sort drops the order by.
    ''' </summary>
    Public Sub FilteredLoad(ByVal filter As String, ByVal sort As String, Optional ByVal columns As String = Nothing)
        Dim cmd As SqlCommand = FilterDataAdapter.SelectCommand
        Dim text As String = cmd.CommandText
        If sort = "" Then
            text = text.Substring(0, text.LastIndexOf("order by @sort", StringComparison.OrdinalIgnoreCase))
        End If
        Using load As New SqlCommand(text.Replace("@columns", If(columns, "*")).Replace("@filters", filter).Replace("@sort", sort), cmd.Connection, m_Transaction)
            Dim da As New SqlDataAdapter(load)
            da.Fill(Table)
        End Using
    End Sub

    ''' <summary>
    ''' Opens the connection and starts a transaction that every command of this model and its
    ''' children runs in until Commit.
    ''' </summary>
    Public Sub BeginTransaction()
        If Connection.State = ConnectionState.Closed Then Connection.Open()
        SetTransaction(Connection.BeginTransaction())
    End Sub

    Public Sub Commit()
        m_Transaction.Commit()
        SetTransaction(Nothing)
    End Sub

    Private Sub SetTransaction(ByVal transaction As SqlTransaction)
        m_Transaction = transaction
        For Each child As AbstractModel In Children.Keys
            child.SetTransaction(transaction)
        Next
    End Sub

End Class

''' <summary>
''' How a child model's rows point at the parent: the parent's IdName column is copied into the
''' child's ForeignKeyName column.
''' </summary>
Public Class ChildMapping
    Public IdName As String
    Public ForeignKeyName As String

    Public Sub New(ByVal idName As String, ByVal foreignKeyName As String)
        Me.IdName = idName
        Me.ForeignKeyName = foreignKeyName
    End Sub
End Class

''' <summary>
''' Base of the controls that drive a model.
''' </summary>
Public MustInherit Class AbstractControl
    Protected Model As AbstractModel

    Public Sub New(ByVal model As AbstractModel)
        Me.Model = model
    End Sub
End Class
