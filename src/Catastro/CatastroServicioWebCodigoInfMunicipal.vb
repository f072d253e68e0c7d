' Maps cadastral property data to XML for XmlSerializer, with every type placed in the cadastre
' namespace named by its XmlType attribute. PropertyRecord sits at the top and holds a building,
' an inft block, movements, a property list, and co-owner and subject arrays. Movement fans out
' into timestamp, registry, notarial, declaration, acquisition and declarer classes, while
' PropertyList and TitularFile lead back to Titular and Movement. The classes hold only public
' fields, which the serializer writes in declaration order, so moving a field moves its element in
' the output. Each member paired with a Specified-suffixed Boolean is written only while that flag
' is True, and XmlInclude lets a subclass placed in a base-typed field be written with xsi:type.
Namespace Catastro
    
    ''' <summary>
    ''' XML type mov is the base of every movement variant in this file. Its XmlInclude list lets a
    ''' Movement-typed field, such as PropertyRecord.exp or TitularFile.exp, carry any of the eight
    ''' subclasses. Each is written with xsi:type set to the subclass's XML type name: movm for
    ''' MovementM, or movam for movam, which sets no TypeName and keeps its class name. A new
    ''' subclass has to be listed here, or otherwise made known to the serializer, before an
    ''' instance of it can be written through a Movement field.
    ''' </summary>
    <System.Xml.Serialization.XmlIncludeAttribute(GetType(ClienteEjemploFirma.Catastro.movam)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ClienteEjemploFirma.Catastro.movami)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ClienteEjemploFirma.Catastro.movreg)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ClienteEjemploFirma.Catastro.MovementC)),  _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="mov", Namespace:="http://www.catastro.meh.es/"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ClienteEjemploFirma.Catastro.MovementB)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ClienteEjemploFirma.Catastro.MovementF)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ClienteEjemploFirma.Catastro.MovementM)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ClienteEjemploFirma.Catastro.movabm))>  _
    Public Class Movement
        
        ''' <summary>
        ''' tint is written only while tintSpecified is True, and on read the serializer sets that
        ''' flag when the element is present, so False after deserializing means tint was absent.
        ''' tmov, cfpa, eoe, tal, fac, fre, einfg and fce below pair with their flags in the same
        ''' way.
        ''' </summary>
        Public tint As InterestKind
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public tintSpecified As Boolean
        
        Public tmov As MovementType
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public tmovSpecified As Boolean
        
        ''' <summary>
        ''' The .NET name and the XML name differ here: the element is cfpa. Renaming the field
        ''' leaves the XML unchanged, while editing the attribute text changes the element name on
        ''' the wire.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("cfpa")>  _
        Public LandEntry As FilingState
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public LandEntrySpecified As Boolean
        
        <System.Xml.Serialization.XmlElementAttribute("eoe")>  _
        Public ExemptionOfficeRef As RegimeKind
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public ExemptionOfficeRefSpecified As Boolean
        
        <System.Xml.Serialization.XmlElementAttribute("tal")>  _
        Public TransferRef As FloorLevel
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public TransferRefSpecified As Boolean
        
        ''' <summary>
        ''' Reference-typed members like this String need no Specified flag, because a Nothing value
        ''' is simply left out of the output.
        ''' </summary>
        Public texp As String
        
        ''' <summary>
        ''' DataType date writes only the calendar part of the Date, so any time of day held here is
        ''' dropped.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("fac", DataType:="date")>  _
        Public FacDate As Date
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public FacDateSpecified As Boolean
        
        Public expg As ExemptionGroup
        
        ''' <summary>
        ''' Field and type share the name expec, and with no XmlElement name the element is written
        ''' as expec too.
        ''' </summary>
        Public expec As expec
        
        <System.Xml.Serialization.XmlElementAttribute("fre", DataType:="date")>  _
        Public FreDate As Date
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public FreDateSpecified As Boolean
        
        ''' <summary>
        ''' eep is a String with DataType gYear, so the text is written as supplied and the caller
        ''' has to format the year.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("eep", DataType:="gYear")>  _
        Public ExpirationYear As String
        
        <System.Xml.Serialization.XmlElementAttribute("fhm")>  _
        Public TimeStampRef As TimeStamp
        
        <System.Xml.Serialization.XmlElementAttribute("inr")>  _
        Public RegistryRef As RegistryInscription
        
        Public decl As Declaration
        
        Public cdeac As String
        
        Public deac As String
        
        Public lmot As String
        
        <System.Xml.Serialization.XmlElementAttribute("iat")>  _
        Public AcquisitionRef As AcquisitionInfo
        
        Public einfg As YesNo
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public einfgSpecified As Boolean
        
        Public dec As Declarer
        
        <System.Xml.Serialization.XmlElementAttribute("fce", DataType:="date")>  _
        Public FceDate As Date
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public FceDateSpecified As Boolean
    End Class
    
    <System.Xml.Serialization.XmlTypeAttribute(TypeName:="expg", Namespace:="http://www.catastro.meh.es/")>  _
    Public Class ExemptionGroup
        
        <System.Xml.Serialization.XmlElementAttribute("aexpg", DataType:="gYear")>  _
        Public ExemptionYear As String
        
        Public rexpg As String
        
        ''' <summary>
        ''' ExemptionCount is a plain Integer with no Specified flag, so ero is written in every
        ''' expg element, as 0 when never set.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("ero")>  _
        Public ExemptionCount As Integer
    End Class
    
    ''' <summary>
    ''' No TypeName is given, so the XML type keeps the class name expec, and aexpec likewise takes
    ''' its element name from the field.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.catastro.meh.es/")>  _
    Public Class expec
        
        <System.Xml.Serialization.XmlElementAttribute(DataType:="gYear")>  _
        Public aexpec As String
        
        Public rexpec As String
        
        <System.Xml.Serialization.XmlElementAttribute("eoa")>  _
        Public ExecOffice As String
    End Class
    
    <System.Xml.Serialization.XmlTypeAttribute(TypeName:="fhm", Namespace:="http://www.catastro.meh.es/")>  _
    Public Class TimeStamp
        
        ''' <summary>
        ''' StampDate has no Specified flag, so fm is written for every fhm, holding the default
        ''' Date if left unset; only hm can be left out.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("fm", DataType:="date")>  _
        Public StampDate As Date
        
        ''' <summary>
        ''' DataType time writes only the time-of-day part of this Date and ignores its date part.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("hm", DataType:="time")>  _
        Public StampTime As Date
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public StampTimeSpecified As Boolean
    End Class
    
    <System.Xml.Serialization.XmlTypeAttribute(TypeName:="inr", Namespace:="http://www.catastro.meh.es/")>  _
    Public Class RegistryInscription
        
        <System.Xml.Serialization.XmlElementAttribute("npn")>  _
        Public Notarial As NotarialDeed
        
        <System.Xml.Serialization.XmlElementAttribute("pvd")>  _
        Public Province As String
        
        <System.Xml.Serialization.XmlElementAttribute("imp")>  _
        Public TaxAmount As TaxCategory
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public TaxAmountSpecified As Boolean
        
        <System.Xml.Serialization.XmlElementAttribute("cgn")>  _
        Public RegistryCity As String
        
        <System.Xml.Serialization.XmlElementAttribute("tas")>  _
        Public RegistryVolume As String
    End Class
    
    <System.Xml.Serialization.XmlTypeAttribute(TypeName:="npn", Namespace:="http://www.catastro.meh.es/")>  _
    Public Class NotarialDeed
        
        ''' <summary>
        ''' The brackets escape the VB keyword Not and are not part of the name, so the element is
        ''' written as not while its XML type is nota.
        ''' </summary>
        Public [not] As NotaryInfo
        
        <System.Xml.Serialization.XmlElementAttribute("pn")>  _
        Public Protocol As ProtocolNumber
    End Class
    
    <System.Xml.Serialization.XmlTypeAttribute(TypeName:="nota", Namespace:="http://www.catastro.meh.es/")>  _
    Public Class NotaryInfo
        
        <System.Xml.Serialization.XmlElementAttribute("cp")>  _
        Public NotaryPostalCode As String
        
        <System.Xml.Serialization.XmlElementAttribute("cpb")>  _
        Public NotaryPostalBox As String
        
        Public cnt As String
    End Class
    
    <System.Xml.Serialization.XmlTypeAttribute(TypeName:="pn", Namespace:="http://www.catastro.meh.es/")>  _
    Public Class ProtocolNumber
        
        ''' <summary>
        ''' aprt takes its element name from the field and holds a gYear as text, written exactly as
        ''' given.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="gYear")>  _
        Public aprt As String
        
        <System.Xml.Serialization.XmlElementAttribute("prt")>  _
        Public ProtocolText As String
    End Class
    
    <System.Xml.Serialization.XmlTypeAttribute(TypeName:="decl", Namespace:="http://www.catastro.meh.es/")>  _
    Public Class Declaration
        
        ''' <summary>
        ''' doco is gated by docoSpecified, while idoco and nbi are written whenever they are not
        ''' Nothing.
        ''' </summary>
        Public doco As DocumentKind
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public docoSpecified As Boolean
        
        Public idoco As String
        
        <System.Xml.Serialization.XmlElementAttribute("nbi")>  _
        Public BuildingCountsRef As BuildingCounts
    End Class
    
    <System.Xml.Serialization.XmlTypeAttribute(TypeName:="nbi", Namespace:="http://www.catastro.meh.es/")>  _
    Public Class BuildingCounts
        
        ''' <summary>
        ''' The counts are Strings because XmlSerializer maps DataType integer only onto String. The
        ''' digits are written as given, so a count larger than any .NET integer type still fits.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("nbu", DataType:="integer")>  _
        Public UnitCount As String
        
        <System.Xml.Serialization.XmlElementAttribute("nbr", DataType:="integer")>  _
        Public RoomCount As String
        
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>  _
        Public nbce As String
    End Class
    
    <System.Xml.Serialization.XmlTypeAttribute(TypeName:="iat", Namespace:="http://www.catastro.meh.es/")>  _
    Public Class AcquisitionInfo
        
        <System.Xml.Serialization.XmlElementAttribute("iir")>  _
        Public IncomeRef As YesNo
        
        <System.Xml.Serialization.XmlElementAttribute("nfr")>  _
        Public NonFiscalRef As NonFinancialRecord
    End Class
    
    <System.Xml.Serialization.XmlTypeAttribute(TypeName:="dec", Namespace:="http://www.catastro.meh.es/")>  _
    Public Class Declarer
        
        <System.Xml.Serialization.XmlElementAttribute("idp")>  _
        Public DeclarerId As PersonIdentity
        
        <System.Xml.Serialization.XmlElementAttribute("dfn")>  _
        Public DeclarerFile As NewDescription
    End Class
    
    ''' <summary>
    ''' Like each empty subclass below, movabm adds no fields and only supplies a distinct xsi:type
    ''' for a Movement-typed field. Without a TypeName, that XML type is movabm.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.catastro.meh.es/")>  _
    Public Class movabm
        Inherits ClienteEjemploFirma.Catastro.Movement
    End Class
    
    ''' <summary>
    ''' TypeName movm, not MovementM, is the name written in xsi:type, and movc, movb and movf below
    ''' work the same way.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(TypeName:="movm", Namespace:="http://www.catastro.meh.es/")>  _
    Public Class MovementM
        Inherits ClienteEjemploFirma.Catastro.Movement
    End Class
    
    <System.Xml.Serialization.XmlTypeAttribute(TypeName:="movc", Namespace:="http://www.catastro.meh.es/")>  _
    Public Class MovementC
        Inherits ClienteEjemploFirma.Catastro.Movement
    End Class
    
    <System.Xml.Serialization.XmlTypeAttribute(TypeName:="movb", Namespace:="http://www.catastro.meh.es/")>  _
    Public Class MovementB
        Inherits ClienteEjemploFirma.Catastro.Movement
    End Class
    
    <System.Xml.Serialization.XmlTypeAttribute(TypeName:="movf", Namespace:="http://www.catastro.meh.es/")>  _
    Public Class MovementF
        Inherits ClienteEjemploFirma.Catastro.Movement
    End Class
    
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.catastro.meh.es/")>  _
    Public Class movam
        Inherits ClienteEjemploFirma.Catastro.Movement
    End Class
    
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.catastro.meh.es/")>  _
    Public Class movreg
        Inherits ClienteEjemploFirma.Catastro.Movement
    End Class
    
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.catastro.meh.es/")>  _
    Public Class movami
        Inherits ClienteEjemploFirma.Catastro.Movement
    End Class
    
    ''' <summary>
    ''' bicecs and bicece add nothing to bicec, and with no TypeName their XML types keep the class
    ''' names.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.catastro.meh.es/")>  _
    Public Class bicecs
        Inherits bicec
    End Class
    
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.catastro.meh.es/")>  _
    Public Class bicece
        Inherits bicec
    End Class
    
    ''' <summary>
    ''' XML type bij lists PropertyRecordSimple (bijs) and PropertyRecordExtended (bije) in
    ''' XmlInclude, so a field declared as PropertyRecord can hold either, tagged with xsi:type.
    ''' </summary>
    <System.Xml.Serialization.XmlIncludeAttribute(GetType(ClienteEjemploFirma.Catastro.PropertyRecordExtended)),  _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="bij", Namespace:="http://www.catastro.meh.es/"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ClienteEjemploFirma.Catastro.PropertyRecordSimple))>  _
    Public Class PropertyRecord
        
        <System.Xml.Serialization.XmlElementAttribute("bi")>  _
        Public Building As PropertyBase
        
        Public inft As InfoRecord
        
        ''' <summary>
        ''' exp and MovementRef are separate elements, exp and mov, both typed Movement. Either may
        ''' be Nothing or hold any Movement subclass independently of the other.
        ''' </summary>
        Public exp As Movement
        
        <System.Xml.Serialization.XmlElementAttribute("mov")>  _
        Public MovementRef As Movement
        
        <System.Xml.Serialization.XmlElementAttribute("lsf")>  _
        Public ListRef As PropertyList
        
        ''' <summary>
        ''' XmlArray wraps the entries in a single lcbi element with one cbi child per item, and a
        ''' Nothing array leaves lcbi out entirely. lsi below wraps tit subjects the same way.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute("lcbi"),  _
         System.Xml.Serialization.XmlArrayItemAttribute("cbi", IsNullable:=false)>  _
        Public CoOwnerList() As CoOwnerRecord
        
        <System.Xml.Serialization.XmlArrayAttribute("lsi"),  _
         System.Xml.Serialization.XmlArrayItemAttribute("tit", IsNullable:=false)>  _
        Public SubjectList() As Titular
    End Class
    
    <System.Xml.Serialization.XmlTypeAttribute(TypeName:="lsf", Namespace:="http://www.catastro.meh.es/"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ClienteEjemploFirma.Catastro.PropertyListExtended)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ClienteEjemploFirma.Catastro.PropertyListSimple))>  _
    Public Class PropertyList
        
        ''' <summary>
        ''' Only XmlArrayItem is set, so the wrapper element takes the field name ltit and each
        ''' entry is written as tit.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("tit", IsNullable:=false)>  _
        Public ltit() As Titular
        
        ''' <summary>
        ''' PropertyList has its own lcbi wrapper as PropertyRecord does, so co-owners may appear at
        ''' both levels.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute("lcbi"),  _
         System.Xml.Serialization.XmlArrayItemAttribute("cbi", IsNullable:=false)>  _
        Public CoOwnerRecords() As CoOwnerRecord
        
        ''' <summary>
        ''' XmlElement on an array drops the wrapper, so each TitularFile becomes its own sft
        ''' element directly inside the list, one per array item.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("sft")>  _
        Public TitularFiles() As TitularFile
    End Class
    
    <System.Xml.Serialization.XmlTypeAttribute(TypeName:="tit", Namespace:="http://www.catastro.meh.es/")>  _
    Public Class Titular
        
        <System.Xml.Serialization.XmlElementAttribute("der")>  _
        Public Right As OwnershipRight
        
        ''' <summary>
        ''' ord is an integer carried as a String and written as given.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("ord", DataType:="integer")>  _
        Public Order As String
        
        <System.Xml.Serialization.XmlElementAttribute("idp")>  _
        Public Identity As PersonIdentity
        
        ''' <summary>
        ''' idp, idpa, idps and idp_out are separate elements, and each one that is not Nothing is
        ''' written, in this declaration order.
        ''' </summary>
        Public idpa As PersonIdentifier
        
        Public idps As SubjectIdentity
        
        Public idp_out As idp_out
        
        Public lder As String
        
        <System.Xml.Serialization.XmlElementAttribute("df")>  _
        Public PropertyData As Description
        
        <System.Xml.Serialization.XmlElementAttribute("ldf")>  _
        Public PropertyDataList As String
        
        ''' <summary>
        ''' cony reuses PersonIdentity, the type behind idp, under a different element name.
        ''' </summary>
        Public cony As PersonIdentity
        
        <System.Xml.Serialization.XmlElementAttribute("idcbf")>  _
        Public CoOwnerRef As CoOwner
        
        Public iatit As iatit
        
        Public rtit As TitleDates
        
        <System.Xml.Serialization.XmlElementAttribute("faj", DataType:="date")>  _
        Public EntryDate As Date
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public EntryDateSpecified As Boolean
    End Class
    
    <System.Xml.Serialization.XmlTypeAttribute(TypeName:="der", Namespace:="http://www.catastro.meh.es/")>  _
    Public Class OwnershipRight
        
        <System.Xml.Serialization.XmlElementAttribute("cdr")>  _
        Public RightCode As DeclarationReason
        
        ''' <summary>
        ''' pct is a String, so the percentage text is written exactly as stored, with no numeric
        ''' formatting.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("pct")>  _
        Public Percentage As String
    End Class
    
    <System.Xml.Serialization.XmlTypeAttribute(TypeName:="idpa", Namespace:="http://www.catastro.meh.es/")>  _
    Public Class PersonIdentifier
        
        ''' <summary>
        ''' Item is an XML choice resolved by runtime type: a String is written as nif and a
        ''' TaxIdKind value as anif. On read, the element name decides which type Item receives, and
        ''' any other type placed in Item makes serialization fail.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("nif", GetType(String)),  _
         System.Xml.Serialization.XmlElementAttribute("anif", GetType(ClienteEjemploFirma.Catastro.TaxIdKind))>  _
        Public Item As Object
        
        <System.Xml.Serialization.XmlElementAttribute("nom")>  _
        Public PersonName As String
    End Class
    
    <System.Xml.Serialization.XmlTypeAttribute(TypeName:="idcbf", Namespace:="http://www.catastro.meh.es/")>  _
    Public Class CoOwner
        
        <System.Xml.Serialization.XmlElementAttribute("nifcb")>  _
        Public CoOwnerTaxId As String
        
        <System.Xml.Serialization.XmlElementAttribute("nomcb")>  _
        Public CoOwnerName As String
    End Class
    
    ''' <summary>
    ''' No TypeName is given, so the XML type is iatit; nifcb here is the same element name CoOwner
    ''' uses for its tax id.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.catastro.meh.es/")>  _
    Public Class iatit
        
        <System.Xml.Serialization.XmlElementAttribute("nifcy")>  _
        Public AcquirerTaxId As String
        
        <System.Xml.Serialization.XmlElementAttribute("nifcb")>  _
        Public AcquirerCoOwnerId As String
        
        <System.Xml.Serialization.XmlElementAttribute("ct")>  _
        Public AcquisitionCode As String
    End Class
    
    <System.Xml.Serialization.XmlTypeAttribute(TypeName:="rtit", Namespace:="http://www.catastro.meh.es/")>  _
    Public Class TitleDates
        
        ''' <summary>
        ''' Neither date has a Specified flag, so fit and fft both appear in every rtit, an unset
        ''' one as the default Date.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("fit", DataType:="date")>  _
        Public StartDate As Date
        
        <System.Xml.Serialization.XmlElementAttribute("fft", DataType:="date")>  _
        Public EndDate As Date
    End Class
    
    <System.Xml.Serialization.XmlTypeAttribute(TypeName:="cbi", Namespace:="http://www.catastro.meh.es/")>  _
    Public Class CoOwnerRecord
        
        <System.Xml.Serialization.XmlElementAttribute("idcbf")>  _
        Public CoOwnerInfo As CoOwner
        
        <System.Xml.Serialization.XmlElementAttribute("df")>  _
        Public CoOwnerProperty As Description
    End Class
    
    ''' <summary>
    ''' TitularFile pairs one tit with one exp movement, and PropertyList writes TitularFile arrays
    ''' unwrapped as sft elements.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(TypeName:="sft", Namespace:="http://www.catastro.meh.es/")>  _
    Public Class TitularFile
        
        <System.Xml.Serialization.XmlElementAttribute("tit")>  _
        Public Titular As Titular
        
        Public exp As Movement
    End Class
    
    ''' <summary>
    ''' lsfs and lsfe add no fields; they only change the xsi:type written when placed in a
    ''' PropertyList-typed field such as PropertyRecord.ListRef.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(TypeName:="lsfs", Namespace:="http://www.catastro.meh.es/")>  _
    Public Class PropertyListSimple
        Inherits ClienteEjemploFirma.Catastro.PropertyList
    End Class
    
    <System.Xml.Serialization.XmlTypeAttribute(TypeName:="lsfe", Namespace:="http://www.catastro.meh.es/")>  _
    Public Class PropertyListExtended
        Inherits ClienteEjemploFirma.Catastro.PropertyList
    End Class
    
    ''' <summary>
    ''' bijs and bije add no fields and serve only as the xsi:type variants of bij.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(TypeName:="bijs", Namespace:="http://www.catastro.meh.es/")>  _
    Public Class PropertyRecordSimple
        Inherits ClienteEjemploFirma.Catastro.PropertyRecord
    End Class
    
    <System.Xml.Serialization.XmlTypeAttribute(TypeName:="bije", Namespace:="http://www.catastro.meh.es/")>  _
    Public Class PropertyRecordExtended
        Inherits ClienteEjemploFirma.Catastro.PropertyRecord
    End Class
End Namespace
