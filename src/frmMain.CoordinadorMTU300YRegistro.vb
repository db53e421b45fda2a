' Handles the main form's commands for the coordinator, MMB02 and MTU300 tabs: saving and loading
' parameter files, reading and writing device memory, sending firmware, asking for beacon status,
' and editing the beacon register. Most handlers follow one pattern: check PuertoConectado or
' validate the form, ask a Yes/No question built from mvarCadenasRecursos, show the progress bar
' with MostrarBarraProgreso(True), call a TRNS_, MTU300_ or file routine, then hide the bar. The
' beacon register is held in two places: the dgvEstado grid and the cmbEstadoRegistroBalizas list.
' List items take the form "name  -  number", and both selection and removal rely on it. Several
' handlers end in an empty Catch, so a failing step stops the handler without any message.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Menu Guardar"

    ''' <summary>
    ''' Saves the parameters of whichever tab is selected. Each tab has its own validation function.
    ''' If validation fails, a Yes/No box with resource 1005 appears: No leaves before the progress
    ''' bar is shown, and Yes writes the file anyway. If the selected tab matches none of the three
    ''' cases, nothing happens.
    ''' </summary>
    Private Sub mnuGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuGuardar.Click

        Dim tabID As String
        ' The selected tab is found by comparing Name strings, so renaming a tab in the designer
        ' changes which case matches.
        tabID = TabControlPrincipal.SelectedTab.Name

        Select Case tabID
            Case tabCoordinador.Name
                ' TRANSCEIVER
                If ComprobarFormularioTRNS() = False Then
                    Dim mivarBorrar As MsgBoxResult = _
                        MsgBox(mvarCadenasRecursos(1005), MsgBoxStyle.YesNo)
                    If mivarBorrar = MsgBoxResult.No Then Exit Sub
                End If
                MostrarBarraProgreso(True)
                EscribirParametrosEnArchivo()
                MostrarBarraProgreso(False)
            Case tabMMB02.Name
                If MMB02_ComprobarFormulario() = False Then
                    Dim mivarBorrar As MsgBoxResult = _
                        MsgBox(mvarCadenasRecursos(1005), MsgBoxStyle.YesNo)
                    If mivarBorrar = MsgBoxResult.No Then Exit Sub
                End If
                MostrarBarraProgreso(True)
                EscribirParametrosEnArchivo()
                ' Only the MMB02 tab refreshes its status descriptions after the write, and it
                ' does so while the progress bar is still shown.
                ActualizarDescripcionesEstadoMMB02()
                MostrarBarraProgreso(False)
            Case tabER.Name
                ' MTU300
                If ComprobarFormularioMTU300() = False Then
                    Dim mivarBorrar As MsgBoxResult = _
                        MsgBox(mvarCadenasRecursos(1005), MsgBoxStyle.YesNo)
                    If mivarBorrar = MsgBoxResult.No Then Exit Sub
                End If
                MostrarBarraProgreso(True)
                EscribirParametrosEnArchivo()
                MostrarBarraProgreso(False)
        End Select


    End Sub

    Private Sub AcercadeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AcercadeToolStripMenuItem.Click
        AcercaDe.ShowDialog()
    End Sub

#End Region

#Region "Funciones para habilitar o deshabilitar controles generales"

    ''' <summary>
    ''' Enables or disables the four beacon-current fields and their labels according to the
    ''' second-port option index. Index 0 or 2 enables them. Index 1 disables them, but only while
    ''' cboxFuncionalidad2puerto is visible. Any other index, or index 1 with the combo hidden,
    ''' leaves them as they are.
    ''' </summary>
    Public Sub HabilitarControlesSegunMTU_Conf2Puerto(ByVal indice As Integer)
        Try
            'Bloque Func Baliza
            If indice = 0 Or indice = 2 Then
                txtCorrienteNoche.Enabled = True : lblCorrienteNoche.Enabled = True
                txtCorrienteDetecNoche.Enabled = True : lblCorrienteDetecNoche.Enabled = True
                txtMaxCorrienteBaliza.Enabled = True : lblMaxCorrienteBaliza.Enabled = True
                txtAjusteCorrienteBaliza.Enabled = True : lblAjusteCorrienteBaliza.Enabled = True
            ElseIf indice = 1 And cboxFuncionalidad2puerto.Visible = True Then
                txtCorrienteNoche.Enabled = False : lblCorrienteNoche.Enabled = False
                txtCorrienteDetecNoche.Enabled = False : lblCorrienteDetecNoche.Enabled = False
                txtMaxCorrienteBaliza.Enabled = False : lblMaxCorrienteBaliza.Enabled = False
                txtAjusteCorrienteBaliza.Enabled = False : lblAjusteCorrienteBaliza.Enabled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Funciones para leer datos del procesador del trasceiver"

    ''' <summary>
    ''' A connected port is required. Parameter discovery runs before the memory read, in that
    ''' order.
    ''' </summary>
    Private Sub btnLeerMemoriaTransceiver_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLeerMemoriaTransceiver.Click
        If PuertoConectado = False Then
            MsgBox(mvarCadenasRecursos(Idioma_Mensaje.MANTENIMIENTO_NO_PUERTO), MsgBoxStyle.Information, "Error")
            Exit Sub
        End If
        TRNS_DescubrirParametrosTRNS()
        TRNS_LeerMemoriaTransceiver()
    End Sub

