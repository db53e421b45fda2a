Imports Transceiver

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' With the assembly attribute above, tests are not run in parallel, so the tests sharing the
''' program's form and globals run one after another.
''' </summary>
<Collection("Programa")>
Public Class ArranqueTests

    <Fact>
    Public Sub ElProgramaArrancaConSusDocePestanyasYSeCierraLimpio()
        Dim f As frmMain = Programa.Arrancar()
        ' The tab texts are read through Invoke on the form's own thread; Trim drops padding
        ' spaces around the names.
        Dim nombres As String() = CType(f.Invoke(Function() f.TabControlPrincipal.TabPages.Cast(Of TabPage).Select(Function(t) t.Text.Trim).ToArray), String())
        Assert.Equal(12, nombres.Length)
        Assert.Equal("Coordinador", nombres.First)
        Assert.Equal("Estado MMB01", nombres.Last)

        ' Connected when closed: closing disconnects.
        Dim escucha As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        escucha.Start()
        ' Port 0 lets the system pick a free port, read back from LocalEndpoint.
        Dim puerto As Integer = CType(escucha.LocalEndpoint, Net.IPEndPoint).Port
        Programa.EjecutarEn(f, Sub()
                                   ' The connection state is one global of the program, which the shared instance may have set.
                                   PuertoConectado = False
                                   f.cboxListaIPsFavoritas.Text = "127.0.0.1"
                                   f.nudConexionPuerto.Value = puerto
                                   Programa.Pulsar(f.btnConectar)
                               End Sub)
        Dim aceptar = escucha.AcceptTcpClientAsync()
        Assert.True(aceptar.Wait(10000))
        Dim cliente As Net.Sockets.TcpClient = aceptar.Result
        cliente.ReceiveTimeout = 10000
        Assert.True(Programa.Cerrar(f))
        ' Read returning 0 means the program closed its end of the socket when the form closed;
        ' the 10-second ReceiveTimeout makes a connection still open fail instead of waiting for
        ' ever.
        Assert.Equal(0, cliente.GetStream.Read(New Byte(9) {}, 0, 10))
        escucha.Stop()
    End Sub

    <Fact>
    Public Sub AcercaDeMuestraLaVersion()
        Dim textos = Programa.Ejecutar(Sub() Programa.Form.AcercadeToolStripMenuItem.PerformClick())
        Assert.Single(textos)
        Assert.Contains("Versión " & mvarVersion, textos(0))
    End Sub

End Class
