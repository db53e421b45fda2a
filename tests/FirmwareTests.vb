Imports System.IO
Imports Transceiver

''' <summary>Tab "Fabricante": open a .mot file, transmit its data to the beacon and program it.</summary>
<Collection("Programa")>
Public Class FirmwareTests

    Private Const GrabadoOK As String = "Cambio a modo autoprogramación (Actualización firmware): OK (0)"
    Private Const ErrorDeChecksum As String = "Respuesta modo autoprogramación: Error de checksum(1)" & vbCrLf & "Reintentando..."

    Private Shared Function ConChecksum(ByVal trama As String) As String
        Return trama & CheckSum(trama)
    End Function

    ''' <summary>Writes a .mot file with these lines in a temp folder and returns its path.</summary>
    Private Shared Function FicheroMot(ByVal nombre As String, ByVal ParamArray lineas() As String) As String
        Dim carpeta As String = Path.Combine(Path.GetTempPath(), "Transceiver.FirmwareTests")
        Directory.CreateDirectory(carpeta)
        Dim ruta As String = Path.Combine(carpeta, nombre & ".mot")
        File.WriteAllLines(ruta, lineas)
        Return ruta
    End Function

    ''' <summary>Frames the stand-in received while the action ran.</summary>
    Private Shared Function Recibidas(ByVal accion As Action) As List(Of String)
        Dim desde As Integer = Dispositivo.Lineas
        accion()
        Return Dispositivo.LineasDesde(desde).Where(Function(l) l.Contains(" << ")).Select(Function(l) l.Substring(l.IndexOf(" << ") + 4)).ToList
    End Function

    ''' <summary>
    ''' Connects anew: the stand-in starts a new firmware upload on each connection (the beacon
    ''' writes of other tests are 03 frames too).
    ''' </summary>
    Private Shared Sub ConexionNueva()
        Programa.Ejecutar(Sub() If PuertoConectado Then Programa.Pulsar(Programa.Form.btnConectar))
        Programa.Conectar()
    End Sub

    ''' <summary>Picks the file with "Abrir", gives the beacon's name and number and presses "Transmitir".</summary>
    Private Shared Function Transmitir(ByVal ruta As String) As List(Of String)
        Dim f As frmMain = Programa.Form
        Programa.Ejecutar(Sub() Programa.Pulsar(f.btnAbrirFileFirmware), ruta)
        Assert.Equal(ruta, Programa.Leer(Function() f.txtRutaFicheroFirmware.Text))
        Return Programa.Ejecutar(Sub()
                                     f.txtNombreFirmware.Text = "BALIZA1"
                                     f.txtNumeroFirmware.Text = "1"
                                     Programa.Pulsar(f.btnTransmitirFirmware)
                                 End Sub)
    End Function

    ''' <summary>Presses "Grabar" as many times as asked.</summary>
    Private Shared Function Grabar(Optional ByVal veces As Integer = 1) As List(Of String)
        Dim f As frmMain = Programa.Form
        Return Programa.Ejecutar(Sub()
                                     For i As Integer = 1 To veces
                                         Programa.Pulsar(f.btnGrabarFirmware)
                                     Next
                                 End Sub)
    End Function

    ''' <summary>The window is usable again: progress panel hidden, every tab enabled.</summary>
    Private Shared Function VentanaUsable() As Boolean
        Dim f As frmMain = Programa.Form
        Return Programa.Leer(Function() Not f.pnlBarraProgreso.Visible AndAlso f.TabControlPrincipal.TabPages.Cast(Of TabPage).All(Function(p) p.Enabled))
    End Function

    ''' <summary>
    ''' Transmits the file and programs it on a new connection: the stand-in must receive these 03
    ''' frames, then this 81 frame, and the program must show the success message and be usable
    ''' again (panel hidden, tabs enabled): "Grabar" is pressed right after "Transmitir".
    ''' </summary>
    Private Shared Sub TransmitirYGrabar(ByVal ruta As String, ByVal tramas As String(), ByVal trama81 As String)
        ConexionNueva()
        Dim textos As List(Of String) = Nothing
        Dim enviadas = Recibidas(Sub() textos = Transmitir(ruta))
        Assert.Empty(textos)
        Assert.Equal(tramas.Select(AddressOf ConChecksum), enviadas)
        enviadas = Recibidas(Sub() textos = Grabar())
        Assert.Equal({ConChecksum(trama81)}, enviadas)
        Assert.Equal({GrabadoOK}, textos)
        Assert.True(VentanaUsable())
    End Sub

    <Fact>
    Public Sub UnFicheroMotSeTransmiteYSeGrabaEnLaBaliza()
        ' S1, S2 y S3: una trama por línea, a la dirección del equipo (0x400 + dirección - 0xF0000);
        ' S0 y S9 no se envían. La suma de los datos es 826 = 3 * 256 + 58.
        TransmitirYGrabar(FicheroMot("corto", "S00600004844521B", "S107040001020304EA", "S2080F0000111213149E", "S309000F0100A0B1C2D300", "S9030000FC"),
                          {"$MTUPC,03,BALIZA1,1,-980992,4,1,2,3,4", "$MTUPC,03,BALIZA1,1,1024,4,17,18,19,20", "$MTUPC,03,BALIZA1,1,1280,4,160,177,194,211"},
                          "$MTUPC,81,BALIZA1,1,3,58")
    End Sub

    <Fact>
    Public Sub UnaLineaDeMasDe48BytesSeEnviaEnTramasDe48SeguidasYSeGraba()
        ' 50 bytes (1 a 50) en F0200: 48 en 1536 y los 2 que quedan en 1584. Suma 1275 = 4 * 256 + 251.
        TransmitirYGrabar(FicheroMot("largo", "S2360F02000102030405060708090A0B0C0D0E0F101112131415161718191A1B1C1D1E1F202122232425262728292A2B2C2D2E2F303132BD"),
                          {"$MTUPC,03,BALIZA1,1,1536,48," & String.Join(",", Enumerable.Range(1, 48)), "$MTUPC,03,BALIZA1,1,1584,2,49,50"},
                          "$MTUPC,81,BALIZA1,1,4,251")
    End Sub

    <Fact>
    Public Sub UnChecksumErroneoDeLaBalizaSeAvisaUnaVezHastaAgotarLaEspera()
        ConexionNueva()
        Transmitir(FicheroMot("una_linea", "S2080F0000111213149E"))
        Dim textos As List(Of String) = Nothing
        ' Grabar otra vez: la baliza ya no guarda los datos y contesta 1.
        Dim enviadas = Recibidas(Sub() textos = Grabar(2))
        Assert.Equal({ConChecksum("$MTUPC,81,BALIZA1,1,0,74"), ConChecksum("$MTUPC,81,BALIZA1,1,0,74")}, enviadas)
        Assert.Equal({GrabadoOK, ErrorDeChecksum,
                      mvarCadenasRecursos(1034) & vbCrLf & mvarCadenasRecursos(1035) & " 1" & vbCrLf & mvarCadenasRecursos(1036)}, textos)
    End Sub

    <Fact>
    Public Sub UnaTransmisionCanceladaNoEnviaLasTramasQueQuedan()
        ConexionNueva()
        Dim ruta As String = FicheroMot("cancelado", "S107040001020304EA", "S2080F0000111213149E", "S309000F0100A0B1C2D300")
        Dim enviadas As List(Of String) = Nothing
        Programa.AbortarAlVer("\1", Sub() enviadas = Recibidas(Sub() Transmitir(ruta)))
        Assert.InRange(enviadas.Count, 1, 2)
        Assert.DoesNotContain(ConChecksum("$MTUPC,03,BALIZA1,1,1280,4,160,177,194,211"), enviadas)
        Assert.True(VentanaUsable())
    End Sub

    <Fact>
    Public Sub UnFicheroConUnaLineaErroneaSeRechazaSinEnviarNada()
        Programa.Conectar()
        Dim malChecksum As String = "S2080F0000111213149F"
        Dim malaLongitud As String = "S2090F0000111213149D"
        For Each caso In {New With {.Nombre = "malChecksum", .Linea = malChecksum, .Texto = "Error de checksum en la línea:" & vbCrLf & malChecksum},
                          New With {.Nombre = "malaLongitud", .Linea = malaLongitud, .Texto = "Error en la longitud real y la de la línea:" & vbCrLf & malaLongitud}}
            Dim textos As List(Of String) = Nothing
            Dim ruta As String = FicheroMot(caso.Nombre, "S00600004844521B", caso.Linea, "S309000F0100A0B1C2D300")
            Dim enviadas = Recibidas(Sub() textos = Transmitir(ruta))
            Assert.Empty(enviadas)
            Assert.Equal({caso.Texto}, textos)
        Next
    End Sub

End Class
