Imports Transceiver

''' <summary>
''' The rules the MMB02 jobs rest on: the visible-parameter pages, the form check before a write
''' or a save, and the parsing of a status reply into "Estado MMB02" and "Resumen MMB02".
''' </summary>
<Collection("Programa")>
Public Class MMB02ReglasTests

    ''' <summary>
    ''' Shorthand for the window shared by every test in the collection.
    ''' </summary>
    Private Shared ReadOnly Property F As frmMain
        Get
            Return Programa.Form
        End Get
    End Property

    ''' <summary>
    ''' Uses MMB02Tests.SeVe, which brings the control's tabs to the front before reading Visible.
    ''' </summary>
    Private Shared Function SeVe(ByVal c As Control) As Boolean
        Return MMB02Tests.SeVe(c)
    End Function

    ''' <summary>A visible-parameter reply for the page: fields 5 to 36 empty but the given (field, value) pairs.</summary>
    Private Shared Function Pagina(ByVal numero As String, ByVal ParamArray campos() As Object) As String
        ' t(36) holds 37 fields. Fields 0 to 4 are fixed to "$MMB02", "82", "MMB1", "2" and the
        ' page, and 5 to 36 start empty. For example, Pagina("0", 7, 191) starts
        ' "$MMB02,82,MMB1,2,0,,,191" and ends with 29 commas.
        Dim t(36) As String
        For i As Integer = 0 To 36
            t(i) = ""
        Next
        t(0) = "$MMB02" : t(1) = "82" : t(2) = "MMB1" : t(3) = "2" : t(4) = numero
        ' campos is read as (field, value) pairs, so it needs an even length; a later pair for the
        ' same field overwrites an earlier one.
        For k As Integer = 0 To campos.Length - 1 Step 2
            t(CInt(campos(k))) = CStr(campos(k + 1))
        Next
        Return String.Join(",", t)
    End Function

    <Fact>
    Public Sub LasPaginasDeParametrosVisiblesMuestranYOcultanCadaGrupoConSuBit()
        ' Every visibility check runs inside one Ejecutar. The texts it returns are checked once
        ' it has finished.
        Dim textos = Programa.Ejecutar(Sub()
                                           ' Page 0, field 7 = 10111111 (positions counted from the left): position 1 is the
                                           ' superframe, position 0 the radio reset.
                                           ProcesarTramaParametrosVisibles_MMB02(Pagina("0", 7, 191))
                                           Assert.False(SeVe(F.nudmmbLongitudSuperframe))
                                           Assert.False(SeVe(F.lblmmbLongitudSuperframe))
                                           Assert.True(SeVe(F.nudmmbResetRadio))
                                           ' An empty field leaves its groups as they are.
                                           ProcesarTramaParametrosVisibles_MMB02(Pagina("0"))
                                           Assert.False(SeVe(F.nudmmbLongitudSuperframe))
                                           ' 255 sets every bit, so the superframe group hidden
                                           ' above shows again.
                                           ProcesarTramaParametrosVisibles_MMB02(Pagina("0", 7, 255))
                                           Assert.True(SeVe(F.nudmmbLongitudSuperframe))
                                           Assert.True(SeVe(F.lblmmbLongitudSuperframe))

                                           ' Page 1, field 9 = 10010111: output 8's time (4), output 9's
                                           ' combo (2) and time (1) hidden; output 8's options (5) shown.
                                           ProcesarTramaParametrosVisibles_MMB02(Pagina("1", 9, 151))
                                           Assert.False(SeVe(F.txtmmbTmpSal8))
                                           Assert.False(SeVe(F.lblmmbTmpSal8))
                                           Assert.False(SeVe(F.lblmmbTmpSal8Seg))
                                           Assert.True(SeVe(F.cmbmmbConfSalida8))
                                           Assert.True(SeVe(F.lblmmbConfSalida8))
                                           Assert.False(SeVe(F.cmbmmbConfSalida9))
                                           Assert.False(SeVe(F.Label365))
                                           Assert.False(SeVe(F.lblmmbTmpSal9))
                                           Assert.False(SeVe(F.lblmmbTmpSal9Seg))
                                           ' A control of output 7 is unaffected by field 9 = 151.
                                           Assert.True(SeVe(F.txtmmbTmpSal7))
                                           ' 255 brings back every group hidden by 151.
                                           ProcesarTramaParametrosVisibles_MMB02(Pagina("1", 9, 255))
                                           Assert.True(SeVe(F.lblmmbTmpSal8))
                                           Assert.True(SeVe(F.Label365))
                                           Assert.True(SeVe(F.txtmmbTmpSal9))

                                           ' A frame cut short keeps what it changed before the missing field.
                                           ProcesarTramaParametrosVisibles_MMB02("$MMB02,82,MMB1,2,0,,,191")
                                           ' The cut frame is Pagina("0", 7, 191) ended right
                                           ' after field 7. Because the superframe was visible
                                           ' just before, seeing it hidden shows that field 7 was
                                           ' applied before the missing fields stopped the parse.
                                           Assert.False(SeVe(F.nudmmbLongitudSuperframe))
                                           ' A page that is not a number changes nothing.
                                           ProcesarTramaParametrosVisibles_MMB02(Pagina("X", 7, 255))
                                           Assert.False(SeVe(F.nudmmbLongitudSuperframe))
                                           ' Leaves page 0 fully shown, since the read test
                                           ' expects every parameter to be visible.
                                           ProcesarTramaParametrosVisibles_MMB02(Pagina("0", 7, 255))
                                       End Sub)
        ' Two texts, both starting "3422 Error: ". This matches the two malformed frames: the one
        ' cut short and the one with page X.
        Assert.Equal(2, textos.Count)
        Assert.All(textos, Sub(t) Assert.StartsWith("3422 Error: ", t))
    End Sub

    <Fact>
    Public Sub ElFormularioPideLosDatosObligatoriosVisiblesYElRetardoMaximo()
        Dim resultado As Boolean
        Programa.Ejecutar(Sub()
                              ' Fills every empty box with "1" so that only the boxes changed
                              ' below can fail the check; the delay uses a decimal comma.
                              MMB02Tests.RellenarVacios()
                              F.txtmmbIDFaro.Text = "MMB1"
                              F.txtmmbRetardoRespuestaRadiomodem.Text = "01,0"
                          End Sub)

        ' All given: it passes, and gives a sign and an AIS input to the combos that have none.
        Dim textos = Programa.Ejecutar(Sub()
                                           ' Both combos are cleared to check that the form check
                                           ' fills them: the sign becomes "+" and the AIS input
                                           ' becomes index 0.
                                           F.cmbmmbSignoAnal2FactorB.SelectedIndex = -1
                                           F.cmbAisMsg8_5.SelectedIndex = -1
                                           resultado = MMB02_ComprobarFormulario()
                                       End Sub)
        Assert.Empty(textos)
        Assert.True(resultado)
        Assert.Equal("+", Programa.Leer(Function() F.cmbmmbSignoAnal2FactorB.SelectedItem))
        Assert.Equal(0, Programa.Leer(Function() F.cmbAisMsg8_5.SelectedIndex))

        ' The beacon's ID has a message of its own; any other box the common one.
        textos = Programa.Ejecutar(Sub()
                                       F.txtmmbIDFaro.Text = ""
                                       resultado = MMB02_ComprobarFormulario()
                                   End Sub)
        ' An empty beacon ID gives message 1046 alone and returns False.
        Assert.Equal({mvarCadenasRecursos(1046)}, textos)
        Assert.False(resultado)
        textos = Programa.Ejecutar(Sub()
                                       F.txtmmbIDFaro.Text = "MMB1"
                                       F.txtmmbAPN1.Text = ""
                                       ' SeVe is called for its side effect of showing the box's
                                       ' tab, so the check can put the focus on the box and
                                       ' Focused can read True.
                                       SeVe(F.txtmmbAPN1)
                                       resultado = MMB02_ComprobarFormulario()
                                   End Sub)
        Assert.Equal({mvarCadenasRecursos(1011)}, textos)
        Assert.False(resultado)
        ' The check puts the focus on the box it rejects.
        Assert.True(Programa.Leer(Function() F.txtmmbAPN1.Focused))

        ' A box hidden by the visible-parameter page is not asked for.
        textos = Programa.Ejecutar(Sub()
                                       ' 251 is 11111011, so only position 5 of field 12 is 0.
                                       ' That hides APN1, so the empty APN1 no longer fails the
                                       ' check. 255 puts it back within the same call.
                                       ProcesarTramaParametrosVisibles_MMB02(Pagina("0", 12, 251))
                                       resultado = MMB02_ComprobarFormulario()
                                       ProcesarTramaParametrosVisibles_MMB02(Pagina("0", 12, 255))
                                   End Sub)
        Assert.Empty(textos)
        Assert.True(resultado)

        ' The repeater delay is at most 25,5.
        textos = Programa.Ejecutar(Sub()
                                       ' APN1 gets a value again so that only the delay can fail.
                                       ' "30,0" is over 25,5 and gives 1047, and the delay is then
                                       ' set back to "01,0".
                                       F.txtmmbAPN1.Text = "1"
                                       F.txtmmbRetardoRespuestaRadiomodem.Text = "30,0"
                                       SeVe(F.txtmmbRetardoRespuestaRadiomodem)
                                       resultado = MMB02_ComprobarFormulario()
                                       F.txtmmbRetardoRespuestaRadiomodem.Text = "01,0"
                                   End Sub)
        Assert.Equal({mvarCadenasRecursos(1047)}, textos)
        Assert.False(resultado)
    End Sub

    <Fact>
    Public Sub UnEstadoMMB02SeDescomponeEnLaPestanyaDeEstadoYEnSuFilaDelResumen()
        ' 29 alarm flags: the first and last are 1 and the 27 between are 0. Alarm k lands in grid
        ' cell 7 + k, so alarm 1 is cell 8 and alarm 29 is cell 36.
        Dim alarmas As String = "1" & New String("0"c, 27) & "1"
        ' States: position 4 is the power output, position 10 is shown the other way round.
        Dim estados As String = "00001000001"
        ' Date 010224 and time 123045 become "01-02-24  12:30:45" on the tab and "01/02/24 -
        ' 12:30:45" in the grid. 4023.4500,N becomes "40º 23.4500 N" and 00342.1000,W becomes
        ' "003º 42.1000 W". 15 is the distance, and the temperature field 140 shows as " - 12 ºC".
        Dim trama As String = "$MMB02,01,PRUEBA,9,010224,123045,1,4023.4500,N,00342.1000,W,5,2.0,15," & alarmas & "," & estados &
                              ",11.9,1.00,2.00,3.00,4.00,5.00,6.00,0.50,0.30,0.20,3.40,140,7"
        Dim textos = Programa.Ejecutar(Sub()
                                           MMB02_ProcesarEstadoBaliza(trama)
                                           RellenarGrid_MMBEstadoBaliza(trama)
                                       End Sub)
        Assert.Empty(textos)
        Programa.Ejecutar(Sub()
                              Assert.Equal("01-02-24  12:30:45", F.txtMMBEstadoFecha.Text)
                              ' Assert.Same compares object identity, so the box must hold the
                              ' very Image of the palette box.
                              Assert.Same(F.picDesactivado.Image, F.pboxmmbEstadoComunicaciones.Image)
                              Assert.Equal("40º 23.4500 N", F.txtMMBEstadoLatitud.Text)
                              Assert.Equal("003º 42.1000 W", F.txtMMBEstadoLongitud.Text)
                              Assert.Equal("15 m.", F.txtMMBEstadoDistancia.Text)
                              Assert.Same(F.pboxIconoRojo.Image, F.picMMBAlarma1.Image)
                              ' An alarm at 0 is green on the tab but grey in the grid (cell 9).
                              Assert.Same(F.pboxIconoVerde.Image, F.picMMBAlarma2.Image)
                              Assert.Same(F.pboxIconoRojo.Image, F.picMMBAlarma29.Image)
                              Assert.Same(F.pboxIconoAmarillo.Image, F.picMMBEstado5.Image)
                              ' Position 10 is 1 and shows grey because it is the reversed flag;
                              ' position 5 is 0 and is grey too.
                              Assert.Same(F.pboxIconoGris.Image, F.picMMBEstado6.Image)
                              Assert.Same(F.pboxIconoGris.Image, F.picMMBEstado11.Image)
                              Assert.Equal(" - 12 ºC", F.txtMMBEstadoTemp.Text)

                              ' The summary row is found by network number 9 from the frame, and
                              ' Single also proves that the number has exactly one row.
                              Dim fila As DataGridViewRow = F.dgvMMBEstado.Rows.Cast(Of DataGridViewRow).Single(Function(r) CStr(r.Cells("colNum").Value) = "9")
                              Assert.Equal("PRUEBA", fila.Cells("colNombre").Value)
                              Assert.Equal("01/02/24 - 12:30:45", fila.Cells(2).Value)
                              Assert.Equal(mvarCadenasRecursos(624), fila.Cells(3).Value)
                              Assert.Equal("40º23.4500N - 003º42.1000W", fila.Cells(4).Value)
                              Assert.Equal("15", fila.Cells(7).Value)
                              Assert.Same(F.pboxIconoRojo.Image, fila.Cells(8).Value)
                              Assert.Same(F.pboxIconoGris.Image, fila.Cells(9).Value)
                              Assert.Same(F.pboxIconoRojo.Image, fila.Cells(36).Value)
                              ' S5 (position 5) is column 41, the power output (position 4) column 46.
                              Assert.Same(F.pboxIconoGris.Image, fila.Cells(41).Value)
                              Assert.Same(F.pboxIconoAmarillo.Image, fila.Cells(46).Value)
                              Assert.Same(F.pboxIconoGris.Image, fila.Cells(47).Value)
                              Assert.Equal("11.9 V", fila.Cells(48).Value)
                              Assert.Equal("1.00", fila.Cells(49).Value)
                              Assert.Equal("0.50", fila.Cells(55).Value)
                              Assert.Equal("0.30 A", fila.Cells(56).Value)
                              Assert.Equal("3.40 A/h", fila.Cells(58).Value)
                              ' Cells 48 to 60 carry the measures; the values in cells 49 and 55
                              ' have no unit added.
                              Assert.Equal(" - 12 ºC", fila.Cells(59).Value)
                              Assert.Equal("7 RPM", fila.Cells(60).Value)
                          End Sub)

        ' A new report of the same beacon rewrites its row; a report cut short shows its error.
        textos = Programa.Ejecutar(Sub()
                                       ' Same beacon number 9: the existing row is rewritten, so
                                       ' the temperature 20 shows as "20 ºC", and Single shows
                                       ' that no second row was added.
                                       RellenarGrid_MMBEstadoBaliza(trama.Replace(",140,7", ",20,7"))
                                       Assert.Equal("20 ºC", F.dgvMMBEstado.Rows.Cast(Of DataGridViewRow).Single(Function(r) CStr(r.Cells("colNum").Value) = "9").Cells(59).Value)
                                       ' A report cut off after the date: the grid call gives 2402
                                       ' and the tab call gives 4064, in that order.
                                       RellenarGrid_MMBEstadoBaliza("$MMB02,01,PRUEBA,9,010224")
                                       MMB02_ProcesarEstadoBaliza("$MMB02,01,PRUEBA,9,010224")
                                   End Sub)
        Assert.Equal(2, textos.Count)
        Assert.StartsWith("2402 Error: ", textos(0))
        Assert.StartsWith("4064 Error: ", textos(1))

        Programa.Ejecutar(Sub()
                              ' ToList copies the matching rows first, because rows cannot be
                              ' removed from the collection while it is being enumerated.
                              For Each fila As DataGridViewRow In F.dgvMMBEstado.Rows.Cast(Of DataGridViewRow).Where(Function(r) CStr(r.Cells("colNum").Value) = "9").ToList
                                  F.dgvMMBEstado.Rows.Remove(fila)
                              Next
                              ' Removing both the row and the registry item leaves the shared
                              ' window as the other tests expect it. The item text is the name,
                              ' two spaces, a dash, two spaces and the number.
                              F.cmbMMBEstadoRegistroBalizas.Items.Remove("PRUEBA  -  9")
                          End Sub)
    End Sub

End Class
