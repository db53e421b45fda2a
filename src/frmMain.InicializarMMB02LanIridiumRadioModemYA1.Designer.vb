Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart14()

        '
        'chkmmbPCS1800_2
        '
        Me.chkmmbPCS1800_2.Text = "PCS 1800 MHz"
        Me.chkmmbPCS1800_2.UseVisualStyleBackColor = True
        '
        'chkmmbPCS1900_2
        '
        Me.chkmmbPCS1900_2.AutoSize = True
        Me.chkmmbPCS1900_2.Location = New System.Drawing.Point(14, 39)
        Me.chkmmbPCS1900_2.Name = "chkmmbPCS1900_2"
        Me.chkmmbPCS1900_2.Size = New System.Drawing.Size(99, 17)
        Me.chkmmbPCS1900_2.TabIndex = 1
        Me.chkmmbPCS1900_2.Text = "PCS 1900 MHz"
        Me.chkmmbPCS1900_2.UseVisualStyleBackColor = True
        '
        'chkmmbAutobanda2
        '
        Me.chkmmbAutobanda2.AutoSize = True
        Me.chkmmbAutobanda2.Location = New System.Drawing.Point(14, 17)
        Me.chkmmbAutobanda2.Name = "chkmmbAutobanda2"
        Me.chkmmbAutobanda2.Size = New System.Drawing.Size(78, 17)
        Me.chkmmbAutobanda2.TabIndex = 0
        Me.chkmmbAutobanda2.Text = "Autobanda"
        Me.chkmmbAutobanda2.UseVisualStyleBackColor = True
        '
        'lblmmbTipoConexionGRPS2
        '
        Me.lblmmbTipoConexionGRPS2.AutoSize = True
        Me.lblmmbTipoConexionGRPS2.Location = New System.Drawing.Point(266, 22)
        Me.lblmmbTipoConexionGRPS2.Name = "lblmmbTipoConexionGRPS2"
        Me.lblmmbTipoConexionGRPS2.Size = New System.Drawing.Size(81, 13)
        Me.lblmmbTipoConexionGRPS2.TabIndex = 152
        Me.lblmmbTipoConexionGRPS2.Text = "Tipo Conexión :"
        '
        'cmbmmbTipoConexionGRPS2
        '
        Me.cmbmmbTipoConexionGRPS2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbmmbTipoConexionGRPS2.FormattingEnabled = True
        Me.cmbmmbTipoConexionGRPS2.Items.AddRange(New Object() {"GPRS TCP", "GPRS UDP", "SMS"})
        Me.cmbmmbTipoConexionGRPS2.Location = New System.Drawing.Point(354, 19)
        Me.cmbmmbTipoConexionGRPS2.Name = "cmbmmbTipoConexionGRPS2"
        Me.cmbmmbTipoConexionGRPS2.Size = New System.Drawing.Size(115, 21)
        Me.cmbmmbTipoConexionGRPS2.TabIndex = 133
        '
        'tabMMB02_LAN
        '
        Me.tabMMB02_LAN.BackColor = System.Drawing.Color.Gainsboro
        Me.tabMMB02_LAN.Controls.Add(Me.nudmmbMaxsinNoticias)
        Me.tabMMB02_LAN.Controls.Add(Me.lblmmbMaxsinNoticiasm)
        Me.tabMMB02_LAN.Controls.Add(Me.nudmmbLanFrecuenciaMensajes)
        Me.tabMMB02_LAN.Controls.Add(Me.lblmmbMaxsinNoticias)
        Me.tabMMB02_LAN.Controls.Add(Me.lblmmbLanFrecuenciaMensajesm)
        Me.tabMMB02_LAN.Controls.Add(Me.lblmmbLanFrecuenciaMensajes)
        Me.tabMMB02_LAN.Controls.Add(Me.GroupBox67)
        Me.tabMMB02_LAN.Enabled = False
        Me.tabMMB02_LAN.Location = New System.Drawing.Point(4, 22)
        Me.tabMMB02_LAN.Name = "tabMMB02_LAN"
        Me.tabMMB02_LAN.Padding = New System.Windows.Forms.Padding(3)
        Me.tabMMB02_LAN.Size = New System.Drawing.Size(522, 356)
        Me.tabMMB02_LAN.TabIndex = 5
        Me.tabMMB02_LAN.Text = "LAN"
        '
        'nudmmbMaxsinNoticias
        '
        Me.nudmmbMaxsinNoticias.Location = New System.Drawing.Point(183, 72)
        Me.nudmmbMaxsinNoticias.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudmmbMaxsinNoticias.Name = "nudmmbMaxsinNoticias"
        Me.nudmmbMaxsinNoticias.Size = New System.Drawing.Size(61, 20)
        Me.nudmmbMaxsinNoticias.TabIndex = 11
        '
        'lblmmbMaxsinNoticiasm
        '
        Me.lblmmbMaxsinNoticiasm.AutoSize = True
        Me.lblmmbMaxsinNoticiasm.Location = New System.Drawing.Point(250, 74)
        Me.lblmmbMaxsinNoticiasm.Name = "lblmmbMaxsinNoticiasm"
        Me.lblmmbMaxsinNoticiasm.Size = New System.Drawing.Size(26, 13)
        Me.lblmmbMaxsinNoticiasm.TabIndex = 10
        Me.lblmmbMaxsinNoticiasm.Text = "min."
        '
        'nudmmbLanFrecuenciaMensajes
        '
        Me.nudmmbLanFrecuenciaMensajes.Location = New System.Drawing.Point(183, 97)
        Me.nudmmbLanFrecuenciaMensajes.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudmmbLanFrecuenciaMensajes.Name = "nudmmbLanFrecuenciaMensajes"
        Me.nudmmbLanFrecuenciaMensajes.Size = New System.Drawing.Size(61, 20)
        Me.nudmmbLanFrecuenciaMensajes.TabIndex = 11
        '
        'lblmmbMaxsinNoticias
        '
        Me.lblmmbMaxsinNoticias.AutoSize = True
        Me.lblmmbMaxsinNoticias.Location = New System.Drawing.Point(37, 74)
        Me.lblmmbMaxsinNoticias.Name = "lblmmbMaxsinNoticias"
        Me.lblmmbMaxsinNoticias.Size = New System.Drawing.Size(126, 13)
        Me.lblmmbMaxsinNoticias.TabIndex = 9
        Me.lblmmbMaxsinNoticias.Text = "Frecuencia envio status :"
        '
        'lblmmbLanFrecuenciaMensajesm
        '
        Me.lblmmbLanFrecuenciaMensajesm.AutoSize = True
        Me.lblmmbLanFrecuenciaMensajesm.Location = New System.Drawing.Point(250, 99)
        Me.lblmmbLanFrecuenciaMensajesm.Name = "lblmmbLanFrecuenciaMensajesm"
        Me.lblmmbLanFrecuenciaMensajesm.Size = New System.Drawing.Size(26, 13)
        Me.lblmmbLanFrecuenciaMensajesm.TabIndex = 10
        Me.lblmmbLanFrecuenciaMensajesm.Text = "min."
        '
        'lblmmbLanFrecuenciaMensajes
        '
        Me.lblmmbLanFrecuenciaMensajes.AutoSize = True
        Me.lblmmbLanFrecuenciaMensajes.Location = New System.Drawing.Point(37, 99)
        Me.lblmmbLanFrecuenciaMensajes.Name = "lblmmbLanFrecuenciaMensajes"
        Me.lblmmbLanFrecuenciaMensajes.Size = New System.Drawing.Size(128, 13)
        Me.lblmmbLanFrecuenciaMensajes.TabIndex = 9
        Me.lblmmbLanFrecuenciaMensajes.Text = "Máx sin noticias servidor :"
        '
        'GroupBox67
        '
        Me.GroupBox67.Controls.Add(Me.chkmmbNMEA_LAN)
        Me.GroupBox67.Controls.Add(Me.chkmmbEthernet_LAN)
        Me.GroupBox67.Location = New System.Drawing.Point(21, 15)
        Me.GroupBox67.Name = "GroupBox67"
        Me.GroupBox67.Size = New System.Drawing.Size(198, 47)
        Me.GroupBox67.TabIndex = 0
        Me.GroupBox67.TabStop = False
        Me.GroupBox67.Text = "RPRS"
        '
        'chkmmbNMEA_LAN
        '
        Me.chkmmbNMEA_LAN.AutoSize = True
        Me.chkmmbNMEA_LAN.Location = New System.Drawing.Point(109, 18)
        Me.chkmmbNMEA_LAN.Name = "chkmmbNMEA_LAN"
        Me.chkmmbNMEA_LAN.Size = New System.Drawing.Size(57, 17)
        Me.chkmmbNMEA_LAN.TabIndex = 165
        Me.chkmmbNMEA_LAN.Text = "NMEA"
        Me.chkmmbNMEA_LAN.UseVisualStyleBackColor = True
        '
        'chkmmbEthernet_LAN
        '
        Me.chkmmbEthernet_LAN.AutoSize = True
        Me.chkmmbEthernet_LAN.Location = New System.Drawing.Point(19, 18)
        Me.chkmmbEthernet_LAN.Name = "chkmmbEthernet_LAN"
        Me.chkmmbEthernet_LAN.Size = New System.Drawing.Size(66, 17)
        Me.chkmmbEthernet_LAN.TabIndex = 164
        Me.chkmmbEthernet_LAN.Text = "Ethernet"
        Me.chkmmbEthernet_LAN.UseVisualStyleBackColor = True
        '
        'tabMMBIridium
        '
        Me.tabMMBIridium.BackColor = System.Drawing.Color.Gainsboro
        Me.tabMMBIridium.Controls.Add(Me.GroupBox68)
        Me.tabMMBIridium.Location = New System.Drawing.Point(4, 22)
        Me.tabMMBIridium.Name = "tabMMBIridium"
        Me.tabMMBIridium.Padding = New System.Windows.Forms.Padding(3)
        Me.tabMMBIridium.Size = New System.Drawing.Size(522, 356)
        Me.tabMMBIridium.TabIndex = 6
        Me.tabMMBIridium.Text = "Iridium"
        '
        'GroupBox68
        '
        Me.GroupBox68.Controls.Add(Me.nudmmbMinutosEnvioAutomIridium)
        Me.GroupBox68.Controls.Add(Me.nudmmbHorasEnvioAutomIridium)
        Me.GroupBox68.Controls.Add(Me.chkmmbNMEA_Iridium)
        Me.GroupBox68.Controls.Add(Me.chkmmbEthernet_Iridium)
        Me.GroupBox68.Controls.Add(Me.cmbmmbPuertoIridium)
        Me.GroupBox68.Controls.Add(Me.lblmmbResetIridiumSinRegistrarMin)
        Me.GroupBox68.Controls.Add(Me.nudmmbMaxMensajesIridimDia)
        Me.GroupBox68.Controls.Add(Me.nudmmbResetIridiumSinRegistrar)
        Me.GroupBox68.Controls.Add(Me.lblnudmmbHorasEnvioAutomIridiumPuntos)
        Me.GroupBox68.Controls.Add(Me.lblnudmmbHorasEnvioAutomIridiumResp)
        Me.GroupBox68.Controls.Add(Me.lblnudmmbHorasEnvioAutomIridium)
        Me.GroupBox68.Controls.Add(Me.lblmmbResetIridiumSinRegistrar)
        Me.GroupBox68.Controls.Add(Me.lblmmbMaxMensajesIridimDia)
        Me.GroupBox68.Controls.Add(Me.lblmmbPuertoIridium)
        Me.GroupBox68.Location = New System.Drawing.Point(13, 16)
        Me.GroupBox68.Name = "GroupBox68"
        Me.GroupBox68.Size = New System.Drawing.Size(465, 126)
        Me.GroupBox68.TabIndex = 115
        Me.GroupBox68.TabStop = False
        Me.GroupBox68.Text = "Iridium"
        '
        'nudmmbMinutosEnvioAutomIridium
        '
        Me.nudmmbMinutosEnvioAutomIridium.Location = New System.Drawing.Point(189, 91)
        Me.nudmmbMinutosEnvioAutomIridium.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nudmmbMinutosEnvioAutomIridium.Name = "nudmmbMinutosEnvioAutomIridium"
        Me.nudmmbMinutosEnvioAutomIridium.Size = New System.Drawing.Size(41, 20)
        Me.nudmmbMinutosEnvioAutomIridium.TabIndex = 166
        '
        'nudmmbHorasEnvioAutomIridium
        '
        Me.nudmmbHorasEnvioAutomIridium.Location = New System.Drawing.Point(133, 91)
        Me.nudmmbHorasEnvioAutomIridium.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.nudmmbHorasEnvioAutomIridium.Name = "nudmmbHorasEnvioAutomIridium"
        Me.nudmmbHorasEnvioAutomIridium.Size = New System.Drawing.Size(41, 20)
        Me.nudmmbHorasEnvioAutomIridium.TabIndex = 166
        '
        'chkmmbNMEA_Iridium
        '
        Me.chkmmbNMEA_Iridium.AutoSize = True
        Me.chkmmbNMEA_Iridium.Location = New System.Drawing.Point(127, 54)
        Me.chkmmbNMEA_Iridium.Name = "chkmmbNMEA_Iridium"
        Me.chkmmbNMEA_Iridium.Size = New System.Drawing.Size(57, 17)
        Me.chkmmbNMEA_Iridium.TabIndex = 165
        Me.chkmmbNMEA_Iridium.Text = "NMEA"
        Me.chkmmbNMEA_Iridium.UseVisualStyleBackColor = True
        '
        'chkmmbEthernet_Iridium
        '
        Me.chkmmbEthernet_Iridium.AutoSize = True
        Me.chkmmbEthernet_Iridium.Location = New System.Drawing.Point(8, 54)
        Me.chkmmbEthernet_Iridium.Name = "chkmmbEthernet_Iridium"
        Me.chkmmbEthernet_Iridium.Size = New System.Drawing.Size(66, 17)
        Me.chkmmbEthernet_Iridium.TabIndex = 164
        Me.chkmmbEthernet_Iridium.Text = "Ethernet"
        Me.chkmmbEthernet_Iridium.UseVisualStyleBackColor = True
        '
        'cmbmmbPuertoIridium
        '
        Me.cmbmmbPuertoIridium.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbmmbPuertoIridium.FormattingEnabled = True
        Me.cmbmmbPuertoIridium.Items.AddRange(New Object() {"DGPS", "METEO", "AIS1", "AIS2"})
        Me.cmbmmbPuertoIridium.Location = New System.Drawing.Point(67, 20)
        Me.cmbmmbPuertoIridium.Name = "cmbmmbPuertoIridium"
        Me.cmbmmbPuertoIridium.Size = New System.Drawing.Size(112, 21)
        Me.cmbmmbPuertoIridium.TabIndex = 1
        '
        'lblmmbResetIridiumSinRegistrarMin
        '
        Me.lblmmbResetIridiumSinRegistrarMin.AutoSize = True
        Me.lblmmbResetIridiumSinRegistrarMin.Location = New System.Drawing.Point(418, 27)
        Me.lblmmbResetIridiumSinRegistrarMin.Name = "lblmmbResetIridiumSinRegistrarMin"
        Me.lblmmbResetIridiumSinRegistrarMin.Size = New System.Drawing.Size(26, 13)
        Me.lblmmbResetIridiumSinRegistrarMin.TabIndex = 0
        Me.lblmmbResetIridiumSinRegistrarMin.Text = "min."
        '
        'nudmmbMaxMensajesIridimDia
        '
        Me.nudmmbMaxMensajesIridimDia.Location = New System.Drawing.Point(372, 53)
        Me.nudmmbMaxMensajesIridimDia.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.nudmmbMaxMensajesIridimDia.Name = "nudmmbMaxMensajesIridimDia"
        Me.nudmmbMaxMensajesIridimDia.Size = New System.Drawing.Size(40, 20)
        Me.nudmmbMaxMensajesIridimDia.TabIndex = 10
        '
        'nudmmbResetIridiumSinRegistrar
        '
        Me.nudmmbResetIridiumSinRegistrar.Location = New System.Drawing.Point(370, 22)
        Me.nudmmbResetIridiumSinRegistrar.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudmmbResetIridiumSinRegistrar.Name = "nudmmbResetIridiumSinRegistrar"
        Me.nudmmbResetIridiumSinRegistrar.Size = New System.Drawing.Size(42, 20)
        Me.nudmmbResetIridiumSinRegistrar.TabIndex = 10
        '
        'lblnudmmbHorasEnvioAutomIridiumPuntos
        '
        Me.lblnudmmbHorasEnvioAutomIridiumPuntos.AutoSize = True
        Me.lblnudmmbHorasEnvioAutomIridiumPuntos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblnudmmbHorasEnvioAutomIridiumPuntos.Location = New System.Drawing.Point(177, 95)
        Me.lblnudmmbHorasEnvioAutomIridiumPuntos.Name = "lblnudmmbHorasEnvioAutomIridiumPuntos"
        Me.lblnudmmbHorasEnvioAutomIridiumPuntos.Size = New System.Drawing.Size(11, 13)
        Me.lblnudmmbHorasEnvioAutomIridiumPuntos.TabIndex = 0
        Me.lblnudmmbHorasEnvioAutomIridiumPuntos.Text = ":"
        '
        'lblnudmmbHorasEnvioAutomIridiumResp
        '
        Me.lblnudmmbHorasEnvioAutomIridiumResp.AutoSize = True
        Me.lblnudmmbHorasEnvioAutomIridiumResp.Location = New System.Drawing.Point(241, 95)
        Me.lblnudmmbHorasEnvioAutomIridiumResp.Name = "lblnudmmbHorasEnvioAutomIridiumResp"
        Me.lblnudmmbHorasEnvioAutomIridiumResp.Size = New System.Drawing.Size(112, 13)
        Me.lblnudmmbHorasEnvioAutomIridiumResp.TabIndex = 0
        Me.lblnudmmbHorasEnvioAutomIridiumResp.Text = "Respecto 00:00 horas"
        '
        'lblnudmmbHorasEnvioAutomIridium
        '
        Me.lblnudmmbHorasEnvioAutomIridium.AutoSize = True
        Me.lblnudmmbHorasEnvioAutomIridium.Location = New System.Drawing.Point(5, 95)
        Me.lblnudmmbHorasEnvioAutomIridium.Name = "lblnudmmbHorasEnvioAutomIridium"
        Me.lblnudmmbHorasEnvioAutomIridium.Size = New System.Drawing.Size(126, 13)
        Me.lblnudmmbHorasEnvioAutomIridium.TabIndex = 0
        Me.lblnudmmbHorasEnvioAutomIridium.Text = "Envío estado automático"
        '
        'lblmmbResetIridiumSinRegistrar
        '
        Me.lblmmbResetIridiumSinRegistrar.AutoSize = True
        Me.lblmmbResetIridiumSinRegistrar.Location = New System.Drawing.Point(233, 24)
        Me.lblmmbResetIridiumSinRegistrar.Name = "lblmmbResetIridiumSinRegistrar"
        Me.lblmmbResetIridiumSinRegistrar.Size = New System.Drawing.Size(109, 13)
        Me.lblmmbResetIridiumSinRegistrar.TabIndex = 0
        Me.lblmmbResetIridiumSinRegistrar.Text = "Reset sin registro red:"
        '
        'lblmmbMaxMensajesIridimDia
        '
        Me.lblmmbMaxMensajesIridimDia.AutoSize = True
        Me.lblmmbMaxMensajesIridimDia.Location = New System.Drawing.Point(234, 55)
        Me.lblmmbMaxMensajesIridimDia.Name = "lblmmbMaxMensajesIridimDia"
        Me.lblmmbMaxMensajesIridimDia.Size = New System.Drawing.Size(102, 13)
        Me.lblmmbMaxMensajesIridimDia.TabIndex = 0
        Me.lblmmbMaxMensajesIridimDia.Text = "Máx. mensajes/dia :"
        '
        'lblmmbPuertoIridium
        '
        Me.lblmmbPuertoIridium.AutoSize = True
        Me.lblmmbPuertoIridium.Location = New System.Drawing.Point(5, 25)
        Me.lblmmbPuertoIridium.Name = "lblmmbPuertoIridium"
        Me.lblmmbPuertoIridium.Size = New System.Drawing.Size(44, 13)
        Me.lblmmbPuertoIridium.TabIndex = 0
        Me.lblmmbPuertoIridium.Text = "Puerto :"
        '
        'TabPage56
        '
        Me.TabPage56.BackColor = System.Drawing.Color.Gainsboro
        Me.TabPage56.Controls.Add(Me.txtmmbRetardoRespuestaRadiomodem)
        Me.TabPage56.Controls.Add(Me.nudmmbBalizaHija10)
        Me.TabPage56.Controls.Add(Me.nudmmbBalizaHija9)
        Me.TabPage56.Controls.Add(Me.nudmmbBalizaHija8)
        Me.TabPage56.Controls.Add(Me.nudmmbBalizaHija7)
        Me.TabPage56.Controls.Add(Me.nudmmbBalizaHija6)
        Me.TabPage56.Controls.Add(Me.nudmmbBalizaHija5)
        Me.TabPage56.Controls.Add(Me.nudmmbBalizaHija4)
        Me.TabPage56.Controls.Add(Me.nudmmbBalizaHija3)
        Me.TabPage56.Controls.Add(Me.nudmmbBalizaHija2)
        Me.TabPage56.Controls.Add(Me.nudmmbBalizaHija1)
        Me.TabPage56.Controls.Add(Me.lblmmbRetardoRespuestaRadiomodemS)
        Me.TabPage56.Controls.Add(Me.lblmmbRetardoRespuestaRadiomodem)
        Me.TabPage56.Controls.Add(Me.lblmmbBalizaHija10)
        Me.TabPage56.Controls.Add(Me.lblmmbBalizaHija9)
        Me.TabPage56.Controls.Add(Me.lblmmbBalizaHija8)
        Me.TabPage56.Controls.Add(Me.lblmmbBalizaHija7)
        Me.TabPage56.Controls.Add(Me.lblmmbBalizaHija6)
        Me.TabPage56.Controls.Add(Me.lblmmbBalizaHija5)
        Me.TabPage56.Controls.Add(Me.lblmmbBalizaHija4)
        Me.TabPage56.Controls.Add(Me.lblmmbBalizaHija3)
        Me.TabPage56.Controls.Add(Me.lblmmbBalizaHija2)
        Me.TabPage56.Controls.Add(Me.lblmmbBalizaHija1)
        Me.TabPage56.Location = New System.Drawing.Point(4, 22)
        Me.TabPage56.Name = "TabPage56"
        Me.TabPage56.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage56.Size = New System.Drawing.Size(522, 356)
        Me.TabPage56.TabIndex = 7
        Me.TabPage56.Text = "Radio Modem"
        '
        'txtmmbRetardoRespuestaRadiomodem
        '
        Me.txtmmbRetardoRespuestaRadiomodem.Location = New System.Drawing.Point(148, 15)
        Me.txtmmbRetardoRespuestaRadiomodem.Mask = "99,9"
        Me.txtmmbRetardoRespuestaRadiomodem.Name = "txtmmbRetardoRespuestaRadiomodem"
        Me.txtmmbRetardoRespuestaRadiomodem.Size = New System.Drawing.Size(45, 20)
        Me.txtmmbRetardoRespuestaRadiomodem.TabIndex = 103
        Me.txtmmbRetardoRespuestaRadiomodem.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'nudmmbBalizaHija10
        '
        Me.nudmmbBalizaHija10.Location = New System.Drawing.Point(148, 288)
        Me.nudmmbBalizaHija10.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudmmbBalizaHija10.Name = "nudmmbBalizaHija10"
        Me.nudmmbBalizaHija10.Size = New System.Drawing.Size(45, 20)
        Me.nudmmbBalizaHija10.TabIndex = 8
        '
        'nudmmbBalizaHija9
        '
        Me.nudmmbBalizaHija9.Location = New System.Drawing.Point(148, 261)
        Me.nudmmbBalizaHija9.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudmmbBalizaHija9.Name = "nudmmbBalizaHija9"
        Me.nudmmbBalizaHija9.Size = New System.Drawing.Size(45, 20)
        Me.nudmmbBalizaHija9.TabIndex = 8
        '
        'nudmmbBalizaHija8
        '
        Me.nudmmbBalizaHija8.Location = New System.Drawing.Point(148, 234)
        Me.nudmmbBalizaHija8.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudmmbBalizaHija8.Name = "nudmmbBalizaHija8"
        Me.nudmmbBalizaHija8.Size = New System.Drawing.Size(45, 20)
        Me.nudmmbBalizaHija8.TabIndex = 8
        '
        'nudmmbBalizaHija7
        '
        Me.nudmmbBalizaHija7.Location = New System.Drawing.Point(148, 207)
        Me.nudmmbBalizaHija7.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudmmbBalizaHija7.Name = "nudmmbBalizaHija7"
        Me.nudmmbBalizaHija7.Size = New System.Drawing.Size(45, 20)
        Me.nudmmbBalizaHija7.TabIndex = 8
        '
        'nudmmbBalizaHija6
        '
        Me.nudmmbBalizaHija6.Location = New System.Drawing.Point(148, 180)
        Me.nudmmbBalizaHija6.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudmmbBalizaHija6.Name = "nudmmbBalizaHija6"
        Me.nudmmbBalizaHija6.Size = New System.Drawing.Size(45, 20)
        Me.nudmmbBalizaHija6.TabIndex = 8
        '
        'nudmmbBalizaHija5
        '
        Me.nudmmbBalizaHija5.Location = New System.Drawing.Point(148, 153)
        Me.nudmmbBalizaHija5.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudmmbBalizaHija5.Name = "nudmmbBalizaHija5"
        Me.nudmmbBalizaHija5.Size = New System.Drawing.Size(45, 20)
        Me.nudmmbBalizaHija5.TabIndex = 8
        '
        'nudmmbBalizaHija4
        '
        Me.nudmmbBalizaHija4.Location = New System.Drawing.Point(148, 126)
        Me.nudmmbBalizaHija4.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudmmbBalizaHija4.Name = "nudmmbBalizaHija4"
        Me.nudmmbBalizaHija4.Size = New System.Drawing.Size(45, 20)
        Me.nudmmbBalizaHija4.TabIndex = 8
        '
        'nudmmbBalizaHija3
        '
        Me.nudmmbBalizaHija3.Location = New System.Drawing.Point(148, 99)
        Me.nudmmbBalizaHija3.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudmmbBalizaHija3.Name = "nudmmbBalizaHija3"
        Me.nudmmbBalizaHija3.Size = New System.Drawing.Size(45, 20)
        Me.nudmmbBalizaHija3.TabIndex = 8
        '
        'nudmmbBalizaHija2
        '
        Me.nudmmbBalizaHija2.Location = New System.Drawing.Point(148, 72)
        Me.nudmmbBalizaHija2.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudmmbBalizaHija2.Name = "nudmmbBalizaHija2"
        Me.nudmmbBalizaHija2.Size = New System.Drawing.Size(45, 20)
        Me.nudmmbBalizaHija2.TabIndex = 8
        '
        'nudmmbBalizaHija1
        '
        Me.nudmmbBalizaHija1.Location = New System.Drawing.Point(148, 45)
        Me.nudmmbBalizaHija1.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudmmbBalizaHija1.Name = "nudmmbBalizaHija1"
        Me.nudmmbBalizaHija1.Size = New System.Drawing.Size(45, 20)
        Me.nudmmbBalizaHija1.TabIndex = 8
        '
        'lblmmbRetardoRespuestaRadiomodemS
        '
        Me.lblmmbRetardoRespuestaRadiomodemS.AutoSize = True
        Me.lblmmbRetardoRespuestaRadiomodemS.Location = New System.Drawing.Point(198, 19)
        Me.lblmmbRetardoRespuestaRadiomodemS.Name = "lblmmbRetardoRespuestaRadiomodemS"
        Me.lblmmbRetardoRespuestaRadiomodemS.Size = New System.Drawing.Size(15, 13)
        Me.lblmmbRetardoRespuestaRadiomodemS.TabIndex = 102
        Me.lblmmbRetardoRespuestaRadiomodemS.Text = "s."
        '
        'lblmmbRetardoRespuestaRadiomodem
        '
        Me.lblmmbRetardoRespuestaRadiomodem.AutoSize = True
        Me.lblmmbRetardoRespuestaRadiomodem.Location = New System.Drawing.Point(24, 19)
        Me.lblmmbRetardoRespuestaRadiomodem.Name = "lblmmbRetardoRespuestaRadiomodem"
        Me.lblmmbRetardoRespuestaRadiomodem.Size = New System.Drawing.Size(95, 13)
        Me.lblmmbRetardoRespuestaRadiomodem.TabIndex = 102
        Me.lblmmbRetardoRespuestaRadiomodem.Text = "Retardo repetidor :"
        '
        'lblmmbBalizaHija10
        '
        Me.lblmmbBalizaHija10.AutoSize = True
        Me.lblmmbBalizaHija10.Location = New System.Drawing.Point(24, 292)
        Me.lblmmbBalizaHija10.Name = "lblmmbBalizaHija10"
        Me.lblmmbBalizaHija10.Size = New System.Drawing.Size(89, 13)
        Me.lblmmbBalizaHija10.TabIndex = 102
        Me.lblmmbBalizaHija10.Text = "Nº baliza hija 10 :"
        '
        'lblmmbBalizaHija9
        '
        Me.lblmmbBalizaHija9.AutoSize = True
        Me.lblmmbBalizaHija9.Location = New System.Drawing.Point(24, 265)
        Me.lblmmbBalizaHija9.Name = "lblmmbBalizaHija9"
        Me.lblmmbBalizaHija9.Size = New System.Drawing.Size(83, 13)
        Me.lblmmbBalizaHija9.TabIndex = 102
        Me.lblmmbBalizaHija9.Text = "Nº baliza hija 9 :"
        '
        'lblmmbBalizaHija8
        '
        Me.lblmmbBalizaHija8.AutoSize = True
        Me.lblmmbBalizaHija8.Location = New System.Drawing.Point(24, 238)
        Me.lblmmbBalizaHija8.Name = "lblmmbBalizaHija8"
        Me.lblmmbBalizaHija8.Size = New System.Drawing.Size(83, 13)
        Me.lblmmbBalizaHija8.TabIndex = 102
        Me.lblmmbBalizaHija8.Text = "Nº baliza hija 8 :"
        '
        'lblmmbBalizaHija7
        '
        Me.lblmmbBalizaHija7.AutoSize = True
        Me.lblmmbBalizaHija7.Location = New System.Drawing.Point(24, 211)
        Me.lblmmbBalizaHija7.Name = "lblmmbBalizaHija7"
        Me.lblmmbBalizaHija7.Size = New System.Drawing.Size(83, 13)
        Me.lblmmbBalizaHija7.TabIndex = 102
        Me.lblmmbBalizaHija7.Text = "Nº baliza hija 7 :"
        '
        'lblmmbBalizaHija6
        '
        Me.lblmmbBalizaHija6.AutoSize = True
        Me.lblmmbBalizaHija6.Location = New System.Drawing.Point(24, 184)
        Me.lblmmbBalizaHija6.Name = "lblmmbBalizaHija6"
        Me.lblmmbBalizaHija6.Size = New System.Drawing.Size(83, 13)
        Me.lblmmbBalizaHija6.TabIndex = 102
        Me.lblmmbBalizaHija6.Text = "Nº baliza hija 6 :"
        '
        'lblmmbBalizaHija5
        '
        Me.lblmmbBalizaHija5.AutoSize = True
        Me.lblmmbBalizaHija5.Location = New System.Drawing.Point(24, 157)
        Me.lblmmbBalizaHija5.Name = "lblmmbBalizaHija5"
        Me.lblmmbBalizaHija5.Size = New System.Drawing.Size(83, 13)
        Me.lblmmbBalizaHija5.TabIndex = 102
        Me.lblmmbBalizaHija5.Text = "Nº baliza hija 5 :"
        '
        'lblmmbBalizaHija4
        '
        Me.lblmmbBalizaHija4.AutoSize = True
        Me.lblmmbBalizaHija4.Location = New System.Drawing.Point(24, 130)
        Me.lblmmbBalizaHija4.Name = "lblmmbBalizaHija4"
        Me.lblmmbBalizaHija4.Size = New System.Drawing.Size(83, 13)
        Me.lblmmbBalizaHija4.TabIndex = 102
        Me.lblmmbBalizaHija4.Text = "Nº baliza hija 4 :"
        '
        'lblmmbBalizaHija3
        '
        Me.lblmmbBalizaHija3.AutoSize = True
        Me.lblmmbBalizaHija3.Location = New System.Drawing.Point(24, 103)
        Me.lblmmbBalizaHija3.Name = "lblmmbBalizaHija3"
        Me.lblmmbBalizaHija3.Size = New System.Drawing.Size(83, 13)
        Me.lblmmbBalizaHija3.TabIndex = 102
        Me.lblmmbBalizaHija3.Text = "Nº baliza hija 3 :"
        '
        'lblmmbBalizaHija2
        '
        Me.lblmmbBalizaHija2.AutoSize = True
        Me.lblmmbBalizaHija2.Location = New System.Drawing.Point(24, 76)
        Me.lblmmbBalizaHija2.Name = "lblmmbBalizaHija2"
        Me.lblmmbBalizaHija2.Size = New System.Drawing.Size(83, 13)
        Me.lblmmbBalizaHija2.TabIndex = 102
        Me.lblmmbBalizaHija2.Text = "Nº baliza hija 2 :"
        '
        'lblmmbBalizaHija1
        '
        Me.lblmmbBalizaHija1.AutoSize = True
        Me.lblmmbBalizaHija1.Location = New System.Drawing.Point(24, 49)
        Me.lblmmbBalizaHija1.Name = "lblmmbBalizaHija1"
        Me.lblmmbBalizaHija1.Size = New System.Drawing.Size(83, 13)
        Me.lblmmbBalizaHija1.TabIndex = 102
        Me.lblmmbBalizaHija1.Text = "Nº baliza hija 1 :"
        '
        'lblmmbTensionBateriaBaja
        '
        Me.lblmmbTensionBateriaBaja.AutoSize = True
        Me.lblmmbTensionBateriaBaja.Location = New System.Drawing.Point(10, 196)
        Me.lblmmbTensionBateriaBaja.Name = "lblmmbTensionBateriaBaja"
        Me.lblmmbTensionBateriaBaja.Size = New System.Drawing.Size(143, 13)
        Me.lblmmbTensionBateriaBaja.TabIndex = 3
        Me.lblmmbTensionBateriaBaja.Text = "Tensión alarma bateria baja :"
        '
        'nudmmbMaximaTemperatura
        '
        Me.nudmmbMaximaTemperatura.Location = New System.Drawing.Point(159, 335)
        Me.nudmmbMaximaTemperatura.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.nudmmbMaximaTemperatura.Name = "nudmmbMaximaTemperatura"
        Me.nudmmbMaximaTemperatura.Size = New System.Drawing.Size(47, 20)
        Me.nudmmbMaximaTemperatura.TabIndex = 10
        '
        'lblmmbCorrienteBaliza
        '
        Me.lblmmbCorrienteBaliza.AutoSize = True
        Me.lblmmbCorrienteBaliza.Location = New System.Drawing.Point(10, 140)
        Me.lblmmbCorrienteBaliza.Name = "lblmmbCorrienteBaliza"
        Me.lblmmbCorrienteBaliza.Size = New System.Drawing.Size(85, 13)
        Me.lblmmbCorrienteBaliza.TabIndex = 4
        Me.lblmmbCorrienteBaliza.Text = "Corriente baliza :"
        '
        'lblmmbMinDetecNocheA
        '
        Me.lblmmbMinDetecNocheA.AutoSize = True
        Me.lblmmbMinDetecNocheA.Location = New System.Drawing.Point(208, 282)
        Me.lblmmbMinDetecNocheA.Name = "lblmmbMinDetecNocheA"
        Me.lblmmbMinDetecNocheA.Size = New System.Drawing.Size(14, 13)
        Me.lblmmbMinDetecNocheA.TabIndex = 133
        Me.lblmmbMinDetecNocheA.Text = "A"
        '
        'txtmmbPasswordEthernet
        '
        Me.txtmmbPasswordEthernet.Location = New System.Drawing.Point(345, 89)
        Me.txtmmbPasswordEthernet.MaxLength = 14
        Me.txtmmbPasswordEthernet.Name = "txtmmbPasswordEthernet"
        Me.txtmmbPasswordEthernet.Size = New System.Drawing.Size(98, 20)
        Me.txtmmbPasswordEthernet.TabIndex = 19
        '
        'lblmmbNumDispositivoRed
        '
        Me.lblmmbNumDispositivoRed.AutoSize = True
        Me.lblmmbNumDispositivoRed.Location = New System.Drawing.Point(254, 63)
        Me.lblmmbNumDispositivoRed.Name = "lblmmbNumDispositivoRed"
        Me.lblmmbNumDispositivoRed.Size = New System.Drawing.Size(121, 13)
        Me.lblmmbNumDispositivoRed.TabIndex = 2
        Me.lblmmbNumDispositivoRed.Text = "Nº dispositivo en la red :"
        '
        'lblmmbTmpDetectDiaS
        '
        Me.lblmmbTmpDetectDiaS.AutoSize = True
        Me.lblmmbTmpDetectDiaS.Location = New System.Drawing.Point(209, 308)
        Me.lblmmbTmpDetectDiaS.Name = "lblmmbTmpDetectDiaS"
        Me.lblmmbTmpDetectDiaS.Size = New System.Drawing.Size(15, 13)
        Me.lblmmbTmpDetectDiaS.TabIndex = 4
        Me.lblmmbTmpDetectDiaS.Text = "s."
        '
        'lblmmbBuenFnocheA
        '
        Me.lblmmbBuenFnocheA.AutoSize = True
        Me.lblmmbBuenFnocheA.Location = New System.Drawing.Point(208, 252)
        Me.lblmmbBuenFnocheA.Name = "lblmmbBuenFnocheA"
        Me.lblmmbBuenFnocheA.Size = New System.Drawing.Size(14, 13)
        Me.lblmmbBuenFnocheA.TabIndex = 133
        Me.lblmmbBuenFnocheA.Text = "A"
        '
        'lblmmbPasswordEthernet
        '
        Me.lblmmbPasswordEthernet.AutoSize = True
        Me.lblmmbPasswordEthernet.Location = New System.Drawing.Point(254, 92)
        Me.lblmmbPasswordEthernet.Name = "lblmmbPasswordEthernet"
        Me.lblmmbPasswordEthernet.Size = New System.Drawing.Size(79, 13)
        Me.lblmmbPasswordEthernet.TabIndex = 102
        Me.lblmmbPasswordEthernet.Text = "Pass. Ethernet:"
        '
        'txtmmbIDFaro
        '
        Me.txtmmbIDFaro.Location = New System.Drawing.Point(325, 30)
        Me.txtmmbIDFaro.MaxLength = 14
        Me.txtmmbIDFaro.Name = "txtmmbIDFaro"
        Me.txtmmbIDFaro.Size = New System.Drawing.Size(118, 20)
        Me.txtmmbIDFaro.TabIndex = 2
        '
        'nudmmbTmpDetectDia
        '
        Me.nudmmbTmpDetectDia.Location = New System.Drawing.Point(160, 306)
        Me.nudmmbTmpDetectDia.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudmmbTmpDetectDia.Name = "nudmmbTmpDetectDia"
        Me.nudmmbTmpDetectDia.Size = New System.Drawing.Size(45, 20)
        Me.nudmmbTmpDetectDia.TabIndex = 42
        '
        'lblMinInterrogacionMF12Min
        '
        Me.lblMinInterrogacionMF12Min.AutoSize = True
        Me.lblMinInterrogacionMF12Min.Location = New System.Drawing.Point(209, 365)
        Me.lblMinInterrogacionMF12Min.Name = "lblMinInterrogacionMF12Min"
        Me.lblMinInterrogacionMF12Min.Size = New System.Drawing.Size(26, 13)
        Me.lblMinInterrogacionMF12Min.TabIndex = 4
        Me.lblMinInterrogacionMF12Min.Text = "min."
        '
        'cmbmmbCorrientePanelSolar
        '
        Me.cmbmmbCorrientePanelSolar.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbmmbCorrientePanelSolar.FormattingEnabled = True
        Me.cmbmmbCorrientePanelSolar.Items.AddRange(New Object() {"No panel solar", "Entrada analógica 1", "Entrada analógica 2", "Entrada analógica 3", "Entrada analógica 4", "Entrada analógica 5", "Entrada analógica 6", "Sensor Potencia", "MF12"})
        Me.cmbmmbCorrientePanelSolar.Location = New System.Drawing.Point(104, 165)
        Me.cmbmmbCorrientePanelSolar.Name = "cmbmmbCorrientePanelSolar"
        Me.cmbmmbCorrientePanelSolar.Size = New System.Drawing.Size(123, 21)
        Me.cmbmmbCorrientePanelSolar.TabIndex = 11
        '
        'btnGuardarFicheroMMB02
        '
        Me.btnGuardarFicheroMMB02.Location = New System.Drawing.Point(778, 668)
        Me.btnGuardarFicheroMMB02.Name = "btnGuardarFicheroMMB02"
        Me.btnGuardarFicheroMMB02.Size = New System.Drawing.Size(100, 28)
        Me.btnGuardarFicheroMMB02.TabIndex = 54
        Me.btnGuardarFicheroMMB02.Text = "Guardar fichero"
        Me.btnGuardarFicheroMMB02.UseVisualStyleBackColor = True
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.tabcontrolentradasanal)
        Me.GroupBox15.Controls.Add(Me.cmbmmbUnidadAnalogicaPotencia)
        Me.GroupBox15.Controls.Add(Me.cmbmmbUnidadAnal6)
        Me.GroupBox15.Controls.Add(Me.cmbmmbUnidadAnal1)
        Me.GroupBox15.Controls.Add(Me.cmbmmbUnidadAnal5)
        Me.GroupBox15.Controls.Add(Me.cmbmmbUnidadAnal4)
        Me.GroupBox15.Controls.Add(Me.cmbmmbUnidadAnal3)
        Me.GroupBox15.Controls.Add(Me.cmbmmbUnidadAnal2)
        Me.GroupBox15.Location = New System.Drawing.Point(577, 394)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(251, 222)
        Me.GroupBox15.TabIndex = 48
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "Entradas Analógicas  "
        '
        'tabcontrolentradasanal
        '
        Me.tabcontrolentradasanal.Controls.Add(Me.TabPage7)
        Me.tabcontrolentradasanal.Controls.Add(Me.TabPage29)
        Me.tabcontrolentradasanal.Controls.Add(Me.TabPage30)
        Me.tabcontrolentradasanal.Controls.Add(Me.TabPage31)
        Me.tabcontrolentradasanal.Controls.Add(Me.TabPage32)
        Me.tabcontrolentradasanal.Controls.Add(Me.TabPage28)
        Me.tabcontrolentradasanal.Controls.Add(Me.TabPage50)
        Me.tabcontrolentradasanal.Location = New System.Drawing.Point(8, 19)
        Me.tabcontrolentradasanal.Name = "tabcontrolentradasanal"
        Me.tabcontrolentradasanal.SelectedIndex = 0
        Me.tabcontrolentradasanal.Size = New System.Drawing.Size(237, 193)
        Me.tabcontrolentradasanal.TabIndex = 145
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.txtmmbMinimaAnal1)
        Me.TabPage7.Controls.Add(Me.cmbmmbSignoAnal1FactorB)
        Me.TabPage7.Controls.Add(Me.chkPulsanteEntradaAnal1)
        Me.TabPage7.Controls.Add(Me.lblmmbDescripcionAnal1)
        Me.TabPage7.Controls.Add(Me.txtmmbDescripcionAnal1)
        Me.TabPage7.Controls.Add(Me.rbnmmbEntradaAnal1_Tension)
        Me.TabPage7.Controls.Add(Me.lblmmbAnal1FactorX)
        Me.TabPage7.Controls.Add(Me.lblmmbAnal1Factor)
        Me.TabPage7.Controls.Add(Me.lblmmbMinimaAnal1)
        Me.TabPage7.Controls.Add(Me.lbl_Alarma_A1)
        Me.TabPage7.Controls.Add(Me.txtmmbAnal1FactorB)
        Me.TabPage7.Controls.Add(Me.txtmmbAnal1FactorA)
        Me.TabPage7.Controls.Add(Me.txtmmbEnt1_Alarma)
        Me.TabPage7.Controls.Add(Me.rbnmmbEntradaAnal1_deshabilitada)
        Me.TabPage7.Controls.Add(Me.rbnmmbEntradaAnal1_Corriente)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(229, 167)
        Me.TabPage7.TabIndex = 0
        Me.TabPage7.Text = "A1"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'txtmmbMinimaAnal1
        '
        Me.txtmmbMinimaAnal1.Enabled = False
        Me.txtmmbMinimaAnal1.Location = New System.Drawing.Point(52, 84)
        Me.txtmmbMinimaAnal1.Mask = "99,99"
        Me.txtmmbMinimaAnal1.Name = "txtmmbMinimaAnal1"
        Me.txtmmbMinimaAnal1.Size = New System.Drawing.Size(42, 20)
        Me.txtmmbMinimaAnal1.TabIndex = 3
        Me.txtmmbMinimaAnal1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmbmmbSignoAnal1FactorB
        '
        Me.cmbmmbSignoAnal1FactorB.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbmmbSignoAnal1FactorB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbmmbSignoAnal1FactorB.FormattingEnabled = True
        Me.cmbmmbSignoAnal1FactorB.Items.AddRange(New Object() {"+", "-"})
        Me.cmbmmbSignoAnal1FactorB.Location = New System.Drawing.Point(122, 110)
        Me.cmbmmbSignoAnal1FactorB.Name = "cmbmmbSignoAnal1FactorB"
        Me.cmbmmbSignoAnal1FactorB.Size = New System.Drawing.Size(35, 21)
        Me.cmbmmbSignoAnal1FactorB.TabIndex = 143
        '
        'chkPulsanteEntradaAnal1
        '
        Me.chkPulsanteEntradaAnal1.AutoSize = True
        Me.chkPulsanteEntradaAnal1.Location = New System.Drawing.Point(104, 38)
        Me.chkPulsanteEntradaAnal1.Name = "chkPulsanteEntradaAnal1"
        Me.chkPulsanteEntradaAnal1.Size = New System.Drawing.Size(67, 17)
        Me.chkPulsanteEntradaAnal1.TabIndex = 142
        Me.chkPulsanteEntradaAnal1.Text = "Pulsante"
        Me.chkPulsanteEntradaAnal1.UseVisualStyleBackColor = True
        '
        'lblmmbDescripcionAnal1
        '
        Me.lblmmbDescripcionAnal1.AutoSize = True
        Me.lblmmbDescripcionAnal1.Location = New System.Drawing.Point(6, 141)
        Me.lblmmbDescripcionAnal1.Name = "lblmmbDescripcionAnal1"
        Me.lblmmbDescripcionAnal1.Size = New System.Drawing.Size(69, 13)
        Me.lblmmbDescripcionAnal1.TabIndex = 139
        Me.lblmmbDescripcionAnal1.Text = "Descripción :"
        '
        'txtmmbDescripcionAnal1
        '
        Me.txtmmbDescripcionAnal1.Location = New System.Drawing.Point(79, 137)
        Me.txtmmbDescripcionAnal1.MaxLength = 14
        Me.txtmmbDescripcionAnal1.Name = "txtmmbDescripcionAnal1"
        Me.txtmmbDescripcionAnal1.Size = New System.Drawing.Size(129, 20)
        Me.txtmmbDescripcionAnal1.TabIndex = 138
        '
        'rbnmmbEntradaAnal1_Tension
        '
        Me.rbnmmbEntradaAnal1_Tension.AutoSize = True
        Me.rbnmmbEntradaAnal1_Tension.Location = New System.Drawing.Point(9, 14)
        Me.rbnmmbEntradaAnal1_Tension.Name = "rbnmmbEntradaAnal1_Tension"
        Me.rbnmmbEntradaAnal1_Tension.Size = New System.Drawing.Size(63, 17)
        Me.rbnmmbEntradaAnal1_Tension.TabIndex = 0
        Me.rbnmmbEntradaAnal1_Tension.Text = "Tensión"
        Me.rbnmmbEntradaAnal1_Tension.UseVisualStyleBackColor = True
        '
        'lblmmbAnal1FactorX
        '
        Me.lblmmbAnal1FactorX.AutoSize = True
        Me.lblmmbAnal1FactorX.Location = New System.Drawing.Point(103, 114)
        Me.lblmmbAnal1FactorX.Name = "lblmmbAnal1FactorX"
        Me.lblmmbAnal1FactorX.Size = New System.Drawing.Size(14, 13)
        Me.lblmmbAnal1FactorX.TabIndex = 2
        Me.lblmmbAnal1FactorX.Text = "X"
        '
        'lblmmbAnal1Factor
        '
        Me.lblmmbAnal1Factor.AutoSize = True
        Me.lblmmbAnal1Factor.Location = New System.Drawing.Point(6, 114)
        Me.lblmmbAnal1Factor.Name = "lblmmbAnal1Factor"
        Me.lblmmbAnal1Factor.Size = New System.Drawing.Size(41, 13)
        Me.lblmmbAnal1Factor.TabIndex = 2
        Me.lblmmbAnal1Factor.Text = "Regla :"
        '
        'lblmmbMinimaAnal1
        '
        Me.lblmmbMinimaAnal1.AutoSize = True
        Me.lblmmbMinimaAnal1.Enabled = False
        Me.lblmmbMinimaAnal1.Location = New System.Drawing.Point(6, 87)
        Me.lblmmbMinimaAnal1.Name = "lblmmbMinimaAnal1"
        Me.lblmmbMinimaAnal1.Size = New System.Drawing.Size(48, 13)
        Me.lblmmbMinimaAnal1.TabIndex = 2
        Me.lblmmbMinimaAnal1.Text = "Mínima :"
        '
        'lbl_Alarma_A1
        '
        Me.lbl_Alarma_A1.AutoSize = True
        Me.lbl_Alarma_A1.Location = New System.Drawing.Point(6, 61)
        Me.lbl_Alarma_A1.Name = "lbl_Alarma_A1"
        Me.lbl_Alarma_A1.Size = New System.Drawing.Size(45, 13)
        Me.lbl_Alarma_A1.TabIndex = 2
        Me.lbl_Alarma_A1.Text = "Alarma :"
        '
        'txtmmbAnal1FactorB
        '
        Me.txtmmbAnal1FactorB.Location = New System.Drawing.Point(165, 110)
        Me.txtmmbAnal1FactorB.Mask = "999,99"
        Me.txtmmbAnal1FactorB.Name = "txtmmbAnal1FactorB"
        Me.txtmmbAnal1FactorB.Size = New System.Drawing.Size(43, 20)
        Me.txtmmbAnal1FactorB.TabIndex = 3
        Me.txtmmbAnal1FactorB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtmmbAnal1FactorA
        '
        Me.txtmmbAnal1FactorA.Location = New System.Drawing.Point(51, 110)
        Me.txtmmbAnal1FactorA.Mask = "999,99"
        Me.txtmmbAnal1FactorA.Name = "txtmmbAnal1FactorA"
        Me.txtmmbAnal1FactorA.Size = New System.Drawing.Size(43, 20)
        Me.txtmmbAnal1FactorA.TabIndex = 3
        Me.txtmmbAnal1FactorA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtmmbEnt1_Alarma
        '
        Me.txtmmbEnt1_Alarma.Location = New System.Drawing.Point(52, 58)
        Me.txtmmbEnt1_Alarma.Mask = "99,99"
        Me.txtmmbEnt1_Alarma.Name = "txtmmbEnt1_Alarma"
        Me.txtmmbEnt1_Alarma.Size = New System.Drawing.Size(42, 20)
        Me.txtmmbEnt1_Alarma.TabIndex = 3
        Me.txtmmbEnt1_Alarma.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'rbnmmbEntradaAnal1_deshabilitada
        '
        Me.rbnmmbEntradaAnal1_deshabilitada.AutoSize = True
        Me.rbnmmbEntradaAnal1_deshabilitada.Location = New System.Drawing.Point(9, 37)
        Me.rbnmmbEntradaAnal1_deshabilitada.Name = "rbnmmbEntradaAnal1_deshabilitada"
        Me.rbnmmbEntradaAnal1_deshabilitada.Size = New System.Drawing.Size(89, 17)
        Me.rbnmmbEntradaAnal1_deshabilitada.TabIndex = 2
        Me.rbnmmbEntradaAnal1_deshabilitada.Text = "Deshabilitada"
        Me.rbnmmbEntradaAnal1_deshabilitada.UseVisualStyleBackColor = True
        '
        'rbnmmbEntradaAnal1_Corriente
        '
        Me.rbnmmbEntradaAnal1_Corriente.AutoSize = True
        Me.rbnmmbEntradaAnal1_Corriente.Location = New System.Drawing.Point(104, 14)
        Me.rbnmmbEntradaAnal1_Corriente.Name = "rbnmmbEntradaAnal1_Corriente"
        Me.rbnmmbEntradaAnal1_Corriente.Size = New System.Drawing.Size(67, 17)
        Me.rbnmmbEntradaAnal1_Corriente.TabIndex = 1
        Me.rbnmmbEntradaAnal1_Corriente.Text = "Corriente"
        Me.rbnmmbEntradaAnal1_Corriente.UseVisualStyleBackColor = True
        '
        'TabPage29
        '
        Me.TabPage29.Controls.Add(Me.txtmmbMinimaAnal2)
        Me.TabPage29.Controls.Add(Me.lblmmbMinimaAnal2)
        Me.TabPage29.Controls.Add(Me.cmbmmbSignoAnal2FactorB)
        Me.TabPage29.Controls.Add(Me.lblmmbAnal2FactorX)
        Me.TabPage29.Controls.Add(Me.lblmmbAnal2Factor)
        Me.TabPage29.Controls.Add(Me.txtmmbAnal2FactorB)
        Me.TabPage29.Controls.Add(Me.txtmmbAnal2FactorA)
        Me.TabPage29.Controls.Add(Me.chkPulsanteEntradaAnal2)
        Me.TabPage29.Controls.Add(Me.lblmmbDescripcionAnal2)
        Me.TabPage29.Controls.Add(Me.txtmmbDescripcionAnal2)
        Me.TabPage29.Controls.Add(Me.rbnmmbEntradaAnal2_Tension)
        Me.TabPage29.Controls.Add(Me.lbl_Alarma_A2)
        Me.TabPage29.Controls.Add(Me.txtmmbEnt2_Alarma)
        Me.TabPage29.Controls.Add(Me.rbnmmbEntradaAnal2_deshabilitada)
        Me.TabPage29.Controls.Add(Me.rbnmmbEntradaAnal2_Corriente)
        Me.TabPage29.Location = New System.Drawing.Point(4, 22)
        Me.TabPage29.Name = "TabPage29"
        Me.TabPage29.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage29.Size = New System.Drawing.Size(229, 167)
        Me.TabPage29.TabIndex = 2
        Me.TabPage29.Text = "A2"
        Me.TabPage29.UseVisualStyleBackColor = True
        '
        'txtmmbMinimaAnal2
        '
        Me.txtmmbMinimaAnal2.Enabled = False
        Me.txtmmbMinimaAnal2.Location = New System.Drawing.Point(52, 84)
        Me.txtmmbMinimaAnal2.Mask = "99,99"
        Me.txtmmbMinimaAnal2.Name = "txtmmbMinimaAnal2"
        Me.txtmmbMinimaAnal2.Size = New System.Drawing.Size(42, 20)
        Me.txtmmbMinimaAnal2.TabIndex = 155
        Me.txtmmbMinimaAnal2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblmmbMinimaAnal2
        '
        Me.lblmmbMinimaAnal2.AutoSize = True
        Me.lblmmbMinimaAnal2.Enabled = False
        Me.lblmmbMinimaAnal2.Location = New System.Drawing.Point(6, 87)
        Me.lblmmbMinimaAnal2.Name = "lblmmbMinimaAnal2"
        Me.lblmmbMinimaAnal2.Size = New System.Drawing.Size(48, 13)
        Me.lblmmbMinimaAnal2.TabIndex = 154
        Me.lblmmbMinimaAnal2.Text = "Mínima :"
        '
        'cmbmmbSignoAnal2FactorB
        '
        Me.cmbmmbSignoAnal2FactorB.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbmmbSignoAnal2FactorB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbmmbSignoAnal2FactorB.FormattingEnabled = True
        Me.cmbmmbSignoAnal2FactorB.Items.AddRange(New Object() {"+", "-"})
        Me.cmbmmbSignoAnal2FactorB.Location = New System.Drawing.Point(122, 110)
        Me.cmbmmbSignoAnal2FactorB.Name = "cmbmmbSignoAnal2FactorB"
    End Sub

End Class
