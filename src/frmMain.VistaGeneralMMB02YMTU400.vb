' Handles the main form's events for the beacon views: the overview selector, MMB02 parameter and
' status buttons, telemando and network-number frames, free-text frames, beacon deletion, and the
' MTU400 parameter buttons. Most device actions first check PuertoConectado and then wrap a helper
' call between MostrarBarraProgreso(True) and MostrarBarraProgreso(False). Commands are built as
' "$MTUPC,<code>,..." strings in a one-element array and passed with their code to
' MMB02_Enviar_VectorTramasYProcesarRespuesta. View changes work by setting a menu item's Checked
' and then calling that item's Click handler directly. Option Strict Off allows the late-bound
' calls such as sender.text and the Object-to-String comparisons used throughout.
Option Strict Off
Option Explicit On

Imports System
Imports Microsoft.VisualBasic

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Control Vista General"
    ''' <summary>
    ''' Chooses which views are shown from the selector's text, compared late-bound against resource
    ''' strings 810, 809 and 808. Each menu item is changed only if its Checked differs from the
    ''' target state. Checked is set first and then the item's Click handler is called, so the
    ''' handler always runs with the new state already in place. With 810, MTU400 is turned on and
    ''' the coordinator, ER, telemando and MMB02 summary views are turned off. With 809, those views
    ''' are turned on and MTU400 is turned off. With 808 or empty text, all of them are turned on.
    ''' Text that matches none of these reaches only the final MMB02 steps.
    ''' </summary>
    Private Sub cmbVistaGeneral_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbVistaGeneral.SelectedIndexChanged
        Try


            'Se modifica las opciones del menu Ver segun lo que se selecciones en el control de VistaGeneral
            If sender.text = mvarCadenasRecursos(810) Then 'MTU400
                'Mtu400
                If Not CBool(mnuVerConfigurarMTU400.Checked) Then
                    mnuVerConfigurarMTU400.Checked = True
                    mnuVerConfigurarMTU400_Click(sender, e)
                End If

                'Coordinador
                If CBool(mnuVerCoordinador.Checked) Then
                    mnuVerCoordinador.Checked = False
                    mnuVerCoordinador_Click(sender, e)
                End If

                'ER
                If CBool(mnuVerConfigurarER.Checked) Then
                    mnuVerConfigurarER.Checked = False
                    mnuVerConfigurarER_Click(sender, e)
                End If
                If CBool(mnuVerEstadoER.Checked) Then
                    mnuVerEstadoER.Checked = False
                    mnuVerEstadoER_Click(sender, e)
                End If
                If CBool(mnuVerResumenER.Checked) Then
                    mnuVerResumenER.Checked = False
                    mnuVerResumenER_Click(sender, e)
                End If
                If CBool(mnuVerTelemando.Checked) Then
                    mnuVerTelemando.Checked = False
                    mnuVerTelemando_Click(sender, e)
                End If
                If CBool(mnuVerResumenMMB02.Checked) Then
                    mnuVerResumenMMB02.Checked = False
                    mnuVerResumenMMB02_Click(sender, e)
                End If

            ElseIf sender.text = mvarCadenasRecursos(809) Then  'MTU-300
                'Mtu300
                If Not CBool(mnuVerCoordinador.Checked) Then
                    mnuVerCoordinador.Checked = True
                    mnuVerCoordinador_Click(sender, e)
                End If
                'ER
                If Not CBool(mnuVerConfigurarER.Checked) Then
                    mnuVerConfigurarER.Checked = True
                    mnuVerConfigurarER_Click(sender, e)
                End If
                If Not CBool(mnuVerEstadoER.Checked) Then
                    mnuVerEstadoER.Checked = True
                    mnuVerEstadoER_Click(sender, e)
                End If
                If Not CBool(mnuVerResumenER.Checked) Then
                    mnuVerResumenER.Checked = True
                    mnuVerResumenER_Click(sender, e)
                End If
                If Not CBool(mnuVerTelemando.Checked) Then
                    mnuVerTelemando.Checked = True
                    mnuVerTelemando_Click(sender, e)
                End If
                If Not CBool(mnuVerResumenMMB02.Checked) Then
                    mnuVerResumenMMB02.Checked = True
                    mnuVerResumenMMB02_Click(sender, e)
                End If
                'Mtu400               
                If CBool(mnuVerConfigurarMTU400.Checked) Then
                    mnuVerConfigurarMTU400.Checked = False
                    mnuVerConfigurarMTU400_Click(sender, e)
                End If

            ElseIf sender.Text = mvarCadenasRecursos(808) Or sender.Text = "" Then
                'Coordinador
                If Not CBool(mnuVerCoordinador.Checked) Then
                    mnuVerCoordinador.Checked = True
                    mnuVerCoordinador_Click(sender, e)
                End If
                'ER
                If Not CBool(mnuVerConfigurarER.Checked) Then
                    mnuVerConfigurarER.Checked = True
                    mnuVerConfigurarER_Click(sender, e)
                End If
                If Not CBool(mnuVerEstadoER.Checked) Then
                    mnuVerEstadoER.Checked = True
                    mnuVerEstadoER_Click(sender, e)
                End If
                If Not CBool(mnuVerResumenER.Checked) Then
                    mnuVerResumenER.Checked = True
                    mnuVerResumenER_Click(sender, e)
                End If
                If Not CBool(mnuVerTelemando.Checked) Then
                    mnuVerTelemando.Checked = True
                    mnuVerTelemando_Click(sender, e)
                End If
                'Mtu400           
                If Not CBool(mnuVerConfigurarMTU400.Checked) Then
                    mnuVerConfigurarMTU400.Checked = True
                    mnuVerConfigurarMTU400_Click(sender, e)
                End If

                If Not CBool(mnuVerResumenMMB02.Checked) Then
                    mnuVerResumenMMB02.Checked = True
                    mnuVerResumenMMB02_Click(sender, e)
                End If

            End If

            'Siempre ha de aparecer la ventana de mmbs
            If Not CBool(mnuVerMMB02.Checked) Then
                mnuVerMMB02.Checked = True
                mnuVerMMB02_Click(sender, e)
            End If
            If Not CBool(mnuVerEstadoMMB02.Checked) Then
                mnuVerEstadoMMB02.Checked = True
                mnuVerEstadoMMB02_Click(sender, e)
            End If

        Catch ex As Exception
            MsgBox("1935 Error: " & ex.Message, MsgBoxStyle.Critical, "Error")
        End Try



    End Sub

#End Region

#Region "dgv de Estado de las balizas"

    ''' <summary>
    ''' Handling DataError at all stops the DataGridView from showing its default error dialog. The
    ''' empty body therefore silently ignores cell formatting and parsing errors in the beacon
    ''' status grid.
    ''' </summary>
    Private Sub dgvMMBEstado_DataError(ByVal sender As Object, ByVal e As DataGridViewDataErrorEventArgs) Handles dgvMMBEstado.DataError

    End Sub
    Private Sub dgvEstado_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvEstado.DoubleClick

    End Sub

