Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Telemando del coordinador"

    ''' <summary>
    ''' Builds the coordinator telecommand as the MMB02 one is built, without the beacon's name and
    ''' number: destination index 0 with a system option gives "$MTUPC,21,0,&lt;option&gt;", any
    ''' other index gives "$MTUPC,21,&lt;index&gt;,0" for OFF and 1 for ON. System options are
    ''' numbered in their order on the form: the first column top to bottom, then the column the
    ''' superuser code shows.
    ''' </summary>
    Private Sub btnTelemandoEnviar_TRNS_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTelemandoEnviar_TRNS.Click
        'La posición de cada opción en su grupo es la orden que se envía
        Dim OpcionesSistema() As RadioButton = {rbntrnsTelemandoResetSistema, rbntrnsTelemandoResetGPS, rbntrnsTelemandoResetRadioICM, rbntrnsTelemandoResetGSM,
            rbntrnsTelemandoActivarModoConfiguracion, rbntrnsTelemandoAnularModoConfiguracion, rbntrnsTelemandoBroadcastPresentacion,
            rbntrnsTelemandoModoVerboseON, rbntrnsTelemandoModoVerboseOFF}
        Dim OpcionesSalida() As RadioButton = {rbntrnsTelemandoOFF, rbntrnsTelemandoON}
        Dim Opciones() As RadioButton = OpcionesSistema.Concat(OpcionesSalida).ToArray
        Dim TramasEnviar(0) As String
        'La orden sale del grupo que muestra el destino
        Dim Grupo() As RadioButton = If(cmbtrnsTelemandoDestino.SelectedIndex = 0, OpcionesSistema, OpcionesSalida)

        If Not PuertoConectado Then
            MsgBox(mvarCadenasRecursos(Idioma_Mensaje.MANTENIMIENTO_NO_PUERTO), MsgBoxStyle.Critical, "Error") : Exit Sub
        End If

        'Como en el telemando MMB02: sin destino (SelectedItem Nothing equivale a "") o sin
        'ninguna opción marcada en el grupo que muestra el destino, mensaje 1018
        If cmbtrnsTelemandoDestino.SelectedItem = "" Or Not Grupo.Any(Function(o) o.Checked) Then
            MsgBox(mvarCadenasRecursos(1018), MsgBoxStyle.Critical, "Error") : Exit Sub
        End If

        TramasEnviar(0) = "$MTUPC,21," & cmbtrnsTelemandoDestino.SelectedIndex & "," & Array.FindIndex(Grupo, Function(o) o.Checked)

        MostrarBarraProgreso(True)
        TramaTRNS_RespuestaTelemando = ""
        TRNS_Enviar_VectorTramasYProcesarRespuesta(TramasEnviar, "21")
        MostrarBarraProgreso(False)

        'Se desmarcan todas las opciones tras el envío
        For Each Opcion As RadioButton In Opciones
            Opcion.Checked = False
        Next
    End Sub

    ''' <summary>
    ''' Index 0 shows only the system options; any other index shows only the output options (the
    ''' two boxes overlap).
    ''' </summary>
    Private Sub cmbtrnsTelemandoDestino_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbtrnsTelemandoDestino.SelectedIndexChanged
        gboxTrns_TelemandoSistema.Visible = (cmbtrnsTelemandoDestino.SelectedIndex = 0)
        gboxTrns_TelemandoSalida.Visible = (cmbtrnsTelemandoDestino.SelectedIndex <> 0)
    End Sub

#End Region

#Region "Memoria y calibración del módulo radio del coordinador"

    ''' <summary>
    ''' One handler for the four buttons of the coordinator's radio module: the port is checked
    ''' first, a write asks for confirmation (No sends nothing), and the progress panel is shown
    ''' while the routine of the pressed button runs.
    ''' </summary>
    Private Sub RadioCoordinador_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLeerMemoriaRadioCoordinador.Click, _
        btnLeerCalibracionRadioCoordinador.Click, btnEscribirMemoriaRadioCoordinador.Click, btnEscribirCalibracionRadioCalibracion.Click

        If Not PuertoConectado Then
            MsgBox(mvarCadenasRecursos(Idioma_Mensaje.MANTENIMIENTO_NO_PUERTO), MsgBoxStyle.Information, "Error")
            Exit Sub
        End If

        If sender Is btnEscribirMemoriaRadioCoordinador Or sender Is btnEscribirCalibracionRadioCalibracion Then
            If MsgBox(mvarCadenasRecursos(1006), MsgBoxStyle.YesNo, mvarCadenasRecursos(1007)) = MsgBoxResult.No Then Exit Sub
        End If

        MostrarBarraProgreso(True)
        If sender Is btnLeerMemoriaRadioCoordinador Then
            TRNS_LeerMemoriaModuloRadioCooridnador()
        ElseIf sender Is btnLeerCalibracionRadioCoordinador Then
            TRNS_LeerCalibracionModuloRadioCoordinador()
        ElseIf sender Is btnEscribirMemoriaRadioCoordinador Then
            TRNS_EscribirMemoriaRadio()
        Else
            TRNS_EscribirCalibracionRadio()
        End If
        MostrarBarraProgreso(False)
    End Sub

#End Region

#Region "Hora del coordinador"

    ''' <summary>
    ''' Sends the picker's date and time as the devices' status frames carry them, e.g.
    ''' 15/12/26 10:30:45 gives "$MTUPC,23,151226,103045". The port check and the progress panel
    ''' are those of TRNS_Enviar_VectorTramasYProcesarRespuesta; the reply (message 1083 or 1084)
    ''' is checked there.
    ''' </summary>
    Private Sub btnCambiarHoraCoordinador_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCambiarHoraCoordinador.Click
        Dim TramasEnviar(0) As String

        TramasEnviar(0) = "$MTUPC,23," & dtpFechaHoraCoordinador.Value.ToString("ddMMyy") & "," & dtpFechaHoraCoordinador.Value.ToString("HHmmss")

        LastTramaConfLecturaMTU300 = ""
        TRNS_Enviar_VectorTramasYProcesarRespuesta(TramasEnviar, "23")
    End Sub

#End Region

End Class
