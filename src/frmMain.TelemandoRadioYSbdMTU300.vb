Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Telemando MTU300"

    ''' <summary>
    ''' Envía un telemando a la MTU300: una trama $MTUPC,05,nombre,número,dispositivo,acción por
    ''' cada grupo con una opción marcada. Dispositivo y acción se numeran como los decodifica el
    ''' aviso de baliza ocupada (MTU300_ComprobarCondicionesParaContinuar, motivo 5).
    ''' </summary>
    Private Sub btnTelemandoEnviar_MTU300_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTelemandoEnviar_MTU300.Click
        Dim TramasEnviar As New List(Of String)
        Dim Nombre As String = ""
        Dim Numero As String = ""
        Try
            If Not PuertoConectado Then
                MsgBox(mvarCadenasRecursos(Idioma_Mensaje.MANTENIMIENTO_NO_PUERTO), MsgBoxStyle.Critical, "Error") : Exit Sub
            End If
            ' Nombre and Numero go into the header only after MTU300_DestinoTramas returns True; a
            ' False result ends the handler and nothing is sent.
            If Not MTU300_DestinoTramas(Nombre, Numero, chkConexionDirectaTelemando, txtTelemandoNombre, txtTelemandoNumero) Then Exit Sub

            ' Example: name ABC, number 12 and output 2 ON give the frame "$MTUPC,05,ABC,12,2,1".
            Dim Cabecera As String = "$MTUPC,05," & Nombre & "," & Numero & ","
            'Dispositivo 0: radio (0 Reset Sistema, 1 Nueva Autodetección, 2 Modo silencioso)
            If jrbTelemandoReset.Checked Then TramasEnviar.Add(Cabecera & "0,0")
            ' Each checked button adds its own frame, so one press can send several commands, in
            ' the order the buttons are tested here: radio first, then the outputs, then the
            ' flasher.
            If jrbTelemandoAutodeteccion.Checked Then TramasEnviar.Add(Cabecera & "0,1")
            If jrbTelemandoSinNotificacion.Checked Then TramasEnviar.Add(Cabecera & "0,2")
            'Dispositivos 1 a 3: salidas digitales (0 OFF, 1 ON)
            If jrbTelemandoSD1OFF.Checked Then TramasEnviar.Add(Cabecera & "1,0")
            ' For each output the OFF button is tested before the ON button, and that order sets
            ' the order of their frames in the list.
            If jrbTelemandoSD1ON.Checked Then TramasEnviar.Add(Cabecera & "1,1")
            If jrbTelemandoSD2OFF.Checked Then TramasEnviar.Add(Cabecera & "2,0")
            If jrbTelemandoSD2ON.Checked Then TramasEnviar.Add(Cabecera & "2,1")
            If jrbTelemandoSD3OFF.Checked Then TramasEnviar.Add(Cabecera & "3,0")
            If jrbTelemandoSD3ON.Checked Then TramasEnviar.Add(Cabecera & "3,1")
            'Dispositivo 4: destellador (0 OFF, 1 ON, 2 Reset destellador, 3 Función Fotocélula)
            If jrbTelemandoDestelladorOFF.Checked Then TramasEnviar.Add(Cabecera & "4,0")
            If jrbTelemandoDestelladorON.Checked Then TramasEnviar.Add(Cabecera & "4,1")
            If jrbTelemandoResetDest.Checked Then TramasEnviar.Add(Cabecera & "4,2")
            If jrbTelemandoDestelladorFotocelula.Checked Then TramasEnviar.Add(Cabecera & "4,3")

            ' An empty list means no button in any group was checked, so message 1018 is shown, as
            ' in the other telecommand handlers.
            If TramasEnviar.Count = 0 Then
                MsgBox(mvarCadenasRecursos(1018), MsgBoxStyle.Critical, "Error") : Exit Sub
            End If

            MostrarBarraProgreso(True)
            ' LastTramaACKtelemando is emptied before the send, so the processing routine starts
            ' with no stored acknowledgement.
            LastTramaACKtelemando = ""
            MTU300_Enviar_VectorTramasYProcesarRespuesta(TramasEnviar.ToArray, "05")

            'Se desmarcan las opciones enviadas.
            For Each Opcion As RadioButton In {jrbTelemandoReset, jrbTelemandoAutodeteccion, jrbTelemandoSinNotificacion, _
                                               jrbTelemandoSD1OFF, jrbTelemandoSD1ON, jrbTelemandoSD2OFF, jrbTelemandoSD2ON, _
                                               jrbTelemandoSD3OFF, jrbTelemandoSD3ON, jrbTelemandoDestelladorOFF, _
                                               jrbTelemandoDestelladorON, jrbTelemandoResetDest, jrbTelemandoDestelladorFotocelula}
                ' All thirteen buttons are unchecked, so the next press ends in message 1018 until
                ' a command is chosen again.
                Opcion.Checked = False
            Next
            MostrarBarraProgreso(False)
        Catch ex As Exception
            ' The panel is hidden here as well, because an exception skips the hide at the end of
            ' the Try block.
            MostrarBarraProgreso(False)
            MsgBox("2081 Error: " & Err.Description, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

#End Region

#Region "Memoria y calibración del módulo radio MTU300"

    ''' <summary>
    ''' Four blocks of 32 starting at 7936, read through the memory tab's direct-connection box.
    ''' </summary>
    Private Sub btnLeerMemoriaRadio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLeerMemoriaRadio.Click
        'Los mismos bloques que escribe MTU300_EscribirMemoriaRadio
        MTU300_LeerBloquesRadio(chkConexionDirectaMemoriaRadio, {"7936,32", "7968,32", "8000,32", "8032,32"})
    End Sub

    ''' <summary>
    ''' This handler checks neither the port nor asks for confirmation; it only shows the progress
    ''' panel around the write routine.
    ''' </summary>
    Private Sub btnEscribirMemoriaRadio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEscribirMemoriaRadio.Click
        MostrarBarraProgreso(True)
        MTU300_EscribirMemoriaRadio()
        MostrarBarraProgreso(False)
    End Sub

    ''' <summary>
    ''' The calibration blocks start at 8064, right after the memory blocks: three of 32 and a last
    ''' one of 4 at 8160.
    ''' </summary>
    Private Sub btnLeerCalibracionRadio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLeerCalibracionRadio.Click
        'Los mismos bloques que escribe MTU300_EscribirCalibracionRadio
        MTU300_LeerBloquesRadio(chkConexionDirectaCalibracionRadio, {"8064,32", "8096,32", "8128,32", "8160,4"})
    End Sub

    Private Sub btnEscribirCalibracionRadio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEscribirCalibracionRadio.Click
        MostrarBarraProgreso(True)
        MTU300_EscribirCalibracionRadio()
        MostrarBarraProgreso(False)
    End Sub

    ''' <summary>
    ''' Lee de la MTU300 los bloques "dirección,cantidad" con $MTUPC,02; las respuestas llenan las
    ''' rejillas del módulo radio (MTU300_ProcesarConfirmacionLectura).
    ''' </summary>
    Private Sub MTU300_LeerBloquesRadio(ByVal Directa As CheckBox, ByVal Bloques() As String)
        Dim Nombre As String = ""
        Dim Numero As String = ""
        If Not PuertoConectado Then
            MsgBox(mvarCadenasRecursos(Idioma_Mensaje.MANTENIMIENTO_NO_PUERTO), MsgBoxStyle.Information, "Error")
            Exit Sub
        End If
        ' Both the memory and the calibration reads take the name and number from the telecommand
        ' text boxes; only the direct-connection box differs between callers.
        If Not MTU300_DestinoTramas(Nombre, Numero, Directa, txtTelemandoNombre, txtTelemandoNumero) Then Exit Sub
        ' One frame per block. Example: block "7936,32" with name ABC and number 12 gives
        ' "$MTUPC,02,ABC,12,7936,32".
        Dim Tramas(Bloques.Length - 1) As String
        For i As Integer = 0 To Bloques.Length - 1
            Tramas(i) = "$MTUPC,02," & Nombre & "," & Numero & "," & Bloques(i)
        Next
        MostrarBarraProgreso(True)
        ' The stored read confirmation is emptied before sending, so the processing routine starts
        ' with none.
        LastTramaConfLecturaMTU300 = ""
        MTU300_Enviar_VectorTramasYProcesarRespuesta(Tramas, "02")
        ' The panel is hidden after the whole vector of frames has been sent and processed.
        MostrarBarraProgreso(False)
    End Sub

