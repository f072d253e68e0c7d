' Calls one SOAP operation, ObtenerConsulta, and declares classes that map to elements of the
' schema namespace used by its request and reply. The OVCConsulta proxy takes a raw XmlNode and
' sends it as the bare SOAP body. It returns the reply's body element as another XmlNode, either
' in one blocking call or through a BeginObtenerConsulta and EndObtenerConsulta pair that must be
' matched on the same instance. The Catastro classes carry no logic: XmlSerializer attributes give
' each field its element name and each class its schema type name, and XmlInclude lists let
' base-typed fields hold derived classes written with xsi:type. Nothing in the proxy ties those
' classes to the call, since it only exchanges XmlNode values.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace OVCConsulta
    
    ''' <summary>
    ''' Each call goes through the SoapHttpClientProtocol base, which serializes arguments according
    ''' to the method attributes, posts them to Url over HTTP and turns a SOAP fault into a
    ''' SoapException. The binding attribute names the SOAP binding this proxy speaks.
    ''' DesignerCategory "code" stops designers from opening the class as a component, and
    ''' DebuggerStepThrough makes the debugger step over these members rather than into them.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="OVCConsultaSoap", [Namespace]:="http://tempuri.org/OVCServWeb/OVCConsulta")>  _
    Public Class OVCConsulta
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' The appSettings entry OVCConsulta.OVCConsulta of the program's config file, or Nothing.
        ''' It is read once, before the first instance: under Mono, making a SOAP client can hand
        ''' the configuration over to System.Web, which no longer sees the program's appSettings.
        ''' </summary>
        Private Shared ReadOnly urlConfigurada As String = System.Configuration.ConfigurationManager.AppSettings("OVCConsulta.OVCConsulta")
        
        Public Sub New()
            ' The base constructor runs first, and the endpoint is assigned only after it, so the
            ' assignments below decide the starting Url.
            MyBase.New
            ' Every new instance starts with this endpoint, or with the configured one. Assign Url
            ' after construction to use another host; it is read on each call, so a change applies
            ' to the next call.
            Me.Url = "https://ovc2.catastro.meh.es/ovcservwebpre/ovcswconsulta/ovcconsulta.asmx"
            ' Only a missing entry, which reads as Nothing, leaves the hard-coded endpoint in
            ' place. Any value present in the settings replaces it, and it is not checked to be a
            ' valid address.
            If Not urlConfigurada Is Nothing Then Me.Url = urlConfigurada
        End Sub
        
        ''' <summary>
        ''' This is the blocking call, and the first attribute argument is its SOAPAction. Bare
        ''' parameter style makes the argument node itself the single child of the SOAP Body, named
        ''' ConsultaBI_In in the namespace of its XmlElement attribute, with no wrapper element for
        ''' the operation. Literal use means no SOAP encoding is applied. The reply must hold a
        ''' Consulta_Out element in that namespace, and it comes back as an XmlNode. Transport
        ''' failures surface as WebException and service faults as SoapException, both thrown out of
        ''' Invoke.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/OVCServWeb/OVCConsulta/ObtenerConsulta", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function ObtenerConsulta(<System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.catastro.meh.es/")> ByVal ConsultaBI_In As System.Xml.XmlNode) As <System.Xml.Serialization.XmlElementAttribute("Consulta_Out", [Namespace]:="http://www.catastro.meh.es/")> System.Xml.XmlNode
            ' Invoke finds the method's SOAP settings by the name given, so this string must stay
            ' equal to the method's own name. The array it returns holds the return value first
            ' and then any out parameters, of which this operation has none.
            Dim results() As Object = Me.Invoke("ObtenerConsulta", New Object() {ConsultaBI_In})
            ' CType only narrows the Object the serializer already produced; the XML is not
            ' converted or copied into another form here.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' Starts the same request without blocking and returns at once. The callback, if given,
        ''' runs when the reply or an error arrives, and asyncState is handed back through the
        ''' IAsyncResult. That result must be passed to EndObtenerConsulta on this same instance to
        ''' obtain the reply or the error.
        ''' </summary>
        Public Function BeginObtenerConsulta(ByVal ConsultaBI_In As System.Xml.XmlNode, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ObtenerConsulta", New Object() {ConsultaBI_In}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Blocks until the call started by BeginObtenerConsulta has finished. It then rethrows any
        ''' failure from that call, or returns the Consulta_Out node using the same results layout
        ''' as the blocking call.
        ''' </summary>
        Public Function EndObtenerConsulta(ByVal asyncResult As System.IAsyncResult) As System.Xml.XmlNode
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Xml.XmlNode)
        End Function
    End Class
End Namespace

