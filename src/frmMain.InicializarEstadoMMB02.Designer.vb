Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart19()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Panel22.Controls.Add(Me.txtMMBEstadoCorrientebaliza)
        Me.Panel22.Controls.Add(Me.Label73)
        Me.Panel22.Controls.Add(Me.txtmmbEstadoCPSolarAcumulada)
        Me.Panel22.Controls.Add(Me.txtMMBEntradaAnalogica1)
        Me.Panel22.Controls.Add(Me.txtmmbEstadoCPSolarInstantanea)
        Me.Panel22.Controls.Add(Me.Label205)
        Me.Panel22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel22.Location = New System.Drawing.Point(3, 3)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(1033, 711)
        Me.Panel22.TabIndex = 51
        '
        'Label217
        '
        Me.Label217.AutoSize = True
        Me.Label217.Location = New System.Drawing.Point(7, 16)
        Me.Label217.Name = "Label217"
        Me.Label217.Size = New System.Drawing.Size(38, 13)
        Me.Label217.TabIndex = 0
        Me.Label217.Text = "Baliza:"
        '
        'tabmmbMensajesAISestado
        '
        Me.tabmmbMensajesAISestado.Controls.Add(Me.TabInfoMensaje6)
        Me.tabmmbMensajesAISestado.Controls.Add(Me.TabInfoMensaje8)
        Me.tabmmbMensajesAISestado.Controls.Add(Me.TabInfoMensaje21)
        Me.tabmmbMensajesAISestado.Location = New System.Drawing.Point(636, 12)
        Me.tabmmbMensajesAISestado.Name = "tabmmbMensajesAISestado"
        Me.tabmmbMensajesAISestado.SelectedIndex = 0
        Me.tabmmbMensajesAISestado.Size = New System.Drawing.Size(355, 515)
        Me.tabmmbMensajesAISestado.TabIndex = 50
        '
        'TabInfoMensaje6
        '
        Me.TabInfoMensaje6.Controls.Add(Me.dgvmmbEstadoMensaje6)
        Me.TabInfoMensaje6.Controls.Add(Me.btnmmbEstadoMsgAis6)
        Me.TabInfoMensaje6.Location = New System.Drawing.Point(4, 22)
        Me.TabInfoMensaje6.Name = "TabInfoMensaje6"
        Me.TabInfoMensaje6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabInfoMensaje6.Size = New System.Drawing.Size(347, 489)
        Me.TabInfoMensaje6.TabIndex = 0
        Me.TabInfoMensaje6.Text = "Mensaje 6"
        Me.TabInfoMensaje6.UseVisualStyleBackColor = True
        '
        'dgvmmbEstadoMensaje6
        '
        Me.dgvmmbEstadoMensaje6.AllowUserToAddRows = False
        Me.dgvmmbEstadoMensaje6.AllowUserToDeleteRows = False
        Me.dgvmmbEstadoMensaje6.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Linen
        Me.dgvmmbEstadoMensaje6.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvmmbEstadoMensaje6.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                        Or System.Windows.Forms.AnchorStyles.Left) _
                        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvmmbEstadoMensaje6.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvmmbEstadoMensaje6.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvmmbEstadoMensaje6.ColumnHeadersHeight = 25
        Me.dgvmmbEstadoMensaje6.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Colmsg6Campo, Me.Colmsg6Valor})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvmmbEstadoMensaje6.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgvmmbEstadoMensaje6.GridColor = System.Drawing.Color.LightSlateGray
        Me.dgvmmbEstadoMensaje6.Location = New System.Drawing.Point(0, 0)
        Me.dgvmmbEstadoMensaje6.MultiSelect = False
        Me.dgvmmbEstadoMensaje6.Name = "dgvmmbEstadoMensaje6"
        Me.dgvmmbEstadoMensaje6.ReadOnly = True
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvmmbEstadoMensaje6.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvmmbEstadoMensaje6.RowHeadersVisible = False
        Me.dgvmmbEstadoMensaje6.RowHeadersWidth = 50
        Me.dgvmmbEstadoMensaje6.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.dgvmmbEstadoMensaje6.ShowCellErrors = False
        Me.dgvmmbEstadoMensaje6.ShowRowErrors = False
        Me.dgvmmbEstadoMensaje6.Size = New System.Drawing.Size(347, 431)
        Me.dgvmmbEstadoMensaje6.TabIndex = 1
        '
        'Colmsg6Campo
        '
        Me.Colmsg6Campo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Colmsg6Campo.DefaultCellStyle = DataGridViewCellStyle5
        Me.Colmsg6Campo.HeaderText = "Campo"
        Me.Colmsg6Campo.Name = "Colmsg6Campo"
        Me.Colmsg6Campo.ReadOnly = True
        Me.Colmsg6Campo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Colmsg6Valor
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Colmsg6Valor.DefaultCellStyle = DataGridViewCellStyle6
        Me.Colmsg6Valor.HeaderText = "Valor"
        Me.Colmsg6Valor.Name = "Colmsg6Valor"
        Me.Colmsg6Valor.ReadOnly = True
        Me.Colmsg6Valor.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'btnmmbEstadoMsgAis6
        '
        Me.btnmmbEstadoMsgAis6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnmmbEstadoMsgAis6.Location = New System.Drawing.Point(84, 450)
        Me.btnmmbEstadoMsgAis6.Name = "btnmmbEstadoMsgAis6"
        Me.btnmmbEstadoMsgAis6.Size = New System.Drawing.Size(179, 28)
        Me.btnmmbEstadoMsgAis6.TabIndex = 0
        Me.btnmmbEstadoMsgAis6.Tag = "6"
        Me.btnmmbEstadoMsgAis6.Text = "Solicitar estado"
        Me.btnmmbEstadoMsgAis6.UseVisualStyleBackColor = True
        '
        'TabInfoMensaje8
        '
        Me.TabInfoMensaje8.Controls.Add(Me.dgvmmbEstadoMensaje8)
        Me.TabInfoMensaje8.Controls.Add(Me.btnmmbEstadoMsgAis8)
        Me.TabInfoMensaje8.Location = New System.Drawing.Point(4, 22)
        Me.TabInfoMensaje8.Name = "TabInfoMensaje8"
        Me.TabInfoMensaje8.Padding = New System.Windows.Forms.Padding(3)
        Me.TabInfoMensaje8.Size = New System.Drawing.Size(347, 489)
        Me.TabInfoMensaje8.TabIndex = 1
        Me.TabInfoMensaje8.Text = "Mensaje 8"
        Me.TabInfoMensaje8.UseVisualStyleBackColor = True
        '
        'dgvmmbEstadoMensaje8
        '
        Me.dgvmmbEstadoMensaje8.AllowUserToAddRows = False
        Me.dgvmmbEstadoMensaje8.AllowUserToDeleteRows = False
        Me.dgvmmbEstadoMensaje8.AllowUserToResizeRows = False
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.Linen
        Me.dgvmmbEstadoMensaje8.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle7
        Me.dgvmmbEstadoMensaje8.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                        Or System.Windows.Forms.AnchorStyles.Left) _
                        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvmmbEstadoMensaje8.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvmmbEstadoMensaje8.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.dgvmmbEstadoMensaje8.ColumnHeadersHeight = 25
        Me.dgvmmbEstadoMensaje8.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.Colmsg8Valor})
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvmmbEstadoMensaje8.DefaultCellStyle = DataGridViewCellStyle9
        Me.dgvmmbEstadoMensaje8.GridColor = System.Drawing.Color.LightSlateGray
        Me.dgvmmbEstadoMensaje8.Location = New System.Drawing.Point(0, 0)
        Me.dgvmmbEstadoMensaje8.MultiSelect = False
        Me.dgvmmbEstadoMensaje8.Name = "dgvmmbEstadoMensaje8"
        Me.dgvmmbEstadoMensaje8.ReadOnly = True
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvmmbEstadoMensaje8.RowHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.dgvmmbEstadoMensaje8.RowHeadersVisible = False
        Me.dgvmmbEstadoMensaje8.RowHeadersWidth = 50
        Me.dgvmmbEstadoMensaje8.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.dgvmmbEstadoMensaje8.ShowCellErrors = False
        Me.dgvmmbEstadoMensaje8.ShowRowErrors = False
        Me.dgvmmbEstadoMensaje8.Size = New System.Drawing.Size(347, 431)
        Me.dgvmmbEstadoMensaje8.TabIndex = 2
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn1.HeaderText = "Campo"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Colmsg8Valor
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Colmsg8Valor.DefaultCellStyle = DataGridViewCellStyle12
        Me.Colmsg8Valor.HeaderText = "Valor"
        Me.Colmsg8Valor.Name = "Colmsg8Valor"
        Me.Colmsg8Valor.ReadOnly = True
        Me.Colmsg8Valor.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'btnmmbEstadoMsgAis8
        '
        Me.btnmmbEstadoMsgAis8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnmmbEstadoMsgAis8.Location = New System.Drawing.Point(84, 450)
        Me.btnmmbEstadoMsgAis8.Name = "btnmmbEstadoMsgAis8"
        Me.btnmmbEstadoMsgAis8.Size = New System.Drawing.Size(179, 28)
        Me.btnmmbEstadoMsgAis8.TabIndex = 0
        Me.btnmmbEstadoMsgAis8.Tag = "8"
        Me.btnmmbEstadoMsgAis8.Text = "Solicitar estado"
        Me.btnmmbEstadoMsgAis8.UseVisualStyleBackColor = True
        '
        'TabInfoMensaje21
        '
        Me.TabInfoMensaje21.Controls.Add(Me.dgvmmbEstadoMensaje21)
        Me.TabInfoMensaje21.Controls.Add(Me.btnmmbEstadoMsgAis21)
        Me.TabInfoMensaje21.Location = New System.Drawing.Point(4, 22)
        Me.TabInfoMensaje21.Name = "TabInfoMensaje21"
        Me.TabInfoMensaje21.Padding = New System.Windows.Forms.Padding(3)
        Me.TabInfoMensaje21.Size = New System.Drawing.Size(347, 489)
        Me.TabInfoMensaje21.TabIndex = 2
        Me.TabInfoMensaje21.Text = "Mensaje 21"
        Me.TabInfoMensaje21.UseVisualStyleBackColor = True
        '
        'dgvmmbEstadoMensaje21
        '
        Me.dgvmmbEstadoMensaje21.AllowUserToAddRows = False
        Me.dgvmmbEstadoMensaje21.AllowUserToDeleteRows = False
        Me.dgvmmbEstadoMensaje21.AllowUserToResizeRows = False
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.Linen
        Me.dgvmmbEstadoMensaje21.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle13
        Me.dgvmmbEstadoMensaje21.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                        Or System.Windows.Forms.AnchorStyles.Left) _
                        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvmmbEstadoMensaje21.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvmmbEstadoMensaje21.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.dgvmmbEstadoMensaje21.ColumnHeadersHeight = 25
        Me.dgvmmbEstadoMensaje21.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn3, Me.Colmsg21Valor})
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvmmbEstadoMensaje21.DefaultCellStyle = DataGridViewCellStyle15
        Me.dgvmmbEstadoMensaje21.GridColor = System.Drawing.Color.LightSlateGray
        Me.dgvmmbEstadoMensaje21.Location = New System.Drawing.Point(0, 0)
        Me.dgvmmbEstadoMensaje21.MultiSelect = False
        Me.dgvmmbEstadoMensaje21.Name = "dgvmmbEstadoMensaje21"
        Me.dgvmmbEstadoMensaje21.ReadOnly = True
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvmmbEstadoMensaje21.RowHeadersDefaultCellStyle = DataGridViewCellStyle16
        Me.dgvmmbEstadoMensaje21.RowHeadersVisible = False
        Me.dgvmmbEstadoMensaje21.RowHeadersWidth = 50
        Me.dgvmmbEstadoMensaje21.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.dgvmmbEstadoMensaje21.ShowCellErrors = False
        Me.dgvmmbEstadoMensaje21.ShowRowErrors = False
        Me.dgvmmbEstadoMensaje21.Size = New System.Drawing.Size(347, 431)
        Me.dgvmmbEstadoMensaje21.TabIndex = 2
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridViewTextBoxColumn3.HeaderText = "Campo"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Colmsg21Valor
        '
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Colmsg21Valor.DefaultCellStyle = DataGridViewCellStyle18
        Me.Colmsg21Valor.HeaderText = "Valor"
        Me.Colmsg21Valor.Name = "Colmsg21Valor"
        Me.Colmsg21Valor.ReadOnly = True
        Me.Colmsg21Valor.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'btnmmbEstadoMsgAis21
        '
        Me.btnmmbEstadoMsgAis21.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnmmbEstadoMsgAis21.Location = New System.Drawing.Point(84, 450)
        Me.btnmmbEstadoMsgAis21.Name = "btnmmbEstadoMsgAis21"
        Me.btnmmbEstadoMsgAis21.Size = New System.Drawing.Size(179, 28)
        Me.btnmmbEstadoMsgAis21.TabIndex = 0
        Me.btnmmbEstadoMsgAis21.Tag = "21"
        Me.btnmmbEstadoMsgAis21.Text = "Solicitar estado"
        Me.btnmmbEstadoMsgAis21.UseVisualStyleBackColor = True
        '
        'txtMMBEstadoNumero
        '
        Me.txtMMBEstadoNumero.Location = New System.Drawing.Point(205, 13)
        Me.txtMMBEstadoNumero.Name = "txtMMBEstadoNumero"
        Me.txtMMBEstadoNumero.Size = New System.Drawing.Size(57, 20)
        Me.txtMMBEstadoNumero.TabIndex = 2
        '
        'pboxmmbEstadoComunicaciones
        '
        Me.pboxmmbEstadoComunicaciones.Image = CType(resources.GetObject("pboxmmbEstadoComunicaciones.Image"), System.Drawing.Image)
        Me.pboxmmbEstadoComunicaciones.Location = New System.Drawing.Point(125, 516)
        Me.pboxmmbEstadoComunicaciones.Name = "pboxmmbEstadoComunicaciones"
        Me.pboxmmbEstadoComunicaciones.Size = New System.Drawing.Size(18, 18)
        Me.pboxmmbEstadoComunicaciones.TabIndex = 49
        Me.pboxmmbEstadoComunicaciones.TabStop = False
        '
        'btnMMBEstadoBalizaSig
        '
        Me.btnMMBEstadoBalizaSig.Location = New System.Drawing.Point(570, 487)
        Me.btnMMBEstadoBalizaSig.Name = "btnMMBEstadoBalizaSig"
        Me.btnMMBEstadoBalizaSig.Size = New System.Drawing.Size(45, 28)
        Me.btnMMBEstadoBalizaSig.TabIndex = 3
        Me.btnMMBEstadoBalizaSig.Text = ">>"
        Me.btnMMBEstadoBalizaSig.UseVisualStyleBackColor = True
        Me.btnMMBEstadoBalizaSig.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.picMMBAlarma23)
        Me.GroupBox1.Controls.Add(Me.lblMMBAlarma9)
        Me.GroupBox1.Controls.Add(Me.picMMBAlarma22)
        Me.GroupBox1.Controls.Add(Me.lblMMBAlarma10)
        Me.GroupBox1.Controls.Add(Me.lblMMBAlarma23)
        Me.GroupBox1.Controls.Add(Me.lblMMBAlarma11)
        Me.GroupBox1.Controls.Add(Me.picMMBAlarma21)
        Me.GroupBox1.Controls.Add(Me.lblMMBAlarma12)
        Me.GroupBox1.Controls.Add(Me.picMMBAlarma20)
        Me.GroupBox1.Controls.Add(Me.lblMMBAlarma24)
        Me.GroupBox1.Controls.Add(Me.lblMMBAlarma13)
        Me.GroupBox1.Controls.Add(Me.picMMBAlarma24)
        Me.GroupBox1.Controls.Add(Me.picMMBAlarma19)
        Me.GroupBox1.Controls.Add(Me.lblMMBAlarma22)
        Me.GroupBox1.Controls.Add(Me.picMMBAlarma9)
        Me.GroupBox1.Controls.Add(Me.lblMMBAlarma21)
        Me.GroupBox1.Controls.Add(Me.picMMBAlarma10)
        Me.GroupBox1.Controls.Add(Me.lblMMBAlarma20)
        Me.GroupBox1.Controls.Add(Me.picMMBAlarma11)
        Me.GroupBox1.Controls.Add(Me.picMMBAlarma18)
        Me.GroupBox1.Controls.Add(Me.picMMBAlarma12)
        Me.GroupBox1.Controls.Add(Me.picMMBAlarma17)
        Me.GroupBox1.Controls.Add(Me.lblMMBAlarma14)
        Me.GroupBox1.Controls.Add(Me.picMMBAlarma16)
        Me.GroupBox1.Controls.Add(Me.lblMMBAlarma15)
        Me.GroupBox1.Controls.Add(Me.picMMBAlarma15)
        Me.GroupBox1.Controls.Add(Me.lblMMBAlarma16)
        Me.GroupBox1.Controls.Add(Me.picMMBAlarma14)
        Me.GroupBox1.Controls.Add(Me.lblMMBAlarma17)
        Me.GroupBox1.Controls.Add(Me.picMMBAlarma13)
        Me.GroupBox1.Controls.Add(Me.lblMMBAlarma18)
        Me.GroupBox1.Controls.Add(Me.lblMMBAlarma19)
        Me.GroupBox1.Location = New System.Drawing.Point(510, 7)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(115, 466)
        Me.GroupBox1.TabIndex = 48
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "   Alarma Entradas  "
        '
        'picMMBAlarma23
        '
        Me.picMMBAlarma23.Image = CType(resources.GetObject("picMMBAlarma23.Image"), System.Drawing.Image)
        Me.picMMBAlarma23.Location = New System.Drawing.Point(18, 397)
        Me.picMMBAlarma23.Name = "picMMBAlarma23"
        Me.picMMBAlarma23.Size = New System.Drawing.Size(16, 16)
        Me.picMMBAlarma23.TabIndex = 56
        Me.picMMBAlarma23.TabStop = False
        '
        'lblMMBAlarma9
        '
        Me.lblMMBAlarma9.AutoSize = True
        Me.lblMMBAlarma9.Location = New System.Drawing.Point(40, 19)
        Me.lblMMBAlarma9.Name = "lblMMBAlarma9"
        Me.lblMMBAlarma9.Size = New System.Drawing.Size(20, 13)
        Me.lblMMBAlarma9.TabIndex = 15
        Me.lblMMBAlarma9.Text = "E1"
        '
        'picMMBAlarma22
        '
        Me.picMMBAlarma22.Image = CType(resources.GetObject("picMMBAlarma22.Image"), System.Drawing.Image)
        Me.picMMBAlarma22.Location = New System.Drawing.Point(18, 370)
        Me.picMMBAlarma22.Name = "picMMBAlarma22"
        Me.picMMBAlarma22.Size = New System.Drawing.Size(16, 16)
        Me.picMMBAlarma22.TabIndex = 55
        Me.picMMBAlarma22.TabStop = False
        '
        'lblMMBAlarma10
        '
        Me.lblMMBAlarma10.AutoSize = True
        Me.lblMMBAlarma10.Location = New System.Drawing.Point(40, 46)
        Me.lblMMBAlarma10.Name = "lblMMBAlarma10"
        Me.lblMMBAlarma10.Size = New System.Drawing.Size(20, 13)
        Me.lblMMBAlarma10.TabIndex = 16
        Me.lblMMBAlarma10.Text = "E2"
        '
        'lblMMBAlarma23
        '
        Me.lblMMBAlarma23.AutoSize = True
        Me.lblMMBAlarma23.Location = New System.Drawing.Point(40, 397)
        Me.lblMMBAlarma23.Name = "lblMMBAlarma23"
        Me.lblMMBAlarma23.Size = New System.Drawing.Size(26, 13)
        Me.lblMMBAlarma23.TabIndex = 54
        Me.lblMMBAlarma23.Text = "E15"
        '
        'lblMMBAlarma11
        '
        Me.lblMMBAlarma11.AutoSize = True
        Me.lblMMBAlarma11.Location = New System.Drawing.Point(40, 73)
        Me.lblMMBAlarma11.Name = "lblMMBAlarma11"
        Me.lblMMBAlarma11.Size = New System.Drawing.Size(20, 13)
        Me.lblMMBAlarma11.TabIndex = 17
        Me.lblMMBAlarma11.Text = "E3"
        '
        'picMMBAlarma21
        '
        Me.picMMBAlarma21.Image = CType(resources.GetObject("picMMBAlarma21.Image"), System.Drawing.Image)
        Me.picMMBAlarma21.Location = New System.Drawing.Point(18, 343)
        Me.picMMBAlarma21.Name = "picMMBAlarma21"
        Me.picMMBAlarma21.Size = New System.Drawing.Size(16, 16)
        Me.picMMBAlarma21.TabIndex = 53
        Me.picMMBAlarma21.TabStop = False
        '
        'lblMMBAlarma12
        '
        Me.lblMMBAlarma12.AutoSize = True
        Me.lblMMBAlarma12.Location = New System.Drawing.Point(40, 100)
        Me.lblMMBAlarma12.Name = "lblMMBAlarma12"
        Me.lblMMBAlarma12.Size = New System.Drawing.Size(20, 13)
        Me.lblMMBAlarma12.TabIndex = 18
        Me.lblMMBAlarma12.Text = "E4"
        '
        'picMMBAlarma20
        '
        Me.picMMBAlarma20.Image = CType(resources.GetObject("picMMBAlarma20.Image"), System.Drawing.Image)
        Me.picMMBAlarma20.Location = New System.Drawing.Point(18, 316)
        Me.picMMBAlarma20.Name = "picMMBAlarma20"
        Me.picMMBAlarma20.Size = New System.Drawing.Size(16, 16)
        Me.picMMBAlarma20.TabIndex = 52
        Me.picMMBAlarma20.TabStop = False
        '
        'lblMMBAlarma24
        '
        Me.lblMMBAlarma24.AutoSize = True
        Me.lblMMBAlarma24.Location = New System.Drawing.Point(40, 425)
        Me.lblMMBAlarma24.Name = "lblMMBAlarma24"
        Me.lblMMBAlarma24.Size = New System.Drawing.Size(26, 13)
        Me.lblMMBAlarma24.TabIndex = 59
        Me.lblMMBAlarma24.Text = "E16"
        '
        'lblMMBAlarma13
        '
        Me.lblMMBAlarma13.AutoSize = True
        Me.lblMMBAlarma13.Location = New System.Drawing.Point(40, 127)
        Me.lblMMBAlarma13.Name = "lblMMBAlarma13"
        Me.lblMMBAlarma13.Size = New System.Drawing.Size(20, 13)
        Me.lblMMBAlarma13.TabIndex = 19
        Me.lblMMBAlarma13.Text = "E5"
        '
        'picMMBAlarma24
        '
        Me.picMMBAlarma24.Image = CType(resources.GetObject("picMMBAlarma24.Image"), System.Drawing.Image)
        Me.picMMBAlarma24.Location = New System.Drawing.Point(18, 423)
        Me.picMMBAlarma24.Name = "picMMBAlarma24"
        Me.picMMBAlarma24.Size = New System.Drawing.Size(16, 16)
        Me.picMMBAlarma24.TabIndex = 58
        Me.picMMBAlarma24.TabStop = False
        '
        'picMMBAlarma19
        '
        Me.picMMBAlarma19.Image = CType(resources.GetObject("picMMBAlarma19.Image"), System.Drawing.Image)
        Me.picMMBAlarma19.Location = New System.Drawing.Point(18, 289)
        Me.picMMBAlarma19.Name = "picMMBAlarma19"
        Me.picMMBAlarma19.Size = New System.Drawing.Size(16, 16)
        Me.picMMBAlarma19.TabIndex = 51
        Me.picMMBAlarma19.TabStop = False
        '
        'lblMMBAlarma22
        '
        Me.lblMMBAlarma22.AutoSize = True
        Me.lblMMBAlarma22.Location = New System.Drawing.Point(40, 370)
        Me.lblMMBAlarma22.Name = "lblMMBAlarma22"
        Me.lblMMBAlarma22.Size = New System.Drawing.Size(26, 13)
        Me.lblMMBAlarma22.TabIndex = 50
        Me.lblMMBAlarma22.Text = "E14"
        '
        'picMMBAlarma9
        '
        Me.picMMBAlarma9.Image = CType(resources.GetObject("picMMBAlarma9.Image"), System.Drawing.Image)
        Me.picMMBAlarma9.Location = New System.Drawing.Point(18, 19)
        Me.picMMBAlarma9.Name = "picMMBAlarma9"
        Me.picMMBAlarma9.Size = New System.Drawing.Size(16, 16)
        Me.picMMBAlarma9.TabIndex = 32
        Me.picMMBAlarma9.TabStop = False
        '
        'lblMMBAlarma21
        '
        Me.lblMMBAlarma21.AutoSize = True
        Me.lblMMBAlarma21.Location = New System.Drawing.Point(40, 343)
        Me.lblMMBAlarma21.Name = "lblMMBAlarma21"
        Me.lblMMBAlarma21.Size = New System.Drawing.Size(26, 13)
        Me.lblMMBAlarma21.TabIndex = 49
        Me.lblMMBAlarma21.Text = "E13"
        '
        'picMMBAlarma10
        '
        Me.picMMBAlarma10.Image = CType(resources.GetObject("picMMBAlarma10.Image"), System.Drawing.Image)
        Me.picMMBAlarma10.Location = New System.Drawing.Point(18, 46)
        Me.picMMBAlarma10.Name = "picMMBAlarma10"
        Me.picMMBAlarma10.Size = New System.Drawing.Size(16, 16)
        Me.picMMBAlarma10.TabIndex = 33
        Me.picMMBAlarma10.TabStop = False
        '
        'lblMMBAlarma20
        '
        Me.lblMMBAlarma20.AutoSize = True
        Me.lblMMBAlarma20.Location = New System.Drawing.Point(40, 316)
        Me.lblMMBAlarma20.Name = "lblMMBAlarma20"
        Me.lblMMBAlarma20.Size = New System.Drawing.Size(26, 13)
        Me.lblMMBAlarma20.TabIndex = 48
        Me.lblMMBAlarma20.Text = "E12"
        '
        'picMMBAlarma11
        '
        Me.picMMBAlarma11.Image = CType(resources.GetObject("picMMBAlarma11.Image"), System.Drawing.Image)
        Me.picMMBAlarma11.Location = New System.Drawing.Point(18, 73)
        Me.picMMBAlarma11.Name = "picMMBAlarma11"
        Me.picMMBAlarma11.Size = New System.Drawing.Size(16, 16)
        Me.picMMBAlarma11.TabIndex = 34
        Me.picMMBAlarma11.TabStop = False
        '
        'picMMBAlarma18
        '
        Me.picMMBAlarma18.Image = CType(resources.GetObject("picMMBAlarma18.Image"), System.Drawing.Image)
        Me.picMMBAlarma18.Location = New System.Drawing.Point(18, 262)
        Me.picMMBAlarma18.Name = "picMMBAlarma18"
        Me.picMMBAlarma18.Size = New System.Drawing.Size(16, 16)
        Me.picMMBAlarma18.TabIndex = 47
        Me.picMMBAlarma18.TabStop = False
        '
        'picMMBAlarma12
        '
        Me.picMMBAlarma12.Image = CType(resources.GetObject("picMMBAlarma12.Image"), System.Drawing.Image)
        Me.picMMBAlarma12.Location = New System.Drawing.Point(18, 100)
        Me.picMMBAlarma12.Name = "picMMBAlarma12"
        Me.picMMBAlarma12.Size = New System.Drawing.Size(16, 16)
        Me.picMMBAlarma12.TabIndex = 35
        Me.picMMBAlarma12.TabStop = False
        '
        'picMMBAlarma17
        '
        Me.picMMBAlarma17.Image = CType(resources.GetObject("picMMBAlarma17.Image"), System.Drawing.Image)
        Me.picMMBAlarma17.Location = New System.Drawing.Point(18, 235)
        Me.picMMBAlarma17.Name = "picMMBAlarma17"
        Me.picMMBAlarma17.Size = New System.Drawing.Size(16, 16)
        Me.picMMBAlarma17.TabIndex = 46
        Me.picMMBAlarma17.TabStop = False
        '
        'lblMMBAlarma14
        '
        Me.lblMMBAlarma14.AutoSize = True
        Me.lblMMBAlarma14.Location = New System.Drawing.Point(40, 154)
        Me.lblMMBAlarma14.Name = "lblMMBAlarma14"
        Me.lblMMBAlarma14.Size = New System.Drawing.Size(20, 13)
        Me.lblMMBAlarma14.TabIndex = 36
        Me.lblMMBAlarma14.Text = "E6"
        '
        'picMMBAlarma16
        '
        Me.picMMBAlarma16.Image = CType(resources.GetObject("picMMBAlarma16.Image"), System.Drawing.Image)
        Me.picMMBAlarma16.Location = New System.Drawing.Point(18, 208)
        Me.picMMBAlarma16.Name = "picMMBAlarma16"
        Me.picMMBAlarma16.Size = New System.Drawing.Size(16, 16)
        Me.picMMBAlarma16.TabIndex = 45
        Me.picMMBAlarma16.TabStop = False
        '
        'lblMMBAlarma15
        '
        Me.lblMMBAlarma15.AutoSize = True
        Me.lblMMBAlarma15.Location = New System.Drawing.Point(40, 181)
        Me.lblMMBAlarma15.Name = "lblMMBAlarma15"
        Me.lblMMBAlarma15.Size = New System.Drawing.Size(20, 13)
        Me.lblMMBAlarma15.TabIndex = 37
        Me.lblMMBAlarma15.Text = "E7"
        '
        'picMMBAlarma15
        '
        Me.picMMBAlarma15.Image = CType(resources.GetObject("picMMBAlarma15.Image"), System.Drawing.Image)
        Me.picMMBAlarma15.Location = New System.Drawing.Point(18, 181)
        Me.picMMBAlarma15.Name = "picMMBAlarma15"
        Me.picMMBAlarma15.Size = New System.Drawing.Size(16, 16)
        Me.picMMBAlarma15.TabIndex = 44
        Me.picMMBAlarma15.TabStop = False
        '
        'lblMMBAlarma16
        '
        Me.lblMMBAlarma16.AutoSize = True
        Me.lblMMBAlarma16.Location = New System.Drawing.Point(40, 208)
        Me.lblMMBAlarma16.Name = "lblMMBAlarma16"
        Me.lblMMBAlarma16.Size = New System.Drawing.Size(20, 13)
        Me.lblMMBAlarma16.TabIndex = 38
        Me.lblMMBAlarma16.Text = "E8"
        '
        'picMMBAlarma14
        '
        Me.picMMBAlarma14.Image = CType(resources.GetObject("picMMBAlarma14.Image"), System.Drawing.Image)
        Me.picMMBAlarma14.Location = New System.Drawing.Point(18, 154)
        Me.picMMBAlarma14.Name = "picMMBAlarma14"
        Me.picMMBAlarma14.Size = New System.Drawing.Size(16, 16)
        Me.picMMBAlarma14.TabIndex = 43
        Me.picMMBAlarma14.TabStop = False
        '
        'lblMMBAlarma17
        '
        Me.lblMMBAlarma17.AutoSize = True
        Me.lblMMBAlarma17.Location = New System.Drawing.Point(40, 235)
        Me.lblMMBAlarma17.Name = "lblMMBAlarma17"
        Me.lblMMBAlarma17.Size = New System.Drawing.Size(20, 13)
        Me.lblMMBAlarma17.TabIndex = 39
        Me.lblMMBAlarma17.Text = "E9"
        '
        'picMMBAlarma13
        '
        Me.picMMBAlarma13.Image = CType(resources.GetObject("picMMBAlarma13.Image"), System.Drawing.Image)
        Me.picMMBAlarma13.Location = New System.Drawing.Point(18, 127)
        Me.picMMBAlarma13.Name = "picMMBAlarma13"
        Me.picMMBAlarma13.Size = New System.Drawing.Size(16, 16)
        Me.picMMBAlarma13.TabIndex = 42
        Me.picMMBAlarma13.TabStop = False
        '
        'lblMMBAlarma18
        '
        Me.lblMMBAlarma18.AutoSize = True
        Me.lblMMBAlarma18.Location = New System.Drawing.Point(40, 262)
        Me.lblMMBAlarma18.Name = "lblMMBAlarma18"
        Me.lblMMBAlarma18.Size = New System.Drawing.Size(26, 13)
        Me.lblMMBAlarma18.TabIndex = 40
        Me.lblMMBAlarma18.Text = "E10"
        '
        'lblMMBAlarma19
        '
        Me.lblMMBAlarma19.AutoSize = True
        Me.lblMMBAlarma19.Location = New System.Drawing.Point(40, 289)
        Me.lblMMBAlarma19.Name = "lblMMBAlarma19"
        Me.lblMMBAlarma19.Size = New System.Drawing.Size(26, 13)
        Me.lblMMBAlarma19.TabIndex = 41
        Me.lblMMBAlarma19.Text = "E11"
        '
        'btnMMBEstadoBalizaAnt
        '
        Me.btnMMBEstadoBalizaAnt.Location = New System.Drawing.Point(519, 487)
        Me.btnMMBEstadoBalizaAnt.Name = "btnMMBEstadoBalizaAnt"
        Me.btnMMBEstadoBalizaAnt.Size = New System.Drawing.Size(45, 28)
        Me.btnMMBEstadoBalizaAnt.TabIndex = 3
        Me.btnMMBEstadoBalizaAnt.Text = "<<"
        Me.btnMMBEstadoBalizaAnt.UseVisualStyleBackColor = True
        Me.btnMMBEstadoBalizaAnt.Visible = False
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.lblmmbEstado6)
        Me.GroupBox21.Controls.Add(Me.lblmmbEstado7)
        Me.GroupBox21.Controls.Add(Me.lblmmbEstado1)
        Me.GroupBox21.Controls.Add(Me.lblmmbEstado8)
        Me.GroupBox21.Controls.Add(Me.lblmmbEstado2)
        Me.GroupBox21.Controls.Add(Me.picMMBEstado6)
        Me.GroupBox21.Controls.Add(Me.lblmmbEstado3)
        Me.GroupBox21.Controls.Add(Me.picMMBEstado7)
        Me.GroupBox21.Controls.Add(Me.picMMBEstado1)
        Me.GroupBox21.Controls.Add(Me.picMMBEstado8)
        Me.GroupBox21.Controls.Add(Me.picMMBEstado2)
        Me.GroupBox21.Controls.Add(Me.picMMBEstado3)
        Me.GroupBox21.Controls.Add(Me.lblmmbEstado10)
        Me.GroupBox21.Controls.Add(Me.lblmmbEstado9)
        Me.GroupBox21.Controls.Add(Me.picMMBEstado11)
        Me.GroupBox21.Controls.Add(Me.picMMBEstado5)
        Me.GroupBox21.Controls.Add(Me.picMMBEstado10)
        Me.GroupBox21.Controls.Add(Me.lblmmbEstado4)
        Me.GroupBox21.Controls.Add(Me.picMMBEstado9)
        Me.GroupBox21.Controls.Add(Me.lblmmbEstado11)
        Me.GroupBox21.Controls.Add(Me.lblmmbEstado5)
        Me.GroupBox21.Controls.Add(Me.picMMBEstado4)
        Me.GroupBox21.Location = New System.Drawing.Point(269, 7)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(232, 255)
        Me.GroupBox21.TabIndex = 47
        Me.GroupBox21.TabStop = False
        Me.GroupBox21.Text = "   Estado Salida   "
        '
        'lblmmbEstado6
        '
        Me.lblmmbEstado6.AutoSize = True
        Me.lblmmbEstado6.Location = New System.Drawing.Point(34, 104)
        Me.lblmmbEstado6.Name = "lblmmbEstado6"
        Me.lblmmbEstado6.Size = New System.Drawing.Size(20, 13)
        Me.lblmmbEstado6.TabIndex = 21
        Me.lblmmbEstado6.Text = "S5"
        '
        'lblmmbEstado7
        '
        Me.lblmmbEstado7.AutoSize = True
        Me.lblmmbEstado7.Location = New System.Drawing.Point(34, 125)
        Me.lblmmbEstado7.Name = "lblmmbEstado7"
        Me.lblmmbEstado7.Size = New System.Drawing.Size(20, 13)
        Me.lblmmbEstado7.TabIndex = 22
        Me.lblmmbEstado7.Text = "S6"
        '
        'lblmmbEstado1
        '
        Me.lblmmbEstado1.AutoSize = True
        Me.lblmmbEstado1.Location = New System.Drawing.Point(34, 20)
        Me.lblmmbEstado1.Name = "lblmmbEstado1"
        Me.lblmmbEstado1.Size = New System.Drawing.Size(20, 13)
        Me.lblmmbEstado1.TabIndex = 21
        Me.lblmmbEstado1.Text = "S1"
        '
        'lblmmbEstado8
        '
        Me.lblmmbEstado8.AutoSize = True
        Me.lblmmbEstado8.Location = New System.Drawing.Point(34, 146)
        Me.lblmmbEstado8.Name = "lblmmbEstado8"
        Me.lblmmbEstado8.Size = New System.Drawing.Size(20, 13)
        Me.lblmmbEstado8.TabIndex = 23
        Me.lblmmbEstado8.Text = "S7"
        '
        'lblmmbEstado2
        '
        Me.lblmmbEstado2.AutoSize = True
        Me.lblmmbEstado2.Location = New System.Drawing.Point(34, 41)
        Me.lblmmbEstado2.Name = "lblmmbEstado2"
        Me.lblmmbEstado2.Size = New System.Drawing.Size(20, 13)
        Me.lblmmbEstado2.TabIndex = 22
        Me.lblmmbEstado2.Text = "S2"
        '
        'picMMBEstado6
        '
        Me.picMMBEstado6.Image = CType(resources.GetObject("picMMBEstado6.Image"), System.Drawing.Image)
        Me.picMMBEstado6.Location = New System.Drawing.Point(8, 103)
        Me.picMMBEstado6.Name = "picMMBEstado6"
        Me.picMMBEstado6.Size = New System.Drawing.Size(16, 16)
        Me.picMMBEstado6.TabIndex = 37
        Me.picMMBEstado6.TabStop = False
        '
        'lblmmbEstado3
        '
        Me.lblmmbEstado3.AutoSize = True
        Me.lblmmbEstado3.Location = New System.Drawing.Point(34, 62)
        Me.lblmmbEstado3.Name = "lblmmbEstado3"
        Me.lblmmbEstado3.Size = New System.Drawing.Size(20, 13)
        Me.lblmmbEstado3.TabIndex = 23
        Me.lblmmbEstado3.Text = "S3"
        '
        'picMMBEstado7
        '
        Me.picMMBEstado7.Image = CType(resources.GetObject("picMMBEstado7.Image"), System.Drawing.Image)
        Me.picMMBEstado7.Location = New System.Drawing.Point(8, 124)
        Me.picMMBEstado7.Name = "picMMBEstado7"
        Me.picMMBEstado7.Size = New System.Drawing.Size(16, 16)
        Me.picMMBEstado7.TabIndex = 38
        Me.picMMBEstado7.TabStop = False
        '
        'picMMBEstado1
        '
        Me.picMMBEstado1.Image = CType(resources.GetObject("picMMBEstado1.Image"), System.Drawing.Image)
        Me.picMMBEstado1.Location = New System.Drawing.Point(8, 19)
        Me.picMMBEstado1.Name = "picMMBEstado1"
        Me.picMMBEstado1.Size = New System.Drawing.Size(16, 16)
        Me.picMMBEstado1.TabIndex = 37
        Me.picMMBEstado1.TabStop = False
        '
        'picMMBEstado8
        '
        Me.picMMBEstado8.Image = CType(resources.GetObject("picMMBEstado8.Image"), System.Drawing.Image)
        Me.picMMBEstado8.Location = New System.Drawing.Point(8, 145)
        Me.picMMBEstado8.Name = "picMMBEstado8"
        Me.picMMBEstado8.Size = New System.Drawing.Size(16, 16)
        Me.picMMBEstado8.TabIndex = 39
        Me.picMMBEstado8.TabStop = False
        '
        'picMMBEstado2
        '
        Me.picMMBEstado2.Image = CType(resources.GetObject("picMMBEstado2.Image"), System.Drawing.Image)
        Me.picMMBEstado2.Location = New System.Drawing.Point(8, 40)
        Me.picMMBEstado2.Name = "picMMBEstado2"
        Me.picMMBEstado2.Size = New System.Drawing.Size(16, 16)
        Me.picMMBEstado2.TabIndex = 38
        Me.picMMBEstado2.TabStop = False
        '
        'picMMBEstado3
        '
        Me.picMMBEstado3.Image = CType(resources.GetObject("picMMBEstado3.Image"), System.Drawing.Image)
        Me.picMMBEstado3.Location = New System.Drawing.Point(8, 61)
        Me.picMMBEstado3.Name = "picMMBEstado3"
        Me.picMMBEstado3.Size = New System.Drawing.Size(16, 16)
        Me.picMMBEstado3.TabIndex = 39
        Me.picMMBEstado3.TabStop = False
        '
        'lblmmbEstado10
        '
        Me.lblmmbEstado10.AutoSize = True
        Me.lblmmbEstado10.Location = New System.Drawing.Point(34, 188)
        Me.lblmmbEstado10.Name = "lblmmbEstado10"
        Me.lblmmbEstado10.Size = New System.Drawing.Size(20, 13)
        Me.lblmmbEstado10.TabIndex = 40
        Me.lblmmbEstado10.Text = "S9"
        '
        'lblmmbEstado9
        '
        Me.lblmmbEstado9.AutoSize = True
        Me.lblmmbEstado9.Location = New System.Drawing.Point(34, 167)
        Me.lblmmbEstado9.Name = "lblmmbEstado9"
        Me.lblmmbEstado9.Size = New System.Drawing.Size(20, 13)
        Me.lblmmbEstado9.TabIndex = 40
        Me.lblmmbEstado9.Text = "S8"
        '
        'picMMBEstado11
        '
        Me.picMMBEstado11.Image = CType(resources.GetObject("picMMBEstado11.Image"), System.Drawing.Image)
        Me.picMMBEstado11.Location = New System.Drawing.Point(7, 228)
        Me.picMMBEstado11.Name = "picMMBEstado11"
        Me.picMMBEstado11.Size = New System.Drawing.Size(16, 16)
        Me.picMMBEstado11.TabIndex = 43
        Me.picMMBEstado11.TabStop = False
        '
        'picMMBEstado5
        '
        Me.picMMBEstado5.Image = CType(resources.GetObject("picMMBEstado5.Image"), System.Drawing.Image)
        Me.picMMBEstado5.Location = New System.Drawing.Point(7, 208)
        Me.picMMBEstado5.Name = "picMMBEstado5"
        Me.picMMBEstado5.Size = New System.Drawing.Size(16, 16)
        Me.picMMBEstado5.TabIndex = 43
        Me.picMMBEstado5.TabStop = False
        '
        'picMMBEstado10
        '
        Me.picMMBEstado10.Image = CType(resources.GetObject("picMMBEstado10.Image"), System.Drawing.Image)
        Me.picMMBEstado10.Location = New System.Drawing.Point(8, 187)
        Me.picMMBEstado10.Name = "picMMBEstado10"
        Me.picMMBEstado10.Size = New System.Drawing.Size(16, 16)
        Me.picMMBEstado10.TabIndex = 41
        Me.picMMBEstado10.TabStop = False
        '
        'lblmmbEstado4
        '
        Me.lblmmbEstado4.AutoSize = True
        Me.lblmmbEstado4.Location = New System.Drawing.Point(34, 83)
        Me.lblmmbEstado4.Name = "lblmmbEstado4"
        Me.lblmmbEstado4.Size = New System.Drawing.Size(20, 13)
        Me.lblmmbEstado4.TabIndex = 40
        Me.lblmmbEstado4.Text = "S4"
        '
        'picMMBEstado9
        '
        Me.picMMBEstado9.Image = CType(resources.GetObject("picMMBEstado9.Image"), System.Drawing.Image)
        Me.picMMBEstado9.Location = New System.Drawing.Point(8, 166)
        Me.picMMBEstado9.Name = "picMMBEstado9"
        Me.picMMBEstado9.Size = New System.Drawing.Size(16, 16)
        Me.picMMBEstado9.TabIndex = 41
        Me.picMMBEstado9.TabStop = False
        '
        'lblmmbEstado11
        '
        Me.lblmmbEstado11.AutoSize = True
        Me.lblmmbEstado11.Location = New System.Drawing.Point(33, 229)
        Me.lblmmbEstado11.Name = "lblmmbEstado11"
        Me.lblmmbEstado11.Size = New System.Drawing.Size(75, 13)
        Me.lblmmbEstado11.TabIndex = 42
        Me.lblmmbEstado11.Text = "Estado Noche"
        '
        'lblmmbEstado5
        '
        Me.lblmmbEstado5.AutoSize = True
        Me.lblmmbEstado5.Location = New System.Drawing.Point(33, 209)
        Me.lblmmbEstado5.Name = "lblmmbEstado5"
        Me.lblmmbEstado5.Size = New System.Drawing.Size(117, 13)
        Me.lblmmbEstado5.TabIndex = 42
        Me.lblmmbEstado5.Text = "Estado Salida Potencia"
        '
        'picMMBEstado4
        '
        Me.picMMBEstado4.Image = CType(resources.GetObject("picMMBEstado4.Image"), System.Drawing.Image)
        Me.picMMBEstado4.Location = New System.Drawing.Point(8, 82)
        Me.picMMBEstado4.Name = "picMMBEstado4"
        Me.picMMBEstado4.Size = New System.Drawing.Size(16, 16)
        Me.picMMBEstado4.TabIndex = 41
        Me.picMMBEstado4.TabStop = False
        '
        'txtMMBEstadoNombre
        '
        Me.txtMMBEstadoNombre.Location = New System.Drawing.Point(48, 13)
        Me.txtMMBEstadoNombre.Name = "txtMMBEstadoNombre"
        Me.txtMMBEstadoNombre.Size = New System.Drawing.Size(154, 20)
        Me.txtMMBEstadoNombre.TabIndex = 4
        '
        'txtMMBEstadoLongitud
        '
        Me.txtMMBEstadoLongitud.Location = New System.Drawing.Point(195, 72)
        Me.txtMMBEstadoLongitud.Name = "txtMMBEstadoLongitud"
        Me.txtMMBEstadoLongitud.ReadOnly = True
        Me.txtMMBEstadoLongitud.Size = New System.Drawing.Size(66, 20)
        Me.txtMMBEstadoLongitud.TabIndex = 41
        '
        'btnmmbEstadoInterrogacion
        '
        Me.btnmmbEstadoInterrogacion.Location = New System.Drawing.Point(851, 652)
        Me.btnmmbEstadoInterrogacion.Name = "btnmmbEstadoInterrogacion"
        Me.btnmmbEstadoInterrogacion.Size = New System.Drawing.Size(142, 28)
        Me.btnmmbEstadoInterrogacion.TabIndex = 5
        Me.btnmmbEstadoInterrogacion.Text = "Interrogación masiva"
        Me.btnmmbEstadoInterrogacion.UseVisualStyleBackColor = True
        '
        'chkmmbEstadoConexionRS232
        '
        Me.chkmmbEstadoConexionRS232.AutoSize = True
        Me.chkmmbEstadoConexionRS232.Location = New System.Drawing.Point(849, 538)
        Me.chkmmbEstadoConexionRS232.Name = "chkmmbEstadoConexionRS232"
        Me.chkmmbEstadoConexionRS232.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkmmbEstadoConexionRS232.Size = New System.Drawing.Size(141, 17)
        Me.chkmmbEstadoConexionRS232.TabIndex = 40
        Me.chkmmbEstadoConexionRS232.Text = "Conexión directa RS232"
        Me.chkmmbEstadoConexionRS232.UseVisualStyleBackColor = True
        '
        'cmbMMBEstadoRegistroBalizas
        '
        Me.cmbMMBEstadoRegistroBalizas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMMBEstadoRegistroBalizas.FormattingEnabled = True
        Me.cmbMMBEstadoRegistroBalizas.Location = New System.Drawing.Point(108, 543)
        Me.cmbMMBEstadoRegistroBalizas.Name = "cmbMMBEstadoRegistroBalizas"
        Me.cmbMMBEstadoRegistroBalizas.Size = New System.Drawing.Size(153, 21)
        Me.cmbMMBEstadoRegistroBalizas.TabIndex = 6
        '
        'chkmmbEstadoActualizacionAuto
        '
        Me.chkmmbEstadoActualizacionAuto.AutoSize = True
        Me.chkmmbEstadoActualizacionAuto.Location = New System.Drawing.Point(846, 561)
        Me.chkmmbEstadoActualizacionAuto.Name = "chkmmbEstadoActualizacionAuto"
        Me.chkmmbEstadoActualizacionAuto.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkmmbEstadoActualizacionAuto.Size = New System.Drawing.Size(144, 17)
        Me.chkmmbEstadoActualizacionAuto.TabIndex = 40
        Me.chkmmbEstadoActualizacionAuto.Text = "Actualización automática"
        Me.chkmmbEstadoActualizacionAuto.UseVisualStyleBackColor = True
        '
        'Label214
        '
        Me.Label214.AutoSize = True
        Me.Label214.Location = New System.Drawing.Point(7, 44)
        Me.Label214.Name = "Label214"
    End Sub


End Class
