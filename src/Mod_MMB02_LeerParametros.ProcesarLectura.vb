Partial Module Mod_MMB02_LeerParametros
    ''' <summary>
    ''' Fills the main form from one parameter-read reply. The reply is split on commas. tokens(4)
    ''' selects the block, and tokens(5) must equal that block's fixed size; otherwise nothing in
    ''' the block is touched. A block reads only tokens 6 to 5 + tokens(5). For example, the
    ''' &amp;H2A description blocks read 42 tokens, 6 to 47, and block 0 with size &amp;H23 reads
    ''' tokens 6 to 40. Tokens 0 to 3 are not read here.
    ''' </summary>
    Public Sub MMB02_ProcesarConfirmacionLectura(ByVal tramaIn As String)
        ' Field texts from the reply. Every value below is read from a fixed index in this array,
        ' so these positions are the whole reply format this method understands.
        Dim tokens() As String
        Dim codigoTrama As Integer
        ' Character count for the ID, the Ethernet password and the first set's control-centre
        ' numbers.
        Dim tamañoEspecificacion As Integer
        ' Holds either the flag string from IntegerToBinaryString or text being built from
        ' character codes. Each block resets or overwrites it before use.
        Dim binario As String
        ' Character count for the first APN, the first GPRS user, key and address, and the second
        ' APN.
        Dim contCarac As Integer
        ' Token index for the text loops.
        Dim contador As Integer
        ' The code under test by the printable filter in the first APN, user, key and address
        ' blocks.
        Dim carac As Long
        ' Character count for the second GPRS user, key and address and for the second set's
        ' control-centre numbers.
        Dim marca As Integer
        ' Assembled multi-byte value. It is Long because a four-byte value such as the PUK or MMSI
        ' can reach 255, 255, 255, 255 = 4294967295, which is beyond Integer.
        Dim resultadoNumerico As Long
        ' Decimal text of resultadoNumerico while it is padded and given a point.
        Dim resultadoNumericoString As String
        ' High part of a multi-byte value: a single byte, or the upper 16 bits for four-byte
        ' values.
        Dim numero1 As Long
        ' Low part of a multi-byte value: a single byte, or the lower 16 bits for four-byte
        ' values.
        Dim numero2 As Long
        ' The flag characters at positions 4 and 5, joined in that order for the input-option
        ' tests.
        Dim extraDisp As String

        ' String.Split keeps empty fields, so a doubled comma still takes up a position and yields
        ' an empty token that fails CInt. Token 0 is the first field of the reply.
        tokens = tramaIn.Split(","c)
        ' This is read before On Error Resume Next is active. A reply with fewer than five fields,
        ' or a non-numeric fifth field, throws to the caller instead of being skipped.
        codigoTrama = CInt(tokens(4))
        contCarac = 0
        binario = ""
        ' From here on, a statement that throws is skipped and the next one runs. A missing or
        ' non-numeric token leaves that one control with its previous content, and so does a value
        ' the control rejects: a NumericUpDown value outside Minimum and Maximum, or a
        ' SelectedIndex past the item count. The rest of the block still fills.
        On Error Resume Next
        ' Each block code plus its size check gives the next block code: 0 + &H23 = 35, 35 + &H17
        ' = &H3A, &H3A + &H21 = &H5B, and so on through &H3F9 + &H2D = &H426. &H44C and &H46B
        ' stand outside this chain.
        Select Case codigoTrama
            ' Each Case handles one block. There is no Case Else, so a code that matches no Case
            ' leaves the form untouched.
            Case 0
                ' Any other size skips the whole block, a larger one included, so a reply is never
                ' read at the wrong offsets.
                If (CInt(tokens(5)) = &H23) Then
                    ' Each position of the flag string, from 7 down to 0, drives one device
                    ' checkbox. Any character other than "0" counts as enabled.
                    binario = Mod_Funciones.IntegerToBinaryString(CInt(tokens(6)))

                    ' Each of the eight device flags sets its checkbox both ways, so after a good
                    ' read every checkbox reflects this reply alone.
                    If (Mod_Funciones.CharAt(binario, 7) = "0") Then
                        frmMain.chkmmbDispositivosRadio.CheckState = CheckState.Unchecked
                    Else 'Activado
                        frmMain.chkmmbDispositivosRadio.CheckState = CheckState.Checked
                    End If

                    ' Position 6 drives the first GSM device, and each lower position drives the
                    ' next checkbox down.
                    If (Mod_Funciones.CharAt(binario, 6) = "0") Then
                        frmMain.chkmmbDispositivosGSM1.CheckState = CheckState.Unchecked
                    Else 'Activado
                        frmMain.chkmmbDispositivosGSM1.CheckState = CheckState.Checked
                    End If

                    If (Mod_Funciones.CharAt(binario, 5) = "0") Then
                        frmMain.chkmmbDispositivosAIS.CheckState = CheckState.Unchecked
                    Else 'Activado
                        frmMain.chkmmbDispositivosAIS.CheckState = CheckState.Checked
                    End If

                    If (Mod_Funciones.CharAt(binario, 4) = "0") Then
                        frmMain.chkmmbDispositivosGPS.CheckState = CheckState.Unchecked
                    Else 'Activado
                        frmMain.chkmmbDispositivosGPS.CheckState = CheckState.Checked
                    End If

                    If (Mod_Funciones.CharAt(binario, 3) = "0") Then
                        frmMain.chkmmbDispositivosDGPS.CheckState = CheckState.Unchecked
                    Else 'Activado
                        frmMain.chkmmbDispositivosDGPS.CheckState = CheckState.Checked
                    End If

                    If (Mod_Funciones.CharAt(binario, 2) = "0") Then
                        frmMain.chkmmbDispositivosMETEO.CheckState = CheckState.Unchecked
                    Else 'Activado
                        frmMain.chkmmbDispositivosMETEO.CheckState = CheckState.Checked
                    End If

                    If (Mod_Funciones.CharAt(binario, 1) = "0") Then
                        frmMain.chkmmbDispositivosGSM2.CheckState = CheckState.Unchecked
                    Else 'Activado
                        frmMain.chkmmbDispositivosGSM2.CheckState = CheckState.Checked
                    End If

                    ' With all eight characters "0", every device checkbox is cleared.
                    If (Mod_Funciones.CharAt(binario, 0) = "0") Then
                        frmMain.chkmmbDispositivosLAN.CheckState = CheckState.Unchecked
                    Else 'Activado
                        frmMain.chkmmbDispositivosLAN.CheckState = CheckState.Checked
                    End If

                    ' The flag string is cleared so the same variable can collect the ID
                    ' characters.
                    binario = ""
                    ' A count of 0 or below runs the loop zero times and empties the ID box. A
                    ' count above 14 runs on into token 22 and beyond: a count of 16 also appends
                    ' the characters for tokens 22 and 23.
                    tamañoEspecificacion = CInt(tokens(7))

                    ' The ID has 14 fixed slots, tokens 8 to 21. Token 7 says how many are used.
                    ' The fields below always start at token 22, whatever that count is.
                    For contador = 8 To 8 + tamañoEspecificacion - 1 Step 1
                        ' A token that CInt or Chr rejects skips only this append, so the ID loses
                        ' that character and the loop carries on.
                        binario = binario + Chr(CInt(tokens(contador)))

                    Next contador
                    ' The box is replaced even when the loop ran zero times.
                    frmMain.txtmmbIDFaro.Text = binario

                    ' Tokens 22 to 29 are single bytes, passed in order to two NumericUpDown
                    ' values, four combo indexes and two more NumericUpDown values.
                    frmMain.nudmmbNumDispositivoRed.Value = CInt(tokens(22))
                    frmMain.nudmmbIdentificadorRed.Value = CInt(tokens(23))
                    ' Combo indexes are the raw byte, so 0 selects the first item.
                    frmMain.cmbmmbPotenciaRadio.SelectedIndex = CInt(tokens(24))
                    frmMain.cmbmmbModoAsociacion.SelectedIndex = CInt(tokens(25))
                    frmMain.cmbmmbCriterioAsociacion.SelectedIndex = CInt(tokens(26))
                    frmMain.cmbmmbModoBajoConsumo.SelectedIndex = CInt(tokens(27))
                    frmMain.nudmmbLongitudSuperframe.Value = CInt(tokens(28))
                    frmMain.nudmmbResetRadio.Value = CInt(tokens(29))

                    ' Tokens 30 and 31 form the network password value.
                    numero1 = CInt(tokens(30))
                    numero2 = CInt(tokens(31))
                    ' Two-byte values arrive high byte first. Bytes 3 and 232 give 3 * 256 + 232 =
                    ' 1000. The same order is used for every two-byte value in this method.
                    resultadoNumerico = numero1 * 256 + numero2
                    ' NumericUpDown.Value is Decimal, and the Long converts to it implicitly.
                    ' 65535 is the largest value two bytes can give.
                    frmMain.nudmmbPassRedRadio.Value = resultadoNumerico

                    ' Tokens 32 and 33 feed nudmmbMinSinNoticiasCoord.
                    numero1 = CInt(tokens(32))
                    numero2 = CInt(tokens(33))
                    resultadoNumerico = numero1 * 256 + numero2
                    frmMain.nudmmbMinSinNoticiasCoord.Value = resultadoNumerico

                    ' Tokens 34 and 35 form PIN 1.
                    numero1 = CInt(tokens(34))
                    numero2 = CInt(tokens(35))
                    resultadoNumerico = numero1 * 256 + numero2
                    ' A PIN of 9999 or more is not shown, and the field keeps its previous value.
                    ' Bytes 255, 255 give 65535 and are skipped this way.
                    If (resultadoNumerico < 9999) Then
                        ' 9998 is the largest PIN that reaches the control. 9999 itself is skipped
                        ' because the test is strictly less than.
                        frmMain.nudmmbPIN1.Value = resultadoNumerico
                    End If

                    ' Four bytes, high byte first, form a 32-bit number. numero1 is Long, so
                    ' numero1 * 65536 cannot overflow. Bytes 5, 245, 224, 255 give 1525 * 65536 +
                    ' 57599 = 99999999, the largest PUK still shown. Anything larger leaves the
                    ' field unchanged.
                    numero1 = CInt(tokens(36)) * 256 + CInt(tokens(37))
                    ' Tokens 38 and 39 form the lower 16 bits, and tokens 36 and 37 the upper 16.
                    numero2 = CInt(tokens(38)) * 256 + CInt(tokens(39))
                    resultadoNumerico = numero1 * 65536 + numero2
                    ' This test includes 99999999 itself, while the PIN test excludes 9999.
                    If (resultadoNumerico <= 99999999) Then
                        frmMain.nudmmbPUK1.Value = resultadoNumerico
                    End If

                    ' Band byte for the first GSM set. Position 7 drives auto-band, and positions
                    ' 4 down to 0 drive the single-band checkboxes. Positions 5 and 6 are not
                    ' read.
                    binario = Mod_Funciones.IntegerToBinaryString(CInt(tokens(40)))

                    ' The set 1 band flags are set both ways, like the device flags.
                    If (Mod_Funciones.CharAt(binario, 7) = "0") Then
                        frmMain.chkmmbAutobanda1.CheckState = CheckState.Unchecked
                    Else 'Activado
                        frmMain.chkmmbAutobanda1.CheckState = CheckState.Checked
                    End If

                    If (Mod_Funciones.CharAt(binario, 4) = "0") Then
                        frmMain.chkmmbPCS1900_1.CheckState = CheckState.Unchecked
                    Else 'Activado
                        frmMain.chkmmbPCS1900_1.CheckState = CheckState.Checked
                    End If

                    If (Mod_Funciones.CharAt(binario, 3) = "0") Then
                        frmMain.chkmmbPCS1800_1.CheckState = CheckState.Unchecked
                    Else 'Activado
                        frmMain.chkmmbPCS1800_1.CheckState = CheckState.Checked
                    End If

                    If (Mod_Funciones.CharAt(binario, 2) = "0") Then
                        frmMain.chkmmbDCS1800_1.CheckState = CheckState.Unchecked
                    Else 'Activado
                        frmMain.chkmmbDCS1800_1.CheckState = CheckState.Checked
                    End If

                    If (Mod_Funciones.CharAt(binario, 1) = "0") Then
                        frmMain.chkmmbGSM900_1.CheckState = CheckState.Unchecked
                    Else 'Activado
                        frmMain.chkmmbGSM900_1.CheckState = CheckState.Checked
                    End If

                    If (Mod_Funciones.CharAt(binario, 0) = "0") Then
                        ' Token 40 is the last token the &H23 size covers.
                        frmMain.chkmmbGSM850_1.CheckState = CheckState.Unchecked
                    Else 'Activado
                        frmMain.chkmmbGSM850_1.CheckState = CheckState.Checked
                    End If
                End If

            ' Decimal 35 is &H23, the block code that follows block 0 (0 + &H23).
            Case 35
                ' &H17 is 23 tokens, 6 to 28: a count, 14 password slots, then two DNS servers of
                ' four octets each.
                If (CInt(tokens(5)) = &H17) Then

                    binario = ""
                    ' A count of 0 or below runs the loop zero times and empties the password box.
                    tamañoEspecificacion = CInt(tokens(6))
                    ' The password has 14 slots, tokens 7 to 20. A length of 15 or more leaves the
                    ' password field as it was, but the DNS fields below are still filled.
                    If (tamañoEspecificacion < &HF) Then
                        ' A count of 14 reads tokens 7 to 20 exactly, so every accepted count
                        ' stays inside the password slots.
                        For contador = 7 To 7 + tamañoEspecificacion - 1 Step 1
                            binario = binario + Chr(CInt(tokens(contador)))

                        Next contador
                        frmMain.txtmmbPasswordEthernet.Text = binario

                    End If

                    ' Each DNS server takes four tokens, one octet per text box. The octets are
                    ' copied as the raw token text, without conversion or range check.
                    frmMain.txtmmbDNS1_a_1.Text = tokens(21)
                    ' DNS 1 takes tokens 21 to 24 and DNS 2 takes tokens 25 to 28.
                    frmMain.txtmmbDNS1_b_1.Text = tokens(22)
                    frmMain.txtmmbDNS1_c_1.Text = tokens(23)
                    frmMain.txtmmbDNS1_d_1.Text = tokens(24)

                    frmMain.txtmmbDNS2_a_1.Text = tokens(25)
                    frmMain.txtmmbDNS2_b_1.Text = tokens(26)
                    frmMain.txtmmbDNS2_c_1.Text = tokens(27)
                    frmMain.txtmmbDNS2_d_1.Text = tokens(28)


                End If
            ' &H3A is 58. The user and key blocks that follow reuse this layout and filter, and
            ' only the target box differs.
            Case &H3A
                If (CInt(tokens(5)) = &H21) Then
                    binario = ""
                    ' Count for the first APN.
                    contCarac = CInt(tokens(6))
                    ' The APN has 32 slots, tokens 7 to 38. A count of 33 or more leaves the field
                    ' as it was.
                    If (contCarac < &H21) Then
                        ' A count of 0 or below runs no iteration, and the APN box becomes empty.
                        For contador = 7 To 7 + contCarac - 1 Step 1
                            ' If this conversion fails, carac keeps the code from the previous
                            ' iteration, so the filter and append below repeat that character. On
                            ' the first iteration it is still 0 and is filtered out.
                            carac = CInt(tokens(contador))
                            ' Only printable ASCII codes, &H20 to &H7E, are kept. The resulting
                            ' text can therefore be shorter than the count in token 6.
                            If (carac > &H1F And carac < &H7F) Then
                                binario = binario + Chr(CInt(carac))
                            End If
                        Next contador
                        frmMain.txtmmbAPN1.Text = binario
                    End If
                End If

            Case &H5B
                ' Same layout as the first APN block: a count in token 6, 32 slots from token 7,
                ' and the same printable filter.
                If (CInt(tokens(5)) = &H21) Then
                    binario = ""
                    ' Count for the user text. The test below against &H21 makes 32 the longest
                    ' count accepted.
                    contCarac = CInt(tokens(6))
                    If (contCarac < &H21) Then
                        For contador = 7 To 7 + contCarac - 1 Step 1
                            ' A failed conversion here behaves as in the APN loop: carac keeps its
                            ' previous code.
                            carac = CInt(tokens(contador))
                            If (carac > &H1F And carac < &H7F) Then
                                binario = binario + Chr(CInt(carac))
                            End If
                        Next contador
                        ' Written only when the count passed the test.
                        frmMain.txtmmbUsuarioGPRS1.Text = binario
                    End If
                End If

            ' &H7C is 124. This block fills txtmmbClaveGPRS1.
            Case &H7C
                ' Same layout and filter as the user block above.
                If (CInt(tokens(5)) = &H21) Then
                    binario = ""
                    ' Count for the key text, with the same 32 limit.
                    contCarac = CInt(tokens(6))
                    If (contCarac < &H21) Then
                        For contador = 7 To 7 + contCarac - 1 Step 1
                            ' A failed conversion keeps the previous carac, as in the loops above.
                            carac = CInt(tokens(contador))
                            If (carac > &H1F And carac < &H7F) Then
                                binario = binario + Chr(CInt(carac))
                            End If
                        Next contador
                        ' Written only when the count passed the test.
                        frmMain.txtmmbClaveGPRS1.Text = binario
                    End If
                End If

            ' &H9D is 157. &H2C is 44 tokens, 6 to 49: an address count and 32 slots, then
            ' connection type, port, connection mode, a single-byte value, and two Ex groups of
            ' three tokens each.
            Case &H9D
                If (CInt(tokens(5)) = &H2C) Then
                    binario = ""
                    ' Address count, with the same 32-slot limit as the APN.
                    contCarac = CInt(tokens(6))
                    ' The address uses the same 32 slots and filter as the APN. The fixed fields
                    ' after it start at token 39 whatever the address length is.
                    If (contCarac < &H21) Then
                        For contador = 7 To 7 + contCarac - 1 Step 1
                            carac = CInt(tokens(contador))
                            If (carac > &H1F And carac < &H7F) Then
                                binario = binario + Chr(CInt(carac))
                            End If
                        Next contador
                        ' Written only when the count passed the test. The fields below fill
                        ' either way.
                        frmMain.txtmmbDireccionGPRS1.Text = binario
                    End If

                    ' &HFF here, and in token 42, leaves the combo as it was.
                    If (CInt(tokens(39)) <> &HFF) Then
                        ' Any value other than &HFF is used directly as the index.
                        frmMain.cmbmmbTipoConexionGRPS1.SelectedIndex = CInt(tokens(39))
                    End If

                    ' Tokens 40 and 41 form the port, high byte first: 31 and 64 give 31 * 256 +
                    ' 64 = 8000.
                    numero1 = CInt(tokens(40))
                    numero2 = CInt(tokens(41))
                    resultadoNumerico = numero1 * 256 + numero2
                    ' The port is a 16-bit value, 0 to 65535. Whether it is accepted depends on
                    ' the control's range.
                    frmMain.nudmmbPuertoGPRS1.Value = resultadoNumerico
                    If (CInt(tokens(42)) <> &HFF) Then
                        frmMain.cmbmmbModoConexionGPRS1.SelectedIndex = CInt(tokens(42))
                    End If
                    ' Token 43 is a single byte, with no two-byte assembly.
                    frmMain.nudmmbMinSinClienteGPRS1.Value = CInt(tokens(43))


                    ' Option byte for Ex1. If position 0 is "0", item 0 is selected whatever
                    ' position 7 holds. If position 0 is "1", position 7 picks item 1 ("0") or
                    ' item 2 ("1").
                    binario = Mod_Funciones.IntegerToBinaryString(CInt(tokens(44)))
                    ' The three branches test only "0" and "1" at position 0. Any other character
                    ' there selects nothing and leaves the combo as it was.
                    If (Mod_Funciones.CharAt(binario, 0) = "0") Then
                        frmMain.cmbmmbOpcionesEx1.SelectedIndex = 0
                    ElseIf (Mod_Funciones.CharAt(binario, 0) = "1" And Mod_Funciones.CharAt(binario, 7) = "0") Then
                        frmMain.cmbmmbOpcionesEx1.SelectedIndex = 1
                    ElseIf (Mod_Funciones.CharAt(binario, 0) = "1" And Mod_Funciones.CharAt(binario, 7) = "1") Then
                        frmMain.cmbmmbOpcionesEx1.SelectedIndex = 2
                    End If

                    ' Position 6 picks the alarm button for "0" and the state button for "1".
                    If (Mod_Funciones.CharAt(binario, 6) = "0") Then
                        ' The alarm and state buttons are only ever set to True here. A character
                        ' other than "0" or "1" at position 6 sets neither.
                        frmMain.rbnmmbAlarmaEx1.Checked = True
                    End If

                    If (Mod_Funciones.CharAt(binario, 6) = "1") Then
                        frmMain.rbnmmbEstadoEx1.Checked = True
                    End If
                    ' Positions 4 and 5 are read as a pair. "00", "01" and "10" select items 0 to
                    ' 2, and "11" leaves the combo unchanged.
                    extraDisp = Mod_Funciones.CharAt(binario, 4) & Mod_Funciones.CharAt(binario, 5)
                    If (extraDisp = "00") Then
                        frmMain.cmbmmbOpcionesEntrada1.SelectedIndex = 0
                    End If
                    If (extraDisp = "01") Then
                        frmMain.cmbmmbOpcionesEntrada1.SelectedIndex = 1
                    End If
                    If (extraDisp = "10") Then
                        frmMain.cmbmmbOpcionesEntrada1.SelectedIndex = 2
                    End If

                    ' Tokens 45 and 46 form the Ex1 time, high byte first, before it is formatted.
                    numero1 = CInt(tokens(45))
                    numero2 = CInt(tokens(46))
                    resultadoNumerico = numero1 * 256 + numero2
                    ' Formatted by Mod_Funciones.ConvertirEnteroDecimal with arguments 3 and 1.
                    ' Every Ex and output time in this method uses that same pair.
                    frmMain.txtmmbTmpEx1.Text = Mod_Funciones.ConvertirEnteroDecimal(resultadoNumerico, 3, 1)

                    ' Ex2 repeats the Ex1 layout three tokens later: flag byte at token 47, time
                    ' at tokens 48 and 49. Token 49 is the last of the &H2C-sized block.
                    binario = Mod_Funciones.IntegerToBinaryString(CInt(tokens(47)))
                    ' Position 0 of the Ex2 byte selects the combo exactly as for Ex1.
                    If (Mod_Funciones.CharAt(binario, 0) = "0") Then
                        frmMain.cmbmmbOpcionesEx2.SelectedIndex = 0
                    ElseIf (Mod_Funciones.CharAt(binario, 0) = "1" And Mod_Funciones.CharAt(binario, 7) = "0") Then
                        frmMain.cmbmmbOpcionesEx2.SelectedIndex = 1
                    ElseIf (Mod_Funciones.CharAt(binario, 0) = "1" And Mod_Funciones.CharAt(binario, 7) = "1") Then
                        frmMain.cmbmmbOpcionesEx2.SelectedIndex = 2
                    End If

                    If (Mod_Funciones.CharAt(binario, 6) = "0") Then
                        frmMain.rbnmmbAlarmaEx2.Checked = True
                    End If

                    If (Mod_Funciones.CharAt(binario, 6) = "1") Then
                        frmMain.rbnmmbEstadoEx2.Checked = True
                    End If

                    extraDisp = Mod_Funciones.CharAt(binario, 4) & Mod_Funciones.CharAt(binario, 5)
                    If (extraDisp = "00") Then
                        frmMain.cmbmmbOpcionesEntrada2.SelectedIndex = 0
                    End If
                    If (extraDisp = "01") Then
                        frmMain.cmbmmbOpcionesEntrada2.SelectedIndex = 1
                    End If
                    If (extraDisp = "10") Then
                        frmMain.cmbmmbOpcionesEntrada2.SelectedIndex = 2
                    End If

                    numero1 = CInt(tokens(48))
                    numero2 = CInt(tokens(49))
                    resultadoNumerico = numero1 * 256 + numero2
                    frmMain.txtmmbTmpEx2.Text = Mod_Funciones.ConvertirEnteroDecimal(resultadoNumerico, 3, 1)


                End If

            ' &HC9 is 201. The block holds 14 Ex groups of 3 tokens, 42 in all, which matches
            ' &H2A.
            Case &HC9
                If (CInt(tokens(5)) = &H2A) Then

                    ' Ex3 to Ex16 take three tokens each: flag byte, time high byte, time low
                    ' byte. They start at token 6, so ExN starts at token 6 + 3 * (N - 3); Ex16
                    ' starts at token 45. These flag bytes are read for positions 0, 6 and 7 only,
                    ' not for the input options in positions 4 and 5 that Ex1 and Ex2 use.
                    binario = Mod_Funciones.IntegerToBinaryString(CInt(tokens(6)))
                    ' Ex3 uses token 6 as its flag byte and tokens 7 and 8 as its time.
                    If (Mod_Funciones.CharAt(binario, 0) = "0") Then
                        frmMain.cmbmmbOpcionesEx3.SelectedIndex = 0
                    ElseIf (Mod_Funciones.CharAt(binario, 0) = "1" And Mod_Funciones.CharAt(binario, 7) = "0") Then
                        frmMain.cmbmmbOpcionesEx3.SelectedIndex = 1
                    ElseIf (Mod_Funciones.CharAt(binario, 0) = "1" And Mod_Funciones.CharAt(binario, 7) = "1") Then
                        frmMain.cmbmmbOpcionesEx3.SelectedIndex = 2
                    End If

                    ' Position 6 chooses between the alarm and state buttons as for Ex1. Position
                    ' 7 matters only when position 0 is "1".
                    If (Mod_Funciones.CharAt(binario, 6) = "0") Then
                        frmMain.rbnmmbAlarmaEx3.Checked = True
                    End If

                    If (Mod_Funciones.CharAt(binario, 6) = "1") Then
                        frmMain.rbnmmbEstadoEx3.Checked = True
                    End If

                    numero1 = CInt(tokens(7))
                    numero2 = CInt(tokens(8))
                    resultadoNumerico = numero1 * 256 + numero2
                    ' Each Ex time in this block uses the same 3 and 1 formatting as Ex1 and Ex2.
                    frmMain.txtmmbTmpEx3.Text = Mod_Funciones.ConvertirEnteroDecimal(resultadoNumerico, 3, 1)

                    ' Ex4 starts at token 9, which is 6 + 3 * (4 - 3).
                    binario = Mod_Funciones.IntegerToBinaryString(CInt(tokens(9)))
                    If (Mod_Funciones.CharAt(binario, 0) = "0") Then
                        frmMain.cmbmmbOpcionesEx4.SelectedIndex = 0
                    ElseIf (Mod_Funciones.CharAt(binario, 0) = "1" And Mod_Funciones.CharAt(binario, 7) = "0") Then
                        frmMain.cmbmmbOpcionesEx4.SelectedIndex = 1
                    ElseIf (Mod_Funciones.CharAt(binario, 0) = "1" And Mod_Funciones.CharAt(binario, 7) = "1") Then
                        frmMain.cmbmmbOpcionesEx4.SelectedIndex = 2
                    End If

                    If (Mod_Funciones.CharAt(binario, 6) = "0") Then
                        frmMain.rbnmmbAlarmaEx4.Checked = True
                    End If

                    If (Mod_Funciones.CharAt(binario, 6) = "1") Then
                        frmMain.rbnmmbEstadoEx4.Checked = True
                    End If

                    numero1 = CInt(tokens(10))
                    numero2 = CInt(tokens(11))
                    resultadoNumerico = numero1 * 256 + numero2
                    frmMain.txtmmbTmpEx4.Text = Mod_Funciones.ConvertirEnteroDecimal(resultadoNumerico, 3, 1)

                    ' Ex5 starts at token 12, with its time at tokens 13 and 14.
                    binario = Mod_Funciones.IntegerToBinaryString(CInt(tokens(12)))
                    If (Mod_Funciones.CharAt(binario, 0) = "0") Then
                        frmMain.cmbmmbOpcionesEx5.SelectedIndex = 0
                    ElseIf (Mod_Funciones.CharAt(binario, 0) = "1" And Mod_Funciones.CharAt(binario, 7) = "0") Then
                        frmMain.cmbmmbOpcionesEx5.SelectedIndex = 1
                    ElseIf (Mod_Funciones.CharAt(binario, 0) = "1" And Mod_Funciones.CharAt(binario, 7) = "1") Then
                        frmMain.cmbmmbOpcionesEx5.SelectedIndex = 2
                    End If

                    If (Mod_Funciones.CharAt(binario, 6) = "0") Then
                        frmMain.rbnmmbAlarmaEx5.Checked = True
                    End If

                    If (Mod_Funciones.CharAt(binario, 6) = "1") Then
                        frmMain.rbnmmbEstadoEx5.Checked = True
                    End If

                    numero1 = CInt(tokens(13))
                    numero2 = CInt(tokens(14))
                    resultadoNumerico = numero1 * 256 + numero2
                    frmMain.txtmmbTmpEx5.Text = Mod_Funciones.ConvertirEnteroDecimal(resultadoNumerico, 3, 1)

                    ' Ex6 starts at token 15.
                    binario = Mod_Funciones.IntegerToBinaryString(CInt(tokens(15)))
                    If (Mod_Funciones.CharAt(binario, 0) = "0") Then
                        frmMain.cmbmmbOpcionesEx6.SelectedIndex = 0
                    ElseIf (Mod_Funciones.CharAt(binario, 0) = "1" And Mod_Funciones.CharAt(binario, 7) = "0") Then
                        frmMain.cmbmmbOpcionesEx6.SelectedIndex = 1
                    ElseIf (Mod_Funciones.CharAt(binario, 0) = "1" And Mod_Funciones.CharAt(binario, 7) = "1") Then
                        frmMain.cmbmmbOpcionesEx6.SelectedIndex = 2
                    End If

                    If (Mod_Funciones.CharAt(binario, 6) = "0") Then
                        frmMain.rbnmmbAlarmaEx6.Checked = True
                    End If

                    If (Mod_Funciones.CharAt(binario, 6) = "1") Then
                        frmMain.rbnmmbEstadoEx6.Checked = True
                    End If

                    numero1 = CInt(tokens(16))
                    numero2 = CInt(tokens(17))
                    resultadoNumerico = numero1 * 256 + numero2
                    frmMain.txtmmbTmpEx6.Text = Mod_Funciones.ConvertirEnteroDecimal(resultadoNumerico, 3, 1)

                    ' Ex7 starts at token 18.
                    binario = Mod_Funciones.IntegerToBinaryString(CInt(tokens(18)))
                    If (Mod_Funciones.CharAt(binario, 0) = "0") Then
                        frmMain.cmbmmbOpcionesEx7.SelectedIndex = 0
                    ElseIf (Mod_Funciones.CharAt(binario, 0) = "1" And Mod_Funciones.CharAt(binario, 7) = "0") Then
                        frmMain.cmbmmbOpcionesEx7.SelectedIndex = 1
                    ElseIf (Mod_Funciones.CharAt(binario, 0) = "1" And Mod_Funciones.CharAt(binario, 7) = "1") Then
                        frmMain.cmbmmbOpcionesEx7.SelectedIndex = 2
                    End If

                    If (Mod_Funciones.CharAt(binario, 6) = "0") Then
                        frmMain.rbnmmbAlarmaEx7.Checked = True
                    End If

                    If (Mod_Funciones.CharAt(binario, 6) = "1") Then
                        frmMain.rbnmmbEstadoEx7.Checked = True
                    End If

                    numero1 = CInt(tokens(19))
                    numero2 = CInt(tokens(20))
                    resultadoNumerico = numero1 * 256 + numero2
                    frmMain.txtmmbTmpEx7.Text = Mod_Funciones.ConvertirEnteroDecimal(resultadoNumerico, 3, 1)

                    ' Ex8 starts at token 21.
                    binario = Mod_Funciones.IntegerToBinaryString(CInt(tokens(21)))
                    If (Mod_Funciones.CharAt(binario, 0) = "0") Then
                        frmMain.cmbmmbOpcionesEx8.SelectedIndex = 0
                    ElseIf (Mod_Funciones.CharAt(binario, 0) = "1" And Mod_Funciones.CharAt(binario, 7) = "0") Then
                        frmMain.cmbmmbOpcionesEx8.SelectedIndex = 1
                    ElseIf (Mod_Funciones.CharAt(binario, 0) = "1" And Mod_Funciones.CharAt(binario, 7) = "1") Then
                        frmMain.cmbmmbOpcionesEx8.SelectedIndex = 2
                    End If

                    If (Mod_Funciones.CharAt(binario, 6) = "0") Then
                        frmMain.rbnmmbAlarmaEx8.Checked = True
                    End If

                    If (Mod_Funciones.CharAt(binario, 6) = "1") Then
                        frmMain.rbnmmbEstadoEx8.Checked = True
                    End If

                    numero1 = CInt(tokens(22))
                    numero2 = CInt(tokens(23))
                    resultadoNumerico = numero1 * 256 + numero2
                    frmMain.txtmmbTmpEx8.Text = Mod_Funciones.ConvertirEnteroDecimal(resultadoNumerico, 3, 1)


                    ' Ex9 starts at token 24.
                    binario = Mod_Funciones.IntegerToBinaryString(CInt(tokens(24)))
                    If (Mod_Funciones.CharAt(binario, 0) = "0") Then
                        frmMain.cmbmmbOpcionesEx9.SelectedIndex = 0
                    ElseIf (Mod_Funciones.CharAt(binario, 0) = "1" And Mod_Funciones.CharAt(binario, 7) = "0") Then
                        frmMain.cmbmmbOpcionesEx9.SelectedIndex = 1
                    ElseIf (Mod_Funciones.CharAt(binario, 0) = "1" And Mod_Funciones.CharAt(binario, 7) = "1") Then
                        frmMain.cmbmmbOpcionesEx9.SelectedIndex = 2
                    End If

                    If (Mod_Funciones.CharAt(binario, 6) = "0") Then
                        frmMain.rbnmmbAlarmaEx9.Checked = True
                    End If

                    If (Mod_Funciones.CharAt(binario, 6) = "1") Then
                        frmMain.rbnmmbEstadoEx9.Checked = True
                    End If

                    numero1 = CInt(tokens(25))
                    numero2 = CInt(tokens(26))
                    resultadoNumerico = numero1 * 256 + numero2
                    frmMain.txtmmbTmpEx9.Text = Mod_Funciones.ConvertirEnteroDecimal(resultadoNumerico, 3, 1)

                    ' Ex10 starts at token 27.
                    binario = Mod_Funciones.IntegerToBinaryString(CInt(tokens(27)))
                    If (Mod_Funciones.CharAt(binario, 0) = "0") Then
                        frmMain.cmbmmbOpcionesEx10.SelectedIndex = 0
                    ElseIf (Mod_Funciones.CharAt(binario, 0) = "1" And Mod_Funciones.CharAt(binario, 7) = "0") Then
                        frmMain.cmbmmbOpcionesEx10.SelectedIndex = 1
                    ElseIf (Mod_Funciones.CharAt(binario, 0) = "1" And Mod_Funciones.CharAt(binario, 7) = "1") Then
                        frmMain.cmbmmbOpcionesEx10.SelectedIndex = 2
                    End If

                    If (Mod_Funciones.CharAt(binario, 6) = "0") Then
                        frmMain.rbnmmbAlarmaEx10.Checked = True
                    End If

                    If (Mod_Funciones.CharAt(binario, 6) = "1") Then
                        frmMain.rbnmmbEstadoEx10.Checked = True
                    End If

                    numero1 = CInt(tokens(28))
                    numero2 = CInt(tokens(29))
                    resultadoNumerico = numero1 * 256 + numero2
                    frmMain.txtmmbTmpEx10.Text = Mod_Funciones.ConvertirEnteroDecimal(resultadoNumerico, 3, 1)

                    ' Ex11 starts at token 30.
                    binario = Mod_Funciones.IntegerToBinaryString(CInt(tokens(30)))
                    If (Mod_Funciones.CharAt(binario, 0) = "0") Then
                        frmMain.cmbmmbOpcionesEx11.SelectedIndex = 0
                    ElseIf (Mod_Funciones.CharAt(binario, 0) = "1" And Mod_Funciones.CharAt(binario, 7) = "0") Then
                        frmMain.cmbmmbOpcionesEx11.SelectedIndex = 1
                    ElseIf (Mod_Funciones.CharAt(binario, 0) = "1" And Mod_Funciones.CharAt(binario, 7) = "1") Then
                        frmMain.cmbmmbOpcionesEx11.SelectedIndex = 2
                    End If

                    If (Mod_Funciones.CharAt(binario, 6) = "0") Then
                        frmMain.rbnmmbAlarmaEx11.Checked = True
                    End If

                    If (Mod_Funciones.CharAt(binario, 6) = "1") Then
                        frmMain.rbnmmbEstadoEx11.Checked = True
                    End If

                    numero1 = CInt(tokens(31))
                    numero2 = CInt(tokens(32))
                    resultadoNumerico = numero1 * 256 + numero2
                    frmMain.txtmmbTmpEx11.Text = Mod_Funciones.ConvertirEnteroDecimal(resultadoNumerico, 3, 1)

                    ' Ex12 starts at token 33.
                    binario = Mod_Funciones.IntegerToBinaryString(CInt(tokens(33)))
                    If (Mod_Funciones.CharAt(binario, 0) = "0") Then
                        frmMain.cmbmmbOpcionesEx12.SelectedIndex = 0
                    ElseIf (Mod_Funciones.CharAt(binario, 0) = "1" And Mod_Funciones.CharAt(binario, 7) = "0") Then
                        frmMain.cmbmmbOpcionesEx12.SelectedIndex = 1
                    ElseIf (Mod_Funciones.CharAt(binario, 0) = "1" And Mod_Funciones.CharAt(binario, 7) = "1") Then
                        frmMain.cmbmmbOpcionesEx12.SelectedIndex = 2
                    End If

                    If (Mod_Funciones.CharAt(binario, 6) = "0") Then
                        frmMain.rbnmmbAlarmaEx12.Checked = True
                    End If

                    If (Mod_Funciones.CharAt(binario, 6) = "1") Then
                        frmMain.rbnmmbEstadoEx12.Checked = True
                    End If

                    numero1 = CInt(tokens(34))
                    numero2 = CInt(tokens(35))
                    resultadoNumerico = numero1 * 256 + numero2
                    frmMain.txtmmbTmpEx12.Text = Mod_Funciones.ConvertirEnteroDecimal(resultadoNumerico, 3, 1)

                    ' Ex13 starts at token 36.
                    binario = Mod_Funciones.IntegerToBinaryString(CInt(tokens(36)))
                    If (Mod_Funciones.CharAt(binario, 0) = "0") Then
                        frmMain.cmbmmbOpcionesEx13.SelectedIndex = 0
                    ElseIf (Mod_Funciones.CharAt(binario, 0) = "1" And Mod_Funciones.CharAt(binario, 7) = "0") Then
                        frmMain.cmbmmbOpcionesEx13.SelectedIndex = 1
                    ElseIf (Mod_Funciones.CharAt(binario, 0) = "1" And Mod_Funciones.CharAt(binario, 7) = "1") Then
                        frmMain.cmbmmbOpcionesEx13.SelectedIndex = 2
                    End If

                    If (Mod_Funciones.CharAt(binario, 6) = "0") Then
                        frmMain.rbnmmbAlarmaEx13.Checked = True
                    End If

                    If (Mod_Funciones.CharAt(binario, 6) = "1") Then
                        frmMain.rbnmmbEstadoEx13.Checked = True
                    End If

                    numero1 = CInt(tokens(37))
                    numero2 = CInt(tokens(38))
                    resultadoNumerico = numero1 * 256 + numero2
                    frmMain.txtmmbTmpEx13.Text = Mod_Funciones.ConvertirEnteroDecimal(resultadoNumerico, 3, 1)

                    ' Ex14 starts at token 39.
                    binario = Mod_Funciones.IntegerToBinaryString(CInt(tokens(39)))
                    If (Mod_Funciones.CharAt(binario, 0) = "0") Then
                        frmMain.cmbmmbOpcionesEx14.SelectedIndex = 0
                    ElseIf (Mod_Funciones.CharAt(binario, 0) = "1" And Mod_Funciones.CharAt(binario, 7) = "0") Then
                        frmMain.cmbmmbOpcionesEx14.SelectedIndex = 1
                    ElseIf (Mod_Funciones.CharAt(binario, 0) = "1" And Mod_Funciones.CharAt(binario, 7) = "1") Then
                        frmMain.cmbmmbOpcionesEx14.SelectedIndex = 2
                    End If

                    If (Mod_Funciones.CharAt(binario, 6) = "0") Then
                        frmMain.rbnmmbAlarmaEx14.Checked = True
                    End If

                    If (Mod_Funciones.CharAt(binario, 6) = "1") Then
                        frmMain.rbnmmbEstadoEx14.Checked = True
                    End If

                    numero1 = CInt(tokens(40))
                    numero2 = CInt(tokens(41))
                    resultadoNumerico = numero1 * 256 + numero2
                    frmMain.txtmmbTmpEx14.Text = Mod_Funciones.ConvertirEnteroDecimal(resultadoNumerico, 3, 1)


                    ' Ex15 starts at token 42.
                    binario = Mod_Funciones.IntegerToBinaryString(CInt(tokens(42)))
                    If (Mod_Funciones.CharAt(binario, 0) = "0") Then
                        frmMain.cmbmmbOpcionesEx15.SelectedIndex = 0
                    ElseIf (Mod_Funciones.CharAt(binario, 0) = "1" And Mod_Funciones.CharAt(binario, 7) = "0") Then
                        frmMain.cmbmmbOpcionesEx15.SelectedIndex = 1
                    ElseIf (Mod_Funciones.CharAt(binario, 0) = "1" And Mod_Funciones.CharAt(binario, 7) = "1") Then
                        frmMain.cmbmmbOpcionesEx15.SelectedIndex = 2
                    End If

                    If (Mod_Funciones.CharAt(binario, 6) = "0") Then
                        frmMain.rbnmmbAlarmaEx15.Checked = True
                    End If

                    If (Mod_Funciones.CharAt(binario, 6) = "1") Then
                        frmMain.rbnmmbEstadoEx15.Checked = True
                    End If

                    numero1 = CInt(tokens(43))
                    numero2 = CInt(tokens(44))
                    resultadoNumerico = numero1 * 256 + numero2
                    frmMain.txtmmbTmpEx15.Text = Mod_Funciones.ConvertirEnteroDecimal(resultadoNumerico, 3, 1)

                    ' Ex16 starts at token 45, which is 6 + 3 * 13.
                    binario = Mod_Funciones.IntegerToBinaryString(CInt(tokens(45)))
                    If (Mod_Funciones.CharAt(binario, 0) = "0") Then
                        frmMain.cmbmmbOpcionesEx16.SelectedIndex = 0
                    ElseIf (Mod_Funciones.CharAt(binario, 0) = "1" And Mod_Funciones.CharAt(binario, 7) = "0") Then
                        frmMain.cmbmmbOpcionesEx16.SelectedIndex = 1
                    ElseIf (Mod_Funciones.CharAt(binario, 0) = "1" And Mod_Funciones.CharAt(binario, 7) = "1") Then
                        frmMain.cmbmmbOpcionesEx16.SelectedIndex = 2
                    End If

                    If (Mod_Funciones.CharAt(binario, 6) = "0") Then
                        frmMain.rbnmmbAlarmaEx16.Checked = True
                    End If

                    If (Mod_Funciones.CharAt(binario, 6) = "1") Then
                        frmMain.rbnmmbEstadoEx16.Checked = True
                    End If

                    ' Tokens 46 and 47 are the last two of the 42-token block.
                    numero1 = CInt(tokens(46))
                    numero2 = CInt(tokens(47))
                    resultadoNumerico = numero1 * 256 + numero2
                    frmMain.txtmmbTmpEx16.Text = Mod_Funciones.ConvertirEnteroDecimal(resultadoNumerico, 3, 1)

                End If

            ' &HF3 is 243. &H26 is 38 tokens, 6 to 43.
            Case &HF3
                If (CInt(tokens(5)) = &H26) Then
                    ' The low-battery voltage is shown with two decimals. A value of up to three
                    ' digits gets three leading zeros. Then the last four digits are kept, with a
                    ' point before the last two. 1250 shows "12.50", 7 shows "00.07", and 125
                    ' shows "01.25". A five-digit value keeps only its last four digits: 12345
                    ' shows "23.45".
                    numero1 = CInt(tokens(6))
                    ' Tokens 6 and 7 form the battery value, high byte first.
                    numero2 = CInt(tokens(7))
                    resultadoNumerico = numero1 * 256 + numero2
                    ' CStr of a Long is never empty, so after the padding below the text has at
                    ' least four characters.
                    resultadoNumericoString = CStr(resultadoNumerico)
                    ' Only values below 1000 are padded. A four-digit value such as 1250 goes
                    ' straight to the next step.
                    If (resultadoNumericoString.Length <= 3) Then
                        resultadoNumericoString = "000" + resultadoNumericoString
                    End If
                    ' The text has at least four characters, so Length - 4 is never negative here.
                    resultadoNumericoString = resultadoNumericoString.Substring(resultadoNumericoString.Length - 4)
                    ' The first two of the four kept digits go before the point and the last two
                    ' after it: "1250" becomes "12" + "." + "50".
                    resultadoNumericoString = resultadoNumericoString.Substring(0, resultadoNumericoString.Length - 2) + "." + resultadoNumericoString.Substring(resultadoNumericoString.Length - 2)
                    frmMain.txtmmbTensionBateriaBaja.Text = resultadoNumericoString
                    ' Single-byte daily SMS limits for the two GSM sets.
                    frmMain.nudmmbMaxSMSxdiaGSM1.Value = CInt(tokens(8))
                    frmMain.nudmmbMaxSMSxdiaGSM2.Value = CInt(tokens(9))


                    ' Input-mode byte. Positions 6 and 7 are read together: "00" disabled, "01"
                    ' voltage, "10" current. "11" leaves the buttons as they were. Position 5
                    ' drives the push-button checkbox.
                    binario = Mod_Funciones.IntegerToBinaryString(CInt(tokens(10)))

                    If (Mod_Funciones.CharAt(binario, 6) = "0" And Mod_Funciones.CharAt(binario, 7) = "0") Then
                        frmMain.rbnmmbEntradaAnal1_deshabilitada.Checked = True
                    ElseIf (Mod_Funciones.CharAt(binario, 6) = "0" And Mod_Funciones.CharAt(binario, 7) = "1") Then
                        frmMain.rbnmmbEntradaAnal1_Tension.Checked = True
                    ElseIf (Mod_Funciones.CharAt(binario, 6) = "1" And Mod_Funciones.CharAt(binario, 7) = "0") Then
                        frmMain.rbnmmbEntradaAnal1_Corriente.Checked = True
                    End If
                    ' A character other than "0" or "1" at position 5 leaves the checkbox as it
                    ' was, because these are two separate tests with no Else.
                    If (Mod_Funciones.CharAt(binario, 5) = "0") Then
                        frmMain.chkPulsanteEntradaAnal1.CheckState = CheckState.Unchecked
                    End If
                    If (Mod_Funciones.CharAt(binario, 5) = "1") Then
                        frmMain.chkPulsanteEntradaAnal1.CheckState = CheckState.Checked
                    End If

                    ' The alarm level uses the same padding and two-decimal format as the battery
                    ' voltage: 480 shows "04.80".
                    numero1 = CInt(tokens(11))
                    ' Tokens 11 and 12 form the alarm level for input 1.
                    numero2 = CInt(tokens(12))
                    resultadoNumerico = numero1 * 256 + numero2
                    resultadoNumericoString = CStr(resultadoNumerico)
                    If (resultadoNumericoString.Length <= 3) Then
                        resultadoNumericoString = "000" + resultadoNumericoString
                    End If
                    resultadoNumericoString = resultadoNumericoString.Substring(resultadoNumericoString.Length - 4)
                    resultadoNumericoString = resultadoNumericoString.Substring(0, resultadoNumericoString.Length - 2) + "." + resultadoNumericoString.Substring(resultadoNumericoString.Length - 2)
                    frmMain.txtmmbEnt1_Alarma.Text = resultadoNumericoString

                    ' Positions 7 and 6 drive the two TXsmsCControl checkboxes of set 1. Token 14
                    ' does the same for set 2.
                    binario = Mod_Funciones.IntegerToBinaryString(CInt(tokens(13)))

                    ' Unlike the push-button flag, these flags count any character other than "0"
                    ' as checked.
                    If (Mod_Funciones.CharAt(binario, 7) = "0") Then
                        frmMain.chkmmbTXsmsCControl1_1.CheckState = CheckState.Unchecked
                    Else 'Activado
                        frmMain.chkmmbTXsmsCControl1_1.CheckState = CheckState.Checked
                    End If

                    If (Mod_Funciones.CharAt(binario, 6) = "0") Then
                        frmMain.chkmmbTXsmsCControl2_1.CheckState = CheckState.Unchecked
                    Else 'Activado
                        frmMain.chkmmbTXsmsCControl2_1.CheckState = CheckState.Checked
                    End If


                    binario = Mod_Funciones.IntegerToBinaryString(CInt(tokens(14)))

                    If (Mod_Funciones.CharAt(binario, 7) = "0") Then
                        frmMain.chkmmbTXsmsCControl1_2.CheckState = CheckState.Unchecked
                    Else 'Activado
                        frmMain.chkmmbTXsmsCControl1_2.CheckState = CheckState.Checked
                    End If

                    If (Mod_Funciones.CharAt(binario, 6) = "0") Then
                        frmMain.chkmmbTXsmsCControl2_2.CheckState = CheckState.Unchecked
                    Else 'Activado
                        frmMain.chkmmbTXsmsCControl2_2.CheckState = CheckState.Checked
                    End If

                    ' Token 15 is the mode byte for input 2, read at the same positions as token
                    ' 10.
                    binario = Mod_Funciones.IntegerToBinaryString(CInt(tokens(15)))

                    If (Mod_Funciones.CharAt(binario, 6) = "0" And Mod_Funciones.CharAt(binario, 7) = "0") Then
                        frmMain.rbnmmbEntradaAnal2_deshabilitada.Checked = True
                    ElseIf (Mod_Funciones.CharAt(binario, 6) = "0" And Mod_Funciones.CharAt(binario, 7) = "1") Then
                        frmMain.rbnmmbEntradaAnal2_Tension.Checked = True
                    ElseIf (Mod_Funciones.CharAt(binario, 6) = "1" And Mod_Funciones.CharAt(binario, 7) = "0") Then
                        frmMain.rbnmmbEntradaAnal2_Corriente.Checked = True
                    End If
                    If (Mod_Funciones.CharAt(binario, 5) = "0") Then
                        frmMain.chkPulsanteEntradaAnal2.CheckState = CheckState.Unchecked
                    End If
                    If (Mod_Funciones.CharAt(binario, 5) = "1") Then
                        frmMain.chkPulsanteEntradaAnal2.CheckState = CheckState.Checked
                    End If

                    ' Tokens 16 and 17 form the alarm level for input 2, with the same padding and
                    ' point as input 1.
                    numero1 = CInt(tokens(16))
                    numero2 = CInt(tokens(17))
                    resultadoNumerico = numero1 * 256 + numero2
                    resultadoNumericoString = CStr(resultadoNumerico)
                    If (resultadoNumericoString.Length <= 3) Then
                        resultadoNumericoString = "000" + resultadoNumericoString
                    End If
                    resultadoNumericoString = resultadoNumericoString.Substring(resultadoNumericoString.Length - 4)
                    resultadoNumericoString = resultadoNumericoString.Substring(0, resultadoNumericoString.Length - 2) + "." + resultadoNumericoString.Substring(resultadoNumericoString.Length - 2)
                    frmMain.txtmmbEnt2_Alarma.Text = resultadoNumericoString

                    ' Tokens 18 and 19 feed txtmmbAP_Minima.
                    numero1 = CInt(tokens(18))
                    numero2 = CInt(tokens(19))
                    resultadoNumerico = numero1 * 256 + numero2
                    resultadoNumericoString = CStr(resultadoNumerico)
                    If (resultadoNumericoString.Length <= 3) Then
                        resultadoNumericoString = "000" + resultadoNumericoString
                    End If
                    resultadoNumericoString = resultadoNumericoString.Substring(resultadoNumericoString.Length - 4)
                    resultadoNumericoString = resultadoNumericoString.Substring(0, resultadoNumericoString.Length - 2) + "." + resultadoNumericoString.Substring(resultadoNumericoString.Length - 2)
                    ' Same two-decimal format as the alarm levels above.
                    frmMain.txtmmbAP_Minima.Text = resultadoNumericoString

                    ' Values of 100 or more leave the control unchanged.
                    If (CInt(tokens(20)) < 100) Then
                        ' 99 is the largest value passed through.
                        frmMain.nudmmbMaximaTemperatura.Value = CInt(tokens(20))
                    End If

                    ' Outputs 1 to 4 take three tokens each from token 21: configuration index,
                    ' then a 16-bit time.
                    frmMain.cmbmmbConfSalida1.SelectedIndex = CInt(tokens(21))
                    ' The output 1 time is tokens 22 and 23. Output N has its index at token 21 +
                    ' 3 * (N - 1) and its time in the next two tokens.
                    numero1 = CInt(tokens(22))
                    numero2 = CInt(tokens(23))
                    resultadoNumerico = numero1 * 256 + numero2
                    frmMain.txtmmbTmpSal1.Text = Mod_Funciones.ConvertirEnteroDecimal(resultadoNumerico, 3, 1)

                    ' Output 2 is at token 24, which is 21 + 3.
                    frmMain.cmbmmbConfSalida2.SelectedIndex = CInt(tokens(24))
                    numero1 = CInt(tokens(25))
                    numero2 = CInt(tokens(26))
                    resultadoNumerico = numero1 * 256 + numero2
                    frmMain.txtmmbTmpSal2.Text = Mod_Funciones.ConvertirEnteroDecimal(resultadoNumerico, 3, 1)

                    ' Output 3 is at token 27.
                    frmMain.cmbmmbConfSalida3.SelectedIndex = CInt(tokens(27))
                    numero1 = CInt(tokens(28))
                    numero2 = CInt(tokens(29))
                    resultadoNumerico = numero1 * 256 + numero2
                    frmMain.txtmmbTmpSal3.Text = Mod_Funciones.ConvertirEnteroDecimal(resultadoNumerico, 3, 1)

                    ' Output 4 is at token 30, with its time at tokens 31 and 32.
                    frmMain.cmbmmbConfSalida4.SelectedIndex = CInt(tokens(30))
                    numero1 = CInt(tokens(31))
                    numero2 = CInt(tokens(32))
                    resultadoNumerico = numero1 * 256 + numero2
                    frmMain.txtmmbTmpSal4.Text = Mod_Funciones.ConvertirEnteroDecimal(resultadoNumerico, 3, 1)

                    ' Single-byte GPS on and off times.
                    frmMain.nudmmbTiempoGPSOn.Value = CInt(tokens(33))
                    ' Neither time has a range test of its own, so only the control's limits
                    ' apply.
                    frmMain.nudmmbTiempoGPSOff.Value = CInt(tokens(34))


                    ' Tokens 35 and 36 feed nudmmbRadioBorneo.
                    numero1 = CInt(tokens(35))
                    numero2 = CInt(tokens(36))
                    resultadoNumerico = numero1 * 256 + numero2
                    ' A value of 1000 or more leaves the control unchanged.
                    If (resultadoNumerico < 1000) Then
                        ' 999 is the largest value passed through.
                        frmMain.nudmmbRadioBorneo.Value = resultadoNumerico
                    End If

                    ' A one-digit value gets a leading zero. The last two digits are then shown
                    ' with a point between them: "25" shows "2.5", "7" shows "0.7", and "125"
                    ' shows "2.5".
                    If (tokens(37).Length = 1) Then
                        ' The padded text is written back into tokens(37). No later line reads
                        ' token 37.
                        tokens(37) = "0" + tokens(37)
                    End If
                    ' An empty token has length 0, so it is not padded and Substring(-2) fails.
                    ' The next line then fails too, and txtmmbMinCalidadGPS keeps its old text.
                    tokens(37) = tokens(37).Substring(tokens(37).Length - 2)
                    ' The text is built from the token's own characters, not through CInt, so it
                    ' is never checked for digits.
                    frmMain.txtmmbMinCalidadGPS.Text = tokens(37).Substring(0, 1) + "." + tokens(37).Substring(1, 1)
                    ' Token 38 goes straight to the control.
                    frmMain.nudmmbMinCantidadSatelites.Value = CInt(tokens(38))

                    ' These range checks keep the selection below 3, hours below 24 and minutes
                    ' below 60. Larger values leave the control unchanged.
                    If (CInt(tokens(39)) < 3) Then
                        frmMain.cmbmmbDesviohorario.SelectedIndex = CInt(tokens(39))
                    End If
                    If (CInt(tokens(40)) < 24) Then
                        frmMain.nudmmbDesvioHoras.Value = CInt(tokens(40))
                    End If
                    If (CInt(tokens(41)) < 60) Then
                        frmMain.nudmmbDesvioMinutos.Value = CInt(tokens(41))
                    End If

                    ' Month indexes 0 to 12 are accepted, and 13 or more leaves the combo
                    ' unchanged.
                    If (CInt(tokens(42)) < 13) Then
                        ' Index 12 is the largest accepted. A combo with fewer items rejects
                        ' larger indexes by itself.
                        frmMain.cmbmmbMesAdelantoHora.SelectedIndex = CInt(tokens(42))
                    End If
                    If (CInt(tokens(43)) < 13) Then
                        frmMain.cmbmmbMesAtrasoHora.SelectedIndex = CInt(tokens(43))
                    End If


                End If

            ' &H119 is 281. &H12 is 18 tokens, six groups of three.
            Case &H119
                If (CInt(tokens(5)) = &H12) Then
                    ' Outputs 5 to 9 and the power output take three tokens each from token 6:
                    ' configuration index, then a 16-bit time, ending at token 23.
                    frmMain.cmbmmbConfSalida5.SelectedIndex = CInt(tokens(6))
                    ' The output 5 time is tokens 7 and 8. The groups continue every three tokens:
                    ' output 6 at 9, 7 at 12, 8 at 15, 9 at 18, and the power output at 21.
                    numero1 = CInt(tokens(7))
                    numero2 = CInt(tokens(8))
                    resultadoNumerico = numero1 * 256 + numero2
                    frmMain.txtmmbTmpSal5.Text = Mod_Funciones.ConvertirEnteroDecimal(resultadoNumerico, 3, 1)

                    frmMain.cmbmmbConfSalida6.SelectedIndex = CInt(tokens(9))
                    numero1 = CInt(tokens(10))
                    numero2 = CInt(tokens(11))
                    resultadoNumerico = numero1 * 256 + numero2
                    frmMain.txtmmbTmpSal6.Text = Mod_Funciones.ConvertirEnteroDecimal(resultadoNumerico, 3, 1)

                    frmMain.cmbmmbConfSalida7.SelectedIndex = CInt(tokens(12))
                    numero1 = CInt(tokens(13))
                    numero2 = CInt(tokens(14))
                    resultadoNumerico = numero1 * 256 + numero2
                    frmMain.txtmmbTmpSal7.Text = Mod_Funciones.ConvertirEnteroDecimal(resultadoNumerico, 3, 1)

                    frmMain.cmbmmbConfSalida8.SelectedIndex = CInt(tokens(15))
                    numero1 = CInt(tokens(16))
                    numero2 = CInt(tokens(17))
                    resultadoNumerico = numero1 * 256 + numero2
                    frmMain.txtmmbTmpSal8.Text = Mod_Funciones.ConvertirEnteroDecimal(resultadoNumerico, 3, 1)

                    frmMain.cmbmmbConfSalida9.SelectedIndex = CInt(tokens(18))
                    numero1 = CInt(tokens(19))
                    numero2 = CInt(tokens(20))
                    resultadoNumerico = numero1 * 256 + numero2
                    frmMain.txtmmbTmpSal9.Text = Mod_Funciones.ConvertirEnteroDecimal(resultadoNumerico, 3, 1)

                    ' The power output takes the last group, tokens 21 to 23.
                    frmMain.cmbmmbConfSalidaPot.SelectedIndex = CInt(tokens(21))
                    numero1 = CInt(tokens(22))
                    numero2 = CInt(tokens(23))
                    resultadoNumerico = numero1 * 256 + numero2
                    frmMain.txtmmbTmpSalPot.Text = Mod_Funciones.ConvertirEnteroDecimal(resultadoNumerico, 3, 1)

                End If

            ' &H12B is 299. &H2B is 43 tokens, 6 to 48.
            Case &H12B
                If (CInt(tokens(5)) = &H2B) Then
                    ' Same input-mode layout as inputs 1 and 2: positions 6 and 7 pick the mode,
                    ' and position 5 drives the push-button flag.
                    binario = Mod_Funciones.IntegerToBinaryString(CInt(tokens(6)))
                    If (Mod_Funciones.CharAt(binario, 6) = "0" And Mod_Funciones.CharAt(binario, 7) = "0") Then
                        frmMain.rbnmmbEntradaAnal3_deshabilitada.Checked = True
                    ElseIf (Mod_Funciones.CharAt(binario, 6) = "0" And Mod_Funciones.CharAt(binario, 7) = "1") Then
                        frmMain.rbnmmbEntradaAnal3_Tension.Checked = True
                    ElseIf (Mod_Funciones.CharAt(binario, 6) = "1" And Mod_Funciones.CharAt(binario, 7) = "0") Then
                        frmMain.rbnmmbEntradaAnal3_Corriente.Checked = True
                    End If
                    If (Mod_Funciones.CharAt(binario, 5) = "0") Then
                        frmMain.chkPulsanteEntradaAnal3.CheckState = CheckState.Unchecked
                    End If
                    If (Mod_Funciones.CharAt(binario, 5) = "1") Then
                        frmMain.chkPulsanteEntradaAnal3.CheckState = CheckState.Checked
                    End If

                    ' Tokens 7 and 8 form the alarm level for input 3, formatted like inputs 1 and
                    ' 2.
                    numero1 = CInt(tokens(7))
                    numero2 = CInt(tokens(8))
                    resultadoNumerico = numero1 * 256 + numero2
                    resultadoNumericoString = CStr(resultadoNumerico)
                    If (resultadoNumericoString.Length <= 3) Then
                        resultadoNumericoString = "000" + resultadoNumericoString
                    End If
                    resultadoNumericoString = resultadoNumericoString.Substring(resultadoNumericoString.Length - 4)
                    resultadoNumericoString = resultadoNumericoString.Substring(0, resultadoNumericoString.Length - 2) + "." + resultadoNumericoString.Substring(resultadoNumericoString.Length - 2)
                    frmMain.txtmmbEnt3_Alarma.Text = resultadoNumericoString

                    ' In each routing byte, position 7 drives an Ethernet checkbox and position 6
                    ' an NMEA checkbox, and any other character clears it. Tokens 9, 10, 14 and 15
                    ' serve channels 1, 2, LAN and Iridium.
                    binario = Mod_Funciones.IntegerToBinaryString(CInt(tokens(9)))
                    ' Only "1" checks the box, and any other character clears it, so these boxes
                    ' always end in a set state once the byte converts.
                    If (Mod_Funciones.CharAt(binario, 7) = "1") Then
                        frmMain.chkmmbEthernet1.Checked = True
                    Else
                        frmMain.chkmmbEthernet1.Checked = False
                    End If
                    If (Mod_Funciones.CharAt(binario, 6) = "1") Then
                        frmMain.chkmmbNMEA1.Checked = True
                    Else
                        frmMain.chkmmbNMEA1.Checked = False
                    End If
                    binario = Mod_Funciones.IntegerToBinaryString(CInt(tokens(10)))
                    If (Mod_Funciones.CharAt(binario, 7) = "1") Then
                        frmMain.chkmmbEthernet2.Checked = True
                    Else
                        frmMain.chkmmbEthernet2.Checked = False
                    End If
                    If (Mod_Funciones.CharAt(binario, 6) = "1") Then
                        frmMain.chkmmbNMEA2.Checked = True
                    Else
                        frmMain.chkmmbNMEA2.Checked = False
                    End If


                    ' Token 11 is the mode byte for input 4.
                    binario = Mod_Funciones.IntegerToBinaryString(CInt(tokens(11)))
                    If (Mod_Funciones.CharAt(binario, 6) = "0" And Mod_Funciones.CharAt(binario, 7) = "0") Then
                        frmMain.rbnmmbEntradaAnal4_Deshabilitada.Checked = True
                    ElseIf (Mod_Funciones.CharAt(binario, 6) = "0" And Mod_Funciones.CharAt(binario, 7) = "1") Then
                        frmMain.rbnmmbEntradaAnal4_Tension.Checked = True
                    ElseIf (Mod_Funciones.CharAt(binario, 6) = "1" And Mod_Funciones.CharAt(binario, 7) = "0") Then
                        frmMain.rbnmmbEntradaAnal4_Corriente.Checked = True
                    End If
                    If (Mod_Funciones.CharAt(binario, 5) = "0") Then
                        frmMain.chkPulsanteEntradaAnal4.CheckState = CheckState.Unchecked
                    End If
                    If (Mod_Funciones.CharAt(binario, 5) = "1") Then
                        frmMain.chkPulsanteEntradaAnal4.CheckState = CheckState.Checked
                    End If

                    ' Tokens 12 and 13 form the alarm level for input 4.
                    numero1 = CInt(tokens(12))
                    numero2 = CInt(tokens(13))
                    resultadoNumerico = numero1 * 256 + numero2
                    resultadoNumericoString = CStr(resultadoNumerico)
                    If (resultadoNumericoString.Length <= 3) Then
                        resultadoNumericoString = "000" + resultadoNumericoString
                    End If
                    resultadoNumericoString = resultadoNumericoString.Substring(resultadoNumericoString.Length - 4)
                    resultadoNumericoString = resultadoNumericoString.Substring(0, resultadoNumericoString.Length - 2) + "." + resultadoNumericoString.Substring(resultadoNumericoString.Length - 2)
                    frmMain.txtmmbEnt4_Alarma.Text = resultadoNumericoString

                    binario = Mod_Funciones.IntegerToBinaryString(CInt(tokens(14)))
                    If (Mod_Funciones.CharAt(binario, 7) = "1") Then
                        frmMain.chkmmbEthernet_LAN.Checked = True
                    Else
                        frmMain.chkmmbEthernet_LAN.Checked = False
                    End If
                    If (Mod_Funciones.CharAt(binario, 6) = "1") Then
                        frmMain.chkmmbNMEA_LAN.Checked = True
                    Else
                        frmMain.chkmmbNMEA_LAN.Checked = False
                    End If

                    binario = Mod_Funciones.IntegerToBinaryString(CInt(tokens(15)))
                    If (Mod_Funciones.CharAt(binario, 7) = "1") Then
                        frmMain.chkmmbEthernet_Iridium.Checked = True
                    Else
                        frmMain.chkmmbEthernet_Iridium.Checked = False
                    End If
                    If (Mod_Funciones.CharAt(binario, 6) = "1") Then
                        frmMain.chkmmbNMEA_Iridium.Checked = True
                    Else
                        frmMain.chkmmbNMEA_Iridium.Checked = False
                    End If


                    ' Token 16 is the mode byte for input 5, and tokens 17 and 18 carry its alarm
                    ' level.
                    binario = Mod_Funciones.IntegerToBinaryString(CInt(tokens(16)))
                    If (Mod_Funciones.CharAt(binario, 6) = "0" And Mod_Funciones.CharAt(binario, 7) = "0") Then
                        frmMain.rbnmmbEntradaAnal5_Deshabilitada.Checked = True
                    ElseIf (Mod_Funciones.CharAt(binario, 6) = "0" And Mod_Funciones.CharAt(binario, 7) = "1") Then
                        frmMain.rbnmmbEntradaAnal5_Tension.Checked = True
                    ElseIf (Mod_Funciones.CharAt(binario, 6) = "1" And Mod_Funciones.CharAt(binario, 7) = "0") Then
                        frmMain.rbnmmbEntradaAnal5_Corriente.Checked = True
                    End If
                    If (Mod_Funciones.CharAt(binario, 5) = "0") Then
                        frmMain.chkPulsanteEntradaAnal5.CheckState = CheckState.Unchecked
                    End If
                    If (Mod_Funciones.CharAt(binario, 5) = "1") Then
                        frmMain.chkPulsanteEntradaAnal5.CheckState = CheckState.Checked
                    End If

                    numero1 = CInt(tokens(17))
                    numero2 = CInt(tokens(18))
                    resultadoNumerico = numero1 * 256 + numero2
                    resultadoNumericoString = CStr(resultadoNumerico)
                    If (resultadoNumericoString.Length <= 3) Then
                        resultadoNumericoString = "000" + resultadoNumericoString
                    End If
                    resultadoNumericoString = resultadoNumericoString.Substring(resultadoNumericoString.Length - 4)
                    resultadoNumericoString = resultadoNumericoString.Substring(0, resultadoNumericoString.Length - 2) + "." + resultadoNumericoString.Substring(resultadoNumericoString.Length - 2)
                    frmMain.txtmmbEnt5_Alarma.Text = resultadoNumericoString


                    ' Single-byte Iridium values.
                    frmMain.nudmmbResetIridiumSinRegistrar.Value = CInt(tokens(19))


                    frmMain.nudmmbMaxMensajesIridimDia.Value = CInt(tokens(20))

                    ' Token 21 is the mode byte for input 6, and tokens 22 and 23 carry its alarm
                    ' level.
                    binario = Mod_Funciones.IntegerToBinaryString(CInt(tokens(21)))
                    If (Mod_Funciones.CharAt(binario, 6) = "0" And Mod_Funciones.CharAt(binario, 7) = "0") Then
                        frmMain.rbnmmbEntradaAnal6_Deshabilitada.Checked = True
                    ElseIf (Mod_Funciones.CharAt(binario, 6) = "0" And Mod_Funciones.CharAt(binario, 7) = "1") Then
                        frmMain.rbnmmbEntradaAnal6_Tension.Checked = True
                    ElseIf (Mod_Funciones.CharAt(binario, 6) = "1" And Mod_Funciones.CharAt(binario, 7) = "0") Then
                        frmMain.rbnmmbEntradaAnal6_Corriente.Checked = True
                    End If
                    If (Mod_Funciones.CharAt(binario, 5) = "0") Then
                        frmMain.chkPulsanteEntradaAnal6.CheckState = CheckState.Unchecked
                    End If
                    If (Mod_Funciones.CharAt(binario, 5) = "1") Then
                        frmMain.chkPulsanteEntradaAnal6.CheckState = CheckState.Checked
                    End If

                    numero1 = CInt(tokens(22))
                    numero2 = CInt(tokens(23))
                    resultadoNumerico = numero1 * 256 + numero2
                    resultadoNumericoString = CStr(resultadoNumerico)
                    If (resultadoNumericoString.Length <= 3) Then
                        resultadoNumericoString = "000" + resultadoNumericoString
                    End If
                    resultadoNumericoString = resultadoNumericoString.Substring(resultadoNumericoString.Length - 4)
                    resultadoNumericoString = resultadoNumericoString.Substring(0, resultadoNumericoString.Length - 2) + "." + resultadoNumericoString.Substring(resultadoNumericoString.Length - 2)
                    frmMain.txtmmbEnt6_Alarma.Text = resultadoNumericoString


                    binario = Mod_Funciones.IntegerToBinaryString(CInt(tokens(24)))
                    ' Only position 7 of this byte is read.
                    If (Mod_Funciones.CharAt(binario, 7) = "0") Then
                        frmMain.chkmmbDispositivosIridium.CheckState = CheckState.Unchecked
                    Else 'Activado
                        frmMain.chkmmbDispositivosIridium.CheckState = CheckState.Checked
                    End If


                    ' Token 25 is used unchanged as the index, with no &HFF test.
                    frmMain.cmbmmbPuertoIridium.SelectedIndex = CInt(tokens(25))

                    ' The MMSI is a 32-bit value from four bytes, high byte first, built the same
                    ' way as the PUK.
                    numero1 = CInt(tokens(26)) * 256 + CInt(tokens(27))
                    numero2 = CInt(tokens(28)) * 256 + CInt(tokens(29))
                    resultadoNumerico = numero1 * 65536 + numero2
                    ' There is no upper limit here, unlike the PUK.
                    frmMain.nudmmbNumeroMMSI.Value = resultadoNumerico
                    ' Token 30 is a plain index.
                    frmMain.cmbmmbCanalAis.SelectedIndex = CInt(tokens(30))
                    ' DAC is a two-byte value, high byte first.
                    resultadoNumerico = CInt(tokens(31)) * 256 + CInt(tokens(32))
                    ' Tokens 31 and 32 give the value: 0 and 235 give 235.
                    frmMain.nudmmbDAC.Value = resultadoNumerico
                    ' Token 33 is a single byte.
                    frmMain.nudnudmmbFI.Value = CInt(tokens(33))

                    ' Tokens 34 and 35 are combo indexes.
                    frmMain.cmbmmbCorrientePanelSolar.SelectedIndex = CInt(tokens(34))
                    frmMain.cmbmmbCorrienteBaliza.SelectedIndex = CInt(tokens(35))

                    numero1 = CInt(tokens(36))
                    numero2 = CInt(tokens(37))
                    resultadoNumerico = numero1 * 256 + numero2
                    ' The three values from tokens 36 to 41 are two-byte values, formatted with
                    ' arguments 2 and 2.
                    frmMain.txtmmbMaxCorrienteBaliza.Text = Mod_Funciones.ConvertirEnteroDecimal(resultadoNumerico, 2, 2)

                    numero1 = CInt(tokens(38))
                    numero2 = CInt(tokens(39))
                    resultadoNumerico = numero1 * 256 + numero2
                    ' Tokens 38 and 39, with the same 2 and 2 formatting.
                    frmMain.txtmmbBuenFnoche.Text = Mod_Funciones.ConvertirEnteroDecimal(resultadoNumerico, 2, 2)

                    numero1 = CInt(tokens(40))
                    numero2 = CInt(tokens(41))
                    resultadoNumerico = numero1 * 256 + numero2
                    ' Tokens 40 and 41, with the same formatting.
                    frmMain.txtmmbMinDetecNoche.Text = Mod_Funciones.ConvertirEnteroDecimal(resultadoNumerico, 2, 2)


                    ' Token 42 is a single byte.
                    frmMain.nudmmbTmpDetectDia.Value = CInt(tokens(42))

                    ' Tokens 43 and 44 are combo indexes, and tokens 45 and 46 are single-byte
                    ' values.
                    frmMain.cmbmmbRaconAis1.SelectedIndex = CInt(tokens(43))
                    frmMain.cmbmmbRaconAis2.SelectedIndex = CInt(tokens(44))
                    frmMain.nudmmbPeriodoTXAis.Value = CInt(tokens(45))
                    frmMain.nudMinInterrogacionMF12.Value = CInt(tokens(46))

                    ' Tokens 47 and 48 close the block, high byte first. Token 48 is the last of
                    ' the 43-token size.
                    resultadoNumerico = CInt(tokens(47)) * 256 + CInt(tokens(48))
                    frmMain.nudmmbMaximaVariacionDist.Value = resultadoNumerico
                End If

            ' &H156 is 342. &HA is 10 tokens, 6 to 15: five for latitude, then five for longitude.
            Case &H156
                If (CInt(tokens(5)) = &HA) Then
                    ' Token 6 is the latitude degrees and token 7 the minutes.
                    frmMain.nudmmbGradosLatitud.Value = CInt(tokens(6))
                    frmMain.nudmmbMinutosLatitud.Value = CInt(tokens(7))
                    ' Degrees and minutes are single bytes, and the part after the minutes is a
                    ' two-byte value, high byte first. The longitude uses the same layout from
                    ' token 11.
                    frmMain.nudmmbMilesMinutosLatitud.Value = CInt(tokens(8)) * 256 + CInt(tokens(9))
                    ' Token 10 is the index for cmbmmbN_S_Teorica.
                    frmMain.cmbmmbN_S_Teorica.SelectedIndex = CInt(tokens(10))
                    frmMain.nudmmbGradosLongitud.Value = CInt(tokens(11))
                    frmMain.nudmmbMinutosLongitud.Value = CInt(tokens(12))
                    ' Tokens 13 and 14: 1 and 244 give 256 + 244 = 500.
                    frmMain.nudmmbMilesMinutosLongitud.Value = CInt(tokens(13)) * 256 + CInt(tokens(14))
                    ' Token 15 ends the block.
                    frmMain.cmbmmbE_O_Teorica.SelectedIndex = CInt(tokens(15))
                End If

            ' &H160 is 352. &H20 is 32 tokens, 6 to 37: two 16-token halves, each a count followed
            ' by 15 code slots.
            Case &H160
                If (CInt(tokens(5)) = &H20) Then
                    ' inicio de zona para centros de control
                    binario = ""
                    ' The first number has 15 slots, tokens 7 to 21. The count in token 6 alone
                    ' sets how many codes become characters. The second number's count is always
                    ' read from token 22, and its characters start at token 23, whatever the first
                    ' count was. No printable-character filter is applied here.
                    tamañoEspecificacion = CInt(tokens(6))
                    If (contCarac > &HF) Then
                        contCarac = &HF
                    End If
                    ' A count of 0 or below leaves the first number empty. A count of 16 or more
                    ' runs into token 22, the second count, and on into the second number's codes.
                    For contador = 7 To 7 + tamañoEspecificacion - 1 Step 1
                        ' A code that CInt or Chr rejects skips only that character.
                        binario = binario + Chr(CInt(tokens(contador)))

                    Next contador
                    frmMain.txtmmbCentroControl1GSM1.Text = binario

                    binario = ""
                    tamañoEspecificacion = CInt(tokens(22))
                    If (contCarac > &HF) Then
                        contCarac = &HF
                    End If
                    ' A count of 15 ends at token 37, the last token of the block.
                    For contador = 23 To 23 + tamañoEspecificacion - 1 Step 1
                        binario = binario + Chr(CInt(tokens(contador)))
                    Next contador
                    frmMain.txtmmbCentroControl2GSM1.Text = binario
                End If

            ' &H180 is 384. &H30 is 48 tokens, 6 to 53.
            Case &H180
                If (CInt(tokens(5)) = &H30) Then
                    ' Tokens 6 and 7 form PIN 2.
                    numero1 = CInt(tokens(6))
                    numero2 = CInt(tokens(7))
                    resultadoNumerico = numero1 * 256 + numero2
                    If (resultadoNumerico < 9999) Then
                        frmMain.nudmmbPIN2.Value = resultadoNumerico
                    End If

                    ' The second GSM set uses the PIN and PUK layout of block 0, with the same
                    ' limits of 9999 and 99999999, at tokens 6 to 11.
                    numero1 = CInt(tokens(8)) * 256 + CInt(tokens(9))
                    numero2 = CInt(tokens(10)) * 256 + CInt(tokens(11))
                    resultadoNumerico = numero1 * 65536 + numero2
                    If (resultadoNumerico <= 99999999) Then
                        frmMain.nudmmbPUK2.Value = resultadoNumerico
                    End If

                    ' The band byte uses the same positions as in block 0: 7 for auto-band, 4 down
                    ' to 0 for the single bands.
                    binario = Mod_Funciones.IntegerToBinaryString(CInt(tokens(12)))

                    If (Mod_Funciones.CharAt(binario, 7) = "0") Then
                        frmMain.chkmmbAutobanda2.CheckState = CheckState.Unchecked
                    Else 'Activado
                        frmMain.chkmmbAutobanda2.CheckState = CheckState.Checked
                    End If

                    If (Mod_Funciones.CharAt(binario, 4) = "0") Then
                        frmMain.chkmmbPCS1900_2.CheckState = CheckState.Unchecked
                    Else 'Activado
                        frmMain.chkmmbPCS1900_2.CheckState = CheckState.Checked
                    End If

                    If (Mod_Funciones.CharAt(binario, 3) = "0") Then
                        frmMain.chkmmbPCS1800_2.CheckState = CheckState.Unchecked
                    Else 'Activado
                        frmMain.chkmmbPCS1800_2.CheckState = CheckState.Checked
                    End If

                    If (Mod_Funciones.CharAt(binario, 2) = "0") Then
                        frmMain.chkmmbDCS1800_2.CheckState = CheckState.Unchecked
                    Else 'Activado
                        frmMain.chkmmbDCS1800_2.CheckState = CheckState.Checked
                    End If

                    If (Mod_Funciones.CharAt(binario, 1) = "0") Then
                        frmMain.chkmmbGSM900_2.CheckState = CheckState.Unchecked
                    Else 'Activado
                        frmMain.chkmmbGSM900_2.CheckState = CheckState.Checked
                    End If

                    If (Mod_Funciones.CharAt(binario, 0) = "0") Then
                        frmMain.chkmmbGSM850_2.CheckState = CheckState.Unchecked
                    Else 'Activado
                        frmMain.chkmmbGSM850_2.CheckState = CheckState.Checked
                    End If
                    ' Tokens 13 to 16 fill DNS 1 and tokens 17 to 20 fill DNS 2 for the second
                    ' set, as raw text like the first set's DNS.
                    frmMain.txtmmbDNS1_a_2.Text = tokens(13)
                    frmMain.txtmmbDNS1_b_2.Text = tokens(14)
                    frmMain.txtmmbDNS1_c_2.Text = tokens(15)
                    frmMain.txtmmbDNS1_d_2.Text = tokens(16)

                    frmMain.txtmmbDNS2_a_2.Text = tokens(17)
                    frmMain.txtmmbDNS2_b_2.Text = tokens(18)
                    frmMain.txtmmbDNS2_c_2.Text = tokens(19)
                    frmMain.txtmmbDNS2_d_2.Text = tokens(20)


                    binario = ""
                    ' The count for the second APN is capped at 32, matching slots 22 to 53.
                    ' Unlike the first APN, control characters are not removed.
                    contCarac = CInt(tokens(21))
                    If (contCarac > &H20) Then
                        contCarac = &H20
                    End If
                    ' With the cap, the loop ends at token 53 at most. A count of 0 or below gives
                    ' an empty APN.
                    For contador = 22 To 22 + contCarac - 1 Step 1

                        ' A code that CInt or Chr rejects drops only that character.
                        binario = binario + Chr(CInt(tokens(contador)))
                    Next contador
                    frmMain.txtmmbAPN2.Text = binario
                End If

            ' &H1B0 is 432. This block and the next two share the &H21 size: a count in token 6
            ' and 32 slots, tokens 7 to 38.
            Case &H1B0
                If (CInt(tokens(5)) = &H21) Then
                    binario = ""
                    ' The loop length comes from token 6 alone. The block size of &H21 leaves 32
                    ' slots, tokens 7 to 38, and every code is converted, without the printable
                    ' filter.
                    marca = CInt(tokens(6))
                    If (contCarac > &H20) Then
                        contCarac = &H20
                    End If
                    ' marca has no upper limit. A count above 32 runs past token 38 and appends
                    ' any later fields, and each index past the end of the array fails and is
                    ' skipped.
                    For contador = 7 To 7 + marca - 1 Step 1
                        binario = binario + Chr(CInt(tokens(contador)))

                    Next contador
                    frmMain.txtmmbUsuarioGPRS2.Text = binario

                End If

            ' &H1D1 is 465. It fills txtmmbClaveGPRS2 exactly as the previous block fills the user
            ' text.
            Case &H1D1
                If (CInt(tokens(5)) = &H21) Then

                    binario = ""
                    marca = CInt(tokens(6))
                    If (contCarac > &H20) Then
                        contCarac = &H20
                    End If
                    For contador = 7 To 7 + marca - 1 Step 1
                        binario = binario + Chr(CInt(tokens(contador)))

                    Next contador
                    frmMain.txtmmbClaveGPRS2.Text = binario

                End If

            ' &H1F2 is 498. It uses the same layout to fill txtmmbDireccionGPRS2.
            Case &H1F2
                If (CInt(tokens(5)) = &H21) Then
                    binario = ""
                    marca = CInt(tokens(6))
                    If (contCarac > &H20) Then
                        contCarac = &H20
                    End If
                    For contador = 7 To 7 + marca - 1 Step 1
                        binario = binario + Chr(CInt(tokens(contador)))

                    Next contador
                    frmMain.txtmmbDireccionGPRS2.Text = binario

                End If

            ' &H213 is 531. &H26 is 38 tokens, 6 to 43.
            Case &H213
                If (CInt(tokens(5)) = &H26) Then
                    ' &HFF leaves the combo unchanged, as in the first GPRS block.
                    If (CInt(tokens(6)) <> &HFF) Then
                        frmMain.cmbmmbTipoConexionGRPS2.SelectedIndex = CInt(tokens(6))
                    End If

                    ' Tokens 7 and 8 form the second port, high byte first, like tokens 40 and 41
                    ' of the first GPRS block.
                    numero1 = CInt(tokens(7))
                    numero2 = CInt(tokens(8))
                    resultadoNumerico = numero1 * 256 + numero2
                    frmMain.nudmmbPuertoGPRS2.Value = resultadoNumerico
                    If (CInt(tokens(9)) <> &HFF) Then
                        frmMain.cmbmmbModoConexionGPRS2.SelectedIndex = CInt(tokens(9))
                    End If
                    ' Token 10 is a single byte.
                    frmMain.nudmmbMinSinClienteGPRS2.Value = CInt(tokens(10))

                    binario = Mod_Funciones.IntegerToBinaryString(CInt(tokens(11)))
                    ' Only "00" and "01" in positions 6 and 7 are handled. Any other pair leaves
                    ' the checkbox as it was.
                    If (Mod_Funciones.CharAt(binario, 6) = "0" And Mod_Funciones.CharAt(binario, 7) = "0") Then
                        frmMain.chkmmbEntradaAP_Habilitada.CheckState = CheckState.Unchecked
                    ElseIf (Mod_Funciones.CharAt(binario, 6) = "0" And Mod_Funciones.CharAt(binario, 7) = "1") Then
                        frmMain.chkmmbEntradaAP_Habilitada.CheckState = CheckState.Checked
                    End If
                    ' Position 5 uses the same two separate tests as the analog inputs.
                    If (Mod_Funciones.CharAt(binario, 5) = "0") Then
                        frmMain.chkPulsanteEntradaAP.CheckState = CheckState.Unchecked
                    End If
                    If (Mod_Funciones.CharAt(binario, 5) = "1") Then
                        frmMain.chkPulsanteEntradaAP.CheckState = CheckState.Checked
                    End If

                    binario = ""
                    ' Two control-centre numbers for the second GSM set, 15 slots each: the count
                    ' is at token 12 with text from token 13, and the count is at token 28 with
                    ' text from token 29.
                    marca = CInt(tokens(12))
                    If (contCarac > &HF) Then
                        contCarac = &HF
                    End If
                    ' A count of 0 or below empties the text. A count above 15 runs into token 28,
                    ' the second count.
                    For contador = 13 To 13 + marca - 1 Step 1
                        binario = binario + Chr(CInt(tokens(contador)))

                    Next contador
                    frmMain.txtmmbCentroControl1GSM2.Text = binario

                    binario = ""
                    marca = CInt(tokens(28))
                    If (contCarac > &HF) Then
                        contCarac = &HF
                    End If
                    ' A count of 15 ends at token 43, the last token of the block.
                    For contador = 29 To 29 + marca - 1 Step 1
                        binario = binario + Chr(CInt(tokens(contador)))

                    Next contador
                    frmMain.txtmmbCentroControl2GSM2.Text = binario

                End If

            ' &H3F9 is 1017. &H2D is 45 tokens, 6 to 50.
            Case &H3F9
                If (CInt(tokens(5)) = &H2D) Then
                    ' Type codes 0 to 3 name the model. Any other code leaves the text unchanged.
                    If (CInt(tokens(6)) = &H0) Then
                        frmMain.txtmmbDispositivo.Text = "MTU300"
                    End If
                    If (CInt(tokens(6)) = &H1) Then
                        frmMain.txtmmbDispositivo.Text = "MFUHF"

                    End If
                    If (CInt(tokens(6)) = &H2) Then
                        frmMain.txtmmbDispositivo.Text = "MMB02R"
                    End If
                    If (CInt(tokens(6)) = &H3) Then
                        frmMain.txtmmbDispositivo.Text = "MTU300-MF12"
                    End If

                    ' Hardware and firmware are shown as the raw token text.
                    frmMain.txtmmbHardware.Text = tokens(7)
                    frmMain.txtmmbFirmware.Text = tokens(8)

                    ' Tokens 9 and 10 form the serial number, high byte first.
                    numero1 = CInt(tokens(9))
                    numero2 = CInt(tokens(10))
                    resultadoNumerico = numero1 * 256 + numero2
                    ' The serial number is a two-byte value, 0 to 65535.
                    frmMain.txtmmbNumSerie.Text = CStr(resultadoNumerico)
                    ' The two tokens are joined with "-" exactly as received.
                    frmMain.txtmmbFechaFabricacion.Text = tokens(11) + "-" + tokens(12)

                    ' The token is a String. Comparing it with a number converts it numerically,
                    ' so "7" passes and "30" does not. Unlike most range checks in this method, an
                    ' out-of-range value sets the control to 0 instead of leaving it unchanged.
                    If (tokens(13) < 24) Then
                        frmMain.nudmmbHorasEnvioAutomIridium.Value = tokens(13)
                    Else
                        frmMain.nudmmbHorasEnvioAutomIridium.Value = 0
                    End If

                    ' Minutes follow the same pattern, with 60 as the limit and 0 written
                    ' otherwise.
                    If (tokens(14) < 60) Then
                        frmMain.nudmmbMinutosEnvioAutomIridium.Value = tokens(14)
                    Else
                        frmMain.nudmmbMinutosEnvioAutomIridium.Value = 0
                    End If

                    ' Factor A is three bytes, high byte first. Bytes 1, 134, 160 give 65536 + 134
                    ' * 256 + 160 = 100000. Each input has six tokens, A then B, starting at token
                    ' 15.
                    numero1 = CInt(tokens(15))
                    ' Here numero1 holds only the top byte and numero2 the lower two bytes.
                    numero2 = CInt(tokens(16)) * 256 + CInt(tokens(17))
                    resultadoNumerico = numero1 * 65536 + numero2
                    ' Factor A has no sign handling. It is formatted with arguments 3 and 2.
                    frmMain.txtmmbAnal1FactorA.Text = Mod_Funciones.ConvertirEnteroDecimal(resultadoNumerico, 3, 2)

                    ' Factor B for input 1 is tokens 18 to 20. Input N has factor A at token 15 +
                    ' 6 * (N - 1) and factor B three tokens later, so input 6 ends at token 50.
                    numero1 = CInt(tokens(18))
                    numero2 = CInt(tokens(19)) * 256 + CInt(tokens(20))
                    resultadoNumerico = numero1 * 65536 + numero2
                    ' Factor B is stored as sign and magnitude. &H800000 (8388608) in the 24-bit
                    ' value is the sign, and the rest is the magnitude. Bytes 128, 0, 100 give
                    ' 8388708, shown as "-" with magnitude 100. Bytes 0, 0, 100 give "+" with 100.
                    If (resultadoNumerico >= 8388608) Then
                        frmMain.cmbmmbSignoAnal1FactorB.SelectedItem = "-"
                        ' After the sign is removed, the magnitude is at most 16777215 - 8388608 =
                        ' 8388607.
                        resultadoNumerico = resultadoNumerico - 8388608
                    Else
                        frmMain.cmbmmbSignoAnal1FactorB.SelectedItem = "+"
                    End If
                    ' Only the magnitude is passed here. The sign goes to the combo.
                    frmMain.txtmmbAnal1FactorB.Text = Mod_Funciones.ConvertirEnteroDecimal(resultadoNumerico, 3, 2)

                    ' Input 2 factor A: tokens 21 to 23.
                    numero1 = CInt(tokens(21))
                    numero2 = CInt(tokens(22)) * 256 + CInt(tokens(23))
                    resultadoNumerico = numero1 * 65536 + numero2
                    frmMain.txtmmbAnal2FactorA.Text = Mod_Funciones.ConvertirEnteroDecimal(resultadoNumerico, 3, 2)

                    ' Input 2 factor B: tokens 24 to 26.
                    numero1 = CInt(tokens(24))
                    numero2 = CInt(tokens(25)) * 256 + CInt(tokens(26))
                    resultadoNumerico = numero1 * 65536 + numero2

                    If (resultadoNumerico >= 8388608) Then
                        frmMain.cmbmmbSignoAnal2FactorB.SelectedItem = "-"
                        resultadoNumerico = resultadoNumerico - 8388608
                    Else
                        frmMain.cmbmmbSignoAnal2FactorB.SelectedItem = "+"
                    End If

                    frmMain.txtmmbAnal2FactorB.Text = Mod_Funciones.ConvertirEnteroDecimal(resultadoNumerico, 3, 2)

                    ' Input 3: factor A at tokens 27 to 29, factor B at 30 to 32.
                    numero1 = CInt(tokens(27))
                    numero2 = CInt(tokens(28)) * 256 + CInt(tokens(29))
                    resultadoNumerico = numero1 * 65536 + numero2
                    frmMain.txtmmbAnal3FactorA.Text = Mod_Funciones.ConvertirEnteroDecimal(resultadoNumerico, 3, 2)

                    numero1 = CInt(tokens(30))
                    numero2 = CInt(tokens(31)) * 256 + CInt(tokens(32))
                    resultadoNumerico = numero1 * 65536 + numero2

                    If (resultadoNumerico >= 8388608) Then
                        frmMain.cmbmmbSignoAnal3FactorB.SelectedItem = "-"
                        resultadoNumerico = resultadoNumerico - 8388608
                    Else
                        frmMain.cmbmmbSignoAnal3FactorB.SelectedItem = "+"
                    End If

                    frmMain.txtmmbAnal3FactorB.Text = Mod_Funciones.ConvertirEnteroDecimal(resultadoNumerico, 3, 2)

                    ' Input 4: factor A at tokens 33 to 35, factor B at 36 to 38.
                    numero1 = CInt(tokens(33))
                    numero2 = CInt(tokens(34)) * 256 + CInt(tokens(35))
                    resultadoNumerico = numero1 * 65536 + numero2
                    frmMain.txtmmbAnal4FactorA.Text = Mod_Funciones.ConvertirEnteroDecimal(resultadoNumerico, 3, 2)

                    numero1 = CInt(tokens(36))
                    numero2 = CInt(tokens(37)) * 256 + CInt(tokens(38))
                    resultadoNumerico = numero1 * 65536 + numero2

                    If (resultadoNumerico >= 8388608) Then
                        frmMain.cmbmmbSignoAnal4FactorB.SelectedItem = "-"
                        resultadoNumerico = resultadoNumerico - 8388608
                    Else
                        frmMain.cmbmmbSignoAnal4FactorB.SelectedItem = "+"
                    End If
                    frmMain.txtmmbAnal4FactorB.Text = Mod_Funciones.ConvertirEnteroDecimal(resultadoNumerico, 3, 2)


                    ' Input 5: factor A at tokens 39 to 41, factor B at 42 to 44.
                    numero1 = CInt(tokens(39))
                    numero2 = CInt(tokens(40)) * 256 + CInt(tokens(41))
                    resultadoNumerico = numero1 * 65536 + numero2
                    frmMain.txtmmbAnal5FactorA.Text = Mod_Funciones.ConvertirEnteroDecimal(resultadoNumerico, 3, 2)

                    numero1 = CInt(tokens(42))
                    numero2 = CInt(tokens(43)) * 256 + CInt(tokens(44))
                    resultadoNumerico = numero1 * 65536 + numero2

                    If (resultadoNumerico >= 8388608) Then
                        frmMain.cmbmmbSignoAnal5FactorB.SelectedItem = "-"
                        resultadoNumerico = resultadoNumerico - 8388608
                    Else
                        frmMain.cmbmmbSignoAnal5FactorB.SelectedItem = "+"
                    End If
                    frmMain.txtmmbAnal5FactorB.Text = Mod_Funciones.ConvertirEnteroDecimal(resultadoNumerico, 3, 2)

                    ' Input 6: factor A at tokens 45 to 47, factor B at 48 to 50.
                    numero1 = CInt(tokens(45))
                    numero2 = CInt(tokens(46)) * 256 + CInt(tokens(47))
                    resultadoNumerico = numero1 * 65536 + numero2
                    frmMain.txtmmbAnal6FactorA.Text = Mod_Funciones.ConvertirEnteroDecimal(resultadoNumerico, 3, 2)

                    numero1 = CInt(tokens(48))
                    numero2 = CInt(tokens(49)) * 256 + CInt(tokens(50))
                    resultadoNumerico = numero1 * 65536 + numero2

                    If (resultadoNumerico >= 8388608) Then
                        frmMain.cmbmmbSignoAnal6FactorB.SelectedItem = "-"
                        resultadoNumerico = resultadoNumerico - 8388608
                    Else
                        frmMain.cmbmmbSignoAnal6FactorB.SelectedItem = "+"
                    End If

                    frmMain.txtmmbAnal6FactorB.Text = Mod_Funciones.ConvertirEnteroDecimal(resultadoNumerico, 3, 2)
                    ' tokens(8) is the firmware text shown above, compared here as a number.
                    ' Values of 79 or more start MMB02_DescubrirParametrosMMB02 and show the
                    ' progress bar. This runs after every field of this block has been filled.
                    If (tokens(8) >= 79) Then
                        ' If this call throws, On Error Resume Next carries on to the next line,
                        ' so the progress bar is still shown.
                        Mod_MMB02_Main.MMB02_DescubrirParametrosMMB02()
                        Mod_Funciones.MostrarBarraProgreso(True)
                    End If

                End If

            ' &H426 is 1062. &H1B is 27 tokens, 6 to 32.
            Case &H426
                If (CInt(tokens(5)) = &H1B) Then
                    ' The power-input factors use the same three-byte layout as the analog
                    ' factors, with the same sign position for factor B.
                    numero1 = CInt(tokens(6))
                    ' Tokens 6 to 8 form factor A, and tokens 9 to 11 form factor B.
                    numero2 = CInt(tokens(7)) * 256 + CInt(tokens(8))
                    resultadoNumerico = numero1 * 65536 + numero2
                    frmMain.txtmmbAPotFactorA.Text = Mod_Funciones.ConvertirEnteroDecimal(resultadoNumerico, 3, 2)

                    numero1 = CInt(tokens(9))
                    numero2 = CInt(tokens(10)) * 256 + CInt(tokens(11))
                    resultadoNumerico = numero1 * 65536 + numero2
                    If (resultadoNumerico >= 8388608) Then
                        frmMain.cmbmmbSignoAPotFactorB.SelectedItem = "-"
                        resultadoNumerico = resultadoNumerico - 8388608
                    Else
                        frmMain.cmbmmbSignoAPotFactorB.SelectedItem = "+"
                    End If
                    frmMain.txtmmbAPotFactorB.Text = Mod_Funciones.ConvertirEnteroDecimal(resultadoNumerico, 3, 2)

                    ' Tokens 12 to 17 are the unit indexes for inputs 1 to 6, one byte each.
                    frmMain.cmbmmbUnidadAnal1.SelectedIndex = CInt(tokens(12))
                    frmMain.cmbmmbUnidadAnal2.SelectedIndex = CInt(tokens(13))
                    frmMain.cmbmmbUnidadAnal3.SelectedIndex = CInt(tokens(14))
                    frmMain.cmbmmbUnidadAnal4.SelectedIndex = CInt(tokens(15))
                    frmMain.cmbmmbUnidadAnal5.SelectedIndex = CInt(tokens(16))
                    frmMain.cmbmmbUnidadAnal6.SelectedIndex = CInt(tokens(17))
                    ' Token 18 is a combo index and token 19 a single-byte value.
                    frmMain.cmbmmbPuertoAimar.SelectedIndex = CInt(tokens(18))
                    frmMain.nudmmbFrecuenciaTramaMMB02.Value = CInt(tokens(19))
                    ' The stored value is offset by 2. A value of 2 selects the first item, and a
                    ' value of 1 gives -1, which leaves no item selected.
                    frmMain.cmbmmbUnidadAnalogicaPotencia.SelectedIndex = CInt(tokens(20)) - 2
                    ' The stored value is offset by 1. A value of 1 selects the first item, and 0
                    ' gives -1, which leaves no item selected.
                    frmMain.cmbmmbPotenciaRadioCraft.SelectedIndex = CInt(tokens(21)) - 1
                    ' Ten single-byte values, tokens 22 to 31.
                    frmMain.nudmmbBalizaHija1.Value = CInt(tokens(22))
                    ' nudmmbBalizaHijaN reads token 21 + N, so the tenth reads token 31.
                    frmMain.nudmmbBalizaHija2.Value = CInt(tokens(23))
                    frmMain.nudmmbBalizaHija3.Value = CInt(tokens(24))
                    frmMain.nudmmbBalizaHija4.Value = CInt(tokens(25))
                    frmMain.nudmmbBalizaHija5.Value = CInt(tokens(26))
                    frmMain.nudmmbBalizaHija6.Value = CInt(tokens(27))
                    frmMain.nudmmbBalizaHija7.Value = CInt(tokens(28))
                    frmMain.nudmmbBalizaHija8.Value = CInt(tokens(29))
                    frmMain.nudmmbBalizaHija9.Value = CInt(tokens(30))
                    frmMain.nudmmbBalizaHija10.Value = CInt(tokens(31))
                    ' This is a single byte, not a two-byte value, formatted with arguments 2 and
                    ' 1.
                    frmMain.txtmmbRetardoRespuestaRadiomodem.Text = Mod_Funciones.ConvertirEnteroDecimal(CInt(tokens(32)), 2, 1)
                End If

            ' &H44C is 1100. cmbAisMsg8_N reads token N + 5.
            Case &H44C
                If (CInt(tokens(5)) = &H1F) Then
                    ' 31 selections, one byte each, tokens 6 to 36, matching the block size of
                    ' &H1F.
                    frmMain.cmbAisMsg8_1.SelectedIndex = CInt(tokens(6))
                    frmMain.cmbAisMsg8_2.SelectedIndex = CInt(tokens(7))
                    frmMain.cmbAisMsg8_3.SelectedIndex = CInt(tokens(8))
                    frmMain.cmbAisMsg8_4.SelectedIndex = CInt(tokens(9))
                    frmMain.cmbAisMsg8_5.SelectedIndex = CInt(tokens(10))
                    frmMain.cmbAisMsg8_6.SelectedIndex = CInt(tokens(11))
                    frmMain.cmbAisMsg8_7.SelectedIndex = CInt(tokens(12))
                    frmMain.cmbAisMsg8_8.SelectedIndex = CInt(tokens(13))
                    frmMain.cmbAisMsg8_9.SelectedIndex = CInt(tokens(14))
                    frmMain.cmbAisMsg8_10.SelectedIndex = CInt(tokens(15))
                    frmMain.cmbAisMsg8_11.SelectedIndex = CInt(tokens(16))
                    frmMain.cmbAisMsg8_12.SelectedIndex = CInt(tokens(17))
                    frmMain.cmbAisMsg8_13.SelectedIndex = CInt(tokens(18))
                    frmMain.cmbAisMsg8_14.SelectedIndex = CInt(tokens(19))
                    frmMain.cmbAisMsg8_15.SelectedIndex = CInt(tokens(20))
                    ' cmbAisMsg8_16 reads token 21, which is 16 + 5.
                    frmMain.cmbAisMsg8_16.SelectedIndex = CInt(tokens(21))
                    frmMain.cmbAisMsg8_17.SelectedIndex = CInt(tokens(22))
                    frmMain.cmbAisMsg8_18.SelectedIndex = CInt(tokens(23))
                    frmMain.cmbAisMsg8_19.SelectedIndex = CInt(tokens(24))
                    frmMain.cmbAisMsg8_20.SelectedIndex = CInt(tokens(25))
                    frmMain.cmbAisMsg8_21.SelectedIndex = CInt(tokens(26))
                    frmMain.cmbAisMsg8_22.SelectedIndex = CInt(tokens(27))
                    frmMain.cmbAisMsg8_23.SelectedIndex = CInt(tokens(28))
                    frmMain.cmbAisMsg8_24.SelectedIndex = CInt(tokens(29))
                    frmMain.cmbAisMsg8_25.SelectedIndex = CInt(tokens(30))
                    frmMain.cmbAisMsg8_26.SelectedIndex = CInt(tokens(31))
                    frmMain.cmbAisMsg8_27.SelectedIndex = CInt(tokens(32))
                    frmMain.cmbAisMsg8_28.SelectedIndex = CInt(tokens(33))
                    frmMain.cmbAisMsg8_29.SelectedIndex = CInt(tokens(34))
                    frmMain.cmbAisMsg8_30.SelectedIndex = CInt(tokens(35))
                    ' The 31st combo reads token 36, the last token of the block.
                    frmMain.cmbAisMsg8_31.SelectedIndex = CInt(tokens(36))
                End If

            ' &H46B is 1131. &H10 is 16 tokens, 6 to 21.
            Case &H46B
                If (CInt(tokens(5)) = &H10) Then

                    ' Seven two-byte minima, high byte first, in tokens 6 to 19: six inputs, then
                    ' the AP input. Two single bytes follow at tokens 20 and 21.
                    resultadoNumerico = CInt(tokens(6)) * 256 + CInt(tokens(7))
                    ' All seven minima use the 2 and 2 formatting, like the values from tokens 36
                    ' to 41 of block &H12B.
                    frmMain.txtmmbMinimaAnal1.Text = Mod_Funciones.ConvertirEnteroDecimal(resultadoNumerico, 2, 2)
                    resultadoNumerico = CInt(tokens(8)) * 256 + CInt(tokens(9))
                    frmMain.txtmmbMinimaAnal2.Text = Mod_Funciones.ConvertirEnteroDecimal(resultadoNumerico, 2, 2)

                    resultadoNumerico = CInt(tokens(10)) * 256 + CInt(tokens(11))
                    frmMain.txtmmbMinimaAnal3.Text = Mod_Funciones.ConvertirEnteroDecimal(resultadoNumerico, 2, 2)

                    resultadoNumerico = CInt(tokens(12)) * 256 + CInt(tokens(13))
                    frmMain.txtmmbMinimaAnal4.Text = Mod_Funciones.ConvertirEnteroDecimal(resultadoNumerico, 2, 2)

                    resultadoNumerico = CInt(tokens(14)) * 256 + CInt(tokens(15))
                    frmMain.txtmmbMinimaAnal5.Text = Mod_Funciones.ConvertirEnteroDecimal(resultadoNumerico, 2, 2)

                    resultadoNumerico = CInt(tokens(16)) * 256 + CInt(tokens(17))
                    frmMain.txtmmbMinimaAnal6.Text = Mod_Funciones.ConvertirEnteroDecimal(resultadoNumerico, 2, 2)

                    resultadoNumerico = CInt(tokens(18)) * 256 + CInt(tokens(19))
                    ' The AP minimum is the seventh pair, tokens 18 and 19.
                    frmMain.txtmmbMinimaAnalAP.Text = Mod_Funciones.ConvertirEnteroDecimal(resultadoNumerico, 2, 2)

                    ' Tokens 20 and 21 are single bytes for the last two controls.
                    frmMain.nudmmbLanFrecuenciaMensajes.Value = CInt(tokens(20))
                    frmMain.nudmmbMaxsinNoticias.Value = CInt(tokens(21))

                End If

            ' &H239 is 569, which is 531 + 38 from the block before it. Each description block
            ' that follows adds 42.
            Case &H239
                If (CInt(tokens(5)) = &H2A) Then
                    binario = ""
                    ' Descriptions have no length byte. Each takes exactly 14 codes (tokens 6 to
                    ' 19, 20 to 33 and 34 to 47), and every code becomes a character, padding
                    ' included.
                    For contador = 6 To 19 Step 1
                        ' A code that CInt or Chr rejects is dropped, so a description can come
                        ' out shorter than 14 characters.
                        binario = binario + Chr(CInt(tokens(contador)))

                    Next contador
                    ' Analog input 1 takes the first slot, tokens 6 to 19.
                    frmMain.txtmmbDescripcionAnal1.Text = binario

                    binario = ""
                    For contador = 20 To 33 Step 1
                        binario = binario + Chr(CInt(tokens(contador)))

                    Next contador
                    frmMain.txtmmbDescripcionAnal2.Text = binario

                    binario = ""
                    For contador = 34 To 47 Step 1
                        binario = binario + Chr(CInt(tokens(contador)))

                    Next contador
                    frmMain.txtmmbDescripcionAnal3.Text = binario
                End If

            ' &H263 is 611, which is 569 + 42. It fills the descriptions of analog inputs 4 to 6
            ' from the same three slots.
            Case &H263
                If (CInt(tokens(5)) = &H2A) Then
                    binario = ""
                    For contador = 6 To 19 Step 1
                        binario = binario + Chr(CInt(tokens(contador)))

                    Next contador
                    frmMain.txtmmbDescripcionAnal4.Text = binario

                    binario = ""
                    For contador = 20 To 33 Step 1
                        binario = binario + Chr(CInt(tokens(contador)))

                    Next contador
                    frmMain.txtmmbDescripcionAnal5.Text = binario

                    binario = ""
                    For contador = 34 To 47 Step 1
                        binario = binario + Chr(CInt(tokens(contador)))

                    Next contador
                    frmMain.txtmmbDescripcionAnal6.Text = binario
                End If

            ' &H28D is 653. It fills the Ex1 to Ex3 descriptions.
            Case &H28D
                If (CInt(tokens(5)) = &H2A) Then
                    binario = ""
                    For contador = 6 To 19 Step 1
                        binario = binario + Chr(CInt(tokens(contador)))

                    Next contador
                    frmMain.txtmmbDescripcionEx1.Text = binario

                    binario = ""
                    For contador = 20 To 33 Step 1
                        binario = binario + Chr(CInt(tokens(contador)))

                    Next contador
                    frmMain.txtmmbDescripcionEx2.Text = binario

                    binario = ""
                    For contador = 34 To 47 Step 1
                        binario = binario + Chr(CInt(tokens(contador)))

                    Next contador
                    frmMain.txtmmbDescripcionEx3.Text = binario
                End If

            ' &H2B7 is 695. It fills the Ex4 to Ex6 descriptions.
            Case &H2B7
                If (CInt(tokens(5)) = &H2A) Then
                    binario = ""
                    For contador = 6 To 19 Step 1
                        binario = binario + Chr(CInt(tokens(contador)))

                    Next contador
                    frmMain.txtmmbDescripcionEx4.Text = binario

                    binario = ""
                    For contador = 20 To 33 Step 1
                        binario = binario + Chr(CInt(tokens(contador)))

                    Next contador
                    frmMain.txtmmbDescripcionEx5.Text = binario

                    binario = ""
                    For contador = 34 To 47 Step 1
                        binario = binario + Chr(CInt(tokens(contador)))

                    Next contador
                    frmMain.txtmmbDescripcionEx6.Text = binario
                End If

            ' &H2E1 is 737. It fills the Ex7 to Ex9 descriptions.
            Case &H2E1
                If (CInt(tokens(5)) = &H2A) Then
                    binario = ""
                    For contador = 6 To 19 Step 1
                        binario = binario + Chr(CInt(tokens(contador)))

                    Next contador
                    frmMain.txtmmbDescripcionEx7.Text = binario

                    binario = ""
                    For contador = 20 To 33 Step 1
                        binario = binario + Chr(CInt(tokens(contador)))

                    Next contador
                    frmMain.txtmmbDescripcionEx8.Text = binario

                    binario = ""
                    For contador = 34 To 47 Step 1
                        binario = binario + Chr(CInt(tokens(contador)))

                    Next contador
                    frmMain.txtmmbDescripcionEx9.Text = binario
                End If

            ' &H30B is 779. It fills the Ex10 to Ex12 descriptions.
            Case &H30B
                If (CInt(tokens(5)) = &H2A) Then
                    binario = ""
                    For contador = 6 To 19 Step 1
                        binario = binario + Chr(CInt(tokens(contador)))

                    Next contador
                    frmMain.txtmmbDescripcionEx10.Text = binario

                    binario = ""
                    For contador = 20 To 33 Step 1
                        binario = binario + Chr(CInt(tokens(contador)))

                    Next contador
                    frmMain.txtmmbDescripcionEx11.Text = binario

                    binario = ""
                    For contador = 34 To 47 Step 1
                        binario = binario + Chr(CInt(tokens(contador)))

                    Next contador
                    frmMain.txtmmbDescripcionEx12.Text = binario
                End If

            ' &H335 is 821. It fills the Ex13 to Ex15 descriptions.
            Case &H335
                If (CInt(tokens(5)) = &H2A) Then
                    binario = ""
                    For contador = 6 To 19 Step 1
                        binario = binario + Chr(CInt(tokens(contador)))

                    Next contador
                    frmMain.txtmmbDescripcionEx13.Text = binario

                    binario = ""
                    For contador = 20 To 33 Step 1
                        binario = binario + Chr(CInt(tokens(contador)))

                    Next contador
                    frmMain.txtmmbDescripcionEx14.Text = binario

                    binario = ""
                    For contador = 34 To 47 Step 1
                        binario = binario + Chr(CInt(tokens(contador)))

                    Next contador
                    frmMain.txtmmbDescripcionEx15.Text = binario
                End If

            ' &H35F is 863. Its slots fill Ex16 and then outputs 1 and 2, so this block crosses
            ' from input to output descriptions.
            Case &H35F
                If (CInt(tokens(5)) = &H2A) Then
                    binario = ""
                    For contador = 6 To 19 Step 1
                        binario = binario + Chr(CInt(tokens(contador)))

                    Next contador
                    frmMain.txtmmbDescripcionEx16.Text = binario

                    binario = ""
                    For contador = 20 To 33 Step 1
                        binario = binario + Chr(CInt(tokens(contador)))

                    Next contador
                    ' The output 1 description takes the middle slot, tokens 20 to 33.
                    frmMain.txtmmbDescripcionSal1.Text = binario

                    binario = ""
                    For contador = 34 To 47 Step 1
                        binario = binario + Chr(CInt(tokens(contador)))

                    Next contador
                    frmMain.txtmmbDescripcionSal2.Text = binario
                End If

            ' &H389 is 905. It fills the descriptions of outputs 3 to 5.
            Case &H389
                If (CInt(tokens(5)) = &H2A) Then
                    binario = ""
                    For contador = 6 To 19 Step 1
                        binario = binario + Chr(CInt(tokens(contador)))

                    Next contador
                    frmMain.txtmmbDescripcionSal3.Text = binario

                    binario = ""
                    For contador = 20 To 33 Step 1
                        binario = binario + Chr(CInt(tokens(contador)))

                    Next contador
                    frmMain.txtmmbDescripcionSal4.Text = binario

                    binario = ""
                    For contador = 34 To 47 Step 1
                        binario = binario + Chr(CInt(tokens(contador)))

                    Next contador
                    frmMain.txtmmbDescripcionSal5.Text = binario
                End If

            ' &H3B3 is 947. It fills the descriptions of outputs 6 to 8.
            Case &H3B3
                If (CInt(tokens(5)) = &H2A) Then
                    binario = ""
                    For contador = 6 To 19 Step 1
                        binario = binario + Chr(CInt(tokens(contador)))

                    Next contador
                    frmMain.txtmmbDescripcionSal6.Text = binario

                    binario = ""
                    For contador = 20 To 33 Step 1
                        binario = binario + Chr(CInt(tokens(contador)))

                    Next contador
                    frmMain.txtmmbDescripcionSal7.Text = binario

                    binario = ""
                    For contador = 34 To 47 Step 1
                        binario = binario + Chr(CInt(tokens(contador)))

                    Next contador
                    frmMain.txtmmbDescripcionSal8.Text = binario
                End If

            ' &H3DD is 989, which is 947 + 42. It is the last description block, and 989 + 28
            ' gives &H3F9.
            Case &H3DD
                ' Only two descriptions here, matching the size of &H1C: 28 tokens, 6 to 33.
                If (CInt(tokens(5)) = &H1C) Then
                    binario = ""
                    For contador = 6 To 19 Step 1
                        binario = binario + Chr(CInt(tokens(contador)))

                    Next contador
                    frmMain.txtmmbDescripcionSal9.Text = binario

                    binario = ""
                    For contador = 20 To 33 Step 1
                        binario = binario + Chr(CInt(tokens(contador)))

                    Next contador
                    ' The power output's description takes the second slot, tokens 20 to 33.
                    frmMain.txtmmbDescripcionSalPot.Text = binario
                End If
        End Select

    End Sub

End Module
