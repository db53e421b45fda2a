Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart22()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        '
        'picMMBTelEstado1
        '
        Me.picMMBTelEstado1.Size = New System.Drawing.Size(16, 16)
        Me.picMMBTelEstado1.TabIndex = 37
        Me.picMMBTelEstado1.TabStop = False
        '
        'picMMBTelEstado8
        '
        Me.picMMBTelEstado8.Image = CType(resources.GetObject("picMMBTelEstado8.Image"), System.Drawing.Image)
        Me.picMMBTelEstado8.Location = New System.Drawing.Point(8, 145)
        Me.picMMBTelEstado8.Name = "picMMBTelEstado8"
        Me.picMMBTelEstado8.Size = New System.Drawing.Size(16, 16)
        Me.picMMBTelEstado8.TabIndex = 39
        Me.picMMBTelEstado8.TabStop = False
        '
        'picMMBTelEstado2
        '
        Me.picMMBTelEstado2.Image = CType(resources.GetObject("picMMBTelEstado2.Image"), System.Drawing.Image)
        Me.picMMBTelEstado2.Location = New System.Drawing.Point(8, 40)
        Me.picMMBTelEstado2.Name = "picMMBTelEstado2"
        Me.picMMBTelEstado2.Size = New System.Drawing.Size(16, 16)
        Me.picMMBTelEstado2.TabIndex = 38
        Me.picMMBTelEstado2.TabStop = False
        '
        'picMMBTelEstado3
        '
        Me.picMMBTelEstado3.Image = CType(resources.GetObject("picMMBTelEstado3.Image"), System.Drawing.Image)
        Me.picMMBTelEstado3.Location = New System.Drawing.Point(8, 61)
        Me.picMMBTelEstado3.Name = "picMMBTelEstado3"
        Me.picMMBTelEstado3.Size = New System.Drawing.Size(16, 16)
        Me.picMMBTelEstado3.TabIndex = 39
        Me.picMMBTelEstado3.TabStop = False
        '
        'lblmmbTelEstado10
        '
        Me.lblmmbTelEstado10.AutoSize = True
        Me.lblmmbTelEstado10.Location = New System.Drawing.Point(34, 188)
        Me.lblmmbTelEstado10.Name = "lblmmbTelEstado10"
        Me.lblmmbTelEstado10.Size = New System.Drawing.Size(20, 13)
        Me.lblmmbTelEstado10.TabIndex = 40
        Me.lblmmbTelEstado10.Text = "S9"
        '
        'lblmmbTelEstado9
        '
        Me.lblmmbTelEstado9.AutoSize = True
        Me.lblmmbTelEstado9.Location = New System.Drawing.Point(34, 167)
        Me.lblmmbTelEstado9.Name = "lblmmbTelEstado9"
        Me.lblmmbTelEstado9.Size = New System.Drawing.Size(20, 13)
        Me.lblmmbTelEstado9.TabIndex = 40
        Me.lblmmbTelEstado9.Text = "S8"
        '
        'picMMBTelEstado11
        '
        Me.picMMBTelEstado11.Image = CType(resources.GetObject("picMMBTelEstado11.Image"), System.Drawing.Image)
        Me.picMMBTelEstado11.Location = New System.Drawing.Point(7, 228)
        Me.picMMBTelEstado11.Name = "picMMBTelEstado11"
        Me.picMMBTelEstado11.Size = New System.Drawing.Size(16, 16)
        Me.picMMBTelEstado11.TabIndex = 43
        Me.picMMBTelEstado11.TabStop = False
        '
        'picMMBTelEstado5
        '
        Me.picMMBTelEstado5.Image = CType(resources.GetObject("picMMBTelEstado5.Image"), System.Drawing.Image)
        Me.picMMBTelEstado5.Location = New System.Drawing.Point(7, 208)
        Me.picMMBTelEstado5.Name = "picMMBTelEstado5"
        Me.picMMBTelEstado5.Size = New System.Drawing.Size(16, 16)
        Me.picMMBTelEstado5.TabIndex = 43
        Me.picMMBTelEstado5.TabStop = False
        '
        'picMMBTelEstado10
        '
        Me.picMMBTelEstado10.Image = CType(resources.GetObject("picMMBTelEstado10.Image"), System.Drawing.Image)
        Me.picMMBTelEstado10.Location = New System.Drawing.Point(8, 187)
        Me.picMMBTelEstado10.Name = "picMMBTelEstado10"
        Me.picMMBTelEstado10.Size = New System.Drawing.Size(16, 16)
        Me.picMMBTelEstado10.TabIndex = 41
        Me.picMMBTelEstado10.TabStop = False
        '
        'lblmmbTelEstado4
        '
        Me.lblmmbTelEstado4.AutoSize = True
        Me.lblmmbTelEstado4.Location = New System.Drawing.Point(34, 83)
        Me.lblmmbTelEstado4.Name = "lblmmbTelEstado4"
        Me.lblmmbTelEstado4.Size = New System.Drawing.Size(20, 13)
        Me.lblmmbTelEstado4.TabIndex = 40
        Me.lblmmbTelEstado4.Text = "S4"
        '
        'picMMBTelEstado9
        '
        Me.picMMBTelEstado9.Image = CType(resources.GetObject("picMMBTelEstado9.Image"), System.Drawing.Image)
        Me.picMMBTelEstado9.Location = New System.Drawing.Point(8, 166)
        Me.picMMBTelEstado9.Name = "picMMBTelEstado9"
        Me.picMMBTelEstado9.Size = New System.Drawing.Size(16, 16)
        Me.picMMBTelEstado9.TabIndex = 41
        Me.picMMBTelEstado9.TabStop = False
        '
        'lblmmbTelEstado11
        '
        Me.lblmmbTelEstado11.AutoSize = True
        Me.lblmmbTelEstado11.Location = New System.Drawing.Point(33, 229)
        Me.lblmmbTelEstado11.Name = "lblmmbTelEstado11"
        Me.lblmmbTelEstado11.Size = New System.Drawing.Size(96, 13)
        Me.lblmmbTelEstado11.TabIndex = 42
        Me.lblmmbTelEstado11.Text = "Estado Dia/Noche"
        '
        'lblmmbTelEstado5
        '
        Me.lblmmbTelEstado5.AutoSize = True
        Me.lblmmbTelEstado5.Location = New System.Drawing.Point(33, 209)
        Me.lblmmbTelEstado5.Name = "lblmmbTelEstado5"
        Me.lblmmbTelEstado5.Size = New System.Drawing.Size(117, 13)
        Me.lblmmbTelEstado5.TabIndex = 42
        Me.lblmmbTelEstado5.Text = "Estado Salida Potencia"
        '
        'picMMBTelEstado4
        '
        Me.picMMBTelEstado4.Image = CType(resources.GetObject("picMMBTelEstado4.Image"), System.Drawing.Image)
        Me.picMMBTelEstado4.Location = New System.Drawing.Point(8, 82)
        Me.picMMBTelEstado4.Name = "picMMBTelEstado4"
        Me.picMMBTelEstado4.Size = New System.Drawing.Size(16, 16)
        Me.picMMBTelEstado4.TabIndex = 41
        Me.picMMBTelEstado4.TabStop = False
        '
        'Label203
        '
        Me.Label203.AutoSize = True
        Me.Label203.Location = New System.Drawing.Point(19, 51)
        Me.Label203.Name = "Label203"
        Me.Label203.Size = New System.Drawing.Size(49, 13)
        Me.Label203.TabIndex = 6
        Me.Label203.Text = "Destino :"
        '
        'gboxmmbTelemandoOnOff
        '
        Me.gboxmmbTelemandoOnOff.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gboxmmbTelemandoOnOff.Controls.Add(Me.rbnmmbTelemando_OFF)
        Me.gboxmmbTelemandoOnOff.Controls.Add(Me.rbnmmbTelemando_ON)
        Me.gboxmmbTelemandoOnOff.Location = New System.Drawing.Point(323, 36)
        Me.gboxmmbTelemandoOnOff.Name = "gboxmmbTelemandoOnOff"
        Me.gboxmmbTelemandoOnOff.Size = New System.Drawing.Size(218, 60)
        Me.gboxmmbTelemandoOnOff.TabIndex = 1
        Me.gboxmmbTelemandoOnOff.TabStop = False
        Me.gboxmmbTelemandoOnOff.Text = "  Opciones Salida  "
        Me.gboxmmbTelemandoOnOff.Visible = False
        '
        'rbnmmbTelemando_OFF
        '
        Me.rbnmmbTelemando_OFF.AutoSize = True
        Me.rbnmmbTelemando_OFF.Location = New System.Drawing.Point(93, 25)
        Me.rbnmmbTelemando_OFF.Name = "rbnmmbTelemando_OFF"
        Me.rbnmmbTelemando_OFF.Size = New System.Drawing.Size(45, 17)
        Me.rbnmmbTelemando_OFF.TabIndex = 7
        Me.rbnmmbTelemando_OFF.TabStop = True
        Me.rbnmmbTelemando_OFF.Text = "OFF"
        Me.rbnmmbTelemando_OFF.UseVisualStyleBackColor = True
        '
        'rbnmmbTelemando_ON
        '
        Me.rbnmmbTelemando_ON.AutoSize = True
        Me.rbnmmbTelemando_ON.Location = New System.Drawing.Point(22, 25)
        Me.rbnmmbTelemando_ON.Name = "rbnmmbTelemando_ON"
        Me.rbnmmbTelemando_ON.Size = New System.Drawing.Size(41, 17)
        Me.rbnmmbTelemando_ON.TabIndex = 6
        Me.rbnmmbTelemando_ON.TabStop = True
        Me.rbnmmbTelemando_ON.Text = "ON"
        Me.rbnmmbTelemando_ON.UseVisualStyleBackColor = True
        '
        'btnTelemandoEnviar_MMB02
        '
        Me.btnTelemandoEnviar_MMB02.Location = New System.Drawing.Point(240, 88)
        Me.btnTelemandoEnviar_MMB02.Name = "btnTelemandoEnviar_MMB02"
        Me.btnTelemandoEnviar_MMB02.Size = New System.Drawing.Size(68, 54)
        Me.btnTelemandoEnviar_MMB02.TabIndex = 16
        Me.btnTelemandoEnviar_MMB02.Text = "Enviar"
        Me.btnTelemandoEnviar_MMB02.UseVisualStyleBackColor = True
        '
        'cmbmmbTelemandoDestino
        '
        Me.cmbmmbTelemandoDestino.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbmmbTelemandoDestino.FormattingEnabled = True
        Me.cmbmmbTelemandoDestino.Items.AddRange(New Object() {"Estación remota", "Salida digital 1", "Salida digital 2", "Salida digital 3", "Salida digital 4", "Salida digital 5", "Salida digital 6", "Salida digital 7", "Salida digital 8", "Salida digital 9", "Salida potencia"})
        Me.cmbmmbTelemandoDestino.Location = New System.Drawing.Point(102, 47)
        Me.cmbmmbTelemandoDestino.MaxDropDownItems = 10
        Me.cmbmmbTelemandoDestino.Name = "cmbmmbTelemandoDestino"
        Me.cmbmmbTelemandoDestino.Size = New System.Drawing.Size(206, 21)
        Me.cmbmmbTelemandoDestino.TabIndex = 5
        '
        'gboxmmbTelemandoRadio
        '
        Me.gboxmmbTelemandoRadio.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gboxmmbTelemandoRadio.Controls.Add(Me.rbnmmbTelemandoRadio_ModoSilent)
        Me.gboxmmbTelemandoRadio.Controls.Add(Me.rbnmmbTelemandoRadio_NewAutodetec)
        Me.gboxmmbTelemandoRadio.Controls.Add(Me.rbnmmbTelemandoRadio_ResetSis)
        Me.gboxmmbTelemandoRadio.Location = New System.Drawing.Point(323, 37)
        Me.gboxmmbTelemandoRadio.Name = "gboxmmbTelemandoRadio"
        Me.gboxmmbTelemandoRadio.Size = New System.Drawing.Size(218, 105)
        Me.gboxmmbTelemandoRadio.TabIndex = 4
        Me.gboxmmbTelemandoRadio.TabStop = False
        Me.gboxmmbTelemandoRadio.Text = "Estación remota"
        Me.gboxmmbTelemandoRadio.Visible = False
        '
        'rbnmmbTelemandoRadio_ModoSilent
        '
        Me.rbnmmbTelemandoRadio_ModoSilent.AutoSize = True
        Me.rbnmmbTelemandoRadio_ModoSilent.Location = New System.Drawing.Point(20, 65)
        Me.rbnmmbTelemandoRadio_ModoSilent.Name = "rbnmmbTelemandoRadio_ModoSilent"
        Me.rbnmmbTelemandoRadio_ModoSilent.Size = New System.Drawing.Size(101, 17)
        Me.rbnmmbTelemandoRadio_ModoSilent.TabIndex = 3
        Me.rbnmmbTelemandoRadio_ModoSilent.TabStop = True
        Me.rbnmmbTelemandoRadio_ModoSilent.Text = "Modo silencioso"
        Me.rbnmmbTelemandoRadio_ModoSilent.UseVisualStyleBackColor = True
        '
        'rbnmmbTelemandoRadio_NewAutodetec
        '
        Me.rbnmmbTelemandoRadio_NewAutodetec.AutoSize = True
        Me.rbnmmbTelemandoRadio_NewAutodetec.Location = New System.Drawing.Point(20, 42)
        Me.rbnmmbTelemandoRadio_NewAutodetec.Name = "rbnmmbTelemandoRadio_NewAutodetec"
        Me.rbnmmbTelemandoRadio_NewAutodetec.Size = New System.Drawing.Size(129, 17)
        Me.rbnmmbTelemandoRadio_NewAutodetec.TabIndex = 2
        Me.rbnmmbTelemandoRadio_NewAutodetec.TabStop = True
        Me.rbnmmbTelemandoRadio_NewAutodetec.Text = "Nueva Autodetección"
        Me.rbnmmbTelemandoRadio_NewAutodetec.UseVisualStyleBackColor = True
        '
        'rbnmmbTelemandoRadio_ResetSis
        '
        Me.rbnmmbTelemandoRadio_ResetSis.AutoSize = True
        Me.rbnmmbTelemandoRadio_ResetSis.Location = New System.Drawing.Point(20, 19)
        Me.rbnmmbTelemandoRadio_ResetSis.Name = "rbnmmbTelemandoRadio_ResetSis"
        Me.rbnmmbTelemandoRadio_ResetSis.Size = New System.Drawing.Size(93, 17)
        Me.rbnmmbTelemandoRadio_ResetSis.TabIndex = 1
        Me.rbnmmbTelemandoRadio_ResetSis.TabStop = True
        Me.rbnmmbTelemandoRadio_ResetSis.Text = "Reset Sistema"
        Me.rbnmmbTelemandoRadio_ResetSis.UseVisualStyleBackColor = True
        '
        'txtTelmmbNumeroBaliza
        '
        Me.txtTelmmbNumeroBaliza.Location = New System.Drawing.Point(118, 119)
        Me.txtTelmmbNumeroBaliza.Name = "txtTelmmbNumeroBaliza"
        Me.txtTelmmbNumeroBaliza.Size = New System.Drawing.Size(113, 20)
        Me.txtTelmmbNumeroBaliza.TabIndex = 15
        '
        'txtTelmmbNombre
        '
        Me.txtTelmmbNombre.Location = New System.Drawing.Point(118, 88)
        Me.txtTelmmbNombre.Name = "txtTelmmbNombre"
        Me.txtTelmmbNombre.Size = New System.Drawing.Size(113, 20)
        Me.txtTelmmbNombre.TabIndex = 14
        '
        'Label197
        '
        Me.Label197.AutoSize = True
        Me.Label197.Location = New System.Drawing.Point(19, 91)
        Me.Label197.Name = "Label197"
        Me.Label197.Size = New System.Drawing.Size(77, 13)
        Me.Label197.TabIndex = 5
        Me.Label197.Text = "Nombre baliza:"
        '
        'Label196
        '
        Me.Label196.AutoSize = True
        Me.Label196.Location = New System.Drawing.Point(19, 122)
        Me.Label196.Name = "Label196"
        Me.Label196.Size = New System.Drawing.Size(77, 13)
        Me.Label196.TabIndex = 7
        Me.Label196.Text = "Número baliza:"
        '
        'GroupBox57
        '
        Me.GroupBox57.Controls.Add(Me.gboxTrns_TelemandoSistema)
        Me.GroupBox57.Controls.Add(Me.gboxTrns_TelemandoSalida)
        Me.GroupBox57.Controls.Add(Me.btnTelemandoEnviar_TRNS)
        Me.GroupBox57.Controls.Add(Me.cmbtrnsTelemandoDestino)
        Me.GroupBox57.Controls.Add(Me.Label222)
        Me.GroupBox57.Location = New System.Drawing.Point(9, 448)
        Me.GroupBox57.Name = "GroupBox57"
        Me.GroupBox57.Size = New System.Drawing.Size(351, 239)
        Me.GroupBox57.TabIndex = 3
        Me.GroupBox57.TabStop = False
        Me.GroupBox57.Text = "  Configuración de Telemando Coordinador  "
        '
        'gboxTrns_TelemandoSistema
        '
        Me.gboxTrns_TelemandoSistema.Controls.Add(Me.rbntrnsTelemandoResetGSM)
        Me.gboxTrns_TelemandoSistema.Controls.Add(Me.rbntrnsTelemandoResetRadioICM)
        Me.gboxTrns_TelemandoSistema.Controls.Add(Me.rbntrnsTelemandoResetGPS)
        Me.gboxTrns_TelemandoSistema.Controls.Add(Me.rbntrnsTelemandoModoVerboseOFF)
        Me.gboxTrns_TelemandoSistema.Controls.Add(Me.rbntrnsTelemandoModoVerboseON)
        Me.gboxTrns_TelemandoSistema.Controls.Add(Me.rbntrnsTelemandoBroadcastPresentacion)
        Me.gboxTrns_TelemandoSistema.Controls.Add(Me.rbntrnsTelemandoAnularModoConfiguracion)
        Me.gboxTrns_TelemandoSistema.Controls.Add(Me.rbntrnsTelemandoActivarModoConfiguracion)
        Me.gboxTrns_TelemandoSistema.Controls.Add(Me.rbntrnsTelemandoResetSistema)
        Me.gboxTrns_TelemandoSistema.Location = New System.Drawing.Point(16, 60)
        Me.gboxTrns_TelemandoSistema.Name = "gboxTrns_TelemandoSistema"
        Me.gboxTrns_TelemandoSistema.Size = New System.Drawing.Size(324, 139)
        Me.gboxTrns_TelemandoSistema.TabIndex = 10
        Me.gboxTrns_TelemandoSistema.TabStop = False
        Me.gboxTrns_TelemandoSistema.Text = "  Opciones de sistema"
        '
        'rbntrnsTelemandoResetGSM
        '
        Me.rbntrnsTelemandoResetGSM.AutoSize = True
        Me.rbntrnsTelemandoResetGSM.Location = New System.Drawing.Point(18, 91)
        Me.rbntrnsTelemandoResetGSM.Name = "rbntrnsTelemandoResetGSM"
        Me.rbntrnsTelemandoResetGSM.Size = New System.Drawing.Size(117, 17)
        Me.rbntrnsTelemandoResetGSM.TabIndex = 0
        Me.rbntrnsTelemandoResetGSM.TabStop = True
        Me.rbntrnsTelemandoResetGSM.Text = "Reset módulo GSM"
        Me.rbntrnsTelemandoResetGSM.UseVisualStyleBackColor = True
        '
        'rbntrnsTelemandoResetRadioICM
        '
        Me.rbntrnsTelemandoResetRadioICM.AutoSize = True
        Me.rbntrnsTelemandoResetRadioICM.Location = New System.Drawing.Point(19, 68)
        Me.rbntrnsTelemandoResetRadioICM.Name = "rbntrnsTelemandoResetRadioICM"
        Me.rbntrnsTelemandoResetRadioICM.Size = New System.Drawing.Size(138, 17)
        Me.rbntrnsTelemandoResetRadioICM.TabIndex = 0
        Me.rbntrnsTelemandoResetRadioICM.TabStop = True
        Me.rbntrnsTelemandoResetRadioICM.Text = "Reset módulo radio ICM"
        Me.rbntrnsTelemandoResetRadioICM.UseVisualStyleBackColor = True
        '
        'rbntrnsTelemandoResetGPS
        '
        Me.rbntrnsTelemandoResetGPS.AutoSize = True
        Me.rbntrnsTelemandoResetGPS.Location = New System.Drawing.Point(19, 45)
        Me.rbntrnsTelemandoResetGPS.Name = "rbntrnsTelemandoResetGPS"
        Me.rbntrnsTelemandoResetGPS.Size = New System.Drawing.Size(78, 17)
        Me.rbntrnsTelemandoResetGPS.TabIndex = 0
        Me.rbntrnsTelemandoResetGPS.TabStop = True
        Me.rbntrnsTelemandoResetGPS.Text = "Reset GPS"
        Me.rbntrnsTelemandoResetGPS.UseVisualStyleBackColor = True
        '
        'rbntrnsTelemandoModoVerboseOFF
        '
        Me.rbntrnsTelemandoModoVerboseOFF.AutoSize = True
        Me.rbntrnsTelemandoModoVerboseOFF.Location = New System.Drawing.Point(164, 114)
        Me.rbntrnsTelemandoModoVerboseOFF.Name = "rbntrnsTelemandoModoVerboseOFF"
        Me.rbntrnsTelemandoModoVerboseOFF.Size = New System.Drawing.Size(125, 17)
        Me.rbntrnsTelemandoModoVerboseOFF.TabIndex = 0
        Me.rbntrnsTelemandoModoVerboseOFF.TabStop = True
        Me.rbntrnsTelemandoModoVerboseOFF.Text = "Anular modo verbose"
        Me.rbntrnsTelemandoModoVerboseOFF.UseVisualStyleBackColor = True
        Me.rbntrnsTelemandoModoVerboseOFF.Visible = False
        '
        'rbntrnsTelemandoModoVerboseON
        '
        Me.rbntrnsTelemandoModoVerboseON.AutoSize = True
        Me.rbntrnsTelemandoModoVerboseON.Location = New System.Drawing.Point(164, 91)
        Me.rbntrnsTelemandoModoVerboseON.Name = "rbntrnsTelemandoModoVerboseON"
        Me.rbntrnsTelemandoModoVerboseON.Size = New System.Drawing.Size(128, 17)
        Me.rbntrnsTelemandoModoVerboseON.TabIndex = 0
        Me.rbntrnsTelemandoModoVerboseON.TabStop = True
        Me.rbntrnsTelemandoModoVerboseON.Text = "Activar modo verbose"
        Me.rbntrnsTelemandoModoVerboseON.UseVisualStyleBackColor = True
        Me.rbntrnsTelemandoModoVerboseON.Visible = False
        '
        'rbntrnsTelemandoBroadcastPresentacion
        '
        Me.rbntrnsTelemandoBroadcastPresentacion.AutoSize = True
        Me.rbntrnsTelemandoBroadcastPresentacion.Location = New System.Drawing.Point(164, 68)
        Me.rbntrnsTelemandoBroadcastPresentacion.Name = "rbntrnsTelemandoBroadcastPresentacion"
        Me.rbntrnsTelemandoBroadcastPresentacion.Size = New System.Drawing.Size(137, 17)
        Me.rbntrnsTelemandoBroadcastPresentacion.TabIndex = 0
        Me.rbntrnsTelemandoBroadcastPresentacion.TabStop = True
        Me.rbntrnsTelemandoBroadcastPresentacion.Text = "Broadcast presentación"
        Me.rbntrnsTelemandoBroadcastPresentacion.UseVisualStyleBackColor = True
        Me.rbntrnsTelemandoBroadcastPresentacion.Visible = False
        '
        'rbntrnsTelemandoAnularModoConfiguracion
        '
        Me.rbntrnsTelemandoAnularModoConfiguracion.AutoSize = True
        Me.rbntrnsTelemandoAnularModoConfiguracion.Location = New System.Drawing.Point(164, 45)
        Me.rbntrnsTelemandoAnularModoConfiguracion.Name = "rbntrnsTelemandoAnularModoConfiguracion"
        Me.rbntrnsTelemandoAnularModoConfiguracion.Size = New System.Drawing.Size(151, 17)
        Me.rbntrnsTelemandoAnularModoConfiguracion.TabIndex = 0
        Me.rbntrnsTelemandoAnularModoConfiguracion.TabStop = True
        Me.rbntrnsTelemandoAnularModoConfiguracion.Text = "Anular modo configuración"
        Me.rbntrnsTelemandoAnularModoConfiguracion.UseVisualStyleBackColor = True
        Me.rbntrnsTelemandoAnularModoConfiguracion.Visible = False
        '
        'rbntrnsTelemandoActivarModoConfiguracion
        '
        Me.rbntrnsTelemandoActivarModoConfiguracion.AutoSize = True
        Me.rbntrnsTelemandoActivarModoConfiguracion.Location = New System.Drawing.Point(164, 23)
        Me.rbntrnsTelemandoActivarModoConfiguracion.Name = "rbntrnsTelemandoActivarModoConfiguracion"
        Me.rbntrnsTelemandoActivarModoConfiguracion.Size = New System.Drawing.Size(154, 17)
        Me.rbntrnsTelemandoActivarModoConfiguracion.TabIndex = 0
        Me.rbntrnsTelemandoActivarModoConfiguracion.TabStop = True
        Me.rbntrnsTelemandoActivarModoConfiguracion.Text = "Activar modo configuración"
        Me.rbntrnsTelemandoActivarModoConfiguracion.UseVisualStyleBackColor = True
        Me.rbntrnsTelemandoActivarModoConfiguracion.Visible = False
        '
        'rbntrnsTelemandoResetSistema
        '
        Me.rbntrnsTelemandoResetSistema.AutoSize = True
        Me.rbntrnsTelemandoResetSistema.Location = New System.Drawing.Point(19, 23)
        Me.rbntrnsTelemandoResetSistema.Name = "rbntrnsTelemandoResetSistema"
        Me.rbntrnsTelemandoResetSistema.Size = New System.Drawing.Size(91, 17)
        Me.rbntrnsTelemandoResetSistema.TabIndex = 0
        Me.rbntrnsTelemandoResetSistema.TabStop = True
        Me.rbntrnsTelemandoResetSistema.Text = "Reset sistema"
        Me.rbntrnsTelemandoResetSistema.UseVisualStyleBackColor = True
        '
        'gboxTrns_TelemandoSalida
        '
        Me.gboxTrns_TelemandoSalida.Controls.Add(Me.rbntrnsTelemandoOFF)
        Me.gboxTrns_TelemandoSalida.Controls.Add(Me.rbntrnsTelemandoON)
        Me.gboxTrns_TelemandoSalida.Location = New System.Drawing.Point(91, 58)
        Me.gboxTrns_TelemandoSalida.Name = "gboxTrns_TelemandoSalida"
        Me.gboxTrns_TelemandoSalida.Size = New System.Drawing.Size(224, 97)
        Me.gboxTrns_TelemandoSalida.TabIndex = 9
        Me.gboxTrns_TelemandoSalida.TabStop = False
        Me.gboxTrns_TelemandoSalida.Text = "  Opciones salida  "
        '
        'rbntrnsTelemandoOFF
        '
        Me.rbntrnsTelemandoOFF.AutoSize = True
        Me.rbntrnsTelemandoOFF.Location = New System.Drawing.Point(132, 25)
        Me.rbntrnsTelemandoOFF.Name = "rbntrnsTelemandoOFF"
        Me.rbntrnsTelemandoOFF.Size = New System.Drawing.Size(45, 17)
        Me.rbntrnsTelemandoOFF.TabIndex = 0
        Me.rbntrnsTelemandoOFF.TabStop = True
        Me.rbntrnsTelemandoOFF.Text = "OFF"
        Me.rbntrnsTelemandoOFF.UseVisualStyleBackColor = True
        '
        'rbntrnsTelemandoON
        '
        Me.rbntrnsTelemandoON.AutoSize = True
        Me.rbntrnsTelemandoON.Location = New System.Drawing.Point(36, 25)
        Me.rbntrnsTelemandoON.Name = "rbntrnsTelemandoON"
        Me.rbntrnsTelemandoON.Size = New System.Drawing.Size(41, 17)
        Me.rbntrnsTelemandoON.TabIndex = 0
        Me.rbntrnsTelemandoON.TabStop = True
        Me.rbntrnsTelemandoON.Text = "ON"
        Me.rbntrnsTelemandoON.UseVisualStyleBackColor = True
        '
        'btnTelemandoEnviar_TRNS
        '
        Me.btnTelemandoEnviar_TRNS.Location = New System.Drawing.Point(241, 205)
        Me.btnTelemandoEnviar_TRNS.Name = "btnTelemandoEnviar_TRNS"
        Me.btnTelemandoEnviar_TRNS.Size = New System.Drawing.Size(100, 28)
        Me.btnTelemandoEnviar_TRNS.TabIndex = 8
        Me.btnTelemandoEnviar_TRNS.Text = "Enviar"
        Me.btnTelemandoEnviar_TRNS.UseVisualStyleBackColor = True
        '
        'cmbtrnsTelemandoDestino
        '
        Me.cmbtrnsTelemandoDestino.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbtrnsTelemandoDestino.FormattingEnabled = True
        Me.cmbtrnsTelemandoDestino.Items.AddRange(New Object() {"Sistema", "Salida digital 1", "Salida digital 2", "Salida digital 3"})
        Me.cmbtrnsTelemandoDestino.Location = New System.Drawing.Point(87, 31)
        Me.cmbtrnsTelemandoDestino.Name = "cmbtrnsTelemandoDestino"
        Me.cmbtrnsTelemandoDestino.Size = New System.Drawing.Size(253, 21)
        Me.cmbtrnsTelemandoDestino.TabIndex = 7
        '
        'Label222
        '
        Me.Label222.AutoSize = True
        Me.Label222.Location = New System.Drawing.Point(18, 34)
        Me.Label222.Name = "Label222"
        Me.Label222.Size = New System.Drawing.Size(49, 13)
        Me.Label222.TabIndex = 6
        Me.Label222.Text = "Destino :"
        '
        'TabFirmware
        '
        Me.TabFirmware.BackColor = System.Drawing.Color.LightSteelBlue
        Me.TabFirmware.Controls.Add(Me.gboxActualizarFirmware)
        Me.TabFirmware.Location = New System.Drawing.Point(4, 22)
        Me.TabFirmware.Name = "TabFirmware"
        Me.TabFirmware.Padding = New System.Windows.Forms.Padding(3)
        Me.TabFirmware.Size = New System.Drawing.Size(1039, 717)
        Me.TabFirmware.TabIndex = 5
        Me.TabFirmware.Text = "Fabricante"
        Me.TabFirmware.UseVisualStyleBackColor = True
        '
        'gboxActualizarFirmware
        '
        Me.gboxActualizarFirmware.Controls.Add(Me.txtRutaFicheroFirmware)
        Me.gboxActualizarFirmware.Controls.Add(Me.txtNumeroFirmware)
        Me.gboxActualizarFirmware.Controls.Add(Me.txtNombreFirmware)
        Me.gboxActualizarFirmware.Controls.Add(Me.btnGrabarFirmware)
        Me.gboxActualizarFirmware.Controls.Add(Me.btnTransmitirFirmware)
        Me.gboxActualizarFirmware.Controls.Add(Me.btnAbrirFileFirmware)
        Me.gboxActualizarFirmware.Controls.Add(Me.Label33)
        Me.gboxActualizarFirmware.Controls.Add(Me.Label13)
        Me.gboxActualizarFirmware.Controls.Add(Me.Label3)
        Me.gboxActualizarFirmware.Location = New System.Drawing.Point(18, 33)
        Me.gboxActualizarFirmware.Name = "gboxActualizarFirmware"
        Me.gboxActualizarFirmware.Size = New System.Drawing.Size(519, 150)
        Me.gboxActualizarFirmware.TabIndex = 0
        Me.gboxActualizarFirmware.TabStop = False
        Me.gboxActualizarFirmware.Text = "   Actualizar Firmware   "
        '
        'txtRutaFicheroFirmware
        '
        Me.txtRutaFicheroFirmware.Location = New System.Drawing.Point(80, 66)
        Me.txtRutaFicheroFirmware.Name = "txtRutaFicheroFirmware"
        Me.txtRutaFicheroFirmware.Size = New System.Drawing.Size(412, 20)
        Me.txtRutaFicheroFirmware.TabIndex = 3
        '
        'txtNumeroFirmware
        '
        Me.txtNumeroFirmware.Location = New System.Drawing.Point(424, 34)
        Me.txtNumeroFirmware.Name = "txtNumeroFirmware"
        Me.txtNumeroFirmware.Size = New System.Drawing.Size(69, 20)
        Me.txtNumeroFirmware.TabIndex = 2
        '
        'txtNombreFirmware
        '
        Me.txtNombreFirmware.Location = New System.Drawing.Point(130, 34)
        Me.txtNombreFirmware.Name = "txtNombreFirmware"
        Me.txtNombreFirmware.Size = New System.Drawing.Size(170, 20)
        Me.txtNombreFirmware.TabIndex = 1
        '
        'btnGrabarFirmware
        '
        Me.btnGrabarFirmware.Location = New System.Drawing.Point(392, 103)
        Me.btnGrabarFirmware.Name = "btnGrabarFirmware"
        Me.btnGrabarFirmware.Size = New System.Drawing.Size(100, 28)
        Me.btnGrabarFirmware.TabIndex = 6
        Me.btnGrabarFirmware.Text = "Grabar"
        Me.btnGrabarFirmware.UseVisualStyleBackColor = True
        '
        'btnTransmitirFirmware
        '
        Me.btnTransmitirFirmware.Location = New System.Drawing.Point(207, 103)
        Me.btnTransmitirFirmware.Name = "btnTransmitirFirmware"
        Me.btnTransmitirFirmware.Size = New System.Drawing.Size(100, 28)
        Me.btnTransmitirFirmware.TabIndex = 5
        Me.btnTransmitirFirmware.Text = "Transmitir"
        Me.btnTransmitirFirmware.UseVisualStyleBackColor = True
        '
        'btnAbrirFileFirmware
        '
        Me.btnAbrirFileFirmware.Location = New System.Drawing.Point(23, 103)
        Me.btnAbrirFileFirmware.Name = "btnAbrirFileFirmware"
        Me.btnAbrirFileFirmware.Size = New System.Drawing.Size(100, 28)
        Me.btnAbrirFileFirmware.TabIndex = 4
        Me.btnAbrirFileFirmware.Text = "Abrir fichero"
        Me.btnAbrirFileFirmware.UseVisualStyleBackColor = True
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(20, 69)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(48, 13)
        Me.Label33.TabIndex = 0
        Me.Label33.Text = "Fichero :"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(314, 37)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(104, 13)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Número Dispositivo :"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(20, 37)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Nombre Dispositivo :"
        '
        'tabConfiguracion
        '
        Me.tabConfiguracion.BackColor = System.Drawing.Color.LightSteelBlue
        Me.tabConfiguracion.Controls.Add(Me.Panel30)
        Me.tabConfiguracion.Location = New System.Drawing.Point(4, 22)
        Me.tabConfiguracion.Name = "tabConfiguracion"
        Me.tabConfiguracion.Padding = New System.Windows.Forms.Padding(3)
        Me.tabConfiguracion.Size = New System.Drawing.Size(1039, 717)
        Me.tabConfiguracion.TabIndex = 4
        Me.tabConfiguracion.Text = "Configuración"
        Me.tabConfiguracion.UseVisualStyleBackColor = True
        '
        'Panel30
        '
        Me.Panel30.AutoScroll = True
        Me.Panel30.Controls.Add(Me.GroupBox3)
        Me.Panel30.Controls.Add(Me.pnlDebug)
        Me.Panel30.Controls.Add(Me.GroupBox2)
        Me.Panel30.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel30.Location = New System.Drawing.Point(3, 3)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(1033, 711)
        Me.Panel30.TabIndex = 18
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.cboxListaIPsFavoritas)
        Me.GroupBox3.Controls.Add(Me.btnEliminarIPFavorita)
        Me.GroupBox3.Controls.Add(Me.btnAnyadirIPFavorita)
        Me.GroupBox3.Controls.Add(Me.btnRefrescarPuertosCom)
        Me.GroupBox3.Controls.Add(Me.nudConexionPuerto)
        Me.GroupBox3.Controls.Add(Me.btnConectar)
        Me.GroupBox3.Controls.Add(Me.JCBoxComs)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.rbnConexionCOM)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.rbnConexionTCP)
        Me.GroupBox3.Location = New System.Drawing.Point(3, 6)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(316, 237)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Tag = ""
        Me.GroupBox3.Text = "Tipo de conexión"
        '
        'cboxListaIPsFavoritas
        '
        Me.cboxListaIPsFavoritas.FormattingEnabled = True
        Me.cboxListaIPsFavoritas.Location = New System.Drawing.Point(91, 127)
        Me.cboxListaIPsFavoritas.Name = "cboxListaIPsFavoritas"
        Me.cboxListaIPsFavoritas.Size = New System.Drawing.Size(209, 21)
        Me.cboxListaIPsFavoritas.TabIndex = 8
        '
        'btnEliminarIPFavorita
        '
        Me.btnEliminarIPFavorita.Location = New System.Drawing.Point(280, 153)
        Me.btnEliminarIPFavorita.Name = "btnEliminarIPFavorita"
        Me.btnEliminarIPFavorita.Size = New System.Drawing.Size(20, 21)
        Me.btnEliminarIPFavorita.TabIndex = 7
        Me.btnEliminarIPFavorita.Text = "-"
        Me.btnEliminarIPFavorita.UseVisualStyleBackColor = True
        '
        'btnAnyadirIPFavorita
        '
        Me.btnAnyadirIPFavorita.Location = New System.Drawing.Point(252, 153)
        Me.btnAnyadirIPFavorita.Name = "btnAnyadirIPFavorita"
        Me.btnAnyadirIPFavorita.Size = New System.Drawing.Size(20, 21)
        Me.btnAnyadirIPFavorita.TabIndex = 7
        Me.btnAnyadirIPFavorita.Text = "+"
        Me.btnAnyadirIPFavorita.UseVisualStyleBackColor = True
        '
        'btnRefrescarPuertosCom
        '
        Me.btnRefrescarPuertosCom.BackgroundImage = My.Resources.Resources.actualizar
        Me.btnRefrescarPuertosCom.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnRefrescarPuertosCom.Location = New System.Drawing.Point(209, 51)
        Me.btnRefrescarPuertosCom.Name = "btnRefrescarPuertosCom"
        Me.btnRefrescarPuertosCom.Size = New System.Drawing.Size(24, 24)
        Me.btnRefrescarPuertosCom.TabIndex = 6
        Me.btnRefrescarPuertosCom.UseVisualStyleBackColor = True
        '
        'nudConexionPuerto
        '
        Me.nudConexionPuerto.Location = New System.Drawing.Point(91, 155)
        Me.nudConexionPuerto.Maximum = New Decimal(New Integer() {65533, 0, 0, 0})
        Me.nudConexionPuerto.Name = "nudConexionPuerto"
        Me.nudConexionPuerto.Size = New System.Drawing.Size(57, 20)
        Me.nudConexionPuerto.TabIndex = 4
        '
        'btnConectar
        '
        Me.btnConectar.Location = New System.Drawing.Point(104, 191)
        Me.btnConectar.Name = "btnConectar"
        Me.btnConectar.Size = New System.Drawing.Size(100, 28)
        Me.btnConectar.TabIndex = 5
        Me.btnConectar.Text = "Conectar"
        Me.btnConectar.UseVisualStyleBackColor = True
        '
        'JCBoxComs
        '
        Me.JCBoxComs.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.JCBoxComs.FormattingEnabled = True
        Me.JCBoxComs.Location = New System.Drawing.Point(94, 53)
        Me.JCBoxComs.Name = "JCBoxComs"
        Me.JCBoxComs.Size = New System.Drawing.Size(110, 21)
        Me.JCBoxComs.TabIndex = 1
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(48, 157)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(41, 13)
        Me.Label15.TabIndex = 2
        Me.Label15.Text = "Puerto:"
        '
        'rbnConexionCOM
        '
        Me.rbnConexionCOM.AutoSize = True
        Me.rbnConexionCOM.Location = New System.Drawing.Point(26, 29)
        Me.rbnConexionCOM.Name = "rbnConexionCOM"
        Me.rbnConexionCOM.Size = New System.Drawing.Size(96, 17)
        Me.rbnConexionCOM.TabIndex = 0
        Me.rbnConexionCOM.TabStop = True
        Me.rbnConexionCOM.Text = "Conexión COM"
        Me.rbnConexionCOM.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(48, 57)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(34, 13)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "COM:"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(48, 132)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(20, 13)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "IP:"
        '
        'rbnConexionTCP
        '
        Me.rbnConexionTCP.AutoSize = True
        Me.rbnConexionTCP.Checked = True
        Me.rbnConexionTCP.Location = New System.Drawing.Point(26, 98)
        Me.rbnConexionTCP.Name = "rbnConexionTCP"
        Me.rbnConexionTCP.Size = New System.Drawing.Size(114, 17)
        Me.rbnConexionTCP.TabIndex = 2
        Me.rbnConexionTCP.TabStop = True
        Me.rbnConexionTCP.Text = "Conexión TCP / IP"
        Me.rbnConexionTCP.UseVisualStyleBackColor = True
        '
        'pnlDebug
        '
        Me.pnlDebug.Controls.Add(Me.chkAlmacenarEnFichero)
        Me.pnlDebug.Controls.Add(Me.rtxtLog)
        Me.pnlDebug.Controls.Add(Me.chkActivarLog)
        Me.pnlDebug.Controls.Add(Me.chkIncluirFechayHoraLog)
        Me.pnlDebug.Controls.Add(Me.btnLimpiarLog)
        Me.pnlDebug.Controls.Add(Me.chkModoHyperterminal)
        Me.pnlDebug.Controls.Add(Me.btnExportarLogADoc)
        Me.pnlDebug.Controls.Add(Me.chkModoVerbose)
        Me.pnlDebug.Controls.Add(Me.Label5)
        Me.pnlDebug.Controls.Add(Me.txtSimulacionEntrada)
        Me.pnlDebug.Controls.Add(Me.txtTramasdePruebas)
        Me.pnlDebug.Controls.Add(Me.btnSimularRecepcionTramas)
        Me.pnlDebug.Controls.Add(Me.btnEnviarTramasIndividuales)
        Me.pnlDebug.Controls.Add(Me.Label213)
        Me.pnlDebug.Location = New System.Drawing.Point(-1, 146)
        Me.pnlDebug.Name = "pnlDebug"
        Me.pnlDebug.Size = New System.Drawing.Size(994, 544)
        Me.pnlDebug.TabIndex = 17
        Me.pnlDebug.Visible = False
        '
        'chkAlmacenarEnFichero
        '
        Me.chkAlmacenarEnFichero.AutoSize = True
        Me.chkAlmacenarEnFichero.Location = New System.Drawing.Point(341, 91)
        Me.chkAlmacenarEnFichero.Name = "chkAlmacenarEnFichero"
        Me.chkAlmacenarEnFichero.Size = New System.Drawing.Size(126, 17)
        Me.chkAlmacenarEnFichero.TabIndex = 17
        Me.chkAlmacenarEnFichero.Text = "Almacenar en fichero"
        Me.chkAlmacenarEnFichero.UseVisualStyleBackColor = True
        '
        'rtxtLog
        '
        Me.rtxtLog.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rtxtLog.BackColor = System.Drawing.Color.WhiteSmoke
        Me.rtxtLog.Location = New System.Drawing.Point(3, 108)
        Me.rtxtLog.Name = "rtxtLog"
        Me.rtxtLog.Size = New System.Drawing.Size(988, 425)
        Me.rtxtLog.TabIndex = 16
        Me.rtxtLog.Text = ""
        Me.rtxtLog.WordWrap = False
        '
        'chkActivarLog
        '
        Me.chkActivarLog.AutoSize = True
        Me.chkActivarLog.Location = New System.Drawing.Point(341, 11)
        Me.chkActivarLog.Name = "chkActivarLog"
        Me.chkActivarLog.Size = New System.Drawing.Size(80, 17)
        Me.chkActivarLog.TabIndex = 3
        Me.chkActivarLog.Text = "Activar Log"
        Me.chkActivarLog.UseVisualStyleBackColor = True
        '
        'chkIncluirFechayHoraLog
        '
        Me.chkIncluirFechayHoraLog.AutoSize = True
        Me.chkIncluirFechayHoraLog.Location = New System.Drawing.Point(341, 71)
        Me.chkIncluirFechayHoraLog.Name = "chkIncluirFechayHoraLog"
        Me.chkIncluirFechayHoraLog.Size = New System.Drawing.Size(116, 17)
        Me.chkIncluirFechayHoraLog.TabIndex = 15
        Me.chkIncluirFechayHoraLog.Text = "Incluir fecha y hora"
        Me.chkIncluirFechayHoraLog.UseVisualStyleBackColor = True
        '
        'btnLimpiarLog
        '
        Me.btnLimpiarLog.Location = New System.Drawing.Point(479, 14)
        Me.btnLimpiarLog.Name = "btnLimpiarLog"
        Me.btnLimpiarLog.Size = New System.Drawing.Size(100, 28)
        Me.btnLimpiarLog.TabIndex = 4
        Me.btnLimpiarLog.Text = "Limpiar Log"
        Me.btnLimpiarLog.UseVisualStyleBackColor = True
        '
        'chkModoHyperterminal
        '
        Me.chkModoHyperterminal.AutoSize = True
        Me.chkModoHyperterminal.Location = New System.Drawing.Point(341, 51)
        Me.chkModoHyperterminal.Name = "chkModoHyperterminal"
        Me.chkModoHyperterminal.Size = New System.Drawing.Size(120, 17)
        Me.chkModoHyperterminal.TabIndex = 15
        Me.chkModoHyperterminal.Text = "Modo Hyperterminal"
        Me.chkModoHyperterminal.UseVisualStyleBackColor = True
        '
        'btnExportarLogADoc
        '
        Me.btnExportarLogADoc.Location = New System.Drawing.Point(479, 62)
        Me.btnExportarLogADoc.Name = "btnExportarLogADoc"
        Me.btnExportarLogADoc.Size = New System.Drawing.Size(100, 28)
        Me.btnExportarLogADoc.TabIndex = 4
        Me.btnExportarLogADoc.Text = "Exportar a .doc"
        Me.btnExportarLogADoc.UseVisualStyleBackColor = True
        '
        'chkModoVerbose
        '
        Me.chkModoVerbose.AutoSize = True
        Me.chkModoVerbose.Location = New System.Drawing.Point(341, 31)
        Me.chkModoVerbose.Name = "chkModoVerbose"
        Me.chkModoVerbose.Size = New System.Drawing.Size(95, 17)
        Me.chkModoVerbose.TabIndex = 15
        Me.chkModoVerbose.Text = "Modo Verbose"
        Me.chkModoVerbose.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(826, 324)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(126, 26)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Enviar tramas separadas " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "por 'Enter'"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtSimulacionEntrada
        '
        Me.txtSimulacionEntrada.Location = New System.Drawing.Point(3, 414)
        Me.txtSimulacionEntrada.Multiline = True
        Me.txtSimulacionEntrada.Name = "txtSimulacionEntrada"
        Me.txtSimulacionEntrada.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtSimulacionEntrada.Size = New System.Drawing.Size(787, 83)
        Me.txtSimulacionEntrada.TabIndex = 13
        Me.txtSimulacionEntrada.WordWrap = False
        '
        'txtTramasdePruebas
        '
        Me.txtTramasdePruebas.Location = New System.Drawing.Point(3, 303)
        Me.txtTramasdePruebas.Multiline = True
        Me.txtTramasdePruebas.Name = "txtTramasdePruebas"
        Me.txtTramasdePruebas.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtTramasdePruebas.Size = New System.Drawing.Size(787, 102)
        Me.txtTramasdePruebas.TabIndex = 6
        Me.txtTramasdePruebas.WordWrap = False
        '
        'btnSimularRecepcionTramas
        '
        Me.btnSimularRecepcionTramas.Location = New System.Drawing.Point(829, 466)
        Me.btnSimularRecepcionTramas.Name = "btnSimularRecepcionTramas"
        Me.btnSimularRecepcionTramas.Size = New System.Drawing.Size(123, 26)
        Me.btnSimularRecepcionTramas.TabIndex = 14
        Me.btnSimularRecepcionTramas.Text = "Recibir"
        Me.btnSimularRecepcionTramas.UseVisualStyleBackColor = True
        '
        'btnEnviarTramasIndividuales
        '
        Me.btnEnviarTramasIndividuales.Location = New System.Drawing.Point(829, 353)
        Me.btnEnviarTramasIndividuales.Name = "btnEnviarTramasIndividuales"
        Me.btnEnviarTramasIndividuales.Size = New System.Drawing.Size(123, 26)
        Me.btnEnviarTramasIndividuales.TabIndex = 7
        Me.btnEnviarTramasIndividuales.Text = "Enviar"
        Me.btnEnviarTramasIndividuales.UseVisualStyleBackColor = True
        '
        'Label213
        '
        Me.Label213.AutoSize = True
        Me.Label213.Location = New System.Drawing.Point(826, 417)
        Me.Label213.Name = "Label213"
        Me.Label213.Size = New System.Drawing.Size(122, 39)
        Me.Label213.TabIndex = 12
        Me.Label213.Text = "Simular la entrada " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "de las siguientes tramas " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "separadas po" & _
            "r 'Enter'"
        Me.Label213.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.chkProcesarTramasEstadoEthernet)
        Me.GroupBox2.Controls.Add(Me.nudtimeOutRadio)
        Me.GroupBox2.Controls.Add(Me.nudTimeOutCable)
        Me.GroupBox2.Controls.Add(Me.nudMaxReintentos)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label30)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label28)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Location = New System.Drawing.Point(340, 4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(245, 136)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "   Parámetros generales   "
        '
        'chkProcesarTramasEstadoEthernet
        '
        Me.chkProcesarTramasEstadoEthernet.AutoSize = True
        Me.chkProcesarTramasEstadoEthernet.Location = New System.Drawing.Point(18, 113)
        Me.chkProcesarTramasEstadoEthernet.Name = "chkProcesarTramasEstadoEthernet"
        Me.chkProcesarTramasEstadoEthernet.Size = New System.Drawing.Size(194, 17)
        Me.chkProcesarTramasEstadoEthernet.TabIndex = 9
        Me.chkProcesarTramasEstadoEthernet.Text = "Procesar tramas de estado ethernet"
        Me.chkProcesarTramasEstadoEthernet.UseVisualStyleBackColor = True
        '
        'nudtimeOutRadio
        '
        Me.nudtimeOutRadio.Location = New System.Drawing.Point(136, 84)
        Me.nudtimeOutRadio.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.nudtimeOutRadio.Minimum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.nudtimeOutRadio.Name = "nudtimeOutRadio"
        Me.nudtimeOutRadio.Size = New System.Drawing.Size(63, 20)
        Me.nudtimeOutRadio.TabIndex = 8
        Me.nudtimeOutRadio.Value = New Decimal(New Integer() {30000, 0, 0, 0})
        '
        'nudTimeOutCable
        '
        Me.nudTimeOutCable.Location = New System.Drawing.Point(136, 53)
        Me.nudTimeOutCable.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.nudTimeOutCable.Minimum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.nudTimeOutCable.Name = "nudTimeOutCable"
        Me.nudTimeOutCable.Size = New System.Drawing.Size(63, 20)
        Me.nudTimeOutCable.TabIndex = 8
        Me.nudTimeOutCable.Value = New Decimal(New Integer() {15000, 0, 0, 0})
        '
        'nudMaxReintentos
        '
        Me.nudMaxReintentos.Location = New System.Drawing.Point(136, 23)
        Me.nudMaxReintentos.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudMaxReintentos.Name = "nudMaxReintentos"
        Me.nudMaxReintentos.Size = New System.Drawing.Size(63, 20)
        Me.nudMaxReintentos.TabIndex = 8
        Me.nudMaxReintentos.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(15, 25)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(108, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Reintentos por trama:"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(216, 88)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(23, 13)
        Me.Label30.TabIndex = 7
        Me.Label30.Text = "ms."
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(216, 57)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(23, 13)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "ms."
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(15, 88)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(82, 13)
        Me.Label28.TabIndex = 2
        Me.Label28.Text = "Time Out radio :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
    End Sub
End Class
