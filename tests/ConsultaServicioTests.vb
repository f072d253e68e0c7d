''' <summary>
''' "Obtener Consulta" against the service stand-in, which App.config points the proxy at.
''' </summary>
Public Class ConsultaServicioTests

    ' The stand-in listens at the address that App.config gives the proxy.
    Shared Sub New()
        ' The service's Main loops forever on GetContext, so it runs on a background thread, which
        ' cannot keep the test process alive. The shared constructor runs once, so every test in
        ' this class talks to the one listener on the port passed as args(0).
        Dim servicio As New Threading.Thread(Sub() Global.OVCConsulta.Servicio.Main({"18765"})) With {.IsBackground = True}
        servicio.Start()
        ' Start runs on the other thread, so the one-second pause gives the listener time to open
        ' before the first test sends a request.
        Threading.Thread.Sleep(1000)
    End Sub

    ''' <summary>
    ''' Fills the purpose, picks the test certificate unless told not to, clicks "Obtener Consulta"
    ''' and returns what the reply box shows.
    ''' </summary>
    Private Function Consultar(ByVal formulario As Consulta, ByVal finalidad As String, Optional ByVal firmar As Boolean = True) As String
        ' When firmar is False no certificate is chosen, and Firmar then returns the message
        ' unsigned, as Firmar_FirmaElCuerpoSoloConCertificadoElegido shows.
        If firmar Then Control(Of ComboBox)(formulario, "DDListCertifi").SelectedItem = Certificado
        Escribir(formulario, "txtFinalidad", finalidad)
        ' The reply box is read as soon as PerformClick returns, so these tests depend on the
        ' click handler having filled txtRespuesta by then.
        Control(Of Button)(formulario, "btnObtenerConsulta").PerformClick()
        Return Control(Of TextBox)(formulario, "txtRespuesta").Text
    End Function

    ''' <summary>
    ''' Reads back the Salida.xml whose path the reply box gives, and lists the addresses in it.
    ''' </summary>
    Private Function Direcciones(ByVal respuesta As String) As String()
        ' On success the reply box holds this notice followed by the saved file's path.
        ' Substring(Aviso.Length) strips the notice and leaves only the path.
        Const Aviso As String = "Fichero de respuesta generado. Está en "
        ' A refused call fails here, with the reply text shown, before anything tries to open it
        ' as a path.
        Assert.StartsWith(Aviso, respuesta)
        Dim informe As Catastro.PropertyReport
        Using fichero As New IO.FileStream(respuesta.Substring(Aviso.Length), IO.FileMode.Open)
            informe = CType(New Serialization.XmlSerializer(GetType(Catastro.PropertyReport)).Deserialize(fichero), Catastro.PropertyReport)
        End Using
        ' The addresses come back in report order, and the service adds matches in the order of
        ' inmuebles.txt, so the callers' Assert.Equal compares ordered arrays. A report with no
        ' matches carries des instead of lbics.
        Return (From bien As Catastro.bicec In informe.lbics.Items Select bien.PropertyBase.LocationDescription).ToArray()
    End Function

    <Fact>
    Public Sub ConsultaPorNif_GuardaLosBienesDelTitular()
        Using formulario As Consulta = Abrir()
            ' The lowercase NIF is upper-cased and padded when the box loses focus, before the
            ' request is built.
            Escribir(formulario, "txtNif", "87654321x")
            Assert.Equal({"PZ CATALUNYA 2, BARCELONA", "CL MAYOR 3, MADRID"}, Direcciones(Consultar(formulario, "estudio")))
        End Using
    End Sub

    <Fact>
    Public Sub ConsultaPorReferenciaCatastral_GuardaElBienDeEsaReferencia()
        Using formulario As Consulta = Abrir()
            Elegir(formulario, "rbBienRC")
            ' The service splits the 20 characters 7/7/4/1/1: 2807901, VK4720N, 0002, E and F once
            ' upper-cased.
            Escribir(formulario, "txtRC", "2807901vk4720n0002ef")
            Assert.Equal({"CL MAYOR 3, MADRID"}, Direcciones(Consultar(formulario, "estudio")))
        End Using
    End Sub

    <Fact>
    Public Sub ConsultaPorPoligonoYParcela_GuardaElBienDeEsaParcela()
        Using formulario As Consulta = Abrir()
            Elegir(formulario, "rbBienPolPar")
            ' The service compares province, municipality and polygon as exact strings, so the
            ' form's zero-padding matters: "79" becomes "079" and "1" becomes "001".
            Escribir(formulario, "txtProvinciaINE", "28")
            Escribir(formulario, "txtMunicipioINE", "79")
            Escribir(formulario, "txtPoligono", "1")
            Escribir(formulario, "txtParcela", "15")
            Assert.Equal({"CL MAYOR 3, MADRID"}, Direcciones(Consultar(formulario, "estudio")))
        End Using
    End Sub

    <Fact>
    Public Sub ConsultaRechazada_ElRechazoSaleEnLaRespuesta()
        Using formulario As Consulta = Abrir()
            Escribir(formulario, "txtNif", "12345678z")
            ' With no certificate chosen the message goes out unsigned, and the service's fault
            ' text ends up in the reply box.
            Assert.Contains("El mensaje no está firmado.", Consultar(formulario, "estudio", firmar:=False))
            ' This call chooses the certificate, so the signature check passes and the empty
            ' purpose is what the service refuses.
            Assert.Contains("La finalidad de la consulta es obligatoria.", Consultar(formulario, ""))
        End Using
    End Sub

    <Fact>
    Public Sub ObtenerConsultaAsincrona_DevuelveElInforme()
        Using formulario As Consulta = Abrir()
            Control(Of ComboBox)(formulario, "DDListCertifi").SelectedItem = Certificado
            Dim firmado As New XmlDocument
            ' The service reads ovc_consulta_datos_in under ConsultaBI_In in the signed envelope's
            ' Body, so the request is built here by hand and signed through the window's own
            ' Firmar.
            firmado.LoadXml(formulario.Firmar(Sobre("<ConsultaBI_In xmlns='http://www.catastro.meh.es/'><ovc_consulta_datos_in><solicitante><finalidad>ESTUDIO</finalidad></solicitante><lden><den><idp_in><nif>12345678Z</nif></idp_in></den></lden></ovc_consulta_datos_in></ConsultaBI_In>")))
            Dim proxy As New OVCConsulta.OVCConsulta
            ' BeginObtenerConsulta returns at once. Polling IsCompleted while pumping messages
            ' keeps the window responsive until the reply arrives.
            Dim llamada As IAsyncResult = proxy.BeginObtenerConsulta(firmado, Nothing, Nothing)
            ' The window keeps answering while the call runs, as it does in the program.
            Do Until llamada.IsCompleted
                Application.DoEvents()
            Loop
            Dim informe As XmlNode = proxy.EndObtenerConsulta(llamada)
            ' The element returned is the serialized PropertyReport, whose root is named prueba.
            Assert.Equal("prueba", informe.LocalName)
            ' local-name() finds the bicec elements whatever namespace the serializer put them in.
            Assert.Equal(2, informe.SelectNodes("//*[local-name()='bicec']").Count)
        End Using
    End Sub

End Class
