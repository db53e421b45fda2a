Imports System.IO
Imports System.Net.Sockets
Imports System.Threading

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Conexión y registro (log)"

    'Conexión TCP/IP: cliente, flujo y hilo lector (LeerSocket)
    Private tcpClnt As TcpClient
    Private Stm As NetworkStream
    Private tcpThd As Thread

    'Datos recibidos que aún no forman una trama completa
    Private mvarBufferEntrada As String = ""

    ''' <summary>
    ''' Escribe en el log (rtxtLog) con el color indicado. Se puede llamar desde cualquier hilo.
    ''' </summary>
    Public Sub Logear(ByVal titulo As String, ByVal texto As String, ByVal color As Color)
        Try
            ' BeginInvoke queues the call on the UI thread and returns without waiting. The call
            ' then runs again on that thread, so the checkbox reads and the log writes below
            ' happen only there.
            If Me.InvokeRequired Then
                Me.BeginInvoke(New Action(Of String, String, Color)(AddressOf Logear), titulo, texto, color)
                Exit Sub
            End If
            ' With the log switched off, nothing is written, neither to the screen nor to the
            ' file.
            If Not chkActivarLog.Checked Then Exit Sub
            Dim linea As String
            ' Hyperterminal mode appends the raw text with no title, timestamp or added line
            ' break. It also skips the verbose filter.
            If chkModoHyperterminal.Checked Then
                'Solo los datos, tal como llegan
                linea = texto
            Else
                'Sin modo verbose solo se muestran los mensajes, no el detalle del proceso
                If texto = "" And Not chkModoVerbose.Checked Then Exit Sub
                linea = titulo & texto
                If chkIncluirFechayHoraLog.Checked Then linea = Now.ToString("dd/MM/yyyy HH:mm:ss ") & linea
                ' A line break is added only when the text does not already end in LF or CR, so a
                ' received line that ends in CR is not doubled.
                If Not linea.EndsWith(vbLf) And Not linea.EndsWith(vbCr) Then linea = linea & vbNewLine
            End If
            ' The caret is placed at the end and the colour is set before appending, so only the
            ' new text takes that colour.
            rtxtLog.SelectionStart = rtxtLog.TextLength
            rtxtLog.SelectionColor = color
            rtxtLog.AppendText(linea)
            ' The file gets exactly the text shown on screen, timestamp included. The path is set
            ' in chkAlmacenarEnFichero_CheckedChanged, and any write error is swallowed by the
            ' empty Catch.
            If chkAlmacenarEnFichero.Checked And RutaFicheroLog <> "" Then File.AppendAllText(RutaFicheroLog, linea)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Añade el checksum a la trama (si no lo lleva ya) y la envía por el puerto abierto.
    ''' </summary>
    Public Sub EnviarTrama(ByVal trama As String)
        Try
            ' A frame whose third-from-last character is "*" (an asterisk followed by two
            ' characters) is taken as already carrying its checksum. The length guard keeps the
            ' index from going below zero on short frames.
            If Not (trama.Length > 3 AndAlso trama.Chars(trama.Length - 3) = "*"c) Then trama = trama & CheckSum(trama)
            ' mvarTipo_Conexion is set in btnConectar_Click. Only the COM branch appends CR LF
            ' here. Both log lines show the frame without any line ending.
            If mvarTipo_Conexion = PUERTO_TCPIP Then
                Logear("TCPIP >>> :", trama, Color.Blue)
                EnviarDatosTcp(trama)
            Else
                Logear("COM >>> :", trama, Color.Blue)
                ComActivo.Write(trama & vbCrLf)
            End If
        Catch ex As Exception
            ' The title is empty but the text is not, so this error still shows when verbose mode
            ' is off.
            Logear("", "Error al enviar la trama " & trama & ": " & ex.Message, Color.Red)
        End Try
    End Sub

    ''' <summary>
    ''' Reúne los datos recibidos (puerto COM, TCP o simulación) y lanza DatosRecibidos con la
    ''' última trama completa. Con chkProcesarTramasEstadoEthernet, el texto de estado Ethernet
    ''' (campos separados por espacios) se convierte antes en trama.
    ''' </summary>
    Public Sub AnalizarDatosDeEntradaCOMoTCP(ByVal datos As String)
        Dim trama As String
        Try
            ' Only text with no "$" and at least one space is treated as Ethernet status. CR and
            ' LF are trimmed and a single CR is appended, so the converted frame ends like a
            ' received line.
            If chkProcesarTramasEstadoEthernet.Checked AndAlso InStr(datos, "$") = 0 AndAlso InStr(datos, " ") > 0 Then
                datos = ReconvertirTramaEthernetaNMEA(datos.Trim(vbCr, vbLf)) & vbCr
            End If
            ' Serial data arrives on the port's event thread, while simulation runs on the UI
            ' thread. The lock makes each append and each DeterminarTrama call on the shared
            ' buffer run as one step.
            SyncLock Me
                mvarBufferEntrada = mvarBufferEntrada & datos
                trama = DeterminarTrama(mvarBufferEntrada)
            End SyncLock
            ' The event is raised outside the lock and on the caller's thread. An empty result
            ' means no complete frame has arrived yet.
            If trama <> "" Then RaiseEvent DatosRecibidos(trama)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ComActivo_DataReceived(ByVal sender As Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles ComActivo.DataReceived
        Try
            ' ReadExisting can return part of a frame, which is why everything goes through the
            ' buffer in AnalizarDatosDeEntradaCOMoTCP.
            Dim datos As String = ComActivo.ReadExisting()
            Logear("COM <<< :", datos, Color.Violet)
            AnalizarDatosDeEntradaCOMoTCP(datos)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnConectar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConectar.Click
        ' The same button both connects and disconnects, depending on PuertoConectado.
        If PuertoConectado Then
            Desconectar()
            Exit Sub
        End If
        If rbnConexionCOM.Checked Then
            Try
                ComActivo.PortName = JCBoxComs.Text
                ' If Open throws, PuertoConectado stays False and the button caption is left as it
                ' was.
                ComActivo.Open()
                mvarTipo_Conexion = PUERTO_COM
                PuertoConectado = True
            Catch ex As Exception
                MsgBox("943 Error: " + ex.Message, MsgBoxStyle.Critical, "Error")
                Logear("", "No se ha podido abrir el puerto " + JCBoxComs.Text + ", causa: " + ex.Message + vbNewLine, Color.Red)
            End Try
        Else
            PuertoConectado = ConectarTcp(cboxListaIPsFavoritas.Text, nudConexionPuerto.Value)
            If PuertoConectado Then mvarTipo_Conexion = PUERTO_TCPIP
        End If
        ' The caption changes only when a connection actually opened.
        If PuertoConectado Then btnConectar.Text = "Desconectar"
    End Sub

    ''' <summary>
    ''' Cierra la conexión abierta (TCP o puerto COM).
    ''' </summary>
    Private Sub Desconectar()
        Try
            ' If DesconectarTcp throws, the COM close is skipped. The flag and caption below are
            ' still reset.
            DesconectarTcp()
            If ComActivo.IsOpen Then ComActivo.Close()
        Catch ex As Exception

        End Try
        PuertoConectado = False
        btnConectar.Text = "Conectar"
    End Sub

    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing the form always releases whichever port is open.
        Desconectar()
    End Sub

    Private Sub btnRefrescarPuertosCom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefrescarPuertosCom.Click
        JCBoxComs.Items.Clear()
        JCBoxComs.Items.AddRange(System.IO.Ports.SerialPort.GetPortNames())
    End Sub

    Private Sub btnLimpiarLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLimpiarLog.Click
        rtxtLog.Clear()
    End Sub

    Private Sub btnExportarLogADoc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExportarLogADoc.Click
        Dim dlg As New SaveFileDialog
        dlg.Filter = "Documento (*.doc)|*.doc"
        ' The log is saved in RichText format whatever the chosen extension.
        If dlg.ShowDialog() = DialogResult.OK Then rtxtLog.SaveFile(dlg.FileName, RichTextBoxStreamType.RichText)
    End Sub

    Private Sub chkAlmacenarEnFichero_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAlmacenarEnFichero.CheckedChanged
        ' Unchecking keeps RutaFicheroLog. Logear ignores the path while the box is off.
        If Not chkAlmacenarEnFichero.Checked Then Exit Sub
        Dim dlg As New SaveFileDialog
        dlg.Filter = "Log (*.log)|*.log|Texto (*.txt)|*.txt"
        ' The log file is appended to and never overwritten, so picking an existing file must not
        ' prompt.
        dlg.OverwritePrompt = False
        If dlg.ShowDialog() = DialogResult.OK Then
            RutaFicheroLog = dlg.FileName
        Else
            ' Cancelling unchecks the box. That raises this handler again, which returns at the
            ' first test.
            chkAlmacenarEnFichero.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Cada línea de txtSimulacionEntrada entra como si la hubiera enviado el equipo.
    ''' </summary>
    Private Sub btnSimularRecepcionTramas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSimularRecepcionTramas.Click
        For Each linea As String In txtSimulacionEntrada.Lines
            ' Each non-empty line gets a CR, as a device line would, and follows the same parsing
            ' path. It is not logged as received data.
            If linea.Length > 0 Then AnalizarDatosDeEntradaCOMoTCP(linea & vbCr)
        Next
    End Sub

    Private Sub btnCerrarBarraProgreso_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrarBarraProgreso.Click
        ' Sets the abort flag before hiding the progress bar.
        mvarAbortarProcesoActualBP = True
        MostrarBarraProgreso(False)
    End Sub

    Private Sub btnAnyadirIPFavorita_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnyadirIPFavorita.Click
        Dim ip As String = cboxListaIPsFavoritas.Text.Trim
        ' Blank and duplicate entries are not added, but the list is saved either way.
        If ip <> "" AndAlso Not cboxListaIPsFavoritas.Items.Contains(ip) Then cboxListaIPsFavoritas.Items.Add(ip)
        GuardarIPsFavoritas()
    End Sub

    Private Sub btnEliminarIPFavorita_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarIPFavorita.Click
        ' Removing text that is not in the list changes nothing, and the box is then cleared.
        cboxListaIPsFavoritas.Items.Remove(cboxListaIPsFavoritas.Text)
        cboxListaIPsFavoritas.Text = ""
        GuardarIPsFavoritas()
    End Sub

    Private Sub GuardarIPsFavoritas()
        ' Entries are stored as one semicolon-joined string, for example A and B as "A;B". An
        ' empty list stores an empty string.
        My.Settings.IPsFavoritas = String.Join(";", cboxListaIPsFavoritas.Items.Cast(Of String).ToArray)
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Guarda qué pestañas están visibles (menú Ver) para la próxima vez que se abra el programa.
    ''' </summary>
    Private Sub GuardarConfiguracionPestanyas()
        ' Each View menu check is copied to its setting, and a single Save at the end persists
        ' them all.
        My.Settings.VerCoordinador = mnuVerCoordinador.Checked
        My.Settings.VerConfigurarMTU400 = mnuVerConfigurarMTU400.Checked
        My.Settings.VerConfigurarER = mnuVerConfigurarER.Checked
        My.Settings.VerEstadoER = mnuVerEstadoER.Checked
        My.Settings.VerResumenER = mnuVerResumenER.Checked
        My.Settings.VerMMB02 = mnuVerMMB02.Checked
        My.Settings.VerEstadoMMB02 = mnuVerEstadoMMB02.Checked
        My.Settings.VerResumenMMB02 = mnuVerResumenMMB02.Checked
        My.Settings.VerTelemando = mnuVerTelemando.Checked
        My.Settings.Save()
    End Sub

#End Region

End Class
