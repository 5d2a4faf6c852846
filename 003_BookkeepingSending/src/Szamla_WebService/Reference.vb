Option Strict On
Option Explicit On


Namespace Szamla_WebService
    
    ''' <summary>
    ''' Every class in this file is a plain holder of String properties. The property names become
    ''' the XML element names because no SoapElement attribute renames them, and the class names
    ''' become the XML type names. Renaming either one breaks the exchange with the service, and so
    ''' does changing a SoapType namespace. Serializable lets runtime serialization copy these
    ''' objects through their private fields, so field names matter there as well. The debugger
    ''' steps over these accessors. Under Option Strict On, numbers and dates must be converted to
    ''' text explicitly before assignment. Edits in this file are lost if the service reference is
    ''' regenerated.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.SoapTypeAttribute(Namespace:="urn:L3sInterfaceSOAPServer_Common"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class TConn
        
        ''' <summary>
        ''' The alias is kept exactly as last assigned. TConn declares no constructor, so on a new
        ''' instance this field is Nothing until DBAlias is set.
        ''' </summary>
        Private dBAliasField As String
        
        ''' <summary>
        ''' Runtime serialization records this private field under its own name, dBUserField.
        ''' Renaming it breaks reading data written earlier, even though the XML element name DBUser
        ''' stays the same.
        ''' </summary>
        Private dBUserField As String
        
        ''' <summary>
        ''' The password field is an ordinary private field. Serializable includes it when runtime
        ''' serialization copies a TConn, and nothing here marks it NonSerialized.
        ''' </summary>
        Private dBPasswordField As String
        
        ''' <summary>
        ''' None of the three connection values is checked here. An empty or Nothing value is
        ''' accepted and passed on unchanged.
        ''' </summary>
        Public Property DBAlias() As String
            Get
                ' The getter hands back the stored String reference. Strings are immutable, so a
                ' caller cannot change the alias through the returned value, only by assigning the
                ' property again.
                Return Me.dBAliasField
            End Get
            Set
                ' The setter and getter are both public. The XML serializer needs both to write
                ' this property into a request and to fill it back in when reading a response.
                Me.dBAliasField = value
            End Set
        End Property
        
        ''' <summary>
        ''' DBUser is written under exactly this name. XML names are case-sensitive, so changing
        ''' even the case of one letter gives the service a different element.
        ''' </summary>
        Public Property DBUser() As String
            Get
                Return Me.dBUserField
            End Get
            Set
                Me.dBUserField = value
            End Set
        End Property
        
        ''' <summary>
        ''' DBPassword is held as an ordinary String for the lifetime of the object. It goes into
        ''' the request exactly as assigned, with no masking or encoding in this class, so avoid
        ''' logging or dumping a TConn instance.
        ''' </summary>
        Public Property DBPassword() As String
            Get
                ' Reading the password back returns the same reference the caller supplied.
                ' Nothing trims, decodes or replaces it on the way out.
                Return Me.dBPasswordField
            End Get
            Set
                ' Assigning Nothing clears the stored password instead of throwing, because the
                ' setter stores whatever it receives.
                Me.dBPasswordField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' This type shares several member names with TBizonylatRemotable, but it neither inherits from
    ''' it nor is referenced by it. Values must be copied member by member, and nothing enforces
    ''' that the two records agree.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.SoapTypeAttribute(Namespace:="urn:Remotable_Szamla"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class TSztornoBizonylatRemotable
        
        ''' <summary>
        ''' A new instance carries Nothing here. A record sent without setting ID therefore has no
        ''' ID value at all, not an empty one.
        ''' </summary>
        Private idField As String
        
        ''' <summary>
        ''' Telj is kept in this object's own field. It is not linked to the teljField of any
        ''' TBizonylatRemotable, so filling one record leaves the other untouched.
        ''' </summary>
        Private teljField As String
        
        ''' <summary>
        ''' Like the other date-like members, KDat is free text, so its format is whatever the
        ''' caller produced.
        ''' </summary>
        Private kDatField As String
        
        Private keltField As String
        
        Private afabKDatField As String
        
        ''' <summary>
        ''' Egyeb1 is the only one of the Egyeb1, Egyeb2 and Egyeb3 members of TBizonylatRemotable
        ''' that appears on this type. There is nowhere here to put the other two.
        ''' </summary>
        Private egyeb1Field As String
        
        Private esedField As String
        
        Private bizszamField As String
        
        Public Property ID() As String
            Get
                ' The getter returns the stored text unchanged. A record read back from the
                ' service shows exactly what the service sent.
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Telj, KDat, Kelt, AfabKDat and Esed hold text with no parsing. Using the same format for
        ''' them as for the same-named members of TBizonylatRemotable keeps the two records
        ''' comparable wherever they are matched.
        ''' </summary>
        Public Property Telj() As String
            Get
                Return Me.teljField
            End Get
            Set
                Me.teljField = value
            End Set
        End Property
        
        Public Property KDat() As String
            Get
                Return Me.kDatField
            End Get
            Set
                Me.kDatField = value
            End Set
        End Property
        
        Public Property Kelt() As String
            Get
                Return Me.keltField
            End Get
            Set
                Me.keltField = value
            End Set
        End Property
        
        Public Property AfabKDat() As String
            Get
                Return Me.afabKDatField
            End Get
            Set
                Me.afabKDatField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Egyeb1 accepts any text, including Nothing. There is no length limit or trimming in this
        ''' class.
        ''' </summary>
        Public Property Egyeb1() As String
            Get
                Return Me.egyeb1Field
            End Get
            Set
                Me.egyeb1Field = value
            End Set
        End Property
        
        ''' <summary>
        ''' Esed has no relation in code to Telj or Kelt. A due date earlier than the performance
        ''' date is stored without complaint.
        ''' </summary>
        Public Property Esed() As String
            Get
                Return Me.esedField
            End Get
            Set
                Me.esedField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Bizszam is free text here. Nothing trims it or checks it against any
        ''' TBizonylatRemotable.Bizszam.
        ''' </summary>
        Public Property Bizszam() As String
            Get
                Return Me.bizszamField
            End Get
            Set
                ' Setting Bizszam replaces the previous value outright. The old number is not kept
                ' anywhere on the object.
                Me.bizszamField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' This is the only class in the urn:Remotable_Konyveles namespace, and it serves as the
    ''' element type of TBizonylatRemotable.Fokonyv. Moving it into urn:Remotable_Szamla alongside
    ''' the others would change its XML type name as the service sees it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.SoapTypeAttribute(Namespace:="urn:Remotable_Konyveles"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class TFokonyviTetelRemotable
        
        ''' <summary>
        ''' Every field in this class starts as Nothing. An instance created with New and then sent
        ''' carries no values until its properties are assigned.
        ''' </summary>
        Private idField As String
        
        ''' <summary>
        ''' The property built on this field keeps the underscore in FKISZ_ID, and that exact
        ''' spelling is the element name. Changing it to FkiszId or similar stops the value from
        ''' reaching the service.
        ''' </summary>
        Private fKISZ_IDField As String
        
        ''' <summary>
        ''' ErvDat is stored as text like every other member. The class neither parses nor checks it
        ''' as a date.
        ''' </summary>
        Private ervDatField As String
        
        ''' <summary>
        ''' Bizonylat is a plain string with no link in code to any TBizonylatRemotable.ID or
        ''' Bizszam.
        ''' </summary>
        Private bizonylatField As String
        
        Private szovegField As String
        
        Private szlaField As String
        
        Private szla2Field As String
        
        Private minosit1Field As String
        
        Private minosit2Field As String
        
        ''' <summary>
        ''' ESzla, ESzla2, EMinosit1 to EMinosit6, EMinositUnsupported, EMertek, EMEgyseg, EDErtek
        ''' and EDNem each have a partner without the E prefix. Both sides are stored in separate
        ''' fields, and neither is derived from the other.
        ''' </summary>
        Private eSzlaField As String
        
        Private eSzla2Field As String
        
        Private eMinosit1Field As String
        
        Private eMinosit2Field As String
        
        ''' <summary>
        ''' Tartozik and Kovetel live in separate fields. Both can be filled on one entry, since
        ''' nothing here requires either of them to stay empty.
        ''' </summary>
        Private tartozikField As String
        
        Private kovetelField As String
        
        ''' <summary>
        ''' Mertek and MEgyseg are independent strings. A quantity can be sent without a unit, or a
        ''' unit without a quantity.
        ''' </summary>
        Private mertekField As String
        
        Private mEgysegField As String
        
        Private eMertekField As String
        
        Private eMEgysegField As String
        
        Private dErtekField As String
        
        Private dNemField As String
        
        Private eDErtekField As String
        
        Private eDNemField As String
        
        ''' <summary>
        ''' AlrKod and AlrSor are stored separately. Setting one has no effect on the other.
        ''' </summary>
        Private alrKodField As String
        
        Private alrSorField As String
        
        ''' <summary>
        ''' The underscore in Ugyf_ID is kept as written in the element name. The same name on
        ''' TBizonylatRemotable is a separate field in a separate object.
        ''' </summary>
        Private ugyf_IDField As String
        
        Private gytipField As String
        
        Private gysorField As String
        
        ''' <summary>
        ''' Kod1 to Kod5 are five independent fields. Leaving some of them Nothing while setting
        ''' others is accepted here.
        ''' </summary>
        Private kod1Field As String
        
        Private kod2Field As String
        
        Private kod3Field As String
        
        Private kod4Field As String
        
        Private kod5Field As String
        
        Private minosit3Field As String
        
        Private minosit4Field As String
        
        Private minosit5Field As String
        
        Private minosit6Field As String
        
        ''' <summary>
        ''' This field is declared between minosit6Field and eMinosit3Field, in the same order as
        ''' the properties that use it.
        ''' </summary>
        Private minositUnsupportedField As String
        
        Private eMinosit3Field As String
        
        Private eMinosit4Field As String
        
        Private eMinosit5Field As String
        
        Private eMinosit6Field As String
        
        Private eMinositUnsupportedField As String
        
        ''' <summary>
        ''' Felado is text with no meaning attached in this class. It starts as Nothing like the
        ''' rest.
        ''' </summary>
        Private feladoField As String
        
        Public Property ID() As String
            Get
                Return Me.idField
            End Get
            Set
                ' Assigning ID overwrites the stored text. No history is kept, and nothing checks
                ' the value for uniqueness among the Fokonyv entries of one record.
                Me.idField = value
            End Set
        End Property
        
        ''' <summary>
        ''' FKISZ_ID also exists on TBizonylatRemotable. The two are separate fields, and no code
        ''' here copies one into the other.
        ''' </summary>
        Public Property FKISZ_ID() As String
            Get
                Return Me.fKISZ_IDField
            End Get
            Set
                ' This setter writes only this object's fKISZ_IDField. The FKISZ_ID of the
                ' TBizonylatRemotable that holds this entry in its Fokonyv array is left
                ' unchanged.
                Me.fKISZ_IDField = value
            End Set
        End Property
        
        Public Property ErvDat() As String
            Get
                Return Me.ervDatField
            End Get
            Set
                Me.ervDatField = value
            End Set
        End Property
        
        Public Property Bizonylat() As String
            Get
                Return Me.bizonylatField
            End Get
            Set
                Me.bizonylatField = value
            End Set
        End Property
        
        Public Property Szoveg() As String
            Get
                Return Me.szovegField
            End Get
            Set
                Me.szovegField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Szla and Szla2 are separate account strings. For example, Szla "384" and Szla2 Nothing
        ''' is a valid state here, as nothing requires Szla2.
        ''' </summary>
        Public Property Szla() As String
            Get
                Return Me.szlaField
            End Get
            Set
                Me.szlaField = value
            End Set
        End Property
        
        Public Property Szla2() As String
            Get
                Return Me.szla2Field
            End Get
            Set
                Me.szla2Field = value
            End Set
        End Property
        
        Public Property Minosit1() As String
            Get
                Return Me.minosit1Field
            End Get
            Set
                ' Minosit1 stores its value without checking it against any list of allowed codes.
                Me.minosit1Field = value
            End Set
        End Property
        
        Public Property Minosit2() As String
            Get
                Return Me.minosit2Field
            End Get
            Set
                Me.minosit2Field = value
            End Set
        End Property
        
        Public Property ESzla() As String
            Get
                Return Me.eSzlaField
            End Get
            Set
                ' ESzla is stored apart from Szla. Assigning Szla leaves ESzla as it was, Nothing
                ' on a new instance.
                Me.eSzlaField = value
            End Set
        End Property
        
        Public Property ESzla2() As String
            Get
                Return Me.eSzla2Field
            End Get
            Set
                Me.eSzla2Field = value
            End Set
        End Property
        
        Public Property EMinosit1() As String
            Get
                Return Me.eMinosit1Field
            End Get
            Set
                Me.eMinosit1Field = value
            End Set
        End Property
        
        Public Property EMinosit2() As String
            Get
                Return Me.eMinosit2Field
            End Get
            Set
                Me.eMinosit2Field = value
            End Set
        End Property
        
        ''' <summary>
        ''' Tartozik and Kovetel are plain strings. Decimal separator, sign and number of digits are
        ''' all decided by whoever fills them in. This class passes the text through untouched, so a
        ''' culture-dependent ToString() sends a different format on a different machine.
        ''' </summary>
        Public Property Tartozik() As String
            Get
                Return Me.tartozikField
            End Get
            Set
                ' Assigning Tartozik has no effect on Kovetel. Clearing one side, for instance,
                ' has to be done explicitly.
                Me.tartozikField = value
            End Set
        End Property
        
        Public Property Kovetel() As String
            Get
                Return Me.kovetelField
            End Get
            Set
                Me.kovetelField = value
            End Set
        End Property
        
        Public Property Mertek() As String
            Get
                Return Me.mertekField
            End Get
            Set
                ' Mertek is text, so "1.5" and "1,5" are two different values here. The class does
                ' not turn either into a number.
                Me.mertekField = value
            End Set
        End Property
        
        Public Property MEgyseg() As String
            Get
                Return Me.mEgysegField
            End Get
            Set
                Me.mEgysegField = value
            End Set
        End Property
        
        Public Property EMertek() As String
            Get
                Return Me.eMertekField
            End Get
            Set
                Me.eMertekField = value
            End Set
        End Property
        
        Public Property EMEgyseg() As String
            Get
                Return Me.eMEgysegField
            End Get
            Set
                Me.eMEgysegField = value
            End Set
        End Property
        
        ''' <summary>
        ''' DErtek, DNem, EDErtek and EDNem are stored without any cross-check. A value can be
        ''' present while its paired member is Nothing.
        ''' </summary>
        Public Property DErtek() As String
            Get
                Return Me.dErtekField
            End Get
            Set
                ' DErtek and the plain Tartozik and Kovetel amounts are stored independently. None
                ' is computed from another by this class.
                Me.dErtekField = value
            End Set
        End Property
        
        Public Property DNem() As String
            Get
                Return Me.dNemField
            End Get
            Set
                Me.dNemField = value
            End Set
        End Property
        
        Public Property EDErtek() As String
            Get
                Return Me.eDErtekField
            End Get
            Set
                Me.eDErtekField = value
            End Set
        End Property
        
        Public Property EDNem() As String
            Get
                Return Me.eDNemField
            End Get
            Set
                Me.eDNemField = value
            End Set
        End Property
        
        Public Property AlrKod() As String
            Get
                Return Me.alrKodField
            End Get
            Set
                ' AlrKod accepts any text. An unknown code is only found out when the service
                ' processes it, if at all.
                Me.alrKodField = value
            End Set
        End Property
        
        Public Property AlrSor() As String
            Get
                Return Me.alrSorField
            End Get
            Set
                Me.alrSorField = value
            End Set
        End Property
        
        Public Property Ugyf_ID() As String
            Get
                Return Me.ugyf_IDField
            End Get
            Set
                Me.ugyf_IDField = value
            End Set
        End Property
        
        Public Property Gytip() As String
            Get
                Return Me.gytipField
            End Get
            Set
                Me.gytipField = value
            End Set
        End Property
        
        Public Property Gysor() As String
            Get
                Return Me.gysorField
            End Get
            Set
                Me.gysorField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Kod1 on this entry is unrelated to Kod1 on TBizonylatTetelRemotable or
        ''' TSpecBizonylatKontirozasRemotable, even though the element names match.
        ''' </summary>
        Public Property Kod1() As String
            Get
                Return Me.kod1Field
            End Get
            Set
                Me.kod1Field = value
            End Set
        End Property
        
        Public Property Kod2() As String
            Get
                Return Me.kod2Field
            End Get
            Set
                Me.kod2Field = value
            End Set
        End Property
        
        Public Property Kod3() As String
            Get
                Return Me.kod3Field
            End Get
            Set
                Me.kod3Field = value
            End Set
        End Property
        
        Public Property Kod4() As String
            Get
                Return Me.kod4Field
            End Get
            Set
                Me.kod4Field = value
            End Set
        End Property
        
        Public Property Kod5() As String
            Get
                Return Me.kod5Field
            End Get
            Set
                Me.kod5Field = value
            End Set
        End Property
        
        ''' <summary>
        ''' Minosit3 to Minosit6 are declared after Kod5, not next to Minosit1 and Minosit2, so
        ''' their elements come out after Kod5. Keep them in this position when editing.
        ''' </summary>
        Public Property Minosit3() As String
            Get
                Return Me.minosit3Field
            End Get
            Set
                Me.minosit3Field = value
            End Set
        End Property
        
        Public Property Minosit4() As String
            Get
                Return Me.minosit4Field
            End Get
            Set
                Me.minosit4Field = value
            End Set
        End Property
        
        Public Property Minosit5() As String
            Get
                Return Me.minosit5Field
            End Get
            Set
                Me.minosit5Field = value
            End Set
        End Property
        
        Public Property Minosit6() As String
            Get
                Return Me.minosit6Field
            End Get
            Set
                Me.minosit6Field = value
            End Set
        End Property
        
        ''' <summary>
        ''' MinositUnsupported goes onto the wire under exactly this name. Renaming it means the
        ''' service no longer receives the element.
        ''' </summary>
        Public Property MinositUnsupported() As String
            Get
                Return Me.minositUnsupportedField
            End Get
            Set
                Me.minositUnsupportedField = value
            End Set
        End Property
        
        ''' <summary>
        ''' EMinosit3 to EMinosit6 come after MinositUnsupported, mirroring the plain Minosit
        ''' members. Moving them changes where their elements appear in the output.
        ''' </summary>
        Public Property EMinosit3() As String
            Get
                Return Me.eMinosit3Field
            End Get
            Set
                Me.eMinosit3Field = value
            End Set
        End Property
        
        Public Property EMinosit4() As String
            Get
                Return Me.eMinosit4Field
            End Get
            Set
                Me.eMinosit4Field = value
            End Set
        End Property
        
        Public Property EMinosit5() As String
            Get
                Return Me.eMinosit5Field
            End Get
            Set
                Me.eMinosit5Field = value
            End Set
        End Property
        
        Public Property EMinosit6() As String
            Get
                Return Me.eMinosit6Field
            End Get
            Set
                Me.eMinosit6Field = value
            End Set
        End Property
        
        ''' <summary>
        ''' EMinositUnsupported follows the same rule as MinositUnsupported: its name is the element
        ''' name.
        ''' </summary>
        Public Property EMinositUnsupported() As String
            Get
                Return Me.eMinositUnsupportedField
            End Get
            Set
                Me.eMinositUnsupportedField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Felado is the last member. The serializer emits members in declaration order in
        ''' practice, so insert new properties where the service's type expects them rather than
        ''' simply at the end.
        ''' </summary>
        Public Property Felado() As String
            Get
                Return Me.feladoField
            End Get
            Set
                ' The setter stores Felado as given. Nothing fills it automatically from
                ' TConn.DBUser or any other member.
                Me.feladoField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' This class is the element type of TBizonylatRemotable.Tetelek. Each instance carries its own
    ''' Telj and Kod1 to Kod5, independent of the same-named members on the containing record.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.SoapTypeAttribute(Namespace:="urn:Remotable_Szamla"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class TBizonylatTetelRemotable
        
        ''' <summary>
        ''' The line's own ID starts as Nothing and is not numbered from its position in the Tetelek
        ''' array.
        ''' </summary>
        Private idField As String
        
        ''' <summary>
        ''' PBiz_ID is kept in its own field. Building a Tetelek array does not touch it.
        ''' </summary>
        Private pBiz_IDField As String
        
        Private tipusField As String
        
        ''' <summary>
        ''' The VAT rate is kept as text. "27" and "27.00" are different strings here, because
        ''' nothing normalizes them.
        ''' </summary>
        Private afa_KulcsField As String
        
        ''' <summary>
        ''' Alap, Ado and their B-prefixed and Dev_-prefixed counterparts are separate fields.
        ''' Setting one never updates another.
        ''' </summary>
        Private alapField As String
        
        Private adoField As String
        
        Private egys_ArField As String
        
        Private dev_AlapField As String
        
        Private dev_AdoField As String
        
        Private devEgys_ArField As String
        
        ''' <summary>
        ''' Db starts as Nothing, which is distinct from both "" and "0" on the wire, as the Db
        ''' property notes.
        ''' </summary>
        Private dbField As String
        
        Private szovegField As String
        
        Private megjegyzesField As String
        
        Private termek_IDField As String
        
        Private tJegyz_IDField As String
        
        Private bTO_IDField As String
        
        Private mert_IDField As String
        
        Private artip_KodField As String
        
        ''' <summary>
        ''' The property on this field is spelled Melleklet_db with a lower-case db. XML names are
        ''' case-sensitive, so Melleklet_Db would be a different element that the service does not
        ''' receive.
        ''' </summary>
        Private melleklet_dbField As String
        
        Private sarzsField As String
        
        Private lejarField As String
        
        Private felszabField As String
        
        Private pU_Afatipus_IDField As String
        
        Private db2Field As String
        
        ''' <summary>
        ''' Mert_ID2 is stored apart from Mert_ID. Assigning one leaves the other unchanged.
        ''' </summary>
        Private mert_ID2Field As String
        
        Private mert_SegedField As String
        
        Private jutalekField As String
        
        Private kod1Field As String
        
        Private kod2Field As String
        
        Private kod3Field As String
        
        Private kod4Field As String
        
        Private kod5Field As String
        
        Private eloleg_Biz_IDField As String
        
        ''' <summary>
        ''' BAlap and BAdo sit beside Alap and Ado with no link between them in code.
        ''' </summary>
        Private bAlapField As String
        
        Private bAdoField As String
        
        Private afa_OsszeField As String
        
        Private enged_IDField As String
        
        Private gysor_TolField As String
        
        Private gysor_IgField As String
        
        Private hullField As String
        
        ''' <summary>
        ''' BArf and BDev are separate strings. A rate can be present without a currency, or a
        ''' currency without a rate.
        ''' </summary>
        Private bArfField As String
        
        Private bDevField As String
        
        Private kTRk_KodField As String
        
        Private teljField As String
        
        ''' <summary>
        ''' Telj_Arfolyam is independent of both Telj and BArf on the same line.
        ''' </summary>
        Private telj_ArfolyamField As String
        
        Private pU_MN_IDField As String
        
        Public Property ID() As String
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        ''' <summary>
        ''' No code here fills PBiz_ID from the ID of the record whose Tetelek array holds this
        ''' line. Any matching between the two is up to the caller.
        ''' </summary>
        Public Property PBiz_ID() As String
            Get
                Return Me.pBiz_IDField
            End Get
            Set
                ' Setting PBiz_ID stores the text only. It does not add this line to any record's
                ' Tetelek array, and it does not check that such a record exists.
                Me.pBiz_IDField = value
            End Set
        End Property
        
        Public Property Tipus() As String
            Get
                Return Me.tipusField
            End Get
            Set
                Me.tipusField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Afa_Kulcs, Alap, Ado and the Dev_ values are independent strings. Nothing here computes
        ''' one from another or checks that they add up.
        ''' </summary>
        Public Property Afa_Kulcs() As String
            Get
                Return Me.afa_KulcsField
            End Get
            Set
                Me.afa_KulcsField = value
            End Set
        End Property
        
        Public Property Alap() As String
            Get
                Return Me.alapField
            End Get
            Set
                Me.alapField = value
            End Set
        End Property
        
        Public Property Ado() As String
            Get
                Return Me.adoField
            End Get
            Set
                Me.adoField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Egys_Ar and Db are separate strings. With Egys_Ar "100" and Db "3", Alap still stays
        ''' Nothing until it is assigned, because no product is computed.
        ''' </summary>
        Public Property Egys_Ar() As String
            Get
                Return Me.egys_ArField
            End Get
            Set
                Me.egys_ArField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Dev_Alap, Dev_Ado and DevEgys_Ar follow the same rule as their plain counterparts: they
        ''' hold whatever text the caller writes.
        ''' </summary>
        Public Property Dev_Alap() As String
            Get
                Return Me.dev_AlapField
            End Get
            Set
                Me.dev_AlapField = value
            End Set
        End Property
        
        Public Property Dev_Ado() As String
            Get
                Return Me.dev_AdoField
            End Get
            Set
                Me.dev_AdoField = value
            End Set
        End Property
        
        Public Property DevEgys_Ar() As String
            Get
                Return Me.devEgys_ArField
            End Get
            Set
                Me.devEgys_ArField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Db and Db2 are text. An empty string, Nothing and "0" are three distinct values on the
        ''' wire.
        ''' </summary>
        Public Property Db() As String
            Get
                Return Me.dbField
            End Get
            Set
                Me.dbField = value
            End Set
        End Property
        
        Public Property Szoveg() As String
            Get
                Return Me.szovegField
            End Get
            Set
                Me.szovegField = value
            End Set
        End Property
        
        Public Property Megjegyzes() As String
            Get
                Return Me.megjegyzesField
            End Get
            Set
                Me.megjegyzesField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Termek_ID is a plain string. No lookup or existence check takes place in this class.
        ''' </summary>
        Public Property Termek_ID() As String
            Get
                Return Me.termek_IDField
            End Get
            Set
                Me.termek_IDField = value
            End Set
        End Property
        
        Public Property TJegyz_ID() As String
            Get
                Return Me.tJegyz_IDField
            End Get
            Set
                Me.tJegyz_IDField = value
            End Set
        End Property
        
        Public Property BTO_ID() As String
            Get
                Return Me.bTO_IDField
            End Get
            Set
                Me.bTO_IDField = value
            End Set
        End Property
        
        Public Property Mert_ID() As String
            Get
                Return Me.mert_IDField
            End Get
            Set
                Me.mert_IDField = value
            End Set
        End Property
        
        Public Property Artip_Kod() As String
            Get
                Return Me.artip_KodField
            End Get
            Set
                Me.artip_KodField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Melleklet_db holds a count as text, so a value such as "2" must be converted by the
        ''' caller before any arithmetic.
        ''' </summary>
        Public Property Melleklet_db() As String
            Get
                Return Me.melleklet_dbField
            End Get
            Set
                Me.melleklet_dbField = value
            End Set
        End Property
        
        Public Property Sarzs() As String
            Get
                Return Me.sarzsField
            End Get
            Set
                Me.sarzsField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Lejar is stored as text, with no check against Telj or any other date on the line or the
        ''' record.
        ''' </summary>
        Public Property Lejar() As String
            Get
                Return Me.lejarField
            End Get
            Set
                Me.lejarField = value
            End Set
        End Property
        
        Public Property Felszab() As String
            Get
                Return Me.felszabField
            End Get
            Set
                Me.felszabField = value
            End Set
        End Property
        
        Public Property PU_Afatipus_ID() As String
            Get
                Return Me.pU_Afatipus_IDField
            End Get
            Set
                Me.pU_Afatipus_IDField = value
            End Set
        End Property
        
        Public Property Db2() As String
            Get
                Return Me.db2Field
            End Get
            Set
                Me.db2Field = value
            End Set
        End Property
        
        Public Property Mert_ID2() As String
            Get
                Return Me.mert_ID2Field
            End Get
            Set
                Me.mert_ID2Field = value
            End Set
        End Property
        
        Public Property Mert_Seged() As String
            Get
                Return Me.mert_SegedField
            End Get
            Set
                Me.mert_SegedField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Jutalek is stored without parsing or rounding, exactly as assigned.
        ''' </summary>
        Public Property Jutalek() As String
            Get
                Return Me.jutalekField
            End Get
            Set
                Me.jutalekField = value
            End Set
        End Property
        
        Public Property Kod1() As String
            Get
                Return Me.kod1Field
            End Get
            Set
                Me.kod1Field = value
            End Set
        End Property
        
        Public Property Kod2() As String
            Get
                Return Me.kod2Field
            End Get
            Set
                Me.kod2Field = value
            End Set
        End Property
        
        Public Property Kod3() As String
            Get
                Return Me.kod3Field
            End Get
            Set
                Me.kod3Field = value
            End Set
        End Property
        
        Public Property Kod4() As String
            Get
                Return Me.kod4Field
            End Get
            Set
                Me.kod4Field = value
            End Set
        End Property
        
        Public Property Kod5() As String
            Get
                Return Me.kod5Field
            End Get
            Set
                Me.kod5Field = value
            End Set
        End Property
        
        ''' <summary>
        ''' Eloleg_Biz_ID is a plain string with no link in code to any other record.
        ''' </summary>
        Public Property Eloleg_Biz_ID() As String
            Get
                ' The getter returns the stored reference. Reading Eloleg_Biz_ID on a new line
                ' gives Nothing, so check for Nothing before calling string methods on it.
                Return Me.eloleg_Biz_IDField
            End Get
            Set
                Me.eloleg_Biz_IDField = value
            End Set
        End Property
        
        Public Property BAlap() As String
            Get
                Return Me.bAlapField
            End Get
            Set
                Me.bAlapField = value
            End Set
        End Property
        
        Public Property BAdo() As String
            Get
                Return Me.bAdoField
            End Get
            Set
                Me.bAdoField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Afa_Ossze is stored on its own and is not computed from Alap and Ado.
        ''' </summary>
        Public Property Afa_Ossze() As String
            Get
                Return Me.afa_OsszeField
            End Get
            Set
                Me.afa_OsszeField = value
            End Set
        End Property
        
        Public Property Enged_ID() As String
            Get
                Return Me.enged_IDField
            End Get
            Set
                Me.enged_IDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Gysor_Tol and Gysor_Ig are not compared here. A "from" value greater than the "to" value
        ''' is accepted as is.
        ''' </summary>
        Public Property Gysor_Tol() As String
            Get
                Return Me.gysor_TolField
            End Get
            Set
                Me.gysor_TolField = value
            End Set
        End Property
        
        Public Property Gysor_Ig() As String
            Get
                Return Me.gysor_IgField
            End Get
            Set
                Me.gysor_IgField = value
            End Set
        End Property
        
        Public Property Hull() As String
            Get
                Return Me.hullField
            End Get
            Set
                Me.hullField = value
            End Set
        End Property
        
        Public Property BArf() As String
            Get
                Return Me.bArfField
            End Get
            Set
                Me.bArfField = value
            End Set
        End Property
        
        Public Property BDev() As String
            Get
                Return Me.bDevField
            End Get
            Set
                Me.bDevField = value
            End Set
        End Property
        
        ''' <summary>
        ''' KTRk_Kod here and KTR_Kod on TBizonylatRemotable are spelled differently. Code that
        ''' copies members by matching names will not pair them.
        ''' </summary>
        Public Property KTRk_Kod() As String
            Get
                Return Me.kTRk_KodField
            End Get
            Set
                Me.kTRk_KodField = value
            End Set
        End Property
        
        ''' <summary>
        ''' This Telj belongs to the line and is not defaulted from the containing
        ''' TBizonylatRemotable.Telj.
        ''' </summary>
        Public Property Telj() As String
            Get
                Return Me.teljField
            End Get
            Set
                Me.teljField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Telj_Arfolyam is text, so the decimal separator is whatever the caller's formatting
        ''' produced.
        ''' </summary>
        Public Property Telj_Arfolyam() As String
            Get
                Return Me.telj_ArfolyamField
            End Get
            Set
                Me.telj_ArfolyamField = value
            End Set
        End Property
        
        Public Property PU_MN_ID() As String
            Get
                Return Me.pU_MN_IDField
            End Get
            Set
                ' PU_MN_ID is the last member of the line. New members must go where the service's
                ' type expects them, because declaration order sets element order here as well.
                Me.pU_MN_IDField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' This class has no members. Its SoapInclude lets the serializer accept a TBizonylatRemotable
    ''' wherever a TDataRemotable is declared, and it then writes the concrete type into the XML.
    ''' Any new class derived from this one needs its own SoapInclude here. Without it, serializing
    ''' that instance fails at run time with an "unexpected type" error, not at compile time.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute(Namespace:="urn:L3sInterfaceSOAPServer_Common"),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TBizonylatRemotable)),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class TDataRemotable
    End Class
    
    ''' <summary>
    ''' This class inherits the empty TDataRemotable only so it can travel in a slot typed as that
    ''' base, and it declares every member itself. Its SOAP type namespace, urn:Remotable_Szamla,
    ''' differs from the base's urn:L3sInterfaceSOAPServer_Common, so a request can carry both
    ''' namespaces. Do not move it into the base's namespace unless the service does the same.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.SoapTypeAttribute(Namespace:="urn:Remotable_Szamla"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class TBizonylatRemotable
        Inherits TDataRemotable
        
        ''' <summary>
        ''' The record's ID field starts as Nothing. TBizonylatRemotable declares no constructor,
        ''' and the empty base class TDataRemotable adds no fields.
        ''' </summary>
        Private idField As String
        
        Private ugyf_IDField As String
        
        ''' <summary>
        ''' UCim_Gysor, UBank_Gysor, SCim_Gysor and SBank_Gysor are four independent strings. None
        ''' of them is defaulted from another.
        ''' </summary>
        Private uCim_GysorField As String
        
        Private uBank_GysorField As String
        
        Private sCim_GysorField As String
        
        Private sBank_GysorField As String
        
        Private iktip_KodField As String
        
        Private ikt_T_KodField As String
        
        Private fKISZ_IDField As String
        
        Private jell_KodField As String
        
        ''' <summary>
        ''' The property built on this field is SV, in upper case, and that casing is the element
        ''' name the service receives.
        ''' </summary>
        Private svField As String
        
        Private hivszamField As String
        
        Private bizszamField As String
        
        Private teljField As String
        
        Private kDatField As String
        
        Private keltField As String
        
        Private beErkField As String
        
        Private igDatField As String
        
        Private kamDatField As String
        
        Private afabKDatField As String
        
        Private afabDatField As String
        
        Private afavDatField As String
        
        Private afabevField As String
        
        Private fMod_KodField As String
        
        ''' <summary>
        ''' The gross total field holds text only. It does not hold a value computed from the lines.
        ''' </summary>
        Private bruttoField As String
        
        Private dev_Kod1Field As String
        
        Private dev_Brutto1Field As String
        
        Private dev_Kod2Field As String
        
        Private dev_Brutto2Field As String
        
        Private kamatField As String
        
        Private pozicioField As String
        
        Private egyeb1Field As String
        
        Private egyeb2Field As String
        
        Private egyeb3Field As String
        
        Private szamla_TipField As String
        
        Private artip_KodField As String
        
        Private sTipField As String
        
        Private iTipField As String
        
        Private masolatField As String
        
        ''' <summary>
        ''' The property names Sz_Nyelv and SZ_Devszorzo differ in the case of their second letter.
        ''' XML names are case-sensitive, so each exact spelling must be kept.
        ''' </summary>
        Private sz_NyelvField As String
        
        Private sZ_DevszorzoField As String
        
        Private g_VisszaField As String
        
        Private szLevelSzamField As String
        
        Private arfField As String
        
        Private esedField As String
        
        Private biztipField As String
        
        Private ervField As String
        
        Private igazField As String
        
        ''' <summary>
        ''' L3s_Stat starts as Nothing like every other field. This class never sets it itself.
        ''' </summary>
        Private l3s_StatField As String
        
        Private bef_AzonField As String
        
        Private csomagField As String
        
        ''' <summary>
        ''' Afa_Devszorzo is a separate field from SZ_Devszorzo. Setting one leaves the other as it
        ''' was.
        ''' </summary>
        Private afa_DevszorzoField As String
        
        Private bArfDatTipField As String
        
        Private bArfDatField As String
        
        Private vonalkodField As String
        
        Private lTipField As String
        
        ''' <summary>
        ''' The property on this field is KATA, all upper case, and that is the element name.
        ''' </summary>
        Private kATAField As String
        
        Private kTR_KodField As String
        
        Private gyujtoszamlaField As String
        
        Private megjegyzesField As String
        
        ''' <summary>
        ''' Eredeti_Bizszam starts as Nothing and stays so unless assigned. It is not filled from
        ''' Bizszam.
        ''' </summary>
        Private eredeti_BizszamField As String
        
        ''' <summary>
        ''' This field stores the array reference exactly as it was assigned. Nothing is copied on
        ''' the way in or out.
        ''' </summary>
        Private tetelekField() As TBizonylatTetelRemotable
        
        ''' <summary>
        ''' The field starts as Nothing. A record built without assigning Fokonyv therefore sends
        ''' the Nothing form, not an empty array.
        ''' </summary>
        Private fokonyvField() As TFokonyviTetelRemotable
        
        ''' <summary>
        ''' ID is text. Nothing here checks that it is numeric, non-empty or unique across the
        ''' records sent together.
        ''' </summary>
        Public Property ID() As String
            Get
                ' ID is returned exactly as stored. Two records with the same ID are not told
                ' apart by anything in this class.
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        Public Property Ugyf_ID() As String
            Get
                Return Me.ugyf_IDField
            End Get
            Set
                Me.ugyf_IDField = value
            End Set
        End Property
        
        Public Property UCim_Gysor() As String
            Get
                Return Me.uCim_GysorField
            End Get
            Set
                Me.uCim_GysorField = value
            End Set
        End Property
        
        Public Property UBank_Gysor() As String
            Get
                Return Me.uBank_GysorField
            End Get
            Set
                Me.uBank_GysorField = value
            End Set
        End Property
        
        Public Property SCim_Gysor() As String
            Get
                Return Me.sCim_GysorField
            End Get
            Set
                Me.sCim_GysorField = value
            End Set
        End Property
        
        Public Property SBank_Gysor() As String
            Get
                Return Me.sBank_GysorField
            End Get
            Set
                Me.sBank_GysorField = value
            End Set
        End Property
        
        Public Property Iktip_Kod() As String
            Get
                Return Me.iktip_KodField
            End Get
            Set
                ' Iktip_Kod and Ikt_T_Kod are separate codes with no relation in code between
                ' them.
                Me.iktip_KodField = value
            End Set
        End Property
        
        Public Property Ikt_T_Kod() As String
            Get
                Return Me.ikt_T_KodField
            End Get
            Set
                Me.ikt_T_KodField = value
            End Set
        End Property
        
        Public Property FKISZ_ID() As String
            Get
                Return Me.fKISZ_IDField
            End Get
            Set
                Me.fKISZ_IDField = value
            End Set
        End Property
        
        Public Property Jell_Kod() As String
            Get
                Return Me.jell_KodField
            End Get
            Set
                Me.jell_KodField = value
            End Set
        End Property
        
        Public Property SV() As String
            Get
                Return Me.svField
            End Get
            Set
                Me.svField = value
            End Set
        End Property
        
        Public Property Hivszam() As String
            Get
                Return Me.hivszamField
            End Get
            Set
                Me.hivszamField = value
            End Set
        End Property
        
        Public Property Bizszam() As String
            Get
                Return Me.bizszamField
            End Get
            Set
                ' Setting Bizszam here is independent of TSztornoBizonylatRemotable.Bizszam and of
                ' Eredeti_Bizszam on this record.
                Me.bizszamField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Telj, KDat, Kelt, BeErk, IgDat, KamDat and the Afab/Afav members are all strings.
        ''' Whatever format the caller produces is sent unchanged, so keep one format across all of
        ''' them and across the line records.
        ''' </summary>
        Public Property Telj() As String
            Get
                Return Me.teljField
            End Get
            Set
                Me.teljField = value
            End Set
        End Property
        
        Public Property KDat() As String
            Get
                Return Me.kDatField
            End Get
            Set
                Me.kDatField = value
            End Set
        End Property
        
        Public Property Kelt() As String
            Get
                Return Me.keltField
            End Get
            Set
                ' Kelt is stored as given. It is not compared with Telj or KDat.
                Me.keltField = value
            End Set
        End Property
        
        Public Property BeErk() As String
            Get
                Return Me.beErkField
            End Get
            Set
                Me.beErkField = value
            End Set
        End Property
        
        Public Property IgDat() As String
            Get
                Return Me.igDatField
            End Get
            Set
                Me.igDatField = value
            End Set
        End Property
        
        Public Property KamDat() As String
            Get
                Return Me.kamDatField
            End Get
            Set
                Me.kamDatField = value
            End Set
        End Property
        
        Public Property AfabKDat() As String
            Get
                Return Me.afabKDatField
            End Get
            Set
                Me.afabKDatField = value
            End Set
        End Property
        
        Public Property AfabDat() As String
            Get
                Return Me.afabDatField
            End Get
            Set
                Me.afabDatField = value
            End Set
        End Property
        
        Public Property AfavDat() As String
            Get
                Return Me.afavDatField
            End Get
            Set
                Me.afavDatField = value
            End Set
        End Property
        
        Public Property Afabev() As String
            Get
                Return Me.afabevField
            End Get
            Set
                Me.afabevField = value
            End Set
        End Property
        
        Public Property FMod_Kod() As String
            Get
                Return Me.fMod_KodField
            End Get
            Set
                Me.fMod_KodField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Brutto is stored as given. It is not derived from the Tetelek lines, and no total is
        ''' checked here.
        ''' </summary>
        Public Property Brutto() As String
            Get
                Return Me.bruttoField
            End Get
            Set
                ' Assigning Brutto does not change any Tetelek line. Changing a line does not
                ' change Brutto either, so keep them consistent by hand.
                Me.bruttoField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Dev_Kod1 pairs with Dev_Brutto1 and Dev_Kod2 with Dev_Brutto2 only by name. Nothing
        ''' enforces that both members of a pair are set together.
        ''' </summary>
        Public Property Dev_Kod1() As String
            Get
                Return Me.dev_Kod1Field
            End Get
            Set
                ' Dev_Kod1 and Dev_Kod2 are separate fields. Setting the same currency code in
                ' both is accepted without complaint.
                Me.dev_Kod1Field = value
            End Set
        End Property
        
        Public Property Dev_Brutto1() As String
            Get
                Return Me.dev_Brutto1Field
            End Get
            Set
                Me.dev_Brutto1Field = value
            End Set
        End Property
        
        Public Property Dev_Kod2() As String
            Get
                Return Me.dev_Kod2Field
            End Get
            Set
                Me.dev_Kod2Field = value
            End Set
        End Property
        
        Public Property Dev_Brutto2() As String
            Get
                Return Me.dev_Brutto2Field
            End Get
            Set
                Me.dev_Brutto2Field = value
            End Set
        End Property
        
        Public Property Kamat() As String
            Get
                Return Me.kamatField
            End Get
            Set
                Me.kamatField = value
            End Set
        End Property
        
        Public Property Pozicio() As String
            Get
                Return Me.pozicioField
            End Get
            Set
                Me.pozicioField = value
            End Set
        End Property
        
        Public Property Egyeb1() As String
            Get
                Return Me.egyeb1Field
            End Get
            Set
                Me.egyeb1Field = value
            End Set
        End Property
        
        Public Property Egyeb2() As String
            Get
                Return Me.egyeb2Field
            End Get
            Set
                Me.egyeb2Field = value
            End Set
        End Property
        
        Public Property Egyeb3() As String
            Get
                Return Me.egyeb3Field
            End Get
            Set
                Me.egyeb3Field = value
            End Set
        End Property
        
        Public Property Szamla_Tip() As String
            Get
                Return Me.szamla_TipField
            End Get
            Set
                Me.szamla_TipField = value
            End Set
        End Property
        
        Public Property Artip_Kod() As String
            Get
                Return Me.artip_KodField
            End Get
            Set
                Me.artip_KodField = value
            End Set
        End Property
        
        Public Property STip() As String
            Get
                Return Me.sTipField
            End Get
            Set
                Me.sTipField = value
            End Set
        End Property
        
        Public Property ITip() As String
            Get
                Return Me.iTipField
            End Get
            Set
                Me.iTipField = value
            End Set
        End Property
        
        Public Property Masolat() As String
            Get
                Return Me.masolatField
            End Get
            Set
                Me.masolatField = value
            End Set
        End Property
        
        Public Property Sz_Nyelv() As String
            Get
                Return Me.sz_NyelvField
            End Get
            Set
                Me.sz_NyelvField = value
            End Set
        End Property
        
        Public Property SZ_Devszorzo() As String
            Get
                Return Me.sZ_DevszorzoField
            End Get
            Set
                Me.sZ_DevszorzoField = value
            End Set
        End Property
        
        Public Property G_Vissza() As String
            Get
                Return Me.g_VisszaField
            End Get
            Set
                Me.g_VisszaField = value
            End Set
        End Property
        
        Public Property SzLevelSzam() As String
            Get
                Return Me.szLevelSzamField
            End Get
            Set
                Me.szLevelSzamField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Arf is the record's own rate text. It is unrelated in code to BArf or Telj_Arfolyam on
        ''' the Tetelek lines.
        ''' </summary>
        Public Property Arf() As String
            Get
                Return Me.arfField
            End Get
            Set
                Me.arfField = value
            End Set
        End Property
        
        Public Property Esed() As String
            Get
                Return Me.esedField
            End Get
            Set
                Me.esedField = value
            End Set
        End Property
        
        Public Property Biztip() As String
            Get
                Return Me.biztipField
            End Get
            Set
                Me.biztipField = value
            End Set
        End Property
        
        Public Property Erv() As String
            Get
                Return Me.ervField
            End Get
            Set
                Me.ervField = value
            End Set
        End Property
        
        Public Property Igaz() As String
            Get
                Return Me.igazField
            End Get
            Set
                Me.igazField = value
            End Set
        End Property
        
        ''' <summary>
        ''' L3s_Stat is text like the rest. This class attaches no meaning to its value.
        ''' </summary>
        Public Property L3s_Stat() As String
            Get
                Return Me.l3s_StatField
            End Get
            Set
                Me.l3s_StatField = value
            End Set
        End Property
        
        Public Property Bef_Azon() As String
            Get
                Return Me.bef_AzonField
            End Get
            Set
                Me.bef_AzonField = value
            End Set
        End Property
        
        Public Property Csomag() As String
            Get
                Return Me.csomagField
            End Get
            Set
                Me.csomagField = value
            End Set
        End Property
        
        Public Property Afa_Devszorzo() As String
            Get
                Return Me.afa_DevszorzoField
            End Get
            Set
                Me.afa_DevszorzoField = value
            End Set
        End Property
        
        Public Property BArfDatTip() As String
            Get
                Return Me.bArfDatTipField
            End Get
            Set
                Me.bArfDatTipField = value
            End Set
        End Property
        
        Public Property BArfDat() As String
            Get
                Return Me.bArfDatField
            End Get
            Set
                ' BArfDat and BArfDatTip are stored separately. A date can be sent without its
                ' type, or the reverse.
                Me.bArfDatField = value
            End Set
        End Property
        
        Public Property Vonalkod() As String
            Get
                Return Me.vonalkodField
            End Get
            Set
                Me.vonalkodField = value
            End Set
        End Property
        
        Public Property LTip() As String
            Get
                Return Me.lTipField
            End Get
            Set
                Me.lTipField = value
            End Set
        End Property
        
        Public Property KATA() As String
            Get
                Return Me.kATAField
            End Get
            Set
                Me.kATAField = value
            End Set
        End Property
        
        Public Property KTR_Kod() As String
            Get
                Return Me.kTR_KodField
            End Get
            Set
                Me.kTR_KodField = value
            End Set
        End Property
        
        Public Property Gyujtoszamla() As String
            Get
                Return Me.gyujtoszamlaField
            End Get
            Set
                Me.gyujtoszamlaField = value
            End Set
        End Property
        
        Public Property Megjegyzes() As String
            Get
                Return Me.megjegyzesField
            End Get
            Set
                Me.megjegyzesField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Eredeti_Bizszam is independent of Bizszam. No code here copies or compares them.
        ''' </summary>
        Public Property Eredeti_Bizszam() As String
            Get
                Return Me.eredeti_BizszamField
            End Get
            Set
                Me.eredeti_BizszamField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The getter returns the stored array itself, so changing an element after assignment
        ''' changes what gets serialized. Nothing and an empty array are not the same: the
        ''' serializer writes them differently, so choose deliberately which one to send when there
        ''' are no lines.
        ''' </summary>
        Public Property Tetelek() As TBizonylatTetelRemotable()
            Get
                Return Me.tetelekField
            End Get
            Set
                ' The setter replaces the array reference and does not merge lines. To add one,
                ' copy the reference into a local variable, enlarge it with ReDim Preserve, and
                ' assign it back. For example, a two-element array grown with ReDim Preserve a(2)
                ' has three slots, and the new slot is Nothing until filled.
                Me.tetelekField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Fokonyv follows the same reference rules as Tetelek: it shares the caller's array, and
        ''' Nothing differs from a zero-length array on the wire.
        ''' </summary>
        Public Property Fokonyv() As TFokonyviTetelRemotable()
            Get
                Return Me.fokonyvField
            End Get
            Set
                ' Assigning Fokonyv replaces any earlier array entirely. The entries in the old
                ' array are not carried over.
                Me.fokonyvField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' No other class in this file has a member of this type, so it is serialized on its own rather
    ''' than inside a TBizonylatRemotable. Its members repeat names from TFokonyviTetelRemotable,
    ''' but the two types are unrelated.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.SoapTypeAttribute(Namespace:="urn:Remotable_Szamla"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class TSpecBizonylatKontirozasRemotable
        
        ''' <summary>
        ''' Every field of this class starts as Nothing. The instance is serialized on its own, so
        ''' nothing fills these fields from a containing record.
        ''' </summary>
        Private idField As String
        
        ''' <summary>
        ''' PU_Biz_ID is kept in its own field. Setting it does not link this object to any record
        ''' in memory.
        ''' </summary>
        Private pU_Biz_IDField As String
        
        Private gytipField As String
        
        Private gysorField As String
        
        ''' <summary>
        ''' Osszeg is a single amount, unlike the separate Tartozik and Kovetel fields of
        ''' TFokonyviTetelRemotable. This class offers no way to mark it as either side.
        ''' </summary>
        Private osszegField As String
        
        Private kod1Field As String
        
        Private kod2Field As String
        
        Private kod3Field As String
        
        Private kod4Field As String
        
        Private kod5Field As String
        
        ''' <summary>
        ''' Szla, Szla2, ESzla and ESzla2 are independent strings with the same names as on
        ''' TFokonyviTetelRemotable, but they live in this object only.
        ''' </summary>
        Private szlaField As String
        
        Private szla2Field As String
        
        Private minosit1Field As String
        
        Private minosit2Field As String
        
        Private eSzlaField As String
        
        Private eSzla2Field As String
        
        Private eMinosit1Field As String
        
        Private eMinosit2Field As String
        
        Public Property ID() As String
            Get
                ' ID is returned unchanged. It is separate from PU_Biz_ID, and nothing checks that
                ' the two differ.
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        ''' <summary>
        ''' PU_Biz_ID is a plain string. No code here ties it to any TBizonylatRemotable.ID.
        ''' </summary>
        Public Property PU_Biz_ID() As String
            Get
                Return Me.pU_Biz_IDField
            End Get
            Set
                Me.pU_Biz_IDField = value
            End Set
        End Property
        
        Public Property Gytip() As String
            Get
                Return Me.gytipField
            End Get
            Set
                Me.gytipField = value
            End Set
        End Property
        
        Public Property Gysor() As String
            Get
                Return Me.gysorField
            End Get
            Set
                Me.gysorField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Osszeg passes through as text. Its number format is whatever the caller wrote, with no
        ''' parsing or rounding here.
        ''' </summary>
        Public Property Osszeg() As String
            Get
                Return Me.osszegField
            End Get
            Set
                ' Osszeg is stored without parsing, so "1000" and "1 000" are kept as two
                ' different texts.
                Me.osszegField = value
            End Set
        End Property
        
        Public Property Kod1() As String
            Get
                Return Me.kod1Field
            End Get
            Set
                ' Kod1 to Kod5 are stored without checks. Assigning one leaves the others as they
                ' were.
                Me.kod1Field = value
            End Set
        End Property
        
        Public Property Kod2() As String
            Get
                Return Me.kod2Field
            End Get
            Set
                Me.kod2Field = value
            End Set
        End Property
        
        Public Property Kod3() As String
            Get
                Return Me.kod3Field
            End Get
            Set
                Me.kod3Field = value
            End Set
        End Property
        
        Public Property Kod4() As String
            Get
                Return Me.kod4Field
            End Get
            Set
                Me.kod4Field = value
            End Set
        End Property
        
        Public Property Kod5() As String
            Get
                Return Me.kod5Field
            End Get
            Set
                Me.kod5Field = value
            End Set
        End Property
        
        Public Property Szla() As String
            Get
                Return Me.szlaField
            End Get
            Set
                Me.szlaField = value
            End Set
        End Property
        
        Public Property Szla2() As String
            Get
                Return Me.szla2Field
            End Get
            Set
                Me.szla2Field = value
            End Set
        End Property
        
        Public Property Minosit1() As String
            Get
                Return Me.minosit1Field
            End Get
            Set
                Me.minosit1Field = value
            End Set
        End Property
        
        Public Property Minosit2() As String
            Get
                Return Me.minosit2Field
            End Get
            Set
                Me.minosit2Field = value
            End Set
        End Property
        
        Public Property ESzla() As String
            Get
                Return Me.eSzlaField
            End Get
            Set
                Me.eSzlaField = value
            End Set
        End Property
        
        Public Property ESzla2() As String
            Get
                Return Me.eSzla2Field
            End Get
            Set
                Me.eSzla2Field = value
            End Set
        End Property
        
        Public Property EMinosit1() As String
            Get
                Return Me.eMinosit1Field
            End Get
            Set
                Me.eMinosit1Field = value
            End Set
        End Property
        
        Public Property EMinosit2() As String
            Get
                Return Me.eMinosit2Field
            End Get
            Set
                Me.eMinosit2Field = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' This type carries a TransID and a RecordCount, both as text. It sits in the common namespace
    ''' with TConn and TDataRemotable, not in urn:Remotable_Szamla.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute(Namespace:="urn:L3sInterfaceSOAPServer_Common"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class TTransIDRemotable
        
        ''' <summary>
        ''' The field starts as Nothing, so code that reads TransID before any value is set gets
        ''' Nothing, not an empty string. Calling Length or Trim on it then throws a
        ''' NullReferenceException.
        ''' </summary>
        Private transIDField As String
        
        ''' <summary>
        ''' RecordCount is kept as the text received. Nothing here ties it to the number of objects
        ''' actually sent or returned.
        ''' </summary>
        Private recordCountField As String
        
        ''' <summary>
        ''' TransID is kept as the exact text received. Do not trim or reformat it if it is later
        ''' sent back or compared.
        ''' </summary>
        Public Property TransID() As String
            Get
                Return Me.transIDField
            End Get
            Set
                ' The setter stores exactly what it is given, without trimming or case folding, so
                ' a later comparison works on the original text.
                Me.transIDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' RecordCount is a String, not a number. Convert it before any arithmetic.
        ''' Integer.TryParse("12", n) gives n = 12, while an empty or non-numeric value makes
        ''' Integer.Parse throw, so prefer TryParse.
        ''' </summary>
        Public Property RecordCount() As String
            Get
                Return Me.recordCountField
            End Get
            Set
                ' Under Option Strict On, a number has to be converted before it is assigned here.
                ' For example, 12.ToString(CultureInfo.InvariantCulture) gives "12" whatever the
                ' machine's culture is.
                Me.recordCountField = value
            End Set
        End Property
    End Class
End Namespace
