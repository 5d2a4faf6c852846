Imports System.ComponentModel
Imports System.Data
Public Class NuSQLConfig
    ''' <summary>
    ''' Holds the same DataSet the caller passed in. Every property reads and writes row 0 of its
    ''' "konfigT" table, so that table must have at least one row before any property is used, which
    ''' the constructor guarantees.
    ''' </summary>
    Private ds As DataSet
    ''' <summary>
    ''' Every property setter clears this flag. Within this class it is set back to True only at the
    ''' end of CreateNew. FromString does not touch it.
    ''' </summary>
    Public saved As Boolean = False

    ''' <summary>
    ''' These System.ComponentModel Category and Description attributes group and label each
    ''' property when an instance is shown in a property grid. A DBNull in this column reads back as
    ''' an empty string.
    ''' </summary>
    <Category("AutoLogin"), Description("Felhasználónév automatikus belépéshez")> _
    Public Property autologin_Login() As String
        Get
            If (IsDBNull(ds.Tables("konfigT").Rows(0).Item("autologin_login"))) Then
                Return ""
            Else
                Return CStr(ds.Tables("konfigT").Rows(0).Item("autologin_login"))
            End If
        End Get
        Set(ByVal Value As String)
            ds.Tables("konfigT").Rows(0).Item("autologin_login") = Value
            saved = False
        End Set
    End Property

    <Category("AutoLogin"), Description("Jelszó automatikus belépéshez")> _
    Public Property autologin_Password() As String
        Get
            Dim ret As String = ""
            ' The getter only masks the password: it returns one asterisk per stored character, so
            ' a stored "abc" shows as "***". Use GetAutologinPassword for the real value.
            For i = 1 To GetAutologinPassword.Length
                ret = ret & "*"
            Next
            Return ret
        End Get
        Set(ByVal Value As String)
            ds.Tables("konfigT").Rows(0).Item("autologin_password") = Value
            saved = False
        End Set
    End Property

    ''' <summary>
    ''' Returns the real autologin password that the masked property hides. A DBNull column gives an
    ''' empty string.
    ''' </summary>
    Public Function GetAutologinPassword() As String
        If (IsDBNull(ds.Tables("konfigT").Rows(0).Item("autologin_password"))) Then
            Return ""
        Else
            Return CStr(ds.Tables("konfigT").Rows(0).Item("autologin_password"))
        End If
    End Function

	<Category("Általános"), Description("Az iroda azonosítója")> _
    Public Property OfficeID() As Integer
        Get
            ' There is no DBNull fallback here, so the column must hold a number. CreateNew writes
            ' 0 into it.
            Return CInt(ds.Tables("konfigT").Rows(0).Item("office_id"))
        End Get
        Set(ByVal Value As Integer)
            ds.Tables("konfigT").Rows(0).Item("office_id") = Value
            saved = False
        End Set
    End Property

    <Category("Általános"), Description("Nyelv")> _
    Public Property Language() As Enums.Langs
        Get
            ' A DBNull column defaults to Hungarian. Any stored value is cast straight to the
            ' Langs enum.
            If (IsDBNull(ds.Tables("konfigT").Rows(0).Item("client_language"))) Then
                Return Enums.Langs.Hungarian
            Else
                Return CType(ds.Tables("konfigT").Rows(0).Item("client_language"), CaltaVik.Enums.Langs)
            End If
        End Get
        Set(ByVal Value As Enums.Langs)
            ds.Tables("konfigT").Rows(0).Item("client_language") = Value
            saved = False
        End Set
    End Property

    <Category("Általános"), Description("Egyidejűleg megnyitható Formok maximális száma")> _
    Public Property MultiForm() As Integer
        Get
            ' A DBNull column means 1.
            If (IsDBNull(ds.Tables("konfigT").Rows(0).Item("nusql_multiform"))) Then
                Return 1
            Else
                Return CInt(ds.Tables("konfigT").Rows(0).Item("nusql_multiform"))
            End If
        End Get
        Set(ByVal Value As Integer)
            ds.Tables("konfigT").Rows(0).Item("nusql_multiform") = Value
            saved = False
        End Set
    End Property

    <Category("SQL"), Description("Az SQL szerver címe")> _
    Public Property SQLHostname() As String
        Get
            ' There is no DBNull fallback here, unlike SQLDatabase. CreateNew writes an empty
            ' string so that the read succeeds.
            Return CStr(ds.Tables("konfigT").Rows(0).Item("sql_hostname"))
        End Get
        Set(ByVal Value As String)
            ds.Tables("konfigT").Rows(0).Item("sql_hostname") = Value
            saved = False
        End Set
    End Property

    <Category("SQL"), Description("Az SQL szerver portja")> _
    Public Property SQLPort() As Integer
        Get
            ' A DBNull column falls back to port 1433.
            If Not IsDBNull(ds.Tables("konfigT").Rows(0).Item("sql_port")) Then
                Return CInt(ds.Tables("konfigT").Rows(0).Item("sql_port"))
            Else
                Return 1433
            End If
        End Get
        Set(ByVal Value As Integer)
            ds.Tables("konfigT").Rows(0).Item("sql_port") = Value
            saved = False
        End Set
    End Property

    <Category("SQL"), Description("Az SQL adatbázis neve")> _
    Public Property SQLDatabase() As String
        Get
            If Not IsDBNull(ds.Tables("konfigT").Rows(0).Item("sql_database")) Then
                Return CStr(ds.Tables("konfigT").Rows(0).Item("sql_database"))
            Else
                Return ""
            End If
        End Get
        Set(ByVal Value As String)
            ds.Tables("konfigT").Rows(0).Item("sql_database") = Value
            saved = False
        End Set
    End Property

    <Category("SQL"), Description("Az SQL szerver belépési neve")> _
    Public Property SQLLogin() As String
        Get
            ' There is no DBNull fallback here. Both the constructor and CreateNew put an empty
            ' string into this column.
            Return CStr(ds.Tables("konfigT").Rows(0).Item("sql_login"))
        End Get
        Set(ByVal Value As String)
            ds.Tables("konfigT").Rows(0).Item("sql_login") = Value
            saved = False
        End Set
    End Property

    <Category("SQL"), Description("Az SQL szerver jelszava")> _
        Public Property SQLPassword() As String
        Get
            Dim ret As String = ""
            ' Masks the SQL password the same way autologin_Password does: a 6-character password
            ' reads as "******". GetSQLpassword returns the real text.
            For i = 1 To GetSQLpassword.Length
                ret = ret & "*"
            Next
            Return ret
        End Get
        Set(ByVal Value As String)
            ds.Tables("konfigT").Rows(0).Item("sql_password") = Value
            saved = False
        End Set
    End Property

    <Category("SQL"), Description("Titkosított kapcsolat az SQL szerverhez.")> _
    Public Property SQLEncryption() As Boolean
        Get
            ' A DBNull column reads as True, so encryption is on unless it is stored as False.
            If (IsDBNull(ds.Tables("konfigT").Rows(0).Item("sql_encryption"))) Then
                Return True
            Else
                Return CBool(ds.Tables("konfigT").Rows(0).Item("sql_encryption"))
            End If
        End Get
        Set(ByVal Value As Boolean)
            ds.Tables("konfigT").Rows(0).Item("sql_encryption") = Value
            saved = False
        End Set
    End Property

    <Category("SQL"), Description("SQL kapcsolat csomagmérete.")> _
    Public Property SQLPacketSize() As Integer
        Get
            ' A DBNull column reads as 0.
            If (IsDBNull(ds.Tables("konfigT").Rows(0).Item("sql_packetsize"))) Then
                Return 0
            Else
                Return CInt(ds.Tables("konfigT").Rows(0).Item("sql_packetsize"))
            End If
        End Get
        Set(ByVal Value As Integer)
            ds.Tables("konfigT").Rows(0).Item("sql_packetsize") = Value
            saved = False
        End Set
    End Property

    <Category("SQL"), Description("Időkorlát mérete.")> _
    Public Property SQLTimeOut() As Integer
        Get
            ' A DBNull column reads as 0.
            If (IsDBNull(ds.Tables("konfigT").Rows(0).Item("sql_timeout"))) Then
                Return 0
            Else
                Return CInt(ds.Tables("konfigT").Rows(0).Item("sql_timeout"))
            End If
        End Get
        Set(ByVal Value As Integer)
            ds.Tables("konfigT").Rows(0).Item("sql_timeout") = Value
            saved = False
        End Set
    End Property

    <Category("SQL"), Description("DataAdapter időkorlát mérete.")> _
    Public Property DATimeOut() As Integer
        Get
            ' A DBNull column falls back to 60, unlike SQLTimeOut, which falls back to 0.
            If (IsDBNull(ds.Tables("konfigT").Rows(0).Item("da_timeout"))) Then
                Return 60
            Else
                Return CInt(ds.Tables("konfigT").Rows(0).Item("da_timeout"))
            End If
        End Get
        Set(ByVal Value As Integer)
            ds.Tables("konfigT").Rows(0).Item("da_timeout") = Value
            saved = False
        End Set
    End Property

    Public Function GetSQLpassword() As String
        ' Has no DBNull check. It relies on the empty string that the constructor and CreateNew
        ' store in this column.
        Return CStr(ds.Tables("konfigT").Rows(0).Item("sql_password"))
    End Function

    <Category("Frissítés"), Description("A frissítések eléréséhez szükséges URL.")> _
    Public Property iServer_UpdateURL() As String
        Get
            If Not IsDBNull(ds.Tables("konfigT").Rows(0).Item("iserver_UpdateURL")) Then
                Return CStr(ds.Tables("konfigT").Rows(0).Item("iserver_UpdateURL"))
            Else
                Return ""
            End If
        End Get
        Set(ByVal Value As String)
            ds.Tables("konfigT").Rows(0).Item("iserver_UpdateURL") = Value
            saved = False
        End Set
    End Property

    <Category("Frissítés"), Description("A kliens időbeállításainak ellenőrzése internetes (NIST, 13/tcp) daytime szerverek segítségével.")> _
     Public Property Internet_Time() As Boolean
        Get
            If Not IsDBNull(ds.Tables("konfigT").Rows(0).Item("nist_time")) Then
                Return CBool(ds.Tables("konfigT").Rows(0).Item("nist_time"))
            Else
                Return True
            End If
        End Get
        Set(ByVal Value As Boolean)
            ds.Tables("konfigT").Rows(0).Item("nist_time") = Value
            saved = False
        End Set
    End Property

    Public Sub New(ByRef newds As DataSet)
        ds = newds
        ' The new row gets empty strings in the login and password columns before it is added, so
        ' the CStr reads of those columns have a value.
        Dim dr As DataRow = ds.Tables("konfigT").NewRow
        dr("sql_login") = ""
        dr("sql_password") = ""
        dr("autologin_login") = ""
        dr("autologin_password") = ""
        ds.Tables("konfigT").Rows.Add(dr)
        ' CreateNew must run after the row is added, because its setters write to Rows(0).
        CreateNew()
    End Sub

    Public Function ToXml() As String
        Return ds.GetXml
    End Function

    ''' <summary>
    ''' FromString throws this when its input lacks the expected prefix.
    ''' </summary>
    Public Class ConfigfileFormatException
        Inherits ApplicationException
        Public Sub New(ByVal msg As String)
            MyBase.New(msg)
        End Sub
    End Class

    Public Overrides Function ToString() As String
        Dim ret As String = "NUSQL"
        ' Seeds Rnd from the system timer, so repeated calls give different encodings of the same
        ' XML.
        Randomize()
        Dim th As String = ds.GetXml
        Dim c As Char
        Dim i, d, cs As Integer
        For Each c In th
            ' Rnd lies in [0,1), so d is a per-character key from 1 to 100.
            d = System.Math.Round(Int((100 * Rnd()) + 1))
            i = Asc(c)
            cs = CInt(i) Xor CInt(d)
            ' Each XML character becomes two characters: the encoded character, then its key. For
            ' example, 'A' (65) with key 3 gives Chr(66) followed by Chr(3).
            ret = ret & Chr(cs) & Chr(d)
        Next
        Return ret
    End Function

    Public Sub FromString(ByVal str As String)
        ' Only strings starting with the same five-character prefix that ToString writes are
        ' accepted. Anything else throws ConfigfileFormatException.
        If Not str.StartsWith("NUSQL") Then Throw New ConfigfileFormatException("Wrong init string")
        Dim t As Boolean = True
        Dim c As Char
        Dim i, d As Integer
        Dim td As String
        ' Walks the characters in pairs after the prefix. The first character of each pair is kept
        ' in d, and the second is XORed with it. Because XOR is symmetric, this recovers the
        ' original even though ToString writes the key second: 66 Xor 3 = 65.
        For Each c In str.Substring(5)
            i = Asc(c)
            If t Then
                d = i
                t = False
            Else
                td = td & Chr(CInt(i) Xor CInt(d))
                t = True
            End If
        Next
        Dim sr As New System.IO.StringReader(td)
        ' Clearing first makes the row read from the XML become Rows(0). Otherwise ReadXml would
        ' append it, and the properties would keep reading the old row.
        ds.Tables("konfigT").Rows.Clear()
        ds.ReadXml(sr)
    End Sub

    Public Sub CreateNew()
        ' Assignments go through the property setters, so each one writes to row 0 and clears
        ' saved.
        autologin_Login = ""
        autologin_Password = ""
        OfficeID = 0
        SQLHostname = ""
        SQLLogin = ""
        SQLPassword = ""
        ' Set last, after the setters above have each cleared the flag, so a freshly reset
        ' configuration counts as saved.
        saved = True
    End Sub
End Class
