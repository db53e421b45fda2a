' Decodes one comma-separated status frame and writes its fields onto frmMain, as text in text
' boxes and as icon images copied from shared picture boxes into the indicator picture boxes.
' Fields are read by fixed position, 2 through 28, so fields 0 and 1 are never used and any fields
' after 28 are ignored. Controls are updated in frame order in a single pass. If any step throws,
' the rest are skipped, controls already written keep their new values, and the error is shown in
' a message box.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Module Mod_MMB02_Main
	
	
	''' <summary>
	''' Expects Trama to split into at least 29 comma-separated fields. Fields 4, 5, 7, 9, 14 and 15
	''' must be long enough for the substrings and character positions read from them, and fields 6
	''' and 27 must convert with CInt. Otherwise the update stops at that field.
	''' </summary>
	Public Sub MMB02_ProcesarEstadoBaliza(ByVal Trama As String)
		
		Dim VDatos() As String
		Dim TextoDuracionActivo As String
		Try
			' Splits on commas. Every later step addresses the resulting array by absolute index,
			' so inserting or removing a field in the frame shifts the meaning of every field
			' after it.
			VDatos = Trama.Split(",")
			
			' The combo entry joins fields 2 and 3 untrimmed with "  -  ". The Contains check
			' keeps one entry per distinct pair, so repeated frames from the same source do not
			' add duplicates.
			TextoDuracionActivo = VDatos(2) & "  -  " & VDatos(3)
			
			If frmMain.cmbMMBEstadoRegistroBalizas.Items.Contains(TextoDuracionActivo) = False Then
				frmMain.cmbMMBEstadoRegistroBalizas.Items.Add(TextoDuracionActivo)
			End If
			
			' These two boxes show the same fields trimmed, so their text can differ from the
			' combo entry built above.
			frmMain.txtMMBEstadoNombre.Text = Trim(VDatos(2))
			frmMain.txtMMBEstadoNumero.Text = Trim(VDatos(3))
			
			' A six-character field is split into pairs joined by dashes, so "240315" becomes
			' "24-03-15". Any other length is shown unchanged.
			If VDatos(4).Length = 6 Then
				frmMain.txtMMBEstadoFecha.Text = VDatos(4).Substring(0, 2) & "-" & VDatos(4).Substring(2, 2) & "-" & VDatos(4).Substring(4)
			Else
				frmMain.txtMMBEstadoFecha.Text = VDatos(4)
			End If
			
			' The time is appended to the date text already written, so the date step must come
			' first. "093015" becomes "09:30:15", giving "24-03-15  09:30:15" in the date box.
			If VDatos(5).Length = 6 Then
				frmMain.txtMMBEstadoFecha.Text = frmMain.txtMMBEstadoFecha.Text & "  " & VDatos(5).Substring(0, 2) & ":" & VDatos(5).Substring(2, 2) & ":" & VDatos(5).Substring(4)
			Else
				frmMain.txtMMBEstadoFecha.Text = frmMain.txtMMBEstadoFecha.Text & "  " & VDatos(5)
			End If
			
			
			' Only a numeric 0 shows the picActivado image. Any other number shows picDesactivado.
			' A non-numeric field makes CInt throw and stops the update here.
			If CInt(VDatos(6)) = 0 Then
				frmMain.pboxmmbEstadoComunicaciones.Image = frmMain.picActivado.Image
			Else
				frmMain.pboxmmbEstadoComunicaciones.Image = frmMain.picDesactivado.Image
			End If
			
			' The first two characters become degrees and the rest follow the degree sign, with
			' field 8 appended. "4123.45" with "N" gives "41º 23.45 N". The longitude line does
			' the same with three degree digits, so "00212.30" with "W" gives "002º 12.30 W".
			frmMain.txtMMBEstadoLatitud.Text = VDatos(7).Substring(0, 2) & "º " & VDatos(7).Substring(2) & " " & VDatos(8)
			frmMain.txtMMBEstadoLongitud.Text = VDatos(9).Substring(0, 3) & "º " & VDatos(9).Substring(3) & " " & VDatos(10)
			' These values are shown exactly as received, with no parsing or range checks. The
			' distance only gets " m." appended.
			frmMain.txtMMBEstadoNumSatelites.Text = VDatos(11)
			frmMain.txtMMBEstadoQGPS.Text = VDatos(12)
			frmMain.txtMMBEstadoDistancia.Text = VDatos(13) & " m."
			
			
			' Field 14 is a flag string. Character position n, counting from 0, drives
			' picMMBAlarma(n+1), for positions 0 through 28. A "1" copies the red icon and any
			' other character copies the green one.
			If CharAt(VDatos(14), 0) = "1" Then
				frmMain.picMMBAlarma1.Image = frmMain.pboxIconoRojo.Image
			Else
				frmMain.picMMBAlarma1.Image = frmMain.pboxIconoVerde.Image
			End If
			
			If CharAt(VDatos(14), 1) = "1" Then
				frmMain.picMMBAlarma2.Image = frmMain.pboxIconoRojo.Image
			Else
				frmMain.picMMBAlarma2.Image = frmMain.pboxIconoVerde.Image
			End If
			
			If CharAt(VDatos(14), 2) = "1" Then
				frmMain.picMMBAlarma3.Image = frmMain.pboxIconoRojo.Image
			Else
				frmMain.picMMBAlarma3.Image = frmMain.pboxIconoVerde.Image
			End If
			
			If CharAt(VDatos(14), 3) = "1" Then
				frmMain.picMMBAlarma4.Image = frmMain.pboxIconoRojo.Image
			Else
				frmMain.picMMBAlarma4.Image = frmMain.pboxIconoVerde.Image
			End If
			
			If CharAt(VDatos(14), 4) = "1" Then
				frmMain.picMMBAlarma5.Image = frmMain.pboxIconoRojo.Image
			Else
				frmMain.picMMBAlarma5.Image = frmMain.pboxIconoVerde.Image
			End If
			
			If CharAt(VDatos(14), 5) = "1" Then
				frmMain.picMMBAlarma6.Image = frmMain.pboxIconoRojo.Image
			Else
				frmMain.picMMBAlarma6.Image = frmMain.pboxIconoVerde.Image
			End If
			
			If CharAt(VDatos(14), 6) = "1" Then
				frmMain.picMMBAlarma7.Image = frmMain.pboxIconoRojo.Image
			Else
				frmMain.picMMBAlarma7.Image = frmMain.pboxIconoVerde.Image
			End If
			
			If CharAt(VDatos(14), 7) = "1" Then
				frmMain.picMMBAlarma8.Image = frmMain.pboxIconoRojo.Image
			Else
				frmMain.picMMBAlarma8.Image = frmMain.pboxIconoVerde.Image
			End If
			
			If CharAt(VDatos(14), 8) = "1" Then
				frmMain.picMMBAlarma9.Image = frmMain.pboxIconoRojo.Image
			Else
				frmMain.picMMBAlarma9.Image = frmMain.pboxIconoVerde.Image
			End If
			
			If CharAt(VDatos(14), 9) = "1" Then
				frmMain.picMMBAlarma10.Image = frmMain.pboxIconoRojo.Image
			Else
				frmMain.picMMBAlarma10.Image = frmMain.pboxIconoVerde.Image
			End If
			
			If CharAt(VDatos(14), 10) = "1" Then
				frmMain.picMMBAlarma11.Image = frmMain.pboxIconoRojo.Image
			Else
				frmMain.picMMBAlarma11.Image = frmMain.pboxIconoVerde.Image
			End If
			
			If CharAt(VDatos(14), 11) = "1" Then
				frmMain.picMMBAlarma12.Image = frmMain.pboxIconoRojo.Image
			Else
				frmMain.picMMBAlarma12.Image = frmMain.pboxIconoVerde.Image
			End If
			
			If CharAt(VDatos(14), 12) = "1" Then
				frmMain.picMMBAlarma13.Image = frmMain.pboxIconoRojo.Image
			Else
				frmMain.picMMBAlarma13.Image = frmMain.pboxIconoVerde.Image
			End If
			
			If CharAt(VDatos(14), 13) = "1" Then
				frmMain.picMMBAlarma14.Image = frmMain.pboxIconoRojo.Image
			Else
				frmMain.picMMBAlarma14.Image = frmMain.pboxIconoVerde.Image
			End If
			
			If CharAt(VDatos(14), 14) = "1" Then
				frmMain.picMMBAlarma15.Image = frmMain.pboxIconoRojo.Image
			Else
				frmMain.picMMBAlarma15.Image = frmMain.pboxIconoVerde.Image
			End If
			
			If CharAt(VDatos(14), 15) = "1" Then
				frmMain.picMMBAlarma16.Image = frmMain.pboxIconoRojo.Image
			Else
				frmMain.picMMBAlarma16.Image = frmMain.pboxIconoVerde.Image
			End If
			
			If CharAt(VDatos(14), 16) = "1" Then
				frmMain.picMMBAlarma17.Image = frmMain.pboxIconoRojo.Image
			Else
				frmMain.picMMBAlarma17.Image = frmMain.pboxIconoVerde.Image
			End If
			
			If CharAt(VDatos(14), 17) = "1" Then
				frmMain.picMMBAlarma18.Image = frmMain.pboxIconoRojo.Image
			Else
				frmMain.picMMBAlarma18.Image = frmMain.pboxIconoVerde.Image
			End If
			
			If CharAt(VDatos(14), 18) = "1" Then
				frmMain.picMMBAlarma19.Image = frmMain.pboxIconoRojo.Image
			Else
				frmMain.picMMBAlarma19.Image = frmMain.pboxIconoVerde.Image
			End If
			
			If CharAt(VDatos(14), 19) = "1" Then
				frmMain.picMMBAlarma20.Image = frmMain.pboxIconoRojo.Image
			Else
				frmMain.picMMBAlarma20.Image = frmMain.pboxIconoVerde.Image
			End If
			
			If CharAt(VDatos(14), 20) = "1" Then
				frmMain.picMMBAlarma21.Image = frmMain.pboxIconoRojo.Image
			Else
				frmMain.picMMBAlarma21.Image = frmMain.pboxIconoVerde.Image
			End If
			
			If CharAt(VDatos(14), 21) = "1" Then
				frmMain.picMMBAlarma22.Image = frmMain.pboxIconoRojo.Image
			Else
				frmMain.picMMBAlarma22.Image = frmMain.pboxIconoVerde.Image
			End If
			
			If CharAt(VDatos(14), 22) = "1" Then
				frmMain.picMMBAlarma23.Image = frmMain.pboxIconoRojo.Image
			Else
				frmMain.picMMBAlarma23.Image = frmMain.pboxIconoVerde.Image
			End If
			
			If CharAt(VDatos(14), 23) = "1" Then
				frmMain.picMMBAlarma24.Image = frmMain.pboxIconoRojo.Image
			Else
				frmMain.picMMBAlarma24.Image = frmMain.pboxIconoVerde.Image
			End If
			
			If CharAt(VDatos(14), 24) = "1" Then
				frmMain.picMMBAlarma25.Image = frmMain.pboxIconoRojo.Image
			Else
				frmMain.picMMBAlarma25.Image = frmMain.pboxIconoVerde.Image
			End If
			
			If CharAt(VDatos(14), 25) = "1" Then
				frmMain.picMMBAlarma26.Image = frmMain.pboxIconoRojo.Image
			Else
				frmMain.picMMBAlarma26.Image = frmMain.pboxIconoVerde.Image
			End If
			
			If CharAt(VDatos(14), 26) = "1" Then
				frmMain.picMMBAlarma27.Image = frmMain.pboxIconoRojo.Image
			Else
				frmMain.picMMBAlarma27.Image = frmMain.pboxIconoVerde.Image
			End If
			
			If CharAt(VDatos(14), 27) = "1" Then
				frmMain.picMMBAlarma28.Image = frmMain.pboxIconoRojo.Image
			Else
				frmMain.picMMBAlarma28.Image = frmMain.pboxIconoVerde.Image
			End If
			
			If CharAt(VDatos(14), 28) = "1" Then
				frmMain.picMMBAlarma29.Image = frmMain.pboxIconoRojo.Image
			Else
				frmMain.picMMBAlarma29.Image = frmMain.pboxIconoVerde.Image
			End If
			
			' Field 15 drives ten indicator pairs from character positions 0 through 9. Both
			' picMMBEstado and picMMBTelEstado with the same number get the same image, so the two
			' sets stay in step. A "1" shows yellow and anything else shows grey.
			If CharAt(VDatos(15), 0) = "1" Then
				frmMain.picMMBEstado1.Image = frmMain.pboxIconoAmarillo.Image
				frmMain.picMMBTelEstado1.Image = frmMain.pboxIconoAmarillo.Image
			Else
				frmMain.picMMBEstado1.Image = frmMain.pboxIconoGris.Image
				frmMain.picMMBTelEstado1.Image = frmMain.pboxIconoGris.Image
			End If
			
			If CharAt(VDatos(15), 1) = "1" Then
				frmMain.picMMBEstado2.Image = frmMain.pboxIconoAmarillo.Image
				frmMain.picMMBTelEstado2.Image = frmMain.pboxIconoAmarillo.Image
			Else
				frmMain.picMMBEstado2.Image = frmMain.pboxIconoGris.Image
				frmMain.picMMBTelEstado2.Image = frmMain.pboxIconoGris.Image
			End If
			
			If CharAt(VDatos(15), 2) = "1" Then
				frmMain.picMMBEstado3.Image = frmMain.pboxIconoAmarillo.Image
				frmMain.picMMBTelEstado3.Image = frmMain.pboxIconoAmarillo.Image
			Else
				frmMain.picMMBEstado3.Image = frmMain.pboxIconoGris.Image
				frmMain.picMMBTelEstado3.Image = frmMain.pboxIconoGris.Image
			End If
			
			If CharAt(VDatos(15), 3) = "1" Then
				frmMain.picMMBEstado4.Image = frmMain.pboxIconoAmarillo.Image
				frmMain.picMMBTelEstado4.Image = frmMain.pboxIconoAmarillo.Image
			Else
				frmMain.picMMBEstado4.Image = frmMain.pboxIconoGris.Image
				frmMain.picMMBTelEstado4.Image = frmMain.pboxIconoGris.Image
			End If
			
			If CharAt(VDatos(15), 4) = "1" Then
				frmMain.picMMBEstado5.Image = frmMain.pboxIconoAmarillo.Image
				frmMain.picMMBTelEstado5.Image = frmMain.pboxIconoAmarillo.Image
			Else
				frmMain.picMMBEstado5.Image = frmMain.pboxIconoGris.Image
				frmMain.picMMBTelEstado5.Image = frmMain.pboxIconoGris.Image
			End If
			
			If CharAt(VDatos(15), 5) = "1" Then
				frmMain.picMMBEstado6.Image = frmMain.pboxIconoAmarillo.Image
				frmMain.picMMBTelEstado6.Image = frmMain.pboxIconoAmarillo.Image
			Else
				frmMain.picMMBEstado6.Image = frmMain.pboxIconoGris.Image
				frmMain.picMMBTelEstado6.Image = frmMain.pboxIconoGris.Image
			End If
			
			If CharAt(VDatos(15), 6) = "1" Then
				frmMain.picMMBEstado7.Image = frmMain.pboxIconoAmarillo.Image
				frmMain.picMMBTelEstado7.Image = frmMain.pboxIconoAmarillo.Image
			Else
				frmMain.picMMBEstado7.Image = frmMain.pboxIconoGris.Image
				frmMain.picMMBTelEstado7.Image = frmMain.pboxIconoGris.Image
			End If
			
			If CharAt(VDatos(15), 7) = "1" Then
				frmMain.picMMBEstado8.Image = frmMain.pboxIconoAmarillo.Image
				frmMain.picMMBTelEstado8.Image = frmMain.pboxIconoAmarillo.Image
			Else
				frmMain.picMMBEstado8.Image = frmMain.pboxIconoGris.Image
				frmMain.picMMBTelEstado8.Image = frmMain.pboxIconoGris.Image
			End If
			
			If CharAt(VDatos(15), 8) = "1" Then
				frmMain.picMMBEstado9.Image = frmMain.pboxIconoAmarillo.Image
				frmMain.picMMBTelEstado9.Image = frmMain.pboxIconoAmarillo.Image
			Else
				frmMain.picMMBEstado9.Image = frmMain.pboxIconoGris.Image
				frmMain.picMMBTelEstado9.Image = frmMain.pboxIconoGris.Image
			End If
			
			If CharAt(VDatos(15), 9) = "1" Then
				frmMain.picMMBEstado10.Image = frmMain.pboxIconoAmarillo.Image
				frmMain.picMMBTelEstado10.Image = frmMain.pboxIconoAmarillo.Image
			Else
				frmMain.picMMBEstado10.Image = frmMain.pboxIconoGris.Image
				frmMain.picMMBTelEstado10.Image = frmMain.pboxIconoGris.Image
			End If
			
			' Position 10 is mapped the other way round from positions 0 through 9. Here a "1"
			' shows grey and any other character shows yellow, on both picMMBEstado11 and
			' picMMBTelEstado11.
			If CharAt(VDatos(15), 10) = "1" Then
				frmMain.picMMBEstado11.Image = frmMain.pboxIconoGris.Image
				frmMain.picMMBTelEstado11.Image = frmMain.pboxIconoGris.Image
			Else
				frmMain.picMMBEstado11.Image = frmMain.pboxIconoAmarillo.Image
				frmMain.picMMBTelEstado11.Image = frmMain.pboxIconoAmarillo.Image
			End If
			
			' Voltage, current and solar values are raw field text with only a unit suffix added.
			' No number parsing happens, so a malformed value is displayed as is and does not
			' raise an error.
			frmMain.txtMMBEstadoTension.Text = VDatos(16) & " V"
			
			frmMain.txtMMBEntradaAnalogica1.Text = VDatos(17)
			frmMain.txtMMBEntradaAnalogica2.Text = VDatos(18)
			frmMain.txtMMBEntradaAnalogica3.Text = VDatos(19)
			frmMain.txtMMBEntradaAnalogica4.Text = VDatos(20)
			frmMain.txtMMBEntradaAnalogica5.Text = VDatos(21)
			frmMain.txtMMBEntradaAnalogica6.Text = VDatos(22)
			
			frmMain.txtMMBEstadoCorrienteSensor.Text = VDatos(23)
			frmMain.txtMMBEstadoCorrientebaliza.Text = VDatos(24) & " A"
			frmMain.txtmmbEstadoCPSolarInstantanea.Text = VDatos(25) & " A"
			frmMain.txtmmbEstadoCPSolarAcumulada.Text = VDatos(26) & " A/h"
			
			' Values above 128 are shown as negative, with 128 subtracted and a " - " prefix. For
			' example, 140 is shown as " - 12 ºC". A value of exactly 128, or anything lower, is
			' shown unchanged with " ºC", so 128 displays as "128 ºC".
			If CInt(VDatos(27)) > 128 Then
				Dim VMiTemp As Integer = 0
				
				VMiTemp = CInt(VDatos(27)) - 128
				
				frmMain.txtMMBEstadoTemp.Text = " - " & CStr(VMiTemp) & " ºC"
				
			Else
				frmMain.txtMMBEstadoTemp.Text = VDatos(27) & " ºC"
			End If
			
			' Field 28 is the last one read. Its presence is what a frame needs for every control
			' to be updated.
			frmMain.txtMMBEstadoRPMGiro1.Text = VDatos(28)
			
		Catch ex As Exception
			' Every failure is reported through this single handler, whether a missing field, a
			' short substring or a failed CInt. Err.Description carries the exception text. No
			' control is reset, so the form can show a mix of new and old values.
			MsgBox("4064 Error: " & Err.Description)
		End Try
		
	End Sub
	
End Module
