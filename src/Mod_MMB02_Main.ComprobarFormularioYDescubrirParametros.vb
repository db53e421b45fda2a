' Validates the main form's required fields before they are used and asks the device for its
' parameters. MMB02_ComprobarFormulario reads frmMain's controls, shows text from
' mvarCadenasRecursos and moves focus to the first offending field. It also fills in default
' selections for the AIS and sign combo boxes. MMB02_DescubrirParametrosMMB02 takes the device
' identity from the same form and builds five query frames of type 82. It clears
' TramaMMB02_RespuestaParametrosVisibles and then hands the frames to
' MMB02_Enviar_VectorTramasYProcesarRespuesta.
Partial Module Mod_MMB02_Main

#Region "Procesar vector y teclear parámetros"

    ''' <summary>
    ''' Comprueba que los campos obligatorios tengan un valor asignado
    ''' </summary>
    ''' <returns>True: correcto; False: error</returns>
    Public Function MMB02_ComprobarFormulario() As Boolean
        ' Any exception raised during the checks is shown in a critical box prefixed with 4305,
        ' and the function returns False, so the caller sees it the same way as a failed
        ' validation.
        Try
            With frmMain

                ' Each check pairs emptiness with visibility, so a hidden field is never required
                ' and only the controls shown for the current setup count. The first empty visible
                ' field stops the whole check: it shows a message, takes the focus and makes the
                ' function return False, and no later field is examined. The ID field uses message
                ' 1046, and every box uses title 1045.
                If .txtmmbIDFaro.TextLength = 0 And .txtmmbIDFaro.Visible = True Then
                    MsgBox(mvarCadenasRecursos(1046), MsgBoxStyle.Information, mvarCadenasRecursos(1045))
                    .txtmmbIDFaro.Focus()
                    Return False
                End If

                ' From here on, the empty-field checks share message 1011. The user can tell which
                ' field failed only by where the focus lands.
                If .txtmmbPasswordEthernet.TextLength = 0 And .txtmmbPasswordEthernet.Visible = True Then
                    MsgBox(mvarCadenasRecursos(1011), MsgBoxStyle.Information, mvarCadenasRecursos(1045))
                    .txtmmbPasswordEthernet.Focus()
                    Return False
                End If

                If .txtmmbAPN1.TextLength = 0 And .txtmmbAPN1.Visible = True Then
                    MsgBox(mvarCadenasRecursos(1011), MsgBoxStyle.Information, mvarCadenasRecursos(1045))
                    .txtmmbAPN1.Focus()
                    Return False
                End If

                If .txtmmbUsuarioGPRS1.TextLength = 0 And .txtmmbUsuarioGPRS1.Visible = True Then
                    MsgBox(mvarCadenasRecursos(1011), MsgBoxStyle.Information, mvarCadenasRecursos(1045))
                    .txtmmbUsuarioGPRS1.Focus()
                    Return False
                End If

                If .txtmmbClaveGPRS1.TextLength = 0 And .txtmmbClaveGPRS1.Visible = True Then
                    MsgBox(mvarCadenasRecursos(1011), MsgBoxStyle.Information, mvarCadenasRecursos(1045))
                    .txtmmbClaveGPRS1.Focus()
                    Return False
                End If

                If .txtmmbDireccionGPRS1.TextLength = 0 And .txtmmbDireccionGPRS1.Visible = True Then
                    MsgBox(mvarCadenasRecursos(1011), MsgBoxStyle.Information, mvarCadenasRecursos(1045))
                    .txtmmbDireccionGPRS1.Focus()
                    Return False
                End If

                If .txtmmbTensionBateriaBaja.TextLength = 0 And .txtmmbTensionBateriaBaja.Visible = True Then
                    MsgBox(mvarCadenasRecursos(1011), MsgBoxStyle.Information, mvarCadenasRecursos(1045))
                    .txtmmbTensionBateriaBaja.Focus()
                    Return False
                End If
                If .txtmmbEnt1_Alarma.TextLength = 0 And .txtmmbEnt1_Alarma.Visible = True Then
                    MsgBox(mvarCadenasRecursos(1011), MsgBoxStyle.Information, mvarCadenasRecursos(1045))
                    .txtmmbEnt1_Alarma.Focus()
                    Return False
                End If
                If .txtmmbEnt2_Alarma.TextLength = 0 And .txtmmbEnt2_Alarma.Visible = True Then
                    MsgBox(mvarCadenasRecursos(1011), MsgBoxStyle.Information, mvarCadenasRecursos(1045))
                    .txtmmbEnt2_Alarma.Focus()
                    Return False
                End If
                If .txtmmbAP_Minima.TextLength = 0 And .txtmmbAP_Minima.Visible = True Then
                    MsgBox(mvarCadenasRecursos(1011), MsgBoxStyle.Information, mvarCadenasRecursos(1045))
                    .txtmmbAP_Minima.Focus()
                    Return False
                End If
                If .txtmmbEnt3_Alarma.TextLength = 0 And .txtmmbEnt3_Alarma.Visible = True Then
                    MsgBox(mvarCadenasRecursos(1011), MsgBoxStyle.Information, mvarCadenasRecursos(1045))
                    .txtmmbEnt3_Alarma.Focus()
                    Return False
                End If
                If .txtmmbEnt4_Alarma.TextLength = 0 And .txtmmbEnt4_Alarma.Visible = True Then
                    MsgBox(mvarCadenasRecursos(1011), MsgBoxStyle.Information, mvarCadenasRecursos(1045))
                    .txtmmbEnt4_Alarma.Focus()
                    Return False
                End If

                If .txtmmbEnt5_Alarma.TextLength = 0 And .txtmmbEnt5_Alarma.Visible = True Then
                    MsgBox(mvarCadenasRecursos(1011), MsgBoxStyle.Information, mvarCadenasRecursos(1045))
                    .txtmmbEnt5_Alarma.Focus()
                    Return False
                End If

                If .txtmmbEnt6_Alarma.TextLength = 0 And .txtmmbEnt6_Alarma.Visible = True Then
                    MsgBox(mvarCadenasRecursos(1011), MsgBoxStyle.Information, mvarCadenasRecursos(1045))
                    .txtmmbEnt6_Alarma.Focus()
                    Return False
                End If

                If .txtmmbMinCalidadGPS.TextLength = 0 And .txtmmbMinCalidadGPS.Visible = True Then
                    MsgBox(mvarCadenasRecursos(1011), MsgBoxStyle.Information, mvarCadenasRecursos(1045))
                    .txtmmbMinCalidadGPS.Focus()
                    Return False
                End If

                If .txtmmbMaxCorrienteBaliza.TextLength = 0 And .txtmmbMaxCorrienteBaliza.Visible = True Then
                    MsgBox(mvarCadenasRecursos(1011), MsgBoxStyle.Information, mvarCadenasRecursos(1045))
                    .txtmmbMaxCorrienteBaliza.Focus()
                    Return False
                End If

                If .txtmmbBuenFnoche.TextLength = 0 And .txtmmbBuenFnoche.Visible = True Then
                    MsgBox(mvarCadenasRecursos(1011), MsgBoxStyle.Information, mvarCadenasRecursos(1045))
                    .txtmmbBuenFnoche.Focus()
                    Return False
                End If

                If .txtmmbMinDetecNoche.TextLength = 0 And .txtmmbMinDetecNoche.Visible = True Then
                    MsgBox(mvarCadenasRecursos(1011), MsgBoxStyle.Information, mvarCadenasRecursos(1045))
                    .txtmmbMinDetecNoche.Focus()
                    Return False
                End If

                If .txtmmbRetardoRespuestaRadiomodem.TextLength = 0 And .txtmmbRetardoRespuestaRadiomodem.Visible = True Then
                    MsgBox(mvarCadenasRecursos(1011), MsgBoxStyle.Information, mvarCadenasRecursos(1045))
                    .txtmmbRetardoRespuestaRadiomodem.Focus()
                    Return False
                End If

                ' This range check comes after the emptiness check above, so it only sees
                ' non-empty text. The converted value must not exceed 255: a converted 255 passes,
                ' while 256 shows message 1047 and returns False.
                If ConvertirDecimalEntero(.txtmmbRetardoRespuestaRadiomodem.Text, 2, 1) > 255 And .txtmmbRetardoRespuestaRadiomodem.Visible = True Then
                    MsgBox(mvarCadenasRecursos(1047), MsgBoxStyle.Information, mvarCadenasRecursos(1045))
                    .txtmmbRetardoRespuestaRadiomodem.Focus()
                    Return False
                End If

                '' AIS
                Dim ctrReasignarAIS As Object = Nothing
                ' The combos cmbAisMsg8_1 through cmbAisMsg8_31 are searched recursively through
                ' nested containers. This loop only normalizes and never fails validation. Because
                ' it sits between checks, the combos are touched only if every earlier check
                ' passed.
                For i1 As Integer = 1 To 31
                    ' Find returns an array, and its first match is taken. The variable is typed
                    ' Object, so selectedindex is resolved late, at run time.
                    ctrReasignarAIS = .Controls.Find("cmbAisMsg8_" & i1, True)(0)

                    ' A combo with no selection (index below 0) is set to its first item, index 0.
                    ' A combo that already has a selection keeps it.
                    If ctrReasignarAIS IsNot Nothing AndAlso ctrReasignarAIS.selectedindex < 0 Then
                        ctrReasignarAIS.selectedindex = 0
                    End If
                Next

                ' The seven analog minimum fields, 1 to 6 plus the AP field, follow the same rule
                ' as the earlier text fields: they are required only while visible.
                If .txtmmbMinimaAnal1.TextLength = 0 And .txtmmbMinimaAnal1.Visible = True Then
                    MsgBox(mvarCadenasRecursos(1011), MsgBoxStyle.Information, mvarCadenasRecursos(1045))
                    .txtmmbMinimaAnal1.Focus()
                    Return False
                End If

                If .txtmmbMinimaAnal2.TextLength = 0 And .txtmmbMinimaAnal2.Visible = True Then
                    MsgBox(mvarCadenasRecursos(1011), MsgBoxStyle.Information, mvarCadenasRecursos(1045))
                    .txtmmbMinimaAnal2.Focus()
                    Return False
                End If

                If .txtmmbMinimaAnal3.TextLength = 0 And .txtmmbMinimaAnal3.Visible = True Then
                    MsgBox(mvarCadenasRecursos(1011), MsgBoxStyle.Information, mvarCadenasRecursos(1045))
                    .txtmmbMinimaAnal3.Focus()
                    Return False
                End If

                If .txtmmbMinimaAnal4.TextLength = 0 And .txtmmbMinimaAnal4.Visible = True Then
                    MsgBox(mvarCadenasRecursos(1011), MsgBoxStyle.Information, mvarCadenasRecursos(1045))
                    .txtmmbMinimaAnal4.Focus()
                    Return False
                End If

                If .txtmmbMinimaAnal5.TextLength = 0 And .txtmmbMinimaAnal5.Visible = True Then
                    MsgBox(mvarCadenasRecursos(1011), MsgBoxStyle.Information, mvarCadenasRecursos(1045))
                    .txtmmbMinimaAnal5.Focus()
                    Return False
                End If

                If .txtmmbMinimaAnal6.TextLength = 0 And .txtmmbMinimaAnal6.Visible = True Then
                    MsgBox(mvarCadenasRecursos(1011), MsgBoxStyle.Information, mvarCadenasRecursos(1045))
                    .txtmmbMinimaAnal6.Focus()
                    Return False
                End If

                If .txtmmbMinimaAnalAP.TextLength = 0 And .txtmmbMinimaAnalAP.Visible = True Then
                    MsgBox(mvarCadenasRecursos(1011), MsgBoxStyle.Information, mvarCadenasRecursos(1045))
                    .txtmmbMinimaAnalAP.Focus()
                    Return False
                End If

                ' A sign combo with nothing selected (index -1) is given "+" instead of being
                ' reported, so none of these seven sign checks can make the function return False.
                If .cmbmmbSignoAnal1FactorB.SelectedIndex = -1 Then
                    .cmbmmbSignoAnal1FactorB.SelectedItem = "+"
                End If

                If .cmbmmbSignoAnal2FactorB.SelectedIndex = -1 Then
                    .cmbmmbSignoAnal2FactorB.SelectedItem = "+"
                End If

                If .cmbmmbSignoAnal3FactorB.SelectedIndex = -1 Then
                    .cmbmmbSignoAnal3FactorB.SelectedItem = "+"
                End If

                If .cmbmmbSignoAnal4FactorB.SelectedIndex = -1 Then
                    .cmbmmbSignoAnal4FactorB.SelectedItem = "+"
                End If

                If .cmbmmbSignoAnal5FactorB.SelectedIndex = -1 Then
                    .cmbmmbSignoAnal5FactorB.SelectedItem = "+"
                End If

                If .cmbmmbSignoAnal6FactorB.SelectedIndex = -1 Then
                    .cmbmmbSignoAnal6FactorB.SelectedItem = "+"
                End If

                If .cmbmmbSignoAPotFactorB.SelectedIndex = -1 Then
                    .cmbmmbSignoAPotFactorB.SelectedItem = "+"
                End If
            End With

            ' The function reaches True only when every visible required field was non-empty, the
            ' delay was within range and the defaults were applied.
            Return True

        Catch ex As Exception
            ' Err.Description holds the message of the exception caught here, so the user sees the
            ' runtime's own text after the 4305 prefix.
            MsgBox("4305 Error: " & Err.Description, MsgBoxStyle.Critical)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Sends five type-82 parameter queries to the device. Each query is built as
    ''' "$MTUPC,82,&lt;ID&gt;,&lt;device number&gt;,N", with N running from 0 to 4. The response
    ''' buffer is cleared first, and then the frames and the code "82" go to the shared
    ''' send-and-process routine.
    ''' </summary>
    Public Sub MMB02_DescubrirParametrosMMB02()
        Try
            Dim mID As String = ""
            Dim mIdConfig As String = ""

            ''Comprobar si es por RS-232:
            If frmMain.chkmmbConexionRS232.CheckState = CheckState.Checked Then
                ''Por RS232: solo pongo que tb es por RS232
                mID = ""
                ' Over RS-232 the ID and configuration fields stay empty, so the frames become
                ' "$MTUPC,82,,,0" to "$MTUPC,82,,,4".
                mIdConfig = ""
                ' Setting the box to Checked again leaves it as it already is, since this branch
                ' only runs when it is checked.
                frmMain.chkmmbConexionRS232.CheckState = CheckState.Checked
            Else
                ' The network path needs at least one identifier. It stops with the
                ' MANTENIMIENTO_NO_ID message only when the ID text is empty and the device number
                ' is 0. With an empty ID and device number 3 it carries on.
                If frmMain.txtmmbIDFaro.Text.Length = 0 And frmMain.nudmmbNumDispositivoRed.Value = 0 Then
                    MsgBox(mvarCadenasRecursos(Idioma_Mensaje.MANTENIMIENTO_NO_ID), MsgBoxStyle.Information)
                    Exit Sub
                Else
                    ' An empty ID is still accepted here when the device number is non-zero. The
                    ' frames then carry an empty ID field, for example "$MTUPC,82,,3,0".
                    mID = frmMain.txtmmbIDFaro.Text
                    ' The numeric control's Decimal value is converted implicitly to text, so a
                    ' device number of 3 becomes "3" in each frame.
                    mIdConfig = frmMain.nudmmbNumDispositivoRed.Value
                End If
            End If

            ' The five frames differ only in their last field, 0 to 4, and stay in that order in
            ' the array handed to the sender.
            Dim vTramas() As String = {
                    "$MTUPC,82," & mID & "," & mIdConfig & ",0",
                    "$MTUPC,82," & mID & "," & mIdConfig & ",1",
                    "$MTUPC,82," & mID & "," & mIdConfig & ",2",
                    "$MTUPC,82," & mID & "," & mIdConfig & ",3",
                    "$MTUPC,82," & mID & "," & mIdConfig & ",4"}

            ' The response buffer is reset to empty before the send, so it holds nothing from an
            ' earlier call when the send routine starts.
            TramaMMB02_RespuestaParametrosVisibles = ""
            ' "82" is passed alongside the frames and matches the message type written into each
            ' of them.
            MMB02_Enviar_VectorTramasYProcesarRespuesta(vTramas, "82")

        Catch ex As Exception
            ' On any exception the progress bar is hidden and the method returns normally. No
            ' message is shown to the user.
            MostrarBarraProgreso(False)
        End Try
    End Sub
#End Region

End Module
