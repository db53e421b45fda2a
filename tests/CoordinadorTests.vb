Imports System.Diagnostics
Imports System.IO
Imports System.Threading
Imports Transceiver

''' <summary>
''' Tabs "Coordinador", "Estado ER"/"Resumen ER" and "Telemandos": each coordinator job through its
''' button, against the device stand-in over TCP.
''' </summary>
<Collection("Programa")>
Public Class CoordinadorTests

    ''' <summary>The frames (without "*HH") received by the shared stand-in since the given line; waits for at least the given number.</summary>
    Friend Shared Function Peticiones(ByVal desde As Integer, ByVal cuantas As Integer) As List(Of String)
        ' Dispositivo.LineasDesde(desde) gives the shared device's log from that line on, and
        ' Esperar reduces it to the frames the device received.
        Return Esperar(Function() Dispositivo.LineasDesde(desde), cuantas)
    End Function

    Friend Shared Function Esperar(ByVal lineas As Func(Of List(Of String)), ByVal cuantas As Integer) As List(Of String)
        ' Polls every 200 ms for up to five seconds, ending as soon as cuantas frames are there; a
        ' count of 0 ends after one poll. At the deadline the list is returned as it stands, so
        ' callers assert on its contents rather than on a timeout.
        Dim limite As Date = Now.AddSeconds(5)
        Dim tramas As List(Of String)
        Do
            Thread.Sleep(200)
            ' Only lines containing " << " are kept, so lines marked " >> " drop out. The text
            ' after the marker is cut at its last "*" when one lies past the start: "… <<
            ' $MTUPC,20*HH" becomes "$MTUPC,20".
            tramas = lineas().Where(Function(l) l.Contains(" << ")).Select(Function(l) l.Substring(l.IndexOf(" << ") + 4)).
                Select(Function(t) If(t.LastIndexOf("*"c) > 0, t.Substring(0, t.LastIndexOf("*"c)), t)).ToList
        Loop Until tramas.Count >= cuantas OrElse Now > limite
        Return tramas
    End Function

    ''' <summary>Connects the program to the device listening on the given port of this machine (tab "Configuración").</summary>
    Friend Shared Sub ConectarA(ByVal puerto As Integer)
        Programa.Conectar(puerto)
    End Sub

    ''' <summary>
    ''' Runs the action with the superuser controls shown, and hides them again if they were hidden.
    ''' pnlDebug.Visible (read by Programa.ModoSuperusuario) is true only while its tab
    ''' "Configuración" is in front, and the program's code 666 takes btnEscribirMemoriaRadio.Visible
    ''' as the state, true only while its page is in front: both are brought to front first.
    ''' </summary>
    Friend Shared Sub ConSuperusuario(ByVal accion As Action)
        Dim f As frmMain = Programa.Form
        ' antes records whether the superuser controls were already shown, read with the
        ' configuration tab in front.
        Dim antes As Boolean = Programa.Leer(Function()
                                                 f.TabControlPrincipal.SelectedTab = f.tabConfiguracion
                                                 Return f.pnlDebug.Visible
                                             End Function)
        Programa.ModoSuperusuario()
        Try
            accion()
        Finally
            ' Code 666 is sent through the MMB02 telecommand, with TabPage57 in front, only when
            ' the controls were hidden before. An enclosing call, or a superuser state that was
            ' already on, is left as found. Running in Finally restores the state even when the
            ' action fails.
            If Not antes Then Programa.Ejecutar(Sub()
                                                    f.tabConfiguracionRadio.SelectedTab = f.TabPage57
                                                    f.txtTelmmbNombre.Text = "666"
                                                    f.txtTelmmbNumeroBaliza.Text = "666"
                                                    Programa.Pulsar(f.btnTelemandoEnviar_MMB02)
                                                End Sub)
        End Try
    End Sub

    ''' <summary>Connects and reads the coordinator with its button (tab "Coordinador").</summary>
    Friend Shared Function LeerElCoordinador() As List(Of String)
        Programa.Conectar()
        ' The texts shown during the read are returned; the tests expect none on success.
        Return Programa.Ejecutar(Sub() Programa.Pulsar(Programa.Form.btnLeerMemoriaTransceiver))
    End Function

    ''' <summary>Disconnects from another device and connects back to the shared stand-in.</summary>
    Friend Shared Sub VolverAlDispositivo()
        ' btnConectar is pressed only while connected, which disconnects; Programa.Conectar then
        ' attaches to the shared device.
        Programa.Ejecutar(Sub() If PuertoConectado Then Programa.Pulsar(Programa.Form.btnConectar))
        Programa.Conectar()
    End Sub

    ''' <summary>
    ''' A stand-in of its own, with the given beacons, for the jobs on the registry: the beacons of
    ''' the shared one stay as the other tests expect them.
    ''' </summary>
    Private NotInheritable Class OtroDispositivo
        Implements IDisposable

        ''' <summary>
        ''' This is the device process the instance starts, and kills on Dispose unless it has
        ''' exited.
        ''' </summary>
        Private ReadOnly proceso As Process
        ''' <summary>
        ''' Dispositivo.Lanzar fills consola with the process's output lines, and readers take
        ''' copies under its lock.
        ''' </summary>
        Private ReadOnly consola As New List(Of String)
        Private puerto As Integer

        Public Sub New(ByVal ParamArray balizas() As String)
            ' Lanzar receives "0" and then the beacon descriptions separated by spaces, e.g. "0
            ' MTU300:BALIZA1:1 MTU300:BALIZA3:3", and returns the port through puerto.
            proceso = Dispositivo.Lanzar("0 " & String.Join(" ", balizas), consola, puerto)
            ' Construction also switches the program's connection to this device, until Dispose
            ' switches it back.
            ConectarA(puerto)
        End Sub

        Public ReadOnly Property Lineas As List(Of String)
            Get
                ' Copying under the lock gives callers a list that later output cannot change
                ' while they search it.
                SyncLock consola
                    Return consola.ToList
                End SyncLock
            End Get
        End Property

        Public Sub Dispose() Implements IDisposable.Dispose
            Try
                ' The program returns to the shared device first. The process is killed in
                ' Finally, so a throwing reconnect still ends it.
                VolverAlDispositivo()
            Finally
                If Not proceso.HasExited Then proceso.Kill()
            End Try
        End Sub
    End Class

    <Fact>
    Public Sub LeeElCoordinadorYMuestraSusValoresYSuInformacion()
        Dim f As frmMain = Programa.Form
        Programa.Conectar()
        Dim desde As Integer = Dispositivo.Lineas

        ' A successful read shows no text.
        Assert.Empty(LeerElCoordinador())
        ' The read first asks for the visible parameters ("$MTUPC,20"). It then reads nine blocks,
        ' each by address and count, from 0/36 up to 256/30.
        Assert.Equal({"$MTUPC,20", "$MTUPC,10,0,36", "$MTUPC,10,36,44", "$MTUPC,10,80,33", "$MTUPC,10,113,33", "$MTUPC,10,146,33",
                      "$MTUPC,10,179,38", "$MTUPC,10,217,20", "$MTUPC,10,250,6", "$MTUPC,10,256,30"}, Peticiones(desde, 10))
        Assert.Equal({"1234", "12345678", "1234", "standin", "user", "pass", "8000", "TCP"},
                     Programa.Leer(Function() {f.txttrnsPIN.Text, f.txttrnsPUK.Text, f.txttrnsClaveEthernet.Text, f.txttrnsAPN.Text,
                                               f.txttrnsUsuarioGPRS.Text, f.txttrnsClaveGPRS.Text, f.txttrnsPuertoGPRS.Text, f.cmbtrnsTipoGPRS.Text}))
        ' The information box: hardware, software, serial number and date.
        Assert.Equal({"1", "12", "100", "3-24"},
                     Programa.Leer(Function() {f.txttrnsInfoHW.Text, f.txttrnsInfoSW.Text, f.txttrnsNumSerie.Text, f.txttrnsInfoFecha.Text}))
    End Sub

    <Fact>
    Public Sub CambiaUnValorDelCoordinadorYLoEscribe()
        Dim f As frmMain = Programa.Form
        LeerElCoordinador()
        ' Alternating between 7 and 8 makes the written value differ from what the device holds on
        ' every run.
        Dim nuevo As String = If(Programa.Leer(Function() f.txttrnsIDRed.Text) = "7", "8", "7")
        Dim desde As Integer = Dispositivo.Lineas
        Dim textos = Programa.Ejecutar(Sub()
                                           f.txttrnsIDRed.Text = nuevo
                                           Programa.Pulsar(f.btnEscribirMemoriaTransceiver)
                                       End Sub)

        Assert.Equal({mvarCadenasRecursos(1006), mvarCadenasRecursos(1085)}, textos)
        ' Nine frames are expected, the last "$MTUPC,15"; the count assertion confirms that
        ' nothing beyond them was sent.
        Dim tramas = Peticiones(desde, 9)
        Assert.Equal(9, tramas.Count)
        Assert.Equal("$MTUPC,15", tramas.Last)
        ' The network id is byte 7 of the block at 36 (address 43).
        Assert.Equal(nuevo, tramas.Single(Function(t) t.StartsWith("$MTUPC,11,36,44,")).Split(","c)(4 + 7))
    End Sub

    <Fact>
    Public Sub EscribirConUnCampoVacioMuestraElAvisoYNoEnviaNada()
        Programa.Conectar()
        Dim f As frmMain = Programa.Form
        Dim pin As String = Programa.Leer(Function() f.txttrnsPIN.Text)
        Dim desde As Integer = Dispositivo.Lineas
        Dim textos = Programa.Ejecutar(Sub()
                                           ' PIN is made visible with its page in front so the
                                           ' form check covers it. The old PIN is restored within
                                           ' the same call.
                                           f.txttrnsPIN.Visible = True
                                           f.TabControl2.SelectedTab = f.TabPage53
                                           f.txttrnsPIN.Text = ""
                                           Programa.Pulsar(f.btnEscribirMemoriaTransceiver)
                                           f.txttrnsPIN.Text = pin
                                       End Sub)

        ' The check's message follows 1006, and no frame goes out.
        Assert.Equal({mvarCadenasRecursos(1006), mvarCadenasRecursos(1014) & " (9999)"}, textos)
        Assert.Empty(Peticiones(desde, 0))
    End Sub

    <Fact>
    Public Sub ReiniciaElCoordinador()
        Programa.Conectar()
        Dim desde As Integer = Dispositivo.Lineas
        Dim textos = Programa.Ejecutar(Sub() Programa.Pulsar(Programa.Form.btnResetCoordinador))

        Assert.Empty(textos)
        ' The reset sends a single frame and shows no text.
        Assert.Equal({"$MTUPC,19"}, Peticiones(desde, 1))
    End Sub

    <Fact>
    Public Sub RefrescaElRegistroYListaLasBalizas()
        Using otro As New OtroDispositivo("MTU300:BALIZA1:1", "MTU300:BALIZA3:3")
            Dim f As frmMain = Programa.Form
            Dim textos = Programa.Ejecutar(Sub() Programa.Pulsar(f.btnActualizarRegistroTransceiver))

            Assert.Empty(textos)
            ' The registry "101" asks the coordinator for the state it keeps of beacons 1 and 3.
            Assert.Equal({"$MTUPC,17", "$MTUPC,12,,1", "$MTUPC,12,,3"}, Esperar(Function() otro.Lineas, 3))
            ' Each beacon appears as name, two spaces, a dash, two spaces and its number.
            Assert.Equal({"BALIZA1  -  1", "BALIZA3  -  3"}, Programa.Leer(Function() f.cmbEstadoRegistroBalizas.Items.Cast(Of String).ToArray))
        End Using
    End Sub

    <Fact>
    Public Sub PideAlCoordinadorElEstadoDeUnaBaliza()
        Programa.Conectar()
        Dim f As frmMain = Programa.Form
        Dim desde As Integer = Dispositivo.Lineas
        Dim textos = Programa.Ejecutar(Sub()
                                           f.txtEstadoNombre.Text = "BALIZA1"
                                           f.txtEstadoNumero.Text = "1"
                                           Programa.Pulsar(f.btnMTU300EstadoTransceiver)
                                       End Sub)

        Assert.Equal({mvarCadenasRecursos(1008)}, textos)
        Assert.Equal({"$MTUPC,12,BALIZA1,1"}, Peticiones(desde, 1))
        ' The date field takes today's date as dd-MM-yy.
        Assert.Equal(Now.ToString("dd-MM-yy"), Programa.Leer(Function() f.txtEstadoFecha.Text))
    End Sub

    <Fact>
    Public Sub BorraUnaBalizaDelRegistro()
        Using otro As New OtroDispositivo("MTU300:BALIZA1:1", "MTU300:BALIZA3:3")
            Dim textos = Programa.Ejecutar(Sub()
                                               Programa.Form.nudMTUAeliminar.Value = 3
                                               Programa.Pulsar(Programa.Form.btnGridEliminarDelRegistro)
                                           End Sub)

            Assert.Equal({mvarCadenasRecursos(1052)}, textos)
            Dim tramas = Esperar(Function() otro.Lineas, 1)
            Assert.Equal({"$MTUPC,16,3"}, tramas)
            ' The device's answer "$MT300,16,1" is in its log, and the program shows resource 1052
            ' for it.
            Assert.Contains(otro.Lineas, Function(l) l.Contains(">> $MT300,16,1*"))
        End Using
    End Sub

    <Fact>
    Public Sub CambiaLaRedDeUnaBaliza()
        Using otro As New OtroDispositivo("MTU300:BALIZA1:1", "MTU300:BALIZA3:3")
            Dim f As frmMain = Programa.Form
            ' A comma in the new name would shift the fields of the frame: refused, nothing sent.
            Dim coma = Programa.Ejecutar(Sub()
                                             ' The row the registry of the coordinator shows for the beacon.
                                             f.dgvEstado.Rows.Clear()
                                             ' The button acts on the beacon in the row holding
                                             ' the current cell. The row stays after the refused
                                             ' attempt, so the second press uses it again.
                                             Dim fila As Integer = f.dgvEstado.Rows.Add()
                                             f.dgvEstado.Item("colNombre", fila).Value = "BALIZA3"
                                             f.dgvEstado.Item("colNum", fila).Value = "3"
                                             f.dgvEstado.CurrentCell = f.dgvEstado.Item("colNum", fila)
                                             Programa.Pulsar(f.btnCambiarRedBaliza)
                                         End Sub, "NUEVA,4")
            Assert.Equal({mvarCadenasRecursos(1009), mvarCadenasRecursos(1014)}, coma.Select(Function(t) t.Trim))

            ' Three answers this time. " 4 " reaches the frame as "4", so the answer is trimmed
            ' before use.
            Dim textos = Programa.Ejecutar(Sub() Programa.Pulsar(f.btnCambiarRedBaliza), "NUEVA", " 4 ", "9")
            Assert.Equal({mvarCadenasRecursos(1009), mvarCadenasRecursos(1012), mvarCadenasRecursos(1015), mvarCadenasRecursos(1043) & "3"},
                         textos.Select(Function(t) t.Trim))
            ' The frame carries the old name and number, then the new name, the network and 9.
            Assert.Equal({"$MTUPC,80,BALIZA3,3,NUEVA,4,9"}, Esperar(Function() otro.Lineas, 1))
            Assert.Contains(otro.Lineas, Function(l) l.EndsWith("MTU300 is now NUEVA/4"))
            ' After a successful change the grid is emptied.
            Assert.Equal(0, Programa.Leer(Function() f.dgvEstado.Rows.Count))
        End Using
    End Sub

    <Fact>
    Public Sub EnviaUnTelemandoACadaDestinoDelCoordinador()
        Programa.Conectar()
        Dim f As frmMain = Programa.Form
        ' Each pair is a destination index and an option. The frames below carry ResetGPS and ON
        ' as 1 and OFF as 0, after the destination.
        Dim casos = {Tuple.Create(0, f.rbntrnsTelemandoResetGPS), Tuple.Create(1, f.rbntrnsTelemandoON),
                     Tuple.Create(2, f.rbntrnsTelemandoOFF), Tuple.Create(3, f.rbntrnsTelemandoON)}
        Dim desde As Integer = Dispositivo.Lineas
        For Each caso In casos
            Dim textos = Programa.Ejecutar(Sub()
                                               f.cmbtrnsTelemandoDestino.SelectedIndex = caso.Item1
                                               caso.Item2.Checked = True
                                               Programa.Pulsar(f.btnTelemandoEnviar_TRNS)
                                           End Sub)
            Assert.Equal({mvarCadenasRecursos(1049)}, textos)
            ' The program unchecks the option after each send, so each case starts with none
            ' checked.
            Assert.False(Programa.Leer(Function() caso.Item2.Checked))
        Next
        Assert.Equal({"$MTUPC,21,0,1", "$MTUPC,21,1,1", "$MTUPC,21,2,0", "$MTUPC,21,3,1"}, Peticiones(desde, 4))
    End Sub

    <Fact>
    Public Sub UnTelemandoConLaOpcionDeOtroDestinoSeRechazaSinEnviarNada()
        Programa.Conectar()
        Dim f As frmMain = Programa.Form
        Dim desde As Integer = Dispositivo.Lineas
        ' A system option is left checked when the destination is changed to an output.
        Dim textos = Programa.Ejecutar(Sub()
                                           f.cmbtrnsTelemandoDestino.SelectedIndex = 0
                                           ' Destination 1 hides the system box while its option
                                           ' stays checked, and the send is refused with 1018.
                                           f.rbntrnsTelemandoResetGPS.Checked = True
                                           f.cmbtrnsTelemandoDestino.SelectedIndex = 1
                                           Programa.Pulsar(f.btnTelemandoEnviar_TRNS)
                                           ' Unchecked so later tests do not inherit the option.
                                           f.rbntrnsTelemandoResetGPS.Checked = False
                                       End Sub)

        Assert.Equal({mvarCadenasRecursos(1018)}, textos)
        Assert.Empty(Peticiones(desde, 0))
    End Sub

    <Fact>
    Public Sub CambiaLaHoraDelCoordinador()
        Programa.Conectar()
        Dim f As frmMain = Programa.Form
        ' Ticks below a second are removed so that the picker, the frame and the device's log
        ' agree at second precision.
        Dim hora As Date = Now.AddTicks(-(Now.Ticks Mod TimeSpan.TicksPerSecond))
        Dim desde As Integer = Dispositivo.Lineas
        Dim textos = Programa.Ejecutar(Sub()
                                           f.dtpFechaHoraCoordinador.Value = hora
                                           Programa.Pulsar(f.btnCambiarHoraCoordinador)
                                       End Sub)

        Assert.Equal({mvarCadenasRecursos(1083)}, textos)
        Assert.Equal({"$MTUPC,23," & hora.ToString("ddMMyy") & "," & hora.ToString("HHmmss")}, Peticiones(desde, 1))
        ' "\/" makes the slash literal instead of the culture's date separator.
        Assert.Contains(Dispositivo.LineasDesde(desde), Function(l) l.EndsWith("clock set to " & hora.ToString("dd\/MM\/yy HH:mm:ss")))
    End Sub

    ''' <summary>
    ''' Reads a grid of the coordinator's radio module with its button, changes the last cell read
    ''' and writes the grid with its button. Block k fills rows 2k and 2k + 1, 16 bytes a row from
    ''' column 1; the stand-in holds (address - 7936) Mod 256 at each address.
    ''' </summary>
    Private Shared Sub LeerYEscribirRadio(ByVal leer As Button, ByVal escribir As Button, ByVal rejilla As DataGridView, ByVal bloques() As Integer, ByVal cuentas() As Integer)
        ' valores(k) lists what the device holds over block k's addresses: for 7968 with 32 bytes,
        ' 32 to 63; for 8160 with 4, 224 to 227.
        Dim valores = Function(k As Integer) Enumerable.Range(bloques(k), cuentas(k)).Select(Function(a) CStr((a - 7936) Mod 256)).ToList
        ' celda(k, i) maps byte i of block k to column 1 + i Mod 16 and row 2k + i \ 16. Byte 3 of
        ' the fourth block lands at column 4, row 6.
        Dim celda = Function(k As Integer, i As Integer) rejilla.Item(1 + i Mod 16, 2 * k + i \ 16)
        ConSuperusuario(Sub()
                            Dim desde As Integer = Dispositivo.Lineas
                            Assert.Empty(Programa.Ejecutar(Sub() Programa.Pulsar(leer)))
                            ' There is one read request per block, in the order given.
                            Assert.Equal(bloques.Select(Function(b, k) "$MTUPC,10," & b & "," & cuentas(k)), Peticiones(desde, bloques.Length))
                            For k As Integer = 0 To bloques.Length - 1
                                ' The lambda captures bloque, a copy, rather than the loop
                                ' variable k.
                                Dim bloque As Integer = k
                                Assert.Equal(valores(k), Programa.Leer(Function() Enumerable.Range(0, cuentas(bloque)).Select(Function(i) CStr(celda(bloque, i).Value)).ToList))
                            Next

                            Dim ultimo As Integer = bloques.Length - 1
                            ' The expected written values are those read, with the last byte of
                            ' the last block changed to 99, as in the grid.
                            Dim escritas = Enumerable.Range(0, bloques.Length).Select(valores).ToList
                            escritas(ultimo)(cuentas(ultimo) - 1) = "99"
                            desde = Dispositivo.Lineas
                            Dim textos = Programa.Ejecutar(Sub()
                                                               celda(ultimo, cuentas(ultimo) - 1).Value = "99"
                                                               Programa.Pulsar(escribir)
                                                           End Sub)
                            Assert.Equal({mvarCadenasRecursos(1006)}, textos)
                            Assert.Equal(bloques.Select(Function(b, k) "$MTUPC,11," & b & "," & cuentas(k) & "," & String.Join(",", escritas(k))), Peticiones(desde, bloques.Length))
                            ' Each block write needs its own device answer ending in ",1" before
                            ' the checksum.
                            Assert.Equal(bloques.Length, Dispositivo.LineasDesde(desde).Where(Function(l) l.Contains(" >> $MT300,11,") And l.Contains("," & "1*")).Count)
                        End Sub)
    End Sub

    <Theory>
    <InlineData(True)>
    <InlineData(False)>
    Public Sub LeeYEscribeLaMemoriaYLaCalibracionDelModuloRadioDelCoordinador(ByVal memoria As Boolean)
        Programa.Conectar()
        Dim f As frmMain = Programa.Form
        If memoria Then
            ' Four 32-byte blocks from 7936 fill rows 0 to 7.
            LeerYEscribirRadio(f.btnLeerMemoriaRadioCoordinador, f.btnEscribirMemoriaRadioCoordinador, f.dgvMemoriaRadioCoordinador, {7936, 7968, 8000, 8032}, {32, 32, 32, 32})
        Else
            ' Three 32-byte blocks and a 4-byte block at 8160; the last fills columns 1 to 4 of
            ' row 6.
            LeerYEscribirRadio(f.btnLeerCalibracionRadioCoordinador, f.btnEscribirCalibracionRadioCalibracion, f.dgvCalibracionRadioCoordinador, {8064, 8096, 8128, 8160}, {32, 32, 32, 4})
        End If
    End Sub

End Class
