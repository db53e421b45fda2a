' Clears and saves the input controls of a tab page on the main form. Borrar_Formulario walks a
' tab's direct children (by default the selected tab) and hands each container to
' Borrar_SubControl, which recurses and blanks checkboxes, texts, combos, number boxes and grids.
' EscribirParametrosEnArchivo asks for a file name, then builds one text line per control through
' RecorrerSubControl and Detectar_Ruta_Control. Each line holds the control's parent path, its
' visibility and its value, separated by '#'. Both routines work on frmMain's controls, and saving
' reads message texts from mvarCadenasRecursos, which must be loaded first.
Partial Module ModComun

    ''' <summary>
    ''' Message texts indexed by number; saving reads entries 1072 and 1093, so the array must reach
    ''' index 1093 before a save.
    ''' </summary>
    Public mvarCadenasRecursos() As String

    'Índices de mensajes del fichero de idioma
    Public Enum Idioma_Mensaje
        MANTENIMIENTO_NO_PUERTO = 1003
        MANTENIMIENTO_NO_ID = 1017
    End Enum


    Public Sub Borrar_Formulario(Optional ByVal TabEntrada As TabPage = Nothing)
        Dim Fila As Integer
        Dim Columna As Integer
        Dim gbox As Object
        Try
            If IsNothing(TabEntrada) Then
                TabEntrada = frmMain.TabControlPrincipal.SelectedTab
            End If
            ' A TabPage counts as a Panel, so a TabControl's pages also reach Borrar_SubControl
            ' and every page is cleared, not only the visible one.
            For Each gbox In TabEntrada.Controls
                If TypeOf gbox Is GroupBox Then Call Borrar_SubControl(gbox)
                If TypeOf gbox Is TabControl Then Call Borrar_SubControl(gbox)
                If TypeOf gbox Is Panel Then Call Borrar_SubControl(gbox)
                If TypeOf gbox Is CheckBox Then gbox.checked = False
                If TypeOf gbox Is TextBox Then gbox.text = ""
                If TypeOf gbox Is MaskedTextBox Then gbox.text = ""
                If TypeOf gbox Is ComboBox Then gbox.selecteditem = Nothing
                If TypeOf gbox Is RadioButton Then gbox.checked = False
                ' A number box goes to 0 within its Minimum and Maximum, and shows that value.
                If TypeOf gbox Is NumericUpDown Then gbox.Value = Math.Min(Math.Max(0D, gbox.Minimum), gbox.Maximum)
                If TypeOf gbox Is DataGridView Then gbox.rows.clear()

                If TypeOf gbox Is PictureBox Then gbox.Image = frmMain.pboxIconoGris.Image
            Next
            ' These per-tab resets run after the generic loop, so that the loop's clearing does
            ' not undo them.
            If TabEntrada.Name = frmMain.tabMMB02.Name Then
                frmMain.TabEntradasExternas.SelectedIndex = 0
                frmMain.lblmmbConfSalida9.SelectedIndex = 0
            ElseIf TabEntrada.Name = frmMain.tabEstadoMMB02.Name Then
                frmMain.pboxmmbEstadoComunicaciones.Image = frmMain.picDesactivado.Image
                ' Las tablas de los mensajes AIS se escriben por índice: recuperan sus filas.
                frmMain.dgvmmbEstadoMensaje6.Rows.Add(18)
                frmMain.dgvmmbEstadoMensaje8.Rows.Add(39)
            End If

        Catch ex As Exception
            ' Controls handled before the failure stay cleared; the rest keep their values.
            MsgBox("39 Error: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the same clearing rules recursively. Errors are swallowed silently, so a failure
    ''' stops clearing the remaining children of that container without notice.
    ''' </summary>
    Public Sub Borrar_SubControl(ByVal gboxContrl As Control)
        Dim gbox As Object
        Try
            For Each gbox In gboxContrl.Controls
                If TypeOf gbox Is CheckBox Then gbox.checked = False
                If TypeOf gbox Is TextBox Then gbox.text = ""
                If TypeOf gbox Is MaskedTextBox Then gbox.text = ""
                If TypeOf gbox Is ComboBox Then gbox.selecteditem = Nothing
                If TypeOf gbox Is RadioButton Then gbox.checked = False
                If TypeOf gbox Is PictureBox Then gbox.Image = frmMain.pboxIconoGris.Image

                ' The clamp keeps the value legal. With Minimum 5 and Maximum 10, Max(0,5)=5 and
                ' Min(5,10)=5. With Minimum -10 and Maximum -2, Max(0,-10)=0 and Min(0,-2)=-2.
                If TypeOf gbox Is NumericUpDown Then gbox.Value = Math.Min(Math.Max(0D, gbox.Minimum), gbox.Maximum)
                If TypeOf gbox Is DataGridView Then gbox.rows.clear()
                If TypeOf gbox Is TabControl Then Call Borrar_SubControl(gbox)
                If TypeOf gbox Is GroupBox Then Call Borrar_SubControl(gbox)
                If TypeOf gbox Is Panel Then Call Borrar_SubControl(gbox)
            Next

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns False when the dialog is cancelled or an exception occurs (the Catch leaves the
    ''' default False), and True after the file is written.
    ''' </summary>
    Public Function EscribirParametrosEnArchivo() As Boolean
        Dim mensaje As String = ""
        Dim nombreArchivo As String
        Dim visible As Boolean = True
        Dim tipo As String = ""
        Dim extension As String
        Dim Archivo As System.IO.StreamWriter = Nothing
        Try
            Dim mipage As TabPage = frmMain.TabControlPrincipal.SelectedTab

            Dim mitipo As String = ""
            ' Tabs not listed leave mitipo empty, so the first filter entry matches only "*.".
            Select Case mipage.Name
                Case frmMain.tabCoordinador.Name
                    mitipo = "coo"
                Case frmMain.tabER.Name
                    mitipo = "er3"
                Case frmMain.tabMMB02.Name
                    mitipo = "mmb"
                Case frmMain.tabMTU400.Name
                    mitipo = "mt4"
            End Select
            extension = ""
            frmMain.SaveFileDialog1.FileName = ""
            frmMain.SaveFileDialog1.Filter = "txt files (*." & mitipo & ")|*." & mitipo & "|All files (*.*)|*.*"
            frmMain.SaveFileDialog1.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)

            If frmMain.SaveFileDialog1.ShowDialog() = DialogResult.OK Then
                nombreArchivo = frmMain.SaveFileDialog1.FileName
            Else
                Return False
            End If

            ' The whole file is built in memory and written in one call after a version header
            ' line.
            mensaje = "Version: " & mvarVersion & vbCrLf
            Archivo = New System.IO.StreamWriter(nombreArchivo)
            Dim gbox As Object
            For Each gbox In mipage.Controls
                tipo = Detectar_Ruta_Control(gbox)
                visible = gbox.visible
                ' Containers write no line of their own; only their leaf controls are written.
                If TypeOf gbox Is GroupBox Then Call RecorrerSubControl(gbox, mensaje)
                If TypeOf gbox Is TabControl Then Call RecorrerSubControl(gbox, mensaje)
                If TypeOf gbox Is Panel Then Call RecorrerSubControl(gbox, mensaje)

                If TypeOf gbox Is CheckBox Then
                    ' A line looks like "#chkA/gb1/tabX/TabControlPrincipal/frmMain#True#False":
                    ' path, visibility, value.
                    mensaje &= "#" & tipo & "#" & visible & "#" & gbox.checked.ToString & vbCrLf
                End If
                If TypeOf gbox Is TextBox Then
                    mensaje &= "#" & tipo & "#" & visible & "#" & gbox.Text.ToString & vbCrLf
                End If
                If TypeOf gbox Is MaskedTextBox Then
                    mensaje &= "#" & tipo & "#" & visible & "#" & gbox.text.ToString & vbCrLf
                End If
                If TypeOf gbox Is ComboBox Then
                    ' A ComboBox with nothing selected concatenates Nothing, which yields an empty
                    ' value field.
                    mensaje &= "#" & tipo & "#" & visible & "#" & gbox.selecteditem & vbCrLf
                End If
                If TypeOf gbox Is RadioButton Then
                    mensaje &= "#" & tipo & "#" & visible & "#" & gbox.checked.ToString & vbCrLf
                End If
                If TypeOf gbox Is NumericUpDown Then
                    mensaje &= "#" & tipo & "#" & visible & "#" & gbox.text.ToString & vbCrLf
                End If
                If TypeOf gbox Is Label Then
                    mensaje &= "#" & tipo & "#" & visible & "#" & gbox.text.ToString & vbCrLf
                End If
            Next
            ' WriteLine adds one more line break after the last control's vbCrLf.
            Archivo.WriteLine(mensaje)
            Archivo.Close()
            ' RecorrerSubControl leaves the last page of each inner TabControl selected; this puts
            ' these two selectors back on their first entry.
            If mipage.Name = frmMain.tabMMB02.Name Then
                frmMain.TabEntradasExternas.SelectedIndex = 0
                frmMain.lblmmbConfSalida9.SelectedIndex = 0
            End If




            MsgBox(mvarCadenasRecursos(1072), MsgBoxStyle.Information)
            Return True
        Catch ex As Exception
            ' Closing here releases the file even when building or writing failed.
            If Archivo IsNot Nothing Then Archivo.Close()
            MsgBox("290 Error: " & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Appends lines to Texto in the same format as the caller. With On Error Resume Next, a
    ''' failing statement is skipped and the walk continues, so a control whose line fails is simply
    ''' missing from the output.
    ''' </summary>
    Private Sub RecorrerSubControl(ByVal ctrl As Control, ByRef Texto As String)
        On Error Resume Next
        Dim tipo As String = ""
        Dim visible As Boolean = False
        For Each gbox In ctrl.Controls
            tipo = Detectar_Ruta_Control(gbox)
            visible = gbox.visible
            ' WinForms reports Visible as False for controls whose parent is hidden. Selecting the
            ' page before reading its children lets the recorded visibility reflect the controls'
            ' own setting rather than the page's. The TabPage itself writes no line.
            If TypeOf gbox Is TabPage Then
                Dim Tc As TabControl = gbox.parent
                Tc.SelectTab(gbox)
                Tc.Refresh()
                Call RecorrerSubControl(gbox, Texto)
                Tc.SelectTab(gbox)
                Tc.Refresh()
            Else
                If TypeOf gbox Is CheckBox Then
                    Texto = Texto & "#" & tipo & "#" & visible & "#" & gbox.checked.ToString & vbCrLf
                End If
                If TypeOf gbox Is TextBox Then
                    Texto = Texto & "#" & tipo & "#" & visible & "#" & gbox.Text.ToString & vbCrLf
                End If
                If TypeOf gbox Is MaskedTextBox Then
                    Texto = Texto & "#" & tipo & "#" & visible & "#" & gbox.text.ToString & vbCrLf
                End If
                If TypeOf gbox Is ComboBox Then
                    Texto = Texto & "#" & tipo & "#" & visible & "#" & gbox.selecteditem & vbCrLf
                End If
                If TypeOf gbox Is RadioButton Then
                    Texto = Texto & "#" & tipo & "#" & visible & "#" & gbox.checked.ToString & vbCrLf
                End If
                If TypeOf gbox Is NumericUpDown Then
                    Texto = Texto & "#" & tipo & "#" & visible & "#" & gbox.text.ToString & vbCrLf
                End If
                If TypeOf gbox Is Label Then
                    Texto = Texto & "#" & tipo & "#" & visible & "#" & gbox.text.ToString & vbCrLf
                End If

                ' A TabControl's children are TabPages, which take the branch above.
                If TypeOf gbox Is TabControl Then Call RecorrerSubControl(gbox, Texto)
                If TypeOf gbox Is GroupBox Then Call RecorrerSubControl(gbox, Texto)
                If TypeOf gbox Is Panel Then Call RecorrerSubControl(gbox, Texto)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Builds a path from the control's name up through its parents' names, joined by "/". It stops
    ''' as soon as the accumulated text contains "frmMain". A Parent of Nothing throws and ends in
    ''' the Catch, which also returns "".
    ''' </summary>
    Private Function Detectar_Ruta_Control(ByVal ctrl As Control) As String
        Try
            Dim detbox As String = ""
            Dim Rut As String = ctrl.Name
            Dim iCount As Integer = 0
            ' Example: a TextBox txtA in GroupBox gb1 on tab tabX gives
            ' "txtA/gb1/tabX/TabControlPrincipal/frmMain" after four iterations.
            While InStr(Rut, "frmMain") = 0 And iCount < 30
                iCount = iCount + 1
                detbox = ctrl.Parent.Name
                Rut = Rut & "/" & detbox
                ctrl = ctrl.Parent
            End While
            ' After 30 parent steps without reaching a name containing "frmMain", the function
            ' shows an error and gives up with an empty path.
            If iCount >= 30 Then
                MsgBox(mvarCadenasRecursos(1093), MsgBoxStyle.Critical)
                Return ""
            End If
            Return Rut

        Catch ex As Exception
            MsgBox(mvarCadenasRecursos(1093), MsgBoxStyle.Critical)
            Return ""
        End Try
    End Function

End Module
