Imports System.Net

Module Mod_Funciones

    Public mvarAbortarProcesoActualBP = False

    Public RutaFicheroLog As String ' Indica el path del archivo de log
    Public mvarTipo_Conexion As Integer
    Public Const PUERTO_COM = 0, PUERTO_TCPIP = 1

    ''' <summary>
    ''' Any copy failure (null source, range past the end) returns Nothing. A length of 0 gives an
    ''' empty array.
    ''' </summary>
    Public Function ExtraerSubVector(ByVal bOrigen() As Byte, ByVal inicioOr As Integer, ByVal LongOrigen As Integer) As Byte()
        Try
            Dim bRetorno(LongOrigen - 1) As Byte

            Array.Copy(bOrigen, inicioOr, bRetorno, 0, LongOrigen)
            Return bRetorno
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' XOR of every character code from the second character to the end, after removing CR, so the
    ''' leading "$" is not included. For example, "$AB" gives 41 xor 42 = "*03". Single hex digits
    ''' are padded to two.
    ''' </summary>
    Public Function CheckSum(Trama As String) As String
        'Esta función calula per l'entrada d'una trama, el CheckSum de la trama. (Util per la comunicació amb TCPIP
        Dim intCks As Integer
        Dim intLength As Integer
        Try
            Trama = Trama.Replace(vbCr, "")

            intCks = 0
            For intLength = 2 To Len(Trama)
                intCks = intCks Xor Asc(Mid(Trama, intLength, 1))
            Next

            CheckSum = Hex(intCks)

            If CheckSum.Length = 1 Then
                CheckSum = "0" & CheckSum
            End If

            CheckSum = "*" & CheckSum
            Return CheckSum
        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Expects a frame ending in "*HH". The checksum is recomputed over everything before those
    ''' three characters. Frames shorter than three characters end in the catch and return False.
    ''' </summary>
    Public Function ComprobarChecksum(trama As String) As Boolean
        Try

            Dim CheckSumTrama As String = ""
            Dim CheckSumTramaCalculado As String = ""
            CheckSumTrama = Mid(trama, Len(trama) - 1, Len(trama)) ' Xequejar el Checksum segons l'última dada de la trama...

            CheckSumTramaCalculado = CheckSum(Mid(trama, 1, trama.Length - 3))

            CheckSumTramaCalculado = Replace(CheckSumTramaCalculado, "*", "")

            If (CheckSumTramaCalculado = CheckSumTrama) Then
                Return True
            Else
                frmMain.Logear("", "Error de Checksum en '" + trama + "'=>" + CheckSumTramaCalculado + " <> " + CheckSumTrama, Color.Red)
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Busy-waits, keeping the calling thread spinning. This happens only when the TCP connection
    ''' is selected; for serial it returns immediately.
    ''' </summary>
    Public Sub RetardoGPRS(retardoms As Integer)
        'Introducir el retardo de tiempo que queramos.
        Try
            If frmMain.rbnConexionTCP.Checked Then
                Dim RetardoSeg As DateTime = Now.AddMilliseconds(retardoms)
                Do
                Loop Until Now > RetardoSeg 'tiempo de espera 
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Hiding moves the panel past the form's right edge as well as making it invisible. Showing it
    ''' clears the abort flag so an earlier abort does not carry over.
    ''' </summary>
    Public Sub MostrarBarraProgreso(Mostrar As Boolean)
        Try

            HabilitarTabsFrmmain(Not Mostrar)
            If Mostrar Then
                frmMain.pnlBarraProgreso.Left = frmMain.Width / 2 - frmMain.pnlBarraProgreso.Width / 2
                frmMain.pnlBarraProgreso.Top = frmMain.Height / 2 - frmMain.pnlBarraProgreso.Height / 2 - 100
                frmMain.lblTextoProgreso.Text = ""
                mvarAbortarProcesoActualBP = False
            Else
                frmMain.pnlBarraProgreso.Left = frmMain.Width + 200
            End If
            frmMain.pnlBarraProgreso.BringToFront()
            frmMain.pnlBarraProgreso.Visible = Mostrar
        Catch ex As Exception

        End Try
    End Sub


    Public Sub HabilitarTabsFrmmain(Mostrar As Boolean)
        Dim i As Integer
        Try
            ' TabCount - 2 leaves the last tab out, so it stays enabled while the others are
            ' toggled.
            For i = 0 To frmMain.TabControlPrincipal.TabCount - 2
                frmMain.TabControlPrincipal.TabPages(i).Enabled = Mostrar
            Next
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    '''  This function will accept a positive integer of any length and return a string containing
    ''' that value in base 2.
    ''' </summary>
    ''' <param name="numero">   The positive integer to convert.
    ''' </param>
    ''' <returns> A string containing the binary representation of the integer.</returns>
    Public Function IntegerToBinaryString(ByVal numero As Integer) As String

        Try


            Dim integerCopy As Integer = numero
            Dim binaryString As String = ""
            Dim remainder As Integer
            Dim chars As Decimal
            Do
                remainder = integerCopy Mod 2
                integerCopy = integerCopy \ 2
                binaryString = remainder & binaryString
            Loop While integerCopy <> 0
            chars = New Decimal()
            chars = Len(binaryString) / 8
            chars = Math.Ceiling(chars)
            binaryString = binaryString.PadLeft(chars * 8, "0")

            Return binaryString


        Catch ex As Exception
            MsgBox("134 Error: " + ex.Message, MsgBoxStyle.Critical, "Error")
            Return ""
        End Try

    End Function



    ''' <summary>
    ''' This method does the opposite of what the previous method does.
    ''' </summary>
    ''' <param name="strBinario"></param>
    ''' <returns>an integer from a binary string passed as argument</returns>
    Public Function BinaryStringToInteger(ByVal strBinario As String) As Integer
        Try


            Dim intNumero As Integer
            Dim i As Integer
            For i = 1 To Len(strBinario)
                intNumero = intNumero + _
                CDbl(Val(Mid$(strBinario, Len(strBinario) - i + 1, 1)) * 2 ^ (i - 1))
            Next

            Return intNumero
        Catch ex As Exception
            MsgBox("155 Error : " + ex.Message, MsgBoxStyle.Critical, "Error")
            Return -1
        End Try
    End Function

    'Esta función invierte el orden de los caracteres de la cadena.
    Public Function RotarBits(ByVal entrada As String) As String
        Try
            Dim longitud As Integer = entrada.Length
            Dim rotado As String = ""

            For i As Integer = longitud To 1 Step -1
                rotado += Mid(entrada, i, 1)
            Next

            Return rotado
        Catch ex As Exception

            Return "00000000"

        End Try

    End Function

    ''' <summary>
    ''' An out-of-range position returns "" rather than throwing.
    ''' </summary>
    Public Function CharAt(ByVal Cadena As String, ByVal Cero_pos As Integer) As String
        Try
            'La función devuelve UN CARACTER según la posición Cero_pos el la Cadena dada.
            Return Cadena.Substring(Cero_pos, 1)

        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    '''Con esta función pasaremos un valor Decimal Separados por punto o coma en formato String
    '''Se le tiene que pasar el numero de Enteros y Decimales que queremos obtener de resultado.
    ''' </summary>
    ''' <param name="Num">Valor en String a convertir, el punto o la coma no tiene validez, todos los caracteres no numericos se ignoran</param>
    ''' <param name="Num_Enteros">Número de Enteros</param>
    ''' <param name="Num_Decimales">Número de Decimales</param>
    ''' <returns>Devolverá un resultado en String con el número de enteros y decimales que se le pase en la función.</returns>
    ''' <remarks></remarks>
    Public Function ConvertirDecimalEntero(Num As String, Num_Enteros As Integer, Num_Decimales As Integer) As String
        Try
            Dim parteDecimal As String = ""
            Dim parteEntera As String
            Dim resultado() As String = Nothing

            'Ponemos como finales el 0 si tiene un punto o una coma al final sin decimales.
            If Num.ElementAt(Num.Length - 1) = "." Or Num.ElementAt(Num.Length - 1) = "," Then
                Num = Num & "0"
            End If

            'Eliminamos los espacios de las cadenas y ponemos el decimal
            Num = Trim(CorreccionDecimal(Num))

            'Separamos la parte entera de la decimal **************************************
            If InStr(Num, ".") <> 0 Then
                resultado = Split(Num, ".")
                parteEntera = resultado(0).PadLeft(Num_Enteros, "0")
                parteDecimal = resultado(1).PadRight(Num_Decimales, "0")
                Return parteEntera & parteDecimal
            ElseIf InStr(Num, ",") <> 0 Then
                resultado = Split(Num, ",")
                parteEntera = resultado(0).PadLeft(Num_Enteros, "0")
                parteDecimal = resultado(1).PadRight(Num_Decimales, "0")
                Return Replace((parteEntera & parteDecimal), " ", "")
            End If

            ' Input with no separator is returned trimmed but not padded.
            Return Num

        Catch ex As Exception
            MsgBox("207 Error: " & ex.Message, MsgBoxStyle.Critical, "Error")
            ' An empty Num fails on ElementAt and comes back unchanged after the message.
            Return Num
        End Try
    End Function


    ''' <summary>
    ''' Funcion para convertir a entero
    ''' </summary>
    ''' <param name="Num">
    ''' Valor entero a convertir
    ''' </param>
    ''' <param name="NumEnteros">
    ''' Numero de Enteros para el resultado en caso que quede incompleto se rellena con 0 a la izquierda.
    ''' </param>
    ''' <param name="NumDecimales">
    ''' Numero de decimales para el resultado
    ''' </param>
    ''' <returns></returns>
    ''' <remarks>
    ''' La forma de tratamiento es la siguiente Num = 500, NumEnteros = 0, NumDecimales = 4 el resutlado obtenido es el siguiente
    ''' resultado = 0.0500
    ''' </remarks>
    Public Function ConvertirEnteroDecimal(Num As Integer, NumEnteros As Integer, NumDecimales As Integer) As String
        Try
            Dim resultado As String = Num
            Dim LongfinalResultado As Integer

            LongfinalResultado = NumEnteros + NumDecimales

            If Len(resultado) < LongfinalResultado Then
                resultado = resultado.PadLeft((LongfinalResultado), "0")
            End If
            resultado = resultado.Substring(resultado.Length - LongfinalResultado)
            'Damos los enteros
            resultado = resultado.Substring(0, NumEnteros) & "." & resultado.Substring(resultado.Length - NumDecimales)
            Return resultado
        Catch ex As Exception
            MsgBox("226 Error:" & Err.Description, MsgBoxStyle.Critical)
            Return "00.00"
        End Try
    End Function

    ''' <summary>
    ''' A dot in the input takes precedence; otherwise a comma is assumed. Text with neither
    ''' separator comes back unchanged.
    ''' </summary>
    Public Function CorreccionDecimal(Entrada As String) As String
        Try

            Dim PuntoDecimalRegionalPC As String = Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
            Dim PuntoDecimalRegionalServ As String

            If InStr(Entrada, ".") > 0 Then
                PuntoDecimalRegionalServ = "."
            Else
                PuntoDecimalRegionalServ = ","
            End If
            'Si la separación de decimales de Entrada y la del PC es distinta, se realizan los cambios necesarios
            If PuntoDecimalRegionalServ <> PuntoDecimalRegionalPC Then
                Return Replace(Entrada, PuntoDecimalRegionalServ, PuntoDecimalRegionalPC)
            Else
                Return Entrada
            End If
        Catch ex As Exception
            Return Entrada
        End Try
    End Function

    ''' <summary>
    ''' Returns True only when the fetched page is a number no greater than 100. An empty body, a
    ''' larger number, non-numeric text or a failed request all give False.
    ''' </summary>
    Public Function ProteccionXVersionHTTP() As Boolean
        Try
            Dim req As HttpWebRequest = HttpWebRequest.Create("http://www.updates.example/uploads/version.html")
            Dim re As New IO.StreamReader(req.GetResponse().GetResponseStream)

            Dim servidor = re.ReadToEnd()

            If servidor <> "" Then
                If CInt(servidor) > 100 Then
                    Return False
                Else
                    Return True
                End If
            End If

            Return False
        Catch ex As Exception
            Return False
        End Try
    End Function
End Module
