''' <summary>
''' Builds the whole parameter set from the controls on frmMain and writes it to the device as a
''' series of "$MTUPC,03" text frames. MMB02_EscribirMemoria is the entry point: it checks the
''' shared PuertoConectado flag and lets MMB02_ComprobarFormulario veto the write, then calls
''' MMB02_EscribirMemoriaTransceiver. That routine fills one string per memory block. Each string
''' starts with the ID, the device number, the block's start offset and its byte count, followed by
''' the block's bytes as comma-separated decimal values. Blocks are built in memory order, and a set
''' of description blocks is placed in the middle only when chkmmbIncluirDescripciones is checked.
''' The finished array goes to MMB02_Enviar_VectorTramasYProcesarRespuesta after the shared reply
''' variable has been cleared.
''' </summary>
Module Mod_MMB02_EscribirParametros

    Public Sub MMB02_EscribirMemoria()

        Try

            ' PuertoConectado is shared state set outside this module. While it is False, the user
            ' gets the "no port" text and the form is neither checked nor encoded.
            If PuertoConectado = False Then

                ' The message text is looked up in mvarCadenasRecursos through the Idioma_Mensaje
                ' key, not written inline.
                MsgBox(mvarCadenasRecursos(Idioma_Mensaje.MANTENIMIENTO_NO_PUERTO), MsgBoxStyle.Information, "Error")

            Else

                ' A False result from the form check ends the write here, before any frame is
                ' built, so no partial configuration reaches the device.
                If Not MMB02_ComprobarFormulario() Then Exit Sub

                ' Reached only with a connected port and a form that passed the check. All
                ' encoding and sending happens inside this call.
                MMB02_EscribirMemoriaTransceiver()

            End If


        Catch ex As Exception

        End Try


    End Sub


    ''' <summary>
    ''' Reads every relevant control, encodes each setting as one or more byte values and groups
    ''' them into frames. Each frame header gives the memory offset and the byte count of the block
    ''' it fills. The offsets chain: each block starts where the one before it ends (0 + 35 = 35, 35
    ''' + 23 = 58, and so on). Adding or removing a field in one frame therefore shifts every later
    ''' offset unless the counts and offsets are changed together. Text fields take a length byte
    ''' plus fixed slots. Two-byte values go high byte first. Flag bytes are built as texts of '0'
    ''' and '1' and then passed to BinaryStringToInteger.
    ''' </summary>
    Public Sub MMB02_EscribirMemoriaTransceiver()

        ' Holds one frame string per index. It is sized for 21 frames (indexes 0 to 20) and grown
        ' to 32 when descriptions are included. Both paths fill every index before the array is
        ' sent.
        Dim Vector_envio() As String
        ' str_alto and str_bajo receive the high and low byte of a 16-bit value, from integer
        ' division and Mod by 256. They are joined into the frame as text.
        Dim str_entero, str_alto, str_bajo As String
        ' Holds a flag byte as a text of '0' and '1'. Characters prepended later end up further to
        ' the left, so the order of the If blocks decides each flag's position.
        Dim Cadena_bin As String
        ' A scratch integer reused for every converted value in this routine, not only for
        ' options.
        Dim Opcion_recibe As Integer
        Dim cod_dispositivo As String

        ' i, j, k and l serve both as loop counters for text fields and as the separate bytes when
        ' a 24-bit or 32-bit value is split.
        Dim i, j, k, l As Integer

        Dim ID_MMB02 As String

        Try

            ' Indexes 0 to 20 are enough for the frames without descriptions. The descriptions
            ' path uses ReDim Preserve to add indexes 21 to 31.
            ReDim Vector_envio(20)

            ID_MMB02 = ""
            cod_dispositivo = ""

            Cadena_bin = ""

            Opcion_recibe = 0

            str_alto = ""
            str_bajo = ""
            str_entero = ""

            With frmMain



                ' Over a direct RS232 link, the header carries empty ID and device fields, giving
                ' headers such as "$MTUPC,03,,,0,35,". The payload of frame 0 still carries the ID
                ' text and device number from the form.
                If frmMain.chkmmbConexionRS232.Checked = True Then

                    ID_MMB02 = "" 'el ID no es necesario
                    cod_dispositivo = "" 'el dispositivo no es necesario

                Else


                    ' On a network connection, both the ID text and the device number must be
                    ' present. A device number of zero counts as missing and stops the write
                    ' before any frame is built.
                    If (frmMain.txtmmbIDFaro.Text.Length = 0) Or (frmMain.nudmmbNumDispositivoRed.Value = 0) Then

                        MsgBox(mvarCadenasRecursos(Idioma_Mensaje.MANTENIMIENTO_NO_ID), MsgBoxStyle.Exclamation, "Error")
                        Exit Sub

                    End If

                    ' The ID is used unchanged as the header's address field in every frame.
                    ID_MMB02 = frmMain.txtmmbIDFaro.Text
                    ' The NumericUpDown value is stored as text so that it can be joined into
                    ' every header.
                    cod_dispositivo = frmMain.nudmmbNumDispositivoRed.Value


                End If

                ' Frame 0 covers memory bytes 0 to 34. The payload must supply exactly 35 values:
                ' 1 device byte, 15 for the ID (length plus 14 slots), 8 single radio settings,
                ' three 2-byte values, 4 PUK bytes and 1 band byte.
                Vector_envio(0) = "$MTUPC,03," & ID_MMB02 & "," & cod_dispositivo & ",0,35,"

                'Dispositivos a activar
                Cadena_bin = ""

                ' Builds the device-enable byte from eight check boxes. Radio is written first and
                ' every later box is prepended. Radio therefore ends as the rightmost character
                ' and LAN as the leftmost. With only Radio and LAN checked, the text is
                ' "10000001".
                If frmMain.chkmmbDispositivosRadio.CheckState = CheckState.Checked Then
                    Cadena_bin = "1"
                Else
                    Cadena_bin = "0"
                End If

                ' Each prepend moves the earlier characters one place to the right in the final
                ' text. GSM1 ends up second from the right.
                If frmMain.chkmmbDispositivosGSM1.CheckState = CheckState.Checked Then
                    Cadena_bin = "1" & Cadena_bin
                Else
                    Cadena_bin = "0" & Cadena_bin
                End If


                ' AIS ends up third from the right, GPS fourth and DGPS fifth.
                If frmMain.chkmmbDispositivosAIS.CheckState = CheckState.Checked Then
                    Cadena_bin = "1" & Cadena_bin
                Else
                    Cadena_bin = "0" & Cadena_bin
                End If

                If frmMain.chkmmbDispositivosGPS.CheckState = CheckState.Checked Then
                    Cadena_bin = "1" & Cadena_bin
                Else
                    Cadena_bin = "0" & Cadena_bin
                End If


                If frmMain.chkmmbDispositivosDGPS.CheckState = CheckState.Checked Then
                    Cadena_bin = "1" & Cadena_bin
                Else
                    Cadena_bin = "0" & Cadena_bin
                End If

                ' METEO takes the sixth position from the right and GSM2 the seventh.
                If frmMain.chkmmbDispositivosMETEO.CheckState = CheckState.Checked Then
                    Cadena_bin = "1" & Cadena_bin
                Else
                    Cadena_bin = "0" & Cadena_bin
                End If


                If frmMain.chkmmbDispositivosGSM2.CheckState = CheckState.Checked Then
                    Cadena_bin = "1" & Cadena_bin
                Else
                    Cadena_bin = "0" & Cadena_bin
                End If

                ' LAN is prepended last, so it is the leftmost character, and the text always has
                ' exactly eight characters whatever is checked.
                If frmMain.chkmmbDispositivosLAN.CheckState = CheckState.Checked Then
                    Cadena_bin = "1" & Cadena_bin
                Else
                    Cadena_bin = "0" & Cadena_bin
                End If

                ' The eight-character text becomes the single device byte at the start of the
                ' payload, followed by a comma.
                Opcion_recibe = BinaryStringToInteger(Cadena_bin)
                Vector_envio(0) = Vector_envio(0) & Opcion_recibe & ","

                'ID RADIO
                Vector_envio(0) = Vector_envio(0) & .txtmmbIDFaro.TextLength & ","
                ' After the length byte, each character of the ID goes out as its Asc code, so an
                ' ID of "AB" adds "65,66,".
                For i = 0 To .txtmmbIDFaro.TextLength - 1
                    Vector_envio(0) = Vector_envio(0) & Asc(CharAt(.txtmmbIDFaro.Text, i)) & ","
                Next
                ' Pads the ID field to 14 value slots by appending one comma per unused slot. With
                ' 2 characters, 12 commas follow "65,66,", giving 12 empty fields and leaving the
                ' string ready for the next value. A text longer than 14 gets no padding, because
                ' PadRight never shortens. It then adds more values than the 14 slots.
                Vector_envio(0) = Vector_envio(0).PadRight(Vector_envio(0).Length + (14 - .txtmmbIDFaro.Text.Length), ",")


                ' The device number goes into the payload as well as the header. It is sent even
                ' over RS232, where the header field is blank.
                Vector_envio(0) = Vector_envio(0) & .nudmmbNumDispositivoRed.Value & ","
                Vector_envio(0) = Vector_envio(0) & .nudmmbIdentificadorRed.Value & ","
                ' Combo boxes are sent by SelectedIndex, so the order of their items defines the
                ' stored code. A combo with nothing selected sends -1.
                Vector_envio(0) = Vector_envio(0) & .cmbmmbPotenciaRadio.SelectedIndex & ","
                Vector_envio(0) = Vector_envio(0) & .cmbmmbModoAsociacion.SelectedIndex & ","
                Vector_envio(0) = Vector_envio(0) & .cmbmmbCriterioAsociacion.SelectedIndex & ","
                Vector_envio(0) = Vector_envio(0) & .cmbmmbModoBajoConsumo.SelectedIndex & ","
                Vector_envio(0) = Vector_envio(0) & .nudmmbLongitudSuperframe.Value & "," 'segundos
                ' The radio settings from here back to the device number are single values, eight
                ' in all, each followed by a comma.
                Vector_envio(0) = Vector_envio(0) & .nudmmbResetRadio.Value & ","

                ' Two-byte values are sent high byte first. A value of 1234 gives 1234 \ 256 = 4
                ' and 1234 Mod 256 = 210, written as "4,210,". The pair holds 0 to 65535.
                Opcion_recibe = Convert.ToInt32(.nudmmbPassRedRadio.Value)
                str_alto = Opcion_recibe \ 256
                str_bajo = Opcion_recibe Mod 256
                Vector_envio(0) = Vector_envio(0) & str_alto & "," & str_bajo & ","

                ' The minutes value uses the same high/low split. Convert.ToInt32 turns the
                ' control's Decimal into an Integer first.
                Opcion_recibe = Convert.ToInt32(.nudmmbMinSinNoticiasCoord.Value)
                str_alto = Opcion_recibe \ 256
                str_bajo = Opcion_recibe Mod 256
                Vector_envio(0) = Vector_envio(0) & str_alto & "," & str_bajo & ","

                ' PIN1 is sent as two bytes, high first, the same as the values above.
                Opcion_recibe = Convert.ToInt32(.nudmmbPIN1.Value)
                str_alto = Opcion_recibe \ 256
                str_bajo = Opcion_recibe Mod 256
                Vector_envio(0) = Vector_envio(0) & str_alto & "," & str_bajo & ","

                Dim auxPUK1 As Long
                ' PUK1 is read as a Long and split into four bytes, most significant first. The
                ' upper and lower 16 bits come from \ 65536 and Mod 65536, then each half is split
                ' by 256. For 12345678 this gives k = 188 and l = 24910, then i = 0, j = 188, k =
                ' 97 and l = 78, written as "0,188,97,78,".
                auxPUK1 = Convert.ToInt64(.nudmmbPUK1.Value)
                k = auxPUK1 \ 65536
                l = auxPUK1 Mod 65536
                i = k \ 256
                j = k Mod 256
                ' k and l are overwritten only after i and j have taken the upper half, so these
                ' four lines must stay in this order.
                k = l \ 256
                l = l Mod 256

                Vector_envio(0) = Vector_envio(0) & i & "," & j & "," & k & "," & l & ","

                Cadena_bin = ""

                ' Builds the SIM 1 band byte. Autobanda sets the rightmost character, and the two
                ' characters above it are always 0. Each band box is then prepended, ending with
                ' GSM850 leftmost. Autobanda alone gives "00000001", and GSM900 plus Autobanda
                ' gives "01000001".
                If .chkmmbAutobanda1.CheckState = CheckState.Checked Then
                    Cadena_bin = "001"
                Else
                    Cadena_bin = "000"
                End If

                ' PCS1900 lands fourth from the right, PCS1800 fifth, DCS1800 sixth and GSM900
                ' seventh.
                If .chkmmbPCS1900_1.CheckState = CheckState.Checked Then
                    Cadena_bin = "1" & Cadena_bin
                Else
                    Cadena_bin = "0" & Cadena_bin
                End If

                If .chkmmbPCS1800_1.CheckState = CheckState.Checked Then
                    Cadena_bin = "1" & Cadena_bin
                Else
                    Cadena_bin = "0" & Cadena_bin
                End If

                If .chkmmbDCS1800_1.CheckState = CheckState.Checked Then
                    Cadena_bin = "1" & Cadena_bin
                Else
                    Cadena_bin = "0" & Cadena_bin
                End If

                If .chkmmbGSM900_1.CheckState = CheckState.Checked Then
                    Cadena_bin = "1" & Cadena_bin
                Else
                    Cadena_bin = "0" & Cadena_bin
                End If

                If .chkmmbGSM850_1.CheckState = CheckState.Checked Then
                    Cadena_bin = "1" & Cadena_bin
                Else
                    Cadena_bin = "0" & Cadena_bin
                End If

                ' The band byte is the last value of frame 0, so no comma follows it.
                Opcion_recibe = BinaryStringToInteger(Cadena_bin)
                Vector_envio(0) = Vector_envio(0) & Opcion_recibe

                ' Frame 1 (offset 35, 23 bytes) holds the Ethernet password as a length byte plus
                ' 14 slots, then the two DNS addresses as four octet fields each.
                Vector_envio(1) = "$MTUPC,03," & ID_MMB02 & "," & cod_dispositivo & ",35,23,"

                'Configuracion ethernet
                'contraseña
                Vector_envio(1) = Vector_envio(1) & .txtmmbPasswordEthernet.TextLength & ","
                ' Each password character is written as its Asc code, the same as the ID.
                For i = 0 To .txtmmbPasswordEthernet.TextLength - 1
                    Vector_envio(1) = Vector_envio(1) & Asc(CharAt(.txtmmbPasswordEthernet.Text, i)) & ","
                Next
                ' Pads to 14 slots. The trailing comma stays because the DNS fields follow in the
                ' same frame. The DNS octets are copied from the text boxes as typed, with no
                ' conversion.
                Vector_envio(1) = Vector_envio(1).PadRight(Vector_envio(1).Length + (14 - .txtmmbPasswordEthernet.TextLength), ",")

                'DNS1
                Vector_envio(1) = Vector_envio(1) & .txtmmbDNS1_a_1.Text & "," & .txtmmbDNS1_b_1.Text & "," & .txtmmbDNS1_c_1.Text & "," & .txtmmbDNS1_d_1.Text & ","

                'DNS2
                Vector_envio(1) = Vector_envio(1) & .txtmmbDNS2_a_1.Text & "," & .txtmmbDNS2_b_1.Text & "," & .txtmmbDNS2_c_1.Text & "," & .txtmmbDNS2_d_1.Text

                ' Frame 2 (offset 58 = 35 + 23, 33 bytes) holds the SIM 1 APN as a length byte
                ' plus 32 character slots.
                Vector_envio(2) = "$MTUPC,03," & ID_MMB02 & "," & cod_dispositivo & ",58,33,"

                'APN
                Vector_envio(2) = Vector_envio(2) & .txtmmbAPN1.TextLength & ","
                ' One Asc code per APN character, each followed by a comma.
                For i = 0 To .txtmmbAPN1.TextLength - 1
                    Vector_envio(2) = Vector_envio(2) & Asc(CharAt(.txtmmbAPN1.Text, i)) & ","

                Next
                ' Pads to 32 slots. Because the APN ends the frame, the next line drops the final
                ' comma so the frame does not end in an extra empty field.
                Vector_envio(2) = Vector_envio(2).PadRight(Vector_envio(2).Length + (32 - .txtmmbAPN1.TextLength), ",")
                ' Substring removes exactly one character. That is the comma from the last padding
                ' slot, or from the last character when the text fills all 32 slots.
                Vector_envio(2) = Vector_envio(2).Substring(0, Vector_envio(2).Length - 1)

                ' Frame 3 (offset 91, 33 bytes) holds the SIM 1 GPRS user, with the same layout
                ' and trimming as the APN.
                Vector_envio(3) = "$MTUPC,03," & ID_MMB02 & "," & cod_dispositivo & ",91,33,"

                'Usuario GPRS
                Vector_envio(3) = Vector_envio(3) & .txtmmbUsuarioGPRS1.TextLength & ","
                For i = 0 To .txtmmbUsuarioGPRS1.TextLength - 1
                    Vector_envio(3) = Vector_envio(3) & Asc(CharAt(.txtmmbUsuarioGPRS1.Text, i)) & ","

                Next
                Vector_envio(3) = Vector_envio(3).PadRight(Vector_envio(3).Length + (32 - .txtmmbUsuarioGPRS1.TextLength), ",")
                Vector_envio(3) = Vector_envio(3).Substring(0, Vector_envio(3).Length - 1)

                ' Frame 4 (offset 124, 33 bytes) holds the SIM 1 GPRS password, with the same
                ' layout as the APN.
                Vector_envio(4) = "$MTUPC,03," & ID_MMB02 & "," & cod_dispositivo & ",124,33,"

                'Contraseña GPRS
                Vector_envio(4) = Vector_envio(4) & .txtmmbClaveGPRS1.TextLength & ","
                For i = 0 To .txtmmbClaveGPRS1.TextLength - 1
                    Vector_envio(4) = Vector_envio(4) & Asc(CharAt(.txtmmbClaveGPRS1.Text, i)) & ","

                Next
                Vector_envio(4) = Vector_envio(4).PadRight(Vector_envio(4).Length + (32 - .txtmmbClaveGPRS1.TextLength), ",")
                Vector_envio(4) = Vector_envio(4).Substring(0, Vector_envio(4).Length - 1)

                ' Frame 5 (offset 157, 44 bytes) holds the server address as a length byte plus 32
                ' slots. It is followed by the connection type, a 2-byte port, the mode and the
                ' minutes, and then a configuration byte and a 2-byte time for inputs 1 and 2 (33
                ' + 5 + 6 = 44).
                Vector_envio(5) = "$MTUPC,03," & ID_MMB02 & "," & cod_dispositivo & ",157,44,"

                'Dirección servidor
                Vector_envio(5) = Vector_envio(5) & .txtmmbDireccionGPRS1.TextLength & ","
                For i = 0 To .txtmmbDireccionGPRS1.TextLength - 1
                    Vector_envio(5) = Vector_envio(5) & Asc(CharAt(.txtmmbDireccionGPRS1.Text, i)) & ","

                Next
                ' No trimming here, unlike frames 2 to 4, because more fields follow the address.
                Vector_envio(5) = Vector_envio(5).PadRight(Vector_envio(5).Length + (32 - .txtmmbDireccionGPRS1.TextLength), ",")

                'Conexión GPRS
                Vector_envio(5) = Vector_envio(5) & .cmbmmbTipoConexionGRPS1.SelectedIndex & ","
                ' The port is sent high byte first. 5000 becomes 19 and 136, since 19 * 256 = 4864
                ' and 5000 - 4864 = 136.
                Opcion_recibe = Convert.ToInt32(.nudmmbPuertoGPRS1.Value)
                str_alto = Opcion_recibe \ 256
                str_bajo = Opcion_recibe Mod 256
                Vector_envio(5) = Vector_envio(5) & str_alto & "," & str_bajo & ","

                Vector_envio(5) = Vector_envio(5) & .cmbmmbModoConexionGPRS1.SelectedIndex & ","
                Vector_envio(5) = Vector_envio(5) & .nudmmbMinSinClienteGPRS1.Value & ","

                'Entradas 1 a 7
                'Prioridad alarma EX
                If .rbnmmbAlarmaEx1.Checked Then
                    ' Builds the input 1 configuration byte. The alarm radio button gives the
                    ' first character, '0' when checked and '1' otherwise. After the wrapping
                    ' below, it sits second from the right.
                    Cadena_bin = "0"
                Else
                    Cadena_bin = "1"
                End If

                ' The input option adds five characters on the left: index 0, 1 and 2 give
                ' "00000", "00001" and "00010". Any other index, such as -1 with nothing selected,
                ' adds nothing, and the text stays one character long.
                If .cmbmmbOpcionesEntrada1.SelectedIndex = 0 Then
                    Cadena_bin = "00000" & Cadena_bin
                ElseIf .cmbmmbOpcionesEntrada1.SelectedIndex = 1 Then
                    Cadena_bin = "00001" & Cadena_bin
                ElseIf .cmbmmbOpcionesEntrada1.SelectedIndex = 2 Then
                    Cadena_bin = "00010" & Cadena_bin
                End If


                ' The Ex option wraps the text with one character on each side: index 0 gives 0…0,
                ' index 1 gives 1…0 and index 2 gives 1…1. With option 1, input option 1 and the
                ' alarm radio checked, the result is "1" & "000010" & "0" = "10000100".
                If .cmbmmbOpcionesEx1.SelectedIndex = 0 Then
                    Cadena_bin = "0" & Cadena_bin & "0"
                ElseIf .cmbmmbOpcionesEx1.SelectedIndex = 2 Then
                    Cadena_bin = "1" & Cadena_bin & "1"
                ElseIf .cmbmmbOpcionesEx1.SelectedIndex = 1 Then
                    Cadena_bin = "1" & Cadena_bin & "0"
                End If

                ' The wrapped text becomes the byte sent just before this input's 2-byte time.
                Opcion_recibe = BinaryStringToInteger(Cadena_bin)
                Vector_envio(5) = Vector_envio(5) & Opcion_recibe & ","


                ' ConvertirDecimalEntero turns the time text into an integer, with the arguments 3
                ' and 1 used for every input and output time in this routine. The result is split
                ' high byte first.
                Opcion_recibe = ConvertirDecimalEntero(.txtmmbTmpEx1.Text, 3, 1)
                str_alto = Opcion_recibe \ 256
                str_bajo = Opcion_recibe Mod 256
                Vector_envio(5) = Vector_envio(5) & str_alto & "," & str_bajo & ","

                ' Input 2 repeats the input 1 encoding exactly, with its own radio button and
                ' combos.
                If .rbnmmbAlarmaEx2.Checked Then
                    Cadena_bin = "0"
                Else
                    Cadena_bin = "1"
                End If

                ' The same three prefixes as input 1. An index outside 0 to 2 again leaves the
                ' prefix off.
                If .cmbmmbOpcionesEntrada2.SelectedIndex = 0 Then
                    Cadena_bin = "00000" & Cadena_bin
                ElseIf .cmbmmbOpcionesEntrada2.SelectedIndex = 1 Then
                    Cadena_bin = "00001" & Cadena_bin
                ElseIf .cmbmmbOpcionesEntrada2.SelectedIndex = 2 Then
                    Cadena_bin = "00010" & Cadena_bin
                End If

                If .cmbmmbOpcionesEx2.SelectedIndex = 0 Then
                    Cadena_bin = "0" & Cadena_bin & "0"
                ElseIf .cmbmmbOpcionesEx2.SelectedIndex = 2 Then
                    Cadena_bin = "1" & Cadena_bin & "1"
                ElseIf .cmbmmbOpcionesEx2.SelectedIndex = 1 Then
                    Cadena_bin = "1" & Cadena_bin & "0"
                End If
                ' Byte for input 2, followed by its time.
                Opcion_recibe = BinaryStringToInteger(Cadena_bin)
                Vector_envio(5) = Vector_envio(5) & Opcion_recibe & ","

                Opcion_recibe = ConvertirDecimalEntero(.txtmmbTmpEx2.Text, 3, 1)
                str_alto = Opcion_recibe \ 256
                str_bajo = Opcion_recibe Mod 256
                ' The input 2 time ends frame 5, so no comma follows its low byte.
                Vector_envio(5) = Vector_envio(5) & str_alto & "," & str_bajo

                ' Frame 6 (offset 201 = 157 + 44, 42 bytes) holds inputs 3 to 16 at three bytes
                ' each: the configuration byte, then the 2-byte time.
                Vector_envio(6) = "$MTUPC,03," & ID_MMB02 & "," & cod_dispositivo & ",201,42,"

                If .rbnmmbAlarmaEx3.Checked Then
                    ' From input 3 on there is no input option combo. The middle six characters
                    ' are fixed, and the alarm flag is their rightmost one, '0' when checked.
                    ' After wrapping, the flag is second from the right.
                    Cadena_bin = "000000"
                Else
                    Cadena_bin = "000001"
                End If

                'OExTcomExWcomEx
                If .cmbmmbOpcionesEx3.SelectedIndex = 0 Then
                    ' Example: alarm not checked and option index 1 give "1" & "000001" & "0" =
                    ' "10000010".
                    Cadena_bin = "0" & Cadena_bin & "0"
                ElseIf .cmbmmbOpcionesEx3.SelectedIndex = 2 Then
                    Cadena_bin = "1" & Cadena_bin & "1"
                ElseIf .cmbmmbOpcionesEx3.SelectedIndex = 1 Then
                    Cadena_bin = "1" & Cadena_bin & "0"
                End If
                ' Byte for input 3, placed before its time.
                Opcion_recibe = BinaryStringToInteger(Cadena_bin)
                Vector_envio(6) = Vector_envio(6) & Opcion_recibe & ","

                ' Time for input 3, converted and split the same way as inputs 1 and 2.
                Opcion_recibe = ConvertirDecimalEntero(.txtmmbTmpEx3.Text, 3, 1)
                str_alto = Opcion_recibe \ 256
                str_bajo = Opcion_recibe Mod 256
                Vector_envio(6) = Vector_envio(6) & str_alto & "," & str_bajo & ","


                ' Input 4 uses the same eight-character layout as input 3.
                If .rbnmmbAlarmaEx4.Checked Then
                    Cadena_bin = "000000"
                Else
                    Cadena_bin = "000001"
                End If

                ' An option index outside 0 to 2 leaves the six-character core unwrapped. The byte
                ' then keeps only the alarm flag, in its lowest position.
                If .cmbmmbOpcionesEx4.SelectedIndex = 0 Then
                    Cadena_bin = "0" & Cadena_bin & "0"
                ElseIf .cmbmmbOpcionesEx4.SelectedIndex = 2 Then
                    Cadena_bin = "1" & Cadena_bin & "1"
                ElseIf .cmbmmbOpcionesEx4.SelectedIndex = 1 Then
                    Cadena_bin = "1" & Cadena_bin & "0"
                End If
                Opcion_recibe = BinaryStringToInteger(Cadena_bin)
                Vector_envio(6) = Vector_envio(6) & Opcion_recibe & ","

                Opcion_recibe = ConvertirDecimalEntero(.txtmmbTmpEx4.Text, 3, 1)
                str_alto = Opcion_recibe \ 256
                str_bajo = Opcion_recibe Mod 256
                Vector_envio(6) = Vector_envio(6) & str_alto & "," & str_bajo & ","


                ' Input 5, same layout.
                If .rbnmmbAlarmaEx5.Checked Then
                    Cadena_bin = "000000"
                Else
                    Cadena_bin = "000001"
                End If

                If .cmbmmbOpcionesEx5.SelectedIndex = 0 Then
                    Cadena_bin = "0" & Cadena_bin & "0"
                ElseIf .cmbmmbOpcionesEx5.SelectedIndex = 2 Then
                    Cadena_bin = "1" & Cadena_bin & "1"
                ElseIf .cmbmmbOpcionesEx5.SelectedIndex = 1 Then
                    Cadena_bin = "1" & Cadena_bin & "0"
                End If
                Opcion_recibe = BinaryStringToInteger(Cadena_bin)
                Vector_envio(6) = Vector_envio(6) & Opcion_recibe & ","

                ' Time for input 5. Each time follows its own configuration byte, so the pairs
                ' stay interleaved.
                Opcion_recibe = ConvertirDecimalEntero(.txtmmbTmpEx5.Text, 3, 1)
                str_alto = Opcion_recibe \ 256
                str_bajo = Opcion_recibe Mod 256
                Vector_envio(6) = Vector_envio(6) & str_alto & "," & str_bajo & ","

                ' Input 6, same layout.
                If .rbnmmbAlarmaEx6.Checked Then
                    Cadena_bin = "000000"
                Else
                    Cadena_bin = "000001"
                End If

                If .cmbmmbOpcionesEx6.SelectedIndex = 0 Then
                    Cadena_bin = "0" & Cadena_bin & "0"
                ElseIf .cmbmmbOpcionesEx6.SelectedIndex = 2 Then
                    Cadena_bin = "1" & Cadena_bin & "1"
                ElseIf .cmbmmbOpcionesEx6.SelectedIndex = 1 Then
                    Cadena_bin = "1" & Cadena_bin & "0"
                End If
                Opcion_recibe = BinaryStringToInteger(Cadena_bin)
                Vector_envio(6) = Vector_envio(6) & Opcion_recibe & ","

                Opcion_recibe = ConvertirDecimalEntero(.txtmmbTmpEx6.Text, 3, 1)
                str_alto = Opcion_recibe \ 256
                str_bajo = Opcion_recibe Mod 256
                Vector_envio(6) = Vector_envio(6) & str_alto & "," & str_bajo & ","

                ' Input 7, same layout.
                If .rbnmmbAlarmaEx7.Checked Then
                    Cadena_bin = "000000"
                Else
                    Cadena_bin = "000001"
                End If

                If .cmbmmbOpcionesEx7.SelectedIndex = 0 Then
                    Cadena_bin = "0" & Cadena_bin & "0"
                ElseIf .cmbmmbOpcionesEx7.SelectedIndex = 2 Then
                    Cadena_bin = "1" & Cadena_bin & "1"
                ElseIf .cmbmmbOpcionesEx7.SelectedIndex = 1 Then
                    Cadena_bin = "1" & Cadena_bin & "0"
                End If
                Opcion_recibe = BinaryStringToInteger(Cadena_bin)
                Vector_envio(6) = Vector_envio(6) & Opcion_recibe & ","

                Opcion_recibe = ConvertirDecimalEntero(.txtmmbTmpEx7.Text, 3, 1)
                str_alto = Opcion_recibe \ 256
                str_bajo = Opcion_recibe Mod 256
                Vector_envio(6) = Vector_envio(6) & str_alto & "," & str_bajo & ","

                ' Input 8, same layout.
                If .rbnmmbAlarmaEx8.Checked Then
                    Cadena_bin = "000000"
                Else
                    Cadena_bin = "000001"
                End If

                If .cmbmmbOpcionesEx8.SelectedIndex = 0 Then
                    Cadena_bin = "0" & Cadena_bin & "0"
                ElseIf .cmbmmbOpcionesEx8.SelectedIndex = 2 Then
                    Cadena_bin = "1" & Cadena_bin & "1"
                ElseIf .cmbmmbOpcionesEx8.SelectedIndex = 1 Then
                    Cadena_bin = "1" & Cadena_bin & "0"
                End If
                Opcion_recibe = BinaryStringToInteger(Cadena_bin)
                Vector_envio(6) = Vector_envio(6) & Opcion_recibe & ","

                Opcion_recibe = ConvertirDecimalEntero(.txtmmbTmpEx8.Text, 3, 1)
                str_alto = Opcion_recibe \ 256
                str_bajo = Opcion_recibe Mod 256
                Vector_envio(6) = Vector_envio(6) & str_alto & "," & str_bajo & ","

                ' Input 9, same layout.
                If .rbnmmbAlarmaEx9.Checked Then
                    Cadena_bin = "000000"
                Else
                    Cadena_bin = "000001"
                End If

                If .cmbmmbOpcionesEx9.SelectedIndex = 0 Then
                    Cadena_bin = "0" & Cadena_bin & "0"
                ElseIf .cmbmmbOpcionesEx9.SelectedIndex = 2 Then
                    Cadena_bin = "1" & Cadena_bin & "1"
                ElseIf .cmbmmbOpcionesEx9.SelectedIndex = 1 Then
                    Cadena_bin = "1" & Cadena_bin & "0"
                End If
                Opcion_recibe = BinaryStringToInteger(Cadena_bin)
                Vector_envio(6) = Vector_envio(6) & Opcion_recibe & ","

                Opcion_recibe = ConvertirDecimalEntero(.txtmmbTmpEx9.Text, 3, 1)
                str_alto = Opcion_recibe \ 256
                str_bajo = Opcion_recibe Mod 256
                Vector_envio(6) = Vector_envio(6) & str_alto & "," & str_bajo & ","


                ' Input 10, same layout.
                If .rbnmmbAlarmaEx10.Checked Then
                    Cadena_bin = "000000"
                Else
                    Cadena_bin = "000001"
                End If

                If .cmbmmbOpcionesEx10.SelectedIndex = 0 Then
                    Cadena_bin = "0" & Cadena_bin & "0"
                ElseIf .cmbmmbOpcionesEx10.SelectedIndex = 2 Then
                    Cadena_bin = "1" & Cadena_bin & "1"
                ElseIf .cmbmmbOpcionesEx10.SelectedIndex = 1 Then
                    Cadena_bin = "1" & Cadena_bin & "0"
                End If
                Opcion_recibe = BinaryStringToInteger(Cadena_bin)
                Vector_envio(6) = Vector_envio(6) & Opcion_recibe & ","

                Opcion_recibe = ConvertirDecimalEntero(.txtmmbTmpEx10.Text, 3, 1)
                str_alto = Opcion_recibe \ 256
                str_bajo = Opcion_recibe Mod 256
                Vector_envio(6) = Vector_envio(6) & str_alto & "," & str_bajo & ","

                ' Input 11, same layout.
                If .rbnmmbAlarmaEx11.Checked Then
                    Cadena_bin = "000000"
                Else
                    Cadena_bin = "000001"
                End If

                If .cmbmmbOpcionesEx11.SelectedIndex = 0 Then
                    Cadena_bin = "0" & Cadena_bin & "0"
                ElseIf .cmbmmbOpcionesEx11.SelectedIndex = 2 Then
                    Cadena_bin = "1" & Cadena_bin & "1"
                ElseIf .cmbmmbOpcionesEx11.SelectedIndex = 1 Then
                    Cadena_bin = "1" & Cadena_bin & "0"
                End If
                Opcion_recibe = BinaryStringToInteger(Cadena_bin)
                Vector_envio(6) = Vector_envio(6) & Opcion_recibe & ","

                Opcion_recibe = ConvertirDecimalEntero(.txtmmbTmpEx11.Text, 3, 1)
                str_alto = Opcion_recibe \ 256
                str_bajo = Opcion_recibe Mod 256
                Vector_envio(6) = Vector_envio(6) & str_alto & "," & str_bajo & ","


                ' Input 12, same layout.
                If .rbnmmbAlarmaEx12.Checked Then
                    Cadena_bin = "000000"
                Else
                    Cadena_bin = "000001"
                End If

                If .cmbmmbOpcionesEx12.SelectedIndex = 0 Then
                    Cadena_bin = "0" & Cadena_bin & "0"
                ElseIf .cmbmmbOpcionesEx12.SelectedIndex = 2 Then
                    Cadena_bin = "1" & Cadena_bin & "1"
                ElseIf .cmbmmbOpcionesEx12.SelectedIndex = 1 Then
                    Cadena_bin = "1" & Cadena_bin & "0"
                End If
                Opcion_recibe = BinaryStringToInteger(Cadena_bin)
                Vector_envio(6) = Vector_envio(6) & Opcion_recibe & ","

                Opcion_recibe = ConvertirDecimalEntero(.txtmmbTmpEx12.Text, 3, 1)
                str_alto = Opcion_recibe \ 256
                str_bajo = Opcion_recibe Mod 256
                Vector_envio(6) = Vector_envio(6) & str_alto & "," & str_bajo & ","

                ' Input 13, same layout.
                If .rbnmmbAlarmaEx13.Checked Then
                    Cadena_bin = "000000"
                Else
                    Cadena_bin = "000001"
                End If

                If .cmbmmbOpcionesEx13.SelectedIndex = 0 Then
                    Cadena_bin = "0" & Cadena_bin & "0"
                ElseIf .cmbmmbOpcionesEx13.SelectedIndex = 2 Then
                    Cadena_bin = "1" & Cadena_bin & "1"
                ElseIf .cmbmmbOpcionesEx13.SelectedIndex = 1 Then
                    Cadena_bin = "1" & Cadena_bin & "0"
                End If
                Opcion_recibe = BinaryStringToInteger(Cadena_bin)
                Vector_envio(6) = Vector_envio(6) & Opcion_recibe & ","

                Opcion_recibe = ConvertirDecimalEntero(.txtmmbTmpEx13.Text, 3, 1)
                str_alto = Opcion_recibe \ 256
                str_bajo = Opcion_recibe Mod 256
                Vector_envio(6) = Vector_envio(6) & str_alto & "," & str_bajo & ","


                ' Input 14, same layout.
                If .rbnmmbAlarmaEx14.Checked Then
                    Cadena_bin = "000000"
                Else
                    Cadena_bin = "000001"
                End If

                If .cmbmmbOpcionesEx14.SelectedIndex = 0 Then
                    Cadena_bin = "0" & Cadena_bin & "0"
                ElseIf .cmbmmbOpcionesEx14.SelectedIndex = 2 Then
                    Cadena_bin = "1" & Cadena_bin & "1"
                ElseIf .cmbmmbOpcionesEx14.SelectedIndex = 1 Then
                    Cadena_bin = "1" & Cadena_bin & "0"
                End If
                Opcion_recibe = BinaryStringToInteger(Cadena_bin)
                Vector_envio(6) = Vector_envio(6) & Opcion_recibe & ","

                Opcion_recibe = ConvertirDecimalEntero(.txtmmbTmpEx14.Text, 3, 1)
                str_alto = Opcion_recibe \ 256
                str_bajo = Opcion_recibe Mod 256
                Vector_envio(6) = Vector_envio(6) & str_alto & "," & str_bajo & ","


                ' Input 15, same layout.
                If .rbnmmbAlarmaEx15.Checked Then
                    Cadena_bin = "000000"
                Else
                    Cadena_bin = "000001"
                End If

                If .cmbmmbOpcionesEx15.SelectedIndex = 0 Then
                    Cadena_bin = "0" & Cadena_bin & "0"
                ElseIf .cmbmmbOpcionesEx15.SelectedIndex = 2 Then
                    Cadena_bin = "1" & Cadena_bin & "1"
                ElseIf .cmbmmbOpcionesEx15.SelectedIndex = 1 Then
                    Cadena_bin = "1" & Cadena_bin & "0"
                End If
                Opcion_recibe = BinaryStringToInteger(Cadena_bin)
                Vector_envio(6) = Vector_envio(6) & Opcion_recibe & ","

                Opcion_recibe = ConvertirDecimalEntero(.txtmmbTmpEx15.Text, 3, 1)
                str_alto = Opcion_recibe \ 256
                str_bajo = Opcion_recibe Mod 256
                Vector_envio(6) = Vector_envio(6) & str_alto & "," & str_bajo & ","

                ' Input 16, the last of frame 6's fourteen inputs.
                If .rbnmmbAlarmaEx16.Checked Then
                    Cadena_bin = "000000"
                Else
                    Cadena_bin = "000001"
                End If

                If .cmbmmbOpcionesEx16.SelectedIndex = 0 Then
                    Cadena_bin = "0" & Cadena_bin & "0"
                ElseIf .cmbmmbOpcionesEx16.SelectedIndex = 2 Then
                    Cadena_bin = "1" & Cadena_bin & "1"
                ElseIf .cmbmmbOpcionesEx16.SelectedIndex = 1 Then
                    Cadena_bin = "1" & Cadena_bin & "0"
                End If
                Opcion_recibe = BinaryStringToInteger(Cadena_bin)
                Vector_envio(6) = Vector_envio(6) & Opcion_recibe & ","

                Opcion_recibe = ConvertirDecimalEntero(.txtmmbTmpEx16.Text, 3, 1)
                str_alto = Opcion_recibe \ 256
                str_bajo = Opcion_recibe Mod 256
                ' The input 16 time ends frame 6, so no comma follows it.
                Vector_envio(6) = Vector_envio(6) & str_alto & "," & str_bajo

                ' Frame 243/38 holds the battery threshold, the daily SMS limits for GSM1 and
                ' GSM2, analog inputs 1 and 2, the control-centre SMS masks, the AP minimum,
                ' maximum temperature, outputs 1 to 4, the GPS on and off times, RadioBorneo, the
                ' GPS quality and satellite limits, and the clock offset settings, in that order.
                Vector_envio(7) = "$MTUPC,03," & ID_MMB02 & "," & cod_dispositivo & ",243,38,"

                'Tension baja batería
                Opcion_recibe = ConvertirDecimalEntero(.txtmmbTensionBateriaBaja.Text, 2, 2)
                ' The battery threshold uses the conversion arguments 2 and 2, as do the analog
                ' alarm levels, the AP minimum and the current values below. The result is sent
                ' high byte first.
                str_alto = Opcion_recibe \ 256
                str_bajo = Opcion_recibe Mod 256
                Vector_envio(7) = Vector_envio(7) & str_alto & "," & str_bajo & ","

                'Maximo SMS GSM
                Vector_envio(7) = Vector_envio(7) & .nudmmbMaxSMSxdiaGSM1.Value & ","
                ' The two daily SMS limits are single bytes taken straight from the NumericUpDown
                ' values.
                Vector_envio(7) = Vector_envio(7) & .nudmmbMaxSMSxdiaGSM2.Value & ","


                ' Builds the analog input 1 configuration byte. The pushbutton box sets the third
                ' character from the right, and the mode radio buttons set the two lowest: "01"
                ' for voltage, "10" for current and "00" when neither is checked. Pushbutton plus
                ' current gives "00000110".
                If frmMain.chkPulsanteEntradaAnal1.CheckState = CheckState.Checked Then
                    Cadena_bin = "000001"
                Else
                    Cadena_bin = "000000"
                End If

                If .rbnmmbEntradaAnal1_Tension.Checked = True Then
                    Cadena_bin = Cadena_bin & "01"
                ElseIf .rbnmmbEntradaAnal1_Corriente.Checked = True Then
                    Cadena_bin = Cadena_bin & "10"
                Else
                    Cadena_bin = Cadena_bin & "00"
                End If

                ' The analog byte goes before the 2-byte alarm level for the same input.
                Opcion_recibe = BinaryStringToInteger(Cadena_bin)
                Vector_envio(7) = Vector_envio(7) & Opcion_recibe & ","


                ' The analog alarm level is converted with arguments 2 and 2 and split high byte
                ' first.
                Opcion_recibe = ConvertirDecimalEntero(.txtmmbEnt1_Alarma.Text, 2, 2)
                str_alto = Opcion_recibe \ 256
                str_bajo = Opcion_recibe Mod 256
                Vector_envio(7) = Vector_envio(7) & str_alto & "," & str_bajo & ","


                Cadena_bin = ""
                ' Builds the SIM 1 control-centre SMS mask. Centre 1 is the rightmost character
                ' and centre 2 the one to its left, so both checked gives "00000011".
                If .chkmmbTXsmsCControl1_1.CheckState = CheckState.Checked Then
                    Cadena_bin = "1"
                Else
                    Cadena_bin = "0"
                End If

                If .chkmmbTXsmsCControl2_1.CheckState = CheckState.Checked Then
                    Cadena_bin = "0000001" & Cadena_bin
                Else
                    Cadena_bin = "0000000" & Cadena_bin
                End If
                Opcion_recibe = BinaryStringToInteger(Cadena_bin)
                Vector_envio(7) = Vector_envio(7) & Opcion_recibe & ","


                Cadena_bin = ""
                ' The same two-bit mask, built from the _2 boxes.
                If .chkmmbTXsmsCControl1_2.CheckState = CheckState.Checked Then
                    Cadena_bin = "1"
                Else
                    Cadena_bin = "0"
                End If

                If .chkmmbTXsmsCControl2_2.CheckState = CheckState.Checked Then
                    Cadena_bin = "0000001" & Cadena_bin
                Else
                    Cadena_bin = "0000000" & Cadena_bin
                End If
                Opcion_recibe = BinaryStringToInteger(Cadena_bin)
                Vector_envio(7) = Vector_envio(7) & Opcion_recibe & ","


                ' Analog input 2 uses the same pushbutton and mode layout as analog input 1.
                If frmMain.chkPulsanteEntradaAnal2.CheckState = CheckState.Checked Then
                    Cadena_bin = "000001"
                Else
                    Cadena_bin = "000000"
                End If

                If .rbnmmbEntradaAnal2_Tension.Checked = True Then
                    Cadena_bin = Cadena_bin & "01"
                ElseIf .rbnmmbEntradaAnal2_Corriente.Checked = True Then
                    Cadena_bin = Cadena_bin & "10"
                Else
                    Cadena_bin = Cadena_bin & "00"
                End If

                Opcion_recibe = BinaryStringToInteger(Cadena_bin)
                Vector_envio(7) = Vector_envio(7) & Opcion_recibe & ","

                ' Alarm level for analog input 2.
                Opcion_recibe = ConvertirDecimalEntero(.txtmmbEnt2_Alarma.Text, 2, 2)
                str_alto = Opcion_recibe \ 256
                str_bajo = Opcion_recibe Mod 256
                Vector_envio(7) = Vector_envio(7) & str_alto & "," & str_bajo & ","

                'variación autonomía
                Opcion_recibe = ConvertirDecimalEntero(.txtmmbAP_Minima.Text, 2, 2)
                ' The AP minimum is sent as two bytes, high first.
                str_alto = Opcion_recibe \ 256
                str_bajo = Opcion_recibe Mod 256
                Vector_envio(7) = Vector_envio(7) & str_alto & "," & str_bajo & ","

                ' The maximum temperature is one byte taken directly from the control.
                Vector_envio(7) = Vector_envio(7) & .nudmmbMaximaTemperatura.Value & ","

                ' Outputs 1 to 4 each take three bytes: the configuration index, then a 2-byte
                ' time converted with arguments 3 and 1.
                Vector_envio(7) = Vector_envio(7) & .cmbmmbConfSalida1.SelectedIndex & ","
                Opcion_recibe = ConvertirDecimalEntero(.txtmmbTmpSal1.Text, 3, 1)
                str_alto = Opcion_recibe \ 256
                str_bajo = Opcion_recibe Mod 256
                Vector_envio(7) = Vector_envio(7) & str_alto & "," & str_bajo & ","

                ' Output 2, same three-byte layout.
                Vector_envio(7) = Vector_envio(7) & .cmbmmbConfSalida2.SelectedIndex & ","
                Opcion_recibe = ConvertirDecimalEntero(.txtmmbTmpSal2.Text, 3, 1)
                str_alto = Opcion_recibe \ 256
                str_bajo = Opcion_recibe Mod 256
                Vector_envio(7) = Vector_envio(7) & str_alto & "," & str_bajo & ","

                ' Output 3, same three-byte layout.
                Vector_envio(7) = Vector_envio(7) & .cmbmmbConfSalida3.SelectedIndex & ","
                Opcion_recibe = ConvertirDecimalEntero(.txtmmbTmpSal3.Text, 3, 1)
                str_alto = Opcion_recibe \ 256
                str_bajo = Opcion_recibe Mod 256
                Vector_envio(7) = Vector_envio(7) & str_alto & "," & str_bajo & ","

                ' Output 4, same three-byte layout.
                Vector_envio(7) = Vector_envio(7) & .cmbmmbConfSalida4.SelectedIndex & ","
                Opcion_recibe = ConvertirDecimalEntero(.txtmmbTmpSal4.Text, 3, 1)
                str_alto = Opcion_recibe \ 256
                str_bajo = Opcion_recibe Mod 256
                Vector_envio(7) = Vector_envio(7) & str_alto & "," & str_bajo & ","

                'GPS: tiempo ON y OFF
                Vector_envio(7) = Vector_envio(7) & .nudmmbTiempoGPSOn.Value & ","
                ' The GPS on and off times are single bytes.
                Vector_envio(7) = Vector_envio(7) & .nudmmbTiempoGPSOff.Value & ","


                'RADIO BORNEO
                Opcion_recibe = Convert.ToInt32(.nudmmbRadioBorneo.Value)
                ' The RadioBorneo value is split into two bytes, high first.
                str_alto = Opcion_recibe \ 256
                str_bajo = Opcion_recibe Mod 256
                Vector_envio(7) = Vector_envio(7) & str_alto & "," & str_bajo & ","


                'Minima calidad GPS
                Opcion_recibe = ConvertirDecimalEntero(.txtmmbMinCalidadGPS.Text, 1, 1)
                ' The GPS quality is written as one byte, without the high/low split used
                ' elsewhere, so it must fit in 0 to 255.
                Vector_envio(7) = Vector_envio(7) & Opcion_recibe & ","

                'Minima cantidad Satelites GPS
                Vector_envio(7) = Vector_envio(7) & .nudmmbMinCantidadSatelites.Value & ","


                ' The clock offset group is written as the offset combo index, hours, minutes and
                ' the two month indexes. The last month index ends frame 7 without a comma.
                Vector_envio(7) = Vector_envio(7) & .cmbmmbDesviohorario.SelectedIndex & ","
                Vector_envio(7) = Vector_envio(7) & .nudmmbDesvioHoras.Value & ","
                Vector_envio(7) = Vector_envio(7) & .nudmmbDesvioMinutos.Value & ","
                Vector_envio(7) = Vector_envio(7) & .cmbmmbMesAdelantoHora.SelectedIndex & ","
                Vector_envio(7) = Vector_envio(7) & .cmbmmbMesAtrasoHora.SelectedIndex


                ' Frame 8 (offset 281 = 243 + 38, 18 bytes) holds outputs 5 to 9 and the power
                ' output, three bytes each, the same as outputs 1 to 4.
                Vector_envio(8) = "$MTUPC,03," & ID_MMB02 & "," & cod_dispositivo & ",281,18,"

                Vector_envio(8) = Vector_envio(8) & .cmbmmbConfSalida5.SelectedIndex & ","
                Opcion_recibe = ConvertirDecimalEntero(.txtmmbTmpSal5.Text, 3, 1)
                str_alto = Opcion_recibe \ 256
                str_bajo = Opcion_recibe Mod 256
                Vector_envio(8) = Vector_envio(8) & str_alto & "," & str_bajo & ","

                Vector_envio(8) = Vector_envio(8) & .cmbmmbConfSalida6.SelectedIndex & ","
                Opcion_recibe = ConvertirDecimalEntero(.txtmmbTmpSal6.Text, 3, 1)
                str_alto = Opcion_recibe \ 256
                str_bajo = Opcion_recibe Mod 256
                Vector_envio(8) = Vector_envio(8) & str_alto & "," & str_bajo & ","

                Vector_envio(8) = Vector_envio(8) & .cmbmmbConfSalida7.SelectedIndex & ","
                Opcion_recibe = ConvertirDecimalEntero(.txtmmbTmpSal7.Text, 3, 1)
                str_alto = Opcion_recibe \ 256
                str_bajo = Opcion_recibe Mod 256
                Vector_envio(8) = Vector_envio(8) & str_alto & "," & str_bajo & ","


                Vector_envio(8) = Vector_envio(8) & .cmbmmbConfSalida8.SelectedIndex & ","
                Opcion_recibe = ConvertirDecimalEntero(.txtmmbTmpSal8.Text, 3, 1)
                str_alto = Opcion_recibe \ 256
                str_bajo = Opcion_recibe Mod 256
                Vector_envio(8) = Vector_envio(8) & str_alto & "," & str_bajo & ","

                Vector_envio(8) = Vector_envio(8) & .cmbmmbConfSalida9.SelectedIndex & ","
                Opcion_recibe = ConvertirDecimalEntero(.txtmmbTmpSal9.Text, 3, 1)
                str_alto = Opcion_recibe \ 256
                str_bajo = Opcion_recibe Mod 256
                Vector_envio(8) = Vector_envio(8) & str_alto & "," & str_bajo & ","

                Vector_envio(8) = Vector_envio(8) & .cmbmmbConfSalidaPot.SelectedIndex & ","
                Opcion_recibe = ConvertirDecimalEntero(.txtmmbTmpSalPot.Text, 3, 1)
                str_alto = Opcion_recibe \ 256
                str_bajo = Opcion_recibe Mod 256
                ' The power output time ends frame 8, so no comma follows it.
                Vector_envio(8) = Vector_envio(8) & str_alto & "," & str_bajo

                'ANALOGICA

                Vector_envio(9) = "$MTUPC,03," & ID_MMB02 & "," & cod_dispositivo & ",299,43,"

                ' Frame 9 (offset 299, 43 bytes) starts with analog input 3, encoded like analog
                ' inputs 1 and 2.
                If frmMain.chkPulsanteEntradaAnal3.CheckState = CheckState.Checked Then
                    Cadena_bin = "000001"
                Else
                    Cadena_bin = "000000"
                End If

                If .rbnmmbEntradaAnal3_Tension.Checked = True Then
                    Cadena_bin = Cadena_bin & "01"
                ElseIf .rbnmmbEntradaAnal3_Corriente.Checked = True Then
                    Cadena_bin = Cadena_bin & "10"
                Else
                    Cadena_bin = Cadena_bin & "00"
                End If


                Opcion_recibe = BinaryStringToInteger(Cadena_bin)
                Vector_envio(9) = Vector_envio(9) & Opcion_recibe & ","

                Opcion_recibe = ConvertirDecimalEntero(.txtmmbEnt3_Alarma.Text, 2, 2)
                str_alto = Opcion_recibe \ 256
                str_bajo = Opcion_recibe Mod 256
                Vector_envio(9) = Vector_envio(9) & str_alto & "," & str_bajo & ","

                ' The mask for the '1' boxes is six fixed zeros, with NMEA second from the right
                ' and Ethernet rightmost. Both checked gives "00000011".
                Cadena_bin = "000000"

                If .chkmmbNMEA1.CheckState = CheckState.Checked Then
                    Cadena_bin = Cadena_bin & "1"
                Else
                    Cadena_bin = Cadena_bin & "0"
                End If
                If .chkmmbEthernet1.CheckState = CheckState.Checked Then
                    Cadena_bin = Cadena_bin & "1"
                Else
                    Cadena_bin = Cadena_bin & "0"
                End If
                Opcion_recibe = BinaryStringToInteger(Cadena_bin)
                Vector_envio(9) = Vector_envio(9) & Opcion_recibe & ","

                ' The same two-bit mask for the '2' boxes.
                Cadena_bin = "000000"

                If .chkmmbNMEA2.CheckState = CheckState.Checked Then
                    Cadena_bin = Cadena_bin & "1"
                Else
                    Cadena_bin = Cadena_bin & "0"
                End If
                If .chkmmbEthernet2.CheckState = CheckState.Checked Then
                    Cadena_bin = Cadena_bin & "1"
                Else
                    Cadena_bin = Cadena_bin & "0"
                End If
                Opcion_recibe = BinaryStringToInteger(Cadena_bin)
                Vector_envio(9) = Vector_envio(9) & Opcion_recibe & ","


                ' Analog input 4, same layout.
                If frmMain.chkPulsanteEntradaAnal4.CheckState = CheckState.Checked Then
                    Cadena_bin = "000001"
                Else
                    Cadena_bin = "000000"
                End If

                If .rbnmmbEntradaAnal4_Tension.Checked = True Then
                    Cadena_bin = Cadena_bin & "01"
                ElseIf .rbnmmbEntradaAnal4_Corriente.Checked = True Then
                    Cadena_bin = Cadena_bin & "10"
                Else
                    Cadena_bin = Cadena_bin & "00"
                End If


                Opcion_recibe = BinaryStringToInteger(Cadena_bin)
                Vector_envio(9) = Vector_envio(9) & Opcion_recibe & ","

                Opcion_recibe = ConvertirDecimalEntero(.txtmmbEnt4_Alarma.Text, 2, 2)
                str_alto = Opcion_recibe \ 256
                str_bajo = Opcion_recibe Mod 256
                Vector_envio(9) = Vector_envio(9) & str_alto & "," & str_bajo & ","

                'ENTRADA 5
                Cadena_bin = "000000"

                ' The same two-bit mask for the LAN boxes.
                If .chkmmbNMEA_LAN.CheckState = CheckState.Checked Then
                    Cadena_bin = Cadena_bin & "1"
                Else
                    Cadena_bin = Cadena_bin & "0"
                End If
                If .chkmmbEthernet_LAN.CheckState = CheckState.Checked Then
                    Cadena_bin = Cadena_bin & "1"
                Else
                    Cadena_bin = Cadena_bin & "0"
                End If
                Opcion_recibe = BinaryStringToInteger(Cadena_bin)
                Vector_envio(9) = Vector_envio(9) & Opcion_recibe & ","

                Cadena_bin = "000000"

                ' The same two-bit mask for the Iridium boxes.
                If .chkmmbNMEA_Iridium.CheckState = CheckState.Checked Then
                    Cadena_bin = Cadena_bin & "1"
                Else
                    Cadena_bin = Cadena_bin & "0"
                End If
                If .chkmmbEthernet_Iridium.CheckState = CheckState.Checked Then
                    Cadena_bin = Cadena_bin & "1"
                Else
                    Cadena_bin = Cadena_bin & "0"
                End If
                Opcion_recibe = BinaryStringToInteger(Cadena_bin)
                Vector_envio(9) = Vector_envio(9) & Opcion_recibe & ","

                'ENTRADA 5 CONF

                If frmMain.chkPulsanteEntradaAnal5.CheckState = CheckState.Checked Then
                    ' Analog input 5, same layout, followed by its 2-byte alarm level.
                    Cadena_bin = "000001"
                Else
                    Cadena_bin = "000000"
                End If

                If .rbnmmbEntradaAnal5_Tension.Checked = True Then
                    Cadena_bin = Cadena_bin & "01"
                ElseIf .rbnmmbEntradaAnal5_Corriente.Checked = True Then
                    Cadena_bin = Cadena_bin & "10"
                Else
                    Cadena_bin = Cadena_bin & "00"
                End If


                Opcion_recibe = BinaryStringToInteger(Cadena_bin)
                Vector_envio(9) = Vector_envio(9) & Opcion_recibe & ","

                'DAC 5 conf
                Opcion_recibe = ConvertirDecimalEntero(.txtmmbEnt5_Alarma.Text, 2, 2)
                str_alto = Opcion_recibe \ 256
                str_bajo = Opcion_recibe Mod 256
                Vector_envio(9) = Vector_envio(9) & str_alto & "," & str_bajo & ","

                '10
                Vector_envio(9) = Vector_envio(9) & .nudmmbResetIridiumSinRegistrar.Value & ","
                'TimeOverRegAdicionales
                Vector_envio(9) = Vector_envio(9) & .nudmmbMaxMensajesIridimDia.Value & ","

                ' Analog input 6. Testing Checked without "= True" has the same effect as in the
                ' other analog blocks.
                If frmMain.chkPulsanteEntradaAnal6.CheckState = CheckState.Checked Then
                    Cadena_bin = "000001"
                Else
                    Cadena_bin = "000000"
                End If

                If .rbnmmbEntradaAnal6_Tension.Checked Then
                    Cadena_bin = Cadena_bin & "01"
                ElseIf .rbnmmbEntradaAnal6_Corriente.Checked Then
                    Cadena_bin = Cadena_bin & "10"
                Else
                    Cadena_bin = Cadena_bin & "00"
                End If

                Opcion_recibe = BinaryStringToInteger(Cadena_bin)
                Vector_envio(9) = Vector_envio(9) & Opcion_recibe & ","

                Opcion_recibe = ConvertirDecimalEntero(.txtmmbEnt6_Alarma.Text, 2, 2)
                str_alto = Opcion_recibe \ 256
                str_bajo = Opcion_recibe Mod 256
                Vector_envio(9) = Vector_envio(9) & str_alto & "," & str_bajo & ","

                'IRIDIUM y puerto
                Cadena_bin = "0000000"
                ' The Iridium enable byte is seven fixed zeros with the box as the rightmost
                ' character, so the byte is 0 or 1.
                If .chkmmbDispositivosIridium.CheckState = CheckState.Checked Then
                    Cadena_bin = Cadena_bin & "1"
                Else
                    Cadena_bin = Cadena_bin & "0"
                End If

                Opcion_recibe = BinaryStringToInteger(Cadena_bin)
                Vector_envio(9) = Vector_envio(9) & Opcion_recibe & ","

                'PUERTO IRIDIUM
                Vector_envio(9) = Vector_envio(9) & frmMain.cmbmmbPuertoIridium.SelectedIndex & ","

                'NumeroMMSI
                Dim AuxNumeroMMSI As Long
                ' The MMSI is split into four bytes exactly like the PUK. 123456789 gives 7, 91,
                ' 205 and 21.
                AuxNumeroMMSI = Convert.ToInt64(.nudmmbNumeroMMSI.Value)
                k = AuxNumeroMMSI \ 65536
                l = AuxNumeroMMSI Mod 65536
                i = k \ 256
                j = k Mod 256
                k = l \ 256
                l = l Mod 256
                Vector_envio(9) = Vector_envio(9) & i & "," & j & "," & k & "," & l & ","

                'AIS Canal
                Vector_envio(9) = Vector_envio(9) & .cmbmmbCanalAis.SelectedIndex & ","

                'Ris y Fi
                Opcion_recibe = Convert.ToInt32(.nudmmbDAC.Value)
                ' The DAC value is sent as two bytes, high first.
                str_alto = Opcion_recibe \ 256
                str_bajo = Opcion_recibe Mod 256
                Vector_envio(9) = Vector_envio(9) & str_alto & "," & str_bajo & ","

                'NUEVA CONFIGURACION DE RIS Y FI
                Vector_envio(9) = Vector_envio(9) & .nudnudmmbFI.Value & ","
                ' Both current settings are sent as combo indexes.
                Vector_envio(9) = Vector_envio(9) & .cmbmmbCorrientePanelSolar.SelectedIndex & ","
                Vector_envio(9) = Vector_envio(9) & .cmbmmbCorrienteBaliza.SelectedIndex & ","

                ' The maximum current is converted with arguments 2 and 2 and split into two
                ' bytes.
                Opcion_recibe = ConvertirDecimalEntero(.txtmmbMaxCorrienteBaliza.Text, 2, 2)
                str_alto = Opcion_recibe \ 256
                str_bajo = Opcion_recibe Mod 256
                Vector_envio(9) = Vector_envio(9) & str_alto & "," & str_bajo & ","

                Opcion_recibe = ConvertirDecimalEntero(.txtmmbBuenFnoche.Text, 2, 2)
                str_alto = Opcion_recibe \ 256
                str_bajo = Opcion_recibe Mod 256
                Vector_envio(9) = Vector_envio(9) & str_alto & "," & str_bajo & ","

                Opcion_recibe = ConvertirDecimalEntero(.txtmmbMinDetecNoche.Text, 2, 2)
                str_alto = Opcion_recibe \ 256
                str_bajo = Opcion_recibe Mod 256
                Vector_envio(9) = Vector_envio(9) & str_alto & "," & str_bajo & ","

                ' The day detection time is a single byte.
                Vector_envio(9) = Vector_envio(9) & .nudmmbTmpDetectDia.Value & ","

                Vector_envio(9) = Vector_envio(9) & .cmbmmbRaconAis1.SelectedIndex & ","
                Vector_envio(9) = Vector_envio(9) & .cmbmmbRaconAis2.SelectedIndex & ","
                Vector_envio(9) = Vector_envio(9) & .nudmmbPeriodoTXAis.Value & ","
                Vector_envio(9) = Vector_envio(9) & .nudMinInterrogacionMF12.Value & ","

                ' The maximum distance variation is the last field of frame 9, split high byte
                ' first, with no trailing comma.
                Opcion_recibe = Convert.ToInt32(.nudmmbMaximaVariacionDist.Value)
                str_alto = Opcion_recibe \ 256
                str_bajo = Opcion_recibe Mod 256
                Vector_envio(9) = Vector_envio(9) & str_alto & "," & str_bajo

                '10 bytes
                Vector_envio(10) = "$MTUPC,03," & ID_MMB02 & "," & cod_dispositivo & ",342,10,"

                ' Frame 10 (offset 342, 10 bytes) holds the position. Each coordinate has a degree
                ' byte, a minutes byte, a 2-byte value from the MilesMinutos control and a
                ' hemisphere combo index.
                Vector_envio(10) = Vector_envio(10) & .nudmmbGradosLatitud.Value & ","
                Vector_envio(10) = Vector_envio(10) & .nudmmbMinutosLatitud.Value & ","
                Opcion_recibe = Convert.ToInt32(.nudmmbMilesMinutosLatitud.Value)
                str_alto = Opcion_recibe \ 256
                str_bajo = Opcion_recibe Mod 256
                Vector_envio(10) = Vector_envio(10) & str_alto & "," & str_bajo & ","

                ' The N/S combo is sent by index, in the middle of the frame.
                Vector_envio(10) = Vector_envio(10) & .cmbmmbN_S_Teorica.SelectedIndex & ","
                Vector_envio(10) = Vector_envio(10) & .nudmmbGradosLongitud.Value & ","
                Vector_envio(10) = Vector_envio(10) & .nudmmbMinutosLongitud.Value & ","

                Opcion_recibe = Convert.ToInt32(.nudmmbMilesMinutosLongitud.Value)
                str_alto = Opcion_recibe \ 256
                str_bajo = Opcion_recibe Mod 256
                Vector_envio(10) = Vector_envio(10) & str_alto & "," & str_bajo & ","

                ' The E/O index ends frame 10.
                Vector_envio(10) = Vector_envio(10) & .cmbmmbE_O_Teorica.SelectedIndex


                'Centros de control GSM1 32bytes
                Vector_envio(11) = "$MTUPC,03," & ID_MMB02 & "," & cod_dispositivo & ",352,32,"
                ' Frame 11 (offset 352, 32 bytes) holds the two GSM1 control-centre numbers. Each
                ' is a length byte plus 15 slots, one slot more than the ID and passwords use.
                Vector_envio(11) = Vector_envio(11) & .txtmmbCentroControl1GSM1.TextLength & ","
                For i = 0 To .txtmmbCentroControl1GSM1.TextLength - 1
                    Vector_envio(11) = Vector_envio(11) & Asc(CharAt(.txtmmbCentroControl1GSM1.Text, i)) & ","

                Next
                ' Pads to 15 slots. The trailing comma stays because the second number follows.
                Vector_envio(11) = Vector_envio(11).PadRight(Vector_envio(11).Length + (15 - .txtmmbCentroControl1GSM1.Text.Length), ",")

                Vector_envio(11) = Vector_envio(11) & .txtmmbCentroControl2GSM1.TextLength & ","
                For i = 0 To .txtmmbCentroControl2GSM1.TextLength - 1
                    Vector_envio(11) = Vector_envio(11) & Asc(CharAt(.txtmmbCentroControl2GSM1.Text, i)) & ","

                Next

                Vector_envio(11) = Vector_envio(11).PadRight(Vector_envio(11).Length + (15 - .txtmmbCentroControl2GSM1.Text.Length), ",")
                ' Drops the last comma, since the second number ends the frame.
                Vector_envio(11) = Vector_envio(11).Substring(0, Vector_envio(11).Length - 1)

                '48 bytes
                Vector_envio(12) = "$MTUPC,03," & ID_MMB02 & "," & cod_dispositivo & ",384,48,"

                'Pin2
                Opcion_recibe = Convert.ToInt32(.nudmmbPIN2.Value)
                ' Frame 12 (offset 384, 48 bytes) holds PIN2, PUK2, the SIM 2 band byte, both SIM
                ' 2 DNS addresses and the APN for SIM 2 (2 + 4 + 1 + 8 + 33).
                str_alto = Opcion_recibe \ 256
                str_bajo = Opcion_recibe Mod 256
                Vector_envio(12) = Vector_envio(12) & str_alto & "," & str_bajo & ","

                'PUK2

                Dim auxPUK2 As Long
                ' PUK2 is split into four bytes exactly like PUK1.
                auxPUK2 = Convert.ToInt64(.nudmmbPUK2.Value)
                k = auxPUK2 \ 65536
                l = auxPUK2 Mod 65536
                i = k \ 256
                j = k Mod 256
                k = l \ 256
                l = l Mod 256

                Vector_envio(12) = Vector_envio(12) & i & "," & j & "," & k & "," & l & ","


                'SIM2 bandas, servidores y APN
                Cadena_bin = ""

                ' The SIM 2 band byte has the same bit layout as SIM 1's.
                If .chkmmbAutobanda2.CheckState = CheckState.Checked Then
                    Cadena_bin = "001"
                Else
                    Cadena_bin = "000"
                End If

                If .chkmmbPCS1900_2.CheckState = CheckState.Checked Then
                    Cadena_bin = "1" & Cadena_bin
                Else
                    Cadena_bin = "0" & Cadena_bin
                End If

                If .chkmmbPCS1800_2.CheckState = CheckState.Checked Then
                    Cadena_bin = "1" & Cadena_bin
                Else
                    Cadena_bin = "0" & Cadena_bin
                End If

                If .chkmmbDCS1800_2.CheckState = CheckState.Checked Then
                    Cadena_bin = "1" & Cadena_bin
                Else
                    Cadena_bin = "0" & Cadena_bin
                End If

                If .chkmmbGSM900_2.CheckState = CheckState.Checked Then
                    Cadena_bin = "1" & Cadena_bin
                Else
                    Cadena_bin = "0" & Cadena_bin
                End If

                If .chkmmbGSM850_2.CheckState = CheckState.Checked Then
                    Cadena_bin = "1" & Cadena_bin
                Else
                    Cadena_bin = "0" & Cadena_bin
                End If

                Opcion_recibe = BinaryStringToInteger(Cadena_bin)
                Vector_envio(12) = Vector_envio(12) & Opcion_recibe & ","

                'DNS1
                Vector_envio(12) = Vector_envio(12) & .txtmmbDNS1_a_2.Text & "," & .txtmmbDNS1_b_2.Text & "," & .txtmmbDNS1_c_2.Text & "," & .txtmmbDNS1_d_2.Text & ","

                'DNS2
                Vector_envio(12) = Vector_envio(12) & .txtmmbDNS2_a_2.Text & "," & .txtmmbDNS2_b_2.Text & "," & .txtmmbDNS2_c_2.Text & "," & .txtmmbDNS2_d_2.Text & ","

                'APN2
                '32 bytes

                Vector_envio(12) = Vector_envio(12) & .txtmmbAPN2.TextLength & ","
                ' The APN for SIM 2 is written as character codes after its length byte, like the
                ' SIM 1 APN.
                For i = 0 To .txtmmbAPN2.TextLength - 1
                    Vector_envio(12) = Vector_envio(12) & Asc(CharAt(.txtmmbAPN2.Text, i)) & ","

                Next

                ' Pads to 32 slots, and the next line drops the final comma.
                Vector_envio(12) = Vector_envio(12).PadRight(Vector_envio(12).Length + (32 - .txtmmbAPN2.TextLength), ",")
                Vector_envio(12) = Vector_envio(12).Substring(0, Vector_envio(12).Length - 1)

                'Usuario GPRS 33bytes
                Vector_envio(13) = "$MTUPC,03," & ID_MMB02 & "," & cod_dispositivo & ",432,33,"
                ' Frame 13 (offset 432 = 384 + 48, 33 bytes) holds the SIM 2 GPRS user.
                Vector_envio(13) = Vector_envio(13) & .txtmmbUsuarioGPRS2.TextLength & ","
                For i = 0 To .txtmmbUsuarioGPRS2.TextLength - 1
                    Vector_envio(13) = Vector_envio(13) & Asc(CharAt(.txtmmbUsuarioGPRS2.Text, i)) & ","

                Next
                Vector_envio(13) = Vector_envio(13).PadRight(Vector_envio(13).Length + (32 - .txtmmbUsuarioGPRS2.TextLength), ",")
                Vector_envio(13) = Vector_envio(13).Substring(0, Vector_envio(13).Length - 1)

                'Contraseña GPRS 33bytes
                Vector_envio(14) = "$MTUPC,03," & ID_MMB02 & "," & cod_dispositivo & ",465,33,"
                ' Frame 14 (offset 465, 33 bytes) holds the SIM 2 GPRS password.
                Vector_envio(14) = Vector_envio(14) & .txtmmbClaveGPRS2.TextLength & ","
                For i = 0 To .txtmmbClaveGPRS2.TextLength - 1
                    Vector_envio(14) = Vector_envio(14) & Asc(CharAt(.txtmmbClaveGPRS2.Text, i)) & ","

                Next
                Vector_envio(14) = Vector_envio(14).PadRight(Vector_envio(14).Length + (32 - .txtmmbClaveGPRS2.TextLength), ",")
                Vector_envio(14) = Vector_envio(14).Substring(0, Vector_envio(14).Length - 1)

                'Dirección servidor 33bytes
                Vector_envio(15) = "$MTUPC,03," & ID_MMB02 & "," & cod_dispositivo & ",498,33,"
                ' Frame 15 (offset 498, 33 bytes) holds the SIM 2 server address. Unlike frame 5,
                ' it is trimmed, because nothing follows it in this frame.
                Vector_envio(15) = Vector_envio(15) & .txtmmbDireccionGPRS2.TextLength & ","
                For i = 0 To .txtmmbDireccionGPRS2.TextLength - 1
                    Vector_envio(15) = Vector_envio(15) & Asc(CharAt(.txtmmbDireccionGPRS2.Text, i)) & ","

                Next
                Vector_envio(15) = Vector_envio(15).PadRight(Vector_envio(15).Length + (32 - .txtmmbDireccionGPRS2.TextLength), ",")
                Vector_envio(15) = Vector_envio(15).Substring(0, Vector_envio(15).Length - 1)

                'Conexión GPRS 38bytes
                Vector_envio(16) = "$MTUPC,03," & ID_MMB02 & "," & cod_dispositivo & ",531,38,"

                ' Frame 16 (offset 531, 38 bytes) holds the SIM 2 connection type, a 2-byte port,
                ' the mode and the minutes, then the AP option byte and the two GSM2
                ' control-centre numbers of 16 bytes each.
                Vector_envio(16) = Vector_envio(16) & .cmbmmbTipoConexionGRPS2.SelectedIndex & ","
                Opcion_recibe = Convert.ToInt32(.nudmmbPuertoGPRS2.Value)
                str_alto = Opcion_recibe \ 256
                str_bajo = Opcion_recibe Mod 256
                Vector_envio(16) = Vector_envio(16) & str_alto & "," & str_bajo & ","

                Vector_envio(16) = Vector_envio(16) & .cmbmmbModoConexionGPRS2.SelectedIndex & ","
                Vector_envio(16) = Vector_envio(16) & .nudmmbMinSinClienteGPRS2.Value & ","
                'Opcion AP
                If frmMain.chkPulsanteEntradaAP.CheckState = CheckState.Checked Then
                    ' AP option byte: the pushbutton box is third from the right and the enable
                    ' box is rightmost. Both checked gives "00000101".
                    Cadena_bin = "000001"
                Else
                    Cadena_bin = "000000"
                End If

                If .chkmmbEntradaAP_Habilitada.CheckState = CheckState.Checked Then
                    Cadena_bin = Cadena_bin & "01"
                Else
                    Cadena_bin = Cadena_bin & "00"
                End If

                Opcion_recibe = BinaryStringToInteger(Cadena_bin)
                Vector_envio(16) = Vector_envio(16) & Opcion_recibe & ","

                Vector_envio(16) = Vector_envio(16) & .txtmmbCentroControl1GSM2.TextLength & ","

                For i = 0 To .txtmmbCentroControl1GSM2.TextLength - 1
                    Vector_envio(16) = Vector_envio(16) & Asc(CharAt(.txtmmbCentroControl1GSM2.Text, i)) & ","

                Next

                ' Pads to 15 slots. The comma stays because the second number follows.
                Vector_envio(16) = Vector_envio(16).PadRight(Vector_envio(16).Length + (15 - .txtmmbCentroControl1GSM2.Text.Length), ",")

                Vector_envio(16) = Vector_envio(16) & .txtmmbCentroControl2GSM2.TextLength & ","

                For i = 0 To .txtmmbCentroControl2GSM2.TextLength - 1
                    Vector_envio(16) = Vector_envio(16) & Asc(CharAt(.txtmmbCentroControl2GSM2.Text, i)) & ","
                Next

                Vector_envio(16) = Vector_envio(16).PadRight(Vector_envio(16).Length + (15 - .txtmmbCentroControl2GSM2.Text.Length), ",")
                ' Drops the last comma, since this number ends frame 16.
                Vector_envio(16) = Vector_envio(16).Substring(0, Vector_envio(16).Length - 1)

                ' The description frames go between the SIM 2 block and the block at offset 1024.
                ' Without them, the same later blocks are built in indexes 17 to 20 instead of 28
                ' to 31, and this routine writes nothing to the description area of memory.
                If frmMain.chkmmbIncluirDescripciones.CheckState = CheckState.Checked Then


                    'Bytes 42: Descripciones Analógicas 1 a 3
                    ReDim Preserve Vector_envio(31)


                    ' Frame 17 (offset 569 = 531 + 38, 42 bytes) holds three descriptions of 14
                    ' slots each. Unlike the other text fields, they have no length byte.
                    Vector_envio(17) = "$MTUPC,03," & ID_MMB02 & "," & cod_dispositivo & ",569,42,"

                    For i = 0 To .txtmmbDescripcionAnal1.TextLength - 1
                        Vector_envio(17) = Vector_envio(17) & Asc(CharAt(.txtmmbDescripcionAnal1.Text, i)) & ","
                    Next
                    ' Padding to 14 slots per description keeps the three fields at fixed
                    ' positions. An empty description becomes 14 empty fields.
                    Vector_envio(17) = Vector_envio(17).PadRight(Vector_envio(17).Length + (14 - .txtmmbDescripcionAnal1.TextLength), ",")

                    For i = 0 To .txtmmbDescripcionAnal2.TextLength - 1
                        Vector_envio(17) = Vector_envio(17) & Asc(CharAt(.txtmmbDescripcionAnal2.Text, i)) & ","
                    Next
                    Vector_envio(17) = Vector_envio(17).PadRight(Vector_envio(17).Length + (14 - .txtmmbDescripcionAnal2.TextLength), ",")

                    For i = 0 To .txtmmbDescripcionAnal3.TextLength - 1
                        Vector_envio(17) = Vector_envio(17) & Asc(CharAt(.txtmmbDescripcionAnal3.Text, i)) & ","
                    Next
                    Vector_envio(17) = Vector_envio(17).PadRight(Vector_envio(17).Length + (14 - .txtmmbDescripcionAnal3.TextLength), ",")
                    ' Drops the final comma of the third description.
                    Vector_envio(17) = Vector_envio(17).Substring(0, Vector_envio(17).Length - 1)

                    'Bytes 42: Descripciones Analógicas 4 a 6
                    Vector_envio(18) = "$MTUPC,03," & ID_MMB02 & "," & cod_dispositivo & ",611,42,"
                    ' Frame 18 (offset 611) holds analog descriptions 4 to 6.
                    For i = 0 To .txtmmbDescripcionAnal4.TextLength - 1
                        Vector_envio(18) = Vector_envio(18) & Asc(CharAt(.txtmmbDescripcionAnal4.Text, i)) & ","
                    Next
                    Vector_envio(18) = Vector_envio(18).PadRight(Vector_envio(18).Length + (14 - .txtmmbDescripcionAnal4.TextLength), ",")

                    For i = 0 To .txtmmbDescripcionAnal5.TextLength - 1
                        Vector_envio(18) = Vector_envio(18) & Asc(CharAt(.txtmmbDescripcionAnal5.Text, i)) & ","
                    Next
                    Vector_envio(18) = Vector_envio(18).PadRight(Vector_envio(18).Length + (14 - .txtmmbDescripcionAnal5.TextLength), ",")

                    For i = 0 To .txtmmbDescripcionAnal6.TextLength - 1
                        Vector_envio(18) = Vector_envio(18) & Asc(CharAt(.txtmmbDescripcionAnal6.Text, i)) & ","
                    Next
                    Vector_envio(18) = Vector_envio(18).PadRight(Vector_envio(18).Length + (14 - .txtmmbDescripcionAnal6.TextLength), ",")
                    Vector_envio(18) = Vector_envio(18).Substring(0, Vector_envio(18).Length - 1)

                    'Bytes 42: Descripciones Entradas 1 a 3
                    Vector_envio(19) = "$MTUPC,03," & ID_MMB02 & "," & cod_dispositivo & ",653,42,"
                    ' Frame 19 (offset 653) holds input descriptions 1 to 3.
                    For i = 0 To .txtmmbDescripcionEx1.TextLength - 1
                        Vector_envio(19) = Vector_envio(19) & Asc(CharAt(.txtmmbDescripcionEx1.Text, i)) & ","
                    Next
                    Vector_envio(19) = Vector_envio(19).PadRight(Vector_envio(19).Length + (14 - .txtmmbDescripcionEx1.TextLength), ",")

                    For i = 0 To .txtmmbDescripcionEx2.TextLength - 1
                        Vector_envio(19) = Vector_envio(19) & Asc(CharAt(.txtmmbDescripcionEx2.Text, i)) & ","
                    Next
                    Vector_envio(19) = Vector_envio(19).PadRight(Vector_envio(19).Length + (14 - .txtmmbDescripcionEx2.TextLength), ",")

                    For i = 0 To .txtmmbDescripcionEx3.TextLength - 1
                        Vector_envio(19) = Vector_envio(19) & Asc(CharAt(.txtmmbDescripcionEx3.Text, i)) & ","
                    Next
                    Vector_envio(19) = Vector_envio(19).PadRight(Vector_envio(19).Length + (14 - .txtmmbDescripcionEx3.TextLength), ",")
                    Vector_envio(19) = Vector_envio(19).Substring(0, Vector_envio(19).Length - 1)

                    'Bytes 42: Descripciones Entradas 4 a 6
                    Vector_envio(20) = "$MTUPC,03," & ID_MMB02 & "," & cod_dispositivo & ",695,42,"
                    ' Frame 20 (offset 695) holds input descriptions 4 to 6.
                    For i = 0 To .txtmmbDescripcionEx4.TextLength - 1
                        Vector_envio(20) = Vector_envio(20) & Asc(CharAt(.txtmmbDescripcionEx4.Text, i)) & ","
                    Next
                    Vector_envio(20) = Vector_envio(20).PadRight(Vector_envio(20).Length + (14 - .txtmmbDescripcionEx4.TextLength), ",")

                    For i = 0 To .txtmmbDescripcionEx5.TextLength - 1
                        Vector_envio(20) = Vector_envio(20) & Asc(CharAt(.txtmmbDescripcionEx5.Text, i)) & ","
                    Next
                    Vector_envio(20) = Vector_envio(20).PadRight(Vector_envio(20).Length + (14 - .txtmmbDescripcionEx5.TextLength), ",")

                    For i = 0 To .txtmmbDescripcionEx6.TextLength - 1
                        Vector_envio(20) = Vector_envio(20) & Asc(CharAt(.txtmmbDescripcionEx6.Text, i)) & ","
                    Next
                    Vector_envio(20) = Vector_envio(20).PadRight(Vector_envio(20).Length + (14 - .txtmmbDescripcionEx6.TextLength), ",")
                    Vector_envio(20) = Vector_envio(20).Substring(0, Vector_envio(20).Length - 1)

                    'Bytes 42: Descripciones Entradas 7 a 9
                    Vector_envio(21) = "$MTUPC,03," & ID_MMB02 & "," & cod_dispositivo & ",737,42,"
                    ' Frame 21 (offset 737) holds input descriptions 7 to 9.
                    For i = 0 To .txtmmbDescripcionEx7.TextLength - 1
                        Vector_envio(21) = Vector_envio(21) & Asc(CharAt(.txtmmbDescripcionEx7.Text, i)) & ","
                    Next
                    Vector_envio(21) = Vector_envio(21).PadRight(Vector_envio(21).Length + (14 - .txtmmbDescripcionEx7.TextLength), ",")

                    For i = 0 To .txtmmbDescripcionEx8.TextLength - 1
                        Vector_envio(21) = Vector_envio(21) & Asc(CharAt(.txtmmbDescripcionEx8.Text, i)) & ","
                    Next
                    Vector_envio(21) = Vector_envio(21).PadRight(Vector_envio(21).Length + (14 - .txtmmbDescripcionEx8.TextLength), ",")

                    For i = 0 To .txtmmbDescripcionEx9.TextLength - 1
                        Vector_envio(21) = Vector_envio(21) & Asc(CharAt(.txtmmbDescripcionEx9.Text, i)) & ","
                    Next
                    Vector_envio(21) = Vector_envio(21).PadRight(Vector_envio(21).Length + (14 - .txtmmbDescripcionEx9.TextLength), ",")
                    Vector_envio(21) = Vector_envio(21).Substring(0, Vector_envio(21).Length - 1)

                    'Bytes 42: Descripciones Entradas 10 a 12
                    Vector_envio(22) = "$MTUPC,03," & ID_MMB02 & "," & cod_dispositivo & ",779,42,"
                    ' Frame 22 (offset 779) holds input descriptions 10 to 12.
                    For i = 0 To .txtmmbDescripcionEx10.TextLength - 1
                        Vector_envio(22) = Vector_envio(22) & Asc(CharAt(.txtmmbDescripcionEx10.Text, i)) & ","
                    Next
                    Vector_envio(22) = Vector_envio(22).PadRight(Vector_envio(22).Length + (14 - .txtmmbDescripcionEx10.TextLength), ",")

                    For i = 0 To .txtmmbDescripcionEx11.TextLength - 1
                        Vector_envio(22) = Vector_envio(22) & Asc(CharAt(.txtmmbDescripcionEx11.Text, i)) & ","
                    Next
                    Vector_envio(22) = Vector_envio(22).PadRight(Vector_envio(22).Length + (14 - .txtmmbDescripcionEx11.TextLength), ",")

                    For i = 0 To .txtmmbDescripcionEx12.TextLength - 1
                        Vector_envio(22) = Vector_envio(22) & Asc(CharAt(.txtmmbDescripcionEx12.Text, i)) & ","
                    Next
                    Vector_envio(22) = Vector_envio(22).PadRight(Vector_envio(22).Length + (14 - .txtmmbDescripcionEx12.TextLength), ",")
                    Vector_envio(22) = Vector_envio(22).Substring(0, Vector_envio(22).Length - 1)

                    'Bytes 42: Descripciones Entradas 13 a 15
                    Vector_envio(23) = "$MTUPC,03," & ID_MMB02 & "," & cod_dispositivo & ",821,42,"
                    ' Frame 23 (offset 821) holds input descriptions 13 to 15.
                    For i = 0 To .txtmmbDescripcionEx13.TextLength - 1
                        Vector_envio(23) = Vector_envio(23) & Asc(CharAt(.txtmmbDescripcionEx13.Text, i)) & ","
                    Next
                    Vector_envio(23) = Vector_envio(23).PadRight(Vector_envio(23).Length + (14 - .txtmmbDescripcionEx13.TextLength), ",")

                    For i = 0 To .txtmmbDescripcionEx14.TextLength - 1
                        Vector_envio(23) = Vector_envio(23) & Asc(CharAt(.txtmmbDescripcionEx14.Text, i)) & ","
                    Next
                    Vector_envio(23) = Vector_envio(23).PadRight(Vector_envio(23).Length + (14 - .txtmmbDescripcionEx14.TextLength), ",")

                    For i = 0 To .txtmmbDescripcionEx15.TextLength - 1
                        Vector_envio(23) = Vector_envio(23) & Asc(CharAt(.txtmmbDescripcionEx15.Text, i)) & ","
                    Next
                    Vector_envio(23) = Vector_envio(23).PadRight(Vector_envio(23).Length + (14 - .txtmmbDescripcionEx15.TextLength), ",")
                    Vector_envio(23) = Vector_envio(23).Substring(0, Vector_envio(23).Length - 1)


                    'Bytes 42: Descripciones Entrada 16 y Salidas 1 a 2
                    Vector_envio(24) = "$MTUPC,03," & ID_MMB02 & "," & cod_dispositivo & ",863,42,"
                    ' Frame 24 (offset 863) holds input description 16 and output descriptions 1
                    ' and 2.
                    For i = 0 To .txtmmbDescripcionEx16.TextLength - 1
                        Vector_envio(24) = Vector_envio(24) & Asc(CharAt(.txtmmbDescripcionEx16.Text, i)) & ","
                    Next
                    Vector_envio(24) = Vector_envio(24).PadRight(Vector_envio(24).Length + (14 - .txtmmbDescripcionEx16.TextLength), ",")

                    For i = 0 To .txtmmbDescripcionSal1.TextLength - 1
                        Vector_envio(24) = Vector_envio(24) & Asc(CharAt(.txtmmbDescripcionSal1.Text, i)) & ","
                    Next
                    Vector_envio(24) = Vector_envio(24).PadRight(Vector_envio(24).Length + (14 - .txtmmbDescripcionSal1.TextLength), ",")

                    For i = 0 To .txtmmbDescripcionSal2.TextLength - 1
                        Vector_envio(24) = Vector_envio(24) & Asc(CharAt(.txtmmbDescripcionSal2.Text, i)) & ","
                    Next
                    Vector_envio(24) = Vector_envio(24).PadRight(Vector_envio(24).Length + (14 - .txtmmbDescripcionSal2.TextLength), ",")
                    Vector_envio(24) = Vector_envio(24).Substring(0, Vector_envio(24).Length - 1)

                    'Bytes 42: Descripciones Salidas 3 a 5
                    Vector_envio(25) = "$MTUPC,03," & ID_MMB02 & "," & cod_dispositivo & ",905,42,"
                    ' Frame 25 (offset 905) holds output descriptions 3 to 5.
                    For i = 0 To .txtmmbDescripcionSal3.TextLength - 1
                        Vector_envio(25) = Vector_envio(25) & Asc(CharAt(.txtmmbDescripcionSal3.Text, i)) & ","
                    Next
                    Vector_envio(25) = Vector_envio(25).PadRight(Vector_envio(25).Length + (14 - .txtmmbDescripcionSal3.TextLength), ",")

                    For i = 0 To .txtmmbDescripcionSal4.TextLength - 1
                        Vector_envio(25) = Vector_envio(25) & Asc(CharAt(.txtmmbDescripcionSal4.Text, i)) & ","
                    Next
                    Vector_envio(25) = Vector_envio(25).PadRight(Vector_envio(25).Length + (14 - .txtmmbDescripcionSal4.TextLength), ",")

                    For i = 0 To .txtmmbDescripcionSal5.TextLength - 1
                        Vector_envio(25) = Vector_envio(25) & Asc(CharAt(.txtmmbDescripcionSal5.Text, i)) & ","
                    Next
                    Vector_envio(25) = Vector_envio(25).PadRight(Vector_envio(25).Length + (14 - .txtmmbDescripcionSal5.TextLength), ",")
                    Vector_envio(25) = Vector_envio(25).Substring(0, Vector_envio(25).Length - 1)

                    'Bytes 42: Descripciones Salidas 6 a 8
                    Vector_envio(26) = "$MTUPC,03," & ID_MMB02 & "," & cod_dispositivo & ",947,42,"
                    ' Frame 26 (offset 947) holds output descriptions 6 to 8.
                    For i = 0 To .txtmmbDescripcionSal6.TextLength - 1
                        Vector_envio(26) = Vector_envio(26) & Asc(CharAt(.txtmmbDescripcionSal6.Text, i)) & ","
                    Next
                    Vector_envio(26) = Vector_envio(26).PadRight(Vector_envio(26).Length + (14 - .txtmmbDescripcionSal6.TextLength), ",")

                    For i = 0 To .txtmmbDescripcionSal7.TextLength - 1
                        Vector_envio(26) = Vector_envio(26) & Asc(CharAt(.txtmmbDescripcionSal7.Text, i)) & ","
                    Next
                    Vector_envio(26) = Vector_envio(26).PadRight(Vector_envio(26).Length + (14 - .txtmmbDescripcionSal7.TextLength), ",")

                    For i = 0 To .txtmmbDescripcionSal8.TextLength - 1
                        Vector_envio(26) = Vector_envio(26) & Asc(CharAt(.txtmmbDescripcionSal8.Text, i)) & ","
                    Next
                    Vector_envio(26) = Vector_envio(26).PadRight(Vector_envio(26).Length + (14 - .txtmmbDescripcionSal8.TextLength), ",")
                    Vector_envio(26) = Vector_envio(26).Substring(0, Vector_envio(26).Length - 1)


                    'Bytes 28: Descripciones Salida 9 y pot
                    Vector_envio(27) = "$MTUPC,03," & ID_MMB02 & "," & cod_dispositivo & ",989,28,"
                    ' Frame 27 (offset 989, 28 bytes) holds only two descriptions, ending at byte
                    ' 1016.
                    For i = 0 To .txtmmbDescripcionSal9.TextLength - 1
                        Vector_envio(27) = Vector_envio(27) & Asc(CharAt(.txtmmbDescripcionSal9.Text, i)) & ","
                    Next
                    Vector_envio(27) = Vector_envio(27).PadRight(Vector_envio(27).Length + (14 - .txtmmbDescripcionSal9.TextLength), ",")

                    For i = 0 To .txtmmbDescripcionSalPot.TextLength - 1
                        Vector_envio(27) = Vector_envio(27) & Asc(CharAt(.txtmmbDescripcionSalPot.Text, i)) & ","
                    Next
                    Vector_envio(27) = Vector_envio(27).PadRight(Vector_envio(27).Length + (14 - .txtmmbDescripcionSalPot.TextLength), ",")
                    Vector_envio(27) = Vector_envio(27).Substring(0, Vector_envio(27).Length - 1)

                    'envio automático NUEVO
                    '38 bytes
                    Vector_envio(28) = "$MTUPC,03," & ID_MMB02 & "," & cod_dispositivo & ",1024,38,"
                    ' Frame 28 (offset 1024, 38 bytes) holds the automatic Iridium send hour and
                    ' minute, then a factor A and a factor B of three bytes each for six analog
                    ' inputs (2 + 12 * 3 = 38).
                    Vector_envio(28) = Vector_envio(28) & frmMain.nudmmbHorasEnvioAutomIridium.Value & ","
                    Vector_envio(28) = Vector_envio(28) & frmMain.nudmmbMinutosEnvioAutomIridium.Value & ","

                    ' A factor keeps only its low 24 bits. j takes the third byte from the bottom
                    ' and the top byte is discarded, then k and l give the middle and low bytes.
                    ' For 1500 this yields "0,5,220". AuxNumeroMMSI is reused here as scratch.
                    AuxNumeroMMSI = ConvertirDecimalEntero(.txtmmbAnal1FactorA.Text, 3, 2)
                    k = AuxNumeroMMSI \ 65536
                    l = AuxNumeroMMSI Mod 65536
                    j = k Mod 256
                    k = l \ 256
                    l = l Mod 256
                    Vector_envio(28) = Vector_envio(28) & j & "," & k & "," & l & ","

                    AuxNumeroMMSI = ConvertirDecimalEntero(.txtmmbAnal1FactorB.Text, 3, 2)
                    ' A '-' in the sign combo adds 8388608, which sets the top bit of the 3-byte
                    ' value while the magnitude stays in the other 23 bits. A converted 1500 with
                    ' '-' becomes 8390108 and is sent as 128, 5, 220.
                    If .cmbmmbSignoAnal1FactorB.SelectedItem = "-" Then AuxNumeroMMSI = AuxNumeroMMSI + 8388608
                    k = AuxNumeroMMSI \ 65536
                    l = AuxNumeroMMSI Mod 65536
                    j = k Mod 256
                    k = l \ 256
                    l = l Mod 256
                    Vector_envio(28) = Vector_envio(28) & j & "," & k & "," & l & ","


                    ' Factor A of analog input 2 has no sign combo, so it is always sent without
                    ' the top bit added.
                    AuxNumeroMMSI = ConvertirDecimalEntero(.txtmmbAnal2FactorA.Text, 3, 2)
                    k = AuxNumeroMMSI \ 65536
                    l = AuxNumeroMMSI Mod 65536
                    j = k Mod 256
                    k = l \ 256
                    l = l Mod 256
                    Vector_envio(28) = Vector_envio(28) & j & "," & k & "," & l & ","

                    ' Factor B of analog input 2, with the same sign handling.
                    AuxNumeroMMSI = ConvertirDecimalEntero(.txtmmbAnal2FactorB.Text, 3, 2)
                    If .cmbmmbSignoAnal2FactorB.SelectedItem = "-" Then AuxNumeroMMSI = AuxNumeroMMSI + 8388608
                    k = AuxNumeroMMSI \ 65536
                    l = AuxNumeroMMSI Mod 65536
                    j = k Mod 256
                    k = l \ 256
                    l = l Mod 256
                    Vector_envio(28) = Vector_envio(28) & j & "," & k & "," & l & ","


                    ' Factors for analog input 3.
                    AuxNumeroMMSI = ConvertirDecimalEntero(.txtmmbAnal3FactorA.Text, 3, 2)
                    k = AuxNumeroMMSI \ 65536
                    l = AuxNumeroMMSI Mod 65536
                    j = k Mod 256
                    k = l \ 256
                    l = l Mod 256
                    Vector_envio(28) = Vector_envio(28) & j & "," & k & "," & l & ","

                    AuxNumeroMMSI = ConvertirDecimalEntero(.txtmmbAnal3FactorB.Text, 3, 2)
                    If .cmbmmbSignoAnal3FactorB.SelectedItem = "-" Then AuxNumeroMMSI = AuxNumeroMMSI + 8388608
                    k = AuxNumeroMMSI \ 65536
                    l = AuxNumeroMMSI Mod 65536
                    j = k Mod 256
                    k = l \ 256
                    l = l Mod 256
                    Vector_envio(28) = Vector_envio(28) & j & "," & k & "," & l & ","

                    ' Factors for analog input 4.
                    AuxNumeroMMSI = ConvertirDecimalEntero(.txtmmbAnal4FactorA.Text, 3, 2)
                    k = AuxNumeroMMSI \ 65536
                    l = AuxNumeroMMSI Mod 65536
                    j = k Mod 256
                    k = l \ 256
                    l = l Mod 256
                    Vector_envio(28) = Vector_envio(28) & j & "," & k & "," & l & ","

                    AuxNumeroMMSI = ConvertirDecimalEntero(.txtmmbAnal4FactorB.Text, 3, 2)
                    If .cmbmmbSignoAnal4FactorB.SelectedItem = "-" Then AuxNumeroMMSI = AuxNumeroMMSI + 8388608
                    k = AuxNumeroMMSI \ 65536
                    l = AuxNumeroMMSI Mod 65536
                    j = k Mod 256
                    k = l \ 256
                    l = l Mod 256
                    Vector_envio(28) = Vector_envio(28) & j & "," & k & "," & l & ","

                    ' Factors for analog input 5.
                    AuxNumeroMMSI = ConvertirDecimalEntero(.txtmmbAnal5FactorA.Text, 3, 2)
                    k = AuxNumeroMMSI \ 65536
                    l = AuxNumeroMMSI Mod 65536
                    j = k Mod 256
                    k = l \ 256
                    l = l Mod 256
                    Vector_envio(28) = Vector_envio(28) & j & "," & k & "," & l & ","

                    AuxNumeroMMSI = ConvertirDecimalEntero(.txtmmbAnal5FactorB.Text, 3, 2)
                    If .cmbmmbSignoAnal5FactorB.SelectedItem = "-" Then AuxNumeroMMSI = AuxNumeroMMSI + 8388608
                    k = AuxNumeroMMSI \ 65536
                    l = AuxNumeroMMSI Mod 65536
                    j = k Mod 256
                    k = l \ 256
                    l = l Mod 256
                    Vector_envio(28) = Vector_envio(28) & j & "," & k & "," & l & ","


                    ' Factors for analog input 6. The last factor ends frame 28.
                    AuxNumeroMMSI = ConvertirDecimalEntero(.txtmmbAnal6FactorA.Text, 3, 2)
                    k = AuxNumeroMMSI \ 65536
                    l = AuxNumeroMMSI Mod 65536
                    j = k Mod 256
                    k = l \ 256
                    l = l Mod 256
                    Vector_envio(28) = Vector_envio(28) & j & "," & k & "," & l & ","

                    AuxNumeroMMSI = ConvertirDecimalEntero(.txtmmbAnal6FactorB.Text, 3, 2)
                    If .cmbmmbSignoAnal6FactorB.SelectedItem = "-" Then AuxNumeroMMSI = AuxNumeroMMSI + 8388608
                    k = AuxNumeroMMSI \ 65536
                    l = AuxNumeroMMSI Mod 65536
                    j = k Mod 256
                    k = l \ 256
                    l = l Mod 256
                    Vector_envio(28) = Vector_envio(28) & j & "," & k & "," & l

                    'APotenciaFactorA y B 27 bytes

                    Vector_envio(29) = "$MTUPC,03," & ID_MMB02 & "," & cod_dispositivo & ",1062,27,"

                    ' Frame 29 (offset 1062, 27 bytes) holds the power factors A and B, six unit
                    ' indexes, the port, the rate, the power unit, the radio power, ten BalizaHija
                    ' values and the response delay (6 + 6 + 4 + 10 + 1).
                    AuxNumeroMMSI = ConvertirDecimalEntero(.txtmmbAPotFactorA.Text, 3, 2)
                    k = AuxNumeroMMSI \ 65536
                    l = AuxNumeroMMSI Mod 65536
                    j = k Mod 256
                    k = l \ 256
                    l = l Mod 256
                    Vector_envio(29) = Vector_envio(29) & j & "," & k & "," & l & ","

                    AuxNumeroMMSI = ConvertirDecimalEntero(.txtmmbAPotFactorB.Text, 3, 2)
                    If .cmbmmbSignoAPotFactorB.SelectedItem = "-" Then AuxNumeroMMSI = AuxNumeroMMSI + 8388608
                    k = AuxNumeroMMSI \ 65536
                    l = AuxNumeroMMSI Mod 65536
                    j = k Mod 256
                    k = l \ 256
                    l = l Mod 256
                    Vector_envio(29) = Vector_envio(29) & j & "," & k & "," & l & ","

                    ' Units for analog inputs 1 to 6 are sent as combo indexes, in input order.
                    Vector_envio(29) = Vector_envio(29) & frmMain.cmbmmbUnidadAnal1.SelectedIndex & ","
                    Vector_envio(29) = Vector_envio(29) & frmMain.cmbmmbUnidadAnal2.SelectedIndex & ","
                    Vector_envio(29) = Vector_envio(29) & frmMain.cmbmmbUnidadAnal3.SelectedIndex & ","
                    Vector_envio(29) = Vector_envio(29) & frmMain.cmbmmbUnidadAnal4.SelectedIndex & ","
                    Vector_envio(29) = Vector_envio(29) & frmMain.cmbmmbUnidadAnal5.SelectedIndex & ","
                    Vector_envio(29) = Vector_envio(29) & frmMain.cmbmmbUnidadAnal6.SelectedIndex & ","


                    Vector_envio(29) = Vector_envio(29) & frmMain.cmbmmbPuertoAimar.SelectedIndex & ","
                    Vector_envio(29) = Vector_envio(29) & frmMain.nudmmbFrecuenciaTramaMMB02.Value & ","

                    ' The power unit is sent as its index plus 2, and the RadioCraft power as its
                    ' index plus 1, so the first item of each combo sends 2 and 1. Because + binds
                    ' before &, the sum is what gets joined.
                    Vector_envio(29) = Vector_envio(29) & frmMain.cmbmmbUnidadAnalogicaPotencia.SelectedIndex + 2 & ","
                    Vector_envio(29) = Vector_envio(29) & frmMain.cmbmmbPotenciaRadioCraft.SelectedIndex + 1 & ","

                    ' The ten BalizaHija values are single bytes, in order 1 to 10.
                    Vector_envio(29) = Vector_envio(29) & frmMain.nudmmbBalizaHija1.Value & ","
                    Vector_envio(29) = Vector_envio(29) & frmMain.nudmmbBalizaHija2.Value & ","
                    Vector_envio(29) = Vector_envio(29) & frmMain.nudmmbBalizaHija3.Value & ","
                    Vector_envio(29) = Vector_envio(29) & frmMain.nudmmbBalizaHija4.Value & ","
                    Vector_envio(29) = Vector_envio(29) & frmMain.nudmmbBalizaHija5.Value & ","
                    Vector_envio(29) = Vector_envio(29) & frmMain.nudmmbBalizaHija6.Value & ","
                    Vector_envio(29) = Vector_envio(29) & frmMain.nudmmbBalizaHija7.Value & ","
                    Vector_envio(29) = Vector_envio(29) & frmMain.nudmmbBalizaHija8.Value & ","
                    Vector_envio(29) = Vector_envio(29) & frmMain.nudmmbBalizaHija9.Value & ","
                    Vector_envio(29) = Vector_envio(29) & frmMain.nudmmbBalizaHija10.Value & ","

                    ' The last byte of frame 29 is converted with arguments 2 and 1 and joined
                    ' without a high/low split or a trailing comma.
                    Vector_envio(29) = Vector_envio(29) & ConvertirDecimalEntero(frmMain.txtmmbRetardoRespuestaRadiomodem.Text, 2, 1)

                    'Configuracion AIS: 31 bytes
                    Vector_envio(30) = "$MTUPC,03," & ID_MMB02 & "," & cod_dispositivo & ",1100,31,"
                    Dim objControl As Object
                    objControl = Nothing

                    ' Frame 30 (offset 1100, 31 bytes) holds one value per combo named
                    ' cmbAisMsg8_1 to cmbAisMsg8_31. The combos are found by name anywhere in the
                    ' form's control tree, because Find is called with searchAllChildren True.
                    For i = 1 To 31
                        ' Find returns an array, and taking element 0 of an empty array throws.
                        ' That ends the build in the Catch below, so all 31 named combos must
                        ' exist.
                        objControl = .Controls.Find("cmbAisMsg8_" & CStr(i), True)(0)
                        If Not objControl Is Nothing Then
                            ' SelectedIndex is read through late binding on an Object variable.
                            Vector_envio(30) = Vector_envio(30) & objControl.selectedindex & ","
                        End If
                    Next

                    ' Removes the comma left after the 31st value.
                    Vector_envio(30) = Vector_envio(30).Substring(0, Vector_envio(30).Length - 1)

                    'MINIMAS: 16 bytes
                    Vector_envio(31) = "$MTUPC,03," & ID_MMB02 & "," & cod_dispositivo & ",1131,16,"

                    'MINIMAS Analogicas. CAMBIOS DE RESOLUCION


                    Opcion_recibe = ConvertirDecimalEntero(.txtmmbMinimaAnal1.Text, 2, 2)
                    ' Frame 31 (offset 1131, 16 bytes) holds seven 2-byte minimum levels (six
                    ' analog inputs and AP) plus two single LAN bytes.
                    str_alto = Opcion_recibe \ 256
                    str_bajo = Opcion_recibe Mod 256
                    Vector_envio(31) = Vector_envio(31) & str_alto & "," & str_bajo & ","

                    Opcion_recibe = ConvertirDecimalEntero(.txtmmbMinimaAnal2.Text, 2, 2)
                    str_alto = Opcion_recibe \ 256
                    str_bajo = Opcion_recibe Mod 256
                    Vector_envio(31) = Vector_envio(31) & str_alto & "," & str_bajo & ","


                    Opcion_recibe = ConvertirDecimalEntero(.txtmmbMinimaAnal3.Text, 2, 2)
                    str_alto = Opcion_recibe \ 256
                    str_bajo = Opcion_recibe Mod 256
                    Vector_envio(31) = Vector_envio(31) & str_alto & "," & str_bajo & ","

                    Opcion_recibe = ConvertirDecimalEntero(.txtmmbMinimaAnal4.Text, 2, 2)
                    str_alto = Opcion_recibe \ 256
                    str_bajo = Opcion_recibe Mod 256
                    Vector_envio(31) = Vector_envio(31) & str_alto & "," & str_bajo & ","

                    Opcion_recibe = ConvertirDecimalEntero(.txtmmbMinimaAnal5.Text, 2, 2)
                    str_alto = Opcion_recibe \ 256
                    str_bajo = Opcion_recibe Mod 256
                    Vector_envio(31) = Vector_envio(31) & str_alto & "," & str_bajo & ","

                    Opcion_recibe = ConvertirDecimalEntero(.txtmmbMinimaAnal6.Text, 2, 2)
                    str_alto = Opcion_recibe \ 256
                    str_bajo = Opcion_recibe Mod 256
                    Vector_envio(31) = Vector_envio(31) & str_alto & "," & str_bajo & ","

                    Opcion_recibe = ConvertirDecimalEntero(.txtmmbMinimaAnalAP.Text, 2, 2)
                    str_alto = Opcion_recibe \ 256
                    str_bajo = Opcion_recibe Mod 256
                    Vector_envio(31) = Vector_envio(31) & str_alto & "," & str_bajo & ","


                    'LAN: 2 bytes
                    'Perdida conectividad configuración por defecto
                    Vector_envio(31) = Vector_envio(31) & Convert.ToInt32(.nudmmbLanFrecuenciaMensajes.Value) & ","
                    ' The last LAN value ends the final frame without a comma.
                    Vector_envio(31) = Vector_envio(31) & Convert.ToInt32(.nudmmbMaxsinNoticias.Value)

                Else

                    ' The same block as frame 28 above, stored in index 17 when descriptions are
                    ' left out. Both branches must be changed together to keep the device layout
                    ' the same.
                    Vector_envio(17) = "$MTUPC,03," & ID_MMB02 & "," & cod_dispositivo & ",1024,38,"
                    Vector_envio(17) = Vector_envio(17) & frmMain.nudmmbHorasEnvioAutomIridium.Value & ","
                    Vector_envio(17) = Vector_envio(17) & frmMain.nudmmbMinutosEnvioAutomIridium.Value & ","

                    ' Factor bytes are split exactly as in the descriptions branch.
                    AuxNumeroMMSI = ConvertirDecimalEntero(.txtmmbAnal1FactorA.Text, 3, 2)
                    k = AuxNumeroMMSI \ 65536
                    l = AuxNumeroMMSI Mod 65536
                    j = k Mod 256
                    k = l \ 256
                    l = l Mod 256
                    Vector_envio(17) = Vector_envio(17) & j & "," & k & "," & l & ","

                    AuxNumeroMMSI = ConvertirDecimalEntero(.txtmmbAnal1FactorB.Text, 3, 2)
                    ' The same sign handling as frame 28: '-' adds 8388608.
                    If .cmbmmbSignoAnal1FactorB.SelectedItem = "-" Then AuxNumeroMMSI = AuxNumeroMMSI + 8388608
                    k = AuxNumeroMMSI \ 65536
                    l = AuxNumeroMMSI Mod 65536
                    j = k Mod 256
                    k = l \ 256
                    l = l Mod 256
                    Vector_envio(17) = Vector_envio(17) & j & "," & k & "," & l & ","

                    AuxNumeroMMSI = ConvertirDecimalEntero(.txtmmbAnal2FactorA.Text, 3, 2)
                    k = AuxNumeroMMSI \ 65536
                    l = AuxNumeroMMSI Mod 65536
                    j = k Mod 256
                    k = l \ 256
                    l = l Mod 256
                    Vector_envio(17) = Vector_envio(17) & j & "," & k & "," & l & ","
                    ' Factor B for analog input 2.
                    AuxNumeroMMSI = ConvertirDecimalEntero(.txtmmbAnal2FactorB.Text, 3, 2)
                    If .cmbmmbSignoAnal2FactorB.SelectedItem = "-" Then AuxNumeroMMSI = AuxNumeroMMSI + 8388608
                    k = AuxNumeroMMSI \ 65536
                    l = AuxNumeroMMSI Mod 65536
                    j = k Mod 256
                    k = l \ 256
                    l = l Mod 256
                    Vector_envio(17) = Vector_envio(17) & j & "," & k & "," & l & ","

                    AuxNumeroMMSI = ConvertirDecimalEntero(.txtmmbAnal3FactorA.Text, 3, 2)
                    k = AuxNumeroMMSI \ 65536
                    l = AuxNumeroMMSI Mod 65536
                    j = k Mod 256
                    k = l \ 256
                    l = l Mod 256
                    Vector_envio(17) = Vector_envio(17) & j & "," & k & "," & l & ","
                    ' Factor B for analog input 3.
                    AuxNumeroMMSI = ConvertirDecimalEntero(.txtmmbAnal3FactorB.Text, 3, 2)
                    If .cmbmmbSignoAnal3FactorB.SelectedItem = "-" Then AuxNumeroMMSI = AuxNumeroMMSI + 8388608
                    k = AuxNumeroMMSI \ 65536
                    l = AuxNumeroMMSI Mod 65536
                    j = k Mod 256
                    k = l \ 256
                    l = l Mod 256
                    Vector_envio(17) = Vector_envio(17) & j & "," & k & "," & l & ","

                    AuxNumeroMMSI = ConvertirDecimalEntero(.txtmmbAnal4FactorA.Text, 3, 2)
                    k = AuxNumeroMMSI \ 65536
                    l = AuxNumeroMMSI Mod 65536
                    j = k Mod 256
                    k = l \ 256
                    l = l Mod 256
                    Vector_envio(17) = Vector_envio(17) & j & "," & k & "," & l & ","
                    ' Factor B for analog input 4.
                    AuxNumeroMMSI = ConvertirDecimalEntero(.txtmmbAnal4FactorB.Text, 3, 2)
                    If .cmbmmbSignoAnal4FactorB.SelectedItem = "-" Then AuxNumeroMMSI = AuxNumeroMMSI + 8388608
                    k = AuxNumeroMMSI \ 65536
                    l = AuxNumeroMMSI Mod 65536
                    j = k Mod 256
                    k = l \ 256
                    l = l Mod 256
                    Vector_envio(17) = Vector_envio(17) & j & "," & k & "," & l & ","

                    AuxNumeroMMSI = ConvertirDecimalEntero(.txtmmbAnal5FactorA.Text, 3, 2)
                    k = AuxNumeroMMSI \ 65536
                    l = AuxNumeroMMSI Mod 65536
                    j = k Mod 256
                    k = l \ 256
                    l = l Mod 256
                    Vector_envio(17) = Vector_envio(17) & j & "," & k & "," & l & ","
                    ' Factor B for analog input 5.
                    AuxNumeroMMSI = ConvertirDecimalEntero(.txtmmbAnal5FactorB.Text, 3, 2)
                    If .cmbmmbSignoAnal5FactorB.SelectedItem = "-" Then AuxNumeroMMSI = AuxNumeroMMSI + 8388608
                    k = AuxNumeroMMSI \ 65536
                    l = AuxNumeroMMSI Mod 65536
                    j = k Mod 256
                    k = l \ 256
                    l = l Mod 256
                    Vector_envio(17) = Vector_envio(17) & j & "," & k & "," & l & ","


                    AuxNumeroMMSI = ConvertirDecimalEntero(.txtmmbAnal6FactorA.Text, 3, 2)
                    k = AuxNumeroMMSI \ 65536
                    l = AuxNumeroMMSI Mod 65536
                    j = k Mod 256
                    k = l \ 256
                    l = l Mod 256
                    Vector_envio(17) = Vector_envio(17) & j & "," & k & "," & l & ","
                    ' Factor B for analog input 6, ending the frame without a comma.
                    AuxNumeroMMSI = ConvertirDecimalEntero(.txtmmbAnal6FactorB.Text, 3, 2)
                    If .cmbmmbSignoAnal6FactorB.SelectedItem = "-" Then AuxNumeroMMSI = AuxNumeroMMSI + 8388608
                    k = AuxNumeroMMSI \ 65536
                    l = AuxNumeroMMSI Mod 65536
                    j = k Mod 256
                    k = l \ 256
                    l = l Mod 256
                    Vector_envio(17) = Vector_envio(17) & j & "," & k & "," & l

                    'APotenciaFactorA y B 27 bytes

                    Vector_envio(18) = "$MTUPC,03," & ID_MMB02 & "," & cod_dispositivo & ",1062,27,"

                    ' The same block as frame 29, stored in index 18 on this path.
                    AuxNumeroMMSI = ConvertirDecimalEntero(.txtmmbAPotFactorA.Text, 3, 2)
                    k = AuxNumeroMMSI \ 65536
                    l = AuxNumeroMMSI Mod 65536
                    j = k Mod 256
                    k = l \ 256
                    l = l Mod 256
                    Vector_envio(18) = Vector_envio(18) & j & "," & k & "," & l & ","

                    AuxNumeroMMSI = ConvertirDecimalEntero(.txtmmbAPotFactorB.Text, 3, 2)
                    If .cmbmmbSignoAPotFactorB.SelectedItem = "-" Then AuxNumeroMMSI = AuxNumeroMMSI + 8388608
                    k = AuxNumeroMMSI \ 65536
                    l = AuxNumeroMMSI Mod 65536
                    j = k Mod 256
                    k = l \ 256
                    l = l Mod 256
                    Vector_envio(18) = Vector_envio(18) & j & "," & k & "," & l & ","


                    Vector_envio(18) = Vector_envio(18) & frmMain.cmbmmbUnidadAnal1.SelectedIndex & ","
                    Vector_envio(18) = Vector_envio(18) & frmMain.cmbmmbUnidadAnal2.SelectedIndex & ","
                    Vector_envio(18) = Vector_envio(18) & frmMain.cmbmmbUnidadAnal3.SelectedIndex & ","
                    Vector_envio(18) = Vector_envio(18) & frmMain.cmbmmbUnidadAnal4.SelectedIndex & ","
                    Vector_envio(18) = Vector_envio(18) & frmMain.cmbmmbUnidadAnal5.SelectedIndex & ","
                    Vector_envio(18) = Vector_envio(18) & frmMain.cmbmmbUnidadAnal6.SelectedIndex & ","


                    Vector_envio(18) = Vector_envio(18) & frmMain.cmbmmbPuertoAimar.SelectedIndex & ","
                    Vector_envio(18) = Vector_envio(18) & frmMain.nudmmbFrecuenciaTramaMMB02.Value & ","

                    ' The same index offsets of 2 and 1 as in the descriptions branch.
                    Vector_envio(18) = Vector_envio(18) & frmMain.cmbmmbUnidadAnalogicaPotencia.SelectedIndex + 2 & ","
                    Vector_envio(18) = Vector_envio(18) & frmMain.cmbmmbPotenciaRadioCraft.SelectedIndex + 1 & ","

                    Vector_envio(18) = Vector_envio(18) & frmMain.nudmmbBalizaHija1.Value & ","
                    Vector_envio(18) = Vector_envio(18) & frmMain.nudmmbBalizaHija2.Value & ","
                    Vector_envio(18) = Vector_envio(18) & frmMain.nudmmbBalizaHija3.Value & ","
                    Vector_envio(18) = Vector_envio(18) & frmMain.nudmmbBalizaHija4.Value & ","
                    Vector_envio(18) = Vector_envio(18) & frmMain.nudmmbBalizaHija5.Value & ","
                    Vector_envio(18) = Vector_envio(18) & frmMain.nudmmbBalizaHija6.Value & ","
                    Vector_envio(18) = Vector_envio(18) & frmMain.nudmmbBalizaHija7.Value & ","
                    Vector_envio(18) = Vector_envio(18) & frmMain.nudmmbBalizaHija8.Value & ","
                    Vector_envio(18) = Vector_envio(18) & frmMain.nudmmbBalizaHija9.Value & ","
                    Vector_envio(18) = Vector_envio(18) & frmMain.nudmmbBalizaHija10.Value & ","


                    ' The response delay ends this frame, as it does in index 29.
                    Vector_envio(18) = Vector_envio(18) & ConvertirDecimalEntero(frmMain.txtmmbRetardoRespuestaRadiomodem.Text, 2, 1)
                    'Configuracion AIS: 31 bytes
                    Vector_envio(19) = "$MTUPC,03," & ID_MMB02 & "," & cod_dispositivo & ",1100,31,"
                    ' The AIS block for this path, stored in index 19.
                    Dim objControl As Object
                    objControl = Nothing

                    ' The same lookup of the 31 named combos, with the same need for every one to
                    ' exist.
                    For i = 1 To 31
                        objControl = .Controls.Find("cmbAisMsg8_" & CStr(i), True)(0)
                        If Not objControl Is Nothing Then
                            Vector_envio(19) = Vector_envio(19) & objControl.selectedindex & ","
                        End If
                    Next

                    ' Removes the comma after the 31st AIS value.
                    Vector_envio(19) = Vector_envio(19).Substring(0, Vector_envio(19).Length - 1)

                    'MINIMAS: 16 bytes
                    Vector_envio(20) = "$MTUPC,03," & ID_MMB02 & "," & cod_dispositivo & ",1131,16,"

                    'MINIMAS Analogicas. CAMBIOS DE RESOLUCION

                    Opcion_recibe = ConvertirDecimalEntero(.txtmmbMinimaAnal1.Text, 2, 2)
                    ' The minimum levels block, stored in index 20, the last index of the original
                    ' array size.
                    str_alto = Opcion_recibe \ 256
                    str_bajo = Opcion_recibe Mod 256
                    Vector_envio(20) = Vector_envio(20) & str_alto & "," & str_bajo & ","

                    Opcion_recibe = ConvertirDecimalEntero(.txtmmbMinimaAnal2.Text, 2, 2)
                    str_alto = Opcion_recibe \ 256
                    str_bajo = Opcion_recibe Mod 256
                    Vector_envio(20) = Vector_envio(20) & str_alto & "," & str_bajo & ","


                    Opcion_recibe = ConvertirDecimalEntero(.txtmmbMinimaAnal3.Text, 2, 2)
                    str_alto = Opcion_recibe \ 256
                    str_bajo = Opcion_recibe Mod 256
                    Vector_envio(20) = Vector_envio(20) & str_alto & "," & str_bajo & ","

                    Opcion_recibe = ConvertirDecimalEntero(.txtmmbMinimaAnal4.Text, 2, 2)
                    str_alto = Opcion_recibe \ 256
                    str_bajo = Opcion_recibe Mod 256
                    Vector_envio(20) = Vector_envio(20) & str_alto & "," & str_bajo & ","

                    Opcion_recibe = ConvertirDecimalEntero(.txtmmbMinimaAnal5.Text, 2, 2)
                    str_alto = Opcion_recibe \ 256
                    str_bajo = Opcion_recibe Mod 256
                    Vector_envio(20) = Vector_envio(20) & str_alto & "," & str_bajo & ","

                    Opcion_recibe = ConvertirDecimalEntero(.txtmmbMinimaAnal6.Text, 2, 2)
                    str_alto = Opcion_recibe \ 256
                    str_bajo = Opcion_recibe Mod 256
                    Vector_envio(20) = Vector_envio(20) & str_alto & "," & str_bajo & ","

                    Opcion_recibe = ConvertirDecimalEntero(.txtmmbMinimaAnalAP.Text, 2, 2)
                    str_alto = Opcion_recibe \ 256
                    str_bajo = Opcion_recibe Mod 256
                    Vector_envio(20) = Vector_envio(20) & str_alto & "," & str_bajo & ","


                    'LAN: 2 bytes
                    'Perdida conectividad configuración por defecto
                    Vector_envio(20) = Vector_envio(20) & Convert.ToInt32(.nudmmbLanFrecuenciaMensajes.Value) & ","
                    ' This value ends the final frame of the shorter set.
                    Vector_envio(20) = Vector_envio(20) & Convert.ToInt32(.nudmmbMaxsinNoticias.Value)


                End If


                'Resetea la respuesta
                TramaMMB02_RespuestaEscrituraParametro = ""

                'Se envia el vector y monitorizamos si nos responden con los bytes recibidos con la misma opcion
                MMB02_Enviar_VectorTramasYProcesarRespuesta(Vector_envio, "03")

            End With

            Exit Sub

        Catch ex As Exception
            ' Any exception while reading the controls or building the frames lands here. Examples
            ' are a missing cmbAisMsg8 combo or a NumericUpDown value outside the Int32 range in
            ' Convert.ToInt32. The send call is at the end of the Try, so in that case no frame is
            ' handed over.
            MsgBox("2047 Error:" & Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub

End Module
