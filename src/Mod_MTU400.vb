Module Mod_MTU400
    Public Const CONEX_COM As Byte = 0
    Public Const CONEX_TCP As Byte = 1

    Sub MTU400_LeerMemoria()
        Dim tmpMMSI As String
        Dim MMSI As String
        Dim VectorTramas() As String
        Try
            ' Only the serial link is supported here. With TCP the read stops before the form is
            ' cleared.
            If mvarTipo_Conexion = CONEX_TCP Then
                MsgBox(mvarCadenasRecursos(1074), MsgBoxStyle.Critical)
                Exit Sub
            End If
            tmpMMSI = ""
            MMSI = ""

            '*** Borrar ***
            Borrar_Formulario(frmMain.tabMTU400)

            ReDim VectorTramas(2)
            VectorTramas(0) = "$MTUPC,02," & tmpMMSI & "," & MMSI & ",23,41"
            VectorTramas(1) = "$MTUPC,02," & tmpMMSI & "," & MMSI & ",64,29"
            ' Block 249 returns device identity and is only read. The write sends blocks 23 and
            ' 64.
            VectorTramas(2) = "$MTUPC,02," & tmpMMSI & "," & MMSI & ",249,7"
            'SET: TramaMTU400_RespuestaLecturaParametro = "" --> Activa la respues de la lectura
            TramaMTU400_RespuestaLecturaParametro = ""

            ' The stored answer is cleared just above, so only an answer arriving after this call
            ' can complete a frame.
            MTU400_Enviar_VectorTramasYProcesarRespuesta(VectorTramas, 2) 'Lectura=02
        Catch ex As Exception
            MsgBox("34 Error: " & Err.Description, MsgBoxStyle.Critical)
            MostrarBarraProgreso(False)
        End Try
    End Sub


    ''' <summary>
    ''' Sends each frame and waits for its answer, resending up to the retry count. Only one frame
    ''' is outstanding at a time, because the check compares against the frame currently being sent.
    ''' </summary>
    Sub MTU400_Enviar_VectorTramasYProcesarRespuesta(ByVal VectorTramasMTU400() As String, ByVal TipoTrama As Integer)
        '*******************************************************************************
        '* Tarea: Envia las tramas del vector y espera la respuesta de cada una
        '* Devuelve: -
        '* Requiere: ------------------------------------------------------------------
        '* Recibe: (Vector de tramas a enviar y tipo de trama: 02=Lectura, 03=Escritura)
        '*******************************************************************************
        Try
            Dim TimerTimeOut As Long
            Dim tmstmpMaximoRespuesta As String
            Dim tmstmpTiempoActual As String
            Dim IndexTrama As Integer
            Dim IndexReintento As Integer
            Dim MaxReintentos As Integer
            Dim RespuestaObtenida As Boolean
            Dim CableOk As Boolean
            Dim NumMaxReintentosPorComunicacion As Integer
            TimerTimeOut = 0
            tmstmpMaximoRespuesta = ""
            tmstmpTiempoActual = ""
            IndexTrama = 0 'Indice del vector de tramas seleccionada
            IndexReintento = 0 'Indice del numero de reintento actual
            RespuestaObtenida = False
            NumMaxReintentosPorComunicacion = 0
            ' The timeout is in milliseconds, as used by AddMilliseconds below. With zero retries
            ' the inner loop never runs, and no frame is sent or counted.
            TimerTimeOut = CLng(frmMain.nudTimeOutCable.Value)
            MaxReintentos = CInt(frmMain.nudMaxReintentos.Value)

            MostrarBarraProgreso(True)

            'Envia hasta vacio
            For IndexTrama = 0 To VectorTramasMTU400.Length - 1
                IndexReintento = 0
                For IndexReintento = 0 To MaxReintentos - 1
                    ' An empty entry is skipped without being sent and never counts as unanswered.
                    If VectorTramasMTU400(IndexTrama).Length = 0 Then
                        Exit For
                    End If
                    frmMain.EnviarTrama(VectorTramasMTU400(IndexTrama))
                    RespuestaObtenida = False
                    frmMain.lblTextoProgreso.Text = mvarCadenasRecursos(1032) & IndexTrama + 1 & "\" & VectorTramasMTU400.Length & mvarCadenasRecursos(1033) & IndexReintento + 1 & "\" & MaxReintentos
                    tmstmpMaximoRespuesta = Now.AddMilliseconds(TimerTimeOut).ToString("yyyy/MM/dd HH:mm:ss.fff")
                    While RespuestaObtenida = False '(Espera con timer que salte el TimeOut)
                        'Importante para que no se bloquee el programa
                        My.Application.DoEvents()
                        'Permitir Salir:
                        If mvarAbortarProcesoActualBP = True Then
                            ' Jumping to Sale ends the retries for this frame, and the flag is
                            ' checked there again to stop sending the remaining frames.
                            GoTo Sale
                        End If
                        If MTU400_ComprobarRespuestaTrama(VectorTramasMTU400(IndexTrama), TipoTrama) Then
                            RespuestaObtenida = True
                            GoTo Sale
                        End If
                        'Inicializa DateTimeCable cada vuelta:
                        tmstmpTiempoActual = Now.ToString("yyyy/MM/dd HH:mm:ss.fff")
                        ' The timestamps are compared as strings. This orders them by time only
                        ' because the format is fixed width, puts the most significant field first
                        ' and uses a 24-hour clock: "10:15:31.151" sorts after "10:15:31.150".
                        ' Changing the format on either line breaks the timeout.
                        If (tmstmpTiempoActual > tmstmpMaximoRespuesta) And (RespuestaObtenida = False) Then
                            frmMain.Logear("", " - Timeout superado a la espera de respuesta -", Color.Red)
                            ' Setting the flag here only ends the wait. The For loop then resends
                            ' the same frame as the next retry.
                            RespuestaObtenida = True
                            ' This is counted only when the last retry times out, so the total is
                            ' frames that got no answer at all, not individual timeouts.
                            If IndexReintento = MaxReintentos - 1 Then NumMaxReintentosPorComunicacion = NumMaxReintentosPorComunicacion + 1
                        End If
                    End While
                Next