#End Region

#Region "Fichero .sbd y conexión directa MTU300"

    Private Sub btnEscribirFicheroIridium_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEscribirFicheroIridium.Click
        'Un campo visible con un valor no válido no se guarda (ComprobarFormularioMTU300 muestra el mensaje).
        If ComprobarFormularioMTU300() = False Then Exit Sub
        ' The file is written only after ComprobarFormularioMTU300 accepts the form; the progress
        ' panel covers the write.
        MostrarBarraProgreso(True)
        EscribirFicheroIridium()
        MostrarBarraProgreso(False)
    End Sub

    ''' <summary>Con conexión directa las tramas no llevan el nombre ni el número de la baliza.</summary>
    Private Sub chkRS232Directo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRS232Directo.CheckedChanged
        ' The beacon name and number boxes are disabled while the direct RS232 box is checked, and
        ' enabled again when it is unchecked.
        txtIDBaliza.Enabled = Not chkRS232Directo.Checked
        txtNumBaliza.Enabled = Not chkRS232Directo.Checked
    End Sub

    Private Sub chkMtu300EstadoConexion232_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMtu300EstadoConexion232.CheckedChanged
        ' The status tab's name and number boxes follow the same rule with their own
        ' direct-connection box.
        txtEstadoNombre.Enabled = Not chkMtu300EstadoConexion232.Checked
        txtEstadoNumero.Enabled = Not chkMtu300EstadoConexion232.Checked
    End Sub

#End Region

End Class
