''' <summary>
''' Opens the program's window and works it through its own controls, as a user does.
''' </summary>
Friend Module Ventana

    Friend Const Certificado As String = "CN=Prueba, O=Pruebas"

    Friend Function Abrir() As Consulta
        Dim formulario As New Consulta
        formulario.Show()
        Application.DoEvents()
        Return formulario
    End Function

    Friend Function Control(Of T As Control)(ByVal formulario As Consulta, ByVal nombre As String) As T
        Return CType(formulario.Controls.Find(nombre, True)(0), T)
    End Function

    ''' <summary>
    ''' Types into a box, then moves the focus on, so its LostFocus handler runs.
    ''' </summary>
    Friend Sub Escribir(ByVal formulario As Consulta, ByVal nombre As String, ByVal texto As String)
        Dim caja As TextBox = Control(Of TextBox)(formulario, nombre)
        caja.Focus()
        caja.Text = texto
        Control(Of Button)(formulario, "btnObtenerConsulta").Focus()
        Application.DoEvents()
    End Sub

    Friend Sub Elegir(ByVal formulario As Consulta, ByVal nombre As String)
        Control(Of RadioButton)(formulario, nombre).PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' A SOAP envelope like the one the program builds, with this content in its Body.
    ''' </summary>
    Friend Function Sobre(ByVal cuerpo As String) As String
        Return "<?xml version='1.0' encoding='utf-8'?><soap:Envelope xmlns:soap='http://schemas.xmlsoap.org/soap/envelope/'><soap:Header></soap:Header><soap:Body Id='MsgBody'>" & cuerpo & "</soap:Body></soap:Envelope>"
    End Function

End Module
