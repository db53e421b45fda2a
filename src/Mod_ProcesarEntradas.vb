Option Strict Off
Option Explicit On

Module Mod_ProcesarEntradas
	
	''' <summary>
	''' The frame variables filled by ProcesarTrama_Entrada hold the frame with empty fields padded
	''' to a space and its last three characters removed. Each new frame with the same code
	''' overwrites the last one.
	''' </summary>
	Public LastTrama As String = ""
	'MTU300
	Public LastTramaConfLecturaMTU300 As String = ""
	Public LastTramaConfEscrituraMTU300 As String = ""
	Public LastTramaConfLecturaTRNS As String = ""
	Public LastTramaConfEscrituraTRNS As String = ""
	Public LastTramaConfBorrarBalizaTRNS As String = ""
	Public LastTramaConfActualizacionParametrosTRNS As String = ""
	Public LastTramaBalizasRegistradas As String = ""
	Public LastTramaACKtelemando As String = ""
	Public LastTramaConfAutoprogramacion As String = ""
	Public LastTramaParametrosVisiblesMTU300 As String = ""
	Public LastTramaParametrosVisiblesTRNS As String = ""
	Public LastTramaRespuestaCambioRedBaliza As String = ""
	Public TramaMTU300_RespuestaEstadoBaliza As String = ""
	Public TramaMTU300_RespuestaEstadoBalizaMemoria As String = ""
	Public TramaTRNS_RespuestaTelemando As String = ""
	
	Public BalizaOcupada As Boolean = False
	Public LastTramaBalizaOcupada As String = ""
	Public BalizaInexistente As Boolean = False
	Public FalloxTimeOut As Boolean = False
	
	
	'MMB02
	Public FalloXTimeOut_MMB02 As Boolean = False
	Public BalizaOcupada_MMB02 As Boolean = False
	Public TramaMMB02_BalizaOcupada As String = ""
	Public TramaMMB02_RespuestaLecturaParametro As String = ""
	Public TramaMMB02_RespuestaEscrituraParametro As String = ""
	Public TramaMMB02_RespuestaEstadoBaliza As String = ""
	Public TramaMMB02_RespuestaEstadoBalizaMemoria As String = ""
	Public tramaMMB02_RespuestaMensajeAISxEstado As String = ""
	Public TramaMMB02_RespuestaParametrosVisibles As String = ""
	Public TramaMMB02_RespuestaTelemando As String = ""
	Public TramaMMB02_RespuestaCambioNumeroRed As String = ""
	
	'MTU400
	Public TramaMTU400_RespuestaLecturaParametro As String = ""
	Public TramaMTU400_RespuestaEscrituraParametro As String = ""
	
	
	''' <summary>
	''' Parses one received frame, checks its checksum and stores it in the variable for its device
	''' and response code. Any exception, including a non-numeric or missing code field, is caught
	''' and logged. The caller never sees it.
	''' </summary>
	Public Sub ProcesarTrama_Entrada(ByVal trama As String)
		Try
			Dim ArrayDatos() As String
			Dim Trama_sin_modificar As String
			
			' The checksum is checked on this copy, because the padding below changes the text.
			Trama_sin_modificar = trama
			' Replace does not overlap matches, so one pass turns ",,," into ", ,,". The second
			' pass is needed for runs of three commas.
			trama = trama.Replace(",,", ", ,")
			'tengo que hacer otra pasada , si hay 3 se queda en doble coma.
			trama = trama.Replace(",,", ", ,")
			
			frmMain.Logear("<< Proceso entrada <<:" & trama, "", System.Drawing.Color.SeaGreen)
			
			If trama.Length = 0 Then Exit Sub
			' Only frames longer than the three trailing characters removed next are kept.
			If trama.Length <= 3 Then
				frmMain.Logear("", " Descartado entrada por longitud inferior a 3  :" & trama, System.Drawing.Color.Red)
				Exit Sub
			End If
			'Voy a comprobar el checksum (los 2 últimos digitos)
			trama = trama.Substring(0, trama.Length - 3)
			
			' Fields come from the frame without its last three characters, e.g. "$MT300,2,AB*5F"
			' gives "$MT300", "2", "AB".
			ArrayDatos = trama.Split(","c)
			If ArrayDatos.Length <= 0 Then Exit Sub
			
			If Not (ComprobarChecksum(Trama_sin_modificar)) Then
				frmMain.Logear("", "Error de checksum: " & Trama_sin_modificar, System.Drawing.Color.Red)
				Exit Sub
			End If
			
			If ArrayDatos(0) = "$MT300" Then
				' A padded empty code field (" ") makes CInt throw, which ends up in the Catch.
				Select Case CInt(ArrayDatos(1))
					Case 1
						'Estado de la baliza
						TramaMTU300_RespuestaEstadoBaliza = trama
						Mod_MTU300_LeerParametros.RellenarGrid_EstadoBaliza(trama)
						' Si estoy en modo automático, tengo que analizar lo que me devuelve
						If frmMain.chkEstadoActualizacionAutomatica.CheckState = CheckState.Checked Then
							Mod_MTU300_Main.MTU300_ProcesarEstadoBaliza(trama)
						End If
						Exit Sub
					Case 2
						'aqui voy a recibir la respuesta a la petición de lectura parámetros
						LastTramaConfLecturaMTU300 = trama
						Exit Sub
					Case 3
						'Aquí vuelco la última respuesta de confirmación en la variable
						LastTramaConfEscrituraMTU300 = trama
						Exit Sub
					Case 5
						'Último mensaje de telemando recibido
						LastTramaACKtelemando = trama
						Exit Sub
					Case 6
						' This module only sets these flags and never clears them.
						BalizaOcupada = True
						LastTramaBalizaOcupada = trama
						Exit Sub
					Case 7
						BalizaInexistente = True
						Exit Sub
					Case 8
						FalloxTimeOut = True
						Exit Sub
					Case 10
						LastTramaConfLecturaTRNS = trama
						Exit Sub
					Case 11
						LastTramaConfEscrituraTRNS = trama
						Exit Sub
					Case 12
						Mod_MTU300_LeerParametros.RellenarGrid_EstadoBaliza(trama)
						TramaMTU300_RespuestaEstadoBalizaMemoria = trama
						Exit Sub
					Case 14
						' MsgBox is modal, so this call does not return until the box is closed.
						MsgBox(mvarCadenasRecursos(1071), MsgBoxStyle.Critical, "Error")
						Exit Sub
					Case 15
						LastTramaConfActualizacionParametrosTRNS = trama
						Exit Sub
					Case 16
						LastTramaConfBorrarBalizaTRNS = trama
						Exit Sub
					Case 17
						LastTramaBalizasRegistradas = trama
						Exit Sub
					Case 20
						LastTramaParametrosVisiblesTRNS = trama
						Exit Sub
					Case 21
						TramaTRNS_RespuestaTelemando = trama
						Exit Sub
					Case 23
						'Retorno para identificar el equipo que está al otro lado de un satellite link.
						LastTramaConfLecturaMTU300 = trama
						Exit Sub
					Case 80
						LastTramaRespuestaCambioRedBaliza = trama
						Exit Sub
					Case 81
						LastTramaConfAutoprogramacion = trama
						Exit Sub
					Case 82
						LastTramaParametrosVisiblesMTU300 = trama
						Exit Sub
				End Select
				
				
			End If
			
			
			If ArrayDatos(0) = "$MMB02" Then
				Select Case CInt(ArrayDatos(1))
					Case 1
						'Estado de la baliza
						TramaMMB02_RespuestaEstadoBaliza = trama
						Mod_MMB02_LeerParametros.RellenarGrid_MMBEstadoBaliza(trama)
						' Si estoy en modo automático, tengo que analizar lo que me devuelve
						If frmMain.chkmmbEstadoActualizacionAuto.CheckState = CheckState.Checked Then
							Mod_MMB02_Main.MMB02_ProcesarEstadoBaliza(trama)
						End If
						Exit Sub
					Case 2
						'aqui voy a recibir la respuesta a la petición de lectura parámetros
						TramaMMB02_RespuestaLecturaParametro = trama
						Exit Sub
					Case 3
						'Aquí vuelco la última respuesta de confirmación en la variable
						TramaMMB02_RespuestaEscrituraParametro = trama
						Exit Sub
					Case 5
						'Último mensaje de telemando recibido
						TramaMMB02_RespuestaTelemando = trama
						Exit Sub
					Case 6
						BalizaOcupada_MMB02 = True
						TramaMMB02_BalizaOcupada = trama
						Exit Sub
					Case 8
						FalloXTimeOut_MMB02 = True
						Exit Sub
					Case 12
						TramaMMB02_RespuestaEstadoBalizaMemoria = trama
						Mod_MMB02_LeerParametros.RellenarGrid_MMBEstadoBaliza(trama)
						Exit Sub
					Case 13
						'Si tengo el estado AVISO-MENSAJE
						'Me llega un mensaje acumulado por TCP y eso me genera lio.
						'Especialmente cuando monto una cadena de repetidores.
						tramaMMB02_RespuestaMensajeAISxEstado = trama
						Exit Sub
					Case 80
						TramaMMB02_RespuestaCambioNumeroRed = trama
						Exit Sub
					Case 82
						TramaMMB02_RespuestaParametrosVisibles = trama
						Exit Sub
				End Select
			End If
			
			If ArrayDatos(0) = "$MT400" Then
				Select Case CInt(ArrayDatos(1))
					Case 2
						TramaMTU400_RespuestaLecturaParametro = trama
						Exit Sub
					Case 3
						TramaMTU400_RespuestaEscrituraParametro = trama
						Exit Sub
				End Select
			End If
			' Every handled case exits early, so only unknown devices or codes reach this line.
			frmMain.Logear(" Trama válida sin acción asociada:" & trama, "", System.Drawing.Color.Red)
			Exit Sub
		Catch excep As Exception
			' Logs the padded, stripped frame if the failure happened after those steps.
			frmMain.Logear("!! Excepción al procesar la trama : " & trama, "", System.Drawing.Color.Red)
		End Try
	End Sub
	
	Public Function UltimaTramaRecibida() As String
		Try
			UltimaTramaRecibida = LastTrama
		Catch ex As Exception
			UltimaTramaRecibida = ""
		End Try
	End Function
	
End Module
