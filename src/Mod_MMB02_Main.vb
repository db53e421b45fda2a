Partial Module Mod_MMB02_Main

    ''' <summary>
    ''' Sends each non-empty frame, resending it up to nudMaxReintentos times until a matching reply
    ''' arrives. Only the final attempt of a frame adds to the timeout count shown at the end.
    ''' </summary>
    Public Sub MMB02_Enviar_VectorTramasYProcesarRespuesta(ByVal VectorTramasMMB02() As String, ByVal TipoTrama As Integer)
        '---------------------------------------------------------------------------------------------------
        'Descripción:
        'Envía hasta tres tramas diferentes seguidas y recoge sus respuestas
        '---------------------------------------------------------------------------------------------------
        Try
            Dim TiempoDeEspera As String = ""
            Dim TiempoActual As String = ""
            Dim i, k As Integer
            Dim RespuestaObtenida As Boolean = False
            Dim TimeOut As Long = 0
            Dim ContReintentos As Integer = 0
            Dim Contador_ErroresXTimeOut As Integer = 0

            ' The busy-beacon and monitoring-timeout state is cleared first so that flags left
            ' from an earlier sequence cannot change the waits of this one.
            TramaMMB02_BalizaOcupada = ""
            FalloXTimeOut_MMB02 = False
            BalizaOcupada_MMB02 = False

            'Intenta conectar N veces. Obtiene el 
            'n número máxiomo de reintentos.
            If frmMain.chkmmbConexionRS232.CheckState = CheckState.Checked Then 'Si es conexión RS232
                TimeOut = frmMain.nudTimeOutCable.Value
            Else 'Si es conexión RS422
                TimeOut = frmMain.nudtimeOutRadio.Value
            End If
            ' If this is 0 the inner loop never runs and no frame is sent at all.
            ContReintentos = frmMain.nudMaxReintentos.Value

            'Ajusta la barra de progreso.
            MostrarBarraProgreso(True)

            'Envía y espera respuesta para cada trama del vector 
            'de tramas recibido como parámetro.
            For i = 0 To VectorTramasMMB02.Length - 1
                For k = 0 To ContReintentos - 1
                    'Si la trama del vector está vacía, pasa a la siguiente trama
                    If VectorTramasMMB02(i).Length = 0 Then Exit For

                    'Envía la trama deseada del vector de tramas
                    frmMain.EnviarTrama(VectorTramasMMB02(i))
                    RespuestaObtenida = False
                    ' For the second of three frames on its first of three attempts, this shows
                    ' "<1032> 2\3 <1033> 1\3".
                    frmMain.lblTextoProgreso.Text = mvarCadenasRecursos(1032) & " " & (i + 1) & "\" & VectorTramasMMB02.Length & " " & mvarCadenasRecursos(1033) & " " & (k + 1) & "\" & ContReintentos

                    'Recupera el tiempo actual y le añade el timeout 
                    TiempoDeEspera = (Now.AddMilliseconds(TimeOut)).ToString("yyyy/MM/dd HH:mm:ss.fff")

                    While RespuestaObtenida = False
                        ' The loop polls the reply buffers without sleeping. Without DoEvents the
                        ' form would not repaint and pending events would not run during the wait.
                        My.Application.DoEvents()
                        If mvarAbortarProcesoActualBP = True Then 'Salir si el usuario ha ordenado abortar el Proceso Principal
                            ' This leaves the retry loop of the current frame. The outer loop
                            ' then stops as well.
                            Exit For
                        End If

                        If MMB02_ComprobarRespuestaTrama(VectorTramasMMB02(i), TipoTrama) = True Then 'Si se ha obtenido la respuesta a la trama
                            RespuestaObtenida = True
                            ' This leaves the retry loop, so a matched frame is never resent and
                            ' the 1000 ms delay below is skipped.
                            Exit For
                        End If

                        'Mira si se cumple alguna condición que implique no seguir para que la espera sea nula.
                        If MMB02_ComprobarCondicionesParaContinuar() = False Then
                            ' This function returns False on a busy-beacon report or an exception.
                            ' That restarts the deadline at now plus TimeOut, so the current
                            ' attempt waits a full timeout again.
                            TiempoDeEspera = (Now.AddMilliseconds(TimeOut)).ToString("yyyy/MM/dd HH:mm:ss.fff")
                        End If

                        TiempoActual = (Now.ToString("yyyy/MM/dd HH:mm:ss.fff"))

                        'Comprobación del Timeout
                        If TiempoActual > TiempoDeEspera And RespuestaObtenida = False Then
                            frmMain.Logear("", " - Timeout superado a la espera de respuesta -", Color.Red)
                            ' Earlier attempts that time out are resent silently. Only a frame
                            ' that got no reply on every attempt is counted.
                            If k = (ContReintentos - 1) Then Contador_ErroresXTimeOut += 1

                            ' This only ends the wait. The attempt is then followed by the delay
                            ' and a resend, if attempts remain.
                            RespuestaObtenida = True
                        End If
                    End While

                    'Retardo de emisión de cada trama interna
                    RetardoGPRS(1000)
                Next
                If mvarAbortarProcesoActualBP = True Then Exit For
            Next

            'Oculta la barra de progreso de la ventana principal.
            MostrarBarraProgreso(False)

            ' The count is the number of frames that received no reply after all their retries.
            If Contador_ErroresXTimeOut > 0 Then
                '' Este mensaje aparece cuando las respuestas del modem no son recibidas en el equipo como respuesta a los comandos que se envían
                MsgBox(mvarCadenasRecursos(1034) & vbNewLine & mvarCadenasRecursos(1035) & CStr(Contador_ErroresXTimeOut) & vbNewLine & mvarCadenasRecursos(1036), MsgBoxStyle.Exclamation)
            End If
        Catch ex As Exception
            ' The bar is hidden here as well, so an exception does not leave it on screen.
            MostrarBarraProgreso(False)
            MsgBox("86 Error:" & vbNewLine & Err.Description, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' The checks run in a fixed priority: nonexistent beacon, then monitoring timeout, then busy
    ''' beacon. Each flag is cleared when it is consumed, so its message appears once. Only the busy
    ''' case returns False.
    ''' </summary>
    Private Function MMB02_ComprobarCondicionesParaContinuar() As Boolean
        '---------------------------------------------------------------------------------------------------
        'Descripción:
        'Comprueba si se cumple que la baliza que se está configurando está configurada, es decir, el número
        'del SpaceTrack existe dentro del sistema, para poder así lanzar y evitar la espera de los mensajes 
        'de respuesta.
        'Se hace de esta forma, ya que si se intenta configurar o leer un SpaceTrack que no existe dentro 
        'del sistema, esta opción es nula por no existir dentro del sistema el SpaceTrack.
        '---------------------------------------------------------------------------------------------------
        Try
            If BalizaInexistente = True Then
                'La baliza a la que se está intentado acceder, no está configurada todavía.
                MsgBox(mvarCadenasRecursos(1037), MsgBoxStyle.Information)
                BalizaInexistente = False
                Return True
            Else
                If FalloXTimeOut_MMB02 = True Then
                    'Se ha superado la espera al estado de la baliza MMB02 enviando mensaje de 
                    'monitorización, aunque puede que se haya obtenido al petición.
                    FalloXTimeOut_MMB02 = False
                    MsgBox(mvarCadenasRecursos(1038), MsgBoxStyle.Critical)
                    Return True
                Else
                    If BalizaOcupada_MMB02 = True Then
                        'Se ha recibido un mensaie de baliza ocupada en el buffer de entrada.
                        'La espera de respuesta es nula.
                        BalizaOcupada_MMB02 = False
                        Dim TramaMemoria = TramaMMB02_BalizaOcupada
                        ' The stored busy frame is discarded so that a later call does not report
                        ' it again.
                        TramaMMB02_BalizaOcupada = ""
                        Return False
                    Else
                        Return True
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
            ' A False result makes the caller restart its wait deadline.
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Returns True only when the buffer for TipoTrama holds a reply that belongs to Trama. A
    ''' buffer is cleared when its reply is accepted, and in some rejection cases. With Option
    ''' Strict off, the string cases are compared as numbers, so "02" matches a TipoTrama of 2. A
    ''' type with an empty buffer, or with no case, falls through and returns the default False.
    ''' </summary>
    Private Function MMB02_ComprobarRespuestaTrama(ByVal Trama As String, _
                                                     ByVal TipoTrama As Integer) As Boolean
        'Descripción:
        'Comprueba si ha llegado alguna respuesta al Buffer de entradas del Piero32 para la trama 
        'especificada. Si ha llegado realiza las tareas convenientes en el Piero32.
        '---------------------------------------------------------------------------------------------------
        Try
            'Gestión de la respuesa a cada Trama
            Dim TramaEnviadaVector() As String
            Dim TramaRespuestaVector() As String

            If Trama.Length = 0 Then
                Return False
            End If
            ' This runs twice because Replace does not re-scan its own output. ",,," becomes ",
            ' ,," after the first pass and ", , ," after the second. Every empty field in the sent
            ' frame then holds one space. The reply is not padded this way.
            Trama = Trama.Replace(",,", ", ,")
            Trama = Trama.Replace(",,", ", ,")
            TramaEnviadaVector = Trama.Split(CChar(","))

            Select Case TipoTrama
                Case "02" 'LecturaParametro
                    If TramaMMB02_RespuestaLecturaParametro.Length = 0 Then
                        Return False
                    End If

                    ' Field 4 holds the parameter number. A non-numeric value throws and ends in
                    ' the catch, which returns False.
                    Dim ParametroTramaEnviada As Integer = TramaEnviadaVector(4)
                    Dim TramaRespuesta As String = TramaMMB02_RespuestaLecturaParametro
                    TramaRespuestaVector = TramaRespuesta.Split(CChar(","))
                    Dim ParametroTramaLeida As Integer = TramaRespuestaVector(4)

                    ' A reply for a different parameter stays in the buffer. Polling goes on until
                    ' that buffer changes or the attempt times out.
                    If ParametroTramaEnviada = ParametroTramaLeida Then
                        'Se ha recibido como respuesta a la trama anterior
                        'La misma trama que se ha enviado. 
                        'Se procesa la pregunta realizada
                        frmMain.lblTextoProgreso.Text = mvarCadenasRecursos(1039)
                        ' The buffer is cleared before processing, so the same reply cannot be
                        ' matched twice.
                        TramaMMB02_RespuestaLecturaParametro = ""
                        MMB02_ProcesarConfirmacionLectura(TramaRespuesta)
                        Return True
                    End If
                Case "05" 'Telemando
                    ' Telemand replies are not compared with the sent frame. Field 2 decides the
                    ' outcome: 1 is OK and 9 is a DSP error. Any other value is unknown.
                    If TramaMMB02_RespuestaTelemando.Length > 0 Then
                        TramaRespuestaVector = TramaMMB02_RespuestaTelemando.Split(CChar(","))
                        If TramaRespuestaVector(2) = "1" Then
                            'Si se ha obtenido la respuesta OK al Telemando.
                            MsgBox(mvarCadenasRecursos(1040), MsgBoxStyle.Information)
                            TramaMMB02_RespuestaTelemando = ""
                            Return True
                        Else
                            If TramaRespuestaVector(2) = "9" Then
                                'Si se ha obtenido un mensaje de DSP de error.
                                MsgBox(mvarCadenasRecursos(1041), MsgBoxStyle.Critical)
                                TramaMMB02_RespuestaTelemando = ""
                                ' The buffer is cleared but False is returned, so the caller keeps
                                ' waiting until the timeout and then resends.
                                Return False
                            Else
                                'Si se ha obtenido un mensaje desconocido.
                                MsgBox(mvarCadenasRecursos(1042), MsgBoxStyle.Critical)
                                TramaMMB02_RespuestaTelemando = ""
                                Return False
                            End If
                        End If
                    End If
                Case "03" 'Escritura de Parámetros
                    Dim TramaConfirmacion() As String

                    Dim ParametroTramaEnviada As Integer = TramaEnviadaVector(4)

                    Dim TramaRespuesta As String = ""
                    TramaRespuesta = TramaMMB02_RespuestaEscrituraParametro

                    If TramaRespuesta.Length = 0 Then
                        Return False
                    End If
                    TramaConfirmacion = TramaRespuesta.Split(CChar(","))

                    Dim ParametroTramaLeida As Integer = TramaConfirmacion(4)

                    If ParametroTramaEnviada = ParametroTramaLeida Then
                        'Se ha recibido como respuesta a la trama anterior
                        'La misma trama que se ha enviado. 
                        'Se procesa la pregunta realizada
                        frmMain.lblTextoProgreso.Text = mvarCadenasRecursos(1039)

                        ' Field 6 is the result code, and only 1 is accepted.
                        Dim CodigoError As Integer = TramaConfirmacion(6)

                        If CodigoError = 1 Then
                            TramaMMB02_RespuestaEscrituraParametro = ""
                            Return True
                        Else
                            ' A reply with a code other than 1 is left in the buffer. It is parsed
                            ' again on every poll until the attempt times out.
                            Return False
                        End If
                    End If
                Case "01"
                    If (TramaMMB02_RespuestaEstadoBaliza.Length = 0) Then Return False

                    Dim VectorRespuesta() As String

                    VectorRespuesta = Split(TramaMMB02_RespuestaEstadoBaliza, ","c)
                    ' Both field 3 values pass through CInt so that, for example, "05" and "5"
                    ' compare equal. A non-numeric value is compared as text.
                    If IsNumeric(VectorRespuesta(3)) Then VectorRespuesta(3) = CInt(VectorRespuesta(3))
                    If IsNumeric(TramaEnviadaVector(3)) Then TramaEnviadaVector(3) = CInt(TramaEnviadaVector(3))

                    ' A match on either field 2 or field 3 is enough. Or evaluates both sides.
                    If VectorRespuesta(2) = TramaEnviadaVector(2) Or VectorRespuesta(3).Trim = TramaEnviadaVector(3).Trim Then
                        'Si el mensaje enviado es igual al que se ha recibido en el Buffer de entrada
                        'como respuesta, se procesa la respuesta de la Trama.
                        frmMain.lblTextoProgreso.Text = mvarCadenasRecursos(1039)
                        MMB02_ProcesarEstadoBaliza(TramaMMB02_RespuestaEstadoBaliza)
                        RellenarGrid_MMBEstadoBaliza(TramaMMB02_RespuestaEstadoBaliza)
                        ' The buffer is cleared only after processing and filling the grid. If
                        ' either call throws, the reply stays in the buffer and is retried on the
                        ' next poll.
                        TramaMMB02_RespuestaEstadoBaliza = ""
                        Return True
                    Else
                        Return False
                    End If

                Case "13" 'Estado de mensaje AIS x Estado
                    ' This reply is not compared with the sent frame. Field 4 picks the message
                    ' type.
                    If (tramaMMB02_RespuestaMensajeAISxEstado.Length = 0) Then Return False
                    Dim VectorRespuesta() As String
                    VectorRespuesta = Split(tramaMMB02_RespuestaMensajeAISxEstado, ","c)
                    ' A non-numeric type leaves the buffer untouched and returns False.
                    If Not IsNumeric(VectorRespuesta(4)) Then Return False

                    ' Message 6 fills 18 rows from fields 5 to 22. Message 8 fills 39 rows from
                    ' fields 5 to 43. A shorter reply throws, ends in the catch, and leaves the
                    ' buffer as it is. Message 21 fills a row for each field from 5 on, adding the
                    ' rows its grid lacks.
                    If Trim(VectorRespuesta(4)) = "6" Then 'Si es el Estado Mensaje6 se procesa la Trama
                        frmMain.dgvmmbEstadoMensaje6.Item("Colmsg6Valor", 0).Value = VectorRespuesta(5)
                        frmMain.dgvmmbEstadoMensaje6.Item("Colmsg6Valor", 1).Value = VectorRespuesta(6)
                        frmMain.dgvmmbEstadoMensaje6.Item("Colmsg6Valor", 2).Value = VectorRespuesta(7)
                        frmMain.dgvmmbEstadoMensaje6.Item("Colmsg6Valor", 3).Value = VectorRespuesta(8)
                        frmMain.dgvmmbEstadoMensaje6.Item("Colmsg6Valor", 4).Value = VectorRespuesta(9)
                        frmMain.dgvmmbEstadoMensaje6.Item("Colmsg6Valor", 5).Value = VectorRespuesta(10)
                        frmMain.dgvmmbEstadoMensaje6.Item("Colmsg6Valor", 6).Value = VectorRespuesta(11)
                        frmMain.dgvmmbEstadoMensaje6.Item("Colmsg6Valor", 7).Value = VectorRespuesta(12)
                        frmMain.dgvmmbEstadoMensaje6.Item("Colmsg6Valor", 8).Value = VectorRespuesta(13)
                        frmMain.dgvmmbEstadoMensaje6.Item("Colmsg6Valor", 9).Value = VectorRespuesta(14)
                        frmMain.dgvmmbEstadoMensaje6.Item("Colmsg6Valor", 10).Value = VectorRespuesta(15)
                        frmMain.dgvmmbEstadoMensaje6.Item("Colmsg6Valor", 11).Value = VectorRespuesta(16)
                        frmMain.dgvmmbEstadoMensaje6.Item("Colmsg6Valor", 12).Value = VectorRespuesta(17)
                        frmMain.dgvmmbEstadoMensaje6.Item("Colmsg6Valor", 13).Value = VectorRespuesta(18)
                        frmMain.dgvmmbEstadoMensaje6.Item("Colmsg6Valor", 14).Value = VectorRespuesta(19)
                        frmMain.dgvmmbEstadoMensaje6.Item("Colmsg6Valor", 15).Value = VectorRespuesta(20)
                        frmMain.dgvmmbEstadoMensaje6.Item("Colmsg6Valor", 16).Value = VectorRespuesta(21)
                        frmMain.dgvmmbEstadoMensaje6.Item("Colmsg6Valor", 17).Value = VectorRespuesta(22)
                    End If

                    If Trim(VectorRespuesta(4)) = "8" Then 'Si es el Estado Mensaje8 se procesa la Trama
                        frmMain.dgvmmbEstadoMensaje8.Item("Colmsg8Valor", 0).Value = VectorRespuesta(5)
                        frmMain.dgvmmbEstadoMensaje8.Item("Colmsg8Valor", 1).Value = VectorRespuesta(6)
                        frmMain.dgvmmbEstadoMensaje8.Item("Colmsg8Valor", 2).Value = VectorRespuesta(7)
                        frmMain.dgvmmbEstadoMensaje8.Item("Colmsg8Valor", 3).Value = VectorRespuesta(8)
                        frmMain.dgvmmbEstadoMensaje8.Item("Colmsg8Valor", 4).Value = VectorRespuesta(9)
                        frmMain.dgvmmbEstadoMensaje8.Item("Colmsg8Valor", 5).Value = VectorRespuesta(10)
                        frmMain.dgvmmbEstadoMensaje8.Item("Colmsg8Valor", 6).Value = VectorRespuesta(11)
                        frmMain.dgvmmbEstadoMensaje8.Item("Colmsg8Valor", 7).Value = VectorRespuesta(12)
                        frmMain.dgvmmbEstadoMensaje8.Item("Colmsg8Valor", 8).Value = VectorRespuesta(13)
                        frmMain.dgvmmbEstadoMensaje8.Item("Colmsg8Valor", 9).Value = VectorRespuesta(14)
                        frmMain.dgvmmbEstadoMensaje8.Item("Colmsg8Valor", 10).Value = VectorRespuesta(15)
                        frmMain.dgvmmbEstadoMensaje8.Item("Colmsg8Valor", 11).Value = VectorRespuesta(16)
                        frmMain.dgvmmbEstadoMensaje8.Item("Colmsg8Valor", 12).Value = VectorRespuesta(17)
                        frmMain.dgvmmbEstadoMensaje8.Item("Colmsg8Valor", 13).Value = VectorRespuesta(18)
                        frmMain.dgvmmbEstadoMensaje8.Item("Colmsg8Valor", 14).Value = VectorRespuesta(19)
                        frmMain.dgvmmbEstadoMensaje8.Item("Colmsg8Valor", 15).Value = VectorRespuesta(20)
                        frmMain.dgvmmbEstadoMensaje8.Item("Colmsg8Valor", 16).Value = VectorRespuesta(21)
                        frmMain.dgvmmbEstadoMensaje8.Item("Colmsg8Valor", 17).Value = VectorRespuesta(22)
                        frmMain.dgvmmbEstadoMensaje8.Item("Colmsg8Valor", 18).Value = VectorRespuesta(23)
                        frmMain.dgvmmbEstadoMensaje8.Item("Colmsg8Valor", 19).Value = VectorRespuesta(24)
                        frmMain.dgvmmbEstadoMensaje8.Item("Colmsg8Valor", 20).Value = VectorRespuesta(25)
                        frmMain.dgvmmbEstadoMensaje8.Item("Colmsg8Valor", 21).Value = VectorRespuesta(26)
                        frmMain.dgvmmbEstadoMensaje8.Item("Colmsg8Valor", 22).Value = VectorRespuesta(27)
                        frmMain.dgvmmbEstadoMensaje8.Item("Colmsg8Valor", 23).Value = VectorRespuesta(28)
                        frmMain.dgvmmbEstadoMensaje8.Item("Colmsg8Valor", 24).Value = VectorRespuesta(29)
                        frmMain.dgvmmbEstadoMensaje8.Item("Colmsg8Valor", 25).Value = VectorRespuesta(30)
                        frmMain.dgvmmbEstadoMensaje8.Item("Colmsg8Valor", 26).Value = VectorRespuesta(31)
                        frmMain.dgvmmbEstadoMensaje8.Item("Colmsg8Valor", 27).Value = VectorRespuesta(32)
                        frmMain.dgvmmbEstadoMensaje8.Item("Colmsg8Valor", 28).Value = VectorRespuesta(33)
                        frmMain.dgvmmbEstadoMensaje8.Item("Colmsg8Valor", 29).Value = VectorRespuesta(34)
                        frmMain.dgvmmbEstadoMensaje8.Item("Colmsg8Valor", 30).Value = VectorRespuesta(35)
                        frmMain.dgvmmbEstadoMensaje8.Item("Colmsg8Valor", 31).Value = VectorRespuesta(36)
                        frmMain.dgvmmbEstadoMensaje8.Item("Colmsg8Valor", 32).Value = VectorRespuesta(37)
                        frmMain.dgvmmbEstadoMensaje8.Item("Colmsg8Valor", 33).Value = VectorRespuesta(38)
                        frmMain.dgvmmbEstadoMensaje8.Item("Colmsg8Valor", 34).Value = VectorRespuesta(39)
                        frmMain.dgvmmbEstadoMensaje8.Item("Colmsg8Valor", 35).Value = VectorRespuesta(40)
                        frmMain.dgvmmbEstadoMensaje8.Item("Colmsg8Valor", 36).Value = VectorRespuesta(41)
                        frmMain.dgvmmbEstadoMensaje8.Item("Colmsg8Valor", 37).Value = VectorRespuesta(42)
                        frmMain.dgvmmbEstadoMensaje8.Item("Colmsg8Valor", 38).Value = VectorRespuesta(43)
                    End If

                    If Trim(VectorRespuesta(4)) = "21" Then 'Si es el Estado Mensaje21 se procesa la Trama
                        For i As Integer = 5 To VectorRespuesta.Length - 1
                            If frmMain.dgvmmbEstadoMensaje21.Rows.Count < i - 4 Then frmMain.dgvmmbEstadoMensaje21.Rows.Add()
                            frmMain.dgvmmbEstadoMensaje21.Item("Colmsg21Valor", i - 5).Value = VectorRespuesta(i)
                        Next
                    End If

                    ' Any numeric type reaches this point, including types that have no handling.
                    ' The reply is then consumed and counted as answered.
                    tramaMMB02_RespuestaMensajeAISxEstado = ""
                    Return True

                ' This is the same match as type 01, but the grid is not filled.
                Case "12" 'Estado de la baliza (configuración guardada en la Memoria FLASH)

                    If (TramaMMB02_RespuestaEstadoBalizaMemoria.Length = 0) Then Return False
                    Dim VectorRespuesta() As String
                    VectorRespuesta = Split(TramaMMB02_RespuestaEstadoBalizaMemoria, ","c)
                    If IsNumeric(VectorRespuesta(3)) Then VectorRespuesta(3) = CInt(VectorRespuesta(3))
                    If IsNumeric(TramaEnviadaVector(3)) Then TramaEnviadaVector(3) = CInt(TramaEnviadaVector(3))

                    If VectorRespuesta(2) = TramaEnviadaVector(2) Or VectorRespuesta(3).Trim = TramaEnviadaVector(3).Trim Then
                        'Si el mensaje enviado es igual al que se ha recibido en el Buffer de entrada
                        'como respuesta, se procesa la respuesta de la Trama.
                        frmMain.lblTextoProgreso.Text = mvarCadenasRecursos(1039)
                        MMB02_ProcesarEstadoBaliza(TramaMMB02_RespuestaEstadoBalizaMemoria)
                        TramaMMB02_RespuestaEstadoBalizaMemoria = ""
                        Return True
                    Else
                        Return False
                    End If
                Case "80" 'Cambio de número de la Baliza
                    If (TramaMMB02_RespuestaCambioNumeroRed.Length = 0) Then Return False
                    Dim VectorRespuesta() As String
                    Dim NumeroCambiado As String

                    VectorRespuesta = TramaMMB02_RespuestaCambioNumeroRed.Split(CChar(","))
                    ' Field 3 equal to 1 means the change succeeded, and field 2 holds the changed
                    ' number. A non-numeric field 3 throws and ends in the catch.
                    If CInt(VectorRespuesta(3)) = 1 Then
                        MsgBox(mvarCadenasRecursos(1043) & VectorRespuesta(2), MsgBoxStyle.Information)
                        frmMain.lblTextoProgreso.Text = mvarCadenasRecursos(1039)
                        NumeroCambiado = VectorRespuesta(2)

                        'Elimina del Grid la icona de la baliza cuyo número ha cambiado.
                        For i As Integer = frmMain.dgvMMBEstado.Rows.Count - 1 To 0 Step -1
                            ' The loop walks backwards so that RemoveAt does not shift rows not
                            ' yet visited. Every row with that number is removed.
                            If frmMain.dgvMMBEstado.Item("colNum", i).Value = NumeroCambiado Then
                                frmMain.dgvMMBEstado.Rows.RemoveAt(i)
                            End If
                        Next

                        TramaMMB02_RespuestaCambioNumeroRed = ""
                        Return True
                    Else
                        MsgBox(mvarCadenasRecursos(1044) & VectorRespuesta(2) & "", MsgBoxStyle.Critical, "Error")
                        TramaMMB02_RespuestaCambioNumeroRed = ""
                        Return False
                    End If
                Case "82"
                    ' Any non-empty reply is accepted here without checking it against the sent
                    ' frame.
                    If (TramaMMB02_RespuestaParametrosVisibles.Length = 0) Then Return False

                    frmMain.lblTextoProgreso.Text = mvarCadenasRecursos(1039)
                    ProcesarTramaParametrosVisibles_MMB02(TramaMMB02_RespuestaParametrosVisibles)
                    TramaMMB02_RespuestaParametrosVisibles = ""
                    Return True
            End Select
        Catch ex As Exception
            ' A short or malformed reply lands here with its buffer still set. It is parsed again
            ' on every poll until the attempt times out.
            Return False
        End Try
    End Function
End Module
