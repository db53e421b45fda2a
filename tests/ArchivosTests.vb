Imports System.IO
Imports Transceiver

''' <summary>Archivo menu (Nuevo, Abrir, Guardar) and the coordinator tab's own file buttons.</summary>
<Collection("Programa")>
Public Class ArchivosTests

    Private Shared Function Temporal(ByVal extension As String) As String
        Return Path.Combine(Path.GetTempPath(), Guid.NewGuid.ToString("N") & "." & extension)
    End Function

    <Fact>
    Public Sub ElCoordinadorGuardadoSeRecuperaYNuevoLoBorraSinTocarFabricante()
        Dim f As frmMain = Programa.Form
        ' Both paths are made before the Try so the Finally block can delete them whichever
        ' assertion fails; File.Delete does not throw for a file that was never created.
        Dim fichero As String = Temporal("coo")
        Dim mayusculas As String = Temporal("COO")
        Try
            ' Guardar (menu) saves (1072); an incomplete form asks first (1005).
            Dim textos = Programa.Ejecutar(Sub()
                                               f.TabControlPrincipal.SelectedTab = f.tabCoordinador
                                               f.txttrnsPassBaliza.Text = "4321"
                                               ' A value on the Fabricante tab, set here so the
                                               ' Nuevo step can show that it survives.
                                               f.txtNombreFirmware.Text = "FIRMA"
                                               f.mnuGuardar.PerformClick()
                                           End Sub, MsgBoxResult.Yes, fichero)
            ' Only the last message is checked, because the question about the incomplete form
            ' comes before it.
            Assert.Equal(mvarCadenasRecursos(1072), textos.Last)
            ' The saved file opens with a "Version: " line; the next test rewrites that same first
            ' line to get the version question.
            Assert.StartsWith("Version: " & mvarVersion, File.ReadAllText(fichero))
            Assert.Contains("#txttrnsPassBaliza", File.ReadAllText(fichero))

            ' Nuevo clears the device tabs and keeps the Fabricante tab.
            textos = Programa.Ejecutar(Sub() f.mnuNuevo.PerformClick())
            ' Comparing with a one-element array checks that Nuevo shows exactly this message and
            ' nothing else.
            Assert.Equal({mvarCadenasRecursos(1004)}, textos)
            Assert.Equal("", Programa.Leer(Function() f.txttrnsPassBaliza.Text))
            Assert.Equal("FIRMA", Programa.Leer(Function() f.txtNombreFirmware.Text))

            ' Abrir (menu) picks the tab from the extension and restores the values.
            Programa.Ejecutar(Sub()
                                  f.TabControlPrincipal.SelectedTab = f.TabFirmware
                                  f.mnuAbrir.PerformClick()
                              End Sub, fichero)
            Assert.Equal("tabCoordinador", Programa.Leer(Function() f.TabControlPrincipal.SelectedTab.Name))
            Assert.Equal("4321", Programa.Leer(Function() f.txttrnsPassBaliza.Text))

            ' An extension in capitals picks the same tab.
            File.Copy(fichero, mayusculas)
            ' Assert.Empty shows the copy opens with no message at all, and so no version
            ' question, since it is the same file.
            Assert.Empty(Programa.Ejecutar(Sub()
                                               f.TabControlPrincipal.SelectedTab = f.TabFirmware
                                               f.mnuAbrir.PerformClick()
                                           End Sub, mayusculas))
            Assert.Equal("tabCoordinador", Programa.Leer(Function() f.TabControlPrincipal.SelectedTab.Name))
        Finally
            ' The form is shared by the tests of the "Programa" collection, so the Fabricante
            ' value is cleared for the tests that follow.
            Programa.Ejecutar(Sub() f.txtNombreFirmware.Text = "")
            File.Delete(fichero)
            File.Delete(mayusculas)
        End Try
    End Sub

    <Fact>
    Public Sub LosBotonesDelCoordinadorGuardanYAbrenYUnaVersionDistintaPreguntaAntes()
        Dim f As frmMain = Programa.Form
        Dim fichero As String = Temporal("coo")
        Try
            ' The coordinator tab's own save button, answered like the menu: Yes, then the file
            ' name.
            Programa.Ejecutar(Sub()
                                  f.txttrnsPassBaliza.Text = "777"
                                  Programa.Pulsar(f.btnSalvarFicheroTRNS)
                              End Sub, MsgBoxResult.Yes, fichero)
            Programa.Ejecutar(Sub()
                                  ' Emptying the box first makes the assertion on "777" prove the
                                  ' value came back from the file.
                                  f.txttrnsPassBaliza.Text = ""
                                  Programa.Pulsar(f.btnCargarFicheroTRNS)
                              End Sub, fichero)
            Assert.Equal("777", Programa.Leer(Function() f.txttrnsPassBaliza.Text))

            ' A file from another version: No leaves the form as it is, Yes loads it.
            Dim lineas As List(Of String) = File.ReadAllLines(fichero).ToList
            ' Only the version line changes, to a version other than the running one, which makes
            ' loading ask first.
            lineas(0) = "Version: 0.0.0.1"
            ' Joined with CR LF like the original lines, with no line ending after the last one.
            File.WriteAllText(fichero, String.Join(vbCrLf, lineas))
            ' "1" marks the form's state, so the No answer can be seen to leave it untouched.
            Programa.Ejecutar(Sub() f.txttrnsPassBaliza.Text = "1")
            Dim textos = Programa.Ejecutar(Sub() Programa.Pulsar(f.btnCargarFicheroTRNS), fichero, MsgBoxResult.No)
            Assert.Single(textos)
            ' The question starts with the file's version in brackets, then string 1095, then the
            ' running version in brackets and a full stop.
            Assert.StartsWith("(0.0.0.1) " & mvarCadenasRecursos(1095) & " (" & mvarVersion & ").", textos(0))
            Assert.Equal("1", Programa.Leer(Function() f.txttrnsPassBaliza.Text))
            ' The same file answered with Yes overwrites the "1" with the saved "777".
            Programa.Ejecutar(Sub() Programa.Pulsar(f.btnCargarFicheroTRNS), fichero, MsgBoxResult.Yes)
            Assert.Equal("777", Programa.Leer(Function() f.txttrnsPassBaliza.Text))

            ' Cancelling the dialog loads nothing.
            Programa.Ejecutar(Sub() f.txttrnsPassBaliza.Text = "2")
            ' Programa.Cancelar answers the open dialog; no message is shown and the "2" stays.
            Assert.Empty(Programa.Ejecutar(Sub() Programa.Pulsar(f.btnCargarFicheroTRNS), Programa.Cancelar))
            Assert.Equal("2", Programa.Leer(Function() f.txttrnsPassBaliza.Text))
        Finally
            Programa.Ejecutar(Sub() f.txttrnsPassBaliza.Text = "")
            File.Delete(fichero)
        End Try
    End Sub

End Class
