Imports System.Diagnostics
Imports System.IO
Imports System.Threading
Imports Transceiver

''' <summary>
''' Tabs "Config MMB02", "Estado MMB02", "Resumen MMB02" and "Telemandos": each MMB02 job through
''' its button, against the device stand-in's MMB02 "MMB1" number 2.
''' </summary>
<Collection("Programa")>
Public Class MMB02Tests

    Friend Shared ReadOnly Property F As frmMain
        Get
            Return Programa.Form
        End Get
    End Property

    ''' <summary>Visible as the user sees it: the control's tabs are brought to front first.</summary>
    Friend Shared Function SeVe(ByVal c As Control) As Boolean
        ' Walks up from the control through its parents and selects each TabPage in its
        ' TabControl, because Control.Visible is False whenever any parent is hidden. After that,
        ' only the control's own Visible, set by the visible-parameter pages, decides the result.
        ' Those tabs stay selected afterwards.
        Dim p As Control = c
        Do While p IsNot Nothing
            If TypeOf p Is TabPage AndAlso TypeOf p.Parent Is TabControl Then DirectCast(p.Parent, TabControl).SelectedTab = DirectCast(p, TabPage)
            p = p.Parent
        Loop
        Return c.Visible
    End Function

    ''' <summary>Gives a value to every empty box of Config MMB02, so that the form check passes.</summary>
    Friend Shared Sub RellenarVacios()
        ' Only text boxes are touched, and only when empty, so boxes already set, combos and
        ' number boxes keep their values.
        For Each caja As TextBox In Programa.Controles(F.tabMMB02).OfType(Of TextBox)
            If caja.TextLength = 0 Then caja.Text = "1"
        Next
    End Sub

    ''' <summary>The frames the stand-in received since the given line.</summary>
    Private Shared Function TramasRecibidas(ByVal desde As Integer) As List(Of String)
        Return Dispositivo.LineasDesde(desde).Where(Function(l) l.Contains("<< ")).ToList
    End Function

    Private Shared Sub ElegirMMB1EnEstado()
        F.chkmmbEstadoConexionRS232.Checked = False
        F.txtMMBEstadoNombre.Text = "MMB1"
        F.txtMMBEstadoNumero.Text = "2"
    End Sub

    ''' <summary>
    ''' Sets the Config MMB02 addressing and presses Leer. Callers assert that the returned texts
    ''' are empty, meaning the read showed no message.
    ''' </summary>
    Friend Shared Function LeerMMB1() As List(Of String)
        Return Programa.Ejecutar(Sub()
                                     F.chkmmbConexionRS232.Checked = False
                                     F.chkmmbIncluirDescripciones.Checked = False
                                     F.txtmmbIDFaro.Text = "MMB1"
                                     F.nudmmbNumDispositivoRed.Value = 2
                                     Programa.Pulsar(F.btnMMBLeerParametros)
                                 End Sub)
    End Function

    ''' <summary>
    ''' Runs the action with the program connected to a stand-in of its own (MTU300 BALIZA1 1 and
    ''' MMB02 MMB1 2), for the jobs that change the registry for good; then goes back to the shared one.
    ''' </summary>
    Friend Shared Sub ConOtroDispositivo(ByVal accion As Action(Of List(Of String)))
        Dim consola As New List(Of String)
        Dim puerto As Integer
        Using proceso As Process = Dispositivo.Lanzar("0", consola, puerto)
            Try
                Programa.Conectar(puerto)
                accion(consola)
            Finally
                Programa.Ejecutar(Sub() If PuertoConectado Then Programa.Pulsar(F.btnConectar))
                proceso.Kill()
                proceso.WaitForExit()
            End Try
        End Using
        Programa.Conectar()
    End Sub

    <Fact>
    Public Sub LeerParametrosRellenaConfigMMB02YMuestraLosParametrosVisibles()
        Programa.Conectar()
        ' The line count before the read, so only frames from this read are checked.
        Dim desde As Integer = Dispositivo.Lineas
        Assert.Empty(LeerMMB1())
        Dim recibidas = TramasRecibidas(desde)
        ' Each expected frame is matched up to its "*", so a longer frame with the same start does
        ' not count.
        Assert.Contains(recibidas, Function(l) l.Contains("$MTUPC,02,MMB1,2,1017,45*"))
        Assert.Contains(recibidas, Function(l) l.Contains("$MTUPC,02,MMB1,2,1131,16*"))
        ' Firmware 80: the pages 0 to 4 of visible parameters are asked for.
        For pagina As Integer = 0 To 4
            ' A local copy, so the lambda captures this iteration's page number.
            Dim p As Integer = pagina
            Assert.Contains(recibidas, Function(l) l.Contains("$MTUPC,82,MMB1,2," & p & "*"))
        Next
        Programa.Ejecutar(Sub()
                              Assert.Equal("MMB1", F.txtmmbIDFaro.Text)
                              Assert.Equal(2D, F.nudmmbNumDispositivoRed.Value)
                              Assert.Equal("MMB02R", F.txtmmbDispositivo.Text)
                              Assert.Equal("80", F.txtmmbFirmware.Text)
                              Assert.Equal(992240002D, F.nudmmbNumeroMMSI.Value)
                              Assert.Equal(24D, F.nudmmbResetRadio.Value)
                              ' The pages show every parameter.
                              Assert.True(SeVe(F.nudmmbLongitudSuperframe))
                              Assert.True(SeVe(F.lblmmbTmpSal9))
                              Assert.True(SeVe(F.Label365))
                          End Sub)
    End Sub

    <Fact>
    Public Sub UnValorCambiadoSeEscribeYSeLeeDeVuelta()
        Programa.Conectar()
        Assert.Empty(LeerMMB1())
        Dim desde As Integer = Dispositivo.Lineas
        Dim textos = Programa.Ejecutar(Sub()
                                           RellenarVacios()
                                           F.nudmmbResetRadio.Value = 12
                                           Programa.Pulsar(F.btnmmbEscribirMemoria)
                                       End Sub)
        Assert.Equal({mvarCadenasRecursos(1006)}, textos)
        Assert.Contains(TramasRecibidas(desde), Function(l) l.Contains("$MTUPC,03,MMB1,2,0,35,"))
        ' Each write frame declares as many values as it carries.
        For Each trama In TramasRecibidas(desde).Where(Function(l) l.Contains("$MTUPC,03,"))
            ' Takes the fields between "$" and "*": fields 0 to 4 lead, field 5 is the count and
            ' the rest are the values. For example, "$MTUPC,03,MMB1,2,0,2,7,9" has 8 fields, and 8
            ' - 6 = 2.
            Dim campos = trama.Substring(trama.IndexOf("$")).Split("*"c)(0).Split(","c)
            Assert.True(CInt(campos(5)) = campos.Length - 6, trama)
        Next
        Assert.Empty(LeerMMB1())
        Assert.Equal(12D, Programa.Leer(Function() F.nudmmbResetRadio.Value))

        ' The stand-in gets its value back.
        Programa.Ejecutar(Sub()
                              RellenarVacios()
                              F.nudmmbResetRadio.Value = 24
                              Programa.Pulsar(F.btnmmbEscribirMemoria)
                          End Sub)
    End Sub

    <Fact>
    Public Sub UnErrorDelFormularioMuestraSuMensajeYNoEnviaNada()
        Programa.Conectar()
        Dim desde As Integer = Dispositivo.Lineas
        Dim textos = Programa.Ejecutar(Sub()
                                           F.chkmmbConexionRS232.Checked = False
                                           F.txtmmbIDFaro.Text = ""
                                           Programa.Pulsar(F.btnmmbEscribirMemoria)
                                       End Sub)
        Assert.Equal({mvarCadenasRecursos(1006), mvarCadenasRecursos(1046)}, textos)
        Assert.Empty(TramasRecibidas(desde))
    End Sub

    <Fact>
    Public Sub ElFicheroGuardadoYAbiertoRestableceLaPestanyaYEscribirEnviaSusValores()
        ' A new Guid per run, in "N" format without hyphens, gives each run a file of its own.
        Dim fichero As String = Path.Combine(Path.GetTempPath(), "mmb02_" & Guid.NewGuid.ToString("N") & ".mmb")
        Try
            ' On a stand-in of its own: the beacon keeps what is written from the file.
            ConOtroDispositivo(Sub(consola)
                                   ' Reads first so the form holds the beacon's values before
                                   ' three of them are changed.
                                   Assert.Empty(LeerMMB1())
                                   ' Three kinds of control change before saving: a number box, a
                                   ' check box and a combo index. The path after the action is the
                                   ' file that gets saved, as File.Exists confirms.
                                   Dim guardar = Programa.Ejecutar(Sub()
                                                                       RellenarVacios()
                                                                       F.nudmmbResetRadio.Value = 33
                                                                       F.chkmmbDispositivosGSM2.Checked = True
                                                                       F.cmbmmbPotenciaRadio.SelectedIndex = 1
                                                                       Programa.Pulsar(F.btnGuardarFicheroMMB02)
                                                                   End Sub, fichero)
                                   Assert.Equal({mvarCadenasRecursos(1072)}, guardar)
                                   Assert.True(File.Exists(fichero))

                                   Dim abrir = Programa.Ejecutar(Sub()
                                                                     ' Nuevo runs first, so what shows after opening
                                                                     ' comes from the file. Yes goes to Nuevo, as when it
                                                                     ' is used alone below, and the path is the file to
                                                                     ' open.
                                                                     F.mnuNuevo.PerformClick()
                                                                     Programa.Pulsar(F.btnAbrirFicheroMMB02)
                                                                 End Sub, MsgBoxResult.Yes, fichero)
                                   Assert.Equal({mvarCadenasRecursos(1004)}, abrir)
                                   Programa.Ejecutar(Sub()
                                                         Assert.Equal("MMB1", F.txtmmbIDFaro.Text)
                                                         ' Both Text and Value of the number box are checked,
                                                         ' since they are separate properties that must agree
                                                         ' after loading.
                                                         Assert.Equal({"33", "33", "2", "992240002"}, {F.nudmmbResetRadio.Text, CStr(F.nudmmbResetRadio.Value), CStr(F.nudmmbNumDispositivoRed.Value), CStr(F.nudmmbNumeroMMSI.Value)})
                                                         Assert.True(F.chkmmbDispositivosGSM2.Checked)
                                                         Assert.Equal(1, F.cmbmmbPotenciaRadio.SelectedIndex)
                                                     End Sub)

                                   ' Escribir right after opening sends the file's numbers: the beacon gives them back.
                                   Assert.Equal({mvarCadenasRecursos(1006)}, Programa.Ejecutar(Sub() Programa.Pulsar(F.btnmmbEscribirMemoria)))
                                   Assert.Empty(LeerMMB1())
                                   Assert.Equal({33D, 992240002D}, Programa.Leer(Function() {F.nudmmbResetRadio.Value, F.nudmmbNumeroMMSI.Value}))

                                   ' Nuevo takes a number box to 0, its value too.
                                   Programa.Ejecutar(Sub() F.mnuNuevo.PerformClick(), MsgBoxResult.Yes)
                                   Assert.Equal({"0", "0"}, Programa.Leer(Function() {F.nudmmbResetRadio.Text, CStr(F.nudmmbResetRadio.Value)}))
                               End Sub)
        Finally
            ' Deleted in Finally, so the file goes even when an assert fails.
            File.Delete(fichero)
        End Try
    End Sub

    <Fact>
    Public Sub LaPeticionDeEstadoRellenaEstadoMMB02YUnaFilaDelResumen()
        Programa.Conectar()
        Dim desde As Integer = Dispositivo.Lineas
        Dim textos = Programa.Ejecutar(Sub()
                                           ElegirMMB1EnEstado()
                                           Programa.Pulsar(F.btnVerEstadoBaliza_MMB02)
                                       End Sub)
        Assert.Empty(textos)
        Assert.Contains(TramasRecibidas(desde), Function(l) l.Contains("$MTUPC,01,MMB1,2*"))
        Programa.Ejecutar(Sub()
                              Assert.Equal("41º 20.2500 N", F.txtMMBEstadoLatitud.Text)
                              Assert.Equal("12.6 V", F.txtMMBEstadoTension.Text)
                              Assert.Equal("21 ºC", F.txtMMBEstadoTemp.Text)
                              ' The registry list gains the item "MMB1  -  2", which the registry
                              ' test later picks.
                              Assert.Contains("MMB1  -  2", F.cmbMMBEstadoRegistroBalizas.Items.Cast(Of String))
                              ' 61 columns, numbered 0 to 60; cell 60 holds the RPM.
                              Assert.Equal(61, F.dgvMMBEstado.Columns.Count)
                              Dim fila As DataGridViewRow = F.dgvMMBEstado.Rows.Cast(Of DataGridViewRow).Single(Function(r) CStr(r.Cells("colNum").Value) = "2")
                              Assert.Equal("MMB1", fila.Cells("colNombre").Value)
                              Assert.Equal(mvarCadenasRecursos(625), fila.Cells(3).Value)
                              Assert.Equal("41º20.2500N - 002º10.2500E", fila.Cells(4).Value)
                              Assert.Same(F.pboxIconoGris.Image, fila.Cells(8).Value)
                              Assert.Same(F.pboxIconoAmarillo.Image, fila.Cells(47).Value)
                              Assert.Equal("12.6 V", fila.Cells(48).Value)
                              Assert.Equal("0 RPM", fila.Cells(60).Value)
                          End Sub)
    End Sub

    <Fact>
    Public Sub ElEstadoGuardadoEnElCoordinadorRellenaEstadoMMB02()
        Programa.Conectar()
        Dim desde As Integer = Dispositivo.Lineas
        Dim textos = Programa.Ejecutar(Sub()
                                           ElegirMMB1EnEstado()
                                           ' The voltage box is cleared first, so "12.6 V" proves
                                           ' it was refilled by the stored-state request 12.
                                           F.txtMMBEstadoTension.Text = ""
                                           Programa.Pulsar(F.btnVerEstadoMemoriaBal_MMB02)
                                       End Sub)
        Assert.Empty(textos)
        Assert.Contains(TramasRecibidas(desde), Function(l) l.Contains("$MTUPC,12,MMB1,2*"))
        Assert.Equal("12.6 V", Programa.Leer(Function() F.txtMMBEstadoTension.Text))
    End Sub

    <Fact>
    Public Sub ElegirUnaBalizaDelRegistroPideSuEstado()
        Programa.Conectar()
        ' A first state request puts "MMB1  -  2" into the registry list so that it can be chosen.
        Programa.Ejecutar(Sub()
                              ElegirMMB1EnEstado()
                              Programa.Pulsar(F.btnVerEstadoBaliza_MMB02)
                          End Sub)
        Dim desde As Integer = Dispositivo.Lineas
        Dim textos = Programa.Ejecutar(Sub()
                                           F.txtMMBEstadoNombre.Text = ""
                                           F.txtMMBEstadoNumero.Text = ""
                                           F.cmbMMBEstadoRegistroBalizas.SelectedItem = "MMB1  -  2"
                                           F.cmbMMBEstadoRegistroBalizas.DroppedDown = True
                                           F.cmbMMBEstadoRegistroBalizas.DroppedDown = False
                                       End Sub)
        Assert.Empty(textos)
        Assert.Contains(TramasRecibidas(desde), Function(l) l.Contains("$MTUPC,01,MMB1,2*"))
        Assert.Equal("MMB1", Programa.Leer(Function() F.txtMMBEstadoNombre.Text))
    End Sub

    <Fact>
    Public Sub LosMensajesAIS6_8Y21RellenanSusTablas()
        Programa.Conectar()
        Dim desde As Integer = Dispositivo.Lineas
        Dim textos = Programa.Ejecutar(Sub()
                                           ElegirMMB1EnEstado()
                                           ' The state request clears the tab first, as a user asks it first.
                                           Programa.Pulsar(F.btnVerEstadoBaliza_MMB02)
                                           Programa.Pulsar(F.btnmmbEstadoMsgAis21)
                                           ' Another state request clears the tab again; every grid is filled anew.
                                           Programa.Pulsar(F.btnVerEstadoBaliza_MMB02)
                                           Programa.Pulsar(F.btnmmbEstadoMsgAis6)
                                           Programa.Pulsar(F.btnmmbEstadoMsgAis8)
                                           Programa.Pulsar(F.btnmmbEstadoMsgAis21)
                                       End Sub)
        Assert.Empty(textos)
        Dim recibidas = TramasRecibidas(desde)
        Assert.Contains(recibidas, Function(l) l.Contains("$MTUPC,13,MMB1,2,6*"))
        Assert.Contains(recibidas, Function(l) l.Contains("$MTUPC,13,MMB1,2,8*"))
        ' Message 21 is asked for twice, once after each state request.
        Assert.Equal(2, recibidas.Where(Function(l) l.Contains("$MTUPC,13,MMB1,2,21*")).Count)
        ' Message 21 shows the fields of the stand-in's last reply from field 5 on, in order.
        Dim respuesta21 As String = Dispositivo.LineasDesde(desde).Last(Function(l) l.Contains(">> $MMB02,13,MMB1,2,21,"))
        Dim valores21 = respuesta21.Substring(respuesta21.IndexOf("$")).Split("*"c)(0).Split(","c).Skip(5).ToList
        Programa.Ejecutar(Sub()
                              Assert.Equal("992240002", F.dgvmmbEstadoMensaje6.Item("Colmsg6Valor", 0).Value)
                              Assert.Equal("21", F.dgvmmbEstadoMensaje6.Item("Colmsg6Valor", 5).Value)
                              Assert.Equal("992240002", F.dgvmmbEstadoMensaje8.Item("Colmsg8Valor", 0).Value)
                              Assert.Equal("0", F.dgvmmbEstadoMensaje8.Item("Colmsg8Valor", 38).Value)
                              ' The grid matches the last reply's values exactly and in order, so
                              ' no rows from the first reply to 21 remain.
                              Assert.Equal(valores21, F.dgvmmbEstadoMensaje21.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("Colmsg21Valor").Value)).ToList)
                          End Sub)
        Assert.Equal("992240002", valores21(0))
    End Sub

    <Fact>
    Public Sub UnTelemandoAceptadoMuestra1040YUnoSinOrdenDeSuDestinoMuestra1018()
        Programa.Conectar()
        Dim desde As Integer = Dispositivo.Lineas
        Dim aceptado = Programa.Ejecutar(Sub()
                                             F.txtTelmmbNombre.Text = "MMB1"
                                             F.txtTelmmbNumeroBaliza.Text = "2"
                                             F.cmbmmbTelemandoDestino.SelectedIndex = 0
                                             ' Destination 0 with radio autodetect sends frame 05
                                             ' ending in 0,1 and gives message 1040.
                                             F.rbnmmbTelemandoRadio_NewAutodetec.Checked = True
                                             Programa.Pulsar(F.btnTelemandoEnviar_MMB02)
                                         End Sub)
        Assert.Equal({mvarCadenasRecursos(1040)}, aceptado)
        Assert.Contains(TramasRecibidas(desde), Function(l) l.Contains("$MTUPC,05,MMB1,2,0,1*"))

        ' An output's ON left ticked when the destination goes back to the station: no command
        ' for that destination, so nothing is sent.
        desde = Dispositivo.Lineas
        Dim rechazado = Programa.Ejecutar(Sub()
                                              F.cmbmmbTelemandoDestino.SelectedIndex = 1
                                              F.rbnmmbTelemando_ON.Checked = True
                                              F.cmbmmbTelemandoDestino.SelectedIndex = 0
                                              Programa.Pulsar(F.btnTelemandoEnviar_MMB02)
                                          End Sub)
        Assert.Equal({mvarCadenasRecursos(1018)}, rechazado)
        Assert.DoesNotContain(TramasRecibidas(desde), Function(l) l.Contains("$MTUPC,05,"))
        ' Unticks ON and clears name and number, leaving Telemandos empty for other tests.
        Programa.Ejecutar(Sub()
                              F.rbnmmbTelemando_ON.Checked = False
                              F.txtTelmmbNombre.Text = ""
                              F.txtTelmmbNumeroBaliza.Text = ""
                          End Sub)
    End Sub

    <Fact>
    Public Sub RefrescarElEstadoDelTelemandoPideElEstadoDeEsaBaliza()
        Programa.Conectar()
        Dim desde As Integer = Dispositivo.Lineas
        Dim textos = Programa.Ejecutar(Sub()
                                           F.txtTelmmbNombre.Text = "MMB1"
                                           F.txtTelmmbNumeroBaliza.Text = "2"
                                           ' The icon is set to grey first, so yellow after the
                                           ' refresh proves the refresh set it. Name and number
                                           ' are cleared only after the button has run.
                                           F.picMMBTelEstado11.Image = F.pboxIconoGris.Image
                                           Programa.Pulsar(F.btnRefrescarEstadoTelemando)
                                           F.txtTelmmbNombre.Text = ""
                                           F.txtTelmmbNumeroBaliza.Text = ""
                                       End Sub)
        Assert.Empty(textos)
        Assert.Contains(TramasRecibidas(desde), Function(l) l.Contains("$MTUPC,01,MMB1,2*"))
        Assert.Same(Programa.Leer(Function() F.pboxIconoAmarillo.Image), Programa.Leer(Function() F.picMMBTelEstado11.Image))
    End Sub

    <Fact>
    Public Sub ElCambioDeNumeroDeRedQuitaLaBalizaDelResumen()
        ConOtroDispositivo(Sub(consola)
                               ' The three values after the action are used by the change: they
                               ' appear in frame 80 as MMB7, 7 and 1.
                               Dim textos = Programa.Ejecutar(Sub()
                                                                  ElegirMMB1EnEstado()
                                                                  Programa.Pulsar(F.btnVerEstadoBaliza_MMB02)
                                                                  F.TabControlPrincipal.SelectedTab = F.tabResumenMMB02
                                                                  Dim fila As DataGridViewRow = F.dgvMMBEstado.Rows.Cast(Of DataGridViewRow).Single(Function(r) CStr(r.Cells("colNum").Value) = "2")
                                                                  ' The row of number 2 is made current, with the
                                                                  ' summary tab selected, before the button is
                                                                  ' pressed.
                                                                  F.dgvMMBEstado.CurrentCell = fila.Cells(0)
                                                                  Programa.Pulsar(F.btn_CambioNumRed_MMb02)
                                                              End Sub, "MMB7", "7", "1")
                               Assert.Equal(4, textos.Count)
                               ' Four texts, the last being message 1043 followed by the old
                               ' number 2.
                               Assert.Equal(mvarCadenasRecursos(1043) & "2", textos(3))
                               SyncLock consola
                                   Assert.Contains(consola, Function(l) l.Contains("$MTUPC,80,MMB1,2,MMB7,7,1*"))
                                   Assert.Contains(consola, Function(l) l.Contains("MMB02 is now MMB7/7"))
                               End SyncLock
                               ' Number 2 no longer appears in the summary after the change.
                               Assert.DoesNotContain("2", Programa.Leer(Function() F.dgvMMBEstado.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("colNum").Value)).ToList))
                           End Sub)
    End Sub

    <Fact>
    Public Sub BorrarUnaBalizaLaQuitaDelRegistroYDelResumen()
        ConOtroDispositivo(Sub(consola)
                               Dim textos = Programa.Ejecutar(Sub()
                                                                  ElegirMMB1EnEstado()
                                                                  Programa.Pulsar(F.btnVerEstadoBaliza_MMB02)
                                                                  ' The number to delete is 2, the row the state
                                                                  ' request has just filled.
                                                                  F.nudmmbAeliminar.Value = 2
                                                                  Programa.Pulsar(F.btnGridEstadoMMB_EliminarRegistro)
                                                              End Sub)
                               Assert.Equal({mvarCadenasRecursos(1052)}, textos)
                               SyncLock consola
                                   Assert.Contains(consola, Function(l) l.Contains(">> $MT300,16,1*"))
                               End SyncLock
                               Programa.Ejecutar(Sub()
                                                     Assert.DoesNotContain("2", F.dgvMMBEstado.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("colNum").Value)))
                                                     Assert.DoesNotContain("MMB1  -  2", F.cmbMMBEstadoRegistroBalizas.Items.Cast(Of String))
                                                 End Sub)
                           End Sub)
    End Sub

    <Fact>
    Public Sub LasTramasDePruebaSeEnvianUnaALinea()
        Programa.Conectar()
        ' The debug panel is shown with the superuser code, and left as it was found.
        Dim superusuario As Boolean = Programa.Leer(Function() SeVe(F.pnlDebug))
        Programa.ModoSuperusuario()
        Try
            Dim desde As Integer = Dispositivo.Lineas
            Programa.Ejecutar(Sub()
                                  ' The blank line between the two frames sends nothing, so
                                  ' exactly 2 frames are expected.
                                  F.txtTramasdePruebas.Text = "$MTUPC,17" & vbCrLf & vbCrLf & "$MTUPC,20"
                                  Programa.Pulsar(F.btnEnviarTramasIndividuales)
                              End Sub)
            Dim limite As Date = Now.AddSeconds(10)
            Do While TramasRecibidas(desde).Count < 2 And Now < limite
                Thread.Sleep(100)
            Loop
            Dim recibidas = TramasRecibidas(desde)
            Assert.Equal(2, recibidas.Count)
            ' The frames are sent in text order: 17 first, then 20.
            Assert.Contains("$MTUPC,17*", recibidas(0))
            Assert.Contains("$MTUPC,20*", recibidas(1))
        Finally
            ' Only when the panel was hidden at the start does this send 666 and 666 from
            ' Telemandos, to hide it again.
            If Not superusuario Then
                Programa.Ejecutar(Sub()
                                      F.txtTelmmbNombre.Text = "666"
                                      F.txtTelmmbNumeroBaliza.Text = "666"
                                      Programa.Pulsar(F.btnTelemandoEnviar_MMB02)
                                  End Sub)
            End If
        End Try
    End Sub

    <Fact>
    Public Sub UnaEntradaYaElegidaParaOtroCampoDelMensaje8SeNombraAlPie()
        Programa.Ejecutar(Sub()
                              ' Index 3 on both combos puts the first combo's Tag in the foot
                              ' label. Indexes 4 and 0 leave the label empty, and so does 0 chosen
                              ' on both.
                              F.cmbAisMsg8_1.SelectedIndex = 3
                              F.cmbAisMsg8_2.SelectedIndex = 0
                              Assert.Equal("", F.Label522.Text)
                              F.cmbAisMsg8_2.SelectedIndex = 4
                              Assert.Equal("", F.Label522.Text)
                              F.cmbAisMsg8_2.SelectedIndex = 3
                              Assert.Equal(F.cmbAisMsg8_1.Tag, F.Label522.Text)
                              F.cmbAisMsg8_1.SelectedIndex = 0
                              F.cmbAisMsg8_2.SelectedIndex = 0
                              Assert.Equal("", F.Label522.Text)
                          End Sub)
    End Sub

    <Fact>
    Public Sub ConRS232SeDesactivanElNombreYElNumeroQueNoSeEnvian()
        Programa.Conectar()
        Programa.Ejecutar(Sub()
                              ' Ticking RS232 disables the name and number boxes; unticking it
                              ' enables them again.
                              F.chkmmbConexionRS232.Checked = True
                              Assert.False(F.txtmmbIDFaro.Enabled)
                              Assert.False(F.nudmmbNumDispositivoRed.Enabled)
                              F.chkmmbConexionRS232.Checked = False
                              Assert.True(F.txtmmbIDFaro.Enabled)
                              Assert.True(F.nudmmbNumDispositivoRed.Enabled)

                              F.chkmmbEstadoConexionRS232.Checked = True
                              Assert.False(F.txtMMBEstadoNombre.Enabled)
                              Assert.False(F.txtMMBEstadoNumero.Enabled)
                          End Sub)
        ' Over TCP the state request refuses RS232 and unticks it.
        Dim textos = Programa.Ejecutar(Sub() Programa.Pulsar(F.btnVerEstadoBaliza_MMB02))
        ' Over TCP, the request with RS232 ticked gives 1031, unticks RS232 and enables the boxes
        ' again.
        Assert.Equal({mvarCadenasRecursos(1031)}, textos)
        Programa.Ejecutar(Sub()
                              Assert.False(F.chkmmbEstadoConexionRS232.Checked)
                              Assert.True(F.txtMMBEstadoNombre.Enabled)
                              Assert.True(F.txtMMBEstadoNumero.Enabled)
                          End Sub)
    End Sub

    <Fact>
    Public Sub LaPaginaLANSoloSeEditaConElDispositivoLANMarcado()
        Programa.Ejecutar(Sub()
                              ' Unticking LAN disables the frequency box and the NMEA LAN check
                              ' box.
                              F.chkmmbDispositivosLAN.Checked = True
                              Assert.True(F.nudmmbLanFrecuenciaMensajes.Enabled)
                              F.chkmmbDispositivosLAN.Checked = False
                              Assert.False(F.nudmmbLanFrecuenciaMensajes.Enabled)
                              Assert.False(F.chkmmbNMEA_LAN.Enabled)
                          End Sub)
    End Sub

    <Fact>
    Public Sub LaMinimaDeCadaEntradaAnalogicaSigueASuCasillaPulsante()
        Programa.Ejecutar(Sub()
                              ' Anal4 is left unticked, so each minimum box follows only its own
                              ' check box.
                              F.chkPulsanteEntradaAnal4.Checked = False
                              F.chkPulsanteEntradaAnal3.Checked = True
                              Assert.True(F.txtmmbMinimaAnal3.Enabled)
                              Assert.True(F.lblmmbMinimaAnal3.Enabled)
                              Assert.False(F.txtmmbMinimaAnal4.Enabled)
                              F.chkPulsanteEntradaAP.Checked = True
                              Assert.True(F.txtmmbMinimaAnalAP.Enabled)
                              Assert.True(F.lblmmbMinimaAnalAP.Enabled)

                              F.chkPulsanteEntradaAnal3.Checked = False
                              F.chkPulsanteEntradaAP.Checked = False
                              Assert.False(F.txtmmbMinimaAnal3.Enabled)
                              Assert.False(F.lblmmbMinimaAnal3.Enabled)
                              Assert.False(F.txtmmbMinimaAnalAP.Enabled)
                          End Sub)
    End Sub

End Class
