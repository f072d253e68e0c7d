Imports System.Security.Cryptography.Xml

''' <summary>
''' These tests exercise the window alone; only the certificate store is involved, and no request
''' reaches the service.
''' </summary>
Public Class ConsultaTests

    <Fact>
    Public Sub Inicio_ListaLosCertificadosPersonalesYBuscaPorNif()
        Using formulario As Consulta = Abrir()
            ' Items are matched by the subject text in Certificado, so this passes only when that
            ' certificate is in the store the window lists.
            Assert.True(Control(Of ComboBox)(formulario, "DDListCertifi").Items.Contains(Certificado))
            Assert.True(Control(Of RadioButton)(formulario, "rblBusquedaNIF").Checked)
            Assert.True(Control(Of TextBox)(formulario, "txtNif").Enabled)
            Assert.False(Control(Of TextBox)(formulario, "txtRC").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub ModoDeBusqueda_HabilitaSoloSusCampos()
        Using formulario As Consulta = Abrir()
            ' A box counts as usable only if it is Enabled and not ReadOnly. Names are joined in
            ' this fixed order, which the expected strings follow.
            Dim habilitados = Function() String.Join(",", From nombre In {"txtNif", "txtRC", "txtProvinciaINE", "txtMunicipioINE", "txtPoligono", "txtParcela"}
                                                          Where Control(Of TextBox)(formulario, nombre).Enabled AndAlso Not Control(Of TextBox)(formulario, nombre).ReadOnly)
            Elegir(formulario, "rbBienPolPar")
            Assert.Equal("txtProvinciaINE,txtMunicipioINE,txtPoligono,txtParcela", habilitados())
            Elegir(formulario, "rbBienRC")
            Assert.Equal("txtRC", habilitados())
            ' The two property modes exclude each other.
            Assert.False(Control(Of RadioButton)(formulario, "rbBienPolPar").Checked)
            Elegir(formulario, "rblBusquedaRC")
            ' With only rblBusquedaRC chosen, no box is usable until a property mode is picked;
            ' picking rbBienRC then checks rblBusquedaRC again.
            Assert.Equal("", habilitados())
            Elegir(formulario, "rbBienRC")
            Assert.True(Control(Of RadioButton)(formulario, "rblBusquedaRC").Checked)
            Elegir(formulario, "rblBusquedaNIF")
            Assert.Equal("txtNif", habilitados())
        End Using
    End Sub

    <Fact>
    Public Sub AlSalirDeUnCampo_SeRellenaYPasaAMayusculas()
        Using formulario As Consulta = Abrir()
            Escribir(formulario, "txtNifSolicitante", "123a")
            Escribir(formulario, "txtFinalidad", "estudio")
            Escribir(formulario, "txtNif", "45b")
            Elegir(formulario, "rbBienPolPar")
            Escribir(formulario, "txtProvinciaINE", "7")
            Escribir(formulario, "txtMunicipioINE", "5")
            Escribir(formulario, "txtPoligono", "12")
            Escribir(formulario, "txtParcela", "")
            Elegir(formulario, "rbBienRC")
            Escribir(formulario, "txtRC", "2807901vk4720n")
            Dim valores = From nombre In {"txtNifSolicitante", "txtFinalidad", "txtNif", "txtProvinciaINE", "txtMunicipioINE", "txtPoligono", "txtParcela", "txtRC"}
                          Select Control(Of TextBox)(formulario, nombre).Text
            ' Leaving a box pads and upper-cases it: a NIF is padded with zeros to nine characters
            ' ("123a" to "00000123A"), the province to two digits, and the municipality and
            ' polygon to three. An empty parcel stays empty, and the RC is only upper-cased.
            Assert.Equal({"00000123A", "ESTUDIO", "00000045B", "07", "005", "012", "", "2807901VK4720N"}, valores)
        End Using
    End Sub

    <Fact>
    Public Sub Firmar_FirmaElCuerpoSoloConCertificadoElegido()
        Using formulario As Consulta = Abrir()
            Dim mensaje As String = Sobre("<dato>1</dato>")
            ' With no certificate chosen, Firmar returns the message unchanged.
            Assert.Equal(mensaje, formulario.Firmar(mensaje))

            Control(Of ComboBox)(formulario, "DDListCertifi").SelectedItem = Certificado
            ' Whitespace is kept on load, as the service does, so the document stays the same as
            ' the one that was signed.
            Dim firmado As New XmlDocument With {.PreserveWhitespace = True}
            firmado.LoadXml(formulario.Firmar(mensaje))
            Dim verifica = Function()
                               Dim firma As New SignedXml(firmado)
                               ' CheckSignature with no key argument uses the key carried in the
                               ' signature's KeyInfo.
                               firma.LoadXml(CType(firmado.GetElementsByTagName("Signature", SignedXml.XmlDsigNamespaceUrl)(0), XmlElement))
                               Return firma.CheckSignature()
                           End Function
            Assert.True(verifica())
            ' Changing the body text after signing must break verification, which shows that the
            ' Body is covered by the signature's reference.
            firmado.GetElementsByTagName("dato")(0).InnerText = "2"
            Assert.False(verifica())
        End Using
    End Sub

End Class
