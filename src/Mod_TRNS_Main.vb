Imports System.IO.Ports
Imports System.Threading

Module Mod_TRNS_Main

    'Versión del programa
    Public mvarVersion As String

    'Estado del Puerto
    Public PuertoConectado As Boolean

    'Tipo de Modem conectado al PC
    Public Const TRANSCEIVER As Integer = 0
    ''' <summary>
    ''' These select which modem type is connected to the PC.
    ''' </summary>
    Public Const MTU300 As Integer = 1

    'Constantes de mensajes del protocolo MTU300

    'Conexión con Radiomodem
    Public Const MTU300_PETICION_ESTADO As String = "01"
    ''' <summary>
    ''' A reply code is the request code with an "R" in front; TRANSCEIVER and MTU300 follow the
    ''' same pattern.
    ''' </summary>
    Public Const MTU300_RES_PETICION_ESTADO As String = "R01"

    Public Const MTU300_LECPARAMVISIBLES As String = "82"
    Public Const MTU300_RES_LECPARAMVISIBLES As String = "R82"

    Public Const MTU300_LECPARAMETRO As String = "02"
    Public Const MTU300_RES_LECPARAMETRO As String = "R02"

    Public Const MTU300_ESCPARAMETRO As String = "03"
    Public Const MTU300_RES_ESCPARAMETRO As String = "R03"
    Public Const MTU300_ESCPARAMETROFIRMWARE As String = "03F"

    Public Const MTU300_TELEMANDO As String = "05"
    Public Const MTU300_RES_TELEMANDO As String = "R05"
    ''' <summary>
    ''' This has the same value as MTU300_RES_TELEMANDO, so a reply matched on one also matches the
    ''' other.
    ''' </summary>
    Public Const MTU300_ACK_TELEMANDO As String = "R05"

    'Configuración de la Red
    Public Const MTU300_PETICION_INFORMACIONRED As String = "09"
    Public Const MTU300_RES_PETICION_INFORMACIONRED As String = "R09"
    Public Const MTU300_CAMBIO_NUMERO_RED As String = "80"
    Public Const MTU300_RES_CAMBIO_NUMERO_RED As String = "R80"

    'Programación de balizas
    Public Const MTU300_CAMBIOMODO_AUTOPROGRAMACION As String = "81"
    Public Const MTU300_RES_CAMBIOMODO_AUTOPROGRAMACION As String = "R81"
    Public Const MTU300_BALIZA_OCUPADA As String = "06"
    Public Const MTU300_BALIZA_INEXISTENTE_REGISTRO As String = "07"
    Public Const MTU300_FALLO_X_TIMEOUT As String = "08"

    'Constantes de mensajes del protocolo TRANSCEIVER

    'Configuración del Transceiver
    Public Const TRNS_LECPARAMVISIBLES As String = "20"
    Public Const TRNS_RES_LECPARAMVISIBLES As String = "R20"

    Public Const TRNS_LECPARAMETRO As String = "10"
    Public Const TRNS_RES_LECPARAMETRO As String = "R10"

    Public Const TRNS_ESCPARAMETRO As String = "11"
    Public Const TRNS_RES_ESCPARAMETRO As String = "R11"

    Public Const TRNS_ESTADOBALIZA_MEMORIA As String = "12"
    Public Const TRNS_RES_ESTADOBALIZA_MEMORIA As String = "R12"

    Public Const TRNS_ACTUALIZACION_PARAMETROS As String = "15"
    Public Const TRNS_RES_ACTUALIZACION_PARAMETROS As String = "R15"

    'Programación de balizas
    Public Const TRNS_BORRADO_BALIZA As String = "16"
    Public Const TRNS_RES_BORRADO_BALIA As String = "R16"

    Public Const TRNS_INTERROGACION_MASIVA As String = "17"
    Public Const TRNS_RES_INTERROGACION_MASIVA As String = "R17"

    'Configuración de la red
    Public Const TRNS_PETICION_INFO_RED As String = "18"
    Public Const TRNS_RES_PETICION_INFO_RED As String = "R18"

    'Reset
    Public Const TRNS_RESET_COORDINADOR As String = "19"

    'Error de Checksum
    Public Const TRNS_ERROR_CHECKSUM As String = "14"

    'Telemando
    Public Const TRNS_TELEMANDO As String = "21"

    'Cambio de hora del coordinador
    Public Const TRNS_CAMBIO_HORA_COORDINADOR As String = "23"

    'Constantes de mensajes del protocolo MMB02

    'Peticiones

    Public Const MMB02_PETICION_ESTADO As String = "01"
    ''' <summary>
    ''' MMB02 codes reuse MTU300 values ("01", "02", "03", "82", "05", "80"), so a code is unique
    ''' only within its protocol.
    ''' </summary>
    Public Const MMB02_LEER_PARAMETROS As String = "02"
    Public Const MMB02_ESCRIBIR_PARAMETROS As String = "03"
    Public Const MMB02_LECTURA_PARAMETROSVISIBLES As String = "82"
    Public Const MMB02_TELEMANDO As String = "05"
    Public Const MMB02_CAMBIO_NUMERORED As String = "80"
    Public Const MMB02_PETICION_ESTADO_MENSAJE_AIS As String = "13"

    Public Const MMB02_LECPARAMVISIBLES As String = "82"

    'Constantes de mensajes del MTU400

    'Peticiones
    Public Const MTU400_LEER_PARAMETRO As String = "02"
    ''' <summary>
    ''' These share the values of the MTU300 read and write parameter requests.
    ''' </summary>
    Public Const MTU400_ESCRIBIR_PARAMETRO As String = "03"


    ''' <summary>
    ''' Frames are sent in array order, one at a time, each waiting for its own reply. An empty
    ''' string in VectorTramas is skipped without sending or waiting.
    ''' </summary>
    Sub TRNS_Enviar_VectorTramasYProcesarRespuesta(ByVal VectorTramas() As String, ByVal TipoTrama As Integer)
        'Objetivo: Enviar una trama y obtener su respuesta. Para ello vamos escribiendo en el puerto COM hasta que 
        'el puerto recibe la confirmación (que se controlará en ProcesarMensajeEntrante).
        Try
            ' The check runs before the progress bar is shown, so there is nothing to hide on this
            ' exit.
            If Not PuertoConectado Then
                MsgBox(mvarCadenasRecursos(Idioma_Mensaje.MANTENIMIENTO_NO_PUERTO), MsgBoxStyle.Critical, "Error")
                Exit Sub
            End If

            ' TimeOut is read in milliseconds (it feeds AddMilliseconds). If IntentosLimite is 0
            ' the inner loop never runs, so no frame is sent and no warning is shown.
            Dim Contador As Integer = 0
            Dim TiempoSalida As String = ""
            Dim HoraActual As String = ""
            Dim Salir As Boolean = False
            Dim NumeroReenvios As Integer = 0

            'TimeOut. Tiempo que esperamos una respuesta tras haber enviado una trama.
            Dim TimeOut As Integer = frmMain.nudTimeOutCable.Value

            'Número máximo de veces que reenviaremos una trama que no ha obtenido respuesta.
            Dim IntentosLimite As Integer = frmMain.nudMaxReintentos.Value

            ' The progress bar is hidden again both at the normal end and in the Catch.
            MostrarBarraProgreso(True)

            'Barrido (NumeroDeEnvio) de las tramas a reenviar.
            'Este bucle despliega notación 0,1,2,.... de tramas a enviar de configuración.
            For NumeroDeEnvio As Integer = 0 To VectorTramas.Length - 1

                'Reenvío de cada trama (si fuera preciso) - Cuando una trama ha agotado su número de reintentos, la abandono y lanzo una alerta.
                For NumeroIntento As Integer = 0 To IntentosLimite - 1

                    'Simulación --> Si la trama es "Vacía", no se manda. (En MTU300 para crear las tramas de actualización de parámetros 
                    'se genera una trama vacía en las situaciones en las que el parámetro que se está considerando no debe ser enviado.
                    'Salgo entonces del reintento para que se mande la siguiente trama (ni siquiera envío y espero a recibir respuesta)
                    If VectorTramas(NumeroDeEnvio).Length = 0 Then Exit For

                    'Envío de la trama
                    frmMain.EnviarTrama(VectorTramas(NumeroDeEnvio))

                    'Salgo del bucle cuando ha obtenido respuesta
                    Salir = False

                    'Hora del timeOut en función del tiempo de reespuesta que indicado en el formulario.
                    TiempoSalida = DateAndTime.Now.AddMilliseconds(TimeOut).ToString("yyyy/MM/dd HH:mm:ss.fff")

                    'Indicar en pantalla
                    frmMain.lblTextoProgreso.Text = mvarCadenasRecursos(1032) & (NumeroDeEnvio + 1) & "\" & VectorTramas.Length & mvarCadenasRecursos(1033) & " " & (NumeroIntento + 1) & "\" & IntentosLimite

                    'Barrido de confirmación
                    Do Until Salir

                        'Mantiene libertad de ejecución al form. evita que el form se desenganche
                        My.Application.DoEvents()

                        'Lábel que detiene el barrido 1 de confirmación. Se produce si se recibe una respuesta errónea o bien 
                        'cuando se acaba con las repeticiones de reespuesta.
                        If mvarAbortarProcesoActualBP = True Then GoTo salida

                        'Comprobar si se ha recibido respuesta.
                        If TRNS_ComprobarRespuestaTrama(VectorTramas(NumeroDeEnvio), TipoTrama) = True Then

                            'Respuesta OK -> salgo del bucle de confirmación.
                            Salir = True
                            ' This jump skips the RetardoGPRS(1000) below, so the one-second pause
                            ' runs here before it. The abort-flag jump above also lands on salida,
                            ' without the pause.
                            RetardoGPRS(1000)
                            GoTo salida
                        Else

                            'Se supera el plazo de recepción de respuesta sin haberse obtenido respuesta.
                            HoraActual = Now.ToString("yyyy/MM/dd HH:mm:ss.fff")

                            'Comparo la hora actual con el tiempo límite.
                            If HoraActual > TiempoSalida And Salir = False Then

                                'Llega el tiempo de salida 
                                frmMain.Logear("", " - Timeout superado a la espera de respuesta -", Color.Red)
                                ' This ends the wait for this attempt only. The inner For then
                                ' pauses one second and resends the frame, unless this was the
                                ' last attempt.
                                Salir = True

                                ' Only the timeout of the last attempt counts, so NumeroReenvios
                                ' is the number of frames that never got a reply. Example: 3
                                ' frames, 2 attempts each, frame 2 never answered gives 1.
                                If NumeroIntento = IntentosLimite - 1 Then
                                    'La trama sin respuesta se ha reenviado el número de veces asignado. Incremento contador que las registra.
                                    NumeroReenvios = NumeroReenvios + 1

                                End If

                            End If

                        End If

                    Loop

                    'retardo del modem (se espera un segundo tras recibir una respuesta paraenviar la siguiente trama).
                    'Se deben respetar los tiempos de inactividad para permitir el sincronismo Modem GPRS - Servidor IP.
                    RetardoGPRS(1000)

                Next

