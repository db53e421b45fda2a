Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Estado MMB02: mensajes AIS"

    ''' <summary>
    ''' Los tres botones "Solicitar estado" de los mensajes AIS llevan en su Tag el número de
    ''' mensaje que se pide: "6", "8" o "21".
    ''' </summary>
    Private Sub btnmmbEstadoMsgAis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnmmbEstadoMsgAis6.Click, btnmmbEstadoMsgAis8.Click, btnmmbEstadoMsgAis21.Click
        MostrarBarraProgreso(True)
        MMB02_PeticionEstado_MensajeAIS(CType(sender, Button).Tag)
        MostrarBarraProgreso(False)
    End Sub

#End Region

#Region "Config MMB02: entradas del mensaje AIS 8"

    ''' <summary>
    ''' Cada combo elige la entrada que alimenta un campo del mensaje 8 (índice 0: no conectado).
    ''' Si la entrada elegida ya está elegida en otro combo, Label522 nombra ese otro campo por su
    ''' Tag; si no, se borra.
    ''' </summary>
    Private Sub cmbAisMsg8_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAisMsg8_1.SelectedIndexChanged, cmbAisMsg8_2.SelectedIndexChanged, cmbAisMsg8_3.SelectedIndexChanged, cmbAisMsg8_4.SelectedIndexChanged, cmbAisMsg8_5.SelectedIndexChanged, cmbAisMsg8_6.SelectedIndexChanged, cmbAisMsg8_7.SelectedIndexChanged, cmbAisMsg8_8.SelectedIndexChanged, cmbAisMsg8_9.SelectedIndexChanged, cmbAisMsg8_10.SelectedIndexChanged, cmbAisMsg8_11.SelectedIndexChanged, cmbAisMsg8_12.SelectedIndexChanged, cmbAisMsg8_13.SelectedIndexChanged, cmbAisMsg8_14.SelectedIndexChanged, cmbAisMsg8_15.SelectedIndexChanged, cmbAisMsg8_16.SelectedIndexChanged, cmbAisMsg8_17.SelectedIndexChanged, cmbAisMsg8_18.SelectedIndexChanged, cmbAisMsg8_19.SelectedIndexChanged, cmbAisMsg8_20.SelectedIndexChanged, cmbAisMsg8_21.SelectedIndexChanged, cmbAisMsg8_22.SelectedIndexChanged, cmbAisMsg8_23.SelectedIndexChanged, cmbAisMsg8_24.SelectedIndexChanged, cmbAisMsg8_25.SelectedIndexChanged, cmbAisMsg8_26.SelectedIndexChanged, cmbAisMsg8_27.SelectedIndexChanged, cmbAisMsg8_28.SelectedIndexChanged, cmbAisMsg8_29.SelectedIndexChanged, cmbAisMsg8_30.SelectedIndexChanged, cmbAisMsg8_31.SelectedIndexChanged
        Dim combo As ComboBox = CType(sender, ComboBox)

        Label522.Text = ""
        If combo.SelectedIndex <= 0 Then Exit Sub

        ' Los 31 combos están en el mismo panel que Label522.
        For Each otro As Control In combo.Parent.Controls
            If otro IsNot combo AndAlso otro.Name.StartsWith("cmbAisMsg8_") AndAlso CType(otro, ComboBox).SelectedIndex = combo.SelectedIndex Then
                Label522.Text = otro.Tag
                Exit Sub
            End If
        Next
    End Sub

#End Region

#Region "Config MMB02 y Estado MMB02: conexión RS232"

    ''' <summary>
    ''' Por RS232 las tramas de lectura y escritura van sin el ID y el número de dispositivo.
    ''' </summary>
    Private Sub chkmmbConexionRS232_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkmmbConexionRS232.CheckedChanged
        txtmmbIDFaro.Enabled = Not chkmmbConexionRS232.Checked
        nudmmbNumDispositivoRed.Enabled = Not chkmmbConexionRS232.Checked
    End Sub

    ''' <summary>
    ''' Por RS232 la petición de estado va sin el nombre y el número de la baliza.
    ''' </summary>
    Private Sub chkmmbEstadoConexionRS232_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkmmbEstadoConexionRS232.CheckedChanged
        txtMMBEstadoNombre.Enabled = Not chkmmbEstadoConexionRS232.Checked
        txtMMBEstadoNumero.Enabled = Not chkmmbEstadoConexionRS232.Checked
    End Sub

#End Region

#Region "Config MMB02: dispositivos y entradas analógicas"

    ''' <summary>
    ''' La página del dispositivo LAN solo se puede editar con el dispositivo marcado.
    ''' </summary>
    Private Sub chkmmbDispositivosLAN_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkmmbDispositivosLAN.CheckedChanged
        tabMMB02_LAN.Enabled = chkmmbDispositivosLAN.Checked
    End Sub

    ''' <summary>
    ''' Cada página de tabcontrolentradasanal tiene su casilla "Pulsante"; la caja "Mínima" de la
    ''' página y su etiqueta solo se pueden editar con la casilla marcada.
    ''' </summary>
    Private Sub chkPulsanteEntrada_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPulsanteEntradaAP.CheckedChanged, chkPulsanteEntradaAnal1.CheckedChanged, chkPulsanteEntradaAnal2.CheckedChanged, chkPulsanteEntradaAnal3.CheckedChanged, chkPulsanteEntradaAnal4.CheckedChanged, chkPulsanteEntradaAnal5.CheckedChanged, chkPulsanteEntradaAnal6.CheckedChanged
        Dim pulsante As CheckBox = CType(sender, CheckBox)

        For Each c As Control In pulsante.Parent.Controls
            If c.Name.StartsWith("txtmmbMinimaAnal") Or c.Name.StartsWith("lblmmbMinimaAnal") Then c.Enabled = pulsante.Checked
        Next
    End Sub

#End Region

End Class
