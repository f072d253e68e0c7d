' Describes Catastro XML documents as public classes and enums that XmlSerializer maps element by
' element. Classes nest by field type: a ConstructionRecord holds identity, address and two detail
' blocks, addresses derive from AddressBase, and reference types derive from ParcelCode or refcat.
' Fields are written in declaration order, with base-class fields before derived ones, so moving a
' field changes the element sequence. Object-typed choice fields take their element name from the
' runtime type of the value, and XmlInclude lists name the subclasses that may appear with an
' xsi:type. Enum fields paired with a Specified flag are written only when that flag is True.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

''' <summary>
''' Both codes are Strings in code but typed xs:integer in the schema. The class does no arithmetic
''' on them, so code that needs numbers must parse them itself.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.catastro.meh.es/")> _
Public Class locat
    <System.Xml.Serialization.XmlElementAttribute("cd", DataType:="integer")> _
    Public DistrictCode As String
    <System.Xml.Serialization.XmlElementAttribute("cmc", DataType:="integer")> _
    Public MunicipalityCode As String
End Class

''' <summary>
''' Adds no members, so its content is exactly PropertyInformation's; only the XML type name inftrce
''' sets it apart.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.catastro.meh.es/")> _
Public Class inftrce
    Inherits PropertyInformation
End Class

''' <summary>
''' Same content as PropertyInformation, under the XML type name infte.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.catastro.meh.es/")> _
Public Class infte
    Inherits PropertyInformation
End Class

''' <summary>
''' Adds nothing to PropertyRecordEntry; only its XML type name, bije, separates it from
''' RealEstateItemSummary (bijs).
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute("bije", Namespace:="http://www.catastro.meh.es/")> _
Public Class RealEstateItemEntry
    Inherits PropertyRecordEntry
End Class

<System.Xml.Serialization.XmlTypeAttribute("bijs", Namespace:="http://www.catastro.meh.es/")> _
Public Class RealEstateItemSummary
    Inherits PropertyRecordEntry
End Class

''' <summary>
''' XmlInclude registers bicecs and bicece, so an instance of either can sit in a bicec-typed slot,
''' such as the bicec choice in lbics, and be written with its own xsi:type.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.catastro.meh.es/"), _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(bicecs)), _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(bicece))> _
Public Class bicec
    <System.Xml.Serialization.XmlElementAttribute("bi")> _
    Public Building As BuildingBase
    ''' <summary>
    ''' Has no XmlElementAttribute, so the element name is the field name, inft, and renaming the
    ''' field renames the element.
    ''' </summary>
    Public inft As PropertyInformation
    Public exp As MovementBase
    ''' <summary>
    ''' Has the same type as exp. The two are told apart only by element name (exp versus mov), so
    ''' swapping the field names or attributes swaps which value each element carries.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("mov")> _
    Public MovementInfo As MovementBase
End Class

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.catastro.meh.es/")> _
Public Class bicece
    Inherits bicec
End Class

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.catastro.meh.es/")> _
Public Class bicecs
    Inherits bicec
End Class

''' <summary>
''' Reading adds one array entry per element, in document order: bij becomes a PropertyRecordEntry
''' and bicec becomes a bicec. Writing picks each element name from the runtime type of the entry,
''' and an entry of any other type makes serialization throw. Nothing or an empty array writes no
''' child elements.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.catastro.meh.es/")> _
Public Class lbics
    <System.Xml.Serialization.XmlElementAttribute("bij", GetType(PropertyRecordEntry)), _
     System.Xml.Serialization.XmlElementAttribute("bicec", GetType(bicec))> _
    Public Items As Object()
End Class

''' <summary>
''' iacli is a non-nullable enum with no Specified companion, so it is always written. If it is
''' never set, it holds Yes, the first member and zero default, and goes out as S.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute("ccvscc", Namespace:="http://www.catastro.meh.es/")> _
Public Class CadastralValueRecord
    Public vccad As String
    Public iacli As YesNoFlag
End Class

''' <summary>
''' usop, CategoryCode and Valuation are enums without Specified flags, so all three are always
''' emitted. Left unset, CategoryCode writes cat as 1 (Item1, integer 0) and Valuation writes ctv as
''' 0 (Item0).
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.catastro.meh.es/")> _
Public Class dvcons
    <System.Xml.Serialization.XmlElementAttribute("tip")> _
    Public [Type] As String
    Public usop As UsageKind
    <System.Xml.Serialization.XmlElementAttribute("cat")> _
    Public CategoryCode As Category
    <System.Xml.Serialization.XmlElementAttribute("ctv")> _
    Public Valuation As ctvcons
    <System.Xml.Serialization.XmlElementAttribute("ccvscc")> _
    Public CadastralValueInfo As CadastralValueRecord
End Class

''' <summary>
''' Both elements are always present. An unset ReformKind writes R (OptionR, integer 0), and Year is
''' kept as text in gYear form.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.catastro.meh.es/")> _
Public Class refor
    <System.Xml.Serialization.XmlElementAttribute("tr")> _
    Public ReformKind As ReformKindType
    <System.Xml.Serialization.XmlElementAttribute("ar", DataType:="gYear")> _
    Public Year As String