' Reached after a confirmed reply, a set abort flag, an empty frame or the last attempt. A set abort
' flag leaves the outer loop; every other case moves on to the next frame. mvarAbortarProcesoActualBP
' is not reset here.
salida:
            If mvarAbortarProcesoActualBP = True Then Exit For

            Next

            'Mensaje de finalización del proceso de envío

            'Finalizar ProgressBar
            MostrarBarraProgreso(False)

            'Si se agotan los intentos informar a usuario
            If NumeroReenvios > 0 Then
                ' This is shown once, after all frames, with the number of frames that got no
                ' reply.
                MsgBox(mvarCadenasRecursos(1034) & vbNewLine & mvarCadenasRecursos(1035) & NumeroReenvios & vbNewLine & mvarCadenasRecursos(1036), MsgBoxStyle.Exclamation)
            End If

        Catch ex As Exception
            ' Any error stops the remaining frames, and the unanswered-frame count is not
            ' reported.
            MsgBox("207 Error: " & Err.Description, MsgBoxStyle.Critical)
            MostrarBarraProgreso(False)
        End Try

    End Sub

    ''' <summary>
    ''' This is polled over and over from the wait loop. True ends the wait for the current frame.
    ''' It reads, and on success clears, the shared reply buffers that are filled as replies come
    ''' in, so a cleared buffer is never processed twice.
    ''' </summary>
    Private Function TRNS_ComprobarRespuestaTrama(ByVal Trama As String, ByVal TipoTrama As Integer) As Boolean
        Try
            'Comprueba si se ha recibido la respuesta esperada para la trama enviada.
            Dim VectorTrama() As String
            Dim CodigoEnviado As Integer
            Dim VectorTramaRespuesta() As String
            Dim CodigoRespuesta As Integer


            If Trama.Length = 0 Then
                Return False
            End If

            ' Two passes are needed because Replace does not rescan its own output: ",,," becomes
            ' ", ,," after one pass and ", , ," after the second. Two passes fill a run of empty
            ' fields of any length.
            Trama = Trama.Replace(",,", ", ,")
            Trama = Trama.Replace(",,", ", ,")

            'Pasar la trama de envío a un array.
            VectorTrama = Trama.Split(",")

            ' TipoTrama is an Integer and the Case codes are strings, so they are compared as
            ' numbers. A TipoTrama of 10 matches "10", and only the first Case with a matching
            ' value runs.
            Select Case TipoTrama

                Case TRNS_LECPARAMETRO
                    'Comprueba que el número de mensaje de Trama enviada sea el contenido enla trama de 
                    'respuesta previamente recibida en la lectura de parámetros.
                    If LastTramaConfLecturaTRNS.Length = 0 Then
                        Return False
                    End If

                    'Indicar en pantalla
                    frmMain.lblTextoProgreso.Text = mvarCadenasRecursos(1039)

                    'trama enviada por el ordenador
                    CodigoEnviado = VectorTrama(2)

                    'trama recibida mediante puerto COM
                    Dim TramaRespuesta As String = LastTramaConfLecturaTRNS
                    VectorTramaRespuesta = TramaRespuesta.Split(",")
                    ' Field 2 is converted to Integer. A non-numeric or missing field throws, and
                    ' the Catch turns that into False.
                    CodigoRespuesta = VectorTramaRespuesta(2)

                    ' A mismatched reply is left in LastTramaConfLecturaTRNS, and every later poll
                    ' compares against it until a newer reply replaces it.
                    If CodigoEnviado = CodigoRespuesta Then
                        LastTramaConfLecturaTRNS = ""
                        Return TRNS_ProcesarConfirmacionLectura(TramaRespuesta)
                    Else
                        Return False
                    End If

                Case TRNS_CAMBIO_HORA_COORDINADOR
                    'Comprueba que haya recibido el ACK del cambio de hora del coordinador.

                    If LastTramaConfLecturaMTU300.Length = 0 Then
                        Return False
                    End If

                    'Indicar en pantalla
                    frmMain.lblTextoProgreso.Text = mvarCadenasRecursos(1039)

                    Dim vTramaResp() As String = LastTramaConfLecturaMTU300.Split(",")

                    If CInt(vTramaResp(2)) = 1 Then
                        'OK
                        MsgBox(mvarCadenasRecursos(1083), MsgBoxStyle.Information)
                    Else
                        'KO 
                        MsgBox(mvarCadenasRecursos(1084), MsgBoxStyle.Information)
                    End If

                    LastTramaConfLecturaMTU300 = ""

                    ' This case reads the MTU300 read buffer, not a TRNS one. It returns True for
                    ' both outcomes, so the frame is not resent after a KO.
                    Return True


                Case TRNS_LECPARAMVISIBLES
                    'Comprueba que se ha recibido su trama de respuesta.
                    If LastTramaParametrosVisiblesTRNS.Length = 0 Then
                        Return False
                    End If

                    'Trama recibida en el puerto y almacenada previamente en LastTramaParametrosVisiblesTRNS.
                    'Indicar en pantalla
                    frmMain.lblTextoProgreso.Text = mvarCadenasRecursos(1039)
                    ProcesarTramaParametrosVisibles_TRNS(LastTramaParametrosVisiblesTRNS)
                    LastTramaParametrosVisiblesTRNS = ""
                    Return True


                Case TRNS_ESCPARAMETRO
                    'Comprueba que el número de mensaje de Trama enviada sea el contenido en la trama de confirmación 
                    'previamente recibida en la lectura de parámetros.
                    If LastTramaConfEscrituraTRNS.Length = 0 Then
                        Return False
                    End If

                    'Indicar en pantalla
                    frmMain.lblTextoProgreso.Text = mvarCadenasRecursos(1039)

                    'trama enviada por el ordenador
                    Dim vEnviada() As String = Trama.Split(",")
                    Dim MsgEnviado As Integer = vEnviada(2)


                    'trama recibida mediante puerto COM
                    Dim TramaRecibida As String = ""
                    TramaRecibida = LastTramaConfEscrituraTRNS
                    Dim vRecibida() As String = TramaRecibida.Split(",")

                    Dim MsgRecibido As Integer = vRecibida(2)

                    If MsgEnviado = MsgRecibido Then
                        'Compruebo si ha sido registrado con éxito
                        Dim resultado As Integer = vRecibida(4)
                        ' A reply with a matching message number but a field 4 other than 1 stays
                        ' in the buffer, and the attempt runs on to its timeout.
                        If resultado = 1 Then
                            LastTramaConfEscrituraTRNS = ""
                            'Si ha sido registrado correctamente, salgo del bucle sin seguir buscando confirmación
                            Return True
                        Else
                            Return False
                        End If
                    Else
                        Return False
                    End If

                Case TRNS_ACTUALIZACION_PARAMETROS
                    Dim tramaResp As String = LastTramaConfActualizacionParametrosTRNS

                    'Comprueba que haya recibido el ACK del cambio de parametros.

                    If tramaResp.Length = 0 Then
                        Return False
                    End If

                    'Indicar en pantalla
                    frmMain.lblTextoProgreso.Text = mvarCadenasRecursos(1039)

                    Dim vTramaResp() As String = tramaResp.Split(",")

                    ' The string is compared with the number 1, so any text that reads as 1 (for
                    ' example "01") counts as OK.
                    If vTramaResp(2) = 1 Then
                        'OK
                        MsgBox(mvarCadenasRecursos(1085), MsgBoxStyle.Information)
                    Else
                        'KO 
                        MsgBox(mvarCadenasRecursos(1086), MsgBoxStyle.Critical)
                    End If

                    LastTramaConfActualizacionParametrosTRNS = ""

                    ' True is returned for both OK and KO, so a rejected update is reported to the
                    ' user but never resent.
                    Return True

                Case TRNS_INTERROGACION_MASIVA
                    ' PETICION MASIVA DE ESTADO
                    'Utilizo la respuesta de MTU300 ya qdebe ser la misma

                    'Comprueba que se ha recibido su trama de respuesta.
                    If LastTramaBalizasRegistradas.Length = 0 Then
                        Return False
                    End If

                    'Indicar en pantalla
                    frmMain.lblTextoProgreso.Text = mvarCadenasRecursos(1039)

                    Dim baliza As Integer
                    Dim idx As Integer = 0
                    Dim vComandos() As String = Nothing
                    Dim vEstadoBalizas() As String = LastTramaBalizasRegistradas.Split(",")
                    ' The buffer is cleared before the nested send, so polls made during that send
                    ' do not process this reply again.
                    LastTramaBalizasRegistradas = ""

                    ' Field 2 holds one character per beacon, and position idx (from 0) stands for
                    ' beacon idx + 1. Example: "0110" builds "$MTUPC,12,,2" and "$MTUPC,12,,3".
                    For idx = 0 To vEstadoBalizas(2).Length - 1
                        If CharAt(vEstadoBalizas(2), idx) = "1" Then
                            baliza = baliza + 1
                            ReDim Preserve vComandos(baliza - 1)
                            vComandos(baliza - 1) = "$MTUPC,12,," & (idx + 1)
                        End If
                    Next

                    ' No '1' in the field leaves vComandos as Nothing, so nothing is sent, yet the
                    ' case still returns True.
                    If vComandos IsNot Nothing Then
                        ' This is a nested send loop run from inside the poll of the outer frame.
                        ' The outer attempt does not finish until every beacon request here has
                        ' been answered or has used up its attempts.
                        MTU300_Enviar_VectorTramasYProcesarRespuesta(vComandos, TRNS_ESTADOBALIZA_MEMORIA)
                    End If

                    Return True

                Case TRNS_RESET_COORDINADOR
                    'Compruebo si apago ok
                    If VectorTrama(1) = TRNS_RESET_COORDINADOR Then
                        Return True
                    Else
                        Return False
                    End If


                Case TRNS_TELEMANDO
                    'Comprueba que haya recibido el ACK del telemando.
                    Dim tramaResp As String = TramaTRNS_RespuestaTelemando

                    ' With no buffered reply the Select ends without a Return, so the function
                    ' gives the default False and polling goes on.
                    If tramaResp.Length > 0 Then
                        Dim vTramaResp() As String = tramaResp.Split(",")
                        ' This is an exact string test, so "01" does not count as success here,
                        ' unlike the numeric test used for parameter updates.
                        If vTramaResp(2) = "1" Then
                            TramaTRNS_RespuestaTelemando = ""
                            MsgBox(mvarCadenasRecursos(1049), MsgBoxStyle.Information)
                            Return True

                        ElseIf vTramaResp(2) = "9" Then
                            TramaTRNS_RespuestaTelemando = ""
                            MsgBox(mvarCadenasRecursos(1050), MsgBoxStyle.Critical)
                            ' Returning False on a rejected remote command leaves the attempt
                            ' waiting until its timeout, after which the frame is sent again.
                            Return False

                        Else
                            TramaTRNS_RespuestaTelemando = ""
                            MsgBox(mvarCadenasRecursos(1051), MsgBoxStyle.Critical)
                            Return False
                        End If
                    End If

                Case TRNS_CAMBIO_HORA_COORDINADOR

            End Select


        Catch ex As Exception
            ' Any conversion error or missing field, here or in the helpers called above, counts
            ' as "no reply yet", so polling continues.
            Return False
        End Try

    End Function


    Public Function ComprobarFormularioTRNS() As Boolean
        ' FUNCION QUE COMPRUEBA QUE LOS DATOS DE LA PESTAÑA Configuración de TRNS SON CORRECTOS

        Try
            ' Checks run in order and stop at the first failure, putting focus on that field. Each
            ' check applies only when its control is visible. Because And (not AndAlso) is used,
            ' VerificarValor is still called for hidden controls.
            With frmMain

                ' ID Y CLAVE DE LA SIM CARD DEL TRNS

                'PIN
                If Not VerificarValor(.txttrnsPIN.Text.Trim, 10000) And .txttrnsPIN.Visible Then
                    ' The limit passed to VerificarValor is one above the maximum quoted in the
                    ' message: 10000 here against 9999.
                    MsgBox(mvarCadenasRecursos(1014) & " (9999)", MsgBoxStyle.Critical, "PIN")
                    .txttrnsPIN.Focus()
                    Return False
                End If

                'PUK
                If Not VerificarValor(.txttrnsPUK.Text.Trim, 100000000) And .txttrnsPUK.Visible Then
                    MsgBox(mvarCadenasRecursos(1014) & " (99999999)", MsgBoxStyle.Critical, "PUK")
                    .txttrnsPUK.Focus()
                    Return False
                End If


                'PARAMETROS RADIOMODEM

                'rango de canales por los que buscará al estar configurado como mmb02
                If Not VerificarValor(.txttrnsRadioModemInicial.Text.Trim, 256) And .txttrnsRadioModemInicial.Visible Then
                    MsgBox(mvarCadenasRecursos(1014) & " (0-255)", MsgBoxStyle.Critical)
                    .txttrnsRadioModemInicial.Focus()
                    Return False
                End If
                If Not VerificarValor(.txttrnsRadioModemFinal.Text.Trim, 256) And .txttrnsRadioModemFinal.Visible Then
                    MsgBox(mvarCadenasRecursos(1014) & " (0-255)", MsgBoxStyle.Critical)
                    .txttrnsRadioModemFinal.Focus()
                    Return False
                End If

                'timeout con el que estará esperando estar oyendo un canal
                If Not VerificarValor(.txttrnsTimeoutRadioModem.Text.Trim, 26) And .txttrnsTimeoutRadioModem.Visible Then
                    MsgBox(mvarCadenasRecursos(1014) & " (25.5)", MsgBoxStyle.Critical)
                    .txttrnsTimeoutRadioModem.Focus()
                    Return False
                End If

                'frecuencia con la que está interrogando lap lataforma
                If Not VerificarValor(.txttrnsFrecInterrogacionMMB02.Text.Trim, 256) And .txttrnsFrecInterrogacionMMB02.Visible Then
                    MsgBox(mvarCadenasRecursos(1014) & " (255)", MsgBoxStyle.Critical)
                    .txttrnsFrecInterrogacionMMB02.Focus()
                    Return False
                End If

                'duracion del slot
                If Not VerificarValor(.txttransDuracionSlotRadioModem.Text.Trim, 26) And .txttransDuracionSlotRadioModem.Visible Then
                    MsgBox(mvarCadenasRecursos(1014) & " (25.5)", MsgBoxStyle.Critical)
                    .txttransDuracionSlotRadioModem.Focus()
                    Return False
                End If

                'reintentos
                If Not VerificarValor(.txttransReintentosMensajesRModem.Text.Trim, 100) And .txttransReintentosMensajesRModem.Visible Then
                    MsgBox(mvarCadenasRecursos(1014) & " (99)", MsgBoxStyle.Critical)
                    .txttransReintentosMensajesRModem.Focus()
                    Return False
                End If

                'Frecuencia de sincronizacion del MMB02 y el  RM
                If Not VerificarValor(.txttrnsFrecuenciaSincronizacionRModem.Text.Trim, 100) And .txttrnsFrecuenciaSincronizacionRModem.Visible Then
                    MsgBox(mvarCadenasRecursos(1014) & " (99)", MsgBoxStyle.Critical)
                    .txttrnsFrecuenciaSincronizacionRModem.Focus()
                    Return False
                End If

                If Not VerificarValor(.txttrnsDesvioHoras.Text.Trim, 24) And .txttrnsDesvioHoras.Visible Then
                    MsgBox(mvarCadenasRecursos(1014) & " (23)", MsgBoxStyle.Critical)
                    .txttrnsDesvioHoras.Focus()
                    Return False
                End If

                If Not VerificarValor(.txttrnsDesvioMinutos.Text.Trim, 60) And .txttrnsDesvioMinutos.Visible Then
                    MsgBox(mvarCadenasRecursos(1014) & " (59)", MsgBoxStyle.Critical)
                    .txttrnsDesvioMinutos.Focus()
                    Return False
                End If


                'PARAMETROS PARA UTILIZACION AUTONOMA DE BALIZAS
                If Not VerificarValor(.txttrnsPassBaliza.Text.Trim, 10000) And .txttrnsPassBaliza.Visible Then
                    MsgBox(mvarCadenasRecursos(1014) & " (9999)", MsgBoxStyle.Critical)
                    .txttrnsPassBaliza.Focus()
                    Return False
                End If


                '--PARAMETROS GPS--

                'minutos tiempo de enciendido del gps
                If Not VerificarValor(.txttrnsMinutosOnGPS.Text.Trim, 60) And .txttrnsMinutosOnGPS.Visible Then
                    MsgBox(mvarCadenasRecursos(1014) & " (59)", MsgBoxStyle.Critical)
                    .txttrnsMinutosOnGPS.Focus()
                    Return False
                End If

                'minutos tiempo de apagado del gps
                If Not VerificarValor(.txttrnsMinutosOffGPS.Text.Trim, 60) And .txttrnsMinutosOffGPS.Visible Then
                    MsgBox(mvarCadenasRecursos(1014) & " (59)", MsgBoxStyle.Critical)
                    .txttrnsMinutosOffGPS.Focus()
                    Return False
                End If

                'cantidad de satelites
                If Not VerificarValor(.txttrnsCantidadSatelites.Text.Trim, 100) And .txttrnsCantidadSatelites.Visible Then
                    MsgBox(mvarCadenasRecursos(1014) & " (99)", MsgBoxStyle.Critical)
                    .txttrnsCantidadSatelites.Focus()
                    Return False
                End If

                'calidad del mínimo
                If Not VerificarValor(.txttrnsCalidadMinimagps.Text.Trim, 100) And .txttrnsCalidadMinimagps.Visible Then
                    MsgBox(mvarCadenasRecursos(1014) & " (99)", MsgBoxStyle.Critical)
                    .txttrnsCalidadMinimagps.Focus()
                    Return False
                End If


                '--PARAMETROS RM--

                'Tiempo en el que el coordinador estará dormido
                If Not VerificarValor(.txttrnsTiempoSleepRadio.Text.Trim, 66) And .txttrnsTiempoSleepRadio.Visible Then
                    ' This follows the same pattern with a limit of 66, quoted to the user as 65.
                    MsgBox(mvarCadenasRecursos(1014) & " (65)", MsgBoxStyle.Critical)
                    .txttrnsTiempoSleepRadio.Focus()
                    Return False
                End If

                'PARAMETROS RADIOMODEM

                'Id con la cual te reconocerá el coordinador
                If Not VerificarValor(.txttrnsIDRed.Text.Trim, 256) And .txttrnsIDRed.Visible Then
                    MsgBox(mvarCadenasRecursos(1014) & " (255)", MsgBoxStyle.Critical)
                    .txttrnsIDRed.Focus()
                    Return False
                End If

                'PARAMETROS RADIOMODEM

                'Duración de la trama
                If Not VerificarValor(.txttrnsDuracionSuperframe.Text.Trim, 256) And .txttrnsDuracionSuperframe.Visible Then
                    MsgBox(mvarCadenasRecursos(1014) & " (1-255)", MsgBoxStyle.Critical)
                    .txttrnsDuracionSuperframe.Focus()
                    Return False
                End If

                'reintentos
                If Not VerificarValor(.txttrnsReenvioMensajesRadio.Text.Trim, 100) And .txttrnsReenvioMensajesRadio.Visible Then
                    MsgBox(mvarCadenasRecursos(1014) & " (99)", MsgBoxStyle.Critical)
                    .txttrnsReenvioMensajesRadio.Focus()
                    Return False
                End If

                'Tiempo de refresco cuando el coordinador detecta una baliza no más
                If Not VerificarValor(.txttrnsMinRefrEstadoBalizas.Text.Trim, 10000) And .txttrnsMinRefrEstadoBalizas.Visible Then
                    MsgBox(mvarCadenasRecursos(1014) & " (9999)", MsgBoxStyle.Critical)
                    .txttrnsMinRefrEstadoBalizas.Focus()
                    Return False
                End If

                'Minutos en los que pasa la baliza a estar inactica si no detecta dependencia
                If Not VerificarValor(.txttrnsMinBalizasInactiva.Text.Trim, 10000) And .txttrnsMinBalizasInactiva.Visible Then
                    MsgBox(mvarCadenasRecursos(1014) & " (9999)", MsgBoxStyle.Critical)
                    .txttrnsMinBalizasInactiva.Focus()
                    Return False
                End If

                'Horas de reset de la radio
                If Not VerificarValor(.txttrnsHorasResetRadio.Text.Trim, 100) And .txttrnsHorasResetRadio.Visible Then
                    MsgBox(mvarCadenasRecursos(1014) & " (99)", MsgBoxStyle.Critical)
                    .txttrnsHorasResetRadio.Focus()
                    Return False
                End If

                'Control de la longitud de la clave Ethernet
                If .txttrnsClaveEthernet.Text.Length > 14 And .txttrnsClaveEthernet.Visible Then
                    ' Text is not trimmed here, so leading and trailing spaces count toward the
                    ' 14-character limit. The same holds for the 32-character limits below.
                    MsgBox(mvarCadenasRecursos(1087), MsgBoxStyle.Critical)
                    .txttrnsClaveEthernet.Focus()
                    Return False
                End If

                'Control de la longitud de la APN GPRS
                If .txttrnsAPN.Text.Length > 32 And .txttrnsAPN.Visible Then
                    MsgBox(mvarCadenasRecursos(1088), MsgBoxStyle.Critical)
                    .txttrnsAPN.Focus()
                    Return False
                End If

                'Control de la longitud de la usuario GPRS
                If .txttrnsUsuarioGPRS.Text.Length > 32 And .txttrnsUsuarioGPRS.Visible Then
                    MsgBox(mvarCadenasRecursos(1089), MsgBoxStyle.Critical)
                    .txttrnsUsuarioGPRS.Focus()
                    Return False
                End If

                'Control de la longitud de la clave GPRS
                If .txttrnsClaveGPRS.Text.Length > 32 And .txttrnsClaveGPRS.Visible Then
                    MsgBox(mvarCadenasRecursos(1090), MsgBoxStyle.Critical)
                    .txttrnsClaveGPRS.Focus()
                    Return False
                End If

                'Control de la longitud de la direccion GPRS
                If .txttrnsDireccionGPRS.Text.Length > 32 And .txttrnsDireccionGPRS.Visible Then
                    MsgBox(mvarCadenasRecursos(1091), MsgBoxStyle.Critical)
                    .txttrnsDireccionGPRS.Focus()
                    Return False
                End If

                'El puerto debe ser entre 1 y 65535
                If Not VerificarValor(.txttrnsPuertoGPRS.Text.Trim, 65536) And .txttrnsPuertoGPRS.Visible Then
                    MsgBox(mvarCadenasRecursos(1014) & " (65535)", MsgBoxStyle.Critical)
                    .txttrnsPuertoGPRS.Focus()
                    Return False
                End If

                'Control del máximo de mensajes por día
                If Not VerificarValor(.txttrnsMaxSMSdia.Text.Trim, 256) And .txttrnsMaxSMSdia.Visible Then
                    MsgBox(mvarCadenasRecursos(1014) & " (255)", MsgBoxStyle.Critical)
                    .txttrnsMaxSMSdia.Focus()
                    Return False
                End If

                'Control del minimo numero de minutos para hacer un reset
                If Not VerificarValor(.txttrnsMinResetIridium.Text.Trim, 256) And .txttrnsMinResetIridium.Visible Then
                    MsgBox(mvarCadenasRecursos(1014) & " (255)", MsgBoxStyle.Critical)
                    .txttrnsMinResetIridium.Focus()
                    Return False
                End If

                'Control del maximo numero de Reset Iridium al dia
                If Not VerificarValor(.txttrnsMaxIridiumdia.Text.Trim, 100) And .txttrnsMaxIridiumdia.Visible Then
                    MsgBox(mvarCadenasRecursos(1014) & " (99)", MsgBoxStyle.Critical)
                    .txttrnsMaxIridiumdia.Focus()
                    Return False
                End If

                'Telefonos de control
                If Not IsNumeric(frmMain.txttrnsTelfCContro1.Text) And .txttrnsTelfCContro1.TextLength > 0 Then
                    ' An empty phone field passes. IsNumeric also accepts signs and decimal
                    ' separators, not only digits.
                    MsgBox(mvarCadenasRecursos(1092), MsgBoxStyle.Information)
                    .txttrnsTelfCContro1.Focus()
                    Return False
                End If

                If Not IsNumeric(frmMain.txttrnsTelfCContro2.Text) And .txttrnsTelfCContro2.TextLength > 0 Then
                    MsgBox(mvarCadenasRecursos(1092), MsgBoxStyle.Information)
                    .txttrnsTelfCContro2.Focus()
                    Return False
                End If

            End With



            ' This is reached only when every visible field passes. An exception falls to the
            ' empty Catch, and the function then returns the default False.
            Return True

        Catch ex As Exception

        End Try

    End Function

End Module
