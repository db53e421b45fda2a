' Builds and sends three kinds of $MTUPC request frames to a beacon over the connected port,
' taking the beacon's name and number from the status tab of frmMain. Each public request first
' checks PuertoConectado and that some identification is present. It then clears the matching
' on-screen fields and the shared response variable, and hands a one-element frame array plus a
' code to MMB02_Enviar_VectorTramasYProcesarRespuesta. A private helper locates or creates the
' dgvMMBEstado grid row for a beacon number.
Partial Module Mod_MMB02_LeerParametros

    ' ****************************************************************************************************
    ' * FUNCIONES PRIVADAS
    ' ****************************************************************************************************
    Private Function PosicionEscribirGrid_MMB(ByVal numBaliza As String) As Integer
        Dim i As Integer

        ' Returns the index of the dgvMMBEstado row whose colNum equals numBaliza, adding a blank
        ' row when none matches. Any exception yields -1, so a caller must check for a negative
        ' result before using it as a row index.
        Try
            ' An empty grid gets one row added, and its index 0 is returned without searching.
            If frmMain.dgvMMBEstado.Rows.Count = 0 Then
                frmMain.dgvMMBEstado.Rows.Add(1)

                Return 0
            Else
                For i = 0 To frmMain.dgvMMBEstado.Rows.Count - 1
                    If frmMain.dgvMMBEstado.Item("colNum", i).Value = numBaliza Then

                        Return i
                    End If
                Next i

                ' No match found. For example, with 3 rows and no colNum equal to numBaliza, a
                ' fourth row is added and 3 is returned.
                frmMain.dgvMMBEstado.Rows.Add(1)
                Return frmMain.dgvMMBEstado.Rows.Count - 1
            End If
        Catch ex As Exception
            Return -1
        End Try
    End Function

    ' ****************************************************************************************************
    ' * FUNCIONES PUBLICAS
    ' ****************************************************************************************************
    ''' <summary>
    ''' Petición de estado del Transceptor (trama MMB02). Únicamente pide el estado, no lo devuelve.
    ''' </summary>
    Public Sub MMB02_PeticionEstado_Baliza()
        Dim vNombreBaliza As String
        Dim vNumBaliza As String
        ' These two hold the checkbox states so they can be put back after Borrar_Formulario
        ' clears the tab.
        Dim actAuto As System.Windows.Forms.CheckState
        Dim conRS232 As System.Windows.Forms.CheckState
        Dim Vec_DatosSalida(0) As String

        Try
            If PuertoConectado = True Then
                ' Proceeds only when a name or a number is typed, or the RS232 box is checked. An
                ' RS232 request needs no identification.
                If frmMain.txtMMBEstadoNombre.TextLength > 0 Or frmMain.txtMMBEstadoNumero.TextLength > 0 Or frmMain.chkmmbEstadoConexionRS232.CheckState = CheckState.Checked Then
                    vNombreBaliza = ""
                    vNumBaliza = ""

                    'Comprobar conexión a la baliza por MODEM o RS232.
                    If frmMain.chkmmbEstadoConexionRS232.CheckState = CheckState.Checked Then
                        ' With connection type 1, an RS232 request is refused: a message is shown,
                        ' the box is unchecked and nothing is sent.
                        If mvarTipo_Conexion = 1 Then
                            MsgBox(mvarCadenasRecursos(1031), MsgBoxStyle.Information)
                            frmMain.chkmmbEstadoConexionRS232.CheckState = CheckState.Unchecked
                            Exit Sub
                        Else
                            ' Over RS232 the name and number fields of the frame stay empty, so
                            ' the frame becomes $MTUPC,01,, with nothing after either comma.
                            vNombreBaliza = ""
                            vNumBaliza = ""
                        End If
                    Else
                        vNombreBaliza = frmMain.txtMMBEstadoNombre.Text
                        vNumBaliza = frmMain.txtMMBEstadoNumero.Text

                        If vNombreBaliza.Length = 0 And vNumBaliza.Length = 0 Then
                            MostrarBarraProgreso(False)
                            MsgBox(mvarCadenasRecursos(Idioma_Mensaje.MANTENIMIENTO_NO_ID), MsgBoxStyle.Information)
                        End If
                    End If

                    ' Frame layout example: name B1 and number 7 give $MTUPC,01,B1,7.
                    Vec_DatosSalida(0) = "$MTUPC,01," & vNombreBaliza & "," & vNumBaliza

                    conRS232 = frmMain.chkmmbEstadoConexionRS232.CheckState
                    actAuto = frmMain.chkmmbEstadoActualizacionAuto.CheckState

                    ' Borrar_Formulario works on the whole tab, so the saved checkbox states and
                    ' the name and number are written back afterwards. For an RS232 request this
                    ' writes empty strings into both text boxes.
                    Borrar_Formulario(frmMain.tabEstadoMMB02)

                    frmMain.chkmmbEstadoConexionRS232.CheckState = conRS232
                    frmMain.chkmmbEstadoActualizacionAuto.CheckState = actAuto
                    frmMain.txtMMBEstadoNombre.Text = vNombreBaliza
                    frmMain.txtMMBEstadoNumero.Text = vNumBaliza

                    ' Emptied before sending, so the reply processing for this request starts from
                    ' an empty string rather than an earlier answer.
                    TramaMMB02_RespuestaEstadoBaliza = ""

                    frmMain.Logear("", " -- Petición de estado MMB02 en la baliza : " & vNombreBaliza & " - " & vNumBaliza, Color.Blue)

                    ' Lanzamos la generación y comprobación de la trama MMB02.
                    MMB02_Enviar_VectorTramasYProcesarRespuesta(Vec_DatosSalida, "01")
                Else
                    MsgBox(mvarCadenasRecursos(Idioma_Mensaje.MANTENIMIENTO_NO_ID), MsgBoxStyle.Information)
                End If
            Else
                MsgBox(mvarCadenasRecursos(Idioma_Mensaje.MANTENIMIENTO_NO_PUERTO), MsgBoxStyle.Information, "Error")
            End If

        Catch ex As Exception
            ' Any failure while reading the form or sending is reported through Err.Description
            ' and ends the request.
            MsgBox(Err.Description, MsgBoxStyle.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Requests the content of AIS message NumMensaje from the beacon with a $MTUPC,13 frame. It
    ''' follows the same port, identification and RS232 rules as MMB02_PeticionEstado_Baliza, but it
    ''' does not clear the whole tab.
    ''' </summary>
    Public Sub MMB02_PeticionEstado_MensajeAIS(ByVal NumMensaje As String)
        Dim vNombreBaliza As String
        Dim vNumBaliza As String
        Dim Vec_DatosSalida(0) As String
        Dim j As Integer
        Dim k As Integer
        Dim l As Integer

        Try
            If PuertoConectado = True Then
                If frmMain.txtMMBEstadoNombre.TextLength > 0 Or frmMain.txtMMBEstadoNumero.TextLength > 0 Or frmMain.chkmmbEstadoConexionRS232.CheckState = CheckState.Checked Then
                    vNombreBaliza = ""
                    vNumBaliza = ""

                    'Comprobar conexión a la balizas por MODEM o RS232.
                    If frmMain.chkmmbEstadoConexionRS232.CheckState = CheckState.Checked Then
                        ' As in the beacon status request, connection type 1 refuses RS232 and
                        ' unchecks the box before returning.
                        If mvarTipo_Conexion = 1 Then
                            MsgBox(mvarCadenasRecursos(1031), MsgBoxStyle.Information)
                            frmMain.chkmmbEstadoConexionRS232.CheckState = CheckState.Unchecked
                            Exit Sub
                        Else
                            vNombreBaliza = ""
                            vNumBaliza = ""
                        End If
                    Else
                        vNombreBaliza = frmMain.txtMMBEstadoNombre.Text
                        vNumBaliza = frmMain.txtMMBEstadoNumero.Text

                        If vNombreBaliza.Length = 0 And vNumBaliza.Length = 0 Then
                            MostrarBarraProgreso(False)
                            MsgBox(mvarCadenasRecursos(Idioma_Mensaje.MANTENIMIENTO_NO_ID), MsgBoxStyle.Information)
                        End If
                    End If

                    ' Example: name B1, number 7 and message 21 give $MTUPC,13,B1,7,21.
                    Vec_DatosSalida(0) = "$MTUPC,13," & vNombreBaliza & "," & vNumBaliza & "," & NumMensaje

                    ' Only messages 6, 8 and 21 have a grid whose value column is blanked before
                    ' sending. Any other number is sent without clearing a grid.
                    If (NumMensaje = "6") Then
                        For j = 0 To frmMain.dgvmmbEstadoMensaje6.Rows.Count - 1
                            frmMain.dgvmmbEstadoMensaje6.Item("Colmsg6Valor", j).Value = ""
                        Next
                    ElseIf (NumMensaje = "8") Then
                        For k = 0 To frmMain.dgvmmbEstadoMensaje8.Rows.Count - 1
                            frmMain.dgvmmbEstadoMensaje8.Item("Colmsg8Valor", k).Value = ""
                        Next
                    ElseIf (NumMensaje = "21") Then
                        For l = 0 To frmMain.dgvmmbEstadoMensaje21.Rows.Count - 1
                            frmMain.dgvmmbEstadoMensaje21.Item("Colmsg21Valor", l).Value = ""
                        Next
                    End If

                    ' This response variable is emptied so the message reply is read fresh for
                    ' this request.
                    tramaMMB02_RespuestaMensajeAISxEstado = ""

                    frmMain.Logear("", " -- Petición de información mensaje AIS nº " & NumMensaje & " : " & vNombreBaliza & " - " & vNumBaliza, Color.Blue)

                    ' Lanzamos la generación y comprobación de la trama MMB02.
                    MMB02_Enviar_VectorTramasYProcesarRespuesta(Vec_DatosSalida, "13")
                Else
                    MsgBox(mvarCadenasRecursos(Idioma_Mensaje.MANTENIMIENTO_NO_ID), MsgBoxStyle.Information, "Error")
                End If
            Else
                MsgBox(mvarCadenasRecursos(Idioma_Mensaje.MANTENIMIENTO_NO_PUERTO), MsgBoxStyle.Information, "Error")
            End If

        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Petición de estado del Transceptor (trama MMB02). Único que devuelve parámetros en memoria.
    ''' </summary>
    Public Sub MMB02_PeticionEstado_EnMemoria_Baliza()
        ' Unlike the other two requests, this one has no RS232 path and needs a typed name or
        ' number. It sends them as typed in a $MTUPC,12 frame, does not log, and writes no fields
        ' back after Borrar_Formulario.
        Dim Vec_DatosSalida(0) As String

        Try
            If PuertoConectado = True Then
                If frmMain.txtMMBEstadoNombre.TextLength > 0 Or frmMain.txtMMBEstadoNumero.TextLength > 0 Then
                    Vec_DatosSalida(0) = "$MTUPC,12," & frmMain.txtMMBEstadoNombre.Text & "," & frmMain.txtMMBEstadoNumero.Text

                    Borrar_Formulario(frmMain.tabEstadoMMB02)

                    ' The memory response variable is emptied before sending, like the other two
                    ' requests do with theirs.
                    TramaMMB02_RespuestaEstadoBalizaMemoria = ""

                    ' Lanzamos la generación y comprobación de la trama MMB02.
                    MMB02_Enviar_VectorTramasYProcesarRespuesta(Vec_DatosSalida, "12")
                Else
                    MsgBox(mvarCadenasRecursos(Idioma_Mensaje.MANTENIMIENTO_NO_ID), MsgBoxStyle.Information)
                End If
            Else
                MsgBox(mvarCadenasRecursos(Idioma_Mensaje.MANTENIMIENTO_NO_PUERTO), MsgBoxStyle.Information, "Error")
            End If

        Catch ex As Exception
            ' Errors from the form or the send are shown in a message box and the request stops
            ' there.
            MsgBox(Err.Description, MsgBoxStyle.Information)
        End Try
    End Sub

End Module
