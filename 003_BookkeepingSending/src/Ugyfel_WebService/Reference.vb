Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Ugyfel_WebService
    
    ''' <summary>
    ''' TConn carries the database alias, user and password sent with a call. Its SoapType namespace
    ''' is urn:L3sInterfaceSOAPServer_Common, not urn:Remotable_Ugyfel. The encoded type name is
    ''' built from the class name and this namespace, so changing either alters what the service
    ''' receives.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:L3sInterfaceSOAPServer_Common"),  _
     System.Serializable()>  _
    Public Class TConn
        
        ''' <summary>
        ''' Serializable marks the type for runtime serialization, which works on the private
        ''' fields. Renaming a field therefore changes that format, even though the SOAP message
        ''' stays the same because it is built from the public properties.
        ''' </summary>
        Private dBAliasField As String
        
        ''' <summary>
        ''' DebuggerStepThrough on the class makes the debugger pass over these accessors when
        ''' stepping into a DBUser call. The user name, like the alias, stays Nothing until its
        ''' setter runs, because no constructor here fills it.
        ''' </summary>
        Private dBUserField As String
        
        ''' <summary>
        ''' The password is kept in an ordinary String next to the alias and user. This class only
        ''' stores and returns it, and it reaches the message through the public DBPassword
        ''' property, the same way the other two values do.
        ''' </summary>
        Private dBPasswordField As String
        
        '''<remarks/>
        Public Property DBAlias() As String
            Get
                ' Public properties are written in declaration order and named after the property.
                ' Reordering or renaming them changes the element order or names in the message.
                Return Me.dBAliasField
            End Get
            Set
                ' The setter takes any value, including Nothing and an empty string, without
                ' checking it. The serializer treats those two values differently, so code that
                ' fills a TConn should choose the one it means.
                Me.dBAliasField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DBUser() As String
            Get
                ' Strings are immutable, so returning the stored reference lets no caller change
                ' what this TConn holds. Only the setter can replace it.
                Return Me.dBUserField
            End Get
            Set
                ' A new value simply overwrites the old one. A TConn that is kept and reused
                ' across calls therefore sends whatever user was set last.
                Me.dBUserField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DBPassword() As String
            Get
                ' The serializer reads and writes members only through public properties that have
                ' both Get and Set. Removing this setter would silently drop DBPassword from the
                ' message instead of causing a compile error.
                Return Me.dBPasswordField
            End Get
            Set
                ' No trimming or conversion happens here. Leading or trailing spaces in the
                ' password text are kept exactly as given.
                Me.dBPasswordField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Ugyfel"),  _
     System.Serializable()>  _
    Public Class TUgyfelBontottCimRemotable
        
        ''' <summary>
        ''' TUgyfelBontottCimRemotable repeats the fields of TUgyfelCimRemotable without Utca and
        ''' Megjegyzes. The two classes are unrelated types, so an instance of one cannot be sent
        ''' where the other is declared.
        ''' </summary>
        Private ugyf_IDField As String
        
        ''' <summary>
        ''' Gysor and Ugyf_ID are both strings, so any comparison between them is a text comparison.
        ''' For example, "1" and "01" count as different values.
        ''' </summary>
        Private gysorField As String
        
        ''' <summary>
        ''' Cimtip_Kod is free text. No enumeration limits which codes may be set here or which
        ''' codes arrive from the service.
        ''' </summary>
        Private cimtip_KodField As String
        
        ''' <summary>
        ''' Nev is free text with no length check. DesignerCategory("code") on each class makes
        ''' Visual Studio open these types in the code editor rather than in a designer.
        ''' </summary>
        Private nevField As String
        
        Private orszagkodField As String
        
        ''' <summary>
        ''' Irsz is kept as a string, so any leading zeros in its text survive unchanged. A numeric
        ''' type would not keep them.
        ''' </summary>
        Private irszField As String
        
        Private varosField As String
        
        ''' <summary>
        ''' Ervkezd and Ervveg are plain strings, and no date type is applied. The text is passed
        ''' through in whatever format it has, and any parsing or comparison is left to callers.
        ''' </summary>
        Private ervkezdField As String
        
        ''' <summary>
        ''' Ervveg may be Nothing whether or not Ervkezd is set. Nothing here orders the pair, so
        ''' the two values are stored as given, in whatever order they arrive.
        ''' </summary>
        Private ervvegField As String
        
        ''' <summary>
        ''' CimKod is held apart from Ugyf_ID and Gysor. This class neither derives it from them nor
        ''' checks it against them.
        ''' </summary>
        Private cimKodField As String
        
        ''' <summary>
        ''' The split parts from Kozterulet_Nev down to Kerulet are independent strings. Setting one
        ''' does not clear or recompute any of the others.
        ''' </summary>
        Private kozterulet_NevField As String
        
        Private kozterulet_JellegField As String
        
        Private hazszamField As String
        
        Private epuletField As String
        
        Private lepcsohazField As String
        
        Private emeletField As String
        
        Private ajtoField As String
        
        Private keruletField As String
        
        ''' <summary>
        ''' Utca_Interface is stored like every other field. Nothing in this class builds it from
        ''' the split street parts.
        ''' </summary>
        Private utca_InterfaceField As String
        
        '''<remarks/>
        Public Property Ugyf_ID() As String
            Get
                ' Each getter here returns its field directly, with no default applied. An address
                ' read from a message therefore holds Nothing in every property whose element was
                ' absent.
                Return Me.ugyf_IDField
            End Get
            Set
                Me.ugyf_IDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Gysor() As String
            Get
                Return Me.gysorField
            End Get
            Set
                Me.gysorField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Cimtip_Kod() As String
            Get
                Return Me.cimtip_KodField
            End Get
            Set
                ' The setter accepts any text. No code list is consulted before the value is
                ' stored.
                Me.cimtip_KodField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Nev() As String
            Get
                Return Me.nevField
            End Get
            Set
                ' Nev in this type and Nev in TUgyfelCimRemotable are separate properties of
                ' unrelated classes. Copying an address from one type to the other means assigning
                ' each property by hand.
                Me.nevField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Orszagkod() As String
            Get
                Return Me.orszagkodField
            End Get
            Set
                Me.orszagkodField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Irsz() As String
            Get
                Return Me.irszField
            End Get
            Set
                ' The Irsz setter keeps the text exactly as given. A value containing a space or a
                ' letter is not rejected.
                Me.irszField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Varos() As String
            Get
                Return Me.varosField
            End Get
            Set
                Me.varosField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Ervkezd() As String
            Get
                ' Because Ervkezd is text, comparing two values orders them character by
                ' character, so "10" sorts before "9". Any date or number order needs parsing
                ' first.
                Return Me.ervkezdField
            End Get
            Set
                Me.ervkezdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Ervveg() As String
            Get
                Return Me.ervvegField
            End Get
            Set
                Me.ervvegField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CimKod() As String
            Get
                Return Me.cimKodField
            End Get
            Set
                ' Replacing CimKod changes only this object. No other field is updated to match.
                Me.cimKodField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Kozterulet_Nev() As String
            Get
                Return Me.kozterulet_NevField
            End Get
            Set
                ' Kozterulet_Nev can hold Nothing, an empty string or any text. The setter does
                ' not normalise case or whitespace.
                Me.kozterulet_NevField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Kozterulet_Jelleg() As String
            Get
                Return Me.kozterulet_JellegField
            End Get
            Set
                Me.kozterulet_JellegField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Hazszam() As String
            Get
                Return Me.hazszamField
            End Get
            Set
                ' Hazszam is text, so values that contain letters or ranges fit without trouble.
                ' No number parsing happens here.
                Me.hazszamField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Epulet() As String
            Get
                Return Me.epuletField
            End Get
            Set
                Me.epuletField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Lepcsohaz() As String
            Get
                Return Me.lepcsohazField
            End Get
            Set
                Me.lepcsohazField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Emelet() As String
            Get
                Return Me.emeletField
            End Get
            Set
                Me.emeletField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Ajto() As String
            Get
                Return Me.ajtoField
            End Get
            Set
                Me.ajtoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Kerulet() As String
            Get
                Return Me.keruletField
            End Get
            Set
                Me.keruletField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Utca_Interface() As String
            Get
                Return Me.utca_InterfaceField
            End Get
            Set
                ' Assigning Utca_Interface leaves the split fields untouched, and assigning any of
                ' them leaves this one untouched.
                Me.utca_InterfaceField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:L3sInterfaceSOAPServer_Common"),  _
     System.Serializable()>  _
    Public Class TTransIDRemotable
        
        ''' <summary>
        ''' RecordCount arrives as text, not a number. A caller converting it must handle Nothing,
        ''' which appears when the element is missing, and content that does not parse.
        ''' </summary>
        Private transIDField As String
        
        ''' <summary>
        ''' No constructor is declared, so Visual Basic supplies a public parameterless one. The
        ''' serializer needs it to create instances while reading a message. Adding a constructor
        ''' with parameters removes it unless a parameterless one is also written.
        ''' </summary>
        Private recordCountField As String
        
        '''<remarks/>
        Public Property TransID() As String
            Get
                ' TransID is returned exactly as it was received. This class keeps no link between
                ' that value and any request.
                Return Me.transIDField
            End Get
            Set
                ' TransID is replaced outright, and this class keeps no record of earlier values.
                Me.transIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property RecordCount() As String
            Get
                Return Me.recordCountField
            End Get
            Set
                ' Text such as "42" is stored as is, and so is " 42" with a leading space. Turning
                ' it into a number is left to the caller.
                Me.recordCountField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Ugyfel"),  _
     System.Serializable()>  _
    Public Class TUgyfelOsszevonasResultRemotable
        
        ''' <summary>
        ''' DB is a string. Any numeric use needs a conversion that copes with Nothing or
        ''' non-numeric text.
        ''' </summary>
        Private dbField As String
        
        '''<remarks/>
        Public Property DB() As String
            Get
                ' A count such as "3" is returned as text. When the response had no DB element,
                ' the field keeps its initial Nothing and the getter returns that.
                Return Me.dbField
            End Get
            Set
                ' The setter does no range or format check. Negative or non-numeric text is stored
                ' unchanged.
                Me.dbField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Ugyfel"),  _
     System.Serializable()>  _
    Public Class TUgyf_IDGySorIDRemotable
        
        ''' <summary>
        ''' This type spells the property GySor, while the other types use Gysor. XML element names
        ''' are case-sensitive, so the two map to different element names, and they must not be
        ''' unified without changing the wire format.
        ''' </summary>
        Private ugyf_IDField As String
        
        ''' <summary>
        ''' gySorField backs GySor. Private field names never reach the SOAP message, so renaming
        ''' this field alone leaves the wire format as it is.
        ''' </summary>
        Private gySorField As String
        
        ''' <summary>
        ''' ID is a third identifier next to Ugyf_ID and GySor. The class neither links nor
        ''' validates the three.
        ''' </summary>
        Private idField As String
        
        '''<remarks/>
        Public Property Ugyf_ID() As String
            Get
                Return Me.ugyf_IDField
            End Get
            Set
                Me.ugyf_IDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property GySor() As String
            Get
                ' The getter returns GySor unchanged. Code that copies it into the Gysor property
                ' of another type has to do so by hand, because the names differ.
                Return Me.gySorField
            End Get
            Set
                Me.gySorField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ID() As String
            Get
                Return Me.idField
            End Get
            Set
                ' The ID setter stores the text as given, including Nothing.
                Me.idField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Ugyfel"),  _
     System.Serializable()>  _
    Public Class TUgyfelOstermeloRemotable
        
        ''' <summary>
        ''' Every field of this type is a string, including SzuletesiIdo and AFAs. Conversion to
        ''' dates or flags happens outside these classes.
        ''' </summary>
        Private aFAsField As String
        
        ''' <summary>
        ''' Felvasarlojegyes holds whatever flag text the service uses. No true or false values are
        ''' defined here, so callers must compare against the exact text.
        ''' </summary>
        Private felvasarlojegyesField As String
        
        Private anyjaNeveField As String
        
        Private adoazonositoSzamField As String
        
        Private ostermeloiIgSzamField As String
        
        Private regisztraciosSzamField As String
        
        Private szuletesiHelyField As String
        
        ''' <summary>
        ''' SzuletesiIdo is kept as raw text. Parsing it as a date depends on a format that this
        ''' class does not fix.
        ''' </summary>
        Private szuletesiIdoField As String
        
        Private szuletesiNevField As String
        
        ''' <summary>
        ''' TAJSzam is a string, so any leading zeros or separators in its text are kept as given.
        ''' </summary>
        Private tAJSzamField As String
        
        '''<remarks/>
        Public Property AFAs() As String
            Get
                ' AFAs is returned as stored. When the message has no AFAs element, the value is
                ' Nothing rather than an empty string.
                Return Me.aFAsField
            End Get
            Set
                Me.aFAsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Felvasarlojegyes() As String
            Get
                Return Me.felvasarlojegyesField
            End Get
            Set
                Me.felvasarlojegyesField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AnyjaNeve() As String
            Get
                Return Me.anyjaNeveField
            End Get
            Set
                Me.anyjaNeveField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AdoazonositoSzam() As String
            Get
                Return Me.adoazonositoSzamField
            End Get
            Set
                ' AdoazonositoSzam is stored as given, so spaces or dashes in the text are kept.
                ' The same holds for OstermeloiIgSzam and RegisztraciosSzam.
                Me.adoazonositoSzamField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property OstermeloiIgSzam() As String
            Get
                Return Me.ostermeloiIgSzamField
            End Get
            Set
                Me.ostermeloiIgSzamField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property RegisztraciosSzam() As String
            Get
                Return Me.regisztraciosSzamField
            End Get
            Set
                Me.regisztraciosSzamField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SzuletesiHely() As String
            Get
                Return Me.szuletesiHelyField
            End Get
            Set
                Me.szuletesiHelyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SzuletesiIdo() As String
            Get
                ' The getter returns SzuletesiIdo as text, so how and with which culture to parse
                ' it is entirely up to the caller.
                Return Me.szuletesiIdoField
            End Get
            Set
                Me.szuletesiIdoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SzuletesiNev() As String
            Get
                Return Me.szuletesiNevField
            End Get
            Set
                Me.szuletesiNevField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TAJSzam() As String
            Get
                Return Me.tAJSzamField
            End Get
            Set
                Me.tAJSzamField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Ugyfel"),  _
     System.Serializable()>  _
    Public Class TUgyfelKontaktRemotable
        
        ''' <summary>
        ''' A contact row has its own ID in addition to the Ugyf_ID and Gysor pair used by addresses
        ''' and bank rows.
        ''' </summary>
        Private idField As String
        
        ''' <summary>
        ''' Ugyf_ID ties the contact row to a customer only by text. Nothing here checks that such a
        ''' customer exists.
        ''' </summary>
        Private ugyf_IDField As String
        
        Private gysorField As String
        
        ''' <summary>
        ''' KontaktTip_Kod is an unchecked code string. Whatever value is set is sent as is.
        ''' </summary>
        Private kontaktTip_KodField As String
        
        Private megnevezesField As String
        
        ''' <summary>
        ''' Elerhetoseg is free text, and the setter performs no format check on it.
        ''' </summary>
        Private elerhetosegField As String
        
        '''<remarks/>
        Public Property ID() As String
            Get
                ' ID is returned as text. An empty string and Nothing are distinct values here.
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Ugyf_ID() As String
            Get
                Return Me.ugyf_IDField
            End Get
            Set
                Me.ugyf_IDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Gysor() As String
            Get
                Return Me.gysorField
            End Get
            Set
                Me.gysorField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property KontaktTip_Kod() As String
            Get
                Return Me.kontaktTip_KodField
            End Get
            Set
                Me.kontaktTip_KodField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Megnevezes() As String
            Get
                Return Me.megnevezesField
            End Get
            Set
                Me.megnevezesField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Elerhetoseg() As String
            Get
                Return Me.elerhetosegField
            End Get
            Set
                ' Setting Elerhetoseg does not touch KontaktTip_Kod or Megnevezes. Each property
                ' is independent.
                Me.elerhetosegField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Ugyfel"),  _
     System.Serializable()>  _
    Public Class TUgyfelBankRemotable
        
        ''' <summary>
        ''' The bank row has no ID field of its own. Its only keys are Ugyf_ID and Gysor, kept as
        ''' strings like every other field here.
        ''' </summary>
        Private ugyf_IDField As String
        
        Private gysorField As String
        
        ''' <summary>
        ''' PFJSZ is stored as given, including any separators or spaces in the text.
        ''' </summary>
        Private pFJSZField As String
        
        ''' <summary>
        ''' Bank_ID is text, so matching it against other identifiers is a string comparison.
        ''' </summary>
        Private bank_IDField As String
        
        Private swiftField As String
        
        ''' <summary>
        ''' This Ervkezd is separate from the Ervkezd of the address types. The classes share the
        ''' name but no code.
        ''' </summary>
        Private ervkezdField As String
        
        Private ervvegField As String
        
        '''<remarks/>
        Public Property Ugyf_ID() As String
            Get
                Return Me.ugyf_IDField
            End Get
            Set
                ' The setter stores the key without checking it against any customer.
                Me.ugyf_IDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Gysor() As String
            Get
                Return Me.gysorField
            End Get
            Set
                Me.gysorField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PFJSZ() As String
            Get
                ' The getter returns the exact text. Two PFJSZ values that differ only in
                ' formatting therefore compare as unequal.
                Return Me.pFJSZField
            End Get
            Set
                Me.pFJSZField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Bank_ID() As String
            Get
                Return Me.bank_IDField
            End Get
            Set
                Me.bank_IDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Swift() As String
            Get
                ' Swift is returned as stored text, with its case unchanged.
                Return Me.swiftField
            End Get
            Set
                Me.swiftField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Ervkezd() As String
            Get
                Return Me.ervkezdField
            End Get
            Set
                Me.ervkezdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Ervveg() As String
            Get
                Return Me.ervvegField
            End Get
            Set
                ' Ervveg may stay Nothing. This class gives Nothing no meaning of its own, so how
                ' to read it is left to callers.
                Me.ervvegField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Ugyfel"),  _
     System.Serializable()>  _
    Public Class TUgyfelCimRemotable
        
        ''' <summary>
        ''' TUgyfelCimRemotable carries both the single Utca field and the split street fields.
        ''' Nothing here keeps them consistent with each other.
        ''' </summary>
        Private ugyf_IDField As String
        
        ''' <summary>
        ''' Gysor here is spelled like the bank and contact types, not like GySor on
        ''' TUgyf_IDGySorIDRemotable.
        ''' </summary>
        Private gysorField As String
        
        Private cimtip_KodField As String
        
        Private nevField As String
        
        Private orszagkodField As String
        
        Private irszField As String
        
        Private varosField As String
        
        ''' <summary>
        ''' Utca is one of the two fields that TUgyfelBontottCimRemotable lacks. Copying a
        ''' TUgyfelCimRemotable into that type property by property loses Utca and Megjegyzes.
        ''' </summary>
        Private utcaField As String
        
        ''' <summary>
        ''' Megjegyzes is free text with no length or content check.
        ''' </summary>
        Private megjegyzesField As String
        
        Private ervkezdField As String
        
        Private ervvegField As String
        
        Private cimKodField As String
        
        Private kozterulet_NevField As String
        
        Private kozterulet_JellegField As String
        
        Private hazszamField As String
        
        Private epuletField As String
        
        Private lepcsohazField As String
        
        Private emeletField As String
        
        Private ajtoField As String
        
        Private keruletField As String
        
        ''' <summary>
        ''' Utca_Interface sits next to Utca, but the two are separate strings and neither is
        ''' computed from the other here.
        ''' </summary>
        Private utca_InterfaceField As String
        
        '''<remarks/>
        Public Property Ugyf_ID() As String
            Get
                Return Me.ugyf_IDField
            End Get
            Set
                Me.ugyf_IDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Gysor() As String
            Get
                Return Me.gysorField
            End Get
            Set
                Me.gysorField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Cimtip_Kod() As String
            Get
                Return Me.cimtip_KodField
            End Get
            Set
                Me.cimtip_KodField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Nev() As String
            Get
                Return Me.nevField
            End Get
            Set
                Me.nevField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Orszagkod() As String
            Get
                Return Me.orszagkodField
            End Get
            Set
                Me.orszagkodField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Irsz() As String
            Get
                Return Me.irszField
            End Get
            Set
                Me.irszField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Varos() As String
            Get
                Return Me.varosField
            End Get
            Set
                Me.varosField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Utca() As String
            Get
                ' Utca is returned as stored. If only the split fields have been set, it is still
                ' Nothing.
                Return Me.utcaField
            End Get
            Set
                Me.utcaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Megjegyzes() As String
            Get
                Return Me.megjegyzesField
            End Get
            Set
                ' Setting Megjegyzes changes nothing else in the address.
                Me.megjegyzesField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Ervkezd() As String
            Get
                Return Me.ervkezdField
            End Get
            Set
                ' The setter stores any text, so a value that cannot be parsed as a date is not
                ' rejected here.
                Me.ervkezdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Ervveg() As String
            Get
                Return Me.ervvegField
            End Get
            Set
                Me.ervvegField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CimKod() As String
            Get
                Return Me.cimKodField
            End Get
            Set
                Me.cimKodField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Kozterulet_Nev() As String
            Get
                Return Me.kozterulet_NevField
            End Get
            Set
                Me.kozterulet_NevField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Kozterulet_Jelleg() As String
            Get
                Return Me.kozterulet_JellegField
            End Get
            Set
                Me.kozterulet_JellegField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Hazszam() As String
            Get
                Return Me.hazszamField
            End Get
            Set
                Me.hazszamField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Epulet() As String
            Get
                Return Me.epuletField
            End Get
            Set
                Me.epuletField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Lepcsohaz() As String
            Get
                Return Me.lepcsohazField
            End Get
            Set
                Me.lepcsohazField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Emelet() As String
            Get
                Return Me.emeletField
            End Get
            Set
                Me.emeletField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Ajto() As String
            Get
                Return Me.ajtoField
            End Get
            Set
                Me.ajtoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Kerulet() As String
            Get
                Return Me.keruletField
            End Get
            Set
                Me.keruletField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Utca_Interface() As String
            Get
                Return Me.utca_InterfaceField
            End Get
            Set
                ' Each address property is an independent slot. This class has no method that
                ' fills several at once, so callers set each property they need.
                Me.utca_InterfaceField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:L3sInterfaceSOAPServer_Common"),  _
     System.Serializable(),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TUgyfelOsszevonasRemotable)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TUgyfelRemotable))>  _
    Public Class TDataRemotable
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Ugyfel"),  _
     System.Serializable()>  _
    Public Class TUgyfelOsszevonasRemotable
        Inherits TDataRemotable
        
        ''' <summary>
        ''' TUgyfelOsszevonasRemotable derives from TDataRemotable, and TDataRemotable names it with
        ''' SoapInclude. That lets the serializer write and read it where TDataRemotable is the
        ''' declared type. A new subclass needs its own SoapInclude entry on TDataRemotable, or
        ''' serializing it through the base fails with InvalidOperationException.
        ''' </summary>
        Private ugyfelRolField As String
        
        ''' <summary>
        ''' UgyfelRe pairs with UgyfelRol. The class does not stop both from holding the same text,
        ''' or either from being Nothing.
        ''' </summary>
        Private ugyfelReField As String
        
        ''' <summary>
        ''' UgyfelRolMuvelet is text. No set of allowed values is defined in this class.
        ''' </summary>
        Private ugyfelRolMuveletField As String
        
        '''<remarks/>
        Public Property UgyfelRol() As String
            Get
                ' When this object travels where TDataRemotable is declared, the encoded message
                ' carries an xsi:type naming this class in urn:Remotable_Ugyfel. The reader uses
                ' that type name to pick the subclass.
                Return Me.ugyfelRolField
            End Get
            Set
                Me.ugyfelRolField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property UgyfelRe() As String
            Get
                Return Me.ugyfelReField
            End Get
            Set
                Me.ugyfelReField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property UgyfelRolMuvelet() As String
            Get
                Return Me.ugyfelRolMuveletField
            End Get
            Set
                ' The setter stores the text unchanged, and the other two properties are not
                ' affected.
                Me.ugyfelRolMuveletField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Ugyfel"),  _
     System.Serializable()>  _
    Public Class TUgyfelRemotable
        Inherits TDataRemotable
        
        ''' <summary>
        ''' TUgyfelRemotable is the second TDataRemotable subclass listed in SoapInclude. It is one
        ''' customer record: scalar fields first, then the address, bank and contact arrays and the
        ''' single Ostermelo object.
        ''' </summary>
        Private idField As String
        
        ''' <summary>
        ''' Kod is stored beside ID as its own string.
        ''' </summary>
        Private kodField As String
        
        Private megnField As String
        
        Private nemzField As String
        
        ''' <summary>
        ''' Adoszam and EU_Adoszam are two independent strings. Setting one never fills the other.
        ''' </summary>
        Private adoszamField As String
        
        Private eU_AdoszamField As String
        
        Private jellegField As String
        
        ''' <summary>
        ''' SFiz, SEsed, VFiz and VEsed form two parallel pairs, one prefixed S and one prefixed V.
        ''' The class keeps no relation between them and converts none of them.
        ''' </summary>
        Private sFizField As String
        
        Private sEsedField As String
        
        Private vFizField As String
        
        Private vEsedField As String
        
        Private keretgazdaField As String
        
        Private utalvanyozoField As String
        
        Private kulso_KodField As String
        
        ''' <summary>
        ''' Zarolt and the other flag-like fields are strings, not Boolean. The text sent or
        ''' received is kept as is, and an absent element gives Nothing rather than False.
        ''' </summary>
        Private zaroltField As String
        
        ''' <summary>
        ''' Csop_ID is not checked against any group. An unknown value is stored and sent as given.
        ''' </summary>
        Private csop_IDField As String
        
        Private cegjField As String
        
        Private felugyeloField As String
        
        Private beszallitoField As String
        
        Private vPIDField As String
        
        Private termekdij_KezelesField As String
        
        Private gyujtoszamlasField As String
        
        Private pFAFAField As String
        
        Private kATAField As String
        
        ''' <summary>
        ''' The E_Szamla fields come as two triples of Tipus, ID and EMail, one ending in _S and one
        ''' in _V. Each field is set on its own, so filling one triple does not fill the other.
        ''' </summary>
        Private e_Szamla_Tipus_SField As String
        
        Private e_Szamla_ID_SField As String
        
        Private e_Szamla_EMail_SField As String
        
        Private e_Szamla_Tipus_VField As String
        
        Private e_Szamla_ID_VField As String
        
        Private e_Szamla_EMail_VField As String
        
        Private gL_Szerv_IDField As String
        
        ''' <summary>
        ''' CRM, like the other scalar fields, is Nothing until it is set or until its element is
        ''' read from a message.
        ''' </summary>
        Private cRMField As String
        
        ''' <summary>
        ''' The three arrays are Nothing when the element is absent from a response. They are not
        ''' only empty, so callers test for Nothing before looping over them.
        ''' </summary>
        Private cimekField() As TUgyfelCimRemotable
        
        ''' <summary>
        ''' Bankok is declared as an array of TUgyfelBankRemotable. Each bank row carries its own
        ''' Ugyf_ID, and nothing here matches it against this record's ID.
        ''' </summary>
        Private bankokField() As TUgyfelBankRemotable
        
        ''' <summary>
        ''' Kontaktok works the same way for TUgyfelKontaktRemotable rows. Each row's ID and Ugyf_ID
        ''' are independent of this record.
        ''' </summary>
        Private kontaktokField() As TUgyfelKontaktRemotable
        
        ''' <summary>
        ''' Ostermelo is a single nested object, not an array. It stays Nothing when the message
        ''' does not carry it.
        ''' </summary>
        Private ostermeloField As TUgyfelOstermeloRemotable
        
        '''<remarks/>
        Public Property ID() As String
            Get
                ' ID is returned as text. An empty string and Nothing are different values.
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Kod() As String
            Get
                Return Me.kodField
            End Get
            Set
                ' Kod and ID are separate string fields, and nothing in this class ties them
                ' together.
                Me.kodField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Megn() As String
            Get
                Return Me.megnField
            End Get
            Set
                Me.megnField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Nemz() As String
            Get
                Return Me.nemzField
            End Get
            Set
                Me.nemzField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Adoszam() As String
            Get
                Return Me.adoszamField
            End Get
            Set
                ' The Adoszam setter keeps any formatting characters in the text.
                Me.adoszamField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property EU_Adoszam() As String
            Get
                Return Me.eU_AdoszamField
            End Get
            Set
                Me.eU_AdoszamField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Jelleg() As String
            Get
                Return Me.jellegField
            End Get
            Set
                Me.jellegField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SFiz() As String
            Get
                Return Me.sFizField
            End Get
            Set
                Me.sFizField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SEsed() As String
            Get
                Return Me.sEsedField
            End Get
            Set
                Me.sEsedField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property VFiz() As String
            Get
                Return Me.vFizField
            End Get
            Set
                Me.vFizField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property VEsed() As String
            Get
                Return Me.vEsedField
            End Get
            Set
                Me.vEsedField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Keretgazda() As String
            Get
                Return Me.keretgazdaField
            End Get
            Set
                ' Keretgazda, like Utalvanyozo, is stored as text with no lookup or check.
                Me.keretgazdaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Utalvanyozo() As String
            Get
                Return Me.utalvanyozoField
            End Get
            Set
                Me.utalvanyozoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Kulso_Kod() As String
            Get
                Return Me.kulso_KodField
            End Get
            Set
                Me.kulso_KodField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Zarolt() As String
            Get
                Return Me.zaroltField
            End Get
            Set
                Me.zaroltField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Csop_ID() As String
            Get
                Return Me.csop_IDField
            End Get
            Set
                Me.csop_IDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Cegj() As String
            Get
                Return Me.cegjField
            End Get
            Set
                Me.cegjField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Felugyelo() As String
            Get
                Return Me.felugyeloField
            End Get
            Set
                Me.felugyeloField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Beszallito() As String
            Get
                Return Me.beszallitoField
            End Get
            Set
                Me.beszallitoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property VPID() As String
            Get
                Return Me.vPIDField
            End Get
            Set
                ' VPID is a plain string, stored and returned unchanged.
                Me.vPIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Termekdij_Kezeles() As String
            Get
                Return Me.termekdij_KezelesField
            End Get
            Set
                Me.termekdij_KezelesField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Gyujtoszamlas() As String
            Get
                Return Me.gyujtoszamlasField
            End Get
            Set
                Me.gyujtoszamlasField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PFAFA() As String
            Get
                Return Me.pFAFAField
            End Get
            Set
                Me.pFAFAField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property KATA() As String
            Get
                Return Me.kATAField
            End Get
            Set
                Me.kATAField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property E_Szamla_Tipus_S() As String
            Get
                ' E_Szamla_Tipus_S is code text, and no allowed values are defined for it here.
                Return Me.e_Szamla_Tipus_SField
            End Get
            Set
                Me.e_Szamla_Tipus_SField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property E_Szamla_ID_S() As String
            Get
                Return Me.e_Szamla_ID_SField
            End Get
            Set
                Me.e_Szamla_ID_SField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property E_Szamla_EMail_S() As String
            Get
                Return Me.e_Szamla_EMail_SField
            End Get
            Set
                Me.e_Szamla_EMail_SField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property E_Szamla_Tipus_V() As String
            Get
                Return Me.e_Szamla_Tipus_VField
            End Get
            Set
                Me.e_Szamla_Tipus_VField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property E_Szamla_ID_V() As String
            Get
                Return Me.e_Szamla_ID_VField
            End Get
            Set
                Me.e_Szamla_ID_VField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property E_Szamla_EMail_V() As String
            Get
                Return Me.e_Szamla_EMail_VField
            End Get
            Set
                Me.e_Szamla_EMail_VField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property GL_Szerv_ID() As String
            Get
                Return Me.gL_Szerv_IDField
            End Get
            Set
                ' GL_Szerv_ID is a plain string. Nothing here relates it to any other identifier.
                Me.gL_Szerv_IDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CRM() As String
            Get
                Return Me.cRMField
            End Get
            Set
                Me.cRMField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Cimek() As TUgyfelCimRemotable()
            Get
                ' Arrays are reference types, so the getter returns the stored array itself, not a
                ' copy. Changing an element through the result changes this record.
                Return Me.cimekField
            End Get
            Set
                ' The setter keeps the caller's array reference. Later changes the caller makes to
                ' that array show up here as well.
                Me.cimekField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Bankok() As TUgyfelBankRemotable()
            Get
                ' Bankok shares its array the same way as Cimek. Using ReDim on a variable that
                ' holds the returned array does not resize the stored field, because ReDim creates
                ' a new array.
                Return Me.bankokField
            End Get
            Set
                Me.bankokField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Kontaktok() As TUgyfelKontaktRemotable()
            Get
                ' Kontaktok follows the same rule. To change the length of the stored array,
                ' assign a new array through the setter.
                Return Me.kontaktokField
            End Get
            Set
                Me.kontaktokField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Ostermelo() As TUgyfelOstermeloRemotable
            Get
                ' Ostermelo returns the same object on every call, so setting its properties
                ' through this getter changes the record in place.
                Return Me.ostermeloField
            End Get
            Set
                ' Assigning Nothing detaches the nested object from this record. The detached
                ' object itself is not changed.
                Me.ostermeloField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Ugyfel"),  _
     System.Serializable()>  _
    Public Class TUgyfelcsoportRemotable
        
        ''' <summary>
        ''' TUgyfelcsoportRemotable has only ID, Kod and Megn. A customer refers to a group through
        ''' TUgyfelRemotable.Csop_ID, which is also a string.
        ''' </summary>
        Private idField As String
        
        ''' <summary>
        ''' Kod and Megn are plain strings like ID, and this class does not tie them together.
        ''' </summary>
        Private kodField As String
        
        Private megnField As String
        
        '''<remarks/>
        Public Property ID() As String
            Get
                Return Me.idField
            End Get
            Set
                ' The group ID setter stores any text, including values that no customer refers
                ' to.
                Me.idField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Kod() As String
            Get
                Return Me.kodField
            End Get
            Set
                Me.kodField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Megn() As String
            Get
                Return Me.megnField
            End Get
            Set
                ' The Megn setter stores the text unchanged.
                Me.megnField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:L3sInterfaceSOAPServer_Common"),  _
     System.Serializable()>  _
    Public Class TIDRemotable
        
        ''' <summary>
        ''' TIDRemotable sits in the shared urn:L3sInterfaceSOAPServer_Common namespace, like TConn
        ''' and TTransIDRemotable. It is not in the Ugyfel namespace.
        ''' </summary>
        Private idField As String
        
        '''<remarks/>
        Public Property ID() As String
            Get
                ' ID here is text, so values such as "7" and "007" are distinct.
                Return Me.idField
            End Get
            Set
                ' The setter keeps the value unchanged, including Nothing.
                Me.idField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:L3sInterfaceSOAPServer_Common"),  _
     System.Serializable(),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetUgyfelBankResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetUgyfelcsoportResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetUgyfelResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TSingleResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TIDkResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetUgyfelcsoportokResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetUgyfelekResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetUgyfelCimekResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TUgyf_IDGySorIDkResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetUgyfelBankokResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TUgyfelOsszevonasResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TMultiResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TTransIDResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetUgyfelCimResponse))>  _
    Public Class TBaseResponse
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:L3sInterfaceSOAPServer_Common"),  _
     System.Serializable(),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetUgyfelcsoportResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetUgyfelResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetUgyfelBankResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TTransIDResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetUgyfelCimResponse))>  _
    Public Class TSingleResponse
        Inherits TBaseResponse
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Ugyfel"),  _
     System.Serializable()>  _
    Public Class TGetUgyfelBankResponse
        Inherits TSingleResponse
        
        ''' <summary>
        ''' TGetUgyfelBankResponse derives from TSingleResponse, which derives from TBaseResponse.
        ''' Both bases list it in SoapInclude, so it can travel where either base is declared. A new
        ''' response subclass has to be added to the SoapInclude list of every base it may be
        ''' declared as.
        ''' </summary>
        Private msgField As String
        
        ''' <summary>
        ''' Data stays Nothing when the response has no Data element.
        ''' </summary>
        Private dataField As TUgyfelBankRemotable
        
        '''<remarks/>
        Public Property Msg() As String
            Get
                ' Msg is declared on each single-record response class, not on TSingleResponse,
                ' which has no members. Code holding a TSingleResponse must cast to the concrete
                ' type to reach Msg or Data.
                Return Me.msgField
            End Get
            Set
                ' Msg is stored as given, and no meaning is attached to its text here.
                Me.msgField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Data() As TUgyfelBankRemotable
            Get
                ' Data returns the same TUgyfelBankRemotable instance on every call, so changes
                ' made through it change this response.
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Ugyfel"),  _
     System.Serializable()>  _
    Public Class TGetUgyfelCimResponse
        Inherits TSingleResponse
        
        ''' <summary>
        ''' The single-address response carries TUgyfelCimRemotable, the variant that also has Utca
        ''' and Megjegyzes, not the split-only type.
        ''' </summary>
        Private msgField As String
        
        ''' <summary>
        ''' Data is typed as TUgyfelCimRemotable, so the serializer expects that type for this
        ''' member.
        ''' </summary>
        Private dataField As TUgyfelCimRemotable
        
        '''<remarks/>
        Public Property Msg() As String
            Get
                ' Msg stays Nothing when the response carries no Msg element.
                Return Me.msgField
            End Get
            Set
                Me.msgField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Data() As TUgyfelCimRemotable
            Get
                Return Me.dataField
            End Get
            Set
                ' Assigning Data replaces the reference. The previously held address object is not
                ' changed.
                Me.dataField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Ugyfel"),  _
     System.Serializable()>  _
    Public Class TGetUgyfelResponse
        Inherits TSingleResponse
        
        ''' <summary>
        ''' Data is the whole customer record, including its nested arrays. Msg and Data are set
        ''' independently, so callers check both rather than inferring one from the other.
        ''' </summary>
        Private msgField As String
        
        ''' <summary>
        ''' Data holds the whole TUgyfelRemotable, so its Cimek, Bankok, Kontaktok and Ostermelo
        ''' travel nested inside this single response.
        ''' </summary>
        Private dataField As TUgyfelRemotable
        
        '''<remarks/>
        Public Property Msg() As String
            Get
                Return Me.msgField
            End Get
            Set
                Me.msgField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Data() As TUgyfelRemotable
            Get
                ' The getter returns the record object itself. Reading Data.Cimek then follows the
                ' shared-array rule of TUgyfelRemotable.
                Return Me.dataField
            End Get
            Set
                ' The setter stores the given record reference, not a copy.
                Me.dataField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Ugyfel"),  _
     System.Serializable()>  _
    Public Class TGetUgyfelcsoportResponse
        Inherits TSingleResponse
        
        ''' <summary>
        ''' Data is a TUgyfelcsoportRemotable. It shares the ID, Kod and Megn names with
        ''' TUgyfelRemotable, but the two types are not related.
        ''' </summary>
        Private msgField As String
        
        ''' <summary>
        ''' Data is typed as TUgyfelcsoportRemotable, which has only three string members.
        ''' </summary>
        Private dataField As TUgyfelcsoportRemotable
        
        '''<remarks/>
        Public Property Msg() As String
            Get
                Return Me.msgField
            End Get
            Set
                Me.msgField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Data() As TUgyfelcsoportRemotable
            Get
                ' Data may be Nothing, so test it before reading its properties.
                Return Me.dataField
            End Get
            Set
                ' Assigning Data replaces only the reference held by this response.
                Me.dataField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:L3sInterfaceSOAPServer_Common"),  _
     System.Serializable()>  _
    Public Class TTransIDResponse
        Inherits TSingleResponse
        
        ''' <summary>
        ''' TTransIDResponse uses the shared namespace, while the other Get responses shown use
        ''' urn:Remotable_Ugyfel. The namespace is part of the encoded type identity, so it cannot
        ''' be aligned with theirs without changing the message.
        ''' </summary>
        Private msgField As String
        
        ''' <summary>
        ''' Data holds a TTransIDRemotable, whose TransID and RecordCount are both strings.
        ''' </summary>
        Private dataField As TTransIDRemotable
        
        '''<remarks/>
        Public Property Msg() As String
            Get
                ' TBaseResponse lists fourteen types in SoapInclude, including this one, and
                ' TSingleResponse lists it again among its five. Those entries let the serializer
                ' recognise it under either declared base.
                Return Me.msgField
            End Get
            Set
                Me.msgField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Data() As TTransIDRemotable
            Get
                ' Data returns the stored TTransIDRemotable. When the element was absent it is
                ' Nothing, and reading Data.TransID would then throw NullReferenceException.
                Return Me.dataField
            End Get
            Set
                ' Unlike this class, the TMultiResponse subclasses declare no properties. An
                ' instance of one of them carries its type in the message and no member values.
                Me.dataField = value
            End Set
        End Property
    End Class
    
    ''''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:L3sInterfaceSOAPServer_Common"),  _
     System.Serializable(),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TIDkResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetUgyfelcsoportokResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetUgyfelekResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetUgyfelCimekResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TUgyf_IDGySorIDkResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetUgyfelBankokResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TUgyfelOsszevonasResponse))>  _
    Public Class TMultiResponse
        Inherits TBaseResponse
    End Class
    
    ''''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:L3sInterfaceSOAPServer_Common"),  _
     System.Serializable()>  _
    Public Class TIDkResponse
        Inherits TMultiResponse
    End Class
    
    ''''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Ugyfel"),  _
     System.Serializable()>  _
    Public Class TGetUgyfelcsoportokResponse
        Inherits TMultiResponse
    End Class
    
    ''''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Ugyfel"),  _
     System.Serializable()>  _
    Public Class TGetUgyfelekResponse
        Inherits TMultiResponse
    End Class
    
    ''''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Ugyfel"),  _
     System.Serializable()>  _
    Public Class TGetUgyfelCimekResponse
        Inherits TMultiResponse
    End Class
    
    ''''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Ugyfel"),  _
     System.Serializable()>  _
    Public Class TUgyf_IDGySorIDkResponse
        Inherits TMultiResponse
    End Class
    
    ''''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Ugyfel"),  _
     System.Serializable()>  _
    Public Class TGetUgyfelBankokResponse
        Inherits TMultiResponse
    End Class
    
    ''''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Ugyfel"),  _
     System.Serializable()>  _
    Public Class TUgyfelOsszevonasResponse
        Inherits TMultiResponse
    End Class
    
End Namespace
