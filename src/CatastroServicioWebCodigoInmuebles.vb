
''' <summary>
''' Maps cadastral building and property data to XML for XmlSerializer in the project's root
''' namespace. It uses the same cadastre XML namespace, and several of the same XML type names such
''' as mov, tit, expg, sft and bij, as the Catastro classes. bice is the root: it is written as the
''' prueba element and holds a birce building as bi, an inft block, a des text and an lbics member.
''' From BuildingBase the graph reaches identifiers, cadastral references, descriptors, co-owner
''' blocks and spaces records, while PropertyRecordEntry ties a building to movements, property
''' lists and subject arrays. A single XmlSerializer whose type graph reaches both this set and the
''' Catastro one fails on the repeated XML type names.
''' </summary>
<System.Xml.Serialization.XmlRootAttribute("prueba", Namespace:="http://www.catastro.meh.es/", IsNullable:=false),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.catastro.meh.es/")>  _
Public Class bice
    
    ''' <summary>
    ''' BuildingRecord is declared as birce rather than BuildingBase, so a birce here is written as
    ''' bi with no xsi:type.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("bi")>  _
    Public BuildingRecord As birce
    
    Public inft As inftrce
    
    <System.Xml.Serialization.XmlElementAttribute("des")>  _
    Public Description As String
    
    Public lbics As lbics
End Class

''' <summary>
''' birce adds no fields to BuildingBase. With no TypeName its XML type is birce, which is the
''' xsi:type written when it sits in a BuildingBase-typed field such as
''' PropertyRecordEntry.PropertyBuilding.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.catastro.meh.es/")>  _
Public Class birce
    Inherits ClienteEjemploFirma.BuildingBase
End Class

''' <summary>
''' XML type bi is the base of birce and bireg, the two subclasses its XmlInclude list makes known
''' to the serializer.
''' </summary>
<System.Xml.Serialization.XmlIncludeAttribute(GetType(ClienteEjemploFirma.bireg)),  _
 System.Xml.Serialization.XmlTypeAttribute(TypeName:="bi", Namespace:="http://www.catastro.meh.es/"),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(ClienteEjemploFirma.birce))>  _
Public Class BuildingBase
    
    ''' <summary>
    ''' idcat and idine are declared here as separate elements. They are also subclasses of
    ''' PropertyIdentifierBase, so idbi may hold either one, written with xsi:type.
    ''' </summary>
    Public idbi As PropertyIdentifierBase
    
    Public idcat As idcat
    
    Public idine As idine
    
    Public idreg As idreg
    
    Public idbis As idbis
    
    ''' <summary>
    ''' CadastralReference is written as rc, the same element name PropertyIdentifierBase uses; both
    ''' hold a CadastralRef, whose child order is set by refcat and ParcelCode.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("rc")>  _
    Public CadastralReference As CadastralRef
    
    Public idad As BuildingIdentity
    
    ''' <summary>
    ''' tbi appears only while BuildingTypeSpecified is True, and on read the flag reports whether
    ''' tbi was present.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("tbi")>  _
    Public BuildingType As BuildingKind
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public BuildingTypeSpecified As Boolean
    
    ''' <summary>
    ''' dt holds structured data and ldt a plain String, and each is written whenever it is not
    ''' Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("dt")>  _
    Public DataTime As AddressBase
    
    <System.Xml.Serialization.XmlElementAttribute("ldt")>  _
    Public DataTimeList As String
    
    <System.Xml.Serialization.XmlElementAttribute("inrbi")>  _
    Public RegistryBuilding As BuildingInfo
    
    Public debi As BuildingRecord
    
    ''' <summary>
    ''' dcbl and spas also appear on PropertyInformation, so the same blocks can sit either on the
    ''' building or on its inft.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("dcbl")>  _
    Public CoOwnerBlock As CoOwnerBlockRecord
    
    Public spas As SpacesRecord
    
    <System.Xml.Serialization.XmlElementAttribute("rep")>  _
    Public Representative As RepresentationRecord
    
    ''' <summary>
    ''' Only XmlArrayItem is set, so each wrapper takes the field name: lcol holds col items and
    ''' lcons holds cons items. A Nothing array omits its wrapper.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("col", IsNullable:=false)>  _
    Public lcol() As PropertyCollection
    
    <System.Xml.Serialization.XmlArrayItemAttribute("cons", IsNullable:=false)>  _
    Public lcons() As ConstructionRecord
End Class

''' <summary>
''' XML type idbi has idine and idcat as its XmlInclude'd subclasses; when one of them fills a
''' PropertyIdentifierBase field, the serializer adds xsi:type naming it.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(TypeName:="idbi", Namespace:="http://www.catastro.meh.es/"),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(ClienteEjemploFirma.idine)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(ClienteEjemploFirma.idcat))>  _
Public Class PropertyIdentifierBase
    
    <System.Xml.Serialization.XmlElementAttribute("cn")>  _
    Public Kind As ItemKind
    
    ''' <summary>
    ''' CadastralRefValue is declared as CadastralRef, so an rc here carries no xsi:type.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("rc")>  _
    Public CadastralRefValue As CadastralRef
End Class

''' <summary>
''' XML type rc adds nothing to refcat, and it is the type every rc element in this file is declared
''' with.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(TypeName:="rc", Namespace:="http://www.catastro.meh.es/")>  _
Public Class CadastralRef
    Inherits ClienteEjemploFirma.refcat
