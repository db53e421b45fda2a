Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart8()

        Me.TabPage38.Controls.Add(Me.gboxEntradaExterna3)
        Me.TabPage38.Location = New System.Drawing.Point(4, 22)
        Me.TabPage38.Name = "TabPage38"
        Me.TabPage38.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage38.Size = New System.Drawing.Size(287, 98)
        Me.TabPage38.TabIndex = 2
        Me.TabPage38.Text = "Externa 3"
        Me.TabPage38.UseVisualStyleBackColor = True
        '
        'gboxEntradaExterna3
        '
        Me.gboxEntradaExterna3.Controls.Add(Me.cmbTipoExterna3)
        Me.gboxEntradaExterna3.Controls.Add(Me.txtTmpActivacionExt3)
        Me.gboxEntradaExterna3.Controls.Add(Me.lblsegActivacionExt3)
        Me.gboxEntradaExterna3.Controls.Add(Me.lblTmpActivacionExt3)
        Me.gboxEntradaExterna3.Controls.Add(Me.rbCerrado3)
        Me.gboxEntradaExterna3.Controls.Add(Me.rbAbierto3)
        Me.gboxEntradaExterna3.Location = New System.Drawing.Point(9, 9)
        Me.gboxEntradaExterna3.Name = "gboxEntradaExterna3"
        Me.gboxEntradaExterna3.Size = New System.Drawing.Size(250, 75)
        Me.gboxEntradaExterna3.TabIndex = 124
        Me.gboxEntradaExterna3.TabStop = False
        '
        'cmbTipoExterna3
        '
        Me.cmbTipoExterna3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoExterna3.FormattingEnabled = True
        Me.cmbTipoExterna3.Items.AddRange(New Object() {"Biestable", "Monoestable"})
        Me.cmbTipoExterna3.Location = New System.Drawing.Point(155, 21)
        Me.cmbTipoExterna3.Name = "cmbTipoExterna3"
        Me.cmbTipoExterna3.Size = New System.Drawing.Size(89, 21)
        Me.cmbTipoExterna3.TabIndex = 106
        '
        'txtTmpActivacionExt3
        '
        Me.txtTmpActivacionExt3.Location = New System.Drawing.Point(95, 47)
        Me.txtTmpActivacionExt3.Mask = "999,9"
        Me.txtTmpActivacionExt3.Name = "txtTmpActivacionExt3"
        Me.txtTmpActivacionExt3.Size = New System.Drawing.Size(45, 20)
        Me.txtTmpActivacionExt3.TabIndex = 104
        Me.txtTmpActivacionExt3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblsegActivacionExt3
        '
        Me.lblsegActivacionExt3.AutoSize = True
        Me.lblsegActivacionExt3.Location = New System.Drawing.Point(144, 50)
        Me.lblsegActivacionExt3.Name = "lblsegActivacionExt3"
        Me.lblsegActivacionExt3.Size = New System.Drawing.Size(64, 13)
        Me.lblsegActivacionExt3.TabIndex = 102
        Me.lblsegActivacionExt3.Text = "(XXX,X seg)"
        '
        'lblTmpActivacionExt3
        '
        Me.lblTmpActivacionExt3.AutoSize = True
        Me.lblTmpActivacionExt3.Location = New System.Drawing.Point(9, 50)
        Me.lblTmpActivacionExt3.Name = "lblTmpActivacionExt3"
        Me.lblTmpActivacionExt3.Size = New System.Drawing.Size(89, 13)
        Me.lblTmpActivacionExt3.TabIndex = 101
        Me.lblTmpActivacionExt3.Text = "Tmp. activación :"
        '
        'rbCerrado3
        '
        Me.rbCerrado3.AutoSize = True
        Me.rbCerrado3.Location = New System.Drawing.Point(76, 22)
        Me.rbCerrado3.Name = "rbCerrado3"
        Me.rbCerrado3.Size = New System.Drawing.Size(62, 17)
        Me.rbCerrado3.TabIndex = 81
        Me.rbCerrado3.TabStop = True
        Me.rbCerrado3.Text = "Cerrado"
        Me.rbCerrado3.UseVisualStyleBackColor = True
        '
        'rbAbierto3
        '
        Me.rbAbierto3.AutoSize = True
        Me.rbAbierto3.Location = New System.Drawing.Point(12, 22)
        Me.rbAbierto3.Name = "rbAbierto3"
        Me.rbAbierto3.Size = New System.Drawing.Size(58, 17)
        Me.rbAbierto3.TabIndex = 80
        Me.rbAbierto3.TabStop = True
        Me.rbAbierto3.Text = "Abierto"
        Me.rbAbierto3.UseVisualStyleBackColor = True
        '
        'TabPage39
        '
        Me.TabPage39.Controls.Add(Me.gboxEntradaExterna4)
        Me.TabPage39.Location = New System.Drawing.Point(4, 22)
        Me.TabPage39.Name = "TabPage39"
        Me.TabPage39.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage39.Size = New System.Drawing.Size(287, 98)
        Me.TabPage39.TabIndex = 3
        Me.TabPage39.Text = "Externa 4"
        Me.TabPage39.UseVisualStyleBackColor = True
        '
        'gboxEntradaExterna4
        '
        Me.gboxEntradaExterna4.Controls.Add(Me.cmbTipoExterna4)
        Me.gboxEntradaExterna4.Controls.Add(Me.txtTmpActivacionExt4)
        Me.gboxEntradaExterna4.Controls.Add(Me.lblsegActivacionExt4)
        Me.gboxEntradaExterna4.Controls.Add(Me.lblTmpActivacionExt4)
        Me.gboxEntradaExterna4.Controls.Add(Me.rbAbierto4)
        Me.gboxEntradaExterna4.Controls.Add(Me.rbCerrado4)
        Me.gboxEntradaExterna4.Location = New System.Drawing.Point(9, 9)
        Me.gboxEntradaExterna4.Name = "gboxEntradaExterna4"
        Me.gboxEntradaExterna4.Size = New System.Drawing.Size(250, 75)
        Me.gboxEntradaExterna4.TabIndex = 125
        Me.gboxEntradaExterna4.TabStop = False
        '
        'cmbTipoExterna4
        '
        Me.cmbTipoExterna4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoExterna4.FormattingEnabled = True
        Me.cmbTipoExterna4.Items.AddRange(New Object() {"Biestable", "Monoestable"})
        Me.cmbTipoExterna4.Location = New System.Drawing.Point(155, 21)
        Me.cmbTipoExterna4.Name = "cmbTipoExterna4"
        Me.cmbTipoExterna4.Size = New System.Drawing.Size(89, 21)
        Me.cmbTipoExterna4.TabIndex = 105
        '
        'txtTmpActivacionExt4
        '
        Me.txtTmpActivacionExt4.Location = New System.Drawing.Point(95, 47)
        Me.txtTmpActivacionExt4.Mask = "999,9"
        Me.txtTmpActivacionExt4.Name = "txtTmpActivacionExt4"
        Me.txtTmpActivacionExt4.Size = New System.Drawing.Size(45, 20)
        Me.txtTmpActivacionExt4.TabIndex = 104
        Me.txtTmpActivacionExt4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblsegActivacionExt4
        '
        Me.lblsegActivacionExt4.AutoSize = True
        Me.lblsegActivacionExt4.Location = New System.Drawing.Point(144, 50)
        Me.lblsegActivacionExt4.Name = "lblsegActivacionExt4"
        Me.lblsegActivacionExt4.Size = New System.Drawing.Size(64, 13)
        Me.lblsegActivacionExt4.TabIndex = 102
        Me.lblsegActivacionExt4.Text = "(XXX,X seg)"
        '
        'lblTmpActivacionExt4
        '
        Me.lblTmpActivacionExt4.AutoSize = True
        Me.lblTmpActivacionExt4.Location = New System.Drawing.Point(9, 50)
        Me.lblTmpActivacionExt4.Name = "lblTmpActivacionExt4"
        Me.lblTmpActivacionExt4.Size = New System.Drawing.Size(89, 13)
        Me.lblTmpActivacionExt4.TabIndex = 101
        Me.lblTmpActivacionExt4.Text = "Tmp. activación :"
        '
        'rbAbierto4
        '
        Me.rbAbierto4.AutoSize = True
        Me.rbAbierto4.Location = New System.Drawing.Point(12, 22)
        Me.rbAbierto4.Name = "rbAbierto4"
        Me.rbAbierto4.Size = New System.Drawing.Size(58, 17)
        Me.rbAbierto4.TabIndex = 83
        Me.rbAbierto4.TabStop = True
        Me.rbAbierto4.Text = "Abierto"
        Me.rbAbierto4.UseVisualStyleBackColor = True
        '
        'rbCerrado4
        '
        Me.rbCerrado4.AutoSize = True
        Me.rbCerrado4.Location = New System.Drawing.Point(76, 22)
        Me.rbCerrado4.Name = "rbCerrado4"
        Me.rbCerrado4.Size = New System.Drawing.Size(62, 17)
        Me.rbCerrado4.TabIndex = 84
        Me.rbCerrado4.TabStop = True
        Me.rbCerrado4.Text = "Cerrado"
        Me.rbCerrado4.UseVisualStyleBackColor = True
        '
        'TabSalidaIridium
        '
        Me.TabSalidaIridium.Controls.Add(Me.TabPage33)
        Me.TabSalidaIridium.Controls.Add(Me.TabPage34)
        Me.TabSalidaIridium.Controls.Add(Me.TabPage35)
        Me.TabSalidaIridium.Location = New System.Drawing.Point(17, 150)
        Me.TabSalidaIridium.Name = "TabSalidaIridium"
        Me.TabSalidaIridium.SelectedIndex = 0
        Me.TabSalidaIridium.Size = New System.Drawing.Size(295, 119)
        Me.TabSalidaIridium.TabIndex = 5
        '
        'TabPage33
        '
        Me.TabPage33.Controls.Add(Me.gboxSalidaExterna1)
        Me.TabPage33.Location = New System.Drawing.Point(4, 22)
        Me.TabPage33.Name = "TabPage33"
        Me.TabPage33.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage33.Size = New System.Drawing.Size(287, 93)
        Me.TabPage33.TabIndex = 0
        Me.TabPage33.Text = "Salida 1"
        Me.TabPage33.UseVisualStyleBackColor = True
        '
        'gboxSalidaExterna1
        '
        Me.gboxSalidaExterna1.Controls.Add(Me.txtMTU200TmpSalida1)
        Me.gboxSalidaExterna1.Controls.Add(Me.lblMTU200TmpSalida1seg)
        Me.gboxSalidaExterna1.Controls.Add(Me.rbnAbiertoMTU200Salida1)
        Me.gboxSalidaExterna1.Controls.Add(Me.lblMTU200TmpSalida1)
        Me.gboxSalidaExterna1.Controls.Add(Me.rbnCerradoMTU200Salida1)
        Me.gboxSalidaExterna1.Location = New System.Drawing.Point(9, 9)
        Me.gboxSalidaExterna1.Name = "gboxSalidaExterna1"
        Me.gboxSalidaExterna1.Size = New System.Drawing.Size(267, 75)
        Me.gboxSalidaExterna1.TabIndex = 9
        Me.gboxSalidaExterna1.TabStop = False
        '
        'txtMTU200TmpSalida1
        '
        Me.txtMTU200TmpSalida1.Location = New System.Drawing.Point(95, 47)
        Me.txtMTU200TmpSalida1.Mask = "999,9"
        Me.txtMTU200TmpSalida1.Name = "txtMTU200TmpSalida1"
        Me.txtMTU200TmpSalida1.Size = New System.Drawing.Size(45, 20)
        Me.txtMTU200TmpSalida1.TabIndex = 104
        Me.txtMTU200TmpSalida1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblMTU200TmpSalida1seg
        '
        Me.lblMTU200TmpSalida1seg.AutoSize = True
        Me.lblMTU200TmpSalida1seg.Location = New System.Drawing.Point(144, 50)
        Me.lblMTU200TmpSalida1seg.Name = "lblMTU200TmpSalida1seg"
        Me.lblMTU200TmpSalida1seg.Size = New System.Drawing.Size(64, 13)
        Me.lblMTU200TmpSalida1seg.TabIndex = 7
        Me.lblMTU200TmpSalida1seg.Text = "(XXX,X seg)"
        '
        'rbnAbiertoMTU200Salida1
        '
        Me.rbnAbiertoMTU200Salida1.AutoSize = True
        Me.rbnAbiertoMTU200Salida1.Location = New System.Drawing.Point(12, 22)
        Me.rbnAbiertoMTU200Salida1.Name = "rbnAbiertoMTU200Salida1"
        Me.rbnAbiertoMTU200Salida1.Size = New System.Drawing.Size(58, 17)
        Me.rbnAbiertoMTU200Salida1.TabIndex = 4
        Me.rbnAbiertoMTU200Salida1.TabStop = True
        Me.rbnAbiertoMTU200Salida1.Text = "Abierto"
        Me.rbnAbiertoMTU200Salida1.UseVisualStyleBackColor = True
        '
        'lblMTU200TmpSalida1
        '
        Me.lblMTU200TmpSalida1.AutoSize = True
        Me.lblMTU200TmpSalida1.Location = New System.Drawing.Point(9, 50)
        Me.lblMTU200TmpSalida1.Name = "lblMTU200TmpSalida1"
        Me.lblMTU200TmpSalida1.Size = New System.Drawing.Size(89, 13)
        Me.lblMTU200TmpSalida1.TabIndex = 8
        Me.lblMTU200TmpSalida1.Text = "Tmp. activación :"
        '
        'rbnCerradoMTU200Salida1
        '
        Me.rbnCerradoMTU200Salida1.AutoSize = True
        Me.rbnCerradoMTU200Salida1.Location = New System.Drawing.Point(76, 22)
        Me.rbnCerradoMTU200Salida1.Name = "rbnCerradoMTU200Salida1"
        Me.rbnCerradoMTU200Salida1.Size = New System.Drawing.Size(62, 17)
        Me.rbnCerradoMTU200Salida1.TabIndex = 5
        Me.rbnCerradoMTU200Salida1.TabStop = True
        Me.rbnCerradoMTU200Salida1.Text = "Cerrado"
        Me.rbnCerradoMTU200Salida1.UseVisualStyleBackColor = True
        '
        'TabPage34
        '
        Me.TabPage34.Controls.Add(Me.gboxSalidaExterna2)
        Me.TabPage34.Location = New System.Drawing.Point(4, 22)
        Me.TabPage34.Name = "TabPage34"
        Me.TabPage34.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage34.Size = New System.Drawing.Size(287, 93)
        Me.TabPage34.TabIndex = 1
        Me.TabPage34.Text = "Salida 2"
        Me.TabPage34.UseVisualStyleBackColor = True
        '
        'gboxSalidaExterna2
        '
        Me.gboxSalidaExterna2.Controls.Add(Me.txtMTU200TmpSalida2)
        Me.gboxSalidaExterna2.Controls.Add(Me.rbnAbiertoMTU200Salida2)
        Me.gboxSalidaExterna2.Controls.Add(Me.lblMTU200TmpSalida2seg)
        Me.gboxSalidaExterna2.Controls.Add(Me.rbnCerradoMTU200Salida2)
        Me.gboxSalidaExterna2.Controls.Add(Me.lblMTU200TmpSalida2)
        Me.gboxSalidaExterna2.Location = New System.Drawing.Point(9, 9)
        Me.gboxSalidaExterna2.Name = "gboxSalidaExterna2"
        Me.gboxSalidaExterna2.Size = New System.Drawing.Size(267, 75)
        Me.gboxSalidaExterna2.TabIndex = 9
        Me.gboxSalidaExterna2.TabStop = False
        '
        'txtMTU200TmpSalida2
        '
        Me.txtMTU200TmpSalida2.Location = New System.Drawing.Point(95, 47)
        Me.txtMTU200TmpSalida2.Mask = "999,9"
        Me.txtMTU200TmpSalida2.Name = "txtMTU200TmpSalida2"
        Me.txtMTU200TmpSalida2.Size = New System.Drawing.Size(45, 20)
        Me.txtMTU200TmpSalida2.TabIndex = 103
        Me.txtMTU200TmpSalida2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'rbnAbiertoMTU200Salida2
        '
        Me.rbnAbiertoMTU200Salida2.AutoSize = True
        Me.rbnAbiertoMTU200Salida2.Location = New System.Drawing.Point(12, 22)
        Me.rbnAbiertoMTU200Salida2.Name = "rbnAbiertoMTU200Salida2"
        Me.rbnAbiertoMTU200Salida2.Size = New System.Drawing.Size(58, 17)
        Me.rbnAbiertoMTU200Salida2.TabIndex = 4
        Me.rbnAbiertoMTU200Salida2.TabStop = True
        Me.rbnAbiertoMTU200Salida2.Text = "Abierto"
        Me.rbnAbiertoMTU200Salida2.UseVisualStyleBackColor = True
        '
        'lblMTU200TmpSalida2seg
        '
        Me.lblMTU200TmpSalida2seg.AutoSize = True
        Me.lblMTU200TmpSalida2seg.Location = New System.Drawing.Point(144, 50)
        Me.lblMTU200TmpSalida2seg.Name = "lblMTU200TmpSalida2seg"
        Me.lblMTU200TmpSalida2seg.Size = New System.Drawing.Size(64, 13)
        Me.lblMTU200TmpSalida2seg.TabIndex = 7
        Me.lblMTU200TmpSalida2seg.Text = "(XXX,X seg)"
        '
        'rbnCerradoMTU200Salida2
        '
        Me.rbnCerradoMTU200Salida2.AutoSize = True
        Me.rbnCerradoMTU200Salida2.Location = New System.Drawing.Point(76, 22)
        Me.rbnCerradoMTU200Salida2.Name = "rbnCerradoMTU200Salida2"
        Me.rbnCerradoMTU200Salida2.Size = New System.Drawing.Size(62, 17)
        Me.rbnCerradoMTU200Salida2.TabIndex = 5
        Me.rbnCerradoMTU200Salida2.TabStop = True
        Me.rbnCerradoMTU200Salida2.Text = "Cerrado"
        Me.rbnCerradoMTU200Salida2.UseVisualStyleBackColor = True
        '
        'lblMTU200TmpSalida2
        '
        Me.lblMTU200TmpSalida2.AutoSize = True
        Me.lblMTU200TmpSalida2.Location = New System.Drawing.Point(9, 50)
        Me.lblMTU200TmpSalida2.Name = "lblMTU200TmpSalida2"
        Me.lblMTU200TmpSalida2.Size = New System.Drawing.Size(89, 13)
        Me.lblMTU200TmpSalida2.TabIndex = 8
        Me.lblMTU200TmpSalida2.Text = "Tmp. activación :"
        '
        'TabPage35
        '
        Me.TabPage35.Controls.Add(Me.gboxSalidaExterna3)
        Me.TabPage35.Location = New System.Drawing.Point(4, 22)
        Me.TabPage35.Name = "TabPage35"
        Me.TabPage35.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage35.Size = New System.Drawing.Size(287, 93)
        Me.TabPage35.TabIndex = 2
        Me.TabPage35.Text = "Salida 3"
        Me.TabPage35.UseVisualStyleBackColor = True
        '
        'gboxSalidaExterna3
        '
        Me.gboxSalidaExterna3.Controls.Add(Me.txtMTU200TmpSalida3)
        Me.gboxSalidaExterna3.Controls.Add(Me.rbnCerradoMTU200Salida3)
        Me.gboxSalidaExterna3.Controls.Add(Me.rbnAbiertoMTU200Salida3)
        Me.gboxSalidaExterna3.Controls.Add(Me.lblMTU200TmpSalida3seg)
        Me.gboxSalidaExterna3.Controls.Add(Me.lblMTU200TmpSalida3)
        Me.gboxSalidaExterna3.Location = New System.Drawing.Point(9, 9)
        Me.gboxSalidaExterna3.Name = "gboxSalidaExterna3"
        Me.gboxSalidaExterna3.Size = New System.Drawing.Size(267, 75)
        Me.gboxSalidaExterna3.TabIndex = 4
        Me.gboxSalidaExterna3.TabStop = False
        '
        'txtMTU200TmpSalida3
        '
        Me.txtMTU200TmpSalida3.Location = New System.Drawing.Point(95, 47)
        Me.txtMTU200TmpSalida3.Mask = "999,9"
        Me.txtMTU200TmpSalida3.Name = "txtMTU200TmpSalida3"
        Me.txtMTU200TmpSalida3.Size = New System.Drawing.Size(45, 20)
        Me.txtMTU200TmpSalida3.TabIndex = 103
        Me.txtMTU200TmpSalida3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'rbnCerradoMTU200Salida3
        '
        Me.rbnCerradoMTU200Salida3.AutoSize = True
        Me.rbnCerradoMTU200Salida3.Location = New System.Drawing.Point(76, 22)
        Me.rbnCerradoMTU200Salida3.Name = "rbnCerradoMTU200Salida3"
        Me.rbnCerradoMTU200Salida3.Size = New System.Drawing.Size(62, 17)
        Me.rbnCerradoMTU200Salida3.TabIndex = 0
        Me.rbnCerradoMTU200Salida3.TabStop = True
        Me.rbnCerradoMTU200Salida3.Text = "Cerrado"
        Me.rbnCerradoMTU200Salida3.UseVisualStyleBackColor = True
        '
        'rbnAbiertoMTU200Salida3
        '
        Me.rbnAbiertoMTU200Salida3.AutoSize = True
        Me.rbnAbiertoMTU200Salida3.Location = New System.Drawing.Point(12, 22)
        Me.rbnAbiertoMTU200Salida3.Name = "rbnAbiertoMTU200Salida3"
        Me.rbnAbiertoMTU200Salida3.Size = New System.Drawing.Size(58, 17)
        Me.rbnAbiertoMTU200Salida3.TabIndex = 0
        Me.rbnAbiertoMTU200Salida3.TabStop = True
        Me.rbnAbiertoMTU200Salida3.Text = "Abierto"
        Me.rbnAbiertoMTU200Salida3.UseVisualStyleBackColor = True
        '
        'lblMTU200TmpSalida3seg
        '
        Me.lblMTU200TmpSalida3seg.AutoSize = True
        Me.lblMTU200TmpSalida3seg.Location = New System.Drawing.Point(144, 50)
        Me.lblMTU200TmpSalida3seg.Name = "lblMTU200TmpSalida3seg"
        Me.lblMTU200TmpSalida3seg.Size = New System.Drawing.Size(64, 13)
        Me.lblMTU200TmpSalida3seg.TabIndex = 3
        Me.lblMTU200TmpSalida3seg.Text = "(XXX,X seg)"
        '
        'lblMTU200TmpSalida3
        '
        Me.lblMTU200TmpSalida3.AutoSize = True
        Me.lblMTU200TmpSalida3.Location = New System.Drawing.Point(9, 50)
        Me.lblMTU200TmpSalida3.Name = "lblMTU200TmpSalida3"
        Me.lblMTU200TmpSalida3.Size = New System.Drawing.Size(89, 13)
        Me.lblMTU200TmpSalida3.TabIndex = 3
        Me.lblMTU200TmpSalida3.Text = "Tmp. activación :"
        '
        'btnLeerMemoria
        '
        Me.btnLeerMemoria.Location = New System.Drawing.Point(864, 639)
        Me.btnLeerMemoria.Name = "btnLeerMemoria"
        Me.btnLeerMemoria.Size = New System.Drawing.Size(116, 28)
        Me.btnLeerMemoria.TabIndex = 1
        Me.btnLeerMemoria.Text = "Leer"
        Me.btnLeerMemoria.UseVisualStyleBackColor = True
        '
        'GroupBox53
        '
        Me.GroupBox53.Controls.Add(Me.cmbTipoSBD)
        Me.GroupBox53.Controls.Add(Me.lblResetMTU200ms)
        Me.GroupBox53.Controls.Add(Me.txtMaxMensajesMTU200)
        Me.GroupBox53.Controls.Add(Me.txtTiempoIridiumOff)
        Me.GroupBox53.Controls.Add(Me.txtTimeoutMTU200)
        Me.GroupBox53.Controls.Add(Me.lblTiempoIridiumOffMin)
        Me.GroupBox53.Controls.Add(Me.lblTimeoutMTU200min)
        Me.GroupBox53.Controls.Add(Me.lblTiempoIridiumOnMin)
        Me.GroupBox53.Controls.Add(Me.lblResetSinRegMTU200min)
        Me.GroupBox53.Controls.Add(Me.txtResetMTU200)
        Me.GroupBox53.Controls.Add(Me.txtTiempoIridiumOn)
        Me.GroupBox53.Controls.Add(Me.txtResetSinRegMTU200)
        Me.GroupBox53.Controls.Add(Me.txtPasswordMTU200)
        Me.GroupBox53.Controls.Add(Me.lblMaxMensajesMTU200)
        Me.GroupBox53.Controls.Add(Me.lblTipoSBD)
        Me.GroupBox53.Controls.Add(Me.lblTiempoIridiumOff)
        Me.GroupBox53.Controls.Add(Me.lblResetMTU200)
        Me.GroupBox53.Controls.Add(Me.lblTiempoIridiumOn)
        Me.GroupBox53.Controls.Add(Me.lblPasswordMTU200)
        Me.GroupBox53.Controls.Add(Me.lblTimeoutMTU200)
        Me.GroupBox53.Controls.Add(Me.lblResetSinRegMTU200)
        Me.GroupBox53.Location = New System.Drawing.Point(686, 291)
        Me.GroupBox53.Name = "GroupBox53"
        Me.GroupBox53.Size = New System.Drawing.Size(327, 218)
        Me.GroupBox53.TabIndex = 131
        Me.GroupBox53.TabStop = False
        '
        'cmbTipoSBD
        '
        Me.cmbTipoSBD.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoSBD.FormattingEnabled = True
        Me.cmbTipoSBD.Items.AddRange(New Object() {"NO", "SI"})
        Me.cmbTipoSBD.Location = New System.Drawing.Point(198, 185)
        Me.cmbTipoSBD.Name = "cmbTipoSBD"
        Me.cmbTipoSBD.Size = New System.Drawing.Size(104, 21)
        Me.cmbTipoSBD.TabIndex = 127
        '
        'lblResetMTU200ms
        '
        Me.lblResetMTU200ms.AutoSize = True
        Me.lblResetMTU200ms.Location = New System.Drawing.Point(261, 117)
        Me.lblResetMTU200ms.Name = "lblResetMTU200ms"
        Me.lblResetMTU200ms.Size = New System.Drawing.Size(52, 13)
        Me.lblResetMTU200ms.TabIndex = 7
        Me.lblResetMTU200ms.Text = "x 100 ms."
        '
        'txtMaxMensajesMTU200
        '
        Me.txtMaxMensajesMTU200.Location = New System.Drawing.Point(198, 89)
        Me.txtMaxMensajesMTU200.Name = "txtMaxMensajesMTU200"
        Me.txtMaxMensajesMTU200.Size = New System.Drawing.Size(47, 20)
        Me.txtMaxMensajesMTU200.TabIndex = 4
        '
        'txtTiempoIridiumOff
        '
        Me.txtTiempoIridiumOff.Location = New System.Drawing.Point(198, 161)
        Me.txtTiempoIridiumOff.Name = "txtTiempoIridiumOff"
        Me.txtTiempoIridiumOff.Size = New System.Drawing.Size(47, 20)
        Me.txtTiempoIridiumOff.TabIndex = 4
        '
        'txtTimeoutMTU200
        '
        Me.txtTimeoutMTU200.Location = New System.Drawing.Point(198, 65)
        Me.txtTimeoutMTU200.Name = "txtTimeoutMTU200"
        Me.txtTimeoutMTU200.Size = New System.Drawing.Size(47, 20)
        Me.txtTimeoutMTU200.TabIndex = 4
        '
        'lblTiempoIridiumOffMin
        '
        Me.lblTiempoIridiumOffMin.AutoSize = True
        Me.lblTiempoIridiumOffMin.Location = New System.Drawing.Point(261, 165)
        Me.lblTiempoIridiumOffMin.Name = "lblTiempoIridiumOffMin"
        Me.lblTiempoIridiumOffMin.Size = New System.Drawing.Size(26, 13)
        Me.lblTiempoIridiumOffMin.TabIndex = 126
        Me.lblTiempoIridiumOffMin.Text = "min."
        '
        'lblTimeoutMTU200min
        '
        Me.lblTimeoutMTU200min.AutoSize = True
        Me.lblTimeoutMTU200min.Location = New System.Drawing.Point(261, 69)
        Me.lblTimeoutMTU200min.Name = "lblTimeoutMTU200min"
        Me.lblTimeoutMTU200min.Size = New System.Drawing.Size(26, 13)
        Me.lblTimeoutMTU200min.TabIndex = 126
        Me.lblTimeoutMTU200min.Text = "min."
        '
        'lblTiempoIridiumOnMin
        '
        Me.lblTiempoIridiumOnMin.AutoSize = True
        Me.lblTiempoIridiumOnMin.Location = New System.Drawing.Point(261, 141)
        Me.lblTiempoIridiumOnMin.Name = "lblTiempoIridiumOnMin"
        Me.lblTiempoIridiumOnMin.Size = New System.Drawing.Size(26, 13)
        Me.lblTiempoIridiumOnMin.TabIndex = 126
        Me.lblTiempoIridiumOnMin.Text = "min."
        '
        'lblResetSinRegMTU200min
        '
        Me.lblResetSinRegMTU200min.AutoSize = True
        Me.lblResetSinRegMTU200min.Location = New System.Drawing.Point(261, 45)
        Me.lblResetSinRegMTU200min.Name = "lblResetSinRegMTU200min"
        Me.lblResetSinRegMTU200min.Size = New System.Drawing.Size(26, 13)
        Me.lblResetSinRegMTU200min.TabIndex = 126
        Me.lblResetSinRegMTU200min.Text = "min."
        '
        'txtResetMTU200
        '
        Me.txtResetMTU200.Location = New System.Drawing.Point(198, 113)
        Me.txtResetMTU200.Name = "txtResetMTU200"
        Me.txtResetMTU200.Size = New System.Drawing.Size(47, 20)
        Me.txtResetMTU200.TabIndex = 2
        '
        'txtTiempoIridiumOn
        '
        Me.txtTiempoIridiumOn.Location = New System.Drawing.Point(198, 137)
        Me.txtTiempoIridiumOn.Name = "txtTiempoIridiumOn"
        Me.txtTiempoIridiumOn.Size = New System.Drawing.Size(47, 20)
        Me.txtTiempoIridiumOn.TabIndex = 2
        '
        'txtResetSinRegMTU200
        '
        Me.txtResetSinRegMTU200.Location = New System.Drawing.Point(198, 41)
        Me.txtResetSinRegMTU200.Name = "txtResetSinRegMTU200"
        Me.txtResetSinRegMTU200.Size = New System.Drawing.Size(47, 20)
        Me.txtResetSinRegMTU200.TabIndex = 2
        '
        'txtPasswordMTU200
        '
        Me.txtPasswordMTU200.Location = New System.Drawing.Point(198, 17)
        Me.txtPasswordMTU200.MaxLength = 14
        Me.txtPasswordMTU200.Name = "txtPasswordMTU200"
        Me.txtPasswordMTU200.Size = New System.Drawing.Size(104, 20)
        Me.txtPasswordMTU200.TabIndex = 1
        '
        'lblMaxMensajesMTU200
        '
        Me.lblMaxMensajesMTU200.AutoSize = True
        Me.lblMaxMensajesMTU200.Location = New System.Drawing.Point(8, 93)
        Me.lblMaxMensajesMTU200.Name = "lblMaxMensajesMTU200"
        Me.lblMaxMensajesMTU200.Size = New System.Drawing.Size(137, 13)
        Me.lblMaxMensajesMTU200.TabIndex = 0
        Me.lblMaxMensajesMTU200.Text = "Máx mensajes Iridium /día :"
        '
        'lblTipoSBD
        '
        Me.lblTipoSBD.AutoSize = True
        Me.lblTipoSBD.Location = New System.Drawing.Point(8, 189)
        Me.lblTipoSBD.Name = "lblTipoSBD"
        Me.lblTipoSBD.Size = New System.Drawing.Size(143, 13)
        Me.lblTipoSBD.TabIndex = 0
        Me.lblTipoSBD.Text = "Codificación mensajes SBD :"
        '
        'lblTiempoIridiumOff
        '
        Me.lblTiempoIridiumOff.AutoSize = True
        Me.lblTiempoIridiumOff.Location = New System.Drawing.Point(8, 165)
        Me.lblTiempoIridiumOff.Name = "lblTiempoIridiumOff"
        Me.lblTiempoIridiumOff.Size = New System.Drawing.Size(104, 13)
        Me.lblTiempoIridiumOff.TabIndex = 0
        Me.lblTiempoIridiumOff.Text = "Tiempo Iridium OFF :"
        '
        'lblResetMTU200
        '
        Me.lblResetMTU200.AutoSize = True
        Me.lblResetMTU200.Location = New System.Drawing.Point(8, 117)
        Me.lblResetMTU200.Name = "lblResetMTU200"
        Me.lblResetMTU200.Size = New System.Drawing.Size(107, 13)
        Me.lblResetMTU200.TabIndex = 0
        Me.lblResetMTU200.Text = "Tiempo reset Iridium :"
        '
        'lblTiempoIridiumOn
        '
        Me.lblTiempoIridiumOn.AutoSize = True
        Me.lblTiempoIridiumOn.Location = New System.Drawing.Point(8, 141)
        Me.lblTiempoIridiumOn.Name = "lblTiempoIridiumOn"
        Me.lblTiempoIridiumOn.Size = New System.Drawing.Size(100, 13)
        Me.lblTiempoIridiumOn.TabIndex = 0
        Me.lblTiempoIridiumOn.Text = "Tiempo Iridium ON :"
        '
        'lblPasswordMTU200
        '
        Me.lblPasswordMTU200.AutoSize = True
        Me.lblPasswordMTU200.Location = New System.Drawing.Point(8, 21)
        Me.lblPasswordMTU200.Name = "lblPasswordMTU200"
        Me.lblPasswordMTU200.Size = New System.Drawing.Size(111, 13)
        Me.lblPasswordMTU200.TabIndex = 0
        Me.lblPasswordMTU200.Text = "Clave acceso Iridium :"
        '
        'lblTimeoutMTU200
        '
        Me.lblTimeoutMTU200.AutoSize = True
        Me.lblTimeoutMTU200.Location = New System.Drawing.Point(8, 69)
        Me.lblTimeoutMTU200.Name = "lblTimeoutMTU200"
        Me.lblTimeoutMTU200.Size = New System.Drawing.Size(160, 13)
        Me.lblTimeoutMTU200.TabIndex = 0
        Me.lblTimeoutMTU200.Text = "Timeout envio mensajes Iridium :"
        '
        'lblResetSinRegMTU200
        '
        Me.lblResetSinRegMTU200.AutoSize = True
        Me.lblResetSinRegMTU200.Location = New System.Drawing.Point(8, 45)
        Me.lblResetSinRegMTU200.Name = "lblResetSinRegMTU200"
        Me.lblResetSinRegMTU200.Size = New System.Drawing.Size(148, 13)
        Me.lblResetSinRegMTU200.TabIndex = 0
        Me.lblResetSinRegMTU200.Text = "Reset Iridium sin registrar red :"
        '
        'btnConfigurarMT300
        '
        Me.btnConfigurarMT300.Location = New System.Drawing.Point(864, 673)
        Me.btnConfigurarMT300.Name = "btnConfigurarMT300"
        Me.btnConfigurarMT300.Size = New System.Drawing.Size(116, 28)
        Me.btnConfigurarMT300.TabIndex = 2
        Me.btnConfigurarMT300.Text = "Escribir"
        Me.btnConfigurarMT300.UseVisualStyleBackColor = True
        '
        'GroupBox52
        '
        Me.GroupBox52.Controls.Add(Me.lblCTemperatura)
        Me.GroupBox52.Controls.Add(Me.lblsDeteccionDia)
        Me.GroupBox52.Controls.Add(Me.lblVTensionBateriaBaja)
        Me.GroupBox52.Controls.Add(Me.lblAcorrienteDectNoche)
        Me.GroupBox52.Controls.Add(Me.lblACorrienteNoche)
        Me.GroupBox52.Controls.Add(Me.lblMtu300MaxACorrienteBaliza)
        Me.GroupBox52.Controls.Add(Me.txtTmpDeteccionDia)
        Me.GroupBox52.Controls.Add(Me.lblTmpDeteccionDia)
        Me.GroupBox52.Controls.Add(Me.txtRPM)
        Me.GroupBox52.Controls.Add(Me.lblRPM)
        Me.GroupBox52.Controls.Add(Me.txtMaximaTemperatura)
        Me.GroupBox52.Controls.Add(Me.lblMaximaTemperatura)
        Me.GroupBox52.Controls.Add(Me.txtAjusteCorrienteBaliza)
        Me.GroupBox52.Controls.Add(Me.lblAjusteCorrienteBaliza)
        Me.GroupBox52.Controls.Add(Me.txtMaxCorrienteBaliza)
        Me.GroupBox52.Controls.Add(Me.lblMaxCorrienteBaliza)
        Me.GroupBox52.Controls.Add(Me.cboxFondoEscala)
        Me.GroupBox52.Controls.Add(Me.lblFondoEscala)
        Me.GroupBox52.Controls.Add(Me.txtCorrienteDetecNoche)
        Me.GroupBox52.Controls.Add(Me.lblCorrienteDetecNoche)
        Me.GroupBox52.Controls.Add(Me.txtCorrienteNoche)
        Me.GroupBox52.Controls.Add(Me.lblCorrienteNoche)
        Me.GroupBox52.Controls.Add(Me.txtTensionBateriaBaja)
        Me.GroupBox52.Controls.Add(Me.lblTensionBateriaBaja)
        Me.GroupBox52.Location = New System.Drawing.Point(328, 3)
        Me.GroupBox52.Name = "GroupBox52"
        Me.GroupBox52.Size = New System.Drawing.Size(335, 275)
        Me.GroupBox52.TabIndex = 130
        Me.GroupBox52.TabStop = False
        '
        'lblCTemperatura
        '
        Me.lblCTemperatura.AutoSize = True
        Me.lblCTemperatura.Location = New System.Drawing.Point(263, 238)
        Me.lblCTemperatura.Name = "lblCTemperatura"
        Me.lblCTemperatura.Size = New System.Drawing.Size(21, 13)
        Me.lblCTemperatura.TabIndex = 126
        Me.lblCTemperatura.Text = "º C"
        '
        'lblsDeteccionDia
        '
        Me.lblsDeteccionDia.AutoSize = True
        Me.lblsDeteccionDia.Location = New System.Drawing.Point(263, 211)
        Me.lblsDeteccionDia.Name = "lblsDeteccionDia"
        Me.lblsDeteccionDia.Size = New System.Drawing.Size(15, 13)
        Me.lblsDeteccionDia.TabIndex = 126
        Me.lblsDeteccionDia.Text = "s."
        '
        'lblVTensionBateriaBaja
        '
        Me.lblVTensionBateriaBaja.AutoSize = True
        Me.lblVTensionBateriaBaja.Location = New System.Drawing.Point(263, 157)
        Me.lblVTensionBateriaBaja.Name = "lblVTensionBateriaBaja"
        Me.lblVTensionBateriaBaja.Size = New System.Drawing.Size(14, 13)
        Me.lblVTensionBateriaBaja.TabIndex = 126
        Me.lblVTensionBateriaBaja.Text = "V"
        '
        'lblAcorrienteDectNoche
        '
        Me.lblAcorrienteDectNoche.AutoSize = True
        Me.lblAcorrienteDectNoche.Location = New System.Drawing.Point(263, 104)
        Me.lblAcorrienteDectNoche.Name = "lblAcorrienteDectNoche"
        Me.lblAcorrienteDectNoche.Size = New System.Drawing.Size(14, 13)
        Me.lblAcorrienteDectNoche.TabIndex = 126
        Me.lblAcorrienteDectNoche.Text = "A"
        '
        'lblACorrienteNoche
        '
        Me.lblACorrienteNoche.AutoSize = True
        Me.lblACorrienteNoche.Location = New System.Drawing.Point(263, 76)
        Me.lblACorrienteNoche.Name = "lblACorrienteNoche"
        Me.lblACorrienteNoche.Size = New System.Drawing.Size(14, 13)
        Me.lblACorrienteNoche.TabIndex = 126
        Me.lblACorrienteNoche.Text = "A"
        '
        'lblMtu300MaxACorrienteBaliza
        '
        Me.lblMtu300MaxACorrienteBaliza.AutoSize = True
        Me.lblMtu300MaxACorrienteBaliza.Location = New System.Drawing.Point(263, 49)
        Me.lblMtu300MaxACorrienteBaliza.Name = "lblMtu300MaxACorrienteBaliza"
        Me.lblMtu300MaxACorrienteBaliza.Size = New System.Drawing.Size(14, 13)
        Me.lblMtu300MaxACorrienteBaliza.TabIndex = 126
        Me.lblMtu300MaxACorrienteBaliza.Text = "A"
        '
        'txtTmpDeteccionDia
        '
        Me.txtTmpDeteccionDia.Location = New System.Drawing.Point(168, 208)
        Me.txtTmpDeteccionDia.Name = "txtTmpDeteccionDia"
        Me.txtTmpDeteccionDia.Size = New System.Drawing.Size(89, 20)
        Me.txtTmpDeteccionDia.TabIndex = 90
        '
        'lblTmpDeteccionDia
        '
        Me.lblTmpDeteccionDia.AutoSize = True
        Me.lblTmpDeteccionDia.Location = New System.Drawing.Point(8, 211)
        Me.lblTmpDeteccionDia.Name = "lblTmpDeteccionDia"
        Me.lblTmpDeteccionDia.Size = New System.Drawing.Size(142, 13)
        Me.lblTmpDeteccionDia.TabIndex = 89
        Me.lblTmpDeteccionDia.Text = "Tiempo máx. detección día :"
        '
        'txtRPM
        '
        Me.txtRPM.Location = New System.Drawing.Point(168, 181)
        Me.txtRPM.Name = "txtRPM"
        Me.txtRPM.Size = New System.Drawing.Size(89, 20)
        Me.txtRPM.TabIndex = 88
        '
        'lblRPM
        '
        Me.lblRPM.AutoSize = True
        Me.lblRPM.Location = New System.Drawing.Point(8, 184)
        Me.lblRPM.Name = "lblRPM"
        Me.lblRPM.Size = New System.Drawing.Size(34, 13)
        Me.lblRPM.TabIndex = 87
        Me.lblRPM.Text = "RPM:"
        '
        'txtMaximaTemperatura
        '
        Me.txtMaximaTemperatura.Location = New System.Drawing.Point(168, 235)
        Me.txtMaximaTemperatura.Name = "txtMaximaTemperatura"
        Me.txtMaximaTemperatura.Size = New System.Drawing.Size(89, 20)
        Me.txtMaximaTemperatura.TabIndex = 86
        '
        'lblMaximaTemperatura
        '
        Me.lblMaximaTemperatura.AutoSize = True
        Me.lblMaximaTemperatura.Location = New System.Drawing.Point(8, 238)
        Me.lblMaximaTemperatura.Name = "lblMaximaTemperatura"
        Me.lblMaximaTemperatura.Size = New System.Drawing.Size(105, 13)
        Me.lblMaximaTemperatura.TabIndex = 85
        Me.lblMaximaTemperatura.Text = "Máxima temperatura:"
        '
        'txtAjusteCorrienteBaliza
        '
        Me.txtAjusteCorrienteBaliza.Location = New System.Drawing.Point(168, 126)
        Me.txtAjusteCorrienteBaliza.Name = "txtAjusteCorrienteBaliza"
        Me.txtAjusteCorrienteBaliza.Size = New System.Drawing.Size(89, 20)
        Me.txtAjusteCorrienteBaliza.TabIndex = 84
        '
        'lblAjusteCorrienteBaliza
        '
        Me.lblAjusteCorrienteBaliza.AutoSize = True
        Me.lblAjusteCorrienteBaliza.Location = New System.Drawing.Point(8, 130)
        Me.lblAjusteCorrienteBaliza.Name = "lblAjusteCorrienteBaliza"
        Me.lblAjusteCorrienteBaliza.Size = New System.Drawing.Size(135, 13)
        Me.lblAjusteCorrienteBaliza.TabIndex = 83
        Me.lblAjusteCorrienteBaliza.Text = "Corrección corriente baliza:"
        '
        'txtMaxCorrienteBaliza
        '
        Me.txtMaxCorrienteBaliza.Location = New System.Drawing.Point(168, 46)
        Me.txtMaxCorrienteBaliza.Name = "txtMaxCorrienteBaliza"
        Me.txtMaxCorrienteBaliza.Size = New System.Drawing.Size(89, 20)
        Me.txtMaxCorrienteBaliza.TabIndex = 82
        '
        'lblMaxCorrienteBaliza
        '
        Me.lblMaxCorrienteBaliza.AutoSize = True
        Me.lblMaxCorrienteBaliza.Location = New System.Drawing.Point(8, 49)
        Me.lblMaxCorrienteBaliza.Name = "lblMaxCorrienteBaliza"
        Me.lblMaxCorrienteBaliza.Size = New System.Drawing.Size(120, 13)
        Me.lblMaxCorrienteBaliza.TabIndex = 81
        Me.lblMaxCorrienteBaliza.Text = "Máxima corriente baliza:"
        '
        'cboxFondoEscala
        '
        Me.cboxFondoEscala.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxFondoEscala.FormattingEnabled = True
        Me.cboxFondoEscala.Items.AddRange(New Object() {"15A", "100A"})
        Me.cboxFondoEscala.Location = New System.Drawing.Point(168, 19)
        Me.cboxFondoEscala.Name = "cboxFondoEscala"
        Me.cboxFondoEscala.Size = New System.Drawing.Size(89, 21)
        Me.cboxFondoEscala.TabIndex = 70
        '
        'lblFondoEscala
        '
        Me.lblFondoEscala.AutoSize = True
        Me.lblFondoEscala.Location = New System.Drawing.Point(8, 22)
        Me.lblFondoEscala.Name = "lblFondoEscala"
        Me.lblFondoEscala.Size = New System.Drawing.Size(155, 13)
        Me.lblFondoEscala.TabIndex = 69
        Me.lblFondoEscala.Text = "Fondo escala corriente p. solar:"
        '
        'txtCorrienteDetecNoche
        '
        Me.txtCorrienteDetecNoche.Location = New System.Drawing.Point(168, 100)
        Me.txtCorrienteDetecNoche.Name = "txtCorrienteDetecNoche"
        Me.txtCorrienteDetecNoche.Size = New System.Drawing.Size(89, 20)
        Me.txtCorrienteDetecNoche.TabIndex = 14
        '
        'lblCorrienteDetecNoche
        '
        Me.lblCorrienteDetecNoche.AutoSize = True
        Me.lblCorrienteDetecNoche.Location = New System.Drawing.Point(8, 103)
        Me.lblCorrienteDetecNoche.Name = "lblCorrienteDetecNoche"
        Me.lblCorrienteDetecNoche.Size = New System.Drawing.Size(159, 13)
        Me.lblCorrienteDetecNoche.TabIndex = 13
        Me.lblCorrienteDetecNoche.Text = "Mín. corriente detección noche:"
        '
        'txtCorrienteNoche
        '
        Me.txtCorrienteNoche.Location = New System.Drawing.Point(168, 73)
        Me.txtCorrienteNoche.Name = "txtCorrienteNoche"
        Me.txtCorrienteNoche.Size = New System.Drawing.Size(89, 20)
        Me.txtCorrienteNoche.TabIndex = 12
        '
        'lblCorrienteNoche
        '
        Me.lblCorrienteNoche.AutoSize = True
        Me.lblCorrienteNoche.Location = New System.Drawing.Point(8, 76)
        Me.lblCorrienteNoche.Name = "lblCorrienteNoche"
        Me.lblCorrienteNoche.Size = New System.Drawing.Size(155, 13)
        Me.lblCorrienteNoche.TabIndex = 11
        Me.lblCorrienteNoche.Text = "C. buen funcionamiento noche:"
        '
        'txtTensionBateriaBaja
        '
        Me.txtTensionBateriaBaja.Location = New System.Drawing.Point(168, 154)
        Me.txtTensionBateriaBaja.Name = "txtTensionBateriaBaja"
        Me.txtTensionBateriaBaja.Size = New System.Drawing.Size(89, 20)
        Me.txtTensionBateriaBaja.TabIndex = 10
        '
        'lblTensionBateriaBaja
        '
        Me.lblTensionBateriaBaja.AutoSize = True
        Me.lblTensionBateriaBaja.Location = New System.Drawing.Point(8, 157)
        Me.lblTensionBateriaBaja.Name = "lblTensionBateriaBaja"
        Me.lblTensionBateriaBaja.Size = New System.Drawing.Size(140, 13)
        Me.lblTensionBateriaBaja.TabIndex = 9
        Me.lblTensionBateriaBaja.Text = "Tensión alarma bateria baja:"
        '
        'gboxInfoMTU300
        '
        Me.gboxInfoMTU300.Controls.Add(Me.txtTipoDispositivo)
        Me.gboxInfoMTU300.Controls.Add(Me.txtInfoFechaFabricacion)
        Me.gboxInfoMTU300.Controls.Add(Me.lblInfoFechaFabricacion)
        Me.gboxInfoMTU300.Controls.Add(Me.txtInfoNumSerie)
        Me.gboxInfoMTU300.Controls.Add(Me.lblInfoNumSerie)
        Me.gboxInfoMTU300.Controls.Add(Me.txtInfoFirmware)
        Me.gboxInfoMTU300.Controls.Add(Me.lblInfoDispositivo)
        Me.gboxInfoMTU300.Controls.Add(Me.txtInfoDispositivo)
        Me.gboxInfoMTU300.Controls.Add(Me.lblTipoDispositivo)
        Me.gboxInfoMTU300.Location = New System.Drawing.Point(686, 523)
        Me.gboxInfoMTU300.Name = "gboxInfoMTU300"
        Me.gboxInfoMTU300.Size = New System.Drawing.Size(327, 109)
        Me.gboxInfoMTU300.TabIndex = 122
        Me.gboxInfoMTU300.TabStop = False
        Me.gboxInfoMTU300.Text = "Información:"
        '
        'txtTipoDispositivo
        '
        Me.txtTipoDispositivo.Location = New System.Drawing.Point(168, 16)
        Me.txtTipoDispositivo.Name = "txtTipoDispositivo"
        Me.txtTipoDispositivo.Size = New System.Drawing.Size(97, 20)
        Me.txtTipoDispositivo.TabIndex = 40
        '
        'txtInfoFechaFabricacion
        '
        Me.txtInfoFechaFabricacion.Enabled = False
        Me.txtInfoFechaFabricacion.Location = New System.Drawing.Point(168, 82)
        Me.txtInfoFechaFabricacion.Name = "txtInfoFechaFabricacion"
        Me.txtInfoFechaFabricacion.Size = New System.Drawing.Size(97, 20)
        Me.txtInfoFechaFabricacion.TabIndex = 39
        '
        'lblInfoFechaFabricacion
        '
        Me.lblInfoFechaFabricacion.AutoSize = True
        Me.lblInfoFechaFabricacion.Location = New System.Drawing.Point(48, 86)
        Me.lblInfoFechaFabricacion.Name = "lblInfoFechaFabricacion"
        Me.lblInfoFechaFabricacion.Size = New System.Drawing.Size(98, 13)
        Me.lblInfoFechaFabricacion.TabIndex = 38
        Me.lblInfoFechaFabricacion.Text = "Fecha fabricación :"
        '
        'txtInfoNumSerie
        '
        Me.txtInfoNumSerie.Enabled = False
        Me.txtInfoNumSerie.Location = New System.Drawing.Point(168, 60)
        Me.txtInfoNumSerie.Name = "txtInfoNumSerie"
        Me.txtInfoNumSerie.Size = New System.Drawing.Size(97, 20)
        Me.txtInfoNumSerie.TabIndex = 37
        '
        'lblInfoNumSerie
        '
        Me.lblInfoNumSerie.AutoSize = True
        Me.lblInfoNumSerie.Location = New System.Drawing.Point(48, 64)
        Me.lblInfoNumSerie.Name = "lblInfoNumSerie"
        Me.lblInfoNumSerie.Size = New System.Drawing.Size(52, 13)
        Me.lblInfoNumSerie.TabIndex = 36
        Me.lblInfoNumSerie.Text = "Nº Serie :"
        '
        'txtInfoFirmware
        '
        Me.txtInfoFirmware.Enabled = False
        Me.txtInfoFirmware.Location = New System.Drawing.Point(222, 38)
        Me.txtInfoFirmware.Name = "txtInfoFirmware"
        Me.txtInfoFirmware.Size = New System.Drawing.Size(43, 20)
        Me.txtInfoFirmware.TabIndex = 35
        '
        'lblInfoDispositivo
        '
        Me.lblInfoDispositivo.AutoSize = True
        Me.lblInfoDispositivo.Location = New System.Drawing.Point(48, 42)
        Me.lblInfoDispositivo.Name = "lblInfoDispositivo"
        Me.lblInfoDispositivo.Size = New System.Drawing.Size(110, 13)
        Me.lblInfoDispositivo.TabIndex = 34
        Me.lblInfoDispositivo.Text = "Hardware - Firmware :"
        '
        'txtInfoDispositivo
        '
        Me.txtInfoDispositivo.Enabled = False
        Me.txtInfoDispositivo.Location = New System.Drawing.Point(168, 38)
        Me.txtInfoDispositivo.Name = "txtInfoDispositivo"
        Me.txtInfoDispositivo.Size = New System.Drawing.Size(43, 20)
        Me.txtInfoDispositivo.TabIndex = 33
        '
        'lblTipoDispositivo
        '
        Me.lblTipoDispositivo.AutoSize = True
        Me.lblTipoDispositivo.Location = New System.Drawing.Point(48, 20)
        Me.lblTipoDispositivo.Name = "lblTipoDispositivo"
        Me.lblTipoDispositivo.Size = New System.Drawing.Size(34, 13)
        Me.lblTipoDispositivo.TabIndex = 32
        Me.lblTipoDispositivo.Text = "Tipo :"
        '
        'GroupBox51
        '
        Me.GroupBox51.Controls.Add(Me.lblminInterrogacionMFSINCLOC)
        Me.GroupBox51.Controls.Add(Me.lblSoffsetSincronismo)
        Me.GroupBox51.Controls.Add(Me.lblMinInterrogacionMin)
        Me.GroupBox51.Controls.Add(Me.lblminResetMFSINLOC)
        Me.GroupBox51.Controls.Add(Me.txtMinutosInterrogacionMFSINCLOC)
        Me.GroupBox51.Controls.Add(Me.txtMinutosResetMFSINCLOC)
        Me.GroupBox51.Controls.Add(Me.lblMinutosResetMFSINCLOC)
        Me.GroupBox51.Controls.Add(Me.lblMinutosInterrogacionMFSINCLOC)
        Me.GroupBox51.Controls.Add(Me.txtMinInterrogacion)
        Me.GroupBox51.Controls.Add(Me.lblMinInterrogacion)
        Me.GroupBox51.Controls.Add(Me.txtOffsetSincronismo)
        Me.GroupBox51.Controls.Add(Me.lblOffsetSincronismo)
        Me.GroupBox51.Controls.Add(Me.cboxBalizaEmergencia)
        Me.GroupBox51.Controls.Add(Me.lblBalizaEmergencia)
        Me.GroupBox51.Controls.Add(Me.cboxSincronismo)
        Me.GroupBox51.Controls.Add(Me.lblSincronismo)
        Me.GroupBox51.Controls.Add(Me.cboxFuncionalidad2puerto)
        Me.GroupBox51.Controls.Add(Me.lblFuncionalidad2puerto)
        Me.GroupBox51.Controls.Add(Me.cboxFuncionalidadExterna)
        Me.GroupBox51.Controls.Add(Me.lblFuncionalidadExterna)
        Me.GroupBox51.Location = New System.Drawing.Point(12, 488)
        Me.GroupBox51.Name = "GroupBox51"
        Me.GroupBox51.Size = New System.Drawing.Size(298, 205)
        Me.GroupBox51.TabIndex = 129
        Me.GroupBox51.TabStop = False
        '
        'lblminInterrogacionMFSINCLOC
        '
        Me.lblminInterrogacionMFSINCLOC.AutoSize = True
        Me.lblminInterrogacionMFSINCLOC.Location = New System.Drawing.Point(263, 131)
        Me.lblminInterrogacionMFSINCLOC.Name = "lblminInterrogacionMFSINCLOC"
        Me.lblminInterrogacionMFSINCLOC.Size = New System.Drawing.Size(26, 13)
        Me.lblminInterrogacionMFSINCLOC.TabIndex = 126
        Me.lblminInterrogacionMFSINCLOC.Text = "min."
        '
        'lblSoffsetSincronismo
        '
        Me.lblSoffsetSincronismo.AutoSize = True
        Me.lblSoffsetSincronismo.Location = New System.Drawing.Point(263, 85)
        Me.lblSoffsetSincronismo.Name = "lblSoffsetSincronismo"
        Me.lblSoffsetSincronismo.Size = New System.Drawing.Size(15, 13)
        Me.lblSoffsetSincronismo.TabIndex = 126
        Me.lblSoffsetSincronismo.Text = "s."
        '
        'lblMinInterrogacionMin
        '
        Me.lblMinInterrogacionMin.AutoSize = True
        Me.lblMinInterrogacionMin.Location = New System.Drawing.Point(263, 108)
        Me.lblMinInterrogacionMin.Name = "lblMinInterrogacionMin"
        Me.lblMinInterrogacionMin.Size = New System.Drawing.Size(26, 13)
        Me.lblMinInterrogacionMin.TabIndex = 126
        Me.lblMinInterrogacionMin.Text = "min."
        '
        'lblminResetMFSINLOC
        '
        Me.lblminResetMFSINLOC.AutoSize = True
        Me.lblminResetMFSINLOC.Location = New System.Drawing.Point(263, 155)
        Me.lblminResetMFSINLOC.Name = "lblminResetMFSINLOC"
    End Sub
End Class
