' Reads the transceiver's configuration memory over the serial link and copies it onto frmMain.
' The request routines build fixed arrays of "$MTUPC" frames and pass each array, with a command
' code, to a send-and-process routine. Command 10 reads a block of memory from a start offset for
' a byte count, and commands 17, 12 and 20 are sent without offsets.
' TRNS_ProcesarConfirmacionLectura decodes one comma-separated read reply: it picks a branch by
' the start offset, checks the byte count, and writes the bytes into text boxes, combo boxes,
' check boxes and the two coordinator grids. A second path first shows every parameter control
' with HacerVisiblesParametros_TRNS and requests a visibility map, and
' ProcesarTramaParametrosVisibles_TRNS then hides or shows each control from the bit flags in a
' map frame.
Imports System.IO.Ports
Imports System.Threading
Imports System.ComponentModel
Imports Transceiver.ModComun
Imports Transceiver.ComConstantes
Module Mod_TRNS_LeerParametros
    ''---------------------------------------------------------------
    ''--- DESCRIPCION: Modulo para gestionar lectura de parametros del transceiver
    ''---------------------------------------------------------------
    '--------------------------------------------------------------------
    '-- esta funcion  lee todos los parametros almacenados en el módulo
    '-- transceiver
    '-- Salida: Boolean -> 1 todo fue bien, 0 fallo
    '--------------------------------------------------------------------
    Public Function TRNS_LeerMemoriaTransceiver() As Boolean
        ' Returns True whenever the steps below finish without an exception reaching this Try.
        ' trns_LeerMemoriaTransceiver_ParametrosGenerales has its own empty Catch, so a failure
        ' while it builds or sends its frames never reaches this handler. Only errors raised by
        ' the progress bar calls or by clearing the tab make this function return False.
        Try
            ' The progress bar is shown before any frame goes out and is hidden again once the
            ' send routine returns. If an exception jumps to the Catch, this function does not
            ' hide the bar.
            Call MostrarBarraProgreso(True)
            ' The coordinator tab is cleared before the read. A field that receives no valid reply
            ' then stays blank and does not keep a value from an earlier read.
            Call Borrar_Formulario(frmMain.tabCoordinador)
            ' Sends the nine general-parameter block reads. Each reply is decoded by
            ' TRNS_ProcesarConfirmacionLectura, which selects its branch from the block's start
            ' offset.
            Call trns_LeerMemoriaTransceiver_ParametrosGenerales()
            Call MostrarBarraProgreso(False)
            TRNS_LeerMemoriaTransceiver = True
        Catch ex As Exception
            ' The exception is discarded; the caller gets only False and no message.
            TRNS_LeerMemoriaTransceiver = False
        End Try
    End Function
    '---------------------------------------------------------------
    '--- Descripcion: Lee la memoria de configuracion del coordinador
    '---------------------------------------------------------------
    Public Sub TRNS_LeerMemoriaModuloRadioCooridnador()
        ' Requests the coordinator radio module memory as four consecutive 32-byte blocks at
        ' offsets 7936, 7968, 8000 and 8032. Each offset is the previous one plus 32, so the four
        ' reads cover 128 bytes without gaps. TRNS_ProcesarConfirmacionLectura writes each reply
        ' into two rows of 16 cells of dgvMemoriaRadioCoordinador, which fills rows 0 to 7.
        Try
            Dim nSolicitudes As Integer
            ' The array has exactly four slots. The whole array is passed to the sender, so its
            ' upper bound, and not nSolicitudes, decides how many frames go out. Adding a fifth
            ' frame without raising the bound throws IndexOutOfRangeException, which the Catch
            ' reports in a message box.
            Dim vectorSolicitudes(0 To 3) As String

            ' nSolicitudes only moves the write index through the array. It ends at 4 and is never
            ' passed on.
            nSolicitudes = 0

            'Tramas de lectura de eeprom

            vectorSolicitudes(nSolicitudes) = "$MTUPC,10,7936,32"
            ' Each frame is "$MTUPC", then command 10, a start offset and a byte count. The reply
            ' handler reads the offset back from token 2 to choose its branch and compares token 3
            ' with the count it expects for that offset.
            nSolicitudes = nSolicitudes + 1
            vectorSolicitudes(nSolicitudes) = "$MTUPC,10,7968,32"
            ' After the previous frame the index is 1, so the second block, 7936 + 32 = 7968, goes
            ' into slot 1.
            nSolicitudes = nSolicitudes + 1
            vectorSolicitudes(nSolicitudes) = "$MTUPC,10,8000,32"
            ' Slot 2 receives offset 8000, which is 7968 + 32.
            nSolicitudes = nSolicitudes + 1
            vectorSolicitudes(nSolicitudes) = "$MTUPC,10,8032,32"
            ' Slot 3 receives offset 8032, the last 32-byte block of the 128-byte area that starts
            ' at 7936.
            nSolicitudes = nSolicitudes + 1

            ' The shared reply holder is emptied before the batch is sent, so it holds no text
            ' from an earlier read when the new replies arrive.
            LastTramaConfLecturaTRNS = ""
            ' The second argument, "10", is the command code that goes with the batch to the
            ' send-and-process routine.
            Call TRNS_Enviar_VectorTramasYProcesarRespuesta(vectorSolicitudes, "10")

        Catch ex As Exception
            ' Err.Description returns the same text as ex.Message here. The numeric prefix in the
            ' message identifies this handler in the message box.
            Dim mensaje_error As String = "41 Error:" & Err.Description
            MsgBox(mensaje_error, MsgBoxStyle.Critical, "Error")
            ' Hides the progress bar so that a failure does not leave it on screen.
            Call MostrarBarraProgreso(False)

        End Try

    End Sub

    '---------------------------------------------------------------
    '--- Descripcion: Lee la calibracion del modulo radio del coordinador
    '---------------------------------------------------------------
    Public Sub TRNS_LeerCalibracionModuloRadioCoordinador()
        ' Requests the coordinator radio calibration area that follows the memory area. The reads
        ' are 32 bytes at each of 8064, 8096 and 8128, then 4 bytes at 8160, 100 bytes in all. The
        ' replies fill rows 0 to 5 of dgvCalibracionRadioCoordinador and the first four cells of
        ' row 6.
        Try
            Dim nSolicitudes As Integer
            ' There are four slots for the four frames below. The array bound, not the counter,
            ' decides how many frames the sender receives.
            Dim vectorSolicitudes(0 To 3) As String

            nSolicitudes = 0

            'Tramas de lectura de eeprom

            vectorSolicitudes(nSolicitudes) = "$MTUPC,10,8064,32"
            ' The index is 1 after this line, so offset 8096 (8064 + 32) goes into slot 1.
            nSolicitudes = nSolicitudes + 1
            vectorSolicitudes(nSolicitudes) = "$MTUPC,10,8096,32"
            nSolicitudes = nSolicitudes + 1
            vectorSolicitudes(nSolicitudes) = "$MTUPC,10,8128,32"
            nSolicitudes = nSolicitudes + 1
            ' The last read asks for only 4 bytes. Its reply passes the size check in the 8160
            ' branch only when token 3 equals 4, and it fills just columns 1 to 4 of row 6.
            vectorSolicitudes(nSolicitudes) = "$MTUPC,10,8160,4"
            nSolicitudes = nSolicitudes + 1

            ' Reset before sending, as in the memory read, so that this batch starts with an empty
            ' shared reply holder.
            LastTramaConfLecturaTRNS = ""
            Call TRNS_Enviar_VectorTramasYProcesarRespuesta(vectorSolicitudes, "10")

        Catch ex As Exception
            ' The prefix "62" marks this handler, just as "41" marks the memory read.
            Dim mensaje_error As String = "62 Error:" & Err.Description
            MsgBox(mensaje_error, MsgBoxStyle.Critical, "Error ")
            ' Hides the progress bar on failure, matching the memory read's handler.
            Call MostrarBarraProgreso(False)

        End Try

    End Sub
    ''---------------------------------------------------------------
    ''--- Descripcion: Actualiza el estado de registro de las balizas en el transceiver
    ''---------------------------------------------------------------
    Public Sub TRNS_ActualizarRegistroTransceiver_NUEVO()
        Dim nSolicitudes As Integer
        Dim vectorSolicitudes(0 To 0) As String

        Try
            ' Nothing is sent unless PuertoConectado is True. Otherwise the user sees the text
            ' stored at index MANTENIMIENTO_NO_PUERTO of mvarCadenasRecursos.
            If PuertoConectado = True Then

                ' The registration-state combo is emptied before the request, so entries from an
                ' earlier request do not remain when this reply is handled.
                Call frmMain.cmbEstadoRegistroBalizas.Items.Clear()

                'Tramas de lectura de eeprom

                LastTramaBalizasRegistradas = ""
                ' Command 17 is sent without an offset or a length. The same code, "17", is the
                ' second argument of the sender call below.
                vectorSolicitudes(0) = "$MTUPC,17"

                Call TRNS_Enviar_VectorTramasYProcesarRespuesta(vectorSolicitudes, "17")

            Else
                ' The message text comes from the shared string array by index and is not written
                ' inline.
                MsgBox(mvarCadenasRecursos(Idioma_Mensaje.MANTENIMIENTO_NO_PUERTO), MsgBoxStyle.Information)
            End If
        Catch ex As Exception
            ' The prefix "86" identifies this handler; this message uses the exclamation icon,
            ' while the two memory-read handlers use the critical icon.
            Dim mensaje_error As String = "86 Error :" & Err.Description
            MsgBox(mensaje_error, MsgBoxStyle.Exclamation, "Error")
        End Try

    End Sub

    ''' <summary>
    ''' Asks the transceiver for the state of one beacon identified by name, number or both. It
    ''' needs a connected port and at least one non-empty box, and the frame always carries both
    ''' fields even when one is blank. A number of 7 with no name gives "$MTUPC,12,,7". Unlike the
    ''' other requests in this module, it is sent through
    ''' MTU300_Enviar_VectorTramasYProcesarRespuesta.
    ''' </summary>
    Public Sub TRNS_PeticionEstadoBalizaenTransceiver()
        Dim numEstado As String
        Dim nombreEstado As String

        Try
            If PuertoConectado = True Then

                ' Because the test uses Or, either field is enough. The name "B1" with an empty
                ' number produces "$MTUPC,12,B1,".
                If frmMain.txtEstadoNombre.TextLength > 0 Or frmMain.txtEstadoNumero.TextLength > 0 Then

                    ' Both values are saved before Borrar_Formulario clears tabEstadoER and
                    ' written back afterwards. The boxes therefore still show what the user typed,
                    ' and the frame is built from the saved copies.
                    nombreEstado = frmMain.txtEstadoNombre.Text
                    numEstado = frmMain.txtEstadoNumero.Text
                    Borrar_Formulario(frmMain.tabEstadoER)
                    frmMain.txtEstadoNombre.Text = nombreEstado
                    frmMain.txtEstadoNumero.Text = numEstado

                    Dim ntramas As Integer
                    Dim vectorTramas(0 To 0) As String

                    ntramas = 0

                    ' The values are inserted as typed, with no escaping. A comma inside the name
                    ' or number adds extra comma-separated fields to the frame.
                    vectorTramas(0) = "$MTUPC,12," & nombreEstado & "," & numEstado


                    ' Sends the one-frame array with code "12".
                    Call MTU300_Enviar_VectorTramasYProcesarRespuesta(vectorTramas, "12")

                Else
                    ' Shown when both boxes are empty; nothing is sent.
                    MsgBox(mvarCadenasRecursos(Idioma_Mensaje.MANTENIMIENTO_NO_ID), MsgBoxStyle.Information)
                End If
            Else
                MsgBox(mvarCadenasRecursos(Idioma_Mensaje.MANTENIMIENTO_NO_PUERTO), MsgBoxStyle.Information)
            End If
        Catch ex As Exception
            ' Unlike the other handlers, this one shows the raw error text as an information
            ' message with no numeric prefix.
            MsgBox(Err.Description, MsgBoxStyle.Information)
        End Try

    End Sub
    ''' <summary>
    ''' Requests the general configuration in nine block reads. The offset/length pairs are 0/36,
    ''' 36/44, 80/33, 113/33, 146/33, 179/38, 217/20, 250/6 and 256/30. The first six blocks follow
    ''' each other without gaps (0 + 36 = 36, 36 + 44 = 80, … 179 + 38 = 217). The block at 217 ends
    ''' at 237, and the last two reads start at 250 and 256. Each offset has a matching Case in
    ''' TRNS_ProcesarConfirmacionLectura, and the length requested here must equal the one that Case
    ''' checks, or the reply is ignored.
    ''' </summary>
    Private Sub trns_LeerMemoriaTransceiver_ParametrosGenerales()
        'Preparamos los array de tramas
        Dim nSolicitudes As Integer
        ' There are nine slots for the nine frames. Adding a block needs a larger bound here and a
        ' new Case keyed on its offset in TRNS_ProcesarConfirmacionLectura.
        Dim vectorSolicitudes(0 To 8) As String



        Try
            nSolicitudes = 0

            'Tramas de lectura de eeprom

            vectorSolicitudes(nSolicitudes) = "$MTUPC,10,0,36"
            ' Frames are placed at fixed offsets from nSolicitudes, which is still 0, so slots 0
            ' to 8 are filled directly instead of advancing the counter after each frame.
            vectorSolicitudes(nSolicitudes + 1) = "$MTUPC,10,36,44"
            ' Offsets 80, 113 and 146 are each 33 bytes apart, which is the size of each text
            ' block decoded for them.
            vectorSolicitudes(nSolicitudes + 2) = "$MTUPC,10,80,33"
            vectorSolicitudes(nSolicitudes + 3) = "$MTUPC,10,113,33"
            vectorSolicitudes(nSolicitudes + 4) = "$MTUPC,10,146,33"
            vectorSolicitudes(nSolicitudes + 5) = "$MTUPC,10,179,38"
            vectorSolicitudes(nSolicitudes + 6) = "$MTUPC,10,217,20"
            ' Offset 250 carries the six bytes of equipment information decoded in Case 250.
            vectorSolicitudes(nSolicitudes + 7) = "$MTUPC,10,250,6"
            vectorSolicitudes(nSolicitudes + 8) = "$MTUPC,10,256,30"
            nSolicitudes = nSolicitudes + 9

            ' Emptied before the batch so that the shared holder starts clear for the nine
            ' replies.
            LastTramaConfLecturaTRNS = ""
            ' Any exception raised while building or sending falls into the empty Catch below, so
            ' the caller gets no sign of the failure.
            Call TRNS_Enviar_VectorTramasYProcesarRespuesta(vectorSolicitudes, "10")


        Catch ex As Exception

        End Try

    End Sub

    ''---------------------------------------------------------------
    ''--- Descripcion: Procesa las tramas de confirmacion de lectura
    ''--- Descripcion: Las cadenas de configuracion empiezan a partir de
    ''--- Descripcion: la posicion 4 en la trama leida.
    ''--- Descripcion: Las pocisiones anteriores del array resultado son tokens
    ''--- Descripcion: de control de trama.
    ''--- Entrada: string(de tokens) ej: '$STPRV.88.56.7....
    ''--- Salida: Boolean -> 1 todo fue bien, 0 fallo
    ''---------------------------------------------------------------
    Public Function TRNS_ProcesarConfirmacionLectura(tramaIn As String) As Boolean
        ' Decodes one read reply. The reply is split on commas: token 2 is the start offset, in
        ' the same position as in the request, and token 3 is the byte count. Each token from 4
        ' onward holds one byte value, so a count of n puts the data in tokens 4 to 3 + n. The
        ' function returns True after the Select even when no Case matches or a size check exits
        ' early. It returns False only when an exception reaches the Catch.
        Dim cadenaTrama As String
        Dim ptrToken As Integer
        ' Hbyte and Lbyte hold the high and low parts of multi-byte values, combined as Hbyte *
        ' 256 + Lbyte.
        Dim Hbyte, Lbyte As Integer
        Dim result As Integer
        Dim res As String
        Dim mascara As String
        Dim nbytes As Integer
        Dim byte_resultado As Integer
        ' Filled by Split, so index k is the k-th comma-separated field of the reply, counting the
        ' header as field 0.
        Dim vectorTokensRes() As String

        Dim i, j, aux As Integer
        Dim caracter As String
        Dim c As Integer
        Dim tipoTrama As Integer

        Try
            'Accedemos a la frase que contienelas cofniguraciones
            vectorTokensRes = tramaIn.Split(","c)

            ' CInt throws on a non-numeric token 2, and the index throws if the reply has fewer
            ' than three fields. Both cases end in the Catch, which shows a message and returns
            ' False.
            tipoTrama = CInt(vectorTokensRes(2))

            'lectura de configuracion general
            nbytes = 0
            ' Reset before each decode, so the text loops below start from an empty string.
            cadenaTrama = ""
            ' An offset with no Case, such as 237, passes through without changing anything, and
            ' the function still returns True.
            Select Case CInt(vectorTokensRes(2))
                Case 0

                    ' Offset 0 must carry 36 bytes, tokens 4 to 39. A reply of any other size
                    ' leaves the form untouched. Exit Select jumps past End Select, so the
                    ' function still returns True.
                    If CInt(vectorTokensRes(3)) <> 36 Then
                        'Si no es el tamaño correcto no procesamos las respuestas
                        Exit Select
                    End If
                    'Leemos PIN
                    Hbyte = CInt(vectorTokensRes(18))
                    ' The PIN is two bytes, high byte first. Tokens "4" and "210" give 4 * 256 +
                    ' 210 = 1234.
                    Lbyte = CInt(vectorTokensRes(19))
                    result = Hbyte * 256 + Lbyte
                    ' The Integer result is put into Text through VB's implicit conversion to
                    ' String.
                    frmMain.txttrnsPIN.Text = result

                    'Leemos PUK
                    Hbyte = CInt(vectorTokensRes(20)) * 256 + CInt(vectorTokensRes(21))
                    ' The PUK is four bytes, high byte first. Tokens 0, 1, 226 and 64 give Hbyte =
                    ' 0 * 256 + 1 = 1 and Lbyte = 226 * 256 + 64 = 57920, so the result is 1 *
                    ' 65536 + 57920 = 123456.
                    Lbyte = CInt(vectorTokensRes(22)) * 256 + CInt(vectorTokensRes(23))
                    ' Hbyte * 65536 uses Integer arithmetic. When token 20 is 128 or more, the
                    ' product goes past the Integer range and raises an OverflowException. The
                    ' Catch then returns False, and the fields after the PUK in this block stay
                    ' unfilled.
                    result = Hbyte * 65536 + Lbyte
                    frmMain.txttrnsPUK.Text = result

                    ' leemos puerto del radiomodem
                    If CInt(vectorTokensRes(24)) > 0 Then
                        ' Token 24 is a one-based port number turned into a zero-based combo
                        ' index, so 3 selects index 2. A value of 0 falls to the Else and selects
                        ' index 0, the same entry as 1.
                        frmMain.cmbtrnsPuertoRadiomodem.SelectedIndex = CInt(vectorTokensRes(24)) - 1
                    Else
                        ' A negative value would fail the test above and also select index 0.
                        frmMain.cmbtrnsPuertoRadiomodem.SelectedIndex = 0
                    End If

                    'radio modem inicial
                    frmMain.txttrnsRadioModemInicial.Text = vectorTokensRes(25)

                    'Radio modem final
                    frmMain.txttrnsRadioModemFinal.Text = vectorTokensRes(26)

                    'bandas gsm
                    res = IntegerToBinaryString(CInt(vectorTokensRes(27)))
                    'Aqui tenemos una cadena que representa un codigo de 7 bits
                    If CharAt(res, 7) = "0" Then
                        ' Each character of res is compared with "0" to clear or set one box.
                        ' Position 7 drives the box named bit0, and positions 4 down to 0 drive
                        ' bit3 to bit7. Positions 6 and 5 are not read, so no box follows them.
                        frmMain.chktrnsBandaGSMbit0.Checked = False
                    Else
                        frmMain.chktrnsBandaGSMbit0.Checked = True
                    End If
                    If CharAt(res, 4) = "0" Then
                        ' Position 4 of the band string controls the bit3 box. The gap between
                        ' position 7 and position 4 matches the bit0 to bit3 gap in the box names.
                        frmMain.chktrnsBandaGSMbit3.Checked = False
                    Else
                        frmMain.chktrnsBandaGSMbit3.Checked = True
                    End If
                    If CharAt(res, 3) = "0" Then
                        frmMain.chktrnsBandaGSMbit4.Checked = False
                    Else
                        frmMain.chktrnsBandaGSMbit4.Checked = True
                    End If
                    If CharAt(res, 2) = "0" Then
                        frmMain.chktrnsBandaGSMbit5.Checked = False
                    Else
                        frmMain.chktrnsBandaGSMbit5.Checked = True
                    End If

                    If CharAt(res, 1) = "0" Then
                        frmMain.chktrnsBandaGSMbit6.Checked = False
                    Else
                        frmMain.chktrnsBandaGSMbit6.Checked = True
                    End If
                    If CharAt(res, 0) = "0" Then
                        ' Position 0 is the last band flag and controls the bit7 box.
                        frmMain.chktrnsBandaGSMbit7.Checked = False
                    Else
                        frmMain.chktrnsBandaGSMbit7.Checked = True
                    End If

                    'timeout radio modem
                    frmMain.txttrnsTimeoutRadioModem.Text = ConvertirEnteroDecimal(CInt(vectorTokensRes(28)), 2, 1)

                    'frecuencia de interrogacion mm02
                    frmMain.txttrnsFrecInterrogacionMMB02.Text = vectorTokensRes(29)

                    'dispositivos conectados
                    res = IntegerToBinaryString(CInt(vectorTokensRes(30)))
                    'Aqui tenemos una cadena que representa un codigo de 7 bits
                    If CharAt(res, 7) = "0" Then
                        ' Device flags come from token 30. Position 7 drives Radio, 6 GPRS, 5 GPS,
                        ' 4 RadioModem, 3 SMS and 2 Iridium. Positions 1 and 0 are not read.
                        frmMain.chktrnsRadio.Checked = False
                    Else
                        frmMain.chktrnsRadio.Checked = True
                    End If
                    If CharAt(res, 6) = "0" Then
                        frmMain.chktrnsGPRS.Checked = False
                    Else
                        frmMain.chktrnsGPRS.Checked = True
                    End If
                    If CharAt(res, 5) = "0" Then
                        frmMain.chktrnsGPS.Checked = False
                    Else
                        frmMain.chktrnsGPS.Checked = True
                    End If
                    If CharAt(res, 4) = "0" Then
                        frmMain.chktrnsRadioModem.Checked = False
                    Else
                        frmMain.chktrnsRadioModem.Checked = True
                    End If
                    If CharAt(res, 3) = "0" Then
                        frmMain.chktrnsSMS.Checked = False
                    Else
                        frmMain.chktrnsSMS.Checked = True
                    End If
                    If CharAt(res, 2) = "0" Then
                        ' Iridium is the last device flag read, at position 2.
                        frmMain.chktrnsIridium.Checked = False
                    Else
                        frmMain.chktrnsIridium.Checked = True
                    End If

                    'Duracion Slot RadioModem
                    frmMain.txttransDuracionSlotRadioModem.Text = ConvertirEnteroDecimal(CInt(vectorTokensRes(31)), 2, 1)

                    'reintentos mensajes radiomodem
                    frmMain.txttransReintentosMensajesRModem.Text = vectorTokensRes(32)

                    'signo del desvio
                    frmMain.cmbtrnsSignoDesvio.SelectedIndex = CInt(vectorTokensRes(33))

                    'desvio horas
                    frmMain.txttrnsDesvioHoras.Text = vectorTokensRes(34)

                    'desvio minutos
                    frmMain.txttrnsDesvioMinutos.Text = vectorTokensRes(35)

                    'mes adelanto
                    frmMain.cmbtrnsMesAdelanto.SelectedIndex = CInt(vectorTokensRes(36))

                    'mes atraso
                    frmMain.cmbtrnsMesAtraso.SelectedIndex = CInt(vectorTokensRes(37))

                    'pass baliza
                    Hbyte = CInt(vectorTokensRes(38))
                    ' The beacon password is two bytes, high byte first. This pair sits at tokens
                    ' 38 and 39, the last two of the 36 data tokens checked at the top of this
                    ' Case.
                    Lbyte = CInt(vectorTokensRes(39))
                    result = Hbyte * 256 + Lbyte
                    ' Tokens 1 and 0 would give 256, and tokens 0 and 255 would give 255.
                    frmMain.txttrnsPassBaliza.Text = result

                    ' The assignment after End Select also sets True, so a completed Case returns
                    ' True either way.
                    TRNS_ProcesarConfirmacionLectura = True

                Case 36

                    ' Offset 36 carries 44 bytes, tokens 4 to 47, and ends with the second DNS
                    ' address. Two combo indexes here are shifted: token 12 is reduced by 3, so a
                    ' stored 5 selects index 2, and token 24 is reduced by 1. A stored value below
                    ' the shift gives a negative index, which the combo box rejects with an
                    ' exception.
                    If CInt(vectorTokensRes(3)) <> 44 Then
                        'Si no es el tamaño correcto no procesamos las respuestas
                        Exit Select
                    End If

                    'Tiempo Encendido Gps
                    frmMain.txttrnsMinutosOnGPS.Text = vectorTokensRes(4)

                    'Tiempo Apagado GPS
                    frmMain.txttrnsMinutosOffGPS.Text = vectorTokensRes(5)

                    'Satelites mininmos gps
                    frmMain.txttrnsCantidadSatelites.Text = vectorTokensRes(6)

                    'calidad minima gps
                    frmMain.txttrnsCalidadMinimagps.Text = vectorTokensRes(7)

                    ' tiempo detectar sleep radio
                    frmMain.txttrnsTiempoSleepRadio.Text = vectorTokensRes(8)

                    ' potencia radio
                    frmMain.cmbtrnsPotenciaRadio.SelectedIndex = CInt(vectorTokensRes(9))

                    'modo de asociacion
                    frmMain.cmbtrnsModoAsociacion.SelectedIndex = CInt(vectorTokensRes(10))

                    'ID de red
                    frmMain.txttrnsIDRed.Text = vectorTokensRes(11)

                    'base de tiempos
                    frmMain.cmbtrnsBaseDeTiempos.SelectedIndex = CInt(vectorTokensRes(12) - 3)

                    'duracion superframe
                    frmMain.txttrnsDuracionSuperframe.Text = vectorTokensRes(13)

                    'modo bajo consumo
                    frmMain.cmbtrnsModoBajoConsumo.SelectedIndex = CInt(vectorTokensRes(14))

                    'reenvio de mensajes radio
                    frmMain.txttrnsReenvioMensajesRadio.Text = vectorTokensRes(15)

                    'minutos refresco estado balizas
                    Hbyte = CInt(vectorTokensRes(16))
                    ' The beacon-state refresh minutes and the inactive-beacon minutes are both
                    ' two-byte values, high byte first. Tokens 1 and 44 give 1 * 256 + 44 = 300.
                    Lbyte = CInt(vectorTokensRes(17))
                    result = Hbyte * 256 + Lbyte
                    frmMain.txttrnsMinRefrEstadoBalizas.Text = result

                    'minutos baliza inactiva
                    Hbyte = CInt(vectorTokensRes(18))
                    ' Tokens 18 and 19 follow the refresh pair at 16 and 17 and use the same
                    ' high/low layout.
                    Lbyte = CInt(vectorTokensRes(19))
                    result = Hbyte * 256 + Lbyte
                    frmMain.txttrnsMinBalizasInactiva.Text = result

                    'Extraccion de mensajes Ethernet
                    res = IntegerToBinaryString(CInt(vectorTokensRes(20)))
                    'Aqui tenemos una cadena que representa un codigo de 7 bits
                    If (CharAt(res, 7) = "0") Then
                        ' The Ethernet extraction flags come from token 20. Positions 7 down to 1
                        ' drive RS485A, RS485B, RS232A, RS232B, GPRS, SMS and Iridium, in that
                        ' order. Position 0 is not read.
                        frmMain.chktrnsEthernetRS485A.Checked = False
                    Else
                        frmMain.chktrnsEthernetRS485A.Checked = True
                    End If
                    If (CharAt(res, 6) = "0") Then
                        frmMain.chktrnsEthernetRS485B.Checked = False
                    Else
                        frmMain.chktrnsEthernetRS485B.Checked = True
                    End If
                    If (CharAt(res, 5) = "0") Then
                        frmMain.chktrnsEthernetRS232A.Checked = False
                    Else
                        frmMain.chktrnsEthernetRS232A.Checked = True
                    End If
                    If (CharAt(res, 4) = "0") Then
                        frmMain.chktrnsEthernetRS232B.Checked = False
                    Else
                        frmMain.chktrnsEthernetRS232B.Checked = True
                    End If
                    If (CharAt(res, 3) = "0") Then
                        frmMain.chktrnsEthernetGPRS.Checked = False
                    Else
                        frmMain.chktrnsEthernetGPRS.Checked = True
                    End If
                    If (CharAt(res, 2) = "0") Then
                        frmMain.chktrnsEthernetSMS.Checked = False
                    Else
                        frmMain.chktrnsEthernetSMS.Checked = True
                    End If
                    If (CharAt(res, 1) = "0") Then
                        ' Iridium uses position 1, the last flag read from this byte.
                        frmMain.chktrnsEthernetIridium.Checked = False
                    Else
                        frmMain.chktrnsEthernetIridium.Checked = True
                    End If

                    'Extraccion tramas NMEA
                    res = IntegerToBinaryString(CInt(vectorTokensRes(21)))
                    'Aqui tenemos una cadena que representa un codigo de 7 bits
                    If CharAt(res, 7) = "0" Then
                        ' The NMEA flags in token 21 use the same position-to-port order as the
                        ' Ethernet flags: 7 for RS485A down to 1 for Iridium.
                        frmMain.chktrnsNmeaRS485A.Checked = False
                    Else
                        frmMain.chktrnsNmeaRS485A.Checked = True
                    End If
                    If CharAt(res, 6) = "0" Then
                        frmMain.chktrnsNmeaRS485B.Checked = False
                    Else
                        frmMain.chktrnsNmeaRS485B.Checked = True
                    End If
                    If CharAt(res, 5) = "0" Then
                        frmMain.chktrnsNmeaRS232A.Checked = False
                    Else
                        frmMain.chktrnsNmeaRS232A.Checked = True
                    End If
                    If CharAt(res, 4) = "0" Then
                        frmMain.chktrnsNmeaRS232B.Checked = False
                    Else
                        frmMain.chktrnsNmeaRS232B.Checked = True
                    End If
                    If CharAt(res, 3) = "0" Then
                        frmMain.chktrnsNmeaGPRS.Checked = False
                    Else
                        frmMain.chktrnsNmeaGPRS.Checked = True
                    End If
                    If CharAt(res, 2) = "0" Then
                        frmMain.chktrnsNmeaSMS.Checked = False
                    Else
                        frmMain.chktrnsNmeaSMS.Checked = True
                    End If
                    If CharAt(res, 1) = "0" Then
                        ' Position 1 again maps to Iridium, matching the Ethernet block above.
                        frmMain.chktrnsNmeaIridium.Checked = False
                    Else
                        frmMain.chktrnsNmeaIridium.Checked = True
                    End If

                    'horas de reset radio
                    frmMain.txttrnsHorasResetRadio.Text = vectorTokensRes(22)

                    'frecuancia sincronizacion radiomodem
                    frmMain.txttrnsFrecuenciaSincronizacionRModem.Text = vectorTokensRes(23)

                    'Leer puerto iridium
                    frmMain.cmbtrnsPuertoIridium.SelectedIndex = CInt(vectorTokensRes(24) - 1)

                    'Leer clave EThernet
                    nbytes = vectorTokensRes(25)
                    ' The key length is at token 25 and the key bytes start at token 26. A length
                    ' of 3 reads tokens 26, 27 and 28. A length of 0 skips the loop and leaves the
                    ' box empty.
                    cadenaTrama = ""

                    'Recorremos los bytes de la clave
                    For ptrToken = 26 To 26 + nbytes - 1
                        ' CInt throws on a missing or non-numeric token. A length that reaches
                        ' past the last token of the reply raises an index exception, and the
                        ' function ends in the Catch.
                        byte_resultado = CInt(vectorTokensRes(ptrToken))
                        'Si está dentro del intervalo de caracteres imprimibles lo añadimos a la cadena
                        If (byte_resultado > 31 And byte_resultado < 127) Then
                            ' Only values from 32 to 126 are kept, each turned into its character
                            ' by Chr. Tokens 72, 0 and 105 become "Hi", because the 0 is skipped.
                            cadenaTrama = cadenaTrama + Chr(byte_resultado)
                        End If
                    Next
                    ' The box shows only the characters that passed the filter, so a key holding
                    ' non-printable bytes displays shorter than its stored length.
                    frmMain.txttrnsClaveEthernet.Text = cadenaTrama

                    'direcciones de dns
                    frmMain.txttrnsDNS1_1.Text = vectorTokensRes(40)
                    ' Each DNS address is copied as four octet strings: tokens 40 to 43 for the
                    ' first address and 44 to 47 for the second. These positions are fixed
                    ' whatever the key length, so the key area before them spans tokens 26 to 39,
                    ' at most fourteen bytes.
                    frmMain.txttrnsDNS1_2.Text = vectorTokensRes(41)
                    frmMain.txttrnsDNS1_3.Text = vectorTokensRes(42)
                    frmMain.txttrnsDNS1_4.Text = vectorTokensRes(43)

                    ' The second DNS address ends at token 47, the last of the 44 data tokens this
                    ' Case requires.
                    frmMain.txttrnsDNS2_1.Text = vectorTokensRes(44)
                    frmMain.txttrnsDNS2_2.Text = vectorTokensRes(45)
                    frmMain.txttrnsDNS2_3.Text = vectorTokensRes(46)
                    frmMain.txttrnsDNS2_4.Text = vectorTokensRes(47)

                    ' Sets True only after every control in this block has been written.
                    TRNS_ProcesarConfirmacionLectura = True
                Case 80

                    ' Offset 80 holds a 33-byte text block. Token 4 is the text length and tokens
                    ' 5 onward are the characters, with room for up to 32 character tokens.
                    ' Offsets 113 and 146 use the same layout and feed the GPRS user and GPRS
                    ' password boxes.
                    If CInt(vectorTokensRes(3)) <> 33 Then
                        'Si no es el tamaño correcto no procesamos las respuestas
                        Exit Select
                    End If

                    'leer APN
                    cadenaTrama = ""
                    ' A length of 5 reads tokens 5 to 9. Values outside 32 to 126 are skipped, so
                    ' zero bytes never reach the APN box.
                    nbytes = CInt(vectorTokensRes(4))
                    'Recorremos los bytes de la clave
                    For ptrToken = 5 To 5 + nbytes - 1 Step 1

                        ' A non-numeric character token throws here, and the function ends in the
                        ' Catch with the APN box unchanged.
                        byte_resultado = CInt(vectorTokensRes(ptrToken))
                        'Si está dentro del intervalo de caracteres imprimibles lo añadimos a la cadena
                        If (byte_resultado > 31 And byte_resultado < 127) Then
                            cadenaTrama = cadenaTrama + Chr(byte_resultado)

                        End If
                    Next
                    ' The box is written once, after the loop has finished building the string.
                    frmMain.txttrnsAPN.Text = cadenaTrama

                    TRNS_ProcesarConfirmacionLectura = True
                Case 113
                    ' Offset 113 holds the GPRS user with the same length-then-characters layout
                    ' as the APN block, and must also be 33 bytes long.
                    If CInt(vectorTokensRes(3)) <> 33 Then
                        'Si no es el tamaño correcto no procesamos las respuestas
                        Exit Select
                    End If
                    'leer usuario GPRS
                    nbytes = CInt(vectorTokensRes(4))
                    ' Starts from an empty string; with a length of 0 the user box is left blank.
                    cadenaTrama = ""

                    'Recorremos los bytes de la clave
                    For ptrToken = 5 To 5 + nbytes - 1 Step 1
                        byte_resultado = CInt(vectorTokensRes(ptrToken))
                        'Si está dentro del intervalo de caracteres imprimibles lo añadimos a la cadena
                        If (byte_resultado > 31 And byte_resultado < 127) Then
                            cadenaTrama = cadenaTrama + Chr(byte_resultado)

                        End If
                    Next
                    ' Only printable characters reach the box, as in the APN block.
                    frmMain.txttrnsUsuarioGPRS.Text = cadenaTrama

                    TRNS_ProcesarConfirmacionLectura = True
                Case 146
                    ' Offset 146 holds the GPRS password with the same 33-byte layout.
                    If CInt(vectorTokensRes(3)) <> 33 Then
                        'Si no es el tamaño correcto no procesamos las respuestas
                        Exit Select
                    End If
                    'leer clave GPRS
                    nbytes = CInt(vectorTokensRes(4))
                    cadenaTrama = ""

                    'Recorremos los bytes de la clave
                    For ptrToken = 5 To 5 + nbytes - 1 Step 1
                        byte_resultado = CInt(vectorTokensRes(ptrToken))
                        'Si está dentro del intervalo de caracteres imprimibles lo añadimos a la cadena
                        If (byte_resultado > 31 And byte_resultado < 127) Then
                            cadenaTrama = cadenaTrama + Chr(byte_resultado)

                        End If
                    Next
                    ' The password is shown as plain text in the box.
                    frmMain.txttrnsClaveGPRS.Text = cadenaTrama

                    TRNS_ProcesarConfirmacionLectura = True
                Case 179

                    ' Offset 179 carries 38 bytes. The length is at token 4 and up to 32 address
                    ' characters sit at tokens 5 to 36. The GPRS type is at 37, the port at 38 and
                    ' 39, the mode at 40 and the minutes without GPRS at 41, the last of tokens 4
                    ' to 41.
                    If CInt(vectorTokensRes(3)) <> 38 Then
                        'Si no es el tamaño correcto no procesamos las respuestas
                        Exit Select
                    End If

                    'direccion GPRS
                    nbytes = CInt(vectorTokensRes(4))
                    cadenaTrama = ""

                    'Recorremos los bytes de la clave
                    For ptrToken = 5 To 5 + nbytes - 1 Step 1
                        byte_resultado = CInt(vectorTokensRes(ptrToken))
                        'Si está dentro del intervalo de caracteres imprimibles lo añadimos a la cadena
                        If (byte_resultado > 31 And byte_resultado < 127) Then
                            cadenaTrama = cadenaTrama + Chr(byte_resultado)

                        End If
                    Next
                    ' The address text is built from printable bytes only, like the other text
                    ' fields.
                    frmMain.txttrnsDireccionGPRS.Text = cadenaTrama

                    'typo GPRS
                    frmMain.cmbtrnsTipoGPRS.SelectedIndex = CInt(vectorTokensRes(37))

                    'Puerto GPRS
                    Hbyte = CInt(vectorTokensRes(38))
                    ' The port is two bytes, high byte first. Tokens 31 and 64 give 31 * 256 + 64
                    ' = 8000.
                    Lbyte = CInt(vectorTokensRes(39))
                    result = Hbyte * 256 + Lbyte
                    frmMain.txttrnsPuertoGPRS.Text = result

                    'modo GPRS
                    frmMain.cmbtrnsModoGPRS.SelectedIndex = CInt(vectorTokensRes(40))

                    'Minutos sin GPRS
                    frmMain.txttrnsMinutosSinGPRS.Text = vectorTokensRes(41)

                    ' Sets True once the address, type, port, mode and minutes have all been
                    ' written.
                    TRNS_ProcesarConfirmacionLectura = True
                Case 217

                    ' Offset 217 carries 20 bytes, tokens 4 to 23: input/output modes, timings,
                    ' daily limits and a second set of radio settings. This Case does not set the
                    ' return value itself; the assignment after End Select does.
                    If CInt(vectorTokensRes(3)) <> 20 Then
                        'Si no es el tamaño correcto no procesamos las respuestas
                        Exit Select
                    End If
                    Dim monitor As String
                    'Modo entradas/salidas
                    monitor = CStr(CInt(vectorTokensRes(4)))
                    res = IntegerToBinaryString(CInt(monitor))
                    'Aqui tenemos una cadena que representa un codigo de 7 bits
                    If CharAt(res, 7) = "0" Then
                        ' Each input uses one position: 7 for input 1 and 6 for input 2. A "0"
                        ' checks the Abierto button and anything else checks Cerrado, so exactly
                        ' one button of each pair is checked.
                        frmMain.rbntrnsAbiertoEntrada1.Checked = True
                        frmMain.rbntrnsCerradoEntrada1.Checked = False
                    Else
                        frmMain.rbntrnsAbiertoEntrada1.Checked = False
                        frmMain.rbntrnsCerradoEntrada1.Checked = True
                    End If
                    If CharAt(res, 6) = "0" Then
                        ' Input 2 follows the same open/closed rule at position 6.
                        frmMain.rbntrnsAbiertoEntrada2.Checked = True
                        frmMain.rbntrnsCerradoEntrada2.Checked = False
                    Else
                        frmMain.rbntrnsAbiertoEntrada2.Checked = False
                        frmMain.rbntrnsCerradoEntrada2.Checked = True
                    End If

                    'temporizacion entradas
                    result = CInt(vectorTokensRes(5)) * 256 + CInt(vectorTokensRes(6))
                    ' Each input timing is two bytes, high byte first. Tokens 2 and 88 give 2 *
                    ' 256 + 88 = 600, which is then formatted by ConvertirEnteroDecimal with the
                    ' arguments 3 and 1.
                    frmMain.txttrnsTmpEntrada1.Text = ConvertirEnteroDecimal(result, 3, 1)
                    result = CInt(vectorTokensRes(7)) * 256 + CInt(vectorTokensRes(8))
                    ' Input 2's timing uses tokens 7 and 8 and the same formatting arguments as
                    ' input 1.
                    frmMain.txttrnsTmpEntrada2.Text = ConvertirEnteroDecimal(result, 3, 1)

                    'salidas
                    monitor = CStr(CInt(vectorTokensRes(9)))
                    ' The output flags come from token 9 and are turned into a flag string the
                    ' same way as the input flags.
                    res = IntegerToBinaryString(CInt(monitor))
                    'Aqui tenemos una cadena que representa un codigo de 7 bits
                    If CharAt(res, 7) = "0" Then
                        ' Outputs use positions 7, 6 and 5 for outputs 1 to 3, with the same
                        ' open/closed rule as the inputs.
                        frmMain.rbntrnsAbiertoSalida1.Checked = True
                        frmMain.rbntrnsCerradoSalida1.Checked = False
                    Else
                        frmMain.rbntrnsAbiertoSalida1.Checked = False
                        frmMain.rbntrnsCerradoSalida1.Checked = True
                    End If
                    If CharAt(res, 6) = "0" Then
                        frmMain.rbntrnsAbiertoSalida2.Checked = True
                        frmMain.rbntrnsCerradoSalida2.Checked = False
                    Else
                        frmMain.rbntrnsAbiertoSalida2.Checked = False
                        frmMain.rbntrnsCerradoSalida2.Checked = True
                    End If
                    If CharAt(res, 5) = "0" Then
                        ' Output 3 at position 5 is the last flag read from this byte. Positions 4
                        ' to 0 are not read.
                        frmMain.rbntrnsAbiertoSalida3.Checked = True
                        frmMain.rbntrnsCerradoSalida3.Checked = False
                    Else
                        frmMain.rbntrnsAbiertoSalida3.Checked = False
                        frmMain.rbntrnsCerradoSalida3.Checked = True
                    End If

                    'Temporizacion salidas
                    result = CInt(vectorTokensRes(10)) * 256 + CInt(vectorTokensRes(11))
                    ' The three output timings come from the token pairs 10-11, 12-13 and 14-15.
                    ' Each pair is combined high byte first and formatted like the input timings.
                    frmMain.txttrnsTmpSalida1.Text = ConvertirEnteroDecimal(result, 3, 1)
                    result = CInt(vectorTokensRes(12)) * 256 + CInt(vectorTokensRes(13))
                    frmMain.txttrnsTmpSalida2.Text = ConvertirEnteroDecimal(result, 3, 1)
                    result = CInt(vectorTokensRes(14)) * 256 + CInt(vectorTokensRes(15))
                    ' The third output timing ends at token 15. The daily limits follow at tokens
                    ' 16 to 18.
                    frmMain.txttrnsTmpSalida3.Text = ConvertirEnteroDecimal(result, 3, 1)

                    'max SMS dia
                    frmMain.txttrnsMaxSMSdia.Text = vectorTokensRes(16)

                    'min reset Iridum
                    frmMain.txttrnsMinResetIridium.Text = vectorTokensRes(17)

                    'max flash iridium dia
                    frmMain.txttrnsMaxIridiumdia.Text = vectorTokensRes(18)

                    'Potencia radiocraft
                    If CInt(vectorTokensRes(19)) >= 0 And vectorTokensRes(19) < 6 Then
                        ' A token 19 value from 0 to 5 selects index value - 1, so 3 selects index
                        ' 2. A value of 0 gives -1, which leaves no item selected. Any other value
                        ' clears the combo text. The upper test compares the token string with 6,
                        ' and VB compares the two numerically.
                        frmMain.cmbtrnsPotenciaRadiocraft.SelectedIndex = CInt(vectorTokensRes(19)) - 1
                    Else
                        ' Clearing Text on an out-of-range value leaves the combo showing nothing
                        ' instead of a stale choice.
                        frmMain.cmbtrnsPotenciaRadiocraft.Text = ""
                    End If

                    'timeout baliza Icm
                    result = CInt(vectorTokensRes(20)) * 256 + CInt(vectorTokensRes(21))
                    ' This two-byte value, high byte first, is formatted with the arguments 2 and
                    ' 2. The other formatted fields use 2 and 1, or 3 and 1.
                    frmMain.txttrnsTimeoutRespuestaBalizaICM.Text = ConvertirEnteroDecimal(result, 2, 2)

                    'Id de red baliza
                    frmMain.txttrnsIDRedRadiocraft.Text = CInt(vectorTokensRes(22))

                    'frecuencia radiocfraft
                    If CInt(vectorTokensRes(23)) >= 0 And CInt(vectorTokensRes(23)) <= 5 Then
                        ' A token 23 value from 0 to 5 is used as the index directly, without the
                        ' minus-one shift applied to token 19. Outside that range the combo text
                        ' is cleared.
                        frmMain.cmbtrsFrecuenciaRadiocraft.SelectedIndex = CInt(vectorTokensRes(23))
                    Else
                        frmMain.cmbtrsFrecuenciaRadiocraft.Text = ""
                    End If
                Case 250
                    ' Offset 250 carries 6 bytes, tokens 4 to 9. Hardware and software information
                    ' are at 4 and 5, the serial number at 6 and 7, and the last two tokens are
                    ' joined with a hyphen.
                    If CInt(vectorTokensRes(3)) <> 6 Then
                        'Si no es el tamaño correcto no procesamos las respuestas
                        Exit Select
                    End If

                    'Parametros del equipo
                    Hbyte = CInt(vectorTokensRes(6))
                    Lbyte = CInt(vectorTokensRes(7))
                    ' The serial number is two bytes, high byte first. Tokens 1 and 2 give 1 * 256
                    ' + 2 = 258.
                    result = Hbyte * 256 + Lbyte

                    frmMain.txttrnsInfoHW.Text = vectorTokensRes(4)
                    frmMain.txttrnsInfoSW.Text = vectorTokensRes(5)
                    frmMain.txttrnsNumSerie.Text = result
                    ' Tokens 8 and 9 are shown as they arrive, joined by a hyphen, so "12" and "3"
                    ' become "12-3".
                    frmMain.txttrnsInfoFecha.Text = vectorTokensRes(8) & "-" & vectorTokensRes(9)

                    ' Returns True after all four info boxes are written.
                    TRNS_ProcesarConfirmacionLectura = True
                Case 256
                    ' Offset 256 carries 30 bytes, tokens 4 to 33, holding two phone numbers of
                    ' the same shape. Each is a length token followed by up to 14 character
                    ' tokens: 4 and 5-18 for the first number, 19 and 20-33 for the second.
                    If CInt(vectorTokensRes(3)) <> 30 Then
                        'Si no es el tamaño correcto no procesamos las respuestas
                        Exit Select
                    End If

                    'Lectura de telefono del centro de control 1
                    nbytes = CInt(vectorTokensRes(4))
                    cadenaTrama = ""

                    'Recorremos los bytes del telefono
                    For ptrToken = 5 To 5 + nbytes - 1 Step 1
                        ' Digits and other printable characters are kept, and other byte values
                        ' are dropped.
                        byte_resultado = CInt(vectorTokensRes(ptrToken))
                        'Si está dentro del intervalo de caracteres imprimibles lo añadimos a la cadena
                        If (byte_resultado > 31 And byte_resultado < 127) Then
                            cadenaTrama = cadenaTrama + Chr(byte_resultado)

                        End If
                    Next
                    frmMain.txttrnsTelfCContro1.Text = cadenaTrama

                    'Lectura de telefono del centro de control 2
                    nbytes = CInt(vectorTokensRes(19))
                    ' The second length is read from token 19 whatever the first number's length,
                    ' so the two fields never overlap.
                    cadenaTrama = ""

                    'Recorremos los bytes del telefono
                    For ptrToken = 20 To 20 + nbytes - 1 Step 1
                        byte_resultado = CInt(vectorTokensRes(ptrToken))
                        'Si está dentro del intervalo de caracteres imprimibles lo añadimos a la cadena
                        If (byte_resultado > 31 And byte_resultado < 127) Then
                            cadenaTrama = cadenaTrama + Chr(byte_resultado)

                        End If
                    Next
                    ' The second number is shown the same way as the first, with printable
                    ' characters only.
                    frmMain.txttrnsTelfCContro2.Text = cadenaTrama
                Case 7936

                    ' Offsets 7936 to 8032 are the four 32-byte blocks requested by
                    ' TRNS_LeerMemoriaModuloRadioCooridnador, and each fills two grid rows. The
                    ' first row is 2 * ((offset - 7936) / 32): 7936 fills rows 0 and 1, 7968 rows
                    ' 2 and 3, and 8032 rows 6 and 7.
                    If CInt(vectorTokensRes(3)) <> 32 Then
                        'Si no es el tamaño correcto no procesamos las respuestas
                        Exit Select
                    End If
                    With frmMain
                        ' Tokens 4 to 19 go to columns 1 to 16 of the first row, and tokens 20 to
                        ' 35 to the second row. Column 0 is never written here. The cells receive
                        ' the token text unchanged, with no numeric conversion.
                        .dgvMemoriaRadioCoordinador.Item(1, 0).Value = vectorTokensRes(4) 'id
                        .dgvMemoriaRadioCoordinador.Item(2, 0).Value = vectorTokensRes(5)
                        .dgvMemoriaRadioCoordinador.Item(3, 0).Value = vectorTokensRes(6)
                        .dgvMemoriaRadioCoordinador.Item(4, 0).Value = vectorTokensRes(7)
                        .dgvMemoriaRadioCoordinador.Item(5, 0).Value = vectorTokensRes(8)
                        .dgvMemoriaRadioCoordinador.Item(6, 0).Value = vectorTokensRes(9)
                        .dgvMemoriaRadioCoordinador.Item(7, 0).Value = vectorTokensRes(10)
                        .dgvMemoriaRadioCoordinador.Item(8, 0).Value = vectorTokensRes(11)
                        .dgvMemoriaRadioCoordinador.Item(9, 0).Value = vectorTokensRes(12)
                        .dgvMemoriaRadioCoordinador.Item(10, 0).Value = vectorTokensRes(13)
                        .dgvMemoriaRadioCoordinador.Item(11, 0).Value = vectorTokensRes(14)
                        .dgvMemoriaRadioCoordinador.Item(12, 0).Value = vectorTokensRes(15)
                        .dgvMemoriaRadioCoordinador.Item(13, 0).Value = vectorTokensRes(16)
                        .dgvMemoriaRadioCoordinador.Item(14, 0).Value = vectorTokensRes(17)
                        .dgvMemoriaRadioCoordinador.Item(15, 0).Value = vectorTokensRes(18)
                        .dgvMemoriaRadioCoordinador.Item(16, 0).Value = vectorTokensRes(19)
                        'id
                        .dgvMemoriaRadioCoordinador.Item(1, 1).Value = vectorTokensRes(20)
                        .dgvMemoriaRadioCoordinador.Item(2, 1).Value = vectorTokensRes(21)
                        .dgvMemoriaRadioCoordinador.Item(3, 1).Value = vectorTokensRes(22)
                        .dgvMemoriaRadioCoordinador.Item(4, 1).Value = vectorTokensRes(23)
                        .dgvMemoriaRadioCoordinador.Item(5, 1).Value = vectorTokensRes(24)
                        .dgvMemoriaRadioCoordinador.Item(6, 1).Value = vectorTokensRes(25)
                        .dgvMemoriaRadioCoordinador.Item(7, 1).Value = vectorTokensRes(26)
                        .dgvMemoriaRadioCoordinador.Item(8, 1).Value = vectorTokensRes(27)
                        .dgvMemoriaRadioCoordinador.Item(9, 1).Value = vectorTokensRes(28)
                        .dgvMemoriaRadioCoordinador.Item(10, 1).Value = vectorTokensRes(29)
                        .dgvMemoriaRadioCoordinador.Item(11, 1).Value = vectorTokensRes(30)
                        .dgvMemoriaRadioCoordinador.Item(12, 1).Value = vectorTokensRes(31)
                        .dgvMemoriaRadioCoordinador.Item(13, 1).Value = vectorTokensRes(32)
                        .dgvMemoriaRadioCoordinador.Item(14, 1).Value = vectorTokensRes(33)
                        .dgvMemoriaRadioCoordinador.Item(15, 1).Value = vectorTokensRes(34)
                        .dgvMemoriaRadioCoordinador.Item(16, 1).Value = vectorTokensRes(35)

                    End With
                Case 7968

                    ' Offset 7968 is the second block and fills rows 2 and 3, using the same
                    ' column mapping.
                    If CInt(vectorTokensRes(3)) <> 32 Then
                        'Si no es el tamaño correcto no procesamos las respuestas
                        Exit Select
                    End If
                    With frmMain
                        .dgvMemoriaRadioCoordinador.Item(1, 2).Value = vectorTokensRes(4) 'id
                        .dgvMemoriaRadioCoordinador.Item(2, 2).Value = vectorTokensRes(5)
                        .dgvMemoriaRadioCoordinador.Item(3, 2).Value = vectorTokensRes(6)
                        .dgvMemoriaRadioCoordinador.Item(4, 2).Value = vectorTokensRes(7)
                        .dgvMemoriaRadioCoordinador.Item(5, 2).Value = vectorTokensRes(8)
                        .dgvMemoriaRadioCoordinador.Item(6, 2).Value = vectorTokensRes(9)
                        .dgvMemoriaRadioCoordinador.Item(7, 2).Value = vectorTokensRes(10)
                        .dgvMemoriaRadioCoordinador.Item(8, 2).Value = vectorTokensRes(11)
                        .dgvMemoriaRadioCoordinador.Item(9, 2).Value = vectorTokensRes(12)
                        .dgvMemoriaRadioCoordinador.Item(10, 2).Value = vectorTokensRes(13)
                        .dgvMemoriaRadioCoordinador.Item(11, 2).Value = vectorTokensRes(14)
                        .dgvMemoriaRadioCoordinador.Item(12, 2).Value = vectorTokensRes(15)
                        .dgvMemoriaRadioCoordinador.Item(13, 2).Value = vectorTokensRes(16)
                        .dgvMemoriaRadioCoordinador.Item(14, 2).Value = vectorTokensRes(17)
                        .dgvMemoriaRadioCoordinador.Item(15, 2).Value = vectorTokensRes(18)
                        .dgvMemoriaRadioCoordinador.Item(16, 2).Value = vectorTokensRes(19)
                        'id
                        .dgvMemoriaRadioCoordinador.Item(1, 3).Value = vectorTokensRes(20)
                        .dgvMemoriaRadioCoordinador.Item(2, 3).Value = vectorTokensRes(21)
                        .dgvMemoriaRadioCoordinador.Item(3, 3).Value = vectorTokensRes(22)
                        .dgvMemoriaRadioCoordinador.Item(4, 3).Value = vectorTokensRes(23)
                        .dgvMemoriaRadioCoordinador.Item(5, 3).Value = vectorTokensRes(24)
                        .dgvMemoriaRadioCoordinador.Item(6, 3).Value = vectorTokensRes(25)
                        .dgvMemoriaRadioCoordinador.Item(7, 3).Value = vectorTokensRes(26)
                        .dgvMemoriaRadioCoordinador.Item(8, 3).Value = vectorTokensRes(27)
                        .dgvMemoriaRadioCoordinador.Item(9, 3).Value = vectorTokensRes(28)
                        .dgvMemoriaRadioCoordinador.Item(10, 3).Value = vectorTokensRes(29)
                        .dgvMemoriaRadioCoordinador.Item(11, 3).Value = vectorTokensRes(30)
                        .dgvMemoriaRadioCoordinador.Item(12, 3).Value = vectorTokensRes(31)
                        .dgvMemoriaRadioCoordinador.Item(13, 3).Value = vectorTokensRes(32)
                        .dgvMemoriaRadioCoordinador.Item(14, 3).Value = vectorTokensRes(33)
                        .dgvMemoriaRadioCoordinador.Item(15, 3).Value = vectorTokensRes(34)
                        .dgvMemoriaRadioCoordinador.Item(16, 3).Value = vectorTokensRes(35)

                    End With
                Case 8000

                    ' Offset 8000 is the third block and fills rows 4 and 5.
                    If CInt(vectorTokensRes(3)) <> 32 Then
                        'Si no es el tamaño correcto no procesamos las respuestas
                        Exit Select
                    End If
                    With frmMain
                        .dgvMemoriaRadioCoordinador.Item(1, 4).Value = vectorTokensRes(4) 'id
                        .dgvMemoriaRadioCoordinador.Item(2, 4).Value = vectorTokensRes(5)
                        .dgvMemoriaRadioCoordinador.Item(3, 4).Value = vectorTokensRes(6)
                        .dgvMemoriaRadioCoordinador.Item(4, 4).Value = vectorTokensRes(7)
                        .dgvMemoriaRadioCoordinador.Item(5, 4).Value = vectorTokensRes(8)
                        .dgvMemoriaRadioCoordinador.Item(6, 4).Value = vectorTokensRes(9)
                        .dgvMemoriaRadioCoordinador.Item(7, 4).Value = vectorTokensRes(10)
                        .dgvMemoriaRadioCoordinador.Item(8, 4).Value = vectorTokensRes(11)
                        .dgvMemoriaRadioCoordinador.Item(9, 4).Value = vectorTokensRes(12)
                        .dgvMemoriaRadioCoordinador.Item(10, 4).Value = vectorTokensRes(13)
                        .dgvMemoriaRadioCoordinador.Item(11, 4).Value = vectorTokensRes(14)
                        .dgvMemoriaRadioCoordinador.Item(12, 4).Value = vectorTokensRes(15)
                        .dgvMemoriaRadioCoordinador.Item(13, 4).Value = vectorTokensRes(16)
                        .dgvMemoriaRadioCoordinador.Item(14, 4).Value = vectorTokensRes(17)
                        .dgvMemoriaRadioCoordinador.Item(15, 4).Value = vectorTokensRes(18)
                        .dgvMemoriaRadioCoordinador.Item(16, 4).Value = vectorTokensRes(19)
                        'id
                        .dgvMemoriaRadioCoordinador.Item(1, 5).Value = vectorTokensRes(20)
                        .dgvMemoriaRadioCoordinador.Item(2, 5).Value = vectorTokensRes(21)
                        .dgvMemoriaRadioCoordinador.Item(3, 5).Value = vectorTokensRes(22)
                        .dgvMemoriaRadioCoordinador.Item(4, 5).Value = vectorTokensRes(23)
                        .dgvMemoriaRadioCoordinador.Item(5, 5).Value = vectorTokensRes(24)
                        .dgvMemoriaRadioCoordinador.Item(6, 5).Value = vectorTokensRes(25)
                        .dgvMemoriaRadioCoordinador.Item(7, 5).Value = vectorTokensRes(26)
                        .dgvMemoriaRadioCoordinador.Item(8, 5).Value = vectorTokensRes(27)
                        .dgvMemoriaRadioCoordinador.Item(9, 5).Value = vectorTokensRes(28)
                        .dgvMemoriaRadioCoordinador.Item(10, 5).Value = vectorTokensRes(29)
                        .dgvMemoriaRadioCoordinador.Item(11, 5).Value = vectorTokensRes(30)
                        .dgvMemoriaRadioCoordinador.Item(12, 5).Value = vectorTokensRes(31)
                        .dgvMemoriaRadioCoordinador.Item(13, 5).Value = vectorTokensRes(32)
                        .dgvMemoriaRadioCoordinador.Item(14, 5).Value = vectorTokensRes(33)
                        .dgvMemoriaRadioCoordinador.Item(15, 5).Value = vectorTokensRes(34)
                        .dgvMemoriaRadioCoordinador.Item(16, 5).Value = vectorTokensRes(35)

                    End With
                Case 8032

                    ' Offset 8032 is the last memory block and fills rows 6 and 7, so the grid
                    ' needs at least eight rows.
                    If CInt(vectorTokensRes(3)) <> 32 Then
                        'Si no es el tamaño correcto no procesamos las respuestas
                        Exit Select
                    End If
                    With frmMain
                        .dgvMemoriaRadioCoordinador.Item(1, 6).Value = vectorTokensRes(4) 'id
                        .dgvMemoriaRadioCoordinador.Item(2, 6).Value = vectorTokensRes(5)
                        .dgvMemoriaRadioCoordinador.Item(3, 6).Value = vectorTokensRes(6)
                        .dgvMemoriaRadioCoordinador.Item(4, 6).Value = vectorTokensRes(7)
                        .dgvMemoriaRadioCoordinador.Item(5, 6).Value = vectorTokensRes(8)
                        .dgvMemoriaRadioCoordinador.Item(6, 6).Value = vectorTokensRes(9)
                        .dgvMemoriaRadioCoordinador.Item(7, 6).Value = vectorTokensRes(10)
                        .dgvMemoriaRadioCoordinador.Item(8, 6).Value = vectorTokensRes(11)
                        .dgvMemoriaRadioCoordinador.Item(9, 6).Value = vectorTokensRes(12)
                        .dgvMemoriaRadioCoordinador.Item(10, 6).Value = vectorTokensRes(13)
                        .dgvMemoriaRadioCoordinador.Item(11, 6).Value = vectorTokensRes(14)
                        .dgvMemoriaRadioCoordinador.Item(12, 6).Value = vectorTokensRes(15)
                        .dgvMemoriaRadioCoordinador.Item(13, 6).Value = vectorTokensRes(16)
                        .dgvMemoriaRadioCoordinador.Item(14, 6).Value = vectorTokensRes(17)
                        .dgvMemoriaRadioCoordinador.Item(15, 6).Value = vectorTokensRes(18)
                        .dgvMemoriaRadioCoordinador.Item(16, 6).Value = vectorTokensRes(19)
                        'id
                        .dgvMemoriaRadioCoordinador.Item(1, 7).Value = vectorTokensRes(20)
                        .dgvMemoriaRadioCoordinador.Item(2, 7).Value = vectorTokensRes(21)
                        .dgvMemoriaRadioCoordinador.Item(3, 7).Value = vectorTokensRes(22)
                        .dgvMemoriaRadioCoordinador.Item(4, 7).Value = vectorTokensRes(23)
                        .dgvMemoriaRadioCoordinador.Item(5, 7).Value = vectorTokensRes(24)
                        .dgvMemoriaRadioCoordinador.Item(6, 7).Value = vectorTokensRes(25)
                        .dgvMemoriaRadioCoordinador.Item(7, 7).Value = vectorTokensRes(26)
                        .dgvMemoriaRadioCoordinador.Item(8, 7).Value = vectorTokensRes(27)
                        .dgvMemoriaRadioCoordinador.Item(9, 7).Value = vectorTokensRes(28)
                        .dgvMemoriaRadioCoordinador.Item(10, 7).Value = vectorTokensRes(29)
                        .dgvMemoriaRadioCoordinador.Item(11, 7).Value = vectorTokensRes(30)
                        .dgvMemoriaRadioCoordinador.Item(12, 7).Value = vectorTokensRes(31)
                        .dgvMemoriaRadioCoordinador.Item(13, 7).Value = vectorTokensRes(32)
                        .dgvMemoriaRadioCoordinador.Item(14, 7).Value = vectorTokensRes(33)
                        .dgvMemoriaRadioCoordinador.Item(15, 7).Value = vectorTokensRes(34)
                        .dgvMemoriaRadioCoordinador.Item(16, 7).Value = vectorTokensRes(35)

                    End With
                Case 8064

                    ' The calibration blocks use the same two-rows-per-block mapping in
                    ' dgvCalibracionRadioCoordinador: 8064 fills rows 0 and 1, 8096 rows 2 and 3,
                    ' and 8128 rows 4 and 5.
                    If CInt(vectorTokensRes(3)) <> 32 Then
                        'Si no es el tamaño correcto no procesamos las respuestas
                        Exit Select
                    End If
                    With frmMain
                        .dgvCalibracionRadioCoordinador.Item(1, 0).Value = vectorTokensRes(4) 'id
                        .dgvCalibracionRadioCoordinador.Item(2, 0).Value = vectorTokensRes(5)
                        .dgvCalibracionRadioCoordinador.Item(3, 0).Value = vectorTokensRes(6)
                        .dgvCalibracionRadioCoordinador.Item(4, 0).Value = vectorTokensRes(7)
                        .dgvCalibracionRadioCoordinador.Item(5, 0).Value = vectorTokensRes(8)
                        .dgvCalibracionRadioCoordinador.Item(6, 0).Value = vectorTokensRes(9)
                        .dgvCalibracionRadioCoordinador.Item(7, 0).Value = vectorTokensRes(10)
                        .dgvCalibracionRadioCoordinador.Item(8, 0).Value = vectorTokensRes(11)
                        .dgvCalibracionRadioCoordinador.Item(9, 0).Value = vectorTokensRes(12)
                        .dgvCalibracionRadioCoordinador.Item(10, 0).Value = vectorTokensRes(13)
                        .dgvCalibracionRadioCoordinador.Item(11, 0).Value = vectorTokensRes(14)
                        .dgvCalibracionRadioCoordinador.Item(12, 0).Value = vectorTokensRes(15)
                        .dgvCalibracionRadioCoordinador.Item(13, 0).Value = vectorTokensRes(16)
                        .dgvCalibracionRadioCoordinador.Item(14, 0).Value = vectorTokensRes(17)
                        .dgvCalibracionRadioCoordinador.Item(15, 0).Value = vectorTokensRes(18)
                        .dgvCalibracionRadioCoordinador.Item(16, 0).Value = vectorTokensRes(19)
                        'id
                        .dgvCalibracionRadioCoordinador.Item(1, 1).Value = vectorTokensRes(20)
                        .dgvCalibracionRadioCoordinador.Item(2, 1).Value = vectorTokensRes(21)
                        .dgvCalibracionRadioCoordinador.Item(3, 1).Value = vectorTokensRes(22)
                        .dgvCalibracionRadioCoordinador.Item(4, 1).Value = vectorTokensRes(23)
                        .dgvCalibracionRadioCoordinador.Item(5, 1).Value = vectorTokensRes(24)
                        .dgvCalibracionRadioCoordinador.Item(6, 1).Value = vectorTokensRes(25)
                        .dgvCalibracionRadioCoordinador.Item(7, 1).Value = vectorTokensRes(26)
                        .dgvCalibracionRadioCoordinador.Item(8, 1).Value = vectorTokensRes(27)
                        .dgvCalibracionRadioCoordinador.Item(9, 1).Value = vectorTokensRes(28)
                        .dgvCalibracionRadioCoordinador.Item(10, 1).Value = vectorTokensRes(29)
                        .dgvCalibracionRadioCoordinador.Item(11, 1).Value = vectorTokensRes(30)
                        .dgvCalibracionRadioCoordinador.Item(12, 1).Value = vectorTokensRes(31)
                        .dgvCalibracionRadioCoordinador.Item(13, 1).Value = vectorTokensRes(32)
                        .dgvCalibracionRadioCoordinador.Item(14, 1).Value = vectorTokensRes(33)
                        .dgvCalibracionRadioCoordinador.Item(15, 1).Value = vectorTokensRes(34)
                        .dgvCalibracionRadioCoordinador.Item(16, 1).Value = vectorTokensRes(35)

                    End With
                Case 8096
                    ' Offset 8096 fills calibration rows 2 and 3.
                    If CInt(vectorTokensRes(3)) <> 32 Then
                        'Si no es el tamaño correcto no procesamos las respuestas
                        Exit Select
                    End If
                    With frmMain
                        .dgvCalibracionRadioCoordinador.Item(1, 2).Value = vectorTokensRes(4) 'id
                        .dgvCalibracionRadioCoordinador.Item(2, 2).Value = vectorTokensRes(5)
                        .dgvCalibracionRadioCoordinador.Item(3, 2).Value = vectorTokensRes(6)
                        .dgvCalibracionRadioCoordinador.Item(4, 2).Value = vectorTokensRes(7)
                        .dgvCalibracionRadioCoordinador.Item(5, 2).Value = vectorTokensRes(8)
                        .dgvCalibracionRadioCoordinador.Item(6, 2).Value = vectorTokensRes(9)
                        .dgvCalibracionRadioCoordinador.Item(7, 2).Value = vectorTokensRes(10)
                        .dgvCalibracionRadioCoordinador.Item(8, 2).Value = vectorTokensRes(11)
                        .dgvCalibracionRadioCoordinador.Item(9, 2).Value = vectorTokensRes(12)
                        .dgvCalibracionRadioCoordinador.Item(10, 2).Value = vectorTokensRes(13)
                        .dgvCalibracionRadioCoordinador.Item(11, 2).Value = vectorTokensRes(14)
                        .dgvCalibracionRadioCoordinador.Item(12, 2).Value = vectorTokensRes(15)
                        .dgvCalibracionRadioCoordinador.Item(13, 2).Value = vectorTokensRes(16)
                        .dgvCalibracionRadioCoordinador.Item(14, 2).Value = vectorTokensRes(17)
                        .dgvCalibracionRadioCoordinador.Item(15, 2).Value = vectorTokensRes(18)
                        .dgvCalibracionRadioCoordinador.Item(16, 2).Value = vectorTokensRes(19)
                        'id
                        .dgvCalibracionRadioCoordinador.Item(1, 3).Value = vectorTokensRes(20)
                        .dgvCalibracionRadioCoordinador.Item(2, 3).Value = vectorTokensRes(21)
                        .dgvCalibracionRadioCoordinador.Item(3, 3).Value = vectorTokensRes(22)
                        .dgvCalibracionRadioCoordinador.Item(4, 3).Value = vectorTokensRes(23)
                        .dgvCalibracionRadioCoordinador.Item(5, 3).Value = vectorTokensRes(24)
                        .dgvCalibracionRadioCoordinador.Item(6, 3).Value = vectorTokensRes(25)
                        .dgvCalibracionRadioCoordinador.Item(7, 3).Value = vectorTokensRes(26)
                        .dgvCalibracionRadioCoordinador.Item(8, 3).Value = vectorTokensRes(27)
                        .dgvCalibracionRadioCoordinador.Item(9, 3).Value = vectorTokensRes(28)
                        .dgvCalibracionRadioCoordinador.Item(10, 3).Value = vectorTokensRes(29)
                        .dgvCalibracionRadioCoordinador.Item(11, 3).Value = vectorTokensRes(30)
                        .dgvCalibracionRadioCoordinador.Item(12, 3).Value = vectorTokensRes(31)
                        .dgvCalibracionRadioCoordinador.Item(13, 3).Value = vectorTokensRes(32)
                        .dgvCalibracionRadioCoordinador.Item(14, 3).Value = vectorTokensRes(33)
                        .dgvCalibracionRadioCoordinador.Item(15, 3).Value = vectorTokensRes(34)
                        .dgvCalibracionRadioCoordinador.Item(16, 3).Value = vectorTokensRes(35)

                    End With
                Case 8128
                    ' Offset 8128 fills calibration rows 4 and 5.
                    If CInt(vectorTokensRes(3)) <> 32 Then
                        'Si no es el tamaño correcto no procesamos las respuestas
                        Exit Select
                    End If
                    With frmMain
                        .dgvCalibracionRadioCoordinador.Item(1, 4).Value = vectorTokensRes(4) 'id
                        .dgvCalibracionRadioCoordinador.Item(2, 4).Value = vectorTokensRes(5)
                        .dgvCalibracionRadioCoordinador.Item(3, 4).Value = vectorTokensRes(6)
                        .dgvCalibracionRadioCoordinador.Item(4, 4).Value = vectorTokensRes(7)
                        .dgvCalibracionRadioCoordinador.Item(5, 4).Value = vectorTokensRes(8)
                        .dgvCalibracionRadioCoordinador.Item(6, 4).Value = vectorTokensRes(9)
                        .dgvCalibracionRadioCoordinador.Item(7, 4).Value = vectorTokensRes(10)
                        .dgvCalibracionRadioCoordinador.Item(8, 4).Value = vectorTokensRes(11)
                        .dgvCalibracionRadioCoordinador.Item(9, 4).Value = vectorTokensRes(12)
                        .dgvCalibracionRadioCoordinador.Item(10, 4).Value = vectorTokensRes(13)
                        .dgvCalibracionRadioCoordinador.Item(11, 4).Value = vectorTokensRes(14)
                        .dgvCalibracionRadioCoordinador.Item(12, 4).Value = vectorTokensRes(15)
                        .dgvCalibracionRadioCoordinador.Item(13, 4).Value = vectorTokensRes(16)
                        .dgvCalibracionRadioCoordinador.Item(14, 4).Value = vectorTokensRes(17)
                        .dgvCalibracionRadioCoordinador.Item(15, 4).Value = vectorTokensRes(18)
                        .dgvCalibracionRadioCoordinador.Item(16, 4).Value = vectorTokensRes(19)
                        'id
                        .dgvCalibracionRadioCoordinador.Item(1, 5).Value = vectorTokensRes(20)
                        .dgvCalibracionRadioCoordinador.Item(2, 5).Value = vectorTokensRes(21)
                        .dgvCalibracionRadioCoordinador.Item(3, 5).Value = vectorTokensRes(22)
                        .dgvCalibracionRadioCoordinador.Item(4, 5).Value = vectorTokensRes(23)
                        .dgvCalibracionRadioCoordinador.Item(5, 5).Value = vectorTokensRes(24)
                        .dgvCalibracionRadioCoordinador.Item(6, 5).Value = vectorTokensRes(25)
                        .dgvCalibracionRadioCoordinador.Item(7, 5).Value = vectorTokensRes(26)
                        .dgvCalibracionRadioCoordinador.Item(8, 5).Value = vectorTokensRes(27)
                        .dgvCalibracionRadioCoordinador.Item(9, 5).Value = vectorTokensRes(28)
                        .dgvCalibracionRadioCoordinador.Item(10, 5).Value = vectorTokensRes(29)
                        .dgvCalibracionRadioCoordinador.Item(11, 5).Value = vectorTokensRes(30)
                        .dgvCalibracionRadioCoordinador.Item(12, 5).Value = vectorTokensRes(31)
                        .dgvCalibracionRadioCoordinador.Item(13, 5).Value = vectorTokensRes(32)
                        .dgvCalibracionRadioCoordinador.Item(14, 5).Value = vectorTokensRes(33)
                        .dgvCalibracionRadioCoordinador.Item(15, 5).Value = vectorTokensRes(34)
                        .dgvCalibracionRadioCoordinador.Item(16, 5).Value = vectorTokensRes(35)

                    End With
                Case 8160
                    ' The final calibration block holds only 4 bytes, tokens 4 to 7. They go to
                    ' columns 1 to 4 of row 6, and the rest of that row is left as it was.
                    If CInt(vectorTokensRes(3)) <> 4 Then
                        'Si no es el tamaño correcto no procesamos las respuestas
                        Exit Select
                    End If
                    With frmMain
                        .dgvCalibracionRadioCoordinador.Item(1, 6).Value = vectorTokensRes(4) 'id
                        .dgvCalibracionRadioCoordinador.Item(2, 6).Value = vectorTokensRes(5)
                        .dgvCalibracionRadioCoordinador.Item(3, 6).Value = vectorTokensRes(6)
                        .dgvCalibracionRadioCoordinador.Item(4, 6).Value = vectorTokensRes(7)

                    End With

            End Select
            'Procesar la confirmacion de lectura
            TRNS_ProcesarConfirmacionLectura = True
        Catch ex As Exception
            ' Any exception from parsing, indexing, overflow or setting a control lands here.
            ' Fields written before the failure keep their new values.
            MsgBox("954 Error:" & Err.Description, MsgBoxStyle.Exclamation, Nothing)
            TRNS_ProcesarConfirmacionLectura = False
        End Try
    End Function
    ''---------------------------------------------------------------
    ''--- Descripcion: Envia una trama de solicitud de descubrimiento de parametros
    ''--- visibles en transceivers
    ''---------------------------------------------------------------
    Public Sub TRNS_DescubrirParametrosTRNS()
        Dim nSolicitudes As Integer
        Dim vectorSolicitudes(0 To 0) As String

        ' Every control that the visibility map can hide is made visible first, so a control whose
        ' flag token turns out to be empty stays on screen. Command 20 is then sent on its own,
        ' with no offset or length.
        Try
            'Todos los parametros visibles antes de procesar la trama de parametros visibles
            HacerVisiblesParametros_TRNS(True)

            ' nSolicitudes stays 0 and only names the single slot.
            nSolicitudes = 0

            'Tramas de lectura de eeprom

            vectorSolicitudes(nSolicitudes) = "$MTUPC,20"


            ' Emptied before sending so that the shared holder for the map reply starts clear.
            LastTramaParametrosVisiblesTRNS = ""
            Call TRNS_Enviar_VectorTramasYProcesarRespuesta(vectorSolicitudes, "20")
        Catch ex As Exception
            ' A failure only hides the progress bar; no message is shown.
            Call MostrarBarraProgreso(False)
        End Try

    End Sub
    ''---------------------------------------------------------------
    ''--- Descripcion: Procesa una trama de parametros visibles
    ''--- Entrada:trama a procesar
    ''---------------------------------------------------------------
    Public Sub ProcesarTramaParametrosVisibles_TRNS(tramaIn As String)
        ' Applies a visibility map. Tokens 2 to 33 of the frame each hold one flag byte, and each
        ' flag character decides whether a control and its label are shown. An empty token is
        ' skipped, leaving those controls as they were. Tokens 10, 13 to 15, 17 to 19, 21 to 23,
        ' 25 to 27 and 32 are not read.
        Dim valor As Integer
        Dim vectorBytes() As String
        Dim monitor As String

        Try
            ' An empty frame returns at once, with nothing changed.
            If tramaIn.Length = 0 Then
                'Trama vacia salimos
                Exit Sub
            End If

            valor = 0
            monitor = ""


            ' A frame with fewer than 34 fields throws IndexOutOfRangeException at the first
            ' missing index. The empty Catch ends the routine silently and keeps the changes made
            ' up to that point.
            vectorBytes = tramaIn.Split(","c)

            'Byte 1 ---------------------------------
            If vectorBytes(2).Length() > 0 Then
                valor = CInt(vectorBytes(2))
                monitor = IntegerToBinaryString(valor)

                If CharAt(monitor, 7) = "0" Then

                Else

                End If
            End If

            'Byte 2 ---------------------------------
            If vectorBytes(3).Length() > 0 Then
                ' Only position 1 of token 3 is used; it shows or hides the PIN box and its label.
                valor = CInt(vectorBytes(3))
                monitor = IntegerToBinaryString(valor)

                'Modo lectura pin
                If CharAt(monitor, 1) = "0" Then
                    frmMain.txttrnsPIN.Visible = False
                    frmMain.lbltrnsPIN.Visible = False
                Else
                    frmMain.txttrnsPIN.Visible = True
                    frmMain.lbltrnsPIN.Visible = True
                End If
            End If

            'Byte 3 ---------------------------------
            If vectorBytes(4).Length() > 0 Then
                ' Token 4 holds five flags. Position 7 is the PUK, 3 the radiomodem port, 2 the
                ' first radiomodem, 1 the last radiomodem, and 0 the whole GSM band group with its
                ' six boxes.
                valor = CInt(vectorBytes(4))
                monitor = IntegerToBinaryString(valor)

                'Modo lectura puk
                If CharAt(monitor, 7) = "0" Then
                    frmMain.txttrnsPUK.Visible = False
                    frmMain.lbltrnsPUK.Visible = False
                Else
                    frmMain.txttrnsPUK.Visible = True
                    frmMain.lbltrnsPUK.Visible = True
                End If

                'Modo lectura puerto radiomodem
                If CharAt(monitor, 3) = "0" Then
                    frmMain.cmbtrnsPuertoRadiomodem.Visible = False
                    frmMain.lbltrnsPuertoRadioModem.Visible = False
                Else
                    frmMain.cmbtrnsPuertoRadiomodem.Visible = True
                    frmMain.lbltrnsPuertoRadioModem.Visible = True
                End If

                'radiomodem inical
                If CharAt(monitor, 2) = "0" Then
                    frmMain.txttrnsRadioModemInicial.Visible = False
                    frmMain.lbltrnsRadioModemInicial.Visible = False
                Else
                    frmMain.txttrnsRadioModemInicial.Visible = True
                    frmMain.lbltrnsRadioModemInicial.Visible = True
                End If

                'radiomodem final
                If CharAt(monitor, 1) = "0" Then
                    frmMain.txttrnsRadioModemFinal.Visible = False
                    frmMain.lbltrnsRadioModemFinal.Visible = False
                Else
                    frmMain.txttrnsRadioModemFinal.Visible = True
                    frmMain.lbltrnsRadioModemFinal.Visible = True
                End If

                'bandas
                If CharAt(monitor, 0) = "0" Then

                    ' With the group flag clear, the group box and all six band boxes are hidden
                    ' together.
                    frmMain.chktrnsBandaGSMbit0.Visible = False
                    frmMain.chktrnsBandaGSMbit3.Visible = False
                    frmMain.chktrnsBandaGSMbit4.Visible = False
                    frmMain.chktrnsBandaGSMbit5.Visible = False
                    frmMain.chktrnsBandaGSMbit6.Visible = False
                    frmMain.chktrnsBandaGSMbit7.Visible = False
                    frmMain.gboxtrnsSeleccionBandagsm.Visible = False
                Else

                    frmMain.chktrnsBandaGSMbit0.Visible = True
                    frmMain.chktrnsBandaGSMbit3.Visible = True
                    frmMain.chktrnsBandaGSMbit4.Visible = True
                    frmMain.chktrnsBandaGSMbit5.Visible = True
                    frmMain.chktrnsBandaGSMbit6.Visible = True
                    frmMain.chktrnsBandaGSMbit7.Visible = True
                    frmMain.gboxtrnsSeleccionBandagsm.Visible = True
                End If
            End If

            'Byte 4 ---------------------------------
            If vectorBytes(5).Length() > 0 Then
                ' Token 5 flags: position 7 is the radiomodem timeout, 6 the polling frequency, 5
                ' the device group, 4 the slot length, 3 the retries, and 2, 1 and 0 the sign,
                ' hours and minutes of the time offset.
                valor = CInt(vectorBytes(5))
                monitor = IntegerToBinaryString(valor)

                'timeout radio modem
                If CharAt(monitor, 7) = "0" Then
                    frmMain.txttrnsTimeoutRadioModem.Visible = False
                    frmMain.lbltrnsTimeoutRadioModem.Visible = False
                Else
                    frmMain.txttrnsTimeoutRadioModem.Visible = True
                    frmMain.lbltrnsTimeoutRadioModem.Visible = True
                End If

                'frecuencia interrogacion mmb02
                If CharAt(monitor, 6) = "0" Then
                    frmMain.txttrnsFrecInterrogacionMMB02.Visible = False
                    frmMain.lbltrnsFrecInterrogacionMMB02.Visible = False
                Else
                    frmMain.txttrnsFrecInterrogacionMMB02.Visible = True
                    frmMain.lbltrnsFrecInterrogacionMMB02.Visible = True
                End If

                'dispositivos
                If CharAt(monitor, 5) = "0" Then

                    ' The device flag hides or shows the group box and its six check boxes in one
                    ' step.
                    frmMain.gboxtrnsDispositivos.Visible = False
                    frmMain.chktrnsRadio.Visible = False
                    frmMain.chktrnsGPS.Visible = False
                    frmMain.chktrnsGPRS.Visible = False
                    frmMain.chktrnsRadioModem.Visible = False
                    frmMain.chktrnsSMS.Visible = False
                    frmMain.chktrnsIridium.Visible = False
                Else

                    frmMain.gboxtrnsDispositivos.Visible = True
                    frmMain.chktrnsRadio.Visible = True
                    frmMain.chktrnsGPS.Visible = True
                    frmMain.chktrnsGPRS.Visible = True
                    frmMain.chktrnsRadioModem.Visible = True
                    frmMain.chktrnsSMS.Visible = True
                    frmMain.chktrnsIridium.Visible = True
                End If

                'Duracion Slot RadioModem
                If CharAt(monitor, 4) = "0" Then

                    frmMain.txttransDuracionSlotRadioModem.Visible = False
                    frmMain.lbltransDuracionSlotRadioModem.Visible = False
                Else

                    frmMain.txttransDuracionSlotRadioModem.Visible = True
                    frmMain.lbltransDuracionSlotRadioModem.Visible = True
                End If

                'reintentos mensajes radiomodem
                If CharAt(monitor, 3) = "0" Then

                    frmMain.txttransReintentosMensajesRModem.Visible = False
                    frmMain.lbltransReintentosMensajesRModem.Visible = False
                Else

                    frmMain.txttransReintentosMensajesRModem.Visible = True
                    frmMain.lbltransReintentosMensajesRModem.Visible = True
                End If
                'desvio horas
                If CharAt(monitor, 2) = "0" Then

                    ' lbltrnsDesvioHorario is shared by the three time-offset flags, and each of
                    ' them writes it. The last one, position 0, decides: with positions 2 and 1
                    ' set and 0 clear, the label is hidden while the sign and hours controls show.
                    frmMain.cmbtrnsSignoDesvio.Visible = False
                    frmMain.lbltrnsDesvioHorario.Visible = False
                Else

                    frmMain.cmbtrnsSignoDesvio.Visible = True
                    frmMain.lbltrnsDesvioHorario.Visible = True
                End If
                If CharAt(monitor, 1) = "0" Then

                    frmMain.txttrnsDesvioHoras.Visible = False
                    frmMain.lbltrnsDesvioHorario.Visible = False

                Else

                    frmMain.txttrnsDesvioHoras.Visible = True
                    frmMain.lbltrnsDesvioHorario.Visible = True

                End If
                If CharAt(monitor, 0) = "0" Then

                    frmMain.txttrnsDesvioMinutos.Visible = False
                    frmMain.lbltrnsDesvioHorario.Visible = False

                Else

                    frmMain.txttrnsDesvioMinutos.Visible = True
                    frmMain.lbltrnsDesvioHorario.Visible = True

                End If

            End If

            'Byte 5 ---------------------------------
            If vectorBytes(6).Length() > 0 Then
                ' Token 6 flags: positions 7, 6 and 5 are month advance, month delay and beacon
                ' password, and positions 3 to 0 are the four GPS settings. Position 4 is not
                ' read.
                valor = CInt(vectorBytes(6))
                monitor = IntegerToBinaryString(valor)
                'mes adelanto
                If CharAt(monitor, 7) = "0" Then
                    frmMain.cmbtrnsMesAdelanto.Visible = False
                    frmMain.lblMesAdelantoHora.Visible = False
                Else
                    frmMain.cmbtrnsMesAdelanto.Visible = True
                    frmMain.lblMesAdelantoHora.Visible = True
                End If

                'mes atrasp
                If CharAt(monitor, 6) = "0" Then
                    frmMain.cmbtrnsMesAtraso.Visible = False
                    frmMain.lbltrnsMesAtrasoHora.Visible = False
                Else
                    frmMain.cmbtrnsMesAtraso.Visible = True
                    frmMain.lbltrnsMesAtrasoHora.Visible = True
                End If
                'pass baliza
                If CharAt(monitor, 5) = "0" Then
                    frmMain.txttrnsPassBaliza.Visible = False
                    frmMain.lbltrnsPasswordBaliza.Visible = False
                Else
                    frmMain.txttrnsPassBaliza.Visible = True
                    frmMain.lbltrnsPasswordBaliza.Visible = True
                End If
                'max on gps
                If CharAt(monitor, 3) = "0" Then
                    frmMain.txttrnsMinutosOnGPS.Visible = False
                    frmMain.lbltrnsmaxOnGPS.Visible = False
                Else
                    frmMain.txttrnsMinutosOnGPS.Visible = True
                    frmMain.lbltrnsmaxOnGPS.Visible = True
                End If

                'min off gps
                If CharAt(monitor, 2) = "0" Then
                    frmMain.txttrnsMinutosOffGPS.Visible = False
                    frmMain.lbltrnsMinutosOFFgps.Visible = False
                Else
                    frmMain.txttrnsMinutosOffGPS.Visible = True
                    frmMain.lbltrnsMinutosOFFgps.Visible = True
                End If
                'minimos satelites gps
                If CharAt(monitor, 1) = "0" Then
                    frmMain.txttrnsCantidadSatelites.Visible = False
                    frmMain.lbltrnsCantidadSatelites.Visible = False
                Else
                    frmMain.txttrnsCantidadSatelites.Visible = True
                    frmMain.lbltrnsCantidadSatelites.Visible = True
                End If
                'calidad minima gps
                If CharAt(monitor, 0) = "0" Then
                    frmMain.txttrnsCalidadMinimagps.Visible = False
                    frmMain.lbltrnsCalidadMinimagps.Visible = False
                Else
                    frmMain.txttrnsCalidadMinimagps.Visible = True
                    frmMain.lbltrnsCalidadMinimagps.Visible = True
                End If
            End If

            'Byte 6 ---------------------------------
            If vectorBytes(7).Length() > 0 Then
                ' Token 7 uses all eight positions, from 7 down to 0. The radio controls they
                ' drive appear in the same order as tokens 8 to 15 of the offset-36 read reply.
                valor = CInt(vectorBytes(7))
                monitor = IntegerToBinaryString(valor)
                'tiempo detectar sleep radio
                If CharAt(monitor, 7) = "0" Then
                    frmMain.txttrnsTiempoSleepRadio.Visible = False
                    frmMain.lbltrnsTiempoSleepRadio.Visible = False
                Else
                    frmMain.txttrnsTiempoSleepRadio.Visible = True
                    frmMain.lbltrnsTiempoSleepRadio.Visible = True
                End If
                'potencia radio
                If CharAt(monitor, 6) = "0" Then
                    frmMain.cmbtrnsPotenciaRadio.Visible = False
                    frmMain.lbltrnsPotenciaRadio.Visible = False
                Else
                    frmMain.cmbtrnsPotenciaRadio.Visible = True
                    frmMain.lbltrnsPotenciaRadio.Visible = True
                End If
                'modo asociacion
                If CharAt(monitor, 5) = "0" Then
                    frmMain.cmbtrnsModoAsociacion.Visible = False
                    frmMain.lbltrnsModoAsociacion.Visible = False
                Else
                    frmMain.lbltrnsModoAsociacion.Visible = True
                    frmMain.cmbtrnsModoAsociacion.Visible = True
                End If
                'id de red
                If CharAt(monitor, 4) = "0" Then
                    frmMain.txttrnsIDRed.Visible = False
                    frmMain.lbltrnsIDRed.Visible = False
                Else
                    frmMain.txttrnsIDRed.Visible = True
                    frmMain.lbltrnsIDRed.Visible = True
                End If
                'base de tiempos
                If CharAt(monitor, 3) = "0" Then
                    frmMain.cmbtrnsBaseDeTiempos.Visible = False
                    frmMain.lbltrnsBaseDeTiempos.Visible = False
                Else
                    frmMain.cmbtrnsBaseDeTiempos.Visible = True
                    frmMain.lbltrnsBaseDeTiempos.Visible = True
                End If
                'tiempo superframe
                If CharAt(monitor, 2) = "0" Then
                    frmMain.txttrnsDuracionSuperframe.Visible = False
                    frmMain.lbltrnsDuracionSuperframe.Visible = False
                Else
                    frmMain.txttrnsDuracionSuperframe.Visible = True
                    frmMain.lbltrnsDuracionSuperframe.Visible = True
                End If
                'modo bajo consumo
                If CharAt(monitor, 1) = "0" Then
                    frmMain.cmbtrnsModoBajoConsumo.Visible = False
                    frmMain.lbltrnsmodobajoconsumo.Visible = False
                Else
                    frmMain.cmbtrnsModoBajoConsumo.Visible = True
                    frmMain.lbltrnsmodobajoconsumo.Visible = True
                End If
                'Reenvio de mensajes desde el radio
                If CharAt(monitor, 0) = "0" Then
                    frmMain.txttrnsReenvioMensajesRadio.Visible = False
                    frmMain.lbltrnsReenvioMensajesRadio.Visible = False
                Else
                    frmMain.txttrnsReenvioMensajesRadio.Visible = True
                    frmMain.lbltrnsReenvioMensajesRadio.Visible = True
                End If
            End If

            'Byte 7 ---------------------------------
            If vectorBytes(8).Length() > 0 Then
                ' Token 8 uses positions 7, 5, 3, 2, 1 and 0; positions 6 and 4 are not read. The
                ' Ethernet and NMEA positions each show or hide a whole group box with its seven
                ' check boxes.
                valor = CInt(vectorBytes(8))
                monitor = IntegerToBinaryString(valor)
                'min refresco estado balizas
                If CharAt(monitor, 7) = "0" Then
                    frmMain.txttrnsMinRefrEstadoBalizas.Visible = False
                    frmMain.lbltrnsMinutosrefrescoestado.Visible = False
                Else
                    frmMain.txttrnsMinRefrEstadoBalizas.Visible = True
                    frmMain.lbltrnsMinutosrefrescoestado.Visible = True
                End If
                'minutos baliza considerada inactiva
                If CharAt(monitor, 5) = "0" Then
                    frmMain.txttrnsMinBalizasInactiva.Visible = False
                    frmMain.lbltrnsMinBalizaInactiva.Visible = False
                Else
                    frmMain.txttrnsMinBalizasInactiva.Visible = True
                    frmMain.lbltrnsMinBalizaInactiva.Visible = True
                End If
                'extraccion mensajes ethernet
                If CharAt(monitor, 3) = "0" Then
                    frmMain.gboxtrnsExtraccionEthernet.Visible = False

                    frmMain.chktrnsEthernetGPRS.Visible = False
                    frmMain.chktrnsEthernetSMS.Visible = False
                    frmMain.chktrnsEthernetRS232A.Visible = False
                    frmMain.chktrnsEthernetRS232B.Visible = False
                    frmMain.chktrnsEthernetRS485A.Visible = False
                    frmMain.chktrnsEthernetRS485B.Visible = False
                    frmMain.chktrnsEthernetIridium.Visible = False
                Else
                    frmMain.gboxtrnsExtraccionEthernet.Visible = True

                    frmMain.chktrnsEthernetGPRS.Visible = True
                    frmMain.chktrnsEthernetSMS.Visible = True
                    frmMain.chktrnsEthernetRS232A.Visible = True
                    frmMain.chktrnsEthernetRS232B.Visible = True
                    frmMain.chktrnsEthernetRS485A.Visible = True
                    frmMain.chktrnsEthernetRS485B.Visible = True
                    frmMain.chktrnsEthernetIridium.Visible = True
                End If
                'extraccion tramas nmea
                If CharAt(monitor, 2) = "0" Then
                    frmMain.gboxtrnsExtraccionTramasNMEA.Visible = False

                    frmMain.chktrnsNmeaGPRS.Visible = False
                    frmMain.chktrnsNmeaSMS.Visible = False
                    frmMain.chktrnsNmeaIridium.Visible = False
                    frmMain.chktrnsNmeaRS232A.Visible = False
                    frmMain.chktrnsNmeaRS232B.Visible = False
                    frmMain.chktrnsNmeaRS485A.Visible = False
                    frmMain.chktrnsNmeaRS485B.Visible = False
                Else
                    frmMain.gboxtrnsExtraccionTramasNMEA.Visible = True

                    frmMain.chktrnsNmeaGPRS.Visible = True
                    frmMain.chktrnsNmeaSMS.Visible = True
                    frmMain.chktrnsNmeaIridium.Visible = True
                    frmMain.chktrnsNmeaRS232A.Visible = True
                    frmMain.chktrnsNmeaRS232B.Visible = True
                    frmMain.chktrnsNmeaRS485A.Visible = True
                    frmMain.chktrnsNmeaRS485B.Visible = True
                End If
                'horas de reset radio
                If CharAt(monitor, 1) = "0" Then
                    frmMain.txttrnsHorasResetRadio.Visible = False
                    frmMain.lbltrnsHorasResetRadio.Visible = False
                Else
                    frmMain.txttrnsHorasResetRadio.Visible = True
                    frmMain.lbltrnsHorasResetRadio.Visible = True
                End If
                'frecuencia sincronizacion radiomodem
                If CharAt(monitor, 0) = "0" Then
                    frmMain.txttrnsFrecuenciaSincronizacionRModem.Visible = False
                    frmMain.lbltrnsFrecuenciaSincronizacionRModem.Visible = False
                Else
                    frmMain.txttrnsFrecuenciaSincronizacionRModem.Visible = True
                    frmMain.lbltrnsFrecuenciaSincronizacionRModem.Visible = True
                End If
            End If

            'Byte 8 ---------------------------------
            If vectorBytes(9).Length() > 0 Then
                ' Token 9: position 7 is the Iridium port and position 6 the Ethernet key.
                valor = CInt(vectorBytes(9))
                monitor = IntegerToBinaryString(valor)
                'Modo  puerto iridium
                If CharAt(monitor, 7) = "0" Then
                    frmMain.cmbtrnsPuertoIridium.Visible = False
                    frmMain.lbltrnsPuertoIridium.Visible = False
                Else
                    frmMain.cmbtrnsPuertoIridium.Visible = True
                    frmMain.lbltrnsPuertoIridium.Visible = True
                End If

                'clave ethernet
                If CharAt(monitor, 6) = "0" Then
                    frmMain.txttrnsClaveEthernet.Visible = False
                    frmMain.lbltrnsClaveEthernet.Visible = False
                Else
                    frmMain.txttrnsClaveEthernet.Visible = True
                    frmMain.lbltrnsClaveEthernet.Visible = True
                End If
            End If

            'Byte 11 ---------------------------------
            If vectorBytes(11).Length() > 0 Then
                ' Token 11: position 7 is the first DNS address and position 3 the second. Each
                ' flag toggles a label and its four octet boxes together.
                valor = CInt(vectorBytes(11))
                monitor = IntegerToBinaryString(valor)
                'direccion DNS1
                If CharAt(monitor, 7) = "0" Then
                    frmMain.lbltrnsDNS1.Visible = False

                    frmMain.txttrnsDNS1_1.Visible = False
                    frmMain.txttrnsDNS1_2.Visible = False
                    frmMain.txttrnsDNS1_3.Visible = False
                    frmMain.txttrnsDNS1_4.Visible = False
                Else
                    frmMain.lbltrnsDNS1.Visible = True

                    frmMain.txttrnsDNS1_1.Visible = True
                    frmMain.txttrnsDNS1_2.Visible = True
                    frmMain.txttrnsDNS1_3.Visible = True
                    frmMain.txttrnsDNS1_4.Visible = True
                End If
                'direccion DNS2
                If CharAt(monitor, 3) = "0" Then
                    frmMain.lbltrnsDNS2.Visible = False

                    frmMain.txttrnsDNS2_1.Visible = False
                    frmMain.txttrnsDNS2_2.Visible = False
                    frmMain.txttrnsDNS2_3.Visible = False
                    frmMain.txttrnsDNS2_4.Visible = False
                Else
                    frmMain.lbltrnsDNS2.Visible = True

                    frmMain.txttrnsDNS2_1.Visible = True
                    frmMain.txttrnsDNS2_2.Visible = True
                    frmMain.txttrnsDNS2_3.Visible = True
                    frmMain.txttrnsDNS2_4.Visible = True
                End If
            End If

            'Byte 12 ---------------------------------
            If vectorBytes(12).Length() > 0 Then
                ' Token 12 uses only position 7, for the APN box and its label.
                valor = CInt(vectorBytes(12))
                monitor = IntegerToBinaryString(valor)
                'APN
                If CharAt(monitor, 7) = "0" Then
                    frmMain.lbltrnsAPN.Visible = False
                    frmMain.txttrnsAPN.Visible = False
                Else
                    frmMain.txttrnsAPN.Visible = True
                    frmMain.lbltrnsAPN.Visible = True
                End If

            End If

            'byte 16 -----------------------------------
            If vectorBytes(16).Length() > 0 Then
                ' Token 16 uses only position 6, for the GPRS user box.
                valor = CInt(vectorBytes(16))
                monitor = IntegerToBinaryString(valor)
                'usuario gprs
                If CharAt(monitor, 6) = "0" Then
                    frmMain.lbltrnsUsuarioGPRS.Visible = False
                    frmMain.txttrnsUsuarioGPRS.Visible = False
                Else
                    frmMain.lbltrnsUsuarioGPRS.Visible = True
                    frmMain.txttrnsUsuarioGPRS.Visible = True
                End If

            End If
            'byte 20 -----------------------------------
            If vectorBytes(20).Length() > 0 Then
                ' Token 20 uses only position 5, for the GPRS password box.
                valor = CInt(vectorBytes(20))
                monitor = IntegerToBinaryString(valor)
                'clave GPRS
                If CharAt(monitor, 5) = "0" Then
                    frmMain.txttrnsClaveGPRS.Visible = False
                    frmMain.lbltrnsClaveGPRS.Visible = False
                Else
                    frmMain.txttrnsClaveGPRS.Visible = True
                    frmMain.lbltrnsClaveGPRS.Visible = True
                End If

            End If
            'byte 24 -----------------------------------
            If vectorBytes(24).Length() > 0 Then
                ' Token 24 uses only position 4, for the GPRS address box.
                valor = CInt(vectorBytes(24))
                monitor = IntegerToBinaryString(valor)
                'direccion GPRS
                If CharAt(monitor, 4) = "0" Then
                    frmMain.txttrnsDireccionGPRS.Visible = False
                    frmMain.lbltrnsDireccionGPRS.Visible = False
                Else
                    frmMain.txttrnsDireccionGPRS.Visible = True
                    frmMain.lbltrnsDireccionGPRS.Visible = True
                End If

            End If
            'byte 28 -----------------------------------
            If vectorBytes(28).Length() > 0 Then
                ' Token 28: position 3 is the GPRS type, 2 the port and 0 the mode. Position 1 is
                ' not read.
                valor = CInt(vectorBytes(28))
                monitor = IntegerToBinaryString(valor)
                'tipo GPRS
                If CharAt(monitor, 3) = "0" Then
                    frmMain.cmbtrnsTipoGPRS.Visible = False
                    frmMain.lbltrnsTipoGPRS.Visible = False
                Else
                    frmMain.cmbtrnsTipoGPRS.Visible = True
                    frmMain.lbltrnsTipoGPRS.Visible = True
                End If
                'Puerto GPRS
                If CharAt(monitor, 2) = "0" Then
                    frmMain.txttrnsPuertoGPRS.Visible = False
                    frmMain.lbltrnsPuertoGPRS.Visible = False
                Else
                    frmMain.txttrnsPuertoGPRS.Visible = True
                    frmMain.lbltrnsPuertoGPRS.Visible = True
                End If

                'modo GPRS
                If CharAt(monitor, 0) = "0" Then
                    frmMain.cmbtrnsModoGPRS.Visible = False
                    frmMain.lbltrnsModoConexionGPRS.Visible = False
                Else
                    frmMain.cmbtrnsModoGPRS.Visible = True
                    frmMain.lbltrnsModoConexionGPRS.Visible = True
                End If

            End If

            'byte 29 -----------------------------------
            If vectorBytes(29).Length() > 0 Then
                ' Token 29 mixes GPRS and input/output flags. Position 7 is the minutes without
                ' GPRS, 6 all four input buttons, 5 the input 1 timing, 3 the input 2 timing, 1
                ' all six output buttons, and 0 the output 1 timing.
                valor = CInt(vectorBytes(29))
                monitor = IntegerToBinaryString(valor)
                'minutos sin GPRS
                If CharAt(monitor, 7) = "0" Then
                    frmMain.txttrnsMinutosSinGPRS.Visible = False
                    frmMain.lbltrnsMinutossinGPRS.Visible = False
                Else
                    frmMain.txttrnsMinutosSinGPRS.Visible = True
                    frmMain.lbltrnsMinutossinGPRS.Visible = True
                End If

                'modo abierto/cerrado entradas
                If CharAt(monitor, 6) = "0" Then
                    frmMain.rbntrnsAbiertoEntrada1.Visible = False
                    frmMain.rbntrnsAbiertoEntrada2.Visible = False
                    frmMain.rbntrnsCerradoEntrada1.Visible = False
                    frmMain.rbntrnsCerradoEntrada2.Visible = False
                Else
                    frmMain.rbntrnsAbiertoEntrada1.Visible = True
                    frmMain.rbntrnsAbiertoEntrada2.Visible = True
                    frmMain.rbntrnsCerradoEntrada1.Visible = True
                    frmMain.rbntrnsCerradoEntrada2.Visible = True
                End If

                'temporizacion entrada1
                If CharAt(monitor, 5) = "0" Then
                    ' Each timing flag toggles the box, its caption and its unit label together.
                    frmMain.lbltrnsTmpEntrada1.Visible = False
                    frmMain.lbltrnsTmpEntrada1seg.Visible = False
                    frmMain.txttrnsTmpEntrada1.Visible = False
                Else
                    frmMain.lbltrnsTmpEntrada1.Visible = True
                    frmMain.lbltrnsTmpEntrada1seg.Visible = True
                    frmMain.txttrnsTmpEntrada1.Visible = True
                End If
                'temporizacion entrada2
                If CharAt(monitor, 3) = "0" Then
                    frmMain.lbltrnsTmpEntrada2.Visible = False
                    frmMain.lbltrnsTmpEntrada2seg.Visible = False
                    frmMain.txttrnsTmpEntrada2.Visible = False
                Else
                    frmMain.lbltrnsTmpEntrada2.Visible = True
                    frmMain.lbltrnsTmpEntrada2seg.Visible = True
                    frmMain.txttrnsTmpEntrada2.Visible = True
                End If

                'modo abierto/cerrado salidas
                If CharAt(monitor, 1) = "0" Then
                    frmMain.rbntrnsAbiertoSalida1.Visible = False
                    frmMain.rbntrnsAbiertoSalida2.Visible = False
                    frmMain.rbntrnsAbiertoSalida3.Visible = False
                    frmMain.rbntrnsCerradoSalida1.Visible = False
                    frmMain.rbntrnsCerradoSalida2.Visible = False
                    frmMain.rbntrnsCerradoSalida3.Visible = False
                Else
                    frmMain.rbntrnsAbiertoSalida1.Visible = True
                    frmMain.rbntrnsAbiertoSalida2.Visible = True
                    frmMain.rbntrnsAbiertoSalida3.Visible = True
                    frmMain.rbntrnsCerradoSalida1.Visible = True
                    frmMain.rbntrnsCerradoSalida2.Visible = True
                    frmMain.rbntrnsCerradoSalida3.Visible = True
                End If
                'temporizacion salida1
                If CharAt(monitor, 0) = "0" Then
                    frmMain.txttrnsTmpSalida1.Visible = False
                    frmMain.lbltrnsTmpSalida1.Visible = False
                    frmMain.lbltrnsTmpSalida1seg.Visible = False
                Else
                    frmMain.txttrnsTmpSalida1.Visible = True
                    frmMain.lbltrnsTmpSalida1.Visible = True
                    frmMain.lbltrnsTmpSalida1seg.Visible = True
                End If
            End If

            'byte 30 -----------------------------------
            If vectorBytes(30).Length() > 0 Then
                ' Token 30: position 6 is the output 2 timing, 4 the output 3 timing, 2 the daily
                ' SMS limit, 1 the Iridium reset minutes and 0 the daily Iridium limit.
                valor = CInt(vectorBytes(30))
                monitor = IntegerToBinaryString(valor)
                'temporizacion salida2
                If CharAt(monitor, 6) = "0" Then
                    frmMain.txttrnsTmpSalida2.Visible = False
                    frmMain.lbltrnsTmpSalida2.Visible = False
                    frmMain.lbltrnsTmpSalida2seg.Visible = False
                Else
                    frmMain.txttrnsTmpSalida2.Visible = True
                    frmMain.lbltrnsTmpSalida2.Visible = True
                    frmMain.lbltrnsTmpSalida2seg.Visible = True
                End If
                'temporizacion salida3
                If CharAt(monitor, 4) = "0" Then
                    frmMain.txttrnsTmpSalida3.Visible = False
                    frmMain.lbltrnsTmpSalida3.Visible = False
                    frmMain.lbltrnsTmpSalida3seg.Visible = False
                Else
                    frmMain.txttrnsTmpSalida3.Visible = True
                    frmMain.lbltrnsTmpSalida3.Visible = True
                    frmMain.lbltrnsTmpSalida3seg.Visible = True
                End If
                If CharAt(monitor, 2) = "0" Then
                    frmMain.txttrnsMaxSMSdia.Visible = False
                    frmMain.lbltrnsMaxSMSdia.Visible = False
                Else
                    frmMain.txttrnsMaxSMSdia.Visible = True
                    frmMain.lbltrnsMaxSMSdia.Visible = True
                End If
                If CharAt(monitor, 1) = "0" Then
                    frmMain.txttrnsMinResetIridium.Visible = False
                    frmMain.lbltrnsMinResetIridium.Visible = False
                    frmMain.lbltrnsMinResetIridiummin.Visible = False
                Else
                    frmMain.txttrnsMinResetIridium.Visible = True
                    frmMain.lbltrnsMinResetIridium.Visible = True
                    frmMain.lbltrnsMinResetIridiummin.Visible = True
                End If
                If CharAt(monitor, 0) = "0" Then
                    frmMain.txttrnsMaxIridiumdia.Visible = False
                    frmMain.lbltrnsMaxIridiumdia.Visible = False
                Else
                    frmMain.txttrnsMaxIridiumdia.Visible = True
                    frmMain.lbltrnsMaxIridiumdia.Visible = True
                End If
            End If
            'byte 31 -----------------------------------
            If vectorBytes(31).Length() > 0 Then
                ' Token 31: position 7 is cmbtrnsPotenciaRadiocraft, 6 the beacon response timeout
                ' box, 4 txttrnsIDRedRadiocraft and 3 cmbtrsFrecuenciaRadiocraft.
                valor = CInt(vectorBytes(31))
                monitor = IntegerToBinaryString(valor)
                'potencia radiocraft
                If CharAt(monitor, 7) = "0" Then
                    frmMain.cmbtrnsPotenciaRadiocraft.Visible = False
                    frmMain.lbltrnsPotenciaRadiocraft.Visible = False
                Else
                    frmMain.cmbtrnsPotenciaRadiocraft.Visible = True
                    frmMain.lbltrnsPotenciaRadiocraft.Visible = True
                End If
                'timeout respuesta baliza icm
                If CharAt(monitor, 6) = "0" Then
                    frmMain.txttrnsTimeoutRespuestaBalizaICM.Visible = False
                    frmMain.lbltrnsTimeoutRespuestaBalizaICM.Visible = False
                Else
                    frmMain.txttrnsTimeoutRespuestaBalizaICM.Visible = True
                    frmMain.lbltrnsTimeoutRespuestaBalizaICM.Visible = True
                End If
                If CharAt(monitor, 4) = "0" Then
                    frmMain.txttrnsIDRedRadiocraft.Visible = False
                    frmMain.lbltrnsIDRedRadicraft.Visible = False
                Else
                    frmMain.txttrnsIDRedRadiocraft.Visible = True
                    frmMain.lbltrnsIDRedRadicraft.Visible = True
                End If
                If CharAt(monitor, 3) = "0" Then
                    frmMain.cmbtrsFrecuenciaRadiocraft.Visible = False
                    frmMain.lbltrsFrecuenciaRadiocraft.Visible = False
                Else
                    frmMain.cmbtrsFrecuenciaRadiocraft.Visible = True
                    frmMain.lbltrsFrecuenciaRadiocraft.Visible = True
                End If

            End If

            'byte 33 -----------------------------------
            If vectorBytes(33).Length > 0 Then
                ' Token 33, position 5, toggles the whole firmware-information group box in one
                ' step.
                valor = CInt(vectorBytes(33))
                monitor = IntegerToBinaryString(valor)
                'Info fw
                If CharAt(monitor, 5) = "0" Then
                    frmMain.gboxtrnsInfoFirmware.Visible = False
                Else
                    frmMain.gboxtrnsInfoFirmware.Visible = True
                End If
            End If

        Catch ex As Exception
        End Try
    End Sub
    ''---------------------------------------------------------------
    ''--- Descripcion: Hacer visibles todos los parametros
    ''--- Descripcion: Esto se realiza antes de procesar una trama
    ''--- Descripcion: de parametros visibles.
    ''---------------------------------------------------------------
    Private Sub HacerVisiblesParametros_TRNS(visible As Boolean)
        'Hay que hacer visibles los parametros para que que sean tratados correctamente
        Try
            'Byte 2
            frmMain.txttrnsPIN.Visible = visible
            ' Sets every control that ProcesarTramaParametrosVisibles_TRNS can toggle to the same
            ' state, so the map then only has to turn controls off or back on. The only call shown
            ' passes True, before the map request is sent. Any exception is swallowed, leaving the
            ' controls before the failing line already set.
            frmMain.lbltrnsPIN.Visible = visible

            'Byte 3
            frmMain.txttrnsPUK.Visible = visible
            frmMain.lbltrnsPUK.Visible = visible
            frmMain.cmbtrnsPuertoRadiomodem.Visible = visible
            frmMain.lbltrnsPuertoRadioModem.Visible = visible
            frmMain.txttrnsRadioModemInicial.Visible = visible
            frmMain.lbltrnsRadioModemInicial.Visible = visible
            frmMain.txttrnsRadioModemFinal.Visible = visible
            frmMain.lbltrnsRadioModemFinal.Visible = visible

            'Byte 4
            frmMain.txttrnsTimeoutRadioModem.Visible = visible
            frmMain.lbltrnsTimeoutRadioModem.Visible = visible

            frmMain.txttransDuracionSlotRadioModem.Visible = visible
            frmMain.lbltransDuracionSlotRadioModem.Visible = visible

            frmMain.txttransReintentosMensajesRModem.Visible = visible
            frmMain.lbltransReintentosMensajesRModem.Visible = visible

            frmMain.txttrnsFrecuenciaSincronizacionRModem.Visible = visible
            frmMain.lbltrnsFrecuenciaSincronizacionRModem.Visible = visible

            frmMain.cmbtrnsPuertoIridium.Visible = visible
            frmMain.lbltrnsPuertoIridium.Visible = visible

            frmMain.txttrnsFrecInterrogacionMMB02.Visible = visible
            frmMain.lbltrnsFrecInterrogacionMMB02.Visible = visible
            ' The six GSM band boxes are set to True whatever the argument. Only their group box
            ' follows visible, so with False the boxes stay visible inside a hidden group.
            frmMain.chktrnsBandaGSMbit0.Visible = True
            frmMain.chktrnsBandaGSMbit3.Visible = True
            frmMain.chktrnsBandaGSMbit4.Visible = True
            frmMain.chktrnsBandaGSMbit5.Visible = True
            frmMain.chktrnsBandaGSMbit6.Visible = True
            frmMain.chktrnsBandaGSMbit7.Visible = True
            frmMain.gboxtrnsSeleccionBandagsm.Visible = visible

            ' The device group box and its six check boxes are reset together, matching how the
            ' map toggles them.
            frmMain.gboxtrnsDispositivos.Visible = visible
            frmMain.chktrnsRadio.Visible = visible
            frmMain.chktrnsRadioModem.Visible = visible
            frmMain.chktrnsSMS.Visible = visible
            frmMain.chktrnsIridium.Visible = visible
            frmMain.chktrnsGPS.Visible = visible
            frmMain.chktrnsGPRS.Visible = visible

            frmMain.cmbtrnsSignoDesvio.Visible = visible
            frmMain.lbltrnsDesvioHorario.Visible = visible
            frmMain.txttrnsDesvioHoras.Visible = visible
            frmMain.lbltrnsDesvioHorario.Visible = visible
            frmMain.txttrnsDesvioMinutos.Visible = visible
            frmMain.lbltrnsDesvioHorario.Visible = visible

            'Byte 5

            frmMain.cmbtrnsMesAdelanto.Visible = visible
            frmMain.lblMesAdelantoHora.Visible = visible


            frmMain.cmbtrnsMesAtraso.Visible = visible
            frmMain.lbltrnsMesAtrasoHora.Visible = visible


            frmMain.txttrnsPassBaliza.Visible = visible
            frmMain.lbltrnsPasswordBaliza.Visible = visible

            ' The GPRS type label is reset here with the Byte 5 controls, while its combo is reset
            ' later with the other GPRS controls.
            frmMain.lbltrnsTipoGPRS.Visible = visible

            frmMain.txttrnsMinutosOnGPS.Visible = visible
            frmMain.lbltrnsmaxOnGPS.Visible = visible

            frmMain.txttrnsMinutosOffGPS.Visible = visible
            frmMain.lbltrnsMinutosOFFgps.Visible = visible

            frmMain.txttrnsCantidadSatelites.Visible = visible
            frmMain.lbltrnsCantidadSatelites.Visible = visible

            frmMain.txttrnsCalidadMinimagps.Visible = visible
            frmMain.lbltrnsCalidadMinimagps.Visible = visible

            frmMain.txttrnsTiempoSleepRadio.Visible = visible
            frmMain.lbltrnsTiempoSleepRadio.Visible = visible

            frmMain.cmbtrnsPotenciaRadio.Visible = visible
            frmMain.lbltrnsPotenciaRadio.Visible = visible

            frmMain.lbltrnsModoAsociacion.Visible = visible
            frmMain.cmbtrnsModoAsociacion.Visible = visible

            frmMain.txttrnsIDRed.Visible = visible
            frmMain.lbltrnsIDRed.Visible = visible

            frmMain.cmbtrnsBaseDeTiempos.Visible = visible
            frmMain.lbltrnsBaseDeTiempos.Visible = visible

            frmMain.txttrnsDuracionSuperframe.Visible = visible
            frmMain.lbltrnsDuracionSuperframe.Visible = visible

            frmMain.cmbtrnsModoBajoConsumo.Visible = visible
            frmMain.lbltrnsmodobajoconsumo.Visible = visible

            frmMain.txttrnsReenvioMensajesRadio.Visible = visible
            frmMain.lbltrnsReenvioMensajesRadio.Visible = visible

            'Byte 7

            frmMain.txttrnsMinRefrEstadoBalizas.Visible = visible
            frmMain.lbltrnsMinutosrefrescoestado.Visible = visible

            frmMain.txttrnsMinBalizasInactiva.Visible = visible
            frmMain.lbltrnsMinBalizaInactiva.Visible = visible

            ' Each extraction group box is reset together with its seven check boxes, as the map
            ' toggles them.
            frmMain.gboxtrnsExtraccionEthernet.Visible = visible

            frmMain.chktrnsEthernetGPRS.Visible = visible
            frmMain.chktrnsEthernetSMS.Visible = visible
            frmMain.chktrnsEthernetIridium.Visible = visible
            frmMain.chktrnsEthernetRS232A.Visible = visible
            frmMain.chktrnsEthernetRS232B.Visible = visible
            frmMain.chktrnsEthernetRS485A.Visible = visible
            frmMain.chktrnsEthernetRS485B.Visible = visible

            frmMain.gboxtrnsExtraccionTramasNMEA.Visible = visible

            frmMain.chktrnsNmeaGPRS.Visible = visible
            frmMain.chktrnsNmeaSMS.Visible = visible
            frmMain.chktrnsNmeaIridium.Visible = visible
            frmMain.chktrnsNmeaRS232A.Visible = visible
            frmMain.chktrnsNmeaRS232B.Visible = visible
            frmMain.chktrnsNmeaRS485A.Visible = visible
            frmMain.chktrnsNmeaRS485B.Visible = visible

            frmMain.txttrnsHorasResetRadio.Visible = visible
            frmMain.lbltrnsHorasResetRadio.Visible = visible

            'Byte 8

            frmMain.txttrnsClaveEthernet.Visible = visible
            frmMain.lbltrnsClaveEthernet.Visible = visible

            'Byte 12 - DNS
            frmMain.lbltrnsDNS1.Visible = visible
            ' The four DNS octet boxes of each address are reset alongside their label.
            frmMain.txttrnsDNS1_1.Visible = visible
            frmMain.txttrnsDNS1_2.Visible = visible
            frmMain.txttrnsDNS1_3.Visible = visible
            frmMain.txttrnsDNS1_4.Visible = visible

            frmMain.lbltrnsDNS2.Visible = visible
            frmMain.txttrnsDNS2_1.Visible = visible
            frmMain.txttrnsDNS2_2.Visible = visible
            frmMain.txttrnsDNS2_3.Visible = visible
            frmMain.txttrnsDNS2_4.Visible = visible

            'Byte 13 - APN

            frmMain.txttrnsAPN.Visible = visible
            frmMain.lbltrnsAPN.Visible = visible

            'Byte 16
            frmMain.lbltrnsUsuarioGPRS.Visible = visible
            frmMain.txttrnsUsuarioGPRS.Visible = visible

            'Byte 21
            frmMain.txttrnsClaveGPRS.Visible = visible
            frmMain.lbltrnsClaveGPRS.Visible = visible

            'Byte 25
            frmMain.txttrnsDireccionGPRS.Visible = visible
            frmMain.lbltrnsDireccionGPRS.Visible = visible

            'Byte 29
            frmMain.cmbtrnsTipoGPRS.Visible = visible
            ' lbltrnsModoConexionGPRS is assigned twice with the same value, beside the GPRS type
            ' combo and again beside the mode combo.
            frmMain.lbltrnsModoConexionGPRS.Visible = visible
            frmMain.txttrnsPuertoGPRS.Visible = visible
            frmMain.lbltrnsPuertoGPRS.Visible = visible

            frmMain.cmbtrnsModoGPRS.Visible = visible
            frmMain.lbltrnsModoConexionGPRS.Visible = visible

            frmMain.txttrnsMinutosSinGPRS.Visible = visible
            frmMain.lbltrnsMinutossinGPRS.Visible = visible

            'Byte 30
            frmMain.gboxtrnsInfoFirmware.Visible = visible

            'Byte 31
            frmMain.rbntrnsAbiertoEntrada1.Visible = visible
            ' The input and output buttons, timing boxes and limit boxes are reset here, so the
            ' flags in tokens 29 and 30 of the map start from a known state.
            frmMain.rbntrnsAbiertoEntrada2.Visible = visible
            frmMain.rbntrnsCerradoEntrada1.Visible = visible
            frmMain.rbntrnsCerradoEntrada2.Visible = visible

            frmMain.txttrnsTmpEntrada1.Visible = visible
            frmMain.txttrnsTmpEntrada2.Visible = visible


            frmMain.rbntrnsAbiertoSalida1.Visible = visible
            frmMain.rbntrnsAbiertoSalida2.Visible = visible
            frmMain.rbntrnsAbiertoSalida3.Visible = visible
            frmMain.rbntrnsCerradoSalida1.Visible = visible
            frmMain.rbntrnsCerradoSalida2.Visible = visible
            frmMain.rbntrnsCerradoSalida3.Visible = visible

            frmMain.txttrnsTmpSalida1.Visible = visible

            frmMain.txttrnsTmpSalida2.Visible = visible

            frmMain.txttrnsTmpSalida3.Visible = visible

            frmMain.txttrnsMaxSMSdia.Visible = visible
            frmMain.lbltrnsMaxSMSdia.Visible = visible

            frmMain.txttrnsMinResetIridium.Visible = visible
            frmMain.lbltrnsMinResetIridium.Visible = visible
            frmMain.lbltrnsMinResetIridiummin.Visible = visible


            frmMain.txttrnsMaxIridiumdia.Visible = visible
            frmMain.lbltrnsMaxIridiumdia.Visible = visible

            ' The last four pairs cover the controls toggled by token 31 of the map.
            frmMain.txttrnsTimeoutRespuestaBalizaICM.Visible = visible
            frmMain.lbltrnsTimeoutRespuestaBalizaICM.Visible = visible


            frmMain.cmbtrnsPotenciaRadiocraft.Visible = visible
            frmMain.lbltrnsPotenciaRadiocraft.Visible = visible

            frmMain.lbltrnsIDRedRadicraft.Visible = visible
            frmMain.txttrnsIDRedRadiocraft.Visible = visible

            frmMain.cmbtrsFrecuenciaRadiocraft.Visible = visible
            frmMain.lbltrsFrecuenciaRadiocraft.Visible = visible
        Catch ex As Exception
        End Try
    End Sub

End Module