End Class

''' <summary>
''' refcat's own XmlInclude list names CadastralRef, UnitCadastralReference and ParcelReferenceItem,
''' so a refcat-typed member can also carry those subclasses.
''' </summary>
<System.Xml.Serialization.XmlIncludeAttribute(GetType(ClienteEjemploFirma.CadastralRef)),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.catastro.meh.es/"),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(ClienteEjemploFirma.UnitCadastralReference)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(ClienteEjemploFirma.ParcelReferenceItem))>  _
Public Class refcat
    Inherits ClienteEjemploFirma.ParcelCode
    
    ''' <summary>
    ''' Inherited members are written first. A CadastralRef with all five strings set serializes as
    ''' rc containing pc1, pc2, car, cc1 and cc2 in that order, and any Nothing string is skipped
    ''' without shifting the rest.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("car")>  _
    Public ReferenceCharacters As String
    
    <System.Xml.Serialization.XmlElementAttribute("cc1")>  _
    Public ControlChar1 As String
    
    <System.Xml.Serialization.XmlElementAttribute("cc2")>  _
    Public ControlChar2 As String
End Class

''' <summary>
''' XML type pc is the root of the reference hierarchy. Its XmlInclude list names every reference
''' subclass the serializer must know when one appears in a ParcelCode-typed slot, including refcat
''' and CadastralRef.
''' </summary>
<System.Xml.Serialization.XmlIncludeAttribute(GetType(ClienteEjemploFirma.UnitReference)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(ClienteEjemploFirma.CadastralRef)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(ClienteEjemploFirma.ParcelReferenceItem)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(ClienteEjemploFirma.refcat)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(ClienteEjemploFirma.idspr)),  _
 System.Xml.Serialization.XmlTypeAttribute(TypeName:="pc", Namespace:="http://www.catastro.meh.es/"),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(ClienteEjemploFirma.UnitCadastralReference)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(ClienteEjemploFirma.rcons)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(ClienteEjemploFirma.SubParcelReference))>  _
Public Class ParcelCode
    
    <System.Xml.Serialization.XmlElementAttribute("pc1")>  _
    Public ParcelPart1 As String
    
    <System.Xml.Serialization.XmlElementAttribute("pc2")>  _
    Public ParcelPart2 As String
End Class

''' <summary>
''' XML type sft pairs one tit entry with one exp movement. exp is declared as MovementBase, so any
''' included movement subclass may sit there with xsi:type.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(TypeName:="sft", Namespace:="http://www.catastro.meh.es/")>  _
Public Class TitularFileEntry
    
    <System.Xml.Serialization.XmlElementAttribute("tit")>  _
    Public TitularEntry As TitularRecord
    
    Public exp As MovementBase
End Class