End Class

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.catastro.meh.es/")> _
Public Class dfcons
    <System.Xml.Serialization.XmlElementAttribute("cuc")> _
    Public UseCode As String
    ''' <summary>
    ''' Choice between two elements: a String value is written as car and a ModelType value as modl.
    ''' After reading, Item holds whichever one appeared, so test it with TypeOf before casting.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("car", GetType(String)), _
     System.Xml.Serialization.XmlElementAttribute("modl", GetType(ModelType))> _
    Public Item As Object
    Public cdes As String
    Public refor As refor
    <System.Xml.Serialization.XmlElementAttribute("aec", DataType:="gYear")> _
    Public Year As String
    ''' <summary>
    ''' Written only when LiabilityFlagSpecified is True. The serializer looks for a Specified
    ''' member named after this field, LiabilityFlag, and finds the property below, which stores its
    ''' value in iliSpecified. After deserializing, the flag is True exactly when an ili element was
    ''' present.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("ili")> _
    Public LiabilityFlag As YesNoFlag
    ''' <summary>
    ''' Storage for LiabilityFlagSpecified. The serializer matches the property by name rather than
    ''' this field, so setting either one has the same effect.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public iliSpecified As Boolean
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property LiabilityFlagSpecified() As Boolean
        Get
            Return iliSpecified
        End Get
        Set(ByVal value As Boolean)
            iliSpecified = value
        End Set
    End Property
    ''' <summary>
    ''' The three areas are plain text; this class enforces no numeric format or unit on them.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("stl")> _
    Public FloorArea As String
    <System.Xml.Serialization.XmlElementAttribute("spt")> _
    Public PlotArea As String
    <System.Xml.Serialization.XmlElementAttribute("sil")> _
    Public FreeArea As String
End Class

''' <summary>
''' Including idconscat lets an idconscat instance stored in an idcons-typed field be written as
''' idcons with xsi:type idconscat, which carries its extra locat element.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.catastro.meh.es/"), _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(idconscat))> _
Public Class idcons
    Public rcons As rcons
End Class

''' <summary>
''' Inherited ParcelCode fields are written first and noec follows them, so the element number
''' always comes after the base reference parts.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.catastro.meh.es/")> _
Public Class rcons
    Inherits ParcelCode
    <System.Xml.Serialization.XmlElementAttribute("noec")> _
    Public ElementNumber As String
End Class

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.catastro.meh.es/")> _
Public Class idconscat
    Inherits idcons
    Public locat As locat
End Class

''' <summary>
''' Elements come out in field order: idcons, idconscat, lcd, dt, dte, dfcons, dvcons. Any object
''' field left Nothing is omitted, so a record may carry either identity form, both, or neither.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute("cons", Namespace:="http://www.catastro.meh.es/")> _
Public Class ConstructionRecord
    Public idcons As idcons
    Public idconscat As idconscat
    <System.Xml.Serialization.XmlElementAttribute("lcd")> _
    Public LocalCode As String
    ''' <summary>
    ''' The element name dt comes from this attribute, while the written type is TaxAddress, whose
    ''' XML type name is domi. AddressBase itself also has the type name dt.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("dt")> _
    Public Address As TaxAddress
    ''' <summary>
    ''' Element dte holds a domie. Like TaxAddress, domie adds nothing to AddressBase, so both write
    ''' the same child sequence.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("dte")> _
    Public ForeignSite As domie
    Public dfcons As dfcons
    Public dvcons As dvcons
End Class

<System.Xml.Serialization.XmlTypeAttribute("domi", Namespace:="http://www.catastro.meh.es/")> _
Public Class TaxAddress
    Inherits AddressBase
End Class

''' <summary>
''' Lists all six subclasses declared in this file, so any of them can be held in an
''' AddressBase-typed member and written with an xsi:type naming it. None of the subclasses adds
''' fields, so each writes the same sequence: loine, cmc, np, nm, nem, lourb, lorus, locs.
''' </summary>
<System.Xml.Serialization.XmlIncludeAttribute(GetType(TaxAddress)), _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(lindLoclind)), _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(ExternalAddress)), _
 System.Xml.Serialization.XmlTypeAttribute("dt", Namespace:="http://www.catastro.meh.es/"), _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(RuralAddress)), _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(dtrus)), _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(domie))> _
Public Class AddressBase
    Public loine As loine
    <System.Xml.Serialization.XmlElementAttribute("cmc", DataType:="integer")> _
    Public MunicipalityCode As String
    <System.Xml.Serialization.XmlElementAttribute("np")> _
    Public ProvinceName As String
    <System.Xml.Serialization.XmlElementAttribute("nm")> _
    Public MunicipalityName As String
    <System.Xml.Serialization.XmlElementAttribute("nem")> _
    Public EntityName As String
    ''' <summary>
    ''' lourb, lorus and locs are independent. The class does not restrict how many of them are set,
    ''' and each one that is not Nothing is written.
    ''' </summary>
    Public lourb As lourb
    Public lorus As lorus
    Public locs As LocationSet
End Class

''' <summary>
''' lourbf and lourbfr add no members, so they differ from lourb only in the xsi:type written with
''' them.
''' </summary>
<System.Xml.Serialization.XmlIncludeAttribute(GetType(lourbf)), _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(lourbfr)), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.catastro.meh.es/")> _
Public Class lourb
    Public dir As AddressParts
    <System.Xml.Serialization.XmlElementAttribute("bl")> _
    Public Block As String
    Public loint As loint
    ''' <summary>
    ''' Kept as text, so a value such as 08001 keeps its leading zero.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("dp")> _
    Public PostalCode As String
    <System.Xml.Serialization.XmlElementAttribute("dm")> _
    Public DistrictName As String
End Class

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.catastro.meh.es/")> _
Public Class lourbf
    Inherits lourb
End Class

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.catastro.meh.es/")> _
Public Class lourbfr
    Inherits lourb
End Class

''' <summary>
''' lorusf and lorusfop add no members; including them only lets each travel as lorus with its own
''' xsi:type.
''' </summary>
<System.Xml.Serialization.XmlIncludeAttribute(GetType(lorusf)), _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(lorusfop)), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.catastro.meh.es/")> _
Public Class lorus
    <System.Xml.Serialization.XmlElementAttribute("cma")> _
    Public MunicipalityAreaCode As String
    <System.Xml.Serialization.XmlElementAttribute("czc")> _
    Public ZoneCode As String
    <System.Xml.Serialization.XmlElementAttribute("cpp")> _
    Public PolygonParcel As PolygonParcel
    <System.Xml.Serialization.XmlElementAttribute("npa")> _
    Public PlaceName As String
    <System.Xml.Serialization.XmlElementAttribute("cpaj")> _
    Public PlotCode As String
End Class

''' <summary>
''' Polygon and parcel are separate text elements, cpo then cpa, and neither is parsed here.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute("cpp", Namespace:="http://www.catastro.meh.es/")> _
Public Class PolygonParcel
    <System.Xml.Serialization.XmlElementAttribute("cpo")> _
    Public Polygon As String
    <System.Xml.Serialization.XmlElementAttribute("cpa")> _
    Public Parcel As String
End Class

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.catastro.meh.es/")> _
Public Class lorusf
    Inherits lorus
End Class

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.catastro.meh.es/")> _
Public Class lorusfop
    Inherits lorus
End Class

''' <summary>
''' Single choice: Item holds an UrbanSite, written as lous, or a RusticSite, written as lors. A
''' lousf or lorsf instance is written under its base's element name with an xsi:type, because
''' XmlInclude on each base registers the subclass.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute("locs", Namespace:="http://www.catastro.meh.es/")> _
Public Class LocationSet
    <System.Xml.Serialization.XmlElementAttribute("lous", GetType(UrbanSite)), _
     System.Xml.Serialization.XmlElementAttribute("lors", GetType(RusticSite))> _
    Public Item As Object
End Class

''' <summary>
''' Declares lorus before lourb, the reverse of UrbanSite, so the two classes write the same
''' children in opposite order. Reordering either one changes its XML.
''' </summary>
<System.Xml.Serialization.XmlIncludeAttribute(GetType(lorsf)), _
 System.Xml.Serialization.XmlTypeAttribute("lors", Namespace:="http://www.catastro.meh.es/")> _
Public Class RusticSite
    Public lorus As lorus
    Public lourb As lourb
End Class

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.catastro.meh.es/")> _
Public Class lorsf
    Inherits RusticSite
End Class

''' <summary>
''' Writes lourb first, then lorus; lousf is registered here so it can stand in with its own
''' xsi:type.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute("lous", Namespace:="http://www.catastro.meh.es/"), _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(lousf))> _
Public Class UrbanSite
    Public lourb As lourb
    Public lorus As lorus