#End Region

#Region "Control de Parametros MMB"
    ''' <summary>
    ''' Reads the MMB02 memory and then refreshes the status descriptions from it. Without a
    ''' connected port it shows a message and returns before the progress bar is shown.
    ''' </summary>
    Private Sub btnMMBLeerParametros_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMMBLeerParametros.Click
        If Not PuertoConectado Then
            MsgBox(mvarCadenasRecursos(Idioma_Mensaje.MANTENIMIENTO_NO_PUERTO), MsgBoxStyle.Information, "Error")
            Exit Sub
        End If

        MostrarBarraProgreso(True)
        MMB02_LeerMemoria()
        ActualizarDescripcionesEstadoMMB02()
        MostrarBarraProgreso(False)

    End Sub
    Private Sub btnmmbEscribirMemoria_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnmmbEscribirMemoria.Click

        If Not PuertoConectado Then
            MsgBox(mvarCadenasRecursos(Idioma_Mensaje.MANTENIMIENTO_NO_PUERTO), MsgBoxStyle.Information, "Error")
            Exit Sub
        End If

        ' Writing to the device needs an explicit Yes. No returns before the progress bar appears
        ' and before anything is sent.
        If MsgBox(mvarCadenasRecursos(1006), MsgBoxStyle.YesNo, mvarCadenasRecursos(1007)) = MsgBoxResult.No Then Exit Sub

        MostrarBarraProgreso(True)

        MMB02_EscribirMemoria()
        ActualizarDescripcionesEstadoMMB02()

        MostrarBarraProgreso(False)
    End Sub

    ''' <summary>
    ''' Shows or hides the configuration-radio tab, the transceiver configuration, broadcast and
    ''' verbose buttons, and the debug panel together. Passing True and then False restores the
    ''' hidden state.
    ''' </summary>
    Private Sub MostrarControlesAvanzadosSuperuser(ByVal mostrar As Boolean)
        tabConfiguracionRadio.Visible = mostrar
        rbntrnsTelemandoActivarModoConfiguracion.Visible = mostrar
        rbntrnsTelemandoAnularModoConfiguracion.Visible = mostrar

        rbntrnsTelemandoBroadcastPresentacion.Visible = mostrar
        rbntrnsTelemandoModoVerboseON.Visible = mostrar
        rbntrnsTelemandoModoVerboseOFF.Visible = mostrar
        pnlDebug.Visible = mostrar
    End Sub

    Private Sub btnTelemandoEnviar_MMB02_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTelemandoEnviar_MMB02.Click
        Dim TramasEnviar() As String
        Try
            ' Entering "666" in both the name and number fields is handled here and is never sent
            ' as a frame. The toggle reads btnEscribirMemoriaRadio.Visible as its current state,
            ' so the control set flips between shown and hidden on each use. Both fields are then
            ' cleared so the code does not stay in them as a beacon ID.
            If txtTelmmbNombre.Text = "666" And txtTelmmbNumeroBaliza.Text = "666" Then
                If Not btnEscribirMemoriaRadio.Visible Then
                    MostrarControlesAvanzadosSuperuser(True)
                Else
                    MostrarControlesAvanzadosSuperuser(False)
                End If
                txtTelmmbNombre.Text = ""
                txtTelmmbNumeroBaliza.Text = ""
                Exit Sub
            ElseIf txtTelmmbNombre.Text = "777" And txtTelmmbNumeroBaliza.Text = "777" Then
                rtxtLog.Height = 183
                Exit Sub
            End If

            If Not PuertoConectado Then
                MsgBox(mvarCadenasRecursos(Idioma_Mensaje.MANTENIMIENTO_NO_PUERTO), MsgBoxStyle.Critical, "Error") : Exit Sub
            ElseIf txtTelmmbNombre.TextLength = 0 And txtTelmmbNumeroBaliza.Text.Length = 0 Then
                MsgBox(mvarCadenasRecursos(Idioma_Mensaje.MANTENIMIENTO_NO_ID), MsgBoxStyle.Critical, "Error") : Exit Sub
            End If

            ' With Option Strict Off, a SelectedItem of Nothing compares equal to "", so having no
            ' destination chosen ends in message 1018, as does having no command button of the
            ' group for the destination checked.
            If cmbmmbTelemandoDestino.SelectedItem <> "" And ((cmbmmbTelemandoDestino.SelectedIndex = 0 And (rbnmmbTelemandoRadio_ResetSis.Checked Or rbnmmbTelemandoRadio_NewAutodetec.Checked Or rbnmmbTelemandoRadio_ModoSilent.Checked)) Or (cmbmmbTelemandoDestino.SelectedIndex <> 0 And (rbnmmbTelemando_ON.Checked Or rbnmmbTelemando_OFF.Checked))) Then
                MostrarBarraProgreso(True)

                ReDim TramasEnviar(0)
                ' Example: name "ABC", number "12", destination index 2 with ON checked builds
                ' "$MTUPC,05,ABC,12,2,1". The field after the destination index is the command
                ' value chosen below.
                TramasEnviar(0) = "$MTUPC,05," & txtTelmmbNombre.Text & "," & txtTelmmbNumeroBaliza.Text & ","
                TramasEnviar(0) = TramasEnviar(0) & cmbmmbTelemandoDestino.SelectedIndex & ","

                ' Index 0 takes its value from the radio group and any other index from the on/off
                ' group, matching the group that cmbmmbTelemandoDestino_SelectedValueChanged makes
                ' visible. A checked button from the other group alone is refused at the check
                ' above.
                If cmbmmbTelemandoDestino.SelectedIndex = 0 Then
                    If rbnmmbTelemandoRadio_ResetSis.Checked Then
                        TramasEnviar(0) = TramasEnviar(0) & "0"
                    ElseIf rbnmmbTelemandoRadio_NewAutodetec.Checked Then
                        TramasEnviar(0) = TramasEnviar(0) & "1"
                    ElseIf rbnmmbTelemandoRadio_ModoSilent.Checked Then
                        TramasEnviar(0) = TramasEnviar(0) & "2"
                    End If
                Else
                    If rbnmmbTelemando_OFF.Checked Then
                        TramasEnviar(0) = TramasEnviar(0) & "0"
                    ElseIf rbnmmbTelemando_ON.Checked Then
                        TramasEnviar(0) = TramasEnviar(0) & "1"
                    End If
                End If

                ' Resetting the reply field before the send means no earlier telemando reply is
                ' left in it.
                TramaMMB02_RespuestaTelemando = ""
                MMB02_Enviar_VectorTramasYProcesarRespuesta(TramasEnviar, "05")

                ' Every command button is unchecked after a send. The next send therefore needs a
                ' fresh choice, otherwise the check above refuses it with message 1018.
                rbnmmbTelemandoRadio_ResetSis.Checked = False
                rbnmmbTelemandoRadio_NewAutodetec.Checked = False
                rbnmmbTelemandoRadio_ModoSilent.Checked = False
                rbnmmbTelemando_ON.Checked = False
                rbnmmbTelemando_OFF.Checked = False

            Else
                MostrarBarraProgreso(False)
                MsgBox(mvarCadenasRecursos(1018), MsgBoxStyle.Critical, "Error") : Exit Sub
            End If

            MostrarBarraProgreso(False)
        Catch ex As Exception
            ' The catch hides the progress bar before reporting, so a failed send does not leave
            ' the bar showing.
            MostrarBarraProgreso(False)
            MsgBox("2074 Error: " & Err.Description, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub btn_CambioNumRed_MMb02_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_CambioNumRed_MMb02.Click
        Try
            If PuertoConectado Then
                Dim Nombre_mmb As String
                Dim Num_mmb As String
                Dim Nombre_Nuevo As String
                Dim Num_Nuevo As String
                Dim Num_canalBal As String
                Dim i As Integer

                Dim TramasEnviar() As String

                MostrarBarraProgreso(True)
                Nombre_mmb = ""
                Num_mmb = ""
                Nombre_Nuevo = ""
                Num_Nuevo = ""


                i = -1
                ' The old name and number come from the grid's current row. If no row is current,
                ' reading CurrentRow.Index throws, and the catch shows message 1019.
                i = dgvMMBEstado.CurrentRow.Index

                If i >= 0 Then
                    ' The cell values are assigned to String through late binding and go into the
                    ' frame exactly as stored, without trimming.
                    Num_mmb = dgvMMBEstado.Item("colNum", i).Value
                    Nombre_mmb = dgvMMBEstado.Item("colNombre", i).Value


                    'Pedimos el nombre y el numero de la nueva baliza
                    Nombre_Nuevo = InputBox(mvarCadenasRecursos(1009), mvarCadenasRecursos(1010))
                    ' Cancelling an InputBox returns an empty string, so cancel and empty input
                    ' both stop here with message 1011.
                    If Nombre_Nuevo = "" Then
                        MostrarBarraProgreso(False)
                        MsgBox(mvarCadenasRecursos(1011), MsgBoxStyle.Critical, "Error") : Exit Sub
                    End If
                    ' A comma in the new name would shift the fields of the frame below.
                    If Nombre_Nuevo.Contains(",") Then
                        MostrarBarraProgreso(False)
                        MsgBox(mvarCadenasRecursos(1014), MsgBoxStyle.Critical, mvarCadenasRecursos(1010)) : Exit Sub
                    End If
                    ' The new number, and the channel below, are trimmed only for the
                    ' VerificarValor check and for the frame. The new name is sent as typed.
                    Num_Nuevo = InputBox(mvarCadenasRecursos(1012), mvarCadenasRecursos(1013))
                    If Num_Nuevo = "" Then
                        MostrarBarraProgreso(False)
                        MsgBox(mvarCadenasRecursos(1011), MsgBoxStyle.Critical, "Error") : Exit Sub
                    Else
                        ' The number is checked by VerificarValor against 100, and the refusal
                        ' message quotes 99. The channel is checked the same way against 256, with
                        ' 255 quoted.
                        If Not VerificarValor(Num_Nuevo.Trim, 100) Then
                            MostrarBarraProgreso(False)
                            MsgBox(mvarCadenasRecursos(1014) & " (99).", MsgBoxStyle.Critical, mvarCadenasRecursos(1013))
                            Exit Sub
                        End If
                    End If
                    Num_canalBal = InputBox(mvarCadenasRecursos(1015), mvarCadenasRecursos(1016))
                    If Num_canalBal = "" Then
                        MostrarBarraProgreso(False)
                        MsgBox(mvarCadenasRecursos(1011), MsgBoxStyle.Critical, "Error")
                        Exit Sub
                    Else
                        If Not VerificarValor(Num_canalBal.Trim, 256) Then
                            MostrarBarraProgreso(False)
                            MsgBox(mvarCadenasRecursos(1014) & " (255).", MsgBoxStyle.Critical, mvarCadenasRecursos(1016))
                            Exit Sub
                        End If
                    End If

                    ReDim TramasEnviar(0)
                    ' Example: old "B1"/"7", new "B2", number " 8 ", channel "3" gives
                    ' "$MTUPC,80,B1,7,B2,8,3". Unlike the 05 frame, this one has no value field
                    ' after a destination.
                    TramasEnviar(0) = "$MTUPC,80," & Nombre_mmb & "," & Num_mmb & "," & Nombre_Nuevo & "," & Num_Nuevo.Trim & "," & Num_canalBal.Trim
                    TramaMMB02_RespuestaCambioNumeroRed = ""
                    MMB02_Enviar_VectorTramasYProcesarRespuesta(TramasEnviar, "80")
                Else
                    MsgBox(mvarCadenasRecursos(Idioma_Mensaje.MANTENIMIENTO_NO_ID), MsgBoxStyle.Critical, "Error")
                End If

            Else
                MsgBox(mvarCadenasRecursos(Idioma_Mensaje.MANTENIMIENTO_NO_PUERTO), MsgBoxStyle.Critical, "Error")
            End If

        Catch ex As Exception
            MsgBox(mvarCadenasRecursos(1019), MsgBoxStyle.Critical, "Error")
            MostrarBarraProgreso(False)
        End Try
    End Sub
    Private Sub btnGuardarFicheroMMB02_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardarFicheroMMB02.Click
        ' A form that fails MMB02_ComprobarFormulario can still be saved if the user answers Yes.
        ' No cancels the save before the progress bar appears.
        If Not MMB02_ComprobarFormulario() Then
            If MsgBox(mvarCadenasRecursos(1005), MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        End If

        MostrarBarraProgreso(True)
        EscribirParametrosEnArchivo()
        ActualizarDescripcionesEstadoMMB02()
        MostrarBarraProgreso(False)
    End Sub

    Private Sub btnAbrirFicheroMMB02_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbrirFicheroMMB02.Click
        MostrarBarraProgreso(True)
        ' Unlike the MTU400 open button, this refreshes the MMB02 status descriptions after
        ' loading the file.
        LeerParametrosDeArchivo(False)
        ActualizarDescripcionesEstadoMMB02()
        MostrarBarraProgreso(False)
    End Sub

    Private Sub btnVerEstadoBaliza_MMB02_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerEstadoBaliza_MMB02.Click
        MostrarBarraProgreso(True)
        ' Sends no port check itself and hands the whole request to MMB02_PeticionEstado_Baliza.
        ' The status refresh handlers also call this handler with Nothing arguments.
        MMB02_PeticionEstado_Baliza()
        MostrarBarraProgreso(False)
    End Sub
    Private Sub btnVerEstadoMemoriaBal_MMB02_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerEstadoMemoriaBal_MMB02.Click
        MostrarBarraProgreso(True)
        MMB02_PeticionEstado_EnMemoria_Baliza()
        MostrarBarraProgreso(False)
    End Sub


#End Region

#Region "Envio de tramas individuales"
    Private Sub btnEnviarTramasIndividuales_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnviarTramasIndividuales.Click
        Dim TramasIndividuales() As String
        Dim i As Integer

        Try
            If Not PuertoConectado Then
                MsgBox(mvarCadenasRecursos(Idioma_Mensaje.MANTENIMIENTO_NO_PUERTO), MsgBoxStyle.Critical, "Error") : Exit Sub
            End If

            If txtTramasdePruebas.TextLength = 0 Then Exit Sub

            'Añadimos un salto de linea al final de la trama, para enviar la ultima trama
            txtTramasdePruebas.Text = txtTramasdePruebas.Text & vbCrLf

            ' Example: "A" CRLF "B" becomes "A" CRLF "B" CRLF, and splitting gives "A", "B" and
            ' "". Only "A" and "B" are sent, in order, one EnviarTrama call each.
            TramasIndividuales = Split(txtTramasdePruebas.Text, vbCrLf)

            For i = 0 To TramasIndividuales.Length - 1
                If TramasIndividuales(i).Length > 0 Then EnviarTrama(TramasIndividuales(i))
            Next
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try

    End Sub
#End Region

#Region "Borran balizas de la red"
    Private Sub btnGridEstadoMMB_EliminarRegistro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGridEstadoMMB_EliminarRegistro.Click
        Dim i As Integer
        Dim num_mmb As String
        Dim indexNumMMB As Integer
        Dim nombremmb As String
        Dim nombreLabel As String
        Dim j As Integer
        Try
            indexNumMMB = -1

            ' An empty grid returns before any delete is sent to the device. With rows present,
            ' the delete is sent even if no row matches the number.
            If dgvMMBEstado.Rows.Count = 0 Then Exit Sub

            'Buscamos en la lista de mmb
            For i = 0 To dgvMMBEstado.Rows.Count - 1
                If dgvMMBEstado.Item("colNum", i).Value = CStr(nudmmbAeliminar.Value) Then
                    indexNumMMB = i
                End If
            Next
            num_mmb = nudmmbAeliminar.Value
            ' The grid row and the combo entry are removed only when EliminarBalizaRed returns
            ' True and a matching row was found. A failed delete leaves the display unchanged.
            If EliminarBalizaRed(num_mmb) Then
                If indexNumMMB >= 0 Then
                    nombremmb = dgvMMBEstado.Item("colNombre", indexNumMMB).Value
                    dgvMMBEstado.Rows.RemoveAt(indexNumMMB)
                    ' The label uses two spaces on each side of the dash. This must match the
                    ' entry format in cmbMMBEstadoRegistroBalizas for Contains and the loop to
                    ' find it.
                    nombreLabel = nombremmb & "  -  " & num_mmb

                    If cmbMMBEstadoRegistroBalizas.Items.Contains(nombreLabel) Then
                        For j = 0 To cmbMMBEstadoRegistroBalizas.Items.Count - 1
                            ' Only the first equal entry is removed, because the loop exits on the
                            ' first match.
                            If cmbMMBEstadoRegistroBalizas.Items(j) = nombreLabel Then
                                cmbMMBEstadoRegistroBalizas.Items.RemoveAt(j)
                                Exit For
                            End If
                        Next
                    End If
                End If
            End If

        Catch ex As Exception
            MsgBox("2238 Error: " & ex.Message, MsgBoxStyle.Critical, "Error")
        End Try

    End Sub
#End Region

#Region "Interrogacion"
    Private Sub btnmmbEstadoInterrogacion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnmmbEstadoInterrogacion.Click
        MostrarBarraProgreso(True)
        TRNS_ActualizarRegistroTransceiver_NUEVO()
        MostrarBarraProgreso(False)
    End Sub

#End Region

#Region "Control del modo de Conexion"

    ''' <summary>
    ''' Index 0 shows the radio command group and any other index shows the on/off group. This
    ''' includes -1 when nothing is selected. The telemando send builds its value from the same
    ''' split.
    ''' </summary>
    Private Sub cmbmmbTelemandoDestino_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbmmbTelemandoDestino.SelectedValueChanged
        If cmbmmbTelemandoDestino.SelectedIndex = 0 Then
            gboxmmbTelemandoOnOff.Visible = False
            gboxmmbTelemandoRadio.Visible = True
        Else
            gboxmmbTelemandoOnOff.Visible = True
            gboxmmbTelemandoRadio.Visible = False
        End If
    End Sub

    Private Sub JCBoxComs_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles JCBoxComs.SelectedValueChanged
        ' Picking a COM port selects the COM connection mode, so the choice of port and the mode
        ' do not disagree.
        rbnConexionCOM.Checked = True
    End Sub