''' <summary>
''' In XML type tit, each of idp, idpa, idps and idp_out is a separate element, written whenever it
''' is not Nothing, in the declared order.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(TypeName:="tit", Namespace:="http://www.catastro.meh.es/")>  _
Public Class TitularRecord
    
    <System.Xml.Serialization.XmlElementAttribute("der")>  _
    Public RightRecord As RightEntry
    
    ''' <summary>
    ''' ord holds an integer as a String, the only .NET type XmlSerializer accepts for DataType
    ''' integer, and the digits are written as given.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("ord", DataType:="integer")>  _
    Public RecordOrder As String
    
    <System.Xml.Serialization.XmlElementAttribute("idp")>  _
    Public RecordIdentity As PersonId
    
    Public idpa As PersonIdAlt
    
    Public idps As SubjectIdentity
    
    Public idp_out As idp_out
    
    Public lder As String
    
    ''' <summary>
    ''' df is declared as PropertyDescriptor, so a dfsp, dfrep or dfn instance here is written with
    ''' xsi:type.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("df")>  _
    Public RecordProperty As PropertyDescriptor
    
    <System.Xml.Serialization.XmlElementAttribute("ldf")>  _
    Public RecordPropertyList As String
    
    ''' <summary>
    ''' cony uses PersonId here, whereas SpacesRecord types its cony as SpouseRecord; both write nif
    ''' then nom.
    ''' </summary>
    Public cony As PersonId
    
    <System.Xml.Serialization.XmlElementAttribute("idcbf")>  _
    Public RecordCoOwner As CoOwnerIdentity
    
    Public iatit As iatit
    
    Public rtit As TitleDateRecord
    
    ''' <summary>
    ''' faj is date-only and written only while RecordEntryDateSpecified is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("faj", DataType:="date")>  _
    Public RecordEntryDate As Date
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public RecordEntryDateSpecified As Boolean
End Class

<System.Xml.Serialization.XmlTypeAttribute(TypeName:="der", Namespace:="http://www.catastro.meh.es/")>  _
Public Class RightEntry
    
    <System.Xml.Serialization.XmlElementAttribute("cdr")>  _
    Public RightEntryCode As DeclarationReason
    
    ''' <summary>
    ''' pct stays a String, so the percentage is written exactly as stored.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("pct")>  _
    Public RightEntryPercent As String
End Class

<System.Xml.Serialization.XmlTypeAttribute(TypeName:="idp", Namespace:="http://www.catastro.meh.es/")>  _
Public Class PersonId
    
    <System.Xml.Serialization.XmlElementAttribute("nif")>  _
    Public TaxId As String
    
    <System.Xml.Serialization.XmlElementAttribute("nom")>  _
    Public PersonFullName As String
End Class

<System.Xml.Serialization.XmlTypeAttribute(TypeName:="idpa", Namespace:="http://www.catastro.meh.es/")>  _
Public Class PersonIdAlt
    
    ''' <summary>
    ''' Item is an XML choice by runtime type: a TaxIdKind value is written as anif and a String as
    ''' nif. On read, the element name sets which type Item receives, and any other type in Item
    ''' makes serialization fail.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("anif", GetType(ClienteEjemploFirma.TaxIdKind)),  _
     System.Xml.Serialization.XmlElementAttribute("nif", GetType(String))>  _
    Public Item As Object
    
    <System.Xml.Serialization.XmlElementAttribute("nom")>  _
    Public PersonIdName As String
End Class

<System.Xml.Serialization.XmlTypeAttribute(TypeName:="idps", Namespace:="http://www.catastro.meh.es/")>  _
Public Class SubjectIdentity
    
    ''' <summary>
    ''' Both choices are Strings, so the runtime type cannot decide the tag. XmlChoiceIdentifier
    ''' makes the serializer read ItemElementName instead, whose ItemChoiceType member named cii or
    ''' nif picks the element. Set ItemElementName together with Item before writing; on read it is
    ''' filled from the element found.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("cii", GetType(String)),  _
     System.Xml.Serialization.XmlChoiceIdentifierAttribute("ItemElementName"),  _
     System.Xml.Serialization.XmlElementAttribute("nif", GetType(String))>  _
    Public Item As String
    
    ''' <summary>
    ''' XmlIgnore keeps this selector out of the XML, so it only steers how Item is tagged.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public ItemElementName As ClienteEjemploFirma.ItemChoiceType
    
    <System.Xml.Serialization.XmlElementAttribute("nom")>  _
    Public SubjectName As String
End Class

''' <summary>
''' No TypeName is given, so the XML type is idp_out, and like idp it writes nif then nom.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.catastro.meh.es/")>  _
Public Class idp_out
    
    <System.Xml.Serialization.XmlElementAttribute("nif")>  _
    Public OutgoingTaxId As String
    
    <System.Xml.Serialization.XmlElementAttribute("nom")>  _
    Public OutgoingName As String
End Class

''' <summary>
''' XML type df is the base of dfsp, dfrep and dfn. The subclasses add no fields, so the xsi:type
''' attribute is the only difference in their output.
''' </summary>
<System.Xml.Serialization.XmlIncludeAttribute(GetType(ClienteEjemploFirma.PropertyDescriptorSpace)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(ClienteEjemploFirma.PropertyDescriptorNamed)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(ClienteEjemploFirma.dfrep)),  _
 System.Xml.Serialization.XmlTypeAttribute(TypeName:="df", Namespace:="http://www.catastro.meh.es/")>  _
Public Class PropertyDescriptor
    
    ''' <summary>
    ''' loine is both field and type name, and it writes cp then cm.
    ''' </summary>
    Public loine As loine
    
    ''' <summary>
    ''' cmc is an integer carried as a String and written as given.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("cmc", DataType:="integer")>  _
    Public MunicipalityCode As String
    
    <System.Xml.Serialization.XmlElementAttribute("np")>  _
    Public PropertyNumber As String
    
    <System.Xml.Serialization.XmlElementAttribute("nm")>  _
    Public PropertyName As String
    
    <System.Xml.Serialization.XmlElementAttribute("nem")>  _
    Public PropertyEmitter As String
    
    Public dir As AddressParts
    
    Public loint As loint
    
    Public pos As PositionInfo
End Class

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.catastro.meh.es/")>  _
Public Class loine
    
    <System.Xml.Serialization.XmlElementAttribute("cp")>  _
    Public ProvinceCode As String
    
    <System.Xml.Serialization.XmlElementAttribute("cm")>  _
    Public MunicipalityCode As String
End Class

''' <summary>
''' Every part is an optional String: parts left Nothing are skipped, and the rest are written from
''' cv through td in declaration order.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(TypeName:="dir", Namespace:="http://www.catastro.meh.es/")>  _
Public Class AddressParts
    
    <System.Xml.Serialization.XmlElementAttribute("cv")>  _
    Public RoadCode As String
    
    <System.Xml.Serialization.XmlElementAttribute("tv")>  _
    Public RoadType As String
    
    <System.Xml.Serialization.XmlElementAttribute("nv")>  _
    Public RoadName As String
    
    <System.Xml.Serialization.XmlElementAttribute("pnp")>  _
    Public FirstNumber As String
    
    <System.Xml.Serialization.XmlElementAttribute("plp")>  _
    Public FirstLetter As String
    
    <System.Xml.Serialization.XmlElementAttribute("snp")>  _
    Public SecondNumber As String
    
    <System.Xml.Serialization.XmlElementAttribute("slp")>  _
    Public SecondLetter As String
    
    <System.Xml.Serialization.XmlElementAttribute("km")>  _
    Public Kilometer As String
    
    <System.Xml.Serialization.XmlElementAttribute("td")>  _
    Public Block As String