End Class

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.catastro.meh.es/")> _
Public Class lousf
    Inherits UrbanSite
End Class

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.catastro.meh.es/")> _
Public Class lindLoclind
    Inherits AddressBase
End Class

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.catastro.meh.es/")> _
Public Class domie
    Inherits AddressBase
End Class

''' <summary>
''' Has only AddressBase content; the XML type name dtr is its only difference from the other
''' address subclasses.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute("dtr", Namespace:="http://www.catastro.meh.es/")> _
Public Class RuralAddress
    Inherits AddressBase
End Class

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.catastro.meh.es/")> _
Public Class dtrus
    Inherits AddressBase
End Class

''' <summary>
''' Same content as AddressBase, under the XML type name dtre.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute("dtre", Namespace:="http://www.catastro.meh.es/")> _
Public Class ExternalAddress
    Inherits AddressBase
End Class

''' <summary>
''' situ has no Specified flag, so it is always written. Left unset, it goes out as DR (OptionDr,
''' integer 0).
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute("lind", Namespace:="http://www.catastro.meh.es/")> _
Public Class LindRecord
    Public situ As PositionKind
    Public loclind As lindLoclind
End Class

<System.Xml.Serialization.XmlTypeAttribute("rcof", Namespace:="http://www.catastro.meh.es/")> _
Public Class RealEstateReferenceChoice
    ''' <summary>
    ''' Item is typed ParcelCode but limited to two elements: a CadastralRef instance is written as
    ''' rc and a plain ParcelCode as rfin. Reading rc produces a CadastralRef and reading rfin
    ''' produces a ParcelCode.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("rc", GetType(CadastralRef)), _
     System.Xml.Serialization.XmlElementAttribute("rfin", GetType(ParcelCode))> _
    Public Item As ParcelCode
End Class

<System.Xml.Serialization.XmlTypeAttribute("col", Namespace:="http://www.catastro.meh.es/")> _
Public Class PropertyCollection
    Public rcof As RealEstateReferenceChoice
    Public idp_out As idp_out
    <System.Xml.Serialization.XmlElementAttribute("sup")> _
    Public Surface As String
    Public lloc As String
    Public dtrus As dtrus
    ''' <summary>
    ''' Written as a wrapper element llind with one lind child per entry. Nothing omits the wrapper,
    ''' and an empty array writes an empty llind.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("lind", IsNullable:=False)> _
    Public llind As LindRecord()
End Class

<System.Xml.Serialization.XmlTypeAttribute("rep", Namespace:="http://www.catastro.meh.es/")> _
Public Class RepresentationRecord
    <System.Xml.Serialization.XmlElementAttribute("idr")> _
    Public Identifier As PersonId
    <System.Xml.Serialization.XmlElementAttribute("df")> _
    Public Representation As dfrep
End Class

''' <summary>
''' Condition has no Specified flag, so bcl is always written. Left unset, it goes out as A
''' (OptionA, integer 0).
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute("bru", Namespace:="http://www.catastro.meh.es/")> _
Public Class BuildingUnitRecord
    <System.Xml.Serialization.XmlElementAttribute("bvc")> _
    Public ValueCode As String
    <System.Xml.Serialization.XmlElementAttribute("bcl")> _
    Public Condition As BuildingCondition
End Class

