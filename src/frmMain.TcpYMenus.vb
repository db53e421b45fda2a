' Converts a space-separated field line into a comma-separated sentence that starts with "$" and
' ends with a checksum. It also manages the form's TCP client and the panel menu that shows and
' hides tabs. ConectarTcp opens the client, keeps its stream in Stm and starts LeerSocket on a
' worker thread, which hands each received chunk to AnalizarDatosDeEntradaCOMoTCP. EnviarDatosTcp
' writes through the same Stm, and DesconectarTcp aborts the thread and closes client and stream.
' The panel handlers detach a tab by clearing its Parent, or reinsert it at the index
' PosicionRelativaTab derives from the menu order, then call GuardarConfiguracionPestanyas.
Imports System.Text
Imports System.Net.Sockets
Imports System.Threading


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


#Region "Eventos"

    ''' <summary>
    ''' Handler signature for DatosRecibidos; WinSockCliente_DatosRecibidos below is attached to it
    ''' through Handles Me.DatosRecibidos.
    ''' </summary>
    Public Delegate Sub DatosRecibidosEventHandler(ByVal datos As String)
    ''' <summary>
    ''' Same signature as ProcesarTrama_Entrada, so a received string can be passed to it through
    ''' BeginInvoke on the UI thread.
    ''' </summary>
    Public Delegate Sub Delegate_ProcesarTrama_Entrada(ByVal trama As String)
    Public Event DatosRecibidos As DatosRecibidosEventHandler

#End Region

