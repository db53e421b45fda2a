Imports Transceiver

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class ArranqueTests

    <Fact>
    Public Sub ElProgramaArrancaConSusDocePestanyasYSeCierraLimpio()
        Dim conectado As Boolean = PuertoConectado
        Dim f As frmMain = Programa.Arrancar()
        Dim nombres As String() = CType(f.Invoke(Function() f.TabControlPrincipal.TabPages.Cast(Of TabPage).Select(Function(t) t.Text.Trim).ToArray), String())
        Assert.Equal(12, nombres.Length)
        Assert.Equal("Coordinador", nombres.First)
        Assert.Equal("Estado MMB01", nombres.Last)
        f.Invoke(Sub() f.Close())
        Assert.True(Programa.Hilos(f).Join(30000))
        PuertoConectado = conectado
    End Sub

    <Fact>
    Public Sub AcercaDeMuestraLaVersion()
        Dim textos = Programa.Ejecutar(Sub() Programa.Form.AcercadeToolStripMenuItem.PerformClick())
        Assert.Single(textos)
        Assert.Contains("Versión " & mvarVersion, textos(0))
    End Sub

End Class