End Class

''' <summary>
''' XML type loint holds four optional Strings, written as bq, es, pt and pu.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.catastro.meh.es/")>  _
Public Class loint
    
    <System.Xml.Serialization.XmlElementAttribute("bq")>  _
    Public InteriorBlock As String
    
    <System.Xml.Serialization.XmlElementAttribute("es")>  _
    Public InteriorStair As String
    
    <System.Xml.Serialization.XmlElementAttribute("pt")>  _
    Public InteriorFloor As String
    
    <System.Xml.Serialization.XmlElementAttribute("pu")>  _
    Public InteriorDoor As String
End Class

<System.Xml.Serialization.XmlTypeAttribute(TypeName:="pos", Namespace:="http://www.catastro.meh.es/")>  _
Public Class PositionInfo
    
    <System.Xml.Serialization.XmlElementAttribute("dp")>  _
    Public PositionDescription As String
    
    <System.Xml.Serialization.XmlElementAttribute("ac")>  _
    Public PositionCode As String
End Class

''' <summary>
''' SpacesRecord.SpacesProperty is declared with this type, so a dfsp there is written without
''' xsi:type.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(TypeName:="dfsp", Namespace:="http://www.catastro.meh.es/")>  _
Public Class PropertyDescriptorSpace
    Inherits ClienteEjemploFirma.PropertyDescriptor
End Class

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.catastro.meh.es/")>  _
Public Class dfrep
    Inherits ClienteEjemploFirma.PropertyDescriptor
End Class

''' <summary>
''' DeclarerRecord.DeclarerRecordFile declares this type directly for its dfn element.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(TypeName:="dfn", Namespace:="http://www.catastro.meh.es/")>  _
Public Class PropertyDescriptorNamed
    Inherits ClienteEjemploFirma.PropertyDescriptor
End Class

''' <summary>
''' This class uses the same XML type name idcbf and the same elements nifcb and nomcb as the
''' Catastro CoOwner class.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(TypeName:="idcbf", Namespace:="http://www.catastro.meh.es/")>  _
Public Class CoOwnerIdentity
    
    <System.Xml.Serialization.XmlElementAttribute("nifcb")>  _
    Public CoOwnerTaxIdentity As String
    
    <System.Xml.Serialization.XmlElementAttribute("nomcb")>  _
    Public CoOwnerFullName As String
End Class

''' <summary>
''' No TypeName is given, so the XML type is iatit; nifcy, nifcb and ct are each written when set.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.catastro.meh.es/")>  _
Public Class iatit
    
    <System.Xml.Serialization.XmlElementAttribute("nifcy")>  _
    Public TitleAcquirerTaxId As String
    
    <System.Xml.Serialization.XmlElementAttribute("nifcb")>  _
    Public TitleAcquirerCoOwner As String
    
    <System.Xml.Serialization.XmlElementAttribute("ct")>  _
    Public TitleAcquirerCode As String
End Class

