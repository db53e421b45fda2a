Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart6()
        '
        'gboxtrnsExtraccionTramasNMEA
        '
        Me.gboxtrnsExtraccionTramasNMEA.Controls.Add(Me.chktrnsNmeaSMS)
        Me.gboxtrnsExtraccionTramasNMEA.Controls.Add(Me.chktrnsNmeaRS232B)
        Me.gboxtrnsExtraccionTramasNMEA.Controls.Add(Me.chktrnsNmeaRS485B)
        Me.gboxtrnsExtraccionTramasNMEA.Controls.Add(Me.chktrnsNmeaGPRS)
        Me.gboxtrnsExtraccionTramasNMEA.Controls.Add(Me.chktrnsNmeaRS232A)
        Me.gboxtrnsExtraccionTramasNMEA.Controls.Add(Me.chktrnsNmeaRS485A)
        Me.gboxtrnsExtraccionTramasNMEA.Location = New System.Drawing.Point(203, 525)
        Me.gboxtrnsExtraccionTramasNMEA.Name = "gboxtrnsExtraccionTramasNMEA"
        Me.gboxtrnsExtraccionTramasNMEA.Size = New System.Drawing.Size(178, 162)
        Me.gboxtrnsExtraccionTramasNMEA.TabIndex = 97
        Me.gboxtrnsExtraccionTramasNMEA.TabStop = False
        Me.gboxtrnsExtraccionTramasNMEA.Text = "Extracción tramas NMEA:"
        '
        'chktrnsNmeaIridium
        '
        Me.chktrnsNmeaIridium.AutoSize = True
        Me.chktrnsNmeaIridium.Location = New System.Drawing.Point(14, 137)
        Me.chktrnsNmeaIridium.Name = "chktrnsNmeaIridium"
        Me.chktrnsNmeaIridium.Size = New System.Drawing.Size(68, 17)
        Me.chktrnsNmeaIridium.TabIndex = 5
        Me.chktrnsNmeaIridium.Text = "IRIDIUM"
        Me.chktrnsNmeaIridium.UseVisualStyleBackColor = True
        '
        'chktrnsNmeaSMS
        '
        Me.chktrnsNmeaSMS.AutoSize = True
        Me.chktrnsNmeaSMS.Location = New System.Drawing.Point(14, 117)
        Me.chktrnsNmeaSMS.Name = "chktrnsNmeaSMS"
        Me.chktrnsNmeaSMS.Size = New System.Drawing.Size(49, 17)
        Me.chktrnsNmeaSMS.TabIndex = 4
        Me.chktrnsNmeaSMS.Text = "SMS"
        Me.chktrnsNmeaSMS.UseVisualStyleBackColor = True
        '
        'chktrnsNmeaRS232B
        '
        Me.chktrnsNmeaRS232B.AutoSize = True
        Me.chktrnsNmeaRS232B.Location = New System.Drawing.Point(14, 97)
        Me.chktrnsNmeaRS232B.Name = "chktrnsNmeaRS232B"
        Me.chktrnsNmeaRS232B.Size = New System.Drawing.Size(66, 17)
        Me.chktrnsNmeaRS232B.TabIndex = 4
        Me.chktrnsNmeaRS232B.Text = "RS232B"
        Me.chktrnsNmeaRS232B.UseVisualStyleBackColor = True
        '
        'chktrnsNmeaRS485B
        '
        Me.chktrnsNmeaRS485B.AutoSize = True
        Me.chktrnsNmeaRS485B.Location = New System.Drawing.Point(14, 77)
        Me.chktrnsNmeaRS485B.Name = "chktrnsNmeaRS485B"
        Me.chktrnsNmeaRS485B.Size = New System.Drawing.Size(66, 17)
        Me.chktrnsNmeaRS485B.TabIndex = 3
        Me.chktrnsNmeaRS485B.Text = "RS485B"
        Me.chktrnsNmeaRS485B.UseVisualStyleBackColor = True
        '
        'chktrnsNmeaGPRS
        '
        Me.chktrnsNmeaGPRS.AutoSize = True
        Me.chktrnsNmeaGPRS.Location = New System.Drawing.Point(14, 57)
        Me.chktrnsNmeaGPRS.Name = "chktrnsNmeaGPRS"
        Me.chktrnsNmeaGPRS.Size = New System.Drawing.Size(56, 17)
        Me.chktrnsNmeaGPRS.TabIndex = 2
        Me.chktrnsNmeaGPRS.Text = "GPRS"
        Me.chktrnsNmeaGPRS.UseVisualStyleBackColor = True
        '
        'chktrnsNmeaRS232A
        '
        Me.chktrnsNmeaRS232A.AutoSize = True
        Me.chktrnsNmeaRS232A.Location = New System.Drawing.Point(14, 37)
        Me.chktrnsNmeaRS232A.Name = "chktrnsNmeaRS232A"
        Me.chktrnsNmeaRS232A.Size = New System.Drawing.Size(66, 17)
        Me.chktrnsNmeaRS232A.TabIndex = 1
        Me.chktrnsNmeaRS232A.Text = "RS232A"
        Me.chktrnsNmeaRS232A.UseVisualStyleBackColor = True
        '
        'chktrnsNmeaRS485A
        '
        Me.chktrnsNmeaRS485A.AutoSize = True
        Me.chktrnsNmeaRS485A.Location = New System.Drawing.Point(14, 17)
        Me.chktrnsNmeaRS485A.Name = "chktrnsNmeaRS485A"
        Me.chktrnsNmeaRS485A.Size = New System.Drawing.Size(66, 17)
        Me.chktrnsNmeaRS485A.TabIndex = 0
        Me.chktrnsNmeaRS485A.Text = "RS485A"
        Me.chktrnsNmeaRS485A.UseVisualStyleBackColor = True
        '
        'GroupBox55
        '
        Me.GroupBox55.Controls.Add(Me.TabControl5)
        Me.GroupBox55.Location = New System.Drawing.Point(13, 248)
        Me.GroupBox55.Name = "GroupBox55"
        Me.GroupBox55.Size = New System.Drawing.Size(256, 130)
        Me.GroupBox55.TabIndex = 109
        Me.GroupBox55.TabStop = False
        Me.GroupBox55.Text = "  Estado entradas externas  :"
        '
        'TabControl5
        '
        Me.TabControl5.Controls.Add(Me.TabPage42)
        Me.TabControl5.Controls.Add(Me.TabPage43)
        Me.TabControl5.Location = New System.Drawing.Point(11, 22)
        Me.TabControl5.Name = "TabControl5"
        Me.TabControl5.SelectedIndex = 0
        Me.TabControl5.Size = New System.Drawing.Size(235, 93)
        Me.TabControl5.TabIndex = 0
        '
        'TabPage42
        '
        Me.TabPage42.Controls.Add(Me.txttrnsTmpEntrada1)
        Me.TabPage42.Controls.Add(Me.lbltrnsTmpEntrada1seg)
        Me.TabPage42.Controls.Add(Me.rbntrnsAbiertoEntrada1)
        Me.TabPage42.Controls.Add(Me.lbltrnsTmpEntrada1)
        Me.TabPage42.Controls.Add(Me.rbntrnsCerradoEntrada1)
        Me.TabPage42.Location = New System.Drawing.Point(4, 22)
        Me.TabPage42.Name = "TabPage42"
        Me.TabPage42.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage42.Size = New System.Drawing.Size(227, 67)
        Me.TabPage42.TabIndex = 0
        Me.TabPage42.Text = "Externa 1"
        Me.TabPage42.UseVisualStyleBackColor = True
        '
        'txttrnsTmpEntrada1
        '
        Me.txttrnsTmpEntrada1.Location = New System.Drawing.Point(102, 37)
        Me.txttrnsTmpEntrada1.Mask = "999,9"
        Me.txttrnsTmpEntrada1.Name = "txttrnsTmpEntrada1"
        Me.txttrnsTmpEntrada1.Size = New System.Drawing.Size(45, 20)
        Me.txttrnsTmpEntrada1.TabIndex = 109
        Me.txttrnsTmpEntrada1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbltrnsTmpEntrada1seg
        '
        Me.lbltrnsTmpEntrada1seg.AutoSize = True
        Me.lbltrnsTmpEntrada1seg.Location = New System.Drawing.Point(149, 40)
        Me.lbltrnsTmpEntrada1seg.Name = "lbltrnsTmpEntrada1seg"
        Me.lbltrnsTmpEntrada1seg.Size = New System.Drawing.Size(64, 13)
        Me.lbltrnsTmpEntrada1seg.TabIndex = 107
        Me.lbltrnsTmpEntrada1seg.Text = "(XXX,X seg)"
        '
        'rbntrnsAbiertoEntrada1
        '
        Me.rbntrnsAbiertoEntrada1.AutoSize = True
        Me.rbntrnsAbiertoEntrada1.Location = New System.Drawing.Point(17, 12)
        Me.rbntrnsAbiertoEntrada1.Name = "rbntrnsAbiertoEntrada1"
        Me.rbntrnsAbiertoEntrada1.Size = New System.Drawing.Size(58, 17)
        Me.rbntrnsAbiertoEntrada1.TabIndex = 105
        Me.rbntrnsAbiertoEntrada1.TabStop = True
        Me.rbntrnsAbiertoEntrada1.Text = "Abierto"
        Me.rbntrnsAbiertoEntrada1.UseVisualStyleBackColor = True
        '
        'lbltrnsTmpEntrada1
        '
        Me.lbltrnsTmpEntrada1.AutoSize = True
        Me.lbltrnsTmpEntrada1.Location = New System.Drawing.Point(12, 40)
        Me.lbltrnsTmpEntrada1.Name = "lbltrnsTmpEntrada1"
        Me.lbltrnsTmpEntrada1.Size = New System.Drawing.Size(89, 13)
        Me.lbltrnsTmpEntrada1.TabIndex = 108
        Me.lbltrnsTmpEntrada1.Text = "Tmp. activación :"
        '
        'rbntrnsCerradoEntrada1
        '
        Me.rbntrnsCerradoEntrada1.AutoSize = True
        Me.rbntrnsCerradoEntrada1.Location = New System.Drawing.Point(81, 12)
        Me.rbntrnsCerradoEntrada1.Name = "rbntrnsCerradoEntrada1"
        Me.rbntrnsCerradoEntrada1.Size = New System.Drawing.Size(62, 17)
        Me.rbntrnsCerradoEntrada1.TabIndex = 106
        Me.rbntrnsCerradoEntrada1.TabStop = True
        Me.rbntrnsCerradoEntrada1.Text = "Cerrado"
        Me.rbntrnsCerradoEntrada1.UseVisualStyleBackColor = True
        '
        'TabPage43
        '
        Me.TabPage43.Controls.Add(Me.txttrnsTmpEntrada2)
        Me.TabPage43.Controls.Add(Me.lbltrnsTmpEntrada2seg)
        Me.TabPage43.Controls.Add(Me.rbntrnsAbiertoEntrada2)
        Me.TabPage43.Controls.Add(Me.lbltrnsTmpEntrada2)
        Me.TabPage43.Controls.Add(Me.rbntrnsCerradoEntrada2)
        Me.TabPage43.Location = New System.Drawing.Point(4, 22)
        Me.TabPage43.Name = "TabPage43"
        Me.TabPage43.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage43.Size = New System.Drawing.Size(227, 67)
        Me.TabPage43.TabIndex = 1
        Me.TabPage43.Text = "Externa 2"
        Me.TabPage43.UseVisualStyleBackColor = True
        '
        'txttrnsTmpEntrada2
        '
        Me.txttrnsTmpEntrada2.Location = New System.Drawing.Point(102, 37)
        Me.txttrnsTmpEntrada2.Mask = "999,9"
        Me.txttrnsTmpEntrada2.Name = "txttrnsTmpEntrada2"
        Me.txttrnsTmpEntrada2.Size = New System.Drawing.Size(45, 20)
        Me.txttrnsTmpEntrada2.TabIndex = 109
        Me.txttrnsTmpEntrada2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbltrnsTmpEntrada2seg
        '
        Me.lbltrnsTmpEntrada2seg.AutoSize = True
        Me.lbltrnsTmpEntrada2seg.Location = New System.Drawing.Point(149, 40)
        Me.lbltrnsTmpEntrada2seg.Name = "lbltrnsTmpEntrada2seg"
        Me.lbltrnsTmpEntrada2seg.Size = New System.Drawing.Size(64, 13)
        Me.lbltrnsTmpEntrada2seg.TabIndex = 107
        Me.lbltrnsTmpEntrada2seg.Text = "(XXX,X seg)"
        '
        'rbntrnsAbiertoEntrada2
        '
        Me.rbntrnsAbiertoEntrada2.AutoSize = True
        Me.rbntrnsAbiertoEntrada2.Location = New System.Drawing.Point(17, 12)
        Me.rbntrnsAbiertoEntrada2.Name = "rbntrnsAbiertoEntrada2"
        Me.rbntrnsAbiertoEntrada2.Size = New System.Drawing.Size(58, 17)
        Me.rbntrnsAbiertoEntrada2.TabIndex = 105
        Me.rbntrnsAbiertoEntrada2.Text = "Abierto"
        Me.rbntrnsAbiertoEntrada2.UseVisualStyleBackColor = True
        '
        'lbltrnsTmpEntrada2
        '
        Me.lbltrnsTmpEntrada2.AutoSize = True
        Me.lbltrnsTmpEntrada2.Location = New System.Drawing.Point(12, 40)
        Me.lbltrnsTmpEntrada2.Name = "lbltrnsTmpEntrada2"
        Me.lbltrnsTmpEntrada2.Size = New System.Drawing.Size(89, 13)
        Me.lbltrnsTmpEntrada2.TabIndex = 108
        Me.lbltrnsTmpEntrada2.Text = "Tmp. activación :"
        '
        'rbntrnsCerradoEntrada2
        '
        Me.rbntrnsCerradoEntrada2.AutoSize = True
        Me.rbntrnsCerradoEntrada2.Location = New System.Drawing.Point(81, 12)
        Me.rbntrnsCerradoEntrada2.Name = "rbntrnsCerradoEntrada2"
        Me.rbntrnsCerradoEntrada2.Size = New System.Drawing.Size(62, 17)
        Me.rbntrnsCerradoEntrada2.TabIndex = 106
        Me.rbntrnsCerradoEntrada2.Text = "Cerrado"
        Me.rbntrnsCerradoEntrada2.UseVisualStyleBackColor = True
        '
        'btnLeerMemoriaTransceiver
        '
        Me.btnLeerMemoriaTransceiver.Location = New System.Drawing.Point(899, 533)
        Me.btnLeerMemoriaTransceiver.Name = "btnLeerMemoriaTransceiver"
        Me.btnLeerMemoriaTransceiver.Size = New System.Drawing.Size(116, 28)
        Me.btnLeerMemoriaTransceiver.TabIndex = 5
        Me.btnLeerMemoriaTransceiver.Text = "Leer"
        Me.btnLeerMemoriaTransceiver.UseVisualStyleBackColor = True
        '
        'btnResetCoordinador
        '
        Me.btnResetCoordinador.Location = New System.Drawing.Point(754, 641)
        Me.btnResetCoordinador.Name = "btnResetCoordinador"
        Me.btnResetCoordinador.Size = New System.Drawing.Size(261, 28)
        Me.btnResetCoordinador.TabIndex = 101
        Me.btnResetCoordinador.Text = "Reset coordinador"
        Me.btnResetCoordinador.UseVisualStyleBackColor = True
        '
        'btnEscribirMemoriaTransceiver
        '
        Me.btnEscribirMemoriaTransceiver.Location = New System.Drawing.Point(899, 569)
        Me.btnEscribirMemoriaTransceiver.Name = "btnEscribirMemoriaTransceiver"
        Me.btnEscribirMemoriaTransceiver.Size = New System.Drawing.Size(116, 28)
        Me.btnEscribirMemoriaTransceiver.TabIndex = 6
        Me.btnEscribirMemoriaTransceiver.Text = "Escribir"
        Me.btnEscribirMemoriaTransceiver.UseVisualStyleBackColor = True
        '
        'lbltrnsClaveEthernet
        '
        Me.lbltrnsClaveEthernet.AutoSize = True
        Me.lbltrnsClaveEthernet.Location = New System.Drawing.Point(19, 47)
        Me.lbltrnsClaveEthernet.Name = "lbltrnsClaveEthernet"
        Me.lbltrnsClaveEthernet.Size = New System.Drawing.Size(80, 13)
        Me.lbltrnsClaveEthernet.TabIndex = 94
        Me.lbltrnsClaveEthernet.Text = "Clave Ethernet:"
        '
        'tabMTU400
        '
        Me.tabMTU400.BackColor = System.Drawing.Color.LightSteelBlue
        Me.tabMTU400.Controls.Add(Me.Panel8)
        Me.tabMTU400.Location = New System.Drawing.Point(4, 22)
        Me.tabMTU400.Name = "tabMTU400"
        Me.tabMTU400.Padding = New System.Windows.Forms.Padding(3)
        Me.tabMTU400.Size = New System.Drawing.Size(1039, 717)
        Me.tabMTU400.TabIndex = 10
        Me.tabMTU400.Text = "Config MTU400"
        Me.tabMTU400.UseVisualStyleBackColor = True
        '
        'Panel8
        '
        Me.Panel8.AutoScroll = True
        Me.Panel8.Controls.Add(Me.GroupBox47)
        Me.Panel8.Controls.Add(Me.btnMtu400EscribirDispositivo)
        Me.Panel8.Controls.Add(Me.GroupBox48)
        Me.Panel8.Controls.Add(Me.btnMtu400GuardarFichero)
        Me.Panel8.Controls.Add(Me.GroupBox24)
        Me.Panel8.Controls.Add(Me.GroupBox25)
        Me.Panel8.Controls.Add(Me.GroupBox26)
        Me.Panel8.Controls.Add(Me.GroupBox27)
        Me.Panel8.Controls.Add(Me.btnMtu400LeerDispositivo)
        Me.Panel8.Controls.Add(Me.GroupBox28)
        Me.Panel8.Controls.Add(Me.btnMtu400AbrirFichero)
        Me.Panel8.Controls.Add(Me.GroupBox34)
        Me.Panel8.Controls.Add(Me.GroupBox37)
        Me.Panel8.Controls.Add(Me.GroupBox35)
        Me.Panel8.Controls.Add(Me.GroupBox36)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel8.Location = New System.Drawing.Point(3, 3)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(1033, 711)
        Me.Panel8.TabIndex = 191
        '
        'GroupBox47
        '
        Me.GroupBox47.Controls.Add(Me.cmbmtu400FondoEscalaCorrientepsolar)
        Me.GroupBox47.Controls.Add(Me.Label235)
        Me.GroupBox47.Controls.Add(Me.Label221)
        Me.GroupBox47.Controls.Add(Me.Label236)
        Me.GroupBox47.Controls.Add(Me.Label185)
        Me.GroupBox47.Controls.Add(Me.Label186)
        Me.GroupBox47.Controls.Add(Me.Label187)
        Me.GroupBox47.Controls.Add(Me.Label188)
        Me.GroupBox47.Controls.Add(Me.Label189)
        Me.GroupBox47.Controls.Add(Me.txtmtu400RPM)
        Me.GroupBox47.Controls.Add(Me.txtmtu400MinCorrienteDeteccion)
        Me.GroupBox47.Controls.Add(Me.txtmtu400CbuenFuncNoche)
        Me.GroupBox47.Controls.Add(Me.txtmtu400MaxCorrienteBaliza)
        Me.GroupBox47.Controls.Add(Me.nudmtu400ConvCorrienteBaliza)
        Me.GroupBox47.Controls.Add(Me.txtmtu400TensionAlarmaBateriaBaja)
        Me.GroupBox47.Controls.Add(Me.nudmtu400TmpDeteccionDia)
        Me.GroupBox47.Controls.Add(Me.nudmtu400MaxTemp)
        Me.GroupBox47.Controls.Add(Me.Label190)
        Me.GroupBox47.Controls.Add(Me.Label191)
        Me.GroupBox47.Controls.Add(Me.Label192)
        Me.GroupBox47.Controls.Add(Me.Label193)
        Me.GroupBox47.Controls.Add(Me.Label194)
        Me.GroupBox47.Controls.Add(Me.Label219)
        Me.GroupBox47.Controls.Add(Me.Label220)
        Me.GroupBox47.Location = New System.Drawing.Point(10, 9)
        Me.GroupBox47.Name = "GroupBox47"
        Me.GroupBox47.Size = New System.Drawing.Size(274, 330)
        Me.GroupBox47.TabIndex = 190
        Me.GroupBox47.TabStop = False
        '
        'cmbmtu400FondoEscalaCorrientepsolar
        '
        Me.cmbmtu400FondoEscalaCorrientepsolar.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbmtu400FondoEscalaCorrientepsolar.FormattingEnabled = True
        Me.cmbmtu400FondoEscalaCorrientepsolar.Items.AddRange(New Object() {"15A", "100A"})
        Me.cmbmtu400FondoEscalaCorrientepsolar.Location = New System.Drawing.Point(162, 254)
        Me.cmbmtu400FondoEscalaCorrientepsolar.Name = "cmbmtu400FondoEscalaCorrientepsolar"
        Me.cmbmtu400FondoEscalaCorrientepsolar.Size = New System.Drawing.Size(97, 21)
        Me.cmbmtu400FondoEscalaCorrientepsolar.TabIndex = 159
        '
        'Label235
        '
        Me.Label235.AutoSize = True
        Me.Label235.Location = New System.Drawing.Point(10, 257)
        Me.Label235.Name = "Label235"
        Me.Label235.Size = New System.Drawing.Size(155, 13)
        Me.Label235.TabIndex = 158
        Me.Label235.Text = "Fondo escala corriente p. solar:"
        '
        'Label221
        '
        Me.Label221.AutoSize = True
        Me.Label221.Location = New System.Drawing.Point(10, 199)
        Me.Label221.Name = "Label221"
        Me.Label221.Size = New System.Drawing.Size(130, 13)
        Me.Label221.TabIndex = 155
        Me.Label221.Text = "Revoluciones por minuto :"
        '
        'Label236
        '
        Me.Label236.AutoSize = True
        Me.Label236.Location = New System.Drawing.Point(10, 228)
        Me.Label236.Name = "Label236"
        Me.Label236.Size = New System.Drawing.Size(135, 13)
        Me.Label236.TabIndex = 154
        Me.Label236.Text = "Conversor corriente baliza :"
        '
        'Label185
        '
        Me.Label185.AutoSize = True
        Me.Label185.Location = New System.Drawing.Point(10, 141)
        Me.Label185.Name = "Label185"
        Me.Label185.Size = New System.Drawing.Size(95, 13)
        Me.Label185.TabIndex = 154
        Me.Label185.Text = "Tmp deteción dia :"
        '
        'Label186
        '
        Me.Label186.AutoSize = True
        Me.Label186.Location = New System.Drawing.Point(222, 116)
        Me.Label186.Name = "Label186"
        Me.Label186.Size = New System.Drawing.Size(14, 13)
        Me.Label186.TabIndex = 151
        Me.Label186.Text = "A"
        '
        'Label187
        '
        Me.Label187.AutoSize = True
        Me.Label187.Location = New System.Drawing.Point(222, 83)
        Me.Label187.Name = "Label187"
        Me.Label187.Size = New System.Drawing.Size(14, 13)
        Me.Label187.TabIndex = 150
        Me.Label187.Text = "A"
        '
        'Label188
        '
        Me.Label188.AutoSize = True
        Me.Label188.Location = New System.Drawing.Point(222, 54)
        Me.Label188.Name = "Label188"
        Me.Label188.Size = New System.Drawing.Size(14, 13)
        Me.Label188.TabIndex = 153
        Me.Label188.Text = "A"
        '
        'Label189
        '
        Me.Label189.AutoSize = True
        Me.Label189.Location = New System.Drawing.Point(222, 25)
        Me.Label189.Name = "Label189"
        Me.Label189.Size = New System.Drawing.Size(14, 13)
        Me.Label189.TabIndex = 152
        Me.Label189.Text = "V"
        '
        'txtmtu400RPM
        '
        Me.txtmtu400RPM.AccessibleRole = System.Windows.Forms.AccessibleRole.MenuBar
        Me.txtmtu400RPM.Location = New System.Drawing.Point(162, 196)
        Me.txtmtu400RPM.Mask = "99,9"
        Me.txtmtu400RPM.Name = "txtmtu400RPM"
        Me.txtmtu400RPM.Size = New System.Drawing.Size(52, 20)
        Me.txtmtu400RPM.TabIndex = 146
        Me.txtmtu400RPM.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtmtu400MinCorrienteDeteccion
        '
        Me.txtmtu400MinCorrienteDeteccion.Location = New System.Drawing.Point(162, 109)
        Me.txtmtu400MinCorrienteDeteccion.Mask = "99,99"
        Me.txtmtu400MinCorrienteDeteccion.Name = "txtmtu400MinCorrienteDeteccion"
        Me.txtmtu400MinCorrienteDeteccion.Size = New System.Drawing.Size(52, 20)
        Me.txtmtu400MinCorrienteDeteccion.TabIndex = 148
        Me.txtmtu400MinCorrienteDeteccion.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtmtu400CbuenFuncNoche
        '
        Me.txtmtu400CbuenFuncNoche.Location = New System.Drawing.Point(162, 80)
        Me.txtmtu400CbuenFuncNoche.Mask = "99,99"
        Me.txtmtu400CbuenFuncNoche.Name = "txtmtu400CbuenFuncNoche"
        Me.txtmtu400CbuenFuncNoche.Size = New System.Drawing.Size(52, 20)
        Me.txtmtu400CbuenFuncNoche.TabIndex = 148
        Me.txtmtu400CbuenFuncNoche.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtmtu400MaxCorrienteBaliza
        '
        Me.txtmtu400MaxCorrienteBaliza.Location = New System.Drawing.Point(162, 51)
        Me.txtmtu400MaxCorrienteBaliza.Mask = "99,99"
        Me.txtmtu400MaxCorrienteBaliza.Name = "txtmtu400MaxCorrienteBaliza"
        Me.txtmtu400MaxCorrienteBaliza.Size = New System.Drawing.Size(52, 20)
        Me.txtmtu400MaxCorrienteBaliza.TabIndex = 147
        Me.txtmtu400MaxCorrienteBaliza.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'nudmtu400ConvCorrienteBaliza
        '
        Me.nudmtu400ConvCorrienteBaliza.Location = New System.Drawing.Point(162, 225)
        Me.nudmtu400ConvCorrienteBaliza.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudmtu400ConvCorrienteBaliza.Name = "nudmtu400ConvCorrienteBaliza"
        Me.nudmtu400ConvCorrienteBaliza.Size = New System.Drawing.Size(97, 20)
        Me.nudmtu400ConvCorrienteBaliza.TabIndex = 149
        '
        'txtmtu400TensionAlarmaBateriaBaja
        '
        Me.txtmtu400TensionAlarmaBateriaBaja.Location = New System.Drawing.Point(162, 22)
        Me.txtmtu400TensionAlarmaBateriaBaja.Mask = "99,99"
        Me.txtmtu400TensionAlarmaBateriaBaja.Name = "txtmtu400TensionAlarmaBateriaBaja"
        Me.txtmtu400TensionAlarmaBateriaBaja.Size = New System.Drawing.Size(52, 20)
        Me.txtmtu400TensionAlarmaBateriaBaja.TabIndex = 145
        Me.txtmtu400TensionAlarmaBateriaBaja.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'nudmtu400TmpDeteccionDia
        '
        Me.nudmtu400TmpDeteccionDia.Location = New System.Drawing.Point(162, 138)
        Me.nudmtu400TmpDeteccionDia.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudmtu400TmpDeteccionDia.Name = "nudmtu400TmpDeteccionDia"
        Me.nudmtu400TmpDeteccionDia.Size = New System.Drawing.Size(52, 20)
        Me.nudmtu400TmpDeteccionDia.TabIndex = 149
        '
        'nudmtu400MaxTemp
        '
        Me.nudmtu400MaxTemp.Location = New System.Drawing.Point(162, 167)
        Me.nudmtu400MaxTemp.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.nudmtu400MaxTemp.Name = "nudmtu400MaxTemp"
        Me.nudmtu400MaxTemp.Size = New System.Drawing.Size(52, 20)
        Me.nudmtu400MaxTemp.TabIndex = 144
        '
        'Label190
        '
        Me.Label190.AutoSize = True
        Me.Label190.Location = New System.Drawing.Point(222, 144)
        Me.Label190.Name = "Label190"
        Me.Label190.Size = New System.Drawing.Size(15, 13)
        Me.Label190.TabIndex = 141
        Me.Label190.Text = "s."
        '
        'Label191
        '
        Me.Label191.AutoSize = True
        Me.Label191.Location = New System.Drawing.Point(222, 170)
        Me.Label191.Name = "Label191"
        Me.Label191.Size = New System.Drawing.Size(21, 13)
        Me.Label191.TabIndex = 142
        Me.Label191.Text = "º C"
        '
        'Label192
        '
        Me.Label192.AutoSize = True
        Me.Label192.Location = New System.Drawing.Point(10, 170)
        Me.Label192.Name = "Label192"
        Me.Label192.Size = New System.Drawing.Size(108, 13)
        Me.Label192.TabIndex = 143
        Me.Label192.Text = "Máxima temperatura :"
        '
        'Label193
        '
        Me.Label193.AutoSize = True
        Me.Label193.Location = New System.Drawing.Point(10, 112)
        Me.Label193.Name = "Label193"
        Me.Label193.Size = New System.Drawing.Size(143, 13)
        Me.Label193.TabIndex = 138
        Me.Label193.Text = "Min. corriente detec. noche :"
        '
        'Label194
        '
        Me.Label194.AutoSize = True
        Me.Label194.Location = New System.Drawing.Point(10, 83)
        Me.Label194.Name = "Label194"
        Me.Label194.Size = New System.Drawing.Size(124, 13)
        Me.Label194.TabIndex = 137
        Me.Label194.Text = "C. buen funcion. noche :"
        '
        'Label219
        '
        Me.Label219.AutoSize = True
        Me.Label219.Location = New System.Drawing.Point(10, 54)
        Me.Label219.Name = "Label219"
        Me.Label219.Size = New System.Drawing.Size(110, 13)
        Me.Label219.TabIndex = 140
        Me.Label219.Text = "Max. corriente baliza :"
        '
        'Label220
        '
        Me.Label220.AutoSize = True
        Me.Label220.Location = New System.Drawing.Point(10, 25)
        Me.Label220.Name = "Label220"
        Me.Label220.Size = New System.Drawing.Size(143, 13)
        Me.Label220.TabIndex = 139
        Me.Label220.Text = "Tensión alarma bateria baja :"
        '
        'btnMtu400EscribirDispositivo
        '
        Me.btnMtu400EscribirDispositivo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMtu400EscribirDispositivo.Location = New System.Drawing.Point(865, 675)
        Me.btnMtu400EscribirDispositivo.Name = "btnMtu400EscribirDispositivo"
        Me.btnMtu400EscribirDispositivo.Size = New System.Drawing.Size(116, 28)
        Me.btnMtu400EscribirDispositivo.TabIndex = 189
        Me.btnMtu400EscribirDispositivo.Text = "Escribir"
        Me.btnMtu400EscribirDispositivo.UseVisualStyleBackColor = True
        '
        'GroupBox48
        '
        Me.GroupBox48.Controls.Add(Me.nudmtu400MMSIDestiono)
        Me.GroupBox48.Controls.Add(Me.Label292)
        Me.GroupBox48.Controls.Add(Me.cmbmtu400RaconAIS)
        Me.GroupBox48.Controls.Add(Me.Label413)
        Me.GroupBox48.Controls.Add(Me.cmbmtu400TipoMensaje6)
        Me.GroupBox48.Controls.Add(Me.Label291)
        Me.GroupBox48.Controls.Add(Me.Label290)
        Me.GroupBox48.Controls.Add(Me.Label289)
        Me.GroupBox48.Controls.Add(Me.cmbmtu400CanalEnvioMensaje6)
        Me.GroupBox48.Controls.Add(Me.Label242)
        Me.GroupBox48.Controls.Add(Me.Label241)
        Me.GroupBox48.Controls.Add(Me.nudmtu400PeriodotxMensaje6)
        Me.GroupBox48.Controls.Add(Me.nudmtu400FImensaje6)
        Me.GroupBox48.Controls.Add(Me.nudmtu400DAC6)
        Me.GroupBox48.Location = New System.Drawing.Point(10, 357)
        Me.GroupBox48.Name = "GroupBox48"
        Me.GroupBox48.Size = New System.Drawing.Size(274, 309)
        Me.GroupBox48.TabIndex = 190
        Me.GroupBox48.TabStop = False
        '
        'nudmtu400MMSIDestiono
        '
        Me.nudmtu400MMSIDestiono.Location = New System.Drawing.Point(160, 18)
        Me.nudmtu400MMSIDestiono.Maximum = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.nudmtu400MMSIDestiono.Name = "nudmtu400MMSIDestiono"
        Me.nudmtu400MMSIDestiono.Size = New System.Drawing.Size(97, 20)
        Me.nudmtu400MMSIDestiono.TabIndex = 125
        '
        'Label292
        '
        Me.Label292.AutoSize = True
        Me.Label292.Location = New System.Drawing.Point(8, 167)
        Me.Label292.Name = "Label292"
        Me.Label292.Size = New System.Drawing.Size(140, 13)
        Me.Label292.TabIndex = 179
        Me.Label292.Text = "Periodo tx trama mensaje 6 :"
        '
        'cmbmtu400RaconAIS
        '
        Me.cmbmtu400RaconAIS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbmtu400RaconAIS.FormattingEnabled = True
        Me.cmbmtu400RaconAIS.Items.AddRange(New Object() {"Desactivada", "Salida digital 1", "Salida digital 2", "Salida digital 3"})
        Me.cmbmtu400RaconAIS.Location = New System.Drawing.Point(160, 196)
        Me.cmbmtu400RaconAIS.Name = "cmbmtu400RaconAIS"
        Me.cmbmtu400RaconAIS.Size = New System.Drawing.Size(97, 21)
        Me.cmbmtu400RaconAIS.TabIndex = 178
        '
        'Label413
        '
        Me.Label413.AutoSize = True
        Me.Label413.Location = New System.Drawing.Point(8, 197)
        Me.Label413.Name = "Label413"
        Me.Label413.Size = New System.Drawing.Size(134, 13)
        Me.Label413.TabIndex = 177
        Me.Label413.Text = "Alimentación RACON AIS :"
        '
        'cmbmtu400TipoMensaje6
        '
        Me.cmbmtu400TipoMensaje6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbmtu400TipoMensaje6.FormattingEnabled = True
        Me.cmbmtu400TipoMensaje6.Items.AddRange(New Object() {"Standard GLA", "MSM"})
        Me.cmbmtu400TipoMensaje6.Location = New System.Drawing.Point(160, 135)
        Me.cmbmtu400TipoMensaje6.Name = "cmbmtu400TipoMensaje6"
        Me.cmbmtu400TipoMensaje6.Size = New System.Drawing.Size(97, 21)
        Me.cmbmtu400TipoMensaje6.TabIndex = 178
        '
        'Label291
        '
        Me.Label291.AutoSize = True
        Me.Label291.Location = New System.Drawing.Point(8, 136)
        Me.Label291.Name = "Label291"
        Me.Label291.Size = New System.Drawing.Size(85, 13)
        Me.Label291.TabIndex = 177
        Me.Label291.Text = "Tipo mensaje 6 :"
        '
        'Label290
        '
        Me.Label290.AutoSize = True
        Me.Label290.Location = New System.Drawing.Point(8, 107)
        Me.Label290.Name = "Label290"
        Me.Label290.Size = New System.Drawing.Size(73, 13)
        Me.Label290.TabIndex = 175
        Me.Label290.Text = "FI mensaje 6 :"
        '
        'Label289
        '
        Me.Label289.AutoSize = True
        Me.Label289.Location = New System.Drawing.Point(8, 78)
        Me.Label289.Name = "Label289"
        Me.Label289.Size = New System.Drawing.Size(86, 13)
        Me.Label289.TabIndex = 173
        Me.Label289.Text = "DAC mensaje 6 :"
        '
        'cmbmtu400CanalEnvioMensaje6
        '
        Me.cmbmtu400CanalEnvioMensaje6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbmtu400CanalEnvioMensaje6.FormattingEnabled = True
        Me.cmbmtu400CanalEnvioMensaje6.Items.AddRange(New Object() {"Canal A", "Canal B", "Canal A+B"})
        Me.cmbmtu400CanalEnvioMensaje6.Location = New System.Drawing.Point(160, 47)
        Me.cmbmtu400CanalEnvioMensaje6.Name = "cmbmtu400CanalEnvioMensaje6"
        Me.cmbmtu400CanalEnvioMensaje6.Size = New System.Drawing.Size(97, 21)
        Me.cmbmtu400CanalEnvioMensaje6.TabIndex = 172
        '
        'Label242
        '
        Me.Label242.AutoSize = True
        Me.Label242.Location = New System.Drawing.Point(8, 49)
        Me.Label242.Name = "Label242"
        Me.Label242.Size = New System.Drawing.Size(120, 13)
        Me.Label242.TabIndex = 171
        Me.Label242.Text = "Canal envio mensaje 6 :"
        '
        'Label241
        '
        Me.Label241.AutoSize = True
        Me.Label241.Location = New System.Drawing.Point(8, 20)
        Me.Label241.Name = "Label241"
        Me.Label241.Size = New System.Drawing.Size(78, 13)
        Me.Label241.TabIndex = 169
        Me.Label241.Text = "MMSI destino :"
        '
        'nudmtu400PeriodotxMensaje6
        '
        Me.nudmtu400PeriodotxMensaje6.Location = New System.Drawing.Point(160, 165)
        Me.nudmtu400PeriodotxMensaje6.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudmtu400PeriodotxMensaje6.Name = "nudmtu400PeriodotxMensaje6"
        Me.nudmtu400PeriodotxMensaje6.Size = New System.Drawing.Size(97, 20)
        Me.nudmtu400PeriodotxMensaje6.TabIndex = 144
        '
        'nudmtu400FImensaje6
        '
        Me.nudmtu400FImensaje6.Location = New System.Drawing.Point(160, 106)
        Me.nudmtu400FImensaje6.Maximum = New Decimal(New Integer() {63, 0, 0, 0})
        Me.nudmtu400FImensaje6.Name = "nudmtu400FImensaje6"
        Me.nudmtu400FImensaje6.Size = New System.Drawing.Size(97, 20)
        Me.nudmtu400FImensaje6.TabIndex = 144
        '
        'nudmtu400DAC6
        '
        Me.nudmtu400DAC6.Location = New System.Drawing.Point(160, 77)
        Me.nudmtu400DAC6.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.nudmtu400DAC6.Name = "nudmtu400DAC6"
        Me.nudmtu400DAC6.Size = New System.Drawing.Size(97, 20)
        Me.nudmtu400DAC6.TabIndex = 144
        '
        'btnMtu400GuardarFichero
        '
        Me.btnMtu400GuardarFichero.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMtu400GuardarFichero.Location = New System.Drawing.Point(733, 675)
        Me.btnMtu400GuardarFichero.Name = "btnMtu400GuardarFichero"
        Me.btnMtu400GuardarFichero.Size = New System.Drawing.Size(116, 28)
        Me.btnMtu400GuardarFichero.TabIndex = 188
        Me.btnMtu400GuardarFichero.Text = "Guardar fichero"
        Me.btnMtu400GuardarFichero.UseVisualStyleBackColor = True
        '
        'GroupBox24
        '
        Me.GroupBox24.Controls.Add(Me.rbmtu400NormCdoEx1)
        Me.GroupBox24.Controls.Add(Me.rbmtu400NormAbtoEx1)
        Me.GroupBox24.Controls.Add(Me.txtmtu400TmpActEntradaExterna1)
        Me.GroupBox24.Controls.Add(Me.Label237)
        Me.GroupBox24.Location = New System.Drawing.Point(336, 9)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Size = New System.Drawing.Size(333, 113)
        Me.GroupBox24.TabIndex = 157
        Me.GroupBox24.TabStop = False
        Me.GroupBox24.Text = "Entrada externa 1   "
        '
        'rbmtu400NormCdoEx1
        '
        Me.rbmtu400NormCdoEx1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbmtu400NormCdoEx1.AutoSize = True
        Me.rbmtu400NormCdoEx1.Location = New System.Drawing.Point(12, 53)
        Me.rbmtu400NormCdoEx1.Name = "rbmtu400NormCdoEx1"
        Me.rbmtu400NormCdoEx1.Size = New System.Drawing.Size(126, 17)
        Me.rbmtu400NormCdoEx1.TabIndex = 0
        Me.rbmtu400NormCdoEx1.TabStop = True
        Me.rbmtu400NormCdoEx1.Text = "Normalmente cerrado"
        Me.rbmtu400NormCdoEx1.UseVisualStyleBackColor = True
        '
        'rbmtu400NormAbtoEx1
        '
        Me.rbmtu400NormAbtoEx1.AutoSize = True
        Me.rbmtu400NormAbtoEx1.Location = New System.Drawing.Point(12, 27)
        Me.rbmtu400NormAbtoEx1.Name = "rbmtu400NormAbtoEx1"
        Me.rbmtu400NormAbtoEx1.Size = New System.Drawing.Size(122, 17)
        Me.rbmtu400NormAbtoEx1.TabIndex = 0
        Me.rbmtu400NormAbtoEx1.TabStop = True
        Me.rbmtu400NormAbtoEx1.Text = "Normalmente abierto"
        Me.rbmtu400NormAbtoEx1.UseVisualStyleBackColor = True
        '
        'txtmtu400TmpActEntradaExterna1
        '
        Me.txtmtu400TmpActEntradaExterna1.Location = New System.Drawing.Point(112, 77)
        Me.txtmtu400TmpActEntradaExterna1.Mask = "999,9"
        Me.txtmtu400TmpActEntradaExterna1.Name = "txtmtu400TmpActEntradaExterna1"
        Me.txtmtu400TmpActEntradaExterna1.Size = New System.Drawing.Size(51, 20)
        Me.txtmtu400TmpActEntradaExterna1.TabIndex = 162
        Me.txtmtu400TmpActEntradaExterna1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label237
        '
        Me.Label237.AutoSize = True
        Me.Label237.Location = New System.Drawing.Point(11, 82)
        Me.Label237.Name = "Label237"
        Me.Label237.Size = New System.Drawing.Size(95, 13)
        Me.Label237.TabIndex = 161
        Me.Label237.Text = "Tmp activación 1 :"
        '
        'GroupBox25
        '
        Me.GroupBox25.Controls.Add(Me.rbmtu400NormCdoEx2)
        Me.GroupBox25.Controls.Add(Me.rbmtu400NormAbtoEx2)
        Me.GroupBox25.Controls.Add(Me.txtmtu400TmpActEntradaExterna2)
        Me.GroupBox25.Controls.Add(Me.Label238)
        Me.GroupBox25.Location = New System.Drawing.Point(336, 147)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Size = New System.Drawing.Size(333, 113)
        Me.GroupBox25.TabIndex = 157
        Me.GroupBox25.TabStop = False
        Me.GroupBox25.Text = "Entrada externa 2   "
        '
        'rbmtu400NormCdoEx2
        '
        Me.rbmtu400NormCdoEx2.AutoSize = True
        Me.rbmtu400NormCdoEx2.Location = New System.Drawing.Point(12, 53)
        Me.rbmtu400NormCdoEx2.Name = "rbmtu400NormCdoEx2"
        Me.rbmtu400NormCdoEx2.Size = New System.Drawing.Size(126, 17)
        Me.rbmtu400NormCdoEx2.TabIndex = 0
        Me.rbmtu400NormCdoEx2.TabStop = True
        Me.rbmtu400NormCdoEx2.Text = "Normalmente cerrado"
        Me.rbmtu400NormCdoEx2.UseVisualStyleBackColor = True
        '
        'rbmtu400NormAbtoEx2
        '
        Me.rbmtu400NormAbtoEx2.AutoSize = True
        Me.rbmtu400NormAbtoEx2.Location = New System.Drawing.Point(12, 27)
        Me.rbmtu400NormAbtoEx2.Name = "rbmtu400NormAbtoEx2"
        Me.rbmtu400NormAbtoEx2.Size = New System.Drawing.Size(122, 17)
        Me.rbmtu400NormAbtoEx2.TabIndex = 0
        Me.rbmtu400NormAbtoEx2.TabStop = True
        Me.rbmtu400NormAbtoEx2.Text = "Normalmente abierto"
        Me.rbmtu400NormAbtoEx2.UseVisualStyleBackColor = True
        '
        'txtmtu400TmpActEntradaExterna2
        '
        Me.txtmtu400TmpActEntradaExterna2.Location = New System.Drawing.Point(112, 77)
        Me.txtmtu400TmpActEntradaExterna2.Mask = "999,9"
        Me.txtmtu400TmpActEntradaExterna2.Name = "txtmtu400TmpActEntradaExterna2"
        Me.txtmtu400TmpActEntradaExterna2.Size = New System.Drawing.Size(51, 20)
        Me.txtmtu400TmpActEntradaExterna2.TabIndex = 164
        Me.txtmtu400TmpActEntradaExterna2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label238
        '
        Me.Label238.AutoSize = True
        Me.Label238.Location = New System.Drawing.Point(11, 82)
        Me.Label238.Name = "Label238"
        Me.Label238.Size = New System.Drawing.Size(95, 13)
        Me.Label238.TabIndex = 163
        Me.Label238.Text = "Tmp activación 2 :"
        '
        'GroupBox26
        '
        Me.GroupBox26.Controls.Add(Me.rbmtu400NormCdoEx3)
        Me.GroupBox26.Controls.Add(Me.rbmtu400NormAbtoEx3)
        Me.GroupBox26.Controls.Add(Me.txtmtu400TmpActEntradaExterna3)
        Me.GroupBox26.Controls.Add(Me.Label240)
        Me.GroupBox26.Location = New System.Drawing.Point(336, 285)
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.Size = New System.Drawing.Size(333, 113)
        Me.GroupBox26.TabIndex = 157
        Me.GroupBox26.TabStop = False
        Me.GroupBox26.Text = "Entrada externa 3   "
        '
        'rbmtu400NormCdoEx3
        '
        Me.rbmtu400NormCdoEx3.AutoSize = True
        Me.rbmtu400NormCdoEx3.Location = New System.Drawing.Point(12, 53)
        Me.rbmtu400NormCdoEx3.Name = "rbmtu400NormCdoEx3"
        Me.rbmtu400NormCdoEx3.Size = New System.Drawing.Size(126, 17)
        Me.rbmtu400NormCdoEx3.TabIndex = 0
        Me.rbmtu400NormCdoEx3.TabStop = True
        Me.rbmtu400NormCdoEx3.Text = "Normalmente cerrado"
        Me.rbmtu400NormCdoEx3.UseVisualStyleBackColor = True
        '
        'rbmtu400NormAbtoEx3
        '
        Me.rbmtu400NormAbtoEx3.AutoSize = True
        Me.rbmtu400NormAbtoEx3.Location = New System.Drawing.Point(12, 27)
        Me.rbmtu400NormAbtoEx3.Name = "rbmtu400NormAbtoEx3"
        Me.rbmtu400NormAbtoEx3.Size = New System.Drawing.Size(122, 17)
        Me.rbmtu400NormAbtoEx3.TabIndex = 0
        Me.rbmtu400NormAbtoEx3.TabStop = True
        Me.rbmtu400NormAbtoEx3.Text = "Normalmente abierto"
        Me.rbmtu400NormAbtoEx3.UseVisualStyleBackColor = True
        '
        'txtmtu400TmpActEntradaExterna3
        '
        Me.txtmtu400TmpActEntradaExterna3.Location = New System.Drawing.Point(112, 77)
        Me.txtmtu400TmpActEntradaExterna3.Mask = "999,9"
        Me.txtmtu400TmpActEntradaExterna3.Name = "txtmtu400TmpActEntradaExterna3"
        Me.txtmtu400TmpActEntradaExterna3.Size = New System.Drawing.Size(51, 20)
        Me.txtmtu400TmpActEntradaExterna3.TabIndex = 166
        Me.txtmtu400TmpActEntradaExterna3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label240
        '
        Me.Label240.AutoSize = True
        Me.Label240.Location = New System.Drawing.Point(11, 82)
        Me.Label240.Name = "Label240"
        Me.Label240.Size = New System.Drawing.Size(95, 13)
        Me.Label240.TabIndex = 165
        Me.Label240.Text = "Tmp activación 3 :"
        '
        'GroupBox27
        '
        Me.GroupBox27.Controls.Add(Me.rbmtu400NormCdoEx4)
        Me.GroupBox27.Controls.Add(Me.rbmtu400NormAbtoEx4)
        Me.GroupBox27.Controls.Add(Me.txtmtu400TmpActEntradaExterna4)
        Me.GroupBox27.Controls.Add(Me.Label239)
        Me.GroupBox27.Location = New System.Drawing.Point(336, 423)
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.Size = New System.Drawing.Size(333, 113)
        Me.GroupBox27.TabIndex = 157
        Me.GroupBox27.TabStop = False
        Me.GroupBox27.Text = "Entrada externa 4   "
        '
        'rbmtu400NormCdoEx4
        '
        Me.rbmtu400NormCdoEx4.AutoSize = True
        Me.rbmtu400NormCdoEx4.Location = New System.Drawing.Point(12, 53)
        Me.rbmtu400NormCdoEx4.Name = "rbmtu400NormCdoEx4"
        Me.rbmtu400NormCdoEx4.Size = New System.Drawing.Size(126, 17)
        Me.rbmtu400NormCdoEx4.TabIndex = 0
        Me.rbmtu400NormCdoEx4.TabStop = True
        Me.rbmtu400NormCdoEx4.Text = "Normalmente cerrado"
        Me.rbmtu400NormCdoEx4.UseVisualStyleBackColor = True
        '
        'rbmtu400NormAbtoEx4
        '
        Me.rbmtu400NormAbtoEx4.AutoSize = True
        Me.rbmtu400NormAbtoEx4.Location = New System.Drawing.Point(12, 27)
        Me.rbmtu400NormAbtoEx4.Name = "rbmtu400NormAbtoEx4"
        Me.rbmtu400NormAbtoEx4.Size = New System.Drawing.Size(122, 17)
        Me.rbmtu400NormAbtoEx4.TabIndex = 0
        Me.rbmtu400NormAbtoEx4.TabStop = True
        Me.rbmtu400NormAbtoEx4.Text = "Normalmente abierto"
        Me.rbmtu400NormAbtoEx4.UseVisualStyleBackColor = True
        '
        'txtmtu400TmpActEntradaExterna4
        '
        Me.txtmtu400TmpActEntradaExterna4.Location = New System.Drawing.Point(112, 77)
        Me.txtmtu400TmpActEntradaExterna4.Mask = "999,9"
        Me.txtmtu400TmpActEntradaExterna4.Name = "txtmtu400TmpActEntradaExterna4"
        Me.txtmtu400TmpActEntradaExterna4.Size = New System.Drawing.Size(51, 20)
        Me.txtmtu400TmpActEntradaExterna4.TabIndex = 168
        Me.txtmtu400TmpActEntradaExterna4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label239
        '
        Me.Label239.AutoSize = True
        Me.Label239.Location = New System.Drawing.Point(11, 82)
        Me.Label239.Name = "Label239"
        Me.Label239.Size = New System.Drawing.Size(95, 13)
        Me.Label239.TabIndex = 167
        Me.Label239.Text = "Tmp activación 4 :"
        '
        'btnMtu400LeerDispositivo
        '
        Me.btnMtu400LeerDispositivo.Location = New System.Drawing.Point(865, 641)
        Me.btnMtu400LeerDispositivo.Name = "btnMtu400LeerDispositivo"
        Me.btnMtu400LeerDispositivo.Size = New System.Drawing.Size(116, 28)
        Me.btnMtu400LeerDispositivo.TabIndex = 187
        Me.btnMtu400LeerDispositivo.Text = "Leer"
        Me.btnMtu400LeerDispositivo.UseVisualStyleBackColor = True
        '
        'GroupBox28
        '
        Me.GroupBox28.Controls.Add(Me.rbmtu400EntradaEx4)
        Me.GroupBox28.Controls.Add(Me.rbmtu400SensorGiro)
        Me.GroupBox28.Location = New System.Drawing.Point(336, 548)
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.Size = New System.Drawing.Size(333, 118)
        Me.GroupBox28.TabIndex = 160
        Me.GroupBox28.TabStop = False
        Me.GroupBox28.Text = "Funcionalidad entrada externa  "
        '
        'rbmtu400EntradaEx4
        '
        Me.rbmtu400EntradaEx4.AutoSize = True
        Me.rbmtu400EntradaEx4.Location = New System.Drawing.Point(12, 61)
        Me.rbmtu400EntradaEx4.Name = "rbmtu400EntradaEx4"
        Me.rbmtu400EntradaEx4.Size = New System.Drawing.Size(109, 17)
        Me.rbmtu400EntradaEx4.TabIndex = 0
        Me.rbmtu400EntradaEx4.TabStop = True
        Me.rbmtu400EntradaEx4.Text = "Entrada externa 4"
        Me.rbmtu400EntradaEx4.UseVisualStyleBackColor = True
        '
        'rbmtu400SensorGiro
        '
        Me.rbmtu400SensorGiro.AutoSize = True
        Me.rbmtu400SensorGiro.Location = New System.Drawing.Point(12, 36)
        Me.rbmtu400SensorGiro.Name = "rbmtu400SensorGiro"
        Me.rbmtu400SensorGiro.Size = New System.Drawing.Size(93, 17)
        Me.rbmtu400SensorGiro.TabIndex = 0
        Me.rbmtu400SensorGiro.TabStop = True
        Me.rbmtu400SensorGiro.Text = "Sensor de giro"
        Me.rbmtu400SensorGiro.UseVisualStyleBackColor = True
        '
        'btnMtu400AbrirFichero
        '
        Me.btnMtu400AbrirFichero.Location = New System.Drawing.Point(733, 641)
        Me.btnMtu400AbrirFichero.Name = "btnMtu400AbrirFichero"
        Me.btnMtu400AbrirFichero.Size = New System.Drawing.Size(116, 28)
        Me.btnMtu400AbrirFichero.TabIndex = 186
        Me.btnMtu400AbrirFichero.Text = "Abrir fichero"
        Me.btnMtu400AbrirFichero.UseVisualStyleBackColor = True
        '
        'GroupBox34
        '
        Me.GroupBox34.Controls.Add(Me.txtmtu400SemanaFab)
        Me.GroupBox34.Controls.Add(Me.Label398)
        Me.GroupBox34.Controls.Add(Me.txtmtu400AnyoFab)
        Me.GroupBox34.Controls.Add(Me.Label399)
        Me.GroupBox34.Controls.Add(Me.txtmtu400NumSerie)
        Me.GroupBox34.Controls.Add(Me.Label400)
        Me.GroupBox34.Controls.Add(Me.txtmtu400Firmware)
        Me.GroupBox34.Controls.Add(Me.Label401)
        Me.GroupBox34.Controls.Add(Me.txtmtu400Hardware)
        Me.GroupBox34.Controls.Add(Me.Label402)
        Me.GroupBox34.Controls.Add(Me.txtmtu400Dispositivo)
        Me.GroupBox34.Controls.Add(Me.Label403)
        Me.GroupBox34.Location = New System.Drawing.Point(718, 392)
        Me.GroupBox34.Name = "GroupBox34"
        Me.GroupBox34.Size = New System.Drawing.Size(274, 243)
        Me.GroupBox34.TabIndex = 183
        Me.GroupBox34.TabStop = False
        Me.GroupBox34.Text = "Información:"
        '
        'txtmtu400SemanaFab
        '
        Me.txtmtu400SemanaFab.Enabled = False
    End Sub
#End Region

End Class
