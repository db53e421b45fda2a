Imports Transceiver

''' <summary>The rules the MTU300 jobs rest on (Mod_MTU300_Main), grouped.</summary>
<Collection("Programa")>
Public Class MTU300ReglasTests
    Implements IDisposable

    ''' <summary>After each test the program is left idle (see MTU300Tests.Dispose).</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        MTU300Tests.Reposar()
    End Sub

    ''' <summary>
    ''' Status fields that follow the name and number in a status reply; the script below prefixes
    ''' it with "OTRA,2" and "OTRA,001", so only the number differs between those two replies.
    ''' </summary>
    Private Const EstadoResto As String = ",150326,103000,0,4120.2500,N,00210.2500,E,8,1.2,3,0000000000000,1000,12.6,0.35,1.20,0.45,21,12,70"

    <Fact>
    Public Sub VerificarValorAdmiteNumerosPorDebajoDelLimite()
        ' With a limit of 256 the upper bound is exclusive: "255" passes and "256" fails. Zero,
        ' negatives and surrounding spaces are accepted, while decimals, letters, empty text and
        ' exponent notation are rejected.
        Dim casos As New Dictionary(Of String, Boolean) From {
            {"255", True}, {"0", True}, {"-5", True}, {" 7 ", True},
            {"256", False}, {"255.6", False}, {"abc", False}, {"", False}, {"1e3", False}}
        For Each caso In casos
            ' The message carries the key, so a failing case names its input.
            Assert.True(caso.Value = Programa.Leer(Function() VerificarValor(caso.Key, 256)), "VerificarValor(""" & caso.Key & """, 256)")
        Next
    End Sub

    <Fact>
    Public Sub LosAvisosYLasRespuestasDeOtraBalizaSeTratanMientrasSeEspera()
        MTU300Tests.Preparar()
        Dim f As frmMain = Programa.Form
        ' Every request resets the name and number before pressing the button, because an accepted
        ' reply rewrites the number box.
        Dim pedir As Action = Sub()
                                  f.chkEstadoActualizacionAutomatica.Checked = False
                                  f.chkMtu300EstadoConexion232.Checked = False
                                  f.txtEstadoNombre.Text = "BALIZA1"
                                  f.txtEstadoNumero.Text = "1"
                                  Programa.Pulsar(f.btnVerEstadoBaliza_MTU300)
                              End Sub
        Dim textos As New List(Of String)
        ' Each request takes the next scripted reply, in the order listed here.
        Using equipo As New MTU300Tests.DispositivoConGuion(
                "$MT300,06,BALIZA1,1,5,TCP,,4,3",
                "$MT300,06,BALIZA1,1,2,TCP",
                "$MT300,08",
                "$MT300,01,OTRA,2" & EstadoResto,
                "$MT300,01,OTRA,001" & EstadoResto)
            ' A busy notice or a timeout notice shows and asks whether to keep waiting; No stops.
            textos.AddRange(Programa.Ejecutar(pedir, MsgBoxResult.Ok, MsgBoxResult.No))
            ' The "2,TCP" reply is a busy notice; Ok closes the notice and No answers the
            ' keep-waiting question.
            textos.AddRange(Programa.Ejecutar(pedir, MsgBoxResult.Ok, MsgBoxResult.No))
            ' The bare "$MT300,08" reply gives the timeout notice, then the same question.
            textos.AddRange(Programa.Ejecutar(pedir, MsgBoxResult.Ok, MsgBoxResult.No))
            ' A status of another name and number is not taken; a number with zeros in front is.
            textos.AddRange(Programa.Ejecutar(pedir))
            ' The status from number 2 is dropped without any dialog, so the result box stays
            ' empty.
            Assert.Equal("", Programa.Leer(Function() f.txtEstadoResultado.Text))
            textos.AddRange(Programa.Ejecutar(pedir))
            ' "001" matches the requested 1 and is taken even under the name OTRA, filling the
            ' result with text 1054.
            Assert.Equal(mvarCadenasRecursos(1054), Programa.Leer(Function() f.txtEstadoResultado.Text))
            ' The reply's own number text replaces the typed "1".
            Assert.Equal("001", Programa.Leer(Function() f.txtEstadoNumero.Text))
            ' A busy notice that came while no job was waiting does not stop the next one, which
            ' here gets no reply.
            Assert.Equal({MTU300Tests.SinRespuesta(1)}, Programa.Ejecutar(Sub()
                                                                               ' The notice is fed straight into the input parser
                                                                               ' while nothing is waiting. The script is exhausted
                                                                               ' by now, so the request that follows gets no reply
                                                                               ' and only the no-reply text is recorded.
                                                                               f.AnalizarDatosDeEntradaCOMoTCP(MTU300Tests.ConChecksum("$MT300,06,BALIZA1,1,2,TCP") & vbCr)
                                                                               pedir()
                                                                           End Sub, MsgBoxResult.Ok, MsgBoxResult.No))
        End Using
        ' One notice text is followed by 1048 for each of the three No answers. The two status
        ' requests add nothing.
        Assert.Equal({"BALIZA1-1 " & mvarCadenasRecursos(1064) & " ' Destellador ' " & mvarCadenasRecursos(1065) & " ' " & mvarCadenasRecursos(464) & " '",
                      mvarCadenasRecursos(1048),
                      "BALIZA1-1 " & mvarCadenasRecursos(1062) & " TCP", mvarCadenasRecursos(1048),
                      mvarCadenasRecursos(1059), mvarCadenasRecursos(1048),
                      MTU300Tests.SinRespuesta(1)}, textos)

        ' A beacon the coordinator does not know.
        Programa.Conectar()
        ' With the scripted device gone, an unknown name and number give text 1058, and No then
        ' ends the wait.
        textos = Programa.Ejecutar(Sub()
                                       f.txtEstadoNombre.Text = "NADIE"
                                       f.txtEstadoNumero.Text = "99"
                                       Programa.Pulsar(f.btnVerEstadoBaliza_MTU300)
                                   End Sub, MsgBoxResult.Ok, MsgBoxResult.No)
        Assert.Equal({mvarCadenasRecursos(1058), mvarCadenasRecursos(1048)}, textos)
    End Sub

    <Fact>
    Public Sub LaComprobacionDelFormularioSeParaEnElPrimerCampoVisibleMalo()
        MTU300Tests.Preparar()
        Dim f As frmMain = Programa.Form
        ' An empty list means the read showed no messages, so the form starts from valid values.
        Assert.Empty(MTU300Tests.LeerBALIZA1())
        Dim resultados As New List(Of String)
        ' Changes one box, runs the check, and records the result and whether focus moved to that
        ' box. It then restores the text, so each call tests a single bad field.
        Dim comprobar As Action(Of TextBox, String) = Sub(caja, valor)
                                                          Dim antes As String = caja.Text
                                                          caja.Text = valor
                                                          resultados.Add(caja.Name & "=" & valor & ":" & ComprobarFormularioMTU300() & If(f.ActiveControl Is caja, " foco", ""))
                                                          caja.Text = antes
                                                      End Sub
        Dim textos = Programa.Ejecutar(Sub()
                                           ' Selecting the tab makes its fields report Visible,
                                           ' and the check only looks at visible fields.
                                           f.TabControlPrincipal.SelectedTab = f.tabER
                                           resultados.Add("leido:" & ComprobarFormularioMTU300())
                                           ' Each field is tried just inside and just past its
                                           ' limit: 999 and 1000, 14 and 15 letters, 9.9 and 10,
                                           ' 20.0 and 20.1.
                                           comprobar(f.txtNumBaliza, "999")
                                           comprobar(f.txtNumBaliza, "1000")
                                           comprobar(f.txtIDBaliza, "ABCDEFGHIJKLMN")
                                           comprobar(f.txtIDBaliza, "ABCDEFGHIJKLMNO")
                                           comprobar(f.txtMinimaCalidadGPS, "9.9")
                                           comprobar(f.txtMinimaCalidadGPS, "10")
                                           comprobar(f.txtRPM, "20.0")
                                           comprobar(f.txtRPM, "20.1")
                                           comprobar(f.txtPorcentajeRadioModenActivoDesincr, "100")
                                           ' A hidden field is not checked; the first visible wrong one stops the check.
                                           f.txtIDred.Visible = False
                                           ' This bad field is visible and comes after the hidden
                                           ' one, so it fails the check and takes the focus.
                                           f.txtMinutMaxSinNot.Text = "x"
                                           comprobar(f.txtIDred, "x")
                                           f.txtIDred.Visible = True
                                           ' Restores a valid value so the form is left as it was
                                           ' read.
                                           f.txtMinutMaxSinNot.Text = "60"
                                       End Sub)
        Assert.Equal({"leido:True", "txtNumBaliza=999:True", "txtNumBaliza=1000:False foco",
                      "txtIDBaliza=ABCDEFGHIJKLMN:True", "txtIDBaliza=ABCDEFGHIJKLMNO:False foco",
                      "txtMinimaCalidadGPS=9.9:True", "txtMinimaCalidadGPS=10:False foco",
                      "txtRPM=20.0:True", "txtRPM=20.1:False foco", "txtPorcentajeRadioModenActivoDesincr=100:True",
                      "txtIDred=x:False"}, resultados)
        ' Each failure shows text 1014, and some append the limit. The 15-letter name and the last
        ' failure add nothing, giving five texts for five failures.
        Dim m As String = mvarCadenasRecursos(1014)
        Assert.Equal({m & " (999)", m, m & " (10)", m & " (20.0).", m}, textos)
        Assert.Equal("txtMinutMaxSinNot", Programa.Leer(Function() f.ActiveControl.Name))
    End Sub

    <Fact>
    Public Sub LaLecturaDecodificaDosBytesDecimalesTextosYBitsYSaltaUnBloqueDeOtraLongitud()
        MTU300Tests.Preparar()
        Dim f As frmMain = Programa.Form
        ' Gives n comma-separated zeros, for example ceros(3) = "0,0,0".
        Dim ceros As Func(Of Integer, String) = Function(n) String.Join(",", Enumerable.Repeat("0", n))
        ' Flags: address 0 (byte 0, bit 0) and address 42 (byte 5, bit 2) not present.
        Dim flags As New List(Of String)(Enumerable.Repeat("255", 32))
        ' 255 - 1 = 254 clears bit 0, and 255 - 4 = 251 clears bit 2 of byte 5.
        flags(0) = "254"
        flags(5) = "251"
        ' 0-5: network 7, 0, 0, minutes 3*256+232, superframe 10; 6-20: "ABC" and 11 empty slots;
        ' 21-22: number 7; 23-24: 4*256+126 = 1150 -> 11.50; 25-34: zeros.
        Dim bloque0 As String = "7,0,0,3,232,10,3,65,66,67,,,,,,,,,,,,0,7,4,126," & ceros(10)
        ' 35: GPS on; 36-41 zeros; 42: 125 -> 12.5; 43: 0101 -> inputs 1 and 3 closed; 44-49 zeros;
        ' 50: sign "-"; 51-74 zeros.
        Dim bloque35 As String = "1," & ceros(6) & ",125,5," & ceros(6) & ",1," & ceros(24)
        ' Block 35 holds 1 + 6 + 1 + 1 + 6 + 1 + 24 = 40 values, matching its declared length 40.
        Dim textos As List(Of String)
        ' The flags come first, then the blocks at 0 (35), 35 (40), 75 (37) and 249 (7). The block
        ' at 75 is skipped, so the password box stays empty.
        Using equipo As New MTU300Tests.DispositivoConGuion(
                "$MT300,82,BALIZA1,1,0," & String.Join(",", flags),
                "$MT300,02,BALIZA1,1,0,35," & bloque0,
                "$MT300,02,BALIZA1,1,35,40," & bloque35,
                "$MT300,02,BALIZA1,1,75,37,3,65,66,67," & ceros(33),
                "$MT300,02,BALIZA1,1,249,7,3,2,45,1,2,6,24")
            ' Runs the whole read against the script; no dialog is answered.
            textos = MTU300Tests.LeerBALIZA1()
        End Using
        ' Skipping the odd-length block shows no message.
        Assert.Empty(textos)
        ' Minutes are 3*256+232 = 1000 and the battery value is 4*256+126 = 1150, shown as 11.50.
        ' The bits 0101 leave inputs 2 and 4 open. The serial number is 1*256+2 = 258.
        Assert.Equal({"7", "1000", "10", "ABC", "7", "11.50", "True", "12.5", "False", "True", "False", "True", "-", "", "MTU300-MF12", "258", " 6 -  24"},
                     Programa.Leer(Function() {f.txtIDred.Text, f.txtMinutMaxSinNot.Text, f.txtLongSuperframe.Text, f.txtIDBaliza.Text,
                                               f.txtNumBaliza.Text, f.txtTensionBateriaBaja.Text, CStr(f.chkModGPS.Checked), f.txtRPM.Text,
                                               CStr(f.rbAbierto1.Checked), CStr(f.rbAbierto2.Checked), CStr(f.rbAbierto3.Checked), CStr(f.rbAbierto4.Checked),
                                               CStr(f.cboxSignoDesvio.SelectedItem), f.txtPasswordMTU200.Text,
                                               f.txtTipoDispositivo.Text, f.txtInfoNumSerie.Text, f.txtInfoFechaFabricacion.Text}))
        ' The fields for addresses 0 and 42, whose flag bits were cleared, are hidden, and the
        ' others stay shown.
        Assert.Equal({False, False, True, True},
                     Programa.Leer(Function() {MMB02Tests.SeVe(f.txtIDred), MMB02Tests.SeVe(f.txtRPM), MMB02Tests.SeVe(f.txtUltimaIDL), MMB02Tests.SeVe(f.txtMinSatelites)}))
    End Sub

End Class