''' <summary>
''' Neither date has a Specified flag, so fit and fft appear in every rtit, an unset one as the
''' default Date. DataType date also drops any time part.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(TypeName:="rtit", Namespace:="http://www.catastro.meh.es/")>  _
Public Class TitleDateRecord
    
    <System.Xml.Serialization.XmlElementAttribute("fit", DataType:="date")>  _
    Public TitleStartDate As Date
    
    <System.Xml.Serialization.XmlElementAttribute("fft", DataType:="date")>  _
    Public TitleEndDate As Date
End Class

''' <summary>
''' XML type mov is the base of the eight movement subclasses in its XmlInclude list. A MovementBase
''' field holding one of them is tagged with xsi:type such as movc or movam.
''' </summary>
<System.Xml.Serialization.XmlIncludeAttribute(GetType(ClienteEjemploFirma.movreg)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(ClienteEjemploFirma.MovementFRecord)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(ClienteEjemploFirma.MovementBRecord)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(ClienteEjemploFirma.movami)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(ClienteEjemploFirma.MovementCRecord)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(ClienteEjemploFirma.movabm)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(ClienteEjemploFirma.movam)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(ClienteEjemploFirma.MovementMRecord)),  _
 System.Xml.Serialization.XmlTypeAttribute(TypeName:="mov", Namespace:="http://www.catastro.meh.es/")>  _
Public Class MovementBase
    
    ''' <summary>
    ''' tint is written only while tintSpecified is True, and on read the flag is set when tint was
    ''' present. tmov, cfpa, eoe, tal, fac, fre, einfg and fce below pair with their flags the same
    ''' way.
    ''' </summary>
    Public tint As InterestType
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public tintSpecified As Boolean
    
    Public tmov As MovementKind
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public tmovSpecified As Boolean
    
    <System.Xml.Serialization.XmlElementAttribute("cfpa")>  _
    Public MovementLand As FilingState
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public MovementLandSpecified As Boolean
    
    <System.Xml.Serialization.XmlElementAttribute("eoe")>  _
    Public MovementOffice As RegistrationStatus
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public MovementOfficeSpecified As Boolean
    
    <System.Xml.Serialization.XmlElementAttribute("tal")>  _
    Public MovementTransfer As ScaleCode
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public MovementTransferSpecified As Boolean
    
    ''' <summary>
    ''' texp, cdeac, deac and lmot are Strings with no flag, left out when Nothing.
    ''' </summary>
    Public texp As String
    
    ''' <summary>
    ''' DataType date writes only the calendar part, so a time of day here is lost; the same holds
    ''' for fre and fce.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("fac", DataType:="date")>  _
    Public MovementFacDate As Date
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public MovementFacDateSpecified As Boolean
    
    Public expg As ExemptionRecord
    
    Public expec As expec
    
    <System.Xml.Serialization.XmlElementAttribute("fre", DataType:="date")>  _
    Public MovementFreDate As Date
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public MovementFreDateSpecified As Boolean
    
    ''' <summary>
    ''' eep is a gYear kept as a String and written exactly as supplied.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("eep", DataType:="gYear")>  _
    Public MovementExpirationYear As String
    
    <System.Xml.Serialization.XmlElementAttribute("fhm")>  _
    Public MovementTimeStamp As TimeStampRecord
    
    <System.Xml.Serialization.XmlElementAttribute("inr")>  _
    Public MovementRegistry As RegistryRecord
    
    Public decl As DeclarationRecord
    
    Public cdeac As String
    
    Public deac As String
    
    Public lmot As String
    
    <System.Xml.Serialization.XmlElementAttribute("iat")>  _
    Public MovementAcquisition As AcquisitionRecord
    
    Public einfg As YesNoFlag
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public einfgSpecified As Boolean
    
    Public dec As DeclarerRecord
    
    <System.Xml.Serialization.XmlElementAttribute("fce", DataType:="date")>  _
    Public MovementFceDate As Date
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public MovementFceDateSpecified As Boolean
End Class

<System.Xml.Serialization.XmlTypeAttribute(TypeName:="expg", Namespace:="http://www.catastro.meh.es/")>  _
Public Class ExemptionRecord
    
    <System.Xml.Serialization.XmlElementAttribute("aexpg", DataType:="gYear")>  _
    Public ExemptionRecordYear As String
    
    Public rexpg As String
    
    ''' <summary>
    ''' ero is a plain Integer with no Specified flag, so it is written in every expg, as 0 when
    ''' never set.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("ero")>  _
    Public ExemptionRecordCount As Integer
End Class

''' <summary>
''' No TypeName is given, so the XML type is expec, matching the Catastro expec class in XML though
''' not in .NET.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.catastro.meh.es/")>  _
Public Class expec
    
    <System.Xml.Serialization.XmlElementAttribute(DataType:="gYear")>  _
    Public aexpec As String
    
    Public rexpec As String
    
    <System.Xml.Serialization.XmlElementAttribute("eoa")>  _
    Public ExecRecordOffice As String
End Class

