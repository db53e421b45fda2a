Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart16()
        '
        'cmbmmbUnidadAnal4
        '
        Me.cmbmmbUnidadAnal4.Location = New System.Drawing.Point(35, 168)
        Me.cmbmmbUnidadAnal4.Name = "cmbmmbUnidadAnal4"
        Me.cmbmmbUnidadAnal4.Size = New System.Drawing.Size(94, 21)
        Me.cmbmmbUnidadAnal4.TabIndex = 147
        Me.cmbmmbUnidadAnal4.Visible = False
        '
        'cmbmmbUnidadAnal3
        '
        Me.cmbmmbUnidadAnal3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbmmbUnidadAnal3.FormattingEnabled = True
        Me.cmbmmbUnidadAnal3.Items.AddRange(New Object() {"mV", "V", "mA", "A"})
        Me.cmbmmbUnidadAnal3.Location = New System.Drawing.Point(55, 169)
        Me.cmbmmbUnidadAnal3.Name = "cmbmmbUnidadAnal3"
        Me.cmbmmbUnidadAnal3.Size = New System.Drawing.Size(94, 21)
        Me.cmbmmbUnidadAnal3.TabIndex = 147
        Me.cmbmmbUnidadAnal3.Visible = False
        '
        'cmbmmbUnidadAnal2
        '
        Me.cmbmmbUnidadAnal2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbmmbUnidadAnal2.FormattingEnabled = True
        Me.cmbmmbUnidadAnal2.Items.AddRange(New Object() {"mV", "V", "mA", "A"})
        Me.cmbmmbUnidadAnal2.Location = New System.Drawing.Point(32, 168)
        Me.cmbmmbUnidadAnal2.Name = "cmbmmbUnidadAnal2"
        Me.cmbmmbUnidadAnal2.Size = New System.Drawing.Size(94, 21)
        Me.cmbmmbUnidadAnal2.TabIndex = 147
        Me.cmbmmbUnidadAnal2.Visible = False
        '
        'lblmmbMaxCorrienteBalizaA
        '
        Me.lblmmbMaxCorrienteBalizaA.AutoSize = True
        Me.lblmmbMaxCorrienteBalizaA.Location = New System.Drawing.Point(208, 224)
        Me.lblmmbMaxCorrienteBalizaA.Name = "lblmmbMaxCorrienteBalizaA"
        Me.lblmmbMaxCorrienteBalizaA.Size = New System.Drawing.Size(14, 13)
        Me.lblmmbMaxCorrienteBalizaA.TabIndex = 133
        Me.lblmmbMaxCorrienteBalizaA.Text = "A"
        '
        'cmbmmbCorrienteBaliza
        '
        Me.cmbmmbCorrienteBaliza.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbmmbCorrienteBaliza.FormattingEnabled = True
        Me.cmbmmbCorrienteBaliza.Items.AddRange(New Object() {"Desactivada", "Entrada analógica 1", "Entrada analógica 2", "Entrada analógica 3", "Entrada analógica 4", "Entrada analógica 5", "Entrada analógica 6", "Sensor Potencia", "MF12"})
        Me.cmbmmbCorrienteBaliza.Location = New System.Drawing.Point(105, 137)
        Me.cmbmmbCorrienteBaliza.Name = "cmbmmbCorrienteBaliza"
        Me.cmbmmbCorrienteBaliza.Size = New System.Drawing.Size(123, 21)
        Me.cmbmmbCorrienteBaliza.TabIndex = 14
        '
        'btnAbrirFicheroMMB02
        '
        Me.btnAbrirFicheroMMB02.Location = New System.Drawing.Point(778, 634)
        Me.btnAbrirFicheroMMB02.Name = "btnAbrirFicheroMMB02"
        Me.btnAbrirFicheroMMB02.Size = New System.Drawing.Size(100, 28)
        Me.btnAbrirFicheroMMB02.TabIndex = 52
        Me.btnAbrirFicheroMMB02.Text = "Abrir fichero"
        Me.btnAbrirFicheroMMB02.UseVisualStyleBackColor = True
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.TabEntradasExternas)
        Me.GroupBox17.Location = New System.Drawing.Point(4, 392)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(568, 159)
        Me.GroupBox17.TabIndex = 17
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "  Opciones entradas externas  "
        '
        'TabEntradasExternas
        '
        Me.TabEntradasExternas.Controls.Add(Me.TabPage8)
        Me.TabEntradasExternas.Controls.Add(Me.TabPage9)
        Me.TabEntradasExternas.Controls.Add(Me.TabPage10)
        Me.TabEntradasExternas.Controls.Add(Me.TabPage11)
        Me.TabEntradasExternas.Controls.Add(Me.TabPage12)
        Me.TabEntradasExternas.Controls.Add(Me.TabPage13)
        Me.TabEntradasExternas.Controls.Add(Me.TabPage14)
        Me.TabEntradasExternas.Controls.Add(Me.TabPage15)
        Me.TabEntradasExternas.Controls.Add(Me.TabPage16)
        Me.TabEntradasExternas.Controls.Add(Me.TabPage17)
        Me.TabEntradasExternas.Controls.Add(Me.TabPage18)
        Me.TabEntradasExternas.Controls.Add(Me.TabPage19)
        Me.TabEntradasExternas.Controls.Add(Me.TabPage20)
        Me.TabEntradasExternas.Controls.Add(Me.TabPage21)
        Me.TabEntradasExternas.Controls.Add(Me.TabPage22)
        Me.TabEntradasExternas.Controls.Add(Me.TabPage23)
        Me.TabEntradasExternas.Location = New System.Drawing.Point(20, 19)
        Me.TabEntradasExternas.Name = "TabEntradasExternas"
        Me.TabEntradasExternas.SelectedIndex = 0
        Me.TabEntradasExternas.Size = New System.Drawing.Size(483, 126)
        Me.TabEntradasExternas.TabIndex = 0
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.cmbmmbOpcionesEntrada1)
        Me.TabPage8.Controls.Add(Me.cmbmmbOpcionesEx1)
        Me.TabPage8.Controls.Add(Me.lblmmbOpcionesEx1)
        Me.TabPage8.Controls.Add(Me.lblmmbDescripcionEx1)
        Me.TabPage8.Controls.Add(Me.txtmmbDescripcionEx1)
        Me.TabPage8.Controls.Add(Me.txtmmbTmpEx1)
        Me.TabPage8.Controls.Add(Me.lblmmbTmpEx1seg)
        Me.TabPage8.Controls.Add(Me.lblmmbTmpEx1)
        Me.TabPage8.Controls.Add(Me.Panel2)
        Me.TabPage8.Location = New System.Drawing.Point(4, 22)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage8.Size = New System.Drawing.Size(475, 100)
        Me.TabPage8.TabIndex = 0
        Me.TabPage8.Text = "E1"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'cmbmmbOpcionesEntrada1
        '
        Me.cmbmmbOpcionesEntrada1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbmmbOpcionesEntrada1.FormattingEnabled = True
        Me.cmbmmbOpcionesEntrada1.Items.AddRange(New Object() {"Externa", "Sensor de giro 1", "Destelladora"})
        Me.cmbmmbOpcionesEntrada1.Location = New System.Drawing.Point(297, 9)
        Me.cmbmmbOpcionesEntrada1.Name = "cmbmmbOpcionesEntrada1"
        Me.cmbmmbOpcionesEntrada1.Size = New System.Drawing.Size(103, 21)
        Me.cmbmmbOpcionesEntrada1.TabIndex = 1
        '
        'cmbmmbOpcionesEx1
        '
        Me.cmbmmbOpcionesEx1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbmmbOpcionesEx1.FormattingEnabled = True
        Me.cmbmmbOpcionesEx1.Items.AddRange(New Object() {"Deshabilitada", "NA (Abierto)", "NC (cerrado)"})
        Me.cmbmmbOpcionesEx1.Location = New System.Drawing.Point(75, 12)
        Me.cmbmmbOpcionesEx1.Name = "cmbmmbOpcionesEx1"
        Me.cmbmmbOpcionesEx1.Size = New System.Drawing.Size(119, 21)
        Me.cmbmmbOpcionesEx1.TabIndex = 117
        '
        'lblmmbOpcionesEx1
        '
        Me.lblmmbOpcionesEx1.AutoSize = True
        Me.lblmmbOpcionesEx1.Location = New System.Drawing.Point(6, 17)
        Me.lblmmbOpcionesEx1.Name = "lblmmbOpcionesEx1"
        Me.lblmmbOpcionesEx1.Size = New System.Drawing.Size(58, 13)
        Me.lblmmbOpcionesEx1.TabIndex = 116
        Me.lblmmbOpcionesEx1.Text = "Opciones :"
        '
        'lblmmbDescripcionEx1
        '
        Me.lblmmbDescripcionEx1.AutoSize = True
        Me.lblmmbDescripcionEx1.Location = New System.Drawing.Point(6, 49)
        Me.lblmmbDescripcionEx1.Name = "lblmmbDescripcionEx1"
        Me.lblmmbDescripcionEx1.Size = New System.Drawing.Size(69, 13)
        Me.lblmmbDescripcionEx1.TabIndex = 115
        Me.lblmmbDescripcionEx1.Text = "Descripción :"
        '
        'txtmmbDescripcionEx1
        '
        Me.txtmmbDescripcionEx1.Location = New System.Drawing.Point(75, 46)
        Me.txtmmbDescripcionEx1.MaxLength = 14
        Me.txtmmbDescripcionEx1.Name = "txtmmbDescripcionEx1"
        Me.txtmmbDescripcionEx1.Size = New System.Drawing.Size(119, 20)
        Me.txtmmbDescripcionEx1.TabIndex = 114
        '
        'txtmmbTmpEx1
        '
        Me.txtmmbTmpEx1.Location = New System.Drawing.Point(282, 71)
        Me.txtmmbTmpEx1.Mask = "999,9"
        Me.txtmmbTmpEx1.Name = "txtmmbTmpEx1"
        Me.txtmmbTmpEx1.Size = New System.Drawing.Size(45, 20)
        Me.txtmmbTmpEx1.TabIndex = 100
        Me.txtmmbTmpEx1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblmmbTmpEx1seg
        '
        Me.lblmmbTmpEx1seg.AutoSize = True
        Me.lblmmbTmpEx1seg.Location = New System.Drawing.Point(327, 75)
        Me.lblmmbTmpEx1seg.Name = "lblmmbTmpEx1seg"
        Me.lblmmbTmpEx1seg.Size = New System.Drawing.Size(64, 13)
        Me.lblmmbTmpEx1seg.TabIndex = 97
        Me.lblmmbTmpEx1seg.Text = "(XXX,X seg)"
        '
        'lblmmbTmpEx1
        '
        Me.lblmmbTmpEx1.AutoSize = True
        Me.lblmmbTmpEx1.Location = New System.Drawing.Point(200, 75)
        Me.lblmmbTmpEx1.Name = "lblmmbTmpEx1"
        Me.lblmmbTmpEx1.Size = New System.Drawing.Size(81, 13)
        Me.lblmmbTmpEx1.TabIndex = 97
        Me.lblmmbTmpEx1.Text = "Tmp Activación"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.rbnmmbEstadoEx1)
        Me.Panel2.Controls.Add(Me.rbnmmbAlarmaEx1)
        Me.Panel2.Location = New System.Drawing.Point(203, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(80, 63)
        Me.Panel2.TabIndex = 0
        '
        'rbnmmbEstadoEx1
        '
        Me.rbnmmbEstadoEx1.AutoSize = True
        Me.rbnmmbEstadoEx1.Location = New System.Drawing.Point(11, 35)
        Me.rbnmmbEstadoEx1.Name = "rbnmmbEstadoEx1"
        Me.rbnmmbEstadoEx1.Size = New System.Drawing.Size(58, 17)
        Me.rbnmmbEstadoEx1.TabIndex = 0
        Me.rbnmmbEstadoEx1.TabStop = True
        Me.rbnmmbEstadoEx1.Text = "Estado"
        Me.rbnmmbEstadoEx1.UseVisualStyleBackColor = True
        '
        'rbnmmbAlarmaEx1
        '
        Me.rbnmmbAlarmaEx1.AutoSize = True
        Me.rbnmmbAlarmaEx1.Location = New System.Drawing.Point(11, 12)
        Me.rbnmmbAlarmaEx1.Name = "rbnmmbAlarmaEx1"
        Me.rbnmmbAlarmaEx1.Size = New System.Drawing.Size(57, 17)
        Me.rbnmmbAlarmaEx1.TabIndex = 0
        Me.rbnmmbAlarmaEx1.TabStop = True
        Me.rbnmmbAlarmaEx1.Text = "Alarma"
        Me.rbnmmbAlarmaEx1.UseVisualStyleBackColor = True
        '
        'TabPage9
        '
        Me.TabPage9.Controls.Add(Me.cmbmmbOpcionesEntrada2)
        Me.TabPage9.Controls.Add(Me.cmbmmbOpcionesEx2)
        Me.TabPage9.Controls.Add(Me.lblmmbOpcionesEx2)
        Me.TabPage9.Controls.Add(Me.lblmmbDescripcionEx2)
        Me.TabPage9.Controls.Add(Me.txtmmbDescripcionEx2)
        Me.TabPage9.Controls.Add(Me.txtmmbTmpEx2)
        Me.TabPage9.Controls.Add(Me.lblmmbTmpEx2seg)
        Me.TabPage9.Controls.Add(Me.lblmmbTmpEx2)
        Me.TabPage9.Controls.Add(Me.Panel5)
        Me.TabPage9.Location = New System.Drawing.Point(4, 22)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage9.Size = New System.Drawing.Size(475, 100)
        Me.TabPage9.TabIndex = 1
        Me.TabPage9.Text = "E2"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'cmbmmbOpcionesEntrada2
        '
        Me.cmbmmbOpcionesEntrada2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbmmbOpcionesEntrada2.FormattingEnabled = True
        Me.cmbmmbOpcionesEntrada2.Items.AddRange(New Object() {"Externa", "Sensor de giro 1", "Destelladora"})
        Me.cmbmmbOpcionesEntrada2.Location = New System.Drawing.Point(297, 9)
        Me.cmbmmbOpcionesEntrada2.Name = "cmbmmbOpcionesEntrada2"
        Me.cmbmmbOpcionesEntrada2.Size = New System.Drawing.Size(103, 21)
        Me.cmbmmbOpcionesEntrada2.TabIndex = 118
        '
        'cmbmmbOpcionesEx2
        '
        Me.cmbmmbOpcionesEx2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbmmbOpcionesEx2.FormattingEnabled = True
        Me.cmbmmbOpcionesEx2.Items.AddRange(New Object() {"Deshabilitada", "NA (Abierto)", "NC (cerrado)"})
        Me.cmbmmbOpcionesEx2.Location = New System.Drawing.Point(75, 12)
        Me.cmbmmbOpcionesEx2.Name = "cmbmmbOpcionesEx2"
        Me.cmbmmbOpcionesEx2.Size = New System.Drawing.Size(119, 21)
        Me.cmbmmbOpcionesEx2.TabIndex = 117
        '
        'lblmmbOpcionesEx2
        '
        Me.lblmmbOpcionesEx2.AutoSize = True
        Me.lblmmbOpcionesEx2.Location = New System.Drawing.Point(6, 17)
        Me.lblmmbOpcionesEx2.Name = "lblmmbOpcionesEx2"
        Me.lblmmbOpcionesEx2.Size = New System.Drawing.Size(58, 13)
        Me.lblmmbOpcionesEx2.TabIndex = 116
        Me.lblmmbOpcionesEx2.Text = "Opciones :"
        '
        'lblmmbDescripcionEx2
        '
        Me.lblmmbDescripcionEx2.AutoSize = True
        Me.lblmmbDescripcionEx2.Location = New System.Drawing.Point(6, 49)
        Me.lblmmbDescripcionEx2.Name = "lblmmbDescripcionEx2"
        Me.lblmmbDescripcionEx2.Size = New System.Drawing.Size(69, 13)
        Me.lblmmbDescripcionEx2.TabIndex = 115
        Me.lblmmbDescripcionEx2.Text = "Descripción :"
        '
        'txtmmbDescripcionEx2
        '
        Me.txtmmbDescripcionEx2.Location = New System.Drawing.Point(75, 46)
        Me.txtmmbDescripcionEx2.MaxLength = 14
        Me.txtmmbDescripcionEx2.Name = "txtmmbDescripcionEx2"
        Me.txtmmbDescripcionEx2.Size = New System.Drawing.Size(119, 20)
        Me.txtmmbDescripcionEx2.TabIndex = 114
        '
        'txtmmbTmpEx2
        '
        Me.txtmmbTmpEx2.Location = New System.Drawing.Point(282, 71)
        Me.txtmmbTmpEx2.Mask = "999,9"
        Me.txtmmbTmpEx2.Name = "txtmmbTmpEx2"
        Me.txtmmbTmpEx2.Size = New System.Drawing.Size(45, 20)
        Me.txtmmbTmpEx2.TabIndex = 101
        Me.txtmmbTmpEx2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblmmbTmpEx2seg
        '
        Me.lblmmbTmpEx2seg.AutoSize = True
        Me.lblmmbTmpEx2seg.Location = New System.Drawing.Point(327, 75)
        Me.lblmmbTmpEx2seg.Name = "lblmmbTmpEx2seg"
        Me.lblmmbTmpEx2seg.Size = New System.Drawing.Size(64, 13)
        Me.lblmmbTmpEx2seg.TabIndex = 97
        Me.lblmmbTmpEx2seg.Text = "(XXX,X seg)"
        '
        'lblmmbTmpEx2
        '
        Me.lblmmbTmpEx2.AutoSize = True
        Me.lblmmbTmpEx2.Location = New System.Drawing.Point(200, 75)
        Me.lblmmbTmpEx2.Name = "lblmmbTmpEx2"
        Me.lblmmbTmpEx2.Size = New System.Drawing.Size(81, 13)
        Me.lblmmbTmpEx2.TabIndex = 97
        Me.lblmmbTmpEx2.Text = "Tmp Activación"
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.rbnmmbEstadoEx2)
        Me.Panel5.Controls.Add(Me.rbnmmbAlarmaEx2)
        Me.Panel5.Location = New System.Drawing.Point(203, 3)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(80, 63)
        Me.Panel5.TabIndex = 0
        '
        'rbnmmbEstadoEx2
        '
        Me.rbnmmbEstadoEx2.AutoSize = True
        Me.rbnmmbEstadoEx2.Location = New System.Drawing.Point(11, 35)
        Me.rbnmmbEstadoEx2.Name = "rbnmmbEstadoEx2"
        Me.rbnmmbEstadoEx2.Size = New System.Drawing.Size(58, 17)
        Me.rbnmmbEstadoEx2.TabIndex = 0
        Me.rbnmmbEstadoEx2.TabStop = True
        Me.rbnmmbEstadoEx2.Text = "Estado"
        Me.rbnmmbEstadoEx2.UseVisualStyleBackColor = True
        '
        'rbnmmbAlarmaEx2
        '
        Me.rbnmmbAlarmaEx2.AutoSize = True
        Me.rbnmmbAlarmaEx2.Location = New System.Drawing.Point(11, 12)
        Me.rbnmmbAlarmaEx2.Name = "rbnmmbAlarmaEx2"
        Me.rbnmmbAlarmaEx2.Size = New System.Drawing.Size(57, 17)
        Me.rbnmmbAlarmaEx2.TabIndex = 0
        Me.rbnmmbAlarmaEx2.TabStop = True
        Me.rbnmmbAlarmaEx2.Text = "Alarma"
        Me.rbnmmbAlarmaEx2.UseVisualStyleBackColor = True
        '
        'TabPage10
        '
        Me.TabPage10.Controls.Add(Me.cmbmmbOpcionesEx3)
        Me.TabPage10.Controls.Add(Me.lblmmbOpcionesEx3)
        Me.TabPage10.Controls.Add(Me.lblmmbDescripcionEx3)
        Me.TabPage10.Controls.Add(Me.txtmmbDescripcionEx3)
        Me.TabPage10.Controls.Add(Me.txtmmbTmpEx3)
        Me.TabPage10.Controls.Add(Me.lblmmbTmpEx3seg)
        Me.TabPage10.Controls.Add(Me.lblmmbTmpEx3)
        Me.TabPage10.Controls.Add(Me.Panel7)
        Me.TabPage10.Location = New System.Drawing.Point(4, 22)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage10.Size = New System.Drawing.Size(475, 100)
        Me.TabPage10.TabIndex = 2
        Me.TabPage10.Text = "E3"
        Me.TabPage10.UseVisualStyleBackColor = True
        '
        'cmbmmbOpcionesEx3
        '
        Me.cmbmmbOpcionesEx3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbmmbOpcionesEx3.FormattingEnabled = True
        Me.cmbmmbOpcionesEx3.Items.AddRange(New Object() {"Deshabilitada", "NA (Abierto)", "NC (cerrado)"})
        Me.cmbmmbOpcionesEx3.Location = New System.Drawing.Point(75, 12)
        Me.cmbmmbOpcionesEx3.Name = "cmbmmbOpcionesEx3"
        Me.cmbmmbOpcionesEx3.Size = New System.Drawing.Size(119, 21)
        Me.cmbmmbOpcionesEx3.TabIndex = 113
        '
        'lblmmbOpcionesEx3
        '
        Me.lblmmbOpcionesEx3.AutoSize = True
        Me.lblmmbOpcionesEx3.Location = New System.Drawing.Point(6, 17)
        Me.lblmmbOpcionesEx3.Name = "lblmmbOpcionesEx3"
        Me.lblmmbOpcionesEx3.Size = New System.Drawing.Size(58, 13)
        Me.lblmmbOpcionesEx3.TabIndex = 112
        Me.lblmmbOpcionesEx3.Text = "Opciones :"
        '
        'lblmmbDescripcionEx3
        '
        Me.lblmmbDescripcionEx3.AutoSize = True
        Me.lblmmbDescripcionEx3.Location = New System.Drawing.Point(6, 49)
        Me.lblmmbDescripcionEx3.Name = "lblmmbDescripcionEx3"
        Me.lblmmbDescripcionEx3.Size = New System.Drawing.Size(69, 13)
        Me.lblmmbDescripcionEx3.TabIndex = 111
        Me.lblmmbDescripcionEx3.Text = "Descripción :"
        '
        'txtmmbDescripcionEx3
        '
        Me.txtmmbDescripcionEx3.Location = New System.Drawing.Point(75, 46)
        Me.txtmmbDescripcionEx3.MaxLength = 14
        Me.txtmmbDescripcionEx3.Name = "txtmmbDescripcionEx3"
        Me.txtmmbDescripcionEx3.Size = New System.Drawing.Size(119, 20)
        Me.txtmmbDescripcionEx3.TabIndex = 110
        '
        'txtmmbTmpEx3
        '
        Me.txtmmbTmpEx3.Location = New System.Drawing.Point(302, 24)
        Me.txtmmbTmpEx3.Mask = "999,9"
        Me.txtmmbTmpEx3.Name = "txtmmbTmpEx3"
        Me.txtmmbTmpEx3.Size = New System.Drawing.Size(45, 20)
        Me.txtmmbTmpEx3.TabIndex = 101
        Me.txtmmbTmpEx3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblmmbTmpEx3seg
        '
        Me.lblmmbTmpEx3seg.AutoSize = True
        Me.lblmmbTmpEx3seg.Location = New System.Drawing.Point(296, 49)
        Me.lblmmbTmpEx3seg.Name = "lblmmbTmpEx3seg"
        Me.lblmmbTmpEx3seg.Size = New System.Drawing.Size(64, 13)
        Me.lblmmbTmpEx3seg.TabIndex = 97
        Me.lblmmbTmpEx3seg.Text = "(XXX,X seg)"
        '
        'lblmmbTmpEx3
        '
        Me.lblmmbTmpEx3.AutoSize = True
        Me.lblmmbTmpEx3.Location = New System.Drawing.Point(284, 10)
        Me.lblmmbTmpEx3.Name = "lblmmbTmpEx3"
        Me.lblmmbTmpEx3.Size = New System.Drawing.Size(81, 13)
        Me.lblmmbTmpEx3.TabIndex = 97
        Me.lblmmbTmpEx3.Text = "Tmp Activación"
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.rbnmmbEstadoEx3)
        Me.Panel7.Controls.Add(Me.rbnmmbAlarmaEx3)
        Me.Panel7.Location = New System.Drawing.Point(203, 3)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(80, 63)
        Me.Panel7.TabIndex = 0
        '
        'rbnmmbEstadoEx3
        '
        Me.rbnmmbEstadoEx3.AutoSize = True
        Me.rbnmmbEstadoEx3.Location = New System.Drawing.Point(11, 35)
        Me.rbnmmbEstadoEx3.Name = "rbnmmbEstadoEx3"
        Me.rbnmmbEstadoEx3.Size = New System.Drawing.Size(58, 17)
        Me.rbnmmbEstadoEx3.TabIndex = 0
        Me.rbnmmbEstadoEx3.TabStop = True
        Me.rbnmmbEstadoEx3.Text = "Estado"
        Me.rbnmmbEstadoEx3.UseVisualStyleBackColor = True
        '
        'rbnmmbAlarmaEx3
        '
        Me.rbnmmbAlarmaEx3.AutoSize = True
        Me.rbnmmbAlarmaEx3.Location = New System.Drawing.Point(11, 12)
        Me.rbnmmbAlarmaEx3.Name = "rbnmmbAlarmaEx3"
        Me.rbnmmbAlarmaEx3.Size = New System.Drawing.Size(57, 17)
        Me.rbnmmbAlarmaEx3.TabIndex = 0
        Me.rbnmmbAlarmaEx3.TabStop = True
        Me.rbnmmbAlarmaEx3.Text = "Alarma"
        Me.rbnmmbAlarmaEx3.UseVisualStyleBackColor = True
        '
        'TabPage11
        '
        Me.TabPage11.Controls.Add(Me.cmbmmbOpcionesEx4)
        Me.TabPage11.Controls.Add(Me.lblmmbOpcionesEx4)
        Me.TabPage11.Controls.Add(Me.lblmmbDescripcionEx4)
        Me.TabPage11.Controls.Add(Me.txtmmbDescripcionEx4)
        Me.TabPage11.Controls.Add(Me.txtmmbTmpEx4)
        Me.TabPage11.Controls.Add(Me.lblmmbTmpEx4seg)
        Me.TabPage11.Controls.Add(Me.lblmmbTmpEx4)
        Me.TabPage11.Controls.Add(Me.Panel11)
        Me.TabPage11.Location = New System.Drawing.Point(4, 22)
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage11.Size = New System.Drawing.Size(475, 100)
        Me.TabPage11.TabIndex = 3
        Me.TabPage11.Text = "E4"
        Me.TabPage11.UseVisualStyleBackColor = True
        '
        'cmbmmbOpcionesEx4
        '
        Me.cmbmmbOpcionesEx4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbmmbOpcionesEx4.FormattingEnabled = True
        Me.cmbmmbOpcionesEx4.Items.AddRange(New Object() {"Deshabilitada", "NA (Abierto)", "NC (cerrado)"})
        Me.cmbmmbOpcionesEx4.Location = New System.Drawing.Point(75, 12)
        Me.cmbmmbOpcionesEx4.Name = "cmbmmbOpcionesEx4"
        Me.cmbmmbOpcionesEx4.Size = New System.Drawing.Size(119, 21)
        Me.cmbmmbOpcionesEx4.TabIndex = 113
        '
        'lblmmbOpcionesEx4
        '
        Me.lblmmbOpcionesEx4.AutoSize = True
        Me.lblmmbOpcionesEx4.Location = New System.Drawing.Point(6, 17)
        Me.lblmmbOpcionesEx4.Name = "lblmmbOpcionesEx4"
        Me.lblmmbOpcionesEx4.Size = New System.Drawing.Size(58, 13)
        Me.lblmmbOpcionesEx4.TabIndex = 112
        Me.lblmmbOpcionesEx4.Text = "Opciones :"
        '
        'lblmmbDescripcionEx4
        '
        Me.lblmmbDescripcionEx4.AutoSize = True
        Me.lblmmbDescripcionEx4.Location = New System.Drawing.Point(6, 49)
        Me.lblmmbDescripcionEx4.Name = "lblmmbDescripcionEx4"
        Me.lblmmbDescripcionEx4.Size = New System.Drawing.Size(69, 13)
        Me.lblmmbDescripcionEx4.TabIndex = 111
        Me.lblmmbDescripcionEx4.Text = "Descripción :"
        '
        'txtmmbDescripcionEx4
        '
        Me.txtmmbDescripcionEx4.Location = New System.Drawing.Point(75, 46)
        Me.txtmmbDescripcionEx4.MaxLength = 14
        Me.txtmmbDescripcionEx4.Name = "txtmmbDescripcionEx4"
        Me.txtmmbDescripcionEx4.Size = New System.Drawing.Size(119, 20)
        Me.txtmmbDescripcionEx4.TabIndex = 110
        '
        'txtmmbTmpEx4
        '
        Me.txtmmbTmpEx4.Location = New System.Drawing.Point(302, 24)
        Me.txtmmbTmpEx4.Mask = "999,9"
        Me.txtmmbTmpEx4.Name = "txtmmbTmpEx4"
        Me.txtmmbTmpEx4.Size = New System.Drawing.Size(45, 20)
        Me.txtmmbTmpEx4.TabIndex = 101
        Me.txtmmbTmpEx4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblmmbTmpEx4seg
        '
        Me.lblmmbTmpEx4seg.AutoSize = True
        Me.lblmmbTmpEx4seg.Location = New System.Drawing.Point(296, 49)
        Me.lblmmbTmpEx4seg.Name = "lblmmbTmpEx4seg"
        Me.lblmmbTmpEx4seg.Size = New System.Drawing.Size(64, 13)
        Me.lblmmbTmpEx4seg.TabIndex = 97
        Me.lblmmbTmpEx4seg.Text = "(XXX,X seg)"
        '
        'lblmmbTmpEx4
        '
        Me.lblmmbTmpEx4.AutoSize = True
        Me.lblmmbTmpEx4.Location = New System.Drawing.Point(284, 10)
        Me.lblmmbTmpEx4.Name = "lblmmbTmpEx4"
        Me.lblmmbTmpEx4.Size = New System.Drawing.Size(81, 13)
        Me.lblmmbTmpEx4.TabIndex = 97
        Me.lblmmbTmpEx4.Text = "Tmp Activación"
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.rbnmmbEstadoEx4)
        Me.Panel11.Controls.Add(Me.rbnmmbAlarmaEx4)
        Me.Panel11.Location = New System.Drawing.Point(203, 3)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(80, 63)
        Me.Panel11.TabIndex = 0
        '
        'rbnmmbEstadoEx4
        '
        Me.rbnmmbEstadoEx4.AutoSize = True
        Me.rbnmmbEstadoEx4.Location = New System.Drawing.Point(11, 35)
        Me.rbnmmbEstadoEx4.Name = "rbnmmbEstadoEx4"
        Me.rbnmmbEstadoEx4.Size = New System.Drawing.Size(58, 17)
        Me.rbnmmbEstadoEx4.TabIndex = 0
        Me.rbnmmbEstadoEx4.TabStop = True
        Me.rbnmmbEstadoEx4.Text = "Estado"
        Me.rbnmmbEstadoEx4.UseVisualStyleBackColor = True
        '
        'rbnmmbAlarmaEx4
        '
        Me.rbnmmbAlarmaEx4.AutoSize = True
        Me.rbnmmbAlarmaEx4.Location = New System.Drawing.Point(11, 12)
        Me.rbnmmbAlarmaEx4.Name = "rbnmmbAlarmaEx4"
        Me.rbnmmbAlarmaEx4.Size = New System.Drawing.Size(57, 17)
        Me.rbnmmbAlarmaEx4.TabIndex = 0
        Me.rbnmmbAlarmaEx4.TabStop = True
        Me.rbnmmbAlarmaEx4.Text = "Alarma"
        Me.rbnmmbAlarmaEx4.UseVisualStyleBackColor = True
        '
        'TabPage12
        '
        Me.TabPage12.Controls.Add(Me.cmbmmbOpcionesEx5)
        Me.TabPage12.Controls.Add(Me.lblmmbOpcionesEx5)
        Me.TabPage12.Controls.Add(Me.lblmmbDescripcionEx5)
        Me.TabPage12.Controls.Add(Me.txtmmbDescripcionEx5)
        Me.TabPage12.Controls.Add(Me.txtmmbTmpEx5)
        Me.TabPage12.Controls.Add(Me.lblmmbTmpEx5seg)
        Me.TabPage12.Controls.Add(Me.lblmmbTmpEx5)
        Me.TabPage12.Controls.Add(Me.Panel13)
        Me.TabPage12.Location = New System.Drawing.Point(4, 22)
        Me.TabPage12.Name = "TabPage12"
        Me.TabPage12.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage12.Size = New System.Drawing.Size(475, 100)
        Me.TabPage12.TabIndex = 4
        Me.TabPage12.Text = "E5"
        Me.TabPage12.UseVisualStyleBackColor = True
        '
        'cmbmmbOpcionesEx5
        '
        Me.cmbmmbOpcionesEx5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbmmbOpcionesEx5.FormattingEnabled = True
        Me.cmbmmbOpcionesEx5.Items.AddRange(New Object() {"Deshabilitada", "NA (Abierto)", "NC (cerrado)"})
        Me.cmbmmbOpcionesEx5.Location = New System.Drawing.Point(75, 12)
        Me.cmbmmbOpcionesEx5.Name = "cmbmmbOpcionesEx5"
        Me.cmbmmbOpcionesEx5.Size = New System.Drawing.Size(119, 21)
        Me.cmbmmbOpcionesEx5.TabIndex = 109
        '
        'lblmmbOpcionesEx5
        '
        Me.lblmmbOpcionesEx5.AutoSize = True
        Me.lblmmbOpcionesEx5.Location = New System.Drawing.Point(6, 17)
        Me.lblmmbOpcionesEx5.Name = "lblmmbOpcionesEx5"
        Me.lblmmbOpcionesEx5.Size = New System.Drawing.Size(58, 13)
        Me.lblmmbOpcionesEx5.TabIndex = 108
        Me.lblmmbOpcionesEx5.Text = "Opciones :"
        '
        'lblmmbDescripcionEx5
        '
        Me.lblmmbDescripcionEx5.AutoSize = True
        Me.lblmmbDescripcionEx5.Location = New System.Drawing.Point(6, 49)
        Me.lblmmbDescripcionEx5.Name = "lblmmbDescripcionEx5"
        Me.lblmmbDescripcionEx5.Size = New System.Drawing.Size(69, 13)
        Me.lblmmbDescripcionEx5.TabIndex = 107
        Me.lblmmbDescripcionEx5.Text = "Descripción :"
        '
        'txtmmbDescripcionEx5
        '
        Me.txtmmbDescripcionEx5.Location = New System.Drawing.Point(75, 46)
        Me.txtmmbDescripcionEx5.MaxLength = 14
        Me.txtmmbDescripcionEx5.Name = "txtmmbDescripcionEx5"
        Me.txtmmbDescripcionEx5.Size = New System.Drawing.Size(119, 20)
        Me.txtmmbDescripcionEx5.TabIndex = 106
        '
        'txtmmbTmpEx5
        '
        Me.txtmmbTmpEx5.Location = New System.Drawing.Point(302, 24)
        Me.txtmmbTmpEx5.Mask = "999,9"
        Me.txtmmbTmpEx5.Name = "txtmmbTmpEx5"
        Me.txtmmbTmpEx5.Size = New System.Drawing.Size(45, 20)
        Me.txtmmbTmpEx5.TabIndex = 101
        Me.txtmmbTmpEx5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblmmbTmpEx5seg
        '
        Me.lblmmbTmpEx5seg.AutoSize = True
        Me.lblmmbTmpEx5seg.Location = New System.Drawing.Point(296, 49)
        Me.lblmmbTmpEx5seg.Name = "lblmmbTmpEx5seg"
        Me.lblmmbTmpEx5seg.Size = New System.Drawing.Size(64, 13)
        Me.lblmmbTmpEx5seg.TabIndex = 97
        Me.lblmmbTmpEx5seg.Text = "(XXX,X seg)"
        '
        'lblmmbTmpEx5
        '
        Me.lblmmbTmpEx5.AutoSize = True
        Me.lblmmbTmpEx5.Location = New System.Drawing.Point(284, 10)
        Me.lblmmbTmpEx5.Name = "lblmmbTmpEx5"
        Me.lblmmbTmpEx5.Size = New System.Drawing.Size(81, 13)
        Me.lblmmbTmpEx5.TabIndex = 97
        Me.lblmmbTmpEx5.Text = "Tmp Activación"
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.rbnmmbEstadoEx5)
        Me.Panel13.Controls.Add(Me.rbnmmbAlarmaEx5)
        Me.Panel13.Location = New System.Drawing.Point(203, 3)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(80, 63)
        Me.Panel13.TabIndex = 0
        '
        'rbnmmbEstadoEx5
        '
        Me.rbnmmbEstadoEx5.AutoSize = True
        Me.rbnmmbEstadoEx5.Location = New System.Drawing.Point(11, 35)
        Me.rbnmmbEstadoEx5.Name = "rbnmmbEstadoEx5"
        Me.rbnmmbEstadoEx5.Size = New System.Drawing.Size(58, 17)
        Me.rbnmmbEstadoEx5.TabIndex = 0
        Me.rbnmmbEstadoEx5.TabStop = True
        Me.rbnmmbEstadoEx5.Text = "Estado"
        Me.rbnmmbEstadoEx5.UseVisualStyleBackColor = True
        '
        'rbnmmbAlarmaEx5
        '
        Me.rbnmmbAlarmaEx5.AutoSize = True
        Me.rbnmmbAlarmaEx5.Location = New System.Drawing.Point(11, 12)
        Me.rbnmmbAlarmaEx5.Name = "rbnmmbAlarmaEx5"
        Me.rbnmmbAlarmaEx5.Size = New System.Drawing.Size(57, 17)
        Me.rbnmmbAlarmaEx5.TabIndex = 0
        Me.rbnmmbAlarmaEx5.TabStop = True
        Me.rbnmmbAlarmaEx5.Text = "Alarma"
        Me.rbnmmbAlarmaEx5.UseVisualStyleBackColor = True
        '
        'TabPage13
        '
        Me.TabPage13.Controls.Add(Me.cmbmmbOpcionesEx6)
        Me.TabPage13.Controls.Add(Me.lblmmbOpcionesEx6)
        Me.TabPage13.Controls.Add(Me.lblmmbDescripcionEx6)
        Me.TabPage13.Controls.Add(Me.txtmmbDescripcionEx6)
        Me.TabPage13.Controls.Add(Me.txtmmbTmpEx6)
        Me.TabPage13.Controls.Add(Me.lblmmbTmpEx6seg)
        Me.TabPage13.Controls.Add(Me.lblmmbTmpEx6)
        Me.TabPage13.Controls.Add(Me.Panel17)
        Me.TabPage13.Location = New System.Drawing.Point(4, 22)
        Me.TabPage13.Name = "TabPage13"
        Me.TabPage13.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage13.Size = New System.Drawing.Size(475, 100)
        Me.TabPage13.TabIndex = 5
        Me.TabPage13.Text = "E6"
        Me.TabPage13.UseVisualStyleBackColor = True
        '
        'cmbmmbOpcionesEx6
        '
        Me.cmbmmbOpcionesEx6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbmmbOpcionesEx6.FormattingEnabled = True
        Me.cmbmmbOpcionesEx6.Items.AddRange(New Object() {"Deshabilitada", "NA (Abierto)", "NC (cerrado)"})
        Me.cmbmmbOpcionesEx6.Location = New System.Drawing.Point(75, 12)
        Me.cmbmmbOpcionesEx6.Name = "cmbmmbOpcionesEx6"
        Me.cmbmmbOpcionesEx6.Size = New System.Drawing.Size(119, 21)
        Me.cmbmmbOpcionesEx6.TabIndex = 113
        '
        'lblmmbOpcionesEx6
        '
        Me.lblmmbOpcionesEx6.AutoSize = True
        Me.lblmmbOpcionesEx6.Location = New System.Drawing.Point(6, 17)
        Me.lblmmbOpcionesEx6.Name = "lblmmbOpcionesEx6"
        Me.lblmmbOpcionesEx6.Size = New System.Drawing.Size(58, 13)
        Me.lblmmbOpcionesEx6.TabIndex = 112
        Me.lblmmbOpcionesEx6.Text = "Opciones :"
        '
        'lblmmbDescripcionEx6
        '
        Me.lblmmbDescripcionEx6.AutoSize = True
        Me.lblmmbDescripcionEx6.Location = New System.Drawing.Point(6, 49)
        Me.lblmmbDescripcionEx6.Name = "lblmmbDescripcionEx6"
        Me.lblmmbDescripcionEx6.Size = New System.Drawing.Size(69, 13)
        Me.lblmmbDescripcionEx6.TabIndex = 111
        Me.lblmmbDescripcionEx6.Text = "Descripción :"
        '
        'txtmmbDescripcionEx6
        '
        Me.txtmmbDescripcionEx6.Location = New System.Drawing.Point(75, 46)
        Me.txtmmbDescripcionEx6.MaxLength = 14
        Me.txtmmbDescripcionEx6.Name = "txtmmbDescripcionEx6"
        Me.txtmmbDescripcionEx6.Size = New System.Drawing.Size(119, 20)
        Me.txtmmbDescripcionEx6.TabIndex = 110
        '
        'txtmmbTmpEx6
        '
        Me.txtmmbTmpEx6.Location = New System.Drawing.Point(302, 24)
        Me.txtmmbTmpEx6.Mask = "999,9"
        Me.txtmmbTmpEx6.Name = "txtmmbTmpEx6"
        Me.txtmmbTmpEx6.Size = New System.Drawing.Size(45, 20)
        Me.txtmmbTmpEx6.TabIndex = 101
        Me.txtmmbTmpEx6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblmmbTmpEx6seg
        '
        Me.lblmmbTmpEx6seg.AutoSize = True
        Me.lblmmbTmpEx6seg.Location = New System.Drawing.Point(296, 49)
        Me.lblmmbTmpEx6seg.Name = "lblmmbTmpEx6seg"
        Me.lblmmbTmpEx6seg.Size = New System.Drawing.Size(64, 13)
        Me.lblmmbTmpEx6seg.TabIndex = 97
        Me.lblmmbTmpEx6seg.Text = "(XXX,X seg)"
        '
        'lblmmbTmpEx6
        '
        Me.lblmmbTmpEx6.AutoSize = True
        Me.lblmmbTmpEx6.Location = New System.Drawing.Point(284, 10)
        Me.lblmmbTmpEx6.Name = "lblmmbTmpEx6"
        Me.lblmmbTmpEx6.Size = New System.Drawing.Size(81, 13)
        Me.lblmmbTmpEx6.TabIndex = 97
        Me.lblmmbTmpEx6.Text = "Tmp Activación"
        '
        'Panel17
        '
        Me.Panel17.Controls.Add(Me.rbnmmbEstadoEx6)
        Me.Panel17.Controls.Add(Me.rbnmmbAlarmaEx6)
        Me.Panel17.Location = New System.Drawing.Point(203, 3)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(80, 63)
        Me.Panel17.TabIndex = 0
        '
        'rbnmmbEstadoEx6
        '
        Me.rbnmmbEstadoEx6.AutoSize = True
        Me.rbnmmbEstadoEx6.Location = New System.Drawing.Point(11, 35)
        Me.rbnmmbEstadoEx6.Name = "rbnmmbEstadoEx6"
        Me.rbnmmbEstadoEx6.Size = New System.Drawing.Size(58, 17)
        Me.rbnmmbEstadoEx6.TabIndex = 0
        Me.rbnmmbEstadoEx6.TabStop = True
        Me.rbnmmbEstadoEx6.Text = "Estado"
        Me.rbnmmbEstadoEx6.UseVisualStyleBackColor = True
        '
        'rbnmmbAlarmaEx6
        '
        Me.rbnmmbAlarmaEx6.AutoSize = True
        Me.rbnmmbAlarmaEx6.Location = New System.Drawing.Point(11, 12)
        Me.rbnmmbAlarmaEx6.Name = "rbnmmbAlarmaEx6"
        Me.rbnmmbAlarmaEx6.Size = New System.Drawing.Size(57, 17)
        Me.rbnmmbAlarmaEx6.TabIndex = 0
        Me.rbnmmbAlarmaEx6.TabStop = True
        Me.rbnmmbAlarmaEx6.Text = "Alarma"
        Me.rbnmmbAlarmaEx6.UseVisualStyleBackColor = True
        '
        'TabPage14
        '
        Me.TabPage14.Controls.Add(Me.cmbmmbOpcionesEx7)
        Me.TabPage14.Controls.Add(Me.lblmmbOpcionesEx7)
        Me.TabPage14.Controls.Add(Me.lblmmbDescripcionEx7)
        Me.TabPage14.Controls.Add(Me.txtmmbDescripcionEx7)
        Me.TabPage14.Controls.Add(Me.txtmmbTmpEx7)
        Me.TabPage14.Controls.Add(Me.lblmmbTmpEx7seg)
        Me.TabPage14.Controls.Add(Me.lblmmbTmpEx7)
        Me.TabPage14.Controls.Add(Me.Panel19)
        Me.TabPage14.Location = New System.Drawing.Point(4, 22)
        Me.TabPage14.Name = "TabPage14"
        Me.TabPage14.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage14.Size = New System.Drawing.Size(475, 100)
        Me.TabPage14.TabIndex = 6
        Me.TabPage14.Text = "E7"
        Me.TabPage14.UseVisualStyleBackColor = True
        '
        'cmbmmbOpcionesEx7
        '
        Me.cmbmmbOpcionesEx7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbmmbOpcionesEx7.FormattingEnabled = True
        Me.cmbmmbOpcionesEx7.Items.AddRange(New Object() {"Deshabilitada", "NA (Abierto)", "NC (cerrado)"})
        Me.cmbmmbOpcionesEx7.Location = New System.Drawing.Point(75, 12)
        Me.cmbmmbOpcionesEx7.Name = "cmbmmbOpcionesEx7"
        Me.cmbmmbOpcionesEx7.Size = New System.Drawing.Size(119, 21)
        Me.cmbmmbOpcionesEx7.TabIndex = 117
        '
        'lblmmbOpcionesEx7
        '
        Me.lblmmbOpcionesEx7.AutoSize = True
        Me.lblmmbOpcionesEx7.Location = New System.Drawing.Point(6, 17)
        Me.lblmmbOpcionesEx7.Name = "lblmmbOpcionesEx7"
        Me.lblmmbOpcionesEx7.Size = New System.Drawing.Size(58, 13)
        Me.lblmmbOpcionesEx7.TabIndex = 116
        Me.lblmmbOpcionesEx7.Text = "Opciones :"
        '
        'lblmmbDescripcionEx7
        '
        Me.lblmmbDescripcionEx7.AutoSize = True
        Me.lblmmbDescripcionEx7.Location = New System.Drawing.Point(6, 49)
        Me.lblmmbDescripcionEx7.Name = "lblmmbDescripcionEx7"
        Me.lblmmbDescripcionEx7.Size = New System.Drawing.Size(69, 13)
        Me.lblmmbDescripcionEx7.TabIndex = 115
        Me.lblmmbDescripcionEx7.Text = "Descripción :"
        '
        'txtmmbDescripcionEx7
        '
        Me.txtmmbDescripcionEx7.Location = New System.Drawing.Point(75, 46)
        Me.txtmmbDescripcionEx7.MaxLength = 14
        Me.txtmmbDescripcionEx7.Name = "txtmmbDescripcionEx7"
        Me.txtmmbDescripcionEx7.Size = New System.Drawing.Size(119, 20)
        Me.txtmmbDescripcionEx7.TabIndex = 114
        '
        'txtmmbTmpEx7
        '
        Me.txtmmbTmpEx7.Location = New System.Drawing.Point(302, 24)
        Me.txtmmbTmpEx7.Mask = "999,9"
        Me.txtmmbTmpEx7.Name = "txtmmbTmpEx7"
        Me.txtmmbTmpEx7.Size = New System.Drawing.Size(45, 20)
        Me.txtmmbTmpEx7.TabIndex = 101
        Me.txtmmbTmpEx7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblmmbTmpEx7seg
        '
        Me.lblmmbTmpEx7seg.AutoSize = True
        Me.lblmmbTmpEx7seg.Location = New System.Drawing.Point(296, 49)
        Me.lblmmbTmpEx7seg.Name = "lblmmbTmpEx7seg"
        Me.lblmmbTmpEx7seg.Size = New System.Drawing.Size(64, 13)
        Me.lblmmbTmpEx7seg.TabIndex = 97
        Me.lblmmbTmpEx7seg.Text = "(XXX,X seg)"
        '
        'lblmmbTmpEx7
        '
        Me.lblmmbTmpEx7.AutoSize = True
        Me.lblmmbTmpEx7.Location = New System.Drawing.Point(284, 10)
        Me.lblmmbTmpEx7.Name = "lblmmbTmpEx7"
        Me.lblmmbTmpEx7.Size = New System.Drawing.Size(81, 13)
        Me.lblmmbTmpEx7.TabIndex = 97
        Me.lblmmbTmpEx7.Text = "Tmp Activación"
        '
        'Panel19
        '
        Me.Panel19.Controls.Add(Me.rbnmmbEstadoEx7)
        Me.Panel19.Controls.Add(Me.rbnmmbAlarmaEx7)
        Me.Panel19.Location = New System.Drawing.Point(203, 3)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(80, 63)
        Me.Panel19.TabIndex = 0
        '
        'rbnmmbEstadoEx7
        '
        Me.rbnmmbEstadoEx7.AutoSize = True
        Me.rbnmmbEstadoEx7.Location = New System.Drawing.Point(11, 35)
        Me.rbnmmbEstadoEx7.Name = "rbnmmbEstadoEx7"
        Me.rbnmmbEstadoEx7.Size = New System.Drawing.Size(58, 17)
        Me.rbnmmbEstadoEx7.TabIndex = 0
        Me.rbnmmbEstadoEx7.TabStop = True
        Me.rbnmmbEstadoEx7.Text = "Estado"
        Me.rbnmmbEstadoEx7.UseVisualStyleBackColor = True
        '
        'rbnmmbAlarmaEx7
        '
        Me.rbnmmbAlarmaEx7.AutoSize = True
        Me.rbnmmbAlarmaEx7.Location = New System.Drawing.Point(11, 12)
        Me.rbnmmbAlarmaEx7.Name = "rbnmmbAlarmaEx7"
        Me.rbnmmbAlarmaEx7.Size = New System.Drawing.Size(57, 17)
        Me.rbnmmbAlarmaEx7.TabIndex = 0
        Me.rbnmmbAlarmaEx7.TabStop = True
        Me.rbnmmbAlarmaEx7.Text = "Alarma"
        Me.rbnmmbAlarmaEx7.UseVisualStyleBackColor = True
        '
        'TabPage15
        '
        Me.TabPage15.Controls.Add(Me.cmbmmbOpcionesEx8)
        Me.TabPage15.Controls.Add(Me.lblmmbOpcionesEx8)
        Me.TabPage15.Controls.Add(Me.lblmmbDescripcionEx8)
        Me.TabPage15.Controls.Add(Me.txtmmbDescripcionEx8)
        Me.TabPage15.Controls.Add(Me.txtmmbTmpEx8)
        Me.TabPage15.Controls.Add(Me.lblmmbTmpEx8seg)
        Me.TabPage15.Controls.Add(Me.lblmmbTmpEx8)
        Me.TabPage15.Controls.Add(Me.Panel21)
        Me.TabPage15.Location = New System.Drawing.Point(4, 22)
        Me.TabPage15.Name = "TabPage15"
        Me.TabPage15.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage15.Size = New System.Drawing.Size(475, 100)
        Me.TabPage15.TabIndex = 7
        Me.TabPage15.Text = "E8"
        Me.TabPage15.UseVisualStyleBackColor = True
        '
        'cmbmmbOpcionesEx8
        '
        Me.cmbmmbOpcionesEx8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbmmbOpcionesEx8.FormattingEnabled = True
        Me.cmbmmbOpcionesEx8.Items.AddRange(New Object() {"Deshabilitada", "NA (Abierto)", "NC (cerrado)"})
        Me.cmbmmbOpcionesEx8.Location = New System.Drawing.Point(75, 12)
        Me.cmbmmbOpcionesEx8.Name = "cmbmmbOpcionesEx8"
        Me.cmbmmbOpcionesEx8.Size = New System.Drawing.Size(119, 21)
        Me.cmbmmbOpcionesEx8.TabIndex = 117
        '
        'lblmmbOpcionesEx8
        '
        Me.lblmmbOpcionesEx8.AutoSize = True
        Me.lblmmbOpcionesEx8.Location = New System.Drawing.Point(6, 17)
        Me.lblmmbOpcionesEx8.Name = "lblmmbOpcionesEx8"
        Me.lblmmbOpcionesEx8.Size = New System.Drawing.Size(58, 13)
        Me.lblmmbOpcionesEx8.TabIndex = 116
        Me.lblmmbOpcionesEx8.Text = "Opciones :"
        '
        'lblmmbDescripcionEx8
        '
        Me.lblmmbDescripcionEx8.AutoSize = True
        Me.lblmmbDescripcionEx8.Location = New System.Drawing.Point(6, 49)
        Me.lblmmbDescripcionEx8.Name = "lblmmbDescripcionEx8"
        Me.lblmmbDescripcionEx8.Size = New System.Drawing.Size(69, 13)
        Me.lblmmbDescripcionEx8.TabIndex = 115
        Me.lblmmbDescripcionEx8.Text = "Descripción :"
        '
        'txtmmbDescripcionEx8
        '
        Me.txtmmbDescripcionEx8.Location = New System.Drawing.Point(75, 46)
        Me.txtmmbDescripcionEx8.MaxLength = 14
        Me.txtmmbDescripcionEx8.Name = "txtmmbDescripcionEx8"
        Me.txtmmbDescripcionEx8.Size = New System.Drawing.Size(119, 20)
        Me.txtmmbDescripcionEx8.TabIndex = 114
        '
        'txtmmbTmpEx8
        '
        Me.txtmmbTmpEx8.Location = New System.Drawing.Point(302, 24)
        Me.txtmmbTmpEx8.Mask = "999,9"
        Me.txtmmbTmpEx8.Name = "txtmmbTmpEx8"
        Me.txtmmbTmpEx8.Size = New System.Drawing.Size(45, 20)
        Me.txtmmbTmpEx8.TabIndex = 101
        Me.txtmmbTmpEx8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblmmbTmpEx8seg
        '
        Me.lblmmbTmpEx8seg.AutoSize = True
        Me.lblmmbTmpEx8seg.Location = New System.Drawing.Point(296, 49)
        Me.lblmmbTmpEx8seg.Name = "lblmmbTmpEx8seg"
        Me.lblmmbTmpEx8seg.Size = New System.Drawing.Size(64, 13)
        Me.lblmmbTmpEx8seg.TabIndex = 97
        Me.lblmmbTmpEx8seg.Text = "(XXX,X seg)"
        '
        'lblmmbTmpEx8
        '
        Me.lblmmbTmpEx8.AutoSize = True
        Me.lblmmbTmpEx8.Location = New System.Drawing.Point(284, 10)
        Me.lblmmbTmpEx8.Name = "lblmmbTmpEx8"
        Me.lblmmbTmpEx8.Size = New System.Drawing.Size(81, 13)
        Me.lblmmbTmpEx8.TabIndex = 97
        Me.lblmmbTmpEx8.Text = "Tmp Activación"
        '
        'Panel21
        '
        Me.Panel21.Controls.Add(Me.rbnmmbEstadoEx8)
        Me.Panel21.Controls.Add(Me.rbnmmbAlarmaEx8)
        Me.Panel21.Location = New System.Drawing.Point(203, 3)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(80, 63)
        Me.Panel21.TabIndex = 0
        '
        'rbnmmbEstadoEx8
        '
        Me.rbnmmbEstadoEx8.AutoSize = True
        Me.rbnmmbEstadoEx8.Location = New System.Drawing.Point(11, 35)
        Me.rbnmmbEstadoEx8.Name = "rbnmmbEstadoEx8"
        Me.rbnmmbEstadoEx8.Size = New System.Drawing.Size(58, 17)
        Me.rbnmmbEstadoEx8.TabIndex = 0
        Me.rbnmmbEstadoEx8.TabStop = True
        Me.rbnmmbEstadoEx8.Text = "Estado"
        Me.rbnmmbEstadoEx8.UseVisualStyleBackColor = True
        '
        'rbnmmbAlarmaEx8
        '
        Me.rbnmmbAlarmaEx8.AutoSize = True
        Me.rbnmmbAlarmaEx8.Location = New System.Drawing.Point(11, 12)
        Me.rbnmmbAlarmaEx8.Name = "rbnmmbAlarmaEx8"
        Me.rbnmmbAlarmaEx8.Size = New System.Drawing.Size(57, 17)
        Me.rbnmmbAlarmaEx8.TabIndex = 0
        Me.rbnmmbAlarmaEx8.TabStop = True
        Me.rbnmmbAlarmaEx8.Text = "Alarma"
        Me.rbnmmbAlarmaEx8.UseVisualStyleBackColor = True
    End Sub
End Class
