Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Inicio"

    ''' <summary>
    ''' Runs the start-up steps in order: language menu, saved tab visibility, favourite IPs and COM
    ''' ports, then the grid rows. Any exception shows a single error box and skips every step after
    ''' it.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            mvarVersion = My.Application.Info.Version.ToString

            'Idiomas: uno por fichero .lng de la carpeta lang; se carga el primero
            Dim idiomas() As String = ExtraerNombresArchivos(My.Application.Info.DirectoryPath & "\lang", "*.lng")
            If idiomas IsNot Nothing Then
                For Each idioma As String In idiomas
                    mnuIdiomas.DropDownItems.Add(idioma, Nothing, AddressOf mnuIdioma_Click)
                Next
                ' Loading the first language found works as if the user had clicked it, so its
                ' entry also gets ticked.
                mnuIdioma_Click(mnuIdiomas.DropDownItems(0), EventArgs.Empty)
            End If

            'Pestañas visibles guardadas (menú Ver)
            mnuVerCoordinador.Checked = My.Settings.VerCoordinador
            mnuVerConfigurarMTU400.Checked = My.Settings.VerConfigurarMTU400
            mnuVerConfigurarER.Checked = My.Settings.VerConfigurarER
            mnuVerEstadoER.Checked = My.Settings.VerEstadoER
            mnuVerResumenER.Checked = My.Settings.VerResumenER
            mnuVerMMB02.Checked = My.Settings.VerMMB02
            mnuVerEstadoMMB02.Checked = My.Settings.VerEstadoMMB02
            mnuVerResumenMMB02.Checked = My.Settings.VerResumenMMB02
            mnuVerTelemando.Checked = My.Settings.VerTelemando
            ' Each handler reads its item's Checked state, so the settings must be applied before
            ' these calls. Each call also saves the tab layout again.
            mnuVerCoordinador_Click(Nothing, Nothing)
            mnuVerConfigurarMTU400_Click(Nothing, Nothing)
            mnuVerConfigurarER_Click(Nothing, Nothing)
            mnuVerEstadoER_Click(Nothing, Nothing)
            mnuVerResumenER_Click(Nothing, Nothing)
            mnuVerMMB02_Click(Nothing, Nothing)
            mnuVerEstadoMMB02_Click(Nothing, Nothing)
            mnuVerResumenMMB02_Click(Nothing, Nothing)
            mnuVerTelemando_Click(Nothing, Nothing)

            'Direcciones IP favoritas y puertos COM
            For Each ip As String In Split(My.Settings.IPsFavoritas, ";")
                ' Empty pieces, such as the one after a trailing ";", are not added.
                If ip <> "" Then cboxListaIPsFavoritas.Items.Add(ip)
            Next
            btnRefrescarPuertosCom_Click(Nothing, Nothing)

            'Filas que los procesos de lectura escriben por índice
            dgvMemoriaRadio.Rows.Add(8)
            dgvCalibracionRadio.Rows.Add(7)
            dgvMemoriaRadioCoordinador.Rows.Add(8)
            dgvCalibracionRadioCoordinador.Rows.Add(7)
            dgvmmbEstadoMensaje6.Rows.Add(18)
            dgvmmbEstadoMensaje8.Rows.Add(39)
        Catch ex As Exception
            MsgBox("Error: " & ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Shared by every language entry made at load. The tick moves to the clicked entry only when
    ''' its file loads; on failure the previous tick stays.
    ''' </summary>
    Private Sub mnuIdioma_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim item As ToolStripMenuItem = CType(sender, ToolStripMenuItem)
        If Carga_Fichero_De_Lenguaje(item.Text) Then
            For Each otro As ToolStripMenuItem In mnuIdiomas.DropDownItems
                otro.Checked = otro Is item
            Next
        End If
    End Sub

    ''' <summary>
    ''' Any change of page refreshes the MMB02 status descriptions, whichever tab was chosen.
    ''' </summary>
    Private Sub TabControlPrincipal_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControlPrincipal.SelectedIndexChanged
        ActualizarDescripcionesEstadoMMB02()
    End Sub

#End Region

End Class
