''' <summary>
''' Turns what is entered on the main form's transceiver screens into comma-separated "$MTUPC" text
''' frames and passes each batch as a string array to TRNS_Enviar_VectorTramasYProcesarRespuesta,
''' together with the frame type as a string. The general-parameter write checks the form, builds
''' eight type-11 frames from text boxes, combos, checkboxes and radio buttons, and only if that
''' succeeds sends a lone type-15 frame. Radio memory and radio calibration each build four type-11
''' frames from a grid, and the coordinator reset sends a lone type-19 frame. Every type-11 frame
''' reads "$MTUPC,11,start,count,values", and the start of each frame equals the previous start plus
''' the previous count, e.g. 7936 + 32 = 7968. Before each send, the module empties the shared field
''' matching that frame type.
''' </summary>
Module Mod_TRNS_EscribirParametros

    ''' <summary>
    ''' Runs three steps in order: form check, then the parameter frames, then the type-15 frame. A
    ''' failure in an earlier step stops the later ones.
    ''' </summary>
    Public Sub TRNS_EscribirMemoriaTransceiver()

        Try

            ' ComprobarFormularioTRNS must pass before anything is read or sent. A failed check
            ' ends here without any message from this method.
            If Not ComprobarFormularioTRNS() Then

                Exit Sub

            End If

            ' The builder catches its own exceptions and returns False, so a bad field value ends
            ' the write here with its own message, and the type-15 frame is not sent.
            If Not TRNS_EscribirMemoriaTransceiver_ParametrosGenerales() Then Exit Sub

            ' Runs only after the eight type-11 frames have been handed over, so the type-15 frame
            ' always follows them.
            TRNS_EnviarTramaConfirmacionActualizacionParametros()

        Catch ex As Exception

            MsgBox("23 Error" & Err.Description, MsgBoxStyle.Critical)

        End Try


    End Sub

    ''' <summary>
    ''' Sends the eight data rows of dgvMemoriaRadioCoordinador as four frames. Each frame carries
    ''' two rows of 16 values (columns 1 to 16; column 0 is never read). The starts are 7936, 7968,
    ''' 8000 and 8032, each 32 above the one before.
    ''' </summary>
    Public Sub TRNS_EscribirMemoriaRadio()

        Dim strParametros(3) As String

        ' Unlike the general write, this path checks PuertoConectado itself and shows the
        ' localized no-port message instead of sending.
        If Not PuertoConectado Then

            MsgBox(mvarCadenasRecursos(Idioma_Mensaje.MANTENIMIENTO_NO_PUERTO), MsgBoxStyle.Information)

            Exit Sub

        End If

        ' From here on, a cell that throws while being read is skipped and building goes on.
        ' Because & turns a Nothing value into an empty string, an empty cell still adds its comma
        ' and leaves an empty field.
        On Error Resume Next

        ' strParametros(0) starts as Nothing, and & treats that as an empty string, so this yields
        ' just the header.
        strParametros(0) = strParametros(0) & "$MTUPC,11,7936,32,"
        ' Row 0 supplies the first 16 values and row 1, in the next loop, the other 16. That
        ' matches the count of 32 in the header.
        For i = 1 To 16
            strParametros(0) = strParametros(0) & frmMain.dgvMemoriaRadioCoordinador.Item(i, 0).Value & ","
        Next
        For i = 1 To 16
            strParametros(0) = strParametros(0) & frmMain.dgvMemoriaRadioCoordinador.Item(i, 1).Value & ","
        Next
        ' Drops the comma left after the 32nd value, so the frame ends on a value. Frames 1 to 3
        ' are trimmed the same way.
        strParametros(0) = strParametros(0).Substring(0, strParametros(0).Length - 1)
        strParametros(1) = strParametros(1) & "$MTUPC,11,7968,32,"
        For i = 1 To 16
            strParametros(1) = strParametros(1) & frmMain.dgvMemoriaRadioCoordinador.Item(i, 2).Value & ","
        Next
        For i = 1 To 16
            strParametros(1) = strParametros(1) & frmMain.dgvMemoriaRadioCoordinador.Item(i, 3).Value & ","
        Next
        strParametros(1) = strParametros(1).Substring(0, strParametros(1).Length - 1)

        strParametros(2) = strParametros(2) & "$MTUPC,11,8000,32,"
        For i = 1 To 16
            strParametros(2) = strParametros(2) & frmMain.dgvMemoriaRadioCoordinador.Item(i, 4).Value & ","
        Next
        For i = 1 To 16
            strParametros(2) = strParametros(2) & frmMain.dgvMemoriaRadioCoordinador.Item(i, 5).Value & ","
        Next
        strParametros(2) = strParametros(2).Substring(0, strParametros(2).Length - 1)

        strParametros(3) = strParametros(3) & "$MTUPC,11,8032,32,"
        For i = 1 To 16
            strParametros(3) = strParametros(3) & frmMain.dgvMemoriaRadioCoordinador.Item(i, 6).Value & ","
        Next
        For i = 1 To 16
            strParametros(3) = strParametros(3) & frmMain.dgvMemoriaRadioCoordinador.Item(i, 7).Value & ","
        Next
        strParametros(3) = strParametros(3).Substring(0, strParametros(3).Length - 1)

        ' Emptied before every type-11 send in this module. The type-15 send empties
        ' LastTramaConfActualizacionParametrosTRNS instead, and the reset frame touches neither.
        LastTramaConfEscrituraTRNS = ""
        TRNS_Enviar_VectorTramasYProcesarRespuesta(strParametros, "11")

    End Sub

    ''' <summary>
    ''' Same layout as the memory write but reads dgvCalibracionRadioCoordinador. Rows 0 to 5 fill
    ''' three 32-value frames at 8064, 8096 and 8128, and only columns 1 to 4 of row 6 fill the last
    ''' frame. That gives 32 × 3 + 4 = 100 values in all.
    ''' </summary>
    Public Sub TRNS_EscribirCalibracionRadio()

        Dim strParametros(3) As String

        If Not PuertoConectado Then

            MsgBox(mvarCadenasRecursos(Idioma_Mensaje.MANTENIMIENTO_NO_PUERTO), MsgBoxStyle.Information)

            Exit Sub

        End If

        ' As in the memory write, a failing cell read is skipped rather than aborting the batch.
        On Error Resume Next

        strParametros(0) = strParametros(0) & "$MTUPC,11,8064,32,"
        For i = 1 To 16
            strParametros(0) = strParametros(0) & frmMain.dgvCalibracionRadioCoordinador.Item(i, 0).Value & ","
        Next
        For i = 1 To 16
            strParametros(0) = strParametros(0) & frmMain.dgvCalibracionRadioCoordinador.Item(i, 1).Value & ","
        Next
        strParametros(0) = strParametros(0).Substring(0, strParametros(0).Length - 1)

        strParametros(1) = strParametros(1) & "$MTUPC,11,8096,32,"
        For i = 1 To 16
            strParametros(1) = strParametros(1) & frmMain.dgvCalibracionRadioCoordinador.Item(i, 2).Value & ","
        Next
        For i = 1 To 16
            strParametros(1) = strParametros(1) & frmMain.dgvCalibracionRadioCoordinador.Item(i, 3).Value & ","
        Next
        strParametros(1) = strParametros(1).Substring(0, strParametros(1).Length - 1)

        strParametros(2) = strParametros(2) & "$MTUPC,11,8128,32,"
        For i = 1 To 16
            strParametros(2) = strParametros(2) & frmMain.dgvCalibracionRadioCoordinador.Item(i, 4).Value & ","
        Next
        For i = 1 To 16
            strParametros(2) = strParametros(2) & frmMain.dgvCalibracionRadioCoordinador.Item(i, 5).Value & ","
        Next
        strParametros(2) = strParametros(2).Substring(0, strParametros(2).Length - 1)

        ' This header declares 4 values, and only four cells of row 6 are read, so the count and
        ' the loop bound must change together.
        strParametros(3) = strParametros(3) & "$MTUPC,11,8160,4,"
        For i = 1 To 4
            strParametros(3) = strParametros(3) & frmMain.dgvCalibracionRadioCoordinador.Item(i, 6).Value & ","
        Next
        strParametros(3) = strParametros(3).Substring(0, strParametros(3).Length - 1)


        ' Cleared here too, because this batch is sent with the same type "11" as the other
        ' writes.
        LastTramaConfEscrituraTRNS = ""
        TRNS_Enviar_VectorTramasYProcesarRespuesta(strParametros, "11")

    End Sub

    ''' <summary>
    ''' All eight frames are built first and sent in one call at the end. An exception anywhere
    ''' while building, such as CInt on non-numeric text, is reported here, sends none of them and
    ''' returns False.
    ''' </summary>
    Private Function TRNS_EscribirMemoriaTransceiver_ParametrosGenerales() As Boolean

        Dim strPIN As String
        Dim strCadena As String
        Dim intValor As Integer
        Dim intFor As Integer
        Dim strHexa As String
        ' Eight frames whose starts and counts chain: 0+36=36, 36+44=80, 80+33=113, 113+33=146,
        ' 146+33=179, 179+38=217, then 217+20=237, while the last frame starts at 256. Each count
        ' equals the number of values appended to that frame below.
        Dim strParametros(7) As String
        Dim parte1 As Integer
        Dim parte2 As Integer
        Dim parte3 As Integer
        Dim parte4 As Integer
        Dim parte5 As Integer
        Dim parte6 As Integer
        Dim strAPN As String
        Dim longtud As Long
        Try

            strPIN = ""
            strAPN = ""
            strCadena = ""
            intValor = 0
            strHexa = ""
            intFor = 0
            ' The empty fields in this header, plus the 22 values appended below, make up the
            ' declared count of 36. The 22 are PIN 2, PUK 4, twelve single values, the deviation
            ' sign, hours, minutes, the two month indexes, and the beacon password 2.
            strParametros(0) = "$MTUPC,11,0,36,,,,,,,,,,,,,,,"

            ' An empty PIN is sent as two fields holding a space. Otherwise the number is split
            ' into a high byte and a low byte.
            If frmMain.txttrnsPIN.TextLength > 0 Then
                intValor = CInt(frmMain.txttrnsPIN.Text)
                ' strPIN and strAPN are reused throughout as the high and low byte of a 16-bit
                ' value. For example, 1234 gives 1234 \ 256 = 4 and 1234 Mod 256 = 210. CInt also
                ' drops leading zeros, so "0012" is sent as 0,12.
                strPIN = (intValor \ 256)
                strAPN = intValor Mod 256
                strParametros(0) = strParametros(0) & strPIN & "," & strAPN & ","
            Else
                strParametros(0) = strParametros(0) & " , ,"
            End If
            If frmMain.txttrnsPUK.TextLength > 0 Then
                ' The PUK text goes into a Long through implicit conversion. It is then cut into
                ' four bytes, most significant first.
                longtud = frmMain.txttrnsPUK.Text
                ' Worked example: 12345678 \ 65536 = 188 with remainder 24910. Then 188 gives 0
                ' and 188, and 24910 gives 97 and 78, so the fields sent are 0,188,97,78.
                parte1 = longtud \ 65536
                parte4 = longtud Mod 65536
                parte2 = parte1 \ 256
                parte3 = parte1 Mod 256
                parte5 = parte4 \ 256
                parte6 = parte4 Mod 256
                strParametros(0) = strParametros(0) & parte2 & "," & parte3 & "," & parte5 & "," & parte6 & ","
            Else
                strParametros(0) = strParametros(0) & ", , , ,"
            End If
            ' SelectedIndex + 1 makes the first entry 1. With nothing selected, -1 + 1 sends 0.
            strParametros(0) = strParametros(0) & (frmMain.cmbtrnsPuertoRadiomodem.SelectedIndex + 1) & ","
            strParametros(0) = strParametros(0) & frmMain.txttrnsRadioModemInicial.Text & ","
            strParametros(0) = strParametros(0) & frmMain.txttrnsRadioModemFinal.Text & ","
            'Configuracion de propiedades
            If frmMain.chktrnsBandaGSMbit0.Checked = True Then
                ' Builds an 8-character bit string, most significant first. "001" sets the three
                ' lowest places (the two zeros are fixed), and each later checkbox is prepended.
                ' So the box named bitN ends up N places from the right, e.g. only bit0 and bit5
                ' checked gives "00100001".
                strCadena = "001"
            Else
                strCadena = "000"
            End If
            If frmMain.chktrnsBandaGSMbit3.Checked = True Then
                strCadena = "1" & strCadena
            Else
                strCadena = "0" & strCadena
            End If
            If frmMain.chktrnsBandaGSMbit4.Checked = True Then
                strCadena = "1" & strCadena
            Else
                strCadena = "0" & strCadena
            End If
            If frmMain.chktrnsBandaGSMbit5.Checked = True Then
                strCadena = "1" & strCadena
            Else
                strCadena = "0" & strCadena
            End If
            If frmMain.chktrnsBandaGSMbit6.Checked = True Then
                strCadena = "1" & strCadena
            Else
                strCadena = "0" & strCadena
            End If
            If frmMain.chktrnsBandaGSMbit7.Checked = True Then
                strCadena = "1" & strCadena
            Else
                strCadena = "0" & strCadena
            End If

            ' Only this one number goes into the frame, not the bit string.
            intValor = BinaryStringToInteger(strCadena)
            strParametros(0) = strParametros(0) & intValor & ","

            ' The result is placed in the frame as a single value. The timeout responses and
            ' input/output times further down use the same helper but are split into two bytes.
            strCadena = ConvertirDecimalEntero(frmMain.txttrnsTimeoutRadioModem.Text, 2, 1)
            strParametros(0) = strParametros(0) & strCadena & ","
            strParametros(0) = strParametros(0) & frmMain.txttrnsFrecInterrogacionMMB02.Text & ","

            ' Second flag byte: Radio is the rightmost character, then GPRS, GPS, RadioModem and
            ' SMS. The Iridium prefix below adds two fixed zeros, which puts Iridium at the sixth
            ' place from the right and completes 8 characters.
            If frmMain.chktrnsRadio.Checked = True Then
                strCadena = "1"
            Else
                strCadena = "0"
            End If
            If frmMain.chktrnsGPRS.Checked = True Then
                strCadena = "1" & strCadena
            Else
                strCadena = "0" & strCadena
            End If
            If frmMain.chktrnsGPS.Checked = True Then
                strCadena = "1" & strCadena
            Else
                strCadena = "0" & strCadena
            End If
            If frmMain.chktrnsRadioModem.Checked = True Then
                strCadena = "1" & strCadena
            Else
                strCadena = "0" & strCadena
            End If
            If frmMain.chktrnsSMS.Checked = True Then
                strCadena = "1" & strCadena
            Else
                strCadena = "0" & strCadena
            End If
            If frmMain.chktrnsIridium.Checked = True Then
                strCadena = "001" & strCadena
            Else
                strCadena = "000" & strCadena
            End If

            intValor = BinaryStringToInteger(strCadena)
            strParametros(0) = strParametros(0) & intValor & ","

            strParametros(0) = strParametros(0) & ConvertirDecimalEntero(frmMain.txttransDuracionSlotRadioModem.Text, 2, 1) & ","

            strParametros(0) = strParametros(0) & frmMain.txttransReintentosMensajesRModem.Text & ","

            ' If no item is selected, SelectedItem is Nothing and Equals throws. The catch then
            ' reports it, and no frame is sent.
            If frmMain.cmbtrnsSignoDesvio.SelectedItem.Equals("-") Then
                strParametros(0) = strParametros(0) & "1" & ","
            Else
                strParametros(0) = strParametros(0) & "0" & ","
            End If

            strParametros(0) = strParametros(0) & frmMain.txttrnsDesvioHoras.Text & ","
            strParametros(0) = strParametros(0) & frmMain.txttrnsDesvioMinutos.Text & ","
            strParametros(0) = strParametros(0) & frmMain.cmbtrnsMesAdelanto.SelectedIndex & ","
            strParametros(0) = strParametros(0) & frmMain.cmbtrnsMesAtraso.SelectedIndex & ","

            ' Unlike PIN, PUK and the other word values, this field has no empty-text branch. An
            ' empty password makes CInt throw and stops the whole write.
            intValor = CInt(frmMain.txttrnsPassBaliza.Text)
            strPIN = (intValor \ 256)
            strAPN = intValor Mod 256
            strParametros(0) = strParametros(0) & strPIN & "," & strAPN

            ' Frame 1 holds 44 values: twelve single values, the two 2-byte minute values, the
            ' Ethernet and NMEA bytes, three more single values, the key (1 length + 14 codes),
            ' and eight DNS octets.
            strParametros(1) = "$MTUPC,11,36,44," & frmMain.txttrnsMinutosOnGPS.Text & ","
            strParametros(1) = strParametros(1) & frmMain.txttrnsMinutosOffGPS.Text & ","
            strParametros(1) = strParametros(1) & frmMain.txttrnsCantidadSatelites.Text & ","
            strParametros(1) = strParametros(1) & frmMain.txttrnsCalidadMinimagps.Text & ","
            strParametros(1) = strParametros(1) & frmMain.txttrnsTiempoSleepRadio.Text & ","
            strParametros(1) = strParametros(1) & frmMain.cmbtrnsPotenciaRadio.SelectedIndex & ","
            strParametros(1) = strParametros(1) & frmMain.cmbtrnsModoAsociacion.SelectedIndex & ","
            strParametros(1) = strParametros(1) & frmMain.txttrnsIDRed.Text & ","
            ' The combo index is offset by 3, so the first entry is sent as 3.
            strParametros(1) = strParametros(1) & frmMain.cmbtrnsBaseDeTiempos.SelectedIndex + 3 & ","
            strParametros(1) = strParametros(1) & frmMain.txttrnsDuracionSuperframe.Text & ","
            strParametros(1) = strParametros(1) & frmMain.cmbtrnsModoBajoConsumo.SelectedIndex & ","
            strParametros(1) = strParametros(1) & frmMain.txttrnsReenvioMensajesRadio.Text & ","
            ' Same high/low split as the PIN. An empty box sends two empty fields, so the value
            ' count stays at 44.
            If frmMain.txttrnsMinRefrEstadoBalizas.TextLength > 0 Then
                intValor = CInt(frmMain.txttrnsMinRefrEstadoBalizas.Text)
                strPIN = (intValor \ 256)
                strAPN = intValor Mod 256
                strParametros(1) = strParametros(1) & strPIN & "," & strAPN & ","
            Else
                strParametros(1) = strParametros(1) & ",,"
            End If
            If frmMain.txttrnsMinBalizasInactiva.Text.Length > 0 Then
                intValor = CInt(frmMain.txttrnsMinBalizasInactiva.Text)
                strPIN = (intValor \ 256)
                strAPN = intValor Mod 256
                strParametros(1) = strParametros(1) & strPIN & "," & strAPN & ","
            Else
                strParametros(1) = strParametros(1) & ",,"
            End If

            'Configuracion Ethernet
            If frmMain.chktrnsEthernetRS485A.Checked = True Then
                ' Ethernet routing byte: RS485A is the rightmost character, followed by RS485B,
                ' RS232A, RS232B, GPRS and SMS. The "01"/"00" prefix puts Iridium seventh from the
                ' right and fixes the top character at 0.
                strCadena = "1"
            Else
                strCadena = "0"
            End If
            If frmMain.chktrnsEthernetRS485B.Checked = True Then
                strCadena = "1" & strCadena
            Else
                strCadena = "0" & strCadena
            End If
            If frmMain.chktrnsEthernetRS232A.Checked = True Then
                strCadena = "1" & strCadena
            Else
                strCadena = "0" & strCadena
            End If
            If frmMain.chktrnsEthernetRS232B.Checked = True Then
                strCadena = "1" & strCadena
            Else
                strCadena = "0" & strCadena
            End If
            If frmMain.chktrnsEthernetGPRS.Checked = True Then
                strCadena = "1" & strCadena
            Else
                strCadena = "0" & strCadena
            End If
            If frmMain.chktrnsEthernetSMS.Checked = True Then
                strCadena = "1" & strCadena
            Else
                strCadena = "0" & strCadena
            End If
            If frmMain.chktrnsEthernetIridium.Checked = True Then
                strCadena = "01" & strCadena
            Else
                strCadena = "00" & strCadena
            End If
            intValor = BinaryStringToInteger(strCadena)
            strParametros(1) = strParametros(1) & intValor & ","

            'Configuracion Nmea
            If frmMain.chktrnsNmeaRS485A.Checked = True Then
                ' The NMEA byte uses exactly the same character order as the Ethernet byte above,
                ' so the two must be changed together.
                strCadena = "1"
            Else
                strCadena = "0"
            End If
            If frmMain.chktrnsNmeaRS485B.Checked = True Then
                strCadena = "1" & strCadena
            Else
                strCadena = "0" & strCadena
            End If
            If frmMain.chktrnsNmeaRS232A.Checked = True Then
                strCadena = "1" & strCadena
            Else
                strCadena = "0" & strCadena
            End If
            If frmMain.chktrnsNmeaRS232B.Checked = True Then
                strCadena = "1" & strCadena
            Else
                strCadena = "0" & strCadena
            End If
            If frmMain.chktrnsNmeaGPRS.Checked = True Then
                strCadena = "1" & strCadena
            Else
                strCadena = "0" & strCadena
            End If
            If frmMain.chktrnsNmeaSMS.Checked = True Then
                strCadena = "1" & strCadena
            Else
                strCadena = "0" & strCadena
            End If
            If frmMain.chktrnsNmeaIridium.Checked = True Then
                strCadena = "01" & strCadena
            Else
                strCadena = "00" & strCadena
            End If

            intValor = BinaryStringToInteger(strCadena)
            strParametros(1) = strParametros(1) & intValor & ","
            strParametros(1) = strParametros(1) & frmMain.txttrnsHorasResetRadio.Text & ","
            strParametros(1) = strParametros(1) & frmMain.txttrnsFrecuenciaSincronizacionRModem.Text & ","
            ' As with the radiomodem port, the first entry goes out as 1, and no selection goes
            ' out as 0.
            strParametros(1) = strParametros(1) & frmMain.cmbtrnsPuertoIridium.SelectedIndex + 1 & ","

            ' Each character is sent as its character code followed by a comma, e.g. "ab" becomes
            ' "97,98,".
            strHexa = ""
            For intFor = 1 To frmMain.txttrnsClaveEthernet.TextLength
                strHexa = strHexa & Microsoft.VisualBasic.Asc(Mid(frmMain.txttrnsClaveEthernet.Text, intFor, 1)) & ","
            Next
            ' The character count comes first, so the device receives the length followed by the
            ' codes.
            strParametros(1) = strParametros(1) & frmMain.txttrnsClaveEthernet.TextLength & "," & strHexa

            ' Adds one comma per unused place up to 14, so the key always fills 14 fields. For
            ' example, a 3-character key adds 11 empty fields. Text longer than 14 gets no
            ' padding, since PadRight never shortens a string.
            strParametros(1) = strParametros(1).PadRight(strParametros(1).Length + (14 - frmMain.txttrnsClaveEthernet.TextLength), ",")
            strParametros(1) = strParametros(1) & frmMain.txttrnsDNS1_1.Text & ","
            strParametros(1) = strParametros(1) & frmMain.txttrnsDNS1_2.Text & ","
            strParametros(1) = strParametros(1) & frmMain.txttrnsDNS1_3.Text & ","
            strParametros(1) = strParametros(1) & frmMain.txttrnsDNS1_4.Text & ","
            strParametros(1) = strParametros(1) & frmMain.txttrnsDNS2_1.Text & ","
            strParametros(1) = strParametros(1) & frmMain.txttrnsDNS2_2.Text & ","
            strParametros(1) = strParametros(1) & frmMain.txttrnsDNS2_3.Text & ","
            strParametros(1) = strParametros(1) & frmMain.txttrnsDNS2_4.Text

            ' Frame 2 holds 33 values: the APN length plus 32 code or empty fields.
            strParametros(2) = "$MTUPC,11,80,33,"
            strHexa = ""
            For intFor = 1 To frmMain.txttrnsAPN.TextLength
                strHexa = strHexa & Microsoft.VisualBasic.Asc(Mid(frmMain.txttrnsAPN.Text, intFor, 1)) & ","
            Next
            strParametros(2) = strParametros(2) & frmMain.txttrnsAPN.TextLength & "," & strHexa
            ' Pads to 32 code fields. An empty APN yields "0," followed by 32 commas.
            strParametros(2) = strParametros(2).PadRight(strParametros(2).Length + (32 - frmMain.txttrnsAPN.TextLength), ",")
            ' Removes the final comma, which no later value follows, so the frame ends with its
            ' last field.
            strParametros(2) = strParametros(2).Remove(strParametros(2).Length - 1, 1)

            ' Same 1 + 32 layout as the APN, for the GPRS user.
            strParametros(3) = "$MTUPC,11,113,33,"
            strHexa = ""
            For intFor = 1 To frmMain.txttrnsUsuarioGPRS.TextLength
                strHexa = strHexa & Microsoft.VisualBasic.Asc(Mid(frmMain.txttrnsUsuarioGPRS.Text, intFor, 1)) & ","
            Next
            strParametros(3) = strParametros(3) & frmMain.txttrnsUsuarioGPRS.TextLength & "," & strHexa
            strParametros(3) = strParametros(3).PadRight(strParametros(3).Length + (32 - frmMain.txttrnsUsuarioGPRS.TextLength), ",")
            strParametros(3) = strParametros(3).Remove(strParametros(3).Length - 1, 1)

            ' Same 1 + 32 layout again, for the GPRS password.
            strParametros(4) = "$MTUPC,11,146,33,"
            strHexa = ""
            For intFor = 1 To frmMain.txttrnsClaveGPRS.TextLength
                strHexa = strHexa & Microsoft.VisualBasic.Asc(Mid(frmMain.txttrnsClaveGPRS.Text, intFor, 1)) & ","
            Next
            strParametros(4) = strParametros(4) & frmMain.txttrnsClaveGPRS.TextLength & "," & strHexa
            strParametros(4) = strParametros(4).PadRight(strParametros(4).Length + (32 - frmMain.txttrnsClaveGPRS.TextLength), ",")
            strParametros(4) = strParametros(4).Remove(strParametros(4).Length - 1, 1)

            ' Frame 5 holds 38 values: 1 + 32 for the address, then type 1, port 2, mode 1 and
            ' minutes 1.
            strParametros(5) = "$MTUPC,11,179,38,"
            strHexa = ""
            For intFor = 1 To frmMain.txttrnsDireccionGPRS.TextLength
                strHexa = strHexa & Microsoft.VisualBasic.Asc(Mid(frmMain.txttrnsDireccionGPRS.Text, intFor, 1)) & ","
            Next
            strParametros(5) = strParametros(5) & frmMain.txttrnsDireccionGPRS.TextLength & "," & strHexa
            ' The comma is not removed here, because more values follow the padded address.
            strParametros(5) = strParametros(5).PadRight(strParametros(5).Length + (32 - frmMain.txttrnsDireccionGPRS.TextLength), ",")
            ' SelectedIndex is sent unchanged here, so the first type is 0.
            strParametros(5) = strParametros(5) & frmMain.cmbtrnsTipoGPRS.SelectedIndex & ","
            If frmMain.txttrnsPuertoGPRS.TextLength > 0 Then
                intValor = CInt(frmMain.txttrnsPuertoGPRS.Text)
                strPIN = (intValor \ 256)
                strAPN = intValor Mod 256
                strParametros(5) = strParametros(5) & strPIN & "," & strAPN & ","
            Else
                strParametros(5) = strParametros(5) & ",,"
            End If

            strParametros(5) = strParametros(5) & frmMain.cmbtrnsModoGPRS.SelectedIndex & ","

            strParametros(5) = strParametros(5) & frmMain.txttrnsMinutosSinGPRS.Text

            ' Frame 6 holds 20 values: the input byte, two 2-byte input times, the output byte,
            ' three 2-byte output times, three single values, the power index, a 2-byte timeout,
            ' the network ID and the frequency index.
            strParametros(6) = "$MTUPC,11,217,20,"
            ' A checked "Abierto" button gives 0 and an unchecked one gives 1. Input 1 is the
            ' rightmost character.
            If frmMain.rbntrnsAbiertoEntrada1.Checked = True Then
                strCadena = "0"
            Else
                strCadena = "1"
            End If
            If frmMain.rbntrnsAbiertoEntrada2.Checked = True Then
                strCadena = "0" & strCadena
            Else
                strCadena = "1" & strCadena
            End If
            ' The six zeros pad the two input characters to 8.
            strCadena = "000000" & strCadena
            intValor = BinaryStringToInteger(strCadena)
            strParametros(6) = strParametros(6) & intValor & ","
            ' The helper's result is split into two bytes here, unlike the first timeout value in
            ' frame 0.
            intValor = ConvertirDecimalEntero(frmMain.txttrnsTmpEntrada1.Text, 3, 1)
            strPIN = (intValor \ 256)
            strAPN = intValor Mod 256
            strParametros(6) = strParametros(6) & strPIN & "," & strAPN & ","
            intValor = ConvertirDecimalEntero(frmMain.txttrnsTmpEntrada2.Text, 3, 1)
            strPIN = (intValor \ 256)
            strAPN = intValor Mod 256
            strParametros(6) = strParametros(6) & strPIN & "," & strAPN & ","

            ' Same convention as the inputs, checked gives 0, for three outputs with output 1
            ' rightmost. Five leading zeros make 8 characters.
            If frmMain.rbntrnsAbiertoSalida1.Checked = True Then
                strCadena = "0"
            Else
                strCadena = "1"
            End If
            If frmMain.rbntrnsAbiertoSalida2.Checked = True Then
                strCadena = "0" & strCadena
            Else
                strCadena = "1" & strCadena
            End If
            If frmMain.rbntrnsAbiertoSalida3.Checked = True Then
                strCadena = "0" & strCadena
            Else
                strCadena = "1" & strCadena
            End If
            strCadena = "00000" & strCadena
            intValor = BinaryStringToInteger(strCadena)
            strParametros(6) = strParametros(6) & intValor & ","

            intValor = ConvertirDecimalEntero(frmMain.txttrnsTmpSalida1.Text, 3, 1)
            strPIN = (intValor \ 256)
            strAPN = intValor Mod 256
            strParametros(6) = strParametros(6) & strPIN & "," & strAPN & ","
            intValor = ConvertirDecimalEntero(frmMain.txttrnsTmpSalida2.Text, 3, 1)
            strPIN = (intValor \ 256)
            strAPN = intValor Mod 256
            strParametros(6) = strParametros(6) & strPIN & "," & strAPN & ","
            intValor = ConvertirDecimalEntero(frmMain.txttrnsTmpSalida3.Text, 3, 1)
            strPIN = (intValor \ 256)
            strAPN = intValor Mod 256
            strParametros(6) = strParametros(6) & strPIN & "," & strAPN & ","

            strParametros(6) = strParametros(6) & frmMain.txttrnsMaxSMSdia.Text & ","
            strParametros(6) = strParametros(6) & frmMain.txttrnsMinResetIridium.Text & ","
            strParametros(6) = strParametros(6) & frmMain.txttrnsMaxIridiumdia.Text & ","
            ' The first power entry is sent as 1.
            strParametros(6) = strParametros(6) & frmMain.cmbtrnsPotenciaRadiocraft.SelectedIndex + 1 & ","

            ' This one calls the helper with 2, 2 rather than 3, 1. The result is still sent as a
            ' high byte then a low byte.
            intValor = ConvertirDecimalEntero(frmMain.txttrnsTimeoutRespuestaBalizaICM.Text, 2, 2)
            strPIN = (intValor \ 256)
            strAPN = intValor Mod 256
            strParametros(6) = strParametros(6) & strPIN & "," & strAPN & ","

            strParametros(6) = strParametros(6) & frmMain.txttrnsIDRedRadiocraft.Text & ","
            strParametros(6) = strParametros(6) & frmMain.cmbtrsFrecuenciaRadiocraft.SelectedIndex

            ' Frame 7 holds 30 values: two phone numbers, each a length plus 14 code or empty
            ' fields.
            strParametros(7) = "$MTUPC,11,256,30,"
            strHexa = ""
            For intFor = 1 To frmMain.txttrnsTelfCContro1.TextLength
                strHexa = strHexa & Microsoft.VisualBasic.Asc(Mid(frmMain.txttrnsTelfCContro1.Text, intFor, 1)) & ","
            Next
            strParametros(7) = strParametros(7) & frmMain.txttrnsTelfCContro1.TextLength & "," & strHexa
            ' The padding leaves a trailing comma, so the second number's length follows at once.
            strParametros(7) = strParametros(7).PadRight(strParametros(7).Length + (14 - frmMain.txttrnsTelfCContro1.TextLength), ",")

            strHexa = ""
            For intFor = 1 To frmMain.txttrnsTelfCContro2.TextLength
                strHexa = strHexa & Microsoft.VisualBasic.Asc(Mid(frmMain.txttrnsTelfCContro2.Text, intFor, 1)) & ","
            Next
            strParametros(7) = strParametros(7) & frmMain.txttrnsTelfCContro2.TextLength & "," & strHexa
            strParametros(7) = strParametros(7).PadRight(strParametros(7).Length + (14 - frmMain.txttrnsTelfCContro2.TextLength), ",")
            ' Only the final trailing comma is dropped. The first number's separator must stay.
            strParametros(7) = strParametros(7).Remove(strParametros(7).Length - 1, 1)

            ' Emptied before the batch is handed over, as in the grid writes.
            LastTramaConfEscrituraTRNS = ""
            ' Return True is reached only after this call returns without throwing.
            TRNS_Enviar_VectorTramasYProcesarRespuesta(strParametros, "11")
            Return True
        Catch ex As Exception
            ' Err.Description holds the text of the exception that was caught.
            MsgBox("649 Error:" & Err.Description, MsgBoxStyle.Critical)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The type-15 frame has no values. It is sent only after a successful general-parameter write.
    ''' </summary>
    Private Sub TRNS_EnviarTramaConfirmacionActualizacionParametros()

        Dim strParametros(0) As String

        strParametros(0) = "$MTUPC,15"

        ' The type-15 send resets its own field, not LastTramaConfEscrituraTRNS.
        LastTramaConfActualizacionParametrosTRNS = ""
        TRNS_Enviar_VectorTramasYProcesarRespuesta(strParametros, "15")

    End Sub

    ''' <summary>
    ''' Sends the bare type-19 frame. It checks neither PuertoConectado nor any form values, and it
    ''' clears no Last field first.
    ''' </summary>
    Public Sub TRNS_ResetCoordinador()

        Dim strParametros(0) As String

        strParametros(0) = "$MTUPC,19"

        TRNS_Enviar_VectorTramasYProcesarRespuesta(strParametros, "19")

    End Sub


End Module
