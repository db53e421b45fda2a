' Shows or hides groups of controls on the main form according to a comma-separated frame of bit
' masks. The frame's fifth field selects one of five blocks, numbered 0 to 4, and each block reads
' its own set of later fields, so the same field index switches different controls depending on
' that selector. Each non-empty mask field becomes an eight-digit binary string, and chosen digit
' positions set the Visible property of a control together with its labels. Empty fields and
' positions that are not read leave controls untouched, so visibility builds up over successive
' frames. Parsing or indexing failures are caught and shown in a message box, and changes applied
' before the failure stay in place.
Partial Module Mod_MMB02_Main

    ''' <summary>
    ''' The frame must hold at least as many fields as the selected block reads: block 0 reads up to
    ''' index 36, block 1 up to 35, blocks 2 and 3 up to 36, and block 4 up to 20. A shorter frame
    ''' raises an index error at the first missing field, after the earlier fields of that block
    ''' have already changed the form. Fields 0 to 3 are not read here. The method returns nothing;
    ''' its effects are control visibility and, on failure, a message box.
    ''' </summary>
    Public Sub ProcesarTramaParametrosVisibles_MMB02(tramaIn As String)
        ' Holds the frame split at commas. Index 4 is the block selector and indexes 5 upward are
        ' the masks, which the decoding below treats as eight-bit values.
        Dim tramaP As String() 'para guardar los datos en una matriz
        ' Declared as Byte, so the assignment from the text field accepts only values that fit 0
        ' to 255. Text such as "abc" or "300" raises a conversion or overflow error that goes to
        ' the Catch block before any control is touched.
        Dim numParametros As Byte
        ' Reused for every mask field. After each conversion it holds exactly eight characters
        ' when the field's value is between 0 and 255, so positions 0 to 7 line up with bits 7
        ' down to 0.
        Dim valor As String
        ' The Try also covers the length check below. A Nothing frame, whose Length access fails,
        ' is therefore reported through the same message box instead of reaching the caller.
        Try
            ' An empty frame returns before splitting or touching the form, and no message is
            ' shown.
            If tramaIn.Length = 0 Then Exit Sub
            valor = ""

            numParametros = 0
            ' Splits on the comma alone, with no trimming. Two commas in a row yield an empty
            ' field, which is how a frame leaves a mask unchanged. A field that holds only spaces
            ' is not empty, so it still goes on to be converted.
            tramaP = tramaIn.Split(",")

            ' Implicit text-to-Byte conversion of the fifth field. For example, a frame whose
            ' fifth field is "2" sets numParametros to 2 and runs Case 2. Fields 0 to 3 play no
            ' part in the choice.
            numParametros = tramaP(4)

            ' Every dotted name inside the With resolves against frmMain, so all masks act on that
            ' one form's controls. The block never creates or removes controls; it only sets
            ' Visible.
            With frmMain
                ' A selector outside 0 to 4 matches no Case. The frame is then ignored without a
                ' message, and the form keeps its current visibility.
                Select Case numParametros
                    ' Block 0 reads fields 5, 7, 8, 9, 11, 12, 16, 20, 24 and 28 to 36. Fields 6,
                    ' 10, 13 to 15, 17 to 19, 21 to 23 and 25 to 27 are not read here, so whatever
                    ' they carry has no effect in this block.
                    Case 0 'aquí no se analiza la lista de parametros (están todos visibles a partir del 3)
                        ' Each block below follows the same pattern. An empty field means the
                        ' controls it governs keep their current Visible state, and a non-empty
                        ' field rewrites only the groups whose positions are tested.
                        If tramaP(5).Length > 0 Then 'hay cambios

                            ' Decoding used by every block: CInt parses the decimal text,
                            ' Convert.ToString with base 2 gives its binary digits without leading
                            ' zeros, and PadLeft restores them to eight. Example: "5" becomes
                            ' "101", then "00000101". Position p of that string is bit 7 − p,
                            ' worth 2 to the power 7 − p, so position 7 tests value 1 and position
                            ' 0 tests value 128. A value of 256 or more gives nine or more digits;
                            ' PadLeft then adds none, and each position reads a higher bit.
                            valor = Convert.ToString(CInt(tramaP(5)), 2).PadLeft(8, "0")
                            'Esto no va en funciones para que el string largo se deseche cuando acabe la rutina
                            If CharAt(valor, 7) = "0" Then .chkmmbDispositivosRadio.Visible = False : .chkmmbDispositivosGSM1.Visible = False : .chkmmbDispositivosAIS.Visible = False : .chkmmbDispositivosGPS.Visible = False : .chkmmbDispositivosDGPS.Visible = False : .chkmmbDispositivosMETEO.Visible = False : .chkmmbDispositivosGSM2.Visible = False : .chkmmbDispositivosLAN.Visible = False Else .chkmmbDispositivosRadio.Visible = True : .chkmmbDispositivosGSM1.Visible = True : .chkmmbDispositivosAIS.Visible = True : .chkmmbDispositivosGPS.Visible = True : .chkmmbDispositivosDGPS.Visible = True : .chkmmbDispositivosMETEO.Visible = True : .chkmmbDispositivosGSM2.Visible = True : .chkmmbDispositivosLAN.Visible = True

                            ' Position 6 is bit 1, value 2. Example: field 5 = "1" gives
                            ' "00000001". Position 7 is "1", so the eight device checkboxes
                            ' switched just above are shown. Position 6 is "0", so the IDFaro text
                            ' box and its label are hidden. Positions 0 to 5 of this field are not
                            ' read.
                            If CharAt(valor, 6) = "0" Then .txtmmbIDFaro.Visible = False : .lblmmbIDFaro.Visible = False Else .txtmmbIDFaro.Visible = True : .lblmmbIDFaro.Visible = True
                        End If

                        ' Field 7 uses all eight positions, one group each, so its value is a
                        ' plain bitmask over eight groups. "255" ("11111111") shows them all, "0"
                        ' hides them all, and "129" ("10000001") shows only the groups at
                        ' positions 0 and 7.
                        If tramaP(7).Length > 0 Then 'hay cambios
                            valor = Convert.ToString(CInt(tramaP(7)), 2).PadLeft(8, "0")
                            ' Position 7, value 1. The numeric box and its label change together,
                            ' so this method keeps them paired.
                            If CharAt(valor, 7) = "0" Then .nudmmbNumDispositivoRed.Visible = False : .lblmmbNumDispositivoRed.Visible = False Else .nudmmbNumDispositivoRed.Visible = True : .lblmmbNumDispositivoRed.Visible = True
                            If CharAt(valor, 6) = "0" Then .nudmmbIdentificadorRed.Visible = False : .lblmmbIdentificadorRed.Visible = False Else .nudmmbIdentificadorRed.Visible = True : .lblmmbIdentificadorRed.Visible = True
                            If CharAt(valor, 5) = "0" Then .cmbmmbPotenciaRadio.Visible = False : .lblmmbPotenciaRadio.Visible = False Else .cmbmmbPotenciaRadio.Visible = True : .lblmmbPotenciaRadio.Visible = True
                            ' Position 4 is bit 3, value 8. Example: "8" shows only this
                            ' ModoAsociacion pair and hides the other seven groups of field 7.
                            If CharAt(valor, 4) = "0" Then .cmbmmbModoAsociacion.Visible = False : .lblmmbModoAsociacion.Visible = False Else .cmbmmbModoAsociacion.Visible = True : .lblmmbModoAsociacion.Visible = True
                            If CharAt(valor, 3) = "0" Then .cmbmmbCriterioAsociacion.Visible = False : .lblmmbCriterioAsociacion.Visible = False Else .cmbmmbCriterioAsociacion.Visible = True : .lblmmbCriterioAsociacion.Visible = True
                            If CharAt(valor, 2) = "0" Then .cmbmmbModoBajoConsumo.Visible = False : .lblmmbModoBajoConsumo.Visible = False Else .cmbmmbModoBajoConsumo.Visible = True : .lblmmbModoBajoConsumo.Visible = True
                            If CharAt(valor, 1) = "0" Then .nudmmbLongitudSuperframe.Visible = False : .lblmmbLongitudSuperframe.Visible = False Else .nudmmbLongitudSuperframe.Visible = True : .lblmmbLongitudSuperframe.Visible = True
                            ' Position 0, value 128, is the highest bit. This group has three
                            ' controls, the numeric box and two labels, and all three change
                            ' together.
                            If CharAt(valor, 0) = "0" Then .nudmmbResetRadio.Visible = False : .lblmmbResetRadioHoras.Visible = False : .lblmmbResetRadio.Visible = False Else .nudmmbResetRadio.Visible = True : .lblmmbResetRadioHoras.Visible = True : .lblmmbResetRadio.Visible = True
                        End If

                        ' Field 8 in block 0 tests only positions 7, 5, 3 and 1 (values 1, 4, 16
                        ' and 64); bits worth 2, 8, 32 and 128 are ignored. Example: "5" is
                        ' "00000101", which shows the PassRedRadio and MinSinNoticiasCoord groups
                        ' and hides the PIN1 and PUK1 pairs.
                        If tramaP(8).Length > 0 Then 'hay cambios
                            valor = Convert.ToString(CInt(tramaP(8)), 2).PadLeft(8, "0")
                            If CharAt(valor, 7) = "0" Then .lblmmbPassRedRadio.Visible = False : .nudmmbPassRedRadio.Visible = False Else .lblmmbPassRedRadio.Visible = True : .nudmmbPassRedRadio.Visible = True
                            If CharAt(valor, 5) = "0" Then .nudmmbMinSinNoticiasCoord.Visible = False : .lblmmbMinSinNoticiasCoordMin.Visible = False : .lblmmbMinSinNoticiasCoord.Visible = False Else .nudmmbMinSinNoticiasCoord.Visible = True : .lblmmbMinSinNoticiasCoordMin.Visible = True : .lblmmbMinSinNoticiasCoord.Visible = True
                            If CharAt(valor, 3) = "0" Then .nudmmbPIN1.Visible = False : .lblmmbPIN1.Visible = False Else .nudmmbPIN1.Visible = True : .lblmmbPIN1.Visible = True
                            If CharAt(valor, 1) = "0" Then .nudmmbPUK1.Visible = False : .lblmmbPUK1.Visible = False Else .nudmmbPUK1.Visible = True : .lblmmbPUK1.Visible = True
                        End If

                        ' Field 9 tests positions 5 and 4 only (values 4 and 8). Example: "12" is
                        ' "00001100" and shows both the GSM1 band checkboxes and the Ethernet
                        ' password pair. "4" shows the band checkboxes and hides the password
                        ' pair.
                        If tramaP(9).Length > 0 Then 'hay cambios
                            valor = Convert.ToString(CInt(tramaP(9)), 2).PadLeft(8, "0")
                            ' The six band checkboxes share one bit, so the frame cannot show or
                            ' hide them one at a time.
                            If CharAt(valor, 5) = "0" Then .chkmmbAutobanda1.Visible = False : .chkmmbPCS1900_1.Visible = False : .chkmmbPCS1800_1.Visible = False : .chkmmbDCS1800_1.Visible = False : .chkmmbGSM900_1.Visible = False : .chkmmbGSM850_1.Visible = False Else .chkmmbAutobanda1.Visible = True : .chkmmbPCS1900_1.Visible = True : .chkmmbPCS1800_1.Visible = True : .chkmmbDCS1800_1.Visible = True : .chkmmbGSM900_1.Visible = True : .chkmmbGSM850_1.Visible = True
                            If CharAt(valor, 4) = "0" Then .lblmmbPasswordEthernet.Visible = False : .txtmmbPasswordEthernet.Visible = False Else .lblmmbPasswordEthernet.Visible = True : .txtmmbPasswordEthernet.Visible = True
                        End If

                        ' Field 11 in block 0 tests position 5 (value 4) for the DNS1 group and
                        ' position 1 (value 64) for the DNS2 group. Each group is four text boxes
                        ' plus a label, all switched together.
                        If tramaP(11).Length > 0 Then 'hay cambios
                            valor = Convert.ToString(CInt(tramaP(11)), 2).PadLeft(8, "0")
                            If CharAt(valor, 5) = "0" Then .txtmmbDNS1_a_1.Visible = False : .txtmmbDNS1_b_1.Visible = False : .txtmmbDNS1_c_1.Visible = False : .txtmmbDNS1_d_1.Visible = False : .lblmmbDNS1.Visible = False Else .txtmmbDNS1_a_1.Visible = True : .txtmmbDNS1_b_1.Visible = True : .txtmmbDNS1_c_1.Visible = True : .txtmmbDNS1_d_1.Visible = True : .lblmmbDNS1.Visible = True
                            If CharAt(valor, 1) = "0" Then .txtmmbDNS2_a_1.Visible = False : .txtmmbDNS2_b_1.Visible = False : .txtmmbDNS2_c_1.Visible = False : .txtmmbDNS2_d_1.Visible = False : .lblmmbDNS2.Visible = False Else .txtmmbDNS2_a_1.Visible = True : .txtmmbDNS2_b_1.Visible = True : .txtmmbDNS2_c_1.Visible = True : .txtmmbDNS2_d_1.Visible = True : .lblmmbDNS2.Visible = True
                        End If

                        ' In block 0, fields 12, 16, 20 and 24 each carry a single tested bit, at
                        ' positions 5, 4, 3 and 2. Counted as field × 8 + (7 − position), these
                        ' bits sit at offsets 98, 131, 164 and 197, which are 33 apart. For
                        ' example, field 12 needs value 4 for the APN1 pair to appear.
                        If tramaP(12).Length > 0 Then 'hay cambios
                            valor = Convert.ToString(CInt(tramaP(12)), 2).PadLeft(8, "0")
                            If CharAt(valor, 5) = "0" Then .txtmmbAPN1.Visible = False : .lblmmbAPN1.Visible = False Else .txtmmbAPN1.Visible = True : .lblmmbAPN1.Visible = True
                        End If

                        ' Position 4 of field 16 is value 8. Any field-16 value with that bit set,
                        ' such as "8" or "15", shows the UsuarioGPRS1 pair.
                        If tramaP(16).Length > 0 Then 'hay cambios
                            valor = Convert.ToString(CInt(tramaP(16)), 2).PadLeft(8, "0")
                            If CharAt(valor, 4) = "0" Then .txtmmbUsuarioGPRS1.Visible = False : .lblmmbUsuarioGPRS1.Visible = False Else .txtmmbUsuarioGPRS1.Visible = True : .lblmmbUsuarioGPRS1.Visible = True
                        End If

                        ' Position 3 is value 16. "16" shows the ClaveGPRS1 pair and "15" hides
                        ' it.
                        If tramaP(20).Length > 0 Then 'hay cambios
                            valor = Convert.ToString(CInt(tramaP(20)), 2).PadLeft(8, "0")
                            If CharAt(valor, 3) = "0" Then .txtmmbClaveGPRS1.Visible = False : .lblmmbClaveGPRS1.Visible = False Else .txtmmbClaveGPRS1.Visible = True : .lblmmbClaveGPRS1.Visible = True
                        End If

                        ' Position 2 is value 32. "32" shows the DireccionGPRS1 pair and "31"
                        ' hides it.
                        If tramaP(24).Length > 0 Then 'hay cambios
                            valor = Convert.ToString(CInt(tramaP(24)), 2).PadLeft(8, "0")
                            If CharAt(valor, 2) = "0" Then .lblmmbDireccionGPRS1.Visible = False : .txtmmbDireccionGPRS1.Visible = False Else .lblmmbDireccionGPRS1.Visible = True : .txtmmbDireccionGPRS1.Visible = True
                        End If

                        ' Field 28 tests positions 1 and 0 (values 64 and 128). Example: "192" is
                        ' "11000000" and shows both the connection-type pair and the port pair.
                        ' "64" shows only the connection-type pair.
                        If tramaP(28).Length > 0 Then 'hay cambios
                            valor = Convert.ToString(CInt(tramaP(28)), 2).PadLeft(8, "0")
                            If CharAt(valor, 1) = "0" Then .lblmmbTipoConexionGRPS1.Visible = False : .cmbmmbTipoConexionGRPS1.Visible = False Else .lblmmbTipoConexionGRPS1.Visible = True : .cmbmmbTipoConexionGRPS1.Visible = True
                            If CharAt(valor, 0) = "0" Then .nudmmbPuertoGPRS1.Visible = False : .lblmmbPuertoGPRS1.Visible = False Else .nudmmbPuertoGPRS1.Visible = True : .lblmmbPuertoGPRS1.Visible = True
                        End If

                        ' Field 29 starts a run that continues through field 35. Counting a bit's
                        ' offset as field × 8 + (7 − position), each numbered input Ex1 to Ex16
                        ' takes two consecutive offsets, its options group and then its time
                        ' group, followed by one offset that is not read. Ex1 sits at offsets 235
                        ' and 236 (field 29, positions 4 and 3), offset 237 is skipped, and Ex2
                        ' follows at 238 and 239.
                        If tramaP(29).Length > 0 Then 'hay cambios
                            valor = Convert.ToString(CInt(tramaP(29)), 2).PadLeft(8, "0")
                            ' Before the run starts, positions 6 and 5 (values 2 and 4) switch the
                            ' ModoConexionGPRS1 pair and the MinSinClienteGPRS1 group. Position 7
                            ' is not read.
                            If CharAt(valor, 6) = "0" Then .cmbmmbModoConexionGPRS1.Visible = False : .lblmmbModoConexionGPRS1.Visible = False Else .cmbmmbModoConexionGPRS1.Visible = True : .lblmmbModoConexionGPRS1.Visible = True
                            If CharAt(valor, 5) = "0" Then .nudmmbMinSinClienteGPRS1.Visible = False : .lblmmbMinSinClienteGPRS1.Visible = False : .lblmmbMinSinClienteGPRS1min.Visible = False Else .nudmmbMinSinClienteGPRS1.Visible = True : .lblmmbMinSinClienteGPRS1.Visible = True : .lblmmbMinSinClienteGPRS1min.Visible = True
                            ' The options groups of inputs 1 and 2 include an extra
                            ' OpcionesEntrada combo. From input 3 on, an options group is two
                            ' radio buttons, one combo and a label.
                            If CharAt(valor, 4) = "0" Then .rbnmmbAlarmaEx1.Visible = False : .rbnmmbEstadoEx1.Visible = False : .cmbmmbOpcionesEx1.Visible = False : .cmbmmbOpcionesEntrada1.Visible = False : .lblmmbOpcionesEx1.Visible = False Else .rbnmmbAlarmaEx1.Visible = True : .rbnmmbEstadoEx1.Visible = True : .cmbmmbOpcionesEx1.Visible = True : .cmbmmbOpcionesEntrada1.Visible = True : .lblmmbOpcionesEx1.Visible = True
                            If CharAt(valor, 3) = "0" Then .txtmmbTmpEx1.Visible = False : .lblmmbTmpEx1.Visible = False : .lblmmbTmpEx1seg.Visible = False Else .txtmmbTmpEx1.Visible = True : .lblmmbTmpEx1.Visible = True : .lblmmbTmpEx1seg.Visible = True
                            If CharAt(valor, 1) = "0" Then .rbnmmbAlarmaEx2.Visible = False : .rbnmmbEstadoEx2.Visible = False : .cmbmmbOpcionesEx2.Visible = False : .cmbmmbOpcionesEntrada2.Visible = False : .lblmmbOpcionesEx2.Visible = False Else .rbnmmbAlarmaEx2.Visible = True : .rbnmmbEstadoEx2.Visible = True : .cmbmmbOpcionesEx2.Visible = True : .cmbmmbOpcionesEntrada2.Visible = True : .lblmmbOpcionesEx2.Visible = True
                            If CharAt(valor, 0) = "0" Then .txtmmbTmpEx2.Visible = False : .lblmmbTmpEx2.Visible = False : .lblmmbTmpEx2seg.Visible = False Else .txtmmbTmpEx2.Visible = True : .lblmmbTmpEx2.Visible = True : .lblmmbTmpEx2seg.Visible = True
                        End If

                        ' Because of the three-offset step, input 5's two bits fall in different
                        ' fields. Its options group is field 30 position 0 (offset 247) and its
                        ' time group is field 31 position 7 (offset 248), so changing one input
                        ' can require editing two fields of the frame.
                        If tramaP(30).Length > 0 Then 'hay cambios
                            valor = Convert.ToString(CInt(tramaP(30)), 2).PadLeft(8, "0")
                            ' Field 30 tests positions 6, 5, 3, 2 and 0; positions 7, 4 and 1 are
                            ' the unread offsets of the run. Example: "255" shows inputs 3 and 4
                            ' fully and the options group of input 5.
                            If CharAt(valor, 6) = "0" Then .rbnmmbAlarmaEx3.Visible = False : .rbnmmbEstadoEx3.Visible = False : .cmbmmbOpcionesEx3.Visible = False : .lblmmbOpcionesEx3.Visible = False Else .rbnmmbAlarmaEx3.Visible = True : .rbnmmbEstadoEx3.Visible = True : .cmbmmbOpcionesEx3.Visible = True : .lblmmbOpcionesEx3.Visible = True
                            If CharAt(valor, 5) = "0" Then .txtmmbTmpEx3.Visible = False : .lblmmbTmpEx3.Visible = False : .lblmmbTmpEx3seg.Visible = False Else .txtmmbTmpEx3.Visible = True : .lblmmbTmpEx3.Visible = True : .lblmmbTmpEx3seg.Visible = True
                            If CharAt(valor, 3) = "0" Then .rbnmmbAlarmaEx4.Visible = False : .rbnmmbEstadoEx4.Visible = False : .cmbmmbOpcionesEx4.Visible = False : .lblmmbOpcionesEx4.Visible = False Else .rbnmmbAlarmaEx4.Visible = True : .rbnmmbEstadoEx4.Visible = True : .cmbmmbOpcionesEx4.Visible = True : .lblmmbOpcionesEx4.Visible = True
                            If CharAt(valor, 2) = "0" Then .txtmmbTmpEx4.Visible = False : .lblmmbTmpEx4.Visible = False : .lblmmbTmpEx4seg.Visible = False Else .txtmmbTmpEx4.Visible = True : .lblmmbTmpEx4.Visible = True : .lblmmbTmpEx4seg.Visible = True
                            If CharAt(valor, 0) = "0" Then .rbnmmbAlarmaEx5.Visible = False : .rbnmmbEstadoEx5.Visible = False : .cmbmmbOpcionesEx5.Visible = False : .lblmmbOpcionesEx5.Visible = False Else .rbnmmbAlarmaEx5.Visible = True : .rbnmmbEstadoEx5.Visible = True : .cmbmmbOpcionesEx5.Visible = True : .lblmmbOpcionesEx5.Visible = True
                        End If

                        ' Field 31 continues the run. Position 7 completes input 5, positions 5
                        ' and 4 are input 6, and positions 2 and 1 are input 7. Positions 6, 3 and
                        ' 0 are not read.
                        If tramaP(31).Length > 0 Then 'hay cambios
                            valor = Convert.ToString(CInt(tramaP(31)), 2).PadLeft(8, "0")
                            If CharAt(valor, 7) = "0" Then .txtmmbTmpEx5.Visible = False : .lblmmbTmpEx5.Visible = False : .lblmmbTmpEx5seg.Visible = False Else .txtmmbTmpEx5.Visible = True : .lblmmbTmpEx5.Visible = True : .lblmmbTmpEx5seg.Visible = True
                            If CharAt(valor, 5) = "0" Then .rbnmmbAlarmaEx6.Visible = False : .rbnmmbEstadoEx6.Visible = False : .cmbmmbOpcionesEx6.Visible = False : .lblmmbOpcionesEx6.Visible = False Else .rbnmmbAlarmaEx6.Visible = True : .rbnmmbEstadoEx6.Visible = True : .cmbmmbOpcionesEx6.Visible = True : .lblmmbOpcionesEx6.Visible = True
                            If CharAt(valor, 4) = "0" Then .txtmmbTmpEx6.Visible = False : .lblmmbTmpEx6.Visible = False : .lblmmbTmpEx6seg.Visible = False Else .txtmmbTmpEx6.Visible = True : .lblmmbTmpEx6.Visible = True : .lblmmbTmpEx6seg.Visible = True
                            If CharAt(valor, 2) = "0" Then .rbnmmbAlarmaEx7.Visible = False : .rbnmmbEstadoEx7.Visible = False : .cmbmmbOpcionesEx7.Visible = False : .lblmmbOpcionesEx7.Visible = False Else .rbnmmbAlarmaEx7.Visible = True : .rbnmmbEstadoEx7.Visible = True : .cmbmmbOpcionesEx7.Visible = True : .lblmmbOpcionesEx7.Visible = True
                            If CharAt(valor, 1) = "0" Then .txtmmbTmpEx7.Visible = False : .lblmmbTmpEx7.Visible = False : .lblmmbTmpEx7seg.Visible = False Else .txtmmbTmpEx7.Visible = True : .lblmmbTmpEx7.Visible = True : .lblmmbTmpEx7seg.Visible = True
                        End If

                        ' Field 32 holds inputs 8, 9 and 10 at positions 7–6, 4–3 and 1–0. "219"
                        ' ("11011011") shows all three inputs fully, while "0" hides all six of
                        ' their groups.
                        If tramaP(32).Length > 0 Then 'hay cambios
                            valor = Convert.ToString(CInt(tramaP(32)), 2).PadLeft(8, "0")
                            If CharAt(valor, 7) = "0" Then .rbnmmbAlarmaEx8.Visible = False : .rbnmmbEstadoEx8.Visible = False : .cmbmmbOpcionesEx8.Visible = False : .lblmmbOpcionesEx8.Visible = False Else .rbnmmbAlarmaEx8.Visible = True : .rbnmmbEstadoEx8.Visible = True : .cmbmmbOpcionesEx8.Visible = True : .lblmmbOpcionesEx8.Visible = True
                            If CharAt(valor, 6) = "0" Then .txtmmbTmpEx8.Visible = False : .lblmmbTmpEx8.Visible = False : .lblmmbTmpEx8seg.Visible = False Else .txtmmbTmpEx8.Visible = True : .lblmmbTmpEx8.Visible = True : .lblmmbTmpEx8seg.Visible = True
                            If CharAt(valor, 4) = "0" Then .rbnmmbAlarmaEx9.Visible = False : .rbnmmbEstadoEx9.Visible = False : .cmbmmbOpcionesEx9.Visible = False : .lblmmbOpcionesEx9.Visible = False Else .rbnmmbAlarmaEx9.Visible = True : .rbnmmbEstadoEx9.Visible = True : .cmbmmbOpcionesEx9.Visible = True : .lblmmbOpcionesEx9.Visible = True
                            If CharAt(valor, 3) = "0" Then .txtmmbTmpEx9.Visible = False : .lblmmbTmpEx9.Visible = False : .lblmmbTmpEx9seg.Visible = False Else .txtmmbTmpEx9.Visible = True : .lblmmbTmpEx9.Visible = True : .lblmmbTmpEx9seg.Visible = True
                            If CharAt(valor, 1) = "0" Then .rbnmmbAlarmaEx10.Visible = False : .rbnmmbEstadoEx10.Visible = False : .cmbmmbOpcionesEx10.Visible = False : .lblmmbOpcionesEx10.Visible = False Else .rbnmmbAlarmaEx10.Visible = True : .rbnmmbEstadoEx10.Visible = True : .cmbmmbOpcionesEx10.Visible = True : .lblmmbOpcionesEx10.Visible = True
                            If CharAt(valor, 0) = "0" Then .txtmmbTmpEx10.Visible = False : .lblmmbTmpEx10.Visible = False : .lblmmbTmpEx10seg.Visible = False Else .txtmmbTmpEx10.Visible = True : .lblmmbTmpEx10.Visible = True : .lblmmbTmpEx10seg.Visible = True
                        End If

                        ' Field 33 holds input 11 at positions 6–5, input 12 at 3–2, and the
                        ' options group of input 13 at position 0. Input 13's time group is in
                        ' field 34.
                        If tramaP(33).Length > 0 Then 'hay cambios
                            valor = Convert.ToString(CInt(tramaP(33)), 2).PadLeft(8, "0")
                            If CharAt(valor, 6) = "0" Then .rbnmmbAlarmaEx11.Visible = False : .rbnmmbEstadoEx11.Visible = False : .cmbmmbOpcionesEx11.Visible = False : .lblmmbOpcionesEx11.Visible = False Else .rbnmmbAlarmaEx11.Visible = True : .rbnmmbEstadoEx11.Visible = True : .cmbmmbOpcionesEx11.Visible = True : .lblmmbOpcionesEx11.Visible = True
                            If CharAt(valor, 5) = "0" Then .txtmmbTmpEx11.Visible = False : .lblmmbTmpEx11.Visible = False : .lblmmbTmpEx11seg.Visible = False Else .txtmmbTmpEx11.Visible = True : .lblmmbTmpEx11.Visible = True : .lblmmbTmpEx11seg.Visible = True
                            If CharAt(valor, 3) = "0" Then .rbnmmbAlarmaEx12.Visible = False : .rbnmmbEstadoEx12.Visible = False : .cmbmmbOpcionesEx12.Visible = False : .lblmmbOpcionesEx12.Visible = False Else .rbnmmbAlarmaEx12.Visible = True : .rbnmmbEstadoEx12.Visible = True : .cmbmmbOpcionesEx12.Visible = True : .lblmmbOpcionesEx12.Visible = True
                            If CharAt(valor, 2) = "0" Then .txtmmbTmpEx12.Visible = False : .lblmmbTmpEx12.Visible = False : .lblmmbTmpEx12seg.Visible = False Else .txtmmbTmpEx12.Visible = True : .lblmmbTmpEx12.Visible = True : .lblmmbTmpEx12seg.Visible = True
                            If CharAt(valor, 0) = "0" Then .rbnmmbAlarmaEx13.Visible = False : .rbnmmbEstadoEx13.Visible = False : .cmbmmbOpcionesEx13.Visible = False : .lblmmbOpcionesEx13.Visible = False Else .rbnmmbAlarmaEx13.Visible = True : .rbnmmbEstadoEx13.Visible = True : .cmbmmbOpcionesEx13.Visible = True : .lblmmbOpcionesEx13.Visible = True
                        End If

                        ' Field 34 position 7 (offset 272) completes input 13, right after its
                        ' options bit at offset 271. Inputs 14 and 15 then use positions 5–4 and
                        ' 2–1.
                        If tramaP(34).Length > 0 Then 'hay cambios
                            valor = Convert.ToString(CInt(tramaP(34)), 2).PadLeft(8, "0")
                            If CharAt(valor, 7) = "0" Then .txtmmbTmpEx13.Visible = False : .lblmmbTmpEx13.Visible = False : .lblmmbTmpEx13seg.Visible = False Else .txtmmbTmpEx13.Visible = True : .lblmmbTmpEx13.Visible = True : .lblmmbTmpEx13seg.Visible = True
                            If CharAt(valor, 5) = "0" Then .rbnmmbAlarmaEx14.Visible = False : .rbnmmbEstadoEx14.Visible = False : .cmbmmbOpcionesEx14.Visible = False : .lblmmbOpcionesEx14.Visible = False Else .rbnmmbAlarmaEx14.Visible = True : .rbnmmbEstadoEx14.Visible = True : .cmbmmbOpcionesEx14.Visible = True : .lblmmbOpcionesEx14.Visible = True
                            If CharAt(valor, 4) = "0" Then .txtmmbTmpEx14.Visible = False : .lblmmbTmpEx14.Visible = False : .lblmmbTmpEx14seg.Visible = False Else .txtmmbTmpEx14.Visible = True : .lblmmbTmpEx14.Visible = True : .lblmmbTmpEx14seg.Visible = True
                            If CharAt(valor, 2) = "0" Then .rbnmmbAlarmaEx15.Visible = False : .rbnmmbEstadoEx15.Visible = False : .cmbmmbOpcionesEx15.Visible = False : .lblmmbOpcionesEx15.Visible = False Else .rbnmmbAlarmaEx15.Visible = True : .rbnmmbEstadoEx15.Visible = True : .cmbmmbOpcionesEx15.Visible = True : .lblmmbOpcionesEx15.Visible = True
                            If CharAt(valor, 1) = "0" Then .txtmmbTmpEx15.Visible = False : .lblmmbTmpEx15.Visible = False : .lblmmbTmpEx15seg.Visible = False Else .txtmmbTmpEx15.Visible = True : .lblmmbTmpEx15.Visible = True : .lblmmbTmpEx15seg.Visible = True
                        End If

                        ' Field 35 ends the run with input 16 at positions 7 and 6. After the
                        ' skipped position 5, the remaining bits switch single settings: position
                        ' 4 (value 8), positions 2 and 1 (values 32 and 64) and position 0 (value
                        ' 128). Position 3 is not read.
                        If tramaP(35).Length > 0 Then 'hay cambios
                            valor = Convert.ToString(CInt(tramaP(35)), 2).PadLeft(8, "0")
                            If CharAt(valor, 7) = "0" Then .rbnmmbAlarmaEx16.Visible = False : .rbnmmbEstadoEx16.Visible = False : .cmbmmbOpcionesEx16.Visible = False : .lblmmbOpcionesEx16.Visible = False Else .rbnmmbAlarmaEx16.Visible = True : .rbnmmbEstadoEx16.Visible = True : .cmbmmbOpcionesEx16.Visible = True : .lblmmbOpcionesEx16.Visible = True
                            If CharAt(valor, 6) = "0" Then .txtmmbTmpEx16.Visible = False : .lblmmbTmpEx16.Visible = False : .lblmmbTmpEx16seg.Visible = False Else .txtmmbTmpEx16.Visible = True : .lblmmbTmpEx16.Visible = True : .lblmmbTmpEx16seg.Visible = True
                            If CharAt(valor, 4) = "0" Then .txtmmbTensionBateriaBaja.Visible = False : .lblmmbTensionBateriaBaja.Visible = False : .lblmmbTensionBateriaBajaV.Visible = False Else .txtmmbTensionBateriaBaja.Visible = True : .lblmmbTensionBateriaBaja.Visible = True : .lblmmbTensionBateriaBajaV.Visible = True
                            If CharAt(valor, 2) = "0" Then .lblmmbMaxSMSxdiaGSM1.Visible = False : .nudmmbMaxSMSxdiaGSM1.Visible = False Else .lblmmbMaxSMSxdiaGSM1.Visible = True : .nudmmbMaxSMSxdiaGSM1.Visible = True
                            If CharAt(valor, 1) = "0" Then .lblmmbMaxSMSxdiaGSM2.Visible = False : .nudmmbMaxSMSxdiaGSM2.Visible = False Else .lblmmbMaxSMSxdiaGSM2.Visible = True : .nudmmbMaxSMSxdiaGSM2.Visible = True
                            ' Position 0, value 128, switches the three EntradaAnal1 radio buttons
                            ' and its checkbox together.
                            If CharAt(valor, 0) = "0" Then .rbnmmbEntradaAnal1_deshabilitada.Visible = False : .rbnmmbEntradaAnal1_Tension.Visible = False : .rbnmmbEntradaAnal1_Corriente.Visible = False : .chkPulsanteEntradaAnal1.Visible = False Else .rbnmmbEntradaAnal1_deshabilitada.Visible = True : .rbnmmbEntradaAnal1_Tension.Visible = True : .rbnmmbEntradaAnal1_Corriente.Visible = True : .chkPulsanteEntradaAnal1.Visible = True
                        End If

                        ' Field 36 tests positions 7, 5, 4, 3, 2 and 0; positions 6 and 1 are not
                        ' read. The EntradaAnal2 group (position 3) and the Ent2 alarm pair
                        ' (position 2) are separate bits, so one can be visible without the other.
                        If tramaP(36).Length > 0 Then 'hay cambios
                            valor = Convert.ToString(CInt(tramaP(36)), 2).PadLeft(8, "0")
                            If CharAt(valor, 7) = "0" Then .txtmmbEnt1_Alarma.Visible = False : .lbl_Alarma_A1.Visible = False Else .txtmmbEnt1_Alarma.Visible = True : .lbl_Alarma_A1.Visible = True
                            ' Positions 5 and 4 each switch a pair of SMS checkboxes: the pair
                            ' ending in _1 and the pair ending in _2.
                            If CharAt(valor, 5) = "0" Then .chkmmbTXsmsCControl1_1.Visible = False : .chkmmbTXsmsCControl2_1.Visible = False Else .chkmmbTXsmsCControl1_1.Visible = True : .chkmmbTXsmsCControl2_1.Visible = True
                            If CharAt(valor, 4) = "0" Then .chkmmbTXsmsCControl1_2.Visible = False : .chkmmbTXsmsCControl2_2.Visible = False Else .chkmmbTXsmsCControl1_2.Visible = True : .chkmmbTXsmsCControl2_2.Visible = True
                            If CharAt(valor, 3) = "0" Then .rbnmmbEntradaAnal2_deshabilitada.Visible = False : .rbnmmbEntradaAnal2_Tension.Visible = False : .rbnmmbEntradaAnal2_Corriente.Visible = False : .chkPulsanteEntradaAnal2.Visible = False Else .rbnmmbEntradaAnal2_deshabilitada.Visible = True : .rbnmmbEntradaAnal2_Tension.Visible = True : .rbnmmbEntradaAnal2_Corriente.Visible = True : .chkPulsanteEntradaAnal2.Visible = True
                            If CharAt(valor, 2) = "0" Then .txtmmbEnt2_Alarma.Visible = False : .lbl_Alarma_A2.Visible = False Else .txtmmbEnt2_Alarma.Visible = True : .lbl_Alarma_A2.Visible = True
                            If CharAt(valor, 0) = "0" Then .txtmmbAP_Minima.Visible = False : .lblmmbAP_Minima.Visible = False Else .txtmmbAP_Minima.Visible = True : .lblmmbAP_Minima.Visible = True
                        End If

                    ' Block 1 reads fields 5 to 17, 19, 21, 22, 27, 31 and 35. Indexes that block
                    ' 0 uses for other controls govern a different set here, so a frame cannot be
                    ' interpreted without its selector.
                    Case 1
                        If tramaP(5).Length > 0 Then 'hay cambios
                            valor = Convert.ToString(CInt(tramaP(5)), 2).PadLeft(8, "0")
                            ' Field 5 in block 1 tests positions 6, 5, 4, 2 and 1. From position 5
                            ' on, the Salida groups follow a configuration-then-time step with one
                            ' unread position between outputs: Salida 1 uses positions 5 and 4,
                            ' position 3 is skipped, and Salida 2 uses positions 2 and 1.
                            If CharAt(valor, 6) = "0" Then .nudmmbMaximaTemperatura.Visible = False : .lblmmbMaximaTemperatura.Visible = False : .lblmmbMaximaTemperaturaC.Visible = False Else .nudmmbMaximaTemperatura.Visible = True : .lblmmbMaximaTemperatura.Visible = True : .lblmmbMaximaTemperaturaC.Visible = True
                            If CharAt(valor, 5) = "0" Then .cmbmmbConfSalida1.Visible = False : .lblmmbConfSalida1.Visible = False Else .cmbmmbConfSalida1.Visible = True : .lblmmbConfSalida1.Visible = True
                            If CharAt(valor, 4) = "0" Then .txtmmbTmpSal1.Visible = False : .lblmmbTmpSal1.Visible = False : .lblmmbTmpSal1Seg.Visible = False Else .txtmmbTmpSal1.Visible = True : .lblmmbTmpSal1.Visible = True : .lblmmbTmpSal1Seg.Visible = True
                            If CharAt(valor, 2) = "0" Then .cmbmmbConfSalida2.Visible = False : .lblmmbConfSalida2.Visible = False Else .cmbmmbConfSalida2.Visible = True : .lblmmbConfSalida2.Visible = True
                            If CharAt(valor, 1) = "0" Then .txtmmbTmpSal2.Visible = False : .lblmmbTmpSal2.Visible = False : .lblmmbTmpSal2Seg.Visible = False Else .txtmmbTmpSal2.Visible = True : .lblmmbTmpSal2.Visible = True : .lblmmbTmpSal2Seg.Visible = True
                        End If

                        ' Field 6 continues with Salida 3 at positions 7–6 and Salida 4 at 4–3,
                        ' leaving positions 5 and 2 unread. Positions 1 and 0 are the TiempoGPSOn
                        ' and TiempoGPSOff groups. Example: "3" ("00000011") shows only those two
                        ' groups and hides the four Salida groups this field covers.
                        If tramaP(6).Length > 0 Then 'hay cambios
                            valor = Convert.ToString(CInt(tramaP(6)), 2).PadLeft(8, "0")
                            If CharAt(valor, 7) = "0" Then .cmbmmbConfSalida3.Visible = False : .lblmmbConfSalida3.Visible = False Else .cmbmmbConfSalida3.Visible = True : .lblmmbConfSalida3.Visible = True
                            If CharAt(valor, 6) = "0" Then .txtmmbTmpSal3.Visible = False : .lblmmbTmpSal3.Visible = False : .lblmmbTmpSal3Seg.Visible = False Else .txtmmbTmpSal3.Visible = True : .lblmmbTmpSal3.Visible = True : .lblmmbTmpSal3Seg.Visible = True
                            If CharAt(valor, 4) = "0" Then .cmbmmbConfSalida4.Visible = False : .lblmmbConfSalida4.Visible = False Else .cmbmmbConfSalida4.Visible = True : .lblmmbConfSalida4.Visible = True
                            If CharAt(valor, 3) = "0" Then .txtmmbTmpSal4.Visible = False : .lblmmbTmpSal4.Visible = False : .lblmmbTmpSal4Seg.Visible = False Else .txtmmbTmpSal4.Visible = True : .lblmmbTmpSal4.Visible = True : .lblmmbTmpSal4Seg.Visible = True
                            If CharAt(valor, 1) = "0" Then .nudmmbTiempoGPSOn.Visible = False : .lblmmbTiempoGPSOn.Visible = False : .lblmmbTiempoGPSOnMin.Visible = False Else .nudmmbTiempoGPSOn.Visible = True : .lblmmbTiempoGPSOn.Visible = True : .lblmmbTiempoGPSOnMin.Visible = True
                            If CharAt(valor, 0) = "0" Then .nudmmbTiempoGPSOff.Visible = False : .lblmmbTiempoGPSOff.Visible = False : .lblmmbTiempoGPSOffMin.Visible = False Else .nudmmbTiempoGPSOff.Visible = True : .lblmmbTiempoGPSOff.Visible = True : .lblmmbTiempoGPSOffMin.Visible = True
                        End If

                        ' Field 7 in block 1 tests every position except 6. Position 7 switches
                        ' the RadioBorneo group of three controls, and positions 5 and 4 switch
                        ' the MinCalidadGPS and MinCantidadSatelites pairs.
                        If tramaP(7).Length > 0 Then 'hay cambios
                            valor = Convert.ToString(CInt(tramaP(7)), 2).PadLeft(8, "0")
                            If CharAt(valor, 7) = "0" Then .nudmmbRadioBorneo.Visible = False : .lblmmbRadioBorneo.Visible = False : .lblmmbRadioBorneoM.Visible = False Else .nudmmbRadioBorneo.Visible = True : .lblmmbRadioBorneo.Visible = True : .lblmmbRadioBorneoM.Visible = True
                            If CharAt(valor, 5) = "0" Then .txtmmbMinCalidadGPS.Visible = False : .lblmmbMinCalidadGPS.Visible = False Else .txtmmbMinCalidadGPS.Visible = True : .lblmmbMinCalidadGPS.Visible = True
                            If CharAt(valor, 4) = "0" Then .nudmmbMinCantidadSatelites.Visible = False : .lblmmbMinCantidadSatelites.Visible = False Else .nudmmbMinCantidadSatelites.Visible = True : .lblmmbMinCantidadSatelites.Visible = True
                            If CharAt(valor, 3) = "0" Then .cmbmmbDesviohorario.Visible = False Else .cmbmmbDesviohorario.Visible = True
                            ' The Desvio controls are split over three bits. The combo at position
                            ' 3 and the minutes box at position 1 carry no labels of their own,
                            ' while position 2 switches the hours box together with
                            ' lblmmbDesvioHoras and Label167.
                            If CharAt(valor, 2) = "0" Then .nudmmbDesvioHoras.Visible = False : .lblmmbDesvioHoras.Visible = False : .Label167.Visible = False Else .nudmmbDesvioHoras.Visible = True : .lblmmbDesvioHoras.Visible = True : .Label167.Visible = True
                            If CharAt(valor, 1) = "0" Then .nudmmbDesvioMinutos.Visible = False Else .nudmmbDesvioMinutos.Visible = True
                            If CharAt(valor, 0) = "0" Then .cmbmmbMesAdelantoHora.Visible = False : .lblmmbMesAdelantoHora.Visible = False Else .cmbmmbMesAdelantoHora.Visible = True : .lblmmbMesAdelantoHora.Visible = True
                        End If

                        ' Field 8 in block 1: position 7 switches the MesAtraso pair, positions
                        ' 6–5 and 3–2 are Salida groups 5 and 6, and position 0 is the
                        ' configuration group of Salida 7. Positions 4 and 1 are not read.
                        If tramaP(8).Length > 0 Then 'hay cambios
                            valor = Convert.ToString(CInt(tramaP(8)), 2).PadLeft(8, "0")
                            If CharAt(valor, 7) = "0" Then .cmbmmbMesAtrasoHora.Visible = False : .lblmmbMesAtrasoHora.Visible = False Else .cmbmmbMesAtrasoHora.Visible = True : .lblmmbMesAtrasoHora.Visible = True
                            If CharAt(valor, 6) = "0" Then .cmbmmbConfSalida5.Visible = False : .lblmmbConfSalida5.Visible = False Else .cmbmmbConfSalida5.Visible = True : .lblmmbConfSalida5.Visible = True
                            If CharAt(valor, 5) = "0" Then .txtmmbTmpSal5.Visible = False : .lblmmbTmpSal5.Visible = False : .lblmmbTmpSal5Seg.Visible = False Else .txtmmbTmpSal5.Visible = True : .lblmmbTmpSal5.Visible = True : .lblmmbTmpSal5Seg.Visible = True
                            If CharAt(valor, 3) = "0" Then .cmbmmbConfSalida6.Visible = False : .lblmmbConfSalida6.Visible = False Else .cmbmmbConfSalida6.Visible = True : .lblmmbConfSalida6.Visible = True
                            If CharAt(valor, 2) = "0" Then .txtmmbTmpSal6.Visible = False : .lblmmbTmpSal6.Visible = False : .lblmmbTmpSal6Seg.Visible = False Else .txtmmbTmpSal6.Visible = True : .lblmmbTmpSal6.Visible = True : .lblmmbTmpSal6Seg.Visible = True
                            If CharAt(valor, 0) = "0" Then .cmbmmbConfSalida7.Visible = False : .lblmmbConfSalida7.Visible = False Else .cmbmmbConfSalida7.Visible = True : .lblmmbConfSalida7.Visible = True
                        End If

                        ' Field 9 tests positions 6, 5, 4, 2 and 1. Position 6 is the time group
                        ' of Salida 7, whose configuration group is in field 8 position 0. Salida
                        ' 8 and Salida 9 sit at positions 5–4 and 2–1.
                        If tramaP(9).Length > 0 Then 'hay cambios
                            valor = Convert.ToString(CInt(tramaP(9)), 2).PadLeft(8, "0")
                            If CharAt(valor, 6) = "0" Then .txtmmbTmpSal7.Visible = False : .lblmmbTmpSal7.Visible = False : .lblmmbTmpSal7Seg.Visible = False Else .txtmmbTmpSal7.Visible = True : .lblmmbTmpSal7.Visible = True : .lblmmbTmpSal7Seg.Visible = True
                            If CharAt(valor, 5) = "0" Then .cmbmmbConfSalida8.Visible = False : .lblmmbConfSalida8.Visible = False Else .cmbmmbConfSalida8.Visible = True : .lblmmbConfSalida8.Visible = True
                            If CharAt(valor, 4) = "0" Then .txtmmbTmpSal8.Visible = False : .lblmmbTmpSal8.Visible = False : .lblmmbTmpSal8Seg.Visible = False Else .txtmmbTmpSal8.Visible = True : .lblmmbTmpSal8.Visible = True : .lblmmbTmpSal8Seg.Visible = True
                            ' The label switched with the Salida 9 configuration combo is the
                            ' control named Label365.
                            If CharAt(valor, 2) = "0" Then .cmbmmbConfSalida9.Visible = False : .Label365.Visible = False Else .cmbmmbConfSalida9.Visible = True : .Label365.Visible = True
                            If CharAt(valor, 1) = "0" Then .txtmmbTmpSal9.Visible = False : .lblmmbTmpSal9.Visible = False : .lblmmbTmpSal9Seg.Visible = False Else .txtmmbTmpSal9.Visible = True : .lblmmbTmpSal9.Visible = True : .lblmmbTmpSal9Seg.Visible = True
                        End If

                        ' Field 10 in block 1 tests positions 7, 6, 4, 3, 1 and 0. SalidaPot takes
                        ' 7–6, the EntradaAnal3 group and its alarm pair take 4–3, and positions 1
                        ' and 0 each switch an Ethernet/NMEA checkbox pair.
                        If tramaP(10).Length > 0 Then 'hay cambios
                            valor = Convert.ToString(CInt(tramaP(10)), 2).PadLeft(8, "0")
                            If CharAt(valor, 7) = "0" Then .cmbmmbConfSalidaPot.Visible = False : .lblmmbConfSalidaPot.Visible = False Else .cmbmmbConfSalidaPot.Visible = True : .lblmmbConfSalidaPot.Visible = True
                            If CharAt(valor, 6) = "0" Then .txtmmbTmpSalPot.Visible = False : .lblmmbTmpSalPot.Visible = False : .lblmmbTmpSalPotSeg.Visible = False Else .txtmmbTmpSalPot.Visible = True : .lblmmbTmpSalPot.Visible = True : .lblmmbTmpSalPotSeg.Visible = True
                            If CharAt(valor, 4) = "0" Then .rbnmmbEntradaAnal3_deshabilitada.Visible = False : .rbnmmbEntradaAnal3_Tension.Visible = False : .rbnmmbEntradaAnal3_Corriente.Visible = False : .chkPulsanteEntradaAnal3.Visible = False Else .rbnmmbEntradaAnal3_deshabilitada.Visible = True : .rbnmmbEntradaAnal3_Tension.Visible = True : .rbnmmbEntradaAnal3_Corriente.Visible = True : .chkPulsanteEntradaAnal3.Visible = True
                            If CharAt(valor, 3) = "0" Then .txtmmbEnt3_Alarma.Visible = False : .lbl_Alarma_A3.Visible = False Else .txtmmbEnt3_Alarma.Visible = True : .lbl_Alarma_A3.Visible = True
                            If CharAt(valor, 1) = "0" Then .chkmmbEthernet1.Visible = False : .chkmmbNMEA1.Visible = False Else .chkmmbEthernet1.Visible = True : .chkmmbNMEA1.Visible = True
                            If CharAt(valor, 0) = "0" Then .chkmmbEthernet2.Visible = False : .chkmmbNMEA2.Visible = False Else .chkmmbEthernet2.Visible = True : .chkmmbNMEA2.Visible = True
                        End If

                        ' Field 11: positions 7–6 and 2–1 are the EntradaAnal4 and EntradaAnal5
                        ' groups with their alarm pairs. Positions 4 and 3 switch the LAN and
                        ' Iridium Ethernet/NMEA checkbox pairs, and positions 5 and 0 are not
                        ' read.
                        If tramaP(11).Length > 0 Then 'hay cambios
                            valor = Convert.ToString(CInt(tramaP(11)), 2).PadLeft(8, "0")
                            If CharAt(valor, 7) = "0" Then .rbnmmbEntradaAnal4_Deshabilitada.Visible = False : .rbnmmbEntradaAnal4_Tension.Visible = False : .rbnmmbEntradaAnal4_Corriente.Visible = False : .chkPulsanteEntradaAnal4.Visible = False Else .rbnmmbEntradaAnal4_Deshabilitada.Visible = True : .rbnmmbEntradaAnal4_Tension.Visible = True : .rbnmmbEntradaAnal4_Corriente.Visible = True : .chkPulsanteEntradaAnal4.Visible = True
                            If CharAt(valor, 6) = "0" Then .txtmmbEnt4_Alarma.Visible = False : .lbl_Alarma_A4.Visible = False Else .txtmmbEnt4_Alarma.Visible = True : .lbl_Alarma_A4.Visible = True
                            If CharAt(valor, 4) = "0" Then .chkmmbEthernet_LAN.Visible = False : .chkmmbNMEA_LAN.Visible = False Else .chkmmbEthernet_LAN.Visible = True : .chkmmbNMEA_LAN.Visible = True
                            If CharAt(valor, 3) = "0" Then .chkmmbEthernet_Iridium.Visible = False : .chkmmbNMEA_Iridium.Visible = False Else .chkmmbEthernet_Iridium.Visible = True : .chkmmbNMEA_Iridium.Visible = True
                            If CharAt(valor, 2) = "0" Then .rbnmmbEntradaAnal5_Deshabilitada.Visible = False : .rbnmmbEntradaAnal5_Tension.Visible = False : .rbnmmbEntradaAnal5_Corriente.Visible = False : .chkPulsanteEntradaAnal5.Visible = False Else .rbnmmbEntradaAnal5_Deshabilitada.Visible = True : .rbnmmbEntradaAnal5_Tension.Visible = True : .rbnmmbEntradaAnal5_Corriente.Visible = True : .chkPulsanteEntradaAnal5.Visible = True
                            If CharAt(valor, 1) = "0" Then .txtmmbEnt5_Alarma.Visible = False : .lbl_Alarma_A5.Visible = False Else .txtmmbEnt5_Alarma.Visible = True : .lbl_Alarma_A5.Visible = True
                        End If

                        ' Field 12 in block 1 tests every position except 3. Example: "4"
                        ' ("00000100") shows only the EntradaAnal6 group and hides the other six
                        ' groups of this field.
                        If tramaP(12).Length > 0 Then 'hay cambios
                            valor = Convert.ToString(CInt(tramaP(12)), 2).PadLeft(8, "0")
                            If CharAt(valor, 7) = "0" Then .nudmmbResetIridiumSinRegistrar.Visible = False : .lblmmbResetIridiumSinRegistrar.Visible = False : .lblmmbResetIridiumSinRegistrarMin.Visible = False Else .nudmmbResetIridiumSinRegistrar.Visible = True : .lblmmbResetIridiumSinRegistrar.Visible = True : .lblmmbResetIridiumSinRegistrarMin.Visible = True
                            If CharAt(valor, 6) = "0" Then .nudmmbMaxMensajesIridimDia.Visible = False : .lblmmbMaxMensajesIridimDia.Visible = False Else .nudmmbMaxMensajesIridimDia.Visible = True : .lblmmbMaxMensajesIridimDia.Visible = True
                            If CharAt(valor, 5) = "0" Then .rbnmmbEntradaAnal6_Deshabilitada.Visible = False : .rbnmmbEntradaAnal6_Tension.Visible = False : .rbnmmbEntradaAnal6_Corriente.Visible = False : .chkPulsanteEntradaAnal6.Visible = False Else .rbnmmbEntradaAnal6_Deshabilitada.Visible = True : .rbnmmbEntradaAnal6_Tension.Visible = True : .rbnmmbEntradaAnal6_Corriente.Visible = True : .chkPulsanteEntradaAnal6.Visible = True
                            If CharAt(valor, 4) = "0" Then .txtmmbEnt6_Alarma.Visible = False : .lbl_Alarma_A6.Visible = False Else .txtmmbEnt6_Alarma.Visible = True : .lbl_Alarma_A6.Visible = True
                            ' Position 2 switches the Iridium and METEO device checkboxes
                            ' together. The METEO checkbox is also switched by block 0 from field
                            ' 5 position 7, so whichever of those two frames is processed last
                            ' decides its visibility.
                            If CharAt(valor, 2) = "0" Then .chkmmbDispositivosIridium.Visible = False : .chkmmbDispositivosMETEO.Visible = False Else .chkmmbDispositivosIridium.Visible = True : .chkmmbDispositivosMETEO.Visible = True
                            If CharAt(valor, 1) = "0" Then .cmbmmbPuertoIridium.Visible = False : .lblmmbPuertoIridium.Visible = False Else .cmbmmbPuertoIridium.Visible = True : .lblmmbPuertoIridium.Visible = True
                            If CharAt(valor, 0) = "0" Then .nudmmbNumeroMMSI.Visible = False : .lblmmbNumeroMMSI.Visible = False Else .nudmmbNumeroMMSI.Visible = True : .lblmmbNumeroMMSI.Visible = True
                        End If

                        ' Field 13 tests positions 4, 3, 1 and 0 (values 8, 16, 64 and 128).
                        ' Example: "24" ("00011000") shows the CanalAis and DAC pairs and hides
                        ' the FI and CorrientePanelSolar pairs.
                        If tramaP(13).Length > 0 Then 'hay cambios
                            valor = Convert.ToString(CInt(tramaP(13)), 2).PadLeft(8, "0")
                            If CharAt(valor, 4) = "0" Then .cmbmmbCanalAis.Visible = False : .lblmmbCanalAis.Visible = False Else .cmbmmbCanalAis.Visible = True : .lblmmbCanalAis.Visible = True
                            If CharAt(valor, 3) = "0" Then .nudmmbDAC.Visible = False : .lblmmbDAC.Visible = False Else .nudmmbDAC.Visible = True : .lblmmbDAC.Visible = True
                            If CharAt(valor, 1) = "0" Then .nudnudmmbFI.Visible = False : .lblmmbFI.Visible = False Else .nudnudmmbFI.Visible = True : .lblmmbFI.Visible = True
                            If CharAt(valor, 0) = "0" Then .cmbmmbCorrientePanelSolar.Visible = False : .lblmmbCorrientePanelSolar.Visible = False Else .cmbmmbCorrientePanelSolar.Visible = True : .lblmmbCorrientePanelSolar.Visible = True
                        End If

                        ' Field 14 tests positions 7, 6, 4, 2 and 0 (values 1, 2, 8, 32 and 128).
                        ' Example: "1" shows only the CorrienteBaliza pair and hides the other
                        ' four groups.
                        If tramaP(14).Length > 0 Then 'hay cambios
                            valor = Convert.ToString(CInt(tramaP(14)), 2).PadLeft(8, "0")
                            If CharAt(valor, 7) = "0" Then .lblmmbCorrienteBaliza.Visible = False : .cmbmmbCorrienteBaliza.Visible = False Else .lblmmbCorrienteBaliza.Visible = True : .cmbmmbCorrienteBaliza.Visible = True
                            If CharAt(valor, 6) = "0" Then .txtmmbMaxCorrienteBaliza.Visible = False : .lblmmbMaxCorrienteBaliza.Visible = False : .lblmmbMaxCorrienteBalizaA.Visible = False Else .txtmmbMaxCorrienteBaliza.Visible = True : .lblmmbMaxCorrienteBaliza.Visible = True : .lblmmbMaxCorrienteBalizaA.Visible = True
                            If CharAt(valor, 4) = "0" Then .txtmmbBuenFnoche.Visible = False : .lblmmbBuenFnoche.Visible = False : .lblmmbBuenFnocheA.Visible = False Else .txtmmbBuenFnoche.Visible = True : .lblmmbBuenFnoche.Visible = True : .lblmmbBuenFnocheA.Visible = True
                            If CharAt(valor, 2) = "0" Then .txtmmbMinDetecNoche.Visible = False : .lblmmbMinDetecNoche.Visible = False : .lblmmbMinDetecNocheA.Visible = False Else .txtmmbMinDetecNoche.Visible = True : .lblmmbMinDetecNoche.Visible = True : .lblmmbMinDetecNocheA.Visible = True
                            If CharAt(valor, 0) = "0" Then .nudmmbTmpDetectDia.Visible = False : .lblmmbTmpDetectDia.Visible = False : .lblmmbTmpDetectDiaS.Visible = False Else .nudmmbTmpDetectDia.Visible = True : .lblmmbTmpDetectDia.Visible = True : .lblmmbTmpDetectDiaS.Visible = True
                        End If

                        ' Field 15 tests every position except 2. The latitude boxes span two
                        ' fields: GradosLatitud with its two labels at field 15 position 1,
                        ' MinutosLatitud alone at position 0, and MilesMinutosLatitud at field 16
                        ' position 7.
                        If tramaP(15).Length > 0 Then 'hay cambios
                            valor = Convert.ToString(CInt(tramaP(15)), 2).PadLeft(8, "0")
                            If CharAt(valor, 7) = "0" Then .cmbmmbRaconAis1.Visible = False : .lblmmbRaconAis1.Visible = False Else .cmbmmbRaconAis1.Visible = True : .lblmmbRaconAis1.Visible = True
                            If CharAt(valor, 6) = "0" Then .cmbmmbRaconAis2.Visible = False : .lblmmbRaconAis2.Visible = False Else .cmbmmbRaconAis2.Visible = True : .lblmmbRaconAis2.Visible = True
                            If CharAt(valor, 5) = "0" Then .nudmmbPeriodoTXAis.Visible = False : .lblmmbPeriodoTXAis.Visible = False Else .nudmmbPeriodoTXAis.Visible = True : .lblmmbPeriodoTXAis.Visible = True
                            If CharAt(valor, 4) = "0" Then .nudMinInterrogacionMF12.Visible = False : .lblMinInterrogacionMF12.Visible = False : .lblMinInterrogacionMF12Min.Visible = False Else .nudMinInterrogacionMF12.Visible = True : .lblMinInterrogacionMF12.Visible = True : .lblMinInterrogacionMF12Min.Visible = True
                            If CharAt(valor, 3) = "0" Then .nudmmbMaximaVariacionDist.Visible = False : .lblmmbMaximaVariacionDistM.Visible = False : .lblmmbMaximaVariacionDist.Visible = False Else .nudmmbMaximaVariacionDist.Visible = True : .lblmmbMaximaVariacionDistM.Visible = True : .lblmmbMaximaVariacionDist.Visible = True
                            If CharAt(valor, 1) = "0" Then .lblmmbGradosLatitud.Visible = False : .lblmmbGradosLatitudG.Visible = False : .nudmmbGradosLatitud.Visible = False Else .lblmmbGradosLatitud.Visible = True : .lblmmbGradosLatitudG.Visible = True : .nudmmbGradosLatitud.Visible = True
                            If CharAt(valor, 0) = "0" Then .nudmmbMinutosLatitud.Visible = False Else .nudmmbMinutosLatitud.Visible = True
                        End If

                        ' Field 16 tests positions 7, 5, 4, 3, 2 and 0. The longitude boxes use
                        ' positions 4, 3 and 2, and only the degrees box carries labels. The N_S
                        ' and E_O combos sit alone at positions 5 and 0.
                        If tramaP(16).Length > 0 Then 'hay cambios
                            valor = Convert.ToString(CInt(tramaP(16)), 2).PadLeft(8, "0")
                            If CharAt(valor, 7) = "0" Then .nudmmbMilesMinutosLatitud.Visible = False Else .nudmmbMilesMinutosLatitud.Visible = True
                            If CharAt(valor, 5) = "0" Then .cmbmmbN_S_Teorica.Visible = False Else .cmbmmbN_S_Teorica.Visible = True
                            If CharAt(valor, 4) = "0" Then .nudmmbGradosLongitud.Visible = False : .lblmmbGradosLongitud.Visible = False : .lblmmbGradosLongitudG.Visible = False Else .nudmmbGradosLongitud.Visible = True : .lblmmbGradosLongitud.Visible = True : .lblmmbGradosLongitudG.Visible = True
                            If CharAt(valor, 3) = "0" Then .nudmmbMinutosLongitud.Visible = False Else .nudmmbMinutosLongitud.Visible = True
                            If CharAt(valor, 2) = "0" Then .nudmmbMilesMinutosLongitud.Visible = False Else .nudmmbMilesMinutosLongitud.Visible = True
                            If CharAt(valor, 0) = "0" Then .cmbmmbE_O_Teorica.Visible = False Else .cmbmmbE_O_Teorica.Visible = True
                        End If

                        ' Fields 17, 19 and 27 in block 1 each test only position 7, value 1, so
                        ' any odd number shows their pair and any even number hides it. Field 31
                        ' tests position 6 (value 2) and field 35 position 5 (value 4).
                        If tramaP(17).Length > 0 Then 'hay cambios
                            valor = Convert.ToString(CInt(tramaP(17)), 2).PadLeft(8, "0")
                            If CharAt(valor, 7) = "0" Then .txtmmbCentroControl1GSM1.Visible = False : .lblmmbCentroControl1GSM1.Visible = False Else .txtmmbCentroControl1GSM1.Visible = True : .lblmmbCentroControl1GSM1.Visible = True
                        End If

                        If tramaP(19).Length > 0 Then 'hay cambios
                            valor = Convert.ToString(CInt(tramaP(19)), 2).PadLeft(8, "0")
                            If CharAt(valor, 7) = "0" Then .lblmmbCentroControl2GSM1.Visible = False : .txtmmbCentroControl2GSM1.Visible = False Else .lblmmbCentroControl2GSM1.Visible = True : .txtmmbCentroControl2GSM1.Visible = True
                        End If

                        ' Field 21 tests positions 7, 5, 1 and 0: the PIN2 and PUK2 pairs, the six
                        ' GSM2 band checkboxes as one group, and the DNS1_2 group. Example: "3"
                        ' ("00000011") hides PIN2 and PUK2 and shows the band checkboxes and
                        ' DNS1_2.
                        If tramaP(21).Length > 0 Then 'hay cambios
                            valor = Convert.ToString(CInt(tramaP(21)), 2).PadLeft(8, "0")
                            If CharAt(valor, 7) = "0" Then .nudmmbPIN2.Visible = False : .lblmmbPIN2.Visible = False Else .nudmmbPIN2.Visible = True : .lblmmbPIN2.Visible = True
                            If CharAt(valor, 5) = "0" Then .lblmmbPUK2.Visible = False : .nudmmbPUK2.Visible = False Else .lblmmbPUK2.Visible = True : .nudmmbPUK2.Visible = True
                            If CharAt(valor, 1) = "0" Then .chkmmbAutobanda2.Visible = False : .chkmmbPCS1900_2.Visible = False : .chkmmbPCS1800_2.Visible = False : .chkmmbDCS1800_2.Visible = False : .chkmmbGSM900_2.Visible = False : .chkmmbGSM850_2.Visible = False Else .chkmmbAutobanda2.Visible = True : .chkmmbPCS1900_2.Visible = True : .chkmmbPCS1800_2.Visible = True : .chkmmbDCS1800_2.Visible = True : .chkmmbGSM900_2.Visible = True : .chkmmbGSM850_2.Visible = True
                            If CharAt(valor, 0) = "0" Then .txtmmbDNS1_a_2.Visible = False : .txtmmbDNS1_b_2.Visible = False : .txtmmbDNS1_c_2.Visible = False : .txtmmbDNS1_d_2.Visible = False : .lblmmbDNS1_2.Visible = False Else .txtmmbDNS1_a_2.Visible = True : .txtmmbDNS1_b_2.Visible = True : .txtmmbDNS1_c_2.Visible = True : .txtmmbDNS1_d_2.Visible = True : .lblmmbDNS1_2.Visible = True
                        End If

                        ' Field 22 tests position 4 (value 8) for the DNS2_2 group and position 0
                        ' (value 128) for the APN2 pair.
                        If tramaP(22).Length > 0 Then 'hay cambios
                            valor = Convert.ToString(CInt(tramaP(22)), 2).PadLeft(8, "0")
                            If CharAt(valor, 4) = "0" Then .txtmmbDNS2_a_2.Visible = False : .txtmmbDNS2_b_2.Visible = False : .txtmmbDNS2_c_2.Visible = False : .txtmmbDNS2_d_2.Visible = False : .lblmmbDNS2_2.Visible = False Else .txtmmbDNS2_a_2.Visible = True : .txtmmbDNS2_b_2.Visible = True : .txtmmbDNS2_c_2.Visible = True : .txtmmbDNS2_d_2.Visible = True : .lblmmbDNS2_2.Visible = True
                            If CharAt(valor, 0) = "0" Then .txtmmbAPN2.Visible = False : .lblmmbAPN2.Visible = False Else .txtmmbAPN2.Visible = True : .lblmmbAPN2.Visible = True
                        End If

                        ' In block 1, APN2, UsuarioGPRS2, ClaveGPRS2 and DireccionGPRS2 sit at
                        ' offsets 183, 216, 249 and 282 (field × 8 + 7 − position), which are 33
                        ' apart, the same spacing as their GPRS1 counterparts in block 0.
                        If tramaP(27).Length > 0 Then 'hay cambios
                            valor = Convert.ToString(CInt(tramaP(27)), 2).PadLeft(8, "0")
                            If CharAt(valor, 7) = "0" Then .txtmmbUsuarioGPRS2.Visible = False : .lblmmbUsuarioGPRS2.Visible = False Else .txtmmbUsuarioGPRS2.Visible = True : .lblmmbUsuarioGPRS2.Visible = True
                        End If

                        If tramaP(31).Length > 0 Then 'hay cambios
                            valor = Convert.ToString(CInt(tramaP(31)), 2).PadLeft(8, "0")
                            If CharAt(valor, 6) = "0" Then .txtmmbClaveGPRS2.Visible = False : .lblmmbClaveGPRS2.Visible = False Else .txtmmbClaveGPRS2.Visible = True : .lblmmbClaveGPRS2.Visible = True
                        End If

                        If tramaP(35).Length > 0 Then 'hay cambios
                            valor = Convert.ToString(CInt(tramaP(35)), 2).PadLeft(8, "0")
                            If CharAt(valor, 5) = "0" Then .txtmmbDireccionGPRS2.Visible = False : .lblmmbDireccionGPRS2.Visible = False Else .txtmmbDireccionGPRS2.Visible = True : .lblmmbDireccionGPRS2.Visible = True
                        End If

                    ' Block 2 first reads field 7 for the GPRS2 connection groups (positions 4, 3,
                    ' 1 and 0). Field 8 covers the EntradaAP checkboxes and the CentroControl1GSM2
                    ' pair, and field 10 covers the CentroControl2GSM2 pair. From field 12 on,
                    ' each field read switches one Descripcion pair.
                    Case 2
                        If tramaP(7).Length > 0 Then 'hay cambios
                            valor = Convert.ToString(CInt(tramaP(7)), 2).PadLeft(8, "0")
                            If CharAt(valor, 4) = "0" Then .cmbmmbTipoConexionGRPS2.Visible = False : .lblmmbTipoConexionGRPS2.Visible = False Else .cmbmmbTipoConexionGRPS2.Visible = True : .lblmmbTipoConexionGRPS2.Visible = True
                            If CharAt(valor, 3) = "0" Then .nudmmbPuertoGPRS2.Visible = False : .lblmmbPuertoGPRS2.Visible = False Else .nudmmbPuertoGPRS2.Visible = True : .lblmmbPuertoGPRS2.Visible = True
                            If CharAt(valor, 1) = "0" Then .cmbmmbModoConexionGPRS2.Visible = False : .lblmmbModoConexionGPRS2.Visible = False Else .cmbmmbModoConexionGPRS2.Visible = True : .lblmmbModoConexionGPRS2.Visible = True
                            If CharAt(valor, 0) = "0" Then .nudmmbMinSinClienteGPRS2.Visible = False : .lblmmbMinSinClienteGPRS2.Visible = False : .lblmmbMinSinClienteGPRS2Min.Visible = False Else .nudmmbMinSinClienteGPRS2.Visible = True : .lblmmbMinSinClienteGPRS2.Visible = True : .lblmmbMinSinClienteGPRS2Min.Visible = True
                        End If

                        If tramaP(8).Length > 0 Then 'hay cambios
                            valor = Convert.ToString(CInt(tramaP(8)), 2).PadLeft(8, "0")
                            ' Position 7 switches the EntradaAP enable checkbox and its companion
                            ' checkbox together; position 6 (value 2) switches the
                            ' CentroControl1GSM2 pair.
                            If CharAt(valor, 7) = "0" Then .chkmmbEntradaAP_Habilitada.Visible = False : .chkPulsanteEntradaAP.Visible = False Else .chkmmbEntradaAP_Habilitada.Visible = True : .chkPulsanteEntradaAP.Visible = True
                            If CharAt(valor, 6) = "0" Then .txtmmbCentroControl1GSM2.Visible = False : .lblmmbCentroControl1GSM2.Visible = False Else .txtmmbCentroControl1GSM2.Visible = True : .lblmmbCentroControl1GSM2.Visible = True
                        End If

                        If tramaP(10).Length > 0 Then 'hay cambios
                            valor = Convert.ToString(CInt(tramaP(10)), 2).PadLeft(8, "0")
                            If CharAt(valor, 6) = "0" Then .txtmmbCentroControl2GSM2.Visible = False : .lblmmbCentroControl2GSM2.Visible = False Else .txtmmbCentroControl2GSM2.Visible = True : .lblmmbCentroControl2GSM2.Visible = True
                        End If

                        If tramaP(12).Length > 0 Then 'hay cambios
                            valor = Convert.ToString(CInt(tramaP(12)), 2).PadLeft(8, "0")
                            ' From DescripcionAnal1 through DescripcionEx7, the tested bits sit 14
                            ' offsets apart when counted as field × 8 + (7 − position): field 12
                            ' position 6 is offset 97, field 13 position 0 is 111, and field 15
                            ' position 2 is 125. Example: "2" in field 12 shows DescripcionAnal1.
                            If CharAt(valor, 6) = "0" Then .txtmmbDescripcionAnal1.Visible = False : .lblmmbDescripcionAnal1.Visible = False Else .txtmmbDescripcionAnal1.Visible = True : .lblmmbDescripcionAnal1.Visible = True
                        End If

                        ' Because 14 is not a multiple of 8, the tested position moves by two
                        ' between entries (6, 0, 2, 4, 6, 0 …), and a field is passed over when
                        ' the offset jumps past it. That is why fields 14, 16 and 18 are not read
                        ' in this block.
                        If tramaP(13).Length > 0 Then 'hay cambios
                            valor = Convert.ToString(CInt(tramaP(13)), 2).PadLeft(8, "0")
                            ' Position 0 needs value 128, so DescripcionAnal2 is shown only when
                            ' field 13 is 128 or more.
                            If CharAt(valor, 0) = "0" Then .txtmmbDescripcionAnal2.Visible = False : .lblmmbDescripcionAnal2.Visible = False Else .txtmmbDescripcionAnal2.Visible = True : .lblmmbDescripcionAnal2.Visible = True
                        End If

                        If tramaP(15).Length > 0 Then 'hay cambios
                            valor = Convert.ToString(CInt(tramaP(15)), 2).PadLeft(8, "0")
                            If CharAt(valor, 2) = "0" Then .txtmmbDescripcionAnal3.Visible = False : .lblmmbDescripcionAnal3.Visible = False Else .txtmmbDescripcionAnal3.Visible = True : .lblmmbDescripcionAnal3.Visible = True
                        End If

                        If tramaP(17).Length > 0 Then 'hay cambios
                            valor = Convert.ToString(CInt(tramaP(17)), 2).PadLeft(8, "0")
                            If CharAt(valor, 4) = "0" Then .txtmmbDescripcionAnal4.Visible = False : .lblmmbDescripcionAnal4.Visible = False Else .txtmmbDescripcionAnal4.Visible = True : .lblmmbDescripcionAnal4.Visible = True
                        End If

                        If tramaP(19).Length > 0 Then 'hay cambios
                            valor = Convert.ToString(CInt(tramaP(19)), 2).PadLeft(8, "0")
                            If CharAt(valor, 6) = "0" Then .txtmmbDescripcionAnal5.Visible = False : .lblmmbDescripcionAnal5.Visible = False Else .txtmmbDescripcionAnal5.Visible = True : .lblmmbDescripcionAnal5.Visible = True
                        End If

                        If tramaP(20).Length > 0 Then 'hay cambios
                            valor = Convert.ToString(CInt(tramaP(20)), 2).PadLeft(8, "0")
                            If CharAt(valor, 0) = "0" Then .txtmmbDescripcionAnal6.Visible = False : .lblmmbDescripcionAnal6.Visible = False Else .txtmmbDescripcionAnal6.Visible = True : .lblmmbDescripcionAnal6.Visible = True
                        End If

                        If tramaP(22).Length > 0 Then 'hay cambios
                            valor = Convert.ToString(CInt(tramaP(22)), 2).PadLeft(8, "0")
                            If CharAt(valor, 2) = "0" Then .txtmmbDescripcionEx1.Visible = False : .lblmmbDescripcionEx1.Visible = False Else .txtmmbDescripcionEx1.Visible = True : .lblmmbDescripcionEx1.Visible = True
                        End If

                        If tramaP(24).Length > 0 Then 'hay cambios
                            valor = Convert.ToString(CInt(tramaP(24)), 2).PadLeft(8, "0")
                            If CharAt(valor, 4) = "0" Then .txtmmbDescripcionEx2.Visible = False : .lblmmbDescripcionEx2.Visible = False Else .txtmmbDescripcionEx2.Visible = True : .lblmmbDescripcionEx2.Visible = True
                        End If

                        If tramaP(26).Length > 0 Then 'hay cambios
                            valor = Convert.ToString(CInt(tramaP(26)), 2).PadLeft(8, "0")
                            If CharAt(valor, 6) = "0" Then .txtmmbDescripcionEx3.Visible = False : .lblmmbDescripcionEx3.Visible = False Else .txtmmbDescripcionEx3.Visible = True : .lblmmbDescripcionEx3.Visible = True
                        End If

                        If tramaP(27).Length > 0 Then 'hay cambios
                            valor = Convert.ToString(CInt(tramaP(27)), 2).PadLeft(8, "0")
                            If CharAt(valor, 0) = "0" Then .txtmmbDescripcionEx4.Visible = False : .lblmmbDescripcionEx4.Visible = False Else .txtmmbDescripcionEx4.Visible = True : .lblmmbDescripcionEx4.Visible = True
                        End If

                        If tramaP(29).Length > 0 Then 'hay cambios
                            valor = Convert.ToString(CInt(tramaP(29)), 2).PadLeft(8, "0")
                            If CharAt(valor, 2) = "0" Then .txtmmbDescripcionEx5.Visible = False : .lblmmbDescripcionEx5.Visible = False Else .txtmmbDescripcionEx5.Visible = True : .lblmmbDescripcionEx5.Visible = True
                        End If

                        If tramaP(31).Length > 0 Then 'hay cambios
                            valor = Convert.ToString(CInt(tramaP(31)), 2).PadLeft(8, "0")
                            If CharAt(valor, 4) = "0" Then .txtmmbDescripcionEx6.Visible = False : .lblmmbDescripcionEx6.Visible = False Else .txtmmbDescripcionEx6.Visible = True : .lblmmbDescripcionEx6.Visible = True
                        End If

                        If tramaP(33).Length > 0 Then 'hay cambios
                            valor = Convert.ToString(CInt(tramaP(33)), 2).PadLeft(8, "0")
                            If CharAt(valor, 6) = "0" Then .txtmmbDescripcionEx7.Visible = False : .lblmmbDescripcionEx7.Visible = False Else .txtmmbDescripcionEx7.Visible = True : .lblmmbDescripcionEx7.Visible = True
                        End If

                        If tramaP(34).Length > 0 Then 'hay cambios
                            valor = Convert.ToString(CInt(tramaP(34)), 2).PadLeft(8, "0")
                            ' Position 7, value 1: any odd value in field 34 shows the
                            ' DescripcionEx8 pair.
                            If CharAt(valor, 7) = "0" Then .txtmmbDescripcionEx8.Visible = False : .lblmmbDescripcionEx8.Visible = False Else .txtmmbDescripcionEx8.Visible = True : .lblmmbDescripcionEx8.Visible = True
                        End If

                        If tramaP(36).Length > 0 Then 'hay cambios
                            valor = Convert.ToString(CInt(tramaP(36)), 2).PadLeft(8, "0")
                            ' Position 2 is value 32. "32" in field 36 shows DescripcionEx9, and
                            ' "31" hides it.
                            If CharAt(valor, 2) = "0" Then .txtmmbDescripcionEx9.Visible = False : .lblmmbDescripcionEx9.Visible = False Else .txtmmbDescripcionEx9.Visible = True : .lblmmbDescripcionEx9.Visible = True
                        End If

                    ' Block 3 switches the remaining Descripcion pairs and then, from field 36,
                    ' five device information pairs. Its Descripcion bits sit exactly 14 offsets
                    ' apart (field × 8 + 7 − position), from DescripcionEx10 at offset 51 to
                    ' DescripcionSalPot at offset 275.
                    Case 3
                        If tramaP(6).Length > 0 Then 'hay cambios
                            valor = Convert.ToString(CInt(tramaP(6)), 2).PadLeft(8, "0")
                            ' Position 4 is value 8. Example: field 6 = "8" ("00001000") shows
                            ' DescripcionEx10.
                            If CharAt(valor, 4) = "0" Then .txtmmbDescripcionEx10.Visible = False : .lblmmbDescripcionEx10.Visible = False Else .txtmmbDescripcionEx10.Visible = True : .lblmmbDescripcionEx10.Visible = True
                        End If

                        If tramaP(8).Length > 0 Then 'hay cambios
                            valor = Convert.ToString(CInt(tramaP(8)), 2).PadLeft(8, "0")
                            If CharAt(valor, 6) = "0" Then .txtmmbDescripcionEx11.Visible = False : .lblmmbDescripcionEx11.Visible = False Else .txtmmbDescripcionEx11.Visible = True : .lblmmbDescripcionEx11.Visible = True
                        End If

                        If tramaP(9).Length > 0 Then 'hay cambios
                            valor = Convert.ToString(CInt(tramaP(9)), 2).PadLeft(8, "0")
                            ' Position 0 needs value 128. Field 9 shows DescripcionEx12 only when
                            ' it is 128 or more, and "127" hides it.
                            If CharAt(valor, 0) = "0" Then .txtmmbDescripcionEx12.Visible = False : .lblmmbDescripcionEx12.Visible = False Else .txtmmbDescripcionEx12.Visible = True : .lblmmbDescripcionEx12.Visible = True
                        End If

                        If tramaP(11).Length > 0 Then 'hay cambios
                            valor = Convert.ToString(CInt(tramaP(11)), 2).PadLeft(8, "0")
                            If CharAt(valor, 2) = "0" Then .txtmmbDescripcionEx13.Visible = False : .lblmmbDescripcionEx13.Visible = False Else .txtmmbDescripcionEx13.Visible = True : .lblmmbDescripcionEx13.Visible = True
                        End If

                        If tramaP(13).Length > 0 Then 'hay cambios
                            valor = Convert.ToString(CInt(tramaP(13)), 2).PadLeft(8, "0")
                            If CharAt(valor, 4) = "0" Then .txtmmbDescripcionEx14.Visible = False : .lblmmbDescripcionEx14.Visible = False Else .txtmmbDescripcionEx14.Visible = True : .lblmmbDescripcionEx14.Visible = True
                        End If

                        If tramaP(15).Length > 0 Then 'hay cambios
                            valor = Convert.ToString(CInt(tramaP(15)), 2).PadLeft(8, "0")
                            If CharAt(valor, 6) = "0" Then .txtmmbDescripcionEx15.Visible = False : .lblmmbDescripcionEx15.Visible = False Else .txtmmbDescripcionEx15.Visible = True : .lblmmbDescripcionEx15.Visible = True
                        End If

                        If tramaP(16).Length > 0 Then 'hay cambios
                            valor = Convert.ToString(CInt(tramaP(16)), 2).PadLeft(8, "0")
                            If CharAt(valor, 0) = "0" Then .txtmmbDescripcionEx16.Visible = False : .lblmmbDescripcionEx16.Visible = False Else .txtmmbDescripcionEx16.Visible = True : .lblmmbDescripcionEx16.Visible = True
                        End If

                        ' The Salida descriptions continue the same 14-offset spacing: Sal1 is at
                        ' field 18 position 2 (offset 149), and Sal2 is at field 20 position 4
                        ' (offset 163).
                        If tramaP(18).Length > 0 Then 'hay cambios
                            valor = Convert.ToString(CInt(tramaP(18)), 2).PadLeft(8, "0")
                            If CharAt(valor, 2) = "0" Then .txtmmbDescripcionSal1.Visible = False : .lblmmbDescripcionSal1.Visible = False Else .txtmmbDescripcionSal1.Visible = True : .lblmmbDescripcionSal1.Visible = True
                        End If

                        If tramaP(20).Length > 0 Then 'hay cambios
                            valor = Convert.ToString(CInt(tramaP(20)), 2).PadLeft(8, "0")
                            If CharAt(valor, 4) = "0" Then .txtmmbDescripcionSal2.Visible = False : .lblmmbDescripcionSal2.Visible = False Else .txtmmbDescripcionSal2.Visible = True : .lblmmbDescripcionSal2.Visible = True
                        End If

                        If tramaP(22).Length > 0 Then 'hay cambios
                            valor = Convert.ToString(CInt(tramaP(22)), 2).PadLeft(8, "0")
                            If CharAt(valor, 6) = "0" Then .txtmmbDescripcionSal3.Visible = False : .lblmmbDescripcionSal3.Visible = False Else .txtmmbDescripcionSal3.Visible = True : .lblmmbDescripcionSal3.Visible = True
                        End If

                        If tramaP(23).Length > 0 Then 'hay cambios
                            valor = Convert.ToString(CInt(tramaP(23)), 2).PadLeft(8, "0")
                            If CharAt(valor, 0) = "0" Then .txtmmbDescripcionSal4.Visible = False : .lblmmbDescripcionSal4.Visible = False Else .txtmmbDescripcionSal4.Visible = True : .lblmmbDescripcionSal4.Visible = True
                        End If

                        If tramaP(25).Length > 0 Then 'hay cambios
                            valor = Convert.ToString(CInt(tramaP(25)), 2).PadLeft(8, "0")
                            If CharAt(valor, 2) = "0" Then .txtmmbDescripcionSal5.Visible = False : .lblmmbDescripcionSal5.Visible = False Else .txtmmbDescripcionSal5.Visible = True : .lblmmbDescripcionSal5.Visible = True
                        End If

                        If tramaP(27).Length > 0 Then 'hay cambios
                            valor = Convert.ToString(CInt(tramaP(27)), 2).PadLeft(8, "0")
                            If CharAt(valor, 4) = "0" Then .txtmmbDescripcionSal6.Visible = False : .lblmmbDescripcionSal6.Visible = False Else .txtmmbDescripcionSal6.Visible = True : .lblmmbDescripcionSal6.Visible = True
                        End If

                        If tramaP(29).Length > 0 Then 'hay cambios
                            valor = Convert.ToString(CInt(tramaP(29)), 2).PadLeft(8, "0")
                            If CharAt(valor, 6) = "0" Then .txtmmbDescripcionSal7.Visible = False : .lblmmbDescripcionSal7.Visible = False Else .txtmmbDescripcionSal7.Visible = True : .lblmmbDescripcionSal7.Visible = True
                        End If

                        If tramaP(30).Length > 0 Then 'hay cambios
                            valor = Convert.ToString(CInt(tramaP(30)), 2).PadLeft(8, "0")
                            If CharAt(valor, 0) = "0" Then .txtmmbDescripcionSal8.Visible = False : .lblmmbDescripcionSal8.Visible = False Else .txtmmbDescripcionSal8.Visible = True : .lblmmbDescripcionSal8.Visible = True
                        End If

                        If tramaP(32).Length > 0 Then 'hay cambios
                            valor = Convert.ToString(CInt(tramaP(32)), 2).PadLeft(8, "0")
                            If CharAt(valor, 2) = "0" Then .txtmmbDescripcionSal9.Visible = False : .lblmmbDescripcionSal9.Visible = False Else .txtmmbDescripcionSal9.Visible = True : .lblmmbDescripcionSal9.Visible = True
                        End If

                        If tramaP(34).Length > 0 Then 'hay cambios
                            valor = Convert.ToString(CInt(tramaP(34)), 2).PadLeft(8, "0")
                            If CharAt(valor, 4) = "0" Then .txtmmbDescripcionSalPot.Visible = False : .lblmmbDescripcionSalPot.Visible = False Else .txtmmbDescripcionSalPot.Visible = True : .lblmmbDescripcionSalPot.Visible = True
                        End If

                        ' Field 36 in block 3 tests positions 6, 5, 4, 3 and 1 (values 2, 4, 8, 16
                        ' and 64). Example: "30" ("00011110") shows the Dispositivo, Hardware,
                        ' Firmware and NumSerie pairs and hides the FechaFabricacion pair.
                        If tramaP(36).Length > 0 Then 'hay cambios
                            valor = Convert.ToString(CInt(tramaP(36)), 2).PadLeft(8, "0")
                            If CharAt(valor, 6) = "0" Then .txtmmbDispositivo.Visible = False : .lblmmbDispositivo.Visible = False Else .txtmmbDispositivo.Visible = True : .lblmmbDispositivo.Visible = True
                            If CharAt(valor, 5) = "0" Then .txtmmbHardware.Visible = False : .lblmmbHardware.Visible = False Else .txtmmbHardware.Visible = True : .lblmmbHardware.Visible = True
                            If CharAt(valor, 4) = "0" Then .txtmmbFirmware.Visible = False : .lblmmbFirmware.Visible = False Else .txtmmbFirmware.Visible = True : .lblmmbFirmware.Visible = True
                            If CharAt(valor, 3) = "0" Then .txtmmbNumSerie.Visible = False : .lblmmbNumSerie.Visible = False Else .txtmmbNumSerie.Visible = True : .lblmmbNumSerie.Visible = True
                            If CharAt(valor, 1) = "0" Then .txtmmbFechaFabricacion.Visible = False : .lblmmbFechaFabricacion.Visible = False Else .txtmmbFechaFabricacion.Visible = True : .lblmmbFechaFabricacion.Visible = True
                        End If


                    ' Block 4 reads fields 5 to 13 and 18 to 20, so its frame needs at least 21
                    ' fields. Fields 14 to 17 are not read.
                    Case 4
                        If tramaP(5).Length > 0 Then 'hay cambios
                            valor = Convert.ToString(CInt(tramaP(5)), 2).PadLeft(8, "0")
                            ' Field 5 in block 4 switches the Iridium hours group of four controls
                            ' at position 7 and the minutes box alone at position 6.
                            If CharAt(valor, 7) = "0" Then .nudmmbHorasEnvioAutomIridium.Visible = False : .lblnudmmbHorasEnvioAutomIridium.Visible = False : .lblnudmmbHorasEnvioAutomIridiumPuntos.Visible = False : .lblnudmmbHorasEnvioAutomIridiumResp.Visible = False Else .nudmmbHorasEnvioAutomIridium.Visible = True : .lblnudmmbHorasEnvioAutomIridium.Visible = True : .lblnudmmbHorasEnvioAutomIridiumPuntos.Visible = True : .lblnudmmbHorasEnvioAutomIridiumResp.Visible = True
                            If CharAt(valor, 6) = "0" Then .nudmmbMinutosEnvioAutomIridium.Visible = False Else .nudmmbMinutosEnvioAutomIridium.Visible = True
                            ' The FactorA and FactorB groups of the six Anal inputs and APot are
                            ' every third offset (field × 8 + 7 − position), from Anal1 FactorA at
                            ' offset 42 (field 5, position 5) to APot FactorB at offset 81 (field
                            ' 10, position 6). Example: Anal1 FactorB is offset 45, field 5
                            ' position 2, value 32.
                            If CharAt(valor, 5) = "0" Then .txtmmbAnal1FactorA.Visible = False : .lblmmbAnal1FactorX.Visible = False : .lblmmbAnal1Factor.Visible = False Else .txtmmbAnal1FactorA.Visible = True : .lblmmbAnal1FactorX.Visible = True : .lblmmbAnal1Factor.Visible = True
                            If CharAt(valor, 2) = "0" Then .txtmmbAnal1FactorB.Visible = False : .cmbmmbSignoAnal1FactorB.Visible = False Else .txtmmbAnal1FactorB.Visible = True : .cmbmmbSignoAnal1FactorB.Visible = True
                        End If

                        If tramaP(6).Length > 0 Then 'hay cambios
                            valor = Convert.ToString(CInt(tramaP(6)), 2).PadLeft(8, "0")
                            If CharAt(valor, 7) = "0" Then .txtmmbAnal2FactorA.Visible = False : .lblmmbAnal2FactorX.Visible = False : .lblmmbAnal2Factor.Visible = False Else .txtmmbAnal2FactorA.Visible = True : .lblmmbAnal2FactorX.Visible = True : .lblmmbAnal2Factor.Visible = True
                            If CharAt(valor, 4) = "0" Then .txtmmbAnal2FactorB.Visible = False : .cmbmmbSignoAnal2FactorB.Visible = False Else .txtmmbAnal2FactorB.Visible = True : .cmbmmbSignoAnal2FactorB.Visible = True
                            ' Position 1 (offset 54, value 64) is the FactorA group of Anal3, and
                            ' its FactorB pair is field 7 position 6.
                            If CharAt(valor, 1) = "0" Then .txtmmbAnal3FactorA.Visible = False : .lblmmbAnal3FactorA.Visible = False : .lblmmbAnal3FactorX.Visible = False Else .txtmmbAnal3FactorA.Visible = True : .lblmmbAnal3FactorA.Visible = True : .lblmmbAnal3FactorX.Visible = True
                        End If

                        If tramaP(7).Length > 0 Then 'hay cambios
                            valor = Convert.ToString(CInt(tramaP(7)), 2).PadLeft(8, "0")
                            If CharAt(valor, 6) = "0" Then .txtmmbAnal3FactorB.Visible = False : .cmbmmbSignoAnal3FactorB.Visible = False Else .txtmmbAnal3FactorB.Visible = True : .cmbmmbSignoAnal3FactorB.Visible = True
                            If CharAt(valor, 3) = "0" Then .txtmmbAnal4FactorA.Visible = False : .lblmmbAnal4FactorA.Visible = False : .lblmmbAnal4FactorX.Visible = False Else .txtmmbAnal4FactorA.Visible = True : .lblmmbAnal4FactorA.Visible = True : .lblmmbAnal4FactorX.Visible = True
                            If CharAt(valor, 0) = "0" Then .txtmmbAnal4FactorB.Visible = False : .cmbmmbSignoAnal4FactorB.Visible = False Else .txtmmbAnal4FactorB.Visible = True : .cmbmmbSignoAnal4FactorB.Visible = True
                        End If

                        ' Field 8 tests positions 5 and 2 (values 4 and 32) for the Anal5 groups.
                        ' "36" shows both, and "4" shows only FactorA.
                        If tramaP(8).Length > 0 Then 'hay cambios
                            valor = Convert.ToString(CInt(tramaP(8)), 2).PadLeft(8, "0")
                            If CharAt(valor, 5) = "0" Then .txtmmbAnal5FactorA.Visible = False : .lblmmbAnal5Factor.Visible = False : .lblmmbAnal5FactorX.Visible = False Else .txtmmbAnal5FactorA.Visible = True : .lblmmbAnal5Factor.Visible = True : .lblmmbAnal5FactorX.Visible = True
                            If CharAt(valor, 2) = "0" Then .txtmmbAnal5FactorB.Visible = False : .cmbmmbSignoAnal5FactorB.Visible = False Else .txtmmbAnal5FactorB.Visible = True : .cmbmmbSignoAnal5FactorB.Visible = True
                        End If

                        If tramaP(9).Length > 0 Then 'hay cambios
                            valor = Convert.ToString(CInt(tramaP(9)), 2).PadLeft(8, "0")
                            If CharAt(valor, 7) = "0" Then .txtmmbAnal6FactorA.Visible = False : .lblmmbAnal6Factor.Visible = False : .lblmmbAnal6FactorX.Visible = False Else .txtmmbAnal6FactorA.Visible = True : .lblmmbAnal6Factor.Visible = True : .lblmmbAnal6FactorX.Visible = True
                            If CharAt(valor, 4) = "0" Then .txtmmbAnal6FactorB.Visible = False : .cmbmmbSignoAnal6FactorB.Visible = False Else .txtmmbAnal6FactorB.Visible = True : .cmbmmbSignoAnal6FactorB.Visible = True
                            If CharAt(valor, 1) = "0" Then .txtmmbAPotFactorA.Visible = False : .lblmmbAPotFactorx.Visible = False : .lblmmbAPotFactor.Visible = False Else .txtmmbAPotFactorA.Visible = True : .lblmmbAPotFactorx.Visible = True : .lblmmbAPotFactor.Visible = True
                        End If

                        If tramaP(10).Length > 0 Then 'hay cambios
                            valor = Convert.ToString(CInt(tramaP(10)), 2).PadLeft(8, "0")
                            ' Position 6, value 2, at offset 81, switches the APotFactorB text box
                            ' and its sign combo.
                            If CharAt(valor, 6) = "0" Then .txtmmbAPotFactorB.Visible = False : .cmbmmbSignoAPotFactorB.Visible = False Else .txtmmbAPotFactorB.Visible = True : .cmbmmbSignoAPotFactorB.Visible = True
                            If CharAt(valor, 3) = "0" Then
                            End If
                            If CharAt(valor, 2) = "0" Then
                            End If
                            If CharAt(valor, 1) = "0" Then
                            End If
                            If CharAt(valor, 0) = "0" Then
                            End If
                        End If

                        ' Field 11 in block 4: positions 5 to 2 each switch a single setting, and
                        ' the UnidadAnalogicaPotencia combo at position 3 has no label. Positions
                        ' 1 and 0 start the BalizaHija run.
                        If tramaP(11).Length > 0 Then 'hay cambios
                            valor = Convert.ToString(CInt(tramaP(11)), 2).PadLeft(8, "0")
                            If CharAt(valor, 7) = "0" Then
                            End If
                            If CharAt(valor, 6) = "0" Then
                            End If
                            If CharAt(valor, 5) = "0" Then .cmbmmbPuertoAimar.Visible = False : .lblmmbPuertoAimar.Visible = False Else .cmbmmbPuertoAimar.Visible = True : .lblmmbPuertoAimar.Visible = True
                            If CharAt(valor, 4) = "0" Then .nudmmbFrecuenciaTramaMMB02.Visible = False : .lblmmbFrecuenciaTramaMMB02.Visible = False Else .nudmmbFrecuenciaTramaMMB02.Visible = True : .lblmmbFrecuenciaTramaMMB02.Visible = True
                            If CharAt(valor, 3) = "0" Then .cmbmmbUnidadAnalogicaPotencia.Visible = False Else .cmbmmbUnidadAnalogicaPotencia.Visible = True
                            If CharAt(valor, 2) = "0" Then .cmbmmbPotenciaRadioCraft.Visible = False : .lblmmbPotenciaRadioCraft.Visible = False Else .cmbmmbPotenciaRadioCraft.Visible = True : .lblmmbPotenciaRadioCraft.Visible = True
                            ' BalizaHija n sits at offset 93 + n (field × 8 + 7 − position): Hija1
                            ' is field 11 position 1 (offset 94), and Hija2 is position 0 (offset
                            ' 95).
                            If CharAt(valor, 1) = "0" Then .lblmmbBalizaHija1.Visible = False : .nudmmbBalizaHija1.Visible = False Else .lblmmbBalizaHija1.Visible = True : .nudmmbBalizaHija1.Visible = True
                            If CharAt(valor, 0) = "0" Then .lblmmbBalizaHija2.Visible = False : .nudmmbBalizaHija2.Visible = False Else .lblmmbBalizaHija2.Visible = True : .nudmmbBalizaHija2.Visible = True
                        End If

                        ' Field 12 positions 7 to 0 are BalizaHija 3 to 10 in order. "255" shows
                        ' all eight pairs, "1" shows only Hija3, and "128" shows only Hija10.
                        If tramaP(12).Length > 0 Then 'hay cambios
                            valor = Convert.ToString(CInt(tramaP(12)), 2).PadLeft(8, "0")
                            If CharAt(valor, 7) = "0" Then .lblmmbBalizaHija3.Visible = False : .nudmmbBalizaHija3.Visible = False Else .lblmmbBalizaHija3.Visible = True : .nudmmbBalizaHija3.Visible = True
                            If CharAt(valor, 6) = "0" Then .lblmmbBalizaHija4.Visible = False : .nudmmbBalizaHija4.Visible = False Else .lblmmbBalizaHija4.Visible = True : .nudmmbBalizaHija4.Visible = True
                            If CharAt(valor, 5) = "0" Then .lblmmbBalizaHija5.Visible = False : .nudmmbBalizaHija5.Visible = False Else .lblmmbBalizaHija5.Visible = True : .nudmmbBalizaHija5.Visible = True
                            If CharAt(valor, 4) = "0" Then .lblmmbBalizaHija6.Visible = False : .nudmmbBalizaHija6.Visible = False Else .lblmmbBalizaHija6.Visible = True : .nudmmbBalizaHija6.Visible = True
                            If CharAt(valor, 3) = "0" Then .lblmmbBalizaHija7.Visible = False : .nudmmbBalizaHija7.Visible = False Else .lblmmbBalizaHija7.Visible = True : .nudmmbBalizaHija7.Visible = True
                            If CharAt(valor, 2) = "0" Then .lblmmbBalizaHija8.Visible = False : .nudmmbBalizaHija8.Visible = False Else .lblmmbBalizaHija8.Visible = True : .nudmmbBalizaHija8.Visible = True
                            If CharAt(valor, 1) = "0" Then .lblmmbBalizaHija9.Visible = False : .nudmmbBalizaHija9.Visible = False Else .lblmmbBalizaHija9.Visible = True : .nudmmbBalizaHija9.Visible = True
                            If CharAt(valor, 0) = "0" Then .lblmmbBalizaHija10.Visible = False : .nudmmbBalizaHija10.Visible = False Else .lblmmbBalizaHija10.Visible = True : .nudmmbBalizaHija10.Visible = True
                        End If

                        ' Only position 7 is tested, so any odd value in field 13 shows the
                        ' RetardoRespuestaRadiomodem group of three controls.
                        If tramaP(13).Length > 0 Then 'hay cambios
                            valor = Convert.ToString(CInt(tramaP(13)), 2).PadLeft(8, "0")
                            If CharAt(valor, 7) = "0" Then .txtmmbRetardoRespuestaRadiomodem.Visible = False : .lblmmbRetardoRespuestaRadiomodem.Visible = False : .lblmmbRetardoRespuestaRadiomodemS.Visible = False Else .txtmmbRetardoRespuestaRadiomodem.Visible = True : .lblmmbRetardoRespuestaRadiomodem.Visible = True : .lblmmbRetardoRespuestaRadiomodemS.Visible = True
                        End If

                        ' The MinimaAnal groups are every second offset from 147 to 159: field 18
                        ' positions 4, 2 and 0, then field 19 positions 6, 4, 2 and 0. Example:
                        ' "168" in field 18 ("10101000") shows MinimaAnal1 to 3.
                        If tramaP(18).Length > 0 Then 'hay cambios
                            valor = Convert.ToString(CInt(tramaP(18)), 2).PadLeft(8, "0")
                            If CharAt(valor, 4) = "0" Then .txtmmbMinimaAnal1.Visible = False : .lblmmbMinimaAnal1.Visible = False Else .txtmmbMinimaAnal1.Visible = True : .lblmmbMinimaAnal1.Visible = True
                            If CharAt(valor, 2) = "0" Then .txtmmbMinimaAnal2.Visible = False : .lblmmbMinimaAnal2.Visible = False Else .txtmmbMinimaAnal2.Visible = True : .lblmmbMinimaAnal2.Visible = True
                            If CharAt(valor, 0) = "0" Then .txtmmbMinimaAnal3.Visible = False : .lblmmbMinimaAnal3.Visible = False Else .txtmmbMinimaAnal3.Visible = True : .lblmmbMinimaAnal3.Visible = True
                        End If

                        ' Field 19 tests positions 6, 4, 2 and 0 (values 2, 8, 32 and 128). "170"
                        ' shows MinimaAnal4 to 6 and the AP pair.
                        If tramaP(19).Length > 0 Then 'hay cambios
                            valor = Convert.ToString(CInt(tramaP(19)), 2).PadLeft(8, "0")
                            If CharAt(valor, 6) = "0" Then .txtmmbMinimaAnal4.Visible = False : .lblmmbMinimaAnal4.Visible = False Else .txtmmbMinimaAnal4.Visible = True : .lblmmbMinimaAnal4.Visible = True
                            If CharAt(valor, 4) = "0" Then .txtmmbMinimaAnal5.Visible = False : .lblmmbMinimaAnal5.Visible = False Else .txtmmbMinimaAnal5.Visible = True : .lblmmbMinimaAnal5.Visible = True
                            If CharAt(valor, 2) = "0" Then .txtmmbMinimaAnal6.Visible = False : .lblmmbMinimaAnal6.Visible = False Else .txtmmbMinimaAnal6.Visible = True : .lblmmbMinimaAnal6.Visible = True
                            If CharAt(valor, 0) = "0" Then .txtmmbMinimaAnalAP.Visible = False : .lblmmbMinimaAnalAP.Visible = False Else .txtmmbMinimaAnalAP.Visible = True : .lblmmbMinimaAnalAP.Visible = True
                        End If

                        ' Field 20 tests positions 7 and 6 (values 1 and 2). "3" shows both
                        ' groups, and "2" shows only the MaxsinNoticias group.
                        If tramaP(20).Length > 0 Then 'hay cambios
                            valor = Convert.ToString(CInt(tramaP(20)), 2).PadLeft(8, "0")
                            If CharAt(valor, 7) = "0" Then .nudmmbLanFrecuenciaMensajes.Visible = False : .lblmmbLanFrecuenciaMensajes.Visible = False : .lblmmbLanFrecuenciaMensajesm.Visible = False Else .nudmmbLanFrecuenciaMensajes.Visible = True : .lblmmbLanFrecuenciaMensajes.Visible = True : .lblmmbLanFrecuenciaMensajesm.Visible = True
                            If CharAt(valor, 6) = "0" Then .nudmmbMaxsinNoticias.Visible = False : .lblmmbMaxsinNoticias.Visible = False : .lblmmbMaxsinNoticiasm.Visible = False Else .nudmmbMaxsinNoticias.Visible = True : .lblmmbMaxsinNoticias.Visible = True : .lblmmbMaxsinNoticiasm.Visible = True
                        End If

                End Select

            End With
        Catch ex As Exception
            ' Any exception from the frame's conversions or indexing ends up here. The message
            ' shows the runtime's error description after the fixed prefix, and the method then
            ' returns normally. Controls already switched by earlier mask fields keep their new
            ' state, so a truncated frame can leave the form partly updated.
            MsgBox("3422 Error: " & Err.Description, vbCritical)
        End Try
    End Sub

End Module