''' <summary>
''' Three optional enums, opvd, itp and uso, use the property-wrapper Specified pattern also seen in
''' dfcons. luso is paired directly with lusoSpecified because its field name already matches.
''' Fields without a flag are written whenever they are not Nothing.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute("debi", Namespace:="http://www.catastro.meh.es/")> _
Public Class BuildingRecord
    <System.Xml.Serialization.XmlElementAttribute("pvd")> _
    Public ValuationDate As String
    ''' <summary>
    ''' Omitted unless ValuationOptionSpecified is True. Note that Item9 is the seventh member, so
    ''' its integer value is 6 while its XML text is 9.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("opvd")> _
    Public ValuationOption As ValuationOptionKind
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public opvdSpecified As Boolean
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property ValuationOptionSpecified() As Boolean
        Get
            Return opvdSpecified
        End Get
        Set(ByVal value As Boolean)
            opvdSpecified = value
        End Set
    End Property
    <System.Xml.Serialization.XmlElementAttribute("pav")> _
    Public ApprovalValue As String
    <System.Xml.Serialization.XmlElementAttribute("afv", DataType:="gYear")> _
    Public ApprovalYear As String
    ''' <summary>
    ''' Omitted unless TaxTypeSpecified is True; the property below forwards to itpSpecified.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("itp")> _
    Public TaxType As TaxKind
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public itpSpecified As Boolean
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property TaxTypeSpecified() As Boolean
        Get
            Return itpSpecified
        End Get
        Set(ByVal value As Boolean)
            itpSpecified = value
        End Set
    End Property
    <System.Xml.Serialization.XmlElementAttribute("noe")> _
    Public ElementCount As String
    <System.Xml.Serialization.XmlElementAttribute("avc", DataType:="gYear")> _
    Public ValueYear As String
    Public vcat As String
    <System.Xml.Serialization.XmlElementAttribute("vcs")> _
    Public ValueCadastralSurface As String
    <System.Xml.Serialization.XmlElementAttribute("vcc")> _
    Public ValueConstructionCost As String
    <System.Xml.Serialization.XmlElementAttribute("bl")> _
    Public Block As String
    ''' <summary>
    ''' Omitted unless UsageTypeSpecified, which forwards to usoSpecified, is True. Once set, the
    ''' value is written as the letter or digit from UsageKind.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("uso")> _
    Public UsageType As UsageKind
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public usoSpecified As Boolean
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property UsageTypeSpecified() As Boolean
        Get
            Return usoSpecified
        End Get
        Set(ByVal value As Boolean)
            usoSpecified = value
        End Set
    End Property
    ''' <summary>
    ''' The serializer pairs this field with lusoSpecified below by name, so luso is written only
    ''' when that flag is True. Values such as Residencial go out as their member names.
    ''' </summary>
    Public luso As LandUse
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public lusoSpecified As Boolean
    ''' <summary>
    ''' A nested BuildingUnitRecord, written as bru whenever it is not Nothing. Its bcl child is
    ''' then always present.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("bru")> _
    Public Unit As BuildingUnitRecord
    <System.Xml.Serialization.XmlElementAttribute("sfc")> _
    Public FloorCount As String
    <System.Xml.Serialization.XmlElementAttribute("sfs")> _
    Public SurfaceSum As String
    <System.Xml.Serialization.XmlElementAttribute("cpt")> _
    Public ParcelCode As String
    <System.Xml.Serialization.XmlElementAttribute("ant", DataType:="gYear")> _
    Public PreviousYear As String
    Public bimp As String
End Class

''' <summary>
''' ciur is written only when ciurSpecified is True; left unset, it would hold Item1 (XML 1). sup is
''' an xs:integer element kept as a String.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute("inrbi", Namespace:="http://www.catastro.meh.es/")> _
Public Class BuildingInfo
    <System.Xml.Serialization.XmlElementAttribute("sup", DataType:="integer")> _
    Public Surface As String
    Public ciur As ConstructionClass
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public ciurSpecified As Boolean
    Public tcons As String
    <System.Xml.Serialization.XmlElementAttribute("tnfr")> _
    Public FloorType As String
End Class

''' <summary>
''' All four are elements whose values are not checked here; nfr holds a NonFiscalRecord object
''' rather than text.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute("idad", Namespace:="http://www.catastro.meh.es/")> _
Public Class BuildingIdentity
    <System.Xml.Serialization.XmlElementAttribute("nfbi")> _
    Public BuildingNumber As String
    <System.Xml.Serialization.XmlElementAttribute("iia")> _
    Public IdentityIndicator As String
    <System.Xml.Serialization.XmlElementAttribute("nfr")> _
    Public RegistryNumber As NonFiscalRecord
    <System.Xml.Serialization.XmlElementAttribute("noedh")> _
    Public ElementNumberHistory As String
End Class

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.catastro.meh.es/")> _
Public Class idbip
    <System.Xml.Serialization.XmlElementAttribute("cn")> _
    Public Kind As ItemKind
    <System.Xml.Serialization.XmlElementAttribute("irc", DataType:="integer")> _
    Public ReferenceCode As String
End Class

''' <summary>
''' Both this type and idbip start with a cn element that is always written, because ItemKind has no
''' Specified companion.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.catastro.meh.es/")> _
Public Class idbic
    <System.Xml.Serialization.XmlElementAttribute("cn")> _
    Public Kind As ItemKind
    <System.Xml.Serialization.XmlElementAttribute("lrc")> _
    Public LocalReferenceCode As String
    <System.Xml.Serialization.XmlElementAttribute("erc", DataType:="integer")> _
    Public ExteriorReferenceCode As String
End Class

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.catastro.meh.es/")> _
Public Class idbis
    ''' <summary>
    ''' Choice between idbic and idbip. The element name decides the type on read and the runtime
    ''' type decides the element on write, so test Item with TypeOf before use.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("idbic", GetType(idbic)), _
     System.Xml.Serialization.XmlElementAttribute("idbip", GetType(idbip))> _
    Public Item As Object
End Class

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.catastro.meh.es/")> _
Public Class idreg
    Public locat As locat
    <System.Xml.Serialization.XmlElementAttribute("rcl")> _
    Public ParcelReference As ParcelReferenceItem
End Class

''' <summary>
''' The XML type name rcl matches the element name idreg uses for it; the content is exactly
''' refcat's.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute("rcl", Namespace:="http://www.catastro.meh.es/")> _
Public Class ParcelReferenceItem
    Inherits refcat
