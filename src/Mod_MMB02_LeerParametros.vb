' Builds a fixed series of "$MTUPC,02" request frames and hands them to
' MMB02_Enviar_VectorTramasYProcesarRespuesta to be sent. Each frame carries a Faro ID and a
' device number. Over RS232 both stay empty; otherwise they come from txtmmbIDFaro and
' nudmmbNumDispositivoRed. The tabMMB02 tab is cleared before every read, so the control values
' the read needs are saved first and written back afterwards. Eleven extra frames are added only
' when chkmmbIncluirDescripciones is checked.
Imports System.IO.Ports.SerialPort
Partial Module Mod_MMB02_LeerParametros


    Sub MMB02_LeerMemoria()
        Dim Faro As String
        Dim NumDispositivo As String
        Dim VectorTramas() As String
        Try
            Faro = "" : NumDispositivo = ""
            Dim CheckEstado As CheckState

            ' Saved before Borrar_Formulario runs and put back once the tab is cleared, so the
            ' user's choice still decides further down whether the extra frames are added.
            CheckEstado = frmMain.chkmmbIncluirDescripciones.CheckState 'Guardamos el estado para restablecerlo


            ' Over RS232 no ID or device number goes into the frames, so both stay empty and only
            ' the connection checkbox is set back after the tab is cleared.
            If frmMain.chkmmbConexionRS232.CheckState = CheckState.Checked Then
                Faro = "" : NumDispositivo = ""
                Borrar_Formulario(frmMain.tabMMB02)
                frmMain.chkmmbConexionRS232.CheckState = CheckState.Checked
            Else
                'Comprobamos que haya puesto un ID de Faro
                If frmMain.txtmmbIDFaro.TextLength = 0 And frmMain.nudmmbNumDispositivoRed.Value = 0 Then
                    MsgBox(mvarCadenasRecursos(Idioma_Mensaje.MANTENIMIENTO_NO_ID), MsgBoxStyle.Information, "Error") : Exit Sub
                End If

                ' Both values are copied out before the tab is cleared and written back after it,
                ' so the frames and the form keep the same target; e.g. ID "12" and device 3 give
                ' frames starting "$MTUPC,02,12,3,".
                Faro = frmMain.txtmmbIDFaro.Text : NumDispositivo = CStr(frmMain.nudmmbNumDispositivoRed.Value)
                Borrar_Formulario(frmMain.tabMMB02)
                frmMain.txtmmbIDFaro.Text = Faro : frmMain.nudmmbNumDispositivoRed.Value = CDec(NumDispositivo)
            End If


            frmMain.chkmmbIncluirDescripciones.CheckState = CheckEstado


            ' Indices 0 to 20 give 21 frames, each ending in two numbers; in most consecutive
            ' frames the first number plus the second gives the next frame's first, e.g. 0+35=35,
            ' then 35+23=58.
            ReDim VectorTramas(20)
            VectorTramas(0) = "$MTUPC,02," & Faro & "," & NumDispositivo & "," & "1017,45"
            VectorTramas(1) = "$MTUPC,02," & Faro & "," & NumDispositivo & "," & "0,35"
            VectorTramas(2) = "$MTUPC,02," & Faro & "," & NumDispositivo & "," & "35,23"
            VectorTramas(3) = "$MTUPC,02," & Faro & "," & NumDispositivo & "," & "58,33"
            VectorTramas(4) = "$MTUPC,02," & Faro & "," & NumDispositivo & "," & "91,33"
            VectorTramas(5) = "$MTUPC,02," & Faro & "," & NumDispositivo & "," & "124,33"
            VectorTramas(6) = "$MTUPC,02," & Faro & "," & NumDispositivo & "," & "157,44"
            VectorTramas(7) = "$MTUPC,02," & Faro & "," & NumDispositivo & "," & "201,42"
            VectorTramas(8) = "$MTUPC,02," & Faro & "," & NumDispositivo & "," & "243,38"
            VectorTramas(9) = "$MTUPC,02," & Faro & "," & NumDispositivo & "," & "281,18"
            VectorTramas(10) = "$MTUPC,02," & Faro & "," & NumDispositivo & "," & "299,43"
            VectorTramas(11) = "$MTUPC,02," & Faro & "," & NumDispositivo & "," & "342,10"
            VectorTramas(12) = "$MTUPC,02," & Faro & "," & NumDispositivo & "," & "352,32"
            VectorTramas(13) = "$MTUPC,02," & Faro & "," & NumDispositivo & "," & "384,48"
            VectorTramas(14) = "$MTUPC,02," & Faro & "," & NumDispositivo & "," & "432,33"
            VectorTramas(15) = "$MTUPC,02," & Faro & "," & NumDispositivo & "," & "465,33"
            VectorTramas(16) = "$MTUPC,02," & Faro & "," & NumDispositivo & "," & "498,33"
            VectorTramas(17) = "$MTUPC,02," & Faro & "," & NumDispositivo & "," & "531,38"
            VectorTramas(18) = "$MTUPC,02," & Faro & "," & NumDispositivo & "," & "1062,27"
            VectorTramas(19) = "$MTUPC,02," & Faro & "," & NumDispositivo & "," & "1100,31"
            VectorTramas(20) = "$MTUPC,02," & Faro & "," & NumDispositivo & "," & "1131,16"

            If frmMain.chkmmbIncluirDescripciones.CheckState = CheckState.Checked Then
                ' Preserve keeps frames 0 to 20 and adds 11 more; 531+38 from frame 17 gives the
                ' 569 that starts this block, and 989+28 at its end gives the 1017 of frame 0.
                ReDim Preserve VectorTramas(31)
                VectorTramas(21) = "$MTUPC,02," & Faro & "," & NumDispositivo & "," & "569,42"
                VectorTramas(22) = "$MTUPC,02," & Faro & "," & NumDispositivo & "," & "611,42"
                VectorTramas(23) = "$MTUPC,02," & Faro & "," & NumDispositivo & "," & "653,42"
                VectorTramas(24) = "$MTUPC,02," & Faro & "," & NumDispositivo & "," & "695,42"
                VectorTramas(25) = "$MTUPC,02," & Faro & "," & NumDispositivo & "," & "737,42"
                VectorTramas(26) = "$MTUPC,02," & Faro & "," & NumDispositivo & "," & "779,42"
                VectorTramas(27) = "$MTUPC,02," & Faro & "," & NumDispositivo & "," & "821,42"
                VectorTramas(28) = "$MTUPC,02," & Faro & "," & NumDispositivo & "," & "863,42"
                VectorTramas(29) = "$MTUPC,02," & Faro & "," & NumDispositivo & "," & "905,42"
                VectorTramas(30) = "$MTUPC,02," & Faro & "," & NumDispositivo & "," & "947,42"
                VectorTramas(31) = "$MTUPC,02," & Faro & "," & NumDispositivo & "," & "989,28"
            End If

            TramaMMB02_RespuestaLecturaParametro = ""

            ' Sending is the final step; nothing after this call in the method reads the response.
            MMB02_Enviar_VectorTramasYProcesarRespuesta(VectorTramas, 2)

        Catch ex As Exception
            ' Any exception thrown inside the Try ends here, including one from the send call; the
            ' progress bar is hidden so it does not stay on screen after the failure.
            MsgBox("83 Error:" & Err.Description, MsgBoxStyle.Critical, "Error")
            MostrarBarraProgreso(False)
        End Try
    End Sub


End Module
