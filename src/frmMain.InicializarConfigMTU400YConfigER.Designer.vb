Imports System.IO.Ports
Imports System.Security.Cryptography
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form
#Region "--- Declaraciones globales ---"


    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()

        '
        'txtmtu400SemanaFab
        '
        Me.txtmtu400SemanaFab.Location = New System.Drawing.Point(131, 153)
        Me.txtmtu400SemanaFab.Name = "txtmtu400SemanaFab"
        Me.txtmtu400SemanaFab.Size = New System.Drawing.Size(86, 20)
        Me.txtmtu400SemanaFab.TabIndex = 39
        '
        'Label398
        '
        Me.Label398.AutoSize = True
        Me.Label398.Location = New System.Drawing.Point(12, 156)
        Me.Label398.Name = "Label398"
        Me.Label398.Size = New System.Drawing.Size(104, 13)
        Me.Label398.TabIndex = 40
        Me.Label398.Text = "Semana fabricación:"
        '
        'txtmtu400AnyoFab
        '
        Me.txtmtu400AnyoFab.Enabled = False
        Me.txtmtu400AnyoFab.Location = New System.Drawing.Point(131, 127)
        Me.txtmtu400AnyoFab.Name = "txtmtu400AnyoFab"
        Me.txtmtu400AnyoFab.Size = New System.Drawing.Size(86, 20)
        Me.txtmtu400AnyoFab.TabIndex = 4
        '
        'Label399
        '
        Me.Label399.AutoSize = True
        Me.Label399.Location = New System.Drawing.Point(12, 130)
        Me.Label399.Name = "Label399"
        Me.Label399.Size = New System.Drawing.Size(84, 13)
        Me.Label399.TabIndex = 38
        Me.Label399.Text = "Año fabricación:"
        '
        'txtmtu400NumSerie
        '
        Me.txtmtu400NumSerie.Enabled = False
        Me.txtmtu400NumSerie.Location = New System.Drawing.Point(131, 101)
        Me.txtmtu400NumSerie.Name = "txtmtu400NumSerie"
        Me.txtmtu400NumSerie.Size = New System.Drawing.Size(86, 20)
        Me.txtmtu400NumSerie.TabIndex = 3
        '
        'Label400
        '
        Me.Label400.AutoSize = True
        Me.Label400.Location = New System.Drawing.Point(12, 104)
        Me.Label400.Name = "Label400"
        Me.Label400.Size = New System.Drawing.Size(49, 13)
        Me.Label400.TabIndex = 36
        Me.Label400.Text = "Nº Serie:"
        '
        'txtmtu400Firmware
        '
        Me.txtmtu400Firmware.Enabled = False
        Me.txtmtu400Firmware.Location = New System.Drawing.Point(131, 75)
        Me.txtmtu400Firmware.Name = "txtmtu400Firmware"
        Me.txtmtu400Firmware.Size = New System.Drawing.Size(86, 20)
        Me.txtmtu400Firmware.TabIndex = 2
        '
        'Label401
        '
        Me.Label401.AutoSize = True
        Me.Label401.Location = New System.Drawing.Point(12, 52)
        Me.Label401.Name = "Label401"
        Me.Label401.Size = New System.Drawing.Size(59, 13)
        Me.Label401.TabIndex = 34
        Me.Label401.Text = "Hardware :"
        '
        'txtmtu400Hardware
        '
        Me.txtmtu400Hardware.Enabled = False
        Me.txtmtu400Hardware.Location = New System.Drawing.Point(131, 49)
        Me.txtmtu400Hardware.Name = "txtmtu400Hardware"
        Me.txtmtu400Hardware.Size = New System.Drawing.Size(86, 20)
        Me.txtmtu400Hardware.TabIndex = 1
        '
        'Label402
        '
        Me.Label402.AutoSize = True
        Me.Label402.Location = New System.Drawing.Point(12, 78)
        Me.Label402.Name = "Label402"
        Me.Label402.Size = New System.Drawing.Size(52, 13)
        Me.Label402.TabIndex = 34
        Me.Label402.Text = "Firmware:"
        '
        'txtmtu400Dispositivo
        '
        Me.txtmtu400Dispositivo.Enabled = False
        Me.txtmtu400Dispositivo.Location = New System.Drawing.Point(131, 23)
        Me.txtmtu400Dispositivo.Name = "txtmtu400Dispositivo"
        Me.txtmtu400Dispositivo.Size = New System.Drawing.Size(86, 20)
        Me.txtmtu400Dispositivo.TabIndex = 0
        '
        'Label403
        '
        Me.Label403.AutoSize = True
        Me.Label403.Location = New System.Drawing.Point(12, 26)
        Me.Label403.Name = "Label403"
        Me.Label403.Size = New System.Drawing.Size(61, 13)
        Me.Label403.TabIndex = 32
        Me.Label403.Text = "Dispositivo:"
        '
        'GroupBox37
        '
        Me.GroupBox37.Controls.Add(Me.Label410)
        Me.GroupBox37.Controls.Add(Me.cmbmtu400ConfSalida3)
        Me.GroupBox37.Controls.Add(Me.txtmtu400TmpSalida3)
        Me.GroupBox37.Controls.Add(Me.Label411)
        Me.GroupBox37.Controls.Add(Me.Label412)
        Me.GroupBox37.Location = New System.Drawing.Point(718, 265)
        Me.GroupBox37.Name = "GroupBox37"
        Me.GroupBox37.Size = New System.Drawing.Size(274, 96)
        Me.GroupBox37.TabIndex = 185
        Me.GroupBox37.TabStop = False
        Me.GroupBox37.Text = "Salida 3  "
        '
        'Label410
        '
        Me.Label410.AutoSize = True
        Me.Label410.Location = New System.Drawing.Point(12, 29)
        Me.Label410.Name = "Label410"
        Me.Label410.Size = New System.Drawing.Size(58, 13)
        Me.Label410.TabIndex = 124
        Me.Label410.Text = "Opciones :"
        '
        'cmbmtu400ConfSalida3
        '
        Me.cmbmtu400ConfSalida3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbmtu400ConfSalida3.FormattingEnabled = True
        Me.cmbmtu400ConfSalida3.Items.AddRange(New Object() {"Deshabilitada", "NA (Abierto)", "NC (cerrado)"})
        Me.cmbmtu400ConfSalida3.Location = New System.Drawing.Point(74, 26)
        Me.cmbmtu400ConfSalida3.Name = "cmbmtu400ConfSalida3"
        Me.cmbmtu400ConfSalida3.Size = New System.Drawing.Size(97, 21)
        Me.cmbmtu400ConfSalida3.TabIndex = 123
        '
        'txtmtu400TmpSalida3
        '
        Me.txtmtu400TmpSalida3.Location = New System.Drawing.Point(95, 60)
        Me.txtmtu400TmpSalida3.Mask = "999,9"
        Me.txtmtu400TmpSalida3.Name = "txtmtu400TmpSalida3"
        Me.txtmtu400TmpSalida3.Size = New System.Drawing.Size(45, 20)
        Me.txtmtu400TmpSalida3.TabIndex = 122
        Me.txtmtu400TmpSalida3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label411
        '
        Me.Label411.AutoSize = True
        Me.Label411.Location = New System.Drawing.Point(144, 63)
        Me.Label411.Name = "Label411"
        Me.Label411.Size = New System.Drawing.Size(64, 13)
        Me.Label411.TabIndex = 121
        Me.Label411.Text = "(XXX,X seg)"
        '
        'Label412
        '
        Me.Label412.AutoSize = True
        Me.Label412.Location = New System.Drawing.Point(12, 63)
        Me.Label412.Name = "Label412"
        Me.Label412.Size = New System.Drawing.Size(81, 13)
        Me.Label412.TabIndex = 120
        Me.Label412.Text = "Tmp Activación"
        '
        'GroupBox35
        '
        Me.GroupBox35.Controls.Add(Me.Label404)
        Me.GroupBox35.Controls.Add(Me.cmbmtu400ConfSalida1)
        Me.GroupBox35.Controls.Add(Me.txtmtu400TmpSalida1)
        Me.GroupBox35.Controls.Add(Me.Label405)
        Me.GroupBox35.Controls.Add(Me.Label406)
        Me.GroupBox35.Location = New System.Drawing.Point(718, 10)
        Me.GroupBox35.Name = "GroupBox35"
        Me.GroupBox35.Size = New System.Drawing.Size(274, 96)
        Me.GroupBox35.TabIndex = 184
        Me.GroupBox35.TabStop = False
        Me.GroupBox35.Text = "Salida 1  "
        '
        'Label404
        '
        Me.Label404.AutoSize = True
        Me.Label404.Location = New System.Drawing.Point(12, 29)
        Me.Label404.Name = "Label404"
        Me.Label404.Size = New System.Drawing.Size(58, 13)
        Me.Label404.TabIndex = 124
        Me.Label404.Text = "Opciones :"
        '
        'cmbmtu400ConfSalida1
        '
        Me.cmbmtu400ConfSalida1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbmtu400ConfSalida1.FormattingEnabled = True
        Me.cmbmtu400ConfSalida1.Items.AddRange(New Object() {"Deshabilitada", "NA (Abierto)", "NC (cerrado)"})
        Me.cmbmtu400ConfSalida1.Location = New System.Drawing.Point(74, 26)
        Me.cmbmtu400ConfSalida1.Name = "cmbmtu400ConfSalida1"
        Me.cmbmtu400ConfSalida1.Size = New System.Drawing.Size(97, 21)
        Me.cmbmtu400ConfSalida1.TabIndex = 123
        '
        'txtmtu400TmpSalida1
        '
        Me.txtmtu400TmpSalida1.Location = New System.Drawing.Point(95, 60)
        Me.txtmtu400TmpSalida1.Mask = "999,9"
        Me.txtmtu400TmpSalida1.Name = "txtmtu400TmpSalida1"
        Me.txtmtu400TmpSalida1.Size = New System.Drawing.Size(45, 20)
        Me.txtmtu400TmpSalida1.TabIndex = 122
        Me.txtmtu400TmpSalida1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label405
        '
        Me.Label405.AutoSize = True
        Me.Label405.Location = New System.Drawing.Point(144, 63)
        Me.Label405.Name = "Label405"
        Me.Label405.Size = New System.Drawing.Size(64, 13)
        Me.Label405.TabIndex = 121
        Me.Label405.Text = "(XXX,X seg)"
        '
        'Label406
        '
        Me.Label406.AutoSize = True
        Me.Label406.Location = New System.Drawing.Point(12, 63)
        Me.Label406.Name = "Label406"
        Me.Label406.Size = New System.Drawing.Size(81, 13)
        Me.Label406.TabIndex = 120
        Me.Label406.Text = "Tmp Activación"
        '
        'GroupBox36
        '
        Me.GroupBox36.Controls.Add(Me.Label407)
        Me.GroupBox36.Controls.Add(Me.cmbmtu400ConfSalida2)
        Me.GroupBox36.Controls.Add(Me.txtmtu400TmpSalida2)
        Me.GroupBox36.Controls.Add(Me.Label408)
        Me.GroupBox36.Controls.Add(Me.Label409)
        Me.GroupBox36.Location = New System.Drawing.Point(718, 138)
        Me.GroupBox36.Name = "GroupBox36"
        Me.GroupBox36.Size = New System.Drawing.Size(274, 96)
        Me.GroupBox36.TabIndex = 185
        Me.GroupBox36.TabStop = False
        Me.GroupBox36.Text = "Salida 2  "
        '
        'Label407
        '
        Me.Label407.AutoSize = True
        Me.Label407.Location = New System.Drawing.Point(12, 29)
        Me.Label407.Name = "Label407"
        Me.Label407.Size = New System.Drawing.Size(58, 13)
        Me.Label407.TabIndex = 124
        Me.Label407.Text = "Opciones :"
        '
        'cmbmtu400ConfSalida2
        '
        Me.cmbmtu400ConfSalida2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbmtu400ConfSalida2.FormattingEnabled = True
        Me.cmbmtu400ConfSalida2.Items.AddRange(New Object() {"Deshabilitada", "NA (Abierto)", "NC (cerrado)"})
        Me.cmbmtu400ConfSalida2.Location = New System.Drawing.Point(74, 26)
        Me.cmbmtu400ConfSalida2.Name = "cmbmtu400ConfSalida2"
        Me.cmbmtu400ConfSalida2.Size = New System.Drawing.Size(97, 21)
        Me.cmbmtu400ConfSalida2.TabIndex = 123
        '
        'txtmtu400TmpSalida2
        '
        Me.txtmtu400TmpSalida2.Location = New System.Drawing.Point(95, 60)
        Me.txtmtu400TmpSalida2.Mask = "999,9"
        Me.txtmtu400TmpSalida2.Name = "txtmtu400TmpSalida2"
        Me.txtmtu400TmpSalida2.Size = New System.Drawing.Size(45, 20)
        Me.txtmtu400TmpSalida2.TabIndex = 122
        Me.txtmtu400TmpSalida2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label408
        '
        Me.Label408.AutoSize = True
        Me.Label408.Location = New System.Drawing.Point(144, 63)
        Me.Label408.Name = "Label408"
        Me.Label408.Size = New System.Drawing.Size(64, 13)
        Me.Label408.TabIndex = 121
        Me.Label408.Text = "(XXX,X seg)"
        '
        'Label409
        '
        Me.Label409.AutoSize = True
        Me.Label409.Location = New System.Drawing.Point(12, 63)
        Me.Label409.Name = "Label409"
        Me.Label409.Size = New System.Drawing.Size(81, 13)
        Me.Label409.TabIndex = 120
        Me.Label409.Text = "Tmp Activación"
        '
        'tabER
        '
        Me.tabER.BackColor = System.Drawing.Color.LightSteelBlue
        Me.tabER.Controls.Add(Me.Panel12)
        Me.tabER.Location = New System.Drawing.Point(4, 22)
        Me.tabER.Name = "tabER"
        Me.tabER.Padding = New System.Windows.Forms.Padding(3)
        Me.tabER.Size = New System.Drawing.Size(1039, 717)
        Me.tabER.TabIndex = 1
        Me.tabER.Text = "Config ER"
        Me.tabER.UseVisualStyleBackColor = True
        '
        'Panel12
        '
        Me.Panel12.AutoScroll = True
        Me.Panel12.Controls.Add(Me.GroupBox49)
        Me.Panel12.Controls.Add(Me.btnMostrarParametros)
        Me.Panel12.Controls.Add(Me.btnLoadFileMT300)
        Me.Panel12.Controls.Add(Me.btnEscribirFicheroIridium)
        Me.Panel12.Controls.Add(Me.chkRS232Directo)
        Me.Panel12.Controls.Add(Me.btnLeerFicheroIridium)
        Me.Panel12.Controls.Add(Me.btnSaveFileMT300)
        Me.Panel12.Controls.Add(Me.GroupBox54)
        Me.Panel12.Controls.Add(Me.btnLeerMemoria)
        Me.Panel12.Controls.Add(Me.GroupBox53)
        Me.Panel12.Controls.Add(Me.btnConfigurarMT300)
        Me.Panel12.Controls.Add(Me.GroupBox52)
        Me.Panel12.Controls.Add(Me.gboxInfoMTU300)
        Me.Panel12.Controls.Add(Me.GroupBox51)
        Me.Panel12.Controls.Add(Me.GroupBox50)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel12.Location = New System.Drawing.Point(3, 3)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(1033, 711)
        Me.Panel12.TabIndex = 136
        '
        'GroupBox49
        '
        Me.GroupBox49.Controls.Add(Me.lblSegundosRadiocraftOFFseg)
        Me.GroupBox49.Controls.Add(Me.lblFrecuenciaRadiocraft)
        Me.GroupBox49.Controls.Add(Me.lblPotenciaRadiocraft)
        Me.GroupBox49.Controls.Add(Me.lblSegundosRadiocraftONseg)
        Me.GroupBox49.Controls.Add(Me.cmbFrecuenciaRadiocraft)
        Me.GroupBox49.Controls.Add(Me.cboxPotenciaRadiocraft)
        Me.GroupBox49.Controls.Add(Me.lblPorcentajeRadioModenActivoDesincrMin)
        Me.GroupBox49.Controls.Add(Me.txtPorcentajeRadioModenActivoDesincr)
        Me.GroupBox49.Controls.Add(Me.txtTmpRadioModemActivoDesincronización)
        Me.GroupBox49.Controls.Add(Me.lblMinMaxSinNotMinu)
        Me.GroupBox49.Controls.Add(Me.lblTmpRadioModemActivoDesincronizaciónMin)
        Me.GroupBox49.Controls.Add(Me.lblHorasResetRadioh)
        Me.GroupBox49.Controls.Add(Me.txtHorasResetRadio)
        Me.GroupBox49.Controls.Add(Me.lblHorasResetRadio)
        Me.GroupBox49.Controls.Add(Me.txtLongSuperframe)
        Me.GroupBox49.Controls.Add(Me.lblLongSuperframe)
        Me.GroupBox49.Controls.Add(Me.txtIDred)
        Me.GroupBox49.Controls.Add(Me.lblIDred)
        Me.GroupBox49.Controls.Add(Me.txtIDBaliza)
        Me.GroupBox49.Controls.Add(Me.lblIdBaliza)
        Me.GroupBox49.Controls.Add(Me.cboxModoBajoConsumo)
        Me.GroupBox49.Controls.Add(Me.lblModoBajoConsumo)
        Me.GroupBox49.Controls.Add(Me.txtSegundosRadiocraftOFF)
        Me.GroupBox49.Controls.Add(Me.cmbTipoDispositivoRadiocraft)
        Me.GroupBox49.Controls.Add(Me.cboxCriterioAsociacion)
        Me.GroupBox49.Controls.Add(Me.txtSegundosRadiocraftON)
        Me.GroupBox49.Controls.Add(Me.lblTipoDispositivoRadiocraft)
        Me.GroupBox49.Controls.Add(Me.lblCriterioAsociacion)
        Me.GroupBox49.Controls.Add(Me.cboxModoAsociacion)
        Me.GroupBox49.Controls.Add(Me.lblModoAsociacion)
        Me.GroupBox49.Controls.Add(Me.lblTmpRadioModemActivoDesincronización)
        Me.GroupBox49.Controls.Add(Me.cboxNivelPotencia)
        Me.GroupBox49.Controls.Add(Me.lblNivelPotencia)
        Me.GroupBox49.Controls.Add(Me.txtMinutMaxSinNot)
        Me.GroupBox49.Controls.Add(Me.lblMinMaxSinNot)
        Me.GroupBox49.Controls.Add(Me.txtUltimaIDL)
        Me.GroupBox49.Controls.Add(Me.txtUltimaIDH)
        Me.GroupBox49.Controls.Add(Me.lblUltimaIDConocida)
        Me.GroupBox49.Controls.Add(Me.txtPassword)
        Me.GroupBox49.Controls.Add(Me.lblPassword)
        Me.GroupBox49.Controls.Add(Me.txtNumBaliza)
        Me.GroupBox49.Controls.Add(Me.lblNumBaliza)
        Me.GroupBox49.Controls.Add(Me.lblSegundosRadiocraftON)
        Me.GroupBox49.Controls.Add(Me.lblSegundosRadiocraftOFF)
        Me.GroupBox49.Location = New System.Drawing.Point(12, 3)
        Me.GroupBox49.Name = "GroupBox49"
        Me.GroupBox49.Size = New System.Drawing.Size(298, 485)
        Me.GroupBox49.TabIndex = 127
        Me.GroupBox49.TabStop = False
        '
        'lblSegundosRadiocraftOFFseg
        '
        Me.lblSegundosRadiocraftOFFseg.AutoSize = True
        Me.lblSegundosRadiocraftOFFseg.ForeColor = System.Drawing.Color.Black
        Me.lblSegundosRadiocraftOFFseg.Location = New System.Drawing.Point(201, 447)
        Me.lblSegundosRadiocraftOFFseg.Name = "lblSegundosRadiocraftOFFseg"
        Me.lblSegundosRadiocraftOFFseg.Size = New System.Drawing.Size(15, 13)
        Me.lblSegundosRadiocraftOFFseg.TabIndex = 130
        Me.lblSegundosRadiocraftOFFseg.Text = "s."
        '
        'lblFrecuenciaRadiocraft
        '
        Me.lblFrecuenciaRadiocraft.AutoSize = True
        Me.lblFrecuenciaRadiocraft.ForeColor = System.Drawing.Color.Black
        Me.lblFrecuenciaRadiocraft.Location = New System.Drawing.Point(13, 268)
        Me.lblFrecuenciaRadiocraft.Name = "lblFrecuenciaRadiocraft"
        Me.lblFrecuenciaRadiocraft.Size = New System.Drawing.Size(92, 13)
        Me.lblFrecuenciaRadiocraft.TabIndex = 130
        Me.lblFrecuenciaRadiocraft.Text = "Frecuencia radio :"
        '
        'lblPotenciaRadiocraft
        '
        Me.lblPotenciaRadiocraft.AutoSize = True
        Me.lblPotenciaRadiocraft.ForeColor = System.Drawing.Color.Black
        Me.lblPotenciaRadiocraft.Location = New System.Drawing.Point(13, 243)
        Me.lblPotenciaRadiocraft.Name = "lblPotenciaRadiocraft"
        Me.lblPotenciaRadiocraft.Size = New System.Drawing.Size(81, 13)
        Me.lblPotenciaRadiocraft.TabIndex = 130
        Me.lblPotenciaRadiocraft.Text = "Potencia radio :"
        '
        'lblSegundosRadiocraftONseg
        '
        Me.lblSegundosRadiocraftONseg.AutoSize = True
        Me.lblSegundosRadiocraftONseg.ForeColor = System.Drawing.Color.Black
        Me.lblSegundosRadiocraftONseg.Location = New System.Drawing.Point(201, 423)
        Me.lblSegundosRadiocraftONseg.Name = "lblSegundosRadiocraftONseg"
        Me.lblSegundosRadiocraftONseg.Size = New System.Drawing.Size(15, 13)
        Me.lblSegundosRadiocraftONseg.TabIndex = 130
        Me.lblSegundosRadiocraftONseg.Text = "s."
        '
        'cmbFrecuenciaRadiocraft
        '
        Me.cmbFrecuenciaRadiocraft.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFrecuenciaRadiocraft.FormattingEnabled = True
        Me.cmbFrecuenciaRadiocraft.Items.AddRange(New Object() {"169 MHz. (RC1701)", "433 MHz. (RC1740)", "868 MHz. (RC1181)", "868 MHz. (RC1780)", "904 MHz. (RC1191)"})
        Me.cmbFrecuenciaRadiocraft.Location = New System.Drawing.Point(129, 265)
        Me.cmbFrecuenciaRadiocraft.Name = "cmbFrecuenciaRadiocraft"
        Me.cmbFrecuenciaRadiocraft.Size = New System.Drawing.Size(130, 21)
        Me.cmbFrecuenciaRadiocraft.TabIndex = 131
        '
        'cboxPotenciaRadiocraft
        '
        Me.cboxPotenciaRadiocraft.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxPotenciaRadiocraft.FormattingEnabled = True
        Me.cboxPotenciaRadiocraft.Items.AddRange(New Object() {"1 mW.", "10 mW.", "25 mW.", "316 mW.", "500 mW."})
        Me.cboxPotenciaRadiocraft.Location = New System.Drawing.Point(129, 240)
        Me.cboxPotenciaRadiocraft.Name = "cboxPotenciaRadiocraft"
        Me.cboxPotenciaRadiocraft.Size = New System.Drawing.Size(130, 21)
        Me.cboxPotenciaRadiocraft.TabIndex = 131
        '
        'lblPorcentajeRadioModenActivoDesincrMin
        '
        Me.lblPorcentajeRadioModenActivoDesincrMin.AutoSize = True
        Me.lblPorcentajeRadioModenActivoDesincrMin.Location = New System.Drawing.Point(261, 396)
        Me.lblPorcentajeRadioModenActivoDesincrMin.Name = "lblPorcentajeRadioModenActivoDesincrMin"
        Me.lblPorcentajeRadioModenActivoDesincrMin.Size = New System.Drawing.Size(15, 13)
        Me.lblPorcentajeRadioModenActivoDesincrMin.TabIndex = 126
        Me.lblPorcentajeRadioModenActivoDesincrMin.Text = "%"
        '
        'txtPorcentajeRadioModenActivoDesincr
        '
        Me.txtPorcentajeRadioModenActivoDesincr.Location = New System.Drawing.Point(224, 392)
        Me.txtPorcentajeRadioModenActivoDesincr.Name = "txtPorcentajeRadioModenActivoDesincr"
        Me.txtPorcentajeRadioModenActivoDesincr.Size = New System.Drawing.Size(35, 20)
        Me.txtPorcentajeRadioModenActivoDesincr.TabIndex = 128
        '
        'txtTmpRadioModemActivoDesincronización
        '
        Me.txtTmpRadioModemActivoDesincronización.Location = New System.Drawing.Point(150, 392)
        Me.txtTmpRadioModemActivoDesincronización.Name = "txtTmpRadioModemActivoDesincronización"
        Me.txtTmpRadioModemActivoDesincronización.Size = New System.Drawing.Size(35, 20)
        Me.txtTmpRadioModemActivoDesincronización.TabIndex = 129
        '
        'lblMinMaxSinNotMinu
        '
        Me.lblMinMaxSinNotMinu.AutoSize = True
        Me.lblMinMaxSinNotMinu.Location = New System.Drawing.Point(241, 143)
        Me.lblMinMaxSinNotMinu.Name = "lblMinMaxSinNotMinu"
        Me.lblMinMaxSinNotMinu.Size = New System.Drawing.Size(26, 13)
        Me.lblMinMaxSinNotMinu.TabIndex = 126
        Me.lblMinMaxSinNotMinu.Text = "min."
        '
        'lblTmpRadioModemActivoDesincronizaciónMin
        '
        Me.lblTmpRadioModemActivoDesincronizaciónMin.AutoSize = True
        Me.lblTmpRadioModemActivoDesincronizaciónMin.Location = New System.Drawing.Point(191, 396)
        Me.lblTmpRadioModemActivoDesincronizaciónMin.Name = "lblTmpRadioModemActivoDesincronizaciónMin"
        Me.lblTmpRadioModemActivoDesincronizaciónMin.Size = New System.Drawing.Size(35, 13)
        Me.lblTmpRadioModemActivoDesincronizaciónMin.TabIndex = 126
        Me.lblTmpRadioModemActivoDesincronizaciónMin.Text = "min. - "
        '
        'lblHorasResetRadioh
        '
        Me.lblHorasResetRadioh.AutoSize = True
        Me.lblHorasResetRadioh.Location = New System.Drawing.Point(246, 370)
        Me.lblHorasResetRadioh.Name = "lblHorasResetRadioh"
        Me.lblHorasResetRadioh.Size = New System.Drawing.Size(16, 13)
        Me.lblHorasResetRadioh.TabIndex = 126
        Me.lblHorasResetRadioh.Text = "h."
        '
        'txtHorasResetRadio
        '
        Me.txtHorasResetRadio.Location = New System.Drawing.Point(150, 367)
        Me.txtHorasResetRadio.Name = "txtHorasResetRadio"
        Me.txtHorasResetRadio.Size = New System.Drawing.Size(90, 20)
        Me.txtHorasResetRadio.TabIndex = 102
        '
        'lblHorasResetRadio
        '
        Me.lblHorasResetRadio.AutoSize = True
        Me.lblHorasResetRadio.Location = New System.Drawing.Point(13, 370)
        Me.lblHorasResetRadio.Name = "lblHorasResetRadio"
        Me.lblHorasResetRadio.Size = New System.Drawing.Size(116, 13)
        Me.lblHorasResetRadio.TabIndex = 101
        Me.lblHorasResetRadio.Text = "Reset módulo de radio:"
        '
        'txtLongSuperframe
        '
        Me.txtLongSuperframe.Location = New System.Drawing.Point(129, 165)
        Me.txtLongSuperframe.Name = "txtLongSuperframe"
        Me.txtLongSuperframe.Size = New System.Drawing.Size(130, 20)
        Me.txtLongSuperframe.TabIndex = 100
        '
        'lblLongSuperframe
        '
        Me.lblLongSuperframe.AutoSize = True
        Me.lblLongSuperframe.Location = New System.Drawing.Point(13, 168)
        Me.lblLongSuperframe.Name = "lblLongSuperframe"
        Me.lblLongSuperframe.Size = New System.Drawing.Size(108, 13)
        Me.lblLongSuperframe.TabIndex = 99
        Me.lblLongSuperframe.Text = "Duración superframe:"
        '
        'txtIDred
        '
        Me.txtIDred.Location = New System.Drawing.Point(121, 90)
        Me.txtIDred.Name = "txtIDred"
        Me.txtIDred.Size = New System.Drawing.Size(138, 20)
        Me.txtIDred.TabIndex = 78
        '
        'lblIDred
        '
        Me.lblIDred.AutoSize = True
        Me.lblIDred.Location = New System.Drawing.Point(13, 93)
        Me.lblIDred.Name = "lblIDred"
        Me.lblIDred.Size = New System.Drawing.Size(101, 13)
        Me.lblIDred.TabIndex = 77
        Me.lblIDred.Text = "Identificador de red:"
        '
        'txtIDBaliza
        '
        Me.txtIDBaliza.Location = New System.Drawing.Point(121, 40)
        Me.txtIDBaliza.Name = "txtIDBaliza"
        Me.txtIDBaliza.Size = New System.Drawing.Size(138, 20)
        Me.txtIDBaliza.TabIndex = 76
        '
        'lblIdBaliza
        '
        Me.lblIdBaliza.AutoSize = True
        Me.lblIdBaliza.Location = New System.Drawing.Point(13, 43)
        Me.lblIdBaliza.Name = "lblIdBaliza"
        Me.lblIdBaliza.Size = New System.Drawing.Size(93, 13)
        Me.lblIdBaliza.TabIndex = 75
        Me.lblIdBaliza.Text = "Nombre de Baliza:"
        '
        'cboxModoBajoConsumo
        '
        Me.cboxModoBajoConsumo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxModoBajoConsumo.FormattingEnabled = True
        Me.cboxModoBajoConsumo.Items.AddRange(New Object() {"Off", "Parcial", "Total"})
        Me.cboxModoBajoConsumo.Location = New System.Drawing.Point(129, 190)
        Me.cboxModoBajoConsumo.Name = "cboxModoBajoConsumo"
        Me.cboxModoBajoConsumo.Size = New System.Drawing.Size(130, 21)
        Me.cboxModoBajoConsumo.TabIndex = 22
        '
        'lblModoBajoConsumo
        '
        Me.lblModoBajoConsumo.AutoSize = True
        Me.lblModoBajoConsumo.Location = New System.Drawing.Point(13, 193)
        Me.lblModoBajoConsumo.Name = "lblModoBajoConsumo"
        Me.lblModoBajoConsumo.Size = New System.Drawing.Size(109, 13)
        Me.lblModoBajoConsumo.TabIndex = 21
        Me.lblModoBajoConsumo.Text = "Modo bajo consumo :"
        '
        'txtSegundosRadiocraftOFF
        '
        Me.txtSegundosRadiocraftOFF.Location = New System.Drawing.Point(150, 443)
        Me.txtSegundosRadiocraftOFF.Name = "txtSegundosRadiocraftOFF"
        Me.txtSegundosRadiocraftOFF.Size = New System.Drawing.Size(45, 20)
        Me.txtSegundosRadiocraftOFF.TabIndex = 8
        '
        'cmbTipoDispositivoRadiocraft
        '
        Me.cmbTipoDispositivoRadiocraft.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoDispositivoRadiocraft.FormattingEnabled = True
        Me.cmbTipoDispositivoRadiocraft.Items.AddRange(New Object() {"Router", "Punto final"})
        Me.cmbTipoDispositivoRadiocraft.Location = New System.Drawing.Point(129, 342)
        Me.cmbTipoDispositivoRadiocraft.Name = "cmbTipoDispositivoRadiocraft"
        Me.cmbTipoDispositivoRadiocraft.Size = New System.Drawing.Size(130, 21)
        Me.cmbTipoDispositivoRadiocraft.TabIndex = 20
        '
        'cboxCriterioAsociacion
        '
        Me.cboxCriterioAsociacion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxCriterioAsociacion.FormattingEnabled = True
        Me.cboxCriterioAsociacion.Items.AddRange(New Object() {"Profundo", "Alto Nivel"})
        Me.cboxCriterioAsociacion.Location = New System.Drawing.Point(129, 316)
        Me.cboxCriterioAsociacion.Name = "cboxCriterioAsociacion"
        Me.cboxCriterioAsociacion.Size = New System.Drawing.Size(130, 21)
        Me.cboxCriterioAsociacion.TabIndex = 20
        '
        'txtSegundosRadiocraftON
        '
        Me.txtSegundosRadiocraftON.Location = New System.Drawing.Point(150, 419)
        Me.txtSegundosRadiocraftON.Name = "txtSegundosRadiocraftON"
        Me.txtSegundosRadiocraftON.Size = New System.Drawing.Size(45, 20)
        Me.txtSegundosRadiocraftON.TabIndex = 8
        '
        'lblTipoDispositivoRadiocraft
        '
        Me.lblTipoDispositivoRadiocraft.AutoSize = True
        Me.lblTipoDispositivoRadiocraft.Location = New System.Drawing.Point(13, 345)
        Me.lblTipoDispositivoRadiocraft.Name = "lblTipoDispositivoRadiocraft"
        Me.lblTipoDispositivoRadiocraft.Size = New System.Drawing.Size(115, 13)
        Me.lblTipoDispositivoRadiocraft.TabIndex = 19
        Me.lblTipoDispositivoRadiocraft.Text = "Comportamiento radio :"
        '
        'lblCriterioAsociacion
        '
        Me.lblCriterioAsociacion.AutoSize = True
        Me.lblCriterioAsociacion.Location = New System.Drawing.Point(13, 319)
        Me.lblCriterioAsociacion.Name = "lblCriterioAsociacion"
        Me.lblCriterioAsociacion.Size = New System.Drawing.Size(114, 13)
        Me.lblCriterioAsociacion.TabIndex = 19
        Me.lblCriterioAsociacion.Text = "Criterio de asociación :"
        '
        'cboxModoAsociacion
        '
        Me.cboxModoAsociacion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxModoAsociacion.FormattingEnabled = True
        Me.cboxModoAsociacion.Items.AddRange(New Object() {"Automático", "Manual"})
        Me.cboxModoAsociacion.Location = New System.Drawing.Point(129, 291)
        Me.cboxModoAsociacion.Name = "cboxModoAsociacion"
        Me.cboxModoAsociacion.Size = New System.Drawing.Size(130, 21)
        Me.cboxModoAsociacion.TabIndex = 18
        '
        'lblModoAsociacion
        '
        Me.lblModoAsociacion.AutoSize = True
        Me.lblModoAsociacion.Location = New System.Drawing.Point(13, 294)
        Me.lblModoAsociacion.Name = "lblModoAsociacion"
        Me.lblModoAsociacion.Size = New System.Drawing.Size(106, 13)
        Me.lblModoAsociacion.TabIndex = 17
        Me.lblModoAsociacion.Text = "Modo de asociación:"
        '
        'lblTmpRadioModemActivoDesincronización
        '
        Me.lblTmpRadioModemActivoDesincronización.AutoSize = True
        Me.lblTmpRadioModemActivoDesincronización.Location = New System.Drawing.Point(13, 396)
        Me.lblTmpRadioModemActivoDesincronización.Name = "lblTmpRadioModemActivoDesincronización"
        Me.lblTmpRadioModemActivoDesincronización.Size = New System.Drawing.Size(129, 13)
        Me.lblTmpRadioModemActivoDesincronización.TabIndex = 85
        Me.lblTmpRadioModemActivoDesincronización.Text = "Activ. Radio M. desincro :"
        '
        'cboxNivelPotencia
        '
        Me.cboxNivelPotencia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxNivelPotencia.FormattingEnabled = True
        Me.cboxNivelPotencia.Items.AddRange(New Object() {"25   mW", "100 mW", "500 mW"})
        Me.cboxNivelPotencia.Location = New System.Drawing.Point(129, 215)
        Me.cboxNivelPotencia.Name = "cboxNivelPotencia"
        Me.cboxNivelPotencia.Size = New System.Drawing.Size(130, 21)
        Me.cboxNivelPotencia.TabIndex = 16
        '
        'lblNivelPotencia
        '
        Me.lblNivelPotencia.AutoSize = True
        Me.lblNivelPotencia.Location = New System.Drawing.Point(13, 218)
        Me.lblNivelPotencia.Name = "lblNivelPotencia"
        Me.lblNivelPotencia.Size = New System.Drawing.Size(81, 13)
        Me.lblNivelPotencia.TabIndex = 15
        Me.lblNivelPotencia.Text = "Potencia radio :"
        '
        'txtMinutMaxSinNot
        '
        Me.txtMinutMaxSinNot.Location = New System.Drawing.Point(195, 140)
        Me.txtMinutMaxSinNot.Name = "txtMinutMaxSinNot"
        Me.txtMinutMaxSinNot.Size = New System.Drawing.Size(45, 20)
        Me.txtMinutMaxSinNot.TabIndex = 8
        '
        'lblMinMaxSinNot
        '
        Me.lblMinMaxSinNot.AutoSize = True
        Me.lblMinMaxSinNot.Location = New System.Drawing.Point(13, 143)
        Me.lblMinMaxSinNot.Name = "lblMinMaxSinNot"
        Me.lblMinMaxSinNot.Size = New System.Drawing.Size(164, 13)
        Me.lblMinMaxSinNot.TabIndex = 7
        Me.lblMinMaxSinNot.Text = "Max. sin noticias del coordinador:"
        '
        'txtUltimaIDL
        '
        Me.txtUltimaIDL.Location = New System.Drawing.Point(195, 116)
        Me.txtUltimaIDL.Name = "txtUltimaIDL"
        Me.txtUltimaIDL.Size = New System.Drawing.Size(45, 20)
        Me.txtUltimaIDL.TabIndex = 6
        Me.txtUltimaIDL.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtUltimaIDH
        '
        Me.txtUltimaIDH.Location = New System.Drawing.Point(141, 115)
        Me.txtUltimaIDH.Name = "txtUltimaIDH"
        Me.txtUltimaIDH.Size = New System.Drawing.Size(45, 20)
        Me.txtUltimaIDH.TabIndex = 5
        Me.txtUltimaIDH.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblUltimaIDConocida
        '
        Me.lblUltimaIDConocida.AutoSize = True
        Me.lblUltimaIDConocida.Location = New System.Drawing.Point(13, 118)
        Me.lblUltimaIDConocida.Name = "lblUltimaIDConocida"
        Me.lblUltimaIDConocida.Size = New System.Drawing.Size(127, 13)
        Me.lblUltimaIDConocida.TabIndex = 4
        Me.lblUltimaIDConocida.Text = "Última ID Conocida H - L:"
        '
        'txtPassword
        '
        Me.txtPassword.Location = New System.Drawing.Point(121, 65)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.Size = New System.Drawing.Size(138, 20)
        Me.txtPassword.TabIndex = 3
        '
        'lblPassword
        '
        Me.lblPassword.AutoSize = True
        Me.lblPassword.Location = New System.Drawing.Point(13, 68)
        Me.lblPassword.Name = "lblPassword"
        Me.lblPassword.Size = New System.Drawing.Size(56, 13)
        Me.lblPassword.TabIndex = 2
        Me.lblPassword.Text = "Password:"
        '
        'txtNumBaliza
        '
        Me.txtNumBaliza.Location = New System.Drawing.Point(121, 15)
        Me.txtNumBaliza.Name = "txtNumBaliza"
        Me.txtNumBaliza.Size = New System.Drawing.Size(138, 20)
        Me.txtNumBaliza.TabIndex = 1
        '
        'lblNumBaliza
        '
        Me.lblNumBaliza.AutoSize = True
        Me.lblNumBaliza.Location = New System.Drawing.Point(13, 18)
        Me.lblNumBaliza.Name = "lblNumBaliza"
        Me.lblNumBaliza.Size = New System.Drawing.Size(93, 13)
        Me.lblNumBaliza.TabIndex = 0
        Me.lblNumBaliza.Text = "Número de Baliza:"
        '
        'lblSegundosRadiocraftON
        '
        Me.lblSegundosRadiocraftON.AutoSize = True
        Me.lblSegundosRadiocraftON.ForeColor = System.Drawing.Color.Black
        Me.lblSegundosRadiocraftON.Location = New System.Drawing.Point(13, 423)
        Me.lblSegundosRadiocraftON.Name = "lblSegundosRadiocraftON"
        Me.lblSegundosRadiocraftON.Size = New System.Drawing.Size(134, 13)
        Me.lblSegundosRadiocraftON.TabIndex = 130
        Me.lblSegundosRadiocraftON.Text = "Tiempo radio ON (0 = inf.) :"
        '
        'lblSegundosRadiocraftOFF
        '
        Me.lblSegundosRadiocraftOFF.AutoSize = True
        Me.lblSegundosRadiocraftOFF.Location = New System.Drawing.Point(13, 447)
        Me.lblSegundosRadiocraftOFF.Name = "lblSegundosRadiocraftOFF"
        Me.lblSegundosRadiocraftOFF.Size = New System.Drawing.Size(138, 13)
        Me.lblSegundosRadiocraftOFF.TabIndex = 17
        Me.lblSegundosRadiocraftOFF.Text = "Tiempo radio OFF (0 = inf.) :"
        '
        'btnMostrarParametros
        '
        Me.btnMostrarParametros.Location = New System.Drawing.Point(492, 631)
        Me.btnMostrarParametros.Name = "btnMostrarParametros"
        Me.btnMostrarParametros.Size = New System.Drawing.Size(116, 28)
        Me.btnMostrarParametros.TabIndex = 135
        Me.btnMostrarParametros.Text = "Inicializar"
        Me.btnMostrarParametros.UseVisualStyleBackColor = True
        '
        'btnLoadFileMT300
        '
        Me.btnLoadFileMT300.Location = New System.Drawing.Point(733, 639)
        Me.btnLoadFileMT300.Name = "btnLoadFileMT300"
        Me.btnLoadFileMT300.Size = New System.Drawing.Size(116, 28)
        Me.btnLoadFileMT300.TabIndex = 0
        Me.btnLoadFileMT300.Text = "Abrir fichero"
        Me.btnLoadFileMT300.UseVisualStyleBackColor = True
        '
        'btnEscribirFicheroIridium
        '
        Me.btnEscribirFicheroIridium.Location = New System.Drawing.Point(349, 664)
        Me.btnEscribirFicheroIridium.Name = "btnEscribirFicheroIridium"
        Me.btnEscribirFicheroIridium.Size = New System.Drawing.Size(116, 28)
        Me.btnEscribirFicheroIridium.TabIndex = 134
        Me.btnEscribirFicheroIridium.Text = "Escribir Fichero .sbd"
        Me.btnEscribirFicheroIridium.UseVisualStyleBackColor = True
        '
        'chkRS232Directo
        '
        Me.chkRS232Directo.Location = New System.Drawing.Point(492, 672)
        Me.chkRS232Directo.Name = "chkRS232Directo"
        Me.chkRS232Directo.Size = New System.Drawing.Size(191, 16)
        Me.chkRS232Directo.TabIndex = 120
        Me.chkRS232Directo.Text = "Conexión directa RS-232"
        Me.chkRS232Directo.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.chkRS232Directo.UseVisualStyleBackColor = True
        '
        'btnLeerFicheroIridium
        '
        Me.btnLeerFicheroIridium.Location = New System.Drawing.Point(349, 631)
        Me.btnLeerFicheroIridium.Name = "btnLeerFicheroIridium"
        Me.btnLeerFicheroIridium.Size = New System.Drawing.Size(116, 28)
        Me.btnLeerFicheroIridium.TabIndex = 134
        Me.btnLeerFicheroIridium.Text = "Leer Fichero .sbd"
        Me.btnLeerFicheroIridium.UseVisualStyleBackColor = True
        '
        'btnSaveFileMT300
        '
        Me.btnSaveFileMT300.Location = New System.Drawing.Point(733, 672)
        Me.btnSaveFileMT300.Name = "btnSaveFileMT300"
        Me.btnSaveFileMT300.Size = New System.Drawing.Size(116, 28)
        Me.btnSaveFileMT300.TabIndex = 0
        Me.btnSaveFileMT300.Text = "Guardar fichero"
        Me.btnSaveFileMT300.UseVisualStyleBackColor = True
        '
        'GroupBox54
        '
        Me.GroupBox54.Controls.Add(Me.TabControl1)
        Me.GroupBox54.Controls.Add(Me.TabSalidaIridium)
        Me.GroupBox54.Location = New System.Drawing.Point(686, 3)
        Me.GroupBox54.Name = "GroupBox54"
        Me.GroupBox54.Size = New System.Drawing.Size(327, 275)
        Me.GroupBox54.TabIndex = 133
        Me.GroupBox54.TabStop = False
        Me.GroupBox54.Text = "  Estado entradas externas"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage36)
        Me.TabControl1.Controls.Add(Me.TabPage37)
        Me.TabControl1.Controls.Add(Me.TabPage38)
        Me.TabControl1.Controls.Add(Me.TabPage39)
        Me.TabControl1.Location = New System.Drawing.Point(17, 19)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(295, 124)
        Me.TabControl1.TabIndex = 132
        '
        'TabPage36
        '
        Me.TabPage36.Controls.Add(Me.gboxEntradaExterna1)
        Me.TabPage36.Location = New System.Drawing.Point(4, 22)
        Me.TabPage36.Name = "TabPage36"
        Me.TabPage36.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage36.Size = New System.Drawing.Size(287, 98)
        Me.TabPage36.TabIndex = 0
        Me.TabPage36.Text = "Externa 1 "
        Me.TabPage36.UseVisualStyleBackColor = True
        '
        'gboxEntradaExterna1
        '
        Me.gboxEntradaExterna1.Controls.Add(Me.cmbTipoExterna1)
        Me.gboxEntradaExterna1.Controls.Add(Me.txtTmpActivacionExt1)
        Me.gboxEntradaExterna1.Controls.Add(Me.lblsegActivacionExt1)
        Me.gboxEntradaExterna1.Controls.Add(Me.lblTmpActivacionExt1)
        Me.gboxEntradaExterna1.Controls.Add(Me.rbAbierto1)
        Me.gboxEntradaExterna1.Controls.Add(Me.rbCerrado1)
        Me.gboxEntradaExterna1.Location = New System.Drawing.Point(9, 9)
        Me.gboxEntradaExterna1.Name = "gboxEntradaExterna1"
        Me.gboxEntradaExterna1.Size = New System.Drawing.Size(250, 75)
        Me.gboxEntradaExterna1.TabIndex = 124
        Me.gboxEntradaExterna1.TabStop = False
        '
        'cmbTipoExterna1
        '
        Me.cmbTipoExterna1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoExterna1.FormattingEnabled = True
        Me.cmbTipoExterna1.Items.AddRange(New Object() {"Biestable", "Monoestable"})
        Me.cmbTipoExterna1.Location = New System.Drawing.Point(155, 21)
        Me.cmbTipoExterna1.Name = "cmbTipoExterna1"
        Me.cmbTipoExterna1.Size = New System.Drawing.Size(89, 21)
        Me.cmbTipoExterna1.TabIndex = 106
        '
        'txtTmpActivacionExt1
        '
        Me.txtTmpActivacionExt1.Location = New System.Drawing.Point(95, 47)
        Me.txtTmpActivacionExt1.Mask = "999,9"
        Me.txtTmpActivacionExt1.Name = "txtTmpActivacionExt1"
        Me.txtTmpActivacionExt1.Size = New System.Drawing.Size(45, 20)
        Me.txtTmpActivacionExt1.TabIndex = 103
        Me.txtTmpActivacionExt1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblsegActivacionExt1
        '
        Me.lblsegActivacionExt1.AutoSize = True
        Me.lblsegActivacionExt1.Location = New System.Drawing.Point(144, 50)
        Me.lblsegActivacionExt1.Name = "lblsegActivacionExt1"
        Me.lblsegActivacionExt1.Size = New System.Drawing.Size(64, 13)
        Me.lblsegActivacionExt1.TabIndex = 102
        Me.lblsegActivacionExt1.Text = "(XXX,X seg)"
        '
        'lblTmpActivacionExt1
        '
        Me.lblTmpActivacionExt1.AutoSize = True
        Me.lblTmpActivacionExt1.Location = New System.Drawing.Point(9, 50)
        Me.lblTmpActivacionExt1.Name = "lblTmpActivacionExt1"
        Me.lblTmpActivacionExt1.Size = New System.Drawing.Size(89, 13)
        Me.lblTmpActivacionExt1.TabIndex = 101
        Me.lblTmpActivacionExt1.Text = "Tmp. activación :"
        '
        'rbAbierto1
        '
        Me.rbAbierto1.AutoSize = True
        Me.rbAbierto1.Checked = True
        Me.rbAbierto1.Location = New System.Drawing.Point(12, 22)
        Me.rbAbierto1.Name = "rbAbierto1"
        Me.rbAbierto1.Size = New System.Drawing.Size(58, 17)
        Me.rbAbierto1.TabIndex = 74
        Me.rbAbierto1.TabStop = True
        Me.rbAbierto1.Text = "Abierto"
        Me.rbAbierto1.UseVisualStyleBackColor = True
        '
        'rbCerrado1
        '
        Me.rbCerrado1.AutoSize = True
        Me.rbCerrado1.Location = New System.Drawing.Point(76, 22)
        Me.rbCerrado1.Name = "rbCerrado1"
        Me.rbCerrado1.Size = New System.Drawing.Size(62, 17)
        Me.rbCerrado1.TabIndex = 75
        Me.rbCerrado1.Text = "Cerrado"
        Me.rbCerrado1.UseVisualStyleBackColor = True
        '
        'TabPage37
        '
        Me.TabPage37.Controls.Add(Me.gboxEntradaExterna2)
        Me.TabPage37.Location = New System.Drawing.Point(4, 22)
        Me.TabPage37.Name = "TabPage37"
        Me.TabPage37.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage37.Size = New System.Drawing.Size(287, 98)
        Me.TabPage37.TabIndex = 1
        Me.TabPage37.Text = "Externa 2"
        Me.TabPage37.UseVisualStyleBackColor = True
        '
        'gboxEntradaExterna2
        '
        Me.gboxEntradaExterna2.Controls.Add(Me.cmbTipoExterna2)
        Me.gboxEntradaExterna2.Controls.Add(Me.txtTmpActivacionExt2)
        Me.gboxEntradaExterna2.Controls.Add(Me.lblsegActivacionExt2)
        Me.gboxEntradaExterna2.Controls.Add(Me.lblTmpActivacionExt2)
        Me.gboxEntradaExterna2.Controls.Add(Me.rbCerrado2)
        Me.gboxEntradaExterna2.Controls.Add(Me.rbAbierto2)
        Me.gboxEntradaExterna2.Location = New System.Drawing.Point(9, 9)
        Me.gboxEntradaExterna2.Name = "gboxEntradaExterna2"
        Me.gboxEntradaExterna2.Size = New System.Drawing.Size(250, 75)
        Me.gboxEntradaExterna2.TabIndex = 123
        Me.gboxEntradaExterna2.TabStop = False
        '
        'cmbTipoExterna2
        '
        Me.cmbTipoExterna2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoExterna2.FormattingEnabled = True
        Me.cmbTipoExterna2.Items.AddRange(New Object() {"Biestable", "Monoestable"})
        Me.cmbTipoExterna2.Location = New System.Drawing.Point(155, 21)
        Me.cmbTipoExterna2.Name = "cmbTipoExterna2"
        Me.cmbTipoExterna2.Size = New System.Drawing.Size(89, 21)
        Me.cmbTipoExterna2.TabIndex = 106
        '
        'txtTmpActivacionExt2
        '
        Me.txtTmpActivacionExt2.Location = New System.Drawing.Point(95, 47)
        Me.txtTmpActivacionExt2.Mask = "999,9"
        Me.txtTmpActivacionExt2.Name = "txtTmpActivacionExt2"
        Me.txtTmpActivacionExt2.Size = New System.Drawing.Size(45, 20)
        Me.txtTmpActivacionExt2.TabIndex = 104
        Me.txtTmpActivacionExt2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblsegActivacionExt2
        '
        Me.lblsegActivacionExt2.AutoSize = True
        Me.lblsegActivacionExt2.Location = New System.Drawing.Point(144, 50)
        Me.lblsegActivacionExt2.Name = "lblsegActivacionExt2"
        Me.lblsegActivacionExt2.Size = New System.Drawing.Size(64, 13)
        Me.lblsegActivacionExt2.TabIndex = 102
        Me.lblsegActivacionExt2.Text = "(XXX,X seg)"
        '
        'lblTmpActivacionExt2
        '
        Me.lblTmpActivacionExt2.AutoSize = True
        Me.lblTmpActivacionExt2.Location = New System.Drawing.Point(9, 50)
        Me.lblTmpActivacionExt2.Name = "lblTmpActivacionExt2"
        Me.lblTmpActivacionExt2.Size = New System.Drawing.Size(89, 13)
        Me.lblTmpActivacionExt2.TabIndex = 101
        Me.lblTmpActivacionExt2.Text = "Tmp. activación :"
        '
        'rbCerrado2
        '
        Me.rbCerrado2.AutoSize = True
        Me.rbCerrado2.Location = New System.Drawing.Point(76, 22)
        Me.rbCerrado2.Name = "rbCerrado2"
        Me.rbCerrado2.Size = New System.Drawing.Size(62, 17)
        Me.rbCerrado2.TabIndex = 78
        Me.rbCerrado2.TabStop = True
        Me.rbCerrado2.Text = "Cerrado"
        Me.rbCerrado2.UseVisualStyleBackColor = True
        '
        'rbAbierto2
        '
        Me.rbAbierto2.AutoSize = True
        Me.rbAbierto2.Location = New System.Drawing.Point(12, 22)
        Me.rbAbierto2.Name = "rbAbierto2"
        Me.rbAbierto2.Size = New System.Drawing.Size(58, 17)
        Me.rbAbierto2.TabIndex = 77
        Me.rbAbierto2.TabStop = True
        Me.rbAbierto2.Text = "Abierto"
        Me.rbAbierto2.UseVisualStyleBackColor = True
    End Sub


#End Region

End Class
