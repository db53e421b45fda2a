Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Me.TabPage53.Controls.Add(Me.lbltrnsMaxSMSdia)
        Me.TabPage53.Controls.Add(Me.txttrnsTelfCContro2)
        Me.TabPage53.Controls.Add(Me.lbltrnsPIN)
        Me.TabPage53.Controls.Add(Me.lbltrnsTelfCContro1)
        Me.TabPage53.Controls.Add(Me.txttrnsDNS2_4)
        Me.TabPage53.Controls.Add(Me.lbltrnsTelfCContro2)
        Me.TabPage53.Controls.Add(Me.gboxtrnsSeleccionBandagsm)
        Me.TabPage53.Controls.Add(Me.lbltrnsPUK)
        Me.TabPage53.Controls.Add(Me.txttrnsDNS2_3)
        Me.TabPage53.Controls.Add(Me.txttrnsMinutosSinGPRS)
        Me.TabPage53.Controls.Add(Me.txttrnsPUK)
        Me.TabPage53.Controls.Add(Me.lbltrnsPuertoGPRS)
        Me.TabPage53.Controls.Add(Me.txttrnsDNS2_2)
        Me.TabPage53.Controls.Add(Me.txttrnsPuertoGPRS)
        Me.TabPage53.Controls.Add(Me.lbltrnsModoConexionGPRS)
        Me.TabPage53.Controls.Add(Me.txttrnsClaveGPRS)
        Me.TabPage53.Controls.Add(Me.txttrnsDNS2_1)
        Me.TabPage53.Controls.Add(Me.lbltrnsDireccionGPRS)
        Me.TabPage53.Controls.Add(Me.cmbtrnsModoGPRS)
        Me.TabPage53.Controls.Add(Me.lbltrnsClaveGPRS)
        Me.TabPage53.Controls.Add(Me.lbltrnsDNS2)
        Me.TabPage53.Controls.Add(Me.txttrnsDireccionGPRS)
        Me.TabPage53.Controls.Add(Me.lbltrnsTipoGPRS)
        Me.TabPage53.Controls.Add(Me.txttrnsUsuarioGPRS)
        Me.TabPage53.Controls.Add(Me.txttrnsDNS1_4)
        Me.TabPage53.Controls.Add(Me.lbltrnsDNS1)
        Me.TabPage53.Controls.Add(Me.cmbtrnsTipoGPRS)
        Me.TabPage53.Controls.Add(Me.lbltrnsUsuarioGPRS)
        Me.TabPage53.Controls.Add(Me.txttrnsDNS1_3)
        Me.TabPage53.Controls.Add(Me.txttrnsDNS1_1)
        Me.TabPage53.Controls.Add(Me.lbltrnsAPN)
        Me.TabPage53.Controls.Add(Me.txttrnsAPN)
        Me.TabPage53.Controls.Add(Me.txttrnsDNS1_2)
        Me.TabPage53.Controls.Add(Me.lbltrnsMinutossinGPRS)
        Me.TabPage53.Location = New System.Drawing.Point(4, 22)
        Me.TabPage53.Name = "TabPage53"
        Me.TabPage53.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage53.Size = New System.Drawing.Size(683, 469)
        Me.TabPage53.TabIndex = 2
        Me.TabPage53.Text = "     GSM     "
        '
        'txttrnsTelfCContro1
        '
        Me.txttrnsTelfCContro1.Location = New System.Drawing.Point(108, 361)
        Me.txttrnsTelfCContro1.Name = "txttrnsTelfCContro1"
        Me.txttrnsTelfCContro1.Size = New System.Drawing.Size(78, 20)
        Me.txttrnsTelfCContro1.TabIndex = 112
        '
        'txttrnsPIN
        '
        Me.txttrnsPIN.Location = New System.Drawing.Point(53, 19)
        Me.txttrnsPIN.Name = "txttrnsPIN"
        Me.txttrnsPIN.Size = New System.Drawing.Size(71, 20)
        Me.txttrnsPIN.TabIndex = 9
        '
        'txttrnsMaxSMSdia
        '
        Me.txttrnsMaxSMSdia.Location = New System.Drawing.Point(108, 333)
        Me.txttrnsMaxSMSdia.Name = "txttrnsMaxSMSdia"
        Me.txttrnsMaxSMSdia.Size = New System.Drawing.Size(52, 20)
        Me.txttrnsMaxSMSdia.TabIndex = 112
        '
        'Label249
        '
        Me.Label249.AutoSize = True
        Me.Label249.Location = New System.Drawing.Point(216, 308)
        Me.Label249.Name = "Label249"
        Me.Label249.Size = New System.Drawing.Size(26, 13)
        Me.Label249.TabIndex = 100
        Me.Label249.Text = "min."
        '
        'lbltrnsMaxSMSdia
        '
        Me.lbltrnsMaxSMSdia.AutoSize = True
        Me.lbltrnsMaxSMSdia.Location = New System.Drawing.Point(22, 336)
        Me.lbltrnsMaxSMSdia.Name = "lbltrnsMaxSMSdia"
        Me.lbltrnsMaxSMSdia.Size = New System.Drawing.Size(89, 13)
        Me.lbltrnsMaxSMSdia.TabIndex = 111
        Me.lbltrnsMaxSMSdia.Text = "Máx. SMS x día :"
        '
        'txttrnsTelfCContro2
        '
        Me.txttrnsTelfCContro2.Location = New System.Drawing.Point(108, 392)
        Me.txttrnsTelfCContro2.Name = "txttrnsTelfCContro2"
        Me.txttrnsTelfCContro2.Size = New System.Drawing.Size(78, 20)
        Me.txttrnsTelfCContro2.TabIndex = 112
        '
        'lbltrnsPIN
        '
        Me.lbltrnsPIN.AutoSize = True
        Me.lbltrnsPIN.Location = New System.Drawing.Point(22, 22)
        Me.lbltrnsPIN.Name = "lbltrnsPIN"
        Me.lbltrnsPIN.Size = New System.Drawing.Size(28, 13)
        Me.lbltrnsPIN.TabIndex = 8
        Me.lbltrnsPIN.Text = "PIN:"
        '
        'lbltrnsTelfCContro1
        '
        Me.lbltrnsTelfCContro1.AutoSize = True
        Me.lbltrnsTelfCContro1.Location = New System.Drawing.Point(22, 364)
        Me.lbltrnsTelfCContro1.Name = "lbltrnsTelfCContro1"
        Me.lbltrnsTelfCContro1.Size = New System.Drawing.Size(88, 13)
        Me.lbltrnsTelfCContro1.TabIndex = 111
        Me.lbltrnsTelfCContro1.Text = "Telf. centro c. 1 :"
        '
        'txttrnsDNS2_4
        '
        Me.txttrnsDNS2_4.Location = New System.Drawing.Point(210, 275)
        Me.txttrnsDNS2_4.Name = "txttrnsDNS2_4"
        Me.txttrnsDNS2_4.Size = New System.Drawing.Size(32, 20)
        Me.txttrnsDNS2_4.TabIndex = 90
        Me.txttrnsDNS2_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbltrnsTelfCContro2
        '
        Me.lbltrnsTelfCContro2.AutoSize = True
        Me.lbltrnsTelfCContro2.Location = New System.Drawing.Point(22, 395)
        Me.lbltrnsTelfCContro2.Name = "lbltrnsTelfCContro2"
        Me.lbltrnsTelfCContro2.Size = New System.Drawing.Size(88, 13)
        Me.lbltrnsTelfCContro2.TabIndex = 111
        Me.lbltrnsTelfCContro2.Text = "Telf. centro c. 2 :"
        '
        'gboxtrnsSeleccionBandagsm
        '
        Me.gboxtrnsSeleccionBandagsm.Controls.Add(Me.chktrnsBandaGSMbit7)
        Me.gboxtrnsSeleccionBandagsm.Controls.Add(Me.chktrnsBandaGSMbit6)
        Me.gboxtrnsSeleccionBandagsm.Controls.Add(Me.chktrnsBandaGSMbit5)
        Me.gboxtrnsSeleccionBandagsm.Controls.Add(Me.chktrnsBandaGSMbit4)
        Me.gboxtrnsSeleccionBandagsm.Controls.Add(Me.chktrnsBandaGSMbit3)
        Me.gboxtrnsSeleccionBandagsm.Controls.Add(Me.chktrnsBandaGSMbit0)
        Me.gboxtrnsSeleccionBandagsm.Location = New System.Drawing.Point(344, 11)
        Me.gboxtrnsSeleccionBandagsm.Name = "gboxtrnsSeleccionBandagsm"
        Me.gboxtrnsSeleccionBandagsm.Size = New System.Drawing.Size(247, 102)
        Me.gboxtrnsSeleccionBandagsm.TabIndex = 91
        Me.gboxtrnsSeleccionBandagsm.TabStop = False
        Me.gboxtrnsSeleccionBandagsm.Text = "Banda GSM:"
        '
        'chktrnsBandaGSMbit7
        '
        Me.chktrnsBandaGSMbit7.AutoSize = True
        Me.chktrnsBandaGSMbit7.Location = New System.Drawing.Point(137, 70)
        Me.chktrnsBandaGSMbit7.Name = "chktrnsBandaGSMbit7"
        Me.chktrnsBandaGSMbit7.Size = New System.Drawing.Size(96, 17)
        Me.chktrnsBandaGSMbit7.TabIndex = 5
        Me.chktrnsBandaGSMbit7.Text = "GSM 850 MHz"
        Me.chktrnsBandaGSMbit7.UseVisualStyleBackColor = True
        '
        'chktrnsBandaGSMbit6
        '
        Me.chktrnsBandaGSMbit6.AutoSize = True
        Me.chktrnsBandaGSMbit6.Location = New System.Drawing.Point(137, 48)
        Me.chktrnsBandaGSMbit6.Name = "chktrnsBandaGSMbit6"
        Me.chktrnsBandaGSMbit6.Size = New System.Drawing.Size(96, 17)
        Me.chktrnsBandaGSMbit6.TabIndex = 4
        Me.chktrnsBandaGSMbit6.Text = "GSM 900 MHz"
        Me.chktrnsBandaGSMbit6.UseVisualStyleBackColor = True
        '
        'chktrnsBandaGSMbit5
        '
        Me.chktrnsBandaGSMbit5.AutoSize = True
        Me.chktrnsBandaGSMbit5.Location = New System.Drawing.Point(137, 26)
        Me.chktrnsBandaGSMbit5.Name = "chktrnsBandaGSMbit5"
        Me.chktrnsBandaGSMbit5.Size = New System.Drawing.Size(100, 17)
        Me.chktrnsBandaGSMbit5.TabIndex = 3
        Me.chktrnsBandaGSMbit5.Text = "DCS 1800 MHz"
        Me.chktrnsBandaGSMbit5.UseVisualStyleBackColor = True
        '
        'chktrnsBandaGSMbit4
        '
        Me.chktrnsBandaGSMbit4.AutoSize = True
        Me.chktrnsBandaGSMbit4.Location = New System.Drawing.Point(21, 70)
        Me.chktrnsBandaGSMbit4.Name = "chktrnsBandaGSMbit4"
        Me.chktrnsBandaGSMbit4.Size = New System.Drawing.Size(99, 17)
        Me.chktrnsBandaGSMbit4.TabIndex = 2
        Me.chktrnsBandaGSMbit4.Text = "PCS 1800 MHz"
        Me.chktrnsBandaGSMbit4.UseVisualStyleBackColor = True
        '
        'chktrnsBandaGSMbit3
        '
        Me.chktrnsBandaGSMbit3.AutoSize = True
        Me.chktrnsBandaGSMbit3.Location = New System.Drawing.Point(21, 48)
        Me.chktrnsBandaGSMbit3.Name = "chktrnsBandaGSMbit3"
        Me.chktrnsBandaGSMbit3.Size = New System.Drawing.Size(99, 17)
        Me.chktrnsBandaGSMbit3.TabIndex = 1
        Me.chktrnsBandaGSMbit3.Text = "PCS 1900 MHz"
        Me.chktrnsBandaGSMbit3.UseVisualStyleBackColor = True
        '
        'chktrnsBandaGSMbit0
        '
        Me.chktrnsBandaGSMbit0.AutoSize = True
        Me.chktrnsBandaGSMbit0.Location = New System.Drawing.Point(21, 26)
        Me.chktrnsBandaGSMbit0.Name = "chktrnsBandaGSMbit0"
        Me.chktrnsBandaGSMbit0.Size = New System.Drawing.Size(78, 17)
        Me.chktrnsBandaGSMbit0.TabIndex = 0
        Me.chktrnsBandaGSMbit0.Text = "Autobanda"
        Me.chktrnsBandaGSMbit0.UseVisualStyleBackColor = True
        '
        'lbltrnsPUK
        '
        Me.lbltrnsPUK.AutoSize = True
        Me.lbltrnsPUK.Location = New System.Drawing.Point(131, 22)
        Me.lbltrnsPUK.Name = "lbltrnsPUK"
        Me.lbltrnsPUK.Size = New System.Drawing.Size(32, 13)
        Me.lbltrnsPUK.TabIndex = 10
        Me.lbltrnsPUK.Text = "PUK:"
        '
        'txttrnsDNS2_3
        '
        Me.txttrnsDNS2_3.Location = New System.Drawing.Point(175, 275)
        Me.txttrnsDNS2_3.Name = "txttrnsDNS2_3"
        Me.txttrnsDNS2_3.Size = New System.Drawing.Size(32, 20)
        Me.txttrnsDNS2_3.TabIndex = 89
        Me.txttrnsDNS2_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txttrnsMinutosSinGPRS
        '
        Me.txttrnsMinutosSinGPRS.Location = New System.Drawing.Point(144, 305)
        Me.txttrnsMinutosSinGPRS.Name = "txttrnsMinutosSinGPRS"
        Me.txttrnsMinutosSinGPRS.Size = New System.Drawing.Size(69, 20)
        Me.txttrnsMinutosSinGPRS.TabIndex = 93
        '
        'txttrnsPUK
        '
        Me.txttrnsPUK.Location = New System.Drawing.Point(169, 19)
        Me.txttrnsPUK.Name = "txttrnsPUK"
        Me.txttrnsPUK.Size = New System.Drawing.Size(71, 20)
        Me.txttrnsPUK.TabIndex = 11
        '
        'lbltrnsPuertoGPRS
        '
        Me.lbltrnsPuertoGPRS.AutoSize = True
        Me.lbltrnsPuertoGPRS.Location = New System.Drawing.Point(22, 197)
        Me.lbltrnsPuertoGPRS.Name = "lbltrnsPuertoGPRS"
        Me.lbltrnsPuertoGPRS.Size = New System.Drawing.Size(74, 13)
        Me.lbltrnsPuertoGPRS.TabIndex = 77
        Me.lbltrnsPuertoGPRS.Text = "Puerto GPRS:"
        '
        'txttrnsDNS2_2
        '
        Me.txttrnsDNS2_2.Location = New System.Drawing.Point(140, 275)
        Me.txttrnsDNS2_2.Name = "txttrnsDNS2_2"
        Me.txttrnsDNS2_2.Size = New System.Drawing.Size(32, 20)
        Me.txttrnsDNS2_2.TabIndex = 88
        Me.txttrnsDNS2_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txttrnsPuertoGPRS
        '
        Me.txttrnsPuertoGPRS.Location = New System.Drawing.Point(104, 194)
        Me.txttrnsPuertoGPRS.Name = "txttrnsPuertoGPRS"
        Me.txttrnsPuertoGPRS.Size = New System.Drawing.Size(138, 20)
        Me.txttrnsPuertoGPRS.TabIndex = 78
        '
        'lbltrnsModoConexionGPRS
        '
        Me.lbltrnsModoConexionGPRS.AutoSize = True
        Me.lbltrnsModoConexionGPRS.Location = New System.Drawing.Point(23, 53)
        Me.lbltrnsModoConexionGPRS.Name = "lbltrnsModoConexionGPRS"
        Me.lbltrnsModoConexionGPRS.Size = New System.Drawing.Size(117, 13)
        Me.lbltrnsModoConexionGPRS.TabIndex = 67
        Me.lbltrnsModoConexionGPRS.Text = "Modo Conexión GPRS:"
        '
        'txttrnsClaveGPRS
        '
        Me.txttrnsClaveGPRS.Location = New System.Drawing.Point(104, 165)
        Me.txttrnsClaveGPRS.Name = "txttrnsClaveGPRS"
        Me.txttrnsClaveGPRS.Size = New System.Drawing.Size(138, 20)
        Me.txttrnsClaveGPRS.TabIndex = 76
        '
        'txttrnsDNS2_1
        '
        Me.txttrnsDNS2_1.Location = New System.Drawing.Point(104, 275)
        Me.txttrnsDNS2_1.Name = "txttrnsDNS2_1"
        Me.txttrnsDNS2_1.Size = New System.Drawing.Size(32, 20)
        Me.txttrnsDNS2_1.TabIndex = 87
        Me.txttrnsDNS2_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbltrnsDireccionGPRS
        '
        Me.lbltrnsDireccionGPRS.AutoSize = True
        Me.lbltrnsDireccionGPRS.Location = New System.Drawing.Point(22, 225)
        Me.lbltrnsDireccionGPRS.Name = "lbltrnsDireccionGPRS"
        Me.lbltrnsDireccionGPRS.Size = New System.Drawing.Size(59, 13)
        Me.lbltrnsDireccionGPRS.TabIndex = 79
        Me.lbltrnsDireccionGPRS.Text = "Dir. GPRS:"
        '
        'cmbtrnsModoGPRS
        '
        Me.cmbtrnsModoGPRS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbtrnsModoGPRS.FormattingEnabled = True
        Me.cmbtrnsModoGPRS.Items.AddRange(New Object() {"Cliente", "Servidor"})
        Me.cmbtrnsModoGPRS.Location = New System.Drawing.Point(144, 49)
        Me.cmbtrnsModoGPRS.Name = "cmbtrnsModoGPRS"
        Me.cmbtrnsModoGPRS.Size = New System.Drawing.Size(98, 21)
        Me.cmbtrnsModoGPRS.TabIndex = 68
        '
        'lbltrnsClaveGPRS
        '
        Me.lbltrnsClaveGPRS.AutoSize = True
        Me.lbltrnsClaveGPRS.Location = New System.Drawing.Point(22, 168)
        Me.lbltrnsClaveGPRS.Name = "lbltrnsClaveGPRS"
        Me.lbltrnsClaveGPRS.Size = New System.Drawing.Size(70, 13)
        Me.lbltrnsClaveGPRS.TabIndex = 75
        Me.lbltrnsClaveGPRS.Text = "Clave GPRS:"
        '
        'lbltrnsDNS2
        '
        Me.lbltrnsDNS2.AutoSize = True
        Me.lbltrnsDNS2.Location = New System.Drawing.Point(22, 278)
        Me.lbltrnsDNS2.Name = "lbltrnsDNS2"
        Me.lbltrnsDNS2.Size = New System.Drawing.Size(42, 13)
        Me.lbltrnsDNS2.TabIndex = 86
        Me.lbltrnsDNS2.Text = "DNS 2:"
        '
        'txttrnsDireccionGPRS
        '
        Me.txttrnsDireccionGPRS.Location = New System.Drawing.Point(104, 222)
        Me.txttrnsDireccionGPRS.Name = "txttrnsDireccionGPRS"
        Me.txttrnsDireccionGPRS.Size = New System.Drawing.Size(138, 20)
        Me.txttrnsDireccionGPRS.TabIndex = 80
        '
        'lbltrnsTipoGPRS
        '
        Me.lbltrnsTipoGPRS.AutoSize = True
        Me.lbltrnsTipoGPRS.Location = New System.Drawing.Point(22, 81)
        Me.lbltrnsTipoGPRS.Name = "lbltrnsTipoGPRS"
        Me.lbltrnsTipoGPRS.Size = New System.Drawing.Size(111, 13)
        Me.lbltrnsTipoGPRS.TabIndex = 69
        Me.lbltrnsTipoGPRS.Text = "Tipo Conexión GPRS:"
        '
        'txttrnsUsuarioGPRS
        '
        Me.txttrnsUsuarioGPRS.Location = New System.Drawing.Point(104, 136)
        Me.txttrnsUsuarioGPRS.Name = "txttrnsUsuarioGPRS"
        Me.txttrnsUsuarioGPRS.Size = New System.Drawing.Size(138, 20)
        Me.txttrnsUsuarioGPRS.TabIndex = 74
        '
        'txttrnsDNS1_4
        '
        Me.txttrnsDNS1_4.Location = New System.Drawing.Point(210, 248)
        Me.txttrnsDNS1_4.Name = "txttrnsDNS1_4"
        Me.txttrnsDNS1_4.Size = New System.Drawing.Size(32, 20)
        Me.txttrnsDNS1_4.TabIndex = 85
        Me.txttrnsDNS1_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbltrnsDNS1
        '
        Me.lbltrnsDNS1.AutoSize = True
        Me.lbltrnsDNS1.Location = New System.Drawing.Point(22, 251)
        Me.lbltrnsDNS1.Name = "lbltrnsDNS1"
        Me.lbltrnsDNS1.Size = New System.Drawing.Size(42, 13)
        Me.lbltrnsDNS1.TabIndex = 81
        Me.lbltrnsDNS1.Text = "DNS 1:"
        '
        'cmbtrnsTipoGPRS
        '
        Me.cmbtrnsTipoGPRS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbtrnsTipoGPRS.FormattingEnabled = True
        Me.cmbtrnsTipoGPRS.Items.AddRange(New Object() {"TCP", "UDP"})
        Me.cmbtrnsTipoGPRS.Location = New System.Drawing.Point(144, 77)
        Me.cmbtrnsTipoGPRS.Name = "cmbtrnsTipoGPRS"
        Me.cmbtrnsTipoGPRS.Size = New System.Drawing.Size(98, 21)
        Me.cmbtrnsTipoGPRS.TabIndex = 70
        '
        'lbltrnsUsuarioGPRS
        '
        Me.lbltrnsUsuarioGPRS.AutoSize = True
        Me.lbltrnsUsuarioGPRS.Location = New System.Drawing.Point(23, 139)
        Me.lbltrnsUsuarioGPRS.Name = "lbltrnsUsuarioGPRS"
        Me.lbltrnsUsuarioGPRS.Size = New System.Drawing.Size(79, 13)
        Me.lbltrnsUsuarioGPRS.TabIndex = 73
        Me.lbltrnsUsuarioGPRS.Text = "Usuario GPRS:"
        '
        'txttrnsDNS1_3
        '
        Me.txttrnsDNS1_3.Location = New System.Drawing.Point(175, 248)
        Me.txttrnsDNS1_3.Name = "txttrnsDNS1_3"
        Me.txttrnsDNS1_3.Size = New System.Drawing.Size(32, 20)
        Me.txttrnsDNS1_3.TabIndex = 84
        Me.txttrnsDNS1_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txttrnsDNS1_1
        '
        Me.txttrnsDNS1_1.Location = New System.Drawing.Point(104, 248)
        Me.txttrnsDNS1_1.Name = "txttrnsDNS1_1"
        Me.txttrnsDNS1_1.Size = New System.Drawing.Size(32, 20)
        Me.txttrnsDNS1_1.TabIndex = 82
        Me.txttrnsDNS1_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbltrnsAPN
        '
        Me.lbltrnsAPN.AutoSize = True
        Me.lbltrnsAPN.Location = New System.Drawing.Point(22, 110)
        Me.lbltrnsAPN.Name = "lbltrnsAPN"
        Me.lbltrnsAPN.Size = New System.Drawing.Size(32, 13)
        Me.lbltrnsAPN.TabIndex = 71
        Me.lbltrnsAPN.Text = "APN:"
        '
        'txttrnsAPN
        '
        Me.txttrnsAPN.Location = New System.Drawing.Point(77, 107)
        Me.txttrnsAPN.Name = "txttrnsAPN"
        Me.txttrnsAPN.Size = New System.Drawing.Size(165, 20)
        Me.txttrnsAPN.TabIndex = 72
        '
        'txttrnsDNS1_2
        '
        Me.txttrnsDNS1_2.Location = New System.Drawing.Point(140, 248)
        Me.txttrnsDNS1_2.Name = "txttrnsDNS1_2"
        Me.txttrnsDNS1_2.Size = New System.Drawing.Size(32, 20)
        Me.txttrnsDNS1_2.TabIndex = 83
        Me.txttrnsDNS1_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbltrnsMinutossinGPRS
        '
        Me.lbltrnsMinutossinGPRS.AutoSize = True
        Me.lbltrnsMinutossinGPRS.Location = New System.Drawing.Point(22, 308)
        Me.lbltrnsMinutossinGPRS.Name = "lbltrnsMinutossinGPRS"
        Me.lbltrnsMinutossinGPRS.Size = New System.Drawing.Size(125, 13)
        Me.lbltrnsMinutossinGPRS.TabIndex = 92
        Me.lbltrnsMinutossinGPRS.Text = "RESET GSM sin GPRS: "
        '
        'TabPage54
        '
        Me.TabPage54.BackColor = System.Drawing.Color.Gainsboro
        Me.TabPage54.Controls.Add(Me.txttrnsMaxIridiumdia)
        Me.TabPage54.Controls.Add(Me.lbltrnsPuertoIridium)
        Me.TabPage54.Controls.Add(Me.txttrnsMinResetIridium)
        Me.TabPage54.Controls.Add(Me.lbltrnsMaxIridiumdia)
        Me.TabPage54.Controls.Add(Me.cmbtrnsPuertoIridium)
        Me.TabPage54.Controls.Add(Me.lbltrnsMinResetIridium)
        Me.TabPage54.Controls.Add(Me.lbltrnsMinResetIridiummin)
        Me.TabPage54.Location = New System.Drawing.Point(4, 22)
        Me.TabPage54.Name = "TabPage54"
        Me.TabPage54.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage54.Size = New System.Drawing.Size(683, 469)
        Me.TabPage54.TabIndex = 3
        Me.TabPage54.Text = "  Iridium  "
        '
        'txttrnsMaxIridiumdia
        '
        Me.txttrnsMaxIridiumdia.Location = New System.Drawing.Point(128, 78)
        Me.txttrnsMaxIridiumdia.Name = "txttrnsMaxIridiumdia"
        Me.txttrnsMaxIridiumdia.Size = New System.Drawing.Size(38, 20)
        Me.txttrnsMaxIridiumdia.TabIndex = 3
        '
        'lbltrnsPuertoIridium
        '
        Me.lbltrnsPuertoIridium.AutoSize = True
        Me.lbltrnsPuertoIridium.Location = New System.Drawing.Point(22, 22)
        Me.lbltrnsPuertoIridium.Name = "lbltrnsPuertoIridium"
        Me.lbltrnsPuertoIridium.Size = New System.Drawing.Size(44, 13)
        Me.lbltrnsPuertoIridium.TabIndex = 0
        Me.lbltrnsPuertoIridium.Text = "Puerto :"
        '
        'txttrnsMinResetIridium
        '
        Me.txttrnsMinResetIridium.Location = New System.Drawing.Point(128, 48)
        Me.txttrnsMinResetIridium.Name = "txttrnsMinResetIridium"
        Me.txttrnsMinResetIridium.Size = New System.Drawing.Size(38, 20)
        Me.txttrnsMinResetIridium.TabIndex = 2
        '
        'lbltrnsMaxIridiumdia
        '
        Me.lbltrnsMaxIridiumdia.AutoSize = True
        Me.lbltrnsMaxIridiumdia.Location = New System.Drawing.Point(22, 83)
        Me.lbltrnsMaxIridiumdia.Name = "lbltrnsMaxIridiumdia"
        Me.lbltrnsMaxIridiumdia.Size = New System.Drawing.Size(102, 13)
        Me.lbltrnsMaxIridiumdia.TabIndex = 0
        Me.lbltrnsMaxIridiumdia.Text = "Máx. mensajes/dia :"
        '
        'cmbtrnsPuertoIridium
        '
        Me.cmbtrnsPuertoIridium.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbtrnsPuertoIridium.FormattingEnabled = True
        Me.cmbtrnsPuertoIridium.Items.AddRange(New Object() {"RS485A", "RS485B", "RS232B"})
        Me.cmbtrnsPuertoIridium.Location = New System.Drawing.Point(84, 17)
        Me.cmbtrnsPuertoIridium.Name = "cmbtrnsPuertoIridium"
        Me.cmbtrnsPuertoIridium.Size = New System.Drawing.Size(106, 21)
        Me.cmbtrnsPuertoIridium.TabIndex = 1
        '
        'lbltrnsMinResetIridium
        '
        Me.lbltrnsMinResetIridium.AutoSize = True
        Me.lbltrnsMinResetIridium.Location = New System.Drawing.Point(21, 52)
        Me.lbltrnsMinResetIridium.Name = "lbltrnsMinResetIridium"
        Me.lbltrnsMinResetIridium.Size = New System.Drawing.Size(109, 13)
        Me.lbltrnsMinResetIridium.TabIndex = 0
        Me.lbltrnsMinResetIridium.Text = "Reset sin registro red:"
        '
        'lbltrnsMinResetIridiummin
        '
        Me.lbltrnsMinResetIridiummin.AutoSize = True
        Me.lbltrnsMinResetIridiummin.Location = New System.Drawing.Point(168, 52)
        Me.lbltrnsMinResetIridiummin.Name = "lbltrnsMinResetIridiummin"
        Me.lbltrnsMinResetIridiummin.Size = New System.Drawing.Size(26, 13)
        Me.lbltrnsMinResetIridiummin.TabIndex = 0
        Me.lbltrnsMinResetIridiummin.Text = "min."
        '
        'TabPage55
        '
        Me.TabPage55.BackColor = System.Drawing.Color.Gainsboro
        Me.TabPage55.Controls.Add(Me.cmbtrnsMesAtraso)
        Me.TabPage55.Controls.Add(Me.lbltrnsmaxOnGPS)
        Me.TabPage55.Controls.Add(Me.cmbtrnsMesAdelanto)
        Me.TabPage55.Controls.Add(Me.txttrnsMinutosOnGPS)
        Me.TabPage55.Controls.Add(Me.Label252)
        Me.TabPage55.Controls.Add(Me.lbltrnsMinutosOFFgps)
        Me.TabPage55.Controls.Add(Me.Label251)
        Me.TabPage55.Controls.Add(Me.txttrnsMinutosOffGPS)
        Me.TabPage55.Controls.Add(Me.txttrnsDesvioMinutos)
        Me.TabPage55.Controls.Add(Me.lbltrnsCantidadSatelites)
        Me.TabPage55.Controls.Add(Me.txttrnsDesvioHoras)
        Me.TabPage55.Controls.Add(Me.txttrnsCantidadSatelites)
        Me.TabPage55.Controls.Add(Me.cmbtrnsSignoDesvio)
        Me.TabPage55.Controls.Add(Me.lbltrnsCalidadMinimagps)
        Me.TabPage55.Controls.Add(Me.Label8)
        Me.TabPage55.Controls.Add(Me.txttrnsCalidadMinimagps)
        Me.TabPage55.Controls.Add(Me.lbltrnsDesvioHorario)
        Me.TabPage55.Controls.Add(Me.lbltrnsMesAdelantoHora)
        Me.TabPage55.Controls.Add(Me.lbltrnsMesAtrasoHora)
        Me.TabPage55.Location = New System.Drawing.Point(4, 22)
        Me.TabPage55.Name = "TabPage55"
        Me.TabPage55.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage55.Size = New System.Drawing.Size(683, 469)
        Me.TabPage55.TabIndex = 4
        Me.TabPage55.Text = "     GPS     "
        '
        'cmbtrnsMesAtraso
        '
        Me.cmbtrnsMesAtraso.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbtrnsMesAtraso.FormattingEnabled = True
        Me.cmbtrnsMesAtraso.Items.AddRange(New Object() {"Ninguno", "Enero", "Febrero", "Marzo", "Abril", "Mayo", "Junio", "Julio", "Agosto", "Septiembre", "Octubre", "Noviembre", "Diciembre"})
        Me.cmbtrnsMesAtraso.Location = New System.Drawing.Point(141, 181)
        Me.cmbtrnsMesAtraso.Name = "cmbtrnsMesAtraso"
        Me.cmbtrnsMesAtraso.Size = New System.Drawing.Size(113, 21)
        Me.cmbtrnsMesAtraso.TabIndex = 103
        '
        'lbltrnsmaxOnGPS
        '
        Me.lbltrnsmaxOnGPS.AutoSize = True
        Me.lbltrnsmaxOnGPS.Location = New System.Drawing.Point(22, 22)
        Me.lbltrnsmaxOnGPS.Name = "lbltrnsmaxOnGPS"
        Me.lbltrnsmaxOnGPS.Size = New System.Drawing.Size(54, 13)
        Me.lbltrnsmaxOnGPS.TabIndex = 35
        Me.lbltrnsmaxOnGPS.Text = "ON GPS :"
        '
        'cmbtrnsMesAdelanto
        '
        Me.cmbtrnsMesAdelanto.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbtrnsMesAdelanto.FormattingEnabled = True
        Me.cmbtrnsMesAdelanto.Items.AddRange(New Object() {"Ninguno", "Enero", "Febrero", "Marzo", "Abril", "Mayo", "Junio", "Julio", "Agosto", "Septiembre", "Octubre", "Noviembre", "Diciembre"})
        Me.cmbtrnsMesAdelanto.Location = New System.Drawing.Point(141, 154)
        Me.cmbtrnsMesAdelanto.Name = "cmbtrnsMesAdelanto"
        Me.cmbtrnsMesAdelanto.Size = New System.Drawing.Size(112, 21)
        Me.cmbtrnsMesAdelanto.TabIndex = 102
        '
        'txttrnsMinutosOnGPS
        '
        Me.txttrnsMinutosOnGPS.Location = New System.Drawing.Point(83, 19)
        Me.txttrnsMinutosOnGPS.Name = "txttrnsMinutosOnGPS"
        Me.txttrnsMinutosOnGPS.Size = New System.Drawing.Size(59, 20)
        Me.txttrnsMinutosOnGPS.TabIndex = 36
        '
        'Label252
        '
        Me.Label252.AutoSize = True
        Me.Label252.Location = New System.Drawing.Point(148, 46)
        Me.Label252.Name = "Label252"
        Me.Label252.Size = New System.Drawing.Size(26, 13)
        Me.Label252.TabIndex = 100
        Me.Label252.Text = "min."
        '
        'lbltrnsMinutosOFFgps
        '
        Me.lbltrnsMinutosOFFgps.AutoSize = True
        Me.lbltrnsMinutosOFFgps.Location = New System.Drawing.Point(22, 49)
        Me.lbltrnsMinutosOFFgps.Name = "lbltrnsMinutosOFFgps"
        Me.lbltrnsMinutosOFFgps.Size = New System.Drawing.Size(58, 13)
        Me.lbltrnsMinutosOFFgps.TabIndex = 52
        Me.lbltrnsMinutosOFFgps.Text = "OFF GPS :"
        '
        'Label251
        '
        Me.Label251.AutoSize = True
        Me.Label251.Location = New System.Drawing.Point(148, 27)
        Me.Label251.Name = "Label251"
        Me.Label251.Size = New System.Drawing.Size(26, 13)
        Me.Label251.TabIndex = 100
        Me.Label251.Text = "min."
        '
        'txttrnsMinutosOffGPS
        '
        Me.txttrnsMinutosOffGPS.Location = New System.Drawing.Point(83, 43)
        Me.txttrnsMinutosOffGPS.Name = "txttrnsMinutosOffGPS"
        Me.txttrnsMinutosOffGPS.Size = New System.Drawing.Size(59, 20)
        Me.txttrnsMinutosOffGPS.TabIndex = 53
        '
        'txttrnsDesvioMinutos
        '
        Me.txttrnsDesvioMinutos.Location = New System.Drawing.Point(220, 128)
        Me.txttrnsDesvioMinutos.Name = "txttrnsDesvioMinutos"
        Me.txttrnsDesvioMinutos.Size = New System.Drawing.Size(30, 20)
        Me.txttrnsDesvioMinutos.TabIndex = 64
        '
        'lbltrnsCantidadSatelites
        '
        Me.lbltrnsCantidadSatelites.AutoSize = True
        Me.lbltrnsCantidadSatelites.Location = New System.Drawing.Point(21, 76)
        Me.lbltrnsCantidadSatelites.Name = "lbltrnsCantidadSatelites"
        Me.lbltrnsCantidadSatelites.Size = New System.Drawing.Size(95, 13)
        Me.lbltrnsCantidadSatelites.TabIndex = 54
        Me.lbltrnsCantidadSatelites.Text = "Cantidad Satélites:"
        '
        'txttrnsDesvioHoras
        '
        Me.txttrnsDesvioHoras.Location = New System.Drawing.Point(180, 128)
        Me.txttrnsDesvioHoras.Name = "txttrnsDesvioHoras"
        Me.txttrnsDesvioHoras.Size = New System.Drawing.Size(30, 20)
        Me.txttrnsDesvioHoras.TabIndex = 63
        '
        'txttrnsCantidadSatelites
        '
        Me.txttrnsCantidadSatelites.Location = New System.Drawing.Point(141, 73)
        Me.txttrnsCantidadSatelites.Name = "txttrnsCantidadSatelites"
        Me.txttrnsCantidadSatelites.Size = New System.Drawing.Size(70, 20)
        Me.txttrnsCantidadSatelites.TabIndex = 55
        '
        'cmbtrnsSignoDesvio
        '
        Me.cmbtrnsSignoDesvio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbtrnsSignoDesvio.FormattingEnabled = True
        Me.cmbtrnsSignoDesvio.Items.AddRange(New Object() {"+", "-"})
        Me.cmbtrnsSignoDesvio.Location = New System.Drawing.Point(141, 127)
        Me.cmbtrnsSignoDesvio.Name = "cmbtrnsSignoDesvio"
        Me.cmbtrnsSignoDesvio.Size = New System.Drawing.Size(33, 21)
        Me.cmbtrnsSignoDesvio.TabIndex = 66
        '
        'lbltrnsCalidadMinimagps
        '
        Me.lbltrnsCalidadMinimagps.AutoSize = True
        Me.lbltrnsCalidadMinimagps.Location = New System.Drawing.Point(21, 103)
        Me.lbltrnsCalidadMinimagps.Name = "lbltrnsCalidadMinimagps"
        Me.lbltrnsCalidadMinimagps.Size = New System.Drawing.Size(108, 13)
        Me.lbltrnsCalidadMinimagps.TabIndex = 56
        Me.lbltrnsCalidadMinimagps.Text = "Calidad Mínima GPS:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(211, 130)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(10, 13)
        Me.Label8.TabIndex = 65
        Me.Label8.Text = ":"
        '
        'txttrnsCalidadMinimagps
        '
        Me.txttrnsCalidadMinimagps.Location = New System.Drawing.Point(141, 100)
        Me.txttrnsCalidadMinimagps.Name = "txttrnsCalidadMinimagps"
        Me.txttrnsCalidadMinimagps.Size = New System.Drawing.Size(70, 20)
        Me.txttrnsCalidadMinimagps.TabIndex = 57
        '
        'lbltrnsDesvioHorario
        '
        Me.lbltrnsDesvioHorario.AutoSize = True
        Me.lbltrnsDesvioHorario.Location = New System.Drawing.Point(21, 130)
        Me.lbltrnsDesvioHorario.Name = "lbltrnsDesvioHorario"
        Me.lbltrnsDesvioHorario.Size = New System.Drawing.Size(82, 13)
        Me.lbltrnsDesvioHorario.TabIndex = 62
        Me.lbltrnsDesvioHorario.Text = "Desvío Horario:"
        '
        'lbltrnsMesAdelantoHora
        '
        Me.lbltrnsMesAdelantoHora.AutoSize = True
        Me.lbltrnsMesAdelantoHora.Location = New System.Drawing.Point(21, 157)
        Me.lbltrnsMesAdelantoHora.Name = "lbltrnsMesAdelantoHora"
        Me.lbltrnsMesAdelantoHora.Size = New System.Drawing.Size(101, 13)
        Me.lbltrnsMesAdelantoHora.TabIndex = 58
        Me.lbltrnsMesAdelantoHora.Text = "Mes Adelanto Hora:"
        '
        'lbltrnsMesAtrasoHora
        '
        Me.lbltrnsMesAtrasoHora.AutoSize = True
        Me.lbltrnsMesAtrasoHora.Location = New System.Drawing.Point(22, 184)
        Me.lbltrnsMesAtrasoHora.Name = "lbltrnsMesAtrasoHora"
        Me.lbltrnsMesAtrasoHora.Size = New System.Drawing.Size(89, 13)
        Me.lbltrnsMesAtrasoHora.TabIndex = 60
        Me.lbltrnsMesAtrasoHora.Text = "Mes Atraso Hora:"
        '
        'btnSalvarFicheroTRNS
        '
        Me.btnSalvarFicheroTRNS.Location = New System.Drawing.Point(754, 569)
        Me.btnSalvarFicheroTRNS.Name = "btnSalvarFicheroTRNS"
        Me.btnSalvarFicheroTRNS.Size = New System.Drawing.Size(116, 28)
        Me.btnSalvarFicheroTRNS.TabIndex = 2
        Me.btnSalvarFicheroTRNS.Text = "Guardar fichero"
        Me.btnSalvarFicheroTRNS.UseVisualStyleBackColor = True
        '
        'GroupBox56
        '
        Me.GroupBox56.Controls.Add(Me.gboxtrnsAbiertoSalida3)
        Me.GroupBox56.Location = New System.Drawing.Point(13, 388)
        Me.GroupBox56.Name = "GroupBox56"
        Me.GroupBox56.Size = New System.Drawing.Size(257, 127)
        Me.GroupBox56.TabIndex = 110
        Me.GroupBox56.TabStop = False
        Me.GroupBox56.Text = "  Estado salidas externas  :"
        '
        'gboxtrnsAbiertoSalida3
        '
        Me.gboxtrnsAbiertoSalida3.Controls.Add(Me.TabPage40)
        Me.gboxtrnsAbiertoSalida3.Controls.Add(Me.TabPage41)
        Me.gboxtrnsAbiertoSalida3.Controls.Add(Me.TabPage44)
        Me.gboxtrnsAbiertoSalida3.Location = New System.Drawing.Point(10, 19)
        Me.gboxtrnsAbiertoSalida3.Name = "gboxtrnsAbiertoSalida3"
        Me.gboxtrnsAbiertoSalida3.SelectedIndex = 0
        Me.gboxtrnsAbiertoSalida3.Size = New System.Drawing.Size(235, 93)
        Me.gboxtrnsAbiertoSalida3.TabIndex = 0
        '
        'TabPage40
        '
        Me.TabPage40.Controls.Add(Me.txttrnsTmpSalida1)
        Me.TabPage40.Controls.Add(Me.lbltrnsTmpSalida1seg)
        Me.TabPage40.Controls.Add(Me.rbntrnsAbiertoSalida1)
        Me.TabPage40.Controls.Add(Me.lbltrnsTmpSalida1)
        Me.TabPage40.Controls.Add(Me.rbntrnsCerradoSalida1)
        Me.TabPage40.Location = New System.Drawing.Point(4, 22)
        Me.TabPage40.Name = "TabPage40"
        Me.TabPage40.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage40.Size = New System.Drawing.Size(227, 67)
        Me.TabPage40.TabIndex = 0
        Me.TabPage40.Text = "Salida 1"
        Me.TabPage40.UseVisualStyleBackColor = True
        '
        'txttrnsTmpSalida1
        '
        Me.txttrnsTmpSalida1.Location = New System.Drawing.Point(101, 37)
        Me.txttrnsTmpSalida1.Mask = "999,9"
        Me.txttrnsTmpSalida1.Name = "txttrnsTmpSalida1"
        Me.txttrnsTmpSalida1.Size = New System.Drawing.Size(45, 20)
        Me.txttrnsTmpSalida1.TabIndex = 109
        Me.txttrnsTmpSalida1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbltrnsTmpSalida1seg
        '
        Me.lbltrnsTmpSalida1seg.AutoSize = True
        Me.lbltrnsTmpSalida1seg.Location = New System.Drawing.Point(149, 40)
        Me.lbltrnsTmpSalida1seg.Name = "lbltrnsTmpSalida1seg"
        Me.lbltrnsTmpSalida1seg.Size = New System.Drawing.Size(64, 13)
        Me.lbltrnsTmpSalida1seg.TabIndex = 107
        Me.lbltrnsTmpSalida1seg.Text = "(XXX,X seg)"
        '
        'rbntrnsAbiertoSalida1
        '
        Me.rbntrnsAbiertoSalida1.AutoSize = True
        Me.rbntrnsAbiertoSalida1.Location = New System.Drawing.Point(17, 12)
        Me.rbntrnsAbiertoSalida1.Name = "rbntrnsAbiertoSalida1"
        Me.rbntrnsAbiertoSalida1.Size = New System.Drawing.Size(58, 17)
        Me.rbntrnsAbiertoSalida1.TabIndex = 105
        Me.rbntrnsAbiertoSalida1.TabStop = True
        Me.rbntrnsAbiertoSalida1.Text = "Abierto"
        Me.rbntrnsAbiertoSalida1.UseVisualStyleBackColor = True
        '
        'lbltrnsTmpSalida1
        '
        Me.lbltrnsTmpSalida1.AutoSize = True
        Me.lbltrnsTmpSalida1.Location = New System.Drawing.Point(12, 40)
        Me.lbltrnsTmpSalida1.Name = "lbltrnsTmpSalida1"
        Me.lbltrnsTmpSalida1.Size = New System.Drawing.Size(89, 13)
        Me.lbltrnsTmpSalida1.TabIndex = 108
        Me.lbltrnsTmpSalida1.Text = "Tmp. activación :"
        '
        'rbntrnsCerradoSalida1
        '
        Me.rbntrnsCerradoSalida1.AutoSize = True
        Me.rbntrnsCerradoSalida1.Location = New System.Drawing.Point(81, 12)
        Me.rbntrnsCerradoSalida1.Name = "rbntrnsCerradoSalida1"
        Me.rbntrnsCerradoSalida1.Size = New System.Drawing.Size(62, 17)
        Me.rbntrnsCerradoSalida1.TabIndex = 106
        Me.rbntrnsCerradoSalida1.TabStop = True
        Me.rbntrnsCerradoSalida1.Text = "Cerrado"
        Me.rbntrnsCerradoSalida1.UseVisualStyleBackColor = True
        '
        'TabPage41
        '
        Me.TabPage41.Controls.Add(Me.txttrnsTmpSalida2)
        Me.TabPage41.Controls.Add(Me.lbltrnsTmpSalida2seg)
        Me.TabPage41.Controls.Add(Me.rbntrnsAbiertoSalida2)
        Me.TabPage41.Controls.Add(Me.lbltrnsTmpSalida2)
        Me.TabPage41.Controls.Add(Me.rbntrnsCerradoSalida2)
        Me.TabPage41.Location = New System.Drawing.Point(4, 22)
        Me.TabPage41.Name = "TabPage41"
        Me.TabPage41.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage41.Size = New System.Drawing.Size(227, 67)
        Me.TabPage41.TabIndex = 1
        Me.TabPage41.Text = "Salida 2"
        Me.TabPage41.UseVisualStyleBackColor = True
        '
        'txttrnsTmpSalida2
        '
        Me.txttrnsTmpSalida2.Location = New System.Drawing.Point(101, 37)
        Me.txttrnsTmpSalida2.Mask = "999,9"
        Me.txttrnsTmpSalida2.Name = "txttrnsTmpSalida2"
        Me.txttrnsTmpSalida2.Size = New System.Drawing.Size(45, 20)
        Me.txttrnsTmpSalida2.TabIndex = 109
        Me.txttrnsTmpSalida2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbltrnsTmpSalida2seg
        '
        Me.lbltrnsTmpSalida2seg.AutoSize = True
        Me.lbltrnsTmpSalida2seg.Location = New System.Drawing.Point(149, 40)
        Me.lbltrnsTmpSalida2seg.Name = "lbltrnsTmpSalida2seg"
        Me.lbltrnsTmpSalida2seg.Size = New System.Drawing.Size(64, 13)
        Me.lbltrnsTmpSalida2seg.TabIndex = 107
        Me.lbltrnsTmpSalida2seg.Text = "(XXX,X seg)"
        '
        'rbntrnsAbiertoSalida2
        '
        Me.rbntrnsAbiertoSalida2.AutoSize = True
        Me.rbntrnsAbiertoSalida2.Location = New System.Drawing.Point(17, 12)
        Me.rbntrnsAbiertoSalida2.Name = "rbntrnsAbiertoSalida2"
        Me.rbntrnsAbiertoSalida2.Size = New System.Drawing.Size(58, 17)
        Me.rbntrnsAbiertoSalida2.TabIndex = 105
        Me.rbntrnsAbiertoSalida2.TabStop = True
        Me.rbntrnsAbiertoSalida2.Text = "Abierto"
        Me.rbntrnsAbiertoSalida2.UseVisualStyleBackColor = True
        '
        'lbltrnsTmpSalida2
        '
        Me.lbltrnsTmpSalida2.AutoSize = True
        Me.lbltrnsTmpSalida2.Location = New System.Drawing.Point(12, 40)
        Me.lbltrnsTmpSalida2.Name = "lbltrnsTmpSalida2"
        Me.lbltrnsTmpSalida2.Size = New System.Drawing.Size(89, 13)
        Me.lbltrnsTmpSalida2.TabIndex = 108
        Me.lbltrnsTmpSalida2.Text = "Tmp. activación :"
        '
        'rbntrnsCerradoSalida2
        '
        Me.rbntrnsCerradoSalida2.AutoSize = True
        Me.rbntrnsCerradoSalida2.Location = New System.Drawing.Point(81, 12)
        Me.rbntrnsCerradoSalida2.Name = "rbntrnsCerradoSalida2"
        Me.rbntrnsCerradoSalida2.Size = New System.Drawing.Size(62, 17)
        Me.rbntrnsCerradoSalida2.TabIndex = 106
        Me.rbntrnsCerradoSalida2.TabStop = True
        Me.rbntrnsCerradoSalida2.Text = "Cerrado"
        Me.rbntrnsCerradoSalida2.UseVisualStyleBackColor = True
        '
        'TabPage44
        '
        Me.TabPage44.Controls.Add(Me.txttrnsTmpSalida3)
        Me.TabPage44.Controls.Add(Me.lbltrnsTmpSalida3seg)
        Me.TabPage44.Controls.Add(Me.rbntrnsAbiertoSalida3)
        Me.TabPage44.Controls.Add(Me.lbltrnsTmpSalida3)
        Me.TabPage44.Controls.Add(Me.rbntrnsCerradoSalida3)
        Me.TabPage44.Location = New System.Drawing.Point(4, 22)
        Me.TabPage44.Name = "TabPage44"
        Me.TabPage44.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage44.Size = New System.Drawing.Size(227, 67)
        Me.TabPage44.TabIndex = 2
        Me.TabPage44.Text = "Salida 3"
        Me.TabPage44.UseVisualStyleBackColor = True
        '
        'txttrnsTmpSalida3
        '
        Me.txttrnsTmpSalida3.Location = New System.Drawing.Point(101, 37)
        Me.txttrnsTmpSalida3.Mask = "999,9"
        Me.txttrnsTmpSalida3.Name = "txttrnsTmpSalida3"
        Me.txttrnsTmpSalida3.Size = New System.Drawing.Size(45, 20)
        Me.txttrnsTmpSalida3.TabIndex = 109
        Me.txttrnsTmpSalida3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbltrnsTmpSalida3seg
        '
        Me.lbltrnsTmpSalida3seg.AutoSize = True
        Me.lbltrnsTmpSalida3seg.Location = New System.Drawing.Point(149, 40)
        Me.lbltrnsTmpSalida3seg.Name = "lbltrnsTmpSalida3seg"
        Me.lbltrnsTmpSalida3seg.Size = New System.Drawing.Size(64, 13)
        Me.lbltrnsTmpSalida3seg.TabIndex = 107
        Me.lbltrnsTmpSalida3seg.Text = "(XXX,X seg)"
        '
        'rbntrnsAbiertoSalida3
        '
        Me.rbntrnsAbiertoSalida3.AutoSize = True
        Me.rbntrnsAbiertoSalida3.Location = New System.Drawing.Point(17, 12)
        Me.rbntrnsAbiertoSalida3.Name = "rbntrnsAbiertoSalida3"
        Me.rbntrnsAbiertoSalida3.Size = New System.Drawing.Size(58, 17)
        Me.rbntrnsAbiertoSalida3.TabIndex = 105
        Me.rbntrnsAbiertoSalida3.TabStop = True
        Me.rbntrnsAbiertoSalida3.Text = "Abierto"
        Me.rbntrnsAbiertoSalida3.UseVisualStyleBackColor = True
        '
        'lbltrnsTmpSalida3
        '
        Me.lbltrnsTmpSalida3.AutoSize = True
        Me.lbltrnsTmpSalida3.Location = New System.Drawing.Point(12, 40)
        Me.lbltrnsTmpSalida3.Name = "lbltrnsTmpSalida3"
        Me.lbltrnsTmpSalida3.Size = New System.Drawing.Size(89, 13)
        Me.lbltrnsTmpSalida3.TabIndex = 108
        Me.lbltrnsTmpSalida3.Text = "Tmp. activación :"
        '
        'rbntrnsCerradoSalida3
        '
        Me.rbntrnsCerradoSalida3.AutoSize = True
        Me.rbntrnsCerradoSalida3.Location = New System.Drawing.Point(81, 12)
        Me.rbntrnsCerradoSalida3.Name = "rbntrnsCerradoSalida3"
        Me.rbntrnsCerradoSalida3.Size = New System.Drawing.Size(62, 17)
        Me.rbntrnsCerradoSalida3.TabIndex = 106
        Me.rbntrnsCerradoSalida3.TabStop = True
        Me.rbntrnsCerradoSalida3.Text = "Cerrado"
        Me.rbntrnsCerradoSalida3.UseVisualStyleBackColor = True
        '
        'gboxtrnsExtraccionEthernet
        '
        Me.gboxtrnsExtraccionEthernet.Controls.Add(Me.chktrnsEthernetIridium)
        Me.gboxtrnsExtraccionEthernet.Controls.Add(Me.chktrnsEthernetSMS)
        Me.gboxtrnsExtraccionEthernet.Controls.Add(Me.chktrnsEthernetRS232B)
        Me.gboxtrnsExtraccionEthernet.Controls.Add(Me.chktrnsEthernetRS485B)
        Me.gboxtrnsExtraccionEthernet.Controls.Add(Me.chktrnsEthernetGPRS)
        Me.gboxtrnsExtraccionEthernet.Controls.Add(Me.chktrnsEthernetRS232A)
        Me.gboxtrnsExtraccionEthernet.Controls.Add(Me.chktrnsEthernetRS485A)
        Me.gboxtrnsExtraccionEthernet.Location = New System.Drawing.Point(13, 525)
        Me.gboxtrnsExtraccionEthernet.Name = "gboxtrnsExtraccionEthernet"
        Me.gboxtrnsExtraccionEthernet.Size = New System.Drawing.Size(178, 162)
        Me.gboxtrnsExtraccionEthernet.TabIndex = 96
        Me.gboxtrnsExtraccionEthernet.TabStop = False
        Me.gboxtrnsExtraccionEthernet.Text = "Extracción tramas Ethernet:"
        '
        'chktrnsEthernetIridium
        '
        Me.chktrnsEthernetIridium.AutoSize = True
        Me.chktrnsEthernetIridium.Location = New System.Drawing.Point(14, 137)
        Me.chktrnsEthernetIridium.Name = "chktrnsEthernetIridium"
        Me.chktrnsEthernetIridium.Size = New System.Drawing.Size(68, 17)
        Me.chktrnsEthernetIridium.TabIndex = 5
        Me.chktrnsEthernetIridium.Text = "IRIDIUM"
        Me.chktrnsEthernetIridium.UseVisualStyleBackColor = True
        '
        'chktrnsEthernetSMS
        '
        Me.chktrnsEthernetSMS.AutoSize = True
        Me.chktrnsEthernetSMS.Location = New System.Drawing.Point(14, 117)
        Me.chktrnsEthernetSMS.Name = "chktrnsEthernetSMS"
        Me.chktrnsEthernetSMS.Size = New System.Drawing.Size(49, 17)
        Me.chktrnsEthernetSMS.TabIndex = 4
        Me.chktrnsEthernetSMS.Text = "SMS"
        Me.chktrnsEthernetSMS.UseVisualStyleBackColor = True
        '
        'chktrnsEthernetRS232B
        '
        Me.chktrnsEthernetRS232B.AutoSize = True
        Me.chktrnsEthernetRS232B.Location = New System.Drawing.Point(14, 97)
        Me.chktrnsEthernetRS232B.Name = "chktrnsEthernetRS232B"
        Me.chktrnsEthernetRS232B.Size = New System.Drawing.Size(66, 17)
        Me.chktrnsEthernetRS232B.TabIndex = 4
        Me.chktrnsEthernetRS232B.Text = "RS232B"
        Me.chktrnsEthernetRS232B.UseVisualStyleBackColor = True
        '
        'chktrnsEthernetRS485B
        '
        Me.chktrnsEthernetRS485B.AutoSize = True
        Me.chktrnsEthernetRS485B.Location = New System.Drawing.Point(14, 77)
        Me.chktrnsEthernetRS485B.Name = "chktrnsEthernetRS485B"
        Me.chktrnsEthernetRS485B.Size = New System.Drawing.Size(66, 17)
        Me.chktrnsEthernetRS485B.TabIndex = 3
        Me.chktrnsEthernetRS485B.Text = "RS485B"
        Me.chktrnsEthernetRS485B.UseVisualStyleBackColor = True
        '
        'chktrnsEthernetGPRS
        '
        Me.chktrnsEthernetGPRS.AutoSize = True
        Me.chktrnsEthernetGPRS.Location = New System.Drawing.Point(14, 57)
        Me.chktrnsEthernetGPRS.Name = "chktrnsEthernetGPRS"
        Me.chktrnsEthernetGPRS.Size = New System.Drawing.Size(56, 17)
        Me.chktrnsEthernetGPRS.TabIndex = 2
        Me.chktrnsEthernetGPRS.Text = "GPRS"
        Me.chktrnsEthernetGPRS.UseVisualStyleBackColor = True
        '
        'chktrnsEthernetRS232A
        '
        Me.chktrnsEthernetRS232A.AutoSize = True
        Me.chktrnsEthernetRS232A.Location = New System.Drawing.Point(14, 37)
        Me.chktrnsEthernetRS232A.Name = "chktrnsEthernetRS232A"
        Me.chktrnsEthernetRS232A.Size = New System.Drawing.Size(66, 17)
        Me.chktrnsEthernetRS232A.TabIndex = 1
        Me.chktrnsEthernetRS232A.Text = "RS232A"
        Me.chktrnsEthernetRS232A.UseVisualStyleBackColor = True
        '
        'chktrnsEthernetRS485A
        '
        Me.chktrnsEthernetRS485A.AutoSize = True
        Me.chktrnsEthernetRS485A.Location = New System.Drawing.Point(14, 17)
        Me.chktrnsEthernetRS485A.Name = "chktrnsEthernetRS485A"
        Me.chktrnsEthernetRS485A.Size = New System.Drawing.Size(66, 17)
        Me.chktrnsEthernetRS485A.TabIndex = 0
        Me.chktrnsEthernetRS485A.Text = "RS485A"
        Me.chktrnsEthernetRS485A.UseVisualStyleBackColor = True
        '
        'txttrnsPassBaliza
        '
        Me.txttrnsPassBaliza.Location = New System.Drawing.Point(122, 11)
        Me.txttrnsPassBaliza.Name = "txttrnsPassBaliza"
        Me.txttrnsPassBaliza.Size = New System.Drawing.Size(98, 20)
        Me.txttrnsPassBaliza.TabIndex = 5
        '
        'gboxtrnsExtraccionTramasNMEA
        '
        Me.gboxtrnsExtraccionTramasNMEA.Controls.Add(Me.chktrnsNmeaIridium)
    End Sub
End Class
