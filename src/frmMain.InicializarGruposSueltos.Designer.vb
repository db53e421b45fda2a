Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart24()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(21, 223)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(93, 13)
        Me.Label20.TabIndex = 15
        Me.Label20.Text = "Nivel de potencia:"
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(257, 190)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(50, 20)
        Me.TextBox7.TabIndex = 14
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(21, 193)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(196, 13)
        Me.Label21.TabIndex = 13
        Me.Label21.Text = "Mínima corriente para detección noche:"
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(257, 159)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(50, 20)
        Me.TextBox8.TabIndex = 12
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(21, 162)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(217, 13)
        Me.Label22.TabIndex = 11
        Me.Label22.Text = "Corriente baliza buen funcionamiento noche:"
        '
        'TextBox9
        '
        Me.TextBox9.Location = New System.Drawing.Point(257, 129)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(50, 20)
        Me.TextBox9.TabIndex = 10
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(21, 132)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(140, 13)
        Me.Label23.TabIndex = 9
        Me.Label23.Text = "Tensión alarma bateria baja:"
        '
        'TextBox10
        '
        Me.TextBox10.Location = New System.Drawing.Point(257, 100)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(50, 20)
        Me.TextBox10.TabIndex = 8
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(21, 103)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(181, 13)
        Me.Label24.TabIndex = 7
        Me.Label24.Text = "Min Max sin noticias del coordinador:"
        '
        'TextBox11
        '
        Me.TextBox11.Location = New System.Drawing.Point(213, 72)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(45, 20)
        Me.TextBox11.TabIndex = 6
        Me.TextBox11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox12
        '
        Me.TextBox12.Location = New System.Drawing.Point(154, 72)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(45, 20)
        Me.TextBox12.TabIndex = 5
        Me.TextBox12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(21, 75)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(127, 13)
        Me.Label25.TabIndex = 4
        Me.Label25.Text = "Última ID Conocida H - L:"
        '
        'TextBox13
        '
        Me.TextBox13.Location = New System.Drawing.Point(138, 44)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(120, 20)
        Me.TextBox13.TabIndex = 3
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(21, 47)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(56, 13)
        Me.Label26.TabIndex = 2
        Me.Label26.Text = "Password:"
        '
        'TextBox14
        '
        Me.TextBox14.Location = New System.Drawing.Point(138, 16)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(120, 20)
        Me.TextBox14.TabIndex = 1
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(21, 19)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(93, 13)
        Me.Label27.TabIndex = 0
        Me.Label27.Text = "Número de Baliza:"
        '
        'TextBox22
        '
        Me.TextBox22.Location = New System.Drawing.Point(497, 159)
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Size = New System.Drawing.Size(40, 20)
        Me.TextBox22.TabIndex = 86
        '
        'TextBox23
        '
        Me.TextBox23.Location = New System.Drawing.Point(497, 128)
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.Size = New System.Drawing.Size(40, 20)
        Me.TextBox23.TabIndex = 84
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(340, 131)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(101, 13)
        Me.Label40.TabIndex = 83
        Me.Label40.Text = "Identificador de red:"
        '
        'TextBox24
        '
        Me.TextBox24.Location = New System.Drawing.Point(497, 100)
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.Size = New System.Drawing.Size(40, 20)
        Me.TextBox24.TabIndex = 82
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(340, 103)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(101, 13)
        Me.Label41.TabIndex = 81
        Me.Label41.Text = "Identificador de red:"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(340, 75)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(101, 13)
        Me.Label42.TabIndex = 79
        Me.Label42.Text = "Identificador de red:"
        '
        'TextBox26
        '
        Me.TextBox26.Location = New System.Drawing.Point(497, 44)
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.Size = New System.Drawing.Size(40, 20)
        Me.TextBox26.TabIndex = 78
        '
        'TextBox27
        '
        Me.TextBox27.Location = New System.Drawing.Point(497, 243)
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.Size = New System.Drawing.Size(40, 20)
        Me.TextBox27.TabIndex = 92
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(340, 246)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(101, 13)
        Me.Label43.TabIndex = 91
        Me.Label43.Text = "Identificador de red:"
        '
        'TextBox28
        '
        Me.TextBox28.Location = New System.Drawing.Point(497, 215)
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.Size = New System.Drawing.Size(40, 20)
        Me.TextBox28.TabIndex = 90
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(340, 218)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(101, 13)
        Me.Label44.TabIndex = 89
        Me.Label44.Text = "Identificador de red:"
        '
        'TextBox29
        '
        Me.TextBox29.Location = New System.Drawing.Point(497, 187)
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox29.Size = New System.Drawing.Size(40, 20)
        Me.TextBox29.TabIndex = 88
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(340, 190)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(101, 13)
        Me.Label45.TabIndex = 87
        Me.Label45.Text = "Identificador de red:"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(340, 162)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(101, 13)
        Me.Label46.TabIndex = 85
        Me.Label46.Text = "Identificador de red:"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(340, 47)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(101, 13)
        Me.Label47.TabIndex = 77
        Me.Label47.Text = "Identificador de red:"
        '
        'TextBox30
        '
        Me.TextBox30.Location = New System.Drawing.Point(447, 16)
        Me.TextBox30.Name = "TextBox30"
        Me.TextBox30.Size = New System.Drawing.Size(90, 20)
        Me.TextBox30.TabIndex = 76
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(340, 19)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(93, 13)
        Me.Label48.TabIndex = 75
        Me.Label48.Text = "Nombre de Baliza:"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Button7)
        Me.GroupBox10.Controls.Add(Me.Button8)
        Me.GroupBox10.Controls.Add(Me.Button9)
        Me.GroupBox10.Controls.Add(Me.Button10)
        Me.GroupBox10.Location = New System.Drawing.Point(24, 586)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(515, 60)
        Me.GroupBox10.TabIndex = 74
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Información"
        '
        'Button7
        '
        Me.Button7.Enabled = False
        Me.Button7.Location = New System.Drawing.Point(417, 22)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(82, 25)
        Me.Button7.TabIndex = 2
        Me.Button7.Text = "Escribir"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Enabled = False
        Me.Button8.Location = New System.Drawing.Point(332, 22)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(79, 25)
        Me.Button8.TabIndex = 1
        Me.Button8.Text = "Leer"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(146, 22)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(119, 25)
        Me.Button9.TabIndex = 0
        Me.Button9.Text = "Guardar MTU300"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(12, 22)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(119, 25)
        Me.Button10.TabIndex = 0
        Me.Button10.Text = "Cargar MT300"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.TextBox31)
        Me.GroupBox11.Controls.Add(Me.RadioButton1)
        Me.GroupBox11.Controls.Add(Me.RadioButton2)
        Me.GroupBox11.Controls.Add(Me.TextBox32)
        Me.GroupBox11.Controls.Add(Me.RadioButton3)
        Me.GroupBox11.Controls.Add(Me.RadioButton4)
        Me.GroupBox11.Controls.Add(Me.TextBox33)
        Me.GroupBox11.Controls.Add(Me.RadioButton5)
        Me.GroupBox11.Controls.Add(Me.RadioButton6)
        Me.GroupBox11.Controls.Add(Me.TextBox34)
        Me.GroupBox11.Controls.Add(Me.RadioButton7)
        Me.GroupBox11.Controls.Add(Me.RadioButton8)
        Me.GroupBox11.Controls.Add(Me.Label49)
        Me.GroupBox11.Controls.Add(Me.Label50)
        Me.GroupBox11.Controls.Add(Me.Label51)
        Me.GroupBox11.Controls.Add(Me.Label52)
        Me.GroupBox11.Location = New System.Drawing.Point(24, 464)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(283, 116)
        Me.GroupBox11.TabIndex = 73
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Estado entradas externas"
        '
        'TextBox31
        '
        Me.TextBox31.Location = New System.Drawing.Point(213, 87)
        Me.TextBox31.Name = "TextBox31"
        Me.TextBox31.Size = New System.Drawing.Size(58, 20)
        Me.TextBox31.TabIndex = 85
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(213, 64)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(62, 17)
        Me.RadioButton1.TabIndex = 84
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Cerrado"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(213, 41)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(58, 17)
        Me.RadioButton2.TabIndex = 83
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "Abierto"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'TextBox32
        '
        Me.TextBox32.Location = New System.Drawing.Point(146, 87)
        Me.TextBox32.Name = "TextBox32"
        Me.TextBox32.Size = New System.Drawing.Size(58, 20)
        Me.TextBox32.TabIndex = 82
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(146, 64)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(62, 17)
        Me.RadioButton3.TabIndex = 81
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "Cerrado"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(146, 41)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(58, 17)
        Me.RadioButton4.TabIndex = 80
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.Text = "Abierto"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'TextBox33
        '
        Me.TextBox33.Location = New System.Drawing.Point(79, 87)
        Me.TextBox33.Name = "TextBox33"
        Me.TextBox33.Size = New System.Drawing.Size(58, 20)
        Me.TextBox33.TabIndex = 79
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Location = New System.Drawing.Point(79, 64)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(62, 17)
        Me.RadioButton5.TabIndex = 78
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.Text = "Cerrado"
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Location = New System.Drawing.Point(79, 41)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(58, 17)
        Me.RadioButton6.TabIndex = 77
        Me.RadioButton6.TabStop = True
        Me.RadioButton6.Text = "Abierto"
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'TextBox34
        '
        Me.TextBox34.Location = New System.Drawing.Point(12, 87)
        Me.TextBox34.Name = "TextBox34"
        Me.TextBox34.Size = New System.Drawing.Size(58, 20)
        Me.TextBox34.TabIndex = 76
        '
        'RadioButton7
        '
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.Location = New System.Drawing.Point(12, 64)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(62, 17)
        Me.RadioButton7.TabIndex = 75
        Me.RadioButton7.TabStop = True
        Me.RadioButton7.Text = "Cerrado"
        Me.RadioButton7.UseVisualStyleBackColor = True
        '
        'RadioButton8
        '
        Me.RadioButton8.AutoSize = True
        Me.RadioButton8.Location = New System.Drawing.Point(12, 41)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(58, 17)
        Me.RadioButton8.TabIndex = 74
        Me.RadioButton8.TabStop = True
        Me.RadioButton8.Text = "Abierto"
        Me.RadioButton8.UseVisualStyleBackColor = True
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(210, 25)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(53, 13)
        Me.Label49.TabIndex = 73
        Me.Label49.Text = "Entrada 4"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(143, 25)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(53, 13)
        Me.Label50.TabIndex = 72
        Me.Label50.Text = "Entrada 3"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(76, 25)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(53, 13)
        Me.Label51.TabIndex = 71
        Me.Label51.Text = "Entrada 2"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(9, 25)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(53, 13)
        Me.Label52.TabIndex = 70
        Me.Label52.Text = "Entrada 1"
        '
        'ComboBox5
        '
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Items.AddRange(New Object() {"Sensor de giro", "Entrada externa 4"})
        Me.ComboBox5.Location = New System.Drawing.Point(204, 433)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(103, 21)
        Me.ComboBox5.TabIndex = 72
        Me.ComboBox5.Text = "Sensor de giro"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(21, 436)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(153, 13)
        Me.Label53.TabIndex = 71
        Me.Label53.Text = "Funcionalidad entrada externa:"
        '
        'ComboBox6
        '
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.Items.AddRange(New Object() {"15A", "100A"})
        Me.ComboBox6.Location = New System.Drawing.Point(204, 404)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(103, 21)
        Me.ComboBox6.TabIndex = 70
        Me.ComboBox6.Text = "15A"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(21, 407)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(172, 13)
        Me.Label54.TabIndex = 69
        Me.Label54.Text = "Fondo escala corriente panel solar:"
        '
        'TextBox35
        '
        Me.TextBox35.Location = New System.Drawing.Point(257, 374)
        Me.TextBox35.Name = "TextBox35"
        Me.TextBox35.Size = New System.Drawing.Size(50, 20)
        Me.TextBox35.TabIndex = 67
        Me.TextBox35.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox36
        '
        Me.TextBox36.Location = New System.Drawing.Point(195, 374)
        Me.TextBox36.Name = "TextBox36"
        Me.TextBox36.Size = New System.Drawing.Size(50, 20)
        Me.TextBox36.TabIndex = 66
        Me.TextBox36.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(247, 377)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(10, 13)
        Me.Label55.TabIndex = 68
        Me.Label55.Text = ":"
        '
        'ComboBox7
        '
        Me.ComboBox7.FormattingEnabled = True
        Me.ComboBox7.Items.AddRange(New Object() {"+", "-"})
        Me.ComboBox7.Location = New System.Drawing.Point(106, 374)
        Me.ComboBox7.Name = "ComboBox7"
        Me.ComboBox7.Size = New System.Drawing.Size(66, 21)
        Me.ComboBox7.TabIndex = 28
        Me.ComboBox7.Text = "+"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(21, 377)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(82, 13)
        Me.Label56.TabIndex = 27
        Me.Label56.Text = "Desvío Horario:"
        '
        'TextBox37
        '
        Me.TextBox37.Location = New System.Drawing.Point(257, 344)
        Me.TextBox37.Name = "TextBox37"
        Me.TextBox37.Size = New System.Drawing.Size(50, 20)
        Me.TextBox37.TabIndex = 26
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(162, 347)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(98, 13)
        Me.Label57.TabIndex = 25
        Me.Label57.Text = "Mes adelanto hora:"
        '
        'TextBox38
        '
        Me.TextBox38.Location = New System.Drawing.Point(106, 344)
        Me.TextBox38.Name = "TextBox38"
        Me.TextBox38.Size = New System.Drawing.Size(50, 20)
        Me.TextBox38.TabIndex = 24
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(21, 347)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(86, 13)
        Me.Label58.TabIndex = 23
        Me.Label58.Text = "Mes atraso hora:"
        '
        'ComboBox8
        '
        Me.ComboBox8.FormattingEnabled = True
        Me.ComboBox8.Items.AddRange(New Object() {"Off", "Parcial", "Total"})
        Me.ComboBox8.Location = New System.Drawing.Point(204, 314)
        Me.ComboBox8.Name = "ComboBox8"
        Me.ComboBox8.Size = New System.Drawing.Size(103, 21)
        Me.ComboBox8.TabIndex = 22
        Me.ComboBox8.Text = "Off"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(21, 317)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(93, 13)
        Me.Label59.TabIndex = 21
        Me.Label59.Text = "Nivel de potencia:"
        '
        'ComboBox9
        '
        Me.ComboBox9.FormattingEnabled = True
        Me.ComboBox9.Items.AddRange(New Object() {"Profundo", "Alto Nivel"})
        Me.ComboBox9.Location = New System.Drawing.Point(204, 283)
        Me.ComboBox9.Name = "ComboBox9"
        Me.ComboBox9.Size = New System.Drawing.Size(103, 21)
        Me.ComboBox9.TabIndex = 20
        Me.ComboBox9.Text = "Profundo"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(21, 286)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(106, 13)
        Me.Label60.TabIndex = 19
        Me.Label60.Text = "Modo bajo consumo:"
        '
        'ComboBox10
        '
        Me.ComboBox10.FormattingEnabled = True
        Me.ComboBox10.Items.AddRange(New Object() {"Automático", "Manual"})
        Me.ComboBox10.Location = New System.Drawing.Point(204, 251)
        Me.ComboBox10.Name = "ComboBox10"
        Me.ComboBox10.Size = New System.Drawing.Size(103, 21)
        Me.ComboBox10.TabIndex = 18
        Me.ComboBox10.Text = "Automático"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(21, 254)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(106, 13)
        Me.Label61.TabIndex = 17
        Me.Label61.Text = "Modo de asociación:"
        '
        'ComboBox11
        '
        Me.ComboBox11.FormattingEnabled = True
        Me.ComboBox11.Items.AddRange(New Object() {"25   mW", "100 mW", "500 mW"})
        Me.ComboBox11.Location = New System.Drawing.Point(204, 220)
        Me.ComboBox11.Name = "ComboBox11"
        Me.ComboBox11.Size = New System.Drawing.Size(103, 21)
        Me.ComboBox11.TabIndex = 16
        Me.ComboBox11.Text = "25   mW"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(21, 223)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(93, 13)
        Me.Label62.TabIndex = 15
        Me.Label62.Text = "Nivel de potencia:"
        '
        'TextBox39
        '
        Me.TextBox39.Location = New System.Drawing.Point(257, 190)
        Me.TextBox39.Name = "TextBox39"
        Me.TextBox39.Size = New System.Drawing.Size(50, 20)
        Me.TextBox39.TabIndex = 14
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(21, 193)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(196, 13)
        Me.Label63.TabIndex = 13
        Me.Label63.Text = "Mínima corriente para detección noche:"
        '
        'TextBox40
        '
        Me.TextBox40.Location = New System.Drawing.Point(257, 159)
        Me.TextBox40.Name = "TextBox40"
        Me.TextBox40.Size = New System.Drawing.Size(50, 20)
        Me.TextBox40.TabIndex = 12
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(21, 162)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(217, 13)
        Me.Label64.TabIndex = 11
        Me.Label64.Text = "Corriente baliza buen funcionamiento noche:"
        '
        'TextBox41
        '
        Me.TextBox41.Location = New System.Drawing.Point(257, 129)
        Me.TextBox41.Name = "TextBox41"
        Me.TextBox41.Size = New System.Drawing.Size(50, 20)
        Me.TextBox41.TabIndex = 10
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(21, 132)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(140, 13)
        Me.Label65.TabIndex = 9
        Me.Label65.Text = "Tensión alarma bateria baja:"
        '
        'TextBox42
        '
        Me.TextBox42.Location = New System.Drawing.Point(257, 100)
        Me.TextBox42.Name = "TextBox42"
        Me.TextBox42.Size = New System.Drawing.Size(50, 20)
        Me.TextBox42.TabIndex = 8
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(21, 103)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(181, 13)
        Me.Label66.TabIndex = 7
        Me.Label66.Text = "Min Max sin noticias del coordinador:"
        '
        'TextBox44
        '
        Me.TextBox44.Location = New System.Drawing.Point(154, 72)
        Me.TextBox44.Name = "TextBox44"
        Me.TextBox44.Size = New System.Drawing.Size(45, 20)
        Me.TextBox44.TabIndex = 5
        Me.TextBox44.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(21, 75)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(127, 13)
        Me.Label67.TabIndex = 4
        Me.Label67.Text = "Última ID Conocida H - L:"
        '
        'TextBox45
        '
        Me.TextBox45.Location = New System.Drawing.Point(138, 44)
        Me.TextBox45.Name = "TextBox45"
        Me.TextBox45.Size = New System.Drawing.Size(120, 20)
        Me.TextBox45.TabIndex = 3
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(21, 47)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(56, 13)
        Me.Label68.TabIndex = 2
        Me.Label68.Text = "Password:"
        '
        'TextBox46
        '
        Me.TextBox46.Location = New System.Drawing.Point(138, 16)
        Me.TextBox46.Name = "TextBox46"
        Me.TextBox46.Size = New System.Drawing.Size(120, 20)
        Me.TextBox46.TabIndex = 1
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(21, 19)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(93, 13)
        Me.Label69.TabIndex = 0
        Me.Label69.Text = "Número de Baliza:"
        '
        'ComActivo
        '
        Me.ComActivo.ReadBufferSize = 10240
        Me.ComActivo.WriteBufferSize = 4048
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Label127
        '
        Me.Label127.AutoSize = True
        Me.Label127.Location = New System.Drawing.Point(230, 49)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(61, 13)
        Me.Label127.TabIndex = 97
        Me.Label127.Text = "x 100 mseg"
        '
        'Label128
        '
        Me.Label128.AutoSize = True
        Me.Label128.Location = New System.Drawing.Point(225, 10)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(81, 13)
        Me.Label128.TabIndex = 97
        Me.Label128.Text = "Tmp Activación"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.RadioButton25)
        Me.Panel3.Controls.Add(Me.RadioButton26)
        Me.Panel3.Location = New System.Drawing.Point(121, 3)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(88, 63)
        Me.Panel3.TabIndex = 0
        '
        'RadioButton25
        '
        Me.RadioButton25.AutoSize = True
        Me.RadioButton25.Location = New System.Drawing.Point(11, 35)
        Me.RadioButton25.Name = "RadioButton25"
        Me.RadioButton25.Size = New System.Drawing.Size(58, 17)
        Me.RadioButton25.TabIndex = 0
        Me.RadioButton25.TabStop = True
        Me.RadioButton25.Text = "Estado"
        Me.RadioButton25.UseVisualStyleBackColor = True
        '
        'RadioButton26
        '
        Me.RadioButton26.AutoSize = True
        Me.RadioButton26.Location = New System.Drawing.Point(11, 12)
        Me.RadioButton26.Name = "RadioButton26"
        Me.RadioButton26.Size = New System.Drawing.Size(57, 17)
        Me.RadioButton26.TabIndex = 0
        Me.RadioButton26.TabStop = True
        Me.RadioButton26.Text = "Alarma"
        Me.RadioButton26.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.RadioButton27)
        Me.Panel4.Controls.Add(Me.RadioButton28)
        Me.Panel4.Location = New System.Drawing.Point(22, 3)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(99, 63)
        Me.Panel4.TabIndex = 0
        '
        'RadioButton27
        '
        Me.RadioButton27.AutoSize = True
        Me.RadioButton27.Location = New System.Drawing.Point(11, 35)
        Me.RadioButton27.Name = "RadioButton27"
        Me.RadioButton27.Size = New System.Drawing.Size(86, 17)
        Me.RadioButton27.TabIndex = 0
        Me.RadioButton27.TabStop = True
        Me.RadioButton27.Text = "NC (Cerrado)"
        Me.RadioButton27.UseVisualStyleBackColor = True
        '
        'RadioButton28
        '
        Me.RadioButton28.AutoSize = True
        Me.RadioButton28.Location = New System.Drawing.Point(11, 12)
        Me.RadioButton28.Name = "RadioButton28"
        Me.RadioButton28.Size = New System.Drawing.Size(82, 17)
        Me.RadioButton28.TabIndex = 0
        Me.RadioButton28.TabStop = True
        Me.RadioButton28.Text = "NA (Abierto)"
        Me.RadioButton28.UseVisualStyleBackColor = True
        '
        'NumericUpDown13
        '
        Me.NumericUpDown13.Location = New System.Drawing.Point(228, 26)
        Me.NumericUpDown13.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDown13.Name = "NumericUpDown13"
        Me.NumericUpDown13.Size = New System.Drawing.Size(67, 20)
        Me.NumericUpDown13.TabIndex = 96
        '
        'Label133
        '
        Me.Label133.AutoSize = True
        Me.Label133.Location = New System.Drawing.Point(193, 49)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(61, 13)
        Me.Label133.TabIndex = 97
        Me.Label133.Text = "x 100 mseg"
        '
        'Label134
        '
        Me.Label134.AutoSize = True
        Me.Label134.Location = New System.Drawing.Point(188, 10)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(81, 13)
        Me.Label134.TabIndex = 97
        Me.Label134.Text = "Tmp Activación"
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.RadioButton37)
        Me.Panel9.Controls.Add(Me.RadioButton38)
        Me.Panel9.Location = New System.Drawing.Point(98, 3)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(80, 63)
        Me.Panel9.TabIndex = 0
        '
        'RadioButton37
        '
        Me.RadioButton37.AutoSize = True
        Me.RadioButton37.Location = New System.Drawing.Point(11, 35)
        Me.RadioButton37.Name = "RadioButton37"
        Me.RadioButton37.Size = New System.Drawing.Size(58, 17)
        Me.RadioButton37.TabIndex = 0
        Me.RadioButton37.TabStop = True
        Me.RadioButton37.Text = "Estado"
        Me.RadioButton37.UseVisualStyleBackColor = True
        '
        'RadioButton38
        '
        Me.RadioButton38.AutoSize = True
        Me.RadioButton38.Location = New System.Drawing.Point(11, 12)
        Me.RadioButton38.Name = "RadioButton38"
        Me.RadioButton38.Size = New System.Drawing.Size(57, 17)
        Me.RadioButton38.TabIndex = 0
        Me.RadioButton38.TabStop = True
        Me.RadioButton38.Text = "Alarma"
        Me.RadioButton38.UseVisualStyleBackColor = True
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.RadioButton39)
        Me.Panel10.Controls.Add(Me.RadioButton40)
        Me.Panel10.Location = New System.Drawing.Point(7, 3)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(93, 63)
        Me.Panel10.TabIndex = 0
        '
        'RadioButton39
        '
        Me.RadioButton39.AutoSize = True
        Me.RadioButton39.Location = New System.Drawing.Point(6, 35)
        Me.RadioButton39.Name = "RadioButton39"
        Me.RadioButton39.Size = New System.Drawing.Size(86, 17)
        Me.RadioButton39.TabIndex = 0
        Me.RadioButton39.TabStop = True
        Me.RadioButton39.Text = "NC (Cerrado)"
        Me.RadioButton39.UseVisualStyleBackColor = True
        '
        'RadioButton40
        '
        Me.RadioButton40.AutoSize = True
        Me.RadioButton40.Location = New System.Drawing.Point(6, 12)
        Me.RadioButton40.Name = "RadioButton40"
        Me.RadioButton40.Size = New System.Drawing.Size(82, 17)
        Me.RadioButton40.TabIndex = 0
        Me.RadioButton40.TabStop = True
        Me.RadioButton40.Text = "NA (Abierto)"
        Me.RadioButton40.UseVisualStyleBackColor = True
        '
        'NumericUpDown16
        '
        Me.NumericUpDown16.Location = New System.Drawing.Point(191, 26)
        Me.NumericUpDown16.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDown16.Name = "NumericUpDown16"
        Me.NumericUpDown16.Size = New System.Drawing.Size(67, 20)
        Me.NumericUpDown16.TabIndex = 96
        '
        'Label139
        '
        Me.Label139.AutoSize = True
        Me.Label139.Location = New System.Drawing.Point(193, 49)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(61, 13)
        Me.Label139.TabIndex = 97
        Me.Label139.Text = "x 100 mseg"
        '
        'Label140
        '
        Me.Label140.AutoSize = True
        Me.Label140.Location = New System.Drawing.Point(188, 10)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(81, 13)
        Me.Label140.TabIndex = 97
        Me.Label140.Text = "Tmp Activación"
        '
        'Panel15
        '
        Me.Panel15.Controls.Add(Me.RadioButton49)
        Me.Panel15.Controls.Add(Me.RadioButton50)
        Me.Panel15.Location = New System.Drawing.Point(98, 3)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(80, 63)
        Me.Panel15.TabIndex = 0
        '
        'RadioButton49
        '
        Me.RadioButton49.AutoSize = True
        Me.RadioButton49.Location = New System.Drawing.Point(11, 35)
        Me.RadioButton49.Name = "RadioButton49"
        Me.RadioButton49.Size = New System.Drawing.Size(58, 17)
        Me.RadioButton49.TabIndex = 0
        Me.RadioButton49.TabStop = True
        Me.RadioButton49.Text = "Estado"
        Me.RadioButton49.UseVisualStyleBackColor = True
        '
        'RadioButton50
        '
        Me.RadioButton50.AutoSize = True
        Me.RadioButton50.Location = New System.Drawing.Point(11, 12)
        Me.RadioButton50.Name = "RadioButton50"
        Me.RadioButton50.Size = New System.Drawing.Size(57, 17)
        Me.RadioButton50.TabIndex = 0
        Me.RadioButton50.TabStop = True
        Me.RadioButton50.Text = "Alarma"
        Me.RadioButton50.UseVisualStyleBackColor = True
        '
        'Panel16
        '
        Me.Panel16.Controls.Add(Me.RadioButton51)
        Me.Panel16.Controls.Add(Me.RadioButton52)
        Me.Panel16.Location = New System.Drawing.Point(7, 3)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(93, 63)
        Me.Panel16.TabIndex = 0
        '
        'RadioButton51
        '
        Me.RadioButton51.AutoSize = True
        Me.RadioButton51.Location = New System.Drawing.Point(6, 35)
        Me.RadioButton51.Name = "RadioButton51"
        Me.RadioButton51.Size = New System.Drawing.Size(86, 17)
        Me.RadioButton51.TabIndex = 0
        Me.RadioButton51.TabStop = True
        Me.RadioButton51.Text = "NC (Cerrado)"
        Me.RadioButton51.UseVisualStyleBackColor = True
        '
        'RadioButton52
        '
        Me.RadioButton52.AutoSize = True
        Me.RadioButton52.Location = New System.Drawing.Point(6, 12)
        Me.RadioButton52.Name = "RadioButton52"
        Me.RadioButton52.Size = New System.Drawing.Size(82, 17)
        Me.RadioButton52.TabIndex = 0
        Me.RadioButton52.TabStop = True
        Me.RadioButton52.Text = "NA (Abierto)"
        Me.RadioButton52.UseVisualStyleBackColor = True
        '
        'NumericUpDown19
        '
        Me.NumericUpDown19.Location = New System.Drawing.Point(191, 26)
        Me.NumericUpDown19.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDown19.Name = "NumericUpDown19"
        Me.NumericUpDown19.Size = New System.Drawing.Size(67, 20)
        Me.NumericUpDown19.TabIndex = 96
        '
        'Label149
        '
        Me.Label149.AutoSize = True
        Me.Label149.Location = New System.Drawing.Point(193, 49)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(61, 13)
        Me.Label149.TabIndex = 97
        Me.Label149.Text = "x 100 mseg"
        '
        'Label150
        '
        Me.Label150.AutoSize = True
        Me.Label150.Location = New System.Drawing.Point(188, 10)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(81, 13)
        Me.Label150.TabIndex = 97
        Me.Label150.Text = "Tmp Activación"
        '
        'Panel25
        '
        Me.Panel25.Controls.Add(Me.RadioButton69)
        Me.Panel25.Controls.Add(Me.RadioButton70)
        Me.Panel25.Location = New System.Drawing.Point(98, 3)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(80, 63)
        Me.Panel25.TabIndex = 0
        '
        'RadioButton69
        '
        Me.RadioButton69.AutoSize = True
        Me.RadioButton69.Location = New System.Drawing.Point(11, 35)
        Me.RadioButton69.Name = "RadioButton69"
        Me.RadioButton69.Size = New System.Drawing.Size(58, 17)
        Me.RadioButton69.TabIndex = 0
        Me.RadioButton69.TabStop = True
        Me.RadioButton69.Text = "Estado"
        Me.RadioButton69.UseVisualStyleBackColor = True
        '
        'RadioButton70
        '
        Me.RadioButton70.AutoSize = True
        Me.RadioButton70.Location = New System.Drawing.Point(11, 12)
        Me.RadioButton70.Name = "RadioButton70"
        Me.RadioButton70.Size = New System.Drawing.Size(57, 17)
        Me.RadioButton70.TabIndex = 0
        Me.RadioButton70.TabStop = True
        Me.RadioButton70.Text = "Alarma"
        Me.RadioButton70.UseVisualStyleBackColor = True
        '
        'Panel26
        '
        Me.Panel26.Controls.Add(Me.RadioButton71)
        Me.Panel26.Controls.Add(Me.RadioButton72)
        Me.Panel26.Location = New System.Drawing.Point(7, 3)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(93, 63)
        Me.Panel26.TabIndex = 0
        '
        'RadioButton71
        '
        Me.RadioButton71.AutoSize = True
        Me.RadioButton71.Location = New System.Drawing.Point(6, 35)
        Me.RadioButton71.Name = "RadioButton71"
        Me.RadioButton71.Size = New System.Drawing.Size(86, 17)
        Me.RadioButton71.TabIndex = 0
        Me.RadioButton71.TabStop = True
        Me.RadioButton71.Text = "NC (Cerrado)"
        Me.RadioButton71.UseVisualStyleBackColor = True
        '
        'RadioButton72
        '
        Me.RadioButton72.AutoSize = True
        Me.RadioButton72.Location = New System.Drawing.Point(6, 12)
        Me.RadioButton72.Name = "RadioButton72"
        Me.RadioButton72.Size = New System.Drawing.Size(82, 17)
        Me.RadioButton72.TabIndex = 0
        Me.RadioButton72.TabStop = True
        Me.RadioButton72.Text = "NA (Abierto)"
        Me.RadioButton72.UseVisualStyleBackColor = True
        '
        'NumericUpDown24
        '
        Me.NumericUpDown24.Location = New System.Drawing.Point(191, 26)
        Me.NumericUpDown24.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDown24.Name = "NumericUpDown24"
        Me.NumericUpDown24.Size = New System.Drawing.Size(67, 20)
        Me.NumericUpDown24.TabIndex = 96
        '
        'pnlTotalScrollBar
        '
        Me.pnlTotalScrollBar.AutoScroll = True
        Me.pnlTotalScrollBar.Controls.Add(Me.TabControlPrincipal)
        Me.pnlTotalScrollBar.Controls.Add(Me.pnlBarraProgreso)
        Me.pnlTotalScrollBar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlTotalScrollBar.Location = New System.Drawing.Point(0, 24)
        Me.pnlTotalScrollBar.Name = "pnlTotalScrollBar"
        Me.pnlTotalScrollBar.Size = New System.Drawing.Size(1058, 756)
        Me.pnlTotalScrollBar.TabIndex = 12
        '
        'pnlBarraProgreso
        '
        Me.pnlBarraProgreso.BackColor = System.Drawing.SystemColors.Control
        Me.pnlBarraProgreso.BackgroundImage = CType(resources.GetObject("pnlBarraProgreso.BackgroundImage"), System.Drawing.Image)
        Me.pnlBarraProgreso.Controls.Add(Me.btnCerrarBarraProgreso)
        Me.pnlBarraProgreso.Controls.Add(Me.lblTextoProgreso)
        Me.pnlBarraProgreso.Controls.Add(Me.Label9)
    End Sub

End Class
