Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ObtevioWS
    
    ''' <summary>
    ''' Input record serialized with SOAP encoding in the urn:CigUtasIntf namespace. The class name
    ''' and that namespace name the type on the wire, so both must match the service description. No
    ''' member carries a Soap attribute, so each public property name is used as the element name.
    ''' Renaming a property changes what is sent. XmlSerializer writes members in declaration order.
    ''' Visual Studio rewrites this file when the web reference is updated, and hand edits here do
    ''' not survive that.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2053.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:CigUtasIntf")>  _
    Public Class TBemenet
        
        ''' <summary>
        ''' XmlSerializer reads and writes the public properties below, not these private fields, so
        ''' a field can be renamed without changing the XML. SerializableAttribute works the other
        ''' way: runtime serialization of a TBemenet stores these fields by name, so renaming a
        ''' field breaks data written before the rename.
        ''' </summary>
        Private felhaszField As String
        
        ''' <summary>
        ''' Jelszo is an ordinary String member like its neighbours. Nothing in this class masks,
        ''' clears or encodes it, so it stays readable in the object for as long as the object
        ''' lives, and it is written into the same message body as every other member.
        ''' </summary>
        Private jelszoField As String
        
        ''' <summary>
        ''' AlkuszKod is the only signed Integer in TBemenet and maps to xsd:int, which runs from
        ''' -2,147,483,648 to 2,147,483,647. Copying a UInteger above that into it fails:
        ''' 3,000,000,000 taken from ModozatSorszam or BiztDij raises an OverflowException under the
        ''' default overflow checks.
        ''' </summary>
        Private alkuszKodField As Integer
        
        ''' <summary>
        ''' Nev and the three name parts below are four independent strings. Nothing here builds Nev
        ''' from EloNev, VezNev and KerNev, or checks that the four agree, so each must be set on
        ''' its own.
        ''' </summary>
        Private nevField As String
        
        Private eloNevField As String
        
        Private vezNevField As String
        
        Private kerNevField As String
        
        ''' <summary>
        ''' Dates are strings here and in the other date-like fields. Nothing in this file parses or
        ''' checks them, so the text must already be in the form the service accepts.
        ''' </summary>
        Private szulDatumField As String
        
        ''' <summary>
        ''' Nothing on this side checks SzerzTip against a list of codes. Whatever string it holds,
        ''' Nothing included, is passed on unchanged.
        ''' </summary>
        Private szerzTipField As String
        
        Private anyjaNeveField As String
        
        ''' <summary>
        ''' Because AdoSzam is a String, its text is kept exactly. A value such as "0123" keeps its
        ''' leading zero, where a numeric member would send 123, and no length or digit check is
        ''' made here.
        ''' </summary>
        Private adoSzamField As String
        
        ''' <summary>
        ''' The four Cim members form one address, and the four LevCim members below form a second.
        ''' Nothing copies the first address into the second when the second is left empty, so both
        ''' groups are sent exactly as they were set.
        ''' </summary>
        Private cimOrszagField As String
        
        Private cimVarosField As String
        
        Private cimUtcaField As String
        
        ''' <summary>
        ''' CimIrszam is text, not a number, so leading zeros and letters survive. Nothing here
        ''' checks its length or format.
        ''' </summary>
        Private cimIrszamField As String
        
        ''' <summary>
        ''' The LevCim group has the same order as the Cim group, country first. TBiztositott and
        ''' NBiztositott put the city before the country, so a loop that copies address members
        ''' between these types has to match them by name, not by position.
        ''' </summary>
        Private levCimOrszagField As String
        
        Private levCimVarosField As String
        
        Private levCimUtcaField As String
        
        Private levCimIrszamField As String
        
        ''' <summary>
        ''' EMail is passed through as given. No format or length check happens in this class.
        ''' </summary>
        Private eMailField As String
        
        ''' <summary>
        ''' KuponKod may be Nothing or an empty string. Neither is rejected here, and the two are
        ''' different values when written.
        ''' </summary>
        Private kuponKodField As String
        
        ''' <summary>
        ''' Nothing here derives this from the length of Biztositott. The caller has to set it
        ''' explicitly.
        ''' </summary>
        Private biztSzamField As UInteger
        
        ''' <summary>
        ''' This may be Nothing. When set, it is written as a SOAP-encoded array of TBiztositott.
        ''' </summary>
        Private biztositottField() As TBiztositott
        
        ''' <summary>
        ''' No order between KockVisKezd and KockVisVeg is enforced here. Because both are strings,
        ''' comparing them in code compares text, not dates, and text comparison can mislead: "10"
        ''' sorts before "9".
        ''' </summary>
        Private kockVisKezdField As String
        
        Private kockVisVegField As String
        
        ''' <summary>
        ''' PartnerKod, like the other code-like members of TBemenet, is free text to this class. No
        ''' lookup or check ties it to any list.
        ''' </summary>
        Private partnerKodField As String
        
        Private biztTipusField As String
        
        ''' <summary>
        ''' UInteger maps to xsd:unsignedInt, which holds whole numbers from 0 to 4,294,967,295 with
        ''' no negatives or fractions. Value-type members are always written, so an unset number
        ''' goes out as 0 rather than being left out.
        ''' </summary>
        Private modozatSorszamField As UInteger
        
        ''' <summary>
        ''' BiztDij holds whole units only. Under Option Strict Off a Double assigns without a cast
        ''' and is rounded to even: 12.5 becomes 12 and 13.5 becomes 14. A negative value throws
        ''' OverflowException.
        ''' </summary>
        Private biztDijField As UInteger
        
        ''' <summary>
        ''' Both Booleans are always serialized. An unset flag is sent as False and cannot be told
        ''' apart from an explicit False.
        ''' </summary>
        Private csopKedvField As Boolean
        
        Private europaField As Boolean
        
        ''' <summary>
        ''' KotvSzam exists only on TBemenet. NBemenet carries KotvenySz instead, and PdfEredmeny
        ''' returns KotvenySzam. These are separate element names, so a value has to be copied
        ''' between them by hand.
        ''' </summary>
        Private kotvSzamField As String
        
        ''' <summary>
        ''' TransID also appears on TFizetes. The two are separate fields, and nothing here copies
        ''' one into the other.
        ''' </summary>
        Private transIDField As String
        
        Private telefonField As String
        
        ''' <summary>
        ''' Sport, Vilag and EvesBerlet are Strings here and in NBemenet, not Booleans like CsopKedv
        ''' and Europa. Whatever text they hold is sent as is.
        ''' </summary>
        Private sportField As String
        
        Private vilagField As String
        
        Private evesBerletField As String
        
        ''' <summary>
        ''' BiztOssz is a String, while BiztDij is a UInteger. Arithmetic on BiztOssz needs an
        ''' explicit parse first, and text that is not numeric would fail there rather than in this
        ''' class.
        ''' </summary>
        Private biztOsszField As String
        
        Private vasarlasNapjaField As String
        
        ''' <summary>
        ''' Bankkartyas is the last property of TBemenet, so its element comes last in the encoded
        ''' record. Because it is a String, Nothing, an empty string and any other text are all
        ''' accepted.
        ''' </summary>
        Private bankkartyasField As String
        
        ''' <summary>
        ''' Every property in these record classes is a bare get and set over its field, with no
        ''' checks, so any value, Nothing included, is stored exactly as given. XmlSerializer needs
        ''' both accessors: a property left without a Set is no longer serialized.
        ''' </summary>
        Public Property Felhasz() As String
            Get
                Return Me.felhaszField
            End Get
            Set
                Me.felhaszField = value
            End Set
        End Property
        
        Public Property Jelszo() As String
            Get
                Return Me.jelszoField
            End Get
            Set
                Me.jelszoField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Under Option Strict Off a String assigns here without a cast and converts when the line
        ''' runs. "42" becomes 42, while "4x" throws InvalidCastException at the assignment, not at
        ''' send time.
        ''' </summary>
        Public Property AlkuszKod() As Integer
            Get
                Return Me.alkuszKodField
            End Get
            Set
                Me.alkuszKodField = value
            End Set
        End Property
        
        Public Property Nev() As String
            Get
                Return Me.nevField
            End Get
            Set
                Me.nevField = value
            End Set
        End Property
        
        Public Property EloNev() As String
            Get
                Return Me.eloNevField
            End Get
            Set
                Me.eloNevField = value
            End Set
        End Property
        
        Public Property VezNev() As String
            Get
                Return Me.vezNevField
            End Get
            Set
                Me.vezNevField = value
            End Set
        End Property
        
        Public Property KerNev() As String
            Get
                Return Me.kerNevField
            End Get
            Set
                Me.kerNevField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Under Option Strict Off a Date assigned here is turned into text using the current
        ''' culture, so the same date can produce different strings on different machines.
        ''' Formatting it explicitly before assigning keeps the text fixed.
        ''' </summary>
        Public Property SzulDatum() As String
            Get
                Return Me.szulDatumField
            End Get
            Set
                Me.szulDatumField = value
            End Set
        End Property
        
        Public Property SzerzTip() As String
            Get
                Return Me.szerzTipField
            End Get
            Set
                Me.szerzTipField = value
            End Set
        End Property
        
        Public Property AnyjaNeve() As String
            Get
                Return Me.anyjaNeveField
            End Get
            Set
                Me.anyjaNeveField = value
            End Set
        End Property
        
        Public Property AdoSzam() As String
            Get
                Return Me.adoSzamField
            End Get
            Set
                Me.adoSzamField = value
            End Set
        End Property
        
        Public Property CimOrszag() As String
            Get
                Return Me.cimOrszagField
            End Get
            Set
                Me.cimOrszagField = value
            End Set
        End Property
        
        Public Property CimVaros() As String
            Get
                Return Me.cimVarosField
            End Get
            Set
                Me.cimVarosField = value
            End Set
        End Property
        
        Public Property CimUtca() As String
            Get
                Return Me.cimUtcaField
            End Get
            Set
                Me.cimUtcaField = value
            End Set
        End Property
        
        Public Property CimIrszam() As String
            Get
                Return Me.cimIrszamField
            End Get
            Set
                Me.cimIrszamField = value
            End Set
        End Property
        
        Public Property LevCimOrszag() As String
            Get
                Return Me.levCimOrszagField
            End Get
            Set
                Me.levCimOrszagField = value
            End Set
        End Property
        
        Public Property LevCimVaros() As String
            Get
                Return Me.levCimVarosField
            End Get
            Set
                Me.levCimVarosField = value
            End Set
        End Property
        
        Public Property LevCimUtca() As String
            Get
                Return Me.levCimUtcaField
            End Get
            Set
                Me.levCimUtcaField = value
            End Set
        End Property
        
        Public Property LevCimIrszam() As String
            Get
                Return Me.levCimIrszamField
            End Get
            Set
                Me.levCimIrszamField = value
            End Set
        End Property
        
        Public Property EMail() As String
            Get
                Return Me.eMailField
            End Get
            Set
                Me.eMailField = value
            End Set
        End Property
        
        Public Property KuponKod() As String
            Get
                Return Me.kuponKodField
            End Get
            Set
                Me.kuponKodField = value
            End Set
        End Property
        
        ''' <summary>
        ''' BiztSzam is stored as set. With BiztSzam = 3 and a Biztositott array of two entries, the
        ''' record goes out saying 3 alongside two entries, and nothing here reconciles them.
        ''' </summary>
        Public Property BiztSzam() As UInteger
            Get
                Return Me.biztSzamField
            End Get
            Set
                Me.biztSzamField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The getter returns the stored array itself, not a copy. Changing an element through the
        ''' returned array changes this TBemenet too. When the property was never set it returns
        ''' Nothing, and a For Each over it then throws NullReferenceException.
        ''' </summary>
        Public Property Biztositott() As TBiztositott()
            Get
                Return Me.biztositottField
            End Get
            Set
                ' The setter keeps the caller's array reference, so later changes the caller makes
                ' to that array show up here. An empty array and Nothing are both accepted and are
                ' different values.
                Me.biztositottField = value
            End Set
        End Property
        
        Public Property KockVisKezd() As String
            Get
                Return Me.kockVisKezdField
            End Get
            Set
                Me.kockVisKezdField = value
            End Set
        End Property
        
        Public Property KockVisVeg() As String
            Get
                Return Me.kockVisVegField
            End Get
            Set
                Me.kockVisVegField = value
            End Set
        End Property
        
        Public Property PartnerKod() As String
            Get
                Return Me.partnerKodField
            End Get
            Set
                Me.partnerKodField = value
            End Set
        End Property
        
        Public Property BiztTipus() As String
            Get
                Return Me.biztTipusField
            End Get
            Set
                Me.biztTipusField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A value from TModRec.SorSzam assigns here directly. Under Option Strict Off a numeric
        ''' string also converts: "7" becomes 7, while a negative number throws OverflowException,
        ''' because the property is unsigned.
        ''' </summary>
        Public Property ModozatSorszam() As UInteger
            Get
                Return Me.modozatSorszamField
            End Get
            Set
                Me.modozatSorszamField = value
            End Set
        End Property
        
        Public Property BiztDij() As UInteger
            Get
                Return Me.biztDijField
            End Get
            Set
                Me.biztDijField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Under Option Strict Off a String assigns to these Boolean properties. "True" and "False"
        ''' convert, and other text such as "yes" throws InvalidCastException.
        ''' </summary>
        Public Property CsopKedv() As Boolean
            Get
                Return Me.csopKedvField
            End Get
            Set
                Me.csopKedvField = value
            End Set
        End Property
        
        Public Property Europa() As Boolean
            Get
                Return Me.europaField
            End Get
            Set
                Me.europaField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Each of the remaining String properties stores the caller's reference. Because .NET
        ''' strings cannot change, that reference cannot be altered behind this object's back.
        ''' </summary>
        Public Property KotvSzam() As String
            Get
                Return Me.kotvSzamField
            End Get
            Set
                Me.kotvSzamField = value
            End Set
        End Property
        
        Public Property TransID() As String
            Get
                Return Me.transIDField
            End Get
            Set
                Me.transIDField = value
            End Set
        End Property
        
        Public Property Telefon() As String
            Get
                Return Me.telefonField
            End Get
            Set
                Me.telefonField = value
            End Set
        End Property
        
        Public Property Sport() As String
            Get
                Return Me.sportField
            End Get
            Set
                Me.sportField = value
            End Set
        End Property
        
        Public Property Vilag() As String
            Get
                Return Me.vilagField
            End Get
            Set
                Me.vilagField = value
            End Set
        End Property
        
        Public Property EvesBerlet() As String
            Get
                Return Me.evesBerletField
            End Get
            Set
                Me.evesBerletField = value
            End Set
        End Property
        
        Public Property BiztOssz() As String
            Get
                Return Me.biztOsszField
            End Get
            Set
                Me.biztOsszField = value
            End Set
        End Property
        
        Public Property VasarlasNapja() As String
            Get
                Return Me.vasarlasNapjaField
            End Get
            Set
                Me.vasarlasNapjaField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Bankkartyas has no link to CsopKedv or Europa. Each of the three is set and sent on its
        ''' own.
        ''' </summary>
        Public Property Bankkartyas() As String
            Get
                Return Me.bankkartyasField
            End Get
            Set
                Me.bankkartyasField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' One element of TBemenet.Biztositott. Here AnyjaNeve precedes SzulDatum and CimVaros precedes
    ''' CimOrszag, while TBemenet orders CimOrszag before CimVaros. Since members are written in
    ''' declaration order, keep each class's order as it is rather than aligning them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2053.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:CigUtasIntf")>  _
    Public Class TBiztositott
        
        ''' <summary>
        ''' TBiztositott repeats the name members of TBemenet in the same order, EloNev, VezNev,
        ''' KerNev, but has no Nev. Data copied from a TBemenet has only the three parts to carry
        ''' over.
        ''' </summary>
        Private eloNevField As String
        
        Private vezNevField As String
        
        Private kerNevField As String
        
        Private anyjaNeveField As String
        
        Private szulDatumField As String
        
        ''' <summary>
        ''' Allamp is free text. No code list or check applies to it in this class.
        ''' </summary>
        Private allampField As String
        
        ''' <summary>
        ''' This has the same UInteger type as TModRec.SorSzam, which Igazolvany_Letoltes returns,
        ''' so those values assign without conversion.
        ''' </summary>
        Private igTipField As UInteger
        
        ''' <summary>
        ''' IgSzam pairs with IgTip above, but nothing here requires one to be set when the other
        ''' is. An IgTip left at 0 is still sent beside whatever IgSzam holds.
        ''' </summary>
        Private igSzamField As String
        
        Private cimVarosField As String
        
        Private cimOrszagField As String
        
        Private cimUtcaField As String
        
        Private cimIrszamField As String
        
        ''' <summary>
        ''' EMail appears on the record and on each insured entry. Nothing copies the record's value
        ''' into the entries, so an entry left unset sends Nothing.
        ''' </summary>
        Private eMailField As String
        
        ''' <summary>
        ''' The UInteger members below are always written, so leaving one unset sends 0.
        ''' </summary>
        Private alModozatField As UInteger
        
        ''' <summary>
        ''' SiKieg and BuvarKieg are unsigned and are always written. A value meant as "none" cannot
        ''' be told apart from an explicit 0.
        ''' </summary>
        Private siKiegField As UInteger
        
        Private buvarKiegField As UInteger
        
        ''' <summary>
        ''' Kedvezmeny is a single string here but a String array in Eredmeny.
        ''' </summary>
        Private kedvezmenyField As String
        
        ''' <summary>
        ''' Assistance, GyartasiEv and Rendszam exist only on TBiztositott. Copying a TBiztositott
        ''' into an NBiztositott drops them, because NBiztositott has no matching members.
        ''' </summary>
        Private assistanceField As String
        
        ''' <summary>
        ''' GyartasiEv is a String, so "2O10" with a letter O would be stored without complaint.
        ''' Nothing here checks that it holds digits.
        ''' </summary>
        Private gyartasiEvField As String
        
        Private rendszamField As String
        
        ''' <summary>
        ''' As in TBemenet, each property here is a bare get and set with no checks. The property
        ''' order below fixes the element order of each insured entry.
        ''' </summary>
        Public Property EloNev() As String
            Get
                Return Me.eloNevField
            End Get
            Set
                Me.eloNevField = value
            End Set
        End Property
        
        Public Property VezNev() As String
            Get
                Return Me.vezNevField
            End Get
            Set
                Me.vezNevField = value
            End Set
        End Property
        
        Public Property KerNev() As String
            Get
                Return Me.kerNevField
            End Get
            Set
                Me.kerNevField = value
            End Set
        End Property
        
        Public Property AnyjaNeve() As String
            Get
                Return Me.anyjaNeveField
            End Get
            Set
                Me.anyjaNeveField = value
            End Set
        End Property
        
        Public Property SzulDatum() As String
            Get
                Return Me.szulDatumField
            End Get
            Set
                Me.szulDatumField = value
            End Set
        End Property
        
        Public Property Allamp() As String
            Get
                Return Me.allampField
            End Get
            Set
                Me.allampField = value
            End Set
        End Property
        
        ''' <summary>
        ''' IgTip is unsigned. Assigning the Integer -1, even under Option Strict Off, throws
        ''' OverflowException rather than storing a large positive number.
        ''' </summary>
        Public Property IgTip() As UInteger
            Get
                Return Me.igTipField
            End Get
            Set
                Me.igTipField = value
            End Set
        End Property
        
        Public Property IgSzam() As String
            Get
                Return Me.igSzamField
            End Get
            Set
                Me.igSzamField = value
            End Set
        End Property
        
        Public Property CimVaros() As String
            Get
                Return Me.cimVarosField
            End Get
            Set
                Me.cimVarosField = value
            End Set
        End Property
        
        Public Property CimOrszag() As String
            Get
                Return Me.cimOrszagField
            End Get
            Set
                Me.cimOrszagField = value
            End Set
        End Property
        
        Public Property CimUtca() As String
            Get
                Return Me.cimUtcaField
            End Get
            Set
                Me.cimUtcaField = value
            End Set
        End Property
        
        Public Property CimIrszam() As String
            Get
                Return Me.cimIrszamField
            End Get
            Set
                Me.cimIrszamField = value
            End Set
        End Property
        
        Public Property EMail() As String
            Get
                Return Me.eMailField
            End Get
            Set
                Me.eMailField = value
            End Set
        End Property
        
        ''' <summary>
        ''' AlModozat takes a SorSzam from the TModRec list the service returns, with no conversion.
        ''' No check here confirms that the number is in that list.
        ''' </summary>
        Public Property AlModozat() As UInteger
            Get
                Return Me.alModozatField
            End Get
            Set
                Me.alModozatField = value
            End Set
        End Property
        
        Public Property SiKieg() As UInteger
            Get
                Return Me.siKiegField
            End Get
            Set
                Me.siKiegField = value
            End Set
        End Property
        
        Public Property BuvarKieg() As UInteger
            Get
                Return Me.buvarKiegField
            End Get
            Set
                Me.buvarKiegField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Assigning Eredmeny.Kedvezmeny, a String array, to this String property is a compile
        ''' error even with Option Strict Off. A single entry has to be picked, or the entries
        ''' combined, before copying.
        ''' </summary>
        Public Property Kedvezmeny() As String
            Get
                Return Me.kedvezmenyField
            End Get
            Set
                Me.kedvezmenyField = value
            End Set
        End Property
        
        Public Property Assistance() As String
            Get
                Return Me.assistanceField
            End Get
            Set
                Me.assistanceField = value
            End Set
        End Property
        
        Public Property GyartasiEv() As String
            Get
                Return Me.gyartasiEvField
            End Get
            Set
                Me.gyartasiEvField = value
            End Set
        End Property
        
        Public Property Rendszam() As String
            Get
                Return Me.rendszamField
            End Get
            Set
                Me.rendszamField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Carries only AjanlatSzam and TransID. AjanlatSzam defaults to 0 and is always serialized,
    ''' even when it was never assigned.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2053.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:CigUtasIntf")>  _
    Public Class TFizetes
        
        ''' <summary>
        ''' AjanlatSzam starts at 0 in a new TFizetes. A record sent before it is assigned therefore
        ''' carries 0, not an empty element.
        ''' </summary>
        Private ajanlatSzamField As UInteger
        
        ''' <summary>
        ''' TransID is separate from TBemenet.TransID. Nothing here carries a value from one to the
        ''' other.
        ''' </summary>
        Private transIDField As String
        
        Public Property AjanlatSzam() As UInteger
            Get
                Return Me.ajanlatSzamField
            End Get
            Set
                ' A value copied from TBefogadas.AjanlatSzam lands here unchanged. A TBefogadas
                ' whose AjanlatSzam was never filled gives 0, which is then sent as is.
                Me.ajanlatSzamField = value
            End Set
        End Property
        
        Public Property TransID() As String
            Get
                Return Me.transIDField
            End Get
            Set
                Me.transIDField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Result type of Ajanlat, as AjanlatCompletedEventArgs.Result shows. AjanlatAzon is a String
    ''' and AjanlatSzam a UInteger, the same types as TAdatok.AjanlatAzon and TFizetes.AjanlatSzam,
    ''' so those values copy across without conversion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2053.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:CigUtasIntf")>  _
    Public Class TBefogadas
        
        ''' <summary>
        ''' All three members are filled from the reply when Ajanlat completes. Members the reply
        ''' lacks keep their defaults: Nothing for the strings and 0 for AjanlatSzam.
        ''' </summary>
        Private ajanlatAzonField As String
        
        Private ajanlatSzamField As UInteger
        
        ''' <summary>
        ''' Hiba is plain data in the result. Nothing in these types turns a non-empty Hiba into an
        ''' exception, so code that reads Result has to inspect Hiba itself.
        ''' </summary>
        Private hibaField As String
        
        Public Property AjanlatAzon() As String
            Get
                Return Me.ajanlatAzonField
            End Get
            Set
                Me.ajanlatAzonField = value
            End Set
        End Property
        
        Public Property AjanlatSzam() As UInteger
            Get
                Return Me.ajanlatSzamField
            End Get
            Set
                Me.ajanlatSzamField = value
            End Set
        End Property
        
        Public Property Hiba() As String
            Get
                Return Me.hibaField
            End Get
            Set
                Me.hibaField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Pairs an AjanlatAzon with a TBemenet and a BiztDij. The outer BiztDij is separate from
    ''' Bemenet.BiztDij, and neither is set from the other.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2053.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:CigUtasIntf")>  _
    Public Class TAdatok
        
        ''' <summary>
        ''' TAdatok pairs AjanlatAzon, a String, with a whole TBemenet. An AjanlatAzon taken from
        ''' TBefogadas goes here without conversion.
        ''' </summary>
        Private ajanlatAzonField As String
        
        ''' <summary>
        ''' Bemenet holds a reference. Assigning an existing TBemenet shares that object, so
        ''' changing it afterwards changes what this TAdatok would send.
        ''' </summary>
        Private bemenetField As TBemenet
        
        ''' <summary>
        ''' This BiztDij is a UInteger like TBemenet.BiztDij, so values move between the two without
        ''' a cast, but only when code copies them explicitly.
        ''' </summary>
        Private biztDijField As UInteger
        
        Public Property AjanlatAzon() As String
            Get
                Return Me.ajanlatAzonField
            End Get
            Set
                Me.ajanlatAzonField = value
            End Set
        End Property
        
        Public Property Bemenet() As TBemenet
            Get
                Return Me.bemenetField
            End Get
            Set
                Me.bemenetField = value
            End Set
        End Property
        
        Public Property BiztDij() As UInteger
            Get
                Return Me.biztDijField
            End Get
            Set
                Me.biztDijField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Code and name pair returned as an array by SzerzTipus_Letoltes. Kod is a String, the same
    ''' type as TBemenet.SzerzTip.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2053.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:CigUtasIntf")>  _
    Public Class TAlapRec
        
        ''' <summary>
        ''' MegNevez comes before Kod on the wire, and both start as Nothing. An entry whose Kod is
        ''' Nothing has no code that can be put into TBemenet.SzerzTip.
        ''' </summary>
        Private megNevezField As String
        
        Private kodField As String
        
        Public Property MegNevez() As String
            Get
                Return Me.megNevezField
            End Get
            Set
                Me.megNevezField = value
            End Set
        End Property
        
        Public Property Kod() As String
            Get
                Return Me.kodField
            End Get
            Set
                Me.kodField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Entry returned by Modozatok_Letoltes, AlModozat_Letoltes and Igazolvany_Letoltes. It is
    ''' keyed by a UInteger SorSzam rather than a string code, the same type as
    ''' TBemenet.ModozatSorszam and the AlModozat members.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2053.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:CigUtasIntf")>  _
    Public Class TModRec
        
        Private megNevezField As String
        
        ''' <summary>
        ''' SorSzam is unsigned and defaults to 0. A TModRec created locally without setting it
        ''' carries 0.
        ''' </summary>
        Private sorSzamField As UInteger
        
        Public Property MegNevez() As String
            Get
                Return Me.megNevezField
            End Get
            Set
                Me.megNevezField = value
            End Set
        End Property
        
        Public Property SorSzam() As UInteger
            Get
                Return Me.sorSzamField
            End Get
            Set
                Me.sorSzamField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Insured-person record used by NBemenet. Unlike TBiztositott, it carries AlKotvenySz and
    ''' BiztDij, lacks Assistance, GyartasiEv and Rendszam, and puts SzulDatum before AnyjaNeve. The
    ''' two types are distinct on the wire and cannot stand in for each other.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2053.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:CigUtasIntf")>  _
    Public Class NBiztositott
        
        ''' <summary>
        ''' NBiztositott shares its leading members with TBiztositott, but SzulDatum and AnyjaNeve
        ''' swap places. Because members go out in property order, that swap stays as it is.
        ''' </summary>
        Private eloNevField As String
        
        Private vezNevField As String
        
        Private kerNevField As String
        
        Private szulDatumField As String
        
        Private anyjaNeveField As String
        
        Private allampField As String
        
        Private igTipField As UInteger
        
        Private igSzamField As String
        
        Private cimVarosField As String
        
        Private cimOrszagField As String
        
        Private cimUtcaField As String
        
        Private cimIrszamField As String
        
        Private eMailField As String
        
        ''' <summary>
        ''' AlKotvenySz is text, and nothing here links it to NBemenet.KotvenySz or checks its form.
        ''' </summary>
        Private alKotvenySzField As String
        
        ''' <summary>
        ''' This per-person BiztDij is separate from NBemenet.BiztDij. Nothing here sums the entries
        ''' into the total: entries of 100 and 250 leave NBemenet.BiztDij at whatever value it was
        ''' given, not 350.
        ''' </summary>
        Private biztDijField As UInteger
        
        Private alModozatField As UInteger
        
        Private siKiegField As UInteger
        
        Private buvarKiegField As UInteger
        
        ''' <summary>
        ''' Kedvezmeny is the last member of NBiztositott, so its element closes each entry on the
        ''' wire.
        ''' </summary>
        Private kedvezmenyField As String
        
        ''' <summary>
        ''' Every property below is a bare get and set, and none of them validates its value.
        ''' </summary>
        Public Property EloNev() As String
            Get
                Return Me.eloNevField
            End Get
            Set
                Me.eloNevField = value
            End Set
        End Property
        
        Public Property VezNev() As String
            Get
                Return Me.vezNevField
            End Get
            Set
                Me.vezNevField = value
            End Set
        End Property
        
        Public Property KerNev() As String
            Get
                Return Me.kerNevField
            End Get
            Set
                Me.kerNevField = value
            End Set
        End Property
        
        Public Property SzulDatum() As String
            Get
                Return Me.szulDatumField
            End Get
            Set
                Me.szulDatumField = value
            End Set
        End Property
        
        Public Property AnyjaNeve() As String
            Get
                Return Me.anyjaNeveField
            End Get
            Set
                Me.anyjaNeveField = value
            End Set
        End Property
        
        Public Property Allamp() As String
            Get
                Return Me.allampField
            End Get
            Set
                Me.allampField = value
            End Set
        End Property
        
        Public Property IgTip() As UInteger
            Get
                Return Me.igTipField
            End Get
            Set
                Me.igTipField = value
            End Set
        End Property
        
        Public Property IgSzam() As String
            Get
                Return Me.igSzamField
            End Get
            Set
                Me.igSzamField = value
            End Set
        End Property
        
        Public Property CimVaros() As String
            Get
                Return Me.cimVarosField
            End Get
            Set
                Me.cimVarosField = value
            End Set
        End Property
        
        Public Property CimOrszag() As String
            Get
                Return Me.cimOrszagField
            End Get
            Set
                Me.cimOrszagField = value
            End Set
        End Property
        
        Public Property CimUtca() As String
            Get
                Return Me.cimUtcaField
            End Get
            Set
                Me.cimUtcaField = value
            End Set
        End Property
        
        Public Property CimIrszam() As String
            Get
                Return Me.cimIrszamField
            End Get
            Set
                Me.cimIrszamField = value
            End Set
        End Property
        
        Public Property EMail() As String
            Get
                Return Me.eMailField
            End Get
            Set
                Me.eMailField = value
            End Set
        End Property
        
        Public Property AlKotvenySz() As String
            Get
                Return Me.alKotvenySzField
            End Get
            Set
                Me.alKotvenySzField = value
            End Set
        End Property
        
        Public Property BiztDij() As UInteger
            Get
                Return Me.biztDijField
            End Get
            Set
                Me.biztDijField = value
            End Set
        End Property
        
        Public Property AlModozat() As UInteger
            Get
                Return Me.alModozatField
            End Get
            Set
                Me.alModozatField = value
            End Set
        End Property
        
        Public Property SiKieg() As UInteger
            Get
                Return Me.siKiegField
            End Get
            Set
                Me.siKiegField = value
            End Set
        End Property
        
        Public Property BuvarKieg() As UInteger
            Get
                Return Me.buvarKiegField
            End Get
            Set
                Me.buvarKiegField = value
            End Set
        End Property
        
        Public Property Kedvezmeny() As String
            Get
                Return Me.kedvezmenyField
            End Get
            Set
                Me.kedvezmenyField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Counterpart of TBemenet that adds KotvenySz and the Kotveny bytes. It has no AlkuszKod,
    ''' KuponKod, PartnerKod, BiztTipus, KotvSzam, TransID, Telefon, BiztOssz, VasarlasNapja or
    ''' Bankkartyas, so a TBemenet cannot be sent where an NBemenet is expected.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2053.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:CigUtasIntf")>  _
    Public Class NBemenet
        
        ''' <summary>
        ''' NBemenet starts with the same two String members as TBemenet and then has KotvenySz
        ''' third. Code that fills both types by position would shift every member after the second.
        ''' </summary>
        Private felhaszField As String
        
        Private jelszoField As String
        
        ''' <summary>
        ''' KotvenySz is text and is stored as given. No check here ties it to the Kotveny bytes
        ''' below or to AlKotvenySz in the entries.
        ''' </summary>
        Private kotvenySzField As String
        
        Private nevField As String
        
        Private eloNevField As String
        
        Private vezNevField As String
        
        Private kerNevField As String
        
        Private szulDatumField As String
        
        Private szerzTipField As String
        
        Private anyjaNeveField As String
        
        Private adoSzamField As String
        
        Private cimOrszagField As String
        
        Private cimVarosField As String
        
        Private cimUtcaField As String
        
        Private cimIrszamField As String
        
        Private levCimOrszagField As String
        
        Private levCimVarosField As String
        
        Private levCimUtcaField As String
        
        Private levCimIrszamField As String
        
        Private eMailField As String
        
        ''' <summary>
        ''' As in TBemenet, BiztSzam is independent of the array's length. It must be set
        ''' explicitly, or it is sent as 0.
        ''' </summary>
        Private biztSzamField As UInteger
        
        ''' <summary>
        ''' This is typed as NBiztositott, not TBiztositott, and nothing here ties its length to
        ''' BiztSzam.
        ''' </summary>
        Private biztositottField() As NBiztositott
        
        Private kockVisKezdField As String
        
        Private kockVisVegField As String
        
        ''' <summary>
        ''' ModozatSorszam and BiztDij keep the unsigned types they have in TBemenet, so values copy
        ''' across without conversion, while the arrays of insured persons do not.
        ''' </summary>
        Private modozatSorszamField As UInteger
        
        Private biztDijField As UInteger
        
        Private csopKedvField As Boolean
        
        Private europaField As Boolean
        
        ''' <summary>
        ''' kotvenyField starts as Nothing, so a record sent before Kotveny is assigned carries no
        ''' document bytes. An empty array is a different value from Nothing.
        ''' </summary>
        Private kotvenyField() As Byte
        
        Private sportField As String
        
        Private vilagField As String
        
        Private evesBerletField As String
        
        ''' <summary>
        ''' The property order below sets the element order of NBemenet on the wire. It differs from
        ''' TBemenet's order from KotvenySz onward.
        ''' </summary>
        Public Property Felhasz() As String
            Get
                Return Me.felhaszField
            End Get
            Set
                Me.felhaszField = value
            End Set
        End Property
        
        Public Property Jelszo() As String
            Get
                Return Me.jelszoField
            End Get
            Set
                Me.jelszoField = value
            End Set
        End Property
        
        Public Property KotvenySz() As String
            Get
                Return Me.kotvenySzField
            End Get
            Set
                Me.kotvenySzField = value
            End Set
        End Property
        
        Public Property Nev() As String
            Get
                Return Me.nevField
            End Get
            Set
                Me.nevField = value
            End Set
        End Property
        
        Public Property EloNev() As String
            Get
                Return Me.eloNevField
            End Get
            Set
                Me.eloNevField = value
            End Set
        End Property
        
        Public Property VezNev() As String
            Get
                Return Me.vezNevField
            End Get
            Set
                Me.vezNevField = value
            End Set
        End Property
        
        Public Property KerNev() As String
            Get
                Return Me.kerNevField
            End Get
            Set
                Me.kerNevField = value
            End Set
        End Property
        
        Public Property SzulDatum() As String
            Get
                Return Me.szulDatumField
            End Get
            Set
                Me.szulDatumField = value
            End Set
        End Property
        
        Public Property SzerzTip() As String
            Get
                Return Me.szerzTipField
            End Get
            Set
                Me.szerzTipField = value
            End Set
        End Property
        
        Public Property AnyjaNeve() As String
            Get
                Return Me.anyjaNeveField
            End Get
            Set
                Me.anyjaNeveField = value
            End Set
        End Property
        
        Public Property AdoSzam() As String
            Get
                Return Me.adoSzamField
            End Get
            Set
                Me.adoSzamField = value
            End Set
        End Property
        
        Public Property CimOrszag() As String
            Get
                Return Me.cimOrszagField
            End Get
            Set
                Me.cimOrszagField = value
            End Set
        End Property
        
        Public Property CimVaros() As String
            Get
                Return Me.cimVarosField
            End Get
            Set
                Me.cimVarosField = value
            End Set
        End Property
        
        Public Property CimUtca() As String
            Get
                Return Me.cimUtcaField
            End Get
            Set
                Me.cimUtcaField = value
            End Set
        End Property
        
        Public Property CimIrszam() As String
            Get
                Return Me.cimIrszamField
            End Get
            Set
                Me.cimIrszamField = value
            End Set
        End Property
        
        Public Property LevCimOrszag() As String
            Get
                Return Me.levCimOrszagField
            End Get
            Set
                Me.levCimOrszagField = value
            End Set
        End Property
        
        Public Property LevCimVaros() As String
            Get
                Return Me.levCimVarosField
            End Get
            Set
                Me.levCimVarosField = value
            End Set
        End Property
        
        Public Property LevCimUtca() As String
            Get
                Return Me.levCimUtcaField
            End Get
            Set
                Me.levCimUtcaField = value
            End Set
        End Property
        
        Public Property LevCimIrszam() As String
            Get
                Return Me.levCimIrszamField
            End Get
            Set
                Me.levCimIrszamField = value
            End Set
        End Property
        
        Public Property EMail() As String
            Get
                Return Me.eMailField
            End Get
            Set
                Me.eMailField = value
            End Set
        End Property
        
        Public Property BiztSzam() As UInteger
            Get
                Return Me.biztSzamField
            End Get
            Set
                Me.biztSzamField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The getter returns the stored array itself, not a copy, so edits to its elements reach
        ''' this record. Nothing is returned when the property was never set.
        ''' </summary>
        Public Property Biztositott() As NBiztositott()
            Get
                Return Me.biztositottField
            End Get
            Set
                Me.biztositottField = value
            End Set
        End Property
        
        Public Property KockVisKezd() As String
            Get
                Return Me.kockVisKezdField
            End Get
            Set
                Me.kockVisKezdField = value
            End Set
        End Property
        
        Public Property KockVisVeg() As String
            Get
                Return Me.kockVisVegField
            End Get
            Set
                Me.kockVisVegField = value
            End Set
        End Property
        
        Public Property ModozatSorszam() As UInteger
            Get
                Return Me.modozatSorszamField
            End Get
            Set
                Me.modozatSorszamField = value
            End Set
        End Property
        
        Public Property BiztDij() As UInteger
            Get
                Return Me.biztDijField
            End Get
            Set
                Me.biztDijField = value
            End Set
        End Property
        
        Public Property CsopKedv() As Boolean
            Get
                Return Me.csopKedvField
            End Get
            Set
                Me.csopKedvField = value
            End Set
        End Property
        
        Public Property Europa() As Boolean
            Get
                Return Me.europaField
            End Get
            Set
                Me.europaField = value
            End Set
        End Property
        
        ''' <summary>
        ''' With base64Binary the bytes travel as base64 text, four characters for every three
        ''' bytes. For example, a 300,000-byte document becomes 400,000 characters in the message,
        ''' and the whole array is held in memory.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(DataType:="base64Binary")>  _
        Public Property Kotveny() As Byte()
            Get
                ' The getter hands back the stored byte array itself. Writing into it changes what
                ' this record would send.
                Return Me.kotvenyField
            End Get
            Set
                ' The setter keeps the caller's array reference without copying. Bytes the caller
                ' changes after assigning still change the message built later.
                Me.kotvenyField = value
            End Set
        End Property
        
        Public Property Sport() As String
            Get
                Return Me.sportField
            End Get
            Set
                Me.sportField = value
            End Set
        End Property
        
        Public Property Vilag() As String
            Get
                Return Me.vilagField
            End Get
            Set
                Me.vilagField = value
            End Set
        End Property
        
        Public Property EvesBerlet() As String
            Get
                Return Me.evesBerletField
            End Get
            Set
                Me.evesBerletField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Reply type of Kotvenyesit, as KotvenyesitCompletedEventArgs.Result shows. It carries a
    ''' KotvenySzam string and two byte arrays, each decoded from base64 text in the reply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2053.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:CigUtasIntf")>  _
    Public Class PdfEredmeny
        
        ''' <summary>
        ''' KotvenySzam is a different element name from NBemenet.KotvenySz. A value read here has
        ''' to be copied across explicitly.
        ''' </summary>
        Private kotvenySzamField As String
        
        ''' <summary>
        ''' KotvenyPdf and FedezetPdf start as Nothing. A reply that omits either one leaves that
        ''' member Nothing, so code writing the bytes to a file has to test for it first.
        ''' </summary>
        Private kotvenyPdfField() As Byte
        
        Private fedezetPdfField() As Byte
        
        Public Property KotvenySzam() As String
            Get
                Return Me.kotvenySzamField
            End Get
            Set
                Me.kotvenySzamField = value
            End Set
        End Property
        
        ''' <summary>
        ''' This arrives as base64 text and is decoded into one array that holds the whole file. A
        ''' 1.5 MB PDF arrives as about 2 MB of text.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(DataType:="base64Binary")>  _
        Public Property KotvenyPdf() As Byte()
            Get
                ' The getter returns the decoded array itself. Passing it on to other code shares
                ' the same bytes rather than copying them.
                Return Me.kotvenyPdfField
            End Get
            Set
                Me.kotvenyPdfField = value
            End Set
        End Property
        
        ''' <summary>
        ''' This is decoded the same way as KotvenyPdf, so both files sit in memory at once.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(DataType:="base64Binary")>  _
        Public Property FedezetPdf() As Byte()
            Get
                Return Me.fedezetPdfField
            End Get
            Set
                Me.fedezetPdfField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Result type of Elozetes, as ElozetesCompletedEventArgs.Result shows. Its BiztDij is a field
    ''' separate from Bemenet.BiztDij, and nothing here keeps the two equal.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2053.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:CigUtasIntf")>  _
    Public Class Eredmeny
        
        ''' <summary>
        ''' Bemenet is a full TBemenet returned with the result. It is a different object from the
        ''' TBemenet that was sent, so changes to one do not reach the other.
        ''' </summary>
        Private bemenetField As TBemenet
        
        Private biztDijField As UInteger
        
        ''' <summary>
        ''' This is a String array, unlike the single-string Kedvezmeny on the insured-person types.
        ''' </summary>
        Private kedvezmenyField() As String
        
        ''' <summary>
        ''' As in TBefogadas, Hiba is only data. A reply with Hiba set still arrives as an ordinary
        ''' Result.
        ''' </summary>
        Private hibaField As String
        
        Public Property Bemenet() As TBemenet
            Get
                Return Me.bemenetField
            End Get
            Set
                Me.bemenetField = value
            End Set
        End Property
        
        Public Property BiztDij() As UInteger
            Get
                Return Me.biztDijField
            End Get
            Set
                Me.biztDijField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The getter returns the stored array, which may be Nothing or empty. A For Each over
        ''' Nothing throws NullReferenceException, while an empty array simply runs no iterations.
        ''' </summary>
        Public Property Kedvezmeny() As String()
            Get
                Return Me.kedvezmenyField
            End Get
            Set
                Me.kedvezmenyField = value
            End Set
        End Property
        
        Public Property Hiba() As String
            Get
                Return Me.hibaField
            End Get
            Set
                Me.hibaField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Event data for the asynchronous Elozetes call. The base class supplies Error, Cancelled and
    ''' UserState; this class adds only the typed Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class ElozetesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' results is the array of return values handed in on completion. Result reads index 0
        ''' only, and any further entries are never read.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The constructor is Friend, so only code in this assembly creates these arguments, when
        ''' an asynchronous call completes.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' This keeps a reference to the array it was given, not a copy. Index 0 holds the
            ' return value that Result reads.
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Eredmeny
            Get
                ' Reading Result after a failed or cancelled call throws instead of returning.
                ' RaiseExceptionIfNecessary throws a TargetInvocationException that wraps Error,
                ' or an InvalidOperationException when Cancelled is True, so a handler should
                ' check Error and Cancelled before touching Result.
                Me.RaiseExceptionIfNecessary
                ' CType passes a Nothing entry through as Nothing, so a call with no Error can
                ' still yield a null Result. An entry of another type throws InvalidCastException.
                Return CType(Me.results(0),Eredmeny)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Event data for the asynchronous Kotvenyesit call, whose result carries the PDF bytes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class KotvenyesitCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' The constructor stores the array reference it receives, without a copy. Result later
        ''' reads its first entry.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' A Nothing array would make Result throw NullReferenceException, and an empty array
            ' IndexOutOfRangeException, because Result always indexes entry 0.
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As PdfEredmeny
            Get
                ' This throws when Error is set or Cancelled is True, so check those first.
                Me.RaiseExceptionIfNecessary
                ' CType passes a Nothing entry through unchanged, so Result can be Nothing even
                ' when no Error was set. An entry of any other type throws InvalidCastException.
                Return CType(Me.results(0),PdfEredmeny)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Event data for NetAjanlat, whose result is a plain string.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class NetAjanlatCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Like the other event-data classes, this one keeps the array reference it was given and
        ''' reads only index 0.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base constructor stores the exception, cancelled flag and user state. UserState
            ' comes back unchanged, which lets a handler tell apart several calls that are in
            ' flight at once.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' This throws when Error is set or Cancelled is True. A Nothing entry comes back
                ' as Nothing, so test the string before using it.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Event data for NetBiztositott, whose result is a plain string.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class NetBiztositottCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The string result sits at index 0 of this array.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' This throws when Error is set or Cancelled is True. A Nothing entry comes back
                ' as Nothing.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Event data for Teszt, whose result is a plain string.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class TesztCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' As in the other event-data classes, only index 0 of this array is read.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' This throws when Error is set or Cancelled is True. A Nothing entry comes back
                ' as Nothing.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Event data for Modozatok_Letoltes, whose Result is an array of TModRec. Each entry's SorSzam
    ''' can go into TBemenet.ModozatSorszam.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class Modozatok_LetoltesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Result reads only the first entry of this array, which holds the whole TModRec array.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As TModRec()
            Get
                Me.RaiseExceptionIfNecessary
                ' This throws when Error is set or Cancelled is True. CType passes Nothing
                ' through, so guard the array before iterating it.
                Return CType(Me.results(0),TModRec())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Event data for AlModozat_Letoltes. Its Result is a TModRec array whose SorSzam values suit
    ''' the AlModozat members of the insured-person types.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class AlModozat_LetoltesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As TModRec()
            Get
                Me.RaiseExceptionIfNecessary
                ' This throws when Error is set or Cancelled is True. Guard against a Nothing
                ' array before iterating.
                Return CType(Me.results(0),TModRec())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Event data for Igazolvany_Letoltes. Its Result is a TModRec array whose SorSzam values
    ''' assign to IgTip on TBiztositott and NBiztositott.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class Igazolvany_LetoltesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As TModRec()
            Get
                Me.RaiseExceptionIfNecessary
                ' This throws when Error is set or Cancelled is True. Guard against a Nothing
                ' array before iterating.
                Return CType(Me.results(0),TModRec())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Event data for SzerzTipus_Letoltes. Its Result is an array of TAlapRec code and name pairs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class SzerzTipus_LetoltesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Index 0 holds the TAlapRec array, and no other entry is read.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As TAlapRec()
            Get
                Me.RaiseExceptionIfNecessary
                ' This throws when Error is set or Cancelled is True. Guard against a Nothing
                ' array before iterating.
                Return CType(Me.results(0),TAlapRec())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Event data for Ajanlat. Its Result is a TBefogadas, whose Hiba member has to be checked
    ''' separately from Error.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class AjanlatCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' As elsewhere, the array is kept by reference and only entry 0 is read.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As TBefogadas
            Get
                Me.RaiseExceptionIfNecessary
                ' This throws when Error is set or Cancelled is True. A Nothing entry comes back
                ' as Nothing.
                Return CType(Me.results(0),TBefogadas)
            End Get
        End Property
    End Class
    
End Namespace