#End Region

#Region "Funciones para escribir datos en el procesador del trasceiver"

    Private Sub btnEscribirMemoriaTransceiver_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEscribirMemoriaTransceiver.Click
        ' The confirmation is asked before the port check, so the user may confirm and then be
        ' told no port is connected. The MTU300 configure button checks in the opposite order.
        If MsgBox(mvarCadenasRecursos(1006), MsgBoxStyle.YesNo, mvarCadenasRecursos(1007)) = MsgBoxResult.No Then Exit Sub
        If PuertoConectado = False Then
            MsgBox(mvarCadenasRecursos(Idioma_Mensaje.MANTENIMIENTO_NO_PUERTO), MsgBoxStyle.Information, "Error")
            Exit Sub
        End If
        TRNS_EscribirMemoriaTransceiver()
    End Sub

#End Region

#Region "Funciones para el checkbox de Autobanda"

    ''' <summary>
    ''' Keeps Autobanda and the individual band boxes of group 1 mutually exclusive. sender is an
    ''' Object, so .text is resolved at run time.
    ''' </summary>
    Private Sub ComprobarAutobanda_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        chkmmbGSM850_1.CheckedChanged, chkmmbGSM900_1.CheckedChanged, chkmmbDCS1800_1.CheckedChanged, _
            chkmmbPCS1800_1.CheckedChanged, chkmmbPCS1900_1.CheckedChanged, chkmmbAutobanda1.CheckedChanged

        Try
            If sender.text = "Autobanda" And _
                chkmmbAutobanda1.CheckState = CheckState.Checked Then

                chkmmbPCS1900_1.CheckState = CheckState.Unchecked
                chkmmbPCS1800_1.CheckState = CheckState.Unchecked
                chkmmbDCS1800_1.CheckState = CheckState.Unchecked
                chkmmbGSM900_1.CheckState = CheckState.Unchecked
                chkmmbGSM850_1.CheckState = CheckState.Unchecked
                chkmmbAutobanda1.CheckState = CheckState.Checked

            ElseIf chkmmbAutobanda1.CheckState = CheckState.Checked Then
                chkmmbAutobanda1.CheckState = CheckState.Unchecked
            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Same exclusivity rule as the group 1 handler, applied to the group 2 boxes.
    ''' </summary>
    Private Sub ComprobarAutobanda2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        chkmmbGSM850_2.CheckedChanged, chkmmbGSM900_2.CheckedChanged, chkmmbDCS1800_2.CheckedChanged, _
            chkmmbPCS1800_2.CheckedChanged, chkmmbPCS1900_2.CheckedChanged, chkmmbAutobanda2.CheckedChanged

        Try
            If sender.text = "Autobanda" And _
                chkmmbAutobanda2.CheckState = CheckState.Checked Then

                chkmmbPCS1900_2.CheckState = CheckState.Unchecked
                chkmmbPCS1800_2.CheckState = CheckState.Unchecked
                chkmmbDCS1800_2.CheckState = CheckState.Unchecked
                chkmmbGSM900_2.CheckState = CheckState.Unchecked
                chkmmbGSM850_2.CheckState = CheckState.Unchecked
                chkmmbAutobanda2.CheckState = CheckState.Checked

            ElseIf chkmmbAutobanda2.CheckState = CheckState.Checked Then
                chkmmbAutobanda2.CheckState = CheckState.Unchecked
            End If
        Catch ex As Exception
        End Try

    End Sub

#End Region

#Region "Funciones que utiliza el usuario"


#Region "Funciones menu lateral MTU300"

#Region "Opcion MOSTRAR PARAMETROS"

    ''' <summary>
    ''' Only the hiding call is made here, so the bar ends hidden whatever state MTU300_LeerMemoria
    ''' left it in.
    ''' </summary>
    Private Sub btnLeerMemoria_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLeerMemoria.Click

        If PuertoConectado = True Then
            MTU300_LeerMemoria()
            MostrarBarraProgreso(False)

        Else
            MsgBox(mvarCadenasRecursos(Idioma_Mensaje.MANTENIMIENTO_NO_PUERTO), MsgBoxStyle.Information, "Error")
        End If

    End Sub

#End Region

#Region "Opcion ACTUALIZAR OPERATIVO"

    Private Sub btnAbrirFileFirmware_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbrirFileFirmware.Click
        AbrirRutraFicheroFirmware()
    End Sub

    ''' <summary>
    ''' No port check is made here, unlike the read and configure buttons. The bar is hidden after
    ''' the transfer returns.
    ''' </summary>
    Private Sub btnTransmitirFirmware_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTransmitirFirmware.Click
        Transmitir_Fichero_Firmware()
        MostrarBarraProgreso(False)
    End Sub

    Private Sub btnGrabarFirmware_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGrabarFirmware.Click
        Grabar_Firmware_EnDispositivo()
        MostrarBarraProgreso(False)
    End Sub

#End Region

#Region "Opcion GUARDAR EN ARCHIVO"

    ''' <summary>
    ''' Same validate, ask and save sequence as the MTU300 case of the Guardar menu, wrapped in an
    ''' empty Catch.
    ''' </summary>
    Private Sub btnSaveFileMT300_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveFileMT300.Click
        Try
            If ComprobarFormularioMTU300() = False Then
                Dim mivarBorrar As MsgBoxResult = _
                    MsgBox(mvarCadenasRecursos(1005), MsgBoxStyle.YesNo)
                If mivarBorrar = MsgBoxResult.No Then Exit Sub
            End If

            MostrarBarraProgreso(True)
            EscribirParametrosEnArchivo()
            MostrarBarraProgreso(False)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnLoadFileMT300_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadFileMT300.Click
        Try
            MostrarBarraProgreso(True)
            ' The False argument is passed unchanged by both load buttons on this form.
            LeerParametrosDeArchivo(False)
            MostrarBarraProgreso(False)
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Opcion CONFIGURAR"

    ''' <summary>
    ''' The port is checked before the confirmation box, so the question is only asked when a write
    ''' can be attempted.
    ''' </summary>
    Private Sub btnConfigurarMT300_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConfigurarMT300.Click
        If PuertoConectado = True Then
            If MsgBox(mvarCadenasRecursos(1006), MsgBoxStyle.YesNo, mvarCadenasRecursos(1007)) = MsgBoxResult.No Then Exit Sub
            MostrarBarraProgreso(True)
            MTU300_EscribirMemoriaMTU300()
            MostrarBarraProgreso(False)
        Else
            MsgBox(mvarCadenasRecursos(Idioma_Mensaje.MANTENIMIENTO_NO_PUERTO), MsgBoxStyle.Information, "Error")
        End If
    End Sub

#End Region

#Region "Botones GRUPOS"


    '''''''''''''''''''''''''''''''''''''BOTONES DE SECCION ESTADO'''''''''''''''''''''''''

#Region "Opcion Ver Estado MTU300"

    Private Sub btnVerEstadoBaliza_MTU300_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerEstadoBaliza_MTU300.Click

        MostrarBarraProgreso(True)
        MTU300_PeticionEstadoBaliza()
        MostrarBarraProgreso(False)

    End Sub

#End Region

#Region "Opcion Registro MTU300"

    ''' <summary>
    ''' The information message 1008 appears after the bar is hidden. It is shown whenever the
    ''' request returns without an exception.
    ''' </summary>
    Private Sub btnMTU300EstadoTransceiver_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMTU300EstadoTransceiver.Click

        MostrarBarraProgreso(True)
        TRNS_PeticionEstadoBalizaenTransceiver()
        MostrarBarraProgreso(False)
        MsgBox(mvarCadenasRecursos(1008), MsgBoxStyle.Information)

    End Sub

#Region "Mostrar Parametros"

    ''' <summary>
    ''' Loads parameters exactly as the MTU300 load button does, with the same False argument.
    ''' </summary>
    Private Sub btnCargarFicheroTRNS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCargarFicheroTRNS.Click
        Try
            ' RECUPERAR FICHERO
            MostrarBarraProgreso(True)
            LeerParametrosDeArchivo(False)
            MostrarBarraProgreso(False)
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Guardar en archivo"

    ''' <summary>
    ''' Validates with the transceiver check, then writes through the same
    ''' EscribirParametrosEnArchivo call used by the other tabs.
    ''' </summary>
    Private Sub btnSalvarFicheroTRNS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalvarFicheroTRNS.Click
        Try

            If ComprobarFormularioTRNS() = False Then
                Dim mivarBorrar As MsgBoxResult = _
                    MsgBox(mvarCadenasRecursos(1005), MsgBoxStyle.YesNo)
                If mivarBorrar = MsgBoxResult.No Then Exit Sub
            End If

            MostrarBarraProgreso(True)
            EscribirParametrosEnArchivo()
            MostrarBarraProgreso(False)
        Catch ex As Exception
        End Try
    End Sub