<System.Xml.Serialization.XmlTypeAttribute(TypeName:="fhm", Namespace:="http://www.catastro.meh.es/")>  _
Public Class TimeStampRecord
    
    ''' <summary>
    ''' fm has no Specified flag and is always written. hm is written only when
    ''' TimeStampTimeSpecified is True, and then as time of day only.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("fm", DataType:="date")>  _
    Public TimeStampDate As Date
    
    <System.Xml.Serialization.XmlElementAttribute("hm", DataType:="time")>  _
    Public TimeStampTime As Date
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public TimeStampTimeSpecified As Boolean
End Class

<System.Xml.Serialization.XmlTypeAttribute(TypeName:="inr", Namespace:="http://www.catastro.meh.es/")>  _
Public Class RegistryRecord
    
    <System.Xml.Serialization.XmlElementAttribute("npn")>  _
    Public RegistryNotarial As NotarialRecord
    
    <System.Xml.Serialization.XmlElementAttribute("pvd")>  _
    Public RegistryProvince As String
    
    ''' <summary>
    ''' imp is written only while RegistryTaxSpecified is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("imp")>  _
    Public RegistryTax As ImportKind
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public RegistryTaxSpecified As Boolean
    
    <System.Xml.Serialization.XmlElementAttribute("cgn")>  _
    Public RegistryCityRecord As String
    
    <System.Xml.Serialization.XmlElementAttribute("tas")>  _
    Public RegistryVolumeRecord As String
End Class

<System.Xml.Serialization.XmlTypeAttribute(TypeName:="npn", Namespace:="http://www.catastro.meh.es/")>  _
Public Class NotarialRecord
    
    ''' <summary>
    ''' The brackets escape the VB keyword Not, so the element is written as not while its XML type
    ''' is nota.
    ''' </summary>
    Public [not] As NotaryRecord
    
    <System.Xml.Serialization.XmlElementAttribute("pn")>  _
    Public NotarialProtocol As ProtocolRecord
End Class

<System.Xml.Serialization.XmlTypeAttribute(TypeName:="nota", Namespace:="http://www.catastro.meh.es/")>  _
Public Class NotaryRecord
    
    <System.Xml.Serialization.XmlElementAttribute("cp")>  _
    Public NotaryRecordPostalCode As String
    
    <System.Xml.Serialization.XmlElementAttribute("cpb")>  _
    Public NotaryRecordPostalBox As String
    
    Public cnt As String
End Class

<System.Xml.Serialization.XmlTypeAttribute(TypeName:="pn", Namespace:="http://www.catastro.meh.es/")>  _
Public Class ProtocolRecord
    
    ''' <summary>
    ''' aprt takes its element name from the field and holds a year as text.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="gYear")>  _
    Public aprt As String
    
    <System.Xml.Serialization.XmlElementAttribute("prt")>  _
    Public ProtocolRecordText As String
End Class

<System.Xml.Serialization.XmlTypeAttribute(TypeName:="decl", Namespace:="http://www.catastro.meh.es/")>  _
Public Class DeclarationRecord
    
    ''' <summary>
    ''' doco is gated by docoSpecified, while idoco and nbi are written whenever they are set.
    ''' </summary>
    Public doco As DocumentType
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public docoSpecified As Boolean
    
    Public idoco As String
    
    <System.Xml.Serialization.XmlElementAttribute("nbi")>  _
    Public DeclarationBuildingCounts As BuildingCountRecord
End Class

<System.Xml.Serialization.XmlTypeAttribute(TypeName:="nbi", Namespace:="http://www.catastro.meh.es/")>  _
Public Class BuildingCountRecord
    
    ''' <summary>
    ''' The three counts are integer-typed Strings written as given, so their size is not limited by
    ''' a .NET numeric type. nbce uses its field name as its element name.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("nbu", DataType:="integer")>  _
    Public BuildingUnitCount As String
    
    <System.Xml.Serialization.XmlElementAttribute("nbr", DataType:="integer")>  _
    Public BuildingRoomCount As String
    
    <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>  _
    Public nbce As String
End Class

<System.Xml.Serialization.XmlTypeAttribute(TypeName:="iat", Namespace:="http://www.catastro.meh.es/")>  _
Public Class AcquisitionRecord
    
    <System.Xml.Serialization.XmlElementAttribute("iir")>  _
    Public AcquisitionIncome As YesNoFlag
    
    <System.Xml.Serialization.XmlElementAttribute("nfr")>  _
    Public AcquisitionNonFiscal As NonFiscalRecord
End Class

<System.Xml.Serialization.XmlTypeAttribute(TypeName:="nfr", Namespace:="http://www.catastro.meh.es/")>  _
Public Class NonFiscalRecord
    
    ''' <summary>
    ''' nfr writes rp, sc, fr and sfr in that order, each left out when Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("rp")>  _
    Public NonFiscalRightPart As RightPart
    
    <System.Xml.Serialization.XmlElementAttribute("sc")>  _
    Public NonFiscalCode As String
    
    <System.Xml.Serialization.XmlElementAttribute("fr")>  _
    Public NonFiscalRef As String
    
    <System.Xml.Serialization.XmlElementAttribute("sfr")>  _
    Public NonFiscalSubRef As String
End Class

<System.Xml.Serialization.XmlTypeAttribute(TypeName:="rp", Namespace:="http://www.catastro.meh.es/")>  _
Public Class RightPart
    
    <System.Xml.Serialization.XmlElementAttribute("cp")>  _
    Public RightPartPostalCode As String
    
    <System.Xml.Serialization.XmlElementAttribute("crp")>  _
    Public RightPartRef As String
End Class

<System.Xml.Serialization.XmlTypeAttribute(TypeName:="dec", Namespace:="http://www.catastro.meh.es/")>  _
Public Class DeclarerRecord
    
    ''' <summary>
    ''' idp uses PersonId and dfn the PropertyDescriptorNamed subclass, so neither element needs
    ''' xsi:type.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("idp")>  _
    Public DeclarerRecordId As PersonId
    
    <System.Xml.Serialization.XmlElementAttribute("dfn")>  _
    Public DeclarerRecordFile As PropertyDescriptorNamed