End Class

''' <summary>
''' subp is written after the inherited ParcelCode fields.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute("rsu", Namespace:="http://www.catastro.meh.es/")> _
Public Class SubParcelReference
    Inherits ParcelCode
    Public subp As String
End Class

''' <summary>
''' Inherited ParcelCode fields come first, followed by cn, cspr, ccc and locat in that order.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.catastro.meh.es/")> _
Public Class idspr
    Inherits ParcelCode
    <System.Xml.Serialization.XmlElementAttribute("cn")> _
    Public Kind As ItemKind
    <System.Xml.Serialization.XmlElementAttribute("cspr")> _
    Public SpecialCode As String
    <System.Xml.Serialization.XmlElementAttribute("ccc")> _
    Public ControlCode As String
    Public locat As locat
End Class

''' <summary>
''' Adds cuc after the inherited ParcelCode fields.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute("ruc", Namespace:="http://www.catastro.meh.es/")> _
Public Class UnitReference
    Inherits ParcelCode
    <System.Xml.Serialization.XmlElementAttribute("cuc")> _
    Public UseCode As String
End Class

<System.Xml.Serialization.XmlTypeAttribute("rcu", Namespace:="http://www.catastro.meh.es/")> _
Public Class UnitCadastralReference
    Inherits refcat
End Class

''' <summary>
''' Differs from idcat only in its location block: this type carries loine, while idcat carries
''' locat. Both follow the PropertyIdentifierBase fields.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.catastro.meh.es/")> _
Public Class idine
    Inherits PropertyIdentifierBase
    Public loine As loine
End Class

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.catastro.meh.es/")> _
Public Class idcat
    Inherits PropertyIdentifierBase
    Public locat As locat
End Class

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.catastro.meh.es/")> _
Public Class bireg
    Inherits BuildingBase
End Class

''' <summary>
''' IncludeInSchema False keeps this enum out of exported schemas. It has the same members and XML
''' names as Catastro.ItemChoiceType but is a separate CLR type.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.catastro.meh.es/", IncludeInSchema:=False)> _
Public Enum ItemChoiceType
    <System.Xml.Serialization.XmlEnumAttribute("nif")> _
    TaxId
    <System.Xml.Serialization.XmlEnumAttribute("cii")> _
    InternalId
End Enum

''' <summary>
''' Item9 is the sixth member, so CInt(TaxIdKind.Item9) is 5 while the XML text is 9. Map between
''' integers and this enum through the XML text.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute("anif", Namespace:="http://www.catastro.meh.es/")> _
Public Enum TaxIdKind
    <System.Xml.Serialization.XmlEnumAttribute("1")> _
    Item1
    <System.Xml.Serialization.XmlEnumAttribute("2")> _
    Item2
    <System.Xml.Serialization.XmlEnumAttribute("3")> _
    Item3
    <System.Xml.Serialization.XmlEnumAttribute("4")> _
    Item4
    <System.Xml.Serialization.XmlEnumAttribute("5")> _
    Item5
    <System.Xml.Serialization.XmlEnumAttribute("9")> _
    Item9
End Enum

''' <summary>
''' Item1 to Item9 take integers 0 to 8, and OptionA to OptionN take 9 to 12. On the wire these
''' appear as the characters 1 to 9 and A, B, C, N.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute("cat", Namespace:="http://www.catastro.meh.es/")> _
Public Enum Category
    <System.Xml.Serialization.XmlEnumAttribute("1")> _
    Item1
    <System.Xml.Serialization.XmlEnumAttribute("2")> _
    Item2
    <System.Xml.Serialization.XmlEnumAttribute("3")> _
    Item3
    <System.Xml.Serialization.XmlEnumAttribute("4")> _
    Item4
    <System.Xml.Serialization.XmlEnumAttribute("5")> _
    Item5
    <System.Xml.Serialization.XmlEnumAttribute("6")> _
    Item6
    <System.Xml.Serialization.XmlEnumAttribute("7")> _
    Item7
    <System.Xml.Serialization.XmlEnumAttribute("8")> _
    Item8
    <System.Xml.Serialization.XmlEnumAttribute("9")> _
    Item9
    <System.Xml.Serialization.XmlEnumAttribute("A")> _
    OptionA
    <System.Xml.Serialization.XmlEnumAttribute("B")> _
    OptionB
    <System.Xml.Serialization.XmlEnumAttribute("C")> _
    OptionC
    <System.Xml.Serialization.XmlEnumAttribute("N")> _
    OptionN
End Enum

<System.Xml.Serialization.XmlTypeAttribute("cbon", Namespace:="http://www.catastro.meh.es/")> _
Public Enum BuildingCondition
    <System.Xml.Serialization.XmlEnumAttribute("A")> _
    OptionA
    <System.Xml.Serialization.XmlEnumAttribute("L")> _
    OptionL
    <System.Xml.Serialization.XmlEnumAttribute("R")> _
    OptionR
    <System.Xml.Serialization.XmlEnumAttribute("J")> _
    OptionJ
    <System.Xml.Serialization.XmlEnumAttribute("C")> _
    OptionC
End Enum