Namespace Catastro
    
    ''' <summary>
    ''' Root type: written on its own, it becomes an ovc_consulta_datos_in element, and IsNullable
    ''' false means a Nothing root is not written as an xsi:nil element. Fields without an element
    ''' attribute keep their field names, so control and solicitante become elements of those names.
    ''' Any field left Nothing is left out of the output.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.catastro.meh.es/"),  _
     System.Xml.Serialization.XmlRootAttribute([Namespace]:="http://www.catastro.meh.es/", IsNullable:=false)>  _
    Public Class ovc_consulta_datos_in
        
        ''' <summary>
        ''' Declared as Atributosr, so only that class fits here. The IdPeticion, TimeStamp and
        ''' Estado fields it inherits from Atributos are written inside the control element.
        ''' </summary>
        Public control As Atributosr
        
        Public solicitante As solicitante
        
        ''' <summary>
        ''' Written as a wrapper element lden holding one den element per array entry. An empty
        ''' array gives an empty lden element, and a Nothing array leaves lden out entirely.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("den", IsNullable:=false)>  _
        Public lden() As DenominationRecord
    End Class
    
    ''' <summary>
    ''' Adds no members and differs from Atributos only by schema type name. Atributos lists it in
    ''' XmlInclude, so it can also be written where an Atributos is declared, carrying an xsi:type
    ''' attribute.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.catastro.meh.es/")>  _
    Public Class Atributosr
        Inherits Atributos
    End Class
    
    ''' <summary>
    ''' The three fields have no element attributes, so they are written under their own names,
    ''' IdPeticion, TimeStamp and Estado. Renaming any of these fields therefore renames its
    ''' element.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.catastro.meh.es/"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(Atributosr))>  _
    Public Class Atributos
        
        Public IdPeticion As String
        
        Public TimeStamp As String
        
        Public Estado As Estado
    End Class
    
    ''' <summary>
    ''' All three values are plain strings. The serializer does not parse CodigoEstado or
    ''' TiempoEstimadoRespuesta as numbers, so whatever text the XML holds is kept exactly as it
    ''' came.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.catastro.meh.es/")>  _
    Public Class Estado
        
        Public CodigoEstado As String
        
        Public LiteralError As String
        
        Public TiempoEstimadoRespuesta As String
    End Class
    
    ''' <summary>
    ''' The schema type is err, with element names cod and des. Because the attributes give every
    ''' name that reaches the XML, the class and its fields can be renamed without changing the
    ''' output. Classes here whose fields lack attributes do not have that freedom.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute("err", [Namespace]:="http://www.catastro.meh.es/")>  _
    Public Class ErrorInfo
        
        <System.Xml.Serialization.XmlElementAttribute("cod")>  _
        Public Code As String
        
        <System.Xml.Serialization.XmlElementAttribute("des")>  _
        Public Description As String
    End Class
    
    <System.Xml.Serialization.XmlTypeAttribute("cpp_in", [Namespace]:="http://www.catastro.meh.es/")>  _
    Public Class PolygonParcelInput
        
        <System.Xml.Serialization.XmlElementAttribute("cpo")>  _
        Public Polygon As String
        
        <System.Xml.Serialization.XmlElementAttribute("cpa")>  _
        Public Parcel As String
    End Class
    
    ''' <summary>
    ''' Written as loine followed by cpp_in. A member left Nothing is skipped, so the XML holds only
    ''' the parts that were set.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute("rrl", [Namespace]:="http://www.catastro.meh.es/")>  _
    Public Class PolygonParcelReference
        
        Public loine As loine
        
        <System.Xml.Serialization.XmlElementAttribute("cpp_in")>  _
        Public PolygonParcelInput As PolygonParcelInput
    End Class
    
    ''' <summary>
    ''' Five classes here hold this class: PolygonParcelReference, RealEstateIdentifier, idine,
    ''' Address and Description. Each writes it as a loine element containing cp and cm.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.catastro.meh.es/")>  _
    Public Class loine
        
        <System.Xml.Serialization.XmlElementAttribute("cp")>  _
        Public ProvinceCode As String
        
        <System.Xml.Serialization.XmlElementAttribute("cm")>  _
        Public MunicipalityCode As String
    End Class
    
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.catastro.meh.es/")>  _
    Public Class idbil
        
        ''' <summary>
        ''' The runtime type of Item picks the element: a CadastralParcel is written as rcl and a
        ''' PolygonParcelReference as rrl. When reading, the element name picks the type. A Nothing Item
        ''' writes neither element, and any other type makes serialization throw.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("rcl", GetType(CadastralParcel)),  _
         System.Xml.Serialization.XmlElementAttribute("rrl", GetType(PolygonParcelReference))>  _
        Public Item As Object
    End Class
    
    ''' <summary>
    ''' Carries the same members as refcat under the type name rcl. It is the rcl choice of
    ''' idbil.Item and the declared type of idreg.CadastralParcel.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute("rcl", [Namespace]:="http://www.catastro.meh.es/")>  _
    Public Class CadastralParcel
        Inherits refcat
    End Class
    
    ''' <summary>
    ''' Adds car, cc1 and cc2 after the inherited pc1 and pc2, because XmlSerializer writes
    ''' base-class members before derived ones. For example, a RealEstateCode with every field set
    ''' is written as pc1, pc2, car, cc1, cc2. The three XmlInclude entries let a field declared as
    ''' refcat hold any of its subclasses, written with xsi:type rcl, rcu or rc.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.catastro.meh.es/"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(CadastralParcel)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(UrbanUnitReference)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RealEstateCode))>  _
    Public Class refcat
        Inherits ParcelCode
        
        <System.Xml.Serialization.XmlElementAttribute("car")>  _
        Public Cargo As String
        
        <System.Xml.Serialization.XmlElementAttribute("cc1")>  _
        Public ControlCharOne As String
        
        <System.Xml.Serialization.XmlElementAttribute("cc2")>  _
        Public ControlCharTwo As String
    End Class
    
    ''' <summary>
    ''' Root of the parcel-code hierarchy, with schema type name pc. Its XmlInclude list names all
    ''' eight classes here that derive from it, directly or through refcat. A new subclass must be
    ''' added to this list too. Otherwise writing it into a ParcelCode-typed field throws
    ''' InvalidOperationException, because the serializer does not know the type.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute("pc", [Namespace]:="http://www.catastro.meh.es/"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(rcons)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(UnitReference)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(refcat)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(CadastralParcel)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RealEstateCode)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(SubParcel)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(UrbanUnitReference)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(idspr))>  _
    Public Class ParcelCode
        
        <System.Xml.Serialization.XmlElementAttribute("pc1")>  _
        Public ParcelCodeOne As String
        
        <System.Xml.Serialization.XmlElementAttribute("pc2")>  _
        Public ParcelCodeTwo As String
    End Class
    
    ''' <summary>
    ''' Adds a subp element, named after its field, after the inherited pc1 and pc2.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute("rsu", [Namespace]:="http://www.catastro.meh.es/")>  _
    Public Class SubParcel
        Inherits ParcelCode
        
        Public subp As String
    End Class
    
    ''' <summary>
    ''' Adds noec after pc1 and pc2. It is the type of the rcons element inside idcons.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.catastro.meh.es/")>  _
    Public Class rcons
        Inherits ParcelCode
        
        <System.Xml.Serialization.XmlElementAttribute("noec")>  _
        Public NumberOfConsParcels As String
    End Class
    
    ''' <summary>
    ''' Extends ParcelCode with cn, cspr and ccc and a nested locat element, all written after pc1
    ''' and pc2.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.catastro.meh.es/")>  _
    Public Class idspr
        Inherits ParcelCode
        
        <System.Xml.Serialization.XmlElementAttribute("cn")>  _
        Public Cn As LandKind
        
        <System.Xml.Serialization.XmlElementAttribute("cspr")>  _
        Public SpecialCode As String
        
        <System.Xml.Serialization.XmlElementAttribute("ccc")>  _
        Public ControlChar As String
        
        Public locat As locat
    End Class
    
    ''' <summary>
    ''' Both fields are Strings declared with the schema integer type. The schema therefore calls
    ''' them integers while this class keeps their text unparsed.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.catastro.meh.es/")>  _
    Public Class locat
        
        <System.Xml.Serialization.XmlElementAttribute("cd", DataType:="integer")>  _
        Public Code As String
        
        <System.Xml.Serialization.XmlElementAttribute("cmc", DataType:="integer")>  _
        Public MunicipalityCode As String
    End Class
    
    ''' <summary>
    ''' Adds cuc after the inherited pc1 and pc2 and has no other members of its own.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute("ruc", [Namespace]:="http://www.catastro.meh.es/")>  _
    Public Class UnitReference
        Inherits ParcelCode
        
        <System.Xml.Serialization.XmlElementAttribute("cuc")>  _
        Public UnitControlCode As String
    End Class
    
    ''' <summary>
    ''' Has no members of its own: it is refcat under the type name rc. PropertyBase,
    ''' PropertyIdentifierBase and CadastralChoice all declare rc elements of this type.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute("rc", [Namespace]:="http://www.catastro.meh.es/")>  _
    Public Class RealEstateCode
        Inherits refcat
    End Class
    
    ''' <summary>
    ''' Is refcat under the type name rcu, and it is the rcu choice of RealEstateItem.Item.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute("rcu", [Namespace]:="http://www.catastro.meh.es/")>  _
    Public Class UrbanUnitReference
        Inherits refcat
    End Class
    
    ''' <summary>
    ''' Same members as PolygonParcelInput, but under the schema type name cpp instead of cpp_in. The
    ''' two classes are not interchangeable in fields declared as one or the other.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute("cpp", [Namespace]:="http://www.catastro.meh.es/")>  _
    Public Class PolygonParcel
        
        <System.Xml.Serialization.XmlElementAttribute("cpo")>  _
        Public Polygon As String
        
        <System.Xml.Serialization.XmlElementAttribute("cpa")>  _
        Public Parcel As String
    End Class
    
    <System.Xml.Serialization.XmlTypeAttribute("rbiu", [Namespace]:="http://www.catastro.meh.es/")>  _
    Public Class RealEstateItem
        
        ''' <summary>
        ''' A PolygonParcel is written as cpp and an UrbanUnitReference as rcu. Any other type throws
        ''' when written.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("cpp", GetType(PolygonParcel)),  _
         System.Xml.Serialization.XmlElementAttribute("rcu", GetType(UrbanUnitReference))>  _
        Public Item As Object
    End Class
    
    ''' <summary>
    ''' Written as loine then rbiu. It is the idbiu choice of Denomination.Item.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute("idbiu", [Namespace]:="http://www.catastro.meh.es/")>  _
    Public Class RealEstateIdentifier
        
        Public loine As loine
        
        <System.Xml.Serialization.XmlElementAttribute("rbiu")>  _
        Public RealEstateItem As RealEstateItem
    End Class
    
    ''' <summary>
    ''' Has the same nif and nom members as PersonIdentity, Contact and idp_out. The four differ
    ''' only by schema type name, so none can stand in for another in a field declared as one of
    ''' them.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute("idp_in", [Namespace]:="http://www.catastro.meh.es/")>  _
    Public Class PersonInput
        
        <System.Xml.Serialization.XmlElementAttribute("nif")>  _
        Public TaxId As String
        
        <System.Xml.Serialization.XmlElementAttribute("nom")>  _
        Public Name As String
    End Class
    
    ''' <summary>
    ''' Lists DenominationRecord in XmlInclude, so that subclass can appear where a Denomination is
    ''' declared, carrying xsi:type denr.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute("den", [Namespace]:="http://www.catastro.meh.es/"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(DenominationRecord))>  _
    Public Class Denomination
        
        ''' <summary>
        ''' The runtime type picks the element: an idbil is written as idbil, a RealEstateIdentifier
        ''' as idbiu and a PersonInput as idp_in. When reading, each element name maps back to its
        ''' type. A Nothing Item writes none of them, and an object of any other type makes
        ''' serialization throw.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("idbil", GetType(idbil)),  _
         System.Xml.Serialization.XmlElementAttribute("idbiu", GetType(RealEstateIdentifier)),  _
         System.Xml.Serialization.XmlElementAttribute("idp_in", GetType(PersonInput))>  _
        Public Item As Object
        
        ''' <summary>
        ''' Written under its field name, err, and left out when Nothing; the element name comes
        ''' from the field, not from ErrorInfo's own type name.
        ''' </summary>
        Public err As ErrorInfo
    End Class
    
    ''' <summary>
    ''' Element type of ovc_consulta_datos_in.lden. It adds no members, so each den entry holds the
    ''' same Item and err as a Denomination.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute("denr", [Namespace]:="http://www.catastro.meh.es/")>  _
    Public Class DenominationRecord
        Inherits Denomination
    End Class
    
    ''' <summary>
    ''' Two text fields written under their own names, nif and finalidad. With no attributes,
    ''' renaming a field renames its element.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.catastro.meh.es/")>  _
    Public Class solicitante
        
        Public nif As String
        
        Public finalidad As String
    End Class
    
    ''' <summary>
    ''' As a document root it is written as prueba, not bice, because XmlRoot sets the root element
    ''' name and XmlType sets the schema type name. Its bi field is declared as birce, so the
    ''' PropertyBase members appear inside the bi element.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute("bice", [Namespace]:="http://www.catastro.meh.es/"),  _
     System.Xml.Serialization.XmlRootAttribute("prueba", [Namespace]:="http://www.catastro.meh.es/", IsNullable:=false)>  _
    Public Class PropertyReport
        
        Public bi As birce
        
        Public inft As inftrce
        
        Public des As String
        
        ''' <summary>
        ''' Holds the ordered mix of bicec and bij elements kept in lbics.Items.
        ''' </summary>
        Public lbics As lbics
    End Class
    
    ''' <summary>
    ''' Is PropertyBase under another type name. PropertyBase lists it in XmlInclude next to bireg.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.catastro.meh.es/")>  _
    Public Class birce
        Inherits PropertyBase
    End Class
    
    ''' <summary>
    ''' Every member is optional in the output: reference fields left Nothing are skipped, and Tbi
    ''' is written only when TbiSpecified is True. Some identifiers overlap. idbi is declared as
    ''' PropertyIdentifierBase, whose subclasses are idcat and idine. Either subclass can therefore
    ''' be set in its own field, or in idbi, where it carries an xsi:type attribute.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute("bi", [Namespace]:="http://www.catastro.meh.es/"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(birce)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(bireg))>  _
    Public Class PropertyBase
        
        Public idbi As PropertyIdentifierBase
        
        Public idcat As idcat
        
        Public idine As idine
        
        Public idreg As idreg
        
        Public idbis As idbis
        
        <System.Xml.Serialization.XmlElementAttribute("rc")>  _
        Public RealEstateCode As RealEstateCode
        
        Public idad As AdministrativeData
        
        ''' <summary>
        ''' Written only when TbiSpecified is True. After reading, TbiSpecified tells whether a tbi
        ''' element was present.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("tbi")>  _
        Public Tbi As RealEstateKind
        
        ''' <summary>
        ''' XmlIgnore keeps the flag out of the XML. The serializer links it to Tbi only through the
        ''' name, Tbi plus Specified, so renaming either breaks the link and tbi no longer depends
        ''' on the flag.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public TbiSpecified As Boolean
        
        <System.Xml.Serialization.XmlElementAttribute("dt")>  _
        Public Address As Address
        
        <System.Xml.Serialization.XmlElementAttribute("ldt")>  _
        Public LocationDescription As String
        
        <System.Xml.Serialization.XmlElementAttribute("inrbi")>  _
        Public RealEstateInfo As RealEstateInfo
        
        Public debi As RealEstateData
        
        <System.Xml.Serialization.XmlElementAttribute("dcbl")>  _
        Public BuildingRecord As BuildingRecord
        
        Public spas As SpacesInfo
        
        <System.Xml.Serialization.XmlElementAttribute("rep")>  _
        Public Representative As Representative
        
        ''' <summary>
        ''' Written as a wrapper element lcol with one col element per OwnershipEntry. A Nothing
        ''' array leaves the wrapper out.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("col", IsNullable:=false)>  _
        Public lcol() As OwnershipEntry
        
        ''' <summary>
        ''' Written as a wrapper element lcons with one cons element per ConsultationEntry, in array
        ''' order.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("cons", IsNullable:=false)>  _
        Public lcons() As ConsultationEntry
    End Class
    
    ''' <summary>
    ''' Schema type idbi, with cn and rc. idine adds loine and idcat adds locat, each written after
    ''' those two inherited members.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute("idbi", [Namespace]:="http://www.catastro.meh.es/"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(idine)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(idcat))>  _
    Public Class PropertyIdentifierBase
        
        <System.Xml.Serialization.XmlElementAttribute("cn")>  _
        Public Cn As LandKind
        
        <System.Xml.Serialization.XmlElementAttribute("rc")>  _
        Public RealEstateCode As RealEstateCode
    End Class
    
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.catastro.meh.es/")>  _
    Public Class idine
        Inherits PropertyIdentifierBase
        
        Public loine As loine
    End Class
    
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.catastro.meh.es/")>  _
    Public Class idcat
        Inherits PropertyIdentifierBase
        
        Public locat As locat
    End Class
    
    ''' <summary>
    ''' Written as locat then rcl. The rcl element holds a CadastralParcel, so it expands to pc1,
    ''' pc2, car, cc1 and cc2.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.catastro.meh.es/")>  _
    Public Class idreg
        
        Public locat As locat
        
        <System.Xml.Serialization.XmlElementAttribute("rcl")>  _
        Public CadastralParcel As CadastralParcel
    End Class
    
    ''' <summary>
    ''' An idbic is written as idbic and an idbip as idbip. Nothing writes neither element, and any
    ''' other type throws when written.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.catastro.meh.es/")>  _
    Public Class idbis
        
        <System.Xml.Serialization.XmlElementAttribute("idbic", GetType(idbic)),  _
         System.Xml.Serialization.XmlElementAttribute("idbip", GetType(idbip))>  _
        Public Item As Object
    End Class
    
    ''' <summary>
    ''' erc is a String declared as schema integer, while lrc is plain text with no declared data
    ''' type.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.catastro.meh.es/")>  _
    Public Class idbic
        
        <System.Xml.Serialization.XmlElementAttribute("cn")>  _
        Public Cn As LandKind
        
        <System.Xml.Serialization.XmlElementAttribute("lrc")>  _
        Public LrcCode As String
        
        <System.Xml.Serialization.XmlElementAttribute("erc", DataType:="integer")>  _
        Public ErcCode As String
    End Class
    
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.catastro.meh.es/")>  _
    Public Class idbip
        
        <System.Xml.Serialization.XmlElementAttribute("cn")>  _
        Public Cn As LandKind
        
        <System.Xml.Serialization.XmlElementAttribute("irc", DataType:="integer")>  _
        Public IrcCode As String
    End Class
    
    ''' <summary>
    ''' Written as nfbi, iia, nfr and noedh, each skipped when Nothing. nfr nests a
    ''' NonFinancialRecord.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute("idad", [Namespace]:="http://www.catastro.meh.es/")>  _
    Public Class AdministrativeData
        
        <System.Xml.Serialization.XmlElementAttribute("nfbi")>  _
        Public NfbiCode As String
        
        <System.Xml.Serialization.XmlElementAttribute("iia")>  _
        Public IiaCode As String
        
        <System.Xml.Serialization.XmlElementAttribute("nfr")>  _
        Public NonFinancialRecord As NonFinancialRecord
        
        <System.Xml.Serialization.XmlElementAttribute("noedh")>  _
        Public NoedhCode As String
    End Class
    
    ''' <summary>
    ''' Nests a ParcelRegistry as rp, plus three text parts: sc, fr and sfr.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute("nfr", [Namespace]:="http://www.catastro.meh.es/")>  _
    Public Class NonFinancialRecord
        
        <System.Xml.Serialization.XmlElementAttribute("rp")>  _
        Public ParcelRegistry As ParcelRegistry
        
        <System.Xml.Serialization.XmlElementAttribute("sc")>  _
        Public SectionCode As String
        
        <System.Xml.Serialization.XmlElementAttribute("fr")>  _
        Public FractionCode As String
        
        <System.Xml.Serialization.XmlElementAttribute("sfr")>  _
        Public SubFractionCode As String
    End Class
    
    ''' <summary>
    ''' Its cp element shares its name with the cp inside loine but belongs to a different field.
    ''' Element names repeat across types here and are told apart only by their parent element.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute("rp", [Namespace]:="http://www.catastro.meh.es/")>  _
    Public Class ParcelRegistry
        
        <System.Xml.Serialization.XmlElementAttribute("cp")>  _
        Public PostalCode As String
        
        <System.Xml.Serialization.XmlElementAttribute("crp")>  _
        Public ParcelRegistryCode As String
    End Class
    
    ''' <summary>
    ''' Base of six classes that add no members. Any of them set into a field declared as Address,
    ''' such as PropertyBase.Address, is written with xsi:type dtrus, domie, dtr, lindLoclind, dtre
    ''' or domi. The lourb, lorus and locs members are all optional, and nothing here stops more
    ''' than one from being set at once.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute("dt", [Namespace]:="http://www.catastro.meh.es/"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(dtrus)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(domie)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RuralAddress)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(lindLoclind)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ExtendedAddress)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(DomicileAddress))>  _
    Public Class Address
        
        Public loine As loine
        
        <System.Xml.Serialization.XmlElementAttribute("cmc", DataType:="integer")>  _
        Public MunicipalityCode As String
        
        <System.Xml.Serialization.XmlElementAttribute("np")>  _
        Public PropertyName As String
        
        <System.Xml.Serialization.XmlElementAttribute("nm")>  _
        Public Nm As String
        
        <System.Xml.Serialization.XmlElementAttribute("nem")>  _
        Public Nem As String
        
        Public lourb As lourb
        
        Public lorus As lorus
        
        Public locs As LocationChoice
    End Class
    
    ''' <summary>
    ''' Base of lourbf and lourbfr, neither of which adds members. It is written as dir, bl, loint,
    ''' dp and dm, each skipped when Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.catastro.meh.es/"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(lourbfr)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(lourbf))>  _
    Public Class lourb
        
        Public dir As AddressDirection
        
        <System.Xml.Serialization.XmlElementAttribute("bl")>  _
        Public Block As String
        
        Public loint As loint
        
        <System.Xml.Serialization.XmlElementAttribute("dp")>  _
        Public PostalDistrict As String
        
        <System.Xml.Serialization.XmlElementAttribute("dm")>  _
        Public Dm As String
    End Class
    
    ''' <summary>
    ''' Every part of the street address is a String, including pnp, snp and km. Numbers therefore
    ''' keep any leading zeros or letters exactly as they appear in the XML.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute("dir", [Namespace]:="http://www.catastro.meh.es/")>  _
    Public Class AddressDirection
        
        <System.Xml.Serialization.XmlElementAttribute("cv")>  _
        Public RoadCode As String
        
        <System.Xml.Serialization.XmlElementAttribute("tv")>  _
        Public RoadType As String
        
        <System.Xml.Serialization.XmlElementAttribute("nv")>  _
        Public RoadName As String
        
        <System.Xml.Serialization.XmlElementAttribute("pnp")>  _
        Public PrimaryNumber As String
        
        <System.Xml.Serialization.XmlElementAttribute("plp")>  _
        Public PrimaryLetter As String
        
        <System.Xml.Serialization.XmlElementAttribute("snp")>  _
        Public SecondaryNumber As String
        
        <System.Xml.Serialization.XmlElementAttribute("slp")>  _
        Public SecondaryLetter As String
        
        <System.Xml.Serialization.XmlElementAttribute("km")>  _
        Public Kilometer As String
        
        <System.Xml.Serialization.XmlElementAttribute("td")>  _
        Public TypeDescription As String
    End Class
    
    ''' <summary>
    ''' Four text parts: bq, es, pt and pu. Both lourb and Description nest this as their loint
    ''' element.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.catastro.meh.es/")>  _
    Public Class loint
        
        <System.Xml.Serialization.XmlElementAttribute("bq")>  _
        Public Building As String
        
        <System.Xml.Serialization.XmlElementAttribute("es")>  _
        Public Staircase As String
        
        <System.Xml.Serialization.XmlElementAttribute("pt")>  _
        Public Floor As String
        
        <System.Xml.Serialization.XmlElementAttribute("pu")>  _
        Public Door As String
    End Class
    
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.catastro.meh.es/")>  _
    Public Class lourbf
        Inherits lourb
    End Class
    
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.catastro.meh.es/")>  _
    Public Class lourbfr
        Inherits lourb
    End Class
    
    ''' <summary>
    ''' Base of lorusf and lorusfop. It holds cma, czc, a cpp element typed PolygonParcel rather
    ''' than PolygonParcelInput, npa and cpaj. The String field ParcelCode shares its name with the
    ''' ParcelCode class but holds only the cpaj text.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.catastro.meh.es/"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(lorusf)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(lorusfop))>  _
    Public Class lorus
        
        <System.Xml.Serialization.XmlElementAttribute("cma")>  _
        Public MunicipalityCode As String
        
        <System.Xml.Serialization.XmlElementAttribute("czc")>  _
        Public ZoneCode As String
        
        <System.Xml.Serialization.XmlElementAttribute("cpp")>  _
        Public PolygonParcel As PolygonParcel
        
        <System.Xml.Serialization.XmlElementAttribute("npa")>  _
        Public PolygonName As String
        
        <System.Xml.Serialization.XmlElementAttribute("cpaj")>  _
        Public ParcelCode As String
    End Class
    
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.catastro.meh.es/")>  _
    Public Class lorusf
        Inherits lorus
    End Class
    
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.catastro.meh.es/")>  _
    Public Class lorusfop
        Inherits lorus
    End Class
    
    <System.Xml.Serialization.XmlTypeAttribute("locs", [Namespace]:="http://www.catastro.meh.es/")>  _
    Public Class LocationChoice
        
        ''' <summary>
        ''' An UrbanLocationEntry is written as lous and a LocationEntry as lors. Nothing writes
        ''' neither, and any other type throws when written.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("lous", GetType(UrbanLocationEntry)),  _
         System.Xml.Serialization.XmlElementAttribute("lors", GetType(LocationEntry))>  _
        Public Item As Object
    End Class
    
    ''' <summary>
    ''' Has the same two members as UrbanLocationEntry but declared in the opposite order. It lists
    ''' lorsf in XmlInclude for use where a LocationEntry is declared.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute("lors", [Namespace]:="http://www.catastro.meh.es/"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(lorsf))>  _
    Public Class LocationEntry
        
        Public lorus As lorus
        
        Public lourb As lourb
    End Class
    
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.catastro.meh.es/")>  _
    Public Class lorsf
        Inherits LocationEntry
    End Class
    
    <System.Xml.Serialization.XmlTypeAttribute("lous", [Namespace]:="http://www.catastro.meh.es/"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(lousf))>  _
    Public Class UrbanLocationEntry
        
        Public lourb As lourb
        
        Public lorus As lorus
    End Class
    
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.catastro.meh.es/")>  _
    Public Class lousf
        Inherits UrbanLocationEntry
    End Class
    
    ''' <summary>
    ''' Declared type of LocalityEntry.loclind. It is written with all the Address members and has
    ''' none of its own.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.catastro.meh.es/")>  _
    Public Class lindLoclind
        Inherits Address
    End Class
    
    ''' <summary>
    ''' Declared type of ConsultationEntry.DomicileAddress, which is written there as a dt element.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute("domi", [Namespace]:="http://www.catastro.meh.es/")>  _
    Public Class DomicileAddress
        Inherits Address
    End Class
    
    ''' <summary>
    ''' Declared type of the field ConsultationEntry.ExtendedAddress, whose element is dte. The
    ''' class named ExtendedAddress is a separate type whose schema type name is dtre.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.catastro.meh.es/")>  _
    Public Class domie
        Inherits Address
    End Class
    
    <System.Xml.Serialization.XmlTypeAttribute("dtr", [Namespace]:="http://www.catastro.meh.es/")>  _
    Public Class RuralAddress
        Inherits Address
    End Class
    
    ''' <summary>
    ''' Declared type of OwnershipEntry.dtrus. It carries the Address members unchanged.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.catastro.meh.es/")>  _
    Public Class dtrus
        Inherits Address
    End Class
    
    <System.Xml.Serialization.XmlTypeAttribute("dtre", [Namespace]:="http://www.catastro.meh.es/")>  _
    Public Class ExtendedAddress
        Inherits Address
    End Class
    
    ''' <summary>
    ''' sup is a String declared as schema integer. ciur is written only when ciurSpecified is True,
    ''' and tcons and tnfr are plain text.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute("inrbi", [Namespace]:="http://www.catastro.meh.es/")>  _
    Public Class RealEstateInfo
        
        <System.Xml.Serialization.XmlElementAttribute("sup", DataType:="integer")>  _
        Public SurfaceArea As String
        
        Public ciur As MonthCode
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public ciurSpecified As Boolean
        
        Public tcons As String
        
        <System.Xml.Serialization.XmlElementAttribute("tnfr")>  _
        Public NonFinancialType As String
    End Class
    
    ''' <summary>
    ''' For three optional members, one flag goes by two names. opvdSpecified, itpSpecified and
    ''' usoSpecified are the stored fields, and OptionalValueSpecified, ItpValueSpecified and
    ''' UsageSpecified are properties over them. The serializer finds each flag by the member name
    ''' plus Specified, so it reads the properties. Setting either name changes the other.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute("debi", [Namespace]:="http://www.catastro.meh.es/")>  _
    Public Class RealEstateData
        
        <System.Xml.Serialization.XmlElementAttribute("pvd")>  _
        Public ValueYear As String
        
        <System.Xml.Serialization.XmlElementAttribute("opvd")>  _
        Public OptionalValue As OperationCode
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public opvdSpecified As Boolean
        
        ''' <summary>
        ''' For example, setting OptionalValue alone writes no opvd element, because the flag starts
        ''' False; OptionalValueSpecified or opvdSpecified must also be set to True. After reading
        ''' XML that holds opvd, both read True.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property OptionalValueSpecified() As Boolean
            Get
                Return Me.opvdSpecified
            End Get
            Set
                Me.opvdSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute("pav")>  _
        Public AveragePrice As String
        
        ''' <summary>
        ''' afv, avc and ant are Strings declared as schema gYear. They hold the year text as
        ''' received, with no date parsing here.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("afv", DataType:="gYear")>  _
        Public ValueAssignmentYear As String
        
        <System.Xml.Serialization.XmlElementAttribute("itp")>  _
        Public ItpValue As TransferType
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public itpSpecified As Boolean
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ItpValueSpecified() As Boolean
            Get
                Return Me.itpSpecified
            End Get
            Set
                Me.itpSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute("noe")>  _
        Public NumberOfElements As String
        
        <System.Xml.Serialization.XmlElementAttribute("avc", DataType:="gYear")>  _
        Public CadastralValueYear As String
        
        ''' <summary>
        ''' vcat and bimp have no attribute, so their field names are their element names.
        ''' </summary>
        Public vcat As String
        
        <System.Xml.Serialization.XmlElementAttribute("vcs")>  _
        Public SurfaceValue As String
        
        <System.Xml.Serialization.XmlElementAttribute("vcc")>  _
        Public ConstructionValue As String
        
        ''' <summary>
        ''' lourb also writes a bl element, from its Block field. The two are separate fields that
        ''' only share an element name.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("bl")>  _
        Public Block As String
        
        <System.Xml.Serialization.XmlElementAttribute("uso")>  _
        Public Usage As UsageCategory
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public usoSpecified As Boolean
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property UsageSpecified() As Boolean
            Get
                Return Me.usoSpecified
            End Get
            Set
                Me.usoSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Paired directly with lusoSpecified, which has no property over it. The flag must be True
        ''' for luso to be written.
        ''' </summary>
        Public luso As UsageType
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public lusoSpecified As Boolean
        
        <System.Xml.Serialization.XmlElementAttribute("bru")>  _
        Public UsageRecord As UsageRecord
        
        <System.Xml.Serialization.XmlElementAttribute("sfc")>  _
        Public ConstructedSurface As String
        
        <System.Xml.Serialization.XmlElementAttribute("sfs")>  _
        Public ServedSurface As String
        
        <System.Xml.Serialization.XmlElementAttribute("cpt")>  _
        Public CadastralParcelType As String
        
        <System.Xml.Serialization.XmlElementAttribute("ant", DataType:="gYear")>  _
        Public PreviousYear As String
        
        Public bimp As String
    End Class
    
    ''' <summary>
    ''' Two parts: bvc as text, and bcl.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute("bru", [Namespace]:="http://www.catastro.meh.es/")>  _
    Public Class UsageRecord
        
        <System.Xml.Serialization.XmlElementAttribute("bvc")>  _
        Public ValueCode As String
        
        <System.Xml.Serialization.XmlElementAttribute("bcl")>  _
        Public ClassCode As BuildingCondition
    End Class
    
    ''' <summary>
    ''' Both PropertyBase and InfoRecord nest this as dcbl. cvb uses the same two-name flag as
    ''' RealEstateData: cvbSpecified is stored, and BuildingValueCodeSpecified is the property the
    ''' serializer reads.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute("dcbl", [Namespace]:="http://www.catastro.meh.es/")>  _
    Public Class BuildingRecord
        
        <System.Xml.Serialization.XmlElementAttribute("vb")>  _
        Public BuildingValue As String
        
        <System.Xml.Serialization.XmlElementAttribute("cvb")>  _
        Public BuildingValueCode As ValuationKind
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public cvbSpecified As Boolean
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property BuildingValueCodeSpecified() As Boolean
            Get
                Return Me.cvbSpecified
            End Get
            Set
                Me.cvbSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' No element name is given, so the element is evcr, from the field name. Like ert and erp
        ''' it holds year text declared as gYear.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="gYear")>  _
        Public evcr As String
        
        <System.Xml.Serialization.XmlElementAttribute("vcr")>  _
        Public RegistryValue As String
        
        <System.Xml.Serialization.XmlElementAttribute("ert", DataType:="gYear")>  _
        Public RegistrationYear As String
        
        <System.Xml.Serialization.XmlElementAttribute("erp", DataType:="gYear")>  _
        Public PresentationYear As String
        
        ''' <summary>
        ''' per is a String declared as schema integer, so it is kept as text, not a number.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("per", DataType:="integer")>  _
        Public Period As String
    End Class
    
    ''' <summary>
    ''' Written as drsp, idps, df and cony. df is declared as SpaceDescription, so it carries
    ''' Description's members under the type name dfsp.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute("spas", [Namespace]:="http://www.catastro.meh.es/")>  _
    Public Class SpacesInfo
        
        <System.Xml.Serialization.XmlElementAttribute("drsp")>  _
        Public OwnershipRecord As OwnershipRecord
        
        Public idps As SubjectIdentity
        
        <System.Xml.Serialization.XmlElementAttribute("df")>  _
        Public Description As SpaceDescription
        
        Public cony As Contact
    End Class
    
    ''' <summary>
    ''' nt and tt are Strings declared as schema integer, and this class keeps no rule between them.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute("drsp", [Namespace]:="http://www.catastro.meh.es/")>  _
    Public Class OwnershipRecord
        
        <System.Xml.Serialization.XmlElementAttribute("dr")>  _
        Public DescriptionRecord As StreetType
        
        <System.Xml.Serialization.XmlElementAttribute("nt", DataType:="integer")>  _
        Public NumberOfTitles As String
        
        <System.Xml.Serialization.XmlElementAttribute("tt", DataType:="integer")>  _
        Public TotalTitles As String
        
        <System.Xml.Serialization.XmlElementAttribute("ct")>  _
        Public CadastralTitle As String
    End Class
    
    <System.Xml.Serialization.XmlTypeAttribute("idps", [Namespace]:="http://www.catastro.meh.es/")>  _
    Public Class SubjectIdentity
        
        ''' <summary>
        ''' One string is written under one of two names. ItemElementName decides whether Item
        ''' becomes nif or cii, and on reading the serializer sets ItemElementName from the element
        ''' it found. Set it before writing; left unset, its default value decides the element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("nif", GetType(String)),  _
         System.Xml.Serialization.XmlElementAttribute("cii", GetType(String)),  _
         System.Xml.Serialization.XmlChoiceIdentifierAttribute("ItemElementName")>  _
        Public Item As String
        
        ''' <summary>
        ''' XmlIgnore keeps the selector out of the XML. The serializer finds it through the name
        ''' given in XmlChoiceIdentifier, so the two names must stay equal.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public ItemElementName As ItemChoiceType
        
        <System.Xml.Serialization.XmlElementAttribute("nom")>  _
        Public Name As String
    End Class
    
    <System.Xml.Serialization.XmlTypeAttribute("dfsp", [Namespace]:="http://www.catastro.meh.es/")>  _
    Public Class SpaceDescription
        Inherits Description
    End Class
    
    ''' <summary>
    ''' Base of dfrep, dfn and dfsp, none of which adds members. It is written as loine, cmc, np,
    ''' nm, nem, dir, loint and pos, so it carries an address in the same parts used by Address and
    ''' lourb.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute("df", [Namespace]:="http://www.catastro.meh.es/"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(dfrep)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(NewDescription)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(SpaceDescription))>  _
    Public Class Description
        
        Public loine As loine
        
        <System.Xml.Serialization.XmlElementAttribute("cmc", DataType:="integer")>  _
        Public MunicipalityCode As String
        
        <System.Xml.Serialization.XmlElementAttribute("np")>  _
        Public PropertyName As String
        
        <System.Xml.Serialization.XmlElementAttribute("nm")>  _
        Public Nm As String
        
        <System.Xml.Serialization.XmlElementAttribute("nem")>  _
        Public Nem As String
        
        Public dir As AddressDirection
        
        Public loint As loint
        
        Public pos As Position
    End Class
    
    ''' <summary>
    ''' Holds dp and ac. lourb also writes a dp element, from its own PostalDistrict field.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute("pos", [Namespace]:="http://www.catastro.meh.es/")>  _
    Public Class Position
        
        <System.Xml.Serialization.XmlElementAttribute("dp")>  _
        Public PostalDistrict As String
        
        <System.Xml.Serialization.XmlElementAttribute("ac")>  _
        Public AccessCode As String
    End Class
    
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.catastro.meh.es/")>  _
    Public Class dfrep
        Inherits Description
    End Class
    
    <System.Xml.Serialization.XmlTypeAttribute("dfn", [Namespace]:="http://www.catastro.meh.es/")>  _
    Public Class NewDescription
        Inherits Description
    End Class
    
    <System.Xml.Serialization.XmlTypeAttribute("cony", [Namespace]:="http://www.catastro.meh.es/")>  _
    Public Class Contact
        
        <System.Xml.Serialization.XmlElementAttribute("nif")>  _
        Public TaxId As String
        
        <System.Xml.Serialization.XmlElementAttribute("nom")>  _
        Public Name As String
    End Class
    
    ''' <summary>
    ''' Written as idr then df. Here df is declared as dfrep, while in SpacesInfo df is declared as
    ''' SpaceDescription, so each parent decides which Description subclass its df element holds.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute("rep", [Namespace]:="http://www.catastro.meh.es/")>  _
    Public Class Representative
        
        <System.Xml.Serialization.XmlElementAttribute("idr")>  _
        Public RepresentativeIdentity As PersonIdentity
        
        <System.Xml.Serialization.XmlElementAttribute("df")>  _
        Public RepresentativeDescription As dfrep
    End Class
    
    <System.Xml.Serialization.XmlTypeAttribute("idp", [Namespace]:="http://www.catastro.meh.es/")>  _
    Public Class PersonIdentity
        
        <System.Xml.Serialization.XmlElementAttribute("nif")>  _
        Public TaxId As String
        
        <System.Xml.Serialization.XmlElementAttribute("nom")>  _
        Public Name As String
    End Class
    
    ''' <summary>
    ''' Written as rcof, idp_out, sup, lloc and dtrus, then an llind wrapper with one lind element
    ''' per LocalityEntry. lloc has no attribute and keeps its field name.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute("col", [Namespace]:="http://www.catastro.meh.es/")>  _
    Public Class OwnershipEntry
        
        Public rcof As CadastralChoice
        
        Public idp_out As idp_out
        
        <System.Xml.Serialization.XmlElementAttribute("sup")>  _
        Public SurfaceArea As String
        
        Public lloc As String
        
        Public dtrus As dtrus
        
        <System.Xml.Serialization.XmlArrayItemAttribute("lind", IsNullable:=false)>  _
        Public llind() As LocalityEntry
    End Class
    
    <System.Xml.Serialization.XmlTypeAttribute("rcof", [Namespace]:="http://www.catastro.meh.es/")>  _
    Public Class CadastralChoice
        
        ''' <summary>
        ''' Declared as ParcelCode, so only ParcelCode and its subclasses fit. A RealEstateCode is
        ''' written as rc and a plain ParcelCode as rfin.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("rfin", GetType(ParcelCode)),  _
         System.Xml.Serialization.XmlElementAttribute("rc", GetType(RealEstateCode))>  _
        Public Item As ParcelCode
    End Class
    
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.catastro.meh.es/")>  _
    Public Class idp_out
        
        <System.Xml.Serialization.XmlElementAttribute("nif")>  _
        Public TaxId As String
        
        <System.Xml.Serialization.XmlElementAttribute("nom")>  _
        Public Name As String
    End Class
    
    ''' <summary>
    ''' Written as situ then loclind. loclind is declared as lindLoclind, so it carries the full
    ''' Address layout.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute("lind", [Namespace]:="http://www.catastro.meh.es/")>  _
    Public Class LocalityEntry
        
        Public situ As FacadePosition
        
        Public loclind As lindLoclind
    End Class
    
    ''' <summary>
    ''' idcons and idconscat both hold an rcons, and idconscat adds locat. The dt and dte elements
    ''' hold a DomicileAddress and a domie, and both carry Address's members.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute("cons", [Namespace]:="http://www.catastro.meh.es/")>  _
    Public Class ConsultationEntry
        
        Public idcons As idcons
        
        Public idconscat As idconscat
        
        <System.Xml.Serialization.XmlElementAttribute("lcd")>  _
        Public LocalDescription As String
        
        <System.Xml.Serialization.XmlElementAttribute("dt")>  _
        Public DomicileAddress As DomicileAddress
        
        <System.Xml.Serialization.XmlElementAttribute("dte")>  _
        Public ExtendedAddress As domie
        
        Public dfcons As dfcons
        
        Public dvcons As dvcons
    End Class
    
    ''' <summary>
    ''' Lists idconscat in XmlInclude, so an idconscat placed in the idcons field is written with
    ''' xsi:type idconscat.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.catastro.meh.es/"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(idconscat))>  _
    Public Class idcons
        
        Public rcons As rcons
    End Class
    
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.catastro.meh.es/")>  _
    Public Class idconscat
        Inherits idcons
        
        Public locat As locat
    End Class
    
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.catastro.meh.es/")>  _
    Public Class dfcons
        
        <System.Xml.Serialization.XmlElementAttribute("cuc")>  _
        Public UnitControlCode As String
        
        ''' <summary>
        ''' A ModelCode is written as modl and a String as car, and any other type throws when
        ''' written. Since String is one of the choices, assigning a text value always produces a
        ''' car element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("modl", GetType(ModelCode)),  _
         System.Xml.Serialization.XmlElementAttribute("car", GetType(String))>  _
        Public Item As Object
        
        ''' <summary>
        ''' No attribute, so the element is named cdes, after the field.
        ''' </summary>
        Public cdes As String
        
        Public refor As refor
        
        <System.Xml.Serialization.XmlElementAttribute("aec", DataType:="gYear")>  _
        Public EstablishmentYear As String
        
        ''' <summary>
        ''' Written only when IliSpecified is True. The flag is linked by name, as with Tbi in
        ''' PropertyBase.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("ili")>  _
        Public Ili As YesNo
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public IliSpecified As Boolean
        
        <System.Xml.Serialization.XmlElementAttribute("stl")>  _
        Public Stl As String
        
        <System.Xml.Serialization.XmlElementAttribute("spt")>  _
        Public Spt As String
        
        <System.Xml.Serialization.XmlElementAttribute("sil")>  _
        Public Sil As String
    End Class
    
    ''' <summary>
    ''' Written as tr and ar. ar holds year text declared as schema gYear.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.catastro.meh.es/")>  _
    Public Class refor
        
        <System.Xml.Serialization.XmlElementAttribute("tr")>  _
        Public Tr As ReformType
        
        <System.Xml.Serialization.XmlElementAttribute("ar", DataType:="gYear")>  _
        Public AreaYear As String
    End Class
    
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.catastro.meh.es/")>  _
    Public Class dvcons
        
        ''' <summary>
        ''' The brackets let Type be used as a field name, since it is a Visual Basic keyword. The
        ''' element is tip either way.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("tip")>  _
        Public [Type] As String
        
        ''' <summary>
        ''' No attribute and no Specified companion, so the element is usop, named after the field.
        ''' </summary>
        Public usop As UsageCategory
        
        <System.Xml.Serialization.XmlElementAttribute("cat")>  _
        Public Category As Category
        
        <System.Xml.Serialization.XmlElementAttribute("ctv")>  _
        Public CtvCode As ctvcons
        
        <System.Xml.Serialization.XmlElementAttribute("ccvscc")>  _
        Public CrossReferenceRecord As CrossReferenceRecord
    End Class
    
    ''' <summary>
    ''' Holds vccad as text, and iacli. Neither has attributes, so the field names are the element
    ''' names.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute("ccvscc", [Namespace]:="http://www.catastro.meh.es/")>  _
    Public Class CrossReferenceRecord
        
        Public vccad As String
        
        Public iacli As YesNo
    End Class
    
    ''' <summary>
    ''' Is PropertyBase under the type name bireg. PropertyBase lists it in XmlInclude next to
    ''' birce.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.catastro.meh.es/")>  _
    Public Class bireg
        Inherits PropertyBase
    End Class
    
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.catastro.meh.es/")>  _
    Public Class inftrce
        Inherits InfoRecord
    End Class
    
    ''' <summary>
    ''' Base of infte and inftrce, written as dcbl, spas and locat. PropertyReport.inft is declared
    ''' as inftrce and bicec.inft as InfoRecord, so only the bicec field can carry either subclass
    ''' with an xsi:type attribute.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute("inft", [Namespace]:="http://www.catastro.meh.es/"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(infte)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(inftrce))>  _
    Public Class InfoRecord
        
        <System.Xml.Serialization.XmlElementAttribute("dcbl")>  _
        Public BuildingRecord As BuildingRecord
        
        Public spas As SpacesInfo
        
        Public locat As locat
    End Class
    
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.catastro.meh.es/")>  _
    Public Class infte
        Inherits InfoRecord
    End Class
    
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.catastro.meh.es/")>  _
    Public Class lbics
        
        ''' <summary>
        ''' Items is a flat array with no wrapper element. Each entry is written directly as bicec
        ''' or bij according to its runtime type, in array order. Reading rebuilds the array in
        ''' document order with the types mixed, and entries of any other type throw when written.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("bicec", GetType(bicec)),  _
         System.Xml.Serialization.XmlElementAttribute("bij", GetType(PropertyRecord))>  _
        Public Items() As Object
    End Class
    
    ''' <summary>
    ''' Lists bicece and bicecs in XmlInclude, so objects of those classes can stand where a bicec
    ''' is declared. exp and mov both hold a Movement under different element names, and bi holds a
    ''' PropertyBase that may itself be a birce or bireg written with xsi:type.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.catastro.meh.es/"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(bicece)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(bicecs))>  _
    Public Class bicec
        
        <System.Xml.Serialization.XmlElementAttribute("bi")>  _
        Public PropertyBase As PropertyBase
        
        Public inft As InfoRecord
        
        Public exp As Movement
        
        <System.Xml.Serialization.XmlElementAttribute("mov")>  _
        Public Movement As Movement
    End Class
    
End Namespace
