Imports Transceiver

''' <summary>The rules the MTU300 jobs rest on (Mod_MTU300_Main), grouped.</summary>
Public Class MTU300ReglasTests

    Private Const EstadoResto As String = ",150326,103000,0,4120.2500,N,00210.2500,E,8,1.2,3,0000000000000,1000,12.6,0.35,1.20,0.45,21,12,70"

    <Fact>
    Public Sub VerificarValorAdmiteNumerosPorDebajoDelLimite()
        Dim casos As New Dictionary(Of String, Boolean) From {
            {"255", True}, {"0", True}, {"-5", True}, {" 7 ", True},
            {"256", False}, {"255.6", False}, {"abc", False}, {"", False}, {"1e3", False}}
        For Each caso In casos
            Assert.True(caso.Value = Programa.Leer(Function() VerificarValor(caso.Key, 256)), "VerificarValor(""" & caso.Key & """, 256)")
        Next
    End Sub

    <Fact>
    Public Sub LosAvisosYLasRespuestasDeOtraBalizaSeTratanMientrasSeEspera()
        MTU300Tests.Preparar()
        Dim f As frmMain = Programa.Form
        Dim pedir As Action = Sub()
                                  f.chkEstadoActualizacionAutomatica.Checked = False
                                  f.chkMtu300EstadoConexion232.Checked = False
                                  f.txtEstadoNombre.Text = "BALIZA1"
                                  f.txtEstadoNumero.Text = "1"
                                  Programa.Pulsar(f.btnVerEstadoBaliza_MTU300)
                              End Sub
        Dim textos As New List(Of String)
        Using equipo As New MTU300Tests.DispositivoConGuion(
                "$MT300,06,BALIZA1,1,5,TCP,,4,3",
                "$MT300,06,BALIZA1,1,2,TCP",
                "$MT300,08",
                "$MT300,01,OTRA,2" & EstadoResto,
                "$MT300,01,OTRA,001" & EstadoResto)
            ' A busy notice or a timeout notice shows and asks whether to keep waiting; No stops.
            textos.AddRange(Programa.Ejecutar(pedir, MsgBoxResult.Ok, MsgBoxResult.No))
            textos.AddRange(Programa.Ejecutar(pedir, MsgBoxResult.Ok, MsgBoxResult.No))
            textos.AddRange(Programa.Ejecutar(pedir, MsgBoxResult.Ok, MsgBoxResult.No))
            ' A status of another name and number is not taken; a number with zeros in front is.
            textos.AddRange(Programa.Ejecutar(pedir))
            Assert.Equal("", Programa.Leer(Function() f.txtEstadoResultado.Text))
            textos.AddRange(Programa.Ejecutar(pedir))
            Assert.Equal(mvarCadenasRecursos(1054), Programa.Leer(Function() f.txtEstadoResultado.Text))
            Assert.Equal("001", Programa.Leer(Function() f.txtEstadoNumero.Text))
        End Using
        Assert.Equal({"BALIZA1-1 " & mvarCadenasRecursos(1064) & " ' Destellador ' " & mvarCadenasRecursos(1065) & " ' " & mvarCadenasRecursos(464) & " '",
                      mvarCadenasRecursos(1048),
                      "BALIZA1-1 " & mvarCadenasRecursos(1062) & " TCP", mvarCadenasRecursos(1048),
                      mvarCadenasRecursos(1059), mvarCadenasRecursos(1048),
                      MTU300Tests.SinRespuesta(1)}, textos)

        ' A beacon the coordinator does not know.
        Programa.Conectar()
        textos = Programa.Ejecutar(Sub()
                                       f.txtEstadoNombre.Text = "NADIE"
                                       f.txtEstadoNumero.Text = "99"
                                       Programa.Pulsar(f.btnVerEstadoBaliza_MTU300)
                                   End Sub, MsgBoxResult.Ok, MsgBoxResult.No)
        Assert.Equal({mvarCadenasRecursos(1058), mvarCadenasRecursos(1048)}, textos)
    End Sub

End Class
