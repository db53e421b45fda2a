Imports System.IO

Module Mod_ActualizarFirmware

    'Funciones con respecto a la actualizacion de el firmware
    Dim mvarChecksumFileFirmware As Long = 0
    ''' <summary>
    ''' Abre un archivo de firmware para su actualización mediante el puerto del PC
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub AbrirRutraFicheroFirmware()
        ' The path box is cleared first, so a cancelled dialog, a missing file or an exception all
        ' leave it empty, which the transmit and programming routines treat as "no file selected".
        Try
            frmMain.txtRutaFicheroFirmware.Text = ""
            frmMain.OpenFileDialog1.Filter = "Firmware files (*.mot)|*.mot|All files (*.*)|*.*"
            frmMain.OpenFileDialog1.InitialDirectory = System.Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)

            If frmMain.OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                frmMain.txtRutaFicheroFirmware.Text = frmMain.OpenFileDialog1.FileName
                If My.Computer.FileSystem.FileExists(frmMain.txtRutaFicheroFirmware.Text) = False Then
                    MsgBox("Error. El fichero no existe.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Error al abrir el fichero de firmware")
                    frmMain.txtRutaFicheroFirmware.Text = ""
                End If
            Else
                frmMain.txtRutaFicheroFirmware.Text = ""
            End If
            Exit Sub
        Catch ex As Exception
            frmMain.txtRutaFicheroFirmware.Text = ""
            MsgBox(Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Error al abrir el fichero de firmware")
        End Try
    End Sub

    Public Sub Transmitir_Fichero_Firmware()
        ' Transmite la parte de datos del fichero dispositivo por el puerto serie del PC:
        ' Cortar en trozos para enviarlo todo...
        Dim tmp_linea_srecord As String = "" ' Linea del archivo leida del fichero SRecord
        Dim primeros2bytes_linea As String = ""
        Dim tmp_linea_direccion As Long = 0
        Dim Dir_Anterior As Long = 0
        Dim DatosLinea As String = ""
        Dim Buffer_Total_Original_FicheroSrecord As String = ""
        Dim DireccionInicialBufferSalida As String = ""
        Dim checksumLinea As String = ""
        Dim buffer_salida As String = ""
        Dim dato_entero As Integer = 0
        Dim i As Integer = 0
        Dim Num_bytes_buffer As Integer = 0
        Dim Num As String = ""
        Dim checksumcalculatedlinea As String = ""

        Try
            mvarChecksumFileFirmware = 0
            mvarAbortarProcesoActualBP = False

            If frmMain.txtRutaFicheroFirmware.Text = "" Then
                MsgBox("Primero ebe seleccionar un fichero de firmware")
                Exit Sub
            End If
            ' This stops only when both fields are empty. One filled field is enough to continue.
            If frmMain.txtNombreFirmware.Text = "" And frmMain.txtNumeroFirmware.Text = "" Then
                MsgBox("Debe rellenar el campo nombre y número de dispositivo para empezar", MsgBoxStyle.Information, "Error")
                Exit Sub
            End If

            ' The byte order mark, when present, overrides the system default encoding.
            Dim SR As New StreamReader(frmMain.txtRutaFicheroFirmware.Text, System.Text.Encoding.Default, True)

            tmp_linea_srecord = SR.ReadLine
            While tmp_linea_srecord IsNot Nothing
                'Leer el tipo de SRECORD y calcular el checksum y los datos primero:
                primeros2bytes_linea = tmp_linea_srecord.Substring(0, 2)
                ' Despite its name, this holds the record's byte-count field (hex digits 3-4), not
                ' a checksum.
                Dim CheckSumCalculadoLinea As Integer = Convert.ToInt32(tmp_linea_srecord.Substring(2, 2), 16)
                If (primeros2bytes_linea = "S1") Then
                    'Serveix per cas normal 16 bits per adreça:
                    tmp_linea_direccion = Convert.ToInt32(tmp_linea_srecord.Substring(4, 4), 16)
                    ' Data runs from after type, count and address (8 characters for S1, 10 for
                    ' S2, 12 for S3) up to the final two checksum characters.
                    DatosLinea = tmp_linea_srecord.Substring(8, tmp_linea_srecord.Length - 2 - 8)
                    checksumLinea = tmp_linea_srecord.Substring(tmp_linea_srecord.Length - 2)
                End If

                If (primeros2bytes_linea = "S2") Then
                    'Serveix per adreces 20 bits
                    tmp_linea_direccion = Convert.ToInt32(tmp_linea_srecord.Substring(4, 6), 16)
                    DatosLinea = tmp_linea_srecord.Substring(10, tmp_linea_srecord.Length - 2 - 10)
                    checksumLinea = tmp_linea_srecord.Substring(tmp_linea_srecord.Length - 2)
                End If

                If (primeros2bytes_linea = "S3") Then
                    'Serveix per adreces de 4 bytes (32 bits):
                    tmp_linea_direccion = Convert.ToInt32(tmp_linea_srecord.Substring(4, 8), 16)
                    DatosLinea = tmp_linea_srecord.Substring(12, tmp_linea_srecord.Length - 2 - 12)
                    checksumLinea = tmp_linea_srecord.Substring(tmp_linea_srecord.Length - 2)
                End If

                ' Only S1/S2/S3 lines are checked and sent. Other record types are skipped and add
                ' nothing to the file checksum.
                If (primeros2bytes_linea = "S1" Or primeros2bytes_linea = "S2" Or primeros2bytes_linea = "S3") Then
                    ' The line checksum covers count, address and data, so the leading "Sx" and
                    ' the trailing two checksum characters are cut off.
                    checksumcalculatedlinea = Comprobar_Checksum_Srecord(tmp_linea_srecord.Substring(2, tmp_linea_srecord.Length - 2 - 2))
                    ' The count field covers address, data and checksum bytes. For example, count
                    ' 13 hex (19 bytes) requires 38 hex characters after position 4.
                    If (CheckSumCalculadoLinea * 2) <> tmp_linea_srecord.Substring(4).Length Then
                        MsgBox("Error en la longitud real y la de la línea:" & vbNewLine & tmp_linea_srecord, MsgBoxStyle.Critical, "Error de trama")
                        Exit Sub
                    End If

                    If checksumcalculatedlinea <> checksumLinea Then  'Validación final del checksum obtenido y comprobado:
                        MsgBox("Error de checksum en la línea:" & vbNewLine & tmp_linea_srecord, , "Error de checksum")
                        Exit Sub
                    End If

                    Buffer_Total_Original_FicheroSrecord += DatosLinea

                    ' Flushes whenever this line's start address differs from the previous line's.
                    ' On the first line nothing goes out, because the buffer is empty and
                    ' TrasmitirBufferFirmware ignores an empty buffer.
                    If Dir_Anterior <> tmp_linea_direccion Then 'Las direcciones de memoria no son correlativas y hay que transmitir los datos y empezar a concatenar en el buffer
                        ' Dir_Anterior is the address of the first buffered byte: the start of the
                        ' line they came from, or the byte after a 48-byte frame already sent.
                        TrasmitirBufferFirmware(Dir_Anterior, buffer_salida, Num_bytes_buffer)
                        buffer_salida = ""
                        Num_bytes_buffer = 0
                    End If
                    Dir_Anterior = tmp_linea_direccion

                    ' Two hex characters per byte. Each byte is appended as ",<decimal>", so bytes
                    ' 1D 1E become ",29,30".
                    For i = 0 To DatosLinea.Length - 1 Step 2
                        Num = DatosLinea.Substring(i, i + 2 - i)
                        dato_entero = Convert.ToInt32(Num, 16)
                        Num_bytes_buffer = Num_bytes_buffer + 1

                        ' Frames are cut once the byte count reaches 6*8 = 48.
                        If Num_bytes_buffer < 6 * 8 Then
                            buffer_salida = buffer_salida & "," & dato_entero
                        Else
                            buffer_salida = buffer_salida & "," & dato_entero
                            TrasmitirBufferFirmware(tmp_linea_direccion, buffer_salida, Num_bytes_buffer)
                            ' El resto de la línea sigue en la dirección siguiente a la trama enviada.
                            tmp_linea_direccion = tmp_linea_direccion + Num_bytes_buffer
                            Dir_Anterior = tmp_linea_direccion
                            buffer_salida = ""
                            Num_bytes_buffer = 0
                        End If
                    Next i
                End If
                tmp_linea_srecord = SR.ReadLine
            End While
            ' Sends whatever is left in the buffer after the last line.
            If Num_bytes_buffer > 0 Then  ' Si el fichero no tenia un número de bytes múltiplo de 48(es decir una linea incompleta!)
                TrasmitirBufferFirmware(tmp_linea_direccion, buffer_salida, Num_bytes_buffer)
                buffer_salida = ""
                Num_bytes_buffer = 0
            End If

            ' The file checksum is computed only after every frame has been sent, or skipped after a
            ' cancel. If the routine exits early it stays 0 from the reset above, and
            ' Grabar_Firmware_EnDispositivo then sends that 0.
            mvarChecksumFileFirmware = Checksum_FileFirmware(Buffer_Total_Original_FicheroSrecord)
            'Cerrar el fichero en formato Srecord de firmware:
            SR.Close()

        Catch ex As Exception
            MsgBox("No se ha podido transmitir el firmware", MsgBoxStyle.Exclamation, "Error de actualización")
        End Try
    End Sub


    Private Sub TrasmitirBufferFirmware(ByVal Direccion As Integer, ByVal Buffer As String, ByVal NumBytes As Integer)
        Dim tmp_NombreDispositivo As String
        Dim tmp_NumeroDispositivo As String
        Dim tmp_DireccionInicialBufferSalida As Long
        Dim HDX() As String
        Try
            '$MTUPC,03,nombre,número,dirección,numero_bytes,buffer           TRAMA DE GRABACIÓN
            If Buffer.Length = 0 Then Exit Sub
            ' Una vez cancelada la transmisión no se envía ninguna trama más.
            If mvarAbortarProcesoActualBP = True Then Exit Sub

            ReDim HDX(0)
            tmp_NombreDispositivo = frmMain.txtNombreFirmware.Text
            tmp_NumeroDispositivo = frmMain.txtNumeroFirmware.Text

            ' Maps the file address into the device address. For example, F0000 hex gives 1024 and
            ' F0100 hex gives 1280.
            tmp_DireccionInicialBufferSalida = &H400 + Direccion - &HF0000
            ' [$MTUPC,03,MTU300-1,123,1024,48,29,30,31,32,...(datos en hexadecimal)]
            HDX(0) = "$MTUPC,03," & tmp_NombreDispositivo & "," & tmp_NumeroDispositivo & "," & tmp_DireccionInicialBufferSalida & "," & NumBytes
            HDX(0) = HDX(0) & Buffer
            'Reseteamos las variables de la trama de respuesta para confirmarnos de que ha sido escrita.
            Mod_ProcesarEntradas.LastTramaConfEscrituraMTU300 = ""

            MTU300_Enviar_VectorTramasYProcesarRespuesta(HDX, "03")

        Catch ex As Exception
            Throw
        End Try
    End Sub


    ''' <summary>
    ''' Graba el firmware en el dispositivo
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Grabar_Firmware_EnDispositivo()
        Dim tmp_byte_High As String
        Dim tmp_byte_Low As String
        Dim HDX() As String 'Mascara EN HEXADECIMAL

        Try
            tmp_byte_High = ""
            tmp_byte_Low = ""

            'Comprobaciones para el uso de la pantalla
            If frmMain.txtRutaFicheroFirmware.Text = "" Then
                MsgBox("Primero ebe seleccionar un fichero de firmware")
                Exit Sub
            End If
            If frmMain.txtNombreFirmware.Text = "" And frmMain.txtNumeroFirmware.Text = "" Then
                MsgBox("Debe rellenar el campo nombre y número de dispositivo para empezar", MsgBoxStyle.Information, "Error")
                Exit Sub
            End If

            ' Keeps the value in 0..65534. For example, 70000 Mod 65535 = 4465, which is sent as
            ' high 17 and low 113 (17*256 + 113).
            mvarChecksumFileFirmware = mvarChecksumFileFirmware Mod 65535 'No puede ser mayor que 2 Bytes (16 bits)
            ' Sacar los bytes más significativos:
            tmp_byte_High = mvarChecksumFileFirmware \ CLng(256)
            ' Sacar el byte menos significativo:
            tmp_byte_Low = mvarChecksumFileFirmware Mod 256

            ReDim HDX(0)
            '$MTUPC,81,nombre,número,    (Activa modo autoprogramación del dispositivo )
            '[$MTUPC,81,Nombre_1,Numero_1,117,39][OK][CRC OK]
            ' 81= Comanda [Nom, Numero, byte_high, byte_low]
            HDX(0) = "$MTUPC,81," & frmMain.txtNombreFirmware.Text & "," & frmMain.txtNumeroFirmware.Text & ","

            ' Both bytes are written as decimal text.
            HDX(0) = HDX(0) & tmp_byte_High & "," & tmp_byte_Low

            'Reseteamos las variables de la trama de respuesta para confirmarnos de que ha sido activado el modo autoprogramación.
            Mod_ProcesarEntradas.LastTramaConfAutoprogramacion = ""

            'Enviamos las tramas y recibimos las respuestas del Puerto serie o TCP/IP
            MTU300_Enviar_VectorTramasYProcesarRespuesta(HDX, "81")

        Catch ex As Exception
            MsgBox("Error al intentar cambiar a modo autoprogramación.", MsgBoxStyle.Critical, "Error.")
        End Try
    End Sub

    ''' <summary>
    ''' Sums the hex byte pairs, keeps the low 16 bits, inverts every bit and returns the last two
    ''' hex digits. For example, a sum of 1FE gives FE01, so "01" is returned. On error it returns
    ''' "", which never matches a line checksum.
    ''' </summary>
    Private Function Comprobar_Checksum_Srecord(ByVal cadena As String) As String
        ' Funcion que devuelve el checksum calculado de la linea:
        Dim Cadena_Checksum As Integer = 0
        Dim Cadena_Checksum_Binario As String = ""
        Dim tmp_chksum_complementa1 As String = ""
        Dim tmp_contador_j As Integer = 0
        Dim tmp_int_numero As Integer = 0
        Dim tmp_str_numero As String = ""
        Try
            Cadena_Checksum = 0 : Cadena_Checksum_Binario = "" : tmp_chksum_complementa1 = "" : tmp_contador_j = 0 : tmp_int_numero = 0 : tmp_str_numero = ""
            For tmp_contador_j = 0 To cadena.Length - 1 Step 2
                Cadena_Checksum = Cadena_Checksum + Convert.ToInt32(cadena.Substring(tmp_contador_j, (tmp_contador_j + 2) - tmp_contador_j), 16)
            Next tmp_contador_j
            Cadena_Checksum_Binario = IntegerToBinaryString(Cadena_Checksum)
            Cadena_Checksum_Binario = "0000000000000000" & Cadena_Checksum_Binario
            Cadena_Checksum_Binario = Cadena_Checksum_Binario.Substring(Cadena_Checksum_Binario.Length - 16)
            For tmp_contador_j = 0 To Cadena_Checksum_Binario.Length - 1
                If CharAt(Cadena_Checksum_Binario, tmp_contador_j) = "1" Then
                    tmp_chksum_complementa1 = tmp_chksum_complementa1 + "0"
                Else
                    tmp_chksum_complementa1 = tmp_chksum_complementa1 + "1"
                End If
            Next tmp_contador_j

            tmp_int_numero = BinaryStringToInteger(tmp_chksum_complementa1)
            tmp_str_numero = Hex(tmp_int_numero)
            tmp_str_numero = tmp_str_numero.Substring(tmp_str_numero.Length - 2)

            Return tmp_str_numero.ToUpper
        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Plain sum of every data byte in the file, with no per-line structure. Input must be an
    ''' even-length hex string. On error the result is 0.
    ''' </summary>
    Private Function Checksum_FileFirmware(ByVal DatosFichero As String) As Integer
        ' Funcion para el CheckSum Firmware  (firmware)
        'Funciona per tenir el checksum del archiu en si. (No per linea). Es la suma de cada byte de dades.. sense tenir en compte trames o res.
        Dim i As Integer = 0
        Dim cadena As String = ""
        Dim tmp_int_numero As Integer = 0
        Dim Result As Integer = 0
        Try
            cadena = "" : tmp_int_numero = 0 : Result = 0
            For i = 0 To DatosFichero.Length - 1 Step 2
                'Cogemos los 2 caracteres siguientes de la cadena, por ejemplo (&HC3) -> 195
                cadena = DatosFichero.Substring(i, (i + 2) - i)
                tmp_int_numero = Convert.ToInt32(cadena, 16)
                Result = Result + tmp_int_numero
            Next i
            Return Result
        Catch ex As Exception
            MsgBox("Error en la creación del checksum del fichero", MsgBoxStyle.Critical, "Error")
            Return 0
        End Try
    End Function

End Module
