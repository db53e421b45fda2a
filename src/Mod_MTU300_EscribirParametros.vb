Module Mod_MTU300_EscribirParametros

    ''' <summary>
    ''' Entry point for writing the general parameters. The port check comes before form validation,
    ''' so an unconnected port is reported even when the form also has errors.
    ''' </summary>
    Sub MTU300_EscribirMemoriaMTU300()
        Try

            If Not PuertoConectado Then
                MsgBox(mvarCadenasRecursos(Idioma_Mensaje.MANTENIMIENTO_NO_PUERTO), MsgBoxStyle.Information, "Error")
                Exit Sub
            End If

            'Establecer el formato de los valores del formulario
            If Not ComprobarFormularioMTU300() Then Exit Sub
            ' Only reached when ComprobarFormularioMTU300 returns True. An exception that reaches
            ' the Catch is shown to the user; the frame builder resumes past its own errors.
            MTU300_EscribirMemoriaMTU300_ParametrosGenerales()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Sends the radio memory as four frames at addresses 7936, 7968, 8000 and 8032. Each frame
    ''' holds 32 values, so the blocks are contiguous and together cover 128 values, from 7936 up to
    ''' 8063.
    ''' </summary>
    Sub MTU300_EscribirMemoriaRadio()
        If Not PuertoConectado Then
            MsgBox(mvarCadenasRecursos(Idioma_Mensaje.MANTENIMIENTO_NO_PUERTO), MsgBoxStyle.Information, "Error")
            Exit Sub
        End If
        ' From here on, a failing statement such as an unreadable grid cell is skipped and the
        ' frame is still built and sent.
        On Error Resume Next

        Dim indice As Integer
        Dim IdRemoto, NumRemoto As String
        Dim Tramas(3) As String

        indice = 0
        ' In a direct connection the identity fields are sent empty, as in
        ' "$MTUPC,03,,,7936,32,...". They stay in the frame so that the address and count keep
        ' their positions.
        If frmMain.chkConexionDirectaMemoriaRadio.Checked Then
            IdRemoto = ""
            NumRemoto = ""
        Else
            ' The frame is rejected only when both the name and the number are empty. Either one
            ' on its own is accepted.
            If (frmMain.txtTelemandoNombre.Text.Length = 0 And frmMain.txtTelemandoNumero.Text.Length = 0) Then
                MsgBox(mvarCadenasRecursos(Idioma_Mensaje.MANTENIMIENTO_NO_ID), MsgBoxStyle.Exclamation)
                Exit Sub
            Else
                IdRemoto = frmMain.txtTelemandoNombre.Text
                NumRemoto = frmMain.txtTelemandoNumero.Text
            End If
        End If
        ' Frame layout: header, command 03, remote name, remote number, start address, value
        ' count, then the values.
        Tramas(0) &= "$MTUPC,03," & IdRemoto & "," & NumRemoto & ",7936,32,"
        ' Columns 1 to 16 are sent and column 0 is not. Two grid rows of 16 columns give the 32
        ' values declared in the header.
        For indice = 1 To 16
            Tramas(0) &= frmMain.dgvMemoriaRadio.Item(indice, 0).Value & ","
        Next
        For indice = 1 To 16
            Tramas(0) &= frmMain.dgvMemoriaRadio.Item(indice, 1).Value & ","
        Next
        ' Drops the trailing comma so the frame ends on a value.
        Tramas(0) = Tramas(0).Substring(0, Tramas(0).Length - 1)
        Tramas(1) &= "$MTUPC,03," & IdRemoto & "," & NumRemoto & ",7968,32,"
        For indice = 1 To 16
            Tramas(1) &= frmMain.dgvMemoriaRadio.Item(indice, 2).Value & ","
        Next
        For indice = 1 To 16
            Tramas(1) &= frmMain.dgvMemoriaRadio.Item(indice, 3).Value & ","
        Next
        Tramas(1) = Tramas(1).Substring(0, Tramas(1).Length - 1)
        Tramas(2) &= "$MTUPC,03," & IdRemoto & "," & NumRemoto & ",8000,32,"
        For indice = 1 To 16
            Tramas(2) &= frmMain.dgvMemoriaRadio.Item(indice, 4).Value & ","
        Next
        For indice = 1 To 16
            Tramas(2) &= frmMain.dgvMemoriaRadio.Item(indice, 5).Value & ","
        Next
        Tramas(2) = Tramas(2).Substring(0, Tramas(2).Length - 1)
        Tramas(3) &= "$MTUPC,03," & IdRemoto & "," & NumRemoto & ",8032,32,"
        For indice = 1 To 16
            Tramas(3) &= frmMain.dgvMemoriaRadio.Item(indice, 6).Value & ","
        Next
        For indice = 1 To 16
            Tramas(3) &= frmMain.dgvMemoriaRadio.Item(indice, 7).Value & ","
        Next
        Tramas(3) = Tramas(3).Substring(0, Tramas(3).Length - 1)
        LastTramaConfEscrituraMTU300 = ""
        ' 3 is the command code written in each frame header.
        MTU300_Enviar_VectorTramasYProcesarRespuesta(Tramas, 3)
    End Sub

    ''' <summary>
    ''' Sends the radio calibration as 32 + 32 + 32 + 4 = 100 values, at addresses 8064, 8096, 8128
    ''' and 8160. Each address equals the previous one plus 32.
    ''' </summary>
    Sub MTU300_EscribirCalibracionRadio()
        If Not PuertoConectado Then
            MsgBox(mvarCadenasRecursos(Idioma_Mensaje.MANTENIMIENTO_NO_PUERTO), MsgBoxStyle.Information, "Error")
            Exit Sub
        End If
        On Error Resume Next

        Dim indice As Integer
        Dim IdRemoto, NumRemoto As String
        Dim Tramas(3) As String

        indice = 0
        If frmMain.chkConexionDirectaCalibracionRadio.Checked Then
            IdRemoto = ""
            NumRemoto = ""
        Else
            If (frmMain.txtTelemandoNombre.Text.Length = 0 And frmMain.txtTelemandoNumero.Text.Length = 0) Then
                MsgBox(mvarCadenasRecursos(Idioma_Mensaje.MANTENIMIENTO_NO_ID), MsgBoxStyle.Exclamation)
                Exit Sub
            Else
                IdRemoto = frmMain.txtTelemandoNombre.Text
                NumRemoto = frmMain.txtTelemandoNumero.Text
            End If
        End If
        Tramas(0) &= "$MTUPC,03," & IdRemoto & "," & NumRemoto & ",8064,32,"
        For indice = 1 To 16
            Tramas(0) &= frmMain.dgvCalibracionRadio.Item(indice, 0).Value & ","
        Next
        For indice = 1 To 16
            Tramas(0) &= frmMain.dgvCalibracionRadio.Item(indice, 1).Value & ","
        Next
        Tramas(0) = Tramas(0).Substring(0, Tramas(0).Length - 1)
        Tramas(1) &= "$MTUPC,03," & IdRemoto & "," & NumRemoto & ",8096,32,"
        For indice = 1 To 16
            Tramas(1) &= frmMain.dgvCalibracionRadio.Item(indice, 2).Value & ","
        Next
        For indice = 1 To 16
            Tramas(1) &= frmMain.dgvCalibracionRadio.Item(indice, 3).Value & ","
        Next
        Tramas(1) = Tramas(1).Substring(0, Tramas(1).Length - 1)
        Tramas(2) &= "$MTUPC,03," & IdRemoto & "," & NumRemoto & ",8128,32,"
        For indice = 1 To 16
            Tramas(2) &= frmMain.dgvCalibracionRadio.Item(indice, 4).Value & ","
        Next
        For indice = 1 To 16
            Tramas(2) &= frmMain.dgvCalibracionRadio.Item(indice, 5).Value & ","
        Next
        Tramas(2) = Tramas(2).Substring(0, Tramas(2).Length - 1)
        ' The last block holds only 4 values, taken from columns 1 to 4 of row 6, which is why the
        ' header count is 4.
        Tramas(3) &= "$MTUPC,03," & IdRemoto & "," & NumRemoto & ",8160,4,"
        For indice = 1 To 4
            Tramas(3) &= frmMain.dgvCalibracionRadio.Item(indice, 6).Value & ","
        Next
        Tramas(3) = Tramas(3).Substring(0, Tramas(3).Length - 1)
        LastTramaConfEscrituraMTU300 = ""
        MTU300_Enviar_VectorTramasYProcesarRespuesta(Tramas, 3)
    End Sub


    ''' <summary>
    ''' Nombre y número de la baliza a los que van las tramas (por defecto, las de parámetros de
    ''' Config ER): vacíos con la casilla de conexión directa marcada (chkRS232Directo); si no, los
    ''' de las cajas de nombre y número (txtIDBaliza y txtNumBaliza). Sin ninguno de los dos, y sin
    ''' conexión directa, muestra el mensaje 1017 y devuelve False.
    ''' </summary>
    Public Function MTU300_DestinoTramas(ByRef IdRemoto As String, ByRef NumRemoto As String, Optional ByVal Directa As CheckBox = Nothing, Optional ByVal Nombre As TextBox = Nothing, Optional ByVal Numero As TextBox = Nothing) As Boolean
        If Directa Is Nothing Then Directa = frmMain.chkRS232Directo
        If Nombre Is Nothing Then Nombre = frmMain.txtIDBaliza
        If Numero Is Nothing Then Numero = frmMain.txtNumBaliza
        If Directa.Checked Then
            IdRemoto = ""
            NumRemoto = ""
        Else
            ' In remote mode the beacon ID and number serve as the frame's address and are also
            ' encoded into the data of frame 0.
            If Nombre.Text.Length = 0 And Numero.Text.Length = 0 Then
                MsgBox(mvarCadenasRecursos(Idioma_Mensaje.MANTENIMIENTO_NO_ID), MsgBoxStyle.Exclamation, "Error")
                Return False
            Else
                IdRemoto = Nombre.Text
                NumRemoto = Numero.Text
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' Builds three frames at addresses 0, 35 and 75 with 35, 40 and 38 values. Each frame starts
    ''' where the previous one ends, since 0 + 35 = 35 and 35 + 40 = 75. Adding or removing a field
    ''' shifts every later address.
    ''' </summary>
    Private Sub MTU300_EscribirMemoriaMTU300_ParametrosGenerales()

        ' =============================================================
        ' Envie a la MTU300 la trama de configuración general
        ' -------------------------------------------------------------

        On Error Resume Next

        ' With Resume Next, a failed CInt leaves valorInteger holding the previous field's value,
        ' and that value is then sent in the failed field's place.
        Dim Tramas(2) As String
        Dim primerByte As String = ""
        Dim segundoByte As String = ""
        Dim valorInteger As Integer = 0
        Dim valorDecimal As String = ""
        Dim cont As Integer = 0
        Dim IdRemoto As String = ""
        Dim NumRemoto As String = ""

        'Comprobar si es conexión directa 
        If Not MTU300_DestinoTramas(IdRemoto, NumRemoto) Then Exit Sub

        ' Frame 0 must come to exactly 35 values: 3 network values, 2 for minutes, 1 superframe
        ' value, 1 length, 14 ID slots, then 2+2+2+2+2 and four single values.
        Tramas(0) = "$MTUPC,03," & IdRemoto & "," & NumRemoto & ",0,35,"
        'ID de la red
        Tramas(0) &= frmMain.txtIDred.Text & ","
        Tramas(0) &= frmMain.txtUltimaIDL.Text & ","
        Tramas(0) &= frmMain.txtUltimaIDH.Text & ","

        'Minutos maximos sin notificar 
        valorInteger = CInt(frmMain.txtMinutMaxSinNot.Text)
        ' Two-byte fields are sent high byte first. For example, 1000 becomes 3,232 (3*256 + 232).
        ' Both parts are bytes only for values from 0 to 65535.
        primerByte = CStr(valorInteger \ &H100)
        segundoByte = CStr(valorInteger Mod &H100)
        Tramas(0) &= primerByte & "," & segundoByte & ","
        'Longitud del superframe
        Tramas(0) &= frmMain.txtLongSuperframe.Text & ","

        'Longitud de ID Baliza
        Tramas(0) &= frmMain.txtIDBaliza.Text.Length & ","
        'ID de la baliza
        For cont = 0 To frmMain.txtIDBaliza.Text.Length - 1
            ' Each character is sent as its Asc code, so "AB" becomes 65,66. The padding below
            ' adds 14 - length empty fields, which fills 14 slots only when the ID has at most 14
            ' characters.
            Tramas(0) &= Asc(CharAt(frmMain.txtIDBaliza.Text, cont)) & ","
        Next
        'Padding
        Tramas(0) = Tramas(0).PadRight(Tramas(0).Length + (14 - frmMain.txtIDBaliza.Text.Length), ","c)
        'Numero de la baliza
        valorInteger = CInt(frmMain.txtNumBaliza.Text)
        primerByte = CStr(valorInteger \ &H100)
        segundoByte = CStr(valorInteger Mod &H100)
        Tramas(0) &= primerByte & "," & segundoByte & ","

        'Tension de batería mínima antes de RESET
        valorDecimal = ConvertirDecimalEntero(frmMain.txtTensionBateriaBaja.Text, 2, 2)
        ' The converted decimal must fit in 0 to 65535 to split into two bytes.
        valorInteger = CInt(valorDecimal)
        primerByte = CStr(valorInteger \ &H100)
        segundoByte = CStr(valorInteger Mod &H100)
        Tramas(0) &= primerByte & "," & segundoByte & ","

        'Maxima corriente fija de baliza
        valorDecimal = CStr(CInt(ConvertirDecimalEntero(frmMain.txtMaxCorrienteBaliza.Text, 2, 2)))
        valorInteger = CInt(valorDecimal)
        primerByte = CStr(valorInteger \ &H100)
        segundoByte = CStr(valorInteger Mod &H100)
        Tramas(0) &= primerByte & "," & segundoByte & ","

        'Corriente en reposo nocturna Baja precission
        valorDecimal = ConvertirDecimalEntero(frmMain.txtCorrienteNoche.Text, 2, 2)
        valorInteger = CInt(valorDecimal)
        primerByte = CStr(valorInteger \ &H100)
        segundoByte = CStr(valorInteger Mod &H100)
        Tramas(0) &= primerByte & "," & segundoByte & ","

        'Corriente en reposo nocturna de deteccion magnetica Baja precission
        valorDecimal = ConvertirDecimalEntero(frmMain.txtCorrienteDetecNoche.Text, 2, 2)
        valorInteger = CInt(valorDecimal)
        primerByte = CStr(valorInteger \ &H100)
        segundoByte = CStr(valorInteger Mod &H100)
        Tramas(0) &= primerByte & "," & segundoByte & ","

        'Timeout deteccion magnetica diurna sin agregacion DE BOMBILLAS
        valorInteger = CInt(frmMain.txtTmpDeteccionDia.Text)
        ' Single-byte field with no split, so the value must be 0 to 255.
        primerByte = CStr(valorInteger)
        Tramas(0) &= primerByte & ","

        'Maxima temperatura interior
        valorInteger = CInt(frmMain.txtMaximaTemperatura.Text)
        primerByte = CStr(valorInteger)
        Tramas(0) &= primerByte & ","

        'Horas para reset de la transceiver dSPIC
        Tramas(0) &= frmMain.txtHorasResetRadio.Text & ","

        'Funcionalidad2puerto
        Tramas(0) &= CStr(frmMain.cboxFuncionalidad2puerto.SelectedIndex)


        ' Frame 1 must hold exactly 40 values, starting at address 35.
        Tramas(1) = "$MTUPC,03," & IdRemoto & "," & NumRemoto & ",35,40,"

        'Modulo GPS
        If (frmMain.chkModGPS.Checked) Then
            Tramas(1) &= "1,"
        Else
            Tramas(1) &= "0,"
        End If

        'Tiempo que se mantiene ON el GPS en MO (En segundos)
        Tramas(1) &= CStr(frmMain.txtTiempoOnGPS.Text) & ","

        'Tiempo en minutos que se para el GPS despues de encendido
        Tramas(1) &= CStr(frmMain.txtTiempoGPSoff.Text) & ","

        'Valor en voltios del Radio Borneo en ADC (2 bytes)

        valorInteger = CInt(frmMain.txtRadioBorneo.Text)
        primerByte = CStr(valorInteger \ &H100)
        segundoByte = CStr(valorInteger Mod &H100)

        Tramas(1) &= primerByte & "," & segundoByte & ","
        valorDecimal = ConvertirDecimalEntero(frmMain.txtMinimaCalidadGPS.Text, 1, 1)

        'Calidad mínima GPS 1 byte longitud 1 precision
        Tramas(1) &= valorDecimal & ","


        'Número mínimo de satélites para dar calidad GPS= Buena
        Tramas(1) &= CStr(frmMain.txtMinSatelites.Text) & ","

        'Rpm para reportar

        valorDecimal = ConvertirDecimalEntero(frmMain.txtRPM.Text, 2, 1)
        Tramas(1) &= valorDecimal & ","

        'Salidas Digitales (1 byte, un bit por salida en funcion del orden de los radiobutton)
        'Convertimos a binario y a decimal

        If frmMain.rbAbierto1.Checked Then
            ' Output 1 is written first and each later output is prepended, so output 1 is the
            ' lowest bit. Open means 0, anything else means 1.
            valorDecimal = "0"
        Else
            valorDecimal = "1"
        End If

        If frmMain.rbAbierto2.Checked Then
            valorDecimal = "0" & valorDecimal
        Else
            valorDecimal = "1" & valorDecimal
        End If

        If frmMain.rbAbierto3.Checked Then
            valorDecimal = "0" & valorDecimal
        Else
            valorDecimal = "1" & valorDecimal
        End If

        If frmMain.rbAbierto4.Checked Then
            valorDecimal = "0" & valorDecimal
        Else
            valorDecimal = "1" & valorDecimal
        End If

        ' Padded to 8 digits. For example, outputs 1 and 3 closed and 2 and 4 open give
        ' "00000101", which is 5.
        valorDecimal = "0000" & valorDecimal
        valorInteger = BinaryStringToInteger(valorDecimal)
        primerByte = CStr(valorInteger)
        Tramas(1) &= primerByte & ","

        'Password para poder tener acceso a la configuración de la baliza por radio
        valorInteger = CInt(frmMain.txtPassword.Text)
        primerByte = CStr(valorInteger \ &H100)
        segundoByte = CStr(valorInteger Mod &H100)

        Tramas(1) &= primerByte & "," & segundoByte & ","

        'Clase de potencia asociada al Radio Borneo

        Tramas(1) &= CStr(frmMain.cboxNivelPotencia.SelectedIndex) & ","

        'Modo asociado (secuencial o automático)

        Tramas(1) &= CStr(frmMain.cboxModoAsociacion.SelectedIndex) & ","

        'Criterio asociado (calidad o robustez)

        Tramas(1) &= CStr(frmMain.cboxCriterioAsociacion.SelectedIndex) & ","


        'Si esta activo el modo ahorro de energia

        Tramas(1) &= CStr(frmMain.cboxModoBajoConsumo.SelectedIndex) & ","

        'Si desvío horario es negativo o positivo (0 positivo 1 negativo)   

        If CStr(frmMain.cboxSignoDesvio.SelectedItem.ToString).Equals("+") Then
            Tramas(1) &= "0" & ","
        Else
            Tramas(1) &= "1" & ","
        End If

        'Valor de desvío horario (Horas)
        Tramas(1) &= frmMain.txtDesvioHoras.Text & ","

        'Valor de desvío horario (Minutos)
        Tramas(1) &= frmMain.txtDesvioMin.Text & ","

        'Mes en que se realiza el adelanto de hora

        Tramas(1) &= frmMain.cmbMesAdelantoHora.SelectedIndex & ","

        'Mes en que se realiza el atraso de hora

        Tramas(1) &= frmMain.cmbMesAtrasoHora.SelectedIndex & ","

        'Ajuste de corriente de baliza

        valorInteger = CInt(frmMain.txtAjusteCorrienteBaliza.Text)
        primerByte = CStr(valorInteger \ &H100)
        segundoByte = CStr(valorInteger Mod &H100)

        Tramas(1) &= primerByte & "," & segundoByte & ","

        'Sincronismo

        Tramas(1) &= CStr(frmMain.cboxSincronismo.SelectedIndex) & ","

        'Offset Sincronismo

        Tramas(1) &= frmMain.txtOffsetSincronismo.Text & ","

        'Minutos entre interrogaciones

        Tramas(1) &= frmMain.txtMinInterrogacion.Text & ","

        'Baliza de emergencia
        Tramas(1) &= frmMain.cboxBalizaEmergencia.SelectedIndex & ","


        'Minutos entre interrogaciones MFSINCLOC
        Tramas(1) &= frmMain.txtMinutosInterrogacionMFSINCLOC.Text & ","


        'Minutos de reset MFSINCLOC

        Tramas(1) &= frmMain.txtMinutosResetMFSINCLOC.Text & ","

        'Fondo de Escala Drenaje Bombilla

        Tramas(1) &= CStr(frmMain.cboxFondoEscala.SelectedIndex) & ","

        'Funcionalidad Externa

        Tramas(1) &= CStr(frmMain.cboxFuncionalidadExterna.SelectedIndex) & ","


        'Temporizador Activación Salida Externa1

        valorInteger = ConvertirDecimalEntero(frmMain.txtTmpActivacionExt1.Text, 3, 1)

        primerByte = CStr(valorInteger \ &H100)
        segundoByte = CStr(valorInteger Mod &H100)

        Tramas(1) &= primerByte & "," & segundoByte & ","


        'Temporizador Activación Salida externa 2

        valorInteger = ConvertirDecimalEntero(frmMain.txtTmpActivacionExt2.Text, 3, 1)

        primerByte = CStr(valorInteger \ &H100)
        segundoByte = CStr(valorInteger Mod &H100)

        Tramas(1) &= primerByte & "," & segundoByte & ","

        'Temporizador Activación Salida externa 3

        valorInteger = ConvertirDecimalEntero(frmMain.txtTmpActivacionExt3.Text, 3, 1)
        primerByte = CStr(valorInteger \ &H100)
        segundoByte = CStr(valorInteger Mod &H100)

        Tramas(1) &= primerByte & "," & segundoByte & ","

        'Temporizador Activación Salida externa 4

        valorInteger = ConvertirDecimalEntero(frmMain.txtTmpActivacionExt4.Text, 3, 1)

        primerByte = CStr(valorInteger \ &H100)
        segundoByte = CStr(valorInteger Mod &H100)

        Tramas(1) &= primerByte & "," & segundoByte & ","


        'Variación mínima de distancia

        valorInteger = CInt(frmMain.txtMaximaVariacionDistancia.Text)
        primerByte = CStr(valorInteger \ &H100)
        segundoByte = CStr(valorInteger Mod &H100)

        ' No trailing comma here, because this value closes frame 1.
        Tramas(1) &= primerByte & "," & segundoByte


        ' Frame 2 must hold exactly 38 values, starting at address 75.
        Tramas(2) = "$MTUPC,03," & IdRemoto & "," & NumRemoto & ",75,38,"


        'MTU200
        Tramas(2) &= CStr(frmMain.txtPasswordMTU200.TextLength) & ","
        ' Same layout as the beacon ID: a length, then the character codes, then empty fields up
        ' to 14 slots.
        For cont = 0 To frmMain.txtPasswordMTU200.Text.Length - 1
            Tramas(2) &= Asc(CharAt(frmMain.txtPasswordMTU200.Text, cont)) & ","
        Next
        'Padding
        Tramas(2) = Tramas(2).PadRight(Tramas(2).Length + (14 - frmMain.txtPasswordMTU200.Text.Length), ","c)
        Tramas(2) &= frmMain.txtResetSinRegMTU200.Text & ","
        Tramas(2) &= frmMain.txtTimeoutMTU200.Text & ","
        'Maximos mensajes en cola
        Tramas(2) &= frmMain.txtMaxMensajesMTU200.Text & ","

        'Segundos para reset (Añadido 0.8.2.2)
        valorInteger = CInt(frmMain.txtResetMTU200.Text)
        primerByte = CStr(valorInteger \ &H100)
        segundoByte = CStr(valorInteger Mod &H100)
        Tramas(2) &= primerByte & "," & segundoByte & ","

        'Salidas normalmente abiertas (Añadido 0.8.3)
        If frmMain.rbnAbiertoMTU200Salida1.Checked Then
            valorDecimal = "0"
        Else
            valorDecimal = "1"
        End If
        If frmMain.rbnAbiertoMTU200Salida2.Checked Then
            valorDecimal = "0" & valorDecimal
        Else
            valorDecimal = "1" & valorDecimal
        End If
        If frmMain.rbnAbiertoMTU200Salida3.Checked Then
            valorDecimal = "0" & valorDecimal
        Else
            valorDecimal = "1" & valorDecimal
        End If
        ' Five zeros plus three output bits make 8 digits. Output 1 is again the lowest bit.
        valorDecimal = "00000" & valorDecimal
        valorInteger = BinaryStringToInteger(valorDecimal)
        Tramas(2) &= CStr(valorInteger) & ","


        'Poner temporizador de desconexión por sincronismo para los radiomodems
        'El valor recomendado es 10 min
        valorInteger = CInt(ConvertirDecimalEntero(frmMain.txtMTU200TmpSalida1.Text, 3, 1))
        primerByte = CStr(valorInteger \ &H100)
        segundoByte = CStr(valorInteger Mod &H100)
        Tramas(2) &= primerByte & "," & segundoByte & ","


        'Poner temporizador de desconexión para los externos
        'El valor recomendado es 20 min
        valorInteger = CInt(ConvertirDecimalEntero(frmMain.txtMTU200TmpSalida2.Text, 3, 1))
        primerByte = CStr(valorInteger \ &H100)
        segundoByte = CStr(valorInteger Mod &H100)
        Tramas(2) &= primerByte & "," & segundoByte & ","

        'Poner temporizador de desconexión para los externos
        'El valor recomendado es 20 min
        valorInteger = CInt(ConvertirDecimalEntero(frmMain.txtMTU200TmpSalida3.Text, 3, 1))
        primerByte = CStr(valorInteger \ &H100)
        segundoByte = CStr(valorInteger Mod &H100)
        Tramas(2) &= primerByte & "," & segundoByte & ","

        'Tiempo de actividad del(los) iridiums en caso de que esta funcionalidad este activada
        Tramas(2) &= frmMain.txtTmpRadioModemActivoDesincronización.Text & ","

        'Porcentaje en hora de actividad del(los) iridiums en caso de que esta funcionalidad este activada
        Tramas(2) &= frmMain.txtPorcentajeRadioModenActivoDesincr.Text & ","

        'Nivel de potencia del radiocraft por seleccionar (+1 porque no se usará el nivel 0)
        Tramas(2) &= (CStr(frmMain.cboxPotenciaRadiocraft.SelectedIndex + 1) & ",")

        'Segundos de duración del bit de sincronismo nivel alto
        Tramas(2) &= frmMain.txtSegundosRadiocraftON.Text & ","
        'Segundos de duración del bit de sincronismo nivel bajo
        Tramas(2) &= frmMain.txtSegundosRadiocraftOFF.Text & ","
        'Tiempo de espera después de encender un sbd por si fuera necesario hacer reset
        Tramas(2) &= frmMain.txtTiempoIridiumOn.Text & ","
        'Tiempo de espera después de apagar un sbd por si fuera necesario hacer reset
        Tramas(2) &= frmMain.txtTiempoIridiumOff.Text & ","
        'Tipo de modem sBD en relación con la combo de selección del radiocraft
        'Si no se ha seleccionado nada, se toma el primero
        If frmMain.cmbTipoDispositivoRadiocraft.SelectedIndex = -1 Then
            ' Writes the default back into the form so the screen shows the value that was sent.
            ' It also keeps -1 out of the frame.
            frmMain.cmbTipoDispositivoRadiocraft.SelectedIndex = 0
        End If
        Tramas(2) &= CStr(frmMain.cmbTipoDispositivoRadiocraft.SelectedIndex) & ","

        'Poner tipo de dispositivo conectado a las salidas auxiliares (Añadido 0.8.3)
        If frmMain.cmbTipoExterna1.SelectedIndex = -1 Then
            frmMain.cmbTipoExterna1.SelectedIndex = 0
        End If
        If frmMain.cmbTipoExterna2.SelectedIndex = -1 Then
            frmMain.cmbTipoExterna2.SelectedIndex = 0
        End If
        If frmMain.cmbTipoExterna3.SelectedIndex = -1 Then
            frmMain.cmbTipoExterna3.SelectedIndex = 0
        End If
        If frmMain.cmbTipoExterna4.SelectedIndex = -1 Then
            frmMain.cmbTipoExterna4.SelectedIndex = 0
        End If

        ' Each index is used as a binary digit, with device 1 as the lowest bit, so every index
        ' must be 0 or 1. For example, devices 1 and 3 at index 1 give "00000101", which is 5.
        valorDecimal = "0000" & CStr(frmMain.cmbTipoExterna4.SelectedIndex) & _
        CStr(frmMain.cmbTipoExterna3.SelectedIndex) & _
         CStr(frmMain.cmbTipoExterna2.SelectedIndex) & _
         CStr(frmMain.cmbTipoExterna1.SelectedIndex)

        valorInteger = BinaryStringToInteger(valorDecimal)
        Tramas(2) &= CStr(valorInteger) & ","

        'frecuencia radiocraft 1 en kHZ 2 en MHZ
        Tramas(2) &= CStr(frmMain.cmbFrecuenciaRadiocraft.SelectedIndex) & ","
        'Tipo de SBD ( 0 INMARSAT 1 IRIDIUM) (2 parametrizable basado en inmarsat 3 parametrizable basado en iridium) 4 SBD4APLELEC 5 IRIDIUM SHORTDATA
        Tramas(2) &= CStr(frmMain.cmbTipoSBD.SelectedIndex)
        ' Cleared before every send so no value from an earlier write remains when the reply is
        ' processed.
        LastTramaConfEscrituraMTU300 = ""
        MTU300_Enviar_VectorTramasYProcesarRespuesta(Tramas, 3)


    End Sub

End Module
