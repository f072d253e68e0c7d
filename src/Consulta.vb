Public Class Consulta

    ''' <summary>
    ''' Windows Forms needs a single-threaded apartment on the UI thread.
    ''' </summary>
    <STAThread()> _
    Public Shared Sub Main()
        Application.Run(New Consulta)
    End Sub

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ' Inicialización del formulario
    Private Sub IniciarFromulario(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim store As Microsoft.Web.Services2.Security.X509.X509CertificateStore

        Try
            ' Se empieza borrando la Respuesta
            Me.txtRespuesta.Text = ""
            ' Por defecto tiene que estar marcada la opción de búsqueda de NIF.
            Me.rblBusquedaNIF.Checked = True

            'Habilita Lista de Certificados
            ' A modo de ejemplo, en este cliente, solo se pone el Combo con la lista de Certificados a la cargo de seleccionar uno de ellos
            store = Microsoft.Web.Services2.Security.X509.X509CertificateStore.CurrentUserStore("My")
            store.OpenRead()

            Dim certificates As Microsoft.Web.Services2.Security.X509.X509CertificateCollection
            certificates = store.Certificates

            ' With no personal certificates the combo stays empty and SelectedItem stays Nothing,
            ' so Firmar later sends the message unsigned.
            If certificates.Count < 1 Then
                MsgBox("No hay certificados 'Personales'  Instalados.")
                Return
            End If

            For i As Integer = 0 To certificates.Count - 1
                ' Añadimos cada certificado al combo
                DDListCertifi.Items.Add(certificates(i).GetName())
            Next i


        Catch ex As Exception
            txtRespuesta.Text &= "Codigo Error: " & Err.Number & vbCrLf & vbCrLf
            txtRespuesta.Text &= "Descripcion Error: " & ex.Message & vbCrLf & vbCrLf
            txtRespuesta.Text &= "Fuente Error: " & ex.TargetSite.ReflectedType.FullName & vbCrLf & vbCrLf
            txtRespuesta.Text &= "StackTrace Error: " & ex.StackTrace & vbCrLf & vbCrLf
            txtRespuesta.Text &= "Método Error: " & ex.TargetSite.Name & vbCrLf & vbCrLf
        End Try
    End Sub

    ' Si el usuario ha hecho click sobre el botón de obtener consulta.
    Private Sub LanzarConsulta(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnObtenerConsulta.Click
        Dim xmlConsulta As System.Xml.XmlDocument
        Dim strConsulta As String
        Dim LastDirSeparator As Integer
        Dim fileOutput As String
        Dim strMensaje As String
        Dim xmlMensaje As System.Xml.XmlDocument
        Dim strRespuestaFirmada As String
        Dim proxyConsulta As OVCConsulta.OVCConsulta

        Try
            ' Se empieza borrando la Respuesta
            Me.txtRespuesta.Text = ""
            ' Se crea el fichero XML con los datos de entrada y se obtienen solo los datos del cuerpo del Fichero
            xmlConsulta = CrearXMLEntrada()
            ' Drops the first 196 characters of the serialized text and starts the fragment with a
            ' bare root tag instead. The cut is by position, so anything that changes the length
            ' of the serializer's leading text moves the boundary and yields broken XML.
            strConsulta = "<ovc_consulta_datos_in>" & xmlConsulta.OuterXml.Substring(196)

            ' Se crea el mensaje SOAP y se incorporan en el los datos de entrada
            xmlMensaje = GenerarMensajeSOAP()
            strMensaje = IncorporarBody(strConsulta, xmlMensaje.OuterXml)

            ' Se firma el mensaje
            strRespuestaFirmada = Firmar(strMensaje)

            ' Se crea un XMLDocument con la respuesta firmada para poder enviarsela al Web Service
            Dim xmlRespuestaFirmada As New System.Xml.XmlDocument()
            xmlRespuestaFirmada.LoadXml(strRespuestaFirmada)

            ' Se crea el proxy con el WebService y se le envia la consulta firmada
            proxyConsulta = New OVCConsulta.OVCConsulta()

            ' The reply node is turned into text and reparsed so it can be saved as a standalone
            ' document.
            Dim strDatosSalida As String = proxyConsulta.ObtenerConsulta(xmlRespuestaFirmada).OuterXml

            ' Se carga la respuesta en un fichero para poder visualizarlo despues.
            Dim xmlDatosSalida As New System.Xml.XmlDocument()
            xmlDatosSalida.LoadXml(strDatosSalida)
            fileOutput = System.Windows.Forms.Application.ExecutablePath()
            ' The path ends its folder with "\" on Windows and "/" under Mono. The reply goes next
            ' to the executable as Salida.xml and replaces the previous one on every run.
            LastDirSeparator = fileOutput.LastIndexOfAny("\/".ToCharArray())
            fileOutput = fileOutput.Substring(0, LastDirSeparator + 1) & "Salida.xml"
            ' Set before Save, so if Save fails the catch appends the error after this message.
            txtRespuesta.Text = "Fichero de respuesta generado. Está en " & fileOutput
            xmlDatosSalida.CreateXmlDeclaration("1.0", "UTF-8", "")
            xmlDatosSalida.Save(fileOutput)

        Catch ex As Exception
            txtRespuesta.Text &= "Codigo Error: " & Err.Number & vbCrLf & vbCrLf
            txtRespuesta.Text &= "Descripcion Error: " & ex.Message & vbCrLf & vbCrLf
            txtRespuesta.Text &= "Fuente Error: " & ex.TargetSite.ReflectedType.FullName & vbCrLf & vbCrLf
            txtRespuesta.Text &= "StackTrace Error: " & ex.StackTrace & vbCrLf & vbCrLf
            txtRespuesta.Text &= "Método Error: " & ex.TargetSite.Name & vbCrLf & vbCrLf
        End Try
    End Sub

    ' Crea un documento XML con los datos de Entrada necesarios para la lanzar la consulta
    Private Function CrearXMLEntrada() As System.Xml.XmlDocument
        Dim datosEntrada As System.Xml.XmlDocument
        Dim datos As Catastro.ovc_consulta_datos_in
        Dim serielizer As System.Xml.Serialization.XmlSerializer
        Dim sw As System.IO.StreamWriter
        Dim mstrm As System.IO.MemoryStream

        Try
            ' Rellamos el Objeto con los datos de la consulta que se van a lanzar
            datos = Me.RellenarDatosEntrada()

            ' Obtenemos un XMLSerielizer para el Objeto con el modelo del fichero de entrada
            serielizer = New System.Xml.Serialization.XmlSerializer(GetType(Catastro.ovc_consulta_datos_in))

            ' Creamos una secuencia de datos
            mstrm = New System.IO.MemoryStream

            ' Creamos el XMLWrite que vamos ha utilizar
            sw = New System.IO.StreamWriter(mstrm)

            ' Generamos el XML de Entrada
            serielizer.Serialize(sw, datos)

            ' Rebobinamos la secuencia para preparar la lectura.
            mstrm.Seek(0, 0)

            ' Obtenemos un XMLDocument con los datos de la consulta rellenos
            datosEntrada = New System.Xml.XmlDocument

            ' Must come before sw.Close below, because closing the StreamWriter also closes the
            ' MemoryStream it wraps.
            datosEntrada.Load(mstrm)

            ' Cerramos el fichero de escritura.
            sw.Close()

        Catch ex As Exception
            txtRespuesta.Text &= "Codigo Error: " & Err.Number & vbCrLf & vbCrLf
            txtRespuesta.Text &= "Descripcion Error: " & ex.Message & vbCrLf & vbCrLf
            txtRespuesta.Text &= "Fuente Error: " & ex.TargetSite.ReflectedType.FullName & vbCrLf & vbCrLf
            txtRespuesta.Text &= "StackTrace Error: " & ex.StackTrace & vbCrLf & vbCrLf
            txtRespuesta.Text &= "Método Error: " & ex.TargetSite.Name & vbCrLf & vbCrLf
        End Try
        ' Returns Nothing if serialization failed. LanzarConsulta then fails on .OuterXml and
        ' reports a second error through its own catch.
        Return datosEntrada
    End Function

    Private Function RellenarDatosEntrada() As Catastro.ovc_consulta_datos_in
        Dim datosConentrada As Catastro.ovc_consulta_datos_in
        Dim atributos As Catastro.Atributosr
        Dim solicitante As Catastro.solicitante
        ' Upper bound 0 gives exactly one record, shared by both branches, so only one search
        ' criterion is ever sent.
        Dim lden(0) As Catastro.DenominationRecord
        Dim den As Catastro.DenominationRecord
        Dim idbil As Catastro.idbil
        Dim rcl As Catastro.CadastralParcel
        Dim rrl As Catastro.PolygonParcelReference
        Dim loine As Catastro.loine
        Dim cpp As Catastro.PolygonParcelInput
        Dim idp As Catastro.PersonInput

        'Datos Entrada
        Try
            ' Se crea el objeto que almacena la consulta que se va a lanzar
            datosConentrada = New Catastro.ovc_consulta_datos_in

            '7.1.1. Atributos
            atributos = New Catastro.Atributosr
            ' Opcional si es nulo asume la fecha del sistema
            atributos.TimeStamp = Now.ToString("dd/MM/yyyy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture)
            datosConentrada.control = atributos

            '7.1.2. Identificación Solicitante. 
            solicitante = New Catastro.solicitante

            ' Si el usuario a rellenado el campo se muestra. Esta campo tiene importancia en las búquedasq que devuelven
            ' muchos bienes inmuebles.
            If Me.txtNifSolicitante.Text.Trim <> "" Then
                ' An empty requester NIF leaves nif unset rather than sending an empty string.
                solicitante.nif = Me.txtNifSolicitante.Text.Trim.ToUpper
            End If
            ' El campo finalidad si es obligatorio. DEbera ser significativo para garantizar que la información no Solo es utilizada para lo que se pretende
            ' sino para recoger el uso que se hace de la misma.
            solicitante.finalidad = Me.txtFinalidad.Text.Trim.ToUpper
            ' se asigna el elemento solicitante a la info de entrada
            datosConentrada.solicitante = solicitante

            'Identifiación de bien inmueble. Segun el tipo de búsqueda seleccionada en el cliente (NIF, RC, Polígono/Parcela) se rellenan los datos
            ' de una forma o de otra. En todos los casos los datos van en el tag lden.
            If Me.rblBusquedaNIF.Checked = True Then
                ' Es una búsqueda por NIF
                'LDEN. Datos de identificación de Bieneis para búsqueda por NIF o búaqueda por RC
                den = New Catastro.DenominationRecord
                idp = New Catastro.PersonInput
                'Número de Identificación Fiscal (NIF) de la persona sobre la que se realiza la consulta de bienes inmuebles. La lista de bienes inmuebles devuelta obedecerá a la línea de Productos Facturados.
                idp.TaxId = Me.txtNif.Text.Trim.ToUpper
                den.Item = idp
                lden(0) = den
                datosConentrada.lden = lden
            Else
                'LDEN. Datos de identificación de Bieneis para búsqueda por NIF o búaqueda por RC
                den = New Catastro.DenominationRecord
                ' Se trata de una búsqueda por Bien Inmueble
                idbil = New Catastro.idbil
                ' Reached whenever the NIF option is unchecked, and rblBusquedaRC itself is never
                ' read. Only rbBienRC selects the RC branch, so with neither sub-option checked
                ' the polygon/parcel branch runs with whatever those boxes hold.
                If Me.rbBienRC.Checked Then
                    ' La busqueda de bienes inmeubles es a través de la referencia catastral
                    rcl = New Catastro.CadastralParcel
                    'Referencia Catastral del bien inmueble, con los tres bloques diferentes de la clave de acceso
                    If Me.txtRC.Text.Trim.Length >= 7 Then
                        rcl.ParcelCodeOne = Me.txtRC.Text.Trim.Substring(0, 7)
                    End If
                    If Me.txtRC.Text.Trim.Length >= 14 Then
                        rcl.ParcelCodeTwo = Me.txtRC.Text.Trim.Substring(7, 7)
                    End If
                    If Me.txtRC.Text.Trim.Length >= 18 Then
                        rcl.Cargo = Me.txtRC.Text.Trim.Substring(14, 4)
                    End If
                    If Me.txtRC.Text.Trim.Length >= 19 Then
                        rcl.ControlCharOne = Me.txtRC.Text.Trim.Substring(18, 1)
                    End If
                    If Me.txtRC.Text.Trim.Length >= 20 Then
                        rcl.ControlCharTwo = Me.txtRC.Text.Trim.Substring(19, 1)
                    End If

                    idbil.Item = rcl
                Else
                    ' La busqueda de bienes inmuebles es por polígono y parcela
                    ' Localizacion del bien inmueble que se refiere a Provincia y Municipio según el nomancaltor del Instituto Nacional de Estadística (INE)
                    ' 1 Código de la provincia según el INE. Dos dígitos
                    rrl = New Catastro.PolygonParcelReference
                    loine = New Catastro.loine
                    cpp = New Catastro.PolygonParcelInput

                    ' Pads even when the box is empty: "" becomes "00" and "7" becomes "07". The
                    ' municipality likewise gives "000" or "005". The LostFocus handlers, by
                    ' contrast, skip empty boxes.
                    loine.ProvinceCode = Me.txtProvinciaINE.Text.Trim.PadLeft(2, "0")
                    ' Código del municipio según el INE. Tres dígitos
                    loine.MunicipalityCode = Me.txtMunicipioINE.Text.Trim.PadLeft(3, "0")
                    ' Polygon and parcel are not padded here. Their zero-padding to 3 and 5 digits
                    ' comes only from the LostFocus handlers, so a value the focus never left goes
                    ' out as typed.
                    cpp.Polygon = Me.txtPoligono.Text.Trim()
                    ' An empty parcel leaves cpp.Parcel unset.
                    If Me.txtParcela.Text.Trim <> "" Then
                        cpp.Parcel = Me.txtParcela.Text.Trim()
                    End If
                    rrl.loine = loine
                    rrl.PolygonParcelInput = cpp
                    idbil.Item = rrl
                End If

                den.Item = idbil
                lden(0) = den
                datosConentrada.lden = lden

            End If

        Catch ex As Exception
            txtRespuesta.Text &= "Codigo Error: " & Err.Number & vbCrLf & vbCrLf
            txtRespuesta.Text &= "Descripcion Error: " & ex.Message & vbCrLf & vbCrLf
            txtRespuesta.Text &= "Fuente Error: " & ex.TargetSite.ReflectedType.FullName & vbCrLf & vbCrLf
            txtRespuesta.Text &= "StackTrace Error: " & ex.StackTrace & vbCrLf & vbCrLf
            txtRespuesta.Text &= "Método Error: " & ex.TargetSite.Name & vbCrLf & vbCrLf
        End Try
        ' On an exception, whatever was filled so far is still returned, and LanzarConsulta goes
        ' on to serialize and send it.
        Return datosConentrada
    End Function

    ' Obtiene cual certificado se va a utilizar para firmar en función del texto proporcionado.
    Private Function ObtenerCertificado(ByVal subject As String) As Microsoft.Web.Services2.Security.X509.X509Certificate
        Dim store As Microsoft.Web.Services2.Security.X509.X509CertificateStore

        Try
            store = Microsoft.Web.Services2.Security.X509.X509CertificateStore.CurrentUserStore("My")
            store.OpenRead()

            Dim certificates As Microsoft.Web.Services2.Security.X509.X509CertificateCollection
            certificates = store.Certificates

            For i As Integer = 0 To certificates.Count - 1
                ' Matches on the same GetName() text the combo was filled with in
                ' IniciarFromulario. If two certificates share that name, the first one in store
                ' order is always used.
                If certificates(i).GetName() = subject Then
                    Return certificates(i)
                End If
            Next i

            ' Nothing here makes Firmar fail at certificado.Key. Firmar then returns an empty
            ' string, and LoadXml in LanzarConsulta raises on it.
            Return Nothing

        Catch ex As Exception
            txtRespuesta.Text &= "Codigo Error: " & Err.Number & vbCrLf & vbCrLf
            txtRespuesta.Text &= "Descripcion Error: " & ex.Message & vbCrLf & vbCrLf
            txtRespuesta.Text &= "Fuente Error: " & ex.TargetSite.ReflectedType.FullName & vbCrLf & vbCrLf
            txtRespuesta.Text &= "StackTrace Error: " & ex.StackTrace & vbCrLf & vbCrLf
            txtRespuesta.Text &= "Método Error: " & ex.TargetSite.Name & vbCrLf & vbCrLf
            Return Nothing
        End Try

    End Function

    ' La firma debe de realizarse a bajo nivel (según las especificaciones de Catastro: XmlDsig no soportado por WSE
    Public Function Firmar(ByVal xmlParaFirmar As String) As String
        'Certificado con el que se firma
        Dim certificado As Microsoft.Web.Services2.Security.X509.X509Certificate
        'Preparamos los datos a firmar
        Dim xmlDatosFirmados As System.Xml.XmlDocument

        Dim firmaBin As System.Security.Cryptography.RSA
        Dim firma As Microsoft.Web.Services2.Security.MessageSignature

        Dim strMensaje As String = ""

        Try
            ' Se selecciona como se desea firmar y por que medio (Certificado)

            ' Seleccionado Certificado por Legenda
            If Not DDListCertifi.SelectedItem Is Nothing Then
                ' Seleccionado el Nº de Certificado obtiene la referencia del certificado utilizar

                ' Se carga el certificado utilizar
                certificado = ObtenerCertificado(CStr(DDListCertifi.SelectedItem))

                ' Se crean el XMLDocument con los datos a firmar.
                xmlDatosFirmados = New System.Xml.XmlDocument

                ' Se fija que se tiene que respetar el espacio en blanco
                xmlDatosFirmados.PreserveWhitespace = True
                ' Whitespace handling has to be set before this load. Whitespace dropped while
                ' parsing cannot be restored, and the digest is computed over what the document
                ' holds.
                xmlDatosFirmados.LoadXml(xmlParaFirmar)

                ' Se crea firma según estandar Microsoft.
                firma = New Microsoft.Web.Services2.Security.MessageSignature(xmlDatosFirmados)

                'Referenciando la parte a firmar. Según catastro siempre es el elemento que tiene ID=MsgBody.
                Dim Ref As New Microsoft.Web.Services2.Security.SignatureReference
                ' Must match the Id='MsgBody' attribute written in GenerarMensajeSOAP. Renaming
                ' either side leaves the reference no longer pointing at the body.
                Ref.Uri = "#MsgBody"

                'La normalización del XML (Serialización empleando separadores, helpers, diferentes espacios, sangrias, serializadores...)
                'deben de ir acorde al esquema de la firma, por lo que se debe de normmalizar (Canonicalización XML)
                'Las transformación aquí pertinente es la excluyente XML C14N, sin comentarios
                Ref.AddTransform(New Microsoft.Web.Services2.Security.Xml.XmlDsigExcC14NTransform(False))
                'Adjunta Referencia A Firma
                firma.AddReference(Ref)

                'Preparamos el certificado para el añadido a la firma, y el bloque KeyInfo que acompaña al mismo
                firmaBin = certificado.Key

                'Añade Datos Certificado
                firma.SigningToken = New Microsoft.Web.Services2.Security.Tokens.X509SecurityToken(certificado)

                'Añade Datos De Certificado
                'Añadimos el Token de Seguridad. Teniendo en cuenta tanto el Certificado X.509 como el Sujeto
                'Nótese que la firma en la práctica se hace con la clave privada del sujeto
                Dim infoClave As New System.Security.Cryptography.Xml.KeyInfo
                infoClave.AddClause(New System.Security.Cryptography.Xml.KeyInfoX509Data(certificado))
                infoClave.AddClause(New System.Security.Cryptography.Xml.RSAKeyValue(firmaBin))
                firma.KeyInfo = infoClave

                'Firmamos el documento
                firma.ComputeSignature()

                ' Se recupera la firma y se incorpora al mensaje
                Dim xmlFirma As System.Xml.XmlElement
                Dim docFirma As New System.Xml.XmlDocument
                xmlFirma = firma.GetXml(docFirma)
                ' After ComputeSignature only the Header receives new content. The Body must not
                ' change from here on or its digest no longer matches.
                strMensaje = IncorporarFirma(xmlFirma.OuterXml, xmlDatosFirmados.OuterXml)
            Else
                ' With no certificate picked in the combo, the message goes out unsigned.
                strMensaje = xmlParaFirmar
            End If
        Catch ex As Exception
            txtRespuesta.Text &= "Codigo Error: " & Err.Number & vbCrLf & vbCrLf
            txtRespuesta.Text &= "Descripcion Error: " & ex.Message & vbCrLf & vbCrLf
            txtRespuesta.Text &= "Fuente Error: " & ex.TargetSite.ReflectedType.FullName & vbCrLf & vbCrLf
            txtRespuesta.Text &= "StackTrace Error: " & ex.StackTrace & vbCrLf & vbCrLf
            txtRespuesta.Text &= "Método Error: " & ex.TargetSite.Name & vbCrLf & vbCrLf
        End Try
        ' Se devuelve la respuesta
        Return strMensaje
    End Function

    Private Function IncorporarFirma(ByVal firma As String, ByVal mensaje As String) As String
        Dim strFirmado As String = ""
        Dim xmlConsultaFirmada As System.Xml.XmlNode
        Try
            'Se carga el XML con el mensaje. para Trabajar con el
            Dim datosConsulta As New System.Xml.XmlDocument
            datosConsulta.LoadXml(mensaje)

            ' Si el mensaje SOAP no tiene Cabecera, se crea
            If ExtraerNodo("http://schemas.xmlsoap.org/soap/envelope/", "Header", datosConsulta.DocumentElement) Is Nothing Then
                ' The Header is placed before the Body. GenerarMensajeSOAP always writes an empty
                ' Header, so this branch runs only for envelopes built some other way.
                datosConsulta.DocumentElement.InsertBefore(CrearElemento(datosConsulta, "Header", "http://schemas.xmlsoap.org/soap/envelope/", ""), ExtraerNodo("http://schemas.xmlsoap.org/soap/envelope/", "Body", datosConsulta.DocumentElement))
            End If
            ' Se extrae el nodo de cabecera y se incorpora la firma dentro del mismo
            xmlConsultaFirmada = ExtraerNodo("http://schemas.xmlsoap.org/soap/envelope/", "Header", datosConsulta.DocumentElement)
            ' The signature markup is appended after any existing header children and reparsed
            ' through InnerXml. Markup that does not parse throws, and the catch returns an empty
            ' string.
            xmlConsultaFirmada.InnerXml = xmlConsultaFirmada.InnerXml & firma
            strFirmado = datosConsulta.OuterXml
        Catch ex As Exception
            txtRespuesta.Text &= "Codigo Error: " & Err.Number & vbCrLf & vbCrLf
            txtRespuesta.Text &= "Descripcion Error: " & ex.Message & vbCrLf & vbCrLf
            txtRespuesta.Text &= "Fuente Error: " & ex.TargetSite.ReflectedType.FullName & vbCrLf & vbCrLf
            txtRespuesta.Text &= "StackTrace Error: " & ex.StackTrace & vbCrLf & vbCrLf
            txtRespuesta.Text &= "Método Error: " & ex.TargetSite.Name & vbCrLf & vbCrLf
        End Try
        Return strFirmado
    End Function

    Private Function IncorporarBody(ByVal strXml As String, ByVal mensaje As String) As String
        Dim strFirmado As String = ""
        Dim xmlConsultaFirmada As System.Xml.XmlNode
        Try
            'Se carga el XML con el mensaje. para Trabajar con el
            Dim datosConsulta As New System.Xml.XmlDocument
            datosConsulta.LoadXml(mensaje)

            ' Se extrae el nodo del cuerpo y se incorporan dentro del mismo los datos de la consulta
            xmlConsultaFirmada = ExtraerNodo("http://schemas.xmlsoap.org/soap/envelope/", "Body", datosConsulta.DocumentElement)
            ' Setting InnerXml replaces only the Body's children, so the Id='MsgBody' attribute
            ' targeted by the signature reference stays. strXml must be a well-formed fragment, or
            ' the setter throws and an empty string is returned.
            xmlConsultaFirmada.InnerXml = xmlConsultaFirmada.InnerXml & "<ConsultaBI_In xmlns='http://www.catastro.meh.es/'>" & strXml & "</ConsultaBI_In>"
            strFirmado = datosConsulta.OuterXml
        Catch ex As Exception
            txtRespuesta.Text &= "Codigo Error: " & Err.Number & vbCrLf & vbCrLf
            txtRespuesta.Text &= "Descripcion Error: " & ex.Message & vbCrLf & vbCrLf
            txtRespuesta.Text &= "Fuente Error: " & ex.TargetSite.ReflectedType.FullName & vbCrLf & vbCrLf
            txtRespuesta.Text &= "StackTrace Error: " & ex.StackTrace & vbCrLf & vbCrLf
            txtRespuesta.Text &= "Método Error: " & ex.TargetSite.Name & vbCrLf & vbCrLf
        End Try
        Return strFirmado
    End Function

    ''' <summary>
    ''' Depth-first in document order, and the first match wins. The prefix is ignored: only
    ''' namespace URI and local name count. Returns Nothing when no node matches.
    ''' </summary>
    Private Function ExtraerNodo(ByVal sNameSpace As String, ByVal LocalName As String, ByVal nodo As System.Xml.XmlNode) As System.Xml.XmlNode
        Dim nodoRetorno As System.Xml.XmlNode = Nothing
        Dim Subnodo As System.Xml.XmlNode
        Try
            ' Se comprueba si es el nodo que se busca
            If sNameSpace = nodo.NamespaceURI And LocalName = nodo.LocalName Then
                ' Se devuelve el nodo
                nodoRetorno = nodo
            Else ' Si no es el nodo buscado, se comprueba si tiene subnodos
                For Each Subnodo In nodo.ChildNodes
                    ' Si existe el nodo en un subnodo, lo recupera y acaba.
                    nodoRetorno = ExtraerNodo(sNameSpace, LocalName, Subnodo)
                    If Not nodoRetorno Is Nothing Then Exit For
                Next
            End If
        Catch ex As Exception
            txtRespuesta.Text &= "Codigo Error: " & Err.Number & vbCrLf & vbCrLf
            txtRespuesta.Text &= "Descripcion Error: " & ex.Message & vbCrLf & vbCrLf
            txtRespuesta.Text &= "Fuente Error: " & ex.TargetSite.ReflectedType.FullName & vbCrLf & vbCrLf
            txtRespuesta.Text &= "StackTrace Error: " & ex.StackTrace & vbCrLf & vbCrLf
            txtRespuesta.Text &= "Método Error: " & ex.TargetSite.Name & vbCrLf & vbCrLf
        End Try
        Return nodoRetorno
    End Function

    ''' <summary>
    ''' The prefix comes from the document's second top-level node. That node is the envelope only
    ''' when an XML declaration comes first, as in the text built by GenerarMensajeSOAP. Without a
    ''' declaration the call fails into the catch and Nothing is returned.
    ''' </summary>
    Private Function CrearElemento(ByVal documentoxml As System.Xml.XmlDocument, ByVal nombreelemento As String, ByVal uri As String, ByVal texto As String) As System.Xml.XmlElement
        Dim elemento As System.Xml.XmlElement = Nothing
        Try
            'Se crea el nodo
            elemento = documentoxml.CreateElement(documentoxml.FirstChild.NextSibling.Prefix, nombreelemento, uri)
            'Se completa con el texto pasado por parámetros
            elemento.InnerText = texto
        Catch ex As Exception
            txtRespuesta.Text &= "Codigo Error: " & Err.Number & vbCrLf & vbCrLf
            txtRespuesta.Text &= "Descripcion Error: " & ex.Message & vbCrLf & vbCrLf
            txtRespuesta.Text &= "Fuente Error: " & ex.TargetSite.ReflectedType.FullName & vbCrLf & vbCrLf
            txtRespuesta.Text &= "StackTrace Error: " & ex.StackTrace & vbCrLf & vbCrLf
            txtRespuesta.Text &= "Método Error: " & ex.TargetSite.Name & vbCrLf & vbCrLf
        End Try
        'Se retorna el elemento creado en el documento pasado por parámetro
        Return elemento
    End Function

    ' Crea mensaje SoapEnvelope válido para realizar la llamada
    Private Function GenerarMensajeSOAP() As System.Xml.XmlDocument
        Dim strXml As String
        Dim xmlCustomerDocument As System.Xml.XmlDocument = Nothing

        Try
            strXml = "<?xml version='1.0' encoding='utf-8'?>" & _
                    "<soap:Envelope xmlns:soap='http://schemas.xmlsoap.org/soap/envelope/' xmlns:xsi='http://www.w3.org/2001/XMLSchema-instance' xmlns:xsd='http://www.w3.org/2001/XMLSchema'>" & _
                    "<soap:Header>" & _
                    "</soap:Header>" & _
                    "<soap:Body Id='MsgBody'>" & _
                    "</soap:Body>" & _
                    "</soap:Envelope>"

            xmlCustomerDocument = New System.Xml.XmlDocument
            xmlCustomerDocument.LoadXml(strXml)

        Catch ex As Exception
            txtRespuesta.Text &= "Codigo Error: " & Err.Number & vbCrLf & vbCrLf
            txtRespuesta.Text &= "Descripcion Error: " & ex.Message & vbCrLf & vbCrLf
            txtRespuesta.Text &= "Fuente Error: " & ex.TargetSite.ReflectedType.FullName & vbCrLf & vbCrLf
            txtRespuesta.Text &= "StackTrace Error: " & ex.StackTrace & vbCrLf & vbCrLf
            txtRespuesta.Text &= "Método Error: " & ex.TargetSite.Name & vbCrLf & vbCrLf
        End Try

        Return xmlCustomerDocument
    End Function

    ' Manejadores de eventos de la pantalla
    Private Sub rblBusquedaNIF_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rblBusquedaNIF.CheckedChanged
        Try
            If rblBusquedaNIF.Checked = True Then
                Me.rblBusquedaRC.Checked = False
                Me.rbBienRC.Checked = False
                Me.rbBienPolPar.Checked = False
                Me.txtNif.ReadOnly = False
                Me.txtNif.Enabled = True
                Me.txtRC.Enabled = False
                Me.txtProvinciaINE.Enabled = False
                Me.txtMunicipioINE.Enabled = False
                Me.txtPoligono.Enabled = False
                Me.txtParcela.Enabled = False
                Me.txtRC.ReadOnly = True
                Me.txtProvinciaINE.ReadOnly = True
                Me.txtMunicipioINE.ReadOnly = True
                Me.txtPoligono.ReadOnly = True
                Me.txtParcela.ReadOnly = True
            End If
        Catch ex As Exception
            txtRespuesta.Text &= "Codigo Error: " & Err.Number & vbCrLf & vbCrLf
            txtRespuesta.Text &= "Descripcion Error: " & ex.Message & vbCrLf & vbCrLf
            txtRespuesta.Text &= "Fuente Error: " & ex.TargetSite.ReflectedType.FullName & vbCrLf & vbCrLf
            txtRespuesta.Text &= "StackTrace Error: " & ex.StackTrace & vbCrLf & vbCrLf
            txtRespuesta.Text &= "Método Error: " & ex.TargetSite.Name & vbCrLf & vbCrLf
        End Try
    End Sub

    Private Sub rblBusquedaRC_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rblBusquedaRC.CheckedChanged
        Try
            If rblBusquedaRC.Checked = True Then
                Me.txtNif.Enabled = False
                Me.txtNif.ReadOnly = True
                Me.rblBusquedaNIF.Checked = False
                Me.rbBienRC.Checked = False
                Me.txtRC.Enabled = False
                Me.txtRC.ReadOnly = True
                Me.rbBienPolPar.Checked = False
                Me.txtProvinciaINE.Enabled = False
                Me.txtMunicipioINE.Enabled = False
                Me.txtPoligono.Enabled = False
                Me.txtParcela.Enabled = False
                Me.txtProvinciaINE.ReadOnly = True
                Me.txtMunicipioINE.ReadOnly = True
                Me.txtPoligono.ReadOnly = True
                Me.txtParcela.ReadOnly = True
            End If
        Catch ex As Exception
            txtRespuesta.Text &= "Codigo Error: " & Err.Number & vbCrLf & vbCrLf
            txtRespuesta.Text &= "Descripcion Error: " & ex.Message & vbCrLf & vbCrLf
            txtRespuesta.Text &= "Fuente Error: " & ex.TargetSite.ReflectedType.FullName & vbCrLf & vbCrLf
            txtRespuesta.Text &= "StackTrace Error: " & ex.StackTrace & vbCrLf & vbCrLf
            txtRespuesta.Text &= "Método Error: " & ex.TargetSite.Name & vbCrLf & vbCrLf
        End Try
    End Sub

    ''' <summary>
    ''' Runs on both check and uncheck, so the NIF box ends disabled either way.
    ''' </summary>
    Private Sub rbBienRC_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbBienRC.CheckedChanged
        Try
            Me.txtNif.Enabled = False
            Me.txtNif.ReadOnly = True
            If rbBienRC.Checked = True Then
                Me.txtRC.Enabled = True
                Me.txtRC.ReadOnly = False
                Me.rbBienPolPar.Checked = False
                Me.rblBusquedaNIF.Checked = False
                Me.txtProvinciaINE.Enabled = False
                Me.txtMunicipioINE.Enabled = False
                Me.txtPoligono.Enabled = False
                Me.txtParcela.Enabled = False
                Me.txtProvinciaINE.ReadOnly = True
                Me.txtMunicipioINE.ReadOnly = True
                Me.txtPoligono.ReadOnly = True
                Me.txtParcela.ReadOnly = True
            End If
        Catch ex As Exception
            txtRespuesta.Text &= "Codigo Error: " & Err.Number & vbCrLf & vbCrLf
            txtRespuesta.Text &= "Descripcion Error: " & ex.Message & vbCrLf & vbCrLf
            txtRespuesta.Text &= "Fuente Error: " & ex.TargetSite.ReflectedType.FullName & vbCrLf & vbCrLf
            txtRespuesta.Text &= "StackTrace Error: " & ex.StackTrace & vbCrLf & vbCrLf
            txtRespuesta.Text &= "Método Error: " & ex.TargetSite.Name & vbCrLf & vbCrLf
        End Try
    End Sub

    Private Sub rbBienPolPar_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbBienPolPar.CheckedChanged
        Try
            Me.txtNif.Enabled = False
            Me.txtNif.ReadOnly = True
            If rbBienPolPar.Checked = True Then
                Me.txtRC.Enabled = False
                Me.txtRC.ReadOnly = True
                Me.rbBienRC.Checked = False
                Me.rblBusquedaNIF.Checked = False
                Me.txtProvinciaINE.Enabled = True
                Me.txtMunicipioINE.Enabled = True
                Me.txtPoligono.Enabled = True
                Me.txtParcela.Enabled = True
                Me.txtProvinciaINE.ReadOnly = False
                Me.txtMunicipioINE.ReadOnly = False
                Me.txtPoligono.ReadOnly = False
                Me.txtParcela.ReadOnly = False
            End If
        Catch ex As Exception
            txtRespuesta.Text &= "Codigo Error: " & Err.Number & vbCrLf & vbCrLf
            txtRespuesta.Text &= "Descripcion Error: " & ex.Message & vbCrLf & vbCrLf
            txtRespuesta.Text &= "Fuente Error: " & ex.TargetSite.ReflectedType.FullName & vbCrLf & vbCrLf
            txtRespuesta.Text &= "StackTrace Error: " & ex.StackTrace & vbCrLf & vbCrLf
            txtRespuesta.Text &= "Método Error: " & ex.TargetSite.Name & vbCrLf & vbCrLf
        End Try
    End Sub

    ''' <summary>
    ''' Example: "123a" becomes "00000123A". MaxLength 9 means the padding never has to cut
    ''' anything.
    ''' </summary>
    Private Sub txtNifSolicitante_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNifSolicitante.LostFocus
        Try
            If Me.txtNifSolicitante.Text.Trim <> "" Then
                Me.txtNifSolicitante.Text = Me.txtNifSolicitante.Text.ToUpper.PadLeft(9, "0"c)
            End If
        Catch ex As Exception
            txtRespuesta.Text &= "Codigo Error: " & Err.Number & vbCrLf & vbCrLf
            txtRespuesta.Text &= "Descripcion Error: " & ex.Message & vbCrLf & vbCrLf
            txtRespuesta.Text &= "Fuente Error: " & ex.TargetSite.ReflectedType.FullName & vbCrLf & vbCrLf
            txtRespuesta.Text &= "StackTrace Error: " & ex.StackTrace & vbCrLf & vbCrLf
            txtRespuesta.Text &= "Método Error: " & ex.TargetSite.Name & vbCrLf & vbCrLf
        End Try

    End Sub

    ''' <summary>
    ''' Same rule as the requester NIF: "123a" becomes "00000123A".
    ''' </summary>
    Private Sub txtNif_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNif.LostFocus
        Try
            If Me.txtNif.Text.Trim <> "" Then
                Me.txtNif.Text = Me.txtNif.Text.ToUpper.PadLeft(9, "0"c)
            End If
        Catch ex As Exception
            txtRespuesta.Text &= "Codigo Error: " & Err.Number & vbCrLf & vbCrLf
            txtRespuesta.Text &= "Descripcion Error: " & ex.Message & vbCrLf & vbCrLf
            txtRespuesta.Text &= "Fuente Error: " & ex.TargetSite.ReflectedType.FullName & vbCrLf & vbCrLf
            txtRespuesta.Text &= "StackTrace Error: " & ex.StackTrace & vbCrLf & vbCrLf
            txtRespuesta.Text &= "Método Error: " & ex.TargetSite.Name & vbCrLf & vbCrLf
        End Try
    End Sub

    ''' <summary>
    ''' RellenarDatosEntrada uppercases again, so the purpose is sent in uppercase even if this
    ''' handler never runs.
    ''' </summary>
    Private Sub txtFinalidad_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFinalidad.LostFocus
        Try
            If Me.txtFinalidad.Text.Trim <> "" Then
                Me.txtFinalidad.Text = Me.txtFinalidad.Text.ToUpper
            End If
        Catch ex As Exception
            txtRespuesta.Text &= "Codigo Error: " & Err.Number & vbCrLf & vbCrLf
            txtRespuesta.Text &= "Descripcion Error: " & ex.Message & vbCrLf & vbCrLf
            txtRespuesta.Text &= "Fuente Error: " & ex.TargetSite.ReflectedType.FullName & vbCrLf & vbCrLf
            txtRespuesta.Text &= "StackTrace Error: " & ex.StackTrace & vbCrLf & vbCrLf
            txtRespuesta.Text &= "Método Error: " & ex.TargetSite.Name & vbCrLf & vbCrLf
        End Try
    End Sub

    ''' <summary>
    ''' Example: "7" becomes "07".
    ''' </summary>
    Private Sub txtProvinciaINE_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtProvinciaINE.LostFocus
        Try
            If Me.txtProvinciaINE.Text.Trim <> "" Then
                Me.txtProvinciaINE.Text = Me.txtProvinciaINE.Text.PadLeft(2, "0"c)
            End If
        Catch ex As Exception
            txtRespuesta.Text &= "Codigo Error: " & Err.Number & vbCrLf & vbCrLf
            txtRespuesta.Text &= "Descripcion Error: " & ex.Message & vbCrLf & vbCrLf
            txtRespuesta.Text &= "Fuente Error: " & ex.TargetSite.ReflectedType.FullName & vbCrLf & vbCrLf
            txtRespuesta.Text &= "StackTrace Error: " & ex.StackTrace & vbCrLf & vbCrLf
            txtRespuesta.Text &= "Método Error: " & ex.TargetSite.Name & vbCrLf & vbCrLf
        End Try
    End Sub

    ''' <summary>
    ''' Example: "5" becomes "005".
    ''' </summary>
    Private Sub txtMunicipioINE_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMunicipioINE.LostFocus
        Try
            If Me.txtMunicipioINE.Text.Trim <> "" Then
                Me.txtMunicipioINE.Text = Me.txtMunicipioINE.Text.PadLeft(3, "0"c)
            End If
        Catch ex As Exception
            txtRespuesta.Text &= "Codigo Error: " & Err.Number & vbCrLf & vbCrLf
            txtRespuesta.Text &= "Descripcion Error: " & ex.Message & vbCrLf & vbCrLf
            txtRespuesta.Text &= "Fuente Error: " & ex.TargetSite.ReflectedType.FullName & vbCrLf & vbCrLf
            txtRespuesta.Text &= "StackTrace Error: " & ex.StackTrace & vbCrLf & vbCrLf
            txtRespuesta.Text &= "Método Error: " & ex.TargetSite.Name & vbCrLf & vbCrLf
        End Try
    End Sub

    ''' <summary>
    ''' Example: "12" becomes "012".
    ''' </summary>
    Private Sub txtPoligono_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPoligono.LostFocus
        Try
            If Me.txtPoligono.Text.Trim <> "" Then
                Me.txtPoligono.Text = Me.txtPoligono.Text.PadLeft(3, "0"c)
            End If
        Catch ex As Exception
            txtRespuesta.Text &= "Codigo Error: " & Err.Number & vbCrLf & vbCrLf
            txtRespuesta.Text &= "Descripcion Error: " & ex.Message & vbCrLf & vbCrLf
            txtRespuesta.Text &= "Fuente Error: " & ex.TargetSite.ReflectedType.FullName & vbCrLf & vbCrLf
            txtRespuesta.Text &= "StackTrace Error: " & ex.StackTrace & vbCrLf & vbCrLf
            txtRespuesta.Text &= "Método Error: " & ex.TargetSite.Name & vbCrLf & vbCrLf
        End Try
    End Sub

    ''' <summary>
    ''' Example: "12" becomes "00012".
    ''' </summary>
    Private Sub txtParcela_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtParcela.LostFocus
        Try
            If Me.txtParcela.Text.Trim <> "" Then
                Me.txtParcela.Text = Me.txtParcela.Text.PadLeft(5, "0"c)
            End If
        Catch ex As Exception
            txtRespuesta.Text &= "Codigo Error: " & Err.Number & vbCrLf & vbCrLf
            txtRespuesta.Text &= "Descripcion Error: " & ex.Message & vbCrLf & vbCrLf
            txtRespuesta.Text &= "Fuente Error: " & ex.TargetSite.ReflectedType.FullName & vbCrLf & vbCrLf
            txtRespuesta.Text &= "StackTrace Error: " & ex.StackTrace & vbCrLf & vbCrLf
            txtRespuesta.Text &= "Método Error: " & ex.TargetSite.Name & vbCrLf & vbCrLf
        End Try
    End Sub

    ''' <summary>
    ''' RellenarDatosEntrada does not uppercase the reference, so this handler is the only place
    ''' that happens.
    ''' </summary>
    Private Sub txtRC_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRC.LostFocus
        Try
            If Me.txtRC.Text.Trim <> "" Then
                Me.txtRC.Text = Me.txtRC.Text.ToUpper
            End If
        Catch ex As Exception
            txtRespuesta.Text &= "Codigo Error: " & Err.Number & vbCrLf & vbCrLf
            txtRespuesta.Text &= "Descripcion Error: " & ex.Message & vbCrLf & vbCrLf
            txtRespuesta.Text &= "Fuente Error: " & ex.TargetSite.ReflectedType.FullName & vbCrLf & vbCrLf
            txtRespuesta.Text &= "StackTrace Error: " & ex.StackTrace & vbCrLf & vbCrLf
            txtRespuesta.Text &= "Método Error: " & ex.TargetSite.Name & vbCrLf & vbCrLf
        End Try
    End Sub

End Class