''' <summary>
''' Shares the PR, CA, US and DS codes with RightKind and adds NP and DF, but the integers differ.
''' For example, CaCode is 3 here and 1 in RightKind, so convert between the two by XML text, not by
''' casting.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute("cdr", Namespace:="http://www.catastro.meh.es/")> _
Public Enum DeclarationReason
    <System.Xml.Serialization.XmlEnumAttribute("PR")> _
    PrCode
    <System.Xml.Serialization.XmlEnumAttribute("NP")> _
    NpCode
    <System.Xml.Serialization.XmlEnumAttribute("US")> _
    UsCode
    <System.Xml.Serialization.XmlEnumAttribute("CA")> _
    CaCode
    <System.Xml.Serialization.XmlEnumAttribute("DS")> _
    DsCode
    <System.Xml.Serialization.XmlEnumAttribute("DF")> _
    DfCode
End Enum

''' <summary>
''' CONT and BAJA have no XmlEnumAttribute, so they are written and read as those exact member
''' names.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute("cfpa", Namespace:="http://www.catastro.meh.es/")> _
Public Enum FilingState
    CONT
    <System.Xml.Serialization.XmlEnumAttribute("EV01")> _
    OptionEv01
    <System.Xml.Serialization.XmlEnumAttribute("EV03")> _
    OptionEv03
    <System.Xml.Serialization.XmlEnumAttribute("EN01")> _
    OptionEn01
    BAJA
End Enum

''' <summary>
''' Item99 is the thirteenth member, so its integer value is 12 while its XML text is 99.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute("ciur", Namespace:="http://www.catastro.meh.es/")> _
Public Enum ConstructionClass
    <System.Xml.Serialization.XmlEnumAttribute("1")> _
    Item1
    <System.Xml.Serialization.XmlEnumAttribute("2")> _
    Item2
    <System.Xml.Serialization.XmlEnumAttribute("3")> _
    Item3
    <System.Xml.Serialization.XmlEnumAttribute("4")> _
    Item4
    <System.Xml.Serialization.XmlEnumAttribute("5")> _
    Item5
    <System.Xml.Serialization.XmlEnumAttribute("6")> _
    Item6
    <System.Xml.Serialization.XmlEnumAttribute("7")> _
    Item7
    <System.Xml.Serialization.XmlEnumAttribute("8")> _
    Item8
    <System.Xml.Serialization.XmlEnumAttribute("9")> _
    Item9
    <System.Xml.Serialization.XmlEnumAttribute("10")> _
    Item10
    <System.Xml.Serialization.XmlEnumAttribute("11")> _
    Item11
    <System.Xml.Serialization.XmlEnumAttribute("12")> _
    Item12
    <System.Xml.Serialization.XmlEnumAttribute("99")> _
    Item99
End Enum

''' <summary>
''' Uses the same three XML values as BuildingKind (UR, RU, BI) under a different type name, cn.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute("cn", Namespace:="http://www.catastro.meh.es/")> _
Public Enum ItemKind
    <System.Xml.Serialization.XmlEnumAttribute("UR")> _
    OptionUr
    <System.Xml.Serialization.XmlEnumAttribute("RU")> _
    OptionRu
    <System.Xml.Serialization.XmlEnumAttribute("BI")> _
    OptionBi
End Enum

''' <summary>
''' There is no value 3 in this list, so Item4 has integer 3 and an XML 3 fails deserialization.
''' Seven digit codes are followed by four letters.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.catastro.meh.es/")> _
Public Enum ctvcons
    <System.Xml.Serialization.XmlEnumAttribute("0")> _
    Item0
    <System.Xml.Serialization.XmlEnumAttribute("1")> _
    Item1
    <System.Xml.Serialization.XmlEnumAttribute("2")> _
    Item2
    <System.Xml.Serialization.XmlEnumAttribute("4")> _
    Item4
    <System.Xml.Serialization.XmlEnumAttribute("5")> _
    Item5
    <System.Xml.Serialization.XmlEnumAttribute("6")> _
    Item6
    <System.Xml.Serialization.XmlEnumAttribute("7")> _
    Item7
    <System.Xml.Serialization.XmlEnumAttribute("8")> _
    Item8
    <System.Xml.Serialization.XmlEnumAttribute("9")> _
    Item9
    <System.Xml.Serialization.XmlEnumAttribute("T")> _
    OptionT
    <System.Xml.Serialization.XmlEnumAttribute("N")> _
    OptionN
    <System.Xml.Serialization.XmlEnumAttribute("E")> _
    OptionE
    <System.Xml.Serialization.XmlEnumAttribute("V")> _
    OptionV
End Enum

<System.Xml.Serialization.XmlTypeAttribute("cvb", Namespace:="http://www.catastro.meh.es/")> _
Public Enum ValueBasis
    <System.Xml.Serialization.XmlEnumAttribute("V")> _
    OptionV
    <System.Xml.Serialization.XmlEnumAttribute("M")> _
    OptionM
    <System.Xml.Serialization.XmlEnumAttribute("S")> _
    OptionS
    <System.Xml.Serialization.XmlEnumAttribute("I")> _
    OptionI
End Enum

<System.Xml.Serialization.XmlTypeAttribute("doco", Namespace:="http://www.catastro.meh.es/")> _
Public Enum DocumentType
    <System.Xml.Serialization.XmlEnumAttribute("P")> _
    OptionP
    <System.Xml.Serialization.XmlEnumAttribute("R")> _
    OptionR
End Enum

<System.Xml.Serialization.XmlTypeAttribute("dr", Namespace:="http://www.catastro.meh.es/")> _
Public Enum RightKind
    <System.Xml.Serialization.XmlEnumAttribute("PR")> _
    PrCode
    <System.Xml.Serialization.XmlEnumAttribute("CA")> _
    CaCode
    <System.Xml.Serialization.XmlEnumAttribute("US")> _
    UsCode
    <System.Xml.Serialization.XmlEnumAttribute("DS")> _
    DsCode
End Enum

<System.Xml.Serialization.XmlTypeAttribute("eoe", Namespace:="http://www.catastro.meh.es/")> _
Public Enum RegistrationStatus
    <System.Xml.Serialization.XmlEnumAttribute("NT")> _
    OptionNt
    <System.Xml.Serialization.XmlEnumAttribute("RG")> _
    OptionRg
