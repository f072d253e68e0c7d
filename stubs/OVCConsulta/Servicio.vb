' Stands in for the Catastro OVCConsulta SOAP service. It serves ObtenerConsulta over plain HTTP on
' 127.0.0.1, at the port given as its argument, and answers from the properties in inmuebles.txt.
Imports System.Security.Cryptography.Xml
Imports ClienteEjemploFirma.Catastro

Public Module Servicio

    Private Const SoapNs As String = "http://schemas.xmlsoap.org/soap/envelope/"
    Private Const CatastroNs As String = "http://www.catastro.meh.es/"

    Private Class Inmueble
        Public Nif, RC, Provincia, Municipio, Poligono, Parcela, Direccion As String
    End Class

    Public Sub Main(ByVal args() As String)
        Dim inmuebles As List(Of Inmueble) = LeerInmuebles(System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "inmuebles.txt"))
        Dim escucha As New System.Net.HttpListener
        escucha.Prefixes.Add("http://127.0.0.1:" & args(0) & "/")
        escucha.Start()
        Console.WriteLine("OVCConsulta en http://127.0.0.1:" & args(0) & "/")
        Do
            Dim contexto As System.Net.HttpListenerContext = escucha.GetContext()
            Dim respuesta As String
            Try
                respuesta = "<Consulta_Out xmlns='" & CatastroNs & "'>" & ObtenerConsulta(contexto.Request.InputStream, inmuebles) & "</Consulta_Out>"
                contexto.Response.StatusCode = 200
            Catch ex As Exception
                ' A refusal goes back as a SOAP Fault, which the client raises as a SoapException.
                respuesta = "<soap:Fault><faultcode>soap:Client</faultcode><faultstring>" & System.Security.SecurityElement.Escape(ex.Message) & "</faultstring></soap:Fault>"
                contexto.Response.StatusCode = 500
            End Try
            Dim datos() As Byte = System.Text.Encoding.UTF8.GetBytes("<?xml version='1.0' encoding='utf-8'?><soap:Envelope xmlns:soap='" & SoapNs & "'><soap:Body>" & respuesta & "</soap:Body></soap:Envelope>")
            contexto.Response.ContentType = "text/xml; charset=utf-8"
            ' Each reply closes its connection: under Mono a kept-alive one can leave the next call hanging.
            contexto.Response.KeepAlive = False
            contexto.Response.OutputStream.Write(datos, 0, datos.Length)
            contexto.Response.Close()
        Loop
    End Sub

    Private Function LeerInmuebles(ByVal fichero As String) As List(Of Inmueble)
        Dim inmuebles As New List(Of Inmueble)
        For Each linea As String In System.IO.File.ReadAllLines(fichero)
            If linea.Trim = "" OrElse linea.StartsWith("#") Then Continue For
            Dim campos() As String = linea.Split(";"c)
            inmuebles.Add(New Inmueble With {.Nif = campos(0), .RC = campos(1), .Provincia = campos(2), .Municipio = campos(3), .Poligono = campos(4), .Parcela = campos(5), .Direccion = campos(6)})
        Next
        Return inmuebles
    End Function

    ''' <summary>
    ''' Takes the request as the proxy sends it, the signed envelope inside ConsultaBI_In, checks its
    ''' signature and purpose and returns the prueba reply document. A refusal is thrown as an
    ''' exception whose message is the fault's text.
    ''' </summary>
    Private Function ObtenerConsulta(ByVal peticion As System.IO.Stream, ByVal inmuebles As List(Of Inmueble)) As String
        Dim recibido As New XmlDocument
        recibido.Load(peticion)
        Dim ns As New XmlNamespaceManager(recibido.NameTable)
        ns.AddNamespace("soap", SoapNs)
        ns.AddNamespace("c", CatastroNs)
        Dim sobre As XmlNode = recibido.SelectSingleNode("/soap:Envelope/soap:Body/c:ConsultaBI_In/soap:Envelope", ns)
        If sobre Is Nothing Then Throw New ApplicationException("La petición no lleva el mensaje SOAP de la consulta.")

        ' The signed envelope is parsed on its own, as it was signed.
        Dim mensaje As New XmlDocument
        mensaje.PreserveWhitespace = True
        mensaje.LoadXml(sobre.OuterXml)
        Dim firmas As XmlNodeList = mensaje.GetElementsByTagName("Signature", SignedXml.XmlDsigNamespaceUrl)
        If firmas.Count = 0 Then Throw New ApplicationException("El mensaje no está firmado.")
        Dim firma As New SignedXml(mensaje)
        firma.LoadXml(CType(firmas(0), XmlElement))
        If Not firma.CheckSignature() Then Throw New ApplicationException("La firma del mensaje no es válida.")

        Dim entrada As XmlNode = mensaje.SelectSingleNode("/soap:Envelope/soap:Body/c:ConsultaBI_In/c:ovc_consulta_datos_in", ns)
        If entrada Is Nothing Then Throw New ApplicationException("El mensaje no lleva los datos de la consulta.")
        Dim datos As ovc_consulta_datos_in = CType(New Serialization.XmlSerializer(GetType(ovc_consulta_datos_in)).Deserialize(New XmlNodeReader(entrada)), ovc_consulta_datos_in)
        If datos.solicitante Is Nothing OrElse String.IsNullOrEmpty(datos.solicitante.finalidad) Then
            Throw New ApplicationException("La finalidad de la consulta es obligatoria.")
        End If

        Dim encontrados As New List(Of Object)
        For Each inmueble As Inmueble In inmuebles
            If Cumple(inmueble, datos.lden(0).Item) Then
                Dim rc As New RealEstateCode With {.ParcelCodeOne = inmueble.RC.Substring(0, 7), .ParcelCodeTwo = inmueble.RC.Substring(7, 7), .Cargo = inmueble.RC.Substring(14, 4), .ControlCharOne = inmueble.RC.Substring(18, 1), .ControlCharTwo = inmueble.RC.Substring(19, 1)}
                Dim bi As New PropertyBase With {.idbi = New PropertyIdentifierBase With {.RealEstateCode = rc}, .LocationDescription = inmueble.Direccion}
                encontrados.Add(New bicec With {.PropertyBase = bi})
            End If
        Next

        Dim informe As New PropertyReport
        If encontrados.Count = 0 Then
            informe.des = "No hay bienes inmuebles que cumplan los criterios de la consulta."
        Else
            informe.lbics = New lbics With {.Items = encontrados.ToArray()}
        End If
        Dim texto As New System.IO.StringWriter
        Using escritor As XmlWriter = XmlWriter.Create(texto, New XmlWriterSettings With {.OmitXmlDeclaration = True})
            Call New Serialization.XmlSerializer(GetType(PropertyReport)).Serialize(escritor, informe)
        End Using
        Return texto.ToString()
    End Function

    ''' <summary>
    ''' The search criterion: the owner's NIF (idp_in), the cadastral reference (idbil/rcl: pc1 and
    ''' pc2, plus car, cc1 and cc2 where given) or the INE province and municipality with polygon
    ''' (idbil/rrl, plus the parcel where given).
    ''' </summary>
    Private Function Cumple(ByVal inmueble As Inmueble, ByVal criterio As Object) As Boolean
        If TypeOf criterio Is PersonInput Then Return inmueble.Nif = CType(criterio, PersonInput).TaxId
        criterio = CType(criterio, idbil).Item
        If TypeOf criterio Is CadastralParcel Then
            Dim rcl As CadastralParcel = CType(criterio, CadastralParcel)
            Return inmueble.RC.Substring(0, 14) = rcl.ParcelCodeOne & rcl.ParcelCodeTwo _
                AndAlso (rcl.Cargo Is Nothing OrElse inmueble.RC.Substring(14, 4) = rcl.Cargo) _
                AndAlso (rcl.ControlCharOne Is Nothing OrElse inmueble.RC.Substring(18, 1) = rcl.ControlCharOne) _
                AndAlso (rcl.ControlCharTwo Is Nothing OrElse inmueble.RC.Substring(19, 1) = rcl.ControlCharTwo)
        End If
        Dim rrl As PolygonParcelReference = CType(criterio, PolygonParcelReference)
        Return inmueble.Provincia = rrl.loine.ProvinceCode AndAlso inmueble.Municipio = rrl.loine.MunicipalityCode _
            AndAlso inmueble.Poligono = rrl.PolygonParcelInput.Polygon _
            AndAlso (rrl.PolygonParcelInput.Parcel Is Nothing OrElse inmueble.Parcela = rrl.PolygonParcelInput.Parcel)
    End Function

End Module
