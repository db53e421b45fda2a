''' <summary>
''' Lectura de los parámetros de la baliza MTU300 (pestaña tabER) y relleno del resumen de estado
''' (dgvEstado). Las respuestas llegan tal como las guarda ProcesarTrama_Entrada: sin el "*HH" final
''' y con los campos vacíos rellenos con un espacio. La decodificación de cada dirección y la
''' visibilidad de cada parámetro son las del lector de ficheros .sbd (MTU300_MostrarValorParametro,
''' MTU300_VisibilidadParametro y MTU300_ParametroProgramado en Mod_MTU300_Main), así que una
''' respuesta y un fichero con los mismos bytes dejan el formulario igual.
''' Ningún miembro deja escapar una excepción: MTU300_ComprobarRespuestaTrama guardaría la respuesta
''' y la volvería a procesar en cada sondeo.
''' </summary>
Module Mod_MTU300_LeerParametros

    ''' <summary>
    ''' Columnas Column1 a Column13 de dgvEstado: carácter de alarmas del estado que muestra cada una.
    ''' Es el orden de las imágenes de la pestaña de estado: pboxEstado11 (carácter 10) es la alarma de
    ''' comunicación MF12 y va en Column13, pboxEstado12 (carácter 11) la entrada externa 4 en
    ''' Column11 y pboxEstado13 (carácter 12) el destello erróneo en Column12.
    ''' </summary>
    Private ReadOnly AlarmaDeColumnaEstado() As Integer = {0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 11, 12, 10}

    ''' <summary>
    ''' Botón "Leer" de tabER. Borra la pestaña (conservando nombre, número y conexión directa), la
    ''' deja con todos los parámetros visibles, pide qué parámetros tiene la baliza (trama 82) y lee
    ''' los bloques 0/35, 35/40 y 75/38, que son los que escribe MTU300_EscribirMemoriaMTU300, y el
    ''' bloque 249/7 con la identidad del equipo. Con chkRS232Directo marcado las tramas van sin
    ''' nombre ni número, por ejemplo "$MTUPC,02,,,0,35".
    ''' </summary>
    Public Sub MTU300_LeerMemoria()
        Dim IdRemoto As String = ""
        Dim NumRemoto As String = ""
        Try
            'Nombre y número de la baliza, o vacíos por conexión directa (mensaje 1017 si no hay ninguno)
            If Not MTU300_DestinoTramas(IdRemoto, NumRemoto) Then Exit Sub

            'Borramos la pestaña, guardando antes lo que identifica a la baliza para restablecerlo
            Dim nombre As String = frmMain.txtIDBaliza.Text
            Dim numero As String = frmMain.txtNumBaliza.Text
            Dim directo As CheckState = frmMain.chkRS232Directo.CheckState
            Borrar_Formulario(frmMain.tabER)
            frmMain.txtIDBaliza.Text = nombre
            frmMain.txtNumBaliza.Text = numero
            frmMain.chkRS232Directo.CheckState = directo

            'Todos visibles: la respuesta 82 oculta después los que la baliza no tiene
            HacerVisiblesParametros_MTU300(True)

            'Parámetros visibles (página 0)
            Dim sTramasVisibles(0) As String
            sTramasVisibles(0) = "$MTUPC,82," & IdRemoto & "," & NumRemoto & ",0"
            LastTramaParametrosVisiblesMTU300 = ""
            MTU300_Enviar_VectorTramasYProcesarRespuesta(sTramasVisibles, "82")
            ' Si se ha abortado la espera de la 82 no se sigue con la lectura.
            If mvarAbortarProcesoActualBP = True Then Exit Sub

            'Bloques de parámetros: dirección de inicio y número de bytes
            Dim sTramasLectura(3) As String
            sTramasLectura(0) = "$MTUPC,02," & IdRemoto & "," & NumRemoto & ",0,35"
            sTramasLectura(1) = "$MTUPC,02," & IdRemoto & "," & NumRemoto & ",35,40"
            sTramasLectura(2) = "$MTUPC,02," & IdRemoto & "," & NumRemoto & ",75,38"
            ' Identidad del equipo: tipo, hardware, firmware, número de serie y fecha de fabricación.
            sTramasLectura(3) = "$MTUPC,02," & IdRemoto & "," & NumRemoto & ",249,7"
            LastTramaConfLecturaMTU300 = ""
            MTU300_Enviar_VectorTramasYProcesarRespuesta(sTramasLectura, "02")
        Catch ex As Exception
            MostrarBarraProgreso(False)
            MsgBox("Error MTU300_LeerMemoria: " & ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Número de bytes que se pide en cada bloque de lectura MTU300, según su dirección de inicio: los
    ''' tres bloques de parámetros y la identidad (MTU300_LeerMemoria), y los bloques de memoria y
    ''' calibración de radio, que son los que escriben MTU300_EscribirMemoriaRadio y
    ''' MTU300_EscribirCalibracionRadio. -1 para cualquier otra dirección.
    ''' </summary>
    Private Function MTU300_LongitudBloqueLectura(ByVal direccion As Integer) As Integer
        Select Case direccion
            Case 0
                Return 35
            Case 35
                Return 40
            Case 75
                Return 38
            Case 249
                Return 7
            Case 7936, 7968, 8000, 8032, 8064, 8096, 8128
                Return 32
            Case 8160
                Return 4
            Case Else
                Return -1
        End Select
    End Function

    ''' <summary>
    ''' Procesa una respuesta de lectura "$MT300,02,nombre,número,A,L,v0,...": el campo 6 + k es el
    ''' byte de la dirección A + k. Solo se aceptan respuestas de código 02 (las de código 23 llegan al
    ''' mismo buffer) y bloques cuya longitud L es la que se pidió para A. Cada control se rellena
    ''' esté visible o no, porque la escritura envía también los ocultos. Un valor que un control no
    ''' admite (un índice fuera del combo) deja ese control como estaba y se sigue con el resto.
    ''' </summary>
    Public Sub MTU300_ProcesarConfirmacionLectura(ByVal trama As String)
        Try
            Dim sCampos() As String = trama.Split(","c)
            If sCampos.Length < 6 Then Exit Sub
            'Solo respuestas de lectura de parámetros (02)
            If Not IsNumeric(sCampos(1)) Then Exit Sub
            If CInt(sCampos(1)) <> 2 Then Exit Sub
            If Not IsNumeric(sCampos(4)) Or Not IsNumeric(sCampos(5)) Then Exit Sub
            Dim direccion As Integer = CInt(sCampos(4))
            Dim longitud As Integer = CInt(sCampos(5))
            'Si no es el tamaño pedido para esa dirección no procesamos la respuesta
            If longitud <> MTU300_LongitudBloqueLectura(direccion) Then Exit Sub
            If sCampos.Length < 6 + longitud Then Exit Sub

            If direccion >= 7936 Then
                MTU300_RellenarBloqueRadio(direccion, longitud, sCampos)
                Exit Sub
            End If

            'Bytes del bloque, indexados por dirección como los del fichero .sbd
            Dim tDatos(255) As Byte
            Dim k As Integer
            For k = 0 To longitud - 1
                tDatos(direccion + k) = MTU300_ByteDeCampo(sCampos(6 + k))
            Next
            For k = 0 To longitud - 1
                Try
                    MTU300_MostrarValorParametro(direccion + k, tDatos)
                Catch ex As Exception
                    frmMain.Logear("", " - MTU300: valor no válido en la dirección " & (direccion + k) & ": " & ex.Message, Color.Red)
                End Try
            Next
        Catch ex As Exception
            frmMain.Logear("", " - MTU300: respuesta de lectura no procesada: " & ex.Message, Color.Red)
        End Try
    End Sub

    ''' <summary>
    ''' Valor de un byte recibido como texto decimal. Un campo vacío (" ", como llegan los huecos de
    ''' relleno del ID y del password) o que no es un byte vale 0.
    ''' </summary>
    Private Function MTU300_ByteDeCampo(ByVal campo As String) As Byte
        Dim s As String = campo.Trim
        If IsNumeric(s) Then
            If CDbl(s) >= 0 And CDbl(s) <= 255 Then Return CByte(s)
        End If
        Return 0
    End Function

    ''' <summary>
    ''' Bloques de memoria (7936 + 32n, n de 0 a 3) y calibración (8064 + 32n, n de 0 a 2, y 8160 con 4
    ''' bytes) de la radio: el bloque de 7936 + 32n llena las filas 2n y 2n + 1 de dgvMemoriaRadio, 16
    ''' bytes por fila en las columnas 1 a 16, y lo mismo dgvCalibracionRadio desde 8064; 8160 llena
    ''' las columnas 1 a 4 de la fila 6. Es el formato de MTU300_EscribirMemoriaRadio y
    ''' MTU300_EscribirCalibracionRadio. Las filas que falten se añaden.
    ''' </summary>
    Private Sub MTU300_RellenarBloqueRadio(ByVal direccion As Integer, ByVal longitud As Integer, ByVal sCampos() As String)
        Dim grid As DataGridView
        Dim primeraDireccion As Integer
        If direccion < 8064 Then
            grid = frmMain.dgvMemoriaRadio
            primeraDireccion = 7936
        Else
            grid = frmMain.dgvCalibracionRadio
            primeraDireccion = 8064
        End If
        Dim k As Integer
        Dim fila As Integer
        For k = 0 To longitud - 1
            fila = (direccion - primeraDireccion + k) \ 16
            While grid.Rows.Count <= fila
                grid.Rows.Add()
            End While
            grid.Item(1 + (k Mod 16), fila).Value = sCampos(6 + k).Trim
        Next
    End Sub

    ''' <summary>
    ''' Una fila por baliza en dgvEstado (tabResumenER), a partir de una trama de estado
    ''' "$MT300,01|12,nombre,número,ddmmyy,hhmmss,resultado,lat,N/S,lon,E/W,satélites,QGPS,distancia,
    ''' 13 alarmas,4 estados,V,A,panel acumulado,panel instantáneo,temperatura,rpm,rsi", con los campos
    ''' que lee MTU300_ProcesarEstadoBaliza y con sus mismos formatos. Se actualiza la fila cuyo colNum
    ''' es el número de la trama y, si no hay ninguna, se añade. Una trama que no se puede leer no
    ''' toca la tabla.
    ''' </summary>
    Public Sub RellenarGrid_EstadoBaliza(ByVal trama As String)
        Try
            Dim sCampos() As String = trama.Split(","c)
            If sCampos.Length < 23 Then Exit Sub
            Dim i As Integer
            For i = 0 To sCampos.Length - 1
                sCampos(i) = sCampos(i).Trim
            Next

            'Primero todos los textos, para no dejar una fila a medias si la trama está mal
            Dim sEstado As String
            If CharAt(sCampos(15), 0) = "1" Then
                sEstado = mvarCadenasRecursos(1056)
            Else
                sEstado = mvarCadenasRecursos(1057)
            End If
            Dim sResultado As String = mvarCadenasRecursos(1055)
            If IsNumeric(sCampos(6)) Then
                If CInt(sCampos(6)) = 0 Then sResultado = mvarCadenasRecursos(1054)
            End If
            Dim sFechaHora As String = MTU300_FormatearFechaEstado(sCampos(4)) & " - " & MTU300_FormatearHoraEstado(sCampos(5))
            Dim sPosicion As String
            Try
                sPosicion = MTU300_FormatearLatitudEstado(sCampos(7), sCampos(8)) & " - " & MTU300_FormatearLongitudEstado(sCampos(9), sCampos(10))
            Catch ex As Exception
                ' Sin posición (por ejemplo, sin fijar el GPS) la fila se rellena igual.
                sPosicion = ""
            End Try
            Dim sTemperatura As String = sCampos(20)
            If IsNumeric(sCampos(20)) Then sTemperatura = MTU300_FormatearTemperaturaEstado(sCampos(20))

            'Fila de la baliza: la que tiene su número o una nueva
            Dim fila As Integer = -1
            With frmMain.dgvEstado
                For i = 0 To .Rows.Count - 1
                    If CStr(.Item("colNum", i).Value).Trim = sCampos(3) Then
                        fila = i
                        Exit For
                    End If
                Next
                If fila < 0 Then fila = .Rows.Add()

                .Item("colNum", fila).Value = sCampos(3)
                .Item("colNombre", fila).Value = sCampos(2)
                .Item("colEstado", fila).Value = sEstado
                .Item("colFechaHora", fila).Value = sFechaHora
                .Item("colResultado", fila).Value = sResultado
                .Item("colLastLong", fila).Value = sPosicion
                .Item("colNumSat", fila).Value = sCampos(11)
                .Item("colQGPS", fila).Value = sCampos(12)
                .Item("colDist", fila).Value = sCampos(13) & " m."
                .Item("colTbat", fila).Value = sCampos(16) & " V"
                .Item("colCbat", fila).Value = sCampos(17) & " A"
                .Item("colCPanSol", fila).Value = sCampos(19)
                .Item("colPanSolAcum", fila).Value = sCampos(18)
                .Item("colTemp", fila).Value = sTemperatura
                .Item("colRev", fila).Value = sCampos(21) & " RPM"
                .Item("colError", fila).Value = sCampos(22)

                'Alarmas: "1" en rojo, cualquier otro carácter en verde
                For i = 0 To 12
                    If CharAt(sCampos(14), AlarmaDeColumnaEstado(i)) = "1" Then
                        .Item("Column" & (i + 1), fila).Value = frmMain.pboxIconoRojo.Image
                    Else
                        .Item("Column" & (i + 1), fila).Value = frmMain.pboxIconoVerde.Image
                    End If
                Next
                'Salidas 1 a 3 (caracteres 1 a 3 del estado): "0" en gris, cualquier otro en verde
                For i = 1 To 3
                    If CharAt(sCampos(15), i) = "0" Then
                        .Item("Column" & (13 + i), fila).Value = frmMain.pboxIconoGris.Image
                    Else
                        .Item("Column" & (13 + i), fila).Value = frmMain.pboxIconoVerde.Image
                    End If
                Next
            End With
        Catch ex As Exception
            frmMain.Logear("", " - MTU300: trama de estado no añadida al resumen: " & ex.Message, Color.Red)
        End Try
    End Sub

    ''' <summary>
    ''' Respuesta "$MT300,82,nombre,número,0,f0,...,f31" a la petición de parámetros visibles: el flag de
    ''' la dirección a es el bit (a Mod 8) de f(a \ 8), como los flags del .sbd y la página 0 de la
    ''' MMB02. Cada parámetro se muestra u oculta, con sus etiquetas, según el flag de su primera
    ''' dirección, igual que en LeerFicheroIridium. Un campo vacío no cambia ningún parámetro de su
    ''' byte. Solo hay página 0: una respuesta de otra página se ignora.
    ''' </summary>
    Public Sub ProcesarTramaParametrosVisibles_MTU300(ByVal trama As String)
        Try
            Dim sCampos() As String = trama.Split(","c)
            If sCampos.Length < 6 Then Exit Sub
            If IsNumeric(sCampos(4)) Then
                If CInt(sCampos(4)) <> 0 Then Exit Sub
            End If
            Dim tConf(31) As Byte
            Dim tRecibido(31) As Boolean
            Dim k As Integer
            For k = 0 To 31
                If 5 + k < sCampos.Length Then
                    If IsNumeric(sCampos(5 + k)) Then
                        tConf(k) = CByte(CInt(sCampos(5 + k)) And &HFF)
                        tRecibido(k) = True
                    End If
                End If
            Next
            Dim tDireccion As Integer
            For tDireccion = 0 To 112
                If tRecibido(tDireccion \ 8) Then
                    MTU300_VisibilidadParametro(tDireccion, MTU300_ParametroProgramado(tConf, tDireccion))
                End If
            Next
        Catch ex As Exception
            frmMain.Logear("", " - MTU300: trama de parámetros visibles no procesada: " & ex.Message, Color.Red)
        End Try
    End Sub

    ''' <summary>
    ''' Botón "Inicializar" (y MTU300_LeerMemoria): muestra u oculta todos los parámetros de tabER, con
    ''' sus etiquetas; son los mismos controles que LeerFicheroIridium muestra u oculta.
    ''' </summary>
    Public Sub HacerVisiblesParametros_MTU300(ByVal visible As Boolean)
        Try
            Dim tDireccion As Integer
            For tDireccion = 0 To 112
                MTU300_VisibilidadParametro(tDireccion, visible)
            Next
        Catch ex As Exception
            frmMain.Logear("", " - MTU300: " & ex.Message, Color.Red)
        End Try
    End Sub

End Module