End Enum

''' <summary>
''' Maps S to Yes and N to No. Yes is the zero default, so an unset field writes S.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute("ie", Namespace:="http://www.catastro.meh.es/")> _
Public Enum YesNoFlag
    <System.Xml.Serialization.XmlEnumAttribute("S")> _
    Yes
    <System.Xml.Serialization.XmlEnumAttribute("N")> _
    No
End Enum

<System.Xml.Serialization.XmlTypeAttribute("imp", Namespace:="http://www.catastro.meh.es/")> _
Public Enum ImportKind
    <System.Xml.Serialization.XmlEnumAttribute("1")> _
    Item1
    <System.Xml.Serialization.XmlEnumAttribute("2")> _
    Item2
    <System.Xml.Serialization.XmlEnumAttribute("3")> _
    Item3
End Enum

<System.Xml.Serialization.XmlTypeAttribute("itp", Namespace:="http://www.catastro.meh.es/")> _
Public Enum TaxKind
    <System.Xml.Serialization.XmlEnumAttribute("T")> _
    OptionT
    <System.Xml.Serialization.XmlEnumAttribute("S")> _
    OptionS
    <System.Xml.Serialization.XmlEnumAttribute("C")> _
    OptionC
    <System.Xml.Serialization.XmlEnumAttribute("V")> _
    OptionV
    <System.Xml.Serialization.XmlEnumAttribute("I")> _
    OptionI
    <System.Xml.Serialization.XmlEnumAttribute("N")> _
    OptionN
    <System.Xml.Serialization.XmlEnumAttribute("B")> _
    OptionB
End Enum

''' <summary>
''' Members without XmlEnumAttribute are written as their names. The attributed ones must match
''' their text exactly, spaces, hyphen and accent included; for example, OcioyHosteleria reads and
''' writes as Ocio y Hosteleria.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute("luso", Namespace:="http://www.catastro.meh.es/")> _
Public Enum LandUse
    <System.Xml.Serialization.XmlEnumAttribute("Almacen-Estacionamiento")> _
    AlmacenEstacionamiento
    Residencial
    Industrial
    Oficinas
    Comercial
    Deportivo
    Espectaculos
    <System.Xml.Serialization.XmlEnumAttribute("Ocio y Hosteleria")> _
    OcioyHosteleria
    <System.Xml.Serialization.XmlEnumAttribute("Sanidad y Beneficencia")> _
    SanidadyBeneficencia
    Cultural
    Religioso
    <System.Xml.Serialization.XmlEnumAttribute("Obras de urbanización y jardineria, suelos sin edificar")> _
    Obrasdeurbanizaciónyjardineriasuelossinedificar
    <System.Xml.Serialization.XmlEnumAttribute("Edificio Singular")> _
    EdificioSingular
    <System.Xml.Serialization.XmlEnumAttribute("RDL 1/2004 8.2a")> _
    RdlArticle8_2a
    <System.Xml.Serialization.XmlEnumAttribute("RDL 1/2004 8.2b")> _
    RdlArticle8_2b
    <System.Xml.Serialization.XmlEnumAttribute("RDL 1/2004 8.2c")> _
    RdlArticle8_2c
    <System.Xml.Serialization.XmlEnumAttribute("RDL 1/2004 8.2d")> _
    RdlArticle8_2d
    <System.Xml.Serialization.XmlEnumAttribute("Almacen agrario")> _
    Almacenagrario
    <System.Xml.Serialization.XmlEnumAttribute("Industrial agrario")> _
    Industrialagrario
    Agrario
End Enum

