Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading
Imports Transceiver

''' <summary>
''' Tabs "Config ER", "Estado ER", "Resumen ER" and "Telemandos" with the stand-in's MTU300
''' "BALIZA1" number 1 (also the beacon on the cable).
''' </summary>
Public Class MTU300Tests

    Friend Shared Function ConChecksum(ByVal trama As String) As String
        Return trama & CheckSum(trama)
    End Function

    ''' <summary>
    ''' Connects to the stand-in and shows the four MTU300 tabs (View menu), whatever an earlier run
    ''' left in the saved settings.
    ''' </summary>
    Friend Shared Sub Preparar()
        Programa.Conectar()
        Dim f As frmMain = Programa.Form
        Programa.Ejecutar(Sub()
                              For Each opcion As ToolStripMenuItem In {f.mnuVerConfigurarER, f.mnuVerEstadoER, f.mnuVerResumenER, f.mnuVerTelemando}
                                  If Not opcion.Checked Then opcion.PerformClick()
                              Next
                          End Sub)
    End Sub

    ''' <summary>The requests with the given start that the stand-in received since a line count.</summary>
    Friend Shared Function Pedidas(ByVal desde As Integer, ByVal inicio As String) As List(Of String)
        Return Dispositivo.LineasDesde(desde).Where(Function(l) l.Contains("<< " & inicio)).Select(Function(l) l.Substring(l.IndexOf("<< ") + 3)).ToList
    End Function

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

        Private ReadOnly escucha As New TcpListener(IPAddress.Loopback, 0)
        Private ReadOnly respuestas As Queue(Of String)
        Public ReadOnly Recibidas As New List(Of String)

        Public Sub New(ByVal ParamArray guion() As String)
            respuestas = New Queue(Of String)(guion)
            escucha.Start()
            Dim hilo As New Thread(AddressOf Atender) With {.IsBackground = True}
            hilo.Start()
            Dim puerto As Integer = CType(escucha.LocalEndpoint, IPEndPoint).Port
            Dim f As frmMain = Programa.Form
            Programa.Ejecutar(Sub()
                                  If PuertoConectado Then Programa.Pulsar(f.btnConectar)
                                  f.rbnConexionTCP.Checked = True
                                  f.cboxListaIPsFavoritas.Text = "127.0.0.1"
                                  f.nudConexionPuerto.Value = puerto
                                  Programa.Pulsar(f.btnConectar)
                              End Sub)
            Assert.True(PuertoConectado)
        End Sub

        Private Sub Atender()
            Try
                Using cliente As TcpClient = escucha.AcceptTcpClient()
                    Dim flujo As NetworkStream = cliente.GetStream
                    Dim lector As New StreamReader(flujo, Text.Encoding.ASCII)
                    Do
                        Dim linea As String = lector.ReadLine()
                        If linea Is Nothing Then Exit Do
                        If linea = "" Then Continue Do
                        SyncLock Recibidas
                            Recibidas.Add(linea)
                        End SyncLock
                        If respuestas.Count > 0 Then
                            Dim bytes() As Byte = Text.Encoding.ASCII.GetBytes(ConChecksum(respuestas.Dequeue()) & vbCrLf)
                            flujo.Write(bytes, 0, bytes.Length)
                        End If
                    Loop
                End Using
            Catch ex As Exception
            End Try
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Programa.Ejecutar(Sub() If PuertoConectado Then Programa.Pulsar(Programa.Form.btnConectar))
            escucha.Stop()
        End Sub
    End Class

    Private Shared Function OpcionesTelemando(ByVal f As frmMain) As RadioButton()
        Return {f.jrbTelemandoReset, f.jrbTelemandoAutodeteccion, f.jrbTelemandoSinNotificacion, f.jrbTelemandoSD1OFF, f.jrbTelemandoSD1ON,
                f.jrbTelemandoSD2OFF, f.jrbTelemandoSD2ON, f.jrbTelemandoSD3OFF, f.jrbTelemandoSD3ON, f.jrbTelemandoDestelladorOFF,
                f.jrbTelemandoDestelladorON, f.jrbTelemandoResetDest, f.jrbTelemandoDestelladorFotocelula}
    End Function

    <Fact>
    Public Sub UnTelemandoDeCadaDispositivoSeConfirmaYLasOpcionesSeDesmarcan()
        Preparar()
        Dim f As frmMain = Programa.Form
        Dim desde As Integer = Dispositivo.Lineas
        Dim textos = Programa.Ejecutar(Sub()
                                           f.chkConexionDirectaTelemando.Checked = False
                                           f.txtTelemandoNombre.Text = "BALIZA1"
                                           f.txtTelemandoNumero.Text = "1"
                                           ' One frame for each group with an option ticked.
                                           f.jrbTelemandoAutodeteccion.Checked = True
                                           f.jrbTelemandoSD1ON.Checked = True
                                           f.jrbTelemandoDestelladorFotocelula.Checked = True
                                           Programa.Pulsar(f.btnTelemandoEnviar_MTU300)
                                           f.jrbTelemandoSD2OFF.Checked = True
                                           f.jrbTelemandoResetDest.Checked = True
                                           Programa.Pulsar(f.btnTelemandoEnviar_MTU300)
                                           ' By cable the name and number are left out.
                                           f.chkConexionDirectaTelemando.Checked = True
                                           f.jrbTelemandoSD3ON.Checked = True
                                           Programa.Pulsar(f.btnTelemandoEnviar_MTU300)
                                           f.chkConexionDirectaTelemando.Checked = False
                                           f.txtTelemandoNombre.Text = ""
                                           f.txtTelemandoNumero.Text = ""
                                       End Sub)
        Assert.Equal(Enumerable.Repeat(mvarCadenasRecursos(1049), 6), textos)
        Assert.Equal({"$MTUPC,05,BALIZA1,1,0,1", "$MTUPC,05,BALIZA1,1,1,1", "$MTUPC,05,BALIZA1,1,4,3",
                      "$MTUPC,05,BALIZA1,1,2,0", "$MTUPC,05,BALIZA1,1,4,2", "$MTUPC,05,,,3,1"}.Select(AddressOf ConChecksum),
                     Pedidas(desde, "$MTUPC,05"))
        Assert.False(Programa.Leer(Function() OpcionesTelemando(f).Any(Function(o) o.Checked)))
    End Sub

    <Fact>
    Public Sub ElTelemandoPideConexionBalizaYOpcionSinEnviarNada()
        Preparar()
        Dim f As frmMain = Programa.Form
        Programa.Ejecutar(Sub() If PuertoConectado Then Programa.Pulsar(f.btnConectar))
        Dim sinPuerto = Programa.Ejecutar(Sub()
                                              f.jrbTelemandoSD1ON.Checked = True
                                              f.txtTelemandoNombre.Text = "BALIZA1"
                                              Programa.Pulsar(f.btnTelemandoEnviar_MTU300)
                                          End Sub)
        Assert.Equal({mvarCadenasRecursos(1003)}, sinPuerto)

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
        Assert.Empty(Pedidas(desde, "$MTUPC"))
    End Sub

    <Fact>
    Public Sub UnTelemandoRechazadoMuestraSuMotivoYCuentaComoSinRespuesta()
        Preparar()
        Dim f As frmMain = Programa.Form
        Dim textos As List(Of String)
        Using equipo As New DispositivoConGuion("$MT300,05,9", "$MT300,05,3")
            textos = Programa.Ejecutar(Sub()
                                           f.txtTelemandoNombre.Text = "BALIZA1"
                                           f.jrbTelemandoDestelladorON.Checked = True
                                           Programa.Pulsar(f.btnTelemandoEnviar_MTU300)
                                           f.jrbTelemandoDestelladorOFF.Checked = True
                                           Programa.Pulsar(f.btnTelemandoEnviar_MTU300)
                                           f.txtTelemandoNombre.Text = ""
                                       End Sub)
            Assert.Equal({ConChecksum("$MTUPC,05,BALIZA1,,4,1"), ConChecksum("$MTUPC,05,BALIZA1,,4,0")}, equipo.Recibidas)
        End Using
        ' 9 is a wrong password, anything else a failed command; the frame then waits in vain.
        Assert.Equal({mvarCadenasRecursos(1050), SinRespuesta(1), mvarCadenasRecursos(1051), SinRespuesta(1)}, textos)
    End Sub

    <Fact>
    Public Sub LasCasillasDeConexionDirectaDesactivanElNombreYElNumero()
        Dim f As frmMain = Programa.Form
        Dim estados = Programa.Leer(Function()
                                        Dim lista As New List(Of Boolean)
                                        f.chkRS232Directo.Checked = True
                                        f.chkMtu300EstadoConexion232.Checked = True
                                        lista.AddRange({f.txtIDBaliza.Enabled, f.txtNumBaliza.Enabled, f.txtEstadoNombre.Enabled, f.txtEstadoNumero.Enabled})
                                        f.chkRS232Directo.Checked = False
                                        f.chkMtu300EstadoConexion232.Checked = False
                                        lista.AddRange({f.txtIDBaliza.Enabled, f.txtNumBaliza.Enabled, f.txtEstadoNombre.Enabled, f.txtEstadoNumero.Enabled})
                                        Return lista
                                    End Function)
        Assert.Equal({False, False, False, False, True, True, True, True}, estados)
    End Sub

End Class
