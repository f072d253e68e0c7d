Partial Class Consulta
    Inherits System.Windows.Forms.Form

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    ' El diseñador de Windows Forms requiere este método.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtNifSolicitante = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtFinalidad = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.rblBusquedaNIF = New System.Windows.Forms.RadioButton
        Me.txtNif = New System.Windows.Forms.TextBox
        Me.rblBusquedaRC = New System.Windows.Forms.RadioButton
        Me.rbBienRC = New System.Windows.Forms.RadioButton
        Me.rbBienPolPar = New System.Windows.Forms.RadioButton
        Me.pnlBien = New System.Windows.Forms.Panel
        Me.txtRC = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtProvinciaINE = New System.Windows.Forms.TextBox
        Me.txtMunicipioINE = New System.Windows.Forms.TextBox
        Me.txtPoligono = New System.Windows.Forms.TextBox
        Me.txtParcela = New System.Windows.Forms.TextBox
        Me.btnObtenerConsulta = New System.Windows.Forms.Button
        Me.txtRespuesta = New System.Windows.Forms.TextBox
        Me.DDListCertifi = New System.Windows.Forms.ComboBox
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(2, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(16, 72)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(216, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "IDENTIFICACIÓN DEL SOLICITANTE"
        '
        'txtNifSolicitante
        '
        Me.txtNifSolicitante.Location = New System.Drawing.Point(120, 96)
        Me.txtNifSolicitante.MaxLength = 9
        Me.txtNifSolicitante.Name = "txtNifSolicitante"
        Me.txtNifSolicitante.TabIndex = 2
        Me.txtNifSolicitante.Text = ""
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(16, 96)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 16)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "NIF Solicitante:"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(2, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(16, 136)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(272, 23)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "FINALIDAD DE LA INFORMACIÓN SOLICITADA"
        '
        'txtFinalidad
        '
        Me.txtFinalidad.Location = New System.Drawing.Point(16, 160)
        Me.txtFinalidad.MaxLength = 100
        Me.txtFinalidad.Name = "txtFinalidad"
        Me.txtFinalidad.Size = New System.Drawing.Size(744, 20)
        Me.txtFinalidad.TabIndex = 4
        Me.txtFinalidad.Text = ""
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(2, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(16, 192)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(136, 16)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "BÚSQUEDA DE BIENES"
        '
        'rblBusquedaNIF
        '
        Me.rblBusquedaNIF.Location = New System.Drawing.Point(16, 224)
        Me.rblBusquedaNIF.Name = "rblBusquedaNIF"
        Me.rblBusquedaNIF.Size = New System.Drawing.Size(48, 24)
        Me.rblBusquedaNIF.TabIndex = 6
        Me.rblBusquedaNIF.Text = "NIF"
        '
        'txtNif
        '
        Me.txtNif.Location = New System.Drawing.Point(80, 224)
        Me.txtNif.MaxLength = 9
        Me.txtNif.Name = "txtNif"
        Me.txtNif.TabIndex = 7
        Me.txtNif.Text = ""
        '
        'rblBusquedaRC
        '
        Me.rblBusquedaRC.Location = New System.Drawing.Point(16, 256)
        Me.rblBusquedaRC.Name = "rblBusquedaRC"
        Me.rblBusquedaRC.Size = New System.Drawing.Size(128, 24)
        Me.rblBusquedaRC.TabIndex = 8
        Me.rblBusquedaRC.Text = "Referencia Catastral"
        '
        'pnlBien
        '
        Me.pnlBien.Controls.Add(Me.rbBienPolPar)
        Me.pnlBien.Controls.Add(Me.rbBienRC)
        Me.pnlBien.Location = New System.Drawing.Point(80, 288)
        Me.pnlBien.Name = "pnlBien"
        Me.pnlBien.Size = New System.Drawing.Size(112, 56)
        Me.pnlBien.TabIndex = 9
        '
        'rbBienRC
        '
        Me.rbBienRC.Location = New System.Drawing.Point(0, 0)
        Me.rbBienRC.Name = "rbBienRC"
        Me.rbBienRC.TabIndex = 9
        Me.rbBienRC.Text = "RC:"
        '
        'rbBienPolPar
        '
        Me.rbBienPolPar.Location = New System.Drawing.Point(0, 32)
        Me.rbBienPolPar.Name = "rbBienPolPar"
        Me.rbBienPolPar.Size = New System.Drawing.Size(112, 24)
        Me.rbBienPolPar.TabIndex = 11
        Me.rbBienPolPar.Text = "Poligono/Parcela:"
        '
        'txtRC
        '
        Me.txtRC.Location = New System.Drawing.Point(208, 288)
        Me.txtRC.MaxLength = 20
        Me.txtRC.Name = "txtRC"
        Me.txtRC.Size = New System.Drawing.Size(200, 20)
        Me.txtRC.TabIndex = 10
        Me.txtRC.Text = ""
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(208, 328)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(136, 16)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "Código Provincia INE:"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(208, 352)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(136, 16)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "Código Municipio INE:"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(208, 376)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(104, 16)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "Código Polígono:"
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(208, 400)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(100, 16)
        Me.Label8.TabIndex = 18
        Me.Label8.Text = "Código Parcela: "
        '
        'txtProvinciaINE
        '
        Me.txtProvinciaINE.Location = New System.Drawing.Point(344, 328)
        Me.txtProvinciaINE.MaxLength = 2
        Me.txtProvinciaINE.Name = "txtProvinciaINE"
        Me.txtProvinciaINE.Size = New System.Drawing.Size(40, 20)
        Me.txtProvinciaINE.TabIndex = 13
        Me.txtProvinciaINE.Text = ""
        '
        'txtMunicipioINE
        '
        Me.txtMunicipioINE.Location = New System.Drawing.Point(344, 352)
        Me.txtMunicipioINE.MaxLength = 3
        Me.txtMunicipioINE.Name = "txtMunicipioINE"
        Me.txtMunicipioINE.Size = New System.Drawing.Size(56, 20)
        Me.txtMunicipioINE.TabIndex = 15
        Me.txtMunicipioINE.Text = ""
        '
        'txtPoligono
        '
        Me.txtPoligono.Location = New System.Drawing.Point(344, 376)
        Me.txtPoligono.MaxLength = 3
        Me.txtPoligono.Name = "txtPoligono"
        Me.txtPoligono.Size = New System.Drawing.Size(56, 20)
        Me.txtPoligono.TabIndex = 17
        Me.txtPoligono.Text = ""
        '
        'txtParcela
        '
        Me.txtParcela.Location = New System.Drawing.Point(344, 400)
        Me.txtParcela.MaxLength = 5
        Me.txtParcela.Name = "txtParcela"
        Me.txtParcela.Size = New System.Drawing.Size(88, 20)
        Me.txtParcela.TabIndex = 19
        Me.txtParcela.Text = ""
        '
        'btnObtenerConsulta
        '
        Me.btnObtenerConsulta.BackColor = System.Drawing.Color.Silver
        Me.btnObtenerConsulta.Location = New System.Drawing.Point(320, 432)
        Me.btnObtenerConsulta.Name = "btnObtenerConsulta"
        Me.btnObtenerConsulta.Size = New System.Drawing.Size(128, 32)
        Me.btnObtenerConsulta.TabIndex = 20
        Me.btnObtenerConsulta.Text = "Obtener Consulta"
        '
        'txtRespuesta
        '
        Me.txtRespuesta.AutoSize = False
        Me.txtRespuesta.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.txtRespuesta.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.txtRespuesta.Location = New System.Drawing.Point(16, 480)
        Me.txtRespuesta.Multiline = True
        Me.txtRespuesta.Name = "txtRespuesta"
        Me.txtRespuesta.ReadOnly = True
        Me.txtRespuesta.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtRespuesta.Size = New System.Drawing.Size(744, 184)
        Me.txtRespuesta.TabIndex = 21
        Me.txtRespuesta.Text = ""
        '
        'DDListCertifi
        '
        Me.DDListCertifi.Location = New System.Drawing.Point(24, 24)
        Me.DDListCertifi.Name = "DDListCertifi"
        Me.DDListCertifi.Size = New System.Drawing.Size(736, 21)
        Me.DDListCertifi.TabIndex = 22
        Me.DDListCertifi.Text = "----------Seleccione un certificado----------"
        '
        'Consulta
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.ClientSize = New System.Drawing.Size(776, 677)
        Me.Controls.Add(Me.DDListCertifi)
        Me.Controls.Add(Me.txtRespuesta)
        Me.Controls.Add(Me.txtParcela)
        Me.Controls.Add(Me.txtPoligono)
        Me.Controls.Add(Me.txtMunicipioINE)
        Me.Controls.Add(Me.txtProvinciaINE)
        Me.Controls.Add(Me.txtRC)
        Me.Controls.Add(Me.txtNif)
        Me.Controls.Add(Me.txtFinalidad)
        Me.Controls.Add(Me.txtNifSolicitante)
        Me.Controls.Add(Me.btnObtenerConsulta)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.pnlBien)
        Me.Controls.Add(Me.rblBusquedaRC)
        Me.Controls.Add(Me.rblBusquedaNIF)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "Consulta"
        Me.Text = "Consulta de Datos Catastrales"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtNifSolicitante As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtFinalidad As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtNif As System.Windows.Forms.TextBox
    Friend WithEvents txtRC As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtProvinciaINE As System.Windows.Forms.TextBox
    Friend WithEvents txtMunicipioINE As System.Windows.Forms.TextBox
    Friend WithEvents txtPoligono As System.Windows.Forms.TextBox
    Friend WithEvents txtParcela As System.Windows.Forms.TextBox
    Friend WithEvents txtRespuesta As System.Windows.Forms.TextBox
    Friend WithEvents rblBusquedaNIF As System.Windows.Forms.RadioButton
    Friend WithEvents rblBusquedaRC As System.Windows.Forms.RadioButton
    Friend WithEvents rbBienRC As System.Windows.Forms.RadioButton
    Friend WithEvents rbBienPolPar As System.Windows.Forms.RadioButton
    Friend WithEvents pnlBien As System.Windows.Forms.Panel
    Friend WithEvents DDListCertifi As System.Windows.Forms.ComboBox
    Friend WithEvents btnObtenerConsulta As System.Windows.Forms.Button

End Class
