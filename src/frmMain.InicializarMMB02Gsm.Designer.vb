Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart13()
        '
        'lblmmbDesvioHoras
        '
        Me.lblmmbDesvioHoras.Name = "lblmmbDesvioHoras"
        Me.lblmmbDesvioHoras.Size = New System.Drawing.Size(82, 13)
        Me.lblmmbDesvioHoras.TabIndex = 138
        Me.lblmmbDesvioHoras.Text = "Desvío Horario:"
        '
        'lblmmbMesAdelantoHora
        '
        Me.lblmmbMesAdelantoHora.AutoSize = True
        Me.lblmmbMesAdelantoHora.Location = New System.Drawing.Point(22, 222)
        Me.lblmmbMesAdelantoHora.Name = "lblmmbMesAdelantoHora"
        Me.lblmmbMesAdelantoHora.Size = New System.Drawing.Size(101, 13)
        Me.lblmmbMesAdelantoHora.TabIndex = 143
        Me.lblmmbMesAdelantoHora.Text = "Mes Adelanto Hora:"
        '
        'tabMMB02_Gsm1
        '
        Me.tabMMB02_Gsm1.BackColor = System.Drawing.Color.Gainsboro
        Me.tabMMB02_Gsm1.Controls.Add(Me.GroupBox42)
        Me.tabMMB02_Gsm1.Controls.Add(Me.GroupBox41)
        Me.tabMMB02_Gsm1.Controls.Add(Me.lblmmbPIN1)
        Me.tabMMB02_Gsm1.Controls.Add(Me.lblmmbPUK1)
        Me.tabMMB02_Gsm1.Controls.Add(Me.nudmmbPIN1)
        Me.tabMMB02_Gsm1.Controls.Add(Me.nudmmbPUK1)
        Me.tabMMB02_Gsm1.Controls.Add(Me.GroupBox13)
        Me.tabMMB02_Gsm1.Controls.Add(Me.cmbmmbTipoConexionGRPS1)
        Me.tabMMB02_Gsm1.Controls.Add(Me.lblmmbTipoConexionGRPS1)
        Me.tabMMB02_Gsm1.Location = New System.Drawing.Point(4, 22)
        Me.tabMMB02_Gsm1.Name = "tabMMB02_Gsm1"
        Me.tabMMB02_Gsm1.Padding = New System.Windows.Forms.Padding(3)
        Me.tabMMB02_Gsm1.Size = New System.Drawing.Size(522, 356)
        Me.tabMMB02_Gsm1.TabIndex = 3
        Me.tabMMB02_Gsm1.Text = "    GSM 1    "
        '
        'GroupBox42
        '
        Me.GroupBox42.Controls.Add(Me.lblmmbCentroControl1GSM1)
        Me.GroupBox42.Controls.Add(Me.lblmmbMaxSMSxdiaGSM1)
        Me.GroupBox42.Controls.Add(Me.GroupBox39)
        Me.GroupBox42.Controls.Add(Me.nudmmbMaxSMSxdiaGSM1)
        Me.GroupBox42.Controls.Add(Me.lblmmbCentroControl2GSM1)
        Me.GroupBox42.Controls.Add(Me.txtmmbCentroControl1GSM1)
        Me.GroupBox42.Controls.Add(Me.txtmmbCentroControl2GSM1)
        Me.GroupBox42.Location = New System.Drawing.Point(258, 152)
        Me.GroupBox42.Name = "GroupBox42"
        Me.GroupBox42.Size = New System.Drawing.Size(220, 195)
        Me.GroupBox42.TabIndex = 126
        Me.GroupBox42.TabStop = False
        Me.GroupBox42.Text = "  SMS  "
        '
        'lblmmbCentroControl1GSM1
        '
        Me.lblmmbCentroControl1GSM1.AutoSize = True
        Me.lblmmbCentroControl1GSM1.Location = New System.Drawing.Point(13, 26)
        Me.lblmmbCentroControl1GSM1.Name = "lblmmbCentroControl1GSM1"
        Me.lblmmbCentroControl1GSM1.Size = New System.Drawing.Size(100, 13)
        Me.lblmmbCentroControl1GSM1.TabIndex = 110
        Me.lblmmbCentroControl1GSM1.Text = "Centro de control 1:"
        '
        'lblmmbMaxSMSxdiaGSM1
        '
        Me.lblmmbMaxSMSxdiaGSM1.AutoSize = True
        Me.lblmmbMaxSMSxdiaGSM1.Location = New System.Drawing.Point(13, 86)
        Me.lblmmbMaxSMSxdiaGSM1.Name = "lblmmbMaxSMSxdiaGSM1"
        Me.lblmmbMaxSMSxdiaGSM1.Size = New System.Drawing.Size(86, 13)
        Me.lblmmbMaxSMSxdiaGSM1.TabIndex = 2
        Me.lblmmbMaxSMSxdiaGSM1.Text = "Máx SMS x día :"
        '
        'GroupBox39
        '
        Me.GroupBox39.Controls.Add(Me.chkmmbTXsmsCControl2_1)
        Me.GroupBox39.Controls.Add(Me.chkmmbTXsmsCControl1_1)
        Me.GroupBox39.Location = New System.Drawing.Point(13, 116)
        Me.GroupBox39.Name = "GroupBox39"
        Me.GroupBox39.Size = New System.Drawing.Size(184, 74)
        Me.GroupBox39.TabIndex = 124
        Me.GroupBox39.TabStop = False
        Me.GroupBox39.Text = "  Tx sms estado  "
        '
        'chkmmbTXsmsCControl2_1
        '
        Me.chkmmbTXsmsCControl2_1.AutoSize = True
        Me.chkmmbTXsmsCControl2_1.Location = New System.Drawing.Point(25, 46)
        Me.chkmmbTXsmsCControl2_1.Name = "chkmmbTXsmsCControl2_1"
        Me.chkmmbTXsmsCControl2_1.Size = New System.Drawing.Size(116, 17)
        Me.chkmmbTXsmsCControl2_1.TabIndex = 1
        Me.chkmmbTXsmsCControl2_1.Text = "Centro de control 2"
        Me.chkmmbTXsmsCControl2_1.UseVisualStyleBackColor = True
        '
        'chkmmbTXsmsCControl1_1
        '
        Me.chkmmbTXsmsCControl1_1.AutoSize = True
        Me.chkmmbTXsmsCControl1_1.Location = New System.Drawing.Point(25, 23)
        Me.chkmmbTXsmsCControl1_1.Name = "chkmmbTXsmsCControl1_1"
        Me.chkmmbTXsmsCControl1_1.Size = New System.Drawing.Size(116, 17)
        Me.chkmmbTXsmsCControl1_1.TabIndex = 0
        Me.chkmmbTXsmsCControl1_1.Text = "Centro de control 1"
        Me.chkmmbTXsmsCControl1_1.UseVisualStyleBackColor = True
        '
        'nudmmbMaxSMSxdiaGSM1
        '
        Me.nudmmbMaxSMSxdiaGSM1.Location = New System.Drawing.Point(117, 82)
        Me.nudmmbMaxSMSxdiaGSM1.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudmmbMaxSMSxdiaGSM1.Name = "nudmmbMaxSMSxdiaGSM1"
        Me.nudmmbMaxSMSxdiaGSM1.Size = New System.Drawing.Size(50, 20)
        Me.nudmmbMaxSMSxdiaGSM1.TabIndex = 37
        '
        'lblmmbCentroControl2GSM1
        '
        Me.lblmmbCentroControl2GSM1.AutoSize = True
        Me.lblmmbCentroControl2GSM1.Location = New System.Drawing.Point(13, 56)
        Me.lblmmbCentroControl2GSM1.Name = "lblmmbCentroControl2GSM1"
        Me.lblmmbCentroControl2GSM1.Size = New System.Drawing.Size(100, 13)
        Me.lblmmbCentroControl2GSM1.TabIndex = 110
        Me.lblmmbCentroControl2GSM1.Text = "Centro de control 2:"
        '
        'txtmmbCentroControl1GSM1
        '
        Me.txtmmbCentroControl1GSM1.Location = New System.Drawing.Point(117, 22)
        Me.txtmmbCentroControl1GSM1.MaxLength = 15
        Me.txtmmbCentroControl1GSM1.Name = "txtmmbCentroControl1GSM1"
        Me.txtmmbCentroControl1GSM1.Size = New System.Drawing.Size(84, 20)
        Me.txtmmbCentroControl1GSM1.TabIndex = 25
        '
        'txtmmbCentroControl2GSM1
        '
        Me.txtmmbCentroControl2GSM1.Location = New System.Drawing.Point(117, 52)
        Me.txtmmbCentroControl2GSM1.MaxLength = 15
        Me.txtmmbCentroControl2GSM1.Name = "txtmmbCentroControl2GSM1"
        Me.txtmmbCentroControl2GSM1.Size = New System.Drawing.Size(84, 20)
        Me.txtmmbCentroControl2GSM1.TabIndex = 25
        '
        'GroupBox41
        '
        Me.GroupBox41.Controls.Add(Me.chkmmbNMEA1)
        Me.GroupBox41.Controls.Add(Me.chkmmbEthernet1)
        Me.GroupBox41.Controls.Add(Me.txtmmbDireccionGPRS1)
        Me.GroupBox41.Controls.Add(Me.txtmmbDNS2_d_1)
        Me.GroupBox41.Controls.Add(Me.lblmmbDireccionGPRS1)
        Me.GroupBox41.Controls.Add(Me.lblmmbPuertoGPRS1)
        Me.GroupBox41.Controls.Add(Me.txtmmbDNS2_c_1)
        Me.GroupBox41.Controls.Add(Me.txtmmbClaveGPRS1)
        Me.GroupBox41.Controls.Add(Me.lblmmbClaveGPRS1)
        Me.GroupBox41.Controls.Add(Me.txtmmbDNS2_b_1)
        Me.GroupBox41.Controls.Add(Me.txtmmbUsuarioGPRS1)
        Me.GroupBox41.Controls.Add(Me.lblmmbUsuarioGPRS1)
        Me.GroupBox41.Controls.Add(Me.cmbmmbModoConexionGPRS1)
        Me.GroupBox41.Controls.Add(Me.nudmmbPuertoGPRS1)
        Me.GroupBox41.Controls.Add(Me.txtmmbDNS2_a_1)
        Me.GroupBox41.Controls.Add(Me.txtmmbAPN1)
        Me.GroupBox41.Controls.Add(Me.lblmmbAPN1)
        Me.GroupBox41.Controls.Add(Me.lblmmbModoConexionGPRS1)
        Me.GroupBox41.Controls.Add(Me.lblmmbDNS2)
        Me.GroupBox41.Controls.Add(Me.nudmmbMinSinClienteGPRS1)
        Me.GroupBox41.Controls.Add(Me.txtmmbDNS1_d_1)
        Me.GroupBox41.Controls.Add(Me.lblmmbMinSinClienteGPRS1min)
        Me.GroupBox41.Controls.Add(Me.lblmmbDNS1)
        Me.GroupBox41.Controls.Add(Me.lblmmbMinSinClienteGPRS1)
        Me.GroupBox41.Controls.Add(Me.txtmmbDNS1_c_1)
        Me.GroupBox41.Controls.Add(Me.txtmmbDNS1_a_1)
        Me.GroupBox41.Controls.Add(Me.txtmmbDNS1_b_1)
        Me.GroupBox41.Location = New System.Drawing.Point(18, 70)
        Me.GroupBox41.Name = "GroupBox41"
        Me.GroupBox41.Size = New System.Drawing.Size(218, 276)
        Me.GroupBox41.TabIndex = 125
        Me.GroupBox41.TabStop = False
        Me.GroupBox41.Text = "  GPRS  "
        '
        'chkmmbNMEA1
        '
        Me.chkmmbNMEA1.AutoSize = True
        Me.chkmmbNMEA1.Location = New System.Drawing.Point(106, 247)
        Me.chkmmbNMEA1.Name = "chkmmbNMEA1"
        Me.chkmmbNMEA1.Size = New System.Drawing.Size(57, 17)
        Me.chkmmbNMEA1.TabIndex = 125
        Me.chkmmbNMEA1.Text = "NMEA"
        Me.chkmmbNMEA1.UseVisualStyleBackColor = True
        '
        'chkmmbEthernet1
        '
        Me.chkmmbEthernet1.AutoSize = True
        Me.chkmmbEthernet1.Location = New System.Drawing.Point(17, 247)
        Me.chkmmbEthernet1.Name = "chkmmbEthernet1"
        Me.chkmmbEthernet1.Size = New System.Drawing.Size(66, 17)
        Me.chkmmbEthernet1.TabIndex = 124
        Me.chkmmbEthernet1.Text = "Ethernet"
        Me.chkmmbEthernet1.UseVisualStyleBackColor = True
        '
        'txtmmbDireccionGPRS1
        '
        Me.txtmmbDireccionGPRS1.Location = New System.Drawing.Point(106, 218)
        Me.txtmmbDireccionGPRS1.Name = "txtmmbDireccionGPRS1"
        Me.txtmmbDireccionGPRS1.Size = New System.Drawing.Size(103, 20)
        Me.txtmmbDireccionGPRS1.TabIndex = 28
        '
        'txtmmbDNS2_d_1
        '
        Me.txtmmbDNS2_d_1.Location = New System.Drawing.Point(176, 93)
        Me.txtmmbDNS2_d_1.Name = "txtmmbDNS2_d_1"
        Me.txtmmbDNS2_d_1.Size = New System.Drawing.Size(32, 20)
        Me.txtmmbDNS2_d_1.TabIndex = 36
        Me.txtmmbDNS2_d_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblmmbDireccionGPRS1
        '
        Me.lblmmbDireccionGPRS1.AutoSize = True
        Me.lblmmbDireccionGPRS1.Location = New System.Drawing.Point(14, 222)
        Me.lblmmbDireccionGPRS1.Name = "lblmmbDireccionGPRS1"
        Me.lblmmbDireccionGPRS1.Size = New System.Drawing.Size(88, 13)
        Me.lblmmbDireccionGPRS1.TabIndex = 116
        Me.lblmmbDireccionGPRS1.Text = "Dirección GPRS:"
        '
        'lblmmbPuertoGPRS1
        '
        Me.lblmmbPuertoGPRS1.AutoSize = True
        Me.lblmmbPuertoGPRS1.Location = New System.Drawing.Point(14, 197)
        Me.lblmmbPuertoGPRS1.Name = "lblmmbPuertoGPRS1"
        Me.lblmmbPuertoGPRS1.Size = New System.Drawing.Size(74, 13)
        Me.lblmmbPuertoGPRS1.TabIndex = 114
        Me.lblmmbPuertoGPRS1.Text = "Puerto GPRS:"
        '
        'txtmmbDNS2_c_1
        '
        Me.txtmmbDNS2_c_1.Location = New System.Drawing.Point(138, 93)
        Me.txtmmbDNS2_c_1.Name = "txtmmbDNS2_c_1"
        Me.txtmmbDNS2_c_1.Size = New System.Drawing.Size(32, 20)
        Me.txtmmbDNS2_c_1.TabIndex = 35
        Me.txtmmbDNS2_c_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtmmbClaveGPRS1
        '
        Me.txtmmbClaveGPRS1.Location = New System.Drawing.Point(106, 168)
        Me.txtmmbClaveGPRS1.MaxLength = 32
        Me.txtmmbClaveGPRS1.Name = "txtmmbClaveGPRS1"
        Me.txtmmbClaveGPRS1.Size = New System.Drawing.Size(103, 20)
        Me.txtmmbClaveGPRS1.TabIndex = 26
        '
        'lblmmbClaveGPRS1
        '
        Me.lblmmbClaveGPRS1.AutoSize = True
        Me.lblmmbClaveGPRS1.Location = New System.Drawing.Point(14, 172)
        Me.lblmmbClaveGPRS1.Name = "lblmmbClaveGPRS1"
        Me.lblmmbClaveGPRS1.Size = New System.Drawing.Size(70, 13)
        Me.lblmmbClaveGPRS1.TabIndex = 112
        Me.lblmmbClaveGPRS1.Text = "Clave GPRS:"
        '
        'txtmmbDNS2_b_1
        '
        Me.txtmmbDNS2_b_1.Location = New System.Drawing.Point(100, 93)
        Me.txtmmbDNS2_b_1.Name = "txtmmbDNS2_b_1"
        Me.txtmmbDNS2_b_1.Size = New System.Drawing.Size(32, 20)
        Me.txtmmbDNS2_b_1.TabIndex = 34
        Me.txtmmbDNS2_b_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtmmbUsuarioGPRS1
        '
        Me.txtmmbUsuarioGPRS1.Location = New System.Drawing.Point(106, 143)
        Me.txtmmbUsuarioGPRS1.MaxLength = 32
        Me.txtmmbUsuarioGPRS1.Name = "txtmmbUsuarioGPRS1"
        Me.txtmmbUsuarioGPRS1.Size = New System.Drawing.Size(103, 20)
        Me.txtmmbUsuarioGPRS1.TabIndex = 25
        '
        'lblmmbUsuarioGPRS1
        '
        Me.lblmmbUsuarioGPRS1.AutoSize = True
        Me.lblmmbUsuarioGPRS1.Location = New System.Drawing.Point(14, 147)
        Me.lblmmbUsuarioGPRS1.Name = "lblmmbUsuarioGPRS1"
        Me.lblmmbUsuarioGPRS1.Size = New System.Drawing.Size(79, 13)
        Me.lblmmbUsuarioGPRS1.TabIndex = 110
        Me.lblmmbUsuarioGPRS1.Text = "Usuario GPRS:"
        '
        'cmbmmbModoConexionGPRS1
        '
        Me.cmbmmbModoConexionGPRS1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbmmbModoConexionGPRS1.FormattingEnabled = True
        Me.cmbmmbModoConexionGPRS1.Items.AddRange(New Object() {"Cliente", "Servidor"})
        Me.cmbmmbModoConexionGPRS1.Location = New System.Drawing.Point(126, 43)
        Me.cmbmmbModoConexionGPRS1.Name = "cmbmmbModoConexionGPRS1"
        Me.cmbmmbModoConexionGPRS1.Size = New System.Drawing.Size(83, 21)
        Me.cmbmmbModoConexionGPRS1.TabIndex = 22
        '
        'nudmmbPuertoGPRS1
        '
        Me.nudmmbPuertoGPRS1.Location = New System.Drawing.Point(106, 193)
        Me.nudmmbPuertoGPRS1.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudmmbPuertoGPRS1.Name = "nudmmbPuertoGPRS1"
        Me.nudmmbPuertoGPRS1.Size = New System.Drawing.Size(52, 20)
        Me.nudmmbPuertoGPRS1.TabIndex = 27
        '
        'txtmmbDNS2_a_1
        '
        Me.txtmmbDNS2_a_1.Location = New System.Drawing.Point(62, 93)
        Me.txtmmbDNS2_a_1.Name = "txtmmbDNS2_a_1"
        Me.txtmmbDNS2_a_1.Size = New System.Drawing.Size(32, 20)
        Me.txtmmbDNS2_a_1.TabIndex = 33
        Me.txtmmbDNS2_a_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtmmbAPN1
        '
        Me.txtmmbAPN1.Location = New System.Drawing.Point(52, 19)
        Me.txtmmbAPN1.MaxLength = 32
        Me.txtmmbAPN1.Name = "txtmmbAPN1"
        Me.txtmmbAPN1.Size = New System.Drawing.Size(157, 20)
        Me.txtmmbAPN1.TabIndex = 24
        '
        'lblmmbAPN1
        '
        Me.lblmmbAPN1.AutoSize = True
        Me.lblmmbAPN1.Location = New System.Drawing.Point(14, 22)
        Me.lblmmbAPN1.Name = "lblmmbAPN1"
        Me.lblmmbAPN1.Size = New System.Drawing.Size(32, 13)
        Me.lblmmbAPN1.TabIndex = 108
        Me.lblmmbAPN1.Text = "APN:"
        '
        'lblmmbModoConexionGPRS1
        '
        Me.lblmmbModoConexionGPRS1.AutoSize = True
        Me.lblmmbModoConexionGPRS1.Location = New System.Drawing.Point(14, 47)
        Me.lblmmbModoConexionGPRS1.Name = "lblmmbModoConexionGPRS1"
        Me.lblmmbModoConexionGPRS1.Size = New System.Drawing.Size(106, 13)
        Me.lblmmbModoConexionGPRS1.TabIndex = 104
        Me.lblmmbModoConexionGPRS1.Text = "Modo Conex. GPRS:"
        '
        'lblmmbDNS2
        '
        Me.lblmmbDNS2.AutoSize = True
        Me.lblmmbDNS2.Location = New System.Drawing.Point(14, 97)
        Me.lblmmbDNS2.Name = "lblmmbDNS2"
        Me.lblmmbDNS2.Size = New System.Drawing.Size(42, 13)
        Me.lblmmbDNS2.TabIndex = 123
        Me.lblmmbDNS2.Text = "DNS 2:"
        '
        'nudmmbMinSinClienteGPRS1
        '
        Me.nudmmbMinSinClienteGPRS1.Location = New System.Drawing.Point(140, 118)
        Me.nudmmbMinSinClienteGPRS1.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudmmbMinSinClienteGPRS1.Name = "nudmmbMinSinClienteGPRS1"
        Me.nudmmbMinSinClienteGPRS1.Size = New System.Drawing.Size(41, 20)
        Me.nudmmbMinSinClienteGPRS1.TabIndex = 37
        '
        'txtmmbDNS1_d_1
        '
        Me.txtmmbDNS1_d_1.Location = New System.Drawing.Point(176, 68)
        Me.txtmmbDNS1_d_1.Name = "txtmmbDNS1_d_1"
        Me.txtmmbDNS1_d_1.Size = New System.Drawing.Size(32, 20)
        Me.txtmmbDNS1_d_1.TabIndex = 32
        Me.txtmmbDNS1_d_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblmmbMinSinClienteGPRS1min
        '
        Me.lblmmbMinSinClienteGPRS1min.AutoSize = True
        Me.lblmmbMinSinClienteGPRS1min.Location = New System.Drawing.Point(185, 122)
        Me.lblmmbMinSinClienteGPRS1min.Name = "lblmmbMinSinClienteGPRS1min"
        Me.lblmmbMinSinClienteGPRS1min.Size = New System.Drawing.Size(26, 13)
        Me.lblmmbMinSinClienteGPRS1min.TabIndex = 4
        Me.lblmmbMinSinClienteGPRS1min.Text = "min."
        '
        'lblmmbDNS1
        '
        Me.lblmmbDNS1.AutoSize = True
        Me.lblmmbDNS1.Location = New System.Drawing.Point(14, 72)
        Me.lblmmbDNS1.Name = "lblmmbDNS1"
        Me.lblmmbDNS1.Size = New System.Drawing.Size(42, 13)
        Me.lblmmbDNS1.TabIndex = 118
        Me.lblmmbDNS1.Text = "DNS 1:"
        '
        'lblmmbMinSinClienteGPRS1
        '
        Me.lblmmbMinSinClienteGPRS1.AutoSize = True
        Me.lblmmbMinSinClienteGPRS1.Location = New System.Drawing.Point(14, 122)
        Me.lblmmbMinSinClienteGPRS1.Name = "lblmmbMinSinClienteGPRS1"
        Me.lblmmbMinSinClienteGPRS1.Size = New System.Drawing.Size(116, 13)
        Me.lblmmbMinSinClienteGPRS1.TabIndex = 2
        Me.lblmmbMinSinClienteGPRS1.Text = "Min. sin cliente GPRS :"
        '
        'txtmmbDNS1_c_1
        '
        Me.txtmmbDNS1_c_1.Location = New System.Drawing.Point(138, 68)
        Me.txtmmbDNS1_c_1.Name = "txtmmbDNS1_c_1"
        Me.txtmmbDNS1_c_1.Size = New System.Drawing.Size(32, 20)
        Me.txtmmbDNS1_c_1.TabIndex = 31
        Me.txtmmbDNS1_c_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtmmbDNS1_a_1
        '
        Me.txtmmbDNS1_a_1.Location = New System.Drawing.Point(62, 68)
        Me.txtmmbDNS1_a_1.Name = "txtmmbDNS1_a_1"
        Me.txtmmbDNS1_a_1.Size = New System.Drawing.Size(32, 20)
        Me.txtmmbDNS1_a_1.TabIndex = 29
        Me.txtmmbDNS1_a_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtmmbDNS1_b_1
        '
        Me.txtmmbDNS1_b_1.Location = New System.Drawing.Point(100, 68)
        Me.txtmmbDNS1_b_1.Name = "txtmmbDNS1_b_1"
        Me.txtmmbDNS1_b_1.Size = New System.Drawing.Size(32, 20)
        Me.txtmmbDNS1_b_1.TabIndex = 30
        Me.txtmmbDNS1_b_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblmmbPIN1
        '
        Me.lblmmbPIN1.AutoSize = True
        Me.lblmmbPIN1.Location = New System.Drawing.Point(24, 19)
        Me.lblmmbPIN1.Name = "lblmmbPIN1"
        Me.lblmmbPIN1.Size = New System.Drawing.Size(31, 13)
        Me.lblmmbPIN1.TabIndex = 4
        Me.lblmmbPIN1.Text = "PIN :"
        '
        'lblmmbPUK1
        '
        Me.lblmmbPUK1.AutoSize = True
        Me.lblmmbPUK1.Location = New System.Drawing.Point(24, 43)
        Me.lblmmbPUK1.Name = "lblmmbPUK1"
        Me.lblmmbPUK1.Size = New System.Drawing.Size(35, 13)
        Me.lblmmbPUK1.TabIndex = 4
        Me.lblmmbPUK1.Text = "PUK :"
        '
        'nudmmbPIN1
        '
        Me.nudmmbPIN1.Location = New System.Drawing.Point(79, 17)
        Me.nudmmbPIN1.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.nudmmbPIN1.Name = "nudmmbPIN1"
        Me.nudmmbPIN1.Size = New System.Drawing.Size(90, 20)
        Me.nudmmbPIN1.TabIndex = 20
        '
        'nudmmbPUK1
        '
        Me.nudmmbPUK1.Location = New System.Drawing.Point(79, 41)
        Me.nudmmbPUK1.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.nudmmbPUK1.Name = "nudmmbPUK1"
        Me.nudmmbPUK1.Size = New System.Drawing.Size(90, 20)
        Me.nudmmbPUK1.TabIndex = 21
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.chkmmbGSM850_1)
        Me.GroupBox13.Controls.Add(Me.chkmmbGSM900_1)
        Me.GroupBox13.Controls.Add(Me.chkmmbDCS1800_1)
        Me.GroupBox13.Controls.Add(Me.chkmmbPCS1800_1)
        Me.GroupBox13.Controls.Add(Me.chkmmbPCS1900_1)
        Me.GroupBox13.Controls.Add(Me.chkmmbAutobanda1)
        Me.GroupBox13.Location = New System.Drawing.Point(258, 55)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(220, 84)
        Me.GroupBox13.TabIndex = 9
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "  Banda GSM  "
        '
        'chkmmbGSM850_1
        '
        Me.chkmmbGSM850_1.AutoSize = True
        Me.chkmmbGSM850_1.Location = New System.Drawing.Point(115, 61)
        Me.chkmmbGSM850_1.Name = "chkmmbGSM850_1"
        Me.chkmmbGSM850_1.Size = New System.Drawing.Size(96, 17)
        Me.chkmmbGSM850_1.TabIndex = 5
        Me.chkmmbGSM850_1.Text = "GSM 850 MHz"
        Me.chkmmbGSM850_1.UseVisualStyleBackColor = True
        '
        'chkmmbGSM900_1
        '
        Me.chkmmbGSM900_1.AutoSize = True
        Me.chkmmbGSM900_1.Location = New System.Drawing.Point(115, 39)
        Me.chkmmbGSM900_1.Name = "chkmmbGSM900_1"
        Me.chkmmbGSM900_1.Size = New System.Drawing.Size(96, 17)
        Me.chkmmbGSM900_1.TabIndex = 4
        Me.chkmmbGSM900_1.Text = "GSM 900 MHz"
        Me.chkmmbGSM900_1.UseVisualStyleBackColor = True
        '
        'chkmmbDCS1800_1
        '
        Me.chkmmbDCS1800_1.AutoSize = True
        Me.chkmmbDCS1800_1.Location = New System.Drawing.Point(115, 17)
        Me.chkmmbDCS1800_1.Name = "chkmmbDCS1800_1"
        Me.chkmmbDCS1800_1.Size = New System.Drawing.Size(100, 17)
        Me.chkmmbDCS1800_1.TabIndex = 3
        Me.chkmmbDCS1800_1.Text = "DCS 1800 MHz"
        Me.chkmmbDCS1800_1.UseVisualStyleBackColor = True
        '
        'chkmmbPCS1800_1
        '
        Me.chkmmbPCS1800_1.AutoSize = True
        Me.chkmmbPCS1800_1.Location = New System.Drawing.Point(14, 61)
        Me.chkmmbPCS1800_1.Name = "chkmmbPCS1800_1"
        Me.chkmmbPCS1800_1.Size = New System.Drawing.Size(99, 17)
        Me.chkmmbPCS1800_1.TabIndex = 2
        Me.chkmmbPCS1800_1.Text = "PCS 1800 MHz"
        Me.chkmmbPCS1800_1.UseVisualStyleBackColor = True
        '
        'chkmmbPCS1900_1
        '
        Me.chkmmbPCS1900_1.AutoSize = True
        Me.chkmmbPCS1900_1.Location = New System.Drawing.Point(14, 39)
        Me.chkmmbPCS1900_1.Name = "chkmmbPCS1900_1"
        Me.chkmmbPCS1900_1.Size = New System.Drawing.Size(99, 17)
        Me.chkmmbPCS1900_1.TabIndex = 1
        Me.chkmmbPCS1900_1.Text = "PCS 1900 MHz"
        Me.chkmmbPCS1900_1.UseVisualStyleBackColor = True
        '
        'chkmmbAutobanda1
        '
        Me.chkmmbAutobanda1.AutoSize = True
        Me.chkmmbAutobanda1.Location = New System.Drawing.Point(14, 17)
        Me.chkmmbAutobanda1.Name = "chkmmbAutobanda1"
        Me.chkmmbAutobanda1.Size = New System.Drawing.Size(78, 17)
        Me.chkmmbAutobanda1.TabIndex = 0
        Me.chkmmbAutobanda1.Text = "Autobanda"
        Me.chkmmbAutobanda1.UseVisualStyleBackColor = True
        '
        'cmbmmbTipoConexionGRPS1
        '
        Me.cmbmmbTipoConexionGRPS1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbmmbTipoConexionGRPS1.FormattingEnabled = True
        Me.cmbmmbTipoConexionGRPS1.Items.AddRange(New Object() {"GPRS TCP", "GPRS UDP", "SMS"})
        Me.cmbmmbTipoConexionGRPS1.Location = New System.Drawing.Point(354, 19)
        Me.cmbmmbTipoConexionGRPS1.Name = "cmbmmbTipoConexionGRPS1"
        Me.cmbmmbTipoConexionGRPS1.Size = New System.Drawing.Size(115, 21)
        Me.cmbmmbTipoConexionGRPS1.TabIndex = 23
        '
        'lblmmbTipoConexionGRPS1
        '
        Me.lblmmbTipoConexionGRPS1.AutoSize = True
        Me.lblmmbTipoConexionGRPS1.Location = New System.Drawing.Point(266, 22)
        Me.lblmmbTipoConexionGRPS1.Name = "lblmmbTipoConexionGRPS1"
        Me.lblmmbTipoConexionGRPS1.Size = New System.Drawing.Size(81, 13)
        Me.lblmmbTipoConexionGRPS1.TabIndex = 106
        Me.lblmmbTipoConexionGRPS1.Text = "Tipo Conexión :"
        '
        'tabMMB02_Gsm2
        '
        Me.tabMMB02_Gsm2.BackColor = System.Drawing.Color.Gainsboro
        Me.tabMMB02_Gsm2.Controls.Add(Me.GroupBox66)
        Me.tabMMB02_Gsm2.Controls.Add(Me.GroupBox65)
        Me.tabMMB02_Gsm2.Controls.Add(Me.lblmmbPIN2)
        Me.tabMMB02_Gsm2.Controls.Add(Me.lblmmbPUK2)
        Me.tabMMB02_Gsm2.Controls.Add(Me.nudmmbPUK2)
        Me.tabMMB02_Gsm2.Controls.Add(Me.nudmmbPIN2)
        Me.tabMMB02_Gsm2.Controls.Add(Me.GroupBox38)
        Me.tabMMB02_Gsm2.Controls.Add(Me.lblmmbTipoConexionGRPS2)
        Me.tabMMB02_Gsm2.Controls.Add(Me.cmbmmbTipoConexionGRPS2)
        Me.tabMMB02_Gsm2.Location = New System.Drawing.Point(4, 22)
        Me.tabMMB02_Gsm2.Name = "tabMMB02_Gsm2"
        Me.tabMMB02_Gsm2.Padding = New System.Windows.Forms.Padding(3)
        Me.tabMMB02_Gsm2.Size = New System.Drawing.Size(522, 356)
        Me.tabMMB02_Gsm2.TabIndex = 4
        Me.tabMMB02_Gsm2.Text = "    GSM 2    "
        '
        'GroupBox66
        '
        Me.GroupBox66.Controls.Add(Me.GroupBox40)
        Me.GroupBox66.Controls.Add(Me.nudmmbMaxSMSxdiaGSM2)
        Me.GroupBox66.Controls.Add(Me.lblmmbMaxSMSxdiaGSM2)
        Me.GroupBox66.Controls.Add(Me.lblmmbCentroControl1GSM2)
        Me.GroupBox66.Controls.Add(Me.txtmmbCentroControl2GSM2)
        Me.GroupBox66.Controls.Add(Me.lblmmbCentroControl2GSM2)
        Me.GroupBox66.Controls.Add(Me.txtmmbCentroControl1GSM2)
        Me.GroupBox66.Location = New System.Drawing.Point(258, 152)
        Me.GroupBox66.Name = "GroupBox66"
        Me.GroupBox66.Size = New System.Drawing.Size(222, 195)
        Me.GroupBox66.TabIndex = 164
        Me.GroupBox66.TabStop = False
        Me.GroupBox66.Text = "  SMS  "
        '
        'GroupBox40
        '
        Me.GroupBox40.Controls.Add(Me.chkmmbTXsmsCControl2_2)
        Me.GroupBox40.Controls.Add(Me.chkmmbTXsmsCControl1_2)
        Me.GroupBox40.Location = New System.Drawing.Point(13, 116)
        Me.GroupBox40.Name = "GroupBox40"
        Me.GroupBox40.Size = New System.Drawing.Size(184, 74)
        Me.GroupBox40.TabIndex = 162
        Me.GroupBox40.TabStop = False
        Me.GroupBox40.Text = "  Tx sms estado  "
        '
        'chkmmbTXsmsCControl2_2
        '
        Me.chkmmbTXsmsCControl2_2.AutoSize = True
        Me.chkmmbTXsmsCControl2_2.Location = New System.Drawing.Point(25, 46)
        Me.chkmmbTXsmsCControl2_2.Name = "chkmmbTXsmsCControl2_2"
        Me.chkmmbTXsmsCControl2_2.Size = New System.Drawing.Size(116, 17)
        Me.chkmmbTXsmsCControl2_2.TabIndex = 1
        Me.chkmmbTXsmsCControl2_2.Text = "Centro de control 2"
        Me.chkmmbTXsmsCControl2_2.UseVisualStyleBackColor = True
        '
        'chkmmbTXsmsCControl1_2
        '
        Me.chkmmbTXsmsCControl1_2.AutoSize = True
        Me.chkmmbTXsmsCControl1_2.Location = New System.Drawing.Point(25, 23)
        Me.chkmmbTXsmsCControl1_2.Name = "chkmmbTXsmsCControl1_2"
        Me.chkmmbTXsmsCControl1_2.Size = New System.Drawing.Size(116, 17)
        Me.chkmmbTXsmsCControl1_2.TabIndex = 0
        Me.chkmmbTXsmsCControl1_2.Text = "Centro de control 1"
        Me.chkmmbTXsmsCControl1_2.UseVisualStyleBackColor = True
        '
        'nudmmbMaxSMSxdiaGSM2
        '
        Me.nudmmbMaxSMSxdiaGSM2.Location = New System.Drawing.Point(117, 82)
        Me.nudmmbMaxSMSxdiaGSM2.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudmmbMaxSMSxdiaGSM2.Name = "nudmmbMaxSMSxdiaGSM2"
        Me.nudmmbMaxSMSxdiaGSM2.Size = New System.Drawing.Size(50, 20)
        Me.nudmmbMaxSMSxdiaGSM2.TabIndex = 149
        '
        'lblmmbMaxSMSxdiaGSM2
        '
        Me.lblmmbMaxSMSxdiaGSM2.AutoSize = True
        Me.lblmmbMaxSMSxdiaGSM2.Location = New System.Drawing.Point(13, 86)
        Me.lblmmbMaxSMSxdiaGSM2.Name = "lblmmbMaxSMSxdiaGSM2"
        Me.lblmmbMaxSMSxdiaGSM2.Size = New System.Drawing.Size(86, 13)
        Me.lblmmbMaxSMSxdiaGSM2.TabIndex = 124
        Me.lblmmbMaxSMSxdiaGSM2.Text = "Máx SMS x día :"
        '
        'lblmmbCentroControl1GSM2
        '
        Me.lblmmbCentroControl1GSM2.AutoSize = True
        Me.lblmmbCentroControl1GSM2.Location = New System.Drawing.Point(13, 26)
        Me.lblmmbCentroControl1GSM2.Name = "lblmmbCentroControl1GSM2"
        Me.lblmmbCentroControl1GSM2.Size = New System.Drawing.Size(100, 13)
        Me.lblmmbCentroControl1GSM2.TabIndex = 156
        Me.lblmmbCentroControl1GSM2.Text = "Centro de control 1:"
        '
        'txtmmbCentroControl2GSM2
        '
        Me.txtmmbCentroControl2GSM2.Location = New System.Drawing.Point(117, 52)
        Me.txtmmbCentroControl2GSM2.MaxLength = 15
        Me.txtmmbCentroControl2GSM2.Name = "txtmmbCentroControl2GSM2"
        Me.txtmmbCentroControl2GSM2.Size = New System.Drawing.Size(84, 20)
        Me.txtmmbCentroControl2GSM2.TabIndex = 136
        '
        'lblmmbCentroControl2GSM2
        '
        Me.lblmmbCentroControl2GSM2.AutoSize = True
        Me.lblmmbCentroControl2GSM2.Location = New System.Drawing.Point(13, 56)
        Me.lblmmbCentroControl2GSM2.Name = "lblmmbCentroControl2GSM2"
        Me.lblmmbCentroControl2GSM2.Size = New System.Drawing.Size(100, 13)
        Me.lblmmbCentroControl2GSM2.TabIndex = 155
        Me.lblmmbCentroControl2GSM2.Text = "Centro de control 2:"
        '
        'txtmmbCentroControl1GSM2
        '
        Me.txtmmbCentroControl1GSM2.Location = New System.Drawing.Point(117, 22)
        Me.txtmmbCentroControl1GSM2.MaxLength = 15
        Me.txtmmbCentroControl1GSM2.Name = "txtmmbCentroControl1GSM2"
        Me.txtmmbCentroControl1GSM2.Size = New System.Drawing.Size(84, 20)
        Me.txtmmbCentroControl1GSM2.TabIndex = 137
        '
        'GroupBox65
        '
        Me.GroupBox65.Controls.Add(Me.chkmmbNMEA2)
        Me.GroupBox65.Controls.Add(Me.chkmmbEthernet2)
        Me.GroupBox65.Controls.Add(Me.txtmmbDNS2_d_2)
        Me.GroupBox65.Controls.Add(Me.txtmmbDireccionGPRS2)
        Me.GroupBox65.Controls.Add(Me.txtmmbDNS2_c_2)
        Me.GroupBox65.Controls.Add(Me.lblmmbDireccionGPRS2)
        Me.GroupBox65.Controls.Add(Me.txtmmbDNS2_b_2)
        Me.GroupBox65.Controls.Add(Me.lblmmbPuertoGPRS2)
        Me.GroupBox65.Controls.Add(Me.txtmmbDNS2_a_2)
        Me.GroupBox65.Controls.Add(Me.txtmmbClaveGPRS2)
        Me.GroupBox65.Controls.Add(Me.lblmmbClaveGPRS2)
        Me.GroupBox65.Controls.Add(Me.txtmmbUsuarioGPRS2)
        Me.GroupBox65.Controls.Add(Me.txtmmbAPN2)
        Me.GroupBox65.Controls.Add(Me.lblmmbUsuarioGPRS2)
        Me.GroupBox65.Controls.Add(Me.nudmmbPuertoGPRS2)
        Me.GroupBox65.Controls.Add(Me.cmbmmbModoConexionGPRS2)
        Me.GroupBox65.Controls.Add(Me.lblmmbAPN2)
        Me.GroupBox65.Controls.Add(Me.lblmmbModoConexionGPRS2)
        Me.GroupBox65.Controls.Add(Me.lblmmbDNS2_2)
        Me.GroupBox65.Controls.Add(Me.nudmmbMinSinClienteGPRS2)
        Me.GroupBox65.Controls.Add(Me.txtmmbDNS1_d_2)
        Me.GroupBox65.Controls.Add(Me.lblmmbMinSinClienteGPRS2Min)
        Me.GroupBox65.Controls.Add(Me.lblmmbDNS1_2)
        Me.GroupBox65.Controls.Add(Me.lblmmbMinSinClienteGPRS2)
        Me.GroupBox65.Controls.Add(Me.txtmmbDNS1_c_2)
        Me.GroupBox65.Controls.Add(Me.txtmmbDNS1_a_2)
        Me.GroupBox65.Controls.Add(Me.txtmmbDNS1_b_2)
        Me.GroupBox65.Location = New System.Drawing.Point(18, 70)
        Me.GroupBox65.Name = "GroupBox65"
        Me.GroupBox65.Size = New System.Drawing.Size(218, 276)
        Me.GroupBox65.TabIndex = 163
        Me.GroupBox65.TabStop = False
        Me.GroupBox65.Text = "  GPRS  "
        '
        'chkmmbNMEA2
        '
        Me.chkmmbNMEA2.AutoSize = True
        Me.chkmmbNMEA2.Location = New System.Drawing.Point(106, 247)
        Me.chkmmbNMEA2.Name = "chkmmbNMEA2"
        Me.chkmmbNMEA2.Size = New System.Drawing.Size(57, 17)
        Me.chkmmbNMEA2.TabIndex = 163
        Me.chkmmbNMEA2.Text = "NMEA"
        Me.chkmmbNMEA2.UseVisualStyleBackColor = True
        '
        'chkmmbEthernet2
        '
        Me.chkmmbEthernet2.AutoSize = True
        Me.chkmmbEthernet2.Location = New System.Drawing.Point(17, 247)
        Me.chkmmbEthernet2.Name = "chkmmbEthernet2"
        Me.chkmmbEthernet2.Size = New System.Drawing.Size(66, 17)
        Me.chkmmbEthernet2.TabIndex = 162
        Me.chkmmbEthernet2.Text = "Ethernet"
        Me.chkmmbEthernet2.UseVisualStyleBackColor = True
        '
        'txtmmbDNS2_d_2
        '
        Me.txtmmbDNS2_d_2.Location = New System.Drawing.Point(176, 93)
        Me.txtmmbDNS2_d_2.Name = "txtmmbDNS2_d_2"
        Me.txtmmbDNS2_d_2.Size = New System.Drawing.Size(32, 20)
        Me.txtmmbDNS2_d_2.TabIndex = 148
        Me.txtmmbDNS2_d_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtmmbDireccionGPRS2
        '
        Me.txtmmbDireccionGPRS2.Location = New System.Drawing.Point(106, 218)
        Me.txtmmbDireccionGPRS2.Name = "txtmmbDireccionGPRS2"
        Me.txtmmbDireccionGPRS2.Size = New System.Drawing.Size(103, 20)
        Me.txtmmbDireccionGPRS2.TabIndex = 140
        '
        'txtmmbDNS2_c_2
        '
        Me.txtmmbDNS2_c_2.Location = New System.Drawing.Point(138, 93)
        Me.txtmmbDNS2_c_2.Name = "txtmmbDNS2_c_2"
        Me.txtmmbDNS2_c_2.Size = New System.Drawing.Size(32, 20)
        Me.txtmmbDNS2_c_2.TabIndex = 147
        Me.txtmmbDNS2_c_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblmmbDireccionGPRS2
        '
        Me.lblmmbDireccionGPRS2.AutoSize = True
        Me.lblmmbDireccionGPRS2.Location = New System.Drawing.Point(14, 222)
        Me.lblmmbDireccionGPRS2.Name = "lblmmbDireccionGPRS2"
        Me.lblmmbDireccionGPRS2.Size = New System.Drawing.Size(88, 13)
        Me.lblmmbDireccionGPRS2.TabIndex = 159
        Me.lblmmbDireccionGPRS2.Text = "Dirección GPRS:"
        '
        'txtmmbDNS2_b_2
        '
        Me.txtmmbDNS2_b_2.Location = New System.Drawing.Point(100, 93)
        Me.txtmmbDNS2_b_2.Name = "txtmmbDNS2_b_2"
        Me.txtmmbDNS2_b_2.Size = New System.Drawing.Size(32, 20)
        Me.txtmmbDNS2_b_2.TabIndex = 146
        Me.txtmmbDNS2_b_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblmmbPuertoGPRS2
        '
        Me.lblmmbPuertoGPRS2.AutoSize = True
        Me.lblmmbPuertoGPRS2.Location = New System.Drawing.Point(14, 197)
        Me.lblmmbPuertoGPRS2.Name = "lblmmbPuertoGPRS2"
        Me.lblmmbPuertoGPRS2.Size = New System.Drawing.Size(74, 13)
        Me.lblmmbPuertoGPRS2.TabIndex = 158
        Me.lblmmbPuertoGPRS2.Text = "Puerto GPRS:"
        '
        'txtmmbDNS2_a_2
        '
        Me.txtmmbDNS2_a_2.Location = New System.Drawing.Point(62, 93)
        Me.txtmmbDNS2_a_2.Name = "txtmmbDNS2_a_2"
        Me.txtmmbDNS2_a_2.Size = New System.Drawing.Size(32, 20)
        Me.txtmmbDNS2_a_2.TabIndex = 145
        Me.txtmmbDNS2_a_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtmmbClaveGPRS2
        '
        Me.txtmmbClaveGPRS2.Location = New System.Drawing.Point(106, 168)
        Me.txtmmbClaveGPRS2.MaxLength = 32
        Me.txtmmbClaveGPRS2.Name = "txtmmbClaveGPRS2"
        Me.txtmmbClaveGPRS2.Size = New System.Drawing.Size(103, 20)
        Me.txtmmbClaveGPRS2.TabIndex = 138
        '
        'lblmmbClaveGPRS2
        '
        Me.lblmmbClaveGPRS2.AutoSize = True
        Me.lblmmbClaveGPRS2.Location = New System.Drawing.Point(14, 172)
        Me.lblmmbClaveGPRS2.Name = "lblmmbClaveGPRS2"
        Me.lblmmbClaveGPRS2.Size = New System.Drawing.Size(70, 13)
        Me.lblmmbClaveGPRS2.TabIndex = 157
        Me.lblmmbClaveGPRS2.Text = "Clave GPRS:"
        '
        'txtmmbUsuarioGPRS2
        '
        Me.txtmmbUsuarioGPRS2.Location = New System.Drawing.Point(106, 143)
        Me.txtmmbUsuarioGPRS2.MaxLength = 32
        Me.txtmmbUsuarioGPRS2.Name = "txtmmbUsuarioGPRS2"
        Me.txtmmbUsuarioGPRS2.Size = New System.Drawing.Size(103, 20)
        Me.txtmmbUsuarioGPRS2.TabIndex = 135
        '
        'txtmmbAPN2
        '
        Me.txtmmbAPN2.Location = New System.Drawing.Point(52, 19)
        Me.txtmmbAPN2.MaxLength = 32
        Me.txtmmbAPN2.Name = "txtmmbAPN2"
        Me.txtmmbAPN2.Size = New System.Drawing.Size(157, 20)
        Me.txtmmbAPN2.TabIndex = 134
        '
        'lblmmbUsuarioGPRS2
        '
        Me.lblmmbUsuarioGPRS2.AutoSize = True
        Me.lblmmbUsuarioGPRS2.Location = New System.Drawing.Point(14, 147)
        Me.lblmmbUsuarioGPRS2.Name = "lblmmbUsuarioGPRS2"
        Me.lblmmbUsuarioGPRS2.Size = New System.Drawing.Size(79, 13)
        Me.lblmmbUsuarioGPRS2.TabIndex = 154
        Me.lblmmbUsuarioGPRS2.Text = "Usuario GPRS:"
        '
        'nudmmbPuertoGPRS2
        '
        Me.nudmmbPuertoGPRS2.Location = New System.Drawing.Point(106, 193)
        Me.nudmmbPuertoGPRS2.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudmmbPuertoGPRS2.Name = "nudmmbPuertoGPRS2"
        Me.nudmmbPuertoGPRS2.Size = New System.Drawing.Size(52, 20)
        Me.nudmmbPuertoGPRS2.TabIndex = 139
        '
        'cmbmmbModoConexionGPRS2
        '
        Me.cmbmmbModoConexionGPRS2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbmmbModoConexionGPRS2.FormattingEnabled = True
        Me.cmbmmbModoConexionGPRS2.Items.AddRange(New Object() {"Cliente", "Servidor"})
        Me.cmbmmbModoConexionGPRS2.Location = New System.Drawing.Point(126, 43)
        Me.cmbmmbModoConexionGPRS2.Name = "cmbmmbModoConexionGPRS2"
        Me.cmbmmbModoConexionGPRS2.Size = New System.Drawing.Size(83, 21)
        Me.cmbmmbModoConexionGPRS2.TabIndex = 132
        '
        'lblmmbAPN2
        '
        Me.lblmmbAPN2.AutoSize = True
        Me.lblmmbAPN2.Location = New System.Drawing.Point(14, 22)
        Me.lblmmbAPN2.Name = "lblmmbAPN2"
        Me.lblmmbAPN2.Size = New System.Drawing.Size(32, 13)
        Me.lblmmbAPN2.TabIndex = 153
        Me.lblmmbAPN2.Text = "APN:"
        '
        'lblmmbModoConexionGPRS2
        '
        Me.lblmmbModoConexionGPRS2.AutoSize = True
        Me.lblmmbModoConexionGPRS2.Location = New System.Drawing.Point(14, 47)
        Me.lblmmbModoConexionGPRS2.Name = "lblmmbModoConexionGPRS2"
        Me.lblmmbModoConexionGPRS2.Size = New System.Drawing.Size(106, 13)
        Me.lblmmbModoConexionGPRS2.TabIndex = 151
        Me.lblmmbModoConexionGPRS2.Text = "Modo Conex. GPRS:"
        '
        'lblmmbDNS2_2
        '
        Me.lblmmbDNS2_2.AutoSize = True
        Me.lblmmbDNS2_2.Location = New System.Drawing.Point(14, 97)
        Me.lblmmbDNS2_2.Name = "lblmmbDNS2_2"
        Me.lblmmbDNS2_2.Size = New System.Drawing.Size(42, 13)
        Me.lblmmbDNS2_2.TabIndex = 161
        Me.lblmmbDNS2_2.Text = "DNS 2:"
        '
        'nudmmbMinSinClienteGPRS2
        '
        Me.nudmmbMinSinClienteGPRS2.Location = New System.Drawing.Point(140, 118)
        Me.nudmmbMinSinClienteGPRS2.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudmmbMinSinClienteGPRS2.Name = "nudmmbMinSinClienteGPRS2"
        Me.nudmmbMinSinClienteGPRS2.Size = New System.Drawing.Size(41, 20)
        Me.nudmmbMinSinClienteGPRS2.TabIndex = 150
        '
        'txtmmbDNS1_d_2
        '
        Me.txtmmbDNS1_d_2.Location = New System.Drawing.Point(176, 68)
        Me.txtmmbDNS1_d_2.Name = "txtmmbDNS1_d_2"
        Me.txtmmbDNS1_d_2.Size = New System.Drawing.Size(32, 20)
        Me.txtmmbDNS1_d_2.TabIndex = 144
        Me.txtmmbDNS1_d_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblmmbMinSinClienteGPRS2Min
        '
        Me.lblmmbMinSinClienteGPRS2Min.AutoSize = True
        Me.lblmmbMinSinClienteGPRS2Min.Location = New System.Drawing.Point(185, 122)
        Me.lblmmbMinSinClienteGPRS2Min.Name = "lblmmbMinSinClienteGPRS2Min"
        Me.lblmmbMinSinClienteGPRS2Min.Size = New System.Drawing.Size(26, 13)
        Me.lblmmbMinSinClienteGPRS2Min.TabIndex = 126
        Me.lblmmbMinSinClienteGPRS2Min.Text = "min."
        '
        'lblmmbDNS1_2
        '
        Me.lblmmbDNS1_2.AutoSize = True
        Me.lblmmbDNS1_2.Location = New System.Drawing.Point(14, 72)
        Me.lblmmbDNS1_2.Name = "lblmmbDNS1_2"
        Me.lblmmbDNS1_2.Size = New System.Drawing.Size(42, 13)
        Me.lblmmbDNS1_2.TabIndex = 160
        Me.lblmmbDNS1_2.Text = "DNS 1:"
        '
        'lblmmbMinSinClienteGPRS2
        '
        Me.lblmmbMinSinClienteGPRS2.AutoSize = True
        Me.lblmmbMinSinClienteGPRS2.Location = New System.Drawing.Point(14, 122)
        Me.lblmmbMinSinClienteGPRS2.Name = "lblmmbMinSinClienteGPRS2"
        Me.lblmmbMinSinClienteGPRS2.Size = New System.Drawing.Size(116, 13)
        Me.lblmmbMinSinClienteGPRS2.TabIndex = 125
        Me.lblmmbMinSinClienteGPRS2.Text = "Min. sin cliente GPRS :"
        '
        'txtmmbDNS1_c_2
        '
        Me.txtmmbDNS1_c_2.Location = New System.Drawing.Point(138, 68)
        Me.txtmmbDNS1_c_2.Name = "txtmmbDNS1_c_2"
        Me.txtmmbDNS1_c_2.Size = New System.Drawing.Size(32, 20)
        Me.txtmmbDNS1_c_2.TabIndex = 143
        Me.txtmmbDNS1_c_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtmmbDNS1_a_2
        '
        Me.txtmmbDNS1_a_2.Location = New System.Drawing.Point(62, 68)
        Me.txtmmbDNS1_a_2.Name = "txtmmbDNS1_a_2"
        Me.txtmmbDNS1_a_2.Size = New System.Drawing.Size(32, 20)
        Me.txtmmbDNS1_a_2.TabIndex = 141
        Me.txtmmbDNS1_a_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtmmbDNS1_b_2
        '
        Me.txtmmbDNS1_b_2.Location = New System.Drawing.Point(100, 68)
        Me.txtmmbDNS1_b_2.Name = "txtmmbDNS1_b_2"
        Me.txtmmbDNS1_b_2.Size = New System.Drawing.Size(32, 20)
        Me.txtmmbDNS1_b_2.TabIndex = 142
        Me.txtmmbDNS1_b_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblmmbPIN2
        '
        Me.lblmmbPIN2.AutoSize = True
        Me.lblmmbPIN2.Location = New System.Drawing.Point(24, 19)
        Me.lblmmbPIN2.Name = "lblmmbPIN2"
        Me.lblmmbPIN2.Size = New System.Drawing.Size(31, 13)
        Me.lblmmbPIN2.TabIndex = 127
        Me.lblmmbPIN2.Text = "PIN :"
        '
        'lblmmbPUK2
        '
        Me.lblmmbPUK2.AutoSize = True
        Me.lblmmbPUK2.Location = New System.Drawing.Point(24, 43)
        Me.lblmmbPUK2.Name = "lblmmbPUK2"
        Me.lblmmbPUK2.Size = New System.Drawing.Size(35, 13)
        Me.lblmmbPUK2.TabIndex = 128
        Me.lblmmbPUK2.Text = "PUK :"
        '
        'nudmmbPUK2
        '
        Me.nudmmbPUK2.Location = New System.Drawing.Point(79, 41)
        Me.nudmmbPUK2.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.nudmmbPUK2.Name = "nudmmbPUK2"
        Me.nudmmbPUK2.Size = New System.Drawing.Size(90, 20)
        Me.nudmmbPUK2.TabIndex = 131
        '
        'nudmmbPIN2
        '
        Me.nudmmbPIN2.Location = New System.Drawing.Point(79, 17)
        Me.nudmmbPIN2.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.nudmmbPIN2.Name = "nudmmbPIN2"
        Me.nudmmbPIN2.Size = New System.Drawing.Size(90, 20)
        Me.nudmmbPIN2.TabIndex = 130
        '
        'GroupBox38
        '
        Me.GroupBox38.Controls.Add(Me.chkmmbGSM850_2)
        Me.GroupBox38.Controls.Add(Me.chkmmbGSM900_2)
        Me.GroupBox38.Controls.Add(Me.chkmmbDCS1800_2)
        Me.GroupBox38.Controls.Add(Me.chkmmbPCS1800_2)
        Me.GroupBox38.Controls.Add(Me.chkmmbPCS1900_2)
        Me.GroupBox38.Controls.Add(Me.chkmmbAutobanda2)
        Me.GroupBox38.Location = New System.Drawing.Point(258, 55)
        Me.GroupBox38.Name = "GroupBox38"
        Me.GroupBox38.Size = New System.Drawing.Size(220, 84)
        Me.GroupBox38.TabIndex = 129
        Me.GroupBox38.TabStop = False
        Me.GroupBox38.Text = "  Banda GSM  "
        '
        'chkmmbGSM850_2
        '
        Me.chkmmbGSM850_2.AutoSize = True
        Me.chkmmbGSM850_2.Location = New System.Drawing.Point(115, 61)
        Me.chkmmbGSM850_2.Name = "chkmmbGSM850_2"
        Me.chkmmbGSM850_2.Size = New System.Drawing.Size(96, 17)
        Me.chkmmbGSM850_2.TabIndex = 5
        Me.chkmmbGSM850_2.Text = "GSM 850 MHz"
        Me.chkmmbGSM850_2.UseVisualStyleBackColor = True
        '
        'chkmmbGSM900_2
        '
        Me.chkmmbGSM900_2.AutoSize = True
        Me.chkmmbGSM900_2.Location = New System.Drawing.Point(115, 39)
        Me.chkmmbGSM900_2.Name = "chkmmbGSM900_2"
        Me.chkmmbGSM900_2.Size = New System.Drawing.Size(96, 17)
        Me.chkmmbGSM900_2.TabIndex = 4
        Me.chkmmbGSM900_2.Text = "GSM 900 MHz"
        Me.chkmmbGSM900_2.UseVisualStyleBackColor = True
        '
        'chkmmbDCS1800_2
        '
        Me.chkmmbDCS1800_2.AutoSize = True
        Me.chkmmbDCS1800_2.Location = New System.Drawing.Point(115, 17)
        Me.chkmmbDCS1800_2.Name = "chkmmbDCS1800_2"
        Me.chkmmbDCS1800_2.Size = New System.Drawing.Size(100, 17)
        Me.chkmmbDCS1800_2.TabIndex = 3
        Me.chkmmbDCS1800_2.Text = "DCS 1800 MHz"
        Me.chkmmbDCS1800_2.UseVisualStyleBackColor = True
        '
        'chkmmbPCS1800_2
        '
        Me.chkmmbPCS1800_2.AutoSize = True
        Me.chkmmbPCS1800_2.Location = New System.Drawing.Point(14, 61)
        Me.chkmmbPCS1800_2.Name = "chkmmbPCS1800_2"
        Me.chkmmbPCS1800_2.Size = New System.Drawing.Size(99, 17)
        Me.chkmmbPCS1800_2.TabIndex = 2
    End Sub

End Class