#End Region

#End Region

#End Region

#Region "Funciones varias"

#Region "Mostrar Parametros"

    ''' <summary>
    ''' Clears every field on tabER before showing the MTU300 parameters, so values read earlier are
    ''' lost. Also reveals the two Iridium file buttons.
    ''' </summary>
    Private Sub btnMostrarParametros_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMostrarParametros.Click

        Borrar_Formulario(tabER)
        HacerVisiblesParametros_MTU300(True)
        btnLeerFicheroIridium.Visible = True
        btnEscribirFicheroIridium.Visible = True

    End Sub

#End Region

#End Region

    '###########################################
    '############ MTU3000 CONEXION #############
    '###########################################

#Region "Funciones generales balizas"

#Region "Estado del Registro de Balizas general"

#Region "Cargar registros"


    ''' <summary>
    ''' Calls the same refresh as btnActualizarRegistroTransceiver. This one does not clear
    ''' dgvEstado first and shows no progress bar.
    ''' </summary>
    Private Sub btnEstadoActualizarBalizasRegist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEstadoActualizarBalizasRegist.Click
        ' Registro de Balizas general 
        TRNS_ActualizarRegistroTransceiver_NUEVO()
    End Sub

#End Region

#Region "Seleccionando una baliza del dataGrid"

    ''' <summary>
    ''' Bound to DropDownClosed, not SelectedIndexChanged, so only a choice made through the
    ''' drop-down asks for status. Changing SelectedIndex from code or with the step buttons does
    ''' not.
    ''' </summary>
    Private Sub cmbEstadoRegistroBalizas_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbEstadoRegistroBalizas.DropDownClosed
        Try
            Dim filaSeleccionada() As String

            MostrarBarraProgreso(True)

            ' Items have the form "name  -  number", so "A  -  5" gives name "A" and number "5".
            ' An item without the separator makes index 1 fail, and the Catch then hides the bar.
            filaSeleccionada = Split(cmbEstadoRegistroBalizas.SelectedItem, "  -  ")
            ' The name and number boxes are filled before the status request is made.
            txtEstadoNombre.Text = filaSeleccionada(0)
            txtEstadoNumero.Text = filaSeleccionada(1)

            'Llamada a la funcion para ver el estado
            MTU300_PeticionEstadoBaliza()
            MostrarBarraProgreso(False)
        Catch ex As Exception
            MostrarBarraProgreso(False)
        End Try
    End Sub

#End Region

#Region "Borrar una baliza del registro"

    ''' <summary>
    ''' One handler serves both step buttons and tells them apart by their "&gt;&gt;" or "&lt;&lt;"
    ''' text. It stops at the first and last items rather than wrapping round. An empty list exits
    ''' at once.
    ''' </summary>
    Private Sub btnEstadoBalizaSig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEstadoBalizaSig.Click, btnEstadoBalizaAnt.Click

        Try
            Dim rowsMMBCount As Integer
            Dim itemSeleccionado As Integer

            rowsMMBCount = cmbEstadoRegistroBalizas.Items.Count
            itemSeleccionado = cmbEstadoRegistroBalizas.SelectedIndex

            If rowsMMBCount = 0 Then Exit Sub
            If sender.text = ">>" Then
                If itemSeleccionado <> rowsMMBCount - 1 Then cmbEstadoRegistroBalizas.SelectedIndex = cmbEstadoRegistroBalizas.SelectedIndex + 1
            ElseIf sender.text = "<<" Then
                If itemSeleccionado <> 0 Then cmbEstadoRegistroBalizas.SelectedIndex = cmbEstadoRegistroBalizas.SelectedIndex - 1
            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Exclamation)
        End Try

    End Sub