Sale:
                If mvarAbortarProcesoActualBP = True Then Exit For
            Next
            MostrarBarraProgreso(False)

            ' Shown once at the end, with the number of frames that got no answer after every
            ' retry.
            If NumMaxReintentosPorComunicacion > 0 Then
                MsgBox(mvarCadenasRecursos(1034) & vbNewLine & mvarCadenasRecursos(1035) & NumMaxReintentosPorComunicacion & vbNewLine & mvarCadenasRecursos(1036), MsgBoxStyle.Exclamation)
            End If
        Catch ex As Exception
            MostrarBarraProgreso(False)
            MsgBox("95 Error: " & Err.Description & Err.Description, MsgBoxStyle.Critical)

        End Try
    End Sub


    ''' <summary>
    ''' A False result keeps the caller waiting. Only a matching block, and for writes a status of
    ''' 1, gives True.
    ''' </summary>
    Private Function MTU400_ComprobarRespuestaTrama(ByVal Trama As String, ByVal TipoTrama As Integer) As Boolean
        '*******************************************************************************
        '* Tarea: Comprueba si la respuesta recibida corresponde a la trama enviada
        '* Devuelve: True si la respuesta es valida
        '* Requiere: ------------------------------------------------------------------
        '* Recibe: Trama enviada y tipo de trama (02=Lectura, 03=Escritura)
        '*******************************************************************************
        Try
            Dim VectorCadenaDatos() As String
            If Trama.Length = 0 Then Return False
            ' The replace runs twice because one pass skips every other gap in a run of commas:
            ' ",,," becomes ", ,," and then ", , ,". After two passes no empty field remains.
            Trama = Trama.Replace(",,", ", ,") 'Para que queden las tramas separadas aunque sean null strings
            Trama = Trama.Replace(",,", ", ,") 'Para que queden las tramas separadas aunque sean null strings
            VectorCadenaDatos = Trama.Split(",")
            Select Case TipoTrama
                Case 2 'Lectura
                    Dim TamLectura As Integer
                    Dim TramaMTU400_RespuestaLectura_Temp As String
                    Dim VectorCadenaDatosRes() As String
                    Dim NumByteEnTrama As Integer
                    Dim NumByteEnTramaRes As Integer
                    ' Empty means nothing has arrived yet for this frame.
                    If TramaMTU400_RespuestaLecturaParametro.Length = 0 Then Return False
                    NumByteEnTrama = CInt(VectorCadenaDatos(4))
                    TramaMTU400_RespuestaLectura_Temp = TramaMTU400_RespuestaLecturaParametro
                    VectorCadenaDatosRes = TramaMTU400_RespuestaLectura_Temp.Split(",")
                    NumByteEnTramaRes = CInt(VectorCadenaDatosRes(4))
                    ' Answers are matched only by the block number in field 4. An answer for
                    ' another block is ignored and its stored text is left in place.
                    If NumByteEnTrama = NumByteEnTramaRes Then
                        frmMain.lblTextoProgreso.Text = mvarCadenasRecursos(1039)
                        ' Clearing before decoding stops the same answer from completing the next
                        ' frame.
                        TramaMTU400_RespuestaLecturaParametro = "" 'Deshabilita el procesamiento de respuestas.
                        Return MTU400_ProcesarConfirmacionLectura(TramaMTU400_RespuestaLectura_Temp)
                    Else
                        Return False 'Hasta que no obtenga respuesta afirmativa.
                    End If

                Case 3 'Escritura
                    Dim NumByteEnTramaRespuesta_Temp As Integer
                    Dim NumByteEnVectorTramaRespuesta_Temp As Integer

                    Dim VectorCadenaDatos_Resp() As String
                    Dim TramaMTU400_RespuestaEscritura_Temp As String
                    Dim Estado As Integer
                    NumByteEnTramaRespuesta_Temp = CInt(VectorCadenaDatos(4))
                    '--------
                    'Comprueba tamaño en VectorEscritura de tramas STM
                    If TramaMTU400_RespuestaEscrituraParametro.Length = 0 Then Return False
                    TramaMTU400_RespuestaEscritura_Temp = TramaMTU400_RespuestaEscrituraParametro
                    VectorCadenaDatos_Resp = TramaMTU400_RespuestaEscritura_Temp.Split(",")
                    NumByteEnVectorTramaRespuesta_Temp = CInt(VectorCadenaDatos_Resp(4))
                    If NumByteEnTramaRespuesta_Temp = NumByteEnVectorTramaRespuesta_Temp Then
                        frmMain.lblTextoProgreso.Text = mvarCadenasRecursos(1039)
                        ' Field 6 of a write answer is the status. Only 1 clears the stored answer
                        ' and ends the wait. Any other value keeps waiting until the timeout,
                        ' which leads to a resend.
                        Estado = CInt(VectorCadenaDatos_Resp(6))
                        If Estado = 1 Then
                            TramaMTU400_RespuestaEscrituraParametro = "" 'Deshabilita el procesamiento de respuestas.
                            Return True
                        Else
                            'Podria ser que no estuviese bien reconocida la respueta como afirmativa, hay que volver a leer
                            Return False
                        End If
                    Else
                        Return False 'Hasta que no obtenga respuesta afirmativa.
                    End If
            End Select


        Catch ex As Exception
            ' A short or non-numeric frame counts as no answer yet, so the wait goes on until the
            ' timeout.
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns False, after a message box, when the echo in field 5 does not match or a value
    ''' cannot be applied. Returns True for any block it does not recognise.
    ''' </summary>
    Function MTU400_ProcesarConfirmacionLectura(ByVal tramaIn As String)
        '*******************************************************************************
        '* Tarea: Procesa la trama de respuesta de lectura y asigna los valores al formulario
        '* Devuelve: True si se reconoce la respuesta
        '* Requiere: ------------------------------------------------------------------
        '* Recibe: (tramaIn: Trama de respuesta de lectura)
        '*******************************************************************************
        Try
            Dim DatoTemp As Long
            Dim DatoMSB As Long
            Dim DatoLSB As Long
            Dim DatoAsignar As String
            Dim VectorCadenaDatos() As String
            Dim IndexByte As Integer
            Dim PGN As Integer
            'Quitar valor y poner el reconocido:
            VectorCadenaDatos = tramaIn.Split(",")
            PGN = CInt(VectorCadenaDatos(4))
            IndexByte = 0
            DatoAsignar = ""
            Select Case PGN
                Case 23
                    'Byte=0: 41
                    If CInt(VectorCadenaDatos(5)) <> 41 Then Return False 'Sale si no se reconoce el Cintro de la respuesta
                    ' Field 5 must echo the last number of the request, 41 here. After it, byte n
                    ' of the block is field n + 5, and bytes 4 and 226 give 4 * 256 + 226 = 1250.
                    DatoTemp = (CInt(VectorCadenaDatos(6)) * 256) + CInt(VectorCadenaDatos(7)) 'Byte1_MSB y Byte2_LSB
                    frmMain.txtmtu400TensionAlarmaBateriaBaja.Text = ConvertirEnteroDecimal(DatoTemp, 2, 2)

                    DatoTemp = (CInt(VectorCadenaDatos(8)) * 256) + CInt(VectorCadenaDatos(9)) 'Byte3_MSB y Byte4_LSB
                    frmMain.txtmtu400MaxCorrienteBaliza.Text = ConvertirEnteroDecimal(DatoTemp, 2, 2)

                    DatoTemp = (CInt(VectorCadenaDatos(10)) * 256) + CInt(VectorCadenaDatos(11)) 'Byte5_MSB y Byte6_LSB
                    frmMain.txtmtu400CbuenFuncNoche.Text = ConvertirEnteroDecimal(DatoTemp, 2, 2)

                    DatoTemp = (CInt(VectorCadenaDatos(12)) * 256) + CInt(VectorCadenaDatos(13)) 'Byte7_MSB y Byte8_LSB
                    frmMain.txtmtu400MinCorrienteDeteccion.Text = ConvertirEnteroDecimal(DatoTemp, 2, 2)

                    'MTU400_TMP Deteccion Dia
                    frmMain.nudmtu400TmpDeteccionDia.Value = CInt(VectorCadenaDatos(14))
                    'MTU400_ Maxima %Temperatura
                    frmMain.nudmtu400MaxTemp.Value = CInt(VectorCadenaDatos(15))
                    'MTU400_RPM
                    frmMain.txtmtu400RPM.Text = ConvertirEnteroDecimal(CInt(VectorCadenaDatos(25)), 2, 1)
                    'Rellena los datos byte 26 - Normalmente Abiertos/Cerrados (02)1BIT_de_Entradas+1Bit_de_NA-NC_de_salidas
                    Dim cadena As String
                    cadena = IntegerToBinaryString(CInt(VectorCadenaDatos(26)))
                    If CharAt(cadena, 7) = "0" Then frmMain.rbmtu400NormAbtoEx1.Checked = True
                    If CharAt(cadena, 7) = "1" Then frmMain.rbmtu400NormCdoEx1.Checked = True
                    If CharAt(cadena, 6) = "0" Then frmMain.rbmtu400NormAbtoEx2.Checked = True
                    If CharAt(cadena, 6) = "1" Then frmMain.rbmtu400NormCdoEx2.Checked = True
                    If CharAt(cadena, 5) = "0" Then frmMain.rbmtu400NormAbtoEx3.Checked = True
                    If CharAt(cadena, 5) = "1" Then frmMain.rbmtu400NormCdoEx3.Checked = True
                    If CharAt(cadena, 4) = "0" Then frmMain.rbmtu400NormAbtoEx4.Checked = True
                    If CharAt(cadena, 4) = "1" Then frmMain.rbmtu400NormCdoEx4.Checked = True

                    'MTU400_Convencion Corriente Baliza 16bits
                    DatoTemp = (CInt(VectorCadenaDatos(38)) * 256) + CInt(VectorCadenaDatos(39)) 'Byte33_MSB y Byte34_LSB
                    ' A value outside the control's Minimum and Maximum throws here, as does an
                    ' out-of-range SelectedIndex. Controls filled earlier in this block keep their
                    ' new values, the rest keep the old ones, and the frame counts as unanswered.
                    frmMain.nudmtu400ConvCorrienteBaliza.Value = DatoTemp
                    'MTU400_Resolución Unidades dispositivo Psolar
                    frmMain.cmbmtu400FondoEscalaCorrientepsolar.SelectedIndex = CInt(VectorCadenaDatos(46))
                    Return True

                'Grupo: 29-------------------------------------------------
                Case 64
                    'Byte=0: 29
                    If CInt(VectorCadenaDatos(5)) <> 29 Then Return False 'Sale si no se reconoce el Cintro de la respuesta
                    If CInt(VectorCadenaDatos(6)) = 0 Then
                        frmMain.rbmtu400SensorGiro.Checked = True
                    End If
                    If CInt(VectorCadenaDatos(6)) = 1 Then
                        frmMain.rbmtu400EntradaEx4.Checked = True
                    End If

                    'MTU400_TMP Act Entrada Externa 1
                    DatoTemp = (CInt(VectorCadenaDatos(7)) * 256) + CInt(VectorCadenaDatos(8)) 'Byte2_MSB y Byte3_LSB
                    frmMain.txtmtu400TmpActEntradaExterna1.Text = ConvertirEnteroDecimal(DatoTemp, 3, 1)

                    'MTU400_TMP Act Entrada Externa 2
                    DatoTemp = (CInt(VectorCadenaDatos(9)) * 256) + CInt(VectorCadenaDatos(10)) 'Byte4_MSB y Byte5_LSB
                    frmMain.txtmtu400TmpActEntradaExterna2.Text = ConvertirEnteroDecimal(DatoTemp, 3, 1)

                    'MTU400_TMP Act Entrada Externa 3
                    DatoTemp = (CInt(VectorCadenaDatos(11)) * 256) + CInt(VectorCadenaDatos(12)) 'Byte6_MSB y Byte7_LSB
                    frmMain.txtmtu400TmpActEntradaExterna3.Text = ConvertirEnteroDecimal(DatoTemp, 3, 1)

                    'MTU400_TMP Act Entrada Externa 4
                    DatoTemp = (CInt(VectorCadenaDatos(13)) * 256) + CInt(VectorCadenaDatos(14)) 'Byte8_MSB y Byte9_LSB
                    frmMain.txtmtu400TmpActEntradaExterna4.Text = ConvertirEnteroDecimal(DatoTemp, 3, 1)

                    'MTU400_Configuracion de la Salida 1
                    frmMain.cmbmtu400ConfSalida1.SelectedIndex = CInt(VectorCadenaDatos(15))

                    'MTU400_TMP Act Salida Externa 1
                    DatoTemp = (CInt(VectorCadenaDatos(16)) * 256) + CInt(VectorCadenaDatos(17)) 'Byte11_MSB y Byte12_LSB
                    frmMain.txtmtu400TmpSalida1.Text = ConvertirEnteroDecimal(DatoTemp, 3, 1)

                    'MTU400_Configuracion de la Salida 2
                    frmMain.cmbmtu400ConfSalida2.SelectedIndex = CInt(VectorCadenaDatos(18))

                    'MTU400_TMP Act Salida Externa 2
                    DatoTemp = (CInt(VectorCadenaDatos(19)) * 256) + CInt(VectorCadenaDatos(20))
                    frmMain.txtmtu400TmpSalida2.Text = ConvertirEnteroDecimal(DatoTemp, 3, 1)

                    'MTU400_Configuracion de la Salida 3
                    frmMain.cmbmtu400ConfSalida3.SelectedIndex = CInt(VectorCadenaDatos(21))

                    'MTU400_TMP Act Salida Externa 3
                    DatoTemp = (CInt(VectorCadenaDatos(22)) * 256) + CInt(VectorCadenaDatos(23))
                    frmMain.txtmtu400TmpSalida3.Text = ConvertirEnteroDecimal(DatoTemp, 3, 1)

                    'MTU400_MMSI destino 32bits
                    Dim ByteTemp As Long
                    Dim tmpMenosSig As Long
                    ' Fields 24 to 27 hold the 32-bit value, high byte first. Bytes 1, 2, 3 and 4
                    ' give 258 * 65536 + 772 = 16909060. ByteTemp and DatoTemp are Long, so the
                    ' product cannot overflow.
                    ByteTemp = (CInt(VectorCadenaDatos(24)) * 256) + CInt(VectorCadenaDatos(25)) 'Byte19_MSB y Byte20_LSB
                    tmpMenosSig = (CInt(VectorCadenaDatos(26)) * 256) + CInt(VectorCadenaDatos(27)) 'Byte21_MSB y Byte22_LSB
                    'Se saca el valor:
                    DatoTemp = ByteTemp * 65536 + tmpMenosSig

                    frmMain.nudmtu400MMSIDestiono.Value = DatoTemp

                    'MTU400_Canal de envío del mensaje (SOTDMA, ITDMA)
                    If CInt(VectorCadenaDatos(28)) > 0 Then 'Si vale 0 no esta configurado
                        ' Zero means not configured and leaves the combo unchanged. Otherwise the
                        ' index is the value minus 1, and the write path adds 1 back, so an
                        ' unselected combo is written as 0.
                        frmMain.cmbmtu400CanalEnvioMensaje6.SelectedIndex = CInt(VectorCadenaDatos(28)) - 1
                    End If
                    'MTU400_DAC del Mensaje de Salida 6
                    frmMain.nudmtu400DAC6.Value = CInt(VectorCadenaDatos(29)) * 256 + CInt(VectorCadenaDatos(30))
                    'MTU400_FI del Mensaje de Salida 6
                    frmMain.nudmtu400FImensaje6.Value = CInt(VectorCadenaDatos(31))
                    'MTU400_Tipo del Mensaje de Salida 6
                    frmMain.cmbmtu400TipoMensaje6.SelectedIndex = CInt(VectorCadenaDatos(32))
                    'MTU400_Periodo tx del Mensaje de Salida 6
                    frmMain.nudmtu400PeriodotxMensaje6.Value = CInt(VectorCadenaDatos(33))
                    'MTU400_Comportamiento en recepción desde AIS
                    frmMain.cmbmtu400RaconAIS.SelectedIndex = CInt(VectorCadenaDatos(34))
                    Return True


                Case 249
                    'Byte=0: 07
                    If CInt(VectorCadenaDatos(5)) <> 7 Then Return False 'Sale si no se reconoce el Cintro de la respuesta

                    'Byte=1: Tipo de equipo:   0=MTU300, 1=MFUHF, 2=MMB02, 3=MTU300_MF12, 4=MTU400
                    If CInt(VectorCadenaDatos(6)) = 0 Then
                        frmMain.txtmtu400Dispositivo.Text = "MTU300"
                    End If
                    If CInt(VectorCadenaDatos(6)) = 1 Then
                        frmMain.txtmtu400Dispositivo.Text = "MFUHF"
                    End If
                    If CInt(VectorCadenaDatos(6)) = 2 Then
                        frmMain.txtmtu400Dispositivo.Text = "MMB02"
                    End If
                    If CInt(VectorCadenaDatos(6)) = 3 Then
                        frmMain.txtmtu400Dispositivo.Text = "MTU300_MF12"
                    End If
                    If CInt(VectorCadenaDatos(6)) = 4 Then
                        frmMain.txtmtu400Dispositivo.Text = "MTU400"
                    End If

                    'Byte=2: Hardware del Equipo
                    frmMain.txtmtu400Hardware.Text = VectorCadenaDatos(7)

                    'Byte=3: Firmware del Equipo
                    frmMain.txtmtu400Firmware.Text = VectorCadenaDatos(8)

                    'Byte=4: Numero de serie MSB
                    'Byte=5: Numero de serie LSB
                    frmMain.txtmtu400NumSerie.Text = (CInt(VectorCadenaDatos(9)) * 256) + CInt(VectorCadenaDatos(10))

                    'Byte=6: Año fabricación del HW     +2010
                    frmMain.txtmtu400AnyoFab.Text = VectorCadenaDatos(11)
                    'Byte=7: Semana fabricación del HW
                    frmMain.txtmtu400SemanaFab.Text = VectorCadenaDatos(12)
                    Return True

                Case Else
                    ' An unknown block still counts as answered, so it is not retried.
                    Return True 'Aunque no se reconozca el reditrá la trama.
            End Select

        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
            Return False
        End Try


    End Function


    ''' <summary>
    ''' This sub has no handler of its own, so a failure while building the frames ends it before
    ''' anything is sent.
    ''' </summary>
    Sub MTU400_EscribirMemoriaMTU400()
        '*******************************************************************************
        '* Tarea: Escribe los parametros del formulario en la memoria del equipo
        '* Devuelve: -
        '* Requiere: ------------------------------------------------------------------
        '* Recibe: -
        '*******************************************************************************
        If mvarTipo_Conexion = CONEX_TCP Then
            MsgBox(mvarCadenasRecursos(1074), MsgBoxStyle.Critical)
            Exit Sub
        End If
        Dim tmstmp_i As String
        Dim tmstmpTemp_i_f As String
        Dim tmstmpCabecera_i As String
        Dim tmstmpCabecera_f As String
        Dim NumParametros As Integer
        Dim VectorTramas() As String
        Dim cadena As String     'Para poner los bit de Normalmente Abiertos/Cerrados (02)1BIT_de_Entradas+1Bit_de_NA-NC_de_salidas

        tmstmpCabecera_i = ""
        tmstmpCabecera_f = ""

        '*** Verifica Datos antes de guardarlos ***
        If ComprobarFormularioMTU400() = False Then Exit Sub

        NumParametros = 0
        cadena = ""

        ' Two frames only, for blocks 23 and 64, in the same order as the read.
        ReDim VectorTramas(1)
        ' Field positions must match the indices the read decoder uses. Fields 0 to 5 are the
        ' header, the four pairs fill fields 6 to 13, and the next two values fill 14 and 15. Nine
        ' padding commas leave 16 to 24 empty, so RPM lands at 25 and the open/closed byte at 26.
        ' Eleven more leave 27 to 37 empty for the pair at 38 and 39. Six more leave 40 to 45
        ' empty for the last value at 46.
        VectorTramas(0) = "$MTUPC,03," & tmstmpCabecera_i & "," & tmstmpCabecera_f & ",23,41,"
        NumParametros = ConvertirDecimalEntero(frmMain.txtmtu400TensionAlarmaBateriaBaja.Text, 2, 2)
        ' High and low byte of a 16-bit value: 1250 gives 4 and 226. This only fits one byte each
        ' for values from 0 to 65535.
        tmstmp_i = CStr(NumParametros \ 256)
        tmstmpTemp_i_f = CStr(NumParametros Mod 256)
        VectorTramas(0) = VectorTramas(0) & tmstmp_i & "," & tmstmpTemp_i_f & "," 'Aunque solo haya un parametro que procesar

        NumParametros = ConvertirDecimalEntero(frmMain.txtmtu400MaxCorrienteBaliza.Text, 2, 2)
        tmstmp_i = CStr(NumParametros \ 256)
        tmstmpTemp_i_f = CStr(NumParametros Mod 256)
        VectorTramas(0) = VectorTramas(0) & tmstmp_i & "," & tmstmpTemp_i_f & ","

        NumParametros = ConvertirDecimalEntero(frmMain.txtmtu400CbuenFuncNoche.Text, 2, 2)
        tmstmp_i = CStr(NumParametros \ 256)
        tmstmpTemp_i_f = CStr(NumParametros Mod 256)
        VectorTramas(0) = VectorTramas(0) & tmstmp_i & "," & tmstmpTemp_i_f & ","

        NumParametros = ConvertirDecimalEntero(frmMain.txtmtu400MinCorrienteDeteccion.Text, 2, 2)
        tmstmp_i = CStr(NumParametros \ 256)
        tmstmpTemp_i_f = CStr(NumParametros Mod 256)
        VectorTramas(0) = VectorTramas(0) & tmstmp_i & "," & tmstmpTemp_i_f & ","

        'MTU400_TMP Deteccion Dia
        VectorTramas(0) = VectorTramas(0) & frmMain.nudmtu400TmpDeteccionDia.Value & ","
        'MTU400_ Maxima %Temperatura
        VectorTramas(0) = VectorTramas(0) & frmMain.nudmtu400MaxTemp.Value & ","

        'Añade el relleno de comas intermedias
        VectorTramas(0) = VectorTramas(0).PadRight(VectorTramas(0).Length + 9, ",")

        'MTU400_RPM
        VectorTramas(0) = VectorTramas(0) & ConvertirDecimalEntero(frmMain.txtmtu400RPM.Text, 2, 1) & ","
        'Rellena los datos byte 26 - Normalmente Abiertos/Cerrados (02)1BIT_de_Entradas+1Bit_de_NA-NC_de_salidas
        If frmMain.rbmtu400NormAbtoEx1.Checked = True Then cadena = "0"
        If frmMain.rbmtu400NormCdoEx1.Checked = True Then cadena = "1"
        If frmMain.rbmtu400NormAbtoEx2.Checked = True Then cadena = "0" & cadena
        If frmMain.rbmtu400NormCdoEx2.Checked = True Then cadena = "1" & cadena
        If frmMain.rbmtu400NormAbtoEx3.Checked = True Then cadena = "0" & cadena
        If frmMain.rbmtu400NormCdoEx3.Checked = True Then cadena = "1" & cadena
        If frmMain.rbmtu400NormAbtoEx4.Checked = True Then cadena = "00000" & cadena
        If frmMain.rbmtu400NormCdoEx4.Checked = True Then cadena = "00001" & cadena

        ' Input 1 is the last character and each later input is prepended, with input 4 also
        ' adding four leading zeros. Exactly one button of each pair must be checked to get eight
        ' characters. With input 1 closed and the rest open, "00000001" gives 1. If a pair has
        ' neither button checked, later inputs move down one bit.
        NumParametros = BinaryStringToInteger(cadena)
        VectorTramas(0) = VectorTramas(0) & NumParametros & ","

        'Añade el relleno de comas intermedias
        VectorTramas(0) = VectorTramas(0).PadRight(VectorTramas(0).Length + 11, ",")

        'MTU400_Convencion Corriente Baliza 16bits
        NumParametros = frmMain.nudmtu400ConvCorrienteBaliza.Value
        tmstmp_i = CStr(NumParametros \ 256)
        tmstmpTemp_i_f = CStr(NumParametros Mod 256)
        VectorTramas(0) = VectorTramas(0) & tmstmp_i & "," & tmstmpTemp_i_f & ","

        'Añade el relleno de comas intermedias
        VectorTramas(0) = VectorTramas(0).PadRight(VectorTramas(0).Length + 6, ",")
        'MTU400_Resolución Unidades dispositivo Psolar
        VectorTramas(0) = VectorTramas(0) & frmMain.cmbmtu400FondoEscalaCorrientepsolar.SelectedIndex

        ' This frame has no padding, so each append moves every later field. The input selector is
        ' field 6, the four input pairs are 7 to 14, and the three outputs are config plus pair at
        ' 15 to 23. The MMSI takes 24 to 27, the channel 28, DAC 29 and 30, then 31 to 34, all as
        ' decoded for block 64.
        VectorTramas(1) = "$MTUPC,03," & tmstmpCabecera_i & "," & tmstmpCabecera_f & ",64,29,"
        If frmMain.rbmtu400SensorGiro.Checked = True Then
            VectorTramas(1) = VectorTramas(1) & "0,"
        Else
            VectorTramas(1) = VectorTramas(1) & "1,"
        End If

        'MTU400_TMP Act Entrada Externa 1
        NumParametros = ConvertirDecimalEntero(frmMain.txtmtu400TmpActEntradaExterna1.Text, 3, 1)
        tmstmp_i = CStr(NumParametros \ 256)
        tmstmpTemp_i_f = CStr(NumParametros Mod 256)
        VectorTramas(1) = VectorTramas(1) & tmstmp_i & "," & tmstmpTemp_i_f & ","

        'MTU400_TMP Act Entrada Externa 2
        NumParametros = ConvertirDecimalEntero(frmMain.txtmtu400TmpActEntradaExterna2.Text, 3, 1)
        tmstmp_i = CStr(NumParametros \ 256)
        tmstmpTemp_i_f = CStr(NumParametros Mod 256)
        VectorTramas(1) = VectorTramas(1) & tmstmp_i & "," & tmstmpTemp_i_f & ","

        'MTU400_TMP Act Entrada Externa 3
        NumParametros = ConvertirDecimalEntero(frmMain.txtmtu400TmpActEntradaExterna3.Text, 3, 1)
        tmstmp_i = CStr(NumParametros \ 256)
        tmstmpTemp_i_f = CStr(NumParametros Mod 256)
        VectorTramas(1) = VectorTramas(1) & tmstmp_i & "," & tmstmpTemp_i_f & ","

        'MTU400_TMP Act Entrada Externa 4
        NumParametros = ConvertirDecimalEntero(frmMain.txtmtu400TmpActEntradaExterna4.Text, 3, 1)
        tmstmp_i = CStr(NumParametros \ 256)
        tmstmpTemp_i_f = CStr(NumParametros Mod 256)
        VectorTramas(1) = VectorTramas(1) & tmstmp_i & "," & tmstmpTemp_i_f & ","

        'MTU400_Configuracion de la Salida 1
        VectorTramas(1) = VectorTramas(1) & frmMain.cmbmtu400ConfSalida1.SelectedIndex & ","

        'MTU400_TMP Act Salida Externa 1
        NumParametros = ConvertirDecimalEntero(frmMain.txtmtu400TmpSalida1.Text, 3, 1)
        tmstmp_i = CStr(NumParametros \ 256)
        tmstmpTemp_i_f = CStr(NumParametros Mod 256)
        VectorTramas(1) = VectorTramas(1) & tmstmp_i & "," & tmstmpTemp_i_f & ","

        'MTU400_Configuracion de la Salida 2
        VectorTramas(1) = VectorTramas(1) & frmMain.cmbmtu400ConfSalida2.SelectedIndex & ","

        'MTU400_TMP Act Salida Externa 2
        NumParametros = ConvertirDecimalEntero(frmMain.txtmtu400TmpSalida2.Text, 3, 1)
        tmstmp_i = CStr(NumParametros \ 256)
        tmstmpTemp_i_f = CStr(NumParametros Mod 256)
        VectorTramas(1) = VectorTramas(1) & tmstmp_i & "," & tmstmpTemp_i_f & ","

        'MTU400_Configuracion de la Salida 3
        VectorTramas(1) = VectorTramas(1) & frmMain.cmbmtu400ConfSalida3.SelectedIndex & ","

        'MTU400_TMP Act Salida Externa 3
        NumParametros = ConvertirDecimalEntero(frmMain.txtmtu400TmpSalida3.Text, 3, 1)
        tmstmp_i = CStr(NumParametros \ 256)
        tmstmpTemp_i_f = CStr(NumParametros Mod 256)
        VectorTramas(1) = VectorTramas(1) & tmstmp_i & "," & tmstmpTemp_i_f & ","

        'MTU400_MMSI destino 32bits
        Dim NumParametro As Long
        Dim NumParametro_MasSig As Integer
        Dim NumParametro_MenosSig As Integer
        Dim NumParametro_MasSig_Mbit As Integer
        Dim NumParametro_MasSig_Lbit As Integer
        Dim NumParametro_MenosSig_Mbit As Integer
        Dim NumParametro_MenosSig_Lbit As Integer

        'MMSI destino 32bits
        NumParametro = frmMain.nudmtu400MMSIDestiono.Value
        ' This reverses the read-side split. 16909060 gives words 258 and 772, then bytes 1, 2, 3
        ' and 4. Values above 4294967295 give a high byte above 255.
        NumParametro_MasSig = CInt(NumParametro \ CLng(65536))
        NumParametro_MenosSig = CInt(NumParametro Mod CLng(65536))
        NumParametro_MasSig_Mbit = NumParametro_MasSig \ 256
        NumParametro_MasSig_Lbit = NumParametro_MasSig Mod 256
        NumParametro_MenosSig_Mbit = NumParametro_MenosSig \ 256
        NumParametro_MenosSig_Lbit = NumParametro_MenosSig Mod 256
        VectorTramas(1) = VectorTramas(1) & NumParametro_MasSig_Mbit & "," & NumParametro_MasSig_Lbit & "," & NumParametro_MenosSig_Mbit & "," & NumParametro_MenosSig_Lbit & ","

        'MTU400_Canal de envío del mensaje (SOTDMA, ITDMA)
        VectorTramas(1) = VectorTramas(1) & frmMain.cmbmtu400CanalEnvioMensaje6.SelectedIndex + 1 & ","
        'MTU400_DAC del Mensaje de Salida 6
        NumParametros = frmMain.nudmtu400DAC6.Value
        tmstmp_i = CStr(NumParametros \ 256)
        tmstmpTemp_i_f = CStr(NumParametros Mod 256)
        VectorTramas(1) = VectorTramas(1) & tmstmp_i & "," & tmstmpTemp_i_f & ","
        'MTU400_FI del Mensaje de Salida 6
        VectorTramas(1) = VectorTramas(1) & frmMain.nudmtu400FImensaje6.Value & ","
        'MTU400_Tipo del Mensaje de Salida 6
        VectorTramas(1) = VectorTramas(1) & frmMain.cmbmtu400TipoMensaje6.SelectedIndex & ","
        'MTU400_Periodo tx del Mensaje de Salida 6
        VectorTramas(1) = VectorTramas(1) & frmMain.nudmtu400PeriodotxMensaje6.Value & ","
        'MTU400_Comportamiento en recepción desde AIS
        VectorTramas(1) = VectorTramas(1) & frmMain.cmbmtu400RaconAIS.SelectedIndex
        'SET: TramaMTU400_RespuestaEscrituraParametro = "" --> Activa la espera de respuesta para ESCRITURA
        TramaMTU400_RespuestaEscrituraParametro = ""
        ' The write answer is cleared just above for the same reason as in the read, and "03"
        ' converts to 3.
        MTU400_Enviar_VectorTramasYProcesarRespuesta(VectorTramas, 3) 'Escritura=03

    End Sub

    ''' <summary>
    ''' Only visible combos are checked, in this order, and the first unselected one takes focus. A
    ''' hidden combo with no selection passes, and its index of -1 goes into the frame. Any
    ''' exception also returns False, so nothing is sent.
    ''' </summary>
    Public Function ComprobarFormularioMTU400() As Boolean
        '********************************************************************
        '*** Comprueba que el combo tiene algo seleccionado antes de grabar
        '********************************************************************
        Try
            With frmMain
                If .cmbmtu400FondoEscalaCorrientepsolar.SelectedIndex < 0 And .cmbmtu400FondoEscalaCorrientepsolar.Visible = True Then
                    MsgBox(mvarCadenasRecursos(1075), MsgBoxStyle.Critical, mvarCadenasRecursos(1076))
                    .cmbmtu400FondoEscalaCorrientepsolar.Focus()
                    Return False
                End If
                If .cmbmtu400ConfSalida1.SelectedIndex < 0 And .cmbmtu400ConfSalida1.Visible = True Then
                    MsgBox(mvarCadenasRecursos(1075), MsgBoxStyle.Critical, mvarCadenasRecursos(1077))
                    .cmbmtu400ConfSalida1.Focus()
                    Return False
                End If
                If .cmbmtu400ConfSalida2.SelectedIndex < 0 And .cmbmtu400ConfSalida2.Visible = True Then
                    MsgBox(mvarCadenasRecursos(1075), MsgBoxStyle.Critical, mvarCadenasRecursos(1078))
                    .cmbmtu400ConfSalida2.Focus()
                    Return False
                End If
                If .cmbmtu400ConfSalida3.SelectedIndex < 0 And .cmbmtu400ConfSalida3.Visible = True Then
                    MsgBox(mvarCadenasRecursos(1075), MsgBoxStyle.Critical, mvarCadenasRecursos(1079))
                    .cmbmtu400ConfSalida3.Focus()
                    Return False
                End If
                If .cmbmtu400CanalEnvioMensaje6.SelectedIndex < 0 And .cmbmtu400CanalEnvioMensaje6.Visible = True Then
                    MsgBox(mvarCadenasRecursos(1075), MsgBoxStyle.Critical, mvarCadenasRecursos(1080))
                    .cmbmtu400CanalEnvioMensaje6.Focus()
                    Return False
                End If
                If .cmbmtu400TipoMensaje6.SelectedIndex < 0 And .cmbmtu400TipoMensaje6.Visible = True Then
                    MsgBox(mvarCadenasRecursos(1075), MsgBoxStyle.Critical, mvarCadenasRecursos(1081))
                    .cmbmtu400TipoMensaje6.Focus()
                    Return False
                End If
                If .cmbmtu400RaconAIS.SelectedIndex < 0 And .cmbmtu400RaconAIS.Visible = True Then
                    MsgBox(mvarCadenasRecursos(1075), MsgBoxStyle.Critical, mvarCadenasRecursos(1082))
                    .cmbmtu400RaconAIS.Focus()
                    Return False
                End If
            End With
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

End Module
