Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading
Imports Transceiver

''' <summary>
''' Tabs "Config ER", "Estado ER", "Resumen ER" and "Telemandos" with the stand-in's MTU300
''' "BALIZA1" number 1 (also the beacon on the cable).
''' </summary>
<Collection("Programa")>
Public Class MTU300Tests
    Implements IDisposable

    ''' <summary>
    ''' After each test the program is left idle: no box keeps the focus (a blinking caret repaints
    ''' it, and the form check focuses the box it rejects) and what it shows is painted. Mono aborts
    ''' a paint still running when the run ends, and the runner then loses its summary.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' xUnit creates a new instance of the class for each test and disposes it when the test
        ' ends, so Reposar runs after every test in this class, whether the test passed or failed.
        Reposar()
    End Sub

    ''' <summary>
    ''' Shared and Friend, so code outside an instance can bring the program to rest the same way;
    ''' the work runs inside Programa.Ejecutar, so it touches the form from the side Programa uses
    ''' for all form access.
    ''' </summary>
    Friend Shared Sub Reposar()
        Programa.Ejecutar(Sub()
                              ' Clearing ActiveControl takes the focus off any box, so no caret
                              ' keeps asking for repaints once the test is over.
                              Programa.Form.ActiveControl = Nothing
                              ' DoEvents handles the messages already queued, including pending
                              ' paints, before Reposar returns, so nothing is left to paint when
                              ' the run ends.
                              Application.DoEvents()
                          End Sub)
    End Sub

    ''' <summary>
    ''' Appends CheckSum of the frame to the frame itself; expected frames are built this way so
    ''' they can be compared with logged and received lines exactly, checksum included.
    ''' </summary>
    Friend Shared Function ConChecksum(ByVal trama As String) As String
        Return trama & CheckSum(trama)
    End Function

    ''' <summary>
    ''' Connects to the stand-in and shows the four MTU300 tabs (View menu), whatever an earlier run
    ''' left in the saved settings.
    ''' </summary>
    Friend Shared Sub Preparar()
        ' Conectar with no port connects to the device behind Dispositivo, whose log lines Pedidas
        ' reads; DispositivoConGuion connects elsewhere until it is disposed.
        Programa.Conectar()
        Dim f As frmMain = Programa.Form
        Programa.Ejecutar(Sub()
                              ' Only unchecked items are clicked, so a tab the saved settings
                              ' already show is left as it is rather than clicked a second time.
                              For Each opcion As ToolStripMenuItem In {f.mnuVerConfigurarER, f.mnuVerEstadoER, f.mnuVerResumenER, f.mnuVerTelemando}
                                  If Not opcion.Checked Then opcion.PerformClick()
                              Next
                          End Sub)
    End Sub

    ''' <summary>The requests with the given start that the stand-in received since a line count.</summary>
    Friend Shared Function Pedidas(ByVal desde As Integer, ByVal inicio As String) As List(Of String)
        ' Keeps only lines after the first desde that contain "<< " followed by inicio, and cuts
        ' each one just after its first "<< ", so the result starts with the frame itself; the log
        ' order is kept, so assertions can check the order of frames too.
        Return Dispositivo.LineasDesde(desde).Where(Function(l) l.Contains("<< " & inicio)).Select(Function(l) l.Substring(l.IndexOf("<< ") + 3)).ToList
    End Function

    ''' <summary>
    ''' Builds the text of the dialog for frames left unanswered: resource 1034, a line break,
    ''' resource 1035, a space and the count, a line break, resource 1036; SinRespuesta(1) puts " 1"
    ''' after resource 1035.
    ''' </summary>
    Friend Shared Function SinRespuesta(ByVal tramas As Integer) As String
        Return mvarCadenasRecursos(1034) & vbCrLf & mvarCadenasRecursos(1035) & " " & tramas & vbCrLf & mvarCadenasRecursos(1036)
    End Function

    ''' <summary>
    ''' A device on a free local port that answers each frame it receives with the next of the
    ''' given replies (checksum added), for the replies the stand-in never gives (a refused
    ''' telecommand, a busy notice, a reply for another beacon). The program is connected to it
    ''' until it is disposed; the next Programa.Conectar goes back to the stand-in.
    ''' </summary>
    Friend NotInheritable Class DispositivoConGuion
        Implements IDisposable

        ''' <summary>
        ''' Port 0 makes the system pick a free loopback port; the real port is only known after
        ''' Start, which is why the constructor reads LocalEndpoint after starting.
        ''' </summary>
        Private ReadOnly escucha As New TcpListener(IPAddress.Loopback, 0)
        ''' <summary>
        ''' Consumed front first, one reply for each non-empty line received; once it is empty,
        ''' later frames are recorded but get no reply.
        ''' </summary>
        Private ReadOnly respuestas As Queue(Of String)
        ''' <summary>
        ''' Filled by the listener thread under SyncLock, in arrival order; a test reads it after
        ''' Programa.Ejecutar has returned.
        ''' </summary>
        Public ReadOnly Recibidas As New List(Of String)

        ''' <summary>
        ''' The listener is started and the thread launched before Programa.Conectar, so the
        ''' program's connection finds someone accepting on the port.
        ''' </summary>
        Public Sub New(ByVal ParamArray guion() As String)
            respuestas = New Queue(Of String)(guion)
            escucha.Start()
            ' A background thread does not keep the process alive if it is still blocked in
            ' AcceptTcpClient or ReadLine when the run ends.
            Dim hilo As New Thread(AddressOf Atender) With {.IsBackground = True}
            hilo.Start()
            Dim puerto As Integer = CType(escucha.LocalEndpoint, IPEndPoint).Port
            Programa.Conectar(puerto)
        End Sub

        ''' <summary>
        ''' Serves a single connection: one AcceptTcpClient, then line by line until the program
        ''' closes its end or the listener is stopped.
        ''' </summary>
        Private Sub Atender()
            Try
                ' Only this first connection is accepted; the Using closes it when the loop ends.
                Using cliente As TcpClient = escucha.AcceptTcpClient()
                    Dim flujo As NetworkStream = cliente.GetStream
                    ' The StreamReader reads ASCII lines from the same NetworkStream the replies
                    ' are written to.
                    Dim lector As New StreamReader(flujo, Text.Encoding.ASCII)
                    Do
                        ' ReadLine gives Nothing once the program closes the connection, which
                        ' ends the loop and the thread.
                        Dim linea As String = lector.ReadLine()
                        If linea Is Nothing Then Exit Do
                        ' Blank lines are neither recorded nor answered, so they cannot use up a
                        ' scripted reply.
                        If linea = "" Then Continue Do
                        SyncLock Recibidas
                            Recibidas.Add(linea)
                        End SyncLock
                        If respuestas.Count > 0 Then
                            ' The scripted reply gets its checksum and a CR LF, so the program
                            ' receives one complete line per reply.
                            Dim bytes() As Byte = Text.Encoding.ASCII.GetBytes(ConChecksum(respuestas.Dequeue()) & vbCrLf)
                            flujo.Write(bytes, 0, bytes.Length)
                        End If
                    Loop
                End Using
            Catch ex As Exception
            End Try
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            ' The program is disconnected first, through its own connect button and only if still
            ' connected, so it leaves no connection to a port that is about to close; only then is
            ' the listener stopped.
            Programa.Ejecutar(Sub() If PuertoConectado Then Programa.Pulsar(Programa.Form.btnConectar))
            escucha.Stop()
        End Sub
    End Class

    ''' <summary>
    ''' The thirteen telecommand radio buttons, used to check that a send leaves none of them
    ''' ticked.
    ''' </summary>
    Private Shared Function OpcionesTelemando(ByVal f As frmMain) As RadioButton()
        Return {f.jrbTelemandoReset, f.jrbTelemandoAutodeteccion, f.jrbTelemandoSinNotificacion, f.jrbTelemandoSD1OFF, f.jrbTelemandoSD1ON,
                f.jrbTelemandoSD2OFF, f.jrbTelemandoSD2ON, f.jrbTelemandoSD3OFF, f.jrbTelemandoSD3ON, f.jrbTelemandoDestelladorOFF,
                f.jrbTelemandoDestelladorON, f.jrbTelemandoResetDest, f.jrbTelemandoDestelladorFotocelula}
    End Function

    <Fact>
    Public Sub UnTelemandoDeCadaDispositivoSeConfirmaYLasOpcionesSeDesmarcan()
        ' Preparar connects and shows the tabs, so the telecommand controls exist and frames reach
        ' the device behind Dispositivo.
        Preparar()
        Dim f As frmMain = Programa.Form
        ' Log line count before the sends, so Pedidas only sees the frames of this test.
        Dim desde As Integer = Dispositivo.Lineas
        ' Programa.Ejecutar returns the texts of the dialogs shown while the action runs; here one
        ' per frame confirmed.
        Dim textos = Programa.Ejecutar(Sub()
                                           ' With the direct connection off, the name and number
                                           ' boxes go into each frame.
                                           f.chkConexionDirectaTelemando.Checked = False
                                           f.txtTelemandoNombre.Text = "BALIZA1"
                                           f.txtTelemandoNumero.Text = "1"
                                           ' One frame for each group with an option ticked.
                                           f.jrbTelemandoAutodeteccion.Checked = True
                                           f.jrbTelemandoSD1ON.Checked = True
                                           f.jrbTelemandoDestelladorFotocelula.Checked = True
                                           ' Three groups ticked give three frames, in group
                                           ' order: Autodeteccion ends in 0,1, SD1ON in 1,1 and
                                           ' DestelladorFotocelula in 4,3.
                                           Programa.Pulsar(f.btnTelemandoEnviar_MTU300)
                                           ' The first send untick all options, so this send
                                           ' carries only SD2OFF (2,0) and ResetDest (4,2): two
                                           ' frames.
                                           f.jrbTelemandoSD2OFF.Checked = True
                                           f.jrbTelemandoResetDest.Checked = True
                                           Programa.Pulsar(f.btnTelemandoEnviar_MTU300)
                                           ' By cable the name and number are left out.
                                           f.chkConexionDirectaTelemando.Checked = True
                                           f.jrbTelemandoSD3ON.Checked = True
                                           ' By cable the frame keeps two empty fields where the
                                           ' name and number were: "$MTUPC,05,,,3,1".
                                           Programa.Pulsar(f.btnTelemandoEnviar_MTU300)
                                           ' The form is shared by the whole collection, so the
                                           ' cable option and both boxes are put back for later
                                           ' tests.
                                           f.chkConexionDirectaTelemando.Checked = False
                                           f.txtTelemandoNombre.Text = ""
                                           f.txtTelemandoNumero.Text = ""
                                       End Sub)
        ' Six frames were sent over the three presses (3, 2 and 1), and each is confirmed with its
        ' own resource 1049 dialog.
        Assert.Equal(Enumerable.Repeat(mvarCadenasRecursos(1049), 6), textos)
        Assert.Equal({"$MTUPC,05,BALIZA1,1,0,1", "$MTUPC,05,BALIZA1,1,1,1", "$MTUPC,05,BALIZA1,1,4,3",
                      "$MTUPC,05,BALIZA1,1,2,0", "$MTUPC,05,BALIZA1,1,4,2", "$MTUPC,05,,,3,1"}.Select(AddressOf ConChecksum),
                     Pedidas(desde, "$MTUPC,05"))
        ' Programa.Leer reads the radio buttons the same way Ejecutar acts on them; none is left
        ' ticked after the last send.
        Assert.False(Programa.Leer(Function() OpcionesTelemando(f).Any(Function(o) o.Checked)))
    End Sub

    <Fact>
    Public Sub ElTelemandoPideConexionBalizaYOpcionSinEnviarNada()
        Preparar()
        Dim f As frmMain = Programa.Form
        ' Disconnecting first makes the send find no open port.
        Programa.Ejecutar(Sub() If PuertoConectado Then Programa.Pulsar(f.btnConectar))
        Dim sinPuerto = Programa.Ejecutar(Sub()
                                              f.jrbTelemandoSD1ON.Checked = True
                                              f.txtTelemandoNombre.Text = "BALIZA1"
                                              Programa.Pulsar(f.btnTelemandoEnviar_MTU300)
                                          End Sub)
        ' Without a port the send stops at the single resource 1003 dialog.
        Assert.Equal({mvarCadenasRecursos(1003)}, sinPuerto)

        ' Reconnects, so the next refusals come from the missing name or option and not from the
        ' port.
        Preparar()
        Dim desde As Integer = Dispositivo.Lineas
        Dim textos = Programa.Ejecutar(Sub()
                                           ' Neither name nor number, not by cable.
                                           f.txtTelemandoNombre.Text = ""
                                           Programa.Pulsar(f.btnTelemandoEnviar_MTU300)
                                           ' By cable none is needed, but an option is.
                                           f.jrbTelemandoSD1ON.Checked = False
                                           f.chkConexionDirectaTelemando.Checked = True
                                           Programa.Pulsar(f.btnTelemandoEnviar_MTU300)
                                           f.chkConexionDirectaTelemando.Checked = False
                                       End Sub)
        Assert.Equal({mvarCadenasRecursos(1017), mvarCadenasRecursos(1018)}, textos)
        ' Neither refused press sent any frame at all.
        Assert.Empty(Pedidas(desde, "$MTUPC"))
    End Sub

    <Fact>
    Public Sub UnTelemandoRechazadoMuestraSuMotivoYCuentaComoSinRespuesta()
        Preparar()
        Dim f As frmMain = Programa.Form
        Dim textos As List(Of String)
        ' The first frame sent gets "$MT300,05,9" and the second "$MT300,05,3", each with its
        ' checksum added by the device.
        Using equipo As New DispositivoConGuion("$MT300,05,9", "$MT300,05,3")
            textos = Programa.Ejecutar(Sub()
                                           ' Only the name is filled; the number box is empty,
                                           ' which is why both frames below have an empty number
                                           ' field.
                                           f.txtTelemandoNombre.Text = "BALIZA1"
                                           f.jrbTelemandoDestelladorON.Checked = True
                                           Programa.Pulsar(f.btnTelemandoEnviar_MTU300)
                                           f.jrbTelemandoDestelladorOFF.Checked = True
                                           Programa.Pulsar(f.btnTelemandoEnviar_MTU300)
                                           f.txtTelemandoNombre.Text = ""
                                       End Sub)
            ' Checked inside the Using, before Dispose disconnects the program and stops the
            ' listener.
            Assert.Equal({ConChecksum("$MTUPC,05,BALIZA1,,4,1"), ConChecksum("$MTUPC,05,BALIZA1,,4,0")}, equipo.Recibidas)
        End Using
        ' 9 is a wrong password, anything else a failed command; the frame then waits in vain.
        Assert.Equal({mvarCadenasRecursos(1050), SinRespuesta(1), mvarCadenasRecursos(1051), SinRespuesta(1)}, textos)
    End Sub

    ''' <summary>
    ''' Only builds a unique path in the temp folder (32 hex digits from the GUID plus the
    ''' extension); no file is created.
    ''' </summary>
    Private Shared Function Temporal(ByVal extension As String) As String
        Return Path.Combine(Path.GetTempPath(), Guid.NewGuid.ToString("N") & "." & extension)
    End Function

    ''' <summary>"Leer" on Config ER for BALIZA1 number 1; returns the dialogs shown.</summary>
    Friend Shared Function LeerBALIZA1() As List(Of String)
        ' Leaves the form with the values of BALIZA1 number 1 loaded, which other tests use as
        ' their known starting point.
        Dim f As frmMain = Programa.Form
        Return Programa.Ejecutar(Sub()
                                     ' With the direct connection off, the name and number are
                                     ' sent in each read frame.
                                     f.chkRS232Directo.Checked = False
                                     f.txtIDBaliza.Text = "BALIZA1"
                                     f.txtNumBaliza.Text = "1"
                                     Programa.Pulsar(f.btnLeerMemoria)
                                 End Sub)
    End Function

    ''' <summary>
    ''' The frames a read sends, in order: one command 82 frame, then four 02 reads by start and
    ''' length: 0 and 35, 35 and 40 (up to 75), 75 and 38 (up to 113), and 249 and 7.
    ''' </summary>
    Private Shared Function Bloques(ByVal destino As String) As String()
        ' destino is "BALIZA1,1" by radio or "," by cable, which leaves two empty fields, as in
        ' "$MTUPC,82,,,0".
        Return {"$MTUPC,82," & destino & ",0", "$MTUPC,02," & destino & ",0,35", "$MTUPC,02," & destino & ",35,40",
                "$MTUPC,02," & destino & ",75,38", "$MTUPC,02," & destino & ",249,7"}.Select(AddressOf ConChecksum).ToArray
    End Function

    <Fact>
    Public Sub LeerRellenaConfigERYUnValorEscritoSeLeeIgual()
        Preparar()
        Dim f As frmMain = Programa.Form
        Dim desde As Integer = Dispositivo.Lineas
        ' A read of BALIZA1 shows no dialog when every block is answered.
        Assert.Empty(LeerBALIZA1())
        Assert.Equal(Bloques("BALIZA1,1"), Pedidas(desde, "$MTUPC"))
        ' A Func, so Programa.Leer evaluates it when the boxes are read rather than here.
        Dim valores As Func(Of String()) = Function() {f.txtIDred.Text, f.txtMinutMaxSinNot.Text, f.txtIDBaliza.Text, f.txtNumBaliza.Text,
                                                       f.txtTensionBateriaBaja.Text, f.txtMaximaTemperatura.Text, f.txtPassword.Text,
                                                       f.txtTipoDispositivo.Text, f.txtInfoNumSerie.Text}
        Assert.Equal({"1", "60", "BALIZA1", "1", "11.50", "60", "1234", "MTU300", "1001"}, Programa.Leer(valores))

        Try
            desde = Dispositivo.Lineas
            Dim textos = Programa.Ejecutar(Sub()
                                               f.txtMaximaTemperatura.Text = "55"
                                               ' The extra argument to Programa.Ejecutar is the Yes
                                               ' given to the question the write asks, resource
                                               ' 1006.
                                               Programa.Pulsar(f.btnConfigurarMT300)
                                           End Sub, MsgBoxResult.Yes)
            Assert.Equal({mvarCadenasRecursos(1006)}, textos)
            ' A write sends three 03 frames, each carrying the name and number.
            Assert.Equal(3, Pedidas(desde, "$MTUPC,03,BALIZA1,1,").Count)
            ' By cable the frames carry no name or number, and the boxes they leave out are disabled.
            desde = Dispositivo.Lineas
            Assert.Empty(Programa.Ejecutar(Sub()
                                               ' The box is emptied before reading back, so the 55
                                               ' seen after the read can only have come from the
                                               ' device.
                                               f.txtMaximaTemperatura.Text = ""
                                               f.chkRS232Directo.Checked = True
                                               Programa.Pulsar(f.btnLeerMemoria)
                                           End Sub))
            Assert.Equal(Bloques(","), Pedidas(desde, "$MTUPC"))
            Assert.Equal("55", Programa.Leer(Function() f.txtMaximaTemperatura.Text))
            Assert.Equal({False, False}, Programa.Leer(Function() {f.txtIDBaliza.Enabled, f.txtNumBaliza.Enabled}))
        Finally
            ' The Finally writes the original 60 back by radio, so the device and later tests
            ' start from the values LeerBALIZA1 expects even if an assertion failed.
            Programa.Ejecutar(Sub()
                                  f.chkRS232Directo.Checked = False
                                  f.txtMaximaTemperatura.Text = "60"
                                  Programa.Pulsar(f.btnConfigurarMT300)
                              End Sub, MsgBoxResult.Yes)
        End Try
        ' Unticking the cable option enables the name and number boxes again.
        Assert.Equal({True, True}, Programa.Leer(Function() {f.txtIDBaliza.Enabled, f.txtNumBaliza.Enabled}))
    End Sub

    <Fact>
    Public Sub UnValorNoValidoSeAvisaYNoSeEnviaNiSeGuarda()
        Preparar()
        Dim f As frmMain = Programa.Form
        ' Loading BALIZA1 first leaves every other value valid, so the only rejected one is the
        ' box set below.
        Assert.Empty(LeerBALIZA1())
        Dim fichero As String = Temporal("sbd")
        Dim desde As Integer = Dispositivo.Lineas
        Try
            Dim textos = Programa.Ejecutar(Sub()
                                               ' A value that is not a number.
                                               f.txtRadioBorneo.Text = "1x"
                                               Programa.Pulsar(f.btnConfigurarMT300)
                                               Programa.Pulsar(f.btnEscribirFicheroIridium)
                                           End Sub, MsgBoxResult.Yes, fichero)
            ' After the question, the write and the file save each reject the value with the same
            ' resource 1014 text followed by " (9999).".
            Assert.Equal({mvarCadenasRecursos(1006), mvarCadenasRecursos(1014) & " (9999).", mvarCadenasRecursos(1014) & " (9999)."}, textos)
            Assert.Empty(Pedidas(desde, "$MTUPC"))
            ' The rejected save did not create the file either.
            Assert.False(File.Exists(fichero))
        Finally
            ' Restores a valid value so later writes and saves pass the form check.
            Programa.Ejecutar(Sub() f.txtRadioBorneo.Text = "50")
            File.Delete(fichero)
        End Try
    End Sub

    <Fact>
    Public Sub VerEstadoRellenaEstadoERYUnaFilaDelResumen()
        Preparar()
        Dim f As frmMain = Programa.Form
        Dim desde As Integer = Dispositivo.Lineas
        Assert.Empty(Programa.Ejecutar(Sub()
                                           ' Automatic updating is turned off so that only the
                                           ' pressed request is sent, which is why exactly one
                                           ' frame is expected below.
                                           f.chkEstadoActualizacionAutomatica.Checked = False
                                           f.chkMtu300EstadoConexion232.Checked = False
                                           f.txtEstadoNombre.Text = "BALIZA1"
                                           f.txtEstadoNumero.Text = "1"
                                           Programa.Pulsar(f.btnVerEstadoBaliza_MTU300)
                                       End Sub))
        ' A status request is a single 01 frame with the name and number.
        Assert.Equal({ConChecksum("$MTUPC,01,BALIZA1,1")}, Pedidas(desde, "$MTUPC"))
        Assert.Equal({mvarCadenasRecursos(1054), "12.6 V", "41º20.1250N", "002º10.1250E"},
                     Programa.Leer(Function() {f.txtEstadoResultado.Text, f.txtEstadoTension.Text, f.txtEstadoLatitud.Text, f.txtEstadoLongitud.Text}))
        Dim fila = Programa.Leer(Function()
                                     ' Single requires exactly one row for number 1, so a
                                     ' duplicated row would fail the test here too.
                                     Dim r As DataGridViewRow = f.dgvEstado.Rows.Cast(Of DataGridViewRow).Single(Function(x) CStr(x.Cells("colNum").Value) = "1")
                                     Return {CStr(r.Cells("colNombre").Value), CStr(r.Cells("colResultado").Value), CStr(r.Cells("colTbat").Value)}
                                 End Function)
        Assert.Equal({"BALIZA1", mvarCadenasRecursos(1054), "12.6 V"}, fila)

        ' By cable: no name or number in the frame, and their boxes stay disabled.
        desde = Dispositivo.Lineas
        Assert.Empty(Programa.Ejecutar(Sub()
                                           f.chkMtu300EstadoConexion232.Checked = True
                                           Programa.Pulsar(f.btnVerEstadoBaliza_MTU300)
                                       End Sub))
        ' By cable the request keeps two empty fields in place of the name and number.
        Assert.Equal({ConChecksum("$MTUPC,01,,")}, Pedidas(desde, "$MTUPC"))
        Assert.Equal({False, False, True}, Programa.Leer(Function() {f.txtEstadoNombre.Enabled, f.txtEstadoNumero.Enabled, f.chkMtu300EstadoConexion232.Checked}))
        ' Unticking the cable option inside the read both re-enables the boxes and leaves the
        ' option off for later tests.
        Assert.Equal({True, True}, Programa.Leer(Function()
                                                     f.chkMtu300EstadoConexion232.Checked = False
                                                     Return {f.txtEstadoNombre.Enabled, f.txtEstadoNumero.Enabled}
                                                 End Function))
    End Sub

    <Fact>
    Public Sub LaMemoriaYLaCalibracionDeRadioSeLeenYSeEscriben()
        ' Superuser mode is turned on before the tabs are prepared and the radio memory buttons
        ' are pressed.
        Programa.ModoSuperusuario()
        Preparar()
        Dim f As frmMain = Programa.Form
        Dim leer As Action = Sub()
                                 Programa.Pulsar(f.btnLeerMemoriaRadio)
                                 Programa.Pulsar(f.btnLeerCalibracionRadio)
                             End Sub
        ' Two cells from the memory grid and two from the calibration grid, read as strings.
        Dim celdas As Func(Of String()) = Function() {CStr(f.dgvMemoriaRadio.Item(1, 0).Value), CStr(f.dgvMemoriaRadio.Item(16, 7).Value),
                                                      CStr(f.dgvCalibracionRadio.Item(1, 0).Value), CStr(f.dgvCalibracionRadio.Item(4, 6).Value)}
        Dim desde As Integer = Dispositivo.Lineas
        Assert.Empty(Programa.Ejecutar(Sub()
                                           f.chkConexionDirectaMemoriaRadio.Checked = False
                                           f.chkConexionDirectaCalibracionRadio.Checked = False
                                           f.txtTelemandoNombre.Text = "BALIZA1"
                                           f.txtTelemandoNumero.Text = "1"
                                           leer()
                                       End Sub))
        ' Both reads together send eight 02 frames: seven blocks of 32 bytes from 7936 to 8128 and
        ' a last one of 4 at 8160, up to address 8163.
        Assert.Equal({"7936,32", "7968,32", "8000,32", "8032,32", "8064,32", "8096,32", "8128,32", "8160,4"}.Select(Function(b) ConChecksum("$MTUPC,02,BALIZA1,1," & b)),
                     Pedidas(desde, "$MTUPC"))
        ' The stand-in holds (address - 7936) Mod 256 at each address.
        Assert.Equal({"0", "127", "128", "227"}, Programa.Leer(celdas))
        Try
            Assert.Empty(Programa.Ejecutar(Sub()
                                               ' Values are written, then the cells are cleared and
                                               ' read again, so the asserted values must come back
                                               ' from the device.
                                               f.dgvMemoriaRadio.Item(1, 0).Value = "201"
                                               f.dgvCalibracionRadio.Item(4, 6).Value = "202"
                                               Programa.Pulsar(f.btnEscribirMemoriaRadio)
                                               Programa.Pulsar(f.btnEscribirCalibracionRadio)
                                               f.dgvMemoriaRadio.Item(1, 0).Value = ""
                                               f.dgvCalibracionRadio.Item(4, 6).Value = ""
                                               leer()
                                           End Sub))
            ' Only the two written cells change; the other two keep the 127 and 128 read before.
            Assert.Equal({"201", "127", "128", "202"}, Programa.Leer(celdas))
        Finally
            ' The Finally writes back 0 and 227, the values read at the start, and clears the name
            ' and number for later tests.
            Programa.Ejecutar(Sub()
                                  f.dgvMemoriaRadio.Item(1, 0).Value = "0"
                                  f.dgvCalibracionRadio.Item(4, 6).Value = "227"
                                  Programa.Pulsar(f.btnEscribirMemoriaRadio)
                                  Programa.Pulsar(f.btnEscribirCalibracionRadio)
                                  f.txtTelemandoNombre.Text = ""
                                  f.txtTelemandoNumero.Text = ""
                              End Sub)
        End Try
    End Sub

    <Fact>
    Public Sub ElFicheroSbdEscritoYLeidoRestauraLaPestanyaEInicializarLoMuestraTodo()
        Preparar()
        Dim f As frmMain = Programa.Form
        Assert.Empty(LeerBALIZA1())
        Dim fichero As String = Temporal("sbd")
        Dim otro As String = Temporal("sbd")
        ' A Func, so the three boxes are fetched on each use inside Ejecutar or Leer.
        Dim salidas = Function() {f.txtMTU200TmpSalida1, f.txtMTU200TmpSalida2, f.txtMTU200TmpSalida3}
        Try
            ' A parameter the beacon does not have (hidden) is saved as not programmed; the output
            ' times are saved whatever page of the outputs is in front.
            Dim textos = Programa.Ejecutar(Sub()
                                               f.txtRPM.Visible = False
                                               f.txtMTU200TmpSalida1.Text = "001,5"
                                               f.txtMTU200TmpSalida2.Text = "002,0"
                                               f.txtMTU200TmpSalida3.Text = "010,5"
                                               f.TabSalidaIridium.SelectedTab = f.TabPage34
                                               Programa.Pulsar(f.btnEscribirFicheroIridium)
                                           End Sub, fichero)
            Assert.Equal({mvarCadenasRecursos(1072)}, textos)
            textos = Programa.Ejecutar(Sub()
                                           f.txtRPM.Visible = True
                                           ' The next changes differ from what was saved, so
                                           ' reading the file must put each value back.
                                           f.txtMaximaTemperatura.Text = "1"
                                           f.txtIDBaliza.Text = "OTRA"
                                           f.rbCerrado1.Checked = True
                                           For Each caja In salidas()
                                               caja.Text = ""
                                           Next
                                           Programa.Pulsar(f.btnLeerFicheroIridium)
                                       End Sub, fichero)
            Assert.Empty(textos)
            ' Reading the file restores rbAbierto1 even though rbCerrado1 was ticked just before.
            Assert.Equal({"60", "BALIZA1", "True", "11.50", "1001"},
                         Programa.Leer(Function() {f.txtMaximaTemperatura.Text, f.txtIDBaliza.Text, CStr(f.rbAbierto1.Checked), f.txtTensionBateriaBaja.Text, f.txtInfoNumSerie.Text}))
            ' txtRPM was hidden when saved, so after reading it is hidden again while a saved
            ' visible box stays visible.
            Assert.False(Programa.Leer(Function() MMB02Tests.SeVe(f.txtRPM)))
            Assert.True(Programa.Leer(Function() MMB02Tests.SeVe(f.txtMinSatelites)))
            Assert.Equal({"001,5", "002,0", "010,5"}, Programa.Leer(Function() salidas().Select(Function(c) c.Text).ToArray))

            ' An output time the beacon does not have stays not programmed.
            Programa.Ejecutar(Sub()
                                  f.txtMTU200TmpSalida2.Visible = False
                                  Programa.Pulsar(f.btnEscribirFicheroIridium)
                                  f.txtMTU200TmpSalida2.Visible = True
                                  Programa.Pulsar(f.btnLeerFicheroIridium)
                              End Sub, otro, otro)
            ' Only the box hidden at save time comes back hidden.
            Assert.Equal({True, False, True}, Programa.Leer(Function() salidas().Select(Function(c) MMB02Tests.SeVe(c)).ToArray))

            ' Inicializar clears the tab and shows every parameter again.
            Programa.Ejecutar(Sub() Programa.Pulsar(f.btnMostrarParametros))
            ' Of every control in tabER, only those whose parent is a GroupBox are checked; none
            ' may be left hidden.
            Dim ocultos = Programa.Leer(Function() Programa.Controles(f.tabER).Where(Function(c) TypeOf c.Parent Is GroupBox AndAlso Not MMB02Tests.SeVe(c)).Select(Function(c) c.Name).ToList)
            Assert.Empty(ocultos)
            ' Inicializar also empties the boxes, so the 60 read earlier is gone.
            Assert.Equal("", Programa.Leer(Function() f.txtMaximaTemperatura.Text))
        Finally
            ' File.Delete does nothing when the file does not exist, so the Finally is fine even
            ' if a save never happened.
            File.Delete(fichero)
            File.Delete(otro)
        End Try
    End Sub

    <Fact>
    Public Sub ElFicheroGuardadoYAbiertoRestauraLaPestanya()
        Preparar()
        Dim f As frmMain = Programa.Form
        Assert.Empty(LeerBALIZA1())
        Dim fichero As String = Temporal("er3")
        Try
            ' The save dialog is answered with fichero, and the save shows one resource 1072
            ' dialog.
            Assert.Equal({mvarCadenasRecursos(1072)}, Programa.Ejecutar(Sub() Programa.Pulsar(f.btnSaveFileMT300), fichero))
            Programa.Ejecutar(Sub()
                                  ' Three values of different kinds are changed before opening: a
                                  ' text box, a combo box and a check box.
                                  f.txtMaximaTemperatura.Text = "1"
                                  f.cboxSignoDesvio.SelectedIndex = 1
                                  f.chkModGPS.Checked = Not f.chkModGPS.Checked
                                  Programa.Pulsar(f.btnLoadFileMT300)
                              End Sub, fichero)
            ' The saved combo item "+" and the check box state True come back, along with the name
            ' read from BALIZA1.
            Assert.Equal({"60", "+", "True", "BALIZA1"},
                         Programa.Leer(Function() {f.txtMaximaTemperatura.Text, CStr(f.cboxSignoDesvio.SelectedItem), CStr(f.chkModGPS.Checked), f.txtIDBaliza.Text}))
        Finally
            File.Delete(fichero)
        End Try
    End Sub

    <Fact>
    Public Sub CambiarLaRedYEliminarActualizanElResumen()
        Dim f As frmMain = Programa.Form
        Preparar()
        ' MMB02Tests.ConOtroDispositivo runs the block with consola, whose lines are searched for
        ' the frames below.
        MMB02Tests.ConOtroDispositivo(
            Sub(consola)
                ' Shows the status of a given name and number by radio, with automatic updates
                ' off; it must show no dialog.
                Dim verEstado = Sub(nombre As String, numero As String)
                                    Assert.Empty(Programa.Ejecutar(Sub()
                                                                       f.chkEstadoActualizacionAutomatica.Checked = False
                                                                       f.chkMtu300EstadoConexion232.Checked = False
                                                                       f.txtEstadoNombre.Text = nombre
                                                                       f.txtEstadoNumero.Text = numero
                                                                       Programa.Pulsar(f.btnVerEstadoBaliza_MTU300)
                                                                   End Sub))
                                End Sub
                Dim numeros As Func(Of List(Of String)) = Function() f.dgvEstado.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("colNum").Value)).ToList
                ' The grid is cleared so the rows counted below come only from this test.
                Programa.Ejecutar(Sub() f.dgvEstado.Rows.Clear())
                verEstado("BALIZA1", "1")
                Assert.Equal({"1"}, Programa.Leer(numeros))

                ' New name BALIZA9, number 9, channel 1: the row of number 1 goes.
                Dim textos = Programa.Ejecutar(Sub()
                                                   ' Selecting the row of number 1 makes the change
                                                   ' apply to that beacon.
                                                   f.dgvEstado.CurrentCell = f.dgvEstado.Item("colNum", 0)
                                                   Programa.Pulsar(f.btnCambiarRedBaliza)
                                               End Sub, "BALIZA9", "9", "1")
                ' The last dialog is resource 1043 followed by the old number 1.
                Assert.Equal({mvarCadenasRecursos(1009), mvarCadenasRecursos(1012), mvarCadenasRecursos(1015), mvarCadenasRecursos(1043) & "1"}, textos)
                Assert.Empty(Programa.Leer(numeros))
                ' The change goes out as one 80 frame with the old name and number followed by the
                ' new name, number and channel.
                Assert.Contains(consola, Function(l) l.Contains("<< " & ConChecksum("$MTUPC,80,BALIZA1,1,BALIZA9,9,1")))

                ' Delete number 9: its row and its entry of the list go, and the coordinator forgets it.
                verEstado("BALIZA9", "9")
                Assert.Equal({"9"}, Programa.Leer(numeros))
                textos = Programa.Ejecutar(Sub()
                                               f.nudMTUAeliminar.Value = 9
                                               Programa.Pulsar(f.btnGridEliminarDelRegistro)
                                           End Sub)
                Assert.Equal({mvarCadenasRecursos(1052)}, textos)
                Assert.Empty(Programa.Leer(numeros))
                ' The list entry is formatted as the name, two spaces, a dash, two spaces and the
                ' number.
                Assert.DoesNotContain("BALIZA9  -  9", Programa.Leer(Function() f.cmbEstadoRegistroBalizas.Items.Cast(Of Object).Select(Function(o) CStr(o)).ToList))
                ' consola shows the line sent back starting "$MT300,16,1" after the delete.
                Assert.Contains(consola, Function(l) l.Contains(">> $MT300,16,1*"))
            End Sub)
    End Sub

End Class
