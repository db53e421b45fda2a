Imports System.IO
Imports System.Text.RegularExpressions
Imports Transceiver

''' <summary>Tab "Config MTU400": read and write by cable, the form check, save and open of the .mt4 file.</summary>
<Collection("Programa")>
Public Class MTU400Tests

    ' Values of the MTU400's three blocks as its read replies "$MT400,02,,,<block>,<echo>,values"
    ' carry them: from field 6 on, where the read decoder takes them and the write puts them.
    Private Const Bloque23 As String = "4,226,0,150,0,20,0,10,30,60,,,,,,,,,,24,5,,,,,,,,,,,,1,44,,,,,,,1"
    ''' <summary>
    ''' 29 values, the count echoed in the read reply for block 64.
    ''' </summary>
    Private Const Bloque64 As String = "1,0,50,1,0,0,100,0,5,2,0,30,1,0,40,0,0,60,59,36,102,82,3,0,235,10,1,60,2"
    ''' <summary>
    ''' 7 values, the count echoed for block 249; Bloque23 has 41 fields, empty ones included.
    ''' </summary>
    Private Const Bloque249 As String = "4,3,12,4,210,16,24"

    Private Shared Function ConChecksum(ByVal trama As String) As String
        Return trama & CheckSum(trama)
    End Function

    ''' <summary>The MTU400 at the end of the cable: a read of a block gets its values, a write gets status 1.</summary>
    Private Shared Function Contestar(ByVal trama As String) As String
        ' Drops the checksum from "*" on and splits by commas: for "$MTUPC,02,,,23,41" campos(1)
        ' is "02", campos(4) the block "23" and campos(5) the count "41".
        Dim campos As String() = trama.Split("*"c)(0).Split(","c)
        ' A write (03) is answered with status 1, echoing its block and count.
        If campos(1) = "03" Then Return "$MT400,03,,," & campos(4) & "," & campos(5) & ",1"
        Select Case campos(4)
            Case "23" : Return "$MT400,02,,,23,41," & Bloque23
            Case "64" : Return "$MT400,02,,,64,29," & Bloque64
            Case "249" : Return "$MT400,02,,,249,7," & Bloque249
        End Select
        ' Any other block gets Nothing, and PorCable then sends no reply for that frame.
        Return Nothing
    End Function

    ''' <summary>
    ''' Runs a job with the program connected by cable, as its COM connection leaves it
    ''' (PuertoConectado, mvarTipo_Conexion = PUERTO_COM). No port is opened: nothing answers on
    ''' one here, and under Mono a serial port raises no DataReceived. Instead the MTU400 answers
    ''' each frame the program sends (its "COM >>> :" line in the log) and its reply goes in through
    ''' AnalizarDatosDeEntradaCOMoTCP, as ComActivo_DataReceived passes on what the port receives;
    ''' the job's wait loop picks it up. Returns the frames sent; the dialogs' texts go to textos.
    ''' </summary>
    Private Shared Function PorCable(ByVal accion As Action, ByVal textos As List(Of String)) As List(Of String)
        ' Every change to the program runs inside one Programa.Ejecutar, so the dialogs shown
        ' during the job are collected in textos.
        Dim f As frmMain = Programa.Form
        Dim enviadas As New List(Of String)
        textos.AddRange(Programa.Ejecutar(Sub()
                                              ' The connection flags and both check boxes are
                                              ' saved here and put back in the Finally, so later
                                              ' tests see the program as it was.
                                              Dim conectado As Boolean = PuertoConectado
                                              Dim tipo As Integer = mvarTipo_Conexion
                                              Dim log As Boolean = f.chkActivarLog.Checked
                                              Dim hyper As Boolean = f.chkModoHyperterminal.Checked
                                              ' Only text logged after this length is searched, so
                                              ' frames from earlier jobs are never answered again.
                                              Dim desde As Integer = f.rtxtLog.TextLength
                                              Dim equipo As New Timer With {.Interval = 50}
                                              AddHandler equipo.Tick, Sub()
                                                                          ' The whole log since desde is rescanned on each
                                                                          ' tick; the group captures the frame from "$MTUPC"
                                                                          ' to the end of its line.
                                                                          Dim pedidas = Regex.Matches(f.rtxtLog.Text.Substring(desde), "COM >>> :(\$MTUPC[^\r\n]*)")
                                                                          ' enviadas.Count is the index of the next unanswered
                                                                          ' match, so each frame is answered exactly once
                                                                          ' however many ticks see it.
                                                                          Do While enviadas.Count < pedidas.Count
                                                                              Dim trama As String = pedidas(enviadas.Count).Groups(1).Value
                                                                              enviadas.Add(trama)
                                                                              Dim respuesta As String = Contestar(trama)
                                                                              ' The reply gets its checksum and a CR, the line
                                                                              ' ending the program's input handling expects.
                                                                              If respuesta IsNot Nothing Then f.AnalizarDatosDeEntradaCOMoTCP(ConChecksum(respuesta) & vbCr)
                                                                          Loop
                                                                      End Sub
                                              Try
                                                  PuertoConectado = True
                                                  mvarTipo_Conexion = PUERTO_COM
                                                  ' The log must be on for sent frames to appear in
                                                  ' rtxtLog, which is the only place the timer looks
                                                  ' for them.
                                                  f.chkActivarLog.Checked = True
                                                  f.chkModoHyperterminal.Checked = False
                                                  equipo.Start()
                                                  accion()
                                              Finally
                                                  ' The timer is disposed before the state is
                                                  ' restored, so no tick can answer once the job is
                                                  ' over.
                                                  equipo.Dispose()
                                                  PuertoConectado = conectado
                                                  mvarTipo_Conexion = tipo
                                                  f.chkActivarLog.Checked = log
                                                  f.chkModoHyperterminal.Checked = hyper
                                              End Try
                                          End Sub))
        Return enviadas
    End Function

    ''' <summary>The values of a frame from field 6 on, as numbers ("024" is 24); empty fields stay empty.</summary>
    Private Shared Function Valores(ByVal trama As String) As String()
        ' Skips the six header fields ($MTUPC, command, name, number, block, count); CInt turns
        ' "024" into 24, and empty fields stay empty.
        Return trama.Split("*"c)(0).Split(","c).Skip(6).Select(Function(v) If(v = "", "", CStr(CInt(v)))).ToArray
    End Function

    <Fact>
    Public Sub LaLecturaPorCableRellenaLaPestanyaConLasRespuestas()
        Dim f As frmMain = Programa.Form
        Dim textos As New List(Of String)
        ' A read by cable sends one 02 frame per block and is answered by Contestar.
        Dim enviadas = PorCable(Sub() Programa.Pulsar(f.btnMtu400LeerDispositivo), textos)
        Assert.Empty(textos)
        ' The counts 41, 29 and 7 match those Contestar echoes in its replies.
        Assert.Equal({ConChecksum("$MTUPC,02,,,23,41"), ConChecksum("$MTUPC,02,,,64,29"), ConChecksum("$MTUPC,02,,,249,7")}, enviadas)
        Dim pestanya As String = Programa.Leer(Function() String.Join(" | ",
            f.txtmtu400TensionAlarmaBateriaBaja.Text, f.txtmtu400MaxCorrienteBaliza.Text, f.txtmtu400CbuenFuncNoche.Text, f.txtmtu400MinCorrienteDeteccion.Text,
            f.nudmtu400TmpDeteccionDia.Value, f.nudmtu400MaxTemp.Value, f.txtmtu400RPM.Text,
            f.rbmtu400NormCdoEx1.Checked, f.rbmtu400NormAbtoEx2.Checked, f.rbmtu400NormCdoEx3.Checked, f.rbmtu400NormAbtoEx4.Checked,
            f.nudmtu400ConvCorrienteBaliza.Value, f.cmbmtu400FondoEscalaCorrientepsolar.Text,
            f.rbmtu400EntradaEx4.Checked, f.txtmtu400TmpActEntradaExterna1.Text, f.txtmtu400TmpActEntradaExterna2.Text, f.txtmtu400TmpActEntradaExterna3.Text, f.txtmtu400TmpActEntradaExterna4.Text,
            f.cmbmtu400ConfSalida1.Text, f.txtmtu400TmpSalida1.Text, f.cmbmtu400ConfSalida2.Text, f.txtmtu400TmpSalida2.Text, f.cmbmtu400ConfSalida3.Text, f.txtmtu400TmpSalida3.Text,
            f.nudmtu400MMSIDestiono.Value, f.cmbmtu400CanalEnvioMensaje6.Text, f.nudmtu400DAC6.Value, f.nudmtu400FImensaje6.Value, f.cmbmtu400TipoMensaje6.Text,
            f.nudmtu400PeriodotxMensaje6.Value, f.cmbmtu400RaconAIS.Text,
            f.txtmtu400Dispositivo.Text, f.txtmtu400Hardware.Text, f.txtmtu400Firmware.Text, f.txtmtu400NumSerie.Text, f.txtmtu400AnyoFab.Text, f.txtmtu400SemanaFab.Text))
        ' Values appear as the tab formats them, with a decimal comma, zero padding and item texts
        ' for the combo boxes.
        Assert.Equal("12,50 | 01,50 | 00,20 | 00,10 | 30 | 60 | 02,4 | True | True | True | True | 300 | 100A | " &
                     "True | 005,0 | 025,6 | 010,0 | 000,5 | NC (cerrado) | 003,0 | NA (Abierto) | 004,0 | Deshabilitada | 006,0 | " &
                     "992241234 | Canal A+B | 235 | 10 | MSM | 60 | Salida digital 2 | " &
                     "MTU400 | 3 | 12 | 1234 | 16 | 24", pestanya)
    End Sub

    <Fact>
    Public Sub LaEscrituraPorCableEnviaLoLeidoEnLasMismasPosiciones()
        Dim f As frmMain = Programa.Form
        Dim textos As New List(Of String)
        ' Read first, so the tab holds the three blocks' values; it adds no text, so textos ends
        ' with the write's question only.
        PorCable(Sub() Programa.Pulsar(f.btnMtu400LeerDispositivo), textos)
        Dim enviadas = PorCable(Sub() Programa.Pulsar(f.btnMtu400EscribirDispositivo), textos)
        Assert.Equal({mvarCadenasRecursos(1006)}, textos)
        ' Only blocks 23 and 64 are written; block 249 is read but not sent back.
        Assert.Equal(2, enviadas.Count)
        Assert.StartsWith("$MTUPC,03,,,23,41,", enviadas(0))
        ' Compared from field 6 on through Valores, so zero padding in the written values does not
        ' matter.
        Assert.Equal(Bloque23.Split(","c), Valores(enviadas(0)))
        Assert.StartsWith("$MTUPC,03,,,64,29,", enviadas(1))
        Assert.Equal(Bloque64.Split(","c), Valores(enviadas(1)))
    End Sub

    <Fact>
    Public Sub PorTCPLeerYEscribirSeRechazanCon1074SinEnviarNada()
        ' Connects by TCP to the device behind Dispositivo, not by cable.
        Programa.Conectar()
        Dim f As frmMain = Programa.Form
        Dim desde As Integer = Dispositivo.Lineas
        Dim textos = Programa.Ejecutar(Sub()
                                           f.txtmtu400Dispositivo.Text = "MTU400"
                                           Programa.Pulsar(f.btnMtu400LeerDispositivo)
                                           Programa.Pulsar(f.btnMtu400EscribirDispositivo)
                                       End Sub)
        ' The read is refused with resource 1074; the write first asks its question (resource
        ' 1006) and is then refused the same way.
        Assert.Equal({mvarCadenasRecursos(1074), mvarCadenasRecursos(1006), mvarCadenasRecursos(1074)}, textos)
        ' La lectura se para antes de borrar la pestaña.
        Assert.Equal("MTU400", Programa.Leer(Function() f.txtmtu400Dispositivo.Text))
        ' The device's log holds no received frame, so nothing was sent at all.
        Assert.DoesNotContain(Dispositivo.LineasDesde(desde), Function(l) l.Contains(" << "))
    End Sub

    <Fact>
    Public Sub ElFormularioPideCadaDesplegableVisibleEnOrdenYNoEscribeSinEl()
        Dim f As frmMain = Programa.Form
        Dim orden As ComboBox() = {f.cmbmtu400FondoEscalaCorrientepsolar, f.cmbmtu400ConfSalida1, f.cmbmtu400ConfSalida2, f.cmbmtu400ConfSalida3,
                                   f.cmbmtu400CanalEnvioMensaje6, f.cmbmtu400TipoMensaje6, f.cmbmtu400RaconAIS}
        ' Every combo box starts without a selection, so the form check has something to stop on
        ' at each step.
        Programa.Ejecutar(Sub() Array.ForEach(orden, Sub(c) c.SelectedIndex = -1))
        ' Al guardar: el primero sin valor se avisa (1075) y se enfoca; luego 1005 (Sí) y se cancela el diálogo.
        For Each combo In orden
            Dim textos = Programa.Ejecutar(Sub() Programa.Pulsar(f.btnMtu400GuardarFichero))
            Assert.Equal({mvarCadenasRecursos(1075), mvarCadenasRecursos(1005)}, textos)
            ' Assert.Same shows the rejected combo box is the one that got the focus.
            Assert.Same(combo, Programa.Leer(Function() f.ActiveControl))
            Programa.Ejecutar(Sub() combo.SelectedIndex = 0)
        Next

        ' Al escribir por cable, un desplegable sin valor para la escritura antes de enviar nada.
        Dim avisos As New List(Of String)
        ' The write empties one combo box inside the cable job, after its question (resource 1006)
        ' is shown.
        Dim enviadas = PorCable(Sub()
                                    f.cmbmtu400RaconAIS.SelectedIndex = -1
                                    Programa.Pulsar(f.btnMtu400EscribirDispositivo)
                                End Sub, avisos)
        Assert.Equal({mvarCadenasRecursos(1006), mvarCadenasRecursos(1075)}, avisos)
        ' The write stopped at the empty combo box before any frame reached the log.
        Assert.Empty(enviadas)

        ' Un desplegable oculto (como lo deja un fichero que lo guarda oculto) no se pide.
        Dim ninguno = Programa.Ejecutar(Sub()
                                            f.cmbmtu400RaconAIS.Visible = False
                                            Programa.Pulsar(f.btnMtu400GuardarFichero)
                                            f.cmbmtu400RaconAIS.Visible = True
                                            f.cmbmtu400RaconAIS.SelectedIndex = 0
                                        End Sub)
        ' With the empty combo box hidden, the save shows neither resource 1075 nor resource 1005.
        Assert.Empty(ninguno)
    End Sub

    <Fact>
    Public Sub GuardaYAbreElFicheroMt4()
        Dim f As frmMain = Programa.Form
        ' A unique name in the temp folder, so no earlier file is opened by mistake.
        Dim ruta As String = Path.Combine(Path.GetTempPath(), "MTU400Tests_" & Guid.NewGuid.ToString("N") & ".mt4")
        ' Valores que el fichero guarda, y otros que abrirlo debe quitar.
        Dim poner = Sub(tipo As Integer, tension As String, dac As Integer, giro As Boolean, dispositivo As String)
                        f.cmbmtu400TipoMensaje6.SelectedIndex = tipo
                        f.txtmtu400TensionAlarmaBateriaBaja.Text = tension
                        f.nudmtu400DAC6.Value = dac
                        ' The two radio buttons are set one way or the other, so opening the file
                        ' must also put the right one back.
                        If giro Then f.rbmtu400SensorGiro.Checked = True Else f.rbmtu400EntradaEx4.Checked = True
                        f.txtmtu400Dispositivo.Text = dispositivo
                    End Sub
        Dim textos = Programa.Ejecutar(Sub()
                                           ' Every other combo box gets item 0 so the form check
                                           ' lets the save through.
                                           For Each c In {f.cmbmtu400FondoEscalaCorrientepsolar, f.cmbmtu400ConfSalida1, f.cmbmtu400ConfSalida2, f.cmbmtu400ConfSalida3,
                                                          f.cmbmtu400CanalEnvioMensaje6, f.cmbmtu400RaconAIS}
                                               c.SelectedIndex = 0
                                           Next
                                           poner(1, "11,75", 123, True, "MTU400")
                                           Programa.Pulsar(f.btnMtu400GuardarFichero)
                                       End Sub, ruta)
        Assert.Equal({mvarCadenasRecursos(1072)}, textos)
        Dim lineas As String() = File.ReadAllLines(ruta)
        ' The file's first line records the program's version.
        Assert.Equal("Version: " & mvarVersion, lineas(0))
        ' The line for the device box starts with its name and ends with the form name, True and
        ' its text.
        Assert.Contains(lineas, Function(l) l.StartsWith("#txtmtu400Dispositivo/") And l.EndsWith("/frmMain#True#MTU400"))

        textos = Programa.Ejecutar(Sub()
                                       ' Every value differs from the saved one, so each must come
                                       ' back from the file.
                                       poner(0, "00,00", 1, False, "")
                                       Programa.Pulsar(f.btnMtu400AbrirFichero)
                                   End Sub, ruta)
        Assert.Empty(textos)
        ' The DAC value is checked both as the box shows it and as its Value, and both must be
        ' 123.
        Assert.Equal("MSM | 11,75 | 123 | 123 | True | MTU400",
                     Programa.Leer(Function() String.Join(" | ", f.cmbmtu400TipoMensaje6.Text, f.txtmtu400TensionAlarmaBateriaBaja.Text,
                                                          f.nudmtu400DAC6.Text, f.nudmtu400DAC6.Value, f.rbmtu400SensorGiro.Checked, f.txtmtu400Dispositivo.Text)))
        File.Delete(ruta)
    End Sub

End Class
