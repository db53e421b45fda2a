Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart11()
        Me.TabMensaje6.Controls.Add(Me.cmbmmbRaconAis2)
        Me.TabMensaje6.Controls.Add(Me.lblmmbNumeroMMSI)
        Me.TabMensaje6.Controls.Add(Me.lblmmbRaconAis2)
        Me.TabMensaje6.Controls.Add(Me.nudmmbDAC)
        Me.TabMensaje6.Controls.Add(Me.cmbmmbRaconAis1)
        Me.TabMensaje6.Controls.Add(Me.nudnudmmbFI)
        Me.TabMensaje6.Controls.Add(Me.lblmmbRaconAis1)
        Me.TabMensaje6.Controls.Add(Me.lblmmbFrecuenciaTramaMMB02)
        Me.TabMensaje6.Controls.Add(Me.lblmmbPuertoAimar)
        Me.TabMensaje6.Controls.Add(Me.lblmmbPeriodoTXAis)
        Me.TabMensaje6.Controls.Add(Me.nudmmbNumeroMMSI)
        Me.TabMensaje6.Controls.Add(Me.nudmmbPeriodoTXAis)
        Me.TabMensaje6.Controls.Add(Me.cmbmmbCanalAis)
        Me.TabMensaje6.Controls.Add(Me.lblmmbFI)
        Me.TabMensaje6.Controls.Add(Me.lblmmbCanalAis)
        Me.TabMensaje6.Controls.Add(Me.lblmmbDAC)
        Me.TabMensaje6.Location = New System.Drawing.Point(23, 4)
        Me.TabMensaje6.Name = "TabMensaje6"
        Me.TabMensaje6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabMensaje6.Size = New System.Drawing.Size(445, 332)
        Me.TabMensaje6.TabIndex = 0
        Me.TabMensaje6.Text = "Mensaje 6"
        Me.TabMensaje6.UseVisualStyleBackColor = True
        '
        'nudmmbFrecuenciaTramaMMB02
        '
        Me.nudmmbFrecuenciaTramaMMB02.Location = New System.Drawing.Point(223, 260)
        Me.nudmmbFrecuenciaTramaMMB02.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.nudmmbFrecuenciaTramaMMB02.Name = "nudmmbFrecuenciaTramaMMB02"
        Me.nudmmbFrecuenciaTramaMMB02.Size = New System.Drawing.Size(42, 20)
        Me.nudmmbFrecuenciaTramaMMB02.TabIndex = 200
        '
        'cmbmmbPuertoAimar
        '
        Me.cmbmmbPuertoAimar.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbmmbPuertoAimar.FormattingEnabled = True
        Me.cmbmmbPuertoAimar.Items.AddRange(New Object() {"Deshabilitado", "DGPS", "METEO", "RS485"})
        Me.cmbmmbPuertoAimar.Location = New System.Drawing.Point(223, 232)
        Me.cmbmmbPuertoAimar.Name = "cmbmmbPuertoAimar"
        Me.cmbmmbPuertoAimar.Size = New System.Drawing.Size(107, 21)
        Me.cmbmmbPuertoAimar.TabIndex = 199
        '
        'cmbmmbRaconAis2
        '
        Me.cmbmmbRaconAis2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbmmbRaconAis2.FormattingEnabled = True
        Me.cmbmmbRaconAis2.Items.AddRange(New Object() {"Desactivada", "Salida digital 1", "Salida digital 2", "Salida digital 3", "Salida digital 4", "Salida digital 5", "Salida digital 6", "Salida digital 7", "Salida digital 8", "Salida digital 9"})
        Me.cmbmmbRaconAis2.Location = New System.Drawing.Point(162, 170)
        Me.cmbmmbRaconAis2.Name = "cmbmmbRaconAis2"
        Me.cmbmmbRaconAis2.Size = New System.Drawing.Size(101, 21)
        Me.cmbmmbRaconAis2.TabIndex = 197
        '
        'lblmmbNumeroMMSI
        '
        Me.lblmmbNumeroMMSI.AutoSize = True
        Me.lblmmbNumeroMMSI.Location = New System.Drawing.Point(34, 23)
        Me.lblmmbNumeroMMSI.Name = "lblmmbNumeroMMSI"
        Me.lblmmbNumeroMMSI.Size = New System.Drawing.Size(93, 13)
        Me.lblmmbNumeroMMSI.TabIndex = 188
        Me.lblmmbNumeroMMSI.Text = "Nº MMSI destino :"
        '
        'lblmmbRaconAis2
        '
        Me.lblmmbRaconAis2.AutoSize = True
        Me.lblmmbRaconAis2.Location = New System.Drawing.Point(34, 173)
        Me.lblmmbRaconAis2.Name = "lblmmbRaconAis2"
        Me.lblmmbRaconAis2.Size = New System.Drawing.Size(105, 13)
        Me.lblmmbRaconAis2.TabIndex = 195
        Me.lblmmbRaconAis2.Text = "Alim. RACON AIS 2 :"
        '
        'nudmmbDAC
        '
        Me.nudmmbDAC.Location = New System.Drawing.Point(162, 81)
        Me.nudmmbDAC.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.nudmmbDAC.Name = "nudmmbDAC"
        Me.nudmmbDAC.Size = New System.Drawing.Size(61, 20)
        Me.nudmmbDAC.TabIndex = 186
        '
        'cmbmmbRaconAis1
        '
        Me.cmbmmbRaconAis1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbmmbRaconAis1.FormattingEnabled = True
        Me.cmbmmbRaconAis1.Items.AddRange(New Object() {"Desactivada", "Salida digital 1", "Salida digital 2", "Salida digital 3", "Salida digital 4", "Salida digital 5", "Salida digital 6", "Salida digital 7", "Salida digital 8", "Salida digital 9"})
        Me.cmbmmbRaconAis1.Location = New System.Drawing.Point(162, 140)
        Me.cmbmmbRaconAis1.Name = "cmbmmbRaconAis1"
        Me.cmbmmbRaconAis1.Size = New System.Drawing.Size(101, 21)
        Me.cmbmmbRaconAis1.TabIndex = 198
        '
        'nudnudmmbFI
        '
        Me.nudnudmmbFI.Location = New System.Drawing.Point(162, 111)
        Me.nudnudmmbFI.Maximum = New Decimal(New Integer() {63, 0, 0, 0})
        Me.nudnudmmbFI.Name = "nudnudmmbFI"
        Me.nudnudmmbFI.Size = New System.Drawing.Size(61, 20)
        Me.nudnudmmbFI.TabIndex = 184
        '
        'lblmmbRaconAis1
        '
        Me.lblmmbRaconAis1.AutoSize = True
        Me.lblmmbRaconAis1.Location = New System.Drawing.Point(34, 143)
        Me.lblmmbRaconAis1.Name = "lblmmbRaconAis1"
        Me.lblmmbRaconAis1.Size = New System.Drawing.Size(105, 13)
        Me.lblmmbRaconAis1.TabIndex = 196
        Me.lblmmbRaconAis1.Text = "Alim. RACON AIS 1 :"
        '
        'lblmmbFrecuenciaTramaMMB02
        '
        Me.lblmmbFrecuenciaTramaMMB02.AutoSize = True
        Me.lblmmbFrecuenciaTramaMMB02.Location = New System.Drawing.Point(34, 263)
        Me.lblmmbFrecuenciaTramaMMB02.Name = "lblmmbFrecuenciaTramaMMB02"
        Me.lblmmbFrecuenciaTramaMMB02.Size = New System.Drawing.Size(169, 13)
        Me.lblmmbFrecuenciaTramaMMB02.TabIndex = 194
        Me.lblmmbFrecuenciaTramaMMB02.Text = "Frecuencia trama $MMB02 (min.) :"
        '
        'lblmmbPuertoAimar
        '
        Me.lblmmbPuertoAimar.AutoSize = True
        Me.lblmmbPuertoAimar.Location = New System.Drawing.Point(34, 235)
        Me.lblmmbPuertoAimar.Name = "lblmmbPuertoAimar"
        Me.lblmmbPuertoAimar.Size = New System.Drawing.Size(185, 13)
        Me.lblmmbPuertoAimar.TabIndex = 191
        Me.lblmmbPuertoAimar.Text = "Puerto estación metereológica Midavo :"
        '
        'lblmmbPeriodoTXAis
        '
        Me.lblmmbPeriodoTXAis.AutoSize = True
        Me.lblmmbPeriodoTXAis.Location = New System.Drawing.Point(34, 203)
        Me.lblmmbPeriodoTXAis.Name = "lblmmbPeriodoTXAis"
        Me.lblmmbPeriodoTXAis.Size = New System.Drawing.Size(116, 13)
        Me.lblmmbPeriodoTXAis.TabIndex = 192
        Me.lblmmbPeriodoTXAis.Text = "Periodo TX AIS msj. 6 :"
        '
        'nudmmbNumeroMMSI
        '
        Me.nudmmbNumeroMMSI.Location = New System.Drawing.Point(162, 21)
        Me.nudmmbNumeroMMSI.Maximum = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.nudmmbNumeroMMSI.Name = "nudmmbNumeroMMSI"
        Me.nudmmbNumeroMMSI.Size = New System.Drawing.Size(61, 20)
        Me.nudmmbNumeroMMSI.TabIndex = 185
        '
        'nudmmbPeriodoTXAis
        '
        Me.nudmmbPeriodoTXAis.Location = New System.Drawing.Point(162, 201)
        Me.nudmmbPeriodoTXAis.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudmmbPeriodoTXAis.Name = "nudmmbPeriodoTXAis"
        Me.nudmmbPeriodoTXAis.Size = New System.Drawing.Size(61, 20)
        Me.nudmmbPeriodoTXAis.TabIndex = 183
        '
        'cmbmmbCanalAis
        '
        Me.cmbmmbCanalAis.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbmmbCanalAis.FormattingEnabled = True
        Me.cmbmmbCanalAis.Items.AddRange(New Object() {"Ningún Canal", "Canal A", "Canal B", "Canal A y B"})
        Me.cmbmmbCanalAis.Location = New System.Drawing.Point(162, 50)
        Me.cmbmmbCanalAis.Name = "cmbmmbCanalAis"
        Me.cmbmmbCanalAis.Size = New System.Drawing.Size(101, 21)
        Me.cmbmmbCanalAis.TabIndex = 187
        '
        'lblmmbFI
        '
        Me.lblmmbFI.AutoSize = True
        Me.lblmmbFI.Location = New System.Drawing.Point(34, 113)
        Me.lblmmbFI.Name = "lblmmbFI"
        Me.lblmmbFI.Size = New System.Drawing.Size(112, 13)
        Me.lblmmbFI.TabIndex = 193
        Me.lblmmbFI.Text = "Identificador Funcion :"
        '
        'lblmmbCanalAis
        '
        Me.lblmmbCanalAis.AutoSize = True
        Me.lblmmbCanalAis.Location = New System.Drawing.Point(34, 53)
        Me.lblmmbCanalAis.Name = "lblmmbCanalAis"
        Me.lblmmbCanalAis.Size = New System.Drawing.Size(60, 13)
        Me.lblmmbCanalAis.TabIndex = 189
        Me.lblmmbCanalAis.Text = "Canal AIS :"
        '
        'lblmmbDAC
        '
        Me.lblmmbDAC.AutoSize = True
        Me.lblmmbDAC.Location = New System.Drawing.Point(34, 83)
        Me.lblmmbDAC.Name = "lblmmbDAC"
        Me.lblmmbDAC.Size = New System.Drawing.Size(119, 13)
        Me.lblmmbDAC.TabIndex = 190
        Me.lblmmbDAC.Text = "Destination Area Code :"
        '
        'tabMensaje8
        '
        Me.tabMensaje8.Controls.Add(Me.Panel1)
        Me.tabMensaje8.Location = New System.Drawing.Point(23, 4)
        Me.tabMensaje8.Name = "tabMensaje8"
        Me.tabMensaje8.Padding = New System.Windows.Forms.Padding(3)
        Me.tabMensaje8.Size = New System.Drawing.Size(445, 332)
        Me.tabMensaje8.TabIndex = 8
        Me.tabMensaje8.Text = "Mensaje 8"
        Me.tabMensaje8.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Panel1.Controls.Add(Me.Label522)
        Me.Panel1.Controls.Add(Me.cmbAisMsg8_31)
        Me.Panel1.Controls.Add(Me.cmbAisMsg8_24)
        Me.Panel1.Controls.Add(Me.cmbAisMsg8_16)
        Me.Panel1.Controls.Add(Me.cmbAisMsg8_8)
        Me.Panel1.Controls.Add(Me.cmbAisMsg8_27)
        Me.Panel1.Controls.Add(Me.cmbAisMsg8_20)
        Me.Panel1.Controls.Add(Me.cmbAisMsg8_12)
        Me.Panel1.Controls.Add(Me.cmbAisMsg8_4)
        Me.Panel1.Controls.Add(Me.cmbAisMsg8_30)
        Me.Panel1.Controls.Add(Me.cmbAisMsg8_23)
        Me.Panel1.Controls.Add(Me.cmbAisMsg8_15)
        Me.Panel1.Controls.Add(Me.cmbAisMsg8_7)
        Me.Panel1.Controls.Add(Me.cmbAisMsg8_26)
        Me.Panel1.Controls.Add(Me.cmbAisMsg8_19)
        Me.Panel1.Controls.Add(Me.cmbAisMsg8_11)
        Me.Panel1.Controls.Add(Me.cmbAisMsg8_3)
        Me.Panel1.Controls.Add(Me.cmbAisMsg8_29)
        Me.Panel1.Controls.Add(Me.cmbAisMsg8_22)
        Me.Panel1.Controls.Add(Me.cmbAisMsg8_14)
        Me.Panel1.Controls.Add(Me.cmbAisMsg8_6)
        Me.Panel1.Controls.Add(Me.cmbAisMsg8_25)
        Me.Panel1.Controls.Add(Me.cmbAisMsg8_18)
        Me.Panel1.Controls.Add(Me.cmbAisMsg8_10)
        Me.Panel1.Controls.Add(Me.cmbAisMsg8_28)
        Me.Panel1.Controls.Add(Me.cmbAisMsg8_2)
        Me.Panel1.Controls.Add(Me.cmbAisMsg8_21)
        Me.Panel1.Controls.Add(Me.cmbAisMsg8_13)
        Me.Panel1.Controls.Add(Me.cmbAisMsg8_5)
        Me.Panel1.Controls.Add(Me.cmbAisMsg8_17)
        Me.Panel1.Controls.Add(Me.cmbAisMsg8_9)
        Me.Panel1.Controls.Add(Me.cmbAisMsg8_1)
        Me.Panel1.Controls.Add(Me.Label521)
        Me.Panel1.Controls.Add(Me.Label520)
        Me.Panel1.Controls.Add(Me.Label519)
        Me.Panel1.Controls.Add(Me.Label518)
        Me.Panel1.Controls.Add(Me.Label517)
        Me.Panel1.Controls.Add(Me.Label516)
        Me.Panel1.Controls.Add(Me.Label515)
        Me.Panel1.Controls.Add(Me.Label514)
        Me.Panel1.Controls.Add(Me.Label513)
        Me.Panel1.Controls.Add(Me.Label512)
        Me.Panel1.Controls.Add(Me.Label511)
        Me.Panel1.Controls.Add(Me.Label510)
        Me.Panel1.Controls.Add(Me.Label509)
        Me.Panel1.Controls.Add(Me.Label508)
        Me.Panel1.Controls.Add(Me.Label505)
        Me.Panel1.Controls.Add(Me.Label507)
        Me.Panel1.Controls.Add(Me.Label504)
        Me.Panel1.Controls.Add(Me.Label503)
        Me.Panel1.Controls.Add(Me.Label502)
        Me.Panel1.Controls.Add(Me.Label501)
        Me.Panel1.Controls.Add(Me.Label500)
        Me.Panel1.Controls.Add(Me.Label499)
        Me.Panel1.Controls.Add(Me.Label498)
        Me.Panel1.Controls.Add(Me.Label497)
        Me.Panel1.Controls.Add(Me.Label496)
        Me.Panel1.Controls.Add(Me.Label495)
        Me.Panel1.Controls.Add(Me.Label494)
        Me.Panel1.Controls.Add(Me.Label493)
        Me.Panel1.Controls.Add(Me.Label492)
        Me.Panel1.Controls.Add(Me.Label491)
        Me.Panel1.Controls.Add(Me.Label506)
        Me.Panel1.Controls.Add(Me.Label490)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(439, 326)
        Me.Panel1.TabIndex = 1
        '
        'Label522
        '
        Me.Label522.AutoSize = True
        Me.Label522.Location = New System.Drawing.Point(333, 780)
        Me.Label522.Name = "Label522"
        Me.Label522.Size = New System.Drawing.Size(0, 13)
        Me.Label522.TabIndex = 6
        '
        'cmbAisMsg8_31
        '
        Me.cmbAisMsg8_31.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAisMsg8_31.FormattingEnabled = True
        Me.cmbAisMsg8_31.Items.AddRange(New Object() {"No conectado", "Entrada digital 1", "Entrada digital 2", "Entrada digital 3", "Entrada digital 4", "Entrada digital 5", "Entrada digital 6", "Entrada digital 7", "Entrada digital 8", "Entrada digital 9", "Entrada digital 10", "Entrada digital 11", "Entrada digital 12", "Entrada digital 13", "Entrada digital 14", "Entrada digital 15", "Entrada digital 16", "Entrada analógica 1", "Entrada analógica 2", "Entrada analógica 3", "Entrada analógica 4", "Entrada analógica 5", "Entrada analógica 6", "I analógica potencia", "Entrada serie DGPS", "Entrada serie RS485", "Entrada serie METEO", "Entrada serie AIS1", "Entrada serie AIS2", "Entrada Midavo"})
        Me.cmbAisMsg8_31.Location = New System.Drawing.Point(202, 752)
        Me.cmbAisMsg8_31.Name = "cmbAisMsg8_31"
        Me.cmbAisMsg8_31.Size = New System.Drawing.Size(122, 21)
        Me.cmbAisMsg8_31.TabIndex = 5
        Me.cmbAisMsg8_31.Tag = "Ice :"
        '
        'cmbAisMsg8_24
        '
        Me.cmbAisMsg8_24.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAisMsg8_24.FormattingEnabled = True
        Me.cmbAisMsg8_24.Items.AddRange(New Object() {"No conectado", "Entrada digital 1", "Entrada digital 2", "Entrada digital 3", "Entrada digital 4", "Entrada digital 5", "Entrada digital 6", "Entrada digital 7", "Entrada digital 8", "Entrada digital 9", "Entrada digital 10", "Entrada digital 11", "Entrada digital 12", "Entrada digital 13", "Entrada digital 14", "Entrada digital 15", "Entrada digital 16", "Entrada analógica 1", "Entrada analógica 2", "Entrada analógica 3", "Entrada analógica 4", "Entrada analógica 5", "Entrada analógica 6", "I analógica potencia", "Entrada serie DGPS", "Entrada serie RS485", "Entrada serie METEO", "Entrada serie AIS1", "Entrada serie AIS2", "Entrada Midavo"})
        Me.cmbAisMsg8_24.Location = New System.Drawing.Point(202, 584)
        Me.cmbAisMsg8_24.Name = "cmbAisMsg8_24"
        Me.cmbAisMsg8_24.Size = New System.Drawing.Size(122, 21)
        Me.cmbAisMsg8_24.TabIndex = 5
        Me.cmbAisMsg8_24.Tag = "Swell Height :"
        '
        'cmbAisMsg8_16
        '
        Me.cmbAisMsg8_16.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAisMsg8_16.FormattingEnabled = True
        Me.cmbAisMsg8_16.Items.AddRange(New Object() {"No conectado", "Entrada digital 1", "Entrada digital 2", "Entrada digital 3", "Entrada digital 4", "Entrada digital 5", "Entrada digital 6", "Entrada digital 7", "Entrada digital 8", "Entrada digital 9", "Entrada digital 10", "Entrada digital 11", "Entrada digital 12", "Entrada digital 13", "Entrada digital 14", "Entrada digital 15", "Entrada digital 16", "Entrada analógica 1", "Entrada analógica 2", "Entrada analógica 3", "Entrada analógica 4", "Entrada analógica 5", "Entrada analógica 6", "I analógica potencia", "Entrada serie DGPS", "Entrada serie RS485", "Entrada serie METEO", "Entrada serie AIS1", "Entrada serie AIS2", "Entrada Midavo"})
        Me.cmbAisMsg8_16.Location = New System.Drawing.Point(202, 392)
        Me.cmbAisMsg8_16.Name = "cmbAisMsg8_16"
        Me.cmbAisMsg8_16.Size = New System.Drawing.Size(122, 21)
        Me.cmbAisMsg8_16.TabIndex = 5
        Me.cmbAisMsg8_16.Tag = "Current Direction (2º medida) :"
        '
        'cmbAisMsg8_8
        '
        Me.cmbAisMsg8_8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAisMsg8_8.FormattingEnabled = True
        Me.cmbAisMsg8_8.Items.AddRange(New Object() {"No conectado", "Entrada digital 1", "Entrada digital 2", "Entrada digital 3", "Entrada digital 4", "Entrada digital 5", "Entrada digital 6", "Entrada digital 7", "Entrada digital 8", "Entrada digital 9", "Entrada digital 10", "Entrada digital 11", "Entrada digital 12", "Entrada digital 13", "Entrada digital 14", "Entrada digital 15", "Entrada digital 16", "Entrada analógica 1", "Entrada analógica 2", "Entrada analógica 3", "Entrada analógica 4", "Entrada analógica 5", "Entrada analógica 6", "I analógica potencia", "Entrada serie DGPS", "Entrada serie RS485", "Entrada serie METEO", "Entrada serie AIS1", "Entrada serie AIS2", "Entrada Midavo"})
        Me.cmbAisMsg8_8.Location = New System.Drawing.Point(202, 200)
        Me.cmbAisMsg8_8.Name = "cmbAisMsg8_8"
        Me.cmbAisMsg8_8.Size = New System.Drawing.Size(122, 21)
        Me.cmbAisMsg8_8.TabIndex = 5
        Me.cmbAisMsg8_8.Tag = "Air pressure :"
        '
        'cmbAisMsg8_27
        '
        Me.cmbAisMsg8_27.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAisMsg8_27.FormattingEnabled = True
        Me.cmbAisMsg8_27.Items.AddRange(New Object() {"No conectado", "Entrada digital 1", "Entrada digital 2", "Entrada digital 3", "Entrada digital 4", "Entrada digital 5", "Entrada digital 6", "Entrada digital 7", "Entrada digital 8", "Entrada digital 9", "Entrada digital 10", "Entrada digital 11", "Entrada digital 12", "Entrada digital 13", "Entrada digital 14", "Entrada digital 15", "Entrada digital 16", "Entrada analógica 1", "Entrada analógica 2", "Entrada analógica 3", "Entrada analógica 4", "Entrada analógica 5", "Entrada analógica 6", "I analógica potencia", "Entrada serie DGPS", "Entrada serie RS485", "Entrada serie METEO", "Entrada serie AIS1", "Entrada serie AIS2", "Entrada Midavo"})
        Me.cmbAisMsg8_27.Location = New System.Drawing.Point(202, 656)
        Me.cmbAisMsg8_27.Name = "cmbAisMsg8_27"
        Me.cmbAisMsg8_27.Size = New System.Drawing.Size(122, 21)
        Me.cmbAisMsg8_27.TabIndex = 5
        Me.cmbAisMsg8_27.Tag = "Sea State :"
        '
        'cmbAisMsg8_20
        '
        Me.cmbAisMsg8_20.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAisMsg8_20.FormattingEnabled = True
        Me.cmbAisMsg8_20.Items.AddRange(New Object() {"No conectado", "Entrada digital 1", "Entrada digital 2", "Entrada digital 3", "Entrada digital 4", "Entrada digital 5", "Entrada digital 6", "Entrada digital 7", "Entrada digital 8", "Entrada digital 9", "Entrada digital 10", "Entrada digital 11", "Entrada digital 12", "Entrada digital 13", "Entrada digital 14", "Entrada digital 15", "Entrada digital 16", "Entrada analógica 1", "Entrada analógica 2", "Entrada analógica 3", "Entrada analógica 4", "Entrada analógica 5", "Entrada analógica 6", "I analógica potencia", "Entrada serie DGPS", "Entrada serie RS485", "Entrada serie METEO", "Entrada serie AIS1", "Entrada serie AIS2", "Entrada Midavo"})
        Me.cmbAisMsg8_20.Location = New System.Drawing.Point(202, 488)
        Me.cmbAisMsg8_20.Name = "cmbAisMsg8_20"
        Me.cmbAisMsg8_20.Size = New System.Drawing.Size(122, 21)
        Me.cmbAisMsg8_20.TabIndex = 5
        Me.cmbAisMsg8_20.Tag = "Current Measuring level (3º medida) :"
        '
        'cmbAisMsg8_12
        '
        Me.cmbAisMsg8_12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAisMsg8_12.FormattingEnabled = True
        Me.cmbAisMsg8_12.Items.AddRange(New Object() {"No conectado", "Entrada digital 1", "Entrada digital 2", "Entrada digital 3", "Entrada digital 4", "Entrada digital 5", "Entrada digital 6", "Entrada digital 7", "Entrada digital 8", "Entrada digital 9", "Entrada digital 10", "Entrada digital 11", "Entrada digital 12", "Entrada digital 13", "Entrada digital 14", "Entrada digital 15", "Entrada digital 16", "Entrada analógica 1", "Entrada analógica 2", "Entrada analógica 3", "Entrada analógica 4", "Entrada analógica 5", "Entrada analógica 6", "I analógica potencia", "Entrada serie DGPS", "Entrada serie RS485", "Entrada serie METEO", "Entrada serie AIS1", "Entrada serie AIS2", "Entrada Midavo"})
        Me.cmbAisMsg8_12.Location = New System.Drawing.Point(202, 296)
        Me.cmbAisMsg8_12.Name = "cmbAisMsg8_12"
        Me.cmbAisMsg8_12.Size = New System.Drawing.Size(122, 21)
        Me.cmbAisMsg8_12.TabIndex = 5
        Me.cmbAisMsg8_12.Tag = "Water level trend :"
        '
        'cmbAisMsg8_4
        '
        Me.cmbAisMsg8_4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAisMsg8_4.FormattingEnabled = True
        Me.cmbAisMsg8_4.Items.AddRange(New Object() {"No conectado", "Entrada digital 1", "Entrada digital 2", "Entrada digital 3", "Entrada digital 4", "Entrada digital 5", "Entrada digital 6", "Entrada digital 7", "Entrada digital 8", "Entrada digital 9", "Entrada digital 10", "Entrada digital 11", "Entrada digital 12", "Entrada digital 13", "Entrada digital 14", "Entrada digital 15", "Entrada digital 16", "Entrada analógica 1", "Entrada analógica 2", "Entrada analógica 3", "Entrada analógica 4", "Entrada analógica 5", "Entrada analógica 6", "I analógica potencia", "Entrada serie DGPS", "Entrada serie RS485", "Entrada serie METEO", "Entrada serie AIS1", "Entrada serie AIS2", "Entrada Midavo"})
        Me.cmbAisMsg8_4.Location = New System.Drawing.Point(202, 104)
        Me.cmbAisMsg8_4.Name = "cmbAisMsg8_4"
        Me.cmbAisMsg8_4.Size = New System.Drawing.Size(122, 21)
        Me.cmbAisMsg8_4.TabIndex = 5
        Me.cmbAisMsg8_4.Tag = "Wind Gust Direction :"
        '
        'cmbAisMsg8_30
        '
        Me.cmbAisMsg8_30.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAisMsg8_30.FormattingEnabled = True
        Me.cmbAisMsg8_30.Items.AddRange(New Object() {"No conectado", "Entrada digital 1", "Entrada digital 2", "Entrada digital 3", "Entrada digital 4", "Entrada digital 5", "Entrada digital 6", "Entrada digital 7", "Entrada digital 8", "Entrada digital 9", "Entrada digital 10", "Entrada digital 11", "Entrada digital 12", "Entrada digital 13", "Entrada digital 14", "Entrada digital 15", "Entrada digital 16", "Entrada analógica 1", "Entrada analógica 2", "Entrada analógica 3", "Entrada analógica 4", "Entrada analógica 5", "Entrada analógica 6", "I analógica potencia", "Entrada serie DGPS", "Entrada serie RS485", "Entrada serie METEO", "Entrada serie AIS1", "Entrada serie AIS2", "Entrada Midavo"})
        Me.cmbAisMsg8_30.Location = New System.Drawing.Point(202, 728)
        Me.cmbAisMsg8_30.Name = "cmbAisMsg8_30"
        Me.cmbAisMsg8_30.Size = New System.Drawing.Size(122, 21)
        Me.cmbAisMsg8_30.TabIndex = 5
        Me.cmbAisMsg8_30.Tag = "Salinity :"
        '
        'cmbAisMsg8_23
        '
        Me.cmbAisMsg8_23.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAisMsg8_23.FormattingEnabled = True
        Me.cmbAisMsg8_23.Items.AddRange(New Object() {"No conectado", "Entrada digital 1", "Entrada digital 2", "Entrada digital 3", "Entrada digital 4", "Entrada digital 5", "Entrada digital 6", "Entrada digital 7", "Entrada digital 8", "Entrada digital 9", "Entrada digital 10", "Entrada digital 11", "Entrada digital 12", "Entrada digital 13", "Entrada digital 14", "Entrada digital 15", "Entrada digital 16", "Entrada analógica 1", "Entrada analógica 2", "Entrada analógica 3", "Entrada analógica 4", "Entrada analógica 5", "Entrada analógica 6", "I analógica potencia", "Entrada serie DGPS", "Entrada serie RS485", "Entrada serie METEO", "Entrada serie AIS1", "Entrada serie AIS2", "Entrada Midavo"})
        Me.cmbAisMsg8_23.Location = New System.Drawing.Point(202, 560)
        Me.cmbAisMsg8_23.Name = "cmbAisMsg8_23"
        Me.cmbAisMsg8_23.Size = New System.Drawing.Size(122, 21)
        Me.cmbAisMsg8_23.TabIndex = 5
        Me.cmbAisMsg8_23.Tag = "Wave Direction :"
        '
        'cmbAisMsg8_15
        '
        Me.cmbAisMsg8_15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAisMsg8_15.FormattingEnabled = True
        Me.cmbAisMsg8_15.Items.AddRange(New Object() {"No conectado", "Entrada digital 1", "Entrada digital 2", "Entrada digital 3", "Entrada digital 4", "Entrada digital 5", "Entrada digital 6", "Entrada digital 7", "Entrada digital 8", "Entrada digital 9", "Entrada digital 10", "Entrada digital 11", "Entrada digital 12", "Entrada digital 13", "Entrada digital 14", "Entrada digital 15", "Entrada digital 16", "Entrada analógica 1", "Entrada analógica 2", "Entrada analógica 3", "Entrada analógica 4", "Entrada analógica 5", "Entrada analógica 6", "I analógica potencia", "Entrada serie DGPS", "Entrada serie RS485", "Entrada serie METEO", "Entrada serie AIS1", "Entrada serie AIS2", "Entrada Midavo"})
        Me.cmbAisMsg8_15.Location = New System.Drawing.Point(202, 368)
        Me.cmbAisMsg8_15.Name = "cmbAisMsg8_15"
        Me.cmbAisMsg8_15.Size = New System.Drawing.Size(122, 21)
        Me.cmbAisMsg8_15.TabIndex = 5
        Me.cmbAisMsg8_15.Tag = "Current Speed (2º medida) :"
        '
        'cmbAisMsg8_7
        '
        Me.cmbAisMsg8_7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAisMsg8_7.FormattingEnabled = True
        Me.cmbAisMsg8_7.Items.AddRange(New Object() {"No conectado", "Entrada digital 1", "Entrada digital 2", "Entrada digital 3", "Entrada digital 4", "Entrada digital 5", "Entrada digital 6", "Entrada digital 7", "Entrada digital 8", "Entrada digital 9", "Entrada digital 10", "Entrada digital 11", "Entrada digital 12", "Entrada digital 13", "Entrada digital 14", "Entrada digital 15", "Entrada digital 16", "Entrada analógica 1", "Entrada analógica 2", "Entrada analógica 3", "Entrada analógica 4", "Entrada analógica 5", "Entrada analógica 6", "I analógica potencia", "Entrada serie DGPS", "Entrada serie RS485", "Entrada serie METEO", "Entrada serie AIS1", "Entrada serie AIS2", "Entrada Midavo"})
        Me.cmbAisMsg8_7.Location = New System.Drawing.Point(202, 176)
        Me.cmbAisMsg8_7.Name = "cmbAisMsg8_7"
        Me.cmbAisMsg8_7.Size = New System.Drawing.Size(122, 21)
        Me.cmbAisMsg8_7.TabIndex = 5
        Me.cmbAisMsg8_7.Tag = "Dew point :"
        '
        'cmbAisMsg8_26
        '
        Me.cmbAisMsg8_26.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAisMsg8_26.FormattingEnabled = True
        Me.cmbAisMsg8_26.Items.AddRange(New Object() {"No conectado", "Entrada digital 1", "Entrada digital 2", "Entrada digital 3", "Entrada digital 4", "Entrada digital 5", "Entrada digital 6", "Entrada digital 7", "Entrada digital 8", "Entrada digital 9", "Entrada digital 10", "Entrada digital 11", "Entrada digital 12", "Entrada digital 13", "Entrada digital 14", "Entrada digital 15", "Entrada digital 16", "Entrada analógica 1", "Entrada analógica 2", "Entrada analógica 3", "Entrada analógica 4", "Entrada analógica 5", "Entrada analógica 6", "I analógica potencia", "Entrada serie DGPS", "Entrada serie RS485", "Entrada serie METEO", "Entrada serie AIS1", "Entrada serie AIS2", "Entrada Midavo"})
        Me.cmbAisMsg8_26.Location = New System.Drawing.Point(202, 632)
        Me.cmbAisMsg8_26.Name = "cmbAisMsg8_26"
        Me.cmbAisMsg8_26.Size = New System.Drawing.Size(122, 21)
        Me.cmbAisMsg8_26.TabIndex = 5
        Me.cmbAisMsg8_26.Tag = "Swell Direction :"
        '
        'cmbAisMsg8_19
        '
        Me.cmbAisMsg8_19.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAisMsg8_19.FormattingEnabled = True
        Me.cmbAisMsg8_19.Items.AddRange(New Object() {"No conectado", "Entrada digital 1", "Entrada digital 2", "Entrada digital 3", "Entrada digital 4", "Entrada digital 5", "Entrada digital 6", "Entrada digital 7", "Entrada digital 8", "Entrada digital 9", "Entrada digital 10", "Entrada digital 11", "Entrada digital 12", "Entrada digital 13", "Entrada digital 14", "Entrada digital 15", "Entrada digital 16", "Entrada analógica 1", "Entrada analógica 2", "Entrada analógica 3", "Entrada analógica 4", "Entrada analógica 5", "Entrada analógica 6", "I analógica potencia", "Entrada serie DGPS", "Entrada serie RS485", "Entrada serie METEO", "Entrada serie AIS1", "Entrada serie AIS2", "Entrada Midavo"})
        Me.cmbAisMsg8_19.Location = New System.Drawing.Point(202, 464)
        Me.cmbAisMsg8_19.Name = "cmbAisMsg8_19"
        Me.cmbAisMsg8_19.Size = New System.Drawing.Size(122, 21)
        Me.cmbAisMsg8_19.TabIndex = 5
        Me.cmbAisMsg8_19.Tag = "Current Direction (3º medida) :"
        '
        'cmbAisMsg8_11
        '
        Me.cmbAisMsg8_11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAisMsg8_11.FormattingEnabled = True
        Me.cmbAisMsg8_11.Items.AddRange(New Object() {"No conectado", "Entrada digital 1", "Entrada digital 2", "Entrada digital 3", "Entrada digital 4", "Entrada digital 5", "Entrada digital 6", "Entrada digital 7", "Entrada digital 8", "Entrada digital 9", "Entrada digital 10", "Entrada digital 11", "Entrada digital 12", "Entrada digital 13", "Entrada digital 14", "Entrada digital 15", "Entrada digital 16", "Entrada analógica 1", "Entrada analógica 2", "Entrada analógica 3", "Entrada analógica 4", "Entrada analógica 5", "Entrada analógica 6", "I analógica potencia", "Entrada serie DGPS", "Entrada serie RS485", "Entrada serie METEO", "Entrada serie AIS1", "Entrada serie AIS2", "Entrada Midavo"})
        Me.cmbAisMsg8_11.Location = New System.Drawing.Point(202, 272)
        Me.cmbAisMsg8_11.Name = "cmbAisMsg8_11"
        Me.cmbAisMsg8_11.Size = New System.Drawing.Size(122, 21)
        Me.cmbAisMsg8_11.TabIndex = 5
        Me.cmbAisMsg8_11.Tag = "Water level :"
        '
        'cmbAisMsg8_3
        '
        Me.cmbAisMsg8_3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAisMsg8_3.FormattingEnabled = True
        Me.cmbAisMsg8_3.Items.AddRange(New Object() {"No conectado", "Entrada digital 1", "Entrada digital 2", "Entrada digital 3", "Entrada digital 4", "Entrada digital 5", "Entrada digital 6", "Entrada digital 7", "Entrada digital 8", "Entrada digital 9", "Entrada digital 10", "Entrada digital 11", "Entrada digital 12", "Entrada digital 13", "Entrada digital 14", "Entrada digital 15", "Entrada digital 16", "Entrada analógica 1", "Entrada analógica 2", "Entrada analógica 3", "Entrada analógica 4", "Entrada analógica 5", "Entrada analógica 6", "I analógica potencia", "Entrada serie DGPS", "Entrada serie RS485", "Entrada serie METEO", "Entrada serie AIS1", "Entrada serie AIS2", "Entrada Midavo"})
        Me.cmbAisMsg8_3.Location = New System.Drawing.Point(202, 80)
        Me.cmbAisMsg8_3.Name = "cmbAisMsg8_3"
        Me.cmbAisMsg8_3.Size = New System.Drawing.Size(122, 21)
        Me.cmbAisMsg8_3.TabIndex = 5
        Me.cmbAisMsg8_3.Tag = "Wind direction :"
        '
        'cmbAisMsg8_29
        '
        Me.cmbAisMsg8_29.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAisMsg8_29.FormattingEnabled = True
        Me.cmbAisMsg8_29.Items.AddRange(New Object() {"No conectado", "Entrada digital 1", "Entrada digital 2", "Entrada digital 3", "Entrada digital 4", "Entrada digital 5", "Entrada digital 6", "Entrada digital 7", "Entrada digital 8", "Entrada digital 9", "Entrada digital 10", "Entrada digital 11", "Entrada digital 12", "Entrada digital 13", "Entrada digital 14", "Entrada digital 15", "Entrada digital 16", "Entrada analógica 1", "Entrada analógica 2", "Entrada analógica 3", "Entrada analógica 4", "Entrada analógica 5", "Entrada analógica 6", "I analógica potencia", "Entrada serie DGPS", "Entrada serie RS485", "Entrada serie METEO", "Entrada serie AIS1", "Entrada serie AIS2", "Entrada Midavo"})
        Me.cmbAisMsg8_29.Location = New System.Drawing.Point(202, 704)
        Me.cmbAisMsg8_29.Name = "cmbAisMsg8_29"
        Me.cmbAisMsg8_29.Size = New System.Drawing.Size(122, 21)
        Me.cmbAisMsg8_29.TabIndex = 5
        Me.cmbAisMsg8_29.Tag = "Precipitation (type) :"
        '
        'cmbAisMsg8_22
        '
        Me.cmbAisMsg8_22.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAisMsg8_22.FormattingEnabled = True
        Me.cmbAisMsg8_22.Items.AddRange(New Object() {"No conectado", "Entrada digital 1", "Entrada digital 2", "Entrada digital 3", "Entrada digital 4", "Entrada digital 5", "Entrada digital 6", "Entrada digital 7", "Entrada digital 8", "Entrada digital 9", "Entrada digital 10", "Entrada digital 11", "Entrada digital 12", "Entrada digital 13", "Entrada digital 14", "Entrada digital 15", "Entrada digital 16", "Entrada analógica 1", "Entrada analógica 2", "Entrada analógica 3", "Entrada analógica 4", "Entrada analógica 5", "Entrada analógica 6", "I analógica potencia", "Entrada serie DGPS", "Entrada serie RS485", "Entrada serie METEO", "Entrada serie AIS1", "Entrada serie AIS2", "Entrada Midavo"})
        Me.cmbAisMsg8_22.Location = New System.Drawing.Point(202, 536)
        Me.cmbAisMsg8_22.Name = "cmbAisMsg8_22"
        Me.cmbAisMsg8_22.Size = New System.Drawing.Size(122, 21)
        Me.cmbAisMsg8_22.TabIndex = 5
        Me.cmbAisMsg8_22.Tag = "Wave Period :"
        '
        'cmbAisMsg8_14
        '
        Me.cmbAisMsg8_14.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAisMsg8_14.FormattingEnabled = True
        Me.cmbAisMsg8_14.Items.AddRange(New Object() {"No conectado", "Entrada digital 1", "Entrada digital 2", "Entrada digital 3", "Entrada digital 4", "Entrada digital 5", "Entrada digital 6", "Entrada digital 7", "Entrada digital 8", "Entrada digital 9", "Entrada digital 10", "Entrada digital 11", "Entrada digital 12", "Entrada digital 13", "Entrada digital 14", "Entrada digital 15", "Entrada digital 16", "Entrada analógica 1", "Entrada analógica 2", "Entrada analógica 3", "Entrada analógica 4", "Entrada analógica 5", "Entrada analógica 6", "I analógica potencia", "Entrada serie DGPS", "Entrada serie RS485", "Entrada serie METEO", "Entrada serie AIS1", "Entrada serie AIS2", "Entrada Midavo"})
        Me.cmbAisMsg8_14.Location = New System.Drawing.Point(202, 344)
        Me.cmbAisMsg8_14.Name = "cmbAisMsg8_14"
        Me.cmbAisMsg8_14.Size = New System.Drawing.Size(122, 21)
        Me.cmbAisMsg8_14.TabIndex = 5
        Me.cmbAisMsg8_14.Tag = "Surface Current Direction  :"
        '
        'cmbAisMsg8_6
        '
        Me.cmbAisMsg8_6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAisMsg8_6.FormattingEnabled = True
        Me.cmbAisMsg8_6.Items.AddRange(New Object() {"No conectado", "Entrada digital 1", "Entrada digital 2", "Entrada digital 3", "Entrada digital 4", "Entrada digital 5", "Entrada digital 6", "Entrada digital 7", "Entrada digital 8", "Entrada digital 9", "Entrada digital 10", "Entrada digital 11", "Entrada digital 12", "Entrada digital 13", "Entrada digital 14", "Entrada digital 15", "Entrada digital 16", "Entrada analógica 1", "Entrada analógica 2", "Entrada analógica 3", "Entrada analógica 4", "Entrada analógica 5", "Entrada analógica 6", "I analógica potencia", "Entrada serie DGPS", "Entrada serie RS485", "Entrada serie METEO", "Entrada serie AIS1", "Entrada serie AIS2", "Entrada Midavo"})
        Me.cmbAisMsg8_6.Location = New System.Drawing.Point(202, 152)
        Me.cmbAisMsg8_6.Name = "cmbAisMsg8_6"
        Me.cmbAisMsg8_6.Size = New System.Drawing.Size(122, 21)
        Me.cmbAisMsg8_6.TabIndex = 5
        Me.cmbAisMsg8_6.Tag = "Relative humidity :"
        '
        'cmbAisMsg8_25
        '
        Me.cmbAisMsg8_25.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAisMsg8_25.FormattingEnabled = True
        Me.cmbAisMsg8_25.Items.AddRange(New Object() {"No conectado", "Entrada digital 1", "Entrada digital 2", "Entrada digital 3", "Entrada digital 4", "Entrada digital 5", "Entrada digital 6", "Entrada digital 7", "Entrada digital 8", "Entrada digital 9", "Entrada digital 10", "Entrada digital 11", "Entrada digital 12", "Entrada digital 13", "Entrada digital 14", "Entrada digital 15", "Entrada digital 16", "Entrada analógica 1", "Entrada analógica 2", "Entrada analógica 3", "Entrada analógica 4", "Entrada analógica 5", "Entrada analógica 6", "I analógica potencia", "Entrada serie DGPS", "Entrada serie RS485", "Entrada serie METEO", "Entrada serie AIS1", "Entrada serie AIS2", "Entrada Midavo"})
    End Sub

End Class
