' Takes one comma-separated status frame and rewrites a single row of the main form's dgvMMBEstado
' grid with it. The row index comes from PosicionEscribirGrid_MMB applied to field 3. That row is
' removed and a blank one inserted in its place before any cell is filled, so every write lands on
' an empty row. Cells are then filled left to right through a running column counter, mixing
' formatted text from fields 2 to 28, text from the mvarCadenasRecursos table, and red, yellow or
' gray icon images taken from picture boxes on frmMain. Any exception raised while filling is
' caught and shown in a message box rather than passed to the caller.
Partial Module Mod_MMB02_LeerParametros

    ''' <summary>
    ''' Expects trama to split into at least 29 fields, indices 0 to 28; fields 0 and 1 are never
    ''' read. When field 6 is 0 or 1, called the usual layout below, the cells run up to column 60,
    ''' so the grid needs 61 columns. A shorter frame or grid raises an exception that ends up in
    ''' the Catch.
    ''' </summary>
    Public Sub RellenarGrid_MMBEstadoBaliza(ByVal trama As String)
        Dim fec, des() As String
        Dim celda As Integer
        Dim fila As Integer = 0
        Dim ua As Integer
        Try

            ' The split ignores quoting, so a comma inside any field would move every later field
            ' to the next index.
            des = trama.Split(",")
            fila = 0
            ' fila is whatever PosicionEscribirGrid_MMB returns for field 3. RemoveAt and Insert
            ' need it to be an existing row index; otherwise they throw before any cell is
            ' written.
            fila = PosicionEscribirGrid_MMB(des(3))

            ' Removing and reinserting at the same index discards the previous frame's values and
            ' icons but keeps the row's position among the other rows.
            frmMain.dgvMMBEstado.Rows.RemoveAt(fila)
            frmMain.dgvMMBEstado.Rows.Insert(fila)
            frmMain.dgvMMBEstado("colNum", fila).Value = des(3)
            frmMain.dgvMMBEstado("colNombre", fila).Value = des(2)


            If CInt(des(6)) = 1 Then
                frmMain.dgvMMBEstado.Item(3, fila).Value = mvarCadenasRecursos(624)
            End If

            fec = ""
            ' A six-character date is split into pairs separated by slashes, so "120324" becomes
            ' "12/03/24". Any other length is copied unchanged.
            If des(4).Length = 6 Then
                fec = des(4).Substring(0, 2) & "/" & des(4).Substring(2, 2) & "/" & des(4).Substring(4)
            Else
                fec = des(4)
            End If
            ' The time follows the same rule with colons and is appended after " - ". For example,
            ' "120324" and "153045" give "12/03/24 - 15:30:45" in column 2.
            If des(5).Length = 6 Then
                fec = fec & " - " & des(5).Substring(0, 2) & ":" & des(5).Substring(2, 2) & ":" & des(5).Substring(4)
            Else
                fec = fec & " - " & des(5)
            End If

            ' celda is the running column index, and every write below is followed by an
            ' increment. A field's column therefore depends on how many cells were written before
            ' it, not on the field's own index.
            celda = 2
            frmMain.dgvMMBEstado.Item(celda, fila).Value = fec
            celda += 1
            ' Only values 0 and 1 in field 6 produce a status cell in column 3. Any other number
            ' leaves celda at 3 and shifts every later value one column to the left. A non-numeric
            ' field 6 makes CInt throw and goes to the Catch.
            If CInt(des(6)) = 0 Then
                frmMain.dgvMMBEstado.Item(celda, fila).Value = mvarCadenasRecursos(625)
                celda += 1
            End If
            If CInt(des(6)) = 1 Then
                frmMain.dgvMMBEstado.Item(celda, fila).Value = mvarCadenasRecursos(624)
                celda += 1
            End If

            ' A degree sign is placed after the first two characters of field 7, followed by field
            ' 8. Field 9 gets one after three characters, followed by field 10. For example,
            ' "4030.12", "N", "00345.67", "W" give "40º30.12N - 003º45.67W" in column 4 of the
            ' usual layout. Fields shorter than two or three characters make Substring throw.
            fec = des(7).Substring(0, 2) & "º" & des(7).Substring(2) & des(8)
            fec = fec & " - " & des(9).Substring(0, 3) & "º" & des(9).Substring(3) & des(10)
            frmMain.dgvMMBEstado.Item(celda, fila).Value = fec
            celda += 1

            ' Fields 11, 12 and 13 are copied as raw text into columns 5, 6 and 7 of the usual
            ' layout.
            frmMain.dgvMMBEstado.Item(celda, fila).Value = des(11)
            celda += 1

            frmMain.dgvMMBEstado.Item(celda, fila).Value = des(12)
            celda += 1

            frmMain.dgvMMBEstado.Item(celda, fila).Value = des(13)
            celda += 1

            ' Each of positions 0 to 28 of field 14, in order, yields one icon cell: red when the
            ' character is "1", gray for anything else. That is 29 cells, filling columns 8 to 36
            ' in the usual layout.
            If CharAt(des(14), 0) = "1" Then
                frmMain.dgvMMBEstado.Item(celda, fila).Value = frmMain.pboxIconoRojo.Image
                celda += 1
            Else
                frmMain.dgvMMBEstado.Item(celda, fila).Value = frmMain.pboxIconoGris.Image
                celda += 1
            End If
            If CharAt(des(14), 1) = "1" Then
                frmMain.dgvMMBEstado.Item(celda, fila).Value = frmMain.pboxIconoRojo.Image
                celda += 1
            Else
                frmMain.dgvMMBEstado.Item(celda, fila).Value = frmMain.pboxIconoGris.Image
                celda += 1

            End If
            If CharAt(des(14), 2) = "1" Then
                frmMain.dgvMMBEstado.Item(celda, fila).Value = frmMain.pboxIconoRojo.Image
                celda += 1
            Else
                frmMain.dgvMMBEstado.Item(celda, fila).Value = frmMain.pboxIconoGris.Image
                celda += 1
            End If
            If CharAt(des(14), 3) = "1" Then
                frmMain.dgvMMBEstado.Item(celda, fila).Value = frmMain.pboxIconoRojo.Image
                celda += 1
            Else
                frmMain.dgvMMBEstado.Item(celda, fila).Value = frmMain.pboxIconoGris.Image
                celda += 1
            End If
            If CharAt(des(14), 4) = "1" Then
                frmMain.dgvMMBEstado.Item(celda, fila).Value = frmMain.pboxIconoRojo.Image
                celda += 1
            Else
                frmMain.dgvMMBEstado.Item(celda, fila).Value = frmMain.pboxIconoGris.Image
                celda += 1
            End If

            If CharAt(des(14), 5) = "1" Then
                frmMain.dgvMMBEstado.Item(celda, fila).Value = frmMain.pboxIconoRojo.Image
                celda += 1
            Else
                frmMain.dgvMMBEstado.Item(celda, fila).Value = frmMain.pboxIconoGris.Image
                celda += 1
            End If
            If CharAt(des(14), 6) = "1" Then
                frmMain.dgvMMBEstado.Item(celda, fila).Value = frmMain.pboxIconoRojo.Image
                celda += 1
            Else
                frmMain.dgvMMBEstado.Item(celda, fila).Value = frmMain.pboxIconoGris.Image
                celda += 1
            End If
            If CharAt(des(14), 7) = "1" Then
                frmMain.dgvMMBEstado.Item(celda, fila).Value = frmMain.pboxIconoRojo.Image
                celda += 1
            Else
                frmMain.dgvMMBEstado.Item(celda, fila).Value = frmMain.pboxIconoGris.Image
                celda += 1
            End If
            If CharAt(des(14), 8) = "1" Then
                frmMain.dgvMMBEstado.Item(celda, fila).Value = frmMain.pboxIconoRojo.Image
                celda += 1
            Else
                frmMain.dgvMMBEstado.Item(celda, fila).Value = frmMain.pboxIconoGris.Image
                celda += 1
            End If
            If CharAt(des(14), 9) = "1" Then
                frmMain.dgvMMBEstado.Item(celda, fila).Value = frmMain.pboxIconoRojo.Image
                celda += 1
            Else
                frmMain.dgvMMBEstado.Item(celda, fila).Value = frmMain.pboxIconoGris.Image
                celda += 1
            End If

            If CharAt(des(14), 10) = "1" Then
                frmMain.dgvMMBEstado.Item(celda, fila).Value = frmMain.pboxIconoRojo.Image
                celda += 1
            Else
                frmMain.dgvMMBEstado.Item(celda, fila).Value = frmMain.pboxIconoGris.Image
                celda += 1
            End If
            If CharAt(des(14), 11) = "1" Then
                frmMain.dgvMMBEstado.Item(celda, fila).Value = frmMain.pboxIconoRojo.Image
                celda += 1
            Else
                frmMain.dgvMMBEstado.Item(celda, fila).Value = frmMain.pboxIconoGris.Image
                celda += 1
            End If
            If CharAt(des(14), 12) = "1" Then
                frmMain.dgvMMBEstado.Item(celda, fila).Value = frmMain.pboxIconoRojo.Image
                celda += 1
            Else
                frmMain.dgvMMBEstado.Item(celda, fila).Value = frmMain.pboxIconoGris.Image
                celda += 1
            End If
            If CharAt(des(14), 13) = "1" Then
                frmMain.dgvMMBEstado.Item(celda, fila).Value = frmMain.pboxIconoRojo.Image
                celda += 1
            Else
                frmMain.dgvMMBEstado.Item(celda, fila).Value = frmMain.pboxIconoGris.Image
                celda += 1
            End If
            If CharAt(des(14), 14) = "1" Then
                frmMain.dgvMMBEstado.Item(celda, fila).Value = frmMain.pboxIconoRojo.Image
                celda += 1
            Else
                frmMain.dgvMMBEstado.Item(celda, fila).Value = frmMain.pboxIconoGris.Image
                celda += 1
            End If
            If CharAt(des(14), 15) = "1" Then
                frmMain.dgvMMBEstado.Item(celda, fila).Value = frmMain.pboxIconoRojo.Image
                celda += 1
            Else
                frmMain.dgvMMBEstado.Item(celda, fila).Value = frmMain.pboxIconoGris.Image
                celda += 1
            End If
            If CharAt(des(14), 16) = "1" Then
                frmMain.dgvMMBEstado.Item(celda, fila).Value = frmMain.pboxIconoRojo.Image
                celda += 1
            Else
                frmMain.dgvMMBEstado.Item(celda, fila).Value = frmMain.pboxIconoGris.Image
                celda += 1
            End If

            If CharAt(des(14), 17) = "1" Then
                frmMain.dgvMMBEstado.Item(celda, fila).Value = frmMain.pboxIconoRojo.Image
                celda += 1
            Else
                frmMain.dgvMMBEstado.Item(celda, fila).Value = frmMain.pboxIconoGris.Image
                celda += 1
            End If
            If CharAt(des(14), 18) = "1" Then
                frmMain.dgvMMBEstado.Item(celda, fila).Value = frmMain.pboxIconoRojo.Image
                celda += 1
            Else
                frmMain.dgvMMBEstado.Item(celda, fila).Value = frmMain.pboxIconoGris.Image
                celda += 1
            End If
            If CharAt(des(14), 19) = "1" Then
                frmMain.dgvMMBEstado.Item(celda, fila).Value = frmMain.pboxIconoRojo.Image
                celda += 1
            Else
                frmMain.dgvMMBEstado.Item(celda, fila).Value = frmMain.pboxIconoGris.Image
                celda += 1
            End If
            If CharAt(des(14), 20) = "1" Then
                frmMain.dgvMMBEstado.Item(celda, fila).Value = frmMain.pboxIconoRojo.Image
                celda += 1
            Else
                frmMain.dgvMMBEstado.Item(celda, fila).Value = frmMain.pboxIconoGris.Image
                celda += 1
            End If
            If CharAt(des(14), 21) = "1" Then
                frmMain.dgvMMBEstado.Item(celda, fila).Value = frmMain.pboxIconoRojo.Image
                celda += 1
            Else
                frmMain.dgvMMBEstado.Item(celda, fila).Value = frmMain.pboxIconoGris.Image
                celda += 1
            End If
            If CharAt(des(14), 22) = "1" Then
                frmMain.dgvMMBEstado.Item(celda, fila).Value = frmMain.pboxIconoRojo.Image
                celda += 1
            Else
                frmMain.dgvMMBEstado.Item(celda, fila).Value = frmMain.pboxIconoGris.Image
                celda += 1
            End If
            If CharAt(des(14), 23) = "1" Then
                frmMain.dgvMMBEstado.Item(celda, fila).Value = frmMain.pboxIconoRojo.Image
                celda += 1
            Else
                frmMain.dgvMMBEstado.Item(celda, fila).Value = frmMain.pboxIconoGris.Image
                celda += 1
            End If
            If CharAt(des(14), 24) = "1" Then
                frmMain.dgvMMBEstado.Item(celda, fila).Value = frmMain.pboxIconoRojo.Image
                celda += 1
            Else
                frmMain.dgvMMBEstado.Item(celda, fila).Value = frmMain.pboxIconoGris.Image
                celda += 1
            End If


            If CharAt(des(14), 25) = "1" Then
                frmMain.dgvMMBEstado.Item(celda, fila).Value = frmMain.pboxIconoRojo.Image
                celda += 1
            Else
                frmMain.dgvMMBEstado.Item(celda, fila).Value = frmMain.pboxIconoGris.Image
                celda += 1
            End If
            If CharAt(des(14), 26) = "1" Then
                frmMain.dgvMMBEstado.Item(celda, fila).Value = frmMain.pboxIconoRojo.Image
                celda += 1
            Else
                frmMain.dgvMMBEstado.Item(celda, fila).Value = frmMain.pboxIconoGris.Image
                celda += 1
            End If
            If CharAt(des(14), 27) = "1" Then
                frmMain.dgvMMBEstado.Item(celda, fila).Value = frmMain.pboxIconoRojo.Image
                celda += 1
            Else
                frmMain.dgvMMBEstado.Item(celda, fila).Value = frmMain.pboxIconoGris.Image
                celda += 1
            End If
            If CharAt(des(14), 28) = "1" Then
                frmMain.dgvMMBEstado.Item(celda, fila).Value = frmMain.pboxIconoRojo.Image
                celda += 1
            Else
                frmMain.dgvMMBEstado.Item(celda, fila).Value = frmMain.pboxIconoGris.Image
                celda += 1
            End If


            ' Field 15 yields 11 icon cells in columns 37 to 47, yellow for "1" and gray
            ' otherwise. They are not in character order: positions 0 to 3 come first, then 5 to
            ' 9, then 4, then 10.
            If CharAt(des(15), 0) = "1" Then
                frmMain.dgvMMBEstado.Item(celda, fila).Value = frmMain.pboxIconoAmarillo.Image
                celda += 1
            Else
                frmMain.dgvMMBEstado.Item(celda, fila).Value = frmMain.pboxIconoGris.Image
                celda += 1
            End If
            If CharAt(des(15), 1) = "1" Then
                frmMain.dgvMMBEstado.Item(celda, fila).Value = frmMain.pboxIconoAmarillo.Image
                celda += 1
            Else
                frmMain.dgvMMBEstado.Item(celda, fila).Value = frmMain.pboxIconoGris.Image
                celda += 1
            End If
            If CharAt(des(15), 2) = "1" Then
                frmMain.dgvMMBEstado.Item(celda, fila).Value = frmMain.pboxIconoAmarillo.Image
                celda += 1
            Else
                frmMain.dgvMMBEstado.Item(celda, fila).Value = frmMain.pboxIconoGris.Image
                celda += 1
            End If
            If CharAt(des(15), 3) = "1" Then
                frmMain.dgvMMBEstado.Item(celda, fila).Value = frmMain.pboxIconoAmarillo.Image
                celda += 1
            Else
                frmMain.dgvMMBEstado.Item(celda, fila).Value = frmMain.pboxIconoGris.Image
                celda += 1
            End If
            If CharAt(des(15), 5) = "1" Then
                frmMain.dgvMMBEstado.Item(celda, fila).Value = frmMain.pboxIconoAmarillo.Image
                celda += 1
            Else
                frmMain.dgvMMBEstado.Item(celda, fila).Value = frmMain.pboxIconoGris.Image
                celda += 1
            End If
            If CharAt(des(15), 6) = "1" Then
                frmMain.dgvMMBEstado.Item(celda, fila).Value = frmMain.pboxIconoAmarillo.Image
                celda += 1
            Else
                frmMain.dgvMMBEstado.Item(celda, fila).Value = frmMain.pboxIconoGris.Image
                celda += 1
            End If
            If CharAt(des(15), 7) = "1" Then
                frmMain.dgvMMBEstado.Item(celda, fila).Value = frmMain.pboxIconoAmarillo.Image
                celda += 1
            Else
                frmMain.dgvMMBEstado.Item(celda, fila).Value = frmMain.pboxIconoGris.Image
                celda += 1
            End If
            If CharAt(des(15), 8) = "1" Then
                frmMain.dgvMMBEstado.Item(celda, fila).Value = frmMain.pboxIconoAmarillo.Image
                celda += 1
            Else
                frmMain.dgvMMBEstado.Item(celda, fila).Value = frmMain.pboxIconoGris.Image
                celda += 1
            End If
            If CharAt(des(15), 9) = "1" Then
                frmMain.dgvMMBEstado.Item(celda, fila).Value = frmMain.pboxIconoAmarillo.Image
                celda += 1
            Else
                frmMain.dgvMMBEstado.Item(celda, fila).Value = frmMain.pboxIconoGris.Image
                celda += 1
            End If
            ' Position 4 is shown after position 9, so in the usual layout it lands in column 46
            ' rather than column 41. Moving these blocks changes which column shows which flag.
            If CharAt(des(15), 4) = "1" Then
                frmMain.dgvMMBEstado.Item(celda, fila).Value = frmMain.pboxIconoAmarillo.Image
                celda += 1
            Else
                frmMain.dgvMMBEstado.Item(celda, fila).Value = frmMain.pboxIconoGris.Image
                celda += 1
            End If
            ' Position 10 is inverted: yellow when the character is "0", gray for "1" or anything
            ' else.
            If CharAt(des(15), 10) = "0" Then
                frmMain.dgvMMBEstado.Item(celda, fila).Value = frmMain.pboxIconoAmarillo.Image
                celda += 1
            Else
                frmMain.dgvMMBEstado.Item(celda, fila).Value = frmMain.pboxIconoGris.Image
                celda += 1
            End If


            ' Field 16 gets a " V" suffix in column 48. Fields 17 to 23 follow as raw text in
            ' columns 49 to 55.
            frmMain.dgvMMBEstado.Item(celda, fila).Value = des(16) & " V"
            celda += 1

            frmMain.dgvMMBEstado.Item(celda, fila).Value = des(17)
            celda += 1

            frmMain.dgvMMBEstado.Item(celda, fila).Value = des(18)
            celda += 1

            frmMain.dgvMMBEstado.Item(celda, fila).Value = des(19)
            celda += 1

            frmMain.dgvMMBEstado.Item(celda, fila).Value = des(20)
            celda += 1

            frmMain.dgvMMBEstado.Item(celda, fila).Value = des(21)
            celda += 1

            frmMain.dgvMMBEstado.Item(celda, fila).Value = des(22)
            celda += 1

            frmMain.dgvMMBEstado.Item(celda, fila).Value = des(23)
            celda += 1

            ' Fields 24 and 25 get " A" in columns 56 and 57, and field 26 gets " A/h" in column
            ' 58.
            frmMain.dgvMMBEstado.Item(celda, fila).Value = des(24) & " A"
            celda += 1
            frmMain.dgvMMBEstado.Item(celda, fila).Value = des(25) & " A"
            celda += 1

            frmMain.dgvMMBEstado.Item(celda, fila).Value = des(26) & " A/h"
            celda += 1

            ' Values above 128 are shown as negative after subtracting 128, so 133 becomes " - 5
            ' ºC". A value of 128 or less is shown as given, so 128 becomes "128 ºC". A
            ' non-numeric field 27 makes CInt throw.
            If CInt(des(27)) > 128 Then
                ua = 0
                ua = (CInt(des(27)) - 128)
                frmMain.dgvMMBEstado.Item(celda, fila).Value = " - " & ua & " ºC"
                celda += 1
            Else
                frmMain.dgvMMBEstado.Item(celda, fila).Value = des(27) & " ºC"
                celda += 1
            End If

            ' Field 28 with " RPM" is the last cell, column 60 in the usual layout.
            frmMain.dgvMMBEstado.Item(celda, fila).Value = des(28) & " RPM"
            celda += 1


        Catch ex As Exception
            ' Because the row was cleared at the start, a failure partway through leaves it
            ' holding only the cells written before the exception. The message shows code 2402
            ' with the exception text, and nothing is rethrown.
            MsgBox("2402 Error: " & ex.Message, MsgBoxStyle.Critical, "Error")

        End Try
    End Sub

End Module
