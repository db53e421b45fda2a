Imports System.IO
Imports Transceiver

''' <summary>Start-up: language, general view, View menu and favourite addresses kept across a restart.</summary>
<Collection("Programa")>
Public Class InicioTests

    ''' <summary>
    ''' Reads the tab names through the form's own Invoke rather than through Programa, so it also
    ''' works on a second window started with Programa.Arrancar. The names come in display order,
    ''' which the check on the first tab relies on.
    ''' </summary>
    Private Shared Function Pestanyas(ByVal f As frmMain) As String()
        Return CType(f.Invoke(Function() f.TabControlPrincipal.TabPages.Cast(Of TabPage).Select(Function(t) t.Name).ToArray), String())
    End Function

    <Fact>
    Public Sub LasListasEstanEnEspanyolYLaVistaGeneralCambiaLasPestanyas()
        Dim f As frmMain = Programa.Form
        ' The items are compared in order: index 0 is "Configuración general", 1 is "UHF" and 2 is
        ' "AIS", which are the indexes chosen below.
        Assert.Equal({"Configuración general", "UHF", "AIS"}, Programa.Leer(Function() f.cmbVistaGeneral.Items.Cast(Of String).ToArray))
        Assert.Equal("Canal A", Programa.Leer(Function() CStr(f.cmbmtu400CanalEnvioMensaje6.Items(0))))

        Programa.Ejecutar(Sub() f.cmbVistaGeneral.SelectedIndex = 2)
        Dim ais = Pestanyas(f)
        Assert.Contains("tabMTU400", ais)
        Assert.DoesNotContain("tabCoordinador", ais)
        Assert.DoesNotContain("tabER", ais)

        Programa.Ejecutar(Sub() f.cmbVistaGeneral.SelectedIndex = 1)
        Dim uhf = Pestanyas(f)
        Assert.Contains("tabER", uhf)
        Assert.DoesNotContain("tabMTU400", uhf)

        ' Going back to index 0 brings back all 12 tabs with tabCoordinador first, and leaves the
        ' shared window in its full view for the other tests.
        Programa.Ejecutar(Sub() f.cmbVistaGeneral.SelectedIndex = 0)
        Assert.Equal(12, Pestanyas(f).Length)
        Assert.Equal("tabCoordinador", Pestanyas(f)(0))
    End Sub

    <Fact>
    Public Sub ElMenuIdiomasOfreceCadaFicheroYCargaElElegido()
        Dim carpeta As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "lang")
        Dim prueba As String = Path.Combine(carpeta, "Prueba.lng")
        ' Prueba.lng is Español.lng with only the text of id 808 changed, written with a UTF-8
        ' byte order mark. It is written before Arrancar, and the new window's menu lists it.
        File.WriteAllText(prueba, File.ReadAllText(Path.Combine(carpeta, "Español.lng")).Replace("808" & vbTab & "Configuración general", "808" & vbTab & "Vista completa"), New Text.UTF8Encoding(True))
        Dim f As frmMain = Programa.Arrancar()
        Try
            Dim items = CType(f.Invoke(Function() f.mnuIdiomas.DropDownItems.Cast(Of ToolStripMenuItem).ToArray), ToolStripMenuItem())
            Assert.Equal({"Español", "Prueba"}, items.Select(Function(i) i.Text).OrderBy(Function(t) t).ToArray)
            ' This list is not sorted, so it follows menu order: Español comes first and is the
            ' one ticked at start.
            Assert.Equal({True, False}, items.Select(Function(i) i.Checked).ToArray)

            Programa.EjecutarEn(f, Sub() items.Single(Function(i) i.Text = "Prueba").PerformClick())
            ' Only id 808 differs between the files, so item 0 reading "Vista completa" shows that
            ' the click reloaded the strings from Prueba.lng.
            Assert.Equal("Vista completa", CStr(f.Invoke(Function() f.cmbVistaGeneral.Items(0))))
            Assert.Equal({"Prueba"}, items.Where(Function(i) i.Checked).Select(Function(i) i.Text).ToArray)

            ' Switching back to Español restores the strings that the shared window and the other
            ' tests read.
            Programa.EjecutarEn(f, Sub() items.Single(Function(i) i.Text = "Español").PerformClick())
            Assert.Equal("Configuración general", CStr(f.Invoke(Function() f.cmbVistaGeneral.Items(0))))
        Finally
            ' Runs even when an assert fails, so the extra window is closed and Prueba.lng does
            ' not stay in the lang folder for the next start.
            Programa.Cerrar(f)
            File.Delete(prueba)
        End Try
    End Sub

    <Fact>
    Public Sub ElMenuVerYLasIPsFavoritasSeConservanAlReiniciar()
        Dim f As frmMain = Programa.Form
        ' Reload rereads the stored settings, so the asserts below see what was saved and not only
        ' what the running window holds.
        Dim ajustes As Global.Transceiver.My.MySettings = Global.Transceiver.My.MySettings.Default
        Try
            Programa.Ejecutar(Sub()
                                  f.mnuVerEstadoER.PerformClick()
                                  f.cboxListaIPsFavoritas.Text = "127.0.0.2"
                                  Programa.Pulsar(f.btnAnyadirIPFavorita)
                              End Sub)
            ajustes.Reload()
            Assert.False(ajustes.VerEstadoER)
            Assert.Contains("127.0.0.2", ajustes.IPsFavoritas)
            ' A second window starts from the saved settings: it must leave out tabEstadoER,
            ' untick the menu item and list the address.
            Dim otro As frmMain = Programa.Arrancar()
            Try
                Assert.DoesNotContain("tabEstadoER", Pestanyas(otro))
                Assert.False(CBool(otro.Invoke(Function() otro.mnuVerEstadoER.Checked)))
                Assert.Contains("127.0.0.2", CType(otro.Invoke(Function() otro.cboxListaIPsFavoritas.Items.Cast(Of String).ToArray), String()))
            Finally
                Programa.Cerrar(otro)
            End Try
        Finally
            Programa.Ejecutar(Sub()
                                  ' The item is clicked only when it is unticked, since one click
                                  ' turned it off above. The address is then removed, which puts
                                  ' the stored settings back to how the next tests start.
                                  If Not f.mnuVerEstadoER.Checked Then f.mnuVerEstadoER.PerformClick()
                                  f.cboxListaIPsFavoritas.Text = "127.0.0.2"
                                  Programa.Pulsar(f.btnEliminarIPFavorita)
                              End Sub)
        End Try
        Assert.Contains("tabEstadoER", Pestanyas(f))
        ajustes.Reload()
        Assert.DoesNotContain("127.0.0.2", ajustes.IPsFavoritas)
        Assert.True(ajustes.VerEstadoER)
    End Sub

    <Fact>
    Public Sub ElFicheroDeIdiomaSeLeePorIdentificadorConHuecosYSinLineasMalFormadas()
        Dim carpeta As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "lang")
        Dim prueba As String = Path.Combine(carpeta, "Reglas.lng")
        Try
            ' The file holds id 3, a line with no tab, id 7 with spaces round its text, id 5 out
            ' of order, and id 8 with two tabs.
            File.WriteAllText(prueba, "3" & vbTab & "tres" & vbCrLf & "sin tabulador" & vbCrLf & "7" & vbTab & " siete " & vbCrLf & "5" & vbTab & "cinco" & vbCrLf & "8" & vbTab & "a" & vbTab & "b" & vbCrLf, New Text.UTF8Encoding(True))
            Dim resultado As Boolean = False
            Dim cadenas() As String = Nothing
            Programa.Ejecutar(Sub()
                                  resultado = Carga_Fichero_De_Lenguaje("Reglas")
                                  cadenas = mvarCadenasRecursos
                              End Sub)
            Assert.True(resultado)
            ' A length of 8 means indexes 0 to 7. The two-tab line for id 8 is dropped, so the
            ' highest kept id is 7 and the array ends there.
            Assert.Equal(8, cadenas.Length)
            Assert.Equal("tres", cadenas(3))
            ' Ids missing from the file stay Nothing, and the text is kept untrimmed.
            Assert.Null(cadenas(4))
            Assert.Equal("cinco", cadenas(5))
            Assert.Equal(" siete ", cadenas(7))

            File.WriteAllText(prueba, "x" & vbTab & "no es un número" & vbCrLf, New Text.UTF8Encoding(True))
            ' One id that is not a number makes the whole load return False, and so does a file
            ' that does not exist.
            Assert.False(Programa.Leer(Function() Carga_Fichero_De_Lenguaje("Reglas")))
            Assert.False(Programa.Leer(Function() Carga_Fichero_De_Lenguaje("NoExiste")))
        Finally
            File.Delete(prueba)
            ' Español is loaded again in Finally so that the shared strings are back for the other
            ' tests.
            Assert.True(Programa.Leer(Function() Carga_Fichero_De_Lenguaje("Español")))
        End Try
    End Sub

End Class
