Imports Transceiver

''' <summary>Tab "Configuración": the connection, the receive path and the log.</summary>
<Collection("Programa")>
Public Class ConexionTests

    Private Shared Function ConChecksum(ByVal trama As String) As String
        Return trama & CheckSum(trama)
    End Function

    ''' <summary>Frames raised by the receive path while the action runs.</summary>
    Private Shared Function Recibidas(ByVal accion As Action) As List(Of String)
        Dim lista As New List(Of String)
        Dim f As frmMain = Programa.Form
        ' The handler only adds to the local list, and it is removed in Finally so later tests do
        ' not keep filling a list nobody reads.
        Dim manejador As New frmMain.DatosRecibidosEventHandler(Sub(d) lista.Add(d))
        AddHandler f.DatosRecibidos, manejador
        Try
            Programa.Ejecutar(accion)
        Finally
            RemoveHandler f.DatosRecibidos, manejador
        End Try
        Return lista
    End Function

    <Fact>
    Public Sub ConectaConElDispositivoEnviaYRecibeYDesconecta()
        Programa.Conectar()
        ' The device's line count before sending, so LineasDesde(desde) looks only at what this
        ' test caused.
        Dim desde As Integer = Dispositivo.Lineas
        Programa.Ejecutar(Sub()
                              ' Cleared first so the loop below ends only when a new reply is
                              ' stored; DoEvents keeps the form's messages flowing while it waits,
                              ' for at most 10 seconds.
                              LastTramaBalizasRegistradas = ""
                              Programa.Form.EnviarTrama("$MTUPC,17")
                              Dim limite As Date = Now.AddSeconds(10)
                              Do While LastTramaBalizasRegistradas = "" And Now < limite
                                  Application.DoEvents()
                              Loop
                          End Sub)
        Assert.StartsWith("$MT300,17,", Programa.Leer(Function() LastTramaBalizasRegistradas))
        ' The device must have seen the request with the checksum EnviarTrama added.
        Assert.Contains(Dispositivo.LineasDesde(desde), Function(l) l.Contains(ConChecksum("$MTUPC,17")))
        Dim log As String = Programa.Leer(Function() Programa.Form.rtxtLog.Text)
        Assert.Contains(ConChecksum("$MTUPC,17"), log)
        Assert.Contains("$MT300,17,", log)

        ' Pressed while connected, the button disconnects.
        Programa.Ejecutar(Sub() Programa.Pulsar(Programa.Form.btnConectar))
        Assert.False(PuertoConectado)
    End Sub

    <Fact>
    Public Sub UnPuertoSinDispositivoMuestraElErrorDeConexion()
        Dim libre As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        libre.Start()
        ' The listener is started and stopped at once, leaving a port that was just free and now
        ' has nobody listening, so the connection is refused.
        Dim cerrado As Integer = CType(libre.LocalEndpoint, Net.IPEndPoint).Port
        libre.Stop()
        ' Disconnects first if an earlier test left the program connected, since the same button
        ' would otherwise disconnect rather than connect.
        Programa.Ejecutar(Sub() If PuertoConectado Then Programa.Pulsar(Programa.Form.btnConectar))
        Dim textos = Programa.Ejecutar(Sub()
                                           Programa.Form.rbnConexionTCP.Checked = True
                                           Programa.Form.cboxListaIPsFavoritas.Text = "127.0.0.1"
                                           Programa.Form.nudConexionPuerto.Value = cerrado
                                           Programa.Pulsar(Programa.Form.btnConectar)
                                       End Sub)
        Assert.Single(textos)
        Assert.StartsWith("943 Error: ", textos(0))
        Assert.False(PuertoConectado)
    End Sub

    <Fact>
    Public Sub UnaTramaSimuladaSeProcesaComoRecibida()
        Programa.ModoSuperusuario()
        Dim textos = Programa.Ejecutar(Sub()
                                           Programa.Form.txtSimulacionEntrada.Text = ConChecksum("$MT300,14")
                                           Programa.Pulsar(Programa.Form.btnSimularRecepcionTramas)
                                       End Sub)
        Assert.Equal({mvarCadenasRecursos(1071)}, textos)
    End Sub

    <Fact>
    Public Sub LaRecepcionSeparaTramasAnyadeElChecksumUnaVezYConvierteElEstadoEthernet()
        Dim f As frmMain = Programa.Form
        Dim a As String = ConChecksum("$MT300,16,1")
        Dim b As String = ConChecksum("$MT300,16,2")

        ' Of a chunk, only the last complete frame goes on; an unfinished one waits for its CR.
        Dim lista = Recibidas(Sub()
                                  ' Worked example: the chunk holds "basura", a, CR, b, CR and an
                                  ' unfinished "$MT300,16"; of a and b only b is raised, and the
                                  ' tail waits until ",3*00" CR LF completes it as
                                  ' "$MT300,16,3*00", raised with its "*00" as it stands.
                                  f.AnalizarDatosDeEntradaCOMoTCP("basura" & a & vbCr & b & vbCr & "$MT300,16")
                                  f.AnalizarDatosDeEntradaCOMoTCP(",3*00" & vbCrLf)
                              End Sub)
        Assert.Equal({b, "$MT300,16,3*00"}, lista)

        ' The checksum is added to a frame once; a typed frame that has one keeps it.
        Programa.Ejecutar(Sub()
                              f.chkActivarLog.Checked = True
                              f.chkModoHyperterminal.Checked = False
                              f.rtxtLog.Clear()
                              mvarTipo_Conexion = PUERTO_TCPIP
                              f.EnviarTrama("$MTUPC,17")
                              f.EnviarTrama(ConChecksum("$MTUPC,16,2"))
                          End Sub)
        ' CR is removed so each check can end in LF alone, whatever line ending the box reports.
        Dim log As String = Programa.Leer(Function() f.rtxtLog.Text).Replace(vbCr, "")
        Assert.Contains(ConChecksum("$MTUPC,17") & vbLf, log)
        Assert.Contains(ConChecksum("$MTUPC,16,2") & vbLf, log)
        ' A doubled checksum would show here if EnviarTrama added one to a frame that already ends
        ' with one.
        Assert.DoesNotContain(ConChecksum(ConChecksum("$MTUPC,16,2")), log)

        ' Ethernet status text (fields separated by spaces) becomes a status frame when asked.
        Dim campos As New List(Of String) From {"MMB02", "7", "15", "12", "26", "10", "20", "30", "4130", "1234", "1", "00210", "5678", "2"}
        ' Fields 14 to 34 are all "1", giving 35 fields in total; field 28 is then set to "8".
        For i As Integer = 14 To 34
            campos.Add("1")
        Next
        campos(28) = "8"
        Dim estado As String = String.Join(" ", campos)
        Dim sinConvertir = Recibidas(Sub()
                                         f.chkProcesarTramasEstadoEthernet.Checked = False
                                         f.AnalizarDatosDeEntradaCOMoTCP(estado & vbCr)
                                     End Sub)
        Assert.Empty(sinConvertir)
        Dim convertir = Function(texto As String) Recibidas(Sub()
                                                                f.chkProcesarTramasEstadoEthernet.Checked = True
                                                                f.AnalizarDatosDeEntradaCOMoTCP(texto & vbCr)
                                                                f.chkProcesarTramasEstadoEthernet.Checked = False
                                                            End Sub)
        Dim convertida = convertir(estado)
        Assert.Single(convertida)
        ' Worked example: "7" stays 7, "15 12 26" becomes 151226, "10 20 30" becomes 102030, "4130
        ' 1234" becomes 41301234 with N, and "00210 5678" becomes 002105678 with E.
        Assert.StartsWith("$MMB02,01,,7,151226,102030,1,41301234,N,002105678,E,", convertida(0))
        ' Taking the three checksum characters off and adding them again proves the converted
        ' frame carries its own correct checksum.
        Dim sinSuma As String = convertida(0).Substring(0, convertida(0).Length - 3)
        Assert.Equal(ConChecksum(sinSuma), convertida(0))

        ' Any other first field gives an $MT300 frame; GNS, the value 8 of field 18, has its own
        ' place in the alarm field.
        campos(0) = "MT300" : campos(17) = "0" : campos(18) = "8"
        ' In the alarm field, only the thirteenth of the sixteen digits is 1.
        Assert.Contains(",1,0000000000001000,", Assert.Single(convertir(String.Join(" ", campos))))
    End Sub

    <Fact>
    Public Sub ElLogSeGuardaEnFicheroSeExportaYSeLimpia()
        Dim f As frmMain = Programa.Form
        Dim registro As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid.ToString("N") & ".log")
        ' Same name and folder as the log file, with ".doc" instead of ".log".
        Dim documento As String = IO.Path.ChangeExtension(registro, ".doc")
        Programa.ModoSuperusuario()
        Try
            Programa.Ejecutar(Sub()
                                  f.chkActivarLog.Checked = True
                                  f.chkModoHyperterminal.Checked = False
                                  f.chkModoVerbose.Checked = False
                                  f.chkIncluirFechayHoraLog.Checked = True
                                  f.chkAlmacenarEnFichero.Checked = True
                              End Sub, registro)
            Programa.Ejecutar(Sub()
                                  f.Logear("", "mensaje uno", Color.Black)
                                  f.Logear("detalle sin texto", "", Color.Black)
                                  f.chkAlmacenarEnFichero.Checked = False
                                  f.Logear("", "mensaje dos", Color.Black)
                              End Sub)
            Dim guardado As String = IO.File.ReadAllText(registro)
            ' The date and time are at the very start: two-digit day and month, four-digit year,
            ' then the time with seconds, then the message.
            Assert.Matches("^\d\d/\d\d/\d{4} \d\d:\d\d:\d\d mensaje uno", guardado)
            ' A call whose message is empty writes nothing to the file, even when it has detail
            ' text.
            Assert.DoesNotContain("detalle sin texto", guardado)
            ' With storing switched off, "mensaje dos" stays out of the file but is still in the
            ' box, as the export below shows.
            Assert.DoesNotContain("mensaje dos", guardado)

            Programa.Ejecutar(Sub() Programa.Pulsar(f.btnExportarLogADoc), documento)
            Assert.Contains("mensaje dos", IO.File.ReadAllText(documento))

            Programa.Ejecutar(Sub()
                                  f.chkIncluirFechayHoraLog.Checked = False
                                  Programa.Pulsar(f.btnLimpiarLog)
                              End Sub)
            Assert.Equal("", Programa.Leer(Function() f.rtxtLog.Text))
        Finally
            IO.File.Delete(registro)
            IO.File.Delete(documento)
        End Try
    End Sub

    <Fact>
    Public Sub ElBotonDeCierreDeLaBarraDeProgresoLaOcultaYAbortaElProceso()
        Programa.Ejecutar(Sub()
                              ' Closing the progress bar hides it, sets the abort flag and leaves
                              ' the coordinator tab enabled.
                              MostrarBarraProgreso(True)
                              Programa.Pulsar(Programa.Form.btnCerrarBarraProgreso)
                          End Sub)
        Assert.False(Programa.Leer(Function() Programa.Form.pnlBarraProgreso.Visible))
        Assert.True(CBool(Programa.Leer(Function() mvarAbortarProcesoActualBP)))
        Assert.True(Programa.Leer(Function() Programa.Form.tabCoordinador.Enabled))

        ' Pressed while a read is under way, it stops the blocks still to be sent.
        Programa.Conectar()
        MTU300Tests.Preparar()
        Dim desde As Integer = Dispositivo.Lineas
        ' Three reads run with an abort on the way; the assertions below expect each read's first
        ' block request, such as "$MTUPC,10,0,36", and none of the later ones listed, such as
        ' "$MTUPC,10,256,30".
        Programa.AbortarAlVer("\9", Sub() CoordinadorTests.LeerElCoordinador())
        Programa.AbortarAlVer("\21", Sub() MMB02Tests.LeerMMB1())
        Programa.AbortarAlVer("\4", Sub() MTU300Tests.LeerBALIZA1())
        Dim pedidas As List(Of String) = CoordinadorTests.Peticiones(desde, 100)
        ' Subset checks only that every expected first request was sent, whatever else went out
        ' before the abort.
        Assert.Subset(pedidas.ToHashSet, {"$MTUPC,10,0,36", "$MTUPC,02,MMB1,2,1017,45", "$MTUPC,02,BALIZA1,1,0,35"}.ToHashSet)
        Assert.DoesNotContain(pedidas, Function(p) p = "$MTUPC,10,256,30" OrElse p = "$MTUPC,02,MMB1,2,1131,16" OrElse p = "$MTUPC,02,BALIZA1,1,249,7")
        Assert.True(Programa.Leer(Function() Programa.Form.tabCoordinador.Enabled))
    End Sub

End Class
