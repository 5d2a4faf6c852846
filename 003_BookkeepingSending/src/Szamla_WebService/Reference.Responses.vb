' Holds the data classes that carry records and replies between this program's SOAP client and the
' service. Each class only stores values, and its accessors do nothing else. XmlSerializer in
' SOAP-encoded mode reads and writes them: each public read/write property becomes an element with
' the same name, matched case-sensitively, and each class becomes a type in the urn namespace
' named by its SoapType attribute. The record classes keep every scalar value as a String, so any
' parsing into numbers or other types happens in the code that reads them. Replies form a tree
' under TBaseResponse: single replies under TSingleResponse pair Msg with one record, and list
' replies sit under TMultiResponse. The SoapInclude lists on these bases and on TIDRemotable tell
' the serializer which derived classes may appear where a base is declared, so a reply declared as
' a base can still come back as its concrete class.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Szamla_WebService
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Szamla"),  _
     System.SerializableAttribute()>  _
    Partial Public Class TEgyediGaltenoBizonylatRemotable
        
        ''' <summary>
        ''' Holds one record of the kind carried by TGetEgyediGaltenoBizonylatResponse.Data and, as
        ''' array elements, by TGetEgyediGaltenoBizonylatokResponse.Data. XmlSerializer skips
        ''' private fields, so the element names in a SOAP message come from the public properties
        ''' below and these backing fields never appear there. The fields do matter to the runtime
        ''' serialization that the Serializable attribute enables, which records them by field name.
        ''' Renaming one changes that stored form even though the SOAP form stays the same.
        ''' </summary>
        Private idField As String
        
        Private ugyf_IDField As String
        
        Private hivszamField As String
        
        Private keltField As String
        
        Private esedField As String
        
        Private bruttoField As String
        
        Private dev_Brutto1Field As String
        
        Private dev_Kod1Field As String
        
        Private szovegField As String
        
        Private eMinosit1Field As String
        
        Private eMinosit2Field As String
        
        '''<remarks/>
        Public Property ID() As String
            Get
                ' Returns Nothing until the serializer fills it from an ID element or a caller
                ' assigns it, because the field has no initializer. A reply with no ID element
                ' therefore leaves this Nothing rather than an empty string, and a check such as
                ' String.IsNullOrEmpty covers both cases.
                Return Me.idField
            End Get
            Set
                ' Stores the value exactly as given, with no trimming or format check, so leading
                ' zeros and spaces survive. "007" and "7" are different IDs when compared with =,
                ' and sorting IDs as text puts "10" before "9".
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
        Public Property Hivszam() As String
            Get
                ' Spelled Hivszam with a capital H here, while TBizonylatFejRemotable uses
                ' hivszam. XML element names are matched case-sensitively, so each property has to
                ' keep its own type's exact spelling. Renaming this one to the lower-case form
                ' would leave it unfilled, because the serializer ignores elements that have no
                ' matching property.
                Return Me.hivszamField
            End Get
            Set
                Me.hivszamField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Kelt() As String
            Get
                Return Me.keltField
            End Get
            Set
                Me.keltField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Esed() As String
            Get
                ' Esed is ordinary text, so sorting records by it with String.Compare or the <
                ' operator orders them character by character. Any other ordering needs the caller
                ' to parse the values first, using whatever format the service sends.
                Return Me.esedField
            End Get
            Set
                Me.esedField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Brutto() As String
            Get
                ' Turning this text into a number is the caller's task, and the culture decides
                ' the outcome. Decimal.Parse("1234,50", CultureInfo.InvariantCulture) gives 123450
                ' because the invariant culture reads the comma as a group separator, while a
                ' culture that writes a decimal comma gives 1234.5. Parsing with an explicit
                ' culture that matches the incoming text keeps the result from changing with the
                ' machine's regional settings.
                Return Me.bruttoField
            End Get
            Set
                Me.bruttoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Dev_Brutto1() As String
            Get
                ' Dev_Brutto1 and Dev_Kod1 are stored independently, and nothing here checks that
                ' one is filled when the other is. Code that reads the amount should not assume
                ' the code beside it is present, or the reverse.
                Return Me.dev_Brutto1Field
            End Get
            Set
                Me.dev_Brutto1Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Dev_Kod1() As String
            Get
                Return Me.dev_Kod1Field
            End Get
            Set
                Me.dev_Kod1Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Szoveg() As String
            Get
                Return Me.szovegField
            End Get
            Set
                Me.szovegField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property EMinosit1() As String
            Get
                ' EMinosit1 and EMinosit2 are set independently. A value in EMinosit2 says nothing
                ' about EMinosit1, which may still be Nothing.
                Return Me.eMinosit1Field
            End Get
            Set
                Me.eMinosit1Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property EMinosit2() As String
            Get
                Return Me.eMinosit2Field
            End Get
            Set
                Me.eMinosit2Field = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Szamla"),  _
     System.SerializableAttribute()>  _
    Partial Public Class TBizonylatFejRemotable
        
        ''' <summary>
        ''' Holds the record carried by the four single Fej replies and by each element of
        ''' TGetKifutottListaResponse.Data, so a change to one of its properties reaches all five
        ''' replies at once. Unlike the other record classes, its properties use lower-case names,
        ''' which the serializer matches exactly against incoming elements. XmlSerializer ignores
        ''' any element that has no property of the same name, so a value survives deserialization
        ''' only if such a property exists.
        ''' </summary>
        Private idField As String
        
        ''' <summary>
        ''' ugyf_id here and Ugyf_ID on TEgyediGaltenoBizonylatRemotable and
        ''' TBizonylatCsatolmanyRemotable are separate properties on unrelated types. There is no
        ''' common base, so carrying a value from one to another is a property-by-property copy.
        ''' </summary>
        Private ugyf_idField As String
        
        Private ucim_gysorField As String
        
        Private ubank_gysorField As String
        
        Private scim_gysorField As String
        
        Private sbank_gysorField As String
        
        Private iktip_kodField As String
        
        Private ikt_t_kodField As String
        
        Private fkisz_idField As String
        
        Private jell_kodField As String
        
        Private svField As String
        
        Private hivszamField As String
        
        Private bizszamField As String
        
        Private teljField As String
        
        Private kdatField As String
        
        Private keltField As String
        
        Private beerkField As String
        
        Private igdatField As String
        
        Private kamdatField As String
        
        Private afabkdatField As String
        
        Private afabdatField As String
        
        Private afavdatField As String
        
        Private afabevField As String
        
        Private fmod_kodField As String
        
        ''' <summary>
        ''' Like every other member here, brutto and the dev_brutto fields are Strings. The culture
        ''' note on TEgyediGaltenoBizonylatRemotable applies when turning them into numbers.
        ''' </summary>
        Private bruttoField As String
        
        Private dev_kod1Field As String
        
        Private dev_brutto1Field As String
        
        Private dev_kod2Field As String
        
        Private dev_brutto2Field As String
        
        Private kamatField As String
        
        Private pozicioField As String
        
        Private egyeb1Field As String
        
        Private egyeb2Field As String
        
        Private egyeb3Field As String
        
        Private szamla_tipField As String
        
        Private artip_kodField As String
        
        Private stipField As String
        
        Private itipField As String
        
        Private masolatField As String
        
        Private sz_nyelvField As String
        
        Private sz_devszorzoField As String
        
        Private g_visszaField As String
        
        Private szlevelszamField As String
        
        Private arfField As String
        
        Private esedField As String
        
        Private biztipField As String
        
        Private ervField As String
        
        Private igazField As String
        
        Private l3s_statField As String
        
        Private bef_zonField As String
        
        Private pbizkapcsField As String
        
        Private csomagField As String
        
        Private afa_devszorzoField As String
        
        Private barfdattipField As String
        
        Private barfdatField As String
        
        Private vonalkodField As String
        
        Private storno_idField As String
        
        Private ltipField As String
        
        Private kataField As String
        
        Private ktrk_kodField As String
        
        Private gyujtoszamlaField As String
        
        Private eredeti_bizszamField As String
        
        '''<remarks/>
        Public Property id() As String
            Get
                ' Held as text, so matching it against ugyf_id, storno_id or an ID on another
                ' class is a string comparison in which "12" and " 12" differ. Convert both sides
                ' first if numeric equality is meant.
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ugyf_id() As String
            Get
                Return Me.ugyf_idField
            End Get
            Set
                Me.ugyf_idField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ucim_gysor() As String
            Get
                Return Me.ucim_gysorField
            End Get
            Set
                Me.ucim_gysorField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ubank_gysor() As String
            Get
                Return Me.ubank_gysorField
            End Get
            Set
                Me.ubank_gysorField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property scim_gysor() As String
            Get
                Return Me.scim_gysorField
            End Get
            Set
                Me.scim_gysorField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property sbank_gysor() As String
            Get
                Return Me.sbank_gysorField
            End Get
            Set
                Me.sbank_gysorField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property iktip_kod() As String
            Get
                ' iktip_kod and ikt_t_kod have capitalised twins, Iktip_Kod and Ikt_T_Kod, on
                ' TBizonylatIDRemotable, and fkisz_id matches Fkisz_id there except for case. Each
                ' spelling belongs to its own SOAP type, so making the names uniform across the
                ' two classes would stop one of them being filled. Values move between them only
                ' by assigning each property by hand.
                Return Me.iktip_kodField
            End Get
            Set
                Me.iktip_kodField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ikt_t_kod() As String
            Get
                Return Me.ikt_t_kodField
            End Get
            Set
                Me.ikt_t_kodField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property fkisz_id() As String
            Get
                Return Me.fkisz_idField
            End Get
            Set
                Me.fkisz_idField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property jell_kod() As String
            Get
                Return Me.jell_kodField
            End Get
            Set
                Me.jell_kodField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property sv() As String
            Get
                Return Me.svField
            End Get
            Set
                Me.svField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property hivszam() As String
            Get
                Return Me.hivszamField
            End Get
            Set
                Me.hivszamField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property bizszam() As String
            Get
                ' bizszam and eredeti_bizszam are separate Strings, and the class never relates
                ' them. Finding the record that eredeti_bizszam names is a lookup the caller
                ' makes, for example an exact string match against bizszam on other records.
                Return Me.bizszamField
            End Get
            Set
                Me.bizszamField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property telj() As String
            Get
                Return Me.teljField
            End Get
            Set
                Me.teljField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property kdat() As String
            Get
                Return Me.kdatField
            End Get
            Set
                Me.kdatField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property kelt() As String
            Get
                Return Me.keltField
            End Get
            Set
                Me.keltField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property beerk() As String
            Get
                Return Me.beerkField
            End Get
            Set
                Me.beerkField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property igdat() As String
            Get
                Return Me.igdatField
            End Get
            Set
                Me.igdatField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property kamdat() As String
            Get
                Return Me.kamdatField
            End Get
            Set
                Me.kamdatField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property afabkdat() As String
            Get
                Return Me.afabkdatField
            End Get
            Set
                Me.afabkdatField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property afabdat() As String
            Get
                Return Me.afabdatField
            End Get
            Set
                Me.afabdatField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property afavdat() As String
            Get
                Return Me.afavdatField
            End Get
            Set
                Me.afavdatField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property afabev() As String
            Get
                Return Me.afabevField
            End Get
            Set
                Me.afabevField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property fmod_kod() As String
            Get
                Return Me.fmod_kodField
            End Get
            Set
                Me.fmod_kodField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property brutto() As String
            Get
                Return Me.bruttoField
            End Get
            Set
                Me.bruttoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property dev_kod1() As String
            Get
                Return Me.dev_kod1Field
            End Get
            Set
                Me.dev_kod1Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property dev_brutto1() As String
            Get
                Return Me.dev_brutto1Field
            End Get
            Set
                Me.dev_brutto1Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property dev_kod2() As String
            Get
                ' dev_kod2 and dev_brutto2 sit beside dev_kod1 and dev_brutto1, and each of the
                ' four Strings may be Nothing on its own. Code that totals or displays them has to
                ' check every member it uses rather than only the first of a pair.
                Return Me.dev_kod2Field
            End Get
            Set
                Me.dev_kod2Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property dev_brutto2() As String
            Get
                Return Me.dev_brutto2Field
            End Get
            Set
                Me.dev_brutto2Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property kamat() As String
            Get
                Return Me.kamatField
            End Get
            Set
                Me.kamatField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property pozicio() As String
            Get
                Return Me.pozicioField
            End Get
            Set
                Me.pozicioField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property egyeb1() As String
            Get
                ' egyeb1, egyeb2 and egyeb3 are three unrelated Strings with no ordering rule. A
                ' value in egyeb3 does not imply that egyeb1 or egyeb2 is filled.
                Return Me.egyeb1Field
            End Get
            Set
                Me.egyeb1Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property egyeb2() As String
            Get
                Return Me.egyeb2Field
            End Get
            Set
                Me.egyeb2Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property egyeb3() As String
            Get
                Return Me.egyeb3Field
            End Get
            Set
                Me.egyeb3Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property szamla_tip() As String
            Get
                ' szamla_tip, artip_kod, stip, itip, biztip and ltip are separate String members,
                ' and none is checked against a fixed set of values here. An unexpected code
                ' therefore arrives intact. A Select Case over one of them needs a Case Else, or
                ' an unknown value matches no branch and nothing runs for it.
                Return Me.szamla_tipField
            End Get
            Set
                Me.szamla_tipField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property artip_kod() As String
            Get
                Return Me.artip_kodField
            End Get
            Set
                Me.artip_kodField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property stip() As String
            Get
                Return Me.stipField
            End Get
            Set
                Me.stipField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property itip() As String
            Get
                Return Me.itipField
            End Get
            Set
                Me.itipField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property masolat() As String
            Get
                Return Me.masolatField
            End Get
            Set
                Me.masolatField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property sz_nyelv() As String
            Get
                Return Me.sz_nyelvField
            End Get
            Set
                Me.sz_nyelvField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property sz_devszorzo() As String
            Get
                ' If a caller treats sz_devszorzo, afa_devszorzo or arf as numbers, the culture
                ' issue shown on TEgyediGaltenoBizonylatRemotable.Brutto applies to them too,
                ' since they are kept as raw text just like brutto.
                Return Me.sz_devszorzoField
            End Get
            Set
                Me.sz_devszorzoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property g_vissza() As String
            Get
                Return Me.g_visszaField
            End Get
            Set
                Me.g_visszaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property szlevelszam() As String
            Get
                Return Me.szlevelszamField
            End Get
            Set
                Me.szlevelszamField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property arf() As String
            Get
                Return Me.arfField
            End Get
            Set
                Me.arfField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property esed() As String
            Get
                Return Me.esedField
            End Get
            Set
                Me.esedField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property biztip() As String
            Get
                Return Me.biztipField
            End Get
            Set
                Me.biztipField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property erv() As String
            Get
                Return Me.ervField
            End Get
            Set
                Me.ervField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property igaz() As String
            Get
                Return Me.igazField
            End Get
            Set
                Me.igazField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property l3s_stat() As String
            Get
                Return Me.l3s_statField
            End Get
            Set
                Me.l3s_statField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property bef_zon() As String
            Get
                Return Me.bef_zonField
            End Get
            Set
                Me.bef_zonField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property pbizkapcs() As String
            Get
                Return Me.pbizkapcsField
            End Get
            Set
                Me.pbizkapcsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property csomag() As String
            Get
                Return Me.csomagField
            End Get
            Set
                Me.csomagField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property afa_devszorzo() As String
            Get
                Return Me.afa_devszorzoField
            End Get
            Set
                Me.afa_devszorzoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property barfdattip() As String
            Get
                Return Me.barfdattipField
            End Get
            Set
                Me.barfdattipField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property barfdat() As String
            Get
                Return Me.barfdatField
            End Get
            Set
                Me.barfdatField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property vonalkod() As String
            Get
                ' Lower-case vonalkod here and Vonalkod on TBizonylatCsatolmanyRemotable are
                ' distinct properties on unrelated types, each tied by its exact spelling to its
                ' own element. The same holds for telj and Telj, kelt and Kelt, esed and Esed, and
                ' beerk and Beerk.
                Return Me.vonalkodField
            End Get
            Set
                Me.vonalkodField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property storno_id() As String
            Get
                ' storno_id is stored apart from id, and nothing links them here. Tying a record
                ' to the one this member names requires the caller to find a record whose id
                ' equals it, comparing as text unless both sides are converted.
                Return Me.storno_idField
            End Get
            Set
                Me.storno_idField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ltip() As String
            Get
                Return Me.ltipField
            End Get
            Set
                Me.ltipField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property kata() As String
            Get
                Return Me.kataField
            End Get
            Set
                Me.kataField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ktrk_kod() As String
            Get
                Return Me.ktrk_kodField
            End Get
            Set
                Me.ktrk_kodField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property gyujtoszamla() As String
            Get
                Return Me.gyujtoszamlaField
            End Get
            Set
                Me.gyujtoszamlaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property eredeti_bizszam() As String
            Get
                ' Adding a member to this class only helps if the service sends an element with
                ' exactly that name, because the serializer fills properties by matching names.
                Return Me.eredeti_bizszamField
            End Get
            Set
                Me.eredeti_bizszamField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Szamla"),  _
     System.SerializableAttribute()>  _
    Partial Public Class TBizonylatIDRemotable
        
        ''' <summary>
        ''' Holds a small set of identifying Strings for one record, kept apart from
        ''' TBizonylatFejRemotable even where member names overlap. Neither class has a member that
        ''' builds the other, so a caller holding one must copy the shared members one at a time if
        ''' it needs the other.
        ''' </summary>
        Private idField As String
        
        Private fkisz_idField As String
        
        Private iktip_KodField As String
        
        Private ikt_T_KodField As String
        
        Private ervField As String
        
        Private iktatoszamField As String
        
        Private hivszamField As String
        
        Private bizszamField As String
        
        Private igazField As String
        
        '''<remarks/>
        Public Property ID() As String
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Fkisz_id() As String
            Get
                Return Me.fkisz_idField
            End Get
            Set
                Me.fkisz_idField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Iktip_Kod() As String
            Get
                Return Me.iktip_KodField
            End Get
            Set
                Me.iktip_KodField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Ikt_T_Kod() As String
            Get
                Return Me.ikt_T_KodField
            End Get
            Set
                Me.ikt_T_KodField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Erv() As String
            Get
                Return Me.ervField
            End Get
            Set
                Me.ervField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Iktatoszam() As String
            Get
                ' ID and Iktatoszam are independent members, and neither is computed from the
                ' other here. A lookup by either must read the matching property.
                Return Me.iktatoszamField
            End Get
            Set
                Me.iktatoszamField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Hivszam() As String
            Get
                Return Me.hivszamField
            End Get
            Set
                Me.hivszamField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Bizszam() As String
            Get
                Return Me.bizszamField
            End Get
            Set
                Me.bizszamField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Igaz() As String
            Get
                Return Me.igazField
            End Get
            Set
                Me.igazField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Szamla"),  _
     System.SerializableAttribute()>  _
    Partial Public Class TBizonylatCsatolmanyRemotable
        
        ''' <summary>
        ''' Holds one record returned in TGetBizonylatCsatolmanyResponse.Data. It repeats several
        ''' members of the other record classes, such as Hivszam, Bizszam, Brutto and Dev_Kod1, but
        ''' shares no base with them. A routine that reads those values from any record type needs
        ''' one overload per class, or it takes the Strings as parameters.
        ''' </summary>
        Private idField As String
        
        Private fajlField As String
        
        Private pU_Biz_IDField As String
        
        Private tipusField As String
        
        Private teljField As String
        
        Private hivszamField As String
        
        Private bizszamField As String
        
        Private ugyf_IDField As String
        
        Private bruttoField As String
        
        Private dev_Kod1Field As String
        
        Private vonalkodField As String
        
        Private esedField As String
        
        Private keltField As String
        
        Private allapotField As String
        
        Private megjField As String
        
        ''' <summary>
        ''' Minosit1 to Minosit6 are six independent Strings, and no ordering or filling rule among
        ''' them is kept. TEgyediGaltenoBizonylatRemotable has only two such fields, named
        ''' EMinosit1 and EMinosit2, so values do not map one-to-one between the types.
        ''' </summary>
        Private minosit1Field As String
        
        Private minosit2Field As String
        
        Private minosit3Field As String
        
        Private minosit4Field As String
        
        Private minosit5Field As String
        
        Private minosit6Field As String
        
        Private beerkField As String
        
        '''<remarks/>
        Public Property ID() As String
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Fajl() As String
            Get
                ' Fajl keeps whatever text arrives as one String, held in memory with the rest of
                ' the record once the reply is read. A large value therefore costs memory for as
                ' long as the response object is referenced.
                Return Me.fajlField
            End Get
            Set
                Me.fajlField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PU_Biz_ID() As String
            Get
                ' PU_Biz_ID is stored apart from ID, and nothing here ties it to a
                ' TBizonylatFejRemotable id. Matching the two is an exact string comparison made
                ' by the caller.
                Return Me.pU_Biz_IDField
            End Get
            Set
                Me.pU_Biz_IDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Tipus() As String
            Get
                Return Me.tipusField
            End Get
            Set
                Me.tipusField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Telj() As String
            Get
                Return Me.teljField
            End Get
            Set
                Me.teljField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Hivszam() As String
            Get
                Return Me.hivszamField
            End Get
            Set
                Me.hivszamField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Bizszam() As String
            Get
                Return Me.bizszamField
            End Get
            Set
                Me.bizszamField = value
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
        Public Property Brutto() As String
            Get
                ' Brutto here needs the same culture-aware parsing as Brutto on
                ' TEgyediGaltenoBizonylatRemotable. Because the two classes are unrelated, a
                ' shared parsing helper should take the String itself rather than either record.
                Return Me.bruttoField
            End Get
            Set
                Me.bruttoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Dev_Kod1() As String
            Get
                Return Me.dev_Kod1Field
            End Get
            Set
                Me.dev_Kod1Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Vonalkod() As String
            Get
                Return Me.vonalkodField
            End Get
            Set
                Me.vonalkodField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Esed() As String
            Get
                Return Me.esedField
            End Get
            Set
                Me.esedField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Kelt() As String
            Get
                Return Me.keltField
            End Get
            Set
                Me.keltField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Allapot() As String
            Get
                ' Allapot is kept as received. Under VB's default Option Compare Binary, = treats
                ' "A" and "a" as different, so a branch written for one spelling misses the other
                ' unless the caller normalises case first.
                Return Me.allapotField
            End Get
            Set
                Me.allapotField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Megj() As String
            Get
                Return Me.megjField
            End Get
            Set
                Me.megjField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Minosit1() As String
            Get
                Return Me.minosit1Field
            End Get
            Set
                Me.minosit1Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Minosit2() As String
            Get
                Return Me.minosit2Field
            End Get
            Set
                Me.minosit2Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Minosit3() As String
            Get
                Return Me.minosit3Field
            End Get
            Set
                Me.minosit3Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Minosit4() As String
            Get
                Return Me.minosit4Field
            End Get
            Set
                Me.minosit4Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Minosit5() As String
            Get
                Return Me.minosit5Field
            End Get
            Set
                Me.minosit5Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Minosit6() As String
            Get
                Return Me.minosit6Field
            End Get
            Set
                Me.minosit6Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Beerk() As String
            Get
                Return Me.beerkField
            End Get
            Set
                Me.beerkField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TPDFVevoBizonylatRemotable)),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:L3sInterfaceSOAPServer_Common"),  _
     System.SerializableAttribute()>  _
    Partial Public Class TIDRemotable
        
        ''' <summary>
        ''' Base of TPDFVevoBizonylatRemotable. Its SoapInclude attribute lets the serializer write
        ''' or read a TPDFVevoBizonylatRemotable wherever a TIDRemotable is declared, choosing the
        ''' class from the xsi:type carried in the message. This class is typed in
        ''' urn:L3sInterfaceSOAPServer_Common and its subclass in urn:Remotable_Szamla, and each
        ''' qualified type name must match the service's, so moving either class to the other
        ''' namespace would break that match.
        ''' </summary>
        Private idField As String
        
        '''<remarks/>
        Public Property ID() As String
            Get
                Return Me.idField
            End Get
            Set
                ' TPDFVevoBizonylatRemotable has no ID of its own, so assigning ID on a PDF record
                ' stores the value in this field. A TIDRemotable reference and a
                ' TPDFVevoBizonylatRemotable reference to the same object read the same ID.
                Me.idField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Szamla"),  _
     System.SerializableAttribute()>  _
    Partial Public Class TPDFVevoBizonylatRemotable
        Inherits [BookkeepingSending].Szamla_WebService.TIDRemotable
        
        ''' <summary>
        ''' Adds one String to the inherited ID and keeps it exactly as it arrived; nothing here
        ''' turns it into bytes. A caller decoding with Convert.FromBase64String gets a zero-length
        ''' array for an empty string, an ArgumentNullException for Nothing and a FormatException
        ''' for malformed text. Those cases surface only at that call.
        ''' </summary>
        Private pDF_Base64Field As String
        
        '''<remarks/>
        Public Property PDF_Base64() As String
            Get
                ' Returns the stored String object itself, so a large value is not copied on each
                ' read. Strings are immutable, so sharing it cannot alter what this record holds.
                Return Me.pDF_Base64Field
            End Get
            Set
                Me.pDF_Base64Field = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:L3sInterfaceSOAPServer_Common"),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TMultiResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TInsertBizonylatResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TBizonylatSztornoResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetBizonylatCsatolmanyokResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetVevoiBizonylatFejekResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetSzallitoiBizonylatFejekResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetBankBizonylatFejekResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetPenztarBizonylatFejekResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetNyitottListaResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetKifutottListaResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetEgyediGaltenoBizonylatokResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TIDkResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TSingleResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetVevoiBizonylatFejResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetSzallitoiBizonylatFejResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetBankBizonylatFejResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetPenztarBizonylatFejResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetEgyediGaltenoBizonylatResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TTransIDResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetBizonylatCsatolmanyResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TPDFVevoBizonylatResponse)),  _
     System.SerializableAttribute()>  _
    Partial Public Class TBaseResponse
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:L3sInterfaceSOAPServer_Common"),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetVevoiBizonylatFejResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetSzallitoiBizonylatFejResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetBankBizonylatFejResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetPenztarBizonylatFejResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetEgyediGaltenoBizonylatResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TTransIDResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetBizonylatCsatolmanyResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TPDFVevoBizonylatResponse)),  _
     System.SerializableAttribute()>  _
    Partial Public Class TSingleResponse
        Inherits [BookkeepingSending].Szamla_WebService.TBaseResponse
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Szamla"),  _
     System.SerializableAttribute()>  _
    Partial Public Class TGetEgyediGaltenoBizonylatResponse
        Inherits [BookkeepingSending].Szamla_WebService.TSingleResponse
        
        ''' <summary>
        ''' Msg and Data are declared on this concrete class, not on TSingleResponse or
        ''' TBaseResponse. Code holding a base reference has to test the concrete type, for example
        ''' TypeOf r Is TGetEgyediGaltenoBizonylatResponse, and cast with DirectCast before reading
        ''' either property. The SoapInclude lists on those two bases are what let the serializer
        ''' produce this class when a reply is declared as one of them.
        ''' </summary>
        Private msgField As String
        
        ''' <summary>
        ''' An absent Data element leaves this Nothing, so reading Data.ID or any other member
        ''' without a null check throws NullReferenceException.
        ''' </summary>
        Private dataField As TEgyediGaltenoBizonylatRemotable
        
        '''<remarks/>
        Public Property Msg() As String
            Get
                ' Msg is independent of Data: setting one never changes the other, and no code
                ' here derives either from the other. Any meaning given to an empty or filled Msg
                ' comes from the caller.
                Return Me.msgField
            End Get
            Set
                Me.msgField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Data() As TEgyediGaltenoBizonylatRemotable
            Get
                ' Shares its record type with the list reply, so a routine written for
                ' TEgyediGaltenoBizonylatRemotable serves both this Data and each element of
                ' TGetEgyediGaltenoBizonylatokResponse.Data.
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
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Szamla"),  _
     System.SerializableAttribute()>  _
    Partial Public Class TPDFVevoBizonylatResponse
        Inherits [BookkeepingSending].Szamla_WebService.TSingleResponse
        
        ''' <summary>
        ''' Has the same Msg and Data pair as the other single replies, but Data is typed as the
        ''' subclass TPDFVevoBizonylatRemotable. Both the inherited ID and PDF_Base64 are therefore
        ''' reachable from Data without a cast.
        ''' </summary>
        Private msgField As String
        
        Private dataField As TPDFVevoBizonylatRemotable
        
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
        Public Property Data() As TPDFVevoBizonylatRemotable
            Get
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
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Szamla"),  _
     System.SerializableAttribute()>  _
    Partial Public Class TGetPenztarBizonylatFejResponse
        Inherits [BookkeepingSending].Szamla_WebService.TSingleResponse
        
        ''' <summary>
        ''' This class and the next three, for Bank, Szallitoi and Vevoi, have identical members: a
        ''' Msg plus one TBizonylatFejRemotable. No common base declares those members, so a helper
        ''' meant to serve all four can take the TBizonylatFejRemotable and the message as
        ''' parameters instead of a shared response type.
        ''' </summary>
        Private msgField As String
        
        ''' <summary>
        ''' Data returns the record by reference. Changing a property through it changes the object
        ''' this response holds, and every other variable pointing at the same record sees the
        ''' change.
        ''' </summary>
        Private dataField As TBizonylatFejRemotable
        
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
        Public Property Data() As TBizonylatFejRemotable
            Get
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
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Szamla"),  _
     System.SerializableAttribute()>  _
    Partial Public Class TGetBankBizonylatFejResponse
        Inherits [BookkeepingSending].Szamla_WebService.TSingleResponse
        
        ''' <summary>
        ''' This is a separate class from TGetPenztarBizonylatFejResponse despite identical members.
        ''' TypeOf r Is TGetPenztarBizonylatFejResponse is False for an instance of this class, so
        ''' branching code must name each reply type it accepts.
        ''' </summary>
        Private msgField As String
        
        Private dataField As TBizonylatFejRemotable
        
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
        Public Property Data() As TBizonylatFejRemotable
            Get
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
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Szamla"),  _
     System.SerializableAttribute()>  _
    Partial Public Class TGetSzallitoiBizonylatFejResponse
        Inherits [BookkeepingSending].Szamla_WebService.TSingleResponse
        
        ''' <summary>
        ''' Serialized under its own type name in urn:Remotable_Szamla. Replacing it with one of its
        ''' identically shaped siblings would change the type name written and expected on the wire,
        ''' so the classes cannot be merged without breaking that match.
        ''' </summary>
        Private msgField As String
        
        Private dataField As TBizonylatFejRemotable
        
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
        Public Property Data() As TBizonylatFejRemotable
            Get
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
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Szamla"),  _
     System.SerializableAttribute()>  _
    Partial Public Class TGetVevoiBizonylatFejResponse
        Inherits [BookkeepingSending].Szamla_WebService.TSingleResponse
        
        ''' <summary>
        ''' Like the other three Fej replies, it is listed in the SoapInclude attributes of both
        ''' TSingleResponse and TBaseResponse. That lets a reply declared as either base be read as
        ''' this class.
        ''' </summary>
        Private msgField As String
        
        Private dataField As TBizonylatFejRemotable
        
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
        Public Property Data() As TBizonylatFejRemotable
            Get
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
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Szamla"),  _
     System.SerializableAttribute()>  _
    Partial Public Class TGetBizonylatCsatolmanyResponse
        Inherits [BookkeepingSending].Szamla_WebService.TSingleResponse
        
        ''' <summary>
        ''' Pairs Msg with one TBizonylatCsatolmanyRemotable. Its list counterpart,
        ''' TGetBizonylatCsatolmanyokResponse, derives from TMultiResponse instead, so a TypeOf test
        ''' for one of them never matches the other.
        ''' </summary>
        Private msgField As String
        
        Private dataField As TBizonylatCsatolmanyRemotable
        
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
        Public Property Data() As TBizonylatCsatolmanyRemotable
            Get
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
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:L3sInterfaceSOAPServer_Common"),  _
     System.SerializableAttribute()>  _
    Partial Public Class TTransIDResponse
        Inherits [BookkeepingSending].Szamla_WebService.TSingleResponse
        
        ''' <summary>
        ''' Unlike the other single replies, this class is typed in
        ''' urn:L3sInterfaceSOAPServer_Common, the namespace of TBaseResponse, TSingleResponse and
        ''' TMultiResponse. Its qualified SOAP type name carries that namespace and must stay there
        ''' to match replies from the service.
        ''' </summary>
        Private msgField As String
        
        ''' <summary>
        ''' An absent element leaves this Nothing, so it needs the same null check as Data on the
        ''' other single replies before any member of the TTransIDRemotable is read.
        ''' </summary>
        Private dataField As TTransIDRemotable
        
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
        Public Property Data() As TTransIDRemotable
            Get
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
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:L3sInterfaceSOAPServer_Common"),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TInsertBizonylatResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TBizonylatSztornoResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetBizonylatCsatolmanyokResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetVevoiBizonylatFejekResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetSzallitoiBizonylatFejekResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetBankBizonylatFejekResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetPenztarBizonylatFejekResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetNyitottListaResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetKifutottListaResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetEgyediGaltenoBizonylatokResponse)),  _
     System.SerializableAttribute()>  _
    Partial Public Class TMultiResponse
        Inherits [BookkeepingSending].Szamla_WebService.TBaseResponse
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Szamla"),  _
     System.SerializableAttribute()>  _
    Partial Public Class TGetEgyediGaltenoBizonylatokResponse
        Inherits [BookkeepingSending].Szamla_WebService.TMultiResponse
        
        ''' <summary>
        ''' This is the list counterpart of TGetEgyediGaltenoBizonylatResponse. It derives from
        ''' TMultiResponse instead of TSingleResponse, so code written for one cannot take the
        ''' other. Data is an array: a missing element leaves it Nothing, while an empty one gives a
        ''' zero-length array. Both cases need handling before indexing or looping.
        ''' </summary>
        Private msgField As String
        
        ''' <summary>
        ''' This class is listed in the SoapInclude attributes of both TMultiResponse and
        ''' TBaseResponse, which lets the serializer hand it back for a reply declared as either
        ''' base. Each element of the array is a TEgyediGaltenoBizonylatRemotable with the same
        ''' all-String members as the single reply's Data.
        ''' </summary>
        Private dataField() As TEgyediGaltenoBizonylatRemotable
        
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
        Public Property Data() As TEgyediGaltenoBizonylatRemotable()
            Get
                ' Returns the stored array itself, not a copy. Assigning to an element or to one
                ' of its properties, such as Data(0).Brutto, changes what this response holds.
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
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Szamla"),  _
     System.SerializableAttribute()>  _
    Partial Public Class TGetKifutottListaResponse
        Inherits [BookkeepingSending].Szamla_WebService.TMultiResponse
        
        ''' <summary>
        ''' Carries TBizonylatFejRemotable records, the same record type as the four single Fej
        ''' replies, so code written for one such record can run per element. With three elements,
        ''' Data.Length is 3 and the valid indexes are 0 to 2. With a zero-length array, For i = 0
        ''' To Data.Length - 1 runs from 0 to -1 and does no passes. If Data is Nothing, reading
        ''' Data.Length throws.
        ''' </summary>
        Private msgField As String
        
        Private dataField() As TBizonylatFejRemotable
        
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
        Public Property Data() As TBizonylatFejRemotable()
            Get
                Return Me.dataField
            End Get
            Set
                ' Accepts any array without checking, including Nothing or one whose elements are
                ' Nothing, so those checks belong where the array is read.
                Me.dataField = value
            End Set
        End Property
    End Class
    ''''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Szamla"),  _
     System.SerializableAttribute()>  _
    Partial Public Class TInsertBizonylatResponse
        Inherits [BookkeepingSending].Szamla_WebService.TMultiResponse
    End Class
    
    ''''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Szamla"),  _
     System.SerializableAttribute()>  _
    Partial Public Class TBizonylatSztornoResponse
        Inherits [BookkeepingSending].Szamla_WebService.TMultiResponse
    End Class
    
    ''''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Szamla"),  _
     System.SerializableAttribute()>  _
    Partial Public Class TGetBizonylatCsatolmanyokResponse
        Inherits [BookkeepingSending].Szamla_WebService.TMultiResponse
    End Class
    
    ''''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Szamla"),  _
     System.SerializableAttribute()>  _
    Partial Public Class TGetVevoiBizonylatFejekResponse
        Inherits [BookkeepingSending].Szamla_WebService.TMultiResponse
    End Class
    
    ''''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Szamla"),  _
     System.SerializableAttribute()>  _
    Partial Public Class TGetSzallitoiBizonylatFejekResponse
        Inherits [BookkeepingSending].Szamla_WebService.TMultiResponse
    End Class
    
    ''''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Szamla"),  _
     System.SerializableAttribute()>  _
    Partial Public Class TGetBankBizonylatFejekResponse
        Inherits [BookkeepingSending].Szamla_WebService.TMultiResponse
    End Class
    
    ''''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Szamla"),  _
     System.SerializableAttribute()>  _
    Partial Public Class TGetPenztarBizonylatFejekResponse
        Inherits [BookkeepingSending].Szamla_WebService.TMultiResponse
    End Class
    
    ''''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Szamla"),  _
     System.SerializableAttribute()>  _
    Partial Public Class TGetNyitottListaResponse
        Inherits [BookkeepingSending].Szamla_WebService.TMultiResponse
    End Class
    
    ''''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:L3sInterfaceSOAPServer_Common"),  _
     System.SerializableAttribute()>  _
    Partial Public Class TIDkResponse
        Inherits [BookkeepingSending].Szamla_WebService.TMultiResponse
    End Class
End Namespace
