Imports System.Net
Imports System.Net.Sockets
Imports System.Threading
Imports Transceiver

''' <summary>The rules the coordinator's jobs rest on: reading its replies, the form check, the telecommand and the registry.</summary>
<Collection("Programa")>
Public Class CoordinadorReglasTests

    ''' <summary>A read reply as the receive path keeps it: the block's values, then zeros up to its count.</summary>
    Private Shared Function Bloque(ByVal direccion As Integer, ByVal cuenta As Integer, ByVal ParamArray valores() As String) As String
        ' Values come first, then "0" repeated until the line holds cuenta values: Bloque(0, 35)
        ' is the header followed by thirty-five zeros, while Bloque(250, 6, …) with six values
        ' needs no padding. More values than cuenta would give Enumerable.Repeat a negative count,
        ' which throws. No checksum is appended.
        Return "$MT300,10," & direccion & "," & cuenta & "," & String.Join(",", valores.Concat(Enumerable.Repeat("0", cuenta - valores.Length)))
    End Function

    ''' <summary>
    ''' WinForms reports Visible as False for a control whose tab page is not in front. The
    ''' coordinator tab and its page TabPage53 are therefore selected before any visibility is read
    ''' or checked.
    ''' </summary>
    Private Shared Sub MostrarPestanyaGSM()
        Programa.Form.TabControlPrincipal.SelectedTab = Programa.Form.tabCoordinador
        Programa.Form.TabControl2.SelectedTab = Programa.Form.TabPage53
    End Sub

    <Fact>
    Public Sub LaLecturaSaltaLosBloquesDeOtroTamanyoYComponeNumerosYTextos()
        Dim f As frmMain = Programa.Form
        Dim resultados As New List(Of Boolean)
        ' Both "x" values act as markers. PIN still "x" afterwards shows that the 35-value block
        ' at address 0 wrote nothing, since the program's read asks for 36 there. Cell (5, 6)
        ' still "x" shows that the 4-value block stopped at column 4.
        Dim textos = Programa.Ejecutar(Sub()
                                           f.txttrnsPIN.Text = "x"
                                           f.dgvCalibracionRadioCoordinador.Item(5, 6).Value = "x"
                                           ' A block whose count is not the one asked for is skipped.
                                           resultados.Add(TRNS_ProcesarConfirmacionLectura(Bloque(0, 35)))
                                           ' Two bytes, high first; texts skip the characters that do not print.
                                           resultados.Add(TRNS_ProcesarConfirmacionLectura(Bloque(250, 6, "2", "30", "1", "44", "12", "3")))
                                           ' The block at 80 has count 33, as the program's read
                                           ' asks. Of 4, 65, 1, 66, 67 and the zero padding, only
                                           ' 65, 66 and 67 are kept, giving "ABC".
                                           resultados.Add(TRNS_ProcesarConfirmacionLectura(Bloque(80, 33, "4", "65", "1", "66", "67")))
                                           ' An address no block starts at is ignored.
                                           resultados.Add(TRNS_ProcesarConfirmacionLectura(Bloque(300, 4, "1", "2", "3", "4")))
                                           ' The last calibration block fills columns 1 to 4 of row 6 only.
                                           resultados.Add(TRNS_ProcesarConfirmacionLectura(Bloque(8160, 4, "5", "6", "7", "8")))
                                       End Sub)
        ' None of the five replies shows a message.
        Assert.Empty(textos)
        ' All five return True, including the skipped block and the ignored address, so True does
        ' not mean that something was written.
        Assert.Equal({True, True, True, True, True}, resultados)
        ' From the block at 250, hardware is "2" and software "30". The serial number is 1 * 256 +
        ' 44 = 300, and the date is "12-3" from the last two values. Cells (1, 6) and (4, 6) hold
        ' the first and last of 5 to 8.
        Assert.Equal({"x", "2", "30", "300", "12-3", "ABC", "5", "8", "x"},
                     Programa.Leer(Function() {f.txttrnsPIN.Text, f.txttrnsInfoHW.Text, f.txttrnsInfoSW.Text, f.txttrnsNumSerie.Text,
                                               f.txttrnsInfoFecha.Text, f.txttrnsAPN.Text, CStr(f.dgvCalibracionRadioCoordinador.Item(1, 6).Value),
                                               CStr(f.dgvCalibracionRadioCoordinador.Item(4, 6).Value), CStr(f.dgvCalibracionRadioCoordinador.Item(5, 6).Value)}))

        ' A value that is not a number stops the block with message 954.
        Dim fallo As Boolean = True
        ' "a" stands where the serial number's high byte goes. fallo starts True, so the False
        ' assertion can pass only on the value the call returns.
        textos = Programa.Ejecutar(Sub() fallo = TRNS_ProcesarConfirmacionLectura(Bloque(250, 6, "2", "30", "a", "44", "12", "3")))
        Assert.False(fallo)
        ' The bad block gives a single message, not one per value.
        Assert.Single(textos)
        Assert.StartsWith("954 Error:", textos(0))
    End Sub

    <Fact>
    Public Sub CadaParametroVisibleSigueSuBitYLosQueNoLlegaQuedanVisibles()
        Dim f As frmMain = Programa.Form
        ' Field 28: bit 4 the GPRS type, bit 7 the GPRS mode, each with its own label.
        Dim trama = Function(campo28 As Integer) "$MT300,20," & String.Join(",", Enumerable.Range(2, 32).Select(Function(i) If(i = 28, CStr(campo28), "255")))
        ' trama builds a "$MT300,20" reply with fields 2 to 33, all 255 except field 28. trama(16)
        ' sets only bit 4, so the type combo and its label show while the mode pair hides.
        Dim tipo = Programa.Leer(Function()
                                     ' The tab goes to the front first; otherwise every Visible
                                     ' reads False whatever the frame says.
                                     MostrarPestanyaGSM()
                                     ProcesarTramaParametrosVisibles_TRNS(trama(16))
                                     Return {f.cmbtrnsTipoGPRS.Visible, f.lbltrnsTipoGPRS.Visible, f.cmbtrnsModoGPRS.Visible, f.lbltrnsModoConexionGPRS.Visible}
                                 End Function)
        Assert.Equal({True, True, False, False}, tipo)
        Dim modo = Programa.Leer(Function()
                                     ' trama(128) sets only bit 7. The pair hidden by the previous
                                     ' frame shows again, so each frame sets every listed
                                     ' parameter from its bit rather than only hiding some.
                                     ProcesarTramaParametrosVisibles_TRNS(trama(128))
                                     Return {f.cmbtrnsTipoGPRS.Visible, f.lbltrnsTipoGPRS.Visible, f.cmbtrnsModoGPRS.Visible, f.lbltrnsModoConexionGPRS.Visible}
                                 End Function)
        Assert.Equal({False, False, True, True}, modo)

        ' A coordinator that answers with fewer fields: what it does not list stays visible, since
        ' every parameter is shown before asking.
        Dim escucha As New TcpListener(IPAddress.Loopback, 0)
        ' Port 0 lets the system pick a free port, which is read back from LocalEndpoint when
        ' connecting.
        escucha.Start()
        ' This thread answers every read, whatever was asked, with the one-field "$MT300,20,255"
        ' plus its checksum. It stops once the program closes the connection and Read returns 0.
        ' IsBackground keeps it from holding the test process open.
        Dim dispositivo As New Thread(Sub()
                                          Using cliente As TcpClient = escucha.AcceptTcpClient(), flujo As NetworkStream = cliente.GetStream()
                                              Dim recibido(4095) As Byte
                                              Dim respuesta() As Byte = Text.Encoding.ASCII.GetBytes("$MT300,20,255" & CheckSum("$MT300,20,255") & vbCrLf)
                                              Do While flujo.Read(recibido, 0, recibido.Length) > 0
                                                  flujo.Write(respuesta, 0, respuesta.Length)
                                              Loop
                                          End Using
                                      End Sub) With {.IsBackground = True}
        dispositivo.Start()
        Try
            CoordinadorTests.ConectarA(CType(escucha.LocalEndpoint, IPEndPoint).Port)
            Dim textos = Programa.Ejecutar(Sub()
                                               MostrarPestanyaGSM()
                                               ' PIN is hidden beforehand. Finding it visible
                                               ' afterwards shows that the discovery showed it and
                                               ' the short answer never hid it again.
                                               f.txttrnsPIN.Visible = False
                                               TRNS_DescubrirParametrosTRNS()
                                           End Sub)
            Dim visibles = Programa.Leer(Function() {f.txttrnsPIN.Visible, f.cmbtrnsTipoGPRS.Visible, f.lbltrnsTipoGPRS.Visible})
            Assert.Empty(textos)
            Assert.Equal({True, True, True}, visibles)
        Finally
            ' The program reconnects to the shared device before the listener stops, even when an
            ' assertion above fails.
            CoordinadorTests.VolverAlDispositivo()
            escucha.Stop()
        End Try
    End Sub

    <Fact>
    Public Sub ElControlDelFormularioDelCoordinadorRevisaLosCamposVisiblesHastaElPrimerFallo()
        Dim f As frmMain = Programa.Form
        ' Reading first fills the coordinator fields with the device's values, which pass the
        ' check as they stand.
        CoordinadorTests.LeerElCoordinador()
        ' These are saved so the Finally block can put back the three fields this test changes.
        Dim originales = Programa.Leer(Function() {f.txttrnsPIN.Text, f.txttrnsClaveEthernet.Text, f.txttrnsTelfCContro1.Text})
        ' Comprobar applies a change and runs ComprobarFormularioTRNS within one call, returning
        ' the result and the texts shown. Changes are not undone between calls, so each case
        ' builds on what the previous ones left.
        Dim Comprobar = Function(cambio As Action) As Tuple(Of Boolean, List(Of String))
                            Dim bien As Boolean
                            Dim textos = Programa.Ejecutar(Sub()
                                                               MostrarPestanyaGSM()
                                                               cambio()
                                                               bien = ComprobarFormularioTRNS()
                                                           End Sub)
                            Return Tuple.Create(bien, textos)
                        End Function
        Try
            ' With no change, the form as read passes.
            Assert.Equal(Tuple.Create(True, New List(Of String)), Comprobar(Sub() Exit Sub))
            ' The limits are exclusive: the PIN goes up to 9999.
            Assert.Equal(Tuple.Create(False, New List(Of String) From {mvarCadenasRecursos(1014) & " (9999)"}), Comprobar(Sub() f.txttrnsPIN.Text = "10000"))
            Assert.Equal(Tuple.Create(True, New List(Of String)), Comprobar(Sub() f.txttrnsPIN.Text = "9999"))
            ' A field the coordinator does not list (hidden) is not checked.
            Assert.Equal(Tuple.Create(True, New List(Of String)), Comprobar(Sub()
                                                                                 f.txttrnsPIN.Text = "abc"
                                                                                 f.txttrnsPIN.Visible = False
                                                                             End Sub))
            ' Texts are checked on their length, phones on being a number when not empty; the
            ' first failure is the one shown.
            Assert.Equal(Tuple.Create(False, New List(Of String) From {mvarCadenasRecursos(1014) & " (9999)"}),
                         Comprobar(Sub()
                                       ' PIN shows again while still "abc", and the Ethernet key
                                       ' now has 15 characters. Only the PIN message comes out,
                                       ' since the PIN fails first.
                                       f.txttrnsPIN.Visible = True
                                       f.txttrnsClaveEthernet.Text = New String("k"c, 15)
                                   End Sub))
            ' With the PIN valid, the 15-character key becomes the first failure; the 14
            ' characters below pass, and so does an empty phone.
            Assert.Equal(Tuple.Create(False, New List(Of String) From {mvarCadenasRecursos(1087)}), Comprobar(Sub() f.txttrnsPIN.Text = "1234"))
            Assert.Equal(Tuple.Create(True, New List(Of String)), Comprobar(Sub()
                                                                                 f.txttrnsClaveEthernet.Text = New String("k"c, 14)
                                                                                 f.txttrnsTelfCContro1.Text = ""
                                                                             End Sub))
            Assert.Equal(Tuple.Create(False, New List(Of String) From {mvarCadenasRecursos(1092)}), Comprobar(Sub() f.txttrnsTelfCContro1.Text = "12A"))
        Finally
            ' Visibility and the three texts are restored whichever assertion failed.
            Programa.Ejecutar(Sub()
                                  f.txttrnsPIN.Visible = True
                                  f.txttrnsPIN.Text = originales(0)
                                  f.txttrnsClaveEthernet.Text = originales(1)
                                  f.txttrnsTelfCContro1.Text = originales(2)
                              End Sub)
        End Try
    End Sub

    <Fact>
    Public Sub ElTelemandoDelCoordinadorPideDestinoYOrdenYNumeraLasOpcionesDeSistema()
        Programa.Conectar()
        Dim f As frmMain = Programa.Form
        ' The two options used at the end are shown only in superuser mode, so the whole test runs
        ' inside ConSuperusuario.
        CoordinadorTests.ConSuperusuario(Sub()
            ' The destination shows one of the two overlapping boxes.
            Dim cajas = Programa.Leer(Function()
                                          f.TabControlPrincipal.SelectedTab = f.tabTelemando
                                          f.cmbtrnsTelemandoDestino.SelectedIndex = 0
                                          Dim sistema As Boolean() = {f.gboxTrns_TelemandoSistema.Visible, f.gboxTrns_TelemandoSalida.Visible}
                                          ' Destination 0 shows the system box and destination 2
                                          ' the output box.
                                          f.cmbtrnsTelemandoDestino.SelectedIndex = 2
                                          Return sistema.Concat({f.gboxTrns_TelemandoSistema.Visible, f.gboxTrns_TelemandoSalida.Visible}).ToArray
                                      End Function)
            Assert.Equal({True, False, False, True}, cajas)

            ' Without an option, or without a destination, nothing is sent.
            Dim desde As Integer = Dispositivo.Lineas
            Dim sinOrden = Programa.Ejecutar(Sub() Programa.Pulsar(f.btnTelemandoEnviar_TRNS))
            Dim sinDestino = Programa.Ejecutar(Sub()
                                                   f.cmbtrnsTelemandoDestino.SelectedIndex = -1
                                                   f.rbntrnsTelemandoON.Checked = True
                                                   Programa.Pulsar(f.btnTelemandoEnviar_TRNS)
                                                   ' The option is unchecked again so it does not carry
                                                   ' into the next sends.
                                                   f.rbntrnsTelemandoON.Checked = False
                                               End Sub)
            Assert.Equal({mvarCadenasRecursos(1018)}, sinOrden)
            Assert.Equal({mvarCadenasRecursos(1018)}, sinDestino)
            ' With a count of zero, Peticiones returns after its first 200 ms poll, so this sees
            ' only frames arriving within that wait.
            Assert.Empty(CoordinadorTests.Peticiones(desde, 0))

            ' The options the superuser code shows follow the four of the first column.
            For Each opcion In {f.rbntrnsTelemandoActivarModoConfiguracion, f.rbntrnsTelemandoModoVerboseOFF}
                Assert.Equal({mvarCadenasRecursos(1049)}, Programa.Ejecutar(Sub()
                                                                                f.cmbtrnsTelemandoDestino.SelectedIndex = 0
                                                                                opcion.Checked = True
                                                                                Programa.Pulsar(f.btnTelemandoEnviar_TRNS)
                                                                            End Sub))
            Next
            ' Only the two option sends reach the device; the refused attempts added nothing.
            Assert.Equal({"$MTUPC,21,0,4", "$MTUPC,21,0,8"}, CoordinadorTests.Peticiones(desde, 2))
        End Sub)
    End Sub

    <Fact>
    Public Sub BorrarUnaBalizaQueElCoordinadorNoTieneMuestraElFallo()
        Programa.Conectar()
        Dim desde As Integer = Dispositivo.Lineas
        Dim textos = Programa.Ejecutar(Sub()
                                           ' Beacon 5 is not among the shared device's beacons.
                                           Programa.Form.nudMTUAeliminar.Value = 5
                                           Programa.Pulsar(Programa.Form.btnGridEliminarDelRegistro)
                                       End Sub)

        ' The first text is resource 1053. The second joins 1034, then 1035 followed by " 1", then
        ' 1036, on three lines.
        Assert.Equal({mvarCadenasRecursos(1053),
                      mvarCadenasRecursos(1034) & vbCrLf & mvarCadenasRecursos(1035) & " 1" & vbCrLf & mvarCadenasRecursos(1036)}, textos)
        ' The delete frame still goes out, so the failure comes from the device's answer rather
        ' than from a check before sending.
        Assert.Equal({"$MTUPC,16,5"}, CoordinadorTests.Peticiones(desde, 1))
    End Sub

End Class
