Partial Class frmMain
    Inherits System.Windows.Forms.Form


    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart15()
        Me.cmbmmbSignoAnal2FactorB.Size = New System.Drawing.Size(35, 21)
        Me.cmbmmbSignoAnal2FactorB.TabIndex = 153
        '
        'lblmmbAnal2FactorX
        '
        Me.lblmmbAnal2FactorX.AutoSize = True
        Me.lblmmbAnal2FactorX.Location = New System.Drawing.Point(103, 114)
        Me.lblmmbAnal2FactorX.Name = "lblmmbAnal2FactorX"
        Me.lblmmbAnal2FactorX.Size = New System.Drawing.Size(14, 13)
        Me.lblmmbAnal2FactorX.TabIndex = 149
        Me.lblmmbAnal2FactorX.Text = "X"
        '
        'lblmmbAnal2Factor
        '
        Me.lblmmbAnal2Factor.AutoSize = True
        Me.lblmmbAnal2Factor.Location = New System.Drawing.Point(6, 114)
        Me.lblmmbAnal2Factor.Name = "lblmmbAnal2Factor"
        Me.lblmmbAnal2Factor.Size = New System.Drawing.Size(41, 13)
        Me.lblmmbAnal2Factor.TabIndex = 150
        Me.lblmmbAnal2Factor.Text = "Regla :"
        '
        'txtmmbAnal2FactorB
        '
        Me.txtmmbAnal2FactorB.Location = New System.Drawing.Point(165, 110)
        Me.txtmmbAnal2FactorB.Mask = "999,99"
        Me.txtmmbAnal2FactorB.Name = "txtmmbAnal2FactorB"
        Me.txtmmbAnal2FactorB.Size = New System.Drawing.Size(43, 20)
        Me.txtmmbAnal2FactorB.TabIndex = 151
        Me.txtmmbAnal2FactorB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtmmbAnal2FactorA
        '
        Me.txtmmbAnal2FactorA.Location = New System.Drawing.Point(51, 110)
        Me.txtmmbAnal2FactorA.Mask = "999,99"
        Me.txtmmbAnal2FactorA.Name = "txtmmbAnal2FactorA"
        Me.txtmmbAnal2FactorA.Size = New System.Drawing.Size(43, 20)
        Me.txtmmbAnal2FactorA.TabIndex = 152
        Me.txtmmbAnal2FactorA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'chkPulsanteEntradaAnal2
        '
        Me.chkPulsanteEntradaAnal2.AutoSize = True
        Me.chkPulsanteEntradaAnal2.Location = New System.Drawing.Point(104, 38)
        Me.chkPulsanteEntradaAnal2.Name = "chkPulsanteEntradaAnal2"
        Me.chkPulsanteEntradaAnal2.Size = New System.Drawing.Size(67, 17)
        Me.chkPulsanteEntradaAnal2.TabIndex = 148
        Me.chkPulsanteEntradaAnal2.Text = "Pulsante"
        Me.chkPulsanteEntradaAnal2.UseVisualStyleBackColor = True
        '
        'lblmmbDescripcionAnal2
        '
        Me.lblmmbDescripcionAnal2.AutoSize = True
        Me.lblmmbDescripcionAnal2.Location = New System.Drawing.Point(6, 141)
        Me.lblmmbDescripcionAnal2.Name = "lblmmbDescripcionAnal2"
        Me.lblmmbDescripcionAnal2.Size = New System.Drawing.Size(69, 13)
        Me.lblmmbDescripcionAnal2.TabIndex = 141
        Me.lblmmbDescripcionAnal2.Text = "Descripción :"
        '
        'txtmmbDescripcionAnal2
        '
        Me.txtmmbDescripcionAnal2.Location = New System.Drawing.Point(79, 137)
        Me.txtmmbDescripcionAnal2.MaxLength = 14
        Me.txtmmbDescripcionAnal2.Name = "txtmmbDescripcionAnal2"
        Me.txtmmbDescripcionAnal2.Size = New System.Drawing.Size(129, 20)
        Me.txtmmbDescripcionAnal2.TabIndex = 140
        '
        'rbnmmbEntradaAnal2_Tension
        '
        Me.rbnmmbEntradaAnal2_Tension.AutoSize = True
        Me.rbnmmbEntradaAnal2_Tension.Location = New System.Drawing.Point(9, 14)
        Me.rbnmmbEntradaAnal2_Tension.Name = "rbnmmbEntradaAnal2_Tension"
        Me.rbnmmbEntradaAnal2_Tension.Size = New System.Drawing.Size(63, 17)
        Me.rbnmmbEntradaAnal2_Tension.TabIndex = 0
        Me.rbnmmbEntradaAnal2_Tension.TabStop = True
        Me.rbnmmbEntradaAnal2_Tension.Text = "Tensión"
        Me.rbnmmbEntradaAnal2_Tension.UseVisualStyleBackColor = True
        '
        'lbl_Alarma_A2
        '
        Me.lbl_Alarma_A2.AutoSize = True
        Me.lbl_Alarma_A2.Location = New System.Drawing.Point(6, 61)
        Me.lbl_Alarma_A2.Name = "lbl_Alarma_A2"
        Me.lbl_Alarma_A2.Size = New System.Drawing.Size(45, 13)
        Me.lbl_Alarma_A2.TabIndex = 2
        Me.lbl_Alarma_A2.Text = "Alarma :"
        '
        'txtmmbEnt2_Alarma
        '
        Me.txtmmbEnt2_Alarma.Location = New System.Drawing.Point(52, 58)
        Me.txtmmbEnt2_Alarma.Mask = "99,99"
        Me.txtmmbEnt2_Alarma.Name = "txtmmbEnt2_Alarma"
        Me.txtmmbEnt2_Alarma.Size = New System.Drawing.Size(42, 20)
        Me.txtmmbEnt2_Alarma.TabIndex = 3
        Me.txtmmbEnt2_Alarma.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'rbnmmbEntradaAnal2_deshabilitada
        '
        Me.rbnmmbEntradaAnal2_deshabilitada.AutoSize = True
        Me.rbnmmbEntradaAnal2_deshabilitada.Location = New System.Drawing.Point(9, 37)
        Me.rbnmmbEntradaAnal2_deshabilitada.Name = "rbnmmbEntradaAnal2_deshabilitada"
        Me.rbnmmbEntradaAnal2_deshabilitada.Size = New System.Drawing.Size(89, 17)
        Me.rbnmmbEntradaAnal2_deshabilitada.TabIndex = 2
        Me.rbnmmbEntradaAnal2_deshabilitada.TabStop = True
        Me.rbnmmbEntradaAnal2_deshabilitada.Text = "Deshabilitada"
        Me.rbnmmbEntradaAnal2_deshabilitada.UseVisualStyleBackColor = True
        '
        'rbnmmbEntradaAnal2_Corriente
        '
        Me.rbnmmbEntradaAnal2_Corriente.AutoSize = True
        Me.rbnmmbEntradaAnal2_Corriente.Location = New System.Drawing.Point(104, 14)
        Me.rbnmmbEntradaAnal2_Corriente.Name = "rbnmmbEntradaAnal2_Corriente"
        Me.rbnmmbEntradaAnal2_Corriente.Size = New System.Drawing.Size(67, 17)
        Me.rbnmmbEntradaAnal2_Corriente.TabIndex = 1
        Me.rbnmmbEntradaAnal2_Corriente.TabStop = True
        Me.rbnmmbEntradaAnal2_Corriente.Text = "Corriente"
        Me.rbnmmbEntradaAnal2_Corriente.UseVisualStyleBackColor = True
        '
        'TabPage30
        '
        Me.TabPage30.Controls.Add(Me.txtmmbMinimaAnal3)
        Me.TabPage30.Controls.Add(Me.lblmmbMinimaAnal3)
        Me.TabPage30.Controls.Add(Me.cmbmmbSignoAnal3FactorB)
        Me.TabPage30.Controls.Add(Me.lblmmbAnal3FactorX)
        Me.TabPage30.Controls.Add(Me.txtmmbAnal3FactorB)
        Me.TabPage30.Controls.Add(Me.txtmmbAnal3FactorA)
        Me.TabPage30.Controls.Add(Me.chkPulsanteEntradaAnal3)
        Me.TabPage30.Controls.Add(Me.lblmmbAnal3FactorA)
        Me.TabPage30.Controls.Add(Me.lblmmbDescripcionAnal3)
        Me.TabPage30.Controls.Add(Me.txtmmbDescripcionAnal3)
        Me.TabPage30.Controls.Add(Me.rbnmmbEntradaAnal3_Tension)
        Me.TabPage30.Controls.Add(Me.lbl_Alarma_A3)
        Me.TabPage30.Controls.Add(Me.txtmmbEnt3_Alarma)
        Me.TabPage30.Controls.Add(Me.rbnmmbEntradaAnal3_deshabilitada)
        Me.TabPage30.Controls.Add(Me.rbnmmbEntradaAnal3_Corriente)
        Me.TabPage30.Location = New System.Drawing.Point(4, 22)
        Me.TabPage30.Name = "TabPage30"
        Me.TabPage30.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage30.Size = New System.Drawing.Size(229, 167)
        Me.TabPage30.TabIndex = 3
        Me.TabPage30.Text = "A3"
        Me.TabPage30.UseVisualStyleBackColor = True
        '
        'txtmmbMinimaAnal3
        '
        Me.txtmmbMinimaAnal3.Enabled = False
        Me.txtmmbMinimaAnal3.Location = New System.Drawing.Point(52, 84)
        Me.txtmmbMinimaAnal3.Mask = "99,99"
        Me.txtmmbMinimaAnal3.Name = "txtmmbMinimaAnal3"
        Me.txtmmbMinimaAnal3.Size = New System.Drawing.Size(42, 20)
        Me.txtmmbMinimaAnal3.TabIndex = 160
        Me.txtmmbMinimaAnal3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblmmbMinimaAnal3
        '
        Me.lblmmbMinimaAnal3.AutoSize = True
        Me.lblmmbMinimaAnal3.Enabled = False
        Me.lblmmbMinimaAnal3.Location = New System.Drawing.Point(6, 87)
        Me.lblmmbMinimaAnal3.Name = "lblmmbMinimaAnal3"
        Me.lblmmbMinimaAnal3.Size = New System.Drawing.Size(48, 13)
        Me.lblmmbMinimaAnal3.TabIndex = 159
        Me.lblmmbMinimaAnal3.Text = "Mínima :"
        '
        'cmbmmbSignoAnal3FactorB
        '
        Me.cmbmmbSignoAnal3FactorB.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbmmbSignoAnal3FactorB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbmmbSignoAnal3FactorB.FormattingEnabled = True
        Me.cmbmmbSignoAnal3FactorB.Items.AddRange(New Object() {"+", "-"})
        Me.cmbmmbSignoAnal3FactorB.Location = New System.Drawing.Point(122, 110)
        Me.cmbmmbSignoAnal3FactorB.Name = "cmbmmbSignoAnal3FactorB"
        Me.cmbmmbSignoAnal3FactorB.Size = New System.Drawing.Size(35, 21)
        Me.cmbmmbSignoAnal3FactorB.TabIndex = 158
        '
        'lblmmbAnal3FactorX
        '
        Me.lblmmbAnal3FactorX.AutoSize = True
        Me.lblmmbAnal3FactorX.Location = New System.Drawing.Point(103, 114)
        Me.lblmmbAnal3FactorX.Name = "lblmmbAnal3FactorX"
        Me.lblmmbAnal3FactorX.Size = New System.Drawing.Size(14, 13)
        Me.lblmmbAnal3FactorX.TabIndex = 154
        Me.lblmmbAnal3FactorX.Text = "X"
        '
        'txtmmbAnal3FactorB
        '
        Me.txtmmbAnal3FactorB.Location = New System.Drawing.Point(165, 110)
        Me.txtmmbAnal3FactorB.Mask = "999,99"
        Me.txtmmbAnal3FactorB.Name = "txtmmbAnal3FactorB"
        Me.txtmmbAnal3FactorB.Size = New System.Drawing.Size(43, 20)
        Me.txtmmbAnal3FactorB.TabIndex = 156
        Me.txtmmbAnal3FactorB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtmmbAnal3FactorA
        '
        Me.txtmmbAnal3FactorA.Location = New System.Drawing.Point(51, 110)
        Me.txtmmbAnal3FactorA.Mask = "999,99"
        Me.txtmmbAnal3FactorA.Name = "txtmmbAnal3FactorA"
        Me.txtmmbAnal3FactorA.Size = New System.Drawing.Size(43, 20)
        Me.txtmmbAnal3FactorA.TabIndex = 157
        Me.txtmmbAnal3FactorA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'chkPulsanteEntradaAnal3
        '
        Me.chkPulsanteEntradaAnal3.AutoSize = True
        Me.chkPulsanteEntradaAnal3.Location = New System.Drawing.Point(104, 38)
        Me.chkPulsanteEntradaAnal3.Name = "chkPulsanteEntradaAnal3"
        Me.chkPulsanteEntradaAnal3.Size = New System.Drawing.Size(67, 17)
        Me.chkPulsanteEntradaAnal3.TabIndex = 148
        Me.chkPulsanteEntradaAnal3.Text = "Pulsante"
        Me.chkPulsanteEntradaAnal3.UseVisualStyleBackColor = True
        '
        'lblmmbAnal3FactorA
        '
        Me.lblmmbAnal3FactorA.AutoSize = True
        Me.lblmmbAnal3FactorA.Location = New System.Drawing.Point(6, 114)
        Me.lblmmbAnal3FactorA.Name = "lblmmbAnal3FactorA"
        Me.lblmmbAnal3FactorA.Size = New System.Drawing.Size(41, 13)
        Me.lblmmbAnal3FactorA.TabIndex = 142
        Me.lblmmbAnal3FactorA.Text = "Regla :"
        '
        'lblmmbDescripcionAnal3
        '
        Me.lblmmbDescripcionAnal3.AutoSize = True
        Me.lblmmbDescripcionAnal3.Location = New System.Drawing.Point(6, 141)
        Me.lblmmbDescripcionAnal3.Name = "lblmmbDescripcionAnal3"
        Me.lblmmbDescripcionAnal3.Size = New System.Drawing.Size(69, 13)
        Me.lblmmbDescripcionAnal3.TabIndex = 141
        Me.lblmmbDescripcionAnal3.Text = "Descripción :"
        '
        'txtmmbDescripcionAnal3
        '
        Me.txtmmbDescripcionAnal3.Location = New System.Drawing.Point(79, 137)
        Me.txtmmbDescripcionAnal3.MaxLength = 14
        Me.txtmmbDescripcionAnal3.Name = "txtmmbDescripcionAnal3"
        Me.txtmmbDescripcionAnal3.Size = New System.Drawing.Size(129, 20)
        Me.txtmmbDescripcionAnal3.TabIndex = 140
        '
        'rbnmmbEntradaAnal3_Tension
        '
        Me.rbnmmbEntradaAnal3_Tension.AutoSize = True
        Me.rbnmmbEntradaAnal3_Tension.Location = New System.Drawing.Point(9, 14)
        Me.rbnmmbEntradaAnal3_Tension.Name = "rbnmmbEntradaAnal3_Tension"
        Me.rbnmmbEntradaAnal3_Tension.Size = New System.Drawing.Size(63, 17)
        Me.rbnmmbEntradaAnal3_Tension.TabIndex = 0
        Me.rbnmmbEntradaAnal3_Tension.TabStop = True
        Me.rbnmmbEntradaAnal3_Tension.Text = "Tensión"
        Me.rbnmmbEntradaAnal3_Tension.UseVisualStyleBackColor = True
        '
        'lbl_Alarma_A3
        '
        Me.lbl_Alarma_A3.AutoSize = True
        Me.lbl_Alarma_A3.Location = New System.Drawing.Point(6, 61)
        Me.lbl_Alarma_A3.Name = "lbl_Alarma_A3"
        Me.lbl_Alarma_A3.Size = New System.Drawing.Size(45, 13)
        Me.lbl_Alarma_A3.TabIndex = 2
        Me.lbl_Alarma_A3.Text = "Alarma :"
        '
        'txtmmbEnt3_Alarma
        '
        Me.txtmmbEnt3_Alarma.Location = New System.Drawing.Point(52, 58)
        Me.txtmmbEnt3_Alarma.Mask = "99,99"
        Me.txtmmbEnt3_Alarma.Name = "txtmmbEnt3_Alarma"
        Me.txtmmbEnt3_Alarma.Size = New System.Drawing.Size(42, 20)
        Me.txtmmbEnt3_Alarma.TabIndex = 3
        Me.txtmmbEnt3_Alarma.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'rbnmmbEntradaAnal3_deshabilitada
        '
        Me.rbnmmbEntradaAnal3_deshabilitada.AutoSize = True
        Me.rbnmmbEntradaAnal3_deshabilitada.Location = New System.Drawing.Point(9, 37)
        Me.rbnmmbEntradaAnal3_deshabilitada.Name = "rbnmmbEntradaAnal3_deshabilitada"
        Me.rbnmmbEntradaAnal3_deshabilitada.Size = New System.Drawing.Size(89, 17)
        Me.rbnmmbEntradaAnal3_deshabilitada.TabIndex = 2
        Me.rbnmmbEntradaAnal3_deshabilitada.TabStop = True
        Me.rbnmmbEntradaAnal3_deshabilitada.Text = "Deshabilitada"
        Me.rbnmmbEntradaAnal3_deshabilitada.UseVisualStyleBackColor = True
        '
        'rbnmmbEntradaAnal3_Corriente
        '
        Me.rbnmmbEntradaAnal3_Corriente.AutoSize = True
        Me.rbnmmbEntradaAnal3_Corriente.Location = New System.Drawing.Point(104, 14)
        Me.rbnmmbEntradaAnal3_Corriente.Name = "rbnmmbEntradaAnal3_Corriente"
        Me.rbnmmbEntradaAnal3_Corriente.Size = New System.Drawing.Size(67, 17)
        Me.rbnmmbEntradaAnal3_Corriente.TabIndex = 1
        Me.rbnmmbEntradaAnal3_Corriente.TabStop = True
        Me.rbnmmbEntradaAnal3_Corriente.Text = "Corriente"
        Me.rbnmmbEntradaAnal3_Corriente.UseVisualStyleBackColor = True
        '
        'TabPage31
        '
        Me.TabPage31.Controls.Add(Me.txtmmbMinimaAnal4)
        Me.TabPage31.Controls.Add(Me.lblmmbMinimaAnal4)
        Me.TabPage31.Controls.Add(Me.cmbmmbSignoAnal4FactorB)
        Me.TabPage31.Controls.Add(Me.lblmmbAnal4FactorX)
        Me.TabPage31.Controls.Add(Me.txtmmbAnal4FactorB)
        Me.TabPage31.Controls.Add(Me.txtmmbAnal4FactorA)
        Me.TabPage31.Controls.Add(Me.chkPulsanteEntradaAnal4)
        Me.TabPage31.Controls.Add(Me.lblmmbAnal4FactorA)
        Me.TabPage31.Controls.Add(Me.lblmmbDescripcionAnal4)
        Me.TabPage31.Controls.Add(Me.txtmmbDescripcionAnal4)
        Me.TabPage31.Controls.Add(Me.rbnmmbEntradaAnal4_Tension)
        Me.TabPage31.Controls.Add(Me.lbl_Alarma_A4)
        Me.TabPage31.Controls.Add(Me.txtmmbEnt4_Alarma)
        Me.TabPage31.Controls.Add(Me.rbnmmbEntradaAnal4_Deshabilitada)
        Me.TabPage31.Controls.Add(Me.rbnmmbEntradaAnal4_Corriente)
        Me.TabPage31.Location = New System.Drawing.Point(4, 22)
        Me.TabPage31.Name = "TabPage31"
        Me.TabPage31.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage31.Size = New System.Drawing.Size(229, 167)
        Me.TabPage31.TabIndex = 4
        Me.TabPage31.Text = "A4"
        Me.TabPage31.UseVisualStyleBackColor = True
        '
        'txtmmbMinimaAnal4
        '
        Me.txtmmbMinimaAnal4.Enabled = False
        Me.txtmmbMinimaAnal4.Location = New System.Drawing.Point(52, 84)
        Me.txtmmbMinimaAnal4.Mask = "99,99"
        Me.txtmmbMinimaAnal4.Name = "txtmmbMinimaAnal4"
        Me.txtmmbMinimaAnal4.Size = New System.Drawing.Size(42, 20)
        Me.txtmmbMinimaAnal4.TabIndex = 160
        Me.txtmmbMinimaAnal4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblmmbMinimaAnal4
        '
        Me.lblmmbMinimaAnal4.AutoSize = True
        Me.lblmmbMinimaAnal4.Enabled = False
        Me.lblmmbMinimaAnal4.Location = New System.Drawing.Point(6, 87)
        Me.lblmmbMinimaAnal4.Name = "lblmmbMinimaAnal4"
        Me.lblmmbMinimaAnal4.Size = New System.Drawing.Size(48, 13)
        Me.lblmmbMinimaAnal4.TabIndex = 159
        Me.lblmmbMinimaAnal4.Text = "Mínima :"
        '
        'cmbmmbSignoAnal4FactorB
        '
        Me.cmbmmbSignoAnal4FactorB.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbmmbSignoAnal4FactorB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbmmbSignoAnal4FactorB.FormattingEnabled = True
        Me.cmbmmbSignoAnal4FactorB.Items.AddRange(New Object() {"+", "-"})
        Me.cmbmmbSignoAnal4FactorB.Location = New System.Drawing.Point(122, 110)
        Me.cmbmmbSignoAnal4FactorB.Name = "cmbmmbSignoAnal4FactorB"
        Me.cmbmmbSignoAnal4FactorB.Size = New System.Drawing.Size(35, 21)
        Me.cmbmmbSignoAnal4FactorB.TabIndex = 158
        '
        'lblmmbAnal4FactorX
        '
        Me.lblmmbAnal4FactorX.AutoSize = True
        Me.lblmmbAnal4FactorX.Location = New System.Drawing.Point(103, 114)
        Me.lblmmbAnal4FactorX.Name = "lblmmbAnal4FactorX"
        Me.lblmmbAnal4FactorX.Size = New System.Drawing.Size(14, 13)
        Me.lblmmbAnal4FactorX.TabIndex = 154
        Me.lblmmbAnal4FactorX.Text = "X"
        '
        'txtmmbAnal4FactorB
        '
        Me.txtmmbAnal4FactorB.Location = New System.Drawing.Point(165, 110)
        Me.txtmmbAnal4FactorB.Mask = "999,99"
        Me.txtmmbAnal4FactorB.Name = "txtmmbAnal4FactorB"
        Me.txtmmbAnal4FactorB.Size = New System.Drawing.Size(43, 20)
        Me.txtmmbAnal4FactorB.TabIndex = 156
        Me.txtmmbAnal4FactorB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtmmbAnal4FactorA
        '
        Me.txtmmbAnal4FactorA.Location = New System.Drawing.Point(51, 110)
        Me.txtmmbAnal4FactorA.Mask = "999,99"
        Me.txtmmbAnal4FactorA.Name = "txtmmbAnal4FactorA"
        Me.txtmmbAnal4FactorA.Size = New System.Drawing.Size(43, 20)
        Me.txtmmbAnal4FactorA.TabIndex = 157
        Me.txtmmbAnal4FactorA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'chkPulsanteEntradaAnal4
        '
        Me.chkPulsanteEntradaAnal4.AutoSize = True
        Me.chkPulsanteEntradaAnal4.Location = New System.Drawing.Point(104, 38)
        Me.chkPulsanteEntradaAnal4.Name = "chkPulsanteEntradaAnal4"
        Me.chkPulsanteEntradaAnal4.Size = New System.Drawing.Size(67, 17)
        Me.chkPulsanteEntradaAnal4.TabIndex = 148
        Me.chkPulsanteEntradaAnal4.Text = "Pulsante"
        Me.chkPulsanteEntradaAnal4.UseVisualStyleBackColor = True
        '
        'lblmmbAnal4FactorA
        '
        Me.lblmmbAnal4FactorA.AutoSize = True
        Me.lblmmbAnal4FactorA.Location = New System.Drawing.Point(6, 114)
        Me.lblmmbAnal4FactorA.Name = "lblmmbAnal4FactorA"
        Me.lblmmbAnal4FactorA.Size = New System.Drawing.Size(41, 13)
        Me.lblmmbAnal4FactorA.TabIndex = 142
        Me.lblmmbAnal4FactorA.Text = "Regla :"
        '
        'lblmmbDescripcionAnal4
        '
        Me.lblmmbDescripcionAnal4.AutoSize = True
        Me.lblmmbDescripcionAnal4.Location = New System.Drawing.Point(6, 141)
        Me.lblmmbDescripcionAnal4.Name = "lblmmbDescripcionAnal4"
        Me.lblmmbDescripcionAnal4.Size = New System.Drawing.Size(69, 13)
        Me.lblmmbDescripcionAnal4.TabIndex = 141
        Me.lblmmbDescripcionAnal4.Text = "Descripción :"
        '
        'txtmmbDescripcionAnal4
        '
        Me.txtmmbDescripcionAnal4.Location = New System.Drawing.Point(79, 137)
        Me.txtmmbDescripcionAnal4.MaxLength = 14
        Me.txtmmbDescripcionAnal4.Name = "txtmmbDescripcionAnal4"
        Me.txtmmbDescripcionAnal4.Size = New System.Drawing.Size(129, 20)
        Me.txtmmbDescripcionAnal4.TabIndex = 140
        '
        'rbnmmbEntradaAnal4_Tension
        '
        Me.rbnmmbEntradaAnal4_Tension.AutoSize = True
        Me.rbnmmbEntradaAnal4_Tension.Location = New System.Drawing.Point(9, 14)
        Me.rbnmmbEntradaAnal4_Tension.Name = "rbnmmbEntradaAnal4_Tension"
        Me.rbnmmbEntradaAnal4_Tension.Size = New System.Drawing.Size(63, 17)
        Me.rbnmmbEntradaAnal4_Tension.TabIndex = 0
        Me.rbnmmbEntradaAnal4_Tension.TabStop = True
        Me.rbnmmbEntradaAnal4_Tension.Text = "Tensión"
        Me.rbnmmbEntradaAnal4_Tension.UseVisualStyleBackColor = True
        '
        'lbl_Alarma_A4
        '
        Me.lbl_Alarma_A4.AutoSize = True
        Me.lbl_Alarma_A4.Location = New System.Drawing.Point(6, 61)
        Me.lbl_Alarma_A4.Name = "lbl_Alarma_A4"
        Me.lbl_Alarma_A4.Size = New System.Drawing.Size(45, 13)
        Me.lbl_Alarma_A4.TabIndex = 2
        Me.lbl_Alarma_A4.Text = "Alarma :"
        '
        'txtmmbEnt4_Alarma
        '
        Me.txtmmbEnt4_Alarma.Location = New System.Drawing.Point(52, 58)
        Me.txtmmbEnt4_Alarma.Mask = "99,99"
        Me.txtmmbEnt4_Alarma.Name = "txtmmbEnt4_Alarma"
        Me.txtmmbEnt4_Alarma.Size = New System.Drawing.Size(42, 20)
        Me.txtmmbEnt4_Alarma.TabIndex = 3
        Me.txtmmbEnt4_Alarma.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'rbnmmbEntradaAnal4_Deshabilitada
        '
        Me.rbnmmbEntradaAnal4_Deshabilitada.AutoSize = True
        Me.rbnmmbEntradaAnal4_Deshabilitada.Location = New System.Drawing.Point(9, 37)
        Me.rbnmmbEntradaAnal4_Deshabilitada.Name = "rbnmmbEntradaAnal4_Deshabilitada"
        Me.rbnmmbEntradaAnal4_Deshabilitada.Size = New System.Drawing.Size(89, 17)
        Me.rbnmmbEntradaAnal4_Deshabilitada.TabIndex = 2
        Me.rbnmmbEntradaAnal4_Deshabilitada.TabStop = True
        Me.rbnmmbEntradaAnal4_Deshabilitada.Text = "Deshabilitada"
        Me.rbnmmbEntradaAnal4_Deshabilitada.UseVisualStyleBackColor = True
        '
        'rbnmmbEntradaAnal4_Corriente
        '
        Me.rbnmmbEntradaAnal4_Corriente.AutoSize = True
        Me.rbnmmbEntradaAnal4_Corriente.Location = New System.Drawing.Point(104, 14)
        Me.rbnmmbEntradaAnal4_Corriente.Name = "rbnmmbEntradaAnal4_Corriente"
        Me.rbnmmbEntradaAnal4_Corriente.Size = New System.Drawing.Size(67, 17)
        Me.rbnmmbEntradaAnal4_Corriente.TabIndex = 1
        Me.rbnmmbEntradaAnal4_Corriente.TabStop = True
        Me.rbnmmbEntradaAnal4_Corriente.Text = "Corriente"
        Me.rbnmmbEntradaAnal4_Corriente.UseVisualStyleBackColor = True
        '
        'TabPage32
        '
        Me.TabPage32.Controls.Add(Me.txtmmbMinimaAnal5)
        Me.TabPage32.Controls.Add(Me.lblmmbMinimaAnal5)
        Me.TabPage32.Controls.Add(Me.cmbmmbSignoAnal5FactorB)
        Me.TabPage32.Controls.Add(Me.lblmmbAnal5FactorX)
        Me.TabPage32.Controls.Add(Me.txtmmbAnal5FactorB)
        Me.TabPage32.Controls.Add(Me.txtmmbAnal5FactorA)
        Me.TabPage32.Controls.Add(Me.chkPulsanteEntradaAnal5)
        Me.TabPage32.Controls.Add(Me.lblmmbAnal5Factor)
        Me.TabPage32.Controls.Add(Me.lblmmbDescripcionAnal5)
        Me.TabPage32.Controls.Add(Me.txtmmbDescripcionAnal5)
        Me.TabPage32.Controls.Add(Me.rbnmmbEntradaAnal5_Tension)
        Me.TabPage32.Controls.Add(Me.lbl_Alarma_A5)
        Me.TabPage32.Controls.Add(Me.txtmmbEnt5_Alarma)
        Me.TabPage32.Controls.Add(Me.rbnmmbEntradaAnal5_Deshabilitada)
        Me.TabPage32.Controls.Add(Me.rbnmmbEntradaAnal5_Corriente)
        Me.TabPage32.Location = New System.Drawing.Point(4, 22)
        Me.TabPage32.Name = "TabPage32"
        Me.TabPage32.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage32.Size = New System.Drawing.Size(229, 167)
        Me.TabPage32.TabIndex = 5
        Me.TabPage32.Text = "A5"
        Me.TabPage32.UseVisualStyleBackColor = True
        '
        'txtmmbMinimaAnal5
        '
        Me.txtmmbMinimaAnal5.Enabled = False
        Me.txtmmbMinimaAnal5.Location = New System.Drawing.Point(52, 84)
        Me.txtmmbMinimaAnal5.Mask = "99,99"
        Me.txtmmbMinimaAnal5.Name = "txtmmbMinimaAnal5"
        Me.txtmmbMinimaAnal5.Size = New System.Drawing.Size(42, 20)
        Me.txtmmbMinimaAnal5.TabIndex = 160
        Me.txtmmbMinimaAnal5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblmmbMinimaAnal5
        '
        Me.lblmmbMinimaAnal5.AutoSize = True
        Me.lblmmbMinimaAnal5.Enabled = False
        Me.lblmmbMinimaAnal5.Location = New System.Drawing.Point(6, 87)
        Me.lblmmbMinimaAnal5.Name = "lblmmbMinimaAnal5"
        Me.lblmmbMinimaAnal5.Size = New System.Drawing.Size(48, 13)
        Me.lblmmbMinimaAnal5.TabIndex = 159
        Me.lblmmbMinimaAnal5.Text = "Mínima :"
        '
        'cmbmmbSignoAnal5FactorB
        '
        Me.cmbmmbSignoAnal5FactorB.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbmmbSignoAnal5FactorB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbmmbSignoAnal5FactorB.FormattingEnabled = True
        Me.cmbmmbSignoAnal5FactorB.Items.AddRange(New Object() {"+", "-"})
        Me.cmbmmbSignoAnal5FactorB.Location = New System.Drawing.Point(122, 110)
        Me.cmbmmbSignoAnal5FactorB.Name = "cmbmmbSignoAnal5FactorB"
        Me.cmbmmbSignoAnal5FactorB.Size = New System.Drawing.Size(35, 21)
        Me.cmbmmbSignoAnal5FactorB.TabIndex = 158
        '
        'lblmmbAnal5FactorX
        '
        Me.lblmmbAnal5FactorX.AutoSize = True
        Me.lblmmbAnal5FactorX.Location = New System.Drawing.Point(103, 114)
        Me.lblmmbAnal5FactorX.Name = "lblmmbAnal5FactorX"
        Me.lblmmbAnal5FactorX.Size = New System.Drawing.Size(14, 13)
        Me.lblmmbAnal5FactorX.TabIndex = 154
        Me.lblmmbAnal5FactorX.Text = "X"
        '
        'txtmmbAnal5FactorB
        '
        Me.txtmmbAnal5FactorB.Location = New System.Drawing.Point(165, 110)
        Me.txtmmbAnal5FactorB.Mask = "999,99"
        Me.txtmmbAnal5FactorB.Name = "txtmmbAnal5FactorB"
        Me.txtmmbAnal5FactorB.Size = New System.Drawing.Size(43, 20)
        Me.txtmmbAnal5FactorB.TabIndex = 156
        Me.txtmmbAnal5FactorB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtmmbAnal5FactorA
        '
        Me.txtmmbAnal5FactorA.Location = New System.Drawing.Point(51, 110)
        Me.txtmmbAnal5FactorA.Mask = "999,99"
        Me.txtmmbAnal5FactorA.Name = "txtmmbAnal5FactorA"
        Me.txtmmbAnal5FactorA.Size = New System.Drawing.Size(43, 20)
        Me.txtmmbAnal5FactorA.TabIndex = 157
        Me.txtmmbAnal5FactorA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'chkPulsanteEntradaAnal5
        '
        Me.chkPulsanteEntradaAnal5.AutoSize = True
        Me.chkPulsanteEntradaAnal5.Location = New System.Drawing.Point(104, 38)
        Me.chkPulsanteEntradaAnal5.Name = "chkPulsanteEntradaAnal5"
        Me.chkPulsanteEntradaAnal5.Size = New System.Drawing.Size(67, 17)
        Me.chkPulsanteEntradaAnal5.TabIndex = 148
        Me.chkPulsanteEntradaAnal5.Text = "Pulsante"
        Me.chkPulsanteEntradaAnal5.UseVisualStyleBackColor = True
        '
        'lblmmbAnal5Factor
        '
        Me.lblmmbAnal5Factor.AutoSize = True
        Me.lblmmbAnal5Factor.Location = New System.Drawing.Point(6, 114)
        Me.lblmmbAnal5Factor.Name = "lblmmbAnal5Factor"
        Me.lblmmbAnal5Factor.Size = New System.Drawing.Size(41, 13)
        Me.lblmmbAnal5Factor.TabIndex = 142
        Me.lblmmbAnal5Factor.Text = "Regla :"
        '
        'lblmmbDescripcionAnal5
        '
        Me.lblmmbDescripcionAnal5.AutoSize = True
        Me.lblmmbDescripcionAnal5.Location = New System.Drawing.Point(6, 141)
        Me.lblmmbDescripcionAnal5.Name = "lblmmbDescripcionAnal5"
        Me.lblmmbDescripcionAnal5.Size = New System.Drawing.Size(69, 13)
        Me.lblmmbDescripcionAnal5.TabIndex = 141
        Me.lblmmbDescripcionAnal5.Text = "Descripción :"
        '
        'txtmmbDescripcionAnal5
        '
        Me.txtmmbDescripcionAnal5.Location = New System.Drawing.Point(79, 137)
        Me.txtmmbDescripcionAnal5.MaxLength = 14
        Me.txtmmbDescripcionAnal5.Name = "txtmmbDescripcionAnal5"
        Me.txtmmbDescripcionAnal5.Size = New System.Drawing.Size(129, 20)
        Me.txtmmbDescripcionAnal5.TabIndex = 140
        '
        'rbnmmbEntradaAnal5_Tension
        '
        Me.rbnmmbEntradaAnal5_Tension.AutoSize = True
        Me.rbnmmbEntradaAnal5_Tension.Location = New System.Drawing.Point(9, 14)
        Me.rbnmmbEntradaAnal5_Tension.Name = "rbnmmbEntradaAnal5_Tension"
        Me.rbnmmbEntradaAnal5_Tension.Size = New System.Drawing.Size(63, 17)
        Me.rbnmmbEntradaAnal5_Tension.TabIndex = 0
        Me.rbnmmbEntradaAnal5_Tension.TabStop = True
        Me.rbnmmbEntradaAnal5_Tension.Text = "Tensión"
        Me.rbnmmbEntradaAnal5_Tension.UseVisualStyleBackColor = True
        '
        'lbl_Alarma_A5
        '
        Me.lbl_Alarma_A5.AutoSize = True
        Me.lbl_Alarma_A5.Location = New System.Drawing.Point(6, 61)
        Me.lbl_Alarma_A5.Name = "lbl_Alarma_A5"
        Me.lbl_Alarma_A5.Size = New System.Drawing.Size(45, 13)
        Me.lbl_Alarma_A5.TabIndex = 2
        Me.lbl_Alarma_A5.Text = "Alarma :"
        '
        'txtmmbEnt5_Alarma
        '
        Me.txtmmbEnt5_Alarma.Location = New System.Drawing.Point(52, 58)
        Me.txtmmbEnt5_Alarma.Mask = "99,99"
        Me.txtmmbEnt5_Alarma.Name = "txtmmbEnt5_Alarma"
        Me.txtmmbEnt5_Alarma.Size = New System.Drawing.Size(42, 20)
        Me.txtmmbEnt5_Alarma.TabIndex = 3
        Me.txtmmbEnt5_Alarma.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'rbnmmbEntradaAnal5_Deshabilitada
        '
        Me.rbnmmbEntradaAnal5_Deshabilitada.AutoSize = True
        Me.rbnmmbEntradaAnal5_Deshabilitada.Location = New System.Drawing.Point(9, 37)
        Me.rbnmmbEntradaAnal5_Deshabilitada.Name = "rbnmmbEntradaAnal5_Deshabilitada"
        Me.rbnmmbEntradaAnal5_Deshabilitada.Size = New System.Drawing.Size(89, 17)
        Me.rbnmmbEntradaAnal5_Deshabilitada.TabIndex = 2
        Me.rbnmmbEntradaAnal5_Deshabilitada.TabStop = True
        Me.rbnmmbEntradaAnal5_Deshabilitada.Text = "Deshabilitada"
        Me.rbnmmbEntradaAnal5_Deshabilitada.UseVisualStyleBackColor = True
        '
        'rbnmmbEntradaAnal5_Corriente
        '
        Me.rbnmmbEntradaAnal5_Corriente.AutoSize = True
        Me.rbnmmbEntradaAnal5_Corriente.Location = New System.Drawing.Point(104, 14)
        Me.rbnmmbEntradaAnal5_Corriente.Name = "rbnmmbEntradaAnal5_Corriente"
        Me.rbnmmbEntradaAnal5_Corriente.Size = New System.Drawing.Size(67, 17)
        Me.rbnmmbEntradaAnal5_Corriente.TabIndex = 1
        Me.rbnmmbEntradaAnal5_Corriente.TabStop = True
        Me.rbnmmbEntradaAnal5_Corriente.Text = "Corriente"
        Me.rbnmmbEntradaAnal5_Corriente.UseVisualStyleBackColor = True
        '
        'TabPage28
        '
        Me.TabPage28.Controls.Add(Me.txtmmbMinimaAnal6)
        Me.TabPage28.Controls.Add(Me.lblmmbMinimaAnal6)
        Me.TabPage28.Controls.Add(Me.cmbmmbSignoAnal6FactorB)
        Me.TabPage28.Controls.Add(Me.lblmmbAnal6FactorX)
        Me.TabPage28.Controls.Add(Me.txtmmbAnal6FactorB)
        Me.TabPage28.Controls.Add(Me.txtmmbAnal6FactorA)
        Me.TabPage28.Controls.Add(Me.chkPulsanteEntradaAnal6)
        Me.TabPage28.Controls.Add(Me.lblmmbAnal6Factor)
        Me.TabPage28.Controls.Add(Me.lblmmbDescripcionAnal6)
        Me.TabPage28.Controls.Add(Me.txtmmbDescripcionAnal6)
        Me.TabPage28.Controls.Add(Me.rbnmmbEntradaAnal6_Tension)
        Me.TabPage28.Controls.Add(Me.lbl_Alarma_A6)
        Me.TabPage28.Controls.Add(Me.txtmmbEnt6_Alarma)
        Me.TabPage28.Controls.Add(Me.rbnmmbEntradaAnal6_Deshabilitada)
        Me.TabPage28.Controls.Add(Me.rbnmmbEntradaAnal6_Corriente)
        Me.TabPage28.Location = New System.Drawing.Point(4, 22)
        Me.TabPage28.Name = "TabPage28"
        Me.TabPage28.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage28.Size = New System.Drawing.Size(229, 167)
        Me.TabPage28.TabIndex = 6
        Me.TabPage28.Text = "A6"
        Me.TabPage28.UseVisualStyleBackColor = True
        '
        'txtmmbMinimaAnal6
        '
        Me.txtmmbMinimaAnal6.Enabled = False
        Me.txtmmbMinimaAnal6.Location = New System.Drawing.Point(52, 84)
        Me.txtmmbMinimaAnal6.Mask = "99,99"
        Me.txtmmbMinimaAnal6.Name = "txtmmbMinimaAnal6"
        Me.txtmmbMinimaAnal6.Size = New System.Drawing.Size(42, 20)
        Me.txtmmbMinimaAnal6.TabIndex = 160
        Me.txtmmbMinimaAnal6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblmmbMinimaAnal6
        '
        Me.lblmmbMinimaAnal6.AutoSize = True
        Me.lblmmbMinimaAnal6.Enabled = False
        Me.lblmmbMinimaAnal6.Location = New System.Drawing.Point(6, 87)
        Me.lblmmbMinimaAnal6.Name = "lblmmbMinimaAnal6"
        Me.lblmmbMinimaAnal6.Size = New System.Drawing.Size(48, 13)
        Me.lblmmbMinimaAnal6.TabIndex = 159
        Me.lblmmbMinimaAnal6.Text = "Mínima :"
        '
        'cmbmmbSignoAnal6FactorB
        '
        Me.cmbmmbSignoAnal6FactorB.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbmmbSignoAnal6FactorB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbmmbSignoAnal6FactorB.FormattingEnabled = True
        Me.cmbmmbSignoAnal6FactorB.Items.AddRange(New Object() {"+", "-"})
        Me.cmbmmbSignoAnal6FactorB.Location = New System.Drawing.Point(122, 110)
        Me.cmbmmbSignoAnal6FactorB.Name = "cmbmmbSignoAnal6FactorB"
        Me.cmbmmbSignoAnal6FactorB.Size = New System.Drawing.Size(35, 21)
        Me.cmbmmbSignoAnal6FactorB.TabIndex = 158
        '
        'lblmmbAnal6FactorX
        '
        Me.lblmmbAnal6FactorX.AutoSize = True
        Me.lblmmbAnal6FactorX.Location = New System.Drawing.Point(103, 114)
        Me.lblmmbAnal6FactorX.Name = "lblmmbAnal6FactorX"
        Me.lblmmbAnal6FactorX.Size = New System.Drawing.Size(14, 13)
        Me.lblmmbAnal6FactorX.TabIndex = 154
        Me.lblmmbAnal6FactorX.Text = "X"
        '
        'txtmmbAnal6FactorB
        '
        Me.txtmmbAnal6FactorB.Location = New System.Drawing.Point(165, 110)
        Me.txtmmbAnal6FactorB.Mask = "999,99"
        Me.txtmmbAnal6FactorB.Name = "txtmmbAnal6FactorB"
        Me.txtmmbAnal6FactorB.Size = New System.Drawing.Size(43, 20)
        Me.txtmmbAnal6FactorB.TabIndex = 156
        Me.txtmmbAnal6FactorB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtmmbAnal6FactorA
        '
        Me.txtmmbAnal6FactorA.Location = New System.Drawing.Point(51, 110)
        Me.txtmmbAnal6FactorA.Mask = "999,99"
        Me.txtmmbAnal6FactorA.Name = "txtmmbAnal6FactorA"
        Me.txtmmbAnal6FactorA.Size = New System.Drawing.Size(43, 20)
        Me.txtmmbAnal6FactorA.TabIndex = 157
        Me.txtmmbAnal6FactorA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'chkPulsanteEntradaAnal6
        '
        Me.chkPulsanteEntradaAnal6.AutoSize = True
        Me.chkPulsanteEntradaAnal6.Location = New System.Drawing.Point(104, 38)
        Me.chkPulsanteEntradaAnal6.Name = "chkPulsanteEntradaAnal6"
        Me.chkPulsanteEntradaAnal6.Size = New System.Drawing.Size(67, 17)
        Me.chkPulsanteEntradaAnal6.TabIndex = 148
        Me.chkPulsanteEntradaAnal6.Text = "Pulsante"
        Me.chkPulsanteEntradaAnal6.UseVisualStyleBackColor = True
        '
        'lblmmbAnal6Factor
        '
        Me.lblmmbAnal6Factor.AutoSize = True
        Me.lblmmbAnal6Factor.Location = New System.Drawing.Point(6, 114)
        Me.lblmmbAnal6Factor.Name = "lblmmbAnal6Factor"
        Me.lblmmbAnal6Factor.Size = New System.Drawing.Size(41, 13)
        Me.lblmmbAnal6Factor.TabIndex = 142
        Me.lblmmbAnal6Factor.Text = "Regla :"
        '
        'lblmmbDescripcionAnal6
        '
        Me.lblmmbDescripcionAnal6.AutoSize = True
        Me.lblmmbDescripcionAnal6.Location = New System.Drawing.Point(6, 141)
        Me.lblmmbDescripcionAnal6.Name = "lblmmbDescripcionAnal6"
        Me.lblmmbDescripcionAnal6.Size = New System.Drawing.Size(69, 13)
        Me.lblmmbDescripcionAnal6.TabIndex = 141
        Me.lblmmbDescripcionAnal6.Text = "Descripción :"
        '
        'txtmmbDescripcionAnal6
        '
        Me.txtmmbDescripcionAnal6.Location = New System.Drawing.Point(79, 137)
        Me.txtmmbDescripcionAnal6.MaxLength = 14
        Me.txtmmbDescripcionAnal6.Name = "txtmmbDescripcionAnal6"
        Me.txtmmbDescripcionAnal6.Size = New System.Drawing.Size(129, 20)
        Me.txtmmbDescripcionAnal6.TabIndex = 140
        '
        'rbnmmbEntradaAnal6_Tension
        '
        Me.rbnmmbEntradaAnal6_Tension.AutoSize = True
        Me.rbnmmbEntradaAnal6_Tension.Location = New System.Drawing.Point(9, 14)
        Me.rbnmmbEntradaAnal6_Tension.Name = "rbnmmbEntradaAnal6_Tension"
        Me.rbnmmbEntradaAnal6_Tension.Size = New System.Drawing.Size(63, 17)
        Me.rbnmmbEntradaAnal6_Tension.TabIndex = 0
        Me.rbnmmbEntradaAnal6_Tension.TabStop = True
        Me.rbnmmbEntradaAnal6_Tension.Text = "Tensión"
        Me.rbnmmbEntradaAnal6_Tension.UseVisualStyleBackColor = True
        '
        'lbl_Alarma_A6
        '
        Me.lbl_Alarma_A6.AutoSize = True
        Me.lbl_Alarma_A6.Location = New System.Drawing.Point(6, 61)
        Me.lbl_Alarma_A6.Name = "lbl_Alarma_A6"
        Me.lbl_Alarma_A6.Size = New System.Drawing.Size(45, 13)
        Me.lbl_Alarma_A6.TabIndex = 2
        Me.lbl_Alarma_A6.Text = "Alarma :"
        '
        'txtmmbEnt6_Alarma
        '
        Me.txtmmbEnt6_Alarma.Location = New System.Drawing.Point(52, 58)
        Me.txtmmbEnt6_Alarma.Mask = "99,99"
        Me.txtmmbEnt6_Alarma.Name = "txtmmbEnt6_Alarma"
        Me.txtmmbEnt6_Alarma.Size = New System.Drawing.Size(42, 20)
        Me.txtmmbEnt6_Alarma.TabIndex = 3
        Me.txtmmbEnt6_Alarma.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'rbnmmbEntradaAnal6_Deshabilitada
        '
        Me.rbnmmbEntradaAnal6_Deshabilitada.AutoSize = True
        Me.rbnmmbEntradaAnal6_Deshabilitada.Location = New System.Drawing.Point(9, 37)
        Me.rbnmmbEntradaAnal6_Deshabilitada.Name = "rbnmmbEntradaAnal6_Deshabilitada"
        Me.rbnmmbEntradaAnal6_Deshabilitada.Size = New System.Drawing.Size(89, 17)
        Me.rbnmmbEntradaAnal6_Deshabilitada.TabIndex = 2
        Me.rbnmmbEntradaAnal6_Deshabilitada.TabStop = True
        Me.rbnmmbEntradaAnal6_Deshabilitada.Text = "Deshabilitada"
        Me.rbnmmbEntradaAnal6_Deshabilitada.UseVisualStyleBackColor = True
        '
        'rbnmmbEntradaAnal6_Corriente
        '
        Me.rbnmmbEntradaAnal6_Corriente.AutoSize = True
        Me.rbnmmbEntradaAnal6_Corriente.Location = New System.Drawing.Point(104, 14)
        Me.rbnmmbEntradaAnal6_Corriente.Name = "rbnmmbEntradaAnal6_Corriente"
        Me.rbnmmbEntradaAnal6_Corriente.Size = New System.Drawing.Size(67, 17)
        Me.rbnmmbEntradaAnal6_Corriente.TabIndex = 1
        Me.rbnmmbEntradaAnal6_Corriente.TabStop = True
        Me.rbnmmbEntradaAnal6_Corriente.Text = "Corriente"
        Me.rbnmmbEntradaAnal6_Corriente.UseVisualStyleBackColor = True
        '
        'TabPage50
        '
        Me.TabPage50.Controls.Add(Me.txtmmbMinimaAnalAP)
        Me.TabPage50.Controls.Add(Me.lblmmbMinimaAnalAP)
        Me.TabPage50.Controls.Add(Me.cmbmmbSignoAPotFactorB)
        Me.TabPage50.Controls.Add(Me.lblmmbAPotFactorx)
        Me.TabPage50.Controls.Add(Me.txtmmbAPotFactorB)
        Me.TabPage50.Controls.Add(Me.txtmmbAPotFactorA)
        Me.TabPage50.Controls.Add(Me.lblmmbAPotFactor)
        Me.TabPage50.Controls.Add(Me.chkmmbEntradaAP_Habilitada)
        Me.TabPage50.Controls.Add(Me.chkPulsanteEntradaAP)
        Me.TabPage50.Controls.Add(Me.lblmmbAP_Minima)
        Me.TabPage50.Controls.Add(Me.txtmmbAP_Minima)
        Me.TabPage50.Location = New System.Drawing.Point(4, 22)
        Me.TabPage50.Name = "TabPage50"
        Me.TabPage50.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage50.Size = New System.Drawing.Size(229, 167)
        Me.TabPage50.TabIndex = 7
        Me.TabPage50.Text = "AP"
        Me.TabPage50.UseVisualStyleBackColor = True
        '
        'txtmmbMinimaAnalAP
        '
        Me.txtmmbMinimaAnalAP.Enabled = False
        Me.txtmmbMinimaAnalAP.Location = New System.Drawing.Point(57, 65)
        Me.txtmmbMinimaAnalAP.Mask = "99,99"
        Me.txtmmbMinimaAnalAP.Name = "txtmmbMinimaAnalAP"
        Me.txtmmbMinimaAnalAP.Size = New System.Drawing.Size(42, 20)
        Me.txtmmbMinimaAnalAP.TabIndex = 165
        Me.txtmmbMinimaAnalAP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblmmbMinimaAnalAP
        '
        Me.lblmmbMinimaAnalAP.AutoSize = True
        Me.lblmmbMinimaAnalAP.Enabled = False
        Me.lblmmbMinimaAnalAP.Location = New System.Drawing.Point(6, 68)
        Me.lblmmbMinimaAnalAP.Name = "lblmmbMinimaAnalAP"
        Me.lblmmbMinimaAnalAP.Size = New System.Drawing.Size(48, 13)
        Me.lblmmbMinimaAnalAP.TabIndex = 164
        Me.lblmmbMinimaAnalAP.Text = "Mínima :"
        '
        'cmbmmbSignoAPotFactorB
        '
        Me.cmbmmbSignoAPotFactorB.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbmmbSignoAPotFactorB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbmmbSignoAPotFactorB.FormattingEnabled = True
        Me.cmbmmbSignoAPotFactorB.Items.AddRange(New Object() {"+", "-"})
        Me.cmbmmbSignoAPotFactorB.Location = New System.Drawing.Point(126, 94)
        Me.cmbmmbSignoAPotFactorB.Name = "cmbmmbSignoAPotFactorB"
        Me.cmbmmbSignoAPotFactorB.Size = New System.Drawing.Size(35, 21)
        Me.cmbmmbSignoAPotFactorB.TabIndex = 163
        '
        'lblmmbAPotFactorx
        '
        Me.lblmmbAPotFactorx.AutoSize = True
        Me.lblmmbAPotFactorx.Location = New System.Drawing.Point(106, 98)
        Me.lblmmbAPotFactorx.Name = "lblmmbAPotFactorx"
        Me.lblmmbAPotFactorx.Size = New System.Drawing.Size(14, 13)
        Me.lblmmbAPotFactorx.TabIndex = 160
        Me.lblmmbAPotFactorx.Text = "X"
        '
        'txtmmbAPotFactorB
        '
        Me.txtmmbAPotFactorB.Location = New System.Drawing.Point(167, 94)
        Me.txtmmbAPotFactorB.Mask = "999,99"
        Me.txtmmbAPotFactorB.Name = "txtmmbAPotFactorB"
        Me.txtmmbAPotFactorB.Size = New System.Drawing.Size(43, 20)
        Me.txtmmbAPotFactorB.TabIndex = 161
        Me.txtmmbAPotFactorB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtmmbAPotFactorA
        '
        Me.txtmmbAPotFactorA.Location = New System.Drawing.Point(57, 94)
        Me.txtmmbAPotFactorA.Mask = "999,99"
        Me.txtmmbAPotFactorA.Name = "txtmmbAPotFactorA"
        Me.txtmmbAPotFactorA.Size = New System.Drawing.Size(43, 20)
        Me.txtmmbAPotFactorA.TabIndex = 162
        Me.txtmmbAPotFactorA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblmmbAPotFactor
        '
        Me.lblmmbAPotFactor.AutoSize = True
        Me.lblmmbAPotFactor.Location = New System.Drawing.Point(6, 98)
        Me.lblmmbAPotFactor.Name = "lblmmbAPotFactor"
        Me.lblmmbAPotFactor.Size = New System.Drawing.Size(41, 13)
        Me.lblmmbAPotFactor.TabIndex = 159
        Me.lblmmbAPotFactor.Text = "Regla :"
        '
        'chkmmbEntradaAP_Habilitada
        '
        Me.chkmmbEntradaAP_Habilitada.AutoSize = True
        Me.chkmmbEntradaAP_Habilitada.Location = New System.Drawing.Point(6, 12)
        Me.chkmmbEntradaAP_Habilitada.Name = "chkmmbEntradaAP_Habilitada"
        Me.chkmmbEntradaAP_Habilitada.Size = New System.Drawing.Size(73, 17)
        Me.chkmmbEntradaAP_Habilitada.TabIndex = 154
        Me.chkmmbEntradaAP_Habilitada.Text = "Habilitada"
        Me.chkmmbEntradaAP_Habilitada.UseVisualStyleBackColor = True
        '
        'chkPulsanteEntradaAP
        '
        Me.chkPulsanteEntradaAP.AutoSize = True
        Me.chkPulsanteEntradaAP.Location = New System.Drawing.Point(129, 12)
        Me.chkPulsanteEntradaAP.Name = "chkPulsanteEntradaAP"
        Me.chkPulsanteEntradaAP.Size = New System.Drawing.Size(67, 17)
        Me.chkPulsanteEntradaAP.TabIndex = 154
        Me.chkPulsanteEntradaAP.Text = "Pulsante"
        Me.chkPulsanteEntradaAP.UseVisualStyleBackColor = True
        '
        'lblmmbAP_Minima
        '
        Me.lblmmbAP_Minima.AutoSize = True
        Me.lblmmbAP_Minima.Location = New System.Drawing.Point(6, 39)
        Me.lblmmbAP_Minima.Name = "lblmmbAP_Minima"
        Me.lblmmbAP_Minima.Size = New System.Drawing.Size(45, 13)
        Me.lblmmbAP_Minima.TabIndex = 4
        Me.lblmmbAP_Minima.Text = "Alarma :"
        '
        'txtmmbAP_Minima
        '
        Me.txtmmbAP_Minima.Location = New System.Drawing.Point(57, 36)
        Me.txtmmbAP_Minima.Mask = "99,99"
        Me.txtmmbAP_Minima.Name = "txtmmbAP_Minima"
        Me.txtmmbAP_Minima.Size = New System.Drawing.Size(42, 20)
        Me.txtmmbAP_Minima.TabIndex = 5
        '
        'cmbmmbUnidadAnalogicaPotencia
        '
        Me.cmbmmbUnidadAnalogicaPotencia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbmmbUnidadAnalogicaPotencia.FormattingEnabled = True
        Me.cmbmmbUnidadAnalogicaPotencia.Items.AddRange(New Object() {"mA", "A"})
        Me.cmbmmbUnidadAnalogicaPotencia.Location = New System.Drawing.Point(114, 169)
        Me.cmbmmbUnidadAnalogicaPotencia.Name = "cmbmmbUnidadAnalogicaPotencia"
        Me.cmbmmbUnidadAnalogicaPotencia.Size = New System.Drawing.Size(94, 21)
        Me.cmbmmbUnidadAnalogicaPotencia.TabIndex = 152
        Me.cmbmmbUnidadAnalogicaPotencia.Visible = False
        '
        'cmbmmbUnidadAnal6
        '
        Me.cmbmmbUnidadAnal6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbmmbUnidadAnal6.FormattingEnabled = True
        Me.cmbmmbUnidadAnal6.Items.AddRange(New Object() {"mV", "V", "mA", "A"})
        Me.cmbmmbUnidadAnal6.Location = New System.Drawing.Point(91, 174)
        Me.cmbmmbUnidadAnal6.Name = "cmbmmbUnidadAnal6"
        Me.cmbmmbUnidadAnal6.Size = New System.Drawing.Size(94, 21)
        Me.cmbmmbUnidadAnal6.TabIndex = 147
        Me.cmbmmbUnidadAnal6.Visible = False
        '
        'cmbmmbUnidadAnal1
        '
        Me.cmbmmbUnidadAnal1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbmmbUnidadAnal1.FormattingEnabled = True
        Me.cmbmmbUnidadAnal1.Items.AddRange(New Object() {"mV", "V", "mA", "A"})
        Me.cmbmmbUnidadAnal1.Location = New System.Drawing.Point(48, 168)
        Me.cmbmmbUnidadAnal1.Name = "cmbmmbUnidadAnal1"
        Me.cmbmmbUnidadAnal1.Size = New System.Drawing.Size(94, 21)
        Me.cmbmmbUnidadAnal1.TabIndex = 141
        Me.cmbmmbUnidadAnal1.Visible = False
        '
        'cmbmmbUnidadAnal5
        '
        Me.cmbmmbUnidadAnal5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbmmbUnidadAnal5.FormattingEnabled = True
        Me.cmbmmbUnidadAnal5.Items.AddRange(New Object() {"mV", "V", "mA", "A"})
        Me.cmbmmbUnidadAnal5.Location = New System.Drawing.Point(55, 172)
        Me.cmbmmbUnidadAnal5.Name = "cmbmmbUnidadAnal5"
        Me.cmbmmbUnidadAnal5.Size = New System.Drawing.Size(94, 21)
        Me.cmbmmbUnidadAnal5.TabIndex = 147
        Me.cmbmmbUnidadAnal5.Visible = False
        '
        'cmbmmbUnidadAnal4
        '
        Me.cmbmmbUnidadAnal4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbmmbUnidadAnal4.FormattingEnabled = True
        Me.cmbmmbUnidadAnal4.Items.AddRange(New Object() {"mV", "V", "mA", "A"})
    End Sub

End Class