End Class

''' <summary>
''' movc, movb, movf and movm add no fields, and each TypeName is the xsi:type written for that
''' class in a MovementBase field.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(TypeName:="movc", Namespace:="http://www.catastro.meh.es/")>  _
Public Class MovementCRecord
    Inherits ClienteEjemploFirma.MovementBase
End Class

<System.Xml.Serialization.XmlTypeAttribute(TypeName:="movb", Namespace:="http://www.catastro.meh.es/")>  _
Public Class MovementBRecord
    Inherits ClienteEjemploFirma.MovementBase
End Class

<System.Xml.Serialization.XmlTypeAttribute(TypeName:="movf", Namespace:="http://www.catastro.meh.es/")>  _
Public Class MovementFRecord
    Inherits ClienteEjemploFirma.MovementBase
End Class

<System.Xml.Serialization.XmlTypeAttribute(TypeName:="movm", Namespace:="http://www.catastro.meh.es/")>  _
Public Class MovementMRecord
    Inherits ClienteEjemploFirma.MovementBase
End Class

''' <summary>
''' movam, movabm, movreg and movami set no TypeName, so the class name itself is the xsi:type
''' value.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.catastro.meh.es/")>  _
Public Class movam
    Inherits ClienteEjemploFirma.MovementBase
End Class

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.catastro.meh.es/")>  _
Public Class movabm
    Inherits ClienteEjemploFirma.MovementBase
End Class

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.catastro.meh.es/")>  _
Public Class movreg
    Inherits ClienteEjemploFirma.MovementBase
End Class

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.catastro.meh.es/")>  _
Public Class movami
    Inherits ClienteEjemploFirma.MovementBase
End Class

<System.Xml.Serialization.XmlTypeAttribute(TypeName:="cbi", Namespace:="http://www.catastro.meh.es/")>  _
Public Class CoOwnerRecordEntry
    
    <System.Xml.Serialization.XmlElementAttribute("idcbf")>  _
    Public CoOwnerEntryInfo As CoOwnerIdentity
    
    ''' <summary>
    ''' df is declared as PropertyDescriptor and can therefore carry dfsp, dfrep or dfn, tagged with
    ''' xsi:type.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("df")>  _
    Public CoOwnerEntryProperty As PropertyDescriptor
End Class

''' <summary>
''' XML type lsf has lsfs and lsfe as subclasses, selected by xsi:type when placed in a
''' PropertyListRecord field.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(TypeName:="lsf", Namespace:="http://www.catastro.meh.es/"),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(ClienteEjemploFirma.PropertyListRecordSimple)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(ClienteEjemploFirma.PropertyListRecordExtended))>  _
Public Class PropertyListRecord
    
    ''' <summary>
    ''' With only XmlArrayItem set, the wrapper is named ltit after the field, and each entry is a
    ''' tit.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("tit", IsNullable:=false)>  _
    Public ltit() As TitularRecord
    
    <System.Xml.Serialization.XmlArrayAttribute("lcbi"),  _
     System.Xml.Serialization.XmlArrayItemAttribute("cbi", IsNullable:=false)>  _
    Public PropertyCoOwnerList() As CoOwnerRecordEntry
    
    ''' <summary>
    ''' XmlElement on an array writes each TitularFileEntry as its own sft element with no wrapper,
    ''' one per item.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("sft")>  _
    Public PropertyFileList() As TitularFileEntry
End Class

<System.Xml.Serialization.XmlTypeAttribute(TypeName:="lsfs", Namespace:="http://www.catastro.meh.es/")>  _
Public Class PropertyListRecordSimple
    Inherits ClienteEjemploFirma.PropertyListRecord
End Class

<System.Xml.Serialization.XmlTypeAttribute(TypeName:="lsfe", Namespace:="http://www.catastro.meh.es/")>  _
Public Class PropertyListRecordExtended
    Inherits ClienteEjemploFirma.PropertyListRecord
End Class

