Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart25()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.pnlBarraProgreso.Controls.Add(Me.PictureBox1)
        Me.pnlBarraProgreso.Location = New System.Drawing.Point(711, 3)
        Me.pnlBarraProgreso.Name = "pnlBarraProgreso"
        Me.pnlBarraProgreso.Size = New System.Drawing.Size(250, 109)
        Me.pnlBarraProgreso.TabIndex = 11
        Me.pnlBarraProgreso.Visible = False
        '
        'btnCerrarBarraProgreso
        '
        Me.btnCerrarBarraProgreso.BackgroundImage = CType(resources.GetObject("btnCerrarBarraProgreso.BackgroundImage"), System.Drawing.Image)
        Me.btnCerrarBarraProgreso.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnCerrarBarraProgreso.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCerrarBarraProgreso.Location = New System.Drawing.Point(229, 4)
        Me.btnCerrarBarraProgreso.Name = "btnCerrarBarraProgreso"
        Me.btnCerrarBarraProgreso.Size = New System.Drawing.Size(16, 16)
        Me.btnCerrarBarraProgreso.TabIndex = 6
        Me.btnCerrarBarraProgreso.UseVisualStyleBackColor = True
        '
        'lblTextoProgreso
        '
        Me.lblTextoProgreso.AutoSize = True
        Me.lblTextoProgreso.BackColor = System.Drawing.Color.Transparent
        Me.lblTextoProgreso.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTextoProgreso.ForeColor = System.Drawing.Color.White
        Me.lblTextoProgreso.Location = New System.Drawing.Point(23, 84)
        Me.lblTextoProgreso.Name = "lblTextoProgreso"
        Me.lblTextoProgreso.Size = New System.Drawing.Size(16, 15)
        Me.lblTextoProgreso.TabIndex = 5
        Me.lblTextoProgreso.Text = "..."
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(23, 21)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(130, 15)
        Me.Label9.TabIndex = 4
        Me.Label9.Text = "En progreso, espere ..."
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(25, 44)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(203, 35)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 3
        Me.PictureBox1.TabStop = False
        '
        'Label269
        '
        Me.Label269.AutoSize = True
        Me.Label269.Location = New System.Drawing.Point(162, 91)
        Me.Label269.Name = "Label269"
        Me.Label269.Size = New System.Drawing.Size(14, 13)
        Me.Label269.TabIndex = 136
        Me.Label269.Text = "A"
        '
        'RadioButton12
        '
        Me.RadioButton12.AutoSize = True
        Me.RadioButton12.Location = New System.Drawing.Point(10, 15)
        Me.RadioButton12.Name = "RadioButton12"
        Me.RadioButton12.Size = New System.Drawing.Size(63, 17)
        Me.RadioButton12.TabIndex = 0
        Me.RadioButton12.TabStop = True
        Me.RadioButton12.Text = "Tensión"
        Me.RadioButton12.UseVisualStyleBackColor = True
        '
        'Label270
        '
        Me.Label270.AutoSize = True
        Me.Label270.Location = New System.Drawing.Point(159, 64)
        Me.Label270.Name = "Label270"
        Me.Label270.Size = New System.Drawing.Size(14, 13)
        Me.Label270.TabIndex = 137
        Me.Label270.Text = "V"
        '
        'Label271
        '
        Me.Label271.AutoSize = True
        Me.Label271.Location = New System.Drawing.Point(10, 64)
        Me.Label271.Name = "Label271"
        Me.Label271.Size = New System.Drawing.Size(85, 13)
        Me.Label271.TabIndex = 2
        Me.Label271.Text = "Tensión alarma :"
        '
        'MaskedTextBox3
        '
        Me.MaskedTextBox3.Location = New System.Drawing.Point(105, 86)
        Me.MaskedTextBox3.Mask = "99,99"
        Me.MaskedTextBox3.Name = "MaskedTextBox3"
        Me.MaskedTextBox3.Size = New System.Drawing.Size(51, 20)
        Me.MaskedTextBox3.TabIndex = 4
        '
        'Label272
        '
        Me.Label272.AutoSize = True
        Me.Label272.Location = New System.Drawing.Point(10, 88)
        Me.Label272.Name = "Label272"
        Me.Label272.Size = New System.Drawing.Size(89, 13)
        Me.Label272.TabIndex = 2
        Me.Label272.Text = "Corriente alarma :"
        '
        'MaskedTextBox4
        '
        Me.MaskedTextBox4.Location = New System.Drawing.Point(105, 61)
        Me.MaskedTextBox4.Mask = "99,99"
        Me.MaskedTextBox4.Name = "MaskedTextBox4"
        Me.MaskedTextBox4.Size = New System.Drawing.Size(51, 20)
        Me.MaskedTextBox4.TabIndex = 3
        '
        'RadioButton13
        '
        Me.RadioButton13.AutoSize = True
        Me.RadioButton13.Location = New System.Drawing.Point(10, 38)
        Me.RadioButton13.Name = "RadioButton13"
        Me.RadioButton13.Size = New System.Drawing.Size(89, 17)
        Me.RadioButton13.TabIndex = 2
        Me.RadioButton13.TabStop = True
        Me.RadioButton13.Text = "Deshabilitada"
        Me.RadioButton13.UseVisualStyleBackColor = True
        '
        'RadioButton14
        '
        Me.RadioButton14.AutoSize = True
        Me.RadioButton14.Location = New System.Drawing.Point(105, 15)
        Me.RadioButton14.Name = "RadioButton14"
        Me.RadioButton14.Size = New System.Drawing.Size(67, 17)
        Me.RadioButton14.TabIndex = 1
        Me.RadioButton14.TabStop = True
        Me.RadioButton14.Text = "Corriente"
        Me.RadioButton14.UseVisualStyleBackColor = True
        '
        'MaskedTextBox1
        '
        Me.MaskedTextBox1.Location = New System.Drawing.Point(319, 24)
        Me.MaskedTextBox1.Mask = "999,9"
        Me.MaskedTextBox1.Name = "MaskedTextBox1"
        Me.MaskedTextBox1.Size = New System.Drawing.Size(45, 20)
        Me.MaskedTextBox1.TabIndex = 101
        Me.MaskedTextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label320
        '
        Me.Label320.AutoSize = True
        Me.Label320.Location = New System.Drawing.Point(313, 49)
        Me.Label320.Name = "Label320"
        Me.Label320.Size = New System.Drawing.Size(64, 13)
        Me.Label320.TabIndex = 97
        Me.Label320.Text = "(XXX,X seg)"
        '
        'Label321
        '
        Me.Label321.AutoSize = True
        Me.Label321.Location = New System.Drawing.Point(301, 10)
        Me.Label321.Name = "Label321"
        Me.Label321.Size = New System.Drawing.Size(81, 13)
        Me.Label321.TabIndex = 97
        Me.Label321.Text = "Tmp Activación"
        '
        'Panel50
        '
        Me.Panel50.Controls.Add(Me.RadioButton24)
        Me.Panel50.Controls.Add(Me.RadioButton29)
        Me.Panel50.Location = New System.Drawing.Point(211, 3)
        Me.Panel50.Name = "Panel50"
        Me.Panel50.Size = New System.Drawing.Size(80, 63)
        Me.Panel50.TabIndex = 0
        '
        'RadioButton24
        '
        Me.RadioButton24.AutoSize = True
        Me.RadioButton24.Location = New System.Drawing.Point(11, 35)
        Me.RadioButton24.Name = "RadioButton24"
        Me.RadioButton24.Size = New System.Drawing.Size(58, 17)
        Me.RadioButton24.TabIndex = 0
        Me.RadioButton24.TabStop = True
        Me.RadioButton24.Text = "Estado"
        Me.RadioButton24.UseVisualStyleBackColor = True
        '
        'RadioButton29
        '
        Me.RadioButton29.AutoSize = True
        Me.RadioButton29.Location = New System.Drawing.Point(11, 12)
        Me.RadioButton29.Name = "RadioButton29"
        Me.RadioButton29.Size = New System.Drawing.Size(57, 17)
        Me.RadioButton29.TabIndex = 0
        Me.RadioButton29.TabStop = True
        Me.RadioButton29.Text = "Alarma"
        Me.RadioButton29.UseVisualStyleBackColor = True
        '
        'Panel51
        '
        Me.Panel51.Controls.Add(Me.RadioButton30)
        Me.Panel51.Controls.Add(Me.RadioButton31)
        Me.Panel51.Location = New System.Drawing.Point(120, 3)
        Me.Panel51.Name = "Panel51"
        Me.Panel51.Size = New System.Drawing.Size(93, 63)
        Me.Panel51.TabIndex = 0
        '
        'RadioButton30
        '
        Me.RadioButton30.AutoSize = True
        Me.RadioButton30.Location = New System.Drawing.Point(6, 35)
        Me.RadioButton30.Name = "RadioButton30"
        Me.RadioButton30.Size = New System.Drawing.Size(86, 17)
        Me.RadioButton30.TabIndex = 0
        Me.RadioButton30.TabStop = True
        Me.RadioButton30.Text = "NC (Cerrado)"
        Me.RadioButton30.UseVisualStyleBackColor = True
        '
        'RadioButton31
        '
        Me.RadioButton31.AutoSize = True
        Me.RadioButton31.Location = New System.Drawing.Point(6, 12)
        Me.RadioButton31.Name = "RadioButton31"
        Me.RadioButton31.Size = New System.Drawing.Size(82, 17)
        Me.RadioButton31.TabIndex = 0
        Me.RadioButton31.TabStop = True
        Me.RadioButton31.Text = "NA (Abierto)"
        Me.RadioButton31.UseVisualStyleBackColor = True
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(449, 604)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(45, 20)
        Me.TextBox3.TabIndex = 180
        '
        'Label293
        '
        Me.Label293.AutoSize = True
        Me.Label293.Location = New System.Drawing.Point(305, 607)
        Me.Label293.Name = "Label293"
        Me.Label293.Size = New System.Drawing.Size(140, 13)
        Me.Label293.TabIndex = 179
        Me.Label293.Text = "Periodo tx trama mensaje 6 :"
        '
        'ComboBox15
        '
        Me.ComboBox15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox15.FormattingEnabled = True
        Me.ComboBox15.Items.AddRange(New Object() {"Standard GLA", "MSM"})
        Me.ComboBox15.Location = New System.Drawing.Point(449, 579)
        Me.ComboBox15.Name = "ComboBox15"
        Me.ComboBox15.Size = New System.Drawing.Size(89, 21)
        Me.ComboBox15.TabIndex = 178
        '
        'Label313
        '
        Me.Label313.AutoSize = True
        Me.Label313.Location = New System.Drawing.Point(305, 582)
        Me.Label313.Name = "Label313"
        Me.Label313.Size = New System.Drawing.Size(85, 13)
        Me.Label313.TabIndex = 177
        Me.Label313.Text = "Tipo mensaje 6 :"
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(449, 553)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(45, 20)
        Me.TextBox4.TabIndex = 176
        '
        'Label375
        '
        Me.Label375.AutoSize = True
        Me.Label375.Location = New System.Drawing.Point(305, 553)
        Me.Label375.Name = "Label375"
        Me.Label375.Size = New System.Drawing.Size(73, 13)
        Me.Label375.TabIndex = 175
        Me.Label375.Text = "FI mensaje 6 :"
        '
        'MaskedTextBox14
        '
        Me.MaskedTextBox14.Location = New System.Drawing.Point(449, 523)
        Me.MaskedTextBox14.Mask = "99,99"
        Me.MaskedTextBox14.Name = "MaskedTextBox14"
        Me.MaskedTextBox14.Size = New System.Drawing.Size(45, 20)
        Me.MaskedTextBox14.TabIndex = 174
        Me.MaskedTextBox14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label376
        '
        Me.Label376.AutoSize = True
        Me.Label376.Location = New System.Drawing.Point(305, 527)
        Me.Label376.Name = "Label376"
        Me.Label376.Size = New System.Drawing.Size(86, 13)
        Me.Label376.TabIndex = 173
        Me.Label376.Text = "DAC mensaje 6 :"
        '
        'ComboBox16
        '
        Me.ComboBox16.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox16.FormattingEnabled = True
        Me.ComboBox16.Items.AddRange(New Object() {"Canal A", "Canal B", "Canal A+B"})
        Me.ComboBox16.Location = New System.Drawing.Point(449, 495)
        Me.ComboBox16.Name = "ComboBox16"
        Me.ComboBox16.Size = New System.Drawing.Size(89, 21)
        Me.ComboBox16.TabIndex = 172
        '
        'Label377
        '
        Me.Label377.AutoSize = True
        Me.Label377.Location = New System.Drawing.Point(305, 498)
        Me.Label377.Name = "Label377"
        Me.Label377.Size = New System.Drawing.Size(120, 13)
        Me.Label377.TabIndex = 171
        Me.Label377.Text = "Canal envio mensaje 6 :"
        '
        'MaskedTextBox15
        '
        Me.MaskedTextBox15.Location = New System.Drawing.Point(449, 469)
        Me.MaskedTextBox15.Mask = "99,99"
        Me.MaskedTextBox15.Name = "MaskedTextBox15"
        Me.MaskedTextBox15.Size = New System.Drawing.Size(45, 20)
        Me.MaskedTextBox15.TabIndex = 170
        Me.MaskedTextBox15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label378
        '
        Me.Label378.AutoSize = True
        Me.Label378.Location = New System.Drawing.Point(305, 470)
        Me.Label378.Name = "Label378"
        Me.Label378.Size = New System.Drawing.Size(78, 13)
        Me.Label378.TabIndex = 169
        Me.Label378.Text = "MMSI destino :"
        '
        'MaskedTextBox16
        '
        Me.MaskedTextBox16.Location = New System.Drawing.Point(230, 633)
        Me.MaskedTextBox16.Mask = "99,99"
        Me.MaskedTextBox16.Name = "MaskedTextBox16"
        Me.MaskedTextBox16.Size = New System.Drawing.Size(45, 20)
        Me.MaskedTextBox16.TabIndex = 168
        Me.MaskedTextBox16.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label379
        '
        Me.Label379.AutoSize = True
        Me.Label379.Location = New System.Drawing.Point(53, 636)
        Me.Label379.Name = "Label379"
        Me.Label379.Size = New System.Drawing.Size(172, 13)
        Me.Label379.TabIndex = 167
        Me.Label379.Text = "Tmp activación entrada externa 4 :"
        '
        'MaskedTextBox17
        '
        Me.MaskedTextBox17.Location = New System.Drawing.Point(230, 604)
        Me.MaskedTextBox17.Mask = "99,99"
        Me.MaskedTextBox17.Name = "MaskedTextBox17"
        Me.MaskedTextBox17.Size = New System.Drawing.Size(45, 20)
        Me.MaskedTextBox17.TabIndex = 166
        Me.MaskedTextBox17.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label380
        '
        Me.Label380.AutoSize = True
        Me.Label380.Location = New System.Drawing.Point(53, 607)
        Me.Label380.Name = "Label380"
        Me.Label380.Size = New System.Drawing.Size(172, 13)
        Me.Label380.TabIndex = 165
        Me.Label380.Text = "Tmp activación entrada externa 3 :"
        '
        'MaskedTextBox18
        '
        Me.MaskedTextBox18.Location = New System.Drawing.Point(230, 575)
        Me.MaskedTextBox18.Mask = "99,99"
        Me.MaskedTextBox18.Name = "MaskedTextBox18"
        Me.MaskedTextBox18.Size = New System.Drawing.Size(45, 20)
        Me.MaskedTextBox18.TabIndex = 164
        Me.MaskedTextBox18.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label381
        '
        Me.Label381.AutoSize = True
        Me.Label381.Location = New System.Drawing.Point(53, 578)
        Me.Label381.Name = "Label381"
        Me.Label381.Size = New System.Drawing.Size(172, 13)
        Me.Label381.TabIndex = 163
        Me.Label381.Text = "Tmp activación entrada externa 2 :"
        '
        'MaskedTextBox19
        '
        Me.MaskedTextBox19.Location = New System.Drawing.Point(230, 546)
        Me.MaskedTextBox19.Mask = "99,99"
        Me.MaskedTextBox19.Name = "MaskedTextBox19"
        Me.MaskedTextBox19.Size = New System.Drawing.Size(45, 20)
        Me.MaskedTextBox19.TabIndex = 162
        Me.MaskedTextBox19.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label382
        '
        Me.Label382.AutoSize = True
        Me.Label382.Location = New System.Drawing.Point(53, 549)
        Me.Label382.Name = "Label382"
        Me.Label382.Size = New System.Drawing.Size(172, 13)
        Me.Label382.TabIndex = 161
        Me.Label382.Text = "Tmp activación entrada externa 1 :"
        '
        'GroupBox29
        '
        Me.GroupBox29.Controls.Add(Me.RadioButton22)
        Me.GroupBox29.Controls.Add(Me.RadioButton23)
        Me.GroupBox29.Location = New System.Drawing.Point(53, 447)
        Me.GroupBox29.Name = "GroupBox29"
        Me.GroupBox29.Size = New System.Drawing.Size(173, 93)
        Me.GroupBox29.TabIndex = 160
        Me.GroupBox29.TabStop = False
        Me.GroupBox29.Text = "Funcionalidad entrada externa  "
        '
        'RadioButton22
        '
        Me.RadioButton22.AutoSize = True
        Me.RadioButton22.Location = New System.Drawing.Point(11, 57)
        Me.RadioButton22.Name = "RadioButton22"
        Me.RadioButton22.Size = New System.Drawing.Size(109, 17)
        Me.RadioButton22.TabIndex = 0
        Me.RadioButton22.TabStop = True
        Me.RadioButton22.Text = "Entrada externa 4"
        Me.RadioButton22.UseVisualStyleBackColor = True
        '
        'RadioButton23
        '
        Me.RadioButton23.AutoSize = True
        Me.RadioButton23.Location = New System.Drawing.Point(11, 34)
        Me.RadioButton23.Name = "RadioButton23"
        Me.RadioButton23.Size = New System.Drawing.Size(93, 17)
        Me.RadioButton23.TabIndex = 0
        Me.RadioButton23.TabStop = True
        Me.RadioButton23.Text = "Sensor de giro"
        Me.RadioButton23.UseVisualStyleBackColor = True
        '
        'ComboBox17
        '
        Me.ComboBox17.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox17.FormattingEnabled = True
        Me.ComboBox17.Items.AddRange(New Object() {"15A", "100A"})
        Me.ComboBox17.Location = New System.Drawing.Point(422, 423)
        Me.ComboBox17.Name = "ComboBox17"
        Me.ComboBox17.Size = New System.Drawing.Size(89, 21)
        Me.ComboBox17.TabIndex = 159
        '
        'Label383
        '
        Me.Label383.AutoSize = True
        Me.Label383.Location = New System.Drawing.Point(262, 426)
        Me.Label383.Name = "Label383"
        Me.Label383.Size = New System.Drawing.Size(155, 13)
        Me.Label383.TabIndex = 158
        Me.Label383.Text = "Fondo escala corriente p. solar:"
        '
        'GroupBox30
        '
        Me.GroupBox30.Controls.Add(Me.RadioButton32)
        Me.GroupBox30.Controls.Add(Me.RadioButton33)
        Me.GroupBox30.Location = New System.Drawing.Point(564, 295)
        Me.GroupBox30.Name = "GroupBox30"
        Me.GroupBox30.Size = New System.Drawing.Size(146, 93)
        Me.GroupBox30.TabIndex = 157
        Me.GroupBox30.TabStop = False
        Me.GroupBox30.Text = "Entrada externa 4   "
        '
        'RadioButton32
        '
        Me.RadioButton32.AutoSize = True
        Me.RadioButton32.Location = New System.Drawing.Point(11, 57)
        Me.RadioButton32.Name = "RadioButton32"
        Me.RadioButton32.Size = New System.Drawing.Size(126, 17)
        Me.RadioButton32.TabIndex = 0
        Me.RadioButton32.TabStop = True
        Me.RadioButton32.Text = "Normalmente cerrado"
        Me.RadioButton32.UseVisualStyleBackColor = True
        '
        'RadioButton33
        '
        Me.RadioButton33.AutoSize = True
        Me.RadioButton33.Location = New System.Drawing.Point(11, 34)
        Me.RadioButton33.Name = "RadioButton33"
        Me.RadioButton33.Size = New System.Drawing.Size(122, 17)
        Me.RadioButton33.TabIndex = 0
        Me.RadioButton33.TabStop = True
        Me.RadioButton33.Text = "Normalmente abierto"
        Me.RadioButton33.UseVisualStyleBackColor = True
        '
        'GroupBox31
        '
        Me.GroupBox31.Controls.Add(Me.RadioButton34)
        Me.GroupBox31.Controls.Add(Me.RadioButton35)
        Me.GroupBox31.Location = New System.Drawing.Point(390, 295)
        Me.GroupBox31.Name = "GroupBox31"
        Me.GroupBox31.Size = New System.Drawing.Size(146, 93)
        Me.GroupBox31.TabIndex = 157
        Me.GroupBox31.TabStop = False
        Me.GroupBox31.Text = "Entrada externa 3   "
        '
        'RadioButton34
        '
        Me.RadioButton34.AutoSize = True
        Me.RadioButton34.Location = New System.Drawing.Point(11, 57)
        Me.RadioButton34.Name = "RadioButton34"
        Me.RadioButton34.Size = New System.Drawing.Size(126, 17)
        Me.RadioButton34.TabIndex = 0
        Me.RadioButton34.TabStop = True
        Me.RadioButton34.Text = "Normalmente cerrado"
        Me.RadioButton34.UseVisualStyleBackColor = True
        '
        'RadioButton35
        '
        Me.RadioButton35.AutoSize = True
        Me.RadioButton35.Location = New System.Drawing.Point(11, 34)
        Me.RadioButton35.Name = "RadioButton35"
        Me.RadioButton35.Size = New System.Drawing.Size(122, 17)
        Me.RadioButton35.TabIndex = 0
        Me.RadioButton35.TabStop = True
        Me.RadioButton35.Text = "Normalmente abierto"
        Me.RadioButton35.UseVisualStyleBackColor = True
        '
        'GroupBox32
        '
        Me.GroupBox32.Controls.Add(Me.RadioButton36)
        Me.GroupBox32.Controls.Add(Me.RadioButton41)
        Me.GroupBox32.Location = New System.Drawing.Point(221, 295)
        Me.GroupBox32.Name = "GroupBox32"
        Me.GroupBox32.Size = New System.Drawing.Size(146, 93)
        Me.GroupBox32.TabIndex = 157
        Me.GroupBox32.TabStop = False
        Me.GroupBox32.Text = "Entrada externa 2   "
        '
        'RadioButton36
        '
        Me.RadioButton36.AutoSize = True
        Me.RadioButton36.Location = New System.Drawing.Point(11, 57)
        Me.RadioButton36.Name = "RadioButton36"
        Me.RadioButton36.Size = New System.Drawing.Size(126, 17)
        Me.RadioButton36.TabIndex = 0
        Me.RadioButton36.TabStop = True
        Me.RadioButton36.Text = "Normalmente cerrado"
        Me.RadioButton36.UseVisualStyleBackColor = True
        '
        'RadioButton41
        '
        Me.RadioButton41.AutoSize = True
        Me.RadioButton41.Location = New System.Drawing.Point(11, 34)
        Me.RadioButton41.Name = "RadioButton41"
        Me.RadioButton41.Size = New System.Drawing.Size(122, 17)
        Me.RadioButton41.TabIndex = 0
        Me.RadioButton41.TabStop = True
        Me.RadioButton41.Text = "Normalmente abierto"
        Me.RadioButton41.UseVisualStyleBackColor = True
        '
        'GroupBox33
        '
        Me.GroupBox33.Controls.Add(Me.RadioButton42)
        Me.GroupBox33.Controls.Add(Me.RadioButton43)
        Me.GroupBox33.Location = New System.Drawing.Point(53, 295)
        Me.GroupBox33.Name = "GroupBox33"
        Me.GroupBox33.Size = New System.Drawing.Size(146, 93)
        Me.GroupBox33.TabIndex = 157
        Me.GroupBox33.TabStop = False
        Me.GroupBox33.Text = "Entrada externa 1   "
        '
        'RadioButton42
        '
        Me.RadioButton42.AutoSize = True
        Me.RadioButton42.Location = New System.Drawing.Point(11, 57)
        Me.RadioButton42.Name = "RadioButton42"
        Me.RadioButton42.Size = New System.Drawing.Size(126, 17)
        Me.RadioButton42.TabIndex = 0
        Me.RadioButton42.TabStop = True
        Me.RadioButton42.Text = "Normalmente cerrado"
        Me.RadioButton42.UseVisualStyleBackColor = True
        '
        'RadioButton43
        '
        Me.RadioButton43.AutoSize = True
        Me.RadioButton43.Location = New System.Drawing.Point(11, 34)
        Me.RadioButton43.Name = "RadioButton43"
        Me.RadioButton43.Size = New System.Drawing.Size(122, 17)
        Me.RadioButton43.TabIndex = 0
        Me.RadioButton43.TabStop = True
        Me.RadioButton43.Text = "Normalmente abierto"
        Me.RadioButton43.UseVisualStyleBackColor = True
        '
        'Label384
        '
        Me.Label384.AutoSize = True
        Me.Label384.Location = New System.Drawing.Point(289, 232)
        Me.Label384.Name = "Label384"
        Me.Label384.Size = New System.Drawing.Size(34, 13)
        Me.Label384.TabIndex = 155
        Me.Label384.Text = "RPM:"
        '
        'Label385
        '
        Me.Label385.AutoSize = True
        Me.Label385.Location = New System.Drawing.Point(262, 398)
        Me.Label385.Name = "Label385"
        Me.Label385.Size = New System.Drawing.Size(135, 13)
        Me.Label385.TabIndex = 154
        Me.Label385.Text = "Conversor corriente baliza :"
        '
        'Label386
        '
        Me.Label386.AutoSize = True
        Me.Label386.Location = New System.Drawing.Point(289, 180)
        Me.Label386.Name = "Label386"
        Me.Label386.Size = New System.Drawing.Size(130, 13)
        Me.Label386.TabIndex = 154
        Me.Label386.Text = "Tmp deteción dia/noche :"
        '
        'Label387
        '
        Me.Label387.AutoSize = True
        Me.Label387.Location = New System.Drawing.Point(481, 154)
        Me.Label387.Name = "Label387"
        Me.Label387.Size = New System.Drawing.Size(14, 13)
        Me.Label387.TabIndex = 151
        Me.Label387.Text = "A"
        '
        'Label388
        '
        Me.Label388.AutoSize = True
        Me.Label388.Location = New System.Drawing.Point(481, 125)
        Me.Label388.Name = "Label388"
        Me.Label388.Size = New System.Drawing.Size(14, 13)
        Me.Label388.TabIndex = 150
        Me.Label388.Text = "A"
        '
        'Label389
        '
        Me.Label389.AutoSize = True
        Me.Label389.Location = New System.Drawing.Point(481, 100)
        Me.Label389.Name = "Label389"
        Me.Label389.Size = New System.Drawing.Size(14, 13)
        Me.Label389.TabIndex = 153
        Me.Label389.Text = "A"
        '
        'Label390
        '
        Me.Label390.AutoSize = True
        Me.Label390.Location = New System.Drawing.Point(481, 50)
        Me.Label390.Name = "Label390"
        Me.Label390.Size = New System.Drawing.Size(14, 13)
        Me.Label390.TabIndex = 152
        Me.Label390.Text = "V"
        '
        'MaskedTextBox20
        '
        Me.MaskedTextBox20.Location = New System.Drawing.Point(432, 225)
        Me.MaskedTextBox20.Mask = "99,9"
        Me.MaskedTextBox20.Name = "MaskedTextBox20"
        Me.MaskedTextBox20.Size = New System.Drawing.Size(45, 20)
        Me.MaskedTextBox20.TabIndex = 146
        Me.MaskedTextBox20.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'MaskedTextBox21
        '
        Me.MaskedTextBox21.Location = New System.Drawing.Point(432, 122)
        Me.MaskedTextBox21.Mask = "99,99"
        Me.MaskedTextBox21.Name = "MaskedTextBox21"
        Me.MaskedTextBox21.Size = New System.Drawing.Size(45, 20)
        Me.MaskedTextBox21.TabIndex = 148
        Me.MaskedTextBox21.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'MaskedTextBox22
        '
        Me.MaskedTextBox22.Location = New System.Drawing.Point(432, 97)
        Me.MaskedTextBox22.Mask = "99,99"
        Me.MaskedTextBox22.Name = "MaskedTextBox22"
        Me.MaskedTextBox22.Size = New System.Drawing.Size(45, 20)
        Me.MaskedTextBox22.TabIndex = 147
        Me.MaskedTextBox22.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'NumericUpDown4
        '
        Me.NumericUpDown4.Location = New System.Drawing.Point(422, 391)
        Me.NumericUpDown4.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDown4.Name = "NumericUpDown4"
        Me.NumericUpDown4.Size = New System.Drawing.Size(89, 20)
        Me.NumericUpDown4.TabIndex = 149
        '
        'MaskedTextBox23
        '
        Me.MaskedTextBox23.Location = New System.Drawing.Point(432, 43)
        Me.MaskedTextBox23.Mask = "99,99"
        Me.MaskedTextBox23.Name = "MaskedTextBox23"
        Me.MaskedTextBox23.Size = New System.Drawing.Size(45, 20)
        Me.MaskedTextBox23.TabIndex = 145
        Me.MaskedTextBox23.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'NumericUpDown5
        '
        Me.NumericUpDown5.Location = New System.Drawing.Point(432, 176)
        Me.NumericUpDown5.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown5.Name = "NumericUpDown5"
        Me.NumericUpDown5.Size = New System.Drawing.Size(45, 20)
        Me.NumericUpDown5.TabIndex = 149
        '
        'NumericUpDown6
        '
        Me.NumericUpDown6.Location = New System.Drawing.Point(159, 151)
        Me.NumericUpDown6.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDown6.Name = "NumericUpDown6"
        Me.NumericUpDown6.Size = New System.Drawing.Size(40, 20)
        Me.NumericUpDown6.TabIndex = 144
        '
        'Label391
        '
        Me.Label391.AutoSize = True
        Me.Label391.Location = New System.Drawing.Point(481, 178)
        Me.Label391.Name = "Label391"
        Me.Label391.Size = New System.Drawing.Size(15, 13)
        Me.Label391.TabIndex = 141
        Me.Label391.Text = "s."
        '
        'Label392
        '
        Me.Label392.AutoSize = True
        Me.Label392.Location = New System.Drawing.Point(205, 155)
        Me.Label392.Name = "Label392"
        Me.Label392.Size = New System.Drawing.Size(21, 13)
        Me.Label392.TabIndex = 142
        Me.Label392.Text = "º C"
        '
        'Label393
        '
        Me.Label393.AutoSize = True
        Me.Label393.Location = New System.Drawing.Point(40, 153)
        Me.Label393.Name = "Label393"
        Me.Label393.Size = New System.Drawing.Size(108, 13)
        Me.Label393.TabIndex = 143
        Me.Label393.Text = "Máxima temperatura :"
        '
        'Label394
        '
        Me.Label394.AutoSize = True
        Me.Label394.Location = New System.Drawing.Point(289, 154)
        Me.Label394.Name = "Label394"
        Me.Label394.Size = New System.Drawing.Size(143, 13)
        Me.Label394.TabIndex = 138
        Me.Label394.Text = "Min. corriente detec. noche :"
        '
        'Label395
        '
        Me.Label395.AutoSize = True
        Me.Label395.Location = New System.Drawing.Point(289, 125)
        Me.Label395.Name = "Label395"
        Me.Label395.Size = New System.Drawing.Size(124, 13)
        Me.Label395.TabIndex = 137
        Me.Label395.Text = "C. buen funcion. noche :"
        '
        'Label396
        '
        Me.Label396.AutoSize = True
        Me.Label396.Location = New System.Drawing.Point(289, 100)
        Me.Label396.Name = "Label396"
        Me.Label396.Size = New System.Drawing.Size(110, 13)
        Me.Label396.TabIndex = 140
        Me.Label396.Text = "Max. corriente baliza :"
        '
        'Label397
        '
        Me.Label397.AutoSize = True
        Me.Label397.Location = New System.Drawing.Point(289, 46)
        Me.Label397.Name = "Label397"
        Me.Label397.Size = New System.Drawing.Size(143, 13)
        Me.Label397.TabIndex = 139
        Me.Label397.Text = "Tensión alarma bateria baja :"
        '
        'cmbVistaGeneral
        '
        Me.cmbVistaGeneral.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbVistaGeneral.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbVistaGeneral.FormattingEnabled = True
        Me.cmbVistaGeneral.Items.AddRange(New Object() {"Configuración general", "UHF", "AIS"})
        Me.cmbVistaGeneral.Location = New System.Drawing.Point(893, 3)
        Me.cmbVistaGeneral.Name = "cmbVistaGeneral"
        Me.cmbVistaGeneral.Size = New System.Drawing.Size(162, 21)
        Me.cmbVistaGeneral.TabIndex = 13
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(25, 46)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(116, 17)
        Me.CheckBox3.TabIndex = 1
        Me.CheckBox3.Text = "Centro de control 2"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Location = New System.Drawing.Point(25, 23)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(116, 17)
        Me.CheckBox4.TabIndex = 0
        Me.CheckBox4.Text = "Centro de control 1"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'TabPage45
        '
        Me.TabPage45.Controls.Add(Me.ComboBox12)
        Me.TabPage45.Controls.Add(Me.NumericUpDown1)
        Me.TabPage45.Controls.Add(Me.Label234)
        Me.TabPage45.Controls.Add(Me.NumericUpDown2)
        Me.TabPage45.Controls.Add(Me.NumericUpDown3)
        Me.TabPage45.Controls.Add(Me.Label243)
        Me.TabPage45.Controls.Add(Me.NumericUpDown7)
        Me.TabPage45.Controls.Add(Me.Label244)
        Me.TabPage45.Controls.Add(Me.NumericUpDown8)
        Me.TabPage45.Controls.Add(Me.Label245)
        Me.TabPage45.Controls.Add(Me.Label246)
        Me.TabPage45.Controls.Add(Me.ComboBox13)
        Me.TabPage45.Controls.Add(Me.ComboBox14)
        Me.TabPage45.Controls.Add(Me.Label247)
        Me.TabPage45.Controls.Add(Me.ComboBox18)
        Me.TabPage45.Controls.Add(Me.Label253)
        Me.TabPage45.Controls.Add(Me.Label265)
        Me.TabPage45.Controls.Add(Me.Label266)
        Me.TabPage45.Controls.Add(Me.Label268)
        Me.TabPage45.Controls.Add(Me.Label273)
        Me.TabPage45.Location = New System.Drawing.Point(4, 22)
        Me.TabPage45.Name = "TabPage45"
        Me.TabPage45.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage45.Size = New System.Drawing.Size(485, 337)
        Me.TabPage45.TabIndex = 0
        Me.TabPage45.Text = "Radio ICM"
        Me.TabPage45.UseVisualStyleBackColor = True
        '
        'ComboBox12
        '
        Me.ComboBox12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox12.FormattingEnabled = True
        Me.ComboBox12.Items.AddRange(New Object() {"25  mW", "100 mW", "500 mW"})
        Me.ComboBox12.Location = New System.Drawing.Point(149, 44)
        Me.ComboBox12.Name = "ComboBox12"
        Me.ComboBox12.Size = New System.Drawing.Size(101, 21)
        Me.ComboBox12.TabIndex = 11
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Location = New System.Drawing.Point(149, 241)
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(61, 20)
        Me.NumericUpDown1.TabIndex = 8
        '
        'Label234
        '
        Me.Label234.AutoSize = True
        Me.Label234.Location = New System.Drawing.Point(24, 47)
        Me.Label234.Name = "Label234"
        Me.Label234.Size = New System.Drawing.Size(83, 13)
        Me.Label234.TabIndex = 97
        Me.Label234.Text = "Potencia Radio:"
        '
        'NumericUpDown2
        '
        Me.NumericUpDown2.Location = New System.Drawing.Point(149, 213)
        Me.NumericUpDown2.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.NumericUpDown2.Name = "NumericUpDown2"
        Me.NumericUpDown2.Size = New System.Drawing.Size(61, 20)
        Me.NumericUpDown2.TabIndex = 7
        '
        'NumericUpDown3
        '
        Me.NumericUpDown3.Location = New System.Drawing.Point(149, 17)
        Me.NumericUpDown3.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown3.Name = "NumericUpDown3"
        Me.NumericUpDown3.Size = New System.Drawing.Size(61, 20)
        Me.NumericUpDown3.TabIndex = 4
        '
        'Label243
        '
        Me.Label243.AutoSize = True
        Me.Label243.Location = New System.Drawing.Point(24, 19)
        Me.Label243.Name = "Label243"
        Me.Label243.Size = New System.Drawing.Size(104, 13)
        Me.Label243.TabIndex = 3
        Me.Label243.Text = "Identificador de red :"
        '
        'NumericUpDown7
        '
        Me.NumericUpDown7.Location = New System.Drawing.Point(149, 185)
        Me.NumericUpDown7.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDown7.Name = "NumericUpDown7"
        Me.NumericUpDown7.Size = New System.Drawing.Size(61, 20)
        Me.NumericUpDown7.TabIndex = 6
        '
        'Label244
        '
        Me.Label244.AutoSize = True
        Me.Label244.Location = New System.Drawing.Point(24, 75)
        Me.Label244.Name = "Label244"
        Me.Label244.Size = New System.Drawing.Size(109, 13)
        Me.Label244.TabIndex = 4
        Me.Label244.Text = "Modo de asociación :"
        '
        'NumericUpDown8
        '
        Me.NumericUpDown8.Location = New System.Drawing.Point(149, 157)
        Me.NumericUpDown8.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown8.Name = "NumericUpDown8"
        Me.NumericUpDown8.Size = New System.Drawing.Size(61, 20)
        Me.NumericUpDown8.TabIndex = 5
        '
        'Label245
        '
        Me.Label245.AutoSize = True
        Me.Label245.Location = New System.Drawing.Point(24, 103)
        Me.Label245.Name = "Label245"
        Me.Label245.Size = New System.Drawing.Size(114, 13)
        Me.Label245.TabIndex = 4
        Me.Label245.Text = "Criterio de asociación :"
        '
        'Label246
        '
        Me.Label246.AutoSize = True
        Me.Label246.Location = New System.Drawing.Point(24, 131)
        Me.Label246.Name = "Label246"
        Me.Label246.Size = New System.Drawing.Size(109, 13)
        Me.Label246.TabIndex = 4
        Me.Label246.Text = "Modo bajo consumo :"
        '
        'ComboBox13
        '
        Me.ComboBox13.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox13.FormattingEnabled = True
        Me.ComboBox13.Items.AddRange(New Object() {"Auto", "Manual"})
        Me.ComboBox13.Location = New System.Drawing.Point(149, 72)
        Me.ComboBox13.Name = "ComboBox13"
        Me.ComboBox13.Size = New System.Drawing.Size(101, 21)
        Me.ComboBox13.TabIndex = 12
        '
        'ComboBox14
        '
        Me.ComboBox14.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox14.FormattingEnabled = True
        Me.ComboBox14.Items.AddRange(New Object() {"Profundo", "Alto Nivel"})
        Me.ComboBox14.Location = New System.Drawing.Point(149, 100)
        Me.ComboBox14.Name = "ComboBox14"
        Me.ComboBox14.Size = New System.Drawing.Size(101, 21)
        Me.ComboBox14.TabIndex = 13
        '
        'Label247
        '
        Me.Label247.AutoSize = True
        Me.Label247.Location = New System.Drawing.Point(216, 243)
        Me.Label247.Name = "Label247"
        Me.Label247.Size = New System.Drawing.Size(26, 13)
        Me.Label247.TabIndex = 4
        Me.Label247.Text = "min."
        '
        'ComboBox18
        '
        Me.ComboBox18.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox18.FormattingEnabled = True
        Me.ComboBox18.Items.AddRange(New Object() {"OFF", "Parcial", "Total"})
        Me.ComboBox18.Location = New System.Drawing.Point(149, 128)
        Me.ComboBox18.Name = "ComboBox18"
        Me.ComboBox18.Size = New System.Drawing.Size(101, 21)
        Me.ComboBox18.TabIndex = 14
        '
        'Label253
        '
        Me.Label253.AutoSize = True
        Me.Label253.Location = New System.Drawing.Point(24, 159)
        Me.Label253.Name = "Label253"
        Me.Label253.Size = New System.Drawing.Size(109, 13)
        Me.Label253.TabIndex = 4
        Me.Label253.Text = "Longitud superframe :"
        '
        'Label265
        '
        Me.Label265.AutoSize = True
        Me.Label265.Location = New System.Drawing.Point(24, 243)
        Me.Label265.Name = "Label265"
        Me.Label265.Size = New System.Drawing.Size(121, 13)
        Me.Label265.TabIndex = 4
        Me.Label265.Text = "Máx sin noticias coord. :"
        '
        'Label266
        '
        Me.Label266.AutoSize = True
        Me.Label266.Location = New System.Drawing.Point(24, 187)
        Me.Label266.Name = "Label266"
        Me.Label266.Size = New System.Drawing.Size(104, 13)
        Me.Label266.TabIndex = 4
        Me.Label266.Text = "Reset módulo radio :"
        '
        'Label268
        '
        Me.Label268.AutoSize = True
        Me.Label268.Location = New System.Drawing.Point(216, 187)
        Me.Label268.Name = "Label268"
        Me.Label268.Size = New System.Drawing.Size(16, 13)
        Me.Label268.TabIndex = 4
        Me.Label268.Text = "h."
        '
        'Label273
        '
        Me.Label273.AutoSize = True
        Me.Label273.Location = New System.Drawing.Point(24, 215)
        Me.Label273.Name = "Label273"
        Me.Label273.Size = New System.Drawing.Size(103, 13)
        Me.Label273.TabIndex = 4
        Me.Label273.Text = "Password red radio :"
        '
        'TabPage46
        '
        Me.TabPage46.Controls.Add(Me.ComboBox19)
        Me.TabPage46.Controls.Add(Me.Label274)
        Me.TabPage46.Controls.Add(Me.Label276)
        Me.TabPage46.Controls.Add(Me.NumericUpDown9)
        Me.TabPage46.Controls.Add(Me.ComboBox20)
        Me.TabPage46.Controls.Add(Me.NumericUpDown10)
        Me.TabPage46.Controls.Add(Me.Label277)
        Me.TabPage46.Controls.Add(Me.Label278)
        Me.TabPage46.Controls.Add(Me.NumericUpDown11)
        Me.TabPage46.Controls.Add(Me.NumericUpDown12)
        Me.TabPage46.Controls.Add(Me.ComboBox21)
        Me.TabPage46.Controls.Add(Me.Label280)
        Me.TabPage46.Controls.Add(Me.Label281)
        Me.TabPage46.Controls.Add(Me.Label282)
        Me.TabPage46.Location = New System.Drawing.Point(4, 22)
        Me.TabPage46.Name = "TabPage46"
        Me.TabPage46.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage46.Size = New System.Drawing.Size(485, 337)
        Me.TabPage46.TabIndex = 1
        Me.TabPage46.Text = "AIS"
        Me.TabPage46.UseVisualStyleBackColor = True
        '
        'ComboBox19
        '
        Me.ComboBox19.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox19.FormattingEnabled = True
        Me.ComboBox19.Items.AddRange(New Object() {"Desactivada", "Salida digital 1", "Salida digital 2", "Salida digital 3", "Salida digital 4", "Salida digital 5", "Salida digital 6", "Salida digital 7", "Salida digital 8", "Salida digital 9"})
        Me.ComboBox19.Location = New System.Drawing.Point(152, 166)
        Me.ComboBox19.Name = "ComboBox19"
        Me.ComboBox19.Size = New System.Drawing.Size(101, 21)
        Me.ComboBox19.TabIndex = 180
        '
        'Label274
        '
        Me.Label274.AutoSize = True
        Me.Label274.Location = New System.Drawing.Point(24, 19)
        Me.Label274.Name = "Label274"
        Me.Label274.Size = New System.Drawing.Size(93, 13)
        Me.Label274.TabIndex = 110
        Me.Label274.Text = "Nº MMSI destino :"
        '
        'Label276
        '
        Me.Label276.AutoSize = True
        Me.Label276.Location = New System.Drawing.Point(24, 169)
        Me.Label276.Name = "Label276"
        Me.Label276.Size = New System.Drawing.Size(105, 13)
        Me.Label276.TabIndex = 179
        Me.Label276.Text = "Alim. RACON AIS 2 :"
        '
        'NumericUpDown9
        '
        Me.NumericUpDown9.Location = New System.Drawing.Point(152, 77)
        Me.NumericUpDown9.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.NumericUpDown9.Name = "NumericUpDown9"
        Me.NumericUpDown9.Size = New System.Drawing.Size(61, 20)
        Me.NumericUpDown9.TabIndex = 3
    End Sub
End Class
