' Runs the MTU300 beacon configuration form of frmMain: it checks the visible fields against their
' ranges, sends $MTUPC request frames and waits for their replies, shows what those replies carry,
' and reads and writes .sbd configuration files. Sending goes through
' MTU300_Enviar_VectorTramasYProcesarRespuesta, which keeps polling
' MTU300_ComprobarRespuestaTrama; that function reads reply frames and flags kept in shared
' variables and clears each one after acting on it. The .sbd reader decodes every address through
' MTU300_ParametroProgramado, MTU300_VisibilidadParametro and MTU300_MostrarValorParametro, keyed
' by byte address 0 to 112 plus the device block at 249. The writer builds the same layout back
' from whichever controls are visible.
Imports System.IO

Module Mod_MTU300_Main

    ''' <summary>
    ''' Stops at the first visible field whose text fails its check. It then shows the shared range
    ''' message, usually with the accepted limit appended in parentheses, moves focus to that field
    ''' and returns False, so the user fixes one field at a time. Hidden fields are skipped because
    ''' every condition also requires Visible = True. Any exception in the chain returns False
    ''' without a message.
    ''' </summary>
    Public Function ComprobarFormularioMTU300() As Boolean
        Try
            With frmMain
                'Configuración general
                If VerificarValor(.txtIDred.Text.Trim, 256) = False And .txtIDred.Visible = True Then
                    MsgBox(mvarCadenasRecursos(1014), MsgBoxStyle.Critical)
                    .txtIDred.Focus()
                    Return False
                End If
                ' The last known ID low and high parts are stored as one byte each, at addresses 1
                ' and 2, so they use the same 256 limit as the network ID.
                If VerificarValor(.txtUltimaIDL.Text.Trim, 256) = False And .txtUltimaIDL.Visible = True Then
                    MsgBox(mvarCadenasRecursos(1014), MsgBoxStyle.Critical)
                    .txtUltimaIDL.Focus()
                    Return False
                End If
                If VerificarValor(.txtUltimaIDH.Text.Trim, 256) = False And .txtUltimaIDH.Visible = True Then
                    MsgBox(mvarCadenasRecursos(1014), MsgBoxStyle.Critical)
                    .txtUltimaIDH.Focus()
                    Return False
                End If
                ' The limit of 65536 admits values up to 65535, the most the writer can split into
                ' the high and low bytes at addresses 3 and 4. For example, 65535 is stored as 255
                ' and 255, and 300 as 1 and 44.
                If VerificarValor(.txtMinutMaxSinNot.Text.Trim, 65536) = False And .txtMinutMaxSinNot.Visible = True Then
                    MsgBox(mvarCadenasRecursos(1014), MsgBoxStyle.Critical)
                    .txtMinutMaxSinNot.Focus()
                    Return False
                End If
                ' The superframe length is a single byte at address 5, so 255 is the largest
                ' accepted value.
                If VerificarValor(.txtLongSuperframe.Text.Trim, 256) = False And .txtLongSuperframe.Visible = True Then
                    MsgBox(mvarCadenasRecursos(1014), MsgBoxStyle.Critical)
                    .txtLongSuperframe.Focus()
                    Return False
                End If
                ' The beacon ID is checked by its length, not its value: the untrimmed text must
                ' have 1 to 14 characters. The writer stores the length at address 6 and the
                ' characters at addresses 7 to 20, which is exactly 14 bytes.
                If (.txtIDBaliza.Text.Length = 0 Or .txtIDBaliza.Text.Length > 14) And .txtIDBaliza.Visible = True Then
                    MsgBox(mvarCadenasRecursos(1014), MsgBoxStyle.Critical)
                    .txtIDBaliza.Focus()
                    Return False
                End If
                ' The beacon number takes two bytes in the file but is limited here to 999, the
                ' value shown in the message suffix. The writer stores 999 as 3 and 231.
                If VerificarValor(.txtNumBaliza.Text.Trim, 1000) = False And .txtNumBaliza.Visible = True Then
                    MsgBox(mvarCadenasRecursos(1014) & " (999)", MsgBoxStyle.Critical)
                    .txtNumBaliza.Focus()
                    Return False
                End If
                ' Voltages and currents are checked as doubles below 100, so 99.99 passes and 100
                ' fails. The writer turns the decimal text into a whole number split over two
                ' bytes, and the reader shows that number with two decimals.
                If VerificarValorDouble(.txtTensionBateriaBaja.Text.Trim, 100) = False And .txtTensionBateriaBaja.Visible = True Then
                    MsgBox(mvarCadenasRecursos(1014) & " (99.99).", MsgBoxStyle.Critical)
                    .txtTensionBateriaBaja.Focus()
                    Return False
                End If
                ' The maximum beacon current, night current and night detection current that
                ' follow use the same limit and the same two-decimal form as the low-battery
                ' voltage.
                If VerificarValorDouble(.txtMaxCorrienteBaliza.Text.Trim, 100) = False And .txtMaxCorrienteBaliza.Visible = True Then
                    MsgBox(mvarCadenasRecursos(1014) & " (99.99).", MsgBoxStyle.Critical)
                    .txtMaxCorrienteBaliza.Focus()
                    Return False
                End If
                If VerificarValorDouble(.txtCorrienteNoche.Text.Trim, 100) = False And .txtCorrienteNoche.Visible = True Then
                    MsgBox(mvarCadenasRecursos(1014) & " (99.99).", MsgBoxStyle.Critical)
                    .txtCorrienteNoche.Focus()
                    Return False
                End If
                If VerificarValorDouble(.txtCorrienteDetecNoche.Text.Trim, 100) = False And .txtCorrienteDetecNoche.Visible = True Then
                    MsgBox(mvarCadenasRecursos(1014) & " (99.99).", MsgBoxStyle.Critical)
                    .txtCorrienteDetecNoche.Focus()
                    Return False
                End If
                ' From here on, the number in parentheses is the largest value the user may enter.
                ' With a limit of 256, "255" passes and "256" fails.
                If VerificarValor(.txtTmpDeteccionDia.Text.Trim, 256) = False And .txtTmpDeteccionDia.Visible = True Then
                    MsgBox(mvarCadenasRecursos(1014) & " (255)", MsgBoxStyle.Critical)
                    .txtTmpDeteccionDia.Focus()
                    Return False
                End If
                If VerificarValor(.txtMaximaTemperatura.Text.Trim, 100) = False And .txtMaximaTemperatura.Visible = True Then
                    MsgBox(mvarCadenasRecursos(1014) & " (99)", MsgBoxStyle.Critical)
                    .txtMaximaTemperatura.Focus()
                    Return False
                End If
                If VerificarValor(.txtTiempoOnGPS.Text.Trim, 256) = False And .txtTiempoOnGPS.Visible = True Then
                    MsgBox(mvarCadenasRecursos(1014) & " (255)", MsgBoxStyle.Critical)
                    .txtTiempoOnGPS.Focus()
                    Return False
                End If
                If VerificarValor(.txtTiempoGPSoff.Text.Trim, 256) = False And .txtTiempoGPSoff.Visible = True Then
                    MsgBox(mvarCadenasRecursos(1014) & " (255)", MsgBoxStyle.Critical)
                    .txtTiempoGPSoff.Focus()
                    Return False
                End If
                ' CInt rounds halves to the even neighbour before the comparison. So "9999.4"
                ' becomes 9999 and passes, while "9999.6" becomes 10000 and fails against the
                ' limit of 10000.
                If VerificarValor(.txtRadioBorneo.Text.Trim, 10000) = False And .txtRadioBorneo.Visible = True Then
                    MsgBox(mvarCadenasRecursos(1014) & " (9999).", MsgBoxStyle.Critical)
                    .txtRadioBorneo.Focus()
                    Return False
                End If
                If VerificarValor(.txtMaximaVariacionDistancia.Text.Trim, 10000) = False And .txtMaximaVariacionDistancia.Visible = True Then
                    MsgBox(mvarCadenasRecursos(1014) & " (9999).", MsgBoxStyle.Critical)
                    .txtMaximaVariacionDistancia.Focus()
                    Return False
                End If
                ' The minimum GPS quality must be a double below 9.91, so "9.9" passes and "9.91"
                ' fails. It is stored with one decimal as a single byte at address 40, and the
                ' reader shows byte 99 as "9.9".
                If VerificarValorDouble(.txtMinimaCalidadGPS.Text.Trim, 9.91) = False And .txtMinimaCalidadGPS.Visible = True Then
                    MsgBox(mvarCadenasRecursos(1014) & " (10)", MsgBoxStyle.Critical)
                    .txtMinimaCalidadGPS.Focus()
                    Return False
                End If
                ' The minimum satellite count is one byte at address 41, and 99 is the largest
                ' value accepted here.
                If VerificarValor(.txtMinSatelites.Text.Trim, 100) = False And .txtMinSatelites.Visible = True Then
                    MsgBox(mvarCadenasRecursos(1014) & " (99)", MsgBoxStyle.Critical)
                    .txtMinSatelites.Focus()
                    Return False
                End If
                ' RPM accepts values below 20.01, so "20" and "20.0" both pass. The reader shows
                ' the stored byte with one decimal, so byte 200 appears as "20.0".
                If VerificarValorDouble(.txtRPM.Text.Trim, 20.01) = False And .txtRPM.Visible = True Then
                    MsgBox(mvarCadenasRecursos(1014) & " (20.0).", MsgBoxStyle.Critical)
                    .txtRPM.Focus()
                    Return False
                End If
                ' The password is limited to 9999 and stored in two bytes at addresses 44 and 45;
                ' 9999 gives a high byte of 39 and a low byte of 15.
                If VerificarValor(.txtPassword.Text.Trim, 10000) = False And .txtPassword.Visible = True Then
                    MsgBox(mvarCadenasRecursos(1014) & " (9999).", MsgBoxStyle.Critical)
                    .txtPassword.Focus()
                    Return False
                End If
                ' The hour offset accepts 0 to 23, and the minute offset below it accepts values
                ' below 60. Each is stored as one byte, at addresses 51 and 52.
                If VerificarValor(.txtDesvioHoras.Text.Trim, 24) = False And .txtDesvioHoras.Visible = True Then
                    MsgBox(mvarCadenasRecursos(1014) & " (23)", MsgBoxStyle.Critical)
                    .txtDesvioHoras.Focus()
                    Return False
                End If
                ' After CInt rounding the minute offset must be below 60, so "59.4" passes and
                ' "59.5" rounds to 60 and fails.
                If VerificarValor(.txtDesvioMin.Text.Trim, 60) = False And .txtDesvioMin.Visible = True Then
                    MsgBox(mvarCadenasRecursos(1014) & " (60)", MsgBoxStyle.Critical)
                    .txtDesvioMin.Focus()
                    Return False
                End If
                ' Radio reset hours, the sync offset and the three interrogation and reset minute
                ' fields below are single bytes, bounded here at 99.
                If VerificarValor(.txtHorasResetRadio.Text.Trim, 100) = False And .txtHorasResetRadio.Visible = True Then
                    MsgBox(mvarCadenasRecursos(1014) & " (99)", MsgBoxStyle.Critical)
                    .txtHorasResetRadio.Focus()
                    Return False
                End If
                If VerificarValor(.txtAjusteCorrienteBaliza.Text.Trim, 10000) = False And .txtAjusteCorrienteBaliza.Visible = True Then
                    MsgBox(mvarCadenasRecursos(1014) & " (9999)", MsgBoxStyle.Critical)
                    .txtAjusteCorrienteBaliza.Focus()
                    Return False
                End If
                If VerificarValor(.txtOffsetSincronismo.Text.Trim, 100) = False And .txtOffsetSincronismo.Visible = True Then
                    MsgBox(mvarCadenasRecursos(1014) & " (99)", MsgBoxStyle.Critical)
                    .txtOffsetSincronismo.Focus()
                    Return False
                End If
                If VerificarValor(.txtMinInterrogacion.Text.Trim, 100) = False And .txtMinInterrogacion.Visible = True Then
                    MsgBox(mvarCadenasRecursos(1014) & " (99)", MsgBoxStyle.Critical)
                    .txtMinInterrogacion.Focus()
                    Return False
                End If
                If VerificarValor(.txtMinutosInterrogacionMFSINCLOC.Text.Trim, 100) = False And .txtMinutosInterrogacionMFSINCLOC.Visible = True Then
                    MsgBox(mvarCadenasRecursos(1014) & " (99)", MsgBoxStyle.Critical)
                    .txtMinutosInterrogacionMFSINCLOC.Focus()
                    Return False
                End If
                If VerificarValor(.txtMinutosResetMFSINCLOC.Text.Trim, 100) = False And .txtMinutosResetMFSINCLOC.Visible = True Then
                    MsgBox(mvarCadenasRecursos(1014) & " (99)", MsgBoxStyle.Critical)
                    .txtMinutosResetMFSINCLOC.Focus()
                    Return False
                End If
                ' The four external activation times accept values below 1000. The reader and the
                ' writer pass them through ConvertirEnteroDecimal and ConvertirDecimalEntero with
                ' arguments 3 and 1, and store each in two bytes.
                If VerificarValor(.txtTmpActivacionExt1.Text.Trim, 1000) = False And .txtTmpActivacionExt1.Visible = True Then
                    MsgBox(mvarCadenasRecursos(1014), MsgBoxStyle.Critical)
                    .txtTmpActivacionExt1.Focus()
                    Return False
                End If
                If VerificarValor(.txtTmpActivacionExt2.Text.Trim, 1000) = False And .txtTmpActivacionExt2.Visible = True Then
                    MsgBox(mvarCadenasRecursos(1014), MsgBoxStyle.Critical)
                    .txtTmpActivacionExt2.Focus()
                    Return False
                End If
                If VerificarValor(.txtTmpActivacionExt3.Text.Trim, 1000) = False And .txtTmpActivacionExt3.Visible = True Then
                    MsgBox(mvarCadenasRecursos(1014), MsgBoxStyle.Critical)
                    .txtTmpActivacionExt3.Focus()
                    Return False
                End If
                If VerificarValor(.txtTmpActivacionExt4.Text.Trim, 1000) = False And .txtTmpActivacionExt4.Visible = True Then
                    MsgBox(mvarCadenasRecursos(1014), MsgBoxStyle.Critical)
                    .txtTmpActivacionExt4.Focus()
                    Return False
                End If
                ' The MTU200 reset-without-records time and timeout are single bytes at addresses
                ' 90 and 91, hence the limit of 255.
                If VerificarValor(.txtResetSinRegMTU200.Text.Trim, 256) = False And .txtResetSinRegMTU200.Visible = True Then
                    MsgBox(mvarCadenasRecursos(1014) & " (255)", MsgBoxStyle.Critical)
                    .txtResetSinRegMTU200.Focus()
                    Return False
                End If
                If VerificarValor(.txtTimeoutMTU200.Text.Trim, 256) = False And .txtTimeoutMTU200.Visible = True Then
                    MsgBox(mvarCadenasRecursos(1014) & " (255)", MsgBoxStyle.Critical)
                    .txtTimeoutMTU200.Focus()
                    Return False
                End If
                If VerificarValor(.txtMaxMensajesMTU200.Text.Trim, 100) = False And .txtMaxMensajesMTU200.Visible = True Then
                    MsgBox(mvarCadenasRecursos(1014) & " (99)", MsgBoxStyle.Critical)
                    .txtMaxMensajesMTU200.Focus()
                    Return False
                End If
                ' The MTU200 reset value spans addresses 93 and 94, so anything up to 9999 fits;
                ' 9999 is stored as 39 and 15.
                If VerificarValor(.txtResetMTU200.Text.Trim, 10000) = False And .txtResetMTU200.Visible = True Then
                    MsgBox(mvarCadenasRecursos(1014) & " (9999)", MsgBoxStyle.Critical)
                    .txtResetMTU200.Focus()
                    Return False
                End If
                ' The output times are compared through CInt after CorreccionDecimal, so decimal
                ' text is rounded before the check: "999.4" passes, while "999.6" rounds to 1000
                ' and fails.
                If VerificarValor(.txtMTU200TmpSalida1.Text.Trim, 1000) = False And .txtMTU200TmpSalida1.Visible = True Then
                    MsgBox(mvarCadenasRecursos(1014) & " (999.9)", MsgBoxStyle.Critical)
                    .txtMTU200TmpSalida1.Focus()
                    Return False
                End If
                If VerificarValor(.txtMTU200TmpSalida2.Text.Trim, 1000) = False And .txtMTU200TmpSalida2.Visible = True Then
                    MsgBox(mvarCadenasRecursos(1014) & " (999.9)", MsgBoxStyle.Critical)
                    .txtMTU200TmpSalida2.Focus()
                    Return False
                End If
                If VerificarValor(.txtMTU200TmpSalida3.Text.Trim, 1000) = False And .txtMTU200TmpSalida3.Visible = True Then
                    MsgBox(mvarCadenasRecursos(1014) & " (999.9)", MsgBoxStyle.Critical)
                    .txtMTU200TmpSalida3.Focus()
                    Return False
                End If
                ' The radio-modem desynchronisation time is one byte at address 102 and is limited
                ' here to 99.
                If VerificarValor(.txtTmpRadioModemActivoDesincronización.Text.Trim, 100) = False And .txtTmpRadioModemActivoDesincronización.Visible = True Then
                    MsgBox(mvarCadenasRecursos(1014) & " (99)", MsgBoxStyle.Critical)
                    .txtTmpRadioModemActivoDesincronización.Focus()
                    Return False
                End If
                ' The percentage limit is 101 so that 100 itself is accepted.
                If VerificarValor(.txtPorcentajeRadioModenActivoDesincr.Text.Trim, 101) = False And .txtPorcentajeRadioModenActivoDesincr.Visible = True Then
                    MsgBox(mvarCadenasRecursos(1014) & " (100)", MsgBoxStyle.Critical)
                    .txtPorcentajeRadioModenActivoDesincr.Focus()
                    Return False
                End If
                If VerificarValor(.txtSegundosRadiocraftON.Text.Trim, 256) = False And .txtSegundosRadiocraftON.Visible = True Then
                    MsgBox(mvarCadenasRecursos(1014) & " (255)", MsgBoxStyle.Critical)
                    .txtSegundosRadiocraftON.Focus()
                    Return False
                End If
                If VerificarValor(.txtSegundosRadiocraftOFF.Text.Trim, 256) = False And .txtSegundosRadiocraftOFF.Visible = True Then
                    MsgBox(mvarCadenasRecursos(1014) & " (255)", MsgBoxStyle.Critical)
                    .txtSegundosRadiocraftOFF.Focus()
                    Return False
                End If
                ' The Iridium on and off times are single bytes at addresses 107 and 108, hence
                ' the limit of 255.
                If VerificarValor(.txtTiempoIridiumOn.Text.Trim, 256) = False And .txtTiempoIridiumOn.Visible = True Then
                    MsgBox(mvarCadenasRecursos(1014) & " (255)", MsgBoxStyle.Critical)
                    .txtTiempoIridiumOn.Focus()
                    Return False
                End If
                If VerificarValor(.txtTiempoIridiumOff.Text.Trim, 256) = False And .txtTiempoIridiumOff.Visible = True Then
                    MsgBox(mvarCadenasRecursos(1014) & " (255)", MsgBoxStyle.Critical)
                    .txtTiempoIridiumOff.Focus()
                    Return False
                End If
            End With
            'Finalizamos.
            Return True
        Catch ex As Exception
            ' Any exception while reading the form makes the whole check fail with no message and
            ' no field focused.
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Runs CorreccionDecimal on the text first. Because Valor is ByRef, the corrected text goes
    ''' back to the caller when a variable was passed. The result is True only for numeric text
    ''' whose CInt value is below Maximo, and there is no lower bound, so "-5" passes a limit of
    ''' 256. Numeric text beyond the Integer range makes CInt throw, and the Catch turns that into
    ''' False.
    ''' </summary>
    Public Function VerificarValor(ByRef Valor As String, ByVal Maximo As Integer) As Boolean
        Try
            Valor = CorreccionDecimal(Valor)
            If IsNumeric(Valor) Then
                ' CInt rounds to the nearest whole number, with halves going to the even
                ' neighbour. So "255.5" becomes 256 and fails against 256, while "254.5" becomes
                ' 254 and passes.
                If CInt(Valor) < Maximo Then
                    Return True
                Else
                    Return False
                End If
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Runs the same test as VerificarValor but with CDbl, so nothing is rounded: "99.99" is below
    ''' 100 and passes, "100.0" does not. It is Private, so only the checks in this module use it.
    ''' </summary>
    Private Function VerificarValorDouble(ByRef Valor As String, ByVal Maximo As Double) As Boolean
        Try
            Valor = CorreccionDecimal(Valor)
            If IsNumeric(Valor) Then
                If CDbl(Valor) < Maximo Then
                    Return True
                Else
                    Return False
                End If
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    '********************************************************************************************************************
    '********************************************************************************************************************
    'MTU300:

    ''' <summary>
    ''' Se envía el array de tramas GPRS sin programación en la baliza.
    ''' Se espera la respuesta según el tipo de trama enviada.
    ''' </summary>
    ''' <param name="VectorTramasMTU300">Array con las tramas a enviar</param>
    ''' <param name="TipoTrama">Grupo 01: Shortframe.
    ''' Grupo 02: Longframe.</param>
    ''' <remarks></remarks>
    Public Sub MTU300_Enviar_VectorTramasYProcesarRespuesta(ByVal VectorTramasMTU300() As String, ByVal TipoTrama As Integer)
        ' Sends each entry of VectorTramasMTU300 in order and makes up to nudMaxReintentos
        ' attempts for each one. An attempt sends the frame, sets a deadline, then polls
        ' MTU300_ComprobarRespuestaTrama until it reports the expected reply or the deadline
        ' passes. TimeOutConexiones is the wait per attempt in milliseconds. TipoTrama tells the
        ' reply check which stored reply to look for.
        Dim TimeOutConexiones As Long
        Dim HoraPeticionDato As String
        Dim HoraActual As String
        Dim NumReintentos As Integer
        Dim iCont As Integer
        Dim iCont2 As Integer
        Dim IndicadorSuccess As Boolean
        Dim NumFallos As Integer
        Try
            ' NumFallos counts entries whose final attempt timed out, not single timeouts, so an
            ' entry adds at most one to it.
            TimeOutConexiones = 0
            HoraPeticionDato = ""
            HoraActual = ""
            NumReintentos = 0
            iCont2 = 0
            IndicadorSuccess = False
            NumFallos = 0
            ' Cleared before the first send (the flag with its notice) so that a busy notice left from
            ' an earlier run cannot stop this one.
            BalizaOcupada = False
            LastTramaBalizaOcupada = ""
            FalloxTimeOut = False
            'Ahora cogemos el tiempo de espera que tendrá el transceiver y
            'el número máximo de reintentos.
            'El Time Out se calculará según el modo de comunicación (Ethernet, GPRS).
            'La trama GPRS, por lo general, puede tener bastante retardo.
            If frmMain.chkRS232Directo.CheckState = CheckState.Checked Then
                ' With direct RS232 checked the cable timeout applies, otherwise the radio one.
                ' Both values are read once per call, so changing them during a run only affects
                ' the next run.
                TimeOutConexiones = CLng(frmMain.nudTimeOutCable.Value)
            Else
                TimeOutConexiones = CLng(frmMain.nudtimeOutRadio.Value)
            End If
            'Número máximo de reintentos.
            NumReintentos = CInt(frmMain.nudMaxReintentos.Value)
            ' The progress bar stays shown for the whole run. This Sub hides it only on the user's
            ' No answer and on an exception, so callers such as EliminarBalizaRed hide it
            ' themselves after a normal finish.
            MostrarBarraProgreso(True)
            ' The same index iCont selects both the frame that is sent and the frame handed to the
            ' reply check, which compares some of its fields with the stored reply.
            For iCont = 0 To VectorTramasMTU300.Length - 1 'la primera epoca es la actual
                For iCont2 = 0 To NumReintentos - 1
                    'si es un paquete vacío ("") significa que no se envía nada a la baliza,
                    'y se espera a recibir la respuesta especificada en el parámetro "tipotrama"
                    If VectorTramasMTU300(iCont).Length = 0 Then
                        Exit For
                    Else 'Si la trama es <> "" Se envía a la baliza según el puerto de conexión (232/ethernet/usb)
                        ' Each attempt resends the whole frame. A reply counts no matter which
                        ' attempt caused it, because the check only looks at the stored reply.
                        frmMain.EnviarTrama(VectorTramasMTU300(iCont)) 'Requestbaliza.
                        IndicadorSuccess = False
                        ' The progress text has the form "<text> 2\5. <text> 1\3", meaning frame 2
                        ' of 5, attempt 1 of 3, with both counters shown from 1.
                        frmMain.lblTextoProgreso.Text = mvarCadenasRecursos(1032) & " " & (iCont + 1) & "\" & VectorTramasMTU300.Length & ". " & mvarCadenasRecursos(1033) & " " & (iCont2 + 1) & "\" & NumReintentos
                        'Hacemos que la fechahora que realiza la peticion al transceiver esté i
                        'ncrementada en unos milisegundos (según el timeout nsertado) para que
                        'se produzca el desfase y que el transceiver "devuelva" por GoBoard.
                        'primera epoca vacia, activamos el timeout para cada reintento
                        HoraPeticionDato = Now().AddMilliseconds(CDbl(TimeOutConexiones)).ToString("yyyy/MM/dd HH:mm:ss.fff")
                    End If
                    ' The wait ends in one of four ways. A matching reply uses Exit For, which
                    ' skips the pause and any remaining attempts. A passed deadline sets
                    ' IndicadorSuccess, so the next attempt begins. An abort leaves the retries. A
                    ' No answer after a stop condition returns from the Sub.
                    While IndicadorSuccess = False 'Bucle que espera una respuesta o provoca un Timeout.
                        'Miramos si hay algún mensaje nuevo...
                        Application.DoEvents()
                        ' Exit For here ends the retries of the current frame. The outer loop
                        ' then stops as well.
                        If mvarAbortarProcesoActualBP = True Then Exit For
                        'Comprobamos si la respuesta de la trama es la correcta.
                        If MTU300_ComprobarRespuestaTrama(VectorTramasMTU300(iCont), TipoTrama) = True Then
                            IndicadorSuccess = True
                            Exit For
                        Else
                            ' A stop condition (unknown beacon, beacon timeout or busy beacon) has
                            ' already been reported and cleared by
                            ' MTU300_ComprobarCondicionesParaContinuar. Yes moves the deadline
                            ' forward by one more timeout and keeps waiting on the same attempt
                            ' without resending. No hides the progress bar and leaves without the
                            ' failure summary.
                            If MTU300_ComprobarCondicionesParaContinuar(VectorTramasMTU300(iCont)) = False Then
                                If MsgBox(mvarCadenasRecursos(1048), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                                    HoraPeticionDato = Now().AddMilliseconds(CDbl(TimeOutConexiones)).ToString("yyyy/MM/dd HH:mm:ss.fff")
                                Else
                                    MostrarBarraProgreso(False)
                                    Exit Sub
                                End If
                            End If
                        End If
                        'Miramos el timeout.
                        HoraActual = Now().ToString("yyyy/MM/dd HH:mm:ss.fff")
                        ' The two timestamps have the same format, so comparing them as text
                        ' works: ending "23.501" is greater than ending "23.500", and the first
                        ' poll past the deadline ends the attempt. Only the last attempt adds to
                        ' NumFallos. With 3 attempts, two timeouts followed by a reply give no
                        ' failure, while three timeouts give one.
                        If HoraActual > HoraPeticionDato And IndicadorSuccess = False Then
                            'Informamos del Timeout
                            frmMain.Logear("", " - Timeout superado a la espera de respuesta -", Color.Red)
                            'Salimos para poder pasar a la siguiente trama con el reintento incrementado.
                            IndicadorSuccess = True 'VISUAL BASIC 6: Utilizaba var vbSalir
                            'solo incrementamos el contador de fallos, si es el último reintento..
                            If iCont2 = NumReintentos - 1 Then
                                NumFallos = NumFallos + 1
                            End If
                        End If
                    End While
                    ' The one-second pause follows only attempts that end by timeout. A matched
                    ' reply or an abort leaves through Exit For before reaching it.
                    RetardoGPRS(1000) 'Introducimos 1 seg de retardo, no queremos saturar la baliza.
                Next
                ' When the abort flag is set, the failure summary below still runs with whatever
                ' failures were counted before the abort.
                If mvarAbortarProcesoActualBP = True Then Exit For
            Next
            ' One summary is shown after all frames, with the number of entries whose every
            ' attempt timed out; nothing is shown when that number is 0.
            If NumFallos > 0 Then
                MsgBox(mvarCadenasRecursos(1034) & vbCrLf & mvarCadenasRecursos(1035) & " " & NumFallos & vbCrLf & mvarCadenasRecursos(1036), MsgBoxStyle.Exclamation)
            End If
        Catch ex As Exception
            ' An exception ends the run, hides the progress bar and shows the error text; failures
            ' counted up to that point are not reported.
            MostrarBarraProgreso(False)
            MsgBox("614 Error: " & vbCrLf & Err.Description, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub
    ''' <summary>
    ''' Comprueba la respuesta de la trama GPRS.
    ''' </summary>
    ''' <param name="Trama">Trama GPRS a comprobar.</param>
    ''' <param name="TipoTrama"></param>
    ''' <returns>TRUE:La respuesta es la esperada.
    ''' FALSE: La respuesta no es la esperada y hay qué esperar.</returns>
    ''' <remarks></remarks>
    Private Function MTU300_ComprobarRespuestaTrama(ByVal Trama As String, ByVal TipoTrama As Integer) As Boolean
        ' Trama is the frame that was sent, not the reply: each case reads its reply from its own
        ' shared variable and, for most types, matches it with a field of the sent frame. When
        ' nothing is stored, or a case reaches its end without a Return, the function returns
        ' Visual Basic's default False and the caller keeps polling until its deadline. Any
        ' exception, such as a missing field, also returns False.
        Try
            'Miramos si la trama es una respuesta automática o no...
            'necesitamos separar por componentes la trama:
            If Trama.Length = 0 Then Return False
            'meteremos toda la trama en un vector...
            Trama = Trama.Replace(",,", ", ,")
            Trama = Trama.Replace(",,", ", ,")
            Dim vectorTrama() As String = Trama.Split(",")
            'Principal: Miramos según el tipo de trama enviada
            Select Case TipoTrama
                Case "05" 'COMANDOS
                    ' A command acknowledgement is judged by its field 2: "1" means success, and
                    ' "9" or any other value is a failure. Every branch clears the stored
                    ' acknowledgement, so each message appears once; after a failure the caller
                    ' keeps waiting for a new acknowledgement until its deadline.
                    If LastTramaACKtelemando.Length > 0 Then
                        Dim auxs() As String = LastTramaACKtelemando.Split(",")
                        If auxs(2) = "1" Then '1: Comando ejecutado con éxito.
                            LastTramaACKtelemando = ""
                            MsgBox(mvarCadenasRecursos(1049), MsgBoxStyle.Information)
                            Return True
                        ElseIf auxs(2) = "9" Then 'Password incorrecto.
                            LastTramaACKtelemando = ""
                            MsgBox(mvarCadenasRecursos(1050), MsgBoxStyle.Critical)
                            Return False
                        Else
                            LastTramaACKtelemando = ""
                            MsgBox(mvarCadenasRecursos(1051), MsgBoxStyle.Critical)
                            Return False
                        End If
                    End If
                Case "02" 'LECTURA PARAMETROS
                    ' Field 4 of the sent frame and field 4 of the stored reply are compared as
                    ' integers, so "007" and "7" match. On a mismatch the reply stays stored and
                    ' is compared again on every poll.
                    If LastTramaConfLecturaMTU300.Length = 0 Then Return False
                    'Primero: Miramos si el número de la Baliza
                    Dim frame_BalizaNumero1 As Integer = CInt(vectorTrama(4))
                    Dim frame_BalizaNumero2 As Integer = CInt(LastTramaConfLecturaMTU300.Split(",")(4))
                    'Si todo es correcto, continuamos, si no, reintentamos...
                    If frame_BalizaNumero1 = frame_BalizaNumero2 Then
                        frmMain.lblTextoProgreso.Text = mvarCadenasRecursos(1039)
                        'procesamos los parámetros
                        MTU300_ProcesarConfirmacionLectura(LastTramaConfLecturaMTU300)
                        LastTramaConfLecturaMTU300 = ""
                        Return True
                    Else
                        Return False
                    End If
                Case "82" 'LECTURA PARAMETROS VISIBLES
                    ' A visible-parameters reply is not matched against the sent frame: any stored
                    ' reply is accepted, processed and cleared.
                    If LastTramaParametrosVisiblesMTU300.Length = 0 Then Return False
                    'Procesamos los parámetros
                    ProcesarTramaParametrosVisibles_MTU300(LastTramaParametrosVisiblesMTU300)
                    LastTramaParametrosVisiblesMTU300 = ""
                    Return True
                Case "03" 'ESCRITURA PARAMETROS
                    If Trama.Length = 0 Then Return False
                    'Primero: miramos si el número de la Baliza
                    Dim frame_BalizaNumero1 As Integer = CInt(vectorTrama(4))
                    Dim frame_BalizaNumero2 As Integer
                    Dim auxVectorTramaRespuesta() As String
                    Dim cadtemp As String = ""

                    ' If no write confirmation is stored, Split yields a single element and
                    ' reading index 4 throws. The Catch turns that into False, so an empty store
                    ' simply means the caller keeps waiting.
                    cadtemp = LastTramaConfEscrituraMTU300
                    auxVectorTramaRespuesta = cadtemp.Split(",")
                    frame_BalizaNumero2 = CInt(auxVectorTramaRespuesta(4))
                    'Si el número de la baliza es el mismo, comprobamos el resultado
                    If frame_BalizaNumero1 = frame_BalizaNumero2 Then
                        'miramos el campo resultado (1=0K 9=Desbordamiento)
                        Dim tConfEscrituraOK As Integer
                        ' The result in field 6 must be 1. Any other value returns False without
                        ' clearing the confirmation, so the same refusal is read on every poll
                        ' until the deadline ends the attempt and the frame is sent again.
                        tConfEscrituraOK = CInt(auxVectorTramaRespuesta(6))
                        If tConfEscrituraOK = 1 Then
                            LastTramaConfEscrituraMTU300 = ""
                            Return True
                        Else
                            Return False
                        End If
                    Else
                        Return False
                    End If
                Case "81" 'AUTOPROGRAMACION
                    ' An autoprogramming reply is not matched against the sent frame; only field 4
                    ' of the stored reply is read.
                    If LastTramaConfAutoprogramacion.Length = 0 Then Return False
                    'primero, miramos si el checksum sale bien
                    Dim auxVectorTrama() As String = LastTramaConfAutoprogramacion.Split(",")
                    'Si sale bien, seguimos, si no, reintentamos.
                    If CInt(auxVectorTrama(4)) = 0 Then
                        ' Field 4 equal to 0 means accepted. Both branches clear the stored
                        ' reply, so an error is shown once per reply and the wait goes on.
                        MsgBox("Cambio a modo autoprogramación (Actualización firmware): OK (0)", MsgBoxStyle.Information, "Operación realizada con éxito")
                        LastTramaConfAutoprogramacion = ""
                        Return True
                    Else
                        MsgBox("Respuesta modo autoprogramación: Error de checksum(1)" & vbNewLine & "Reintentando...", MsgBoxStyle.Critical, "Error de actualización")
                        LastTramaConfAutoprogramacion = ""
                        Return False
                    End If
                Case "12" 'ESTADO BALIZA MEMORIA
                    ' Both an MTU300 and an MMB02 memory-status reply are accepted. When both are
                    ' stored, the MTU300 one is handled on this poll and the MMB02 one stays
                    ' stored for a later poll.
                    If TramaMTU300_RespuestaEstadoBalizaMemoria.Length = 0 And TramaMMB02_RespuestaEstadoBalizaMemoria.Length = 0 Then Return False
                    Dim tFrameNumBaliza1 As String = ""
                    Dim auxVectorTramaRespuesta() As String
                    'En el caso de que sea una respuesta de MTU300:
                    If TramaMTU300_RespuestaEstadoBalizaMemoria.Length > 0 Then
                        tFrameNumBaliza1 = TramaMTU300_RespuestaEstadoBalizaMemoria
                        auxVectorTramaRespuesta = Split(tFrameNumBaliza1, ",")
                        'lo primero que miramos es si la trama de respuesta es del numero de baliza correspondiente
                        If IsNumeric(auxVectorTramaRespuesta(3)) Then
                            ' CInt followed by CStr drops leading zeros so that numbers compare by
                            ' value: "007" and "7" both become "7". A non-numeric field is left as
                            ' it is and compared as text after Trim.
                            auxVectorTramaRespuesta(3) = CStr(CInt(auxVectorTramaRespuesta(3)))
                        End If
                        If IsNumeric(vectorTrama(3)) Then
                            vectorTrama(3) = CStr(CInt(vectorTrama(3)))
                        End If
                        ' The reply matches when field 2 (the name shown in the status tab) equals
                        ' the sent one, or when the normalised number in field 3 does. Either one
                        ' is enough.
                        If (auxVectorTramaRespuesta(2) = vectorTrama(2)) Or (auxVectorTramaRespuesta(3).Trim = vectorTrama(3).Trim) Then
                            frmMain.lblTextoProgreso.Text = mvarCadenasRecursos(1039)
                            MTU300_ProcesarEstadoBaliza(TramaMTU300_RespuestaEstadoBalizaMemoria)
                            TramaMTU300_RespuestaEstadoBalizaMemoria = ""
                            Return True
                        Else
                            Return False
                        End If
                    Else
                        'En el caso de que sea una respuesta de MMB02:
                        tFrameNumBaliza1 = TramaMMB02_RespuestaEstadoBalizaMemoria
                        ' Same matching as the MTU300 branch, but the reply is passed to
                        ' MMB02_ProcesarEstadoBaliza and the MMB02 store is the one cleared.
                        auxVectorTramaRespuesta = Split(tFrameNumBaliza1, ",")
                        'lo primero que miramos es si la trama de respuesta es del numero de baliza correspondiente
                        If IsNumeric(auxVectorTramaRespuesta(3)) Then
                            auxVectorTramaRespuesta(3) = CStr(CInt(auxVectorTramaRespuesta(3)))
                        End If
                        If IsNumeric(vectorTrama(3)) Then
                            vectorTrama(3) = CStr(CInt(vectorTrama(3)))
                        End If
                        If (auxVectorTramaRespuesta(2) = vectorTrama(2)) Or (auxVectorTramaRespuesta(3).Trim = vectorTrama(3).Trim) Then
                            frmMain.lblTextoProgreso.Text = mvarCadenasRecursos(1039)
                            MMB02_ProcesarEstadoBaliza(TramaMMB02_RespuestaEstadoBalizaMemoria)
                            TramaMMB02_RespuestaEstadoBalizaMemoria = ""
                            Return True
                        Else
                            Return False
                        End If
                    End If
                Case "01" 'ESTADO BALIZA MTU300
                    ' A live status reply is matched the same way as the memory one. It is then
                    ' both shown in the status tab and passed to RellenarGrid_EstadoBaliza before
                    ' it is cleared.
                    If TramaMTU300_RespuestaEstadoBaliza.Length = 0 Then Return False
                    Dim auxVectorTramaRespuesta() As String

                    'lo primero que miramos es si la trama de respuesta es del numero de baliza correspondiente
                    auxVectorTramaRespuesta = Split(TramaMTU300_RespuestaEstadoBaliza, ",")
                    If IsNumeric(auxVectorTramaRespuesta(3)) Then
                        auxVectorTramaRespuesta(3) = CStr(CInt(auxVectorTramaRespuesta(3)))
                    End If
                    If IsNumeric(vectorTrama(3)) Then
                        vectorTrama(3) = CStr(CInt(vectorTrama(3)))
                    End If
                    If (auxVectorTramaRespuesta(2) = vectorTrama(2)) Or (auxVectorTramaRespuesta(3).Trim = vectorTrama(3).Trim) Then
                        frmMain.lblTextoProgreso.Text = mvarCadenasRecursos(1039)
                        MTU300_ProcesarEstadoBaliza(TramaMTU300_RespuestaEstadoBaliza)
                        RellenarGrid_EstadoBaliza(TramaMTU300_RespuestaEstadoBaliza)
                        TramaMTU300_RespuestaEstadoBaliza = ""
                        Return True
                    Else
                        Return False
                    End If
                Case "16" 'BORRAR BALIZA DE LA RED
                    If LastTramaConfBorrarBalizaTRNS.Length = 0 Then Return False
                    'Si llega aquí es porque ha llegado una trama de respuesta a la realización del borrado
                    'de la baliza de la red. Ahora miramos si el borrado se ejecutó correctamente.
                    Dim vt() As String = LastTramaConfBorrarBalizaTRNS.Split(",")
                    ' Field 2 of the stored deletion reply holds the result, and 1 means success.
                    ' Both outcomes clear the reply, so a failure is reported once and the caller
                    ' then waits until its deadline.
                    Dim iResultado As Integer = CInt(vt(2))
                    If iResultado = 1 Then
                        MsgBox(mvarCadenasRecursos(1052), MsgBoxStyle.Information)
                        LastTramaConfBorrarBalizaTRNS = ""
                        Return True
                    Else
                        MsgBox(mvarCadenasRecursos(1053), MsgBoxStyle.Critical)
                        LastTramaConfBorrarBalizaTRNS = ""
                        Return False
                    End If
                Case "80" 'CAMBIO FRECUENCIA DE RED BALIZA
                    If LastTramaRespuestaCambioRedBaliza.Length = 0 Then Return False
                    Dim vt() As String = LastTramaRespuestaCambioRedBaliza.Split(",")
                    ' Field 3 holds the result and field 2 the beacon number. On success, every
                    ' status grid row whose colNum equals that number is removed.
                    Dim resultado As Integer = CInt(vt(3))
                    If resultado = 1 Then
                        MsgBox(mvarCadenasRecursos(1043) & vt(2), MsgBoxStyle.Information)
                        Dim s As String = vt(2)
                        ' Rows are visited from last to first so that RemoveAt never shifts a row
                        ' that has not been checked yet. Walking forward would skip the row after
                        ' each removal.
                        For i = frmMain.dgvEstado.Rows.Count - 1 To 0 Step -1
                            If frmMain.dgvEstado("colNum", i).Value = s Then
                                frmMain.dgvEstado.Rows.RemoveAt(i)
                            End If
                        Next
                        LastTramaRespuestaCambioRedBaliza = ""
                        Return True
                    Else
                        MsgBox(mvarCadenasRecursos(1044) & vt(2), MsgBoxStyle.Critical)
                        LastTramaRespuestaCambioRedBaliza = ""
                        Return False
                    End If
            End Select
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Rellena con los datos recibidos el módulo de estado de la baliza MTU300
    ''' </summary>
    ''' <param name="Trama"></param>
    ''' <remarks></remarks>
    Public Sub MTU300_ProcesarEstadoBaliza(ByVal Trama As String)
        ' Fields are read by position after Split on commas. Fields 2 and 3 identify the beacon, 4
        ' and 5 hold ddmmyy and hhmmss, and 6 is the result. Fields 7 to 10 are latitude and
        ' longitude with hemisphere letters, 11 to 13 satellites, GPS quality and distance, 14 and
        ' 15 flag strings, and 16 to 22 the measurements. A reply with fewer fields throws at the
        ' first missing index, and the tab is left partly filled.
        Try
            Dim sVectorTrama() As String = Trama.Split(",")
            ' The combo entry is "<field 2>  -  <field 3>" with two spaces on each side of the
            ' dash. Contains compares the whole text, so the same beacon is listed only once.
            Dim sVal As String = sVectorTrama(2) & "  -  " & sVectorTrama(3)
            'Si el combo de baliza no tiene dicho elemento, lo creamos:
            If Not frmMain.cmbEstadoRegistroBalizas.Items.Contains(sVal) Then
                frmMain.cmbEstadoRegistroBalizas.Items.Add(sVal)
            End If
            'VALOR DE LAS CAJAS DE TEXTO DE ESTADO.
            frmMain.txtEstadoNombre.Text = sVectorTrama(2)
            frmMain.txtEstadoNumero.Text = sVectorTrama(3)
            'Resultado de la lectura
            If CInt(sVectorTrama(6)) = 0 Then
                frmMain.txtEstadoResultado.ForeColor = Color.Green
                frmMain.txtEstadoResultado.Text = mvarCadenasRecursos(1054)
            Else
                frmMain.txtEstadoResultado.ForeColor = Color.Red
                frmMain.txtEstadoResultado.Text = mvarCadenasRecursos(1055)
            End If
            'Fecha del registro.
            frmMain.txtEstadoFecha.Text = MTU300_FormatearFechaEstado(sVectorTrama(4))
            'Hora del registro.
            frmMain.txtEstadoHora.Text = MTU300_FormatearHoraEstado(sVectorTrama(5))
            'Latitud - Longitud
            frmMain.txtEstadoLatitud.Text = MTU300_FormatearLatitudEstado(sVectorTrama(7), sVectorTrama(8))
            frmMain.txtEstadoLongitud.Text = MTU300_FormatearLongitudEstado(sVectorTrama(9), sVectorTrama(10))
            'Num Satelites - QGPS - Distancia a la baliza
            frmMain.txtEstadoNumSatelites.Text = sVectorTrama(11)
            frmMain.txtEstadoQGPS.Text = sVectorTrama(12)
            frmMain.txtEstadoDistancia.Text = sVectorTrama(13) & " m."
            '            -----------------------------------------
            '           | Bits_01 | Char_07 |   Valor(4 bits)   |
            '            -----------------------------------------
            'Key2 LED[bit3] 'Key2 LED[bit2] 'Salida Digital 1 LED[bit1] 'Salida Digital 2 LED[bit0]
            'Salida Digital 3 LED[bit7] 'Principal[bit6] 'Piloto[bit5] 'LED Destellador[bit4]
            'LED Salida Digital[bit3] 'LED HS[bit2] 'LED Ptt[bit1] 'LED Gps[bit0]
            If Mod_Funciones.CharAt(sVectorTrama(14), 0) = "1" Then
                frmMain.pboxEstado1.Image = frmMain.pboxIconoRojo.Image
            Else
                frmMain.pboxEstado1.Image = frmMain.pboxIconoVerde.Image
            End If
            If Mod_Funciones.CharAt(sVectorTrama(14), 1) = "1" Then
                frmMain.pboxEstado2.Image = frmMain.pboxIconoRojo.Image
            Else
                frmMain.pboxEstado2.Image = frmMain.pboxIconoVerde.Image
            End If
            If Mod_Funciones.CharAt(sVectorTrama(14), 2) = "1" Then
                frmMain.pboxEstado3.Image = frmMain.pboxIconoRojo.Image
            Else
                frmMain.pboxEstado3.Image = frmMain.pboxIconoVerde.Image
            End If
            If Mod_Funciones.CharAt(sVectorTrama(14), 3) = "1" Then
                frmMain.pboxEstado4.Image = frmMain.pboxIconoRojo.Image
            Else
                frmMain.pboxEstado4.Image = frmMain.pboxIconoVerde.Image
            End If
            If Mod_Funciones.CharAt(sVectorTrama(14), 4) = "1" Then
                frmMain.pboxEstado5.Image = frmMain.pboxIconoRojo.Image
            Else
                frmMain.pboxEstado5.Image = frmMain.pboxIconoVerde.Image
            End If
            If Mod_Funciones.CharAt(sVectorTrama(14), 5) = "1" Then
                frmMain.pboxEstado6.Image = frmMain.pboxIconoRojo.Image
            Else
                frmMain.pboxEstado6.Image = frmMain.pboxIconoVerde.Image
            End If
            If Mod_Funciones.CharAt(sVectorTrama(14), 6) = "1" Then
                frmMain.pboxEstado7.Image = frmMain.pboxIconoRojo.Image
            Else
                frmMain.pboxEstado7.Image = frmMain.pboxIconoVerde.Image
            End If
            If Mod_Funciones.CharAt(sVectorTrama(14), 7) = "1" Then
                frmMain.pboxEstado8.Image = frmMain.pboxIconoRojo.Image
            Else
                frmMain.pboxEstado8.Image = frmMain.pboxIconoVerde.Image
            End If
            If Mod_Funciones.CharAt(sVectorTrama(14), 8) = "1" Then
                frmMain.pboxEstado9.Image = frmMain.pboxIconoRojo.Image
            Else
                frmMain.pboxEstado9.Image = frmMain.pboxIconoVerde.Image
            End If
            If Mod_Funciones.CharAt(sVectorTrama(14), 9) = "1" Then
                frmMain.pboxEstado10.Image = frmMain.pboxIconoRojo.Image
            Else
                frmMain.pboxEstado10.Image = frmMain.pboxIconoVerde.Image
            End If
            If Mod_Funciones.CharAt(sVectorTrama(14), 10) = "1" Then
                frmMain.pboxEstado11.Image = frmMain.pboxIconoRojo.Image
            Else
                frmMain.pboxEstado11.Image = frmMain.pboxIconoVerde.Image
            End If
            If Mod_Funciones.CharAt(sVectorTrama(14), 11) = "1" Then
                frmMain.pboxEstado12.Image = frmMain.pboxIconoRojo.Image
            Else
                frmMain.pboxEstado12.Image = frmMain.pboxIconoVerde.Image
            End If
            If Mod_Funciones.CharAt(sVectorTrama(14), 12) = "1" Then
                frmMain.pboxEstado13.Image = frmMain.pboxIconoRojo.Image
            Else
                frmMain.pboxEstado13.Image = frmMain.pboxIconoVerde.Image
            End If

            'Comprobaciones del estado de la baliza (Bits_02 del ASCII_05)
            'Operior: '[bit7]Red1 '[bit6]Red2 '[bit5]'[bit4] '[bit3]Modo Baliza '[bit2]LED Correcto '[bit1]LED Nivel '[bit0]Tx
            If Mod_Funciones.CharAt(sVectorTrama(15), 0) = "1" Then
                frmMain.txtEstadoBaliza.Text = mvarCadenasRecursos(1056)
            Else
                frmMain.txtEstadoBaliza.Text = mvarCadenasRecursos(1057)
            End If

            'Comprobaciones de las salidas de la baliza (Bits_03 del ASCII_05)
            '[bit7]'[bit6]'[bit5]'[bit4] '[bit3]Relé 3 '[bit2]Relé 2 '[bit1]Relé 1 '[bit0]Relé Fns.
            If Mod_Funciones.CharAt(sVectorTrama(15), 1) = "0" Then
                frmMain.pboxEstadoSalida1.Image = frmMain.pboxIconoGris.Image
            Else
                frmMain.pboxEstadoSalida1.Image = frmMain.pboxIconoVerde.Image
            End If
            If Mod_Funciones.CharAt(sVectorTrama(15), 2) = "0" Then
                frmMain.pboxEstadoSalida2.Image = frmMain.pboxIconoGris.Image
            Else
                frmMain.pboxEstadoSalida2.Image = frmMain.pboxIconoVerde.Image
            End If
            If Mod_Funciones.CharAt(sVectorTrama(15), 3) = "0" Then
                frmMain.pboxEstadoSalida3.Image = frmMain.pboxIconoGris.Image
            Else
                frmMain.pboxEstadoSalida3.Image = frmMain.pboxIconoVerde.Image
            End If

            'Datos de la batería -Tensión - Corriente-Panel instantáneo-Panel acumulado - Temperatura -RPMs - RSI
            frmMain.txtEstadoTension.Text = sVectorTrama(16) & " V"
            frmMain.txtEstadoCorriente.Text = sVectorTrama(17) & " A"
            frmMain.txtEstadoPanelAcumulado.Text = sVectorTrama(18) & " A"
            frmMain.txtEstadoPanelInstantaneo.Text = sVectorTrama(19) & " A"
            ' The temperature goes through MTU300_FormatearTemperaturaEstado, which throws on
            ' non-numeric text; the Catch of this Sub handles that along with everything else.
            frmMain.txtEstadoTemp.Text = MTU300_FormatearTemperaturaEstado(sVectorTrama(20))

            frmMain.txtEstadoRevoluciones.Text = sVectorTrama(21) & " RPM"
            frmMain.txtEstadoRSI.Text = sVectorTrama(22)

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Fecha ddmmyy de una trama de estado, como se muestra en la pestaña de estado y en el resumen.
    ''' </summary>
    Public Function MTU300_FormatearFechaEstado(ByVal fecha As String) As String
        ' Only a 6-character text is split into pairs, so "123456" becomes "12-34-56". Any other
        ' length, an empty field included, is returned unchanged.
        If fecha.Length = 6 Then
            Return fecha.Substring(0, 2) & "-" & fecha.Substring(2, 2) & "-" & fecha.Substring(4)
        Else
            Return fecha
        End If
    End Function

    ''' <summary>
    ''' Hora hhmmss de una trama de estado, como se muestra en la pestaña de estado y en el resumen.
    ''' </summary>
    Public Function MTU300_FormatearHoraEstado(ByVal hora As String) As String
        ' Pairs the characters the same way with colons: "123456" becomes "12:34:56". Other
        ' lengths pass through unchanged.
        If hora.Length = 6 Then
            Return hora.Substring(0, 2) & ":" & hora.Substring(2, 2) & ":" & hora.Substring(4)
        Else
            Return hora
        End If
    End Function

    ''' <summary>
    ''' Puts the degree sign after the first two characters and appends the hemisphere letter, so
    ''' "4123.45" with "N" gives "41º23.45N". Text shorter than two characters makes Substring
    ''' throw; this function has no Try, so the caller's handler deals with it.
    ''' </summary>
    Public Function MTU300_FormatearLatitudEstado(ByVal latitud As String, ByVal hemisferio As String) As String
        Return latitud.Substring(0, 2) & "º" & latitud.Substring(2) & hemisferio
    End Function

    ''' <summary>
    ''' Longitud de una trama de estado: tres caracteres de grados, como en MTU300_FormatearLatitudEstado.
    ''' </summary>
    Public Function MTU300_FormatearLongitudEstado(ByVal longitud As String, ByVal hemisferio As String) As String
        ' Uses three degree digits, so "00212.34" with "W" gives "002º12.34W".
        Return longitud.Substring(0, 3) & "º" & longitud.Substring(3) & hemisferio
    End Function

    ''' <summary>
    ''' The temperature byte uses 128 as a sign offset, so 133 shows as " - 5 ºC". 128 itself and
    ''' anything below it show as positive. A non-numeric value makes CInt throw.
    ''' </summary>
    Public Function MTU300_FormatearTemperaturaEstado(ByVal temperatura As String) As String
        ' Values up to 128 are returned as received, leading zeros included, so "025" shows as
        ' "025 ºC", while 129 shows as " - 1 ºC".
        If CInt(temperatura) > 128 Then 'Número negativo
            Dim valor As Integer = 0
            valor = CInt(temperatura) - 128
            Return " - " & CStr(valor) & " ºC"
        Else
            Return temperatura & " ºC"
        End If
    End Function

    '******************************************************************************************************
    '******************************************************************************************************
    'PETICIONES GPRS.
    'La respuesta es automática (No pide confirmación)

    ''' <summary>
    ''' Pide el estado de una determinada baliza añadida en la red de balizas.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub MTU300_PeticionEstadoBaliza()
        ' Needs an open port, plus a name, a number or the direct-RS232 option; otherwise it only
        ' shows a message. With RS232 checked, the name and number are blanked before the request
        ' is built.
        Try
            'Hacemos la petición, mirando antes si el número de la baliza está informado.
            If PuertoConectado = True Then
                If (frmMain.txtEstadoNombre.TextLength > 0 Or frmMain.txtEstadoNumero.TextLength > 0) Or frmMain.chkMtu300EstadoConexion232.CheckState = CheckState.Checked Then
                    Dim nombre As String = frmMain.txtEstadoNombre.Text
                    Dim numero As String = frmMain.txtEstadoNumero.Text
                    If frmMain.chkMtu300EstadoConexion232.CheckState = CheckState.Checked Then
                        nombre = ""
                        numero = ""
                    End If
                    ' Borrar_Formulario clears the whole status tab, including the fields and
                    ' checkboxes that describe the request. Their values are therefore saved first
                    ' and restored straight after.
                    Dim checked232 As CheckState = frmMain.chkMtu300EstadoConexion232.CheckState
                    Dim checkACTUAUTO As CheckState = frmMain.chkEstadoActualizacionAutomatica.CheckState
                    Borrar_Formulario(frmMain.tabEstadoER)
                    frmMain.txtEstadoNombre.Text = nombre
                    frmMain.txtEstadoNumero.Text = numero
                    frmMain.chkMtu300EstadoConexion232.CheckState = checked232
                    frmMain.chkEstadoActualizacionAutomatica.CheckState = checkACTUAUTO

                    'Primero miramos que la baliza no ha sido modificada para que la peticion sea acorde con ésta.
                    Dim sVectorTramasParaEnviar(0) As String
                    ' The request has four comma-separated fields so that
                    ' MTU300_ComprobarRespuestaTrama can compare fields 2 and 3 with the reply.
                    ' Name "B1" and number "7" give "$MTUPC,01,B1,7".
                    sVectorTramasParaEnviar(0) = "$MTUPC,01," & frmMain.txtEstadoNombre.Text & "," & frmMain.txtEstadoNumero.Text
                    'Borramos la trama que antes se ha recibido de la baliza con el estado.
                    TramaMTU300_RespuestaEstadoBaliza = ""
                    'Se envía la petición, pasándole el ID de baliza que se va a consultar
                    frmMain.Logear("", " -- Petición de estado MTU300 en la baliza : " & nombre & " - " & numero, Color.Blue)
                    ' The wait is for type "01". The stored status reply was emptied just before,
                    ' so a reply stored before this request cannot end the wait.
                    MTU300_Enviar_VectorTramasYProcesarRespuesta(sVectorTramasParaEnviar, "01")
                Else
                    MsgBox(mvarCadenasRecursos(Idioma_Mensaje.MANTENIMIENTO_NO_ID), MsgBoxStyle.Information)
                End If
            Else
                MsgBox(mvarCadenasRecursos(Idioma_Mensaje.MANTENIMIENTO_NO_PUERTO), MsgBoxStyle.Information)
            End If
        Catch ex As Exception
            MsgBox("1204 Error: " & Err.Description, MsgBoxStyle.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Función que comprueba en cada iteración la necesidad de continuar envíando datos a la baliza, o si directamente hay que dejarlo ya
    ''' </summary>
    ''' <param name="trama"></param>
    ''' <returns>TRUE: El proceso continua con normalidad.
    ''' FALSE: El proceso no continua, se interrumpe debido a las condiciones recibidas vía GPRS</returns>
    ''' <remarks></remarks>
    Private Function MTU300_ComprobarCondicionesParaContinuar(ByVal trama As String) As Boolean
        ' Checks three stop conditions in a fixed order and reports only the first one that is
        ' set: unknown beacon, beacon timeout, then busy beacon. Each flag is cleared as it is
        ' reported, so the same condition is not shown twice. True is returned only when none is
        ' set.
        Try
            'Primero de todo: miramos si la baliza existe:
            If BalizaInexistente = True Then
                ' Once the unknown-beacon flag is cleared, a later poll with no new notice gets
                ' True and the wait continues.
                MsgBox(mvarCadenasRecursos(1058), MsgBoxStyle.Information)
                BalizaInexistente = False
                Return False
            End If

            'Miramos si hay un fallo por TimeOut (la baliza no responde)
            If FalloxTimeOut = True Then
                ' The beacon timeout flag is also cleared at the start of every send run, so only
                ' a timeout flagged during the current run is seen here.
                FalloxTimeOut = False
                MsgBox(mvarCadenasRecursos(1059), MsgBoxStyle.Critical)
                Return False
            End If
            'Miramos si la baliza está ocupada realizando alguna otra acción con el transceiver o con otro terminal
            If BalizaOcupada = True Then
                BalizaOcupada = False
                'cogemos los datos de la baliza ocupada
                BalizaOcupada = False
                ' The notice text is copied and cleared before parsing, so a malformed notice that
                ' throws is not parsed again on the next poll.
                Dim t_trama As String = LastTramaBalizaOcupada
                LastTramaBalizaOcupada = ""
                ' In a busy notice, fields 2 and 3 identify the beacon, field 4 is the busy option
                ' and field 5 the connection type. Option 5 also carries a device number in field
                ' 7 and an action in field 8. A notice with fewer fields throws, and the Catch
                ' reports it and returns False.
                Dim auxVector() As String = t_trama.Split(",")
                Dim tFrameEstado As String = auxVector(2)
                Dim tFrameNumero As String = auxVector(3)
                ' Assigning the text field to an Integer converts it implicitly, so a non-numeric
                ' option throws here.
                Dim tOpcion As Integer = auxVector(4)
                Dim tFrameTipoConexion As String = auxVector(5)
                ' An option other than 1, 2, 3 or 5 shows no message but still returns False, so
                ' the sender still asks whether to keep waiting.
                Select Case tOpcion
                    Case 1 'Baliza ocupada por paquete GPRS
                        MsgBox(tFrameEstado & "-" & tFrameNumero & " " & mvarCadenasRecursos(1061), MsgBoxStyle.Information, mvarCadenasRecursos(1060))
                    Case 2 'Baliza ocupada por Usuario de la red, Ethernet o por USB
                        MsgBox(tFrameEstado & "-" & tFrameNumero & " " & mvarCadenasRecursos(1062) & " " & tFrameTipoConexion, MsgBoxStyle.Information, mvarCadenasRecursos(1060))
                    Case 3 'Baliza ocupada por Usuario de la Red, RS233
                        MsgBox(tFrameEstado & "-" & tFrameNumero & " " & mvarCadenasRecursos(1063) & " " & tFrameTipoConexion, MsgBoxStyle.Information, mvarCadenasRecursos(1060))
                    Case 5
                        Dim tDispositivo As String = ""
                        Dim tAccion As String = ""
                        Dim tNumeroDispositivo As Integer = CInt(auxVector(7))
                        Dim tAccionDispositivo As Integer = CInt(auxVector(8))
                        ' Devices 0 to 4 each have their own name text, and only device 4 has
                        ' actions 2 and 3. An unlisted device or action leaves its part of the
                        ' message empty.
                        If tNumeroDispositivo = 0 Then
                            tDispositivo = mvarCadenasRecursos(182)
                            If tAccionDispositivo = 0 Then
                                tAccion = " " & mvarCadenasRecursos(474) & " "
                            End If
                            If tAccionDispositivo = 1 Then
                                tAccion = " " & mvarCadenasRecursos(419) & " "
                            End If
                        End If
                        If tNumeroDispositivo = 1 Then
                            tDispositivo = " " & mvarCadenasRecursos(820) & " "
                            If tAccionDispositivo = 0 Then
                                tAccion = " OFF "
                            End If
                            If tAccionDispositivo = 1 Then
                                tAccion = " ON "
                            End If
                        End If
                        If tNumeroDispositivo = 2 Then
                            tDispositivo = " Salida Digital 2 "
                            If tAccionDispositivo = 0 Then
                                tAccion = " OFF "
                            End If
                            If tAccionDispositivo = 1 Then
                                tAccion = " ON "
                            End If
                        End If
                        If tNumeroDispositivo = 3 Then
                            tDispositivo = " Salida Digital 3 "
                            If tAccionDispositivo = 0 Then
                                tAccion = " OFF "
                            End If
                            If tAccionDispositivo = 1 Then
                                tAccion = " ON "
                            End If
                        End If
                        If tNumeroDispositivo = 4 Then
                            tDispositivo = " Destellador "
                            If tAccionDispositivo = 0 Then
                                tAccion = " OFF "
                            End If
                            If tAccionDispositivo = 1 Then
                                tAccion = " ON "
                            End If
                            If tAccionDispositivo = 2 Then
                                tAccion = " " & mvarCadenasRecursos(285) & " "
                            End If
                            If tAccionDispositivo = 3 Then
                                tAccion = " " & mvarCadenasRecursos(464) & " "
                            End If
                        End If

                        MsgBox(tFrameEstado & "-" & tFrameNumero & " " & mvarCadenasRecursos(1064) & " '" & tDispositivo & "' " & mvarCadenasRecursos(1065) & " '" & tAccion & "'", MsgBoxStyle.Information, mvarCadenasRecursos(1060))
                End Select
                Return False
            End If
            Return True
        Catch ex As Exception
            MsgBox("1287 Error: " & Err.Description, MsgBoxStyle.Critical)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Elimina una baliza de la red de balizas
    ''' </summary>
    ''' <param name="NumBaliza">Número de la baliza a eliminar</param>
    ''' <remarks></remarks>
    Public Function EliminarBalizaRed(ByVal NumBaliza As String) As Boolean
        ' Validates the beacon number (numeric, 1 to 99), then sends the single frame
        ' "$MTUPC,16,<number>" and waits for the deletion reply; for "12" the frame is
        ' "$MTUPC,16,12". True only means the request run finished. The beacon's answer is
        ' reported by MTU300_ComprobarRespuestaTrama.
        Try
            If NumBaliza.Length > 0 Then
                If IsNumeric(NumBaliza) = False Then
                    MsgBox(mvarCadenasRecursos(1014) & " (1-99)", MsgBoxStyle.Critical, mvarCadenasRecursos(1013))
                    Return False
                End If
                ' The number is converted with CInt, so "5.4" rounds to 5 and passes, while "99.6"
                ' rounds to 100 and is refused.
                If CInt(NumBaliza) < 1 Or CInt(NumBaliza) > 99 Then
                    MsgBox(mvarCadenasRecursos(1014) & " (1-99)", MsgBoxStyle.Critical, mvarCadenasRecursos(1013))
                    Return False
                End If
                If CInt(NumBaliza) = 0 Then
                    MsgBox(mvarCadenasRecursos(1066), MsgBoxStyle.Critical, mvarCadenasRecursos(1013))
                    Return False
                End If
                MostrarBarraProgreso(True)
                Dim sVectorTramasParaEnviar(0) As String
                ' The number is sent exactly as typed, not as converted, so "05" goes out with its
                ' leading zero.
                sVectorTramasParaEnviar(0) = "$MTUPC,16," & NumBaliza
                ' The store is cleared before sending so that a deletion reply left over from an
                ' earlier request cannot end this wait.
                LastTramaConfBorrarBalizaTRNS = ""
                MTU300_Enviar_VectorTramasYProcesarRespuesta(sVectorTramasParaEnviar, "16")
                ' The sender leaves the progress bar shown after a normal finish, so it is hidden
                ' here.
                MostrarBarraProgreso(False)
                Return True
            Else
                MostrarBarraProgreso(False)
                ' An empty number only hides the progress bar and shows a message; nothing is
                ' sent.
                MsgBox(mvarCadenasRecursos(1067), MsgBoxStyle.Exclamation, "Error")
                Return False
            End If
        Catch ex As Exception
            MostrarBarraProgreso(False)
            MsgBox("1326 Error: " & ex.Message, MsgBoxStyle.Critical)
            Return False
        End Try
    End Function

    '*****************************************************************************************************
    'FUNCIONES PARA GRABAR Y LEER LAS CONFIGURACIONES:

    ''' <summary>
    ''' Función que lee un fichero de configuración en disco y muestra por pantalla
    ''' los parámetros obtenidos en dicho fichero.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub LeerFicheroIridium()
        ' Reads a .sbd file and rejects it unless it is at least 44 bytes long, starts with "PMT"
        ' and passes the XOR checksum. Only after all three checks is the form cleared and
        ' refilled.
        Try
            Dim tTempstring As String = ""
            With frmMain.OpenFileDialog1
                ' The file name is reset on every call. Cancelling the dialog shows a message and
                ' leaves the form untouched.
                .Filter = "Files (*.sbd)|*.sbd|All files (*.*)|*.*"
                .FileName = ""
                If .ShowDialog = Windows.Forms.DialogResult.OK Then
                    tTempstring = .FileName
                Else
                    MsgBox(mvarCadenasRecursos(1068), MsgBoxStyle.Information)
                    Exit Sub
                End If
            End With
            ' The whole file is read into buffer, sized from FileLen. An empty file gives an empty
            ' array, which the length check below rejects.
            Dim stream As IO.Stream = IO.File.OpenRead(tTempstring)
            Dim thefileSize As Long = FileLen(tTempstring)
            Dim b As New System.IO.BufferedStream(stream)
            Dim buffer(thefileSize - 1) As Byte 'Buffer para almacenar el contenido del fichero
            b.Read(buffer, 0, thefileSize)
            b.Close()
            ' 44 is the smallest file that holds the header (3), the flags (32), the device info
            ' (7), one data byte and the checksum byte.
            If buffer.Length < 44 Then
                MsgBox(mvarCadenasRecursos(1069), MsgBoxStyle.Information)
                Exit Sub
            End If
            Dim tConf() As Byte
            Dim tDatos() As Byte
            Dim tMissatgeChecksum As Integer
            'EXTRAEMOS LOS PARÁMETROS DEL FICHERO:
            '-CABECERA:
            '  -PMT
            '  -32 bytes (Conf + Número Serie + Fecha fabricación)
            '-TRAMA:
            '  -(255)Pattern matching (2)
            '-CHEQUEAMOS SUMA DE CONTROL
            tConf = ExtraerSubVector(buffer, 3, 32)
            ' The data block starts at byte 42 and leaves out the header, flags, device block and
            ' the final checksum: 3 + 32 + 7 + 1 = 43 bytes. A file made by EscribirFicheroIridium
            ' is 156 bytes long, which leaves 113 data bytes for addresses 0 to 112.
            tDatos = ExtraerSubVector(buffer, 42, thefileSize - 3 - 32 - 7 - 1)
            ' Only the first three bytes are decoded as ASCII. Anything other than "PMT" stops the
            ' read before the checksum is computed.
            Dim tTempString1 As String = System.Text.Encoding.ASCII.GetString(ExtraerSubVector(buffer, 0, 3))
            If Not tTempString1 = "PMT" Then
                MsgBox(mvarCadenasRecursos(1070), MsgBoxStyle.Information)
                Exit Sub
            End If
            ' The checksum starts at &HFF and XORs in every byte except the last, and the result
            ' must equal that last byte. After the three header bytes alone, the running value is
            ' &HB6.
            tMissatgeChecksum = buffer(thefileSize - 1) 'Se completa el array con el valor Checksum de la trama. A falta de compronarlo
            Dim tVector_tmp As Integer = &HFF
            Dim i As Integer
            For i = 0 To thefileSize - 2
                tVector_tmp = tVector_tmp Xor buffer(i)
            Next
            If tVector_tmp <> tMissatgeChecksum Then
                MsgBox(mvarCadenasRecursos(1071), MsgBoxStyle.Information)
                Exit Sub
            End If
            ' The form is cleared only after every check has passed, so a rejected file leaves the
            ' current values in place.
            Borrar_Formulario(Nothing)
            ' Bytes 35 to 41 of the file are the device info, addresses 249 to 255 of the beacon.
            Dim tIdentidad(255) As Byte
            ' tIdentidad has 256 bytes so that MTU300_MostrarValorParametro can index 249 to 255
            ' directly; the other bytes stay zero and are never read.
            Array.Copy(buffer, 35, tIdentidad, 249, 7)
            MTU300_MostrarValorParametro(249, tIdentidad)
            ' Data byte k of the file is address k. Each parameter is shown or hidden by its flag
            ' and, when programmed, its value is written; in address order, so a file shorter
            ' than the layout stops at the first programmed parameter it lacks.
            Dim tDireccion As Integer
            Dim tProgramado As Boolean
            For tDireccion = 0 To 112
                ' Visibility is set for every address, programmed or not, so loading a file also
                ' hides parameters that a previous file had left visible.
                tProgramado = MTU300_ParametroProgramado(tConf, tDireccion)
                MTU300_VisibilidadParametro(tDireccion, tProgramado)
                If tProgramado Then MTU300_MostrarValorParametro(tDireccion, tDatos)
            Next
        Catch ex As Exception
            MsgBox("2229 Error: " & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Indica si la dirección está marcada como programada en los 32 bytes de flags tConf (los del
    ''' .sbd o los de la trama 82). El flag de la dirección k está en el byte k \ 8, bit k Mod 8, que
    ''' en el texto de IntegerToBinaryString es la posición 7 - (k Mod 8): la dirección 0 es la
    ''' posición 7 del byte 0, y las 21 y 22 son las posiciones 2 y 1 del byte 2. El número de baliza
    ''' (21-22) cuenta como programado cuando lo está cualquiera de sus dos bytes. La visibilidad que
    ''' resulta es lo que EscribirFicheroIridium guarda después como flag de programado.
    ''' </summary>
    Public Function MTU300_ParametroProgramado(ByVal tConf() As Byte, ByVal direccion As Integer) As Boolean
        Dim tTempString As String = IntegerToBinaryString(tConf(direccion \ 8))
        ' Address 22 falls through to the general rule below. MTU300_VisibilidadParametro has no
        ' case for 22, so the merged answer for address 21 is the one that decides the beacon
        ' number.
        If direccion = 21 Then
            Return Not (CharAt(tTempString, 2) = "0" And CharAt(tTempString, 1) = "0")
        End If
        ' Worked cases: address 40 reads byte 5 (40 \ 8) at text position 7 (7 - 0), and address
        ' 13 reads byte 1 at position 2.
        Return CharAt(tTempString, 7 - (direccion Mod 8)) <> "0"
    End Function

    ''' <summary>
    ''' Muestra u oculta el parámetro MTU300 que empieza en la dirección dada, con sus etiquetas.
    ''' Es el código de visibilidad de LeerFicheroIridium, compartido con la trama 82 de parámetros
    ''' visibles y con HacerVisiblesParametros_MTU300. Una dirección que no es la primera de un
    ''' parámetro no cambia nada. Al ocultar, las activaciones externas, los tiempos de salida MTU200
    ''' y los dos valores de radio-modem por desincronización vacían además su texto, como hacía
    ''' el lector de .sbd.
    ''' </summary>
    Public Sub MTU300_VisibilidadParametro(ByVal direccion As Integer, ByVal programado As Boolean)
        ' A label shared by several addresses ends up with the visibility of the last address
        ' handled. In the .sbd loop, which runs in address order, lblUltimaIDConocida follows
        ' address 2 and lblDesvioHorario follows address 52.
        Select Case direccion
            '-MODO COMANDO
            Case 0 'ID de red
                ' Each case gives the field and its labels the same visibility, so the writer's
                ' Visible test on the field alone stands for the whole parameter.
                If Not programado Then
                    frmMain.txtIDred.Visible = False
                    frmMain.lblIDred.Visible = False
                Else
                    frmMain.txtIDred.Visible = True
                    frmMain.lblIDred.Visible = True
                End If
            ' lblUltimaIDConocida is also set by address 2. With address 1 programmed and address
            ' 2 not, the label ends hidden after the loop.
            Case 1 'Última ID L conocida
                If Not programado Then
                    frmMain.txtUltimaIDL.Visible = False
                    frmMain.lblUltimaIDConocida.Visible = False
                Else
                    frmMain.txtUltimaIDL.Visible = True
                    frmMain.lblUltimaIDConocida.Visible = True
                End If
            Case 2 'Última ID H conocida
                If Not programado Then
                    frmMain.txtUltimaIDH.Visible = False
                    frmMain.lblUltimaIDConocida.Visible = False
                Else
                    frmMain.txtUltimaIDH.Visible = True
                    frmMain.lblUltimaIDConocida.Visible = True
                End If
            Case 3 'Máximo minutos sin notificación
                If Not programado Then
                    frmMain.txtMinutMaxSinNot.Visible = False
                    frmMain.lblMinMaxSinNot.Visible = False
                    frmMain.lblMinMaxSinNotMinu.Visible = False
                Else
                    frmMain.txtMinutMaxSinNot.Visible = True
                    frmMain.lblMinMaxSinNot.Visible = True
                    frmMain.lblMinMaxSinNotMinu.Visible = True
                End If
            Case 5 'Longitud 1 superframe
                If Not programado Then
                    frmMain.txtLongSuperframe.Visible = False
                    frmMain.lblLongSuperframe.Visible = False
                Else
                    frmMain.txtLongSuperframe.Visible = True
                    frmMain.lblLongSuperframe.Visible = True
                End If
            ' The text box holds the whole ID. The form check requires 1 to 14 characters only
            ' while the box is visible.
            Case 6 'Longitud ID Baliza
                If Not programado Then
                    frmMain.txtIDBaliza.Visible = False
                    frmMain.lblIdBaliza.Visible = False
                Else
                    frmMain.txtIDBaliza.Visible = True
                    frmMain.lblIdBaliza.Visible = True
                End If
            ' The flag passed in for 21 already merges the two bytes of the beacon number, as
            ' MTU300_ParametroProgramado returns it.
            Case 21 'Número baliza
                If Not programado Then
                    frmMain.txtNumBaliza.Visible = False
                    frmMain.lblNumBaliza.Visible = False
                Else
                    frmMain.txtNumBaliza.Visible = True
                    frmMain.lblNumBaliza.Visible = True
                End If
            '-MODO CONFIGURACION
            Case 23 'Tensión baliza baja.
                If Not programado Then
                    frmMain.txtTensionBateriaBaja.Visible = False
                    frmMain.lblTensionBateriaBaja.Visible = False
                    frmMain.lblVTensionBateriaBaja.Visible = False
                Else
                    frmMain.txtTensionBateriaBaja.Visible = True
                    frmMain.lblVTensionBateriaBaja.Visible = True
                    frmMain.lblTensionBateriaBaja.Visible = True
                End If
            Case 25 'Máx corriente baliza
                If Not programado Then
                    frmMain.txtMaxCorrienteBaliza.Visible = False
                    frmMain.lblMaxCorrienteBaliza.Visible = False
                    frmMain.lblMtu300MaxACorrienteBaliza.Visible = False
                Else
                    frmMain.txtMaxCorrienteBaliza.Visible = True
                    frmMain.lblMaxCorrienteBaliza.Visible = True
                    frmMain.lblMtu300MaxACorrienteBaliza.Visible = True
                End If
            Case 27 'Corriente noche
                If Not programado Then
                    frmMain.txtCorrienteNoche.Visible = False
                    frmMain.lblCorrienteNoche.Visible = False
                    frmMain.lblACorrienteNoche.Visible = False
                Else
                    frmMain.txtCorrienteNoche.Visible = True
                    frmMain.lblCorrienteNoche.Visible = True
                    frmMain.lblACorrienteNoche.Visible = True
                End If
            Case 29 'Corriente detección noche
                If Not programado Then
                    frmMain.txtCorrienteDetecNoche.Visible = False
                    frmMain.lblCorrienteDetecNoche.Visible = False
                    frmMain.lblAcorrienteDectNoche.Visible = False
                Else
                    frmMain.txtCorrienteDetecNoche.Visible = True
                    frmMain.lblCorrienteDetecNoche.Visible = True
                    frmMain.lblAcorrienteDectNoche.Visible = True
                End If
            Case 31 'Tiempo detección día
                If Not programado Then
                    frmMain.txtTmpDeteccionDia.Visible = False
                    frmMain.lblTmpDeteccionDia.Visible = False
                    frmMain.lblsDeteccionDia.Visible = False
                Else
                    frmMain.txtTmpDeteccionDia.Visible = True
                    frmMain.lblTmpDeteccionDia.Visible = True
                    frmMain.lblsDeteccionDia.Visible = True
                End If
            Case 32 'Máxima temperatura
                If Not programado Then
                    frmMain.txtMaximaTemperatura.Visible = False
                    frmMain.lblMaximaTemperatura.Visible = False
                    frmMain.lblCTemperatura.Visible = False
                Else
                    frmMain.txtMaximaTemperatura.Visible = True
                    frmMain.lblMaximaTemperatura.Visible = True
                    frmMain.lblCTemperatura.Visible = True
                End If
            Case 33 'Horas reset radio
                If Not programado Then
                    frmMain.txtHorasResetRadio.Visible = False
                    frmMain.lblHorasResetRadio.Visible = False
                    frmMain.lblHorasResetRadioh.Visible = False
                Else
                    frmMain.txtHorasResetRadio.Visible = True
                    frmMain.lblHorasResetRadio.Visible = True
                    frmMain.lblHorasResetRadioh.Visible = True
                End If
            Case 34 'Funcionalidad 2º puerto
                If Not programado Then
                    frmMain.cboxFuncionalidad2puerto.Visible = False
                    frmMain.lblFuncionalidad2puerto.Visible = False
                Else
                    frmMain.cboxFuncionalidad2puerto.Visible = True
                    frmMain.lblFuncionalidad2puerto.Visible = True
                End If
            ' GPS mode has no label of its own, only the checkbox.
            Case 35 'Modo GPS
                If Not programado Then
                    frmMain.chkModGPS.Visible = False
                Else
                    frmMain.chkModGPS.Visible = True
                End If
            Case 36 'Tiempo on/off GPS.
                If Not programado Then
                    frmMain.txtTiempoOnGPS.Visible = False
                    frmMain.lblTiempoOnGPS.Visible = False
                    frmMain.lblminMaxonGPS.Visible = False
                Else
                    frmMain.txtTiempoOnGPS.Visible = True
                    frmMain.lblTiempoOnGPS.Visible = True
                    frmMain.lblminMaxonGPS.Visible = True
                End If
            Case 37 'Tiempo GPS off
                If Not programado Then
                    frmMain.txtTiempoGPSoff.Visible = False
                    frmMain.lblTiempoGPSoff.Visible = False
                    frmMain.lblminMaxoffGPS.Visible = False
                Else
                    frmMain.txtTiempoGPSoff.Visible = True
                    frmMain.lblTiempoGPSoff.Visible = True
                    frmMain.lblminMaxoffGPS.Visible = True
                End If
            Case 38 'Radio Borneo
                If Not programado Then
                    frmMain.txtRadioBorneo.Visible = False
                    frmMain.lblRadioBorneo.Visible = False
                Else
                    frmMain.txtRadioBorneo.Visible = True
                    frmMain.lblRadioBorneo.Visible = True
                End If
            Case 40 'Mínima calidad GPS
                If Not programado Then
                    frmMain.txtMinimaCalidadGPS.Visible = False
                    frmMain.lblMinimaCalidadGPS.Visible = False
                Else
                    frmMain.txtMinimaCalidadGPS.Visible = True
                    frmMain.lblMinimaCalidadGPS.Visible = True
                End If
            Case 41 'Mínimo número de satélites
                If Not programado Then
                    frmMain.txtMinSatelites.Visible = False
                    frmMain.lblMinSatelites.Visible = False
                Else
                    frmMain.txtMinSatelites.Visible = True
                    frmMain.lblMinSatelites.Visible = True
                End If
            Case 42 'Revoluciones por minuto
                If Not programado Then
                    frmMain.txtRPM.Visible = False
                    frmMain.lblRPM.Visible = False
                Else
                    frmMain.txtRPM.Visible = True
                    frmMain.lblRPM.Visible = True
                End If
            ' One flag covers all four initial link states, so their eight radio buttons appear or
            ' disappear together.
            Case 43 'Estado eslabón inicial
                If Not programado Then
                    frmMain.rbAbierto1.Visible = False
                    frmMain.rbCerrado1.Visible = False
                    frmMain.rbAbierto2.Visible = False
                    frmMain.rbCerrado2.Visible = False
                    frmMain.rbAbierto3.Visible = False
                    frmMain.rbCerrado3.Visible = False
                    frmMain.rbAbierto4.Visible = False
                    frmMain.rbCerrado4.Visible = False
                Else
                    frmMain.rbAbierto1.Visible = True
                    frmMain.rbCerrado1.Visible = True
                    frmMain.rbAbierto2.Visible = True
                    frmMain.rbCerrado2.Visible = True
                    frmMain.rbAbierto3.Visible = True
                    frmMain.rbCerrado3.Visible = True
                    frmMain.rbAbierto4.Visible = True
                    frmMain.rbCerrado4.Visible = True
                End If
            Case 44 'Password
                If Not programado Then
                    frmMain.txtPassword.Visible = False
                    frmMain.lblPassword.Visible = False
                Else
                    frmMain.txtPassword.Visible = True
                    frmMain.lblPassword.Visible = True
                End If
            Case 46 'Nivel potencia
                If Not programado Then
                    frmMain.cboxNivelPotencia.Visible = False
                    frmMain.lblNivelPotencia.Visible = False
                Else
                    frmMain.cboxNivelPotencia.Visible = True
                    frmMain.lblNivelPotencia.Visible = True
                End If
            Case 47 'Modo asociación
                If Not programado Then
                    frmMain.cboxModoAsociacion.Visible = False
                    frmMain.lblModoAsociacion.Visible = False
                Else
                    frmMain.cboxModoAsociacion.Visible = True
                    frmMain.lblModoAsociacion.Visible = True
                End If
            Case 48 'Criterio asociación
                If Not programado Then
                    frmMain.cboxCriterioAsociacion.Visible = False
                    frmMain.lblCriterioAsociacion.Visible = False
                Else
                    frmMain.cboxCriterioAsociacion.Visible = True
                    frmMain.lblCriterioAsociacion.Visible = True
                End If
            Case 49 'Modo bajo consumo y Desvío horario
                If Not programado Then
                    frmMain.cboxModoBajoConsumo.Visible = False
                    frmMain.lblModoBajoConsumo.Visible = False
                Else
                    frmMain.cboxModoBajoConsumo.Visible = True
                    frmMain.lblModoBajoConsumo.Visible = True
                End If
            ' Sign, hours and minutes each set the shared offset labels, and whichever of them is
            ' handled last decides whether the labels show.
            Case 50 'Signo desvió
                If Not programado Then
                    frmMain.cboxSignoDesvio.Visible = False
                    frmMain.lblDesvioHorario.Visible = False
                    frmMain.lblDesvioHorariopuntos.Visible = False
                Else
                    frmMain.cboxSignoDesvio.Visible = True
                    frmMain.lblDesvioHorario.Visible = True
                    frmMain.lblDesvioHorariopuntos.Visible = True
                End If
            Case 51 'Desvío Horas
                If Not programado Then
                    frmMain.txtDesvioHoras.Visible = False
                    frmMain.lblDesvioHorario.Visible = False
                    frmMain.lblDesvioHorariopuntos.Visible = False
                Else
                    frmMain.txtDesvioHoras.Visible = True
                    frmMain.lblDesvioHorario.Visible = True
                    frmMain.lblDesvioHorariopuntos.Visible = True
                End If
            Case 52 'Desvío minutos
                If Not programado Then
                    frmMain.txtDesvioMin.Visible = False
                    frmMain.lblDesvioHorario.Visible = False
                    frmMain.lblDesvioHorariopuntos.Visible = False
                Else
                    frmMain.txtDesvioMin.Visible = True
                    frmMain.lblDesvioHorario.Visible = True
                    frmMain.lblDesvioHorariopuntos.Visible = True
                End If
            Case 53 'Mes adelanto de hora
                If Not programado Then
                    frmMain.cmbMesAdelantoHora.Visible = False
                    frmMain.lblMesAdelantoHora.Visible = False
                Else
                    frmMain.cmbMesAdelantoHora.Visible = True
                    frmMain.lblMesAdelantoHora.Visible = True
                End If
            Case 54 'Mes atraso de hora
                If Not programado Then
                    frmMain.cmbMesAtrasoHora.Visible = False
                    frmMain.lblMesAtrasoHora.Visible = False
                Else
                    frmMain.cmbMesAtrasoHora.Visible = True
                    frmMain.lblMesAtrasoHora.Visible = True
                End If
            Case 55 'Ajuste corriente Baliza
                If Not programado Then
                    frmMain.txtAjusteCorrienteBaliza.Visible = False
                    frmMain.lblAjusteCorrienteBaliza.Visible = False
                Else
                    frmMain.txtAjusteCorrienteBaliza.Visible = True
                    frmMain.lblAjusteCorrienteBaliza.Visible = True
                End If
            Case 57 'Sincronismo
                If Not programado Then
                    frmMain.cboxSincronismo.Visible = False
                    frmMain.lblSincronismo.Visible = False
                Else
                    frmMain.cboxSincronismo.Visible = True
                    frmMain.lblSincronismo.Visible = True
                End If
            Case 58 'Offset sincronismo
                If Not programado Then
                    frmMain.txtOffsetSincronismo.Visible = False
                    frmMain.lblOffsetSincronismo.Visible = False
                    frmMain.lblSoffsetSincronismo.Visible = False
                Else
                    frmMain.txtOffsetSincronismo.Visible = True
                    frmMain.lblOffsetSincronismo.Visible = True
                    frmMain.lblSoffsetSincronismo.Visible = True
                End If
            Case 59 'Minutos interrogación
                If Not programado Then
                    frmMain.txtMinInterrogacion.Visible = False
                    frmMain.lblMinInterrogacion.Visible = False
                    frmMain.lblMinInterrogacionMin.Visible = False
                Else
                    frmMain.txtMinInterrogacion.Visible = True
                    frmMain.lblMinInterrogacion.Visible = True
                    frmMain.lblMinInterrogacionMin.Visible = True
                End If
            Case 60 'Baliza emergencia
                If Not programado Then
                    frmMain.cboxBalizaEmergencia.Visible = False
                    frmMain.lblBalizaEmergencia.Visible = False
                Else
                    frmMain.cboxBalizaEmergencia.Visible = True
                    frmMain.lblBalizaEmergencia.Visible = True
                End If
            Case 61 'Minutos Interrogación NC
                If Not programado Then
                    frmMain.txtMinutosInterrogacionMFSINCLOC.Visible = False
                    frmMain.lblMinutosInterrogacionMFSINCLOC.Visible = False
                    frmMain.lblminInterrogacionMFSINCLOC.Visible = False
                Else
                    frmMain.txtMinutosInterrogacionMFSINCLOC.Visible = True
                    frmMain.lblMinutosInterrogacionMFSINCLOC.Visible = True
                    frmMain.lblminInterrogacionMFSINCLOC.Visible = True
                End If
            Case 62 'Minutos Reset NC
                If Not programado Then
                    frmMain.txtMinutosResetMFSINCLOC.Visible = False
                    frmMain.lblMinutosResetMFSINCLOC.Visible = False
                    frmMain.lblminResetMFSINLOC.Visible = False
                Else
                    frmMain.txtMinutosResetMFSINCLOC.Visible = True
                    frmMain.lblMinutosResetMFSINCLOC.Visible = True
                    frmMain.lblminResetMFSINLOC.Visible = True
                End If
            Case 63 'Fondo escala
                If Not programado Then
                    frmMain.cboxFondoEscala.Visible = False
                    frmMain.lblFondoEscala.Visible = False
                Else
                    frmMain.cboxFondoEscala.Visible = True
                    frmMain.lblFondoEscala.Visible = True
                End If
            Case 64 'Funcionalidad Externa
                If Not programado Then
                    frmMain.cboxFuncionalidadExterna.Visible = False
                    frmMain.lblFuncionalidadExterna.Visible = False
                Else
                    frmMain.cboxFuncionalidadExterna.Visible = True
                    frmMain.lblFuncionalidadExterna.Visible = True
                End If
            ' Here each activation time follows its own flag. The writer, however, treats the four
            ' as one group and saves all four as programmed when any one of them is visible on its
            ' page.
            Case 65 'Tiempo activación Ext1
                If Not programado Then
                    frmMain.txtTmpActivacionExt1.Visible = False
                    frmMain.lblsegActivacionExt1.Visible = False
                    frmMain.lblTmpActivacionExt1.Visible = False
                    frmMain.txtTmpActivacionExt1.Text = ""
                Else
                    frmMain.txtTmpActivacionExt1.Visible = True
                    frmMain.lblsegActivacionExt1.Visible = True
                    frmMain.lblTmpActivacionExt1.Visible = True
                End If
            Case 67 'Tiempo activación Ext2
                If Not programado Then
                    frmMain.txtTmpActivacionExt2.Visible = False
                    frmMain.lblsegActivacionExt2.Visible = False
                    frmMain.lblTmpActivacionExt2.Visible = False
                    frmMain.txtTmpActivacionExt2.Text = ""
                Else
                    frmMain.txtTmpActivacionExt2.Visible = True
                    frmMain.lblsegActivacionExt2.Visible = True
                    frmMain.lblTmpActivacionExt2.Visible = True
                End If
            Case 69 'Tiempo activación Ext3
                If Not programado Then
                    frmMain.txtTmpActivacionExt3.Visible = False
                    frmMain.lblsegActivacionExt3.Visible = False
                    frmMain.lblTmpActivacionExt3.Visible = False
                    frmMain.txtTmpActivacionExt3.Text = ""
                Else
                    frmMain.txtTmpActivacionExt3.Visible = True
                    frmMain.lblsegActivacionExt3.Visible = True
                    frmMain.lblTmpActivacionExt3.Visible = True
                End If
            Case 71 'Tiempo activación Ext4
                If Not programado Then
                    frmMain.txtTmpActivacionExt4.Visible = False
                    frmMain.lblsegActivacionExt4.Visible = False
                    frmMain.lblTmpActivacionExt4.Visible = False
                    frmMain.txtTmpActivacionExt4.Text = ""
                Else
                    frmMain.txtTmpActivacionExt4.Visible = True
                    frmMain.lblsegActivacionExt4.Visible = True
                    frmMain.lblTmpActivacionExt4.Visible = True
                End If
            Case 73 'Máxima variación distancia
                If Not programado Then
                    frmMain.txtMaximaVariacionDistancia.Visible = False
                    frmMain.lblmMaximaVariacionDistancia.Visible = False
                    frmMain.lblMaximaVariacionDistancia.Visible = False
                Else
                    frmMain.txtMaximaVariacionDistancia.Visible = True
                    frmMain.lblmMaximaVariacionDistancia.Visible = True
                    frmMain.lblMaximaVariacionDistancia.Visible = True
                End If
            ' Address 75 stands for the whole MTU200 password block, a length byte plus characters
            ' up to address 89.
            Case 75 'Pasword para MTU200
                If Not programado Then
                    frmMain.txtPasswordMTU200.Visible = False
                    frmMain.lblPasswordMTU200.Visible = False
                Else
                    frmMain.txtPasswordMTU200.Visible = True
                    frmMain.lblPasswordMTU200.Visible = True
                End If
            '-MODO OPERIOR
            Case 90 'Reset sin registros
                If Not programado Then
                    frmMain.txtResetSinRegMTU200.Visible = False
                    frmMain.lblResetSinRegMTU200.Visible = False
                    frmMain.lblResetSinRegMTU200min.Visible = False
                Else
                    frmMain.txtResetSinRegMTU200.Visible = True
                    frmMain.lblResetSinRegMTU200.Visible = True
                    frmMain.lblResetSinRegMTU200min.Visible = True
                End If
            Case 91 'Timeout
                If Not programado Then
                    frmMain.txtTimeoutMTU200.Visible = False
                    frmMain.lblTimeoutMTU200.Visible = False
                    frmMain.lblTimeoutMTU200min.Visible = False
                Else
                    frmMain.txtTimeoutMTU200.Visible = True
                    frmMain.lblTimeoutMTU200.Visible = True
                    frmMain.lblTimeoutMTU200min.Visible = True
                End If
            Case 92 'Máx mensajes tiempo radio
                If Not programado Then
                    frmMain.txtMaxMensajesMTU200.Visible = False
                    frmMain.lblMaxMensajesMTU200.Visible = False
                Else
                    frmMain.txtMaxMensajesMTU200.Visible = True
                    frmMain.lblMaxMensajesMTU200.Visible = True
                End If
            Case 93 'Reset
                If Not programado Then
                    frmMain.txtResetMTU200.Visible = False
                    frmMain.lblResetMTU200.Visible = False
                    frmMain.lblResetMTU200ms.Visible = False
                Else
                    frmMain.txtResetMTU200.Visible = True
                    frmMain.lblResetMTU200.Visible = True
                    frmMain.lblResetMTU200ms.Visible = True
                End If
            ' One flag covers the start states of all three MTU200 outputs.
            Case 95 'Estado inicial de las salidas
                If Not programado Then
                    frmMain.rbnAbiertoMTU200Salida1.Visible = False
                    frmMain.rbnCerradoMTU200Salida1.Visible = False
                    frmMain.rbnAbiertoMTU200Salida2.Visible = False
                    frmMain.rbnCerradoMTU200Salida2.Visible = False
                    frmMain.rbnAbiertoMTU200Salida3.Visible = False
                    frmMain.rbnCerradoMTU200Salida3.Visible = False
                Else
                    frmMain.rbnAbiertoMTU200Salida1.Visible = True
                    frmMain.rbnCerradoMTU200Salida1.Visible = True
                    frmMain.rbnAbiertoMTU200Salida2.Visible = True
                    frmMain.rbnCerradoMTU200Salida2.Visible = True
                    frmMain.rbnAbiertoMTU200Salida3.Visible = True
                    frmMain.rbnCerradoMTU200Salida3.Visible = True
                End If
            Case 96 'Activación tª salida 1
                If Not programado Then
                    frmMain.txtMTU200TmpSalida1.Text = ""
                    frmMain.txtMTU200TmpSalida1.Visible = False
                    frmMain.lblMTU200TmpSalida1.Visible = False
                    frmMain.lblMTU200TmpSalida1seg.Visible = False
                Else
                    frmMain.txtMTU200TmpSalida1.Visible = True
                    frmMain.lblMTU200TmpSalida1.Visible = True
                    frmMain.lblMTU200TmpSalida1seg.Visible = True
                End If
            Case 98 'Activación tª salida 2
                If Not programado Then
                    frmMain.txtMTU200TmpSalida2.Text = ""
                    frmMain.txtMTU200TmpSalida2.Visible = False
                    frmMain.lblMTU200TmpSalida2.Visible = False
                    frmMain.lblMTU200TmpSalida2seg.Visible = False
                Else
                    frmMain.txtMTU200TmpSalida2.Visible = True
                    frmMain.lblMTU200TmpSalida2.Visible = True
                    frmMain.lblMTU200TmpSalida2seg.Visible = True
                End If
            Case 100 'Activación tª salida 3
                If Not programado Then
                    frmMain.txtMTU200TmpSalida3.Visible = False
                    frmMain.lblMTU200TmpSalida3.Visible = False
                    frmMain.lblMTU200TmpSalida3seg.Visible = False
                    frmMain.txtMTU200TmpSalida3.Text = ""
                Else
                    frmMain.txtMTU200TmpSalida3.Visible = True
                    frmMain.lblMTU200TmpSalida3.Visible = True
                    frmMain.lblMTU200TmpSalida3seg.Visible = True
                End If
            Case 102 'Tiempo radio"modem" activo por desincronización
                If Not programado Then
                    frmMain.lblTmpRadioModemActivoDesincronización.Visible = False
                    frmMain.lblTmpRadioModemActivoDesincronizaciónMin.Visible = False
                    frmMain.txtTmpRadioModemActivoDesincronización.Visible = False
                    frmMain.txtTmpRadioModemActivoDesincronización.Text = ""
                Else
                    frmMain.lblTmpRadioModemActivoDesincronización.Visible = True
                    frmMain.lblTmpRadioModemActivoDesincronizaciónMin.Visible = True
                    frmMain.txtTmpRadioModemActivoDesincronización.Visible = True
                End If
            Case 103 'Porcentaje radio-modem activo desincronización
                If Not programado Then
                    frmMain.txtPorcentajeRadioModenActivoDesincr.Visible = False
                    frmMain.lblPorcentajeRadioModenActivoDesincrMin.Visible = False
                    frmMain.txtPorcentajeRadioModenActivoDesincr.Text = ""
                Else
                    frmMain.txtPorcentajeRadioModenActivoDesincr.Visible = True
                    frmMain.lblPorcentajeRadioModenActivoDesincrMin.Visible = True
                End If
            Case 104 'Potencia radiocraft
                If Not programado Then
                    frmMain.cboxPotenciaRadiocraft.Visible = False
                    frmMain.lblPotenciaRadiocraft.Visible = False
                Else
                    frmMain.cboxPotenciaRadiocraft.Visible = True
                    frmMain.lblPotenciaRadiocraft.Visible = True
                End If
            Case 105 'Segundos radiocraft ON
                If Not programado Then
                    frmMain.txtSegundosRadiocraftON.Visible = False
                    frmMain.lblSegundosRadiocraftON.Visible = False
                    frmMain.lblSegundosRadiocraftONseg.Visible = False
                Else
                    frmMain.txtSegundosRadiocraftON.Visible = True
                    frmMain.lblSegundosRadiocraftON.Visible = True
                    frmMain.lblSegundosRadiocraftONseg.Visible = True
                End If
            Case 106 'Segundos radiocraft OFF
                If Not programado Then
                    frmMain.txtSegundosRadiocraftOFF.Visible = False
                    frmMain.lblSegundosRadiocraftOFF.Visible = False
                    frmMain.lblSegundosRadiocraftOFFseg.Visible = False
                Else
                    frmMain.txtSegundosRadiocraftOFF.Visible = True
                    frmMain.lblSegundosRadiocraftOFF.Visible = True
                    frmMain.lblSegundosRadiocraftOFFseg.Visible = True
                End If
            Case 107 'Tiempo Iridium On
                If Not programado Then
                    frmMain.txtTiempoIridiumOn.Visible = False
                    frmMain.lblTiempoIridiumOn.Visible = False
                    frmMain.lblTiempoIridiumOnMin.Visible = False
                Else
                    frmMain.txtTiempoIridiumOn.Visible = True
                    frmMain.lblTiempoIridiumOn.Visible = True
                    frmMain.lblTiempoIridiumOnMin.Visible = True
                End If
            Case 108 'Tiempo Iridium Off
                If Not programado Then
                    frmMain.txtTiempoIridiumOff.Visible = False
                    frmMain.lblTiempoIridiumOff.Visible = False
                    frmMain.lblTiempoIridiumOffMin.Visible = False
                Else
                    frmMain.txtTiempoIridiumOff.Visible = True
                    frmMain.lblTiempoIridiumOff.Visible = True
                    frmMain.lblTiempoIridiumOffMin.Visible = True
                End If
            Case 109 'Tipo dispositivo
                If Not programado Then
                    frmMain.cmbTipoDispositivoRadiocraft.Visible = False
                    frmMain.lblTipoDispositivoRadiocraft.Visible = False
                Else
                    frmMain.cmbTipoDispositivoRadiocraft.Visible = True
                    frmMain.lblTipoDispositivoRadiocraft.Visible = True
                End If
            ' One flag covers all four external type combos, whose choices are packed as bits at
            ' address 110.
            Case 110 'Tipo externa
                If Not programado Then
                    frmMain.cmbTipoExterna1.Visible = False
                    frmMain.cmbTipoExterna2.Visible = False
                    frmMain.cmbTipoExterna3.Visible = False
                    frmMain.cmbTipoExterna4.Visible = False
                Else
                    frmMain.cmbTipoExterna1.Visible = True
                    frmMain.cmbTipoExterna2.Visible = True
                    frmMain.cmbTipoExterna3.Visible = True
                    frmMain.cmbTipoExterna4.Visible = True
                End If
            Case 111 'Frecuencia de Radiocraft
                If Not programado Then
                    frmMain.cmbFrecuenciaRadiocraft.Visible = False
                    frmMain.lblFrecuenciaRadiocraft.Visible = False
                Else
                    frmMain.cmbFrecuenciaRadiocraft.Visible = True
                    frmMain.lblFrecuenciaRadiocraft.Visible = True
                End If
            ' 112 is the last address of the layout; any larger address falls through the Select
            ' without changing anything.
            Case 112 'Tipo SBD
                If Not programado Then
                    frmMain.lblTipoSBD.Visible = False
                    frmMain.cmbTipoSBD.Visible = False
                Else
                    frmMain.cmbTipoSBD.Visible = True
                    frmMain.lblTipoSBD.Visible = True
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Escribe en el formulario el valor del parámetro MTU300 que empieza en la dirección dada.
    ''' tDatos está indexado por dirección: tDatos(k) es el byte de la dirección k (para el .sbd,
    ''' el bloque de datos desde el byte 42 del fichero). Es la decodificación de LeerFicheroIridium,
    ''' compartida con MTU300_ProcesarConfirmacionLectura. Una dirección que no es la primera de un
    ''' parámetro no cambia nada. No captura excepciones: un índice fuera del vector o de un combo
    ''' llega al llamador, que decide si para (lector de .sbd) o sigue con el resto (lectura).
    ''' </summary>
    Public Sub MTU300_MostrarValorParametro(ByVal direccion As Integer, ByVal tDatos() As Byte)
        ' Two-byte values are big-endian: the byte at the address is multiplied by 256 and the
        ' next byte is added, so bytes 1 and 44 give 300. Text boxes receive the numbers through
        ' implicit conversion to decimal text. Combo boxes get the raw byte as their
        ' SelectedIndex.
        Dim tentero As Integer
        Dim tent2 As Integer
        Dim tTemp As String = ""
        Select Case direccion
            Case 249 'Información del dispositivo: bytes 249 a 255 (el .sbd los lleva en 35 a 41)
                ' These codes must match the table in EscribirFicheroIridium. An unlisted code leaves
                ' the text as it was.
                If tDatos(249) = 0 Then
                    frmMain.txtTipoDispositivo.Text = "MTU300"
                ElseIf tDatos(249) = 1 Then
                    frmMain.txtTipoDispositivo.Text = "MFUHF"
                ElseIf tDatos(249) = 2 Then
                    frmMain.txtTipoDispositivo.Text = "MMB02"
                ElseIf tDatos(249) = 3 Then
                    frmMain.txtTipoDispositivo.Text = "MTU300-MF12"
                ElseIf tDatos(249) = 4 Then
                    frmMain.txtTipoDispositivo.Text = "MFVHF"
                ElseIf tDatos(249) = 5 Then
                    frmMain.txtTipoDispositivo.Text = "MTU200F"
                ElseIf tDatos(249) = 6 Then
                    frmMain.txtTipoDispositivo.Text = "MTU100"
                ElseIf tDatos(249) = 7 Then
                    frmMain.txtTipoDispositivo.Text = "MTU310"
                ElseIf tDatos(249) = 8 Then
                    frmMain.txtTipoDispositivo.Text = "MFSAT"
                End If
                ' The device info and firmware bytes are shown as plain numbers. The serial number
                ' spans bytes 252 and 253, so bytes 4 and 210 give 1234.
                frmMain.txtInfoDispositivo.Text = tDatos(250)
                frmMain.txtInfoFirmware.Text = tDatos(251)
                tentero = tDatos(252)
                tent2 = tDatos(253)
                frmMain.txtInfoNumSerie.Text = CStr(tentero * 256 + tent2)
                ' Str puts a space before a non-negative number, so bytes 5 and 7 show as " 5 -
                ' 7". EscribirFicheroIridium splits that text on " - " to get the two bytes back.
                frmMain.txtInfoFechaFabricacion.Text = Str(tDatos(254)) & " - " & Str(tDatos(255))
            Case 0 'ID de red
                frmMain.txtIDred.Text = tDatos(0)
            Case 1 'Última ID L conocida
                frmMain.txtUltimaIDL.Text = tDatos(1)
            Case 2 'Última ID H conocida
                frmMain.txtUltimaIDH.Text = tDatos(2)
            Case 3 'Máximo minutos sin notificación
                ' tentero and tent2 are Integers, so the CStr results are converted back to
                ' numbers before the multiplication.
                tentero = CStr(tDatos(3))
                tent2 = CStr(tDatos(4))
                frmMain.txtMinutMaxSinNot.Text = CStr(tentero * 256 + tent2)
            Case 5 'Longitud 1 superframe
                frmMain.txtLongSuperframe.Text = tDatos(5)
            Case 6 'Longitud ID Baliza
                Dim longitud As Integer = CStr(tDatos(6))
                ' The length byte at 6 says how many characters to take from address 7 onward; a 3
                ' at address 6 reads addresses 7, 8 and 9 as ASCII.
                frmMain.txtIDBaliza.Text = System.Text.Encoding.ASCII.GetString(ExtraerSubVector(tDatos, 7, longitud))
            Case 21 'Número baliza
                ' A Byte times the Integer 256 is computed as an Integer, so bytes 3 and 232 give
                ' 1000 without overflow.
                frmMain.txtNumBaliza.Text = CStr(tDatos(21) * 256 + tDatos(22))
            Case 23 'Tensión baliza baja.
                tentero = tDatos(23)
                tent2 = tDatos(24)
                ' The two-byte value holds hundredths, so 1234 shows as "12.34". Short values get
                ' three leading zeros and are cut to their last four digits: 5 becomes "0005" and
                ' then "00.05", and 123 becomes "0123" and then "01.23".
                Dim cast As String = CStr(tentero * 256 + tent2)
                'Formateamos el String
                If cast.Length <= 3 Then cast = "000" & cast
                cast = cast.Substring(cast.Length - 4)
                cast = cast.Substring(0, cast.Length - 2) & "." & cast.Substring(cast.Length - 2)
                frmMain.txtTensionBateriaBaja.Text = cast
            Case 25 'Máx corriente baliza
                tentero = tDatos(25)
                tent2 = tDatos(26)
                ' Uses the same hundredths formatting as the low-battery voltage.
                Dim cast As String = CStr(tentero * 256 + tent2)
                'Formateamos el String
                If cast.Length <= 3 Then cast = "000" & cast
                cast = cast.Substring(cast.Length - 4)
                cast = cast.Substring(0, cast.Length - 2) & "." & cast.Substring(cast.Length - 2)
                frmMain.txtMaxCorrienteBaliza.Text = cast
            Case 27 'Corriente noche
                tentero = tDatos(27)
                tent2 = tDatos(28)
                Dim cast As String = CStr(tentero * 256 + tent2)
                'Formateamos el String
                If cast.Length <= 3 Then cast = "000" & cast
                cast = cast.Substring(cast.Length - 4)
                cast = cast.Substring(0, cast.Length - 2) & "." & cast.Substring(cast.Length - 2)
                frmMain.txtCorrienteNoche.Text = cast
            Case 29 'Corriente detección noche
                tentero = tDatos(29)
                tent2 = tDatos(30)
                Dim cast As String = CStr(tentero * 256 + tent2)
                'Formateamos el String
                If cast.Length <= 3 Then cast = "000" & cast
                cast = cast.Substring(cast.Length - 4)
                cast = cast.Substring(0, cast.Length - 2) & "." & cast.Substring(cast.Length - 2)
                frmMain.txtCorrienteDetecNoche.Text = cast
            Case 31 'Tiempo detección día
                frmMain.txtTmpDeteccionDia.Text = tDatos(31)
            Case 32 'Máxima temperatura
                frmMain.txtMaximaTemperatura.Text = CStr(tDatos(32))
            Case 33 'Horas reset radio
                frmMain.txtHorasResetRadio.Text = CStr(tDatos(33))
            Case 34 'Funcionalidad 2º puerto
                ' The byte is assigned as SelectedIndex, so it must be a valid position in the
                ' combo's item list.
                frmMain.cboxFuncionalidad2puerto.SelectedIndex = tDatos(34)
                ' After the second-port mode is selected, the form is told to enable the controls
                ' that depend on it, using the same byte.
                frmMain.HabilitarControlesSegunMTU_Conf2Puerto(tDatos(34))
            Case 35 'Modo GPS
                ' Only a byte of 1 checks the GPS mode box; any other byte clears it.
                If tDatos(35) = 1 Then
                    frmMain.chkModGPS.Checked = True
                Else
                    frmMain.chkModGPS.Checked = False
                End If
            Case 36 'Tiempo on/off GPS.
                frmMain.txtTiempoOnGPS.Text = tDatos(36)
            Case 37 'Tiempo GPS off
                frmMain.txtTiempoGPSoff.Text = tDatos(37)
            Case 38 'Radio Borneo
                tentero = tDatos(38)
                tent2 = tDatos(39)
                frmMain.txtRadioBorneo.Text = CStr(tentero * 256 + tent2)
            Case 40 'Mínima calidad GPS
                tTemp = ""
                ' The byte holds tenths, so 45 shows as "4.5". A single digit first gets a leading
                ' zero, so 7 shows as "0.7".
                Dim tValor As Integer = tDatos(40)
                tTemp = CStr(tValor)
                If tTemp.Length = 1 Then
                    tTemp = "0" & tTemp
                End If
                tTemp = tTemp.Substring(0, tTemp.Length - 1) & "." & tTemp.Substring(tTemp.Length - 1)
                frmMain.txtMinimaCalidadGPS.Text = tTemp
            Case 41 'Mínimo número de satélites
                frmMain.txtMinSatelites.Text = tDatos(41)
            Case 42 'Revoluciones por minuto
                ' Also tenths, but text shorter than three digits gets three leading zeros: 200
                ' shows as "20.0", 25 as "0002.5" and 5 as "000.5".
                tTemp = CStr(tDatos(42))
                If tTemp.Length < 3 Then
                    tTemp = "000" & tTemp
                End If
                tTemp = tTemp.Substring(0, tTemp.Length - 1) & "." & tTemp.Substring(tTemp.Length - 1)
                frmMain.txtRPM.Text = tTemp
            Case 43 'Estado eslabón inicial
                Dim t_Estado As Integer = tDatos(43)
                ' The binary text is padded to eight characters, and its last character is bit 0.
                ' Bit 0 is link 1 and bit 3 is link 4, with "0" meaning open.
                Dim tCadena As String = IntegerToBinaryString(t_Estado)
                tCadena = "00000000" & tCadena
                tCadena = tCadena.Substring(tCadena.Length - 8)
                If CharAt(tCadena, 7) = "0" Then
                    frmMain.rbAbierto1.Checked = True
                    frmMain.rbCerrado1.Checked = False
                Else
                    frmMain.rbAbierto1.Checked = False
                    frmMain.rbCerrado1.Checked = True
                End If
                If CharAt(tCadena, 6) = "0" Then
                    frmMain.rbAbierto2.Checked = True
                    frmMain.rbCerrado2.Checked = False
                Else
                    frmMain.rbAbierto2.Checked = False
                    frmMain.rbCerrado2.Checked = True
                End If
                If CharAt(tCadena, 5) = "0" Then
                    frmMain.rbAbierto3.Checked = True
                    frmMain.rbCerrado3.Checked = False
                Else
                    frmMain.rbAbierto3.Checked = False
                    frmMain.rbCerrado3.Checked = True
                End If
                If CharAt(tCadena, 4) = "0" Then
                    frmMain.rbAbierto4.Checked = True
                    frmMain.rbCerrado4.Checked = False
                Else
                    frmMain.rbAbierto4.Checked = False
                    frmMain.rbCerrado4.Checked = True
                End If

            Case 44 'Password
                tentero = tDatos(44)
                tent2 = tDatos(45)
                frmMain.txtPassword.Text = CStr(tentero * 256 + tent2)
            Case 46 'Nivel potencia
                frmMain.cboxNivelPotencia.SelectedIndex = tDatos(46)
            Case 47 'Modo asociación
                frmMain.cboxModoAsociacion.SelectedIndex = tDatos(47)
            Case 48 'Criterio asociación
                frmMain.cboxCriterioAsociacion.SelectedIndex = tDatos(48)
            Case 49 'Modo bajo consumo y Desvío horario
                frmMain.cboxModoBajoConsumo.SelectedIndex = tDatos(49)
            Case 50 'Signo desvió
                frmMain.cboxSignoDesvio.SelectedIndex = tDatos(50)
            Case 51 'Desvío Horas
                ' The offset hours and minutes are shown as their raw bytes.
                frmMain.txtDesvioHoras.Text = tDatos(51)
            Case 52 'Desvío minutos
                frmMain.txtDesvioMin.Text = tDatos(52)
            Case 53 'Mes adelanto de hora
                frmMain.cmbMesAdelantoHora.SelectedIndex = tDatos(53)
            Case 54 'Mes atraso de hora
                frmMain.cmbMesAtrasoHora.SelectedIndex = tDatos(54)
            Case 55 'Ajuste corriente Baliza
                tentero = tDatos(55)
                tent2 = tDatos(56)
                frmMain.txtAjusteCorrienteBaliza.Text = CStr(tentero * 256 + tent2)
            Case 57 'Sincronismo
                frmMain.cboxSincronismo.SelectedIndex = tDatos(57)
            Case 58 'Offset sincronismo
                frmMain.txtOffsetSincronismo.Text = tDatos(58)
            Case 59 'Minutos interrogación
                frmMain.txtMinInterrogacion.Text = tDatos(59)
            Case 60 'Baliza emergencia
                frmMain.cboxBalizaEmergencia.SelectedIndex = tDatos(60)
            Case 61 'Minutos Interrogación NC
                frmMain.txtMinutosInterrogacionMFSINCLOC.Text = tDatos(61)
            Case 62 'Minutos Reset NC
                frmMain.txtMinutosResetMFSINCLOC.Text = tDatos(62)
            Case 63 'Fondo escala
                frmMain.cboxFondoEscala.SelectedIndex = tDatos(63)
            Case 64 'Funcionalidad Externa
                frmMain.cboxFuncionalidadExterna.SelectedIndex = tDatos(64)
            Case 65 'Tiempo activación Ext1
                tentero = tDatos(65)
                tent2 = tDatos(66)
                ' The two bytes are joined and passed to ConvertirEnteroDecimal with 3 and 1, the
                ' counterpart of ConvertirDecimalEntero with the same arguments in the writer.
                frmMain.txtTmpActivacionExt1.Text = ConvertirEnteroDecimal(tentero * 256 + tent2, 3, 1)
            Case 67 'Tiempo activación Ext2
                tentero = tDatos(67)
                tent2 = tDatos(68)
                frmMain.txtTmpActivacionExt2.Text = ConvertirEnteroDecimal(tentero * 256 + tent2, 3, 1)
            Case 69 'Tiempo activación Ext3
                tentero = tDatos(69)
                tent2 = tDatos(70)
                frmMain.txtTmpActivacionExt3.Text = ConvertirEnteroDecimal(tentero * 256 + tent2, 3, 1)
            Case 71 'Tiempo activación Ext4
                tentero = tDatos(71)
                tent2 = tDatos(72)
                frmMain.txtTmpActivacionExt4.Text = ConvertirEnteroDecimal(tentero * 256 + tent2, 3, 1)
            Case 73 'Máxima variación distancia
                tentero = tDatos(73)
                tent2 = tDatos(74)
                frmMain.txtMaximaVariacionDistancia.Text = CStr(tentero * 256 + tent2)
            Case 75 'Pasword para MTU200
                ' A length byte at 75 is followed by the ASCII characters from 76 onward, the same
                ' layout as the beacon ID at address 6.
                Dim longitud As Integer = tDatos(75)
                frmMain.txtPasswordMTU200.Text = System.Text.Encoding.ASCII.GetString(ExtraerSubVector(tDatos, 76, longitud))
            Case 90 'Reset sin registros
                frmMain.txtResetSinRegMTU200.Text = tDatos(90)
            Case 91 'Timeout
                frmMain.txtTimeoutMTU200.Text = tDatos(91)
            Case 92 'Máx mensajes tiempo radio
                frmMain.txtMaxMensajesMTU200.Text = tDatos(92)
            Case 93 'Reset
                ' The reset value is computed as a number and reaches the Text property through
                ' implicit conversion.
                frmMain.txtResetMTU200.Text = tDatos(93) * 256 + tDatos(94)
            Case 95 'Estado inicial de las salidas
                Dim t_Estado As Integer = tDatos(95)
                Dim tCadena As String = IntegerToBinaryString(t_Estado)
                ' Characters 7, 6 and 5 of the binary text give outputs 1 to 3, with "0" meaning
                ' open, the same order in which the writer builds this byte.
                If CharAt(tCadena, 7) = "0" Then
                    frmMain.rbnAbiertoMTU200Salida1.Checked = True
                    frmMain.rbnCerradoMTU200Salida1.Checked = False
                Else
                    frmMain.rbnAbiertoMTU200Salida1.Checked = False
                    frmMain.rbnCerradoMTU200Salida1.Checked = True
                End If
                If CharAt(tCadena, 6) = "0" Then
                    frmMain.rbnAbiertoMTU200Salida2.Checked = True
                    frmMain.rbnCerradoMTU200Salida2.Checked = False
                Else
                    frmMain.rbnAbiertoMTU200Salida2.Checked = False
                    frmMain.rbnCerradoMTU200Salida2.Checked = True
                End If
                If CharAt(tCadena, 5) = "0" Then
                    frmMain.rbnAbiertoMTU200Salida3.Checked = True
                    frmMain.rbnCerradoMTU200Salida3.Checked = False
                Else
                    frmMain.rbnAbiertoMTU200Salida3.Checked = False
                    frmMain.rbnCerradoMTU200Salida3.Checked = True
                End If
            Case 96 'Activación tª salida 1
                ' The output times use the same two-byte value and the same ConvertirEnteroDecimal
                ' arguments as the external activation times.
                frmMain.txtMTU200TmpSalida1.Text = ConvertirEnteroDecimal(tDatos(96) * 256 + tDatos(97), 3, 1)
            Case 98 'Activación tª salida 2
                frmMain.txtMTU200TmpSalida2.Text = ConvertirEnteroDecimal(tDatos(98) * 256 + tDatos(99), 3, 1)
            Case 100 'Activación tª salida 3
                frmMain.txtMTU200TmpSalida3.Text = ConvertirEnteroDecimal(tDatos(100) * 256 + tDatos(101), 3, 1)
            Case 102 'Tiempo radio"modem" activo por desincronización
                frmMain.txtTmpRadioModemActivoDesincronización.Text = tDatos(102)
            Case 103 'Porcentaje radio-modem activo desincronización
                frmMain.txtPorcentajeRadioModenActivoDesincr.Text = tDatos(103)
            Case 104 'Potencia radiocraft
                ' The stored value is the combo index plus one. So 0 means no selection and clears
                ' the text, while 2 selects index 1; the writer adds the one back.
                If tDatos(104) > 0 Then
                    frmMain.cboxPotenciaRadiocraft.SelectedIndex = tDatos(104) - 1
                Else
                    frmMain.cboxPotenciaRadiocraft.Text = ""
                End If
                '"0"=5W /"1"=30W
            Case 105 'Segundos radiocraft ON
                frmMain.txtSegundosRadiocraftON.Text = tDatos(105)
            Case 106 'Segundos radiocraft OFF
                frmMain.txtSegundosRadiocraftOFF.Text = tDatos(106)
            Case 107 'Tiempo Iridium On
                frmMain.txtTiempoIridiumOn.Text = tDatos(107)
            Case 108 'Tiempo Iridium Off
                frmMain.txtTiempoIridiumOff.Text = tDatos(108)
            Case 109 'Tipo dispositivo
                frmMain.cmbTipoDispositivoRadiocraft.SelectedIndex = tDatos(109)
            Case 110 'Tipo externa
                Dim tdato As Integer = tDatos(110)
                Dim tstring As String = IntegerToBinaryString(tdato)
                ' Characters 7 to 4 of the binary text pick the index of external types 1 to 4.
                ' Each "0" or "1" converts implicitly to the Integer index.
                frmMain.cmbTipoExterna1.SelectedIndex = CharAt(tstring, 7)
                frmMain.cmbTipoExterna2.SelectedIndex = CharAt(tstring, 6)
                frmMain.cmbTipoExterna3.SelectedIndex = CharAt(tstring, 5)
                frmMain.cmbTipoExterna4.SelectedIndex = CharAt(tstring, 4)
            Case 111 'Frecuencia de Radiocraft
                frmMain.cmbFrecuenciaRadiocraft.SelectedIndex = tDatos(111)
            Case 112 'Tipo SBD
                frmMain.cmbTipoSBD.SelectedIndex = tDatos(112)
        End Select
    End Sub

    ''' <summary>
    ''' Función que escribe los parámetros del formulario de la baliza MTU300 en un fichero de disco
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub EscribirFicheroIridium()
        ' Builds the whole file in memory from the form and writes it only at the end: 3 header
        ' bytes, 32 flag bytes, 7 device bytes, 113 address bytes and a checksum, 156 in all. A
        ' hidden control gets flag 0 and value 0; a visible one gets flag 1 and its converted
        ' value. A failed conversion reaches the Catch before the file is opened, so no partial
        ' file is written.
        Try
            Dim tTemp As String
            Dim TempValue As Integer
            Dim tCadenillaConfiguracion As String = ""
            Dim tConf() As Byte
            Dim tTipoDispositivo() As Byte
            Dim tInfoFabricacion() As String
            Dim tTempString As String
            Dim nom_fitxer As String = ""
            With frmMain.SaveFileDialog1
                .FileName = ""
                .Filter = "txt files (*.sbd)|*.sbd|All files (*.*)|*.*"
                If .ShowDialog = Windows.Forms.DialogResult.OK Then
                    nom_fitxer = .FileName
                Else
                    Exit Sub
                End If
            End With
            'Construimos el Broadcast según la especificación
            'Primero creamos el vector de configuraciones que se irá llenando según se van consultando los distintos formularios.
            ReDim tConf(112)
            ReDim tTipoDispositivo(6)
            'Esta cadena de caracteres es un vector de UNO o CERO que indica la programacióno no de los diferentes parámetros
            tCadenillaConfiguracion = ""
            tTempString = ""
            tTemp = ""
            'Pestaña: Modo comando
            'Elemento>ID red
            If frmMain.txtIDred.Visible = False Then
                tCadenillaConfiguracion += "0"
                tConf(0) = 0
            Else
                tCadenillaConfiguracion += "1"
                tConf(0) = CByte(frmMain.txtIDred.Text)
            End If
            'Elemento>Última ID L conocida
            If frmMain.txtUltimaIDL.Visible = False Then
                tCadenillaConfiguracion += "0"
                tConf(1) = 0
            Else
                tCadenillaConfiguracion += "1"
                tConf(1) = CByte(frmMain.txtUltimaIDL.Text)
            End If
            'Elemento>Última ID H conocida
            If frmMain.txtUltimaIDH.Visible = False Then
                tCadenillaConfiguracion += "0"
                tConf(2) = 0
            Else
                tCadenillaConfiguracion += "1"
                tConf(2) = CByte(frmMain.txtUltimaIDH.Text)
            End If
            'Elemento>Máximos minutos sin notificación
            If frmMain.txtMinutMaxSinNot.Visible = False Then
                tCadenillaConfiguracion += "00"
                tConf(3) = 0
                tConf(4) = 0
            Else
                tCadenillaConfiguracion += "11"
                TempValue = CInt(frmMain.txtMinutMaxSinNot.Text)
                ' The value is split into two bytes, high byte first: 300 gives 1 and 44, the pair
                ' the reader turns back into 300. A value above 65535 makes the high byte exceed
                ' 255, and the assignment throws.
                tConf(3) = TempValue \ 256
                tConf(4) = TempValue Mod 256
            End If
            'Elemento>Longitud 1 Superframe
            If frmMain.txtLongSuperframe.Visible = False Then
                tCadenillaConfiguracion += "0"
                tConf(5) = 0
            Else
                tCadenillaConfiguracion += "1"
                ' CByte throws on non-numeric text or text above 255; the form check limits this
                ' field to 255.
                tConf(5) = CByte(frmMain.txtLongSuperframe.Text)
            End If
            'Elemento>Longitud ID baliza
            If frmMain.txtIDBaliza.Visible = False Then
                tCadenillaConfiguracion += "000000000000000"
                ' Bytes 6 to 20 are zeroed first, so a shorter ID leaves zeros after its last
                ' character. The length goes to address 6 and character k to address 6 + k, so a
                ' 14-character ID ends at 20.
                For iCont3 = 6 To 20
                    tConf(iCont3) = 0
                Next
            Else
                tCadenillaConfiguracion += "111111111111111"
                For iCont3 = 6 To 20
                    tConf(iCont3) = 0
                Next
                tConf(6) = frmMain.txtIDBaliza.TextLength
                For iCont3 = 1 To frmMain.txtIDBaliza.TextLength
                    tConf(6 + iCont3) = Asc(Mid(frmMain.txtIDBaliza.Text, iCont3, 1))
                Next
            End If
            'Elemento>Número baliza.
            If frmMain.txtNumBaliza.Visible = False Then
                tCadenillaConfiguracion += "00"
                tConf(21) = 0
                tConf(22) = 0
            Else
                tCadenillaConfiguracion += "11"
                ' The beacon number is split into two bytes even though the form check caps it at
                ' 999; 999 gives 3 and 231.
                TempValue = CInt(frmMain.txtNumBaliza.Text)
                tConf(21) = TempValue \ 256
                tConf(22) = TempValue Mod 256
            End If

            'Pestaña: Modo configuración.
            'Elemento> Tensión baliza baja.
            If frmMain.txtTensionBateriaBaja.Visible = False Then
                tCadenillaConfiguracion += "00"
                tConf(23) = 0
                tConf(24) = 0
            Else
                tCadenillaConfiguracion += "11"
                ' The decimal text goes through ConvertirDecimalEntero with arguments 2 and 2 and
                ' is then split into two bytes, which the reader shows again with two decimals.
                tTemp = ConvertirDecimalEntero(frmMain.txtTensionBateriaBaja.Text, 2, 2)
                TempValue = CInt(tTemp)
                tConf(23) = TempValue \ 256
                tConf(24) = TempValue Mod 256
            End If
            'Elemento>Máx corriente baliza.
            If frmMain.txtMaxCorrienteBaliza.Visible = False Then
                tCadenillaConfiguracion += "00"
                tConf(25) = 0
                tConf(26) = 0
            Else
                tCadenillaConfiguracion += "11"
                TempValue = ConvertirDecimalEntero(frmMain.txtMaxCorrienteBaliza.Text, 2, 2)
                tConf(25) = TempValue \ 256
                tConf(26) = TempValue Mod 256
            End If
            'Elemento>Corriente noche
            If frmMain.txtCorrienteNoche.Visible = False Then
                tCadenillaConfiguracion += "00"
                tConf(27) = 0
                tConf(28) = 0
            Else
                tCadenillaConfiguracion += "11"
                tTemp = ConvertirDecimalEntero(frmMain.txtCorrienteNoche.Text, 2, 2)
                TempValue = CInt(tTemp)
                tConf(27) = TempValue \ 256
                tConf(28) = TempValue Mod 256
            End If
            'Elemento>Corriente detección noche
            If frmMain.txtCorrienteDetecNoche.Visible = False Then
                tCadenillaConfiguracion += "00"
                tConf(29) = 0
                tConf(30) = 0
            Else
                tCadenillaConfiguracion += "11"
                TempValue = ConvertirDecimalEntero(frmMain.txtCorrienteDetecNoche.Text, 2, 2)
                tConf(29) = CStr(TempValue \ 256)
                tConf(30) = CStr(TempValue Mod 256)
            End If
            'Elemento>Tiempo detección día
            If frmMain.txtTmpDeteccionDia.Visible = False Then
                tCadenillaConfiguracion += "0"
                tConf(31) = 0
            Else
                tCadenillaConfiguracion += "1"
                ' Single-byte values are assigned straight from the text. The implicit conversion
                ' throws on empty text or values above 255, which ends the save in the Catch.
                tConf(31) = frmMain.txtTmpDeteccionDia.Text
            End If
            'Elemento>Máxima temperatura
            If frmMain.txtMaximaTemperatura.Visible = False Then
                tCadenillaConfiguracion += "0"
                tConf(32) = 0
            Else
                tCadenillaConfiguracion += "1"
                tConf(32) = frmMain.txtMaximaTemperatura.Text
            End If
            'Elemento>Horas reset radio iridium.
            If frmMain.txtHorasResetRadio.Visible = False Then
                tCadenillaConfiguracion += "0"
                tConf(33) = 0
            Else
                tCadenillaConfiguracion += "1"
                tConf(33) = frmMain.txtHorasResetRadio.Text
            End If
            'Elemento>Funcionalidad 2º Puerto
            If frmMain.cboxFuncionalidad2puerto.Visible = False Then
                tCadenillaConfiguracion += "0"
                tConf(34) = 0
            Else
                tCadenillaConfiguracion += "1"
                ' Combo choices are stored as their SelectedIndex, and the reader restores the
                ' same index.
                tConf(34) = frmMain.cboxFuncionalidad2puerto.SelectedIndex
            End If
            'Elemento>Modo GPS
            If frmMain.chkModGPS.Visible = False Then
                tCadenillaConfiguracion += "0"
                tConf(35) = 0
            Else
                tCadenillaConfiguracion += "1"
                ' The GPS mode byte is 1 when the box is checked and 0 otherwise.
                If frmMain.chkModGPS.Checked = True Then
                    tConf(35) = 1
                Else
                    tConf(35) = 0
                End If
            End If
            'Elemento>Tiempo on GPS
            If frmMain.txtTiempoOnGPS.Visible = False Then
                tCadenillaConfiguracion += "0"
                tConf(36) = 0
            Else
                tCadenillaConfiguracion += "1"
                tConf(36) = frmMain.txtTiempoOnGPS.Text
            End If
            'Elemento>Tiempo off GPS
            If frmMain.txtTiempoGPSoff.Visible = False Then
                tCadenillaConfiguracion += "0"
                tConf(37) = 0
            Else
                tCadenillaConfiguracion += "1"
                tConf(37) = frmMain.txtTiempoGPSoff.Text
            End If
            'Elemento>Radio borneo
            If frmMain.txtRadioBorneo.Visible = False Then
                tCadenillaConfiguracion += "00"
                tConf(38) = 0
                tConf(39) = 0
            Else
                tCadenillaConfiguracion += "11"
                ' Radio Borneo values up to 9999 fit in two bytes; 9999 gives 39 and 15.
                TempValue = CInt(frmMain.txtRadioBorneo.Text)
                tConf(38) = TempValue \ 256
                tConf(39) = TempValue Mod 256
            End If

            'Elemento>Mínima calidad GPS
            If frmMain.txtMinimaCalidadGPS.Visible = False Then
                tCadenillaConfiguracion += "0"
                tConf(40) = 0
            Else
                tCadenillaConfiguracion += "1"
                ' Stored with one decimal as a single byte, and the reader shows 99 as "9.9".
                tTemp = ConvertirDecimalEntero(frmMain.txtMinimaCalidadGPS.Text, 1, 1)
                tConf(40) = CByte(tTemp)
            End If
            'Elemento>Mínimo número de satélites.
            If frmMain.txtMinSatelites.Visible = False Then
                tCadenillaConfiguracion += "0"
                tConf(41) = 0
            Else
                tCadenillaConfiguracion += "1"
                tConf(41) = CByte(frmMain.txtMinSatelites.Text)
            End If
            'Elemento>Revoluciones por minuto
            If frmMain.txtRPM.Visible = False Then
                tCadenillaConfiguracion += "0"
                tConf(42) = 0
            Else
                tCadenillaConfiguracion += "1"
                tTemp = ConvertirDecimalEntero(frmMain.txtRPM.Text, 2, 1)
                tConf(42) = CByte(tTemp)
            End If
            'Elemento>Estado eslabón inicial.
            If (VisibleEnSuPagina(frmMain.rbAbierto1) = False And VisibleEnSuPagina(frmMain.rbAbierto2) = False) And (VisibleEnSuPagina(frmMain.rbAbierto3) = False And VisibleEnSuPagina(frmMain.rbAbierto4) = False) Then
                ' This branch runs only when all four open buttons are hidden on their pages.
                ' VisibleEnSuPagina brings each page to the front to ask, which also changes the
                ' selected tab.
                tCadenillaConfiguracion += "0"
                tConf(43) = 0
            Else
                tCadenillaConfiguracion += "1"
                ' The bit text is built from right to left with link 1 last. With links 1 and 3
                ' closed it becomes "0101", then "00000101" after the four leading zeros.
                If frmMain.rbAbierto1.Checked = True Then
                    tTemp = "0"
                Else
                    tTemp = "1"
                End If
                If frmMain.rbAbierto2.Checked = True Then
                    tTemp = "0" & tTemp
                Else
                    tTemp = "1" & tTemp
                End If
                If frmMain.rbAbierto3.Checked = True Then
                    tTemp = "0" & tTemp
                Else
                    tTemp = "1" & tTemp
                End If
                If frmMain.rbAbierto4.Checked = True Then
                    tTemp = "0" & tTemp
                Else
                    tTemp = "1" & tTemp
                End If
                tTemp = "0000" & tTemp
                TempValue = BinaryStringToInteger(tTemp)
                tConf(43) = TempValue
            End If
            'Pestaña: Información del dispositivo
            'Elemento>Password
            If frmMain.txtPassword.Visible = False Then
                tCadenillaConfiguracion += "00"
                tConf(44) = 0
                tConf(45) = 0
            Else
                tCadenillaConfiguracion += "11"
                TempValue = CInt(frmMain.txtPassword.Text)
                tConf(44) = TempValue \ 256
                tConf(45) = TempValue Mod 256
            End If
            'Elemento>Nivel potencia.
            If frmMain.cboxNivelPotencia.Visible = False Then
                tCadenillaConfiguracion += "0"
                tConf(46) = 0
            Else
                tCadenillaConfiguracion += "1"
                tConf(46) = frmMain.cboxNivelPotencia.SelectedIndex
            End If
            'Elemento>Modo asociación
            If frmMain.cboxModoAsociacion.Visible = False Then
                tCadenillaConfiguracion += "0"
                tConf(47) = 0
            Else
                tCadenillaConfiguracion += "1"
                tConf(47) = frmMain.cboxModoAsociacion.SelectedIndex
            End If
            'Elemento>Criterio asociación
            If frmMain.cboxCriterioAsociacion.Visible = False Then
                tCadenillaConfiguracion += "0"
                tConf(48) = 0
            Else
                tCadenillaConfiguracion += "1"
                tConf(48) = frmMain.cboxCriterioAsociacion.SelectedIndex
            End If
            'Elemento>Modo bajo consumo
            If frmMain.cboxModoBajoConsumo.Visible = False Then
                tCadenillaConfiguracion += "0"
                tConf(49) = 0
            Else
                tCadenillaConfiguracion += "1"
                tConf(49) = frmMain.cboxModoBajoConsumo.SelectedIndex
            End If
            'Elemento>Signo desvio
            If frmMain.cboxSignoDesvio.Visible = False Then
                tCadenillaConfiguracion += "0"
                tConf(50) = 0
            Else
                tCadenillaConfiguracion += "1"
                ' The sign comes from the selected item's text: "+" stores 0 and anything else
                ' stores 1. With nothing selected, SelectedItem is Nothing and ToString throws,
                ' which ends the save in the Catch.
                If frmMain.cboxSignoDesvio.SelectedItem.ToString.Equals("+") Then
                    tConf(50) = 0
                Else
                    tConf(50) = 1
                End If
            End If
            'Elemento>Desvio horas
            If frmMain.txtDesvioHoras.Visible = False Then
                tCadenillaConfiguracion += "0"
                tConf(51) = 0
            Else
                tCadenillaConfiguracion += "1"
                tConf(51) = CByte(frmMain.txtDesvioHoras.Text)
            End If
            'Elemento>Desvio minutos
            If frmMain.txtDesvioMin.Visible = False Then
                tCadenillaConfiguracion += "0"
                tConf(52) = 0
            Else
                tCadenillaConfiguracion += "1"
                tConf(52) = CByte(frmMain.txtDesvioMin.Text)
            End If
            'Elemento>Mes adelanto de hora
            If frmMain.cmbMesAdelantoHora.Visible = False Then
                tCadenillaConfiguracion += "0"
                tConf(53) = 0
            Else
                tCadenillaConfiguracion += "1"
                tConf(53) = frmMain.cmbMesAdelantoHora.SelectedIndex
            End If
            'Elemento>Mes retardo de hora
            If frmMain.cmbMesAtrasoHora.Visible = False Then
                tCadenillaConfiguracion += "0"
                tConf(54) = 0
            Else
                tCadenillaConfiguracion += "1"
                tConf(54) = frmMain.cmbMesAtrasoHora.SelectedIndex
            End If
            'Elemento>Ajuste corriente baliza
            If frmMain.txtAjusteCorrienteBaliza.Visible = False Then
                tCadenillaConfiguracion += "00"
                tConf(55) = 0
                tConf(56) = 0
            Else
                tCadenillaConfiguracion += "11"
                TempValue = CInt(frmMain.txtAjusteCorrienteBaliza.Text)
                tConf(55) = TempValue \ 256
                tConf(56) = TempValue Mod 256
            End If
            'Elemento>Sincronismo    
            If frmMain.cboxSincronismo.Visible = False Then
                tCadenillaConfiguracion += "0"
                tConf(57) = 0
            Else
                tCadenillaConfiguracion += "1"
                tConf(57) = frmMain.cboxSincronismo.SelectedIndex
            End If
            'ELemento>Offset sincronismo
            If frmMain.txtOffsetSincronismo.Visible = False Then
                tCadenillaConfiguracion += "0"
                tConf(58) = 0
            Else
                tCadenillaConfiguracion += "1"
                tConf(58) = CByte(frmMain.txtOffsetSincronismo.Text)
            End If
            'Elemento>Minutos interrogación.
            If frmMain.txtMinInterrogacion.Visible = False Then
                tCadenillaConfiguracion += "0"
                tConf(59) = 0
            Else
                tCadenillaConfiguracion += "1"
                tConf(59) = CByte(frmMain.txtMinInterrogacion.Text)
            End If
            'Elemento>Baliza emergencia.
            If frmMain.cboxBalizaEmergencia.Visible = False Then
                tCadenillaConfiguracion += "0"
                tConf(60) = 0
            Else
                tCadenillaConfiguracion += "1"
                tConf(60) = CByte(frmMain.cboxBalizaEmergencia.SelectedIndex)
            End If
            'Elemento>Minutos interrogación NC.
            If frmMain.txtMinutosInterrogacionMFSINCLOC.Visible = False Then
                tCadenillaConfiguracion += "0"
                tConf(61) = 0
            Else
                tCadenillaConfiguracion += "1"
                tConf(61) = CByte(frmMain.txtMinutosInterrogacionMFSINCLOC.Text)
            End If
            'Elemento>Minutos reset NC.
            If frmMain.txtMinutosResetMFSINCLOC.Visible = False Then
                tCadenillaConfiguracion += "0"
                tConf(62) = 0
            Else
                tCadenillaConfiguracion += "1"
                tConf(62) = CByte(frmMain.txtMinutosResetMFSINCLOC.Text)
            End If
            'Elemento>Fondo escala.
            If frmMain.cboxFondoEscala.Visible = False Then
                tCadenillaConfiguracion += "0"
                tConf(63) = 0
            Else
                tCadenillaConfiguracion += "1"
                tConf(63) = CByte(frmMain.cboxFondoEscala.SelectedIndex)
            End If
            'Elemento>Funcionalidad externa.
            If frmMain.cboxFuncionalidadExterna.Visible = False Then
                tCadenillaConfiguracion += "0"
                tConf(64) = 0
            Else
                tCadenillaConfiguracion += "1"
                tConf(64) = CByte(frmMain.cboxFuncionalidadExterna.SelectedIndex)
            End If
            'Elemento>Tiempo activación externa 1
            If (VisibleEnSuPagina(frmMain.txtTmpActivacionExt1) = False And VisibleEnSuPagina(frmMain.txtTmpActivacionExt2) = False) And (VisibleEnSuPagina(frmMain.txtTmpActivacionExt3) = False And VisibleEnSuPagina(frmMain.txtTmpActivacionExt4) = False) Then
                ' The four activation times form one group. If any of them is visible on its page,
                ' all four are saved as programmed, each from its own text. Only when all four are
                ' hidden are their eight bytes zero.
                tCadenillaConfiguracion += "00"
                tConf(65) = 0
                tConf(66) = 0
            Else
                tCadenillaConfiguracion += "11"
                TempValue = CInt(ConvertirDecimalEntero(frmMain.txtTmpActivacionExt1.Text, 3, 1))
                tConf(65) = TempValue \ 256
                tConf(66) = TempValue Mod 256
            End If
            'Elemento>Tiempo activación externa 2
            If (VisibleEnSuPagina(frmMain.txtTmpActivacionExt1) = False And VisibleEnSuPagina(frmMain.txtTmpActivacionExt2) = False) And (VisibleEnSuPagina(frmMain.txtTmpActivacionExt3) = False And VisibleEnSuPagina(frmMain.txtTmpActivacionExt4) = False) Then
                tCadenillaConfiguracion += "00"
                tConf(67) = 0
                tConf(68) = 0
            Else
                tCadenillaConfiguracion += "11"
                TempValue = CInt(ConvertirDecimalEntero(frmMain.txtTmpActivacionExt2.Text, 3, 1))
                tConf(67) = TempValue \ 256
                tConf(68) = TempValue Mod 256
            End If
            'Elemento>Tiempo activación externa 3
            If (VisibleEnSuPagina(frmMain.txtTmpActivacionExt1) = False And VisibleEnSuPagina(frmMain.txtTmpActivacionExt2) = False) And (VisibleEnSuPagina(frmMain.txtTmpActivacionExt3) = False And VisibleEnSuPagina(frmMain.txtTmpActivacionExt4) = False) Then
                tCadenillaConfiguracion += "00"
                tConf(69) = 0
                tConf(70) = 0
            Else
                tCadenillaConfiguracion += "11"
                TempValue = CInt(ConvertirDecimalEntero(frmMain.txtTmpActivacionExt3.Text, 3, 1))
                tConf(69) = TempValue \ 256
                tConf(70) = TempValue Mod 256
            End If
            'Elemento>Tiempo activación externa 4
            If (VisibleEnSuPagina(frmMain.txtTmpActivacionExt1) = False And VisibleEnSuPagina(frmMain.txtTmpActivacionExt2) = False) And (VisibleEnSuPagina(frmMain.txtTmpActivacionExt3) = False And VisibleEnSuPagina(frmMain.txtTmpActivacionExt4) = False) Then
                tCadenillaConfiguracion += "00"
                tConf(71) = 0
                tConf(72) = 0
            Else
                tCadenillaConfiguracion += "11"
                TempValue = CInt(ConvertirDecimalEntero(frmMain.txtTmpActivacionExt4.Text, 3, 1))
                tConf(71) = TempValue \ 256
                tConf(72) = TempValue Mod 256
            End If
            'Elemento>Máxima variación de distancia.
            If frmMain.txtMaximaVariacionDistancia.Visible = False Then
                tCadenillaConfiguracion += "00"
                tConf(73) = 0
                tConf(74) = 0
            Else
                tCadenillaConfiguracion += "11"
                TempValue = CInt(frmMain.txtMaximaVariacionDistancia.Text)
                tConf(73) = TempValue \ 256
                tConf(74) = TempValue Mod 256
            End If
            'Elemento>Password para MTU200.
            If frmMain.txtPasswordMTU200.Visible = False Then
                tCadenillaConfiguracion += "000000000000000"
                ' The MTU200 password block mirrors the beacon ID: the length goes at 75 and the
                ' characters from 76 up to 89, all zeroed first.
                For iCont3 = 75 To 89
                    tConf(iCont3) = 0
                Next
            Else
                tCadenillaConfiguracion += "111111111111111"
                For iCont3 = 75 To 89
                    tConf(iCont3) = 0
                Next
                tConf(75) = frmMain.txtPasswordMTU200.TextLength
                For iCont3 = 1 To frmMain.txtPasswordMTU200.TextLength
                    tConf(75 + iCont3) = Asc(Mid(frmMain.txtPasswordMTU200.Text, iCont3, 1))
                Next
            End If

            'Pestaña: Modo operior
            'Elemento>Reset sin registros
            If frmMain.txtResetSinRegMTU200.Visible = False Then
                tCadenillaConfiguracion += "0"
                tConf(90) = 0
            Else
                tCadenillaConfiguracion += "1"
                ' Assigned from the text without CByte, but the implicit conversion still throws
                ' on empty text or values above 255.
                tConf(90) = frmMain.txtResetSinRegMTU200.Text
            End If
            'Elemento>Timeout
            If frmMain.txtTimeoutMTU200.Visible = False Then
                tCadenillaConfiguracion += "0"
                tConf(91) = 0
            Else
                tCadenillaConfiguracion += "1"
                tConf(91) = frmMain.txtTimeoutMTU200.Text
            End If
            'Elemento>Máx mensajes tiempo radio
            If frmMain.txtMaxMensajesMTU200.Visible = False Then
                tCadenillaConfiguracion += "0"
                tConf(92) = 0
            Else
                tCadenillaConfiguracion += "1"
                tConf(92) = frmMain.txtMaxMensajesMTU200.Text
            End If
            'Elemento>Reset
            If frmMain.txtResetMTU200.Visible = False Then
                tCadenillaConfiguracion += "00"
                tConf(93) = 0
                tConf(94) = 0
            Else
                tCadenillaConfiguracion += "11"
                TempValue = CInt(frmMain.txtResetMTU200.Text)
                tConf(93) = TempValue \ 256
                tConf(94) = TempValue Mod 256
            End If

            'Elemento>Estado inicial de las salidas.
            If (VisibleEnSuPagina(frmMain.rbnAbiertoMTU200Salida1) = False And VisibleEnSuPagina(frmMain.rbnAbiertoMTU200Salida2) = False) And VisibleEnSuPagina(frmMain.rbnAbiertoMTU200Salida3) = False Then
                tCadenillaConfiguracion += "0"
                tConf(95) = 0
            Else
                ' Three bits are taken from the three open buttons, with output 1 last, and five
                ' leading zeros make eight characters. With output 1 closed and the rest open, the
                ' text is "00000001".
                tCadenillaConfiguracion += "1"
                If frmMain.rbnAbiertoMTU200Salida1.Checked = True Then
                    tTemp = "0"
                Else
                    tTemp = "1"
                End If
                If frmMain.rbnAbiertoMTU200Salida2.Checked = True Then
                    tTemp = "0" & tTemp
                Else
                    tTemp = "1" & tTemp
                End If
                If frmMain.rbnAbiertoMTU200Salida3.Checked = True Then
                    tTemp = "0" & tTemp
                Else
                    tTemp = "1" & tTemp
                End If
                tTemp = "00000" & tTemp
                TempValue = BinaryStringToInteger(tTemp)
                tConf(95) = TempValue
            End If
            'Elemento>Activación de tiempo salida 1
            If VisibleEnSuPagina(frmMain.txtMTU200TmpSalida1) = False Then
                tCadenillaConfiguracion += "00"
                tConf(96) = 0
                tConf(97) = 0
            Else
                ' Each output time tests only its own control, unlike the external activation
                ' times, which are saved as a group.
                tCadenillaConfiguracion += "11"
                TempValue = CInt(ConvertirDecimalEntero(frmMain.txtMTU200TmpSalida1.Text, 3, 1))
                tConf(96) = TempValue \ 256
                tConf(97) = TempValue Mod 256
            End If
            'Elemento>Activación de tiempo salida 2
            If VisibleEnSuPagina(frmMain.txtMTU200TmpSalida2) = False Then
                tCadenillaConfiguracion += "00"
                tConf(98) = 0
                tConf(99) = 0
            Else
                tCadenillaConfiguracion += "11"
                TempValue = CInt(ConvertirDecimalEntero(frmMain.txtMTU200TmpSalida2.Text, 3, 1))
                tConf(98) = TempValue \ 256
                tConf(99) = TempValue Mod 256
            End If
            'Elemento>Activación de tiempo salida 3
            If VisibleEnSuPagina(frmMain.txtMTU200TmpSalida3) = False Then
                tCadenillaConfiguracion += "00"
                tConf(100) = 0
                tConf(101) = 0
            Else
                tCadenillaConfiguracion += "11"
                TempValue = CInt(ConvertirDecimalEntero(frmMain.txtMTU200TmpSalida3.Text, 3, 1))
                tConf(100) = TempValue \ 256
                tConf(101) = TempValue Mod 256
            End If
            'Elemento>Tiempo radio-modem activo por desincronización
            If frmMain.txtTmpRadioModemActivoDesincronización.Visible = False Then
                tCadenillaConfiguracion += "0"
                tConf(102) = 0
            Else
                tCadenillaConfiguracion += "1"
                tConf(102) = CByte(frmMain.txtTmpRadioModemActivoDesincronización.Text)
            End If
            'Elemento>Porcentaje radio-modem activo por desincronización
            If frmMain.txtPorcentajeRadioModenActivoDesincr.Visible = False Then
                tCadenillaConfiguracion += "0"
                tConf(103) = 0
            Else
                tCadenillaConfiguracion += "1"
                tConf(103) = CByte(frmMain.txtPorcentajeRadioModenActivoDesincr.Text)
            End If

            'Pestaña: Modo Operior - IridiumCommunication.
            'Elemento:>Potencia Radiocraft
            If frmMain.cboxPotenciaRadiocraft.Visible = False Then
                tCadenillaConfiguracion += "0"
                tConf(104) = 0
            Else
                tCadenillaConfiguracion += "1"
                ' One is added so that 0 can mean "not set", as the reader expects.
                tConf(104) = frmMain.cboxPotenciaRadiocraft.SelectedIndex + 1
            End If
            'Elemento>Segundos radiocraft ON
            If frmMain.txtSegundosRadiocraftON.Visible = False Then
                tCadenillaConfiguracion += "0"
                tConf(105) = 0
            Else
                tCadenillaConfiguracion += "1"
                tConf(105) = CByte(frmMain.txtSegundosRadiocraftON.Text)
            End If
            'Elemento>Segundos radiocraft OFF
            If frmMain.txtSegundosRadiocraftOFF.Visible = False Then
                tCadenillaConfiguracion += "0"
                tConf(106) = 0
            Else
                tCadenillaConfiguracion += "1"
                tConf(106) = CByte(frmMain.txtSegundosRadiocraftOFF.Text)
            End If
            'Elemento>Tiempo iridium ON.
            If frmMain.txtTiempoIridiumOn.Visible = False Then
                tCadenillaConfiguracion += "0"
                tConf(107) = 0
            Else
                tCadenillaConfiguracion += "1"
                tConf(107) = CByte(frmMain.txtTiempoIridiumOn.Text)
            End If
            'Elemento>Tiempo iridium OFF.
            If frmMain.txtTiempoIridiumOff.Visible = False Then
                tCadenillaConfiguracion += "0"
                tConf(108) = 0
            Else
                tCadenillaConfiguracion += "1"
                tConf(108) = CByte(frmMain.txtTiempoIridiumOff.Text)
            End If
            'Elemento>Tipo dispositivo
            If frmMain.cmbTipoDispositivoRadiocraft.Visible = False Then
                tCadenillaConfiguracion += "0"
                tConf(109) = 0
            Else
                tCadenillaConfiguracion += "1"
                tConf(109) = CByte(frmMain.cmbTipoDispositivoRadiocraft.SelectedIndex)
            End If
            'Elemento>Tipo externa
            If (VisibleEnSuPagina(frmMain.cmbTipoExterna1) = False And VisibleEnSuPagina(frmMain.cmbTipoExterna2) = False) And (VisibleEnSuPagina(frmMain.cmbTipoExterna3) = False And VisibleEnSuPagina(frmMain.cmbTipoExterna4) = False) Then
                tCadenillaConfiguracion += "0"
                tConf(110) = 0
            Else
                Dim cadena As String
                tCadenillaConfiguracion += "1"
                ' Each combo index becomes one character, type 1 last, after four zeros. With
                ' indexes 1, 0, 0 and 1 for types 1 to 4, the text is "00001001".
                cadena = frmMain.cmbTipoExterna1.SelectedIndex
                cadena = frmMain.cmbTipoExterna2.SelectedIndex & cadena
                cadena = frmMain.cmbTipoExterna3.SelectedIndex & cadena
                cadena = frmMain.cmbTipoExterna4.SelectedIndex & cadena
                cadena = "0000" & cadena
                TempValue = BinaryStringToInteger(cadena)
                tConf(110) = TempValue
            End If
            'Elemento>Frecuencia Radiocraft.
            If frmMain.cmbFrecuenciaRadiocraft.Visible = False Then
                tCadenillaConfiguracion += "0"
                tConf(111) = 0
            Else
                tCadenillaConfiguracion += "1"
                ' With nothing selected, SelectedIndex is -1, which is stored here as 0 instead of
                ' throwing.
                If frmMain.cmbFrecuenciaRadiocraft.SelectedIndex >= 0 Then tConf(111) = frmMain.cmbFrecuenciaRadiocraft.SelectedIndex Else tConf(111) = 0
            End If
            'Elemento>Tipo SBD
            If frmMain.cmbTipoSBD.Visible = False Then
                tCadenillaConfiguracion += "0"
                tConf(112) = 0
            Else
                tCadenillaConfiguracion += "1"
                tConf(112) = CByte(frmMain.cmbTipoSBD.SelectedIndex)
            End If

            'LA SIGUIENTE INFORMACION, AL SER BINARIA, NO SE INCLUYE COMO VECTOR DE UNO Y CEROS, SE INCLUYE AL COMPLETO.
            'PESTAÑA INFORMACIÓN DEL DISPOSITIVO
            'Elemento>Tipo dispositivo
            If frmMain.txtTipoDispositivo.Text = "MTU300" Then
                ' A device type text not in this list leaves byte 0 at its default value of 0, the
                ' MTU300 code.
                tTipoDispositivo(0) = &H0
            ElseIf frmMain.txtTipoDispositivo.Text = "MFUHF" Then
                tTipoDispositivo(0) = &H1
            ElseIf frmMain.txtTipoDispositivo.Text = "MMB02" Then
                tTipoDispositivo(0) = &H2
            ElseIf frmMain.txtTipoDispositivo.Text = "MTU300-MF12" Then
                tTipoDispositivo(0) = &H3
            ElseIf frmMain.txtTipoDispositivo.Text = "MFVHF" Then
                tTipoDispositivo(0) = &H4
            ElseIf frmMain.txtTipoDispositivo.Text = "MTU200F" Then
                tTipoDispositivo(0) = &H5
            ElseIf frmMain.txtTipoDispositivo.Text = "MTU100" Then
                tTipoDispositivo(0) = &H6
            ElseIf frmMain.txtTipoDispositivo.Text = "MTU310" Then
                tTipoDispositivo(0) = &H7
            ElseIf frmMain.txtTipoDispositivo.Text = "MFSAT" Then
                tTipoDispositivo(0) = &H8
            End If

            'Elemento>Info del dispositivo
            tTipoDispositivo(1) = CByte(frmMain.txtInfoDispositivo.Text)
            'Elemento>Último firmware
            tTipoDispositivo(2) = CByte(frmMain.txtInfoFirmware.Text)
            'Elemento>Número de serie
            'Primero el byte más significativo: >> 8 (dos bytes equivale a la división entera por 256, es decir, 8 bytes)
            tTipoDispositivo(3) = CInt(frmMain.txtInfoNumSerie.Text) \ 256
            'Segundo el menos significativo, coge los últimos 8 bytes: Mod 256
            tTipoDispositivo(4) = CInt(frmMain.txtInfoNumSerie.Text) Mod 256
            'Elemento>Fecha de fabricación
            tInfoFabricacion = Split(frmMain.txtInfoFechaFabricacion.Text, " - ")
            ' Splits the manufacturing text on " - " the way the reader writes it: " 5 -  7" gives
            ' " 5" and " 7", which CByte converts to 5 and 7. Text without the separator has no
            ' second element, and reading it throws.
            tTipoDispositivo(5) = CByte(tInfoFabricacion(0))
            tTipoDispositivo(6) = CByte(tInfoFabricacion(1))
            'Ahora cambiamos la cadena de configuraciones para que tenga una longitud de 256
            tCadenillaConfiguracion = tCadenillaConfiguracion.PadRight(256, "0"c)
            'Ahora transformamos el flujo binario en bytes
            Dim tCadenaBinarios(31) As Byte
            ' The flag text is padded to 256 characters and read in 32 chunks of 8 (i = 1, 9, …
            ' 249, since Mid is 1-based), so chunk n holds addresses 8n to 8n+7. Each chunk passes
            ' through RotarBits before BinaryStringToInteger. The reader looks for address k at
            ' text position 7 - (k Mod 8), so the two sides must change together.
            Dim cont As Integer = 0
            Dim temp As String = ""
            For i = 1 To 256 Step 8
                temp = ""
                tCadenaBinarios(cont) = BinaryStringToInteger(Mod_Funciones.RotarBits(Mid(tCadenillaConfiguracion, i, 8)))
                cont += 1
            Next
            ' The last flag byte covers addresses 248 to 255, beyond the 113-address layout, and
            ' is set to &HFE whatever the loop produced.
            tCadenaBinarios(31) = &HFE
            'Fabricamos Cabecera PMT: x50x4Dx54 (PMT) (3 Bytes). + Los 32 bytes de los bits de la configuración y número de serie y demás + 7bytes Información dispositivo. 3+32+7+checksum(1)
            Dim tCabecera(2) As Byte
            tCabecera(0) = &H50
            tCabecera(1) = &H4D
            tCabecera(2) = &H54
            ' tamanyo is 155, and Dim tFichero(tamanyo) sets the upper bound to 155. The array
            ' therefore has 156 bytes: the 155 copied ones plus the checksum in the last slot.
            Dim tamanyo As Integer = 3 + 32 + 7 + tConf.Length 'Se calcula el tamaño del array
            Dim tFichero(tamanyo) As Byte 'Se redimensiona el array
            'Se rellena el arreglo que para construir el buffer de grabación:
            'Se combinan los diversos arreglos para formar uno sólo.
            Array.Copy(tCabecera, 0, tFichero, 0, 3)
            Array.Copy(tCadenaBinarios, 0, tFichero, 3, 32)
            Array.Copy(tTipoDispositivo, 0, tFichero, 35, 7)
            Array.Copy(tConf, 0, tFichero, 42, tConf.Length)
            'Se calcula el checksum y se inserta
            Dim CheckSum As Integer = &HFF
            ' Uses the same XOR as the reader: start from &HFF, fold in every byte except the
            ' last, then store the result in that last byte.
            For i = 0 To tFichero.Length - 2
                CheckSum = CheckSum Xor tFichero(i)
            Next
            tFichero(tFichero.Length - 1) = CheckSum
            'Creamos el fichero en disco.
            Dim tFichierEscriure As FileStream = New FileStream(nom_fitxer, FileMode.Create, FileAccess.Write)
            Dim tBinaryWriter As BinaryWriter = New BinaryWriter(tFichierEscriure)
            'Volcamos el contenido en el fichero:
            For i = 0 To tFichero.Length - 1
                tBinaryWriter.Write(tFichero(i))
            Next
            tBinaryWriter.Close()
            tFichierEscriure.Close()
            MsgBox(mvarCadenasRecursos(1072), MsgBoxStyle.Information)
        Catch ex As Exception
            MsgBox("3022 Error: " & Err.Description & vbNewLine & mvarCadenasRecursos(1073), MsgBoxStyle.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Visible as the device's visible-parameter pages leave it: a control on a page that is not in
    ''' front reads Visible = False, so its page is brought to front first, as RecorrerSubControl does
    ''' for the .er3 file. The tab control stays on that page.
    ''' </summary>
    Private Function VisibleEnSuPagina(ByVal Ctrl As Control) As Boolean
        ' Climbs the parent chain to the first TabPage, so the control must sit inside one.
        ' Otherwise the loop reaches Nothing and the next Parent access throws.
        Dim Pagina As Control = Ctrl.Parent
        Do Until TypeOf Pagina Is TabPage
            Pagina = Pagina.Parent
        Loop
        ' Selecting the page brings it to the front, so Visible reflects the control's own setting
        ' rather than its page being hidden.
        CType(Pagina.Parent, TabControl).SelectTab(CType(Pagina, TabPage))
        Return Ctrl.Visible
    End Function
End Module
