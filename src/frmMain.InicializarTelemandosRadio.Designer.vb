Partial Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Código generado por el Diseñador de Windows Forms "

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart21()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim DataGridViewCellStyle97 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle98 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle99 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle100 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle101 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle102 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle103 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle104 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle105 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle106 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle107 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle108 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle109 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle110 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle111 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle112 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle113 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle114 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle115 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle116 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle97.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle97.BackColor = System.Drawing.Color.LightCyan
        DataGridViewCellStyle97.ForeColor = System.Drawing.Color.Black
        Me.dgvMemoriaRadio.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle97
        Me.dgvMemoriaRadio.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvMemoriaRadio.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dgvMemoriaRadio.BackgroundColor = System.Drawing.SystemColors.InactiveCaption
        DataGridViewCellStyle98.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle98.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle98.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle98.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle98.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle98.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle98.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvMemoriaRadio.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle98
        Me.dgvMemoriaRadio.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColBase, Me.col_00, Me.Col01, Me.Col02, Me.Col03, Me.Col04, Me.Col05, Me.Col06, Me.Col07, Me.Col08, Me.Col09, Me.ColA, Me.ColB, Me.ColC, Me.ColD, Me.ColE, Me.ColF})
        DataGridViewCellStyle99.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle99.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle99.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle99.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle99.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle99.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle99.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvMemoriaRadio.DefaultCellStyle = DataGridViewCellStyle99
        Me.dgvMemoriaRadio.Location = New System.Drawing.Point(6, 9)
        Me.dgvMemoriaRadio.MultiSelect = False
        Me.dgvMemoriaRadio.Name = "dgvMemoriaRadio"
        DataGridViewCellStyle100.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle100.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle100.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle100.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle100.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle100.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle100.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvMemoriaRadio.RowHeadersDefaultCellStyle = DataGridViewCellStyle100
        Me.dgvMemoriaRadio.RowHeadersVisible = False
        DataGridViewCellStyle101.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.dgvMemoriaRadio.RowsDefaultCellStyle = DataGridViewCellStyle101
        Me.dgvMemoriaRadio.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.dgvMemoriaRadio.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgvMemoriaRadio.Size = New System.Drawing.Size(552, 162)
        Me.dgvMemoriaRadio.TabIndex = 4
        '
        'ColBase
        '
        Me.ColBase.HeaderText = "_"
        Me.ColBase.Name = "ColBase"
        Me.ColBase.Width = 38
        '
        'col_00
        '
        Me.col_00.HeaderText = "00"
        Me.col_00.Name = "col_00"
        Me.col_00.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.col_00.Width = 25
        '
        'Col01
        '
        Me.Col01.HeaderText = "01"
        Me.Col01.Name = "Col01"
        Me.Col01.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Col01.Width = 25
        '
        'Col02
        '
        Me.Col02.HeaderText = "02"
        Me.Col02.Name = "Col02"
        Me.Col02.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Col02.Width = 25
        '
        'Col03
        '
        Me.Col03.HeaderText = "03"
        Me.Col03.Name = "Col03"
        Me.Col03.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Col03.Width = 25
        '
        'Col04
        '
        Me.Col04.HeaderText = "04"
        Me.Col04.Name = "Col04"
        Me.Col04.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Col04.Width = 25
        '
        'Col05
        '
        Me.Col05.HeaderText = "05"
        Me.Col05.Name = "Col05"
        Me.Col05.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Col05.Width = 25
        '
        'Col06
        '
        Me.Col06.HeaderText = "06"
        Me.Col06.Name = "Col06"
        Me.Col06.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Col06.Width = 25
        '
        'Col07
        '
        Me.Col07.HeaderText = "07"
        Me.Col07.Name = "Col07"
        Me.Col07.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Col07.Width = 25
        '
        'Col08
        '
        Me.Col08.HeaderText = "08"
        Me.Col08.Name = "Col08"
        Me.Col08.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Col08.Width = 25
        '
        'Col09
        '
        Me.Col09.HeaderText = "09"
        Me.Col09.Name = "Col09"
        Me.Col09.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Col09.Width = 25
        '
        'ColA
        '
        Me.ColA.HeaderText = "0A"
        Me.ColA.Name = "ColA"
        Me.ColA.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColA.Width = 26
        '
        'ColB
        '
        Me.ColB.HeaderText = "0B"
        Me.ColB.Name = "ColB"
        Me.ColB.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColB.Width = 26
        '
        'ColC
        '
        Me.ColC.HeaderText = "0C"
        Me.ColC.Name = "ColC"
        Me.ColC.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColC.Width = 26
        '
        'ColD
        '
        Me.ColD.HeaderText = "0D"
        Me.ColD.Name = "ColD"
        Me.ColD.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColD.Width = 27
        '
        'ColE
        '
        Me.ColE.HeaderText = "0E"
        Me.ColE.Name = "ColE"
        Me.ColE.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColE.Width = 26
        '
        'ColF
        '
        Me.ColF.HeaderText = "0F"
        Me.ColF.Name = "ColF"
        Me.ColF.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColF.Width = 25
        '
        'btnEscribirMemoriaRadio
        '
        Me.btnEscribirMemoriaRadio.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnEscribirMemoriaRadio.Location = New System.Drawing.Point(236, 177)
        Me.btnEscribirMemoriaRadio.Name = "btnEscribirMemoriaRadio"
        Me.btnEscribirMemoriaRadio.Size = New System.Drawing.Size(137, 28)
        Me.btnEscribirMemoriaRadio.TabIndex = 5
        Me.btnEscribirMemoriaRadio.Text = "Escribir Radio ER"
        Me.btnEscribirMemoriaRadio.UseVisualStyleBackColor = True
        '
        'chkConexionDirectaMemoriaRadio
        '
        Me.chkConexionDirectaMemoriaRadio.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkConexionDirectaMemoriaRadio.Location = New System.Drawing.Point(6, 181)
        Me.chkConexionDirectaMemoriaRadio.Name = "chkConexionDirectaMemoriaRadio"
        Me.chkConexionDirectaMemoriaRadio.Size = New System.Drawing.Size(154, 20)
        Me.chkConexionDirectaMemoriaRadio.TabIndex = 121
        Me.chkConexionDirectaMemoriaRadio.Text = "Conexión directa RS-232"
        Me.chkConexionDirectaMemoriaRadio.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.chkConexionDirectaMemoriaRadio.UseVisualStyleBackColor = True
        '
        'btnLeerMemoriaRadio
        '
        Me.btnLeerMemoriaRadio.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnLeerMemoriaRadio.Location = New System.Drawing.Point(379, 177)
        Me.btnLeerMemoriaRadio.Name = "btnLeerMemoriaRadio"
        Me.btnLeerMemoriaRadio.Size = New System.Drawing.Size(144, 28)
        Me.btnLeerMemoriaRadio.TabIndex = 5
        Me.btnLeerMemoriaRadio.Text = "Leer Radio ER"
        Me.btnLeerMemoriaRadio.UseVisualStyleBackColor = True
        '
        'TabPage58
        '
        Me.TabPage58.Controls.Add(Me.btnConfirmarCalibracionRadio)
        Me.TabPage58.Controls.Add(Me.dgvCalibracionRadio)
        Me.TabPage58.Controls.Add(Me.btnEscribirCalibracionRadio)
        Me.TabPage58.Controls.Add(Me.chkConexionDirectaCalibracionRadio)
        Me.TabPage58.Controls.Add(Me.btnLeerCalibracionRadio)
        Me.TabPage58.Location = New System.Drawing.Point(4, 22)
        Me.TabPage58.Name = "TabPage58"
        Me.TabPage58.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage58.Size = New System.Drawing.Size(563, 212)
        Me.TabPage58.TabIndex = 1
        Me.TabPage58.Text = "Calibración radio ER"
        Me.TabPage58.UseVisualStyleBackColor = True
        '
        'btnConfirmarCalibracionRadio
        '
        Me.btnConfirmarCalibracionRadio.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnConfirmarCalibracionRadio.Enabled = False
        Me.btnConfirmarCalibracionRadio.Location = New System.Drawing.Point(150, 177)
        Me.btnConfirmarCalibracionRadio.Name = "btnConfirmarCalibracionRadio"
        Me.btnConfirmarCalibracionRadio.Size = New System.Drawing.Size(75, 28)
        Me.btnConfirmarCalibracionRadio.TabIndex = 126
        Me.btnConfirmarCalibracionRadio.Text = "Confirmar"
        Me.btnConfirmarCalibracionRadio.UseVisualStyleBackColor = True
        '
        'dgvCalibracionRadio
        '
        Me.dgvCalibracionRadio.AllowUserToAddRows = False
        Me.dgvCalibracionRadio.AllowUserToDeleteRows = False
        Me.dgvCalibracionRadio.AllowUserToResizeColumns = False
        Me.dgvCalibracionRadio.AllowUserToResizeRows = False
        DataGridViewCellStyle102.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle102.BackColor = System.Drawing.Color.LightCyan
        DataGridViewCellStyle102.ForeColor = System.Drawing.Color.Black
        Me.dgvCalibracionRadio.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle102
        Me.dgvCalibracionRadio.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvCalibracionRadio.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dgvCalibracionRadio.BackgroundColor = System.Drawing.SystemColors.InactiveCaption
        DataGridViewCellStyle103.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle103.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle103.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle103.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle103.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle103.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle103.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvCalibracionRadio.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle103
        Me.dgvCalibracionRadio.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8, Me.DataGridViewTextBoxColumn9, Me.DataGridViewTextBoxColumn10, Me.DataGridViewTextBoxColumn11, Me.DataGridViewTextBoxColumn12, Me.DataGridViewTextBoxColumn13, Me.DataGridViewTextBoxColumn14, Me.DataGridViewTextBoxColumn15, Me.DataGridViewTextBoxColumn16, Me.DataGridViewTextBoxColumn17, Me.DataGridViewTextBoxColumn18, Me.DataGridViewTextBoxColumn19})
        DataGridViewCellStyle104.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle104.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle104.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle104.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle104.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle104.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle104.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvCalibracionRadio.DefaultCellStyle = DataGridViewCellStyle104
        Me.dgvCalibracionRadio.Location = New System.Drawing.Point(6, 9)
        Me.dgvCalibracionRadio.MultiSelect = False
        Me.dgvCalibracionRadio.Name = "dgvCalibracionRadio"
        DataGridViewCellStyle105.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle105.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle105.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle105.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle105.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle105.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle105.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvCalibracionRadio.RowHeadersDefaultCellStyle = DataGridViewCellStyle105
        Me.dgvCalibracionRadio.RowHeadersVisible = False
        DataGridViewCellStyle106.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.dgvCalibracionRadio.RowsDefaultCellStyle = DataGridViewCellStyle106
        Me.dgvCalibracionRadio.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.dgvCalibracionRadio.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgvCalibracionRadio.Size = New System.Drawing.Size(552, 162)
        Me.dgvCalibracionRadio.TabIndex = 122
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "_"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 38
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "00"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn4.Width = 25
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "01"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn5.Width = 25
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "02"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn6.Width = 25
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "03"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn7.Width = 25
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "04"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn8.Width = 25
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "05"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn9.Width = 25
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "06"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn10.Width = 25
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "07"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn11.Width = 25
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "08"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn12.Width = 25
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.HeaderText = "09"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn13.Width = 25
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.HeaderText = "0A"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn14.Width = 26
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.HeaderText = "0B"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn15.Width = 26
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.HeaderText = "0C"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn16.Width = 26
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.HeaderText = "0D"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn17.Width = 27
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.HeaderText = "0E"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn18.Width = 26
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.HeaderText = "0F"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn19.Width = 25
        '
        'btnEscribirCalibracionRadio
        '
        Me.btnEscribirCalibracionRadio.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnEscribirCalibracionRadio.Location = New System.Drawing.Point(236, 177)
        Me.btnEscribirCalibracionRadio.Name = "btnEscribirCalibracionRadio"
        Me.btnEscribirCalibracionRadio.Size = New System.Drawing.Size(137, 28)
        Me.btnEscribirCalibracionRadio.TabIndex = 124
        Me.btnEscribirCalibracionRadio.Text = "Escribir Cal. Radio ER"
        Me.btnEscribirCalibracionRadio.UseVisualStyleBackColor = True
        '
        'chkConexionDirectaCalibracionRadio
        '
        Me.chkConexionDirectaCalibracionRadio.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkConexionDirectaCalibracionRadio.Location = New System.Drawing.Point(6, 181)
        Me.chkConexionDirectaCalibracionRadio.Name = "chkConexionDirectaCalibracionRadio"
        Me.chkConexionDirectaCalibracionRadio.Size = New System.Drawing.Size(154, 20)
        Me.chkConexionDirectaCalibracionRadio.TabIndex = 125
        Me.chkConexionDirectaCalibracionRadio.Text = "Conexión directa RS-232"
        Me.chkConexionDirectaCalibracionRadio.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.chkConexionDirectaCalibracionRadio.UseVisualStyleBackColor = True
        '
        'btnLeerCalibracionRadio
        '
        Me.btnLeerCalibracionRadio.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnLeerCalibracionRadio.Location = New System.Drawing.Point(379, 177)
        Me.btnLeerCalibracionRadio.Name = "btnLeerCalibracionRadio"
        Me.btnLeerCalibracionRadio.Size = New System.Drawing.Size(144, 28)
        Me.btnLeerCalibracionRadio.TabIndex = 123
        Me.btnLeerCalibracionRadio.Text = "Leer Cal. Radio ER"
        Me.btnLeerCalibracionRadio.UseVisualStyleBackColor = True
        '
        'TabPage59
        '
        Me.TabPage59.Controls.Add(Me.btnConfirmarConfiguracionRadioCoordinador)
        Me.TabPage59.Controls.Add(Me.dgvMemoriaRadioCoordinador)
        Me.TabPage59.Controls.Add(Me.btnEscribirMemoriaRadioCoordinador)
        Me.TabPage59.Controls.Add(Me.btnLeerMemoriaRadioCoordinador)
        Me.TabPage59.Location = New System.Drawing.Point(4, 22)
        Me.TabPage59.Name = "TabPage59"
        Me.TabPage59.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage59.Size = New System.Drawing.Size(563, 212)
        Me.TabPage59.TabIndex = 2
        Me.TabPage59.Text = "Conf. Radio Coordinador"
        Me.TabPage59.UseVisualStyleBackColor = True
        '
        'btnConfirmarConfiguracionRadioCoordinador
        '
        Me.btnConfirmarConfiguracionRadioCoordinador.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnConfirmarConfiguracionRadioCoordinador.Enabled = False
        Me.btnConfirmarConfiguracionRadioCoordinador.Location = New System.Drawing.Point(187, 177)
        Me.btnConfirmarConfiguracionRadioCoordinador.Name = "btnConfirmarConfiguracionRadioCoordinador"
        Me.btnConfirmarConfiguracionRadioCoordinador.Size = New System.Drawing.Size(75, 28)
        Me.btnConfirmarConfiguracionRadioCoordinador.TabIndex = 127
        Me.btnConfirmarConfiguracionRadioCoordinador.Text = "Confirmar"
        Me.btnConfirmarConfiguracionRadioCoordinador.UseVisualStyleBackColor = True
        '
        'dgvMemoriaRadioCoordinador
        '
        Me.dgvMemoriaRadioCoordinador.AllowUserToAddRows = False
        Me.dgvMemoriaRadioCoordinador.AllowUserToDeleteRows = False
        Me.dgvMemoriaRadioCoordinador.AllowUserToResizeColumns = False
        Me.dgvMemoriaRadioCoordinador.AllowUserToResizeRows = False
        DataGridViewCellStyle107.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle107.BackColor = System.Drawing.Color.LightCyan
        DataGridViewCellStyle107.ForeColor = System.Drawing.Color.Black
        Me.dgvMemoriaRadioCoordinador.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle107
        Me.dgvMemoriaRadioCoordinador.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvMemoriaRadioCoordinador.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dgvMemoriaRadioCoordinador.BackgroundColor = System.Drawing.SystemColors.InactiveCaption
        DataGridViewCellStyle108.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle108.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle108.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle108.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle108.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle108.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle108.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvMemoriaRadioCoordinador.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle108
        Me.dgvMemoriaRadioCoordinador.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn20, Me.DataGridViewTextBoxColumn21, Me.DataGridViewTextBoxColumn22, Me.DataGridViewTextBoxColumn23, Me.DataGridViewTextBoxColumn24, Me.DataGridViewTextBoxColumn25, Me.DataGridViewTextBoxColumn26, Me.DataGridViewTextBoxColumn27, Me.DataGridViewTextBoxColumn28, Me.DataGridViewTextBoxColumn29, Me.DataGridViewTextBoxColumn30, Me.DataGridViewTextBoxColumn31, Me.DataGridViewTextBoxColumn32, Me.DataGridViewTextBoxColumn33, Me.DataGridViewTextBoxColumn34, Me.DataGridViewTextBoxColumn35, Me.DataGridViewTextBoxColumn36})
        DataGridViewCellStyle109.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle109.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle109.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle109.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle109.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle109.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle109.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvMemoriaRadioCoordinador.DefaultCellStyle = DataGridViewCellStyle109
        Me.dgvMemoriaRadioCoordinador.Location = New System.Drawing.Point(6, 9)
        Me.dgvMemoriaRadioCoordinador.MultiSelect = False
        Me.dgvMemoriaRadioCoordinador.Name = "dgvMemoriaRadioCoordinador"
        DataGridViewCellStyle110.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle110.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle110.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle110.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle110.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle110.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle110.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvMemoriaRadioCoordinador.RowHeadersDefaultCellStyle = DataGridViewCellStyle110
        Me.dgvMemoriaRadioCoordinador.RowHeadersVisible = False
        DataGridViewCellStyle111.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.dgvMemoriaRadioCoordinador.RowsDefaultCellStyle = DataGridViewCellStyle111
        Me.dgvMemoriaRadioCoordinador.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.dgvMemoriaRadioCoordinador.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgvMemoriaRadioCoordinador.Size = New System.Drawing.Size(552, 162)
        Me.dgvMemoriaRadioCoordinador.TabIndex = 123
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.HeaderText = "_"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.Width = 38
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.HeaderText = "00"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn21.Width = 25
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.HeaderText = "01"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn22.Width = 25
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.HeaderText = "02"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn23.Width = 25
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.HeaderText = "03"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn24.Width = 25
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.HeaderText = "04"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn25.Width = 25
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.HeaderText = "05"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn26.Width = 25
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.HeaderText = "06"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn27.Width = 25
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.HeaderText = "07"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn28.Width = 25
        '
        'DataGridViewTextBoxColumn29
        '
        Me.DataGridViewTextBoxColumn29.HeaderText = "08"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn29.Width = 25
        '
        'DataGridViewTextBoxColumn30
        '
        Me.DataGridViewTextBoxColumn30.HeaderText = "09"
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn30.Width = 25
        '
        'DataGridViewTextBoxColumn31
        '
        Me.DataGridViewTextBoxColumn31.HeaderText = "0A"
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        Me.DataGridViewTextBoxColumn31.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn31.Width = 26
        '
        'DataGridViewTextBoxColumn32
        '
        Me.DataGridViewTextBoxColumn32.HeaderText = "0B"
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        Me.DataGridViewTextBoxColumn32.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn32.Width = 26
        '
        'DataGridViewTextBoxColumn33
        '
        Me.DataGridViewTextBoxColumn33.HeaderText = "0C"
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        Me.DataGridViewTextBoxColumn33.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn33.Width = 26
        '
        'DataGridViewTextBoxColumn34
        '
        Me.DataGridViewTextBoxColumn34.HeaderText = "0D"
        Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        Me.DataGridViewTextBoxColumn34.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn34.Width = 27
        '
        'DataGridViewTextBoxColumn35
        '
        Me.DataGridViewTextBoxColumn35.HeaderText = "0E"
        Me.DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        Me.DataGridViewTextBoxColumn35.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn35.Width = 26
        '
        'DataGridViewTextBoxColumn36
        '
        Me.DataGridViewTextBoxColumn36.HeaderText = "0F"
        Me.DataGridViewTextBoxColumn36.Name = "DataGridViewTextBoxColumn36"
        Me.DataGridViewTextBoxColumn36.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn36.Width = 25
        '
        'btnEscribirMemoriaRadioCoordinador
        '
        Me.btnEscribirMemoriaRadioCoordinador.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEscribirMemoriaRadioCoordinador.Location = New System.Drawing.Point(273, 177)
        Me.btnEscribirMemoriaRadioCoordinador.Name = "btnEscribirMemoriaRadioCoordinador"
        Me.btnEscribirMemoriaRadioCoordinador.Size = New System.Drawing.Size(137, 28)
        Me.btnEscribirMemoriaRadioCoordinador.TabIndex = 125
        Me.btnEscribirMemoriaRadioCoordinador.Text = "Escribir Radio Coord."
        Me.btnEscribirMemoriaRadioCoordinador.UseVisualStyleBackColor = True
        '
        'btnLeerMemoriaRadioCoordinador
        '
        Me.btnLeerMemoriaRadioCoordinador.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnLeerMemoriaRadioCoordinador.Location = New System.Drawing.Point(416, 177)
        Me.btnLeerMemoriaRadioCoordinador.Name = "btnLeerMemoriaRadioCoordinador"
        Me.btnLeerMemoriaRadioCoordinador.Size = New System.Drawing.Size(144, 28)
        Me.btnLeerMemoriaRadioCoordinador.TabIndex = 124
        Me.btnLeerMemoriaRadioCoordinador.Text = "Leer Radio Coord."
        Me.btnLeerMemoriaRadioCoordinador.UseVisualStyleBackColor = True
        '
        'TabPage60
        '
        Me.TabPage60.Controls.Add(Me.btnConfirmarCalibracionRadioCoordinador)
        Me.TabPage60.Controls.Add(Me.dgvCalibracionRadioCoordinador)
        Me.TabPage60.Controls.Add(Me.btnEscribirCalibracionRadioCalibracion)
        Me.TabPage60.Controls.Add(Me.btnLeerCalibracionRadioCoordinador)
        Me.TabPage60.Location = New System.Drawing.Point(4, 22)
        Me.TabPage60.Name = "TabPage60"
        Me.TabPage60.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage60.Size = New System.Drawing.Size(563, 212)
        Me.TabPage60.TabIndex = 3
        Me.TabPage60.Text = "Calibración radio Coordinador"
        Me.TabPage60.UseVisualStyleBackColor = True
        '
        'btnConfirmarCalibracionRadioCoordinador
        '
        Me.btnConfirmarCalibracionRadioCoordinador.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnConfirmarCalibracionRadioCoordinador.Enabled = False
        Me.btnConfirmarCalibracionRadioCoordinador.Location = New System.Drawing.Point(187, 177)
        Me.btnConfirmarCalibracionRadioCoordinador.Name = "btnConfirmarCalibracionRadioCoordinador"
        Me.btnConfirmarCalibracionRadioCoordinador.Size = New System.Drawing.Size(75, 28)
        Me.btnConfirmarCalibracionRadioCoordinador.TabIndex = 131
        Me.btnConfirmarCalibracionRadioCoordinador.Text = "Confirmar"
        Me.btnConfirmarCalibracionRadioCoordinador.UseVisualStyleBackColor = True
        '
        'dgvCalibracionRadioCoordinador
        '
        Me.dgvCalibracionRadioCoordinador.AllowUserToAddRows = False
        Me.dgvCalibracionRadioCoordinador.AllowUserToDeleteRows = False
        Me.dgvCalibracionRadioCoordinador.AllowUserToResizeColumns = False
        Me.dgvCalibracionRadioCoordinador.AllowUserToResizeRows = False
        DataGridViewCellStyle112.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle112.BackColor = System.Drawing.Color.LightCyan
        DataGridViewCellStyle112.ForeColor = System.Drawing.Color.Black
        Me.dgvCalibracionRadioCoordinador.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle112
        Me.dgvCalibracionRadioCoordinador.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvCalibracionRadioCoordinador.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dgvCalibracionRadioCoordinador.BackgroundColor = System.Drawing.SystemColors.InactiveCaption
        DataGridViewCellStyle113.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle113.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle113.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle113.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle113.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle113.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle113.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvCalibracionRadioCoordinador.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle113
        Me.dgvCalibracionRadioCoordinador.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn37, Me.DataGridViewTextBoxColumn38, Me.DataGridViewTextBoxColumn39, Me.DataGridViewTextBoxColumn40, Me.DataGridViewTextBoxColumn41, Me.DataGridViewTextBoxColumn42, Me.DataGridViewTextBoxColumn43, Me.DataGridViewTextBoxColumn44, Me.DataGridViewTextBoxColumn45, Me.DataGridViewTextBoxColumn46, Me.DataGridViewTextBoxColumn47, Me.DataGridViewTextBoxColumn48, Me.DataGridViewTextBoxColumn49, Me.DataGridViewTextBoxColumn50, Me.DataGridViewTextBoxColumn51, Me.DataGridViewTextBoxColumn52, Me.DataGridViewTextBoxColumn53})
        DataGridViewCellStyle114.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle114.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle114.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle114.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle114.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle114.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle114.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvCalibracionRadioCoordinador.DefaultCellStyle = DataGridViewCellStyle114
        Me.dgvCalibracionRadioCoordinador.Location = New System.Drawing.Point(6, 9)
        Me.dgvCalibracionRadioCoordinador.MultiSelect = False
        Me.dgvCalibracionRadioCoordinador.Name = "dgvCalibracionRadioCoordinador"
        DataGridViewCellStyle115.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle115.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle115.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle115.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle115.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle115.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle115.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvCalibracionRadioCoordinador.RowHeadersDefaultCellStyle = DataGridViewCellStyle115
        Me.dgvCalibracionRadioCoordinador.RowHeadersVisible = False
        DataGridViewCellStyle116.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.dgvCalibracionRadioCoordinador.RowsDefaultCellStyle = DataGridViewCellStyle116
        Me.dgvCalibracionRadioCoordinador.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.dgvCalibracionRadioCoordinador.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgvCalibracionRadioCoordinador.Size = New System.Drawing.Size(552, 162)
        Me.dgvCalibracionRadioCoordinador.TabIndex = 127
        '
        'DataGridViewTextBoxColumn37
        '
        Me.DataGridViewTextBoxColumn37.HeaderText = "_"
        Me.DataGridViewTextBoxColumn37.Name = "DataGridViewTextBoxColumn37"
        Me.DataGridViewTextBoxColumn37.Width = 38
        '
        'DataGridViewTextBoxColumn38
        '
        Me.DataGridViewTextBoxColumn38.HeaderText = "00"
        Me.DataGridViewTextBoxColumn38.Name = "DataGridViewTextBoxColumn38"
        Me.DataGridViewTextBoxColumn38.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn38.Width = 25
        '
        'DataGridViewTextBoxColumn39
        '
        Me.DataGridViewTextBoxColumn39.HeaderText = "01"
        Me.DataGridViewTextBoxColumn39.Name = "DataGridViewTextBoxColumn39"
        Me.DataGridViewTextBoxColumn39.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn39.Width = 25
        '
        'DataGridViewTextBoxColumn40
        '
        Me.DataGridViewTextBoxColumn40.HeaderText = "02"
        Me.DataGridViewTextBoxColumn40.Name = "DataGridViewTextBoxColumn40"
        Me.DataGridViewTextBoxColumn40.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn40.Width = 25
        '
        'DataGridViewTextBoxColumn41
        '
        Me.DataGridViewTextBoxColumn41.HeaderText = "03"
        Me.DataGridViewTextBoxColumn41.Name = "DataGridViewTextBoxColumn41"
        Me.DataGridViewTextBoxColumn41.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn41.Width = 25
        '
        'DataGridViewTextBoxColumn42
        '
        Me.DataGridViewTextBoxColumn42.HeaderText = "04"
        Me.DataGridViewTextBoxColumn42.Name = "DataGridViewTextBoxColumn42"
        Me.DataGridViewTextBoxColumn42.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn42.Width = 25
        '
        'DataGridViewTextBoxColumn43
        '
        Me.DataGridViewTextBoxColumn43.HeaderText = "05"
        Me.DataGridViewTextBoxColumn43.Name = "DataGridViewTextBoxColumn43"
        Me.DataGridViewTextBoxColumn43.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn43.Width = 25
        '
        'DataGridViewTextBoxColumn44
        '
        Me.DataGridViewTextBoxColumn44.HeaderText = "06"
        Me.DataGridViewTextBoxColumn44.Name = "DataGridViewTextBoxColumn44"
        Me.DataGridViewTextBoxColumn44.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn44.Width = 25
        '
        'DataGridViewTextBoxColumn45
        '
        Me.DataGridViewTextBoxColumn45.HeaderText = "07"
        Me.DataGridViewTextBoxColumn45.Name = "DataGridViewTextBoxColumn45"
        Me.DataGridViewTextBoxColumn45.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn45.Width = 25
        '
        'DataGridViewTextBoxColumn46
        '
        Me.DataGridViewTextBoxColumn46.HeaderText = "08"
        Me.DataGridViewTextBoxColumn46.Name = "DataGridViewTextBoxColumn46"
        Me.DataGridViewTextBoxColumn46.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn46.Width = 25
        '
        'DataGridViewTextBoxColumn47
        '
        Me.DataGridViewTextBoxColumn47.HeaderText = "09"
        Me.DataGridViewTextBoxColumn47.Name = "DataGridViewTextBoxColumn47"
        Me.DataGridViewTextBoxColumn47.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn47.Width = 25
        '
        'DataGridViewTextBoxColumn48
        '
        Me.DataGridViewTextBoxColumn48.HeaderText = "0A"
        Me.DataGridViewTextBoxColumn48.Name = "DataGridViewTextBoxColumn48"
        Me.DataGridViewTextBoxColumn48.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn48.Width = 26
        '
        'DataGridViewTextBoxColumn49
        '
        Me.DataGridViewTextBoxColumn49.HeaderText = "0B"
        Me.DataGridViewTextBoxColumn49.Name = "DataGridViewTextBoxColumn49"
        Me.DataGridViewTextBoxColumn49.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn49.Width = 26
        '
        'DataGridViewTextBoxColumn50
        '
        Me.DataGridViewTextBoxColumn50.HeaderText = "0C"
        Me.DataGridViewTextBoxColumn50.Name = "DataGridViewTextBoxColumn50"
        Me.DataGridViewTextBoxColumn50.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn50.Width = 26
        '
        'DataGridViewTextBoxColumn51
        '
        Me.DataGridViewTextBoxColumn51.HeaderText = "0D"
        Me.DataGridViewTextBoxColumn51.Name = "DataGridViewTextBoxColumn51"
        Me.DataGridViewTextBoxColumn51.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn51.Width = 27
        '
        'DataGridViewTextBoxColumn52
        '
        Me.DataGridViewTextBoxColumn52.HeaderText = "0E"
        Me.DataGridViewTextBoxColumn52.Name = "DataGridViewTextBoxColumn52"
        Me.DataGridViewTextBoxColumn52.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn52.Width = 26
        '
        'DataGridViewTextBoxColumn53
        '
        Me.DataGridViewTextBoxColumn53.HeaderText = "0F"
        Me.DataGridViewTextBoxColumn53.Name = "DataGridViewTextBoxColumn53"
        Me.DataGridViewTextBoxColumn53.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn53.Width = 25
        '
        'btnEscribirCalibracionRadioCalibracion
        '
        Me.btnEscribirCalibracionRadioCalibracion.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEscribirCalibracionRadioCalibracion.Location = New System.Drawing.Point(273, 177)
        Me.btnEscribirCalibracionRadioCalibracion.Name = "btnEscribirCalibracionRadioCalibracion"
        Me.btnEscribirCalibracionRadioCalibracion.Size = New System.Drawing.Size(137, 28)
        Me.btnEscribirCalibracionRadioCalibracion.TabIndex = 129
        Me.btnEscribirCalibracionRadioCalibracion.Text = "Escribir Cal. Radio Coord."
        Me.btnEscribirCalibracionRadioCalibracion.UseVisualStyleBackColor = True
        '
        'btnLeerCalibracionRadioCoordinador
        '
        Me.btnLeerCalibracionRadioCoordinador.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnLeerCalibracionRadioCoordinador.Location = New System.Drawing.Point(416, 177)
        Me.btnLeerCalibracionRadioCoordinador.Name = "btnLeerCalibracionRadioCoordinador"
        Me.btnLeerCalibracionRadioCoordinador.Size = New System.Drawing.Size(144, 28)
        Me.btnLeerCalibracionRadioCoordinador.TabIndex = 128
        Me.btnLeerCalibracionRadioCoordinador.Text = "Leer Cal. Radio Coord."
        Me.btnLeerCalibracionRadioCoordinador.UseVisualStyleBackColor = True
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me.GroupBox16)
        Me.GroupBox23.Controls.Add(Me.Label203)
        Me.GroupBox23.Controls.Add(Me.gboxmmbTelemandoOnOff)
        Me.GroupBox23.Controls.Add(Me.btnTelemandoEnviar_MMB02)
        Me.GroupBox23.Controls.Add(Me.cmbmmbTelemandoDestino)
        Me.GroupBox23.Controls.Add(Me.gboxmmbTelemandoRadio)
        Me.GroupBox23.Controls.Add(Me.txtTelmmbNumeroBaliza)
        Me.GroupBox23.Controls.Add(Me.txtTelmmbNombre)
        Me.GroupBox23.Controls.Add(Me.Label197)
        Me.GroupBox23.Controls.Add(Me.Label196)
        Me.GroupBox23.Location = New System.Drawing.Point(406, 7)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(555, 440)
        Me.GroupBox23.TabIndex = 2
        Me.GroupBox23.TabStop = False
        Me.GroupBox23.Text = "Configuración de Telemando MMB02  "
        '
        'GroupBox16
        '
        Me.GroupBox16.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox16.Controls.Add(Me.btnRefrescarEstadoTelemando)
        Me.GroupBox16.Controls.Add(Me.lblmmbTelEstado6)
        Me.GroupBox16.Controls.Add(Me.lblmmbTelEstado7)
        Me.GroupBox16.Controls.Add(Me.lblmmbTelEstado1)
        Me.GroupBox16.Controls.Add(Me.lblmmbTelEstado8)
        Me.GroupBox16.Controls.Add(Me.lblmmbTelEstado2)
        Me.GroupBox16.Controls.Add(Me.picMMBTelEstado6)
        Me.GroupBox16.Controls.Add(Me.lblmmbTelEstado3)
        Me.GroupBox16.Controls.Add(Me.picMMBTelEstado7)
        Me.GroupBox16.Controls.Add(Me.picMMBTelEstado1)
        Me.GroupBox16.Controls.Add(Me.picMMBTelEstado8)
        Me.GroupBox16.Controls.Add(Me.picMMBTelEstado2)
        Me.GroupBox16.Controls.Add(Me.picMMBTelEstado3)
        Me.GroupBox16.Controls.Add(Me.lblmmbTelEstado10)
        Me.GroupBox16.Controls.Add(Me.lblmmbTelEstado9)
        Me.GroupBox16.Controls.Add(Me.picMMBTelEstado11)
        Me.GroupBox16.Controls.Add(Me.picMMBTelEstado5)
        Me.GroupBox16.Controls.Add(Me.picMMBTelEstado10)
        Me.GroupBox16.Controls.Add(Me.lblmmbTelEstado4)
        Me.GroupBox16.Controls.Add(Me.picMMBTelEstado9)
        Me.GroupBox16.Controls.Add(Me.lblmmbTelEstado11)
        Me.GroupBox16.Controls.Add(Me.lblmmbTelEstado5)
        Me.GroupBox16.Controls.Add(Me.picMMBTelEstado4)
        Me.GroupBox16.Location = New System.Drawing.Point(22, 163)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(519, 255)
        Me.GroupBox16.TabIndex = 48
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "   Estado Salida "
        '
        'btnRefrescarEstadoTelemando
        '
        Me.btnRefrescarEstadoTelemando.Location = New System.Drawing.Point(369, 217)
        Me.btnRefrescarEstadoTelemando.Name = "btnRefrescarEstadoTelemando"
        Me.btnRefrescarEstadoTelemando.Size = New System.Drawing.Size(100, 28)
        Me.btnRefrescarEstadoTelemando.TabIndex = 44
        Me.btnRefrescarEstadoTelemando.Text = "Refrescar"
        Me.btnRefrescarEstadoTelemando.UseVisualStyleBackColor = True
        '
        'lblmmbTelEstado6
        '
        Me.lblmmbTelEstado6.AutoSize = True
        Me.lblmmbTelEstado6.Location = New System.Drawing.Point(34, 104)
        Me.lblmmbTelEstado6.Name = "lblmmbTelEstado6"
        Me.lblmmbTelEstado6.Size = New System.Drawing.Size(20, 13)
        Me.lblmmbTelEstado6.TabIndex = 21
        Me.lblmmbTelEstado6.Text = "S5"
        '
        'lblmmbTelEstado7
        '
        Me.lblmmbTelEstado7.AutoSize = True
        Me.lblmmbTelEstado7.Location = New System.Drawing.Point(34, 125)
        Me.lblmmbTelEstado7.Name = "lblmmbTelEstado7"
        Me.lblmmbTelEstado7.Size = New System.Drawing.Size(20, 13)
        Me.lblmmbTelEstado7.TabIndex = 22
        Me.lblmmbTelEstado7.Text = "S6"
        '
        'lblmmbTelEstado1
        '
        Me.lblmmbTelEstado1.AutoSize = True
        Me.lblmmbTelEstado1.Location = New System.Drawing.Point(34, 20)
        Me.lblmmbTelEstado1.Name = "lblmmbTelEstado1"
        Me.lblmmbTelEstado1.Size = New System.Drawing.Size(20, 13)
        Me.lblmmbTelEstado1.TabIndex = 21
        Me.lblmmbTelEstado1.Text = "S1"
        '
        'lblmmbTelEstado8
        '
        Me.lblmmbTelEstado8.AutoSize = True
        Me.lblmmbTelEstado8.Location = New System.Drawing.Point(34, 146)
        Me.lblmmbTelEstado8.Name = "lblmmbTelEstado8"
        Me.lblmmbTelEstado8.Size = New System.Drawing.Size(20, 13)
        Me.lblmmbTelEstado8.TabIndex = 23
        Me.lblmmbTelEstado8.Text = "S7"
        '
        'lblmmbTelEstado2
        '
        Me.lblmmbTelEstado2.AutoSize = True
        Me.lblmmbTelEstado2.Location = New System.Drawing.Point(34, 41)
        Me.lblmmbTelEstado2.Name = "lblmmbTelEstado2"
        Me.lblmmbTelEstado2.Size = New System.Drawing.Size(20, 13)
        Me.lblmmbTelEstado2.TabIndex = 22
        Me.lblmmbTelEstado2.Text = "S2"
        '
        'picMMBTelEstado6
        '
        Me.picMMBTelEstado6.Image = CType(resources.GetObject("picMMBTelEstado6.Image"), System.Drawing.Image)
        Me.picMMBTelEstado6.Location = New System.Drawing.Point(8, 103)
        Me.picMMBTelEstado6.Name = "picMMBTelEstado6"
        Me.picMMBTelEstado6.Size = New System.Drawing.Size(16, 16)
        Me.picMMBTelEstado6.TabIndex = 37
        Me.picMMBTelEstado6.TabStop = False
        '
        'lblmmbTelEstado3
        '
        Me.lblmmbTelEstado3.AutoSize = True
        Me.lblmmbTelEstado3.Location = New System.Drawing.Point(34, 62)
        Me.lblmmbTelEstado3.Name = "lblmmbTelEstado3"
        Me.lblmmbTelEstado3.Size = New System.Drawing.Size(20, 13)
        Me.lblmmbTelEstado3.TabIndex = 23
        Me.lblmmbTelEstado3.Text = "S3"
        '
        'picMMBTelEstado7
        '
        Me.picMMBTelEstado7.Image = CType(resources.GetObject("picMMBTelEstado7.Image"), System.Drawing.Image)
        Me.picMMBTelEstado7.Location = New System.Drawing.Point(8, 124)
        Me.picMMBTelEstado7.Name = "picMMBTelEstado7"
        Me.picMMBTelEstado7.Size = New System.Drawing.Size(16, 16)
        Me.picMMBTelEstado7.TabIndex = 38
        Me.picMMBTelEstado7.TabStop = False
        '
        'picMMBTelEstado1
        '
        Me.picMMBTelEstado1.Image = CType(resources.GetObject("picMMBTelEstado1.Image"), System.Drawing.Image)
        Me.picMMBTelEstado1.Location = New System.Drawing.Point(8, 19)
        Me.picMMBTelEstado1.Name = "picMMBTelEstado1"
    End Sub

#End Region

End Class
