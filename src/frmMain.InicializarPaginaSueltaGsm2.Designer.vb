Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart27()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.GroupBox63.Controls.Add(Me.CheckBox11)
        Me.GroupBox63.Controls.Add(Me.CheckBox12)
        Me.GroupBox63.Location = New System.Drawing.Point(273, 208)
        Me.GroupBox63.Name = "GroupBox63"
        Me.GroupBox63.Size = New System.Drawing.Size(184, 74)
        Me.GroupBox63.TabIndex = 162
        Me.GroupBox63.TabStop = False
        Me.GroupBox63.Text = "  Tx sms estado  "
        '
        'CheckBox11
        '
        Me.CheckBox11.AutoSize = True
        Me.CheckBox11.Location = New System.Drawing.Point(25, 46)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(116, 17)
        Me.CheckBox11.TabIndex = 1
        Me.CheckBox11.Text = "Centro de control 2"
        Me.CheckBox11.UseVisualStyleBackColor = True
        '
        'CheckBox12
        '
        Me.CheckBox12.AutoSize = True
        Me.CheckBox12.Location = New System.Drawing.Point(25, 23)
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.Size = New System.Drawing.Size(116, 17)
        Me.CheckBox12.TabIndex = 0
        Me.CheckBox12.Text = "Centro de control 1"
        Me.CheckBox12.UseVisualStyleBackColor = True
        '
        'TextBox50
        '
        Me.TextBox50.Location = New System.Drawing.Point(374, 151)
        Me.TextBox50.Name = "TextBox50"
        Me.TextBox50.Size = New System.Drawing.Size(84, 20)
        Me.TextBox50.TabIndex = 140
        '
        'TextBox51
        '
        Me.TextBox51.Location = New System.Drawing.Point(217, 178)
        Me.TextBox51.Name = "TextBox51"
        Me.TextBox51.Size = New System.Drawing.Size(32, 20)
        Me.TextBox51.TabIndex = 148
        Me.TextBox51.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label450
        '
        Me.Label450.AutoSize = True
        Me.Label450.Location = New System.Drawing.Point(270, 154)
        Me.Label450.Name = "Label450"
        Me.Label450.Size = New System.Drawing.Size(88, 13)
        Me.Label450.TabIndex = 159
        Me.Label450.Text = "Dirección GPRS:"
        '
        'Label451
        '
        Me.Label451.AutoSize = True
        Me.Label451.Location = New System.Drawing.Point(24, 19)
        Me.Label451.Name = "Label451"
        Me.Label451.Size = New System.Drawing.Size(31, 13)
        Me.Label451.TabIndex = 127
        Me.Label451.Text = "PIN :"
        '
        'Label452
        '
        Me.Label452.AutoSize = True
        Me.Label452.Location = New System.Drawing.Point(270, 127)
        Me.Label452.Name = "Label452"
        Me.Label452.Size = New System.Drawing.Size(74, 13)
        Me.Label452.TabIndex = 158
        Me.Label452.Text = "Puerto GPRS:"
        '
        'TextBox52
        '
        Me.TextBox52.Location = New System.Drawing.Point(182, 178)
        Me.TextBox52.Name = "TextBox52"
        Me.TextBox52.Size = New System.Drawing.Size(32, 20)
        Me.TextBox52.TabIndex = 147
        Me.TextBox52.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox53
        '
        Me.TextBox53.Location = New System.Drawing.Point(374, 97)
        Me.TextBox53.MaxLength = 32
        Me.TextBox53.Name = "TextBox53"
        Me.TextBox53.Size = New System.Drawing.Size(84, 20)
        Me.TextBox53.TabIndex = 138
        '
        'Label453
        '
        Me.Label453.AutoSize = True
        Me.Label453.Location = New System.Drawing.Point(24, 46)
        Me.Label453.Name = "Label453"
        Me.Label453.Size = New System.Drawing.Size(35, 13)
        Me.Label453.TabIndex = 128
        Me.Label453.Text = "PUK :"
        '
        'Label454
        '
        Me.Label454.AutoSize = True
        Me.Label454.Location = New System.Drawing.Point(270, 100)
        Me.Label454.Name = "Label454"
        Me.Label454.Size = New System.Drawing.Size(70, 13)
        Me.Label454.TabIndex = 157
        Me.Label454.Text = "Clave GPRS:"
        '
        'TextBox54
        '
        Me.TextBox54.Location = New System.Drawing.Point(147, 178)
        Me.TextBox54.Name = "TextBox54"
        Me.TextBox54.Size = New System.Drawing.Size(32, 20)
        Me.TextBox54.TabIndex = 146
        Me.TextBox54.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox55
        '
        Me.TextBox55.Location = New System.Drawing.Point(374, 43)
        Me.TextBox55.MaxLength = 15
        Me.TextBox55.Name = "TextBox55"
        Me.TextBox55.Size = New System.Drawing.Size(84, 20)
        Me.TextBox55.TabIndex = 136
        '
        'TextBox56
        '
        Me.TextBox56.Location = New System.Drawing.Point(374, 12)
        Me.TextBox56.MaxLength = 15
        Me.TextBox56.Name = "TextBox56"
        Me.TextBox56.Size = New System.Drawing.Size(84, 20)
        Me.TextBox56.TabIndex = 137
        '
        'TextBox57
        '
        Me.TextBox57.Location = New System.Drawing.Point(374, 70)
        Me.TextBox57.MaxLength = 32
        Me.TextBox57.Name = "TextBox57"
        Me.TextBox57.Size = New System.Drawing.Size(84, 20)
        Me.TextBox57.TabIndex = 135
        '
        'NumericUpDown35
        '
        Me.NumericUpDown35.Location = New System.Drawing.Point(79, 17)
        Me.NumericUpDown35.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.NumericUpDown35.Name = "NumericUpDown35"
        Me.NumericUpDown35.Size = New System.Drawing.Size(90, 20)
        Me.NumericUpDown35.TabIndex = 130
        '
        'Label455
        '
        Me.Label455.AutoSize = True
        Me.Label455.Location = New System.Drawing.Point(270, 46)
        Me.Label455.Name = "Label455"
        Me.Label455.Size = New System.Drawing.Size(100, 13)
        Me.Label455.TabIndex = 155
        Me.Label455.Text = "Centro de control 2:"
        '
        'Label456
        '
        Me.Label456.AutoSize = True
        Me.Label456.Location = New System.Drawing.Point(270, 19)
        Me.Label456.Name = "Label456"
        Me.Label456.Size = New System.Drawing.Size(100, 13)
        Me.Label456.TabIndex = 156
        Me.Label456.Text = "Centro de control 1:"
        '
        'Label457
        '
        Me.Label457.AutoSize = True
        Me.Label457.Location = New System.Drawing.Point(270, 73)
        Me.Label457.Name = "Label457"
        Me.Label457.Size = New System.Drawing.Size(79, 13)
        Me.Label457.TabIndex = 154
        Me.Label457.Text = "Usuario GPRS:"
        '
        'NumericUpDown36
        '
        Me.NumericUpDown36.Location = New System.Drawing.Point(374, 124)
        Me.NumericUpDown36.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDown36.Name = "NumericUpDown36"
        Me.NumericUpDown36.Size = New System.Drawing.Size(52, 20)
        Me.NumericUpDown36.TabIndex = 139
        '
        'TextBox58
        '
        Me.TextBox58.Location = New System.Drawing.Point(111, 178)
        Me.TextBox58.Name = "TextBox58"
        Me.TextBox58.Size = New System.Drawing.Size(32, 20)
        Me.TextBox58.TabIndex = 145
        Me.TextBox58.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ComboBox29
        '
        Me.ComboBox29.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox29.FormattingEnabled = True
        Me.ComboBox29.Items.AddRange(New Object() {"GPRS TCP", "GPRS UDP", "SMS"})
        Me.ComboBox29.Location = New System.Drawing.Point(142, 124)
        Me.ComboBox29.Name = "ComboBox29"
        Me.ComboBox29.Size = New System.Drawing.Size(108, 21)
        Me.ComboBox29.TabIndex = 133
        '
        'TextBox59
        '
        Me.TextBox59.Location = New System.Drawing.Point(79, 70)
        Me.TextBox59.MaxLength = 32
        Me.TextBox59.Name = "TextBox59"
        Me.TextBox59.Size = New System.Drawing.Size(90, 20)
        Me.TextBox59.TabIndex = 134
        '
        'Label458
        '
        Me.Label458.AutoSize = True
        Me.Label458.Location = New System.Drawing.Point(24, 127)
        Me.Label458.Name = "Label458"
        Me.Label458.Size = New System.Drawing.Size(117, 13)
        Me.Label458.TabIndex = 152
        Me.Label458.Text = "Tipo Conexión GSM 2 :"
        '
        'NumericUpDown37
        '
        Me.NumericUpDown37.Location = New System.Drawing.Point(79, 44)
        Me.NumericUpDown37.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.NumericUpDown37.Name = "NumericUpDown37"
        Me.NumericUpDown37.Size = New System.Drawing.Size(90, 20)
        Me.NumericUpDown37.TabIndex = 131
        '
        'ComboBox30
        '
        Me.ComboBox30.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox30.FormattingEnabled = True
        Me.ComboBox30.Items.AddRange(New Object() {"Cliente", "Servidor"})
        Me.ComboBox30.Location = New System.Drawing.Point(142, 93)
        Me.ComboBox30.Name = "ComboBox30"
        Me.ComboBox30.Size = New System.Drawing.Size(108, 21)
        Me.ComboBox30.TabIndex = 132
        '
        'Label459
        '
        Me.Label459.AutoSize = True
        Me.Label459.Location = New System.Drawing.Point(24, 73)
        Me.Label459.Name = "Label459"
        Me.Label459.Size = New System.Drawing.Size(32, 13)
        Me.Label459.TabIndex = 153
        Me.Label459.Text = "APN:"
        '
        'Label460
        '
        Me.Label460.AutoSize = True
        Me.Label460.Location = New System.Drawing.Point(24, 100)
        Me.Label460.Name = "Label460"
        Me.Label460.Size = New System.Drawing.Size(117, 13)
        Me.Label460.TabIndex = 151
        Me.Label460.Text = "Modo Conexión GPRS:"
        '
        'Label461
        '
        Me.Label461.AutoSize = True
        Me.Label461.Location = New System.Drawing.Point(24, 181)
        Me.Label461.Name = "Label461"
        Me.Label461.Size = New System.Drawing.Size(42, 13)
        Me.Label461.TabIndex = 161
        Me.Label461.Text = "DNS 2:"
        '
        'GroupBox64
        '
        Me.GroupBox64.Controls.Add(Me.CheckBox13)
        Me.GroupBox64.Controls.Add(Me.CheckBox14)
        Me.GroupBox64.Controls.Add(Me.CheckBox15)
        Me.GroupBox64.Controls.Add(Me.CheckBox16)
        Me.GroupBox64.Controls.Add(Me.CheckBox17)
        Me.GroupBox64.Controls.Add(Me.CheckBox18)
        Me.GroupBox64.Location = New System.Drawing.Point(24, 237)
        Me.GroupBox64.Name = "GroupBox64"
        Me.GroupBox64.Size = New System.Drawing.Size(227, 84)
        Me.GroupBox64.TabIndex = 129
        Me.GroupBox64.TabStop = False
        Me.GroupBox64.Text = "  Banda GSM  "
        '
        'CheckBox13
        '
        Me.CheckBox13.AutoSize = True
        Me.CheckBox13.Location = New System.Drawing.Point(115, 61)
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.Size = New System.Drawing.Size(96, 17)
        Me.CheckBox13.TabIndex = 5
        Me.CheckBox13.Text = "GSM 850 MHz"
        Me.CheckBox13.UseVisualStyleBackColor = True
        '
        'CheckBox14
        '
        Me.CheckBox14.AutoSize = True
        Me.CheckBox14.Location = New System.Drawing.Point(115, 39)
        Me.CheckBox14.Name = "CheckBox14"
        Me.CheckBox14.Size = New System.Drawing.Size(96, 17)
        Me.CheckBox14.TabIndex = 4
        Me.CheckBox14.Text = "GSM 900 MHz"
        Me.CheckBox14.UseVisualStyleBackColor = True
        '
        'CheckBox15
        '
        Me.CheckBox15.AutoSize = True
        Me.CheckBox15.Location = New System.Drawing.Point(115, 17)
        Me.CheckBox15.Name = "CheckBox15"
        Me.CheckBox15.Size = New System.Drawing.Size(100, 17)
        Me.CheckBox15.TabIndex = 3
        Me.CheckBox15.Text = "DCS 1800 MHz"
        Me.CheckBox15.UseVisualStyleBackColor = True
        '
        'CheckBox16
        '
        Me.CheckBox16.AutoSize = True
        Me.CheckBox16.Location = New System.Drawing.Point(14, 61)
        Me.CheckBox16.Name = "CheckBox16"
        Me.CheckBox16.Size = New System.Drawing.Size(99, 17)
        Me.CheckBox16.TabIndex = 2
        Me.CheckBox16.Text = "PCS 1800 MHz"
        Me.CheckBox16.UseVisualStyleBackColor = True
        '
        'CheckBox17
        '
        Me.CheckBox17.AutoSize = True
        Me.CheckBox17.Location = New System.Drawing.Point(14, 39)
        Me.CheckBox17.Name = "CheckBox17"
        Me.CheckBox17.Size = New System.Drawing.Size(99, 17)
        Me.CheckBox17.TabIndex = 1
        Me.CheckBox17.Text = "PCS 1900 MHz"
        Me.CheckBox17.UseVisualStyleBackColor = True
        '
        'CheckBox18
        '
        Me.CheckBox18.AutoSize = True
        Me.CheckBox18.Location = New System.Drawing.Point(14, 17)
        Me.CheckBox18.Name = "CheckBox18"
        Me.CheckBox18.Size = New System.Drawing.Size(78, 17)
        Me.CheckBox18.TabIndex = 0
        Me.CheckBox18.Text = "Autobanda"
        Me.CheckBox18.UseVisualStyleBackColor = True
        '
        'NumericUpDown38
        '
        Me.NumericUpDown38.Location = New System.Drawing.Point(374, 178)
        Me.NumericUpDown38.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown38.Name = "NumericUpDown38"
        Me.NumericUpDown38.Size = New System.Drawing.Size(50, 20)
        Me.NumericUpDown38.TabIndex = 149
        '
        'NumericUpDown39
        '
        Me.NumericUpDown39.Location = New System.Drawing.Point(142, 206)
        Me.NumericUpDown39.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown39.Name = "NumericUpDown39"
        Me.NumericUpDown39.Size = New System.Drawing.Size(41, 20)
        Me.NumericUpDown39.TabIndex = 150
        '
        'TextBox60
        '
        Me.TextBox60.Location = New System.Drawing.Point(217, 151)
        Me.TextBox60.Name = "TextBox60"
        Me.TextBox60.Size = New System.Drawing.Size(32, 20)
        Me.TextBox60.TabIndex = 144
        Me.TextBox60.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label462
        '
        Me.Label462.AutoSize = True
        Me.Label462.Location = New System.Drawing.Point(189, 209)
        Me.Label462.Name = "Label462"
        Me.Label462.Size = New System.Drawing.Size(26, 13)
        Me.Label462.TabIndex = 126
        Me.Label462.Text = "min."
        '
        'Label463
        '
        Me.Label463.AutoSize = True
        Me.Label463.Location = New System.Drawing.Point(270, 181)
        Me.Label463.Name = "Label463"
        Me.Label463.Size = New System.Drawing.Size(86, 13)
        Me.Label463.TabIndex = 124
        Me.Label463.Text = "Máx SMS x día :"
        '
        'Label464
        '
        Me.Label464.AutoSize = True
        Me.Label464.Location = New System.Drawing.Point(24, 154)
        Me.Label464.Name = "Label464"
        Me.Label464.Size = New System.Drawing.Size(42, 13)
        Me.Label464.TabIndex = 160
        Me.Label464.Text = "DNS 1:"
        '
        'Label465
        '
        Me.Label465.AutoSize = True
        Me.Label465.Location = New System.Drawing.Point(24, 208)
        Me.Label465.Name = "Label465"
        Me.Label465.Size = New System.Drawing.Size(116, 13)
        Me.Label465.TabIndex = 125
        Me.Label465.Text = "Min. sin cliente GPRS :"
        '
        'TextBox61
        '
        Me.TextBox61.Location = New System.Drawing.Point(182, 151)
        Me.TextBox61.Name = "TextBox61"
        Me.TextBox61.Size = New System.Drawing.Size(32, 20)
        Me.TextBox61.TabIndex = 143
        Me.TextBox61.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox62
        '
        Me.TextBox62.Location = New System.Drawing.Point(111, 151)
        Me.TextBox62.Name = "TextBox62"
        Me.TextBox62.Size = New System.Drawing.Size(32, 20)
        Me.TextBox62.TabIndex = 141
        Me.TextBox62.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox63
        '
        Me.TextBox63.Location = New System.Drawing.Point(147, 151)
        Me.TextBox63.Name = "TextBox63"
        Me.TextBox63.Size = New System.Drawing.Size(32, 20)
        Me.TextBox63.TabIndex = 142
        Me.TextBox63.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'picDefecto
        '
        Me.picDefecto.Image = CType(resources.GetObject("picDefecto.Image"), System.Drawing.Image)
        Me.picDefecto.Location = New System.Drawing.Point(557, 4)
        Me.picDefecto.Name = "picDefecto"
        Me.picDefecto.Size = New System.Drawing.Size(16, 17)
        Me.picDefecto.TabIndex = 10
        Me.picDefecto.TabStop = False
        Me.picDefecto.Visible = False
        '
        'picActivado
        '
        Me.picActivado.Image = CType(resources.GetObject("picActivado.Image"), System.Drawing.Image)
        Me.picActivado.Location = New System.Drawing.Point(444, 3)
        Me.picActivado.Name = "picActivado"
        Me.picActivado.Size = New System.Drawing.Size(20, 16)
        Me.picActivado.TabIndex = 6
        Me.picActivado.TabStop = False
        Me.picActivado.Visible = False
        '
        'picDesactivado
        '
        Me.picDesactivado.Image = CType(resources.GetObject("picDesactivado.Image"), System.Drawing.Image)
        Me.picDesactivado.Location = New System.Drawing.Point(470, 3)
        Me.picDesactivado.Name = "picDesactivado"
        Me.picDesactivado.Size = New System.Drawing.Size(18, 18)
        Me.picDesactivado.TabIndex = 5
        Me.picDesactivado.TabStop = False
        Me.picDesactivado.Visible = False
        '
        'pboxIconoAmarillo
        '
        Me.pboxIconoAmarillo.Image = CType(resources.GetObject("pboxIconoAmarillo.Image"), System.Drawing.Image)
        Me.pboxIconoAmarillo.Location = New System.Drawing.Point(579, 5)
        Me.pboxIconoAmarillo.Name = "pboxIconoAmarillo"
        Me.pboxIconoAmarillo.Size = New System.Drawing.Size(16, 16)
        Me.pboxIconoAmarillo.TabIndex = 2
        Me.pboxIconoAmarillo.TabStop = False
        Me.pboxIconoAmarillo.Visible = False
        '
        'pboxIconoGris
        '
        Me.pboxIconoGris.Image = CType(resources.GetObject("pboxIconoGris.Image"), System.Drawing.Image)
        Me.pboxIconoGris.Location = New System.Drawing.Point(494, 4)
        Me.pboxIconoGris.Name = "pboxIconoGris"
        Me.pboxIconoGris.Size = New System.Drawing.Size(16, 16)
        Me.pboxIconoGris.TabIndex = 2
        Me.pboxIconoGris.TabStop = False
        Me.pboxIconoGris.Visible = False
        '
        'pboxIconoRojo
        '
        Me.pboxIconoRojo.Image = CType(resources.GetObject("pboxIconoRojo.Image"), System.Drawing.Image)
        Me.pboxIconoRojo.Location = New System.Drawing.Point(516, 4)
        Me.pboxIconoRojo.Name = "pboxIconoRojo"
        Me.pboxIconoRojo.Size = New System.Drawing.Size(16, 16)
        Me.pboxIconoRojo.TabIndex = 2
        Me.pboxIconoRojo.TabStop = False
        Me.pboxIconoRojo.Visible = False
        '
        'pboxIconoVerde
        '
        Me.pboxIconoVerde.Image = CType(resources.GetObject("pboxIconoVerde.Image"), System.Drawing.Image)
        Me.pboxIconoVerde.Location = New System.Drawing.Point(538, 4)
        Me.pboxIconoVerde.Name = "pboxIconoVerde"
        Me.pboxIconoVerde.Size = New System.Drawing.Size(16, 16)
        Me.pboxIconoVerde.TabIndex = 2
        Me.pboxIconoVerde.TabStop = False
        Me.pboxIconoVerde.Visible = False
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1058, 780)
        Me.Controls.Add(Me.cmbVistaGeneral)
        Me.Controls.Add(Me.pnlTotalScrollBar)
        Me.Controls.Add(Me.picDefecto)
        Me.Controls.Add(Me.picActivado)
        Me.Controls.Add(Me.picDesactivado)
        Me.Controls.Add(Me.pboxIconoAmarillo)
        Me.Controls.Add(Me.pboxIconoGris)
        Me.Controls.Add(Me.pboxIconoRojo)
        Me.Controls.Add(Me.pboxIconoVerde)
        Me.Controls.Add(Me.MenuStrip1)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MinimumSize = New System.Drawing.Size(100, 100)
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TransOni"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.TabControlPrincipal.ResumeLayout(False)
        Me.tabCoordinador.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.gboxtrnsInfoFirmware.ResumeLayout(False)
        Me.gboxtrnsInfoFirmware.PerformLayout()
        Me.gboxtrnsDispositivos.ResumeLayout(False)
        Me.gboxtrnsDispositivos.PerformLayout()
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage51.ResumeLayout(False)
        Me.TabPage51.PerformLayout()
        Me.GroupBox43.ResumeLayout(False)
        Me.GroupBox43.PerformLayout()
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        Me.TabPage52.ResumeLayout(False)
        Me.TabPage52.PerformLayout()
        Me.TabPage53.ResumeLayout(False)
        Me.TabPage53.PerformLayout()
        Me.gboxtrnsSeleccionBandagsm.ResumeLayout(False)
        Me.gboxtrnsSeleccionBandagsm.PerformLayout()
        Me.TabPage54.ResumeLayout(False)
        Me.TabPage54.PerformLayout()
        Me.TabPage55.ResumeLayout(False)
        Me.TabPage55.PerformLayout()
        Me.GroupBox56.ResumeLayout(False)
        Me.gboxtrnsAbiertoSalida3.ResumeLayout(False)
        Me.TabPage40.ResumeLayout(False)
        Me.TabPage40.PerformLayout()
        Me.TabPage41.ResumeLayout(False)
        Me.TabPage41.PerformLayout()
        Me.TabPage44.ResumeLayout(False)
        Me.TabPage44.PerformLayout()
        Me.gboxtrnsExtraccionEthernet.ResumeLayout(False)
        Me.gboxtrnsExtraccionEthernet.PerformLayout()
        Me.gboxtrnsExtraccionTramasNMEA.ResumeLayout(False)
        Me.gboxtrnsExtraccionTramasNMEA.PerformLayout()
        Me.GroupBox55.ResumeLayout(False)
        Me.TabControl5.ResumeLayout(False)
        Me.TabPage42.ResumeLayout(False)
        Me.TabPage42.PerformLayout()
        Me.TabPage43.ResumeLayout(False)
        Me.TabPage43.PerformLayout()
        Me.tabMTU400.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.GroupBox47.ResumeLayout(False)
        Me.GroupBox47.PerformLayout()
        CType(Me.nudmtu400ConvCorrienteBaliza, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudmtu400TmpDeteccionDia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudmtu400MaxTemp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox48.ResumeLayout(False)
        Me.GroupBox48.PerformLayout()
        CType(Me.nudmtu400MMSIDestiono, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudmtu400PeriodotxMensaje6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudmtu400FImensaje6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudmtu400DAC6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox24.PerformLayout()
        Me.GroupBox25.ResumeLayout(False)
        Me.GroupBox25.PerformLayout()
        Me.GroupBox26.ResumeLayout(False)
        Me.GroupBox26.PerformLayout()
        Me.GroupBox27.ResumeLayout(False)
        Me.GroupBox27.PerformLayout()
        Me.GroupBox28.ResumeLayout(False)
        Me.GroupBox28.PerformLayout()
        Me.GroupBox34.ResumeLayout(False)
        Me.GroupBox34.PerformLayout()
        Me.GroupBox37.ResumeLayout(False)
        Me.GroupBox37.PerformLayout()
        Me.GroupBox35.ResumeLayout(False)
        Me.GroupBox35.PerformLayout()
        Me.GroupBox36.ResumeLayout(False)
        Me.GroupBox36.PerformLayout()
        Me.tabER.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        Me.GroupBox49.ResumeLayout(False)
        Me.GroupBox49.PerformLayout()
        Me.GroupBox54.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage36.ResumeLayout(False)
        Me.gboxEntradaExterna1.ResumeLayout(False)
        Me.gboxEntradaExterna1.PerformLayout()
        Me.TabPage37.ResumeLayout(False)
        Me.gboxEntradaExterna2.ResumeLayout(False)
        Me.gboxEntradaExterna2.PerformLayout()
        Me.TabPage38.ResumeLayout(False)
        Me.gboxEntradaExterna3.ResumeLayout(False)
        Me.gboxEntradaExterna3.PerformLayout()
        Me.TabPage39.ResumeLayout(False)
        Me.gboxEntradaExterna4.ResumeLayout(False)
        Me.gboxEntradaExterna4.PerformLayout()
        Me.TabSalidaIridium.ResumeLayout(False)
        Me.TabPage33.ResumeLayout(False)
        Me.gboxSalidaExterna1.ResumeLayout(False)
        Me.gboxSalidaExterna1.PerformLayout()
        Me.TabPage34.ResumeLayout(False)
        Me.gboxSalidaExterna2.ResumeLayout(False)
        Me.gboxSalidaExterna2.PerformLayout()
        Me.TabPage35.ResumeLayout(False)
        Me.gboxSalidaExterna3.ResumeLayout(False)
        Me.gboxSalidaExterna3.PerformLayout()
        Me.GroupBox53.ResumeLayout(False)
        Me.GroupBox53.PerformLayout()
        Me.GroupBox52.ResumeLayout(False)
        Me.GroupBox52.PerformLayout()
        Me.gboxInfoMTU300.ResumeLayout(False)
        Me.gboxInfoMTU300.PerformLayout()
        Me.GroupBox51.ResumeLayout(False)
        Me.GroupBox51.PerformLayout()
        Me.GroupBox50.ResumeLayout(False)
        Me.GroupBox50.PerformLayout()
        Me.tabEstadoER.ResumeLayout(False)
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox22.PerformLayout()
        CType(Me.pboxEstadoSalida3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pboxEstadoSalida2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pboxEstadoSalida1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        CType(Me.pboxEstado11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pboxEstado13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pboxEstado12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pboxEstado10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pboxEstado9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pboxEstado8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pboxEstado7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pboxEstado6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pboxEstado5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pboxEstado4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pboxEstado3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pboxEstado2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pboxEstado1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabResumenER.ResumeLayout(False)
        Me.Panel18.ResumeLayout(False)
        Me.Panel18.PerformLayout()
        CType(Me.dgvEstado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudMTUAeliminar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabMMB02.ResumeLayout(False)
        Me.Panel20.ResumeLayout(False)
        Me.Panel20.PerformLayout()
        Me.gboxmmbDispositivos.ResumeLayout(False)
        Me.gboxmmbDispositivos.PerformLayout()
        CType(Me.nudMinInterrogacionMF12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudmmbNumDispositivoRed, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlDispositivosMMB02.ResumeLayout(False)
        Me.tabMmb02_RadioICM.ResumeLayout(False)
        Me.tabMmb02_RadioICM.PerformLayout()
        CType(Me.nudmmbMinSinNoticiasCoord, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudmmbPassRedRadio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudmmbIdentificadorRed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudmmbResetRadio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudmmbLongitudSuperframe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabMMB02_Ais.ResumeLayout(False)
        Me.tabMensajesAis.ResumeLayout(False)
        Me.TabMensaje6.ResumeLayout(False)
        Me.TabMensaje6.PerformLayout()
        CType(Me.nudmmbFrecuenciaTramaMMB02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudmmbDAC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudnudmmbFI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudmmbNumeroMMSI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudmmbPeriodoTXAis, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabMensaje8.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.tabMMB02_GPS.ResumeLayout(False)
        Me.tabMMB02_GPS.PerformLayout()
        CType(Me.nudmmbMilesMinutosLongitud, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudmmbMilesMinutosLatitud, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudmmbTiempoGPSOn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudmmbMinutosLongitud, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudmmbTiempoGPSOff, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudmmbMinutosLatitud, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudmmbGradosLongitud, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudmmbGradosLatitud, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudmmbMaximaVariacionDist, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudmmbRadioBorneo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudmmbMinCantidadSatelites, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudmmbDesvioMinutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudmmbDesvioHoras, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabMMB02_Gsm1.ResumeLayout(False)
        Me.tabMMB02_Gsm1.PerformLayout()
        Me.GroupBox42.ResumeLayout(False)
        Me.GroupBox42.PerformLayout()
        Me.GroupBox39.ResumeLayout(False)
        Me.GroupBox39.PerformLayout()
        CType(Me.nudmmbMaxSMSxdiaGSM1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox41.ResumeLayout(False)
        Me.GroupBox41.PerformLayout()
        CType(Me.nudmmbPuertoGPRS1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudmmbMinSinClienteGPRS1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudmmbPIN1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudmmbPUK1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.tabMMB02_Gsm2.ResumeLayout(False)
        Me.tabMMB02_Gsm2.PerformLayout()
        Me.GroupBox66.ResumeLayout(False)
        Me.GroupBox66.PerformLayout()
        Me.GroupBox40.ResumeLayout(False)
        Me.GroupBox40.PerformLayout()
        CType(Me.nudmmbMaxSMSxdiaGSM2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox65.ResumeLayout(False)
        Me.GroupBox65.PerformLayout()
        CType(Me.nudmmbPuertoGPRS2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudmmbMinSinClienteGPRS2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudmmbPUK2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudmmbPIN2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox38.ResumeLayout(False)
        Me.GroupBox38.PerformLayout()
        Me.tabMMB02_LAN.ResumeLayout(False)
        Me.tabMMB02_LAN.PerformLayout()
        CType(Me.nudmmbMaxsinNoticias, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudmmbLanFrecuenciaMensajes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox67.ResumeLayout(False)
        Me.GroupBox67.PerformLayout()
        Me.tabMMBIridium.ResumeLayout(False)
        Me.GroupBox68.ResumeLayout(False)
        Me.GroupBox68.PerformLayout()
        CType(Me.nudmmbMinutosEnvioAutomIridium, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudmmbHorasEnvioAutomIridium, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudmmbMaxMensajesIridimDia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudmmbResetIridiumSinRegistrar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage56.ResumeLayout(False)
        Me.TabPage56.PerformLayout()
        CType(Me.nudmmbBalizaHija10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudmmbBalizaHija9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudmmbBalizaHija8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudmmbBalizaHija7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudmmbBalizaHija6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudmmbBalizaHija5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudmmbBalizaHija4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudmmbBalizaHija3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudmmbBalizaHija2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudmmbBalizaHija1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudmmbMaximaTemperatura, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudmmbTmpDetectDia, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox15.ResumeLayout(False)
        Me.tabcontrolentradasanal.ResumeLayout(False)
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.TabPage29.ResumeLayout(False)
        Me.TabPage29.PerformLayout()
        Me.TabPage30.ResumeLayout(False)
        Me.TabPage30.PerformLayout()
        Me.TabPage31.ResumeLayout(False)
        Me.TabPage31.PerformLayout()
        Me.TabPage32.ResumeLayout(False)
        Me.TabPage32.PerformLayout()
        Me.TabPage28.ResumeLayout(False)
        Me.TabPage28.PerformLayout()
        Me.TabPage50.ResumeLayout(False)
        Me.TabPage50.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.TabEntradasExternas.ResumeLayout(False)
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage8.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.TabPage9.ResumeLayout(False)
        Me.TabPage9.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.TabPage10.ResumeLayout(False)
        Me.TabPage10.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.TabPage11.ResumeLayout(False)
        Me.TabPage11.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.TabPage12.ResumeLayout(False)
        Me.TabPage12.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.TabPage13.ResumeLayout(False)
        Me.TabPage13.PerformLayout()
        Me.Panel17.ResumeLayout(False)
        Me.Panel17.PerformLayout()
        Me.TabPage14.ResumeLayout(False)
        Me.TabPage14.PerformLayout()
        Me.Panel19.ResumeLayout(False)
        Me.Panel19.PerformLayout()
        Me.TabPage15.ResumeLayout(False)
        Me.TabPage15.PerformLayout()
        Me.Panel21.ResumeLayout(False)
        Me.Panel21.PerformLayout()
        Me.TabPage16.ResumeLayout(False)
        Me.TabPage16.PerformLayout()
        Me.Panel23.ResumeLayout(False)
        Me.Panel23.PerformLayout()
        Me.TabPage17.ResumeLayout(False)
        Me.TabPage17.PerformLayout()
        Me.Panel27.ResumeLayout(False)
        Me.Panel27.PerformLayout()
        Me.TabPage18.ResumeLayout(False)
        Me.TabPage18.PerformLayout()
        Me.Panel29.ResumeLayout(False)
        Me.Panel29.PerformLayout()
        Me.TabPage19.ResumeLayout(False)
        Me.TabPage19.PerformLayout()
        Me.Panel31.ResumeLayout(False)
        Me.Panel31.PerformLayout()
        Me.TabPage20.ResumeLayout(False)
        Me.TabPage20.PerformLayout()
        Me.Panel33.ResumeLayout(False)
        Me.Panel33.PerformLayout()
        Me.TabPage21.ResumeLayout(False)
        Me.TabPage21.PerformLayout()
        Me.Panel35.ResumeLayout(False)
        Me.Panel35.PerformLayout()
        Me.TabPage22.ResumeLayout(False)
        Me.TabPage22.PerformLayout()
        Me.Panel37.ResumeLayout(False)
        Me.Panel37.PerformLayout()
        Me.TabPage23.ResumeLayout(False)
        Me.TabPage23.PerformLayout()
        Me.Panel39.ResumeLayout(False)
        Me.Panel39.PerformLayout()
        Me.GroupBox19.ResumeLayout(False)
        Me.lblmmbConfSalida9.ResumeLayout(False)
        Me.TabPage24.ResumeLayout(False)
        Me.TabPage24.PerformLayout()
        Me.TabPage25.ResumeLayout(False)
        Me.TabPage25.PerformLayout()
        Me.TabPage26.ResumeLayout(False)
        Me.TabPage26.PerformLayout()
        Me.TabPage27.ResumeLayout(False)
        Me.TabPage27.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.tabEstadoMMB02.ResumeLayout(False)
        Me.Panel22.ResumeLayout(False)
        Me.Panel22.PerformLayout()
        Me.tabmmbMensajesAISestado.ResumeLayout(False)
        Me.TabInfoMensaje6.ResumeLayout(False)
        CType(Me.dgvmmbEstadoMensaje6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabInfoMensaje8.ResumeLayout(False)
        CType(Me.dgvmmbEstadoMensaje8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabInfoMensaje21.ResumeLayout(False)
        CType(Me.dgvmmbEstadoMensaje21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pboxmmbEstadoComunicaciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.picMMBAlarma23, System.ComponentModel.ISupportInitialize).EndInit()
    End Sub

End Class