''' <summary>
''' XML type bij has RealEstateItemEntry and RealEstateItemSummary as the XmlInclude'd subclasses a
''' PropertyRecordEntry-typed field may carry.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(TypeName:="bij", Namespace:="http://www.catastro.meh.es/"),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(ClienteEjemploFirma.RealEstateItemEntry)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(ClienteEjemploFirma.RealEstateItemSummary))>  _
Public Class PropertyRecordEntry
    
    ''' <summary>
    ''' bi is declared as BuildingBase, so a birce placed here is written with xsi:type.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("bi")>  _
    Public PropertyBuilding As BuildingBase
    
    Public inft As PropertyInformation
    
    ''' <summary>
    ''' exp and mov are separate MovementBase elements, and each may be Nothing or hold any movement
    ''' subclass independently of the other.
    ''' </summary>
    Public exp As MovementBase
    
    <System.Xml.Serialization.XmlElementAttribute("mov")>  _
    Public PropertyMovement As MovementBase
    
    <System.Xml.Serialization.XmlElementAttribute("lsf")>  _
    Public PropertyListEntry As PropertyListRecord
    
    ''' <summary>
    ''' lcbi wraps cbi entries here and again inside lsf, so co-owners can appear at either level,
    ''' and lsi wraps tit subjects. A Nothing array omits its wrapper.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute("lcbi"),  _
     System.Xml.Serialization.XmlArrayItemAttribute("cbi", IsNullable:=false)>  _
    Public PropertyCoOwnerEntries() As CoOwnerRecordEntry
    
    <System.Xml.Serialization.XmlArrayAttribute("lsi"),  _
     System.Xml.Serialization.XmlArrayItemAttribute("tit", IsNullable:=false)>  _
    Public PropertySubjectList() As TitularRecord
End Class

''' <summary>
''' XML type inft has infte and inftrce as its XmlInclude'd subclasses.
''' </summary>
<System.Xml.Serialization.XmlIncludeAttribute(GetType(ClienteEjemploFirma.infte)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(ClienteEjemploFirma.inftrce)),  _
 System.Xml.Serialization.XmlTypeAttribute(TypeName:="inft", Namespace:="http://www.catastro.meh.es/")>  _
Public Class PropertyInformation
    
    <System.Xml.Serialization.XmlElementAttribute("dcbl")>  _
    Public InfoCoOwnerBlock As CoOwnerBlockRecord
    
    Public spas As SpacesRecord
    
    Public locat As locat
End Class

''' <summary>
''' In XML type dcbl, cvb is gated by BlockCodeSpecified. The years evcr, ert and erp are gYear
''' Strings and per is an integer String, all written as supplied when not Nothing.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(TypeName:="dcbl", Namespace:="http://www.catastro.meh.es/")>  _
Public Class CoOwnerBlockRecord
    
    <System.Xml.Serialization.XmlElementAttribute("vb")>  _
    Public BlockValue As String
    
    <System.Xml.Serialization.XmlElementAttribute("cvb")>  _
    Public BlockCode As ValueBasis
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public BlockCodeSpecified As Boolean
    
    <System.Xml.Serialization.XmlElementAttribute(DataType:="gYear")>  _
    Public evcr As String
    
    <System.Xml.Serialization.XmlElementAttribute("vcr")>  _
    Public BlockRef As String
    
    <System.Xml.Serialization.XmlElementAttribute("ert", DataType:="gYear")>  _
    Public BlockStartYear As String
    
    <System.Xml.Serialization.XmlElementAttribute("erp", DataType:="gYear")>  _
    Public BlockEndYear As String
    
    <System.Xml.Serialization.XmlElementAttribute("per", DataType:="integer")>  _
    Public BlockPeriod As String
End Class

<System.Xml.Serialization.XmlTypeAttribute(TypeName:="spas", Namespace:="http://www.catastro.meh.es/")>  _
Public Class SpacesRecord
    
    <System.Xml.Serialization.XmlElementAttribute("drsp")>  _
    Public SpacesDescription As SpacesDescriptionRecord
    
    Public idps As SubjectIdentity
    
    <System.Xml.Serialization.XmlElementAttribute("df")>  _
    Public SpacesProperty As PropertyDescriptorSpace
    
    ''' <summary>
    ''' cony is a SpouseRecord here, writing nif then nom.
    ''' </summary>
    Public cony As SpouseRecord
End Class

<System.Xml.Serialization.XmlTypeAttribute(TypeName:="drsp", Namespace:="http://www.catastro.meh.es/")>  _
Public Class SpacesDescriptionRecord
    
    <System.Xml.Serialization.XmlElementAttribute("dr")>  _
    Public SpacesDescriptionRef As RightKind
    
    ''' <summary>
    ''' nt and tt are integer-typed Strings written as given.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("nt", DataType:="integer")>  _
    Public SpacesNumberTotal As String
    
    <System.Xml.Serialization.XmlElementAttribute("tt", DataType:="integer")>  _
    Public SpacesTotal As String
    
    <System.Xml.Serialization.XmlElementAttribute("ct")>  _
    Public SpacesCode As String
End Class

<System.Xml.Serialization.XmlTypeAttribute(TypeName:="cony", Namespace:="http://www.catastro.meh.es/")>  _
Public Class SpouseRecord
    
    <System.Xml.Serialization.XmlElementAttribute("nif")>  _
    Public SpouseTaxId As String
    
    <System.Xml.Serialization.XmlElementAttribute("nom")>  _
    Public SpouseName As String
End Class
