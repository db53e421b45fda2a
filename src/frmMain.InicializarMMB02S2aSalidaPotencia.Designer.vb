Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart18()
        Me.lblmmbTmpSal1.Location = New System.Drawing.Point(284, 15)
        Me.lblmmbTmpSal1.Name = "lblmmbTmpSal1"
        Me.lblmmbTmpSal1.Size = New System.Drawing.Size(81, 13)
        Me.lblmmbTmpSal1.TabIndex = 101
        Me.lblmmbTmpSal1.Text = "Tmp Activación"
        '
        'TabPage25
        '
        Me.TabPage25.Controls.Add(Me.lblmmbConfSalida2)
        Me.TabPage25.Controls.Add(Me.lblmmbDescripcionSal2)
        Me.TabPage25.Controls.Add(Me.txtmmbDescripcionSal2)
        Me.TabPage25.Controls.Add(Me.cmbmmbConfSalida2)
        Me.TabPage25.Controls.Add(Me.txtmmbTmpSal2)
        Me.TabPage25.Controls.Add(Me.lblmmbTmpSal2Seg)
        Me.TabPage25.Controls.Add(Me.lblmmbTmpSal2)
        Me.TabPage25.Location = New System.Drawing.Point(4, 22)
        Me.TabPage25.Name = "TabPage25"
        Me.TabPage25.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage25.Size = New System.Drawing.Size(469, 73)
        Me.TabPage25.TabIndex = 1
        Me.TabPage25.Text = "S2"
        Me.TabPage25.UseVisualStyleBackColor = True
        '
        'lblmmbConfSalida2
        '
        Me.lblmmbConfSalida2.AutoSize = True
        Me.lblmmbConfSalida2.Location = New System.Drawing.Point(6, 15)
        Me.lblmmbConfSalida2.Name = "lblmmbConfSalida2"
        Me.lblmmbConfSalida2.Size = New System.Drawing.Size(58, 13)
        Me.lblmmbConfSalida2.TabIndex = 122
        Me.lblmmbConfSalida2.Text = "Opciones :"
        '
        'lblmmbDescripcionSal2
        '
        Me.lblmmbDescripcionSal2.AutoSize = True
        Me.lblmmbDescripcionSal2.Location = New System.Drawing.Point(6, 48)
        Me.lblmmbDescripcionSal2.Name = "lblmmbDescripcionSal2"
        Me.lblmmbDescripcionSal2.Size = New System.Drawing.Size(69, 13)
        Me.lblmmbDescripcionSal2.TabIndex = 121
        Me.lblmmbDescripcionSal2.Text = "Descripción :"
        '
        'txtmmbDescripcionSal2
        '
        Me.txtmmbDescripcionSal2.Location = New System.Drawing.Point(75, 46)
        Me.txtmmbDescripcionSal2.MaxLength = 14
        Me.txtmmbDescripcionSal2.Name = "txtmmbDescripcionSal2"
        Me.txtmmbDescripcionSal2.Size = New System.Drawing.Size(119, 20)
        Me.txtmmbDescripcionSal2.TabIndex = 120
        '
        'cmbmmbConfSalida2
        '
        Me.cmbmmbConfSalida2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbmmbConfSalida2.FormattingEnabled = True
        Me.cmbmmbConfSalida2.Items.AddRange(New Object() {"Deshabilitada", "NA (Abierto)", "NC (cerrado)"})
        Me.cmbmmbConfSalida2.Location = New System.Drawing.Point(75, 12)
        Me.cmbmmbConfSalida2.Name = "cmbmmbConfSalida2"
        Me.cmbmmbConfSalida2.Size = New System.Drawing.Size(119, 21)
        Me.cmbmmbConfSalida2.TabIndex = 105
        '
        'txtmmbTmpSal2
        '
        Me.txtmmbTmpSal2.Location = New System.Drawing.Point(302, 31)
        Me.txtmmbTmpSal2.Mask = "999,9"
        Me.txtmmbTmpSal2.Name = "txtmmbTmpSal2"
        Me.txtmmbTmpSal2.Size = New System.Drawing.Size(45, 20)
        Me.txtmmbTmpSal2.TabIndex = 104
        Me.txtmmbTmpSal2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblmmbTmpSal2Seg
        '
        Me.lblmmbTmpSal2Seg.AutoSize = True
        Me.lblmmbTmpSal2Seg.Location = New System.Drawing.Point(296, 54)
        Me.lblmmbTmpSal2Seg.Name = "lblmmbTmpSal2Seg"
        Me.lblmmbTmpSal2Seg.Size = New System.Drawing.Size(64, 13)
        Me.lblmmbTmpSal2Seg.TabIndex = 102
        Me.lblmmbTmpSal2Seg.Text = "(XXX,X seg)"
        '
        'lblmmbTmpSal2
        '
        Me.lblmmbTmpSal2.AutoSize = True
        Me.lblmmbTmpSal2.Location = New System.Drawing.Point(284, 15)
        Me.lblmmbTmpSal2.Name = "lblmmbTmpSal2"
        Me.lblmmbTmpSal2.Size = New System.Drawing.Size(81, 13)
        Me.lblmmbTmpSal2.TabIndex = 101
        Me.lblmmbTmpSal2.Text = "Tmp Activación"
        '
        'TabPage26
        '
        Me.TabPage26.Controls.Add(Me.lblmmbConfSalida3)
        Me.TabPage26.Controls.Add(Me.lblmmbDescripcionSal3)
        Me.TabPage26.Controls.Add(Me.txtmmbDescripcionSal3)
        Me.TabPage26.Controls.Add(Me.cmbmmbConfSalida3)
        Me.TabPage26.Controls.Add(Me.txtmmbTmpSal3)
        Me.TabPage26.Controls.Add(Me.lblmmbTmpSal3Seg)
        Me.TabPage26.Controls.Add(Me.lblmmbTmpSal3)
        Me.TabPage26.Location = New System.Drawing.Point(4, 22)
        Me.TabPage26.Name = "TabPage26"
        Me.TabPage26.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage26.Size = New System.Drawing.Size(469, 73)
        Me.TabPage26.TabIndex = 2
        Me.TabPage26.Text = "S3"
        Me.TabPage26.UseVisualStyleBackColor = True
        '
        'lblmmbConfSalida3
        '
        Me.lblmmbConfSalida3.AutoSize = True
        Me.lblmmbConfSalida3.Location = New System.Drawing.Point(6, 15)
        Me.lblmmbConfSalida3.Name = "lblmmbConfSalida3"
        Me.lblmmbConfSalida3.Size = New System.Drawing.Size(58, 13)
        Me.lblmmbConfSalida3.TabIndex = 125
        Me.lblmmbConfSalida3.Text = "Opciones :"
        '
        'lblmmbDescripcionSal3
        '
        Me.lblmmbDescripcionSal3.AutoSize = True
        Me.lblmmbDescripcionSal3.Location = New System.Drawing.Point(6, 48)
        Me.lblmmbDescripcionSal3.Name = "lblmmbDescripcionSal3"
        Me.lblmmbDescripcionSal3.Size = New System.Drawing.Size(69, 13)
        Me.lblmmbDescripcionSal3.TabIndex = 124
        Me.lblmmbDescripcionSal3.Text = "Descripción :"
        '
        'txtmmbDescripcionSal3
        '
        Me.txtmmbDescripcionSal3.Location = New System.Drawing.Point(75, 46)
        Me.txtmmbDescripcionSal3.MaxLength = 14
        Me.txtmmbDescripcionSal3.Name = "txtmmbDescripcionSal3"
        Me.txtmmbDescripcionSal3.Size = New System.Drawing.Size(119, 20)
        Me.txtmmbDescripcionSal3.TabIndex = 123
        '
        'cmbmmbConfSalida3
        '
        Me.cmbmmbConfSalida3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbmmbConfSalida3.FormattingEnabled = True
        Me.cmbmmbConfSalida3.Items.AddRange(New Object() {"Deshabilitada", "NA (Abierto)", "NC (cerrado)"})
        Me.cmbmmbConfSalida3.Location = New System.Drawing.Point(75, 12)
        Me.cmbmmbConfSalida3.Name = "cmbmmbConfSalida3"
        Me.cmbmmbConfSalida3.Size = New System.Drawing.Size(119, 21)
        Me.cmbmmbConfSalida3.TabIndex = 105
        '
        'txtmmbTmpSal3
        '
        Me.txtmmbTmpSal3.Location = New System.Drawing.Point(302, 31)
        Me.txtmmbTmpSal3.Mask = "999,9"
        Me.txtmmbTmpSal3.Name = "txtmmbTmpSal3"
        Me.txtmmbTmpSal3.Size = New System.Drawing.Size(45, 20)
        Me.txtmmbTmpSal3.TabIndex = 104
        Me.txtmmbTmpSal3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblmmbTmpSal3Seg
        '
        Me.lblmmbTmpSal3Seg.AutoSize = True
        Me.lblmmbTmpSal3Seg.Location = New System.Drawing.Point(296, 54)
        Me.lblmmbTmpSal3Seg.Name = "lblmmbTmpSal3Seg"
        Me.lblmmbTmpSal3Seg.Size = New System.Drawing.Size(64, 13)
        Me.lblmmbTmpSal3Seg.TabIndex = 102
        Me.lblmmbTmpSal3Seg.Text = "(XXX,X seg)"
        '
        'lblmmbTmpSal3
        '
        Me.lblmmbTmpSal3.AutoSize = True
        Me.lblmmbTmpSal3.Location = New System.Drawing.Point(284, 15)
        Me.lblmmbTmpSal3.Name = "lblmmbTmpSal3"
        Me.lblmmbTmpSal3.Size = New System.Drawing.Size(81, 13)
        Me.lblmmbTmpSal3.TabIndex = 101
        Me.lblmmbTmpSal3.Text = "Tmp Activación"
        '
        'TabPage27
        '
        Me.TabPage27.Controls.Add(Me.lblmmbConfSalida4)
        Me.TabPage27.Controls.Add(Me.lblmmbDescripcionSal4)
        Me.TabPage27.Controls.Add(Me.txtmmbDescripcionSal4)
        Me.TabPage27.Controls.Add(Me.cmbmmbConfSalida4)
        Me.TabPage27.Controls.Add(Me.txtmmbTmpSal4)
        Me.TabPage27.Controls.Add(Me.lblmmbTmpSal4Seg)
        Me.TabPage27.Controls.Add(Me.lblmmbTmpSal4)
        Me.TabPage27.Location = New System.Drawing.Point(4, 22)
        Me.TabPage27.Name = "TabPage27"
        Me.TabPage27.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage27.Size = New System.Drawing.Size(469, 73)
        Me.TabPage27.TabIndex = 3
        Me.TabPage27.Text = "S4"
        Me.TabPage27.UseVisualStyleBackColor = True
        '
        'lblmmbConfSalida4
        '
        Me.lblmmbConfSalida4.AutoSize = True
        Me.lblmmbConfSalida4.Location = New System.Drawing.Point(6, 15)
        Me.lblmmbConfSalida4.Name = "lblmmbConfSalida4"
        Me.lblmmbConfSalida4.Size = New System.Drawing.Size(58, 13)
        Me.lblmmbConfSalida4.TabIndex = 125
        Me.lblmmbConfSalida4.Text = "Opciones :"
        '
        'lblmmbDescripcionSal4
        '
        Me.lblmmbDescripcionSal4.AutoSize = True
        Me.lblmmbDescripcionSal4.Location = New System.Drawing.Point(6, 48)
        Me.lblmmbDescripcionSal4.Name = "lblmmbDescripcionSal4"
        Me.lblmmbDescripcionSal4.Size = New System.Drawing.Size(69, 13)
        Me.lblmmbDescripcionSal4.TabIndex = 124
        Me.lblmmbDescripcionSal4.Text = "Descripción :"
        '
        'txtmmbDescripcionSal4
        '
        Me.txtmmbDescripcionSal4.Location = New System.Drawing.Point(75, 46)
        Me.txtmmbDescripcionSal4.MaxLength = 14
        Me.txtmmbDescripcionSal4.Name = "txtmmbDescripcionSal4"
        Me.txtmmbDescripcionSal4.Size = New System.Drawing.Size(119, 20)
        Me.txtmmbDescripcionSal4.TabIndex = 123
        '
        'cmbmmbConfSalida4
        '
        Me.cmbmmbConfSalida4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbmmbConfSalida4.FormattingEnabled = True
        Me.cmbmmbConfSalida4.Items.AddRange(New Object() {"Deshabilitada", "NA (Abierto)", "NC (cerrado)"})
        Me.cmbmmbConfSalida4.Location = New System.Drawing.Point(75, 12)
        Me.cmbmmbConfSalida4.Name = "cmbmmbConfSalida4"
        Me.cmbmmbConfSalida4.Size = New System.Drawing.Size(119, 21)
        Me.cmbmmbConfSalida4.TabIndex = 105
        '
        'txtmmbTmpSal4
        '
        Me.txtmmbTmpSal4.Location = New System.Drawing.Point(302, 31)
        Me.txtmmbTmpSal4.Mask = "999,9"
        Me.txtmmbTmpSal4.Name = "txtmmbTmpSal4"
        Me.txtmmbTmpSal4.Size = New System.Drawing.Size(45, 20)
        Me.txtmmbTmpSal4.TabIndex = 104
        Me.txtmmbTmpSal4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblmmbTmpSal4Seg
        '
        Me.lblmmbTmpSal4Seg.AutoSize = True
        Me.lblmmbTmpSal4Seg.Location = New System.Drawing.Point(296, 54)
        Me.lblmmbTmpSal4Seg.Name = "lblmmbTmpSal4Seg"
        Me.lblmmbTmpSal4Seg.Size = New System.Drawing.Size(64, 13)
        Me.lblmmbTmpSal4Seg.TabIndex = 102
        Me.lblmmbTmpSal4Seg.Text = "(XXX,X seg)"
        '
        'lblmmbTmpSal4
        '
        Me.lblmmbTmpSal4.AutoSize = True
        Me.lblmmbTmpSal4.Location = New System.Drawing.Point(284, 15)
        Me.lblmmbTmpSal4.Name = "lblmmbTmpSal4"
        Me.lblmmbTmpSal4.Size = New System.Drawing.Size(81, 13)
        Me.lblmmbTmpSal4.TabIndex = 101
        Me.lblmmbTmpSal4.Text = "Tmp Activación"
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.lblmmbConfSalida5)
        Me.TabPage1.Controls.Add(Me.lblmmbDescripcionSal5)
        Me.TabPage1.Controls.Add(Me.txtmmbDescripcionSal5)
        Me.TabPage1.Controls.Add(Me.cmbmmbConfSalida5)
        Me.TabPage1.Controls.Add(Me.txtmmbTmpSal5)
        Me.TabPage1.Controls.Add(Me.lblmmbTmpSal5Seg)
        Me.TabPage1.Controls.Add(Me.lblmmbTmpSal5)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(469, 73)
        Me.TabPage1.TabIndex = 4
        Me.TabPage1.Text = "S5"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'lblmmbConfSalida5
        '
        Me.lblmmbConfSalida5.AutoSize = True
        Me.lblmmbConfSalida5.Location = New System.Drawing.Point(6, 15)
        Me.lblmmbConfSalida5.Name = "lblmmbConfSalida5"
        Me.lblmmbConfSalida5.Size = New System.Drawing.Size(58, 13)
        Me.lblmmbConfSalida5.TabIndex = 125
        Me.lblmmbConfSalida5.Text = "Opciones :"
        '
        'lblmmbDescripcionSal5
        '
        Me.lblmmbDescripcionSal5.AutoSize = True
        Me.lblmmbDescripcionSal5.Location = New System.Drawing.Point(6, 48)
        Me.lblmmbDescripcionSal5.Name = "lblmmbDescripcionSal5"
        Me.lblmmbDescripcionSal5.Size = New System.Drawing.Size(69, 13)
        Me.lblmmbDescripcionSal5.TabIndex = 124
        Me.lblmmbDescripcionSal5.Text = "Descripción :"
        '
        'txtmmbDescripcionSal5
        '
        Me.txtmmbDescripcionSal5.Location = New System.Drawing.Point(75, 46)
        Me.txtmmbDescripcionSal5.MaxLength = 14
        Me.txtmmbDescripcionSal5.Name = "txtmmbDescripcionSal5"
        Me.txtmmbDescripcionSal5.Size = New System.Drawing.Size(119, 20)
        Me.txtmmbDescripcionSal5.TabIndex = 123
        '
        'cmbmmbConfSalida5
        '
        Me.cmbmmbConfSalida5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbmmbConfSalida5.FormattingEnabled = True
        Me.cmbmmbConfSalida5.Items.AddRange(New Object() {"Deshabilitada", "NA (Abierto)", "NC (cerrado)"})
        Me.cmbmmbConfSalida5.Location = New System.Drawing.Point(75, 12)
        Me.cmbmmbConfSalida5.Name = "cmbmmbConfSalida5"
        Me.cmbmmbConfSalida5.Size = New System.Drawing.Size(119, 21)
        Me.cmbmmbConfSalida5.TabIndex = 105
        '
        'txtmmbTmpSal5
        '
        Me.txtmmbTmpSal5.Location = New System.Drawing.Point(302, 31)
        Me.txtmmbTmpSal5.Mask = "999,9"
        Me.txtmmbTmpSal5.Name = "txtmmbTmpSal5"
        Me.txtmmbTmpSal5.Size = New System.Drawing.Size(45, 20)
        Me.txtmmbTmpSal5.TabIndex = 104
        Me.txtmmbTmpSal5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblmmbTmpSal5Seg
        '
        Me.lblmmbTmpSal5Seg.AutoSize = True
        Me.lblmmbTmpSal5Seg.Location = New System.Drawing.Point(296, 54)
        Me.lblmmbTmpSal5Seg.Name = "lblmmbTmpSal5Seg"
        Me.lblmmbTmpSal5Seg.Size = New System.Drawing.Size(64, 13)
        Me.lblmmbTmpSal5Seg.TabIndex = 102
        Me.lblmmbTmpSal5Seg.Text = "(XXX,X seg)"
        '
        'lblmmbTmpSal5
        '
        Me.lblmmbTmpSal5.AutoSize = True
        Me.lblmmbTmpSal5.Location = New System.Drawing.Point(284, 15)
        Me.lblmmbTmpSal5.Name = "lblmmbTmpSal5"
        Me.lblmmbTmpSal5.Size = New System.Drawing.Size(81, 13)
        Me.lblmmbTmpSal5.TabIndex = 101
        Me.lblmmbTmpSal5.Text = "Tmp Activación"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.lblmmbConfSalida6)
        Me.TabPage2.Controls.Add(Me.lblmmbDescripcionSal6)
        Me.TabPage2.Controls.Add(Me.txtmmbDescripcionSal6)
        Me.TabPage2.Controls.Add(Me.cmbmmbConfSalida6)
        Me.TabPage2.Controls.Add(Me.txtmmbTmpSal6)
        Me.TabPage2.Controls.Add(Me.lblmmbTmpSal6Seg)
        Me.TabPage2.Controls.Add(Me.lblmmbTmpSal6)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(469, 73)
        Me.TabPage2.TabIndex = 5
        Me.TabPage2.Text = "S6"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'lblmmbConfSalida6
        '
        Me.lblmmbConfSalida6.AutoSize = True
        Me.lblmmbConfSalida6.Location = New System.Drawing.Point(6, 15)
        Me.lblmmbConfSalida6.Name = "lblmmbConfSalida6"
        Me.lblmmbConfSalida6.Size = New System.Drawing.Size(58, 13)
        Me.lblmmbConfSalida6.TabIndex = 125
        Me.lblmmbConfSalida6.Text = "Opciones :"
        '
        'lblmmbDescripcionSal6
        '
        Me.lblmmbDescripcionSal6.AutoSize = True
        Me.lblmmbDescripcionSal6.Location = New System.Drawing.Point(6, 48)
        Me.lblmmbDescripcionSal6.Name = "lblmmbDescripcionSal6"
        Me.lblmmbDescripcionSal6.Size = New System.Drawing.Size(69, 13)
        Me.lblmmbDescripcionSal6.TabIndex = 124
        Me.lblmmbDescripcionSal6.Text = "Descripción :"
        '
        'txtmmbDescripcionSal6
        '
        Me.txtmmbDescripcionSal6.Location = New System.Drawing.Point(75, 46)
        Me.txtmmbDescripcionSal6.MaxLength = 14
        Me.txtmmbDescripcionSal6.Name = "txtmmbDescripcionSal6"
        Me.txtmmbDescripcionSal6.Size = New System.Drawing.Size(119, 20)
        Me.txtmmbDescripcionSal6.TabIndex = 123
        '
        'cmbmmbConfSalida6
        '
        Me.cmbmmbConfSalida6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbmmbConfSalida6.FormattingEnabled = True
        Me.cmbmmbConfSalida6.Items.AddRange(New Object() {"Deshabilitada", "NA (Abierto)", "NC (cerrado)"})
        Me.cmbmmbConfSalida6.Location = New System.Drawing.Point(75, 12)
        Me.cmbmmbConfSalida6.Name = "cmbmmbConfSalida6"
        Me.cmbmmbConfSalida6.Size = New System.Drawing.Size(119, 21)
        Me.cmbmmbConfSalida6.TabIndex = 105
        '
        'txtmmbTmpSal6
        '
        Me.txtmmbTmpSal6.Location = New System.Drawing.Point(302, 31)
        Me.txtmmbTmpSal6.Mask = "999,9"
        Me.txtmmbTmpSal6.Name = "txtmmbTmpSal6"
        Me.txtmmbTmpSal6.Size = New System.Drawing.Size(45, 20)
        Me.txtmmbTmpSal6.TabIndex = 104
        Me.txtmmbTmpSal6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblmmbTmpSal6Seg
        '
        Me.lblmmbTmpSal6Seg.AutoSize = True
        Me.lblmmbTmpSal6Seg.Location = New System.Drawing.Point(296, 54)
        Me.lblmmbTmpSal6Seg.Name = "lblmmbTmpSal6Seg"
        Me.lblmmbTmpSal6Seg.Size = New System.Drawing.Size(64, 13)
        Me.lblmmbTmpSal6Seg.TabIndex = 102
        Me.lblmmbTmpSal6Seg.Text = "(XXX,X seg)"
        '
        'lblmmbTmpSal6
        '
        Me.lblmmbTmpSal6.AutoSize = True
        Me.lblmmbTmpSal6.Location = New System.Drawing.Point(284, 15)
        Me.lblmmbTmpSal6.Name = "lblmmbTmpSal6"
        Me.lblmmbTmpSal6.Size = New System.Drawing.Size(81, 13)
        Me.lblmmbTmpSal6.TabIndex = 101
        Me.lblmmbTmpSal6.Text = "Tmp Activación"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.lblmmbConfSalida7)
        Me.TabPage3.Controls.Add(Me.lblmmbDescripcionSal7)
        Me.TabPage3.Controls.Add(Me.txtmmbDescripcionSal7)
        Me.TabPage3.Controls.Add(Me.cmbmmbConfSalida7)
        Me.TabPage3.Controls.Add(Me.txtmmbTmpSal7)
        Me.TabPage3.Controls.Add(Me.lblmmbTmpSal7Seg)
        Me.TabPage3.Controls.Add(Me.lblmmbTmpSal7)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(469, 73)
        Me.TabPage3.TabIndex = 6
        Me.TabPage3.Text = "S7"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'lblmmbConfSalida7
        '
        Me.lblmmbConfSalida7.AutoSize = True
        Me.lblmmbConfSalida7.Location = New System.Drawing.Point(6, 15)
        Me.lblmmbConfSalida7.Name = "lblmmbConfSalida7"
        Me.lblmmbConfSalida7.Size = New System.Drawing.Size(58, 13)
        Me.lblmmbConfSalida7.TabIndex = 125
        Me.lblmmbConfSalida7.Text = "Opciones :"
        '
        'lblmmbDescripcionSal7
        '
        Me.lblmmbDescripcionSal7.AutoSize = True
        Me.lblmmbDescripcionSal7.Location = New System.Drawing.Point(6, 48)
        Me.lblmmbDescripcionSal7.Name = "lblmmbDescripcionSal7"
        Me.lblmmbDescripcionSal7.Size = New System.Drawing.Size(69, 13)
        Me.lblmmbDescripcionSal7.TabIndex = 124
        Me.lblmmbDescripcionSal7.Text = "Descripción :"
        '
        'txtmmbDescripcionSal7
        '
        Me.txtmmbDescripcionSal7.Location = New System.Drawing.Point(75, 46)
        Me.txtmmbDescripcionSal7.MaxLength = 14
        Me.txtmmbDescripcionSal7.Name = "txtmmbDescripcionSal7"
        Me.txtmmbDescripcionSal7.Size = New System.Drawing.Size(119, 20)
        Me.txtmmbDescripcionSal7.TabIndex = 123
        '
        'cmbmmbConfSalida7
        '
        Me.cmbmmbConfSalida7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbmmbConfSalida7.FormattingEnabled = True
        Me.cmbmmbConfSalida7.Items.AddRange(New Object() {"Deshabilitada", "NA (Abierto)", "NC (cerrado)"})
        Me.cmbmmbConfSalida7.Location = New System.Drawing.Point(75, 12)
        Me.cmbmmbConfSalida7.Name = "cmbmmbConfSalida7"
        Me.cmbmmbConfSalida7.Size = New System.Drawing.Size(119, 21)
        Me.cmbmmbConfSalida7.TabIndex = 105
        '
        'txtmmbTmpSal7
        '
        Me.txtmmbTmpSal7.Location = New System.Drawing.Point(302, 31)
        Me.txtmmbTmpSal7.Mask = "999,9"
        Me.txtmmbTmpSal7.Name = "txtmmbTmpSal7"
        Me.txtmmbTmpSal7.Size = New System.Drawing.Size(45, 20)
        Me.txtmmbTmpSal7.TabIndex = 104
        Me.txtmmbTmpSal7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblmmbTmpSal7Seg
        '
        Me.lblmmbTmpSal7Seg.AutoSize = True
        Me.lblmmbTmpSal7Seg.Location = New System.Drawing.Point(296, 54)
        Me.lblmmbTmpSal7Seg.Name = "lblmmbTmpSal7Seg"
        Me.lblmmbTmpSal7Seg.Size = New System.Drawing.Size(64, 13)
        Me.lblmmbTmpSal7Seg.TabIndex = 102
        Me.lblmmbTmpSal7Seg.Text = "(XXX,X seg)"
        '
        'lblmmbTmpSal7
        '
        Me.lblmmbTmpSal7.AutoSize = True
        Me.lblmmbTmpSal7.Location = New System.Drawing.Point(284, 15)
        Me.lblmmbTmpSal7.Name = "lblmmbTmpSal7"
        Me.lblmmbTmpSal7.Size = New System.Drawing.Size(81, 13)
        Me.lblmmbTmpSal7.TabIndex = 101
        Me.lblmmbTmpSal7.Text = "Tmp Activación"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.lblmmbConfSalida8)
        Me.TabPage4.Controls.Add(Me.lblmmbDescripcionSal8)
        Me.TabPage4.Controls.Add(Me.txtmmbDescripcionSal8)
        Me.TabPage4.Controls.Add(Me.cmbmmbConfSalida8)
        Me.TabPage4.Controls.Add(Me.txtmmbTmpSal8)
        Me.TabPage4.Controls.Add(Me.lblmmbTmpSal8Seg)
        Me.TabPage4.Controls.Add(Me.lblmmbTmpSal8)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(469, 73)
        Me.TabPage4.TabIndex = 7
        Me.TabPage4.Text = "S8"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'lblmmbConfSalida8
        '
        Me.lblmmbConfSalida8.AutoSize = True
        Me.lblmmbConfSalida8.Location = New System.Drawing.Point(6, 15)
        Me.lblmmbConfSalida8.Name = "lblmmbConfSalida8"
        Me.lblmmbConfSalida8.Size = New System.Drawing.Size(58, 13)
        Me.lblmmbConfSalida8.TabIndex = 125
        Me.lblmmbConfSalida8.Text = "Opciones :"
        '
        'lblmmbDescripcionSal8
        '
        Me.lblmmbDescripcionSal8.AutoSize = True
        Me.lblmmbDescripcionSal8.Location = New System.Drawing.Point(6, 48)
        Me.lblmmbDescripcionSal8.Name = "lblmmbDescripcionSal8"
        Me.lblmmbDescripcionSal8.Size = New System.Drawing.Size(69, 13)
        Me.lblmmbDescripcionSal8.TabIndex = 124
        Me.lblmmbDescripcionSal8.Text = "Descripción :"
        '
        'txtmmbDescripcionSal8
        '
        Me.txtmmbDescripcionSal8.Location = New System.Drawing.Point(75, 46)
        Me.txtmmbDescripcionSal8.MaxLength = 14
        Me.txtmmbDescripcionSal8.Name = "txtmmbDescripcionSal8"
        Me.txtmmbDescripcionSal8.Size = New System.Drawing.Size(119, 20)
        Me.txtmmbDescripcionSal8.TabIndex = 123
        '
        'cmbmmbConfSalida8
        '
        Me.cmbmmbConfSalida8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbmmbConfSalida8.FormattingEnabled = True
        Me.cmbmmbConfSalida8.Items.AddRange(New Object() {"Deshabilitada", "NA (Abierto)", "NC (cerrado)"})
        Me.cmbmmbConfSalida8.Location = New System.Drawing.Point(75, 12)
        Me.cmbmmbConfSalida8.Name = "cmbmmbConfSalida8"
        Me.cmbmmbConfSalida8.Size = New System.Drawing.Size(119, 21)
        Me.cmbmmbConfSalida8.TabIndex = 105
        '
        'txtmmbTmpSal8
        '
        Me.txtmmbTmpSal8.Location = New System.Drawing.Point(302, 31)
        Me.txtmmbTmpSal8.Mask = "999,9"
        Me.txtmmbTmpSal8.Name = "txtmmbTmpSal8"
        Me.txtmmbTmpSal8.Size = New System.Drawing.Size(45, 20)
        Me.txtmmbTmpSal8.TabIndex = 104
        Me.txtmmbTmpSal8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblmmbTmpSal8Seg
        '
        Me.lblmmbTmpSal8Seg.AutoSize = True
        Me.lblmmbTmpSal8Seg.Location = New System.Drawing.Point(296, 54)
        Me.lblmmbTmpSal8Seg.Name = "lblmmbTmpSal8Seg"
        Me.lblmmbTmpSal8Seg.Size = New System.Drawing.Size(64, 13)
        Me.lblmmbTmpSal8Seg.TabIndex = 102
        Me.lblmmbTmpSal8Seg.Text = "(XXX,X seg)"
        '
        'lblmmbTmpSal8
        '
        Me.lblmmbTmpSal8.AutoSize = True
        Me.lblmmbTmpSal8.Location = New System.Drawing.Point(284, 15)
        Me.lblmmbTmpSal8.Name = "lblmmbTmpSal8"
        Me.lblmmbTmpSal8.Size = New System.Drawing.Size(81, 13)
        Me.lblmmbTmpSal8.TabIndex = 101
        Me.lblmmbTmpSal8.Text = "Tmp Activación"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.Label365)
        Me.TabPage5.Controls.Add(Me.lblmmbDescripcionSal9)
        Me.TabPage5.Controls.Add(Me.txtmmbDescripcionSal9)
        Me.TabPage5.Controls.Add(Me.cmbmmbConfSalida9)
        Me.TabPage5.Controls.Add(Me.txtmmbTmpSal9)
        Me.TabPage5.Controls.Add(Me.lblmmbTmpSal9Seg)
        Me.TabPage5.Controls.Add(Me.lblmmbTmpSal9)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(469, 73)
        Me.TabPage5.TabIndex = 8
        Me.TabPage5.Text = "S9"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'Label365
        '
        Me.Label365.AutoSize = True
        Me.Label365.Location = New System.Drawing.Point(6, 15)
        Me.Label365.Name = "Label365"
        Me.Label365.Size = New System.Drawing.Size(58, 13)
        Me.Label365.TabIndex = 125
        Me.Label365.Text = "Opciones :"
        '
        'lblmmbDescripcionSal9
        '
        Me.lblmmbDescripcionSal9.AutoSize = True
        Me.lblmmbDescripcionSal9.Location = New System.Drawing.Point(6, 48)
        Me.lblmmbDescripcionSal9.Name = "lblmmbDescripcionSal9"
        Me.lblmmbDescripcionSal9.Size = New System.Drawing.Size(69, 13)
        Me.lblmmbDescripcionSal9.TabIndex = 124
        Me.lblmmbDescripcionSal9.Text = "Descripción :"
        '
        'txtmmbDescripcionSal9
        '
        Me.txtmmbDescripcionSal9.Location = New System.Drawing.Point(75, 46)
        Me.txtmmbDescripcionSal9.MaxLength = 14
        Me.txtmmbDescripcionSal9.Name = "txtmmbDescripcionSal9"
        Me.txtmmbDescripcionSal9.Size = New System.Drawing.Size(119, 20)
        Me.txtmmbDescripcionSal9.TabIndex = 123
        '
        'cmbmmbConfSalida9
        '
        Me.cmbmmbConfSalida9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbmmbConfSalida9.FormattingEnabled = True
        Me.cmbmmbConfSalida9.Items.AddRange(New Object() {"Deshabilitada", "NA (Abierto)", "NC (cerrado)"})
        Me.cmbmmbConfSalida9.Location = New System.Drawing.Point(75, 12)
        Me.cmbmmbConfSalida9.Name = "cmbmmbConfSalida9"
        Me.cmbmmbConfSalida9.Size = New System.Drawing.Size(119, 21)
        Me.cmbmmbConfSalida9.TabIndex = 105
        '
        'txtmmbTmpSal9
        '
        Me.txtmmbTmpSal9.Location = New System.Drawing.Point(302, 31)
        Me.txtmmbTmpSal9.Mask = "999,9"
        Me.txtmmbTmpSal9.Name = "txtmmbTmpSal9"
        Me.txtmmbTmpSal9.Size = New System.Drawing.Size(45, 20)
        Me.txtmmbTmpSal9.TabIndex = 104
        Me.txtmmbTmpSal9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblmmbTmpSal9Seg
        '
        Me.lblmmbTmpSal9Seg.AutoSize = True
        Me.lblmmbTmpSal9Seg.Location = New System.Drawing.Point(296, 54)
        Me.lblmmbTmpSal9Seg.Name = "lblmmbTmpSal9Seg"
        Me.lblmmbTmpSal9Seg.Size = New System.Drawing.Size(64, 13)
        Me.lblmmbTmpSal9Seg.TabIndex = 102
        Me.lblmmbTmpSal9Seg.Text = "(XXX,X seg)"
        '
        'lblmmbTmpSal9
        '
        Me.lblmmbTmpSal9.AutoSize = True
        Me.lblmmbTmpSal9.Location = New System.Drawing.Point(284, 15)
        Me.lblmmbTmpSal9.Name = "lblmmbTmpSal9"
        Me.lblmmbTmpSal9.Size = New System.Drawing.Size(81, 13)
        Me.lblmmbTmpSal9.TabIndex = 101
        Me.lblmmbTmpSal9.Text = "Tmp Activación"
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.lblmmbConfSalidaPot)
        Me.TabPage6.Controls.Add(Me.lblmmbDescripcionSalPot)
        Me.TabPage6.Controls.Add(Me.txtmmbDescripcionSalPot)
        Me.TabPage6.Controls.Add(Me.txtmmbTmpSalPot)
        Me.TabPage6.Controls.Add(Me.lblmmbTmpSalPotSeg)
        Me.TabPage6.Controls.Add(Me.lblmmbTmpSalPot)
        Me.TabPage6.Controls.Add(Me.cmbmmbConfSalidaPot)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(469, 73)
        Me.TabPage6.TabIndex = 9
        Me.TabPage6.Text = "Salida Potencia"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'lblmmbConfSalidaPot
        '
        Me.lblmmbConfSalidaPot.AutoSize = True
        Me.lblmmbConfSalidaPot.Location = New System.Drawing.Point(6, 15)
        Me.lblmmbConfSalidaPot.Name = "lblmmbConfSalidaPot"
        Me.lblmmbConfSalidaPot.Size = New System.Drawing.Size(58, 13)
        Me.lblmmbConfSalidaPot.TabIndex = 125
        Me.lblmmbConfSalidaPot.Text = "Opciones :"
        '
        'lblmmbDescripcionSalPot
        '
        Me.lblmmbDescripcionSalPot.AutoSize = True
        Me.lblmmbDescripcionSalPot.Location = New System.Drawing.Point(6, 48)
        Me.lblmmbDescripcionSalPot.Name = "lblmmbDescripcionSalPot"
        Me.lblmmbDescripcionSalPot.Size = New System.Drawing.Size(69, 13)
        Me.lblmmbDescripcionSalPot.TabIndex = 124
        Me.lblmmbDescripcionSalPot.Text = "Descripción :"
        '
        'txtmmbDescripcionSalPot
        '
        Me.txtmmbDescripcionSalPot.Location = New System.Drawing.Point(75, 46)
        Me.txtmmbDescripcionSalPot.MaxLength = 14
        Me.txtmmbDescripcionSalPot.Name = "txtmmbDescripcionSalPot"
        Me.txtmmbDescripcionSalPot.Size = New System.Drawing.Size(119, 20)
        Me.txtmmbDescripcionSalPot.TabIndex = 123
        '
        'txtmmbTmpSalPot
        '
        Me.txtmmbTmpSalPot.Location = New System.Drawing.Point(302, 31)
        Me.txtmmbTmpSalPot.Mask = "999,9"
        Me.txtmmbTmpSalPot.Name = "txtmmbTmpSalPot"
        Me.txtmmbTmpSalPot.Size = New System.Drawing.Size(45, 20)
        Me.txtmmbTmpSalPot.TabIndex = 104
        Me.txtmmbTmpSalPot.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblmmbTmpSalPotSeg
        '
        Me.lblmmbTmpSalPotSeg.AutoSize = True
        Me.lblmmbTmpSalPotSeg.Location = New System.Drawing.Point(296, 54)
        Me.lblmmbTmpSalPotSeg.Name = "lblmmbTmpSalPotSeg"
        Me.lblmmbTmpSalPotSeg.Size = New System.Drawing.Size(64, 13)
        Me.lblmmbTmpSalPotSeg.TabIndex = 102
        Me.lblmmbTmpSalPotSeg.Text = "(XXX,X seg)"
        '
        'lblmmbTmpSalPot
        '
        Me.lblmmbTmpSalPot.AutoSize = True
        Me.lblmmbTmpSalPot.Location = New System.Drawing.Point(284, 15)
        Me.lblmmbTmpSalPot.Name = "lblmmbTmpSalPot"
        Me.lblmmbTmpSalPot.Size = New System.Drawing.Size(81, 13)
        Me.lblmmbTmpSalPot.TabIndex = 101
        Me.lblmmbTmpSalPot.Text = "Tmp Activación"
        '
        'cmbmmbConfSalidaPot
        '
        Me.cmbmmbConfSalidaPot.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbmmbConfSalidaPot.FormattingEnabled = True
        Me.cmbmmbConfSalidaPot.Items.AddRange(New Object() {"Deshabilitada", "NA (Abierto)", "NC (cerrado)"})
        Me.cmbmmbConfSalidaPot.Location = New System.Drawing.Point(75, 12)
        Me.cmbmmbConfSalidaPot.Name = "cmbmmbConfSalidaPot"
        Me.cmbmmbConfSalidaPot.Size = New System.Drawing.Size(119, 21)
        Me.cmbmmbConfSalidaPot.TabIndex = 47
        '
        'lblmmbTensionBateriaBajaV
        '
        Me.lblmmbTensionBateriaBajaV.AutoSize = True
        Me.lblmmbTensionBateriaBajaV.Location = New System.Drawing.Point(208, 200)
        Me.lblmmbTensionBateriaBajaV.Name = "lblmmbTensionBateriaBajaV"
        Me.lblmmbTensionBateriaBajaV.Size = New System.Drawing.Size(14, 13)
        Me.lblmmbTensionBateriaBajaV.TabIndex = 133
        Me.lblmmbTensionBateriaBajaV.Text = "V"
        '
        'txtmmbTensionBateriaBaja
        '
        Me.txtmmbTensionBateriaBaja.Location = New System.Drawing.Point(159, 193)
        Me.txtmmbTensionBateriaBaja.Mask = "99,99"
        Me.txtmmbTensionBateriaBaja.Name = "txtmmbTensionBateriaBaja"
        Me.txtmmbTensionBateriaBaja.Size = New System.Drawing.Size(45, 20)
        Me.txtmmbTensionBateriaBaja.TabIndex = 15
        '
        'btnmmbEscribirMemoria
        '
        Me.btnmmbEscribirMemoria.Location = New System.Drawing.Point(894, 668)
        Me.btnmmbEscribirMemoria.Name = "btnmmbEscribirMemoria"
        Me.btnmmbEscribirMemoria.Size = New System.Drawing.Size(100, 28)
        Me.btnmmbEscribirMemoria.TabIndex = 53
        Me.btnmmbEscribirMemoria.Text = "Escribir"
        Me.btnmmbEscribirMemoria.UseVisualStyleBackColor = True
        '
        'btnMMBLeerParametros
        '
        Me.btnMMBLeerParametros.Location = New System.Drawing.Point(894, 634)
        Me.btnMMBLeerParametros.Name = "btnMMBLeerParametros"
        Me.btnMMBLeerParametros.Size = New System.Drawing.Size(100, 28)
        Me.btnMMBLeerParametros.TabIndex = 55
        Me.btnMMBLeerParametros.Text = "Leer"
        Me.btnMMBLeerParametros.UseVisualStyleBackColor = True
        '
        'lblmmbMaximaTemperaturaC
        '
        Me.lblmmbMaximaTemperaturaC.AutoSize = True
        Me.lblmmbMaximaTemperaturaC.Location = New System.Drawing.Point(209, 339)
        Me.lblmmbMaximaTemperaturaC.Name = "lblmmbMaximaTemperaturaC"
        Me.lblmmbMaximaTemperaturaC.Size = New System.Drawing.Size(21, 13)
        Me.lblmmbMaximaTemperaturaC.TabIndex = 4
        Me.lblmmbMaximaTemperaturaC.Text = "º C"
        '
        'txtmmbMaxCorrienteBaliza
        '
        Me.txtmmbMaxCorrienteBaliza.Location = New System.Drawing.Point(159, 221)
        Me.txtmmbMaxCorrienteBaliza.Mask = "99,99"
        Me.txtmmbMaxCorrienteBaliza.Name = "txtmmbMaxCorrienteBaliza"
        Me.txtmmbMaxCorrienteBaliza.Size = New System.Drawing.Size(45, 20)
        Me.txtmmbMaxCorrienteBaliza.TabIndex = 16
        '
        'chkmmbIncluirDescripciones
        '
        Me.chkmmbIncluirDescripciones.AutoSize = True
        Me.chkmmbIncluirDescripciones.Location = New System.Drawing.Point(646, 675)
        Me.chkmmbIncluirDescripciones.Name = "chkmmbIncluirDescripciones"
        Me.chkmmbIncluirDescripciones.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkmmbIncluirDescripciones.Size = New System.Drawing.Size(122, 17)
        Me.chkmmbIncluirDescripciones.TabIndex = 51
        Me.chkmmbIncluirDescripciones.Text = "Incluir descripciones"
        Me.chkmmbIncluirDescripciones.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.chkmmbIncluirDescripciones.UseVisualStyleBackColor = True
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.txtmmbFechaFabricacion)
        Me.GroupBox18.Controls.Add(Me.lblmmbFechaFabricacion)
        Me.GroupBox18.Controls.Add(Me.txtmmbNumSerie)
        Me.GroupBox18.Controls.Add(Me.lblmmbNumSerie)
        Me.GroupBox18.Controls.Add(Me.txtmmbHardware)
        Me.GroupBox18.Controls.Add(Me.lblmmbHardware)
        Me.GroupBox18.Controls.Add(Me.txtmmbFirmware)
        Me.GroupBox18.Controls.Add(Me.lblmmbFirmware)
        Me.GroupBox18.Controls.Add(Me.txtmmbDispositivo)
        Me.GroupBox18.Controls.Add(Me.lblmmbDispositivo)
        Me.GroupBox18.Location = New System.Drawing.Point(839, 394)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(166, 222)
        Me.GroupBox18.TabIndex = 50
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "Información:"
        '
        'txtmmbFechaFabricacion
        '
        Me.txtmmbFechaFabricacion.Enabled = False
        Me.txtmmbFechaFabricacion.Location = New System.Drawing.Point(101, 161)
        Me.txtmmbFechaFabricacion.Name = "txtmmbFechaFabricacion"
        Me.txtmmbFechaFabricacion.Size = New System.Drawing.Size(59, 20)
        Me.txtmmbFechaFabricacion.TabIndex = 4
        '
        'lblmmbFechaFabricacion
        '
        Me.lblmmbFechaFabricacion.AutoSize = True
        Me.lblmmbFechaFabricacion.Location = New System.Drawing.Point(4, 164)
        Me.lblmmbFechaFabricacion.Name = "lblmmbFechaFabricacion"
        Me.lblmmbFechaFabricacion.Size = New System.Drawing.Size(95, 13)
        Me.lblmmbFechaFabricacion.TabIndex = 38
        Me.lblmmbFechaFabricacion.Text = "Fecha fabricación:"
        '
        'txtmmbNumSerie
        '
        Me.txtmmbNumSerie.Enabled = False
        Me.txtmmbNumSerie.Location = New System.Drawing.Point(101, 135)
        Me.txtmmbNumSerie.Name = "txtmmbNumSerie"
        Me.txtmmbNumSerie.Size = New System.Drawing.Size(59, 20)
        Me.txtmmbNumSerie.TabIndex = 3
        '
        'lblmmbNumSerie
        '
        Me.lblmmbNumSerie.AutoSize = True
        Me.lblmmbNumSerie.Location = New System.Drawing.Point(4, 138)
        Me.lblmmbNumSerie.Name = "lblmmbNumSerie"
        Me.lblmmbNumSerie.Size = New System.Drawing.Size(49, 13)
        Me.lblmmbNumSerie.TabIndex = 36
        Me.lblmmbNumSerie.Text = "Nº Serie:"
        '
        'txtmmbHardware
        '
        Me.txtmmbHardware.Enabled = False
        Me.txtmmbHardware.Location = New System.Drawing.Point(101, 108)
        Me.txtmmbHardware.Name = "txtmmbHardware"
        Me.txtmmbHardware.Size = New System.Drawing.Size(59, 20)
        Me.txtmmbHardware.TabIndex = 2
        '
        'lblmmbHardware
        '
        Me.lblmmbHardware.AutoSize = True
        Me.lblmmbHardware.Location = New System.Drawing.Point(4, 111)
        Me.lblmmbHardware.Name = "lblmmbHardware"
        Me.lblmmbHardware.Size = New System.Drawing.Size(59, 13)
        Me.lblmmbHardware.TabIndex = 34
        Me.lblmmbHardware.Text = "Hardware :"
        '
        'txtmmbFirmware
        '
        Me.txtmmbFirmware.Enabled = False
        Me.txtmmbFirmware.Location = New System.Drawing.Point(101, 81)
        Me.txtmmbFirmware.Name = "txtmmbFirmware"
        Me.txtmmbFirmware.Size = New System.Drawing.Size(59, 20)
        Me.txtmmbFirmware.TabIndex = 1
        '
        'lblmmbFirmware
        '
        Me.lblmmbFirmware.AutoSize = True
        Me.lblmmbFirmware.Location = New System.Drawing.Point(4, 84)
        Me.lblmmbFirmware.Name = "lblmmbFirmware"
        Me.lblmmbFirmware.Size = New System.Drawing.Size(52, 13)
        Me.lblmmbFirmware.TabIndex = 34
        Me.lblmmbFirmware.Text = "Firmware:"
        '
        'txtmmbDispositivo
        '
        Me.txtmmbDispositivo.Enabled = False
        Me.txtmmbDispositivo.Location = New System.Drawing.Point(101, 54)
        Me.txtmmbDispositivo.Name = "txtmmbDispositivo"
        Me.txtmmbDispositivo.Size = New System.Drawing.Size(59, 20)
        Me.txtmmbDispositivo.TabIndex = 0
        '
        'lblmmbDispositivo
        '
        Me.lblmmbDispositivo.AutoSize = True
        Me.lblmmbDispositivo.Location = New System.Drawing.Point(4, 57)
        Me.lblmmbDispositivo.Name = "lblmmbDispositivo"
        Me.lblmmbDispositivo.Size = New System.Drawing.Size(61, 13)
        Me.lblmmbDispositivo.TabIndex = 32
        Me.lblmmbDispositivo.Text = "Dispositivo:"
        '
        'txtmmbMinDetecNoche
        '
        Me.txtmmbMinDetecNoche.Location = New System.Drawing.Point(159, 278)
        Me.txtmmbMinDetecNoche.Mask = "99,99"
        Me.txtmmbMinDetecNoche.Name = "txtmmbMinDetecNoche"
        Me.txtmmbMinDetecNoche.Size = New System.Drawing.Size(45, 20)
        Me.txtmmbMinDetecNoche.TabIndex = 16
        '
        'txtmmbBuenFnoche
        '
        Me.txtmmbBuenFnoche.Location = New System.Drawing.Point(159, 249)
        Me.txtmmbBuenFnoche.Mask = "99,99"
        Me.txtmmbBuenFnoche.Name = "txtmmbBuenFnoche"
        Me.txtmmbBuenFnoche.Size = New System.Drawing.Size(45, 20)
        Me.txtmmbBuenFnoche.TabIndex = 16
        '
        'chkmmbConexionRS232
        '
        Me.chkmmbConexionRS232.AutoSize = True
        Me.chkmmbConexionRS232.Location = New System.Drawing.Point(662, 641)
        Me.chkmmbConexionRS232.Name = "chkmmbConexionRS232"
        Me.chkmmbConexionRS232.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkmmbConexionRS232.Size = New System.Drawing.Size(106, 17)
        Me.chkmmbConexionRS232.TabIndex = 51
        Me.chkmmbConexionRS232.Text = "Conexión RS232"
        Me.chkmmbConexionRS232.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.chkmmbConexionRS232.UseVisualStyleBackColor = True
        '
        'lblmmbMaximaTemperatura
        '
        Me.lblmmbMaximaTemperatura.AutoSize = True
        Me.lblmmbMaximaTemperatura.Location = New System.Drawing.Point(10, 337)
        Me.lblmmbMaximaTemperatura.Name = "lblmmbMaximaTemperatura"
        Me.lblmmbMaximaTemperatura.Size = New System.Drawing.Size(108, 13)
        Me.lblmmbMaximaTemperatura.TabIndex = 4
        Me.lblmmbMaximaTemperatura.Text = "Máxima temperatura :"
        '
        'tabEstadoMMB02
        '
        Me.tabEstadoMMB02.BackColor = System.Drawing.Color.LightSteelBlue
        Me.tabEstadoMMB02.Controls.Add(Me.Panel22)
        Me.tabEstadoMMB02.Location = New System.Drawing.Point(4, 22)
        Me.tabEstadoMMB02.Name = "tabEstadoMMB02"
        Me.tabEstadoMMB02.Padding = New System.Windows.Forms.Padding(3)
        Me.tabEstadoMMB02.Size = New System.Drawing.Size(1039, 717)
        Me.tabEstadoMMB02.TabIndex = 8
        Me.tabEstadoMMB02.Text = "Estado MMB02"
        Me.tabEstadoMMB02.UseVisualStyleBackColor = True
        '
        'Panel22
        '
        Me.Panel22.AutoScroll = True
        Me.Panel22.Controls.Add(Me.Label217)
        Me.Panel22.Controls.Add(Me.tabmmbMensajesAISestado)
        Me.Panel22.Controls.Add(Me.txtMMBEstadoNumero)
        Me.Panel22.Controls.Add(Me.pboxmmbEstadoComunicaciones)
        Me.Panel22.Controls.Add(Me.btnMMBEstadoBalizaSig)
        Me.Panel22.Controls.Add(Me.GroupBox1)
        Me.Panel22.Controls.Add(Me.btnMMBEstadoBalizaAnt)
        Me.Panel22.Controls.Add(Me.GroupBox21)
        Me.Panel22.Controls.Add(Me.txtMMBEstadoNombre)
        Me.Panel22.Controls.Add(Me.txtMMBEstadoLongitud)
        Me.Panel22.Controls.Add(Me.btnmmbEstadoInterrogacion)
        Me.Panel22.Controls.Add(Me.chkmmbEstadoConexionRS232)
        Me.Panel22.Controls.Add(Me.cmbMMBEstadoRegistroBalizas)
        Me.Panel22.Controls.Add(Me.chkmmbEstadoActualizacionAuto)
        Me.Panel22.Controls.Add(Me.Label214)
        Me.Panel22.Controls.Add(Me.btnVerEstadoMemoriaBal_MMB02)
        Me.Panel22.Controls.Add(Me.txtMMBEstadoFecha)
        Me.Panel22.Controls.Add(Me.btnVerEstadoBaliza_MMB02)
        Me.Panel22.Controls.Add(Me.Label212)
        Me.Panel22.Controls.Add(Me.GroupBox14)
        Me.Panel22.Controls.Add(Me.Label216)
        Me.Panel22.Controls.Add(Me.Label296)
        Me.Panel22.Controls.Add(Me.Label211)
        Me.Panel22.Controls.Add(Me.Label201)
        Me.Panel22.Controls.Add(Me.txtMMBEstadoLatitud)
        Me.Panel22.Controls.Add(Me.txtMMBEstadoRPMGiro1)
        Me.Panel22.Controls.Add(Me.Label210)
        Me.Panel22.Controls.Add(Me.Label202)
        Me.Panel22.Controls.Add(Me.txtMMBEstadoNumSatelites)
        Me.Panel22.Controls.Add(Me.txtMMBEstadoTemp)
        Me.Panel22.Controls.Add(Me.Label209)
        Me.Panel22.Controls.Add(Me.txtMMBEntradaAnalogica6)
        Me.Panel22.Controls.Add(Me.txtMMBEstadoQGPS)
        Me.Panel22.Controls.Add(Me.txtMMBEntradaAnalogica5)
        Me.Panel22.Controls.Add(Me.Label208)
        Me.Panel22.Controls.Add(Me.txtMMBEntradaAnalogica4)
        Me.Panel22.Controls.Add(Me.txtMMBEstadoDistancia)
        Me.Panel22.Controls.Add(Me.txtMMBEntradaAnalogica3)
        Me.Panel22.Controls.Add(Me.Label207)
        Me.Panel22.Controls.Add(Me.txtMMBEntradaAnalogica2)
        Me.Panel22.Controls.Add(Me.txtMMBEstadoTension)
        Me.Panel22.Controls.Add(Me.Label295)
        Me.Panel22.Controls.Add(Me.Label206)
        Me.Panel22.Controls.Add(Me.Label218)
        Me.Panel22.Controls.Add(Me.Label314)
        Me.Panel22.Controls.Add(Me.Label294)
        Me.Panel22.Controls.Add(Me.txtMMBEstadoCorrienteSensor)
        Me.Panel22.Controls.Add(Me.Label204)
    End Sub

End Class