''' <summary>
''' Sixteen codes in four families of four (TL, TC, AL, AC), each numbered 1 to 4. These are the
''' values the modl branch of dfcons.Item can carry.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute("modl", Namespace:="http://www.catastro.meh.es/")> _
Public Enum ModelType
    <System.Xml.Serialization.XmlEnumAttribute("TL1")> _
    ModelTl1
    <System.Xml.Serialization.XmlEnumAttribute("TL2")> _
    ModelTl2
    <System.Xml.Serialization.XmlEnumAttribute("TL3")> _
    ModelTl3
    <System.Xml.Serialization.XmlEnumAttribute("TL4")> _
    ModelTl4
    <System.Xml.Serialization.XmlEnumAttribute("TC1")> _
    ModelTc1
    <System.Xml.Serialization.XmlEnumAttribute("TC2")> _
    ModelTc2
    <System.Xml.Serialization.XmlEnumAttribute("TC3")> _
    ModelTc3
    <System.Xml.Serialization.XmlEnumAttribute("TC4")> _
    ModelTc4
    <System.Xml.Serialization.XmlEnumAttribute("AL1")> _
    ModelAl1
    <System.Xml.Serialization.XmlEnumAttribute("AL2")> _
    ModelAl2
    <System.Xml.Serialization.XmlEnumAttribute("AL3")> _
    ModelAl3
    <System.Xml.Serialization.XmlEnumAttribute("AL4")> _
    ModelAl4
    <System.Xml.Serialization.XmlEnumAttribute("AC1")> _
    ModelAc1
    <System.Xml.Serialization.XmlEnumAttribute("AC2")> _
    ModelAc2
    <System.Xml.Serialization.XmlEnumAttribute("AC3")> _
    ModelAc3
    <System.Xml.Serialization.XmlEnumAttribute("AC4")> _
    ModelAc4
End Enum

<System.Xml.Serialization.XmlTypeAttribute("opvd", Namespace:="http://www.catastro.meh.es/")> _
Public Enum ValuationOptionKind
    <System.Xml.Serialization.XmlEnumAttribute("1")> _
    Item1
    <System.Xml.Serialization.XmlEnumAttribute("2")> _
    Item2
    <System.Xml.Serialization.XmlEnumAttribute("3")> _
    Item3
    <System.Xml.Serialization.XmlEnumAttribute("4")> _
    Item4
    <System.Xml.Serialization.XmlEnumAttribute("5")> _
    Item5
    <System.Xml.Serialization.XmlEnumAttribute("6")> _
    Item6
    <System.Xml.Serialization.XmlEnumAttribute("9")> _
    Item9
End Enum

<System.Xml.Serialization.XmlTypeAttribute("situ", Namespace:="http://www.catastro.meh.es/")> _
Public Enum PositionKind
    <System.Xml.Serialization.XmlEnumAttribute("DR")> _
    OptionDr
    <System.Xml.Serialization.XmlEnumAttribute("IZ")> _
    OptionIz
    <System.Xml.Serialization.XmlEnumAttribute("FD")> _
    OptionFd
End Enum

''' <summary>
''' XML 1 to 6 map to integers 0 to 5, always one less than the text.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute("tal", Namespace:="http://www.catastro.meh.es/")> _
Public Enum ScaleCode
    <System.Xml.Serialization.XmlEnumAttribute("1")> _
    Item1
    <System.Xml.Serialization.XmlEnumAttribute("2")> _
    Item2
    <System.Xml.Serialization.XmlEnumAttribute("3")> _
    Item3
    <System.Xml.Serialization.XmlEnumAttribute("4")> _
    Item4
    <System.Xml.Serialization.XmlEnumAttribute("5")> _
    Item5
    <System.Xml.Serialization.XmlEnumAttribute("6")> _
    Item6
End Enum

''' <summary>
''' Same XML values as ItemKind under the type name tbi; the two are separate CLR types.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute("tbi", Namespace:="http://www.catastro.meh.es/")> _
Public Enum BuildingKind
    <System.Xml.Serialization.XmlEnumAttribute("UR")> _
    OptionUr
    <System.Xml.Serialization.XmlEnumAttribute("RU")> _
    OptionRu
    <System.Xml.Serialization.XmlEnumAttribute("BI")> _
    OptionBi
End Enum

<System.Xml.Serialization.XmlTypeAttribute("tint", Namespace:="http://www.catastro.meh.es/")> _
Public Enum InterestType
    <System.Xml.Serialization.XmlEnumAttribute("V")> _
    OptionV
    <System.Xml.Serialization.XmlEnumAttribute("F")> _
    OptionF
    <System.Xml.Serialization.XmlEnumAttribute("R")> _
    OptionR
End Enum

<System.Xml.Serialization.XmlTypeAttribute("tmov", Namespace:="http://www.catastro.meh.es/")> _
Public Enum MovementKind
    <System.Xml.Serialization.XmlEnumAttribute("A")> _
    OptionA
    <System.Xml.Serialization.XmlEnumAttribute("B")> _
    OptionB
    <System.Xml.Serialization.XmlEnumAttribute("M")> _
    OptionM
    <System.Xml.Serialization.XmlEnumAttribute("I")> _
    OptionI
    <System.Xml.Serialization.XmlEnumAttribute("F")> _
    OptionF
    <System.Xml.Serialization.XmlEnumAttribute("R")> _
    OptionR
End Enum

''' <summary>
''' Used by refor.ReformKind, which is always written; OptionR, the zero default, is written as R.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute("tr", Namespace:="http://www.catastro.meh.es/")> _
Public Enum ReformKindType
    <System.Xml.Serialization.XmlEnumAttribute("R")> _
    OptionR
    <System.Xml.Serialization.XmlEnumAttribute("O")> _
    OptionO
    <System.Xml.Serialization.XmlEnumAttribute("E")> _
    OptionE
    <System.Xml.Serialization.XmlEnumAttribute("I")> _
    OptionI
End Enum

''' <summary>
''' The integer values follow declaration order, so OptionB, declared after the digit codes, is 17.
''' Letters and digits share one value space here, and XML text is the only stable identifier.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute("uso", Namespace:="http://www.catastro.meh.es/")> _
Public Enum UsageKind
    <System.Xml.Serialization.XmlEnumAttribute("A")> _
    OptionA
    <System.Xml.Serialization.XmlEnumAttribute("V")> _
    OptionV
    <System.Xml.Serialization.XmlEnumAttribute("I")> _
    OptionI
    <System.Xml.Serialization.XmlEnumAttribute("O")> _
    OptionO
    <System.Xml.Serialization.XmlEnumAttribute("C")> _
    OptionC
    <System.Xml.Serialization.XmlEnumAttribute("K")> _
    OptionK
    <System.Xml.Serialization.XmlEnumAttribute("T")> _
    OptionT
    <System.Xml.Serialization.XmlEnumAttribute("G")> _
    OptionG
    <System.Xml.Serialization.XmlEnumAttribute("Y")> _
    OptionY
    <System.Xml.Serialization.XmlEnumAttribute("E")> _
    OptionE
    <System.Xml.Serialization.XmlEnumAttribute("R")> _
    OptionR
    <System.Xml.Serialization.XmlEnumAttribute("M")> _
    OptionM
    <System.Xml.Serialization.XmlEnumAttribute("P")> _
    OptionP
    <System.Xml.Serialization.XmlEnumAttribute("1")> _
    Item1
    <System.Xml.Serialization.XmlEnumAttribute("2")> _
    Item2
    <System.Xml.Serialization.XmlEnumAttribute("3")> _
    Item3
    <System.Xml.Serialization.XmlEnumAttribute("4")> _
    Item4
    <System.Xml.Serialization.XmlEnumAttribute("B")> _
    OptionB
    <System.Xml.Serialization.XmlEnumAttribute("J")> _
    OptionJ
    <System.Xml.Serialization.XmlEnumAttribute("Z")> _
    OptionZ
    <System.Xml.Serialization.XmlEnumAttribute("N")> _
    OptionN
End Enum