#End Region

#End Region

#Region "Eliminar una baliza de la red"
    ''' <summary>
    ''' Removes the beacon chosen in nudMTUAeliminar from the network, then from the grid and the
    ''' list. The local views change only when EliminarBalizaRed returns True.
    ''' </summary>
    Private Sub btnGridEliminarDelRegistro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGridEliminarDelRegistro.Click

        Dim MMB_encontrado As Integer
        Dim i As Integer
        Dim j As Integer

        Dim MTUSeleccionado As String
        Dim nombreMMB As String
        Dim eliminarDeRegistro As String

        Try

            ' Stays -1 when no grid row has this number. The device call is still made, but the
            ' grid and list are then left untouched.
            MMB_encontrado = -1
            ' primero buscamos el indice del MMB
            For i = 0 To dgvEstado.Rows.Count - 1
                ' No Exit For, so when numbers repeat the last matching row is used. The spinner
                ' value 5 is compared as the string "5".
                If dgvEstado.Item("colNum", i).Value = CStr(nudMTUAeliminar.Value) Then MMB_encontrado = i
            Next
            ' The MTU number comes from the same spinner that picked the row.
            MTUSeleccionado = nudMTUAeliminar.Value

            If Not EliminarBalizaRed(MTUSeleccionado) Then Exit Sub

            If MMB_encontrado >= 0 Then

                nombreMMB = dgvEstado.Item("colNombre", MMB_encontrado).Value

                dgvEstado.Rows.RemoveAt(MMB_encontrado)

                ' Rebuilds the list item in the same "name  -  number" form that the drop-down
                ' handler splits, so a row named "A" with number 5 matches "A  -  5".
                eliminarDeRegistro = nombreMMB & "  -  " & MTUSeleccionado

                If cmbEstadoRegistroBalizas.Items.Contains(eliminarDeRegistro) Then
                    ' Only the first item equal to the rebuilt text is removed.
                    For j = 0 To cmbEstadoRegistroBalizas.Items.Count - 1
                        If cmbEstadoRegistroBalizas.Items(j) = eliminarDeRegistro Then
                            cmbEstadoRegistroBalizas.Items.RemoveAt(j)
                            Exit For
                        End If
                    Next

                End If

            End If

        Catch ex As Exception
            MsgBox("1718 Error: " & ex.Message, MsgBoxStyle.Critical, "Error")
        End Try

    End Sub