#End Region

#Region "Estado de la baliza, cuando es principal"
    ''' <summary>
    ''' Runs on DropDownClosed, not on an index change. Example: "B1  -  7" split on " - " gives "B1
    ''' " and " 7", which trim to "B1" and "7". Those become the status ID, and a status request
    ''' follows.
    ''' </summary>
    Private Sub cmbMMBEstadoRegistroBalizas_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbMMBEstadoRegistroBalizas.DropDownClosed
        Try
            Dim itemSeleccionado() As String

            itemSeleccionado = Split(cmbMMBEstadoRegistroBalizas.SelectedItem, " - ")
            txtMMBEstadoNombre.Text = Trim(itemSeleccionado(0))
            txtMMBEstadoNumero.Text = Trim(itemSeleccionado(1))

            btnVerEstadoBaliza_MMB02_Click(Nothing, Nothing)
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "Refrescar el estado del telemando"
    Private Sub btnRefrescarEstadoTelemando_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRefrescarEstadoTelemando.Click
        Try
            ' Either field alone is enough: the ID is copied, trimmed, into the status fields and
            ' the status request handler is reused. Only when both are empty is the missing-ID
            ' message shown.
            If txtTelmmbNombre.TextLength > 0 Or txtTelmmbNumeroBaliza.TextLength > 0 Then
                txtMMBEstadoNombre.Text = Trim(txtTelmmbNombre.Text)
                txtMMBEstadoNumero.Text = Trim(txtTelmmbNumeroBaliza.Text)
                btnVerEstadoBaliza_MMB02_Click(Nothing, Nothing)
            Else
                MsgBox(mvarCadenasRecursos(Idioma_Mensaje.MANTENIMIENTO_NO_ID), MsgBoxStyle.Information)
            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub
#End Region

#Region "MTU400"

    Private Sub btnMtu400AbrirFichero_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMtu400AbrirFichero.Click
        Try
            MostrarBarraProgreso(True)
            ' Uses the same LeerParametrosDeArchivo(False) call as the MMB02 open button but skips
            ' the MMB02 description refresh. Exceptions are caught and not reported.
            LeerParametrosDeArchivo(False)
            MostrarBarraProgreso(False)
        Catch ex As Exception

        End Try


    End Sub

    Private Sub btnMtu400GuardarFichero_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMtu400GuardarFichero.Click
        Try
            ' Same confirm-or-cancel rule as the MMB02 save, but the check is
            ' ComprobarFormularioMTU400 and no descriptions are refreshed after writing.
            If Not ComprobarFormularioMTU400() Then
                If MsgBox(mvarCadenasRecursos(1005), MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
            End If

            MostrarBarraProgreso(True)
            EscribirParametrosEnArchivo()
            MostrarBarraProgreso(False)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnMtu400LeerDispositivo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMtu400LeerDispositivo.Click
        If Not PuertoConectado Then
            MsgBox(mvarCadenasRecursos(Idioma_Mensaje.MANTENIMIENTO_NO_PUERTO), MsgBoxStyle.Information, "Error")
            Exit Sub
        End If

        MostrarBarraProgreso(True)
        MTU400_LeerMemoria()
        MostrarBarraProgreso(False)
    End Sub

    Private Sub btnMtu400EscribirDispositivo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMtu400EscribirDispositivo.Click
        If Not PuertoConectado Then
            MsgBox(mvarCadenasRecursos(Idioma_Mensaje.MANTENIMIENTO_NO_PUERTO), MsgBoxStyle.Information, "Error")
            Exit Sub
        End If

        ' As with the MMB02 write, No returns before the progress bar is shown and nothing is
        ' written to the MTU400.
        If MsgBox(mvarCadenasRecursos(1006), MsgBoxStyle.YesNo, mvarCadenasRecursos(1007)) = MsgBoxResult.No Then Exit Sub

        MostrarBarraProgreso(True)
        MTU400_EscribirMemoriaMTU400()
        MostrarBarraProgreso(False)
    End Sub

#End Region

    Private Sub cboxFuncionalidad2puerto_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboxFuncionalidad2puerto.SelectedIndexChanged
        ' The new index is read late-bound from sender and passed on unchanged. It is -1 when the
        ' selection is cleared.
        HabilitarControlesSegunMTU_Conf2Puerto(sender.selectedindex)
    End Sub

    Private Sub btnLeerFicheroIridium_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLeerFicheroIridium.Click
        ' Unlike the device buttons, this does not check PuertoConectado before calling
        ' LeerFicheroIridium.
        MostrarBarraProgreso(True)
        LeerFicheroIridium()
        MostrarBarraProgreso(False)
    End Sub
End Class