#Region "Metodos Tcp/Ip"

    ''' <summary>
    ''' The first field picks the layout: "MMB02" gives a "$MMB02" sentence and anything else a
    ''' "$MT300" one. Later fields are copied, joined or repacked as bit strings, and the CheckSum
    ''' result of the built text is appended. Any failure yields an empty string, such as too few
    ''' fields for the indexes read, or a non-numeric value in a numeric comparison or CInt.
    ''' </summary>
    Private Function ReconvertirTramaEthernetaNMEA(ByVal tramaEthernet As String) As String
        Dim salidaNMEA As String
        Dim arrDatos() As String
        Dim Aux As String = ""
        Dim acs As String
        Dim alr As String
        Dim aco_h, aco_l, alr_h, alr_l As String
        Dim altr_l, ls1, ls2 As String
        Dim lat As String
        Dim lon As String
        Dim ssg As String
        Try
            ' Split works on single spaces, so two adjacent spaces produce an empty field and
            ' shift every later index.
            arrDatos = Split(tramaEthernet, " ")
            ' Five or fewer fields return early. Longer lines that still lack an index read below
            ' end in the catch instead; e.g. the MMB02 layout reads up to index 34 and so needs 35
            ' fields.
            If arrDatos.Length <= 5 Then Return ""

            Select Case arrDatos(0)
                Case "MMB02"
                    ' Field 1 follows the fixed "01" and an empty field; fields 2 to 4, then 5 to
                    ' 7, are concatenated without separators into one field each.
                    salidaNMEA = "$MMB02,01,," + arrDatos(1) + ","
                    salidaNMEA = salidaNMEA + arrDatos(2) + arrDatos(3) + arrDatos(4) + ","
                    salidaNMEA = salidaNMEA + arrDatos(5) + arrDatos(6) + arrDatos(7) + ","
                    ' Field 28 is compared as a number through late-bound conversion of the
                    ' string; 8 or 9 writes 1 into this flag field, and every other value writes
                    ' 0.
                    If arrDatos(28) = 8 Or arrDatos(28) = 9 Then
                        salidaNMEA = salidaNMEA + "1,"
                    Else
                        salidaNMEA = salidaNMEA + "0,"
                    End If
                    ' Field 10 equal to 1 gives N, anything else S; field 13 equal to 2 gives E,
                    ' anything else O. Fields 8+9 and 11+12 are joined into the coordinate values.
                    If arrDatos(10) = 1 Then
                        lat = "N"
                    Else
                        lat = "S"
                    End If
                    salidaNMEA = salidaNMEA + arrDatos(8) + arrDatos(9) + "," + lat + ","
                    If arrDatos(13) = 2 Then
                        lon = "E"
                    Else
                        lon = "O"
                    End If
                    salidaNMEA = salidaNMEA + arrDatos(11) + arrDatos(12) + "," + lon + ","
                    salidaNMEA = salidaNMEA + arrDatos(14) + ","
                    salidaNMEA = salidaNMEA + arrDatos(15) + ","
                    salidaNMEA = salidaNMEA + arrDatos(16) + ","

                    'Alarmas
                    aco_h = Convert.ToString(CInt(arrDatos(17)), 2).PadLeft(8, "0")
                    ' Fields 17 to 20 become base-2 text padded with leading zeros to eight
                    ' characters, so CharAt can pick single bits by position; e.g. "5" becomes
                    ' "101" and then "00000101".
                    aco_l = Convert.ToString(CInt(arrDatos(18)), 2).PadLeft(8, "0")
                    alr_h = Convert.ToString(CInt(arrDatos(19)), 2).PadLeft(8, "0")
                    alr_l = Convert.ToString(CInt(arrDatos(20)), 2).PadLeft(8, "0")
                    ' Each following line prepends one picked character, so this first pick ends
                    ' up last and the pick on the final line ends up first. The 29 picks use
                    ' positions 0 to 6 of alr_h, 2 to 7 of alr_l and all eight of aco_h and aco_l.
                    Aux = Mod_Funciones.CharAt(alr_h, 2) 'MUA
                    Aux = Mod_Funciones.CharAt(alr_h, 6) + Aux 'DES
                    Aux = Mod_Funciones.CharAt(alr_l, 7) + Aux 'FAC
                    Aux = Mod_Funciones.CharAt(alr_l, 6) + Aux 'SXB
                    Aux = Mod_Funciones.CharAt(alr_l, 5) + Aux 'RA2
                    Aux = Mod_Funciones.CharAt(alr_l, 4) + Aux 'RMM
                    Aux = Mod_Funciones.CharAt(alr_l, 3) + Aux 'TEA
                    Aux = Mod_Funciones.CharAt(alr_l, 2) + Aux 'BAT
                    Aux = Mod_Funciones.CharAt(aco_h, 7) + Aux 'DMC
                    Aux = Mod_Funciones.CharAt(aco_h, 6) + Aux 'DET
                    Aux = Mod_Funciones.CharAt(aco_h, 5) + Aux 'EMI
                    Aux = Mod_Funciones.CharAt(aco_h, 4) + Aux 'EA1
                    Aux = Mod_Funciones.CharAt(aco_h, 3) + Aux 'EA2
                    Aux = Mod_Funciones.CharAt(aco_h, 2) + Aux 'OPT
                    Aux = Mod_Funciones.CharAt(aco_h, 1) + Aux 'REG
                    Aux = Mod_Funciones.CharAt(aco_h, 0) + Aux 'AUM
                    Aux = Mod_Funciones.CharAt(aco_l, 7) + Aux 'SSEC
                    Aux = Mod_Funciones.CharAt(aco_l, 6) + Aux 'A553
                    Aux = Mod_Funciones.CharAt(aco_l, 5) + Aux 'A3
                    Aux = Mod_Funciones.CharAt(aco_l, 4) + Aux 'PRX
                    Aux = Mod_Funciones.CharAt(aco_l, 3) + Aux 'A386
                    Aux = Mod_Funciones.CharAt(aco_l, 2) + Aux 'A9
                    Aux = Mod_Funciones.CharAt(aco_l, 1) + Aux 'A2
                    Aux = Mod_Funciones.CharAt(aco_l, 0) + Aux 'MRT
                    Aux = Mod_Funciones.CharAt(alr_h, 1) + Aux 'A8
                    Aux = Mod_Funciones.CharAt(alr_h, 5) + Aux 'A6
                    Aux = Mod_Funciones.CharAt(alr_h, 3) + Aux 'A4
                    Aux = Mod_Funciones.CharAt(alr_h, 4) + Aux 'GNS
                    Aux = Mod_Funciones.CharAt(alr_h, 0) + Aux 'A7
                    ' Four leading zeros make this field 33 characters long.
                    Aux = "0000" + Aux
                    salidaNMEA = salidaNMEA + Aux + ","
                    ' Fields 21 and 22 feed the second bit field, which together with position 7
                    ' of alr_h takes 11 picks, again built by prepending.
                    ls1 = Convert.ToString(CInt(arrDatos(21)), 2).PadLeft(8, "0")
                    ls2 = Convert.ToString(CInt(arrDatos(22)), 2).PadLeft(8, "0")
                    Aux = Mod_Funciones.CharAt(ls1, 7)  'E1B
                    Aux = Mod_Funciones.CharAt(ls1, 6) + Aux 'E2B
                    Aux = Mod_Funciones.CharAt(ls1, 5) + Aux 'E3B
                    Aux = Mod_Funciones.CharAt(ls1, 4) + Aux 'E4B
                    Aux = Mod_Funciones.CharAt(ls2, 6) + Aux 'ETT
                    Aux = Mod_Funciones.CharAt(ls1, 3) + Aux 'E5B
                    Aux = Mod_Funciones.CharAt(ls1, 2) + Aux 'E6B
                    Aux = Mod_Funciones.CharAt(ls1, 1) + Aux 'E7B
                    Aux = Mod_Funciones.CharAt(ls1, 0) + Aux 'E8B
                    Aux = Mod_Funciones.CharAt(ls2, 7) + Aux 'E9B
                    Aux = Mod_Funciones.CharAt(alr_h, 7) + Aux 'EYS
                    ' Five leading zeros make this field 16 characters long.
                    Aux = "00000" + Aux
                    salidaNMEA = salidaNMEA + Aux + ","
                    ' Fields 24 to 31 are copied in order, then two literal zero fields, then
                    ' fields 32 to 34; field 23 is not written in this layout.
                    salidaNMEA = salidaNMEA + arrDatos(24) + ","
                    salidaNMEA = salidaNMEA + arrDatos(25) + ","
                    salidaNMEA = salidaNMEA + arrDatos(26) + ","
                    salidaNMEA = salidaNMEA + arrDatos(27) + ","
                    salidaNMEA = salidaNMEA + arrDatos(28) + ","
                    salidaNMEA = salidaNMEA + arrDatos(29) + ","
                    salidaNMEA = salidaNMEA + arrDatos(30) + ","
                    salidaNMEA = salidaNMEA + arrDatos(31) + ","
                    salidaNMEA = salidaNMEA + "0,"
                    salidaNMEA = salidaNMEA + "0,"
                    salidaNMEA = salidaNMEA + arrDatos(32) + ","
                    salidaNMEA = salidaNMEA + arrDatos(33) + ","
                    ' The last field has no trailing comma, so the checksum text follows it
                    ' directly.
                    salidaNMEA = salidaNMEA + arrDatos(34) 'd1
                    ' CheckSum receives the whole sentence built so far, including the leading
                    ' "$", and its return value is appended unchanged.
                    salidaNMEA = salidaNMEA + Mod_Funciones.CheckSum(salidaNMEA)
                    Return salidaNMEA
                Case Else
                    ' Any other first field, including an unrecognised one, takes this layout. The
                    ' header, flag, coordinates and fields 14 to 16 are written the same way as
                    ' for MMB02.
                    salidaNMEA = "$MT300,01,," + arrDatos(1) + ","
                    salidaNMEA = salidaNMEA + arrDatos(2) + arrDatos(3) + arrDatos(4) + "," 'bi
                    salidaNMEA = salidaNMEA + arrDatos(5) + arrDatos(6) + arrDatos(7) + "," 'cm
                    If arrDatos(28) = 8 Or arrDatos(28) = 9 Then
                        salidaNMEA = salidaNMEA + "1,"  'VAL
                    Else
                        salidaNMEA = salidaNMEA + "0,"  'VAL
                    End If
                    If arrDatos(10) = 1 Then
                        lat = "N"
                    Else
                        lat = "S"
                    End If
                    salidaNMEA = salidaNMEA + arrDatos(8) + arrDatos(9) + "," + lat + "," 'Latitud
                    If arrDatos(13) = 2 Then
                        lon = "E"
                    Else
                        lon = "O"
                    End If
                    salidaNMEA = salidaNMEA + arrDatos(11) + arrDatos(12) + "," + lon + "," 'Longitud
                    salidaNMEA = salidaNMEA + arrDatos(14) + ","  'AMSL
                    salidaNMEA = salidaNMEA + arrDatos(15) + ","  'IAS
                    salidaNMEA = salidaNMEA + arrDatos(16) + ","  'HDG

                    ' The eight bits of field 17 open this field in their own order. Five bits of
                    ' field 18, at positions 7, 6, 3, 5 and 4, follow them, then three zeros, for
                    ' 16 characters.
                    acs = Convert.ToString(CInt(arrDatos(17)), 2).PadLeft(8, "0")  'ACO high
                    alr = Convert.ToString(CInt(arrDatos(18)), 2).PadLeft(8, "0")  'ACO low
                    'ACS high
                    acs = acs + Mod_Funciones.CharAt(alr, 7)  'A08
                    acs = acs + Mod_Funciones.CharAt(alr, 6)  'RA2
                    acs = acs + Mod_Funciones.CharAt(alr, 3)  'BVR
                    acs = acs + Mod_Funciones.CharAt(alr, 5)  'FAC
                    acs = acs + Mod_Funciones.CharAt(alr, 4)  'GNS
                    acs = acs + "000"
                    salidaNMEA = salidaNMEA + acs + ","  'ACS
                    ' Only positions 7 and 4 of field 19 are used. Position 7 becomes an
                    ' 8-character field padded on the right, e.g. "1" becomes "10000000".
                    altr_l = Convert.ToString(CInt(arrDatos(19)), 2).PadLeft(8, "0")
                    salidaNMEA = salidaNMEA + Mod_Funciones.CharAt(altr_l, 7).PadRight(8, "0") + ","  'ALR
                    ' Fields 20 and 21 are copied, then a literal "000" field, then field 22.
                    salidaNMEA = salidaNMEA + arrDatos(20) + ","  'G7
                    salidaNMEA = salidaNMEA + arrDatos(21) + ","  'G8
                    salidaNMEA = salidaNMEA + "000,"  'Vacio
                    salidaNMEA = salidaNMEA + arrDatos(22) + ","  'DOP
                    ' Field 23, as base-2 text of at least seven characters, gets position 4 of
                    ' field 19 prepended and is parsed back to decimal. E.g. "5" gives "0000101",
                    ' and with a prefix of "1" that is "10000101" = 133. Values over 127 give
                    ' longer text, e.g. 200 with prefix 1 is 456; text over 16 bits throws and
                    ' ends in the catch.
                    ssg = Convert.ToString(CInt(arrDatos(23)), 2).PadLeft(7, "0")
                    ssg = Mod_Funciones.CharAt(altr_l, 4) + ssg
                    salidaNMEA = salidaNMEA + CStr(CInt(Convert.ToInt16(ssg, 2))) + ","  'SSG
                    ' Fields 24 and 25 close the sentence; the checksum follows field 25 with no
                    ' comma.
                    salidaNMEA = salidaNMEA + arrDatos(24) + ","
                    salidaNMEA = salidaNMEA + arrDatos(25) 'SND
                    salidaNMEA = salidaNMEA + Mod_Funciones.CheckSum(salidaNMEA)
                    Return salidaNMEA
            End Select
            Return ""
        Catch ex As Exception

            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Opens a new TcpClient only when none exists or the current one is not connected, stores its
    ''' stream in Stm, starts LeerSocket on a new thread and returns True. Connect blocks the
    ''' calling thread until it succeeds or fails. When a connected client already exists, nothing
    ''' is done and the result is False, the default of a Boolean function that reaches its end.
    ''' </summary>
    Public Function ConectarTcp(ByVal IpHost As String, ByVal PuertoHost As Integer) As Boolean
        Try
            If tcpClnt Is Nothing OrElse tcpClnt.Connected = False Then
                tcpClnt = New TcpClient
                tcpClnt.Connect(IpHost, PuertoHost)
                Stm = tcpClnt.GetStream()
                ' The reader thread must start after Stm is set, because LeerSocket reads from Stm
                ' directly.
                tcpThd = New Thread(AddressOf LeerSocket)
                tcpThd.Start()
                Return True
            End If
        Catch ex As Exception
            ' On failure the user sees a message box and the cause is also logged in red before
            ' False is returned.
            MsgBox("943 Error: " + ex.Message, MsgBoxStyle.Critical, "Error")
            Logear("", "No se ha podido establecer conexión con el puerto TCP/IP, causa: " + ex.Message + vbNewLine, Color.Red)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Aborts the reader thread first so it stops reading, then closes client and stream; any
    ''' exception during shutdown is ignored.
    ''' </summary>
    Public Sub DesconectarTcp()
        Try
            If tcpThd IsNot Nothing Then tcpThd.Abort()
            If tcpClnt IsNot Nothing Then tcpClnt.Close()
            If Stm IsNot Nothing Then Stm.Close()
        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Appends a CR LF pair, encodes as ASCII (characters outside ASCII become "?") and writes
    ''' synchronously on the calling thread. While Stm is Nothing nothing is sent and no error is
    ''' shown; a write error is reported in a message box.
    ''' </summary>
    Public Sub EnviarDatosTcp(ByVal Datos As String)
        Try
            Datos = Datos + vbNewLine
            Dim buffer() As Byte = Encoding.ASCII.GetBytes(Datos)
            If Stm IsNot Nothing Then Stm.Write(buffer, 0, buffer.Length)

        Catch ex As Exception
            MsgBox("Error: " + ex.Message(), MsgBoxStyle.Critical, "")
        End Try

    End Sub

    ''' <summary>
    ''' Runs on the thread started by ConectarTcp: each Read blocks until data arrives, and each
    ''' chunk is logged and passed whole to AnalizarDatosDeEntradaCOMoTCP. A chunk is whatever the
    ''' stream delivered, so it may hold part of a line or several lines. The loop ends when Read
    ''' returns 0 because the remote end closed, or on an exception; stream and client are then
    ''' closed.
    ''' </summary>
    Private Sub LeerSocket()
        Dim buffer() As Byte
        Dim cadenaRec As String = ""
        Dim lidos As Long = 0
        Dim tramaAux As String = " "


        Try

            While True
                ' A fresh buffer of 10,241 bytes (indexes 0 to 10240) is allocated for every read.
                buffer = New Byte(0 To 10240) {}
                Dim numBytesLeidos As Integer = Stm.Read(buffer, 0, buffer.Length)
                If numBytesLeidos = 0 Then Exit While
                ' Trimming to the byte count keeps GetString from decoding the unused zero bytes
                ' of the buffer.
                ReDim Preserve buffer(0 To numBytesLeidos - 1)
                Logear("TCPIP <<< :", Encoding.ASCII.GetString(buffer), Color.Violet)
                ' This call runs on the reader thread, not the UI thread.
                AnalizarDatosDeEntradaCOMoTCP(Encoding.ASCII.GetString(buffer))
            End While

        Catch thabo As System.Threading.ThreadAbortException
            ' An Abort from DesconectarTcp ends the blocked Read here.
            If tcpClnt IsNot Nothing Then
                tcpThd.Abort()
            End If


        Catch ex As Exception

        End Try

        If Stm IsNot Nothing Then Stm.Close()
        If tcpClnt IsNot Nothing Then tcpClnt.Close()

    End Sub

    ''' <summary>
    ''' Takes the last complete frame out of an accumulating buffer passed ByRef; a frame starts at
    ''' "$" and ends before a carriage return. The buffer keeps only what follows the last carriage
    ''' return, so earlier complete frames in the same text are dropped. Example: "$A,1" CR "$B,2"
    ''' CR "$C" returns "$B,2" and leaves "$C" in DatosIn.
    ''' </summary>
    Private Function DeterminarTrama(ByRef DatosIn As String) As String
        Dim Trama As Long
        Dim NumTrama As Long
        Dim tramaAux As String
        Try
            NumTrama = 0
            Trama = 0
            tramaAux = ""
            'Busco la ultima marca de final de trama
            Trama = InStrRev(DatosIn, vbCr)
            'si no hay busco el simbolo dolar
            If Trama = 0 Then
                NumTrama = InStrRev(DatosIn, "$")
                'SI NO CONTIENE EL SIMBOLO DOLAR BORRO LOS DATOS PORQUE SERÁN BASURA
                If NumTrama = 0 Then
                    DatosIn = ""
                    Return ""
                Else
                    'DeberÁ contener el simbolo dolloar pero no el final de trama vbcr
                    DatosIn = Mid(DatosIn, NumTrama)
                    Return ""
                End If
            End If
            'Si hay vcbr 
            tramaAux = Mid(DatosIn, 1, Trama - 1)
            ' Only the text before the last carriage return is searched for its last "$". A
            ' carriage return at position 1 gives empty text, so nothing is returned and only the
            ' remainder is kept.
            NumTrama = InStrRev(tramaAux, "$")
            'Elimino el final de trama de la mezcla de datos de entrada
            DatosIn = Mid(DatosIn, Trama + 1)
            'Se tiene una cadena de datos que posiblemente contenga varia tramas
            If NumTrama > 0 Then
                'Si contiene la marca de inicio, devuelvo la trama hallada, contando desde la marca de inicio
                'hasta el fin
                Return Mid(tramaAux, NumTrama)
            End If
            ' A segment with no "$" is discarded; e.g. for "abc" CR "$X" the result is empty and
            ' "$X" stays in DatosIn.
            Return ""

        Catch ex As Exception
            Return ""
        End Try


    End Function

    ''' <summary>
    ''' Gestiona cuando se reciben datos a través de TCP
    ''' </summary>
    Private Sub WinSockCliente_DatosRecibidos(ByVal datos As String) Handles Me.DatosRecibidos
        ' The event may be raised off the UI thread. BeginInvoke queues ProcesarTrama_Entrada on
        ' the UI thread and returns without waiting for it to run.
        If Me.InvokeRequired Then
            Dim del As New Delegate_ProcesarTrama_Entrada(AddressOf ProcesarTrama_Entrada)
            Me.BeginInvoke(del, New Object() {datos})
        Else
            ProcesarTrama_Entrada(datos)

        End If


    End Sub

#End Region


    Private Sub mnuSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSalir.Click
        Me.Close()
    End Sub

    Private Sub mnuVerFabricante_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Setting Parent adds the firmware tab to TabControlPrincipal after the tabs already
        ' there.
        TabFirmware.Parent = TabControlPrincipal
    End Sub

    ''' <summary>
    ''' A checked item inserts its tab only when it is not already shown, and the Parent check
    ''' prevents a second copy. An unchecked item detaches the tab by clearing Parent, while the
    ''' form field keeps the TabPage for later reinsertion. The layout is saved after every change,
    ''' and the coordinator tab always goes to index 0.
    ''' </summary>
    Private Sub mnuVerCoordinador_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuVerCoordinador.Click
        If mnuVerCoordinador.Checked Then
            If tabCoordinador.Parent Is Nothing Then TabControlPrincipal.TabPages.Insert(0, tabCoordinador)
        Else
            tabCoordinador.Parent = Nothing
        End If

        GuardarConfiguracionPestanyas()
    End Sub

    Private Sub mnuVerConfigurarMTU400_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuVerConfigurarMTU400.Click
        If mnuVerConfigurarMTU400.Checked Then
            ' The insertion index counts only the shown tabs that come before this one in menu
            ' order, so tabs keep the menu's order whatever is hidden.
            If tabMTU400.Parent Is Nothing Then TabControlPrincipal.TabPages.Insert(PosicionRelativaTab(mnuVerConfigurarMTU400.Name), tabMTU400)
        Else
            tabMTU400.Parent = Nothing
        End If

        GuardarConfiguracionPestanyas()
    End Sub

    Private Sub mnuVerConfigurarER_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuVerConfigurarER.Click
        If mnuVerConfigurarER.Checked Then
            If tabER.Parent Is Nothing Then TabControlPrincipal.TabPages.Insert(PosicionRelativaTab(mnuVerConfigurarER.Name), tabER)
        Else
            tabER.Parent = Nothing
        End If

        GuardarConfiguracionPestanyas()
    End Sub

    Private Sub mnuVerEstadoER_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuVerEstadoER.Click
        If mnuVerEstadoER.Checked Then
            If tabEstadoER.Parent Is Nothing Then TabControlPrincipal.TabPages.Insert(PosicionRelativaTab(mnuVerEstadoER.Name), tabEstadoER)
        Else
            tabEstadoER.Parent = Nothing
        End If

        GuardarConfiguracionPestanyas()
    End Sub

    Private Sub mnuVerResumenER_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuVerResumenER.Click
        If mnuVerResumenER.Checked Then
            If tabResumenER.Parent Is Nothing Then TabControlPrincipal.TabPages.Insert(PosicionRelativaTab(mnuVerResumenER.Name), tabResumenER)
        Else
            tabResumenER.Parent = Nothing
        End If

        GuardarConfiguracionPestanyas()
    End Sub

    Private Sub mnuVerMMB02_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuVerMMB02.Click
        If mnuVerMMB02.Checked Then
            If tabMMB02.Parent Is Nothing Then TabControlPrincipal.TabPages.Insert(PosicionRelativaTab(mnuVerMMB02.Name), tabMMB02)
        Else
            tabMMB02.Parent = Nothing
        End If

        GuardarConfiguracionPestanyas()
    End Sub

    Private Sub mnuVerEstadoMMB02_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuVerEstadoMMB02.Click
        If mnuVerEstadoMMB02.Checked Then
            If tabEstadoMMB02.Parent Is Nothing Then TabControlPrincipal.TabPages.Insert(PosicionRelativaTab(mnuVerEstadoMMB02.Name), tabEstadoMMB02)
        Else
            tabEstadoMMB02.Parent = Nothing
        End If

        GuardarConfiguracionPestanyas()
    End Sub

    Private Sub mnuVerResumenMMB02_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuVerResumenMMB02.Click
        If mnuVerResumenMMB02.Checked Then
            If tabResumenMMB02.Parent Is Nothing Then TabControlPrincipal.TabPages.Insert(PosicionRelativaTab(mnuVerResumenMMB02.Name), tabResumenMMB02)
        Else
            tabResumenMMB02.Parent = Nothing
        End If

        GuardarConfiguracionPestanyas()
    End Sub

    Private Sub mnuVerTelemando_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuVerTelemando.Click
        If mnuVerTelemando.Checked Then
            If tabTelemando.Parent Is Nothing Then TabControlPrincipal.TabPages.Insert(PosicionRelativaTab(mnuVerTelemando.Name), tabTelemando)
        Else
            tabTelemando.Parent = Nothing
        End If

        GuardarConfiguracionPestanyas()
    End Sub


    ''' <summary>
    ''' Funcion que gestiona el orden de las pestanyas para que se pueda mantener un correcto orden de las pestanyas 
    ''' </summary>
    Private Function PosicionRelativaTab(ByVal entrada As String) As Integer
        ' Walks the items of the mnuVerPaneles menu in order until the one named entrada. i counts
        ' the items before it and j those whose tab is currently detached, so i - j is the number
        ' of shown tabs ahead of it. Example: target fourth, one of the three before hidden, gives
        ' 3 - 1 = 2. Items outside the Select list count in i but never in j, and a name not found
        ' counts every item. Any error, such as an entry failing the loop's cast to
        ' ToolStripMenuItem, returns 0.
        Try

            Dim i As Integer
            Dim j As Integer
            Dim Encontrado As Boolean
            Dim cntrl As ToolStripMenuItem
            Dim mnuctrl As ToolStripMenuItem
            mnuctrl = CType(MenuStrip1.Items.Item("mnuVerPaneles"), ToolStripMenuItem)
            i = 0
            j = 0
            Encontrado = False
            For Each cntrl In mnuctrl.DropDownItems
                If Encontrado = False Then
                    If cntrl.Name = entrada Then
                        Encontrado = True
                    Else
                        i = i + 1
                        Select Case cntrl.Name
                            Case "mnuVerCoordinador"
                                If tabCoordinador.Parent Is Nothing Then j = j + 1
                            Case "mnuVerConfigurarMTU400"
                                If tabMTU400.Parent Is Nothing Then j = j + 1
                            Case "mnuVerConfigurarER"
                                If tabER.Parent Is Nothing Then j = j + 1
                            Case "mnuVerEstadoER"
                                If tabEstadoER.Parent Is Nothing Then j = j + 1
                            Case "mnuVerResumenER"
                                If tabResumenER.Parent Is Nothing Then j = j + 1
                            Case "mnuVerMMB02"
                                If tabMMB02.Parent Is Nothing Then j = j + 1
                            Case "mnuVerEstadoMMB02"
                                If tabEstadoMMB02.Parent Is Nothing Then j = j + 1
                            Case "mnuVerResumenMMB02"
                                If tabResumenMMB02.Parent Is Nothing Then j = j + 1
                            Case "mnuVerTelemando"
                                If tabTelemando.Parent Is Nothing Then j = j + 1
                        End Select
                    End If
                End If
            Next
            Return i - j
        Catch ex As Exception
            Return 0
        End Try

    End Function

    Private Sub mnuNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNuevo.Click
        Dim tabPageAux As TabPage
        ' Any exception stops the reset at that point and is ignored, leaving the remaining fields
        ' unchanged.
        Try
            ' The user must confirm with resource text 1004; answering No leaves everything as it
            ' is.
            If MsgBox(mvarCadenasRecursos(1004), MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

            'Solo se mantienen telemando, firmware y configuración, y se borra el resto.
            Me.cmbEstadoRegistroBalizas.Items.Clear()
            Me.cmbMMBEstadoRegistroBalizas.Items.Clear()
            ' Only tabs currently in TabControlPrincipal are visited, so detached tabs are not
            ' passed to Borrar_Formulario; the three kept tabs are matched by exact Name.
            For Each tabPageAux In TabControlPrincipal.TabPages
                If Not (tabPageAux.Name = "tabTelemando") And Not (tabPageAux.Name = "TabFirmware") And Not (tabPageAux.Name = "tabConfiguracion") Then
                    Borrar_Formulario(tabPageAux)
                End If
            Next

            ' The fifth status label takes resource text 262, so the S numbering continues with S5
            ' on the sixth label.
            Me.lblmmbEstado1.Text = "S1 "
            Me.lblmmbEstado2.Text = "S2 "
            Me.lblmmbEstado3.Text = "S3 "
            Me.lblmmbEstado4.Text = "S4 "
            Me.lblmmbEstado5.Text = mvarCadenasRecursos(262)
            Me.lblmmbEstado6.Text = "S5 "
            Me.lblmmbEstado7.Text = "S6 "
            Me.lblmmbEstado8.Text = "S7 "
            Me.lblmmbEstado9.Text = "S8 "
            Me.lblmmbEstado10.Text = "S9 "

            Me.lblMMBAlarma9.Text = "E1 "
            Me.lblMMBAlarma10.Text = "E2 "
            Me.lblMMBAlarma11.Text = "E3 "
            Me.lblMMBAlarma12.Text = "E4 "
            Me.lblMMBAlarma13.Text = "E5 "
            Me.lblMMBAlarma14.Text = "E6 "
            Me.lblMMBAlarma15.Text = "E7 "
            Me.lblMMBAlarma16.Text = "E8 "
            Me.lblMMBAlarma17.Text = "E9 "
            Me.lblMMBAlarma18.Text = "E10 "
            Me.lblMMBAlarma19.Text = "E11 "
            Me.lblMMBAlarma20.Text = "E12 "
            Me.lblMMBAlarma21.Text = "E13 "
            Me.lblMMBAlarma22.Text = "E14 "
            Me.lblMMBAlarma23.Text = "E15 "
            Me.lblMMBAlarma24.Text = "E16 "

            Me.lblMMBAlarma3.Text = "A1 "
            Me.lblMMBAlarma4.Text = "A2 "
            Me.lblMMBAlarma5.Text = "A3 "
            Me.lblMMBAlarma6.Text = "A4 "
            Me.lblMMBAlarma7.Text = "A5 "
            Me.lblMMBAlarma8.Text = "A6 "

            Me.lblmmbTelEstado1.Text = "S1 "
            Me.lblmmbTelEstado2.Text = "S2 "
            Me.lblmmbTelEstado3.Text = "S3 "
            Me.lblmmbTelEstado4.Text = "S4 "
            Me.lblmmbTelEstado5.Text = mvarCadenasRecursos(262)
            Me.lblmmbTelEstado6.Text = "S5 "
            Me.lblmmbTelEstado7.Text = "S6 "
            Me.lblmmbTelEstado8.Text = "S7 "
            Me.lblmmbTelEstado9.Text = "S8 "
            Me.lblmmbTelEstado10.Text = "S9 "

            Me.txtTelmmbNombre.Text = ""
            Me.txtTelmmbNumeroBaliza.Text = ""

            Me.txtTelemandoNombre.Text = ""
            Me.txtTelemandoNumero.Text = ""

            ' Every indicator gets the same Image object as pboxIconoGris, a shared reference
            ' rather than a copy.
            Me.picMMBTelEstado1.Image = Me.pboxIconoGris.Image
            Me.picMMBTelEstado2.Image = Me.pboxIconoGris.Image
            Me.picMMBTelEstado3.Image = Me.pboxIconoGris.Image
            Me.picMMBTelEstado4.Image = Me.pboxIconoGris.Image
            Me.picMMBTelEstado5.Image = Me.pboxIconoGris.Image
            Me.picMMBTelEstado6.Image = Me.pboxIconoGris.Image
            Me.picMMBTelEstado7.Image = Me.pboxIconoGris.Image
            Me.picMMBTelEstado8.Image = Me.pboxIconoGris.Image
            Me.picMMBTelEstado9.Image = Me.pboxIconoGris.Image
            Me.picMMBTelEstado10.Image = Me.pboxIconoGris.Image
            Me.picMMBTelEstado11.Image = Me.pboxIconoGris.Image
        Catch ex As Exception

        End Try
    End Sub

    Private Sub mnuAbrir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAbrir.Click
        ' The progress bar stays visible only while LeerParametrosDeArchivo runs synchronously on
        ' the UI thread.
        Call MostrarBarraProgreso(True)
        LeerParametrosDeArchivo(True)
        Call MostrarBarraProgreso(False)

    End Sub

End Class