#End Region

#Region "Refrescar el registro de balizas del Equipo Receptor"

    ''' <summary>
    ''' The grid is cleared before the refresh, so rows that the refresh does not return do not stay
    ''' behind. On an exception the bar is hidden and message 1730 is shown.
    ''' </summary>
    Private Sub btnActualizarRegistroTransceiver_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnActualizarRegistroTransceiver.Click
        Try
            MostrarBarraProgreso(True)
            dgvEstado.Rows.Clear()
            TRNS_ActualizarRegistroTransceiver_NUEVO()
            MostrarBarraProgreso(False)
        Catch ex As Exception
            MostrarBarraProgreso(False)
            MsgBox("1730 Error: " & ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

#End Region

#End Region

    'Funciones para configurar el transceiver

    Private Sub btnResetCoordinador_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResetCoordinador.Click
        MostrarBarraProgreso(True)
        TRNS_ResetCoordinador()
        MostrarBarraProgreso(False)
    End Sub

#Region "Funcion para cambiar de red a una baliza"

    ''' <summary>
    ''' Renames a beacon, gives it a new number and moves it to another channel. The current row
    ''' gives the old name and number, and three input boxes ask for the new name, number and
    ''' channel. Any empty or invalid answer hides the bar, shows an error and leaves before
    ''' anything is sent.
    ''' </summary>
    Private Sub btnCambiarRedBaliza_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCambiarRedBaliza.Click
        Try

            If PuertoConectado = True Then
                MostrarBarraProgreso(True)
                Dim numeroNuevo, nombreActual, nombreNuevo, numeroActual, canalRed As String
                Dim tramasTx() As String


                numeroActual = ""
                nombreActual = ""
                nombreNuevo = ""
                numeroNuevo = ""
                canalRed = ""
                Dim itemSeleccionado As Integer

                itemSeleccionado = -1
                ' If no row is current, CurrentRow is Nothing. Reading its Index then throws, and
                ' the Catch reports message 1816.
                itemSeleccionado = dgvEstado.CurrentRow.Index

                If itemSeleccionado >= 0 Then
                    numeroActual = dgvEstado.Item("colNum", itemSeleccionado).Value
                    nombreActual = dgvEstado.Item("colNombre", itemSeleccionado).Value     ' TAMBIEN UTIL PARA SALVAR

                    ' InputBox returns an empty string on Cancel, so cancelling is handled the
                    ' same way as leaving the box blank.
                    nombreNuevo = InputBox(mvarCadenasRecursos(1009), mvarCadenasRecursos(1010))
                    If nombreNuevo = "" Then
                        MostrarBarraProgreso(False) : MsgBox(mvarCadenasRecursos(1011), MsgBoxStyle.Critical, "Error") : Exit Sub
                    End If
                    ' A comma in the new name would shift the fields of the frame below.
                    If nombreNuevo.Contains(",") Then
                        MostrarBarraProgreso(False) : MsgBox(mvarCadenasRecursos(1014), MsgBoxStyle.Critical, mvarCadenasRecursos(1010)) : Exit Sub
                    End If

                    numeroNuevo = InputBox(mvarCadenasRecursos(1012), mvarCadenasRecursos(1013))
                    If numeroNuevo = "" Then
                        MostrarBarraProgreso(False) : MsgBox(mvarCadenasRecursos(1011), MsgBoxStyle.Critical, "Error") : Exit Sub
                    Else
                        ' The new number is trimmed before the check and again in the frame. The
                        ' bound passed is 100, while the message quotes 99.
                        If Not VerificarValor(numeroNuevo.Trim, 100) Then
                            MostrarBarraProgreso(False) : MsgBox(mvarCadenasRecursos(1014) & " (99).", MsgBoxStyle.Critical, mvarCadenasRecursos(1013)) : Exit Sub
                        End If
                    End If

                    canalRed = InputBox(mvarCadenasRecursos(1015), mvarCadenasRecursos(1016))
                    If canalRed = "" Then
                        MostrarBarraProgreso(False) : MsgBox(mvarCadenasRecursos(1011), MsgBoxStyle.Critical, "Error") : Exit Sub
                    Else
                        ' The channel is checked with bound 256, while the message quotes 255, and
                        ' it is trimmed for the frame. The new name is not trimmed.
                        If Not VerificarValor(canalRed.Trim, 256) Then
                            MostrarBarraProgreso(False) : MsgBox(mvarCadenasRecursos(1014) & " (255).", MsgBoxStyle.Critical, mvarCadenasRecursos(1016)) : Exit Sub
                        End If
                    End If

                    ReDim tramasTx(0)
                    ' Fields are comma-joined in exactly this order after code 80. For example,
                    ' beacon A number 5 becoming B number 3 on channel 20 gives
                    ' "$MTUPC,80,A,5,B,3,20". The same "80" is passed as the response code to
                    ' process.
                    tramasTx(0) = "$MTUPC,80," & nombreActual & "," & numeroActual & "," & nombreNuevo & "," & numeroNuevo.Trim & "," & canalRed.Trim
                    ' The reply holder is reset to empty before sending, so a reply from an
                    ' earlier change does not stay in it.
                    LastTramaRespuestaCambioRedBaliza = ""
                    MTU300_Enviar_VectorTramasYProcesarRespuesta(tramasTx, "80")

                Else
                    MostrarBarraProgreso(False)
                    MsgBox(mvarCadenasRecursos(Idioma_Mensaje.MANTENIMIENTO_NO_ID), MsgBoxStyle.Critical, "Error")
                End If

            Else
                MostrarBarraProgreso(False)
                MsgBox(mvarCadenasRecursos(Idioma_Mensaje.MANTENIMIENTO_NO_PUERTO), MsgBoxStyle.Critical, "Error")
            End If
            ' Also runs after the successful send and after each Else branch, so the bar is always
            ' hidden when the Try block ends normally.
            MostrarBarraProgreso(False)
        Catch ex As Exception
            MostrarBarraProgreso(False)
            MsgBox("1816 Error :" & Err.Description, MsgBoxStyle.Critical, "Error")
        End Try

    End Sub

#End Region


#End Region

#End Region

End Class
