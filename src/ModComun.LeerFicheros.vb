' Loads saved control settings and language strings from text files into the main form.
' LeerParametrosDeArchivo picks a file through the main form's open dialog and checks its
' first-line version with VersionValidaDeFichero. It then reads each "#"-separated line as a
' slash-separated control path, a visibility flag and a value, and writes the value into the
' matching control, with LocalizarControl as a recursive name search. Carga_Fichero_De_Lenguaje
' fills the shared mvarCadenasRecursos array from tab-separated id/text lines, which supply the
' message texts used here, and then refreshes the interface.
Imports System.IO

Partial Module ModComun

    ''' <summary>
    ''' With LlamadaMenu True, any of the four extensions is offered and the tab is chosen from the
    ''' extension; otherwise the filter is limited to the selected tab's extension. Returns True
    ''' after loading and False on cancel. A version rejection or an exception also ends with False,
    ''' the Boolean default.
    ''' </summary>
    Public Function LeerParametrosDeArchivo(Optional LlamadaMenu As Boolean = False) As Boolean
        Dim Linea As Integer = 0
        Dim Campos As String()
        Dim Cadena As String
        Dim NomFichero As String
        Dim NomForm As String
        Dim CAD() As String
        Dim Reader As StreamReader
        Dim ControlContenedor As TabPage
        Dim Lineas() As String
        Dim Valido As Boolean
        Dim CtrlEncontrado As Object
        Dim Ulti As Int32
        Dim Ctrl As Control
        Dim ex As Exception
        Dim mvarMessage As String

        Try
            'Abrir el fichero de texto 
            NomFichero = ""
            NomForm = ""
            ControlContenedor = Nothing

            If LlamadaMenu = True Then
                frmMain.OpenFileDialog1.Filter = "Open (*.coo, *.er3, *.mmb, *.mt4)|*.coo;*.er3;*.mmb;*.mt4|All files (*.*)|*.*"
            Else
                ControlContenedor = frmMain.TabControlPrincipal.SelectedTab

                ' A selected tab that matches none of the four cases leaves NomForm empty, so the
                ' filter becomes "*.".
                Select Case ControlContenedor.Name
                    Case frmMain.tabCoordinador.Name
                        NomForm = "coo"
                    Case frmMain.tabER.Name
                        NomForm = "er3"
                    Case frmMain.tabMMB02.Name
                        NomForm = "mmb"
                    Case frmMain.tabMTU400.Name
                        NomForm = "mt4"
                End Select

                frmMain.OpenFileDialog1.Filter = "Files (*." & NomForm & ")|*." & NomForm & "|All files (*.*)|*.*"

            End If

            frmMain.OpenFileDialog1.InitialDirectory = System.Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
            frmMain.OpenFileDialog1.FileName = ""

            If frmMain.OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                NomFichero = frmMain.OpenFileDialog1.FileName
            Else
                Return False

            End If

            If Not VersionValidaDeFichero(NomFichero) Then
                Exit Function
            End If

            If LlamadaMenu Then
                ' The last three characters are lowercased, so "setup.ER3" gives "er3". Any other
                ' extension leaves ControlContenedor Nothing and the selected tab unchanged.
                NomForm = LCase(Right(NomFichero, 3))
                Select Case NomForm
                    Case "coo"
                        ControlContenedor = frmMain.tabCoordinador
                        frmMain.TabControlPrincipal.SelectedTab = frmMain.tabCoordinador
                    Case "er3"
                        ControlContenedor = frmMain.tabER
                        frmMain.TabControlPrincipal.SelectedTab = frmMain.tabER
                    Case "mmb"
                        ControlContenedor = frmMain.tabMMB02
                        frmMain.TabControlPrincipal.SelectedTab = frmMain.tabMMB02
                    Case "mt4"
                        ControlContenedor = frmMain.tabMTU400
                        frmMain.TabControlPrincipal.SelectedTab = frmMain.tabMTU400
                End Select
            End If

            Cadena = ""
            Reader = New StreamReader(NomFichero)
            Cadena = Reader.ReadToEnd
            ' Lines are split on CR LF pairs, the value of vbNewLine on Windows.
            Lineas = Split(Cadena, vbNewLine)

            Reader.Close()

            Call Borrar_Formulario(Nothing)

            ' The header line checked by VersionValidaDeFichero holds no control data, so parsing
            ' starts at index 1.
            If InStr(Lineas(0), "Version:") > 0 Then
                Linea += 1
            End If
            ReDim CAD(0)
            Valido = True
            Cadena = ""
            ReDim Campos(0)

            For Linea = Linea To Lineas.Length - 1
                If Lineas(Linea) <> "" Then
                    Campos = Split(Lineas(Linea), "#")

                    ' Only lines with more than three fields update CAD, Valido and Cadena. A
                    ' shorter non-empty line reuses the previous line's values and sets that
                    ' control again. For example, "0#txtA/tabER#False#12" looks up txtA, hides it
                    ' and gives it the value "12"; field 0 is ignored.
                    If Campos.Length > 3 Then
                        CAD = Split(Campos(1), "/")
                        If Campos(2) = "True" Then
                            Valido = True
                        Else
                            Valido = False
                        End If

                        Cadena = Campos(3)

                    End If

                    Ulti = CAD.Length - 1
                    CtrlEncontrado = frmMain
                    Try
                        CtrlEncontrado = Nothing
                        ' Controls.Find with True searches the whole control tree by name, and
                        ' only the first path segment is used. With no match, indexing (0) throws,
                        ' and the catch below leaves CtrlEncontrado Nothing, so the line is
                        ' skipped silently.
                        CtrlEncontrado = frmMain.Controls.Find(CAD(0), True)(0)

                        If IsNothing(CtrlEncontrado) Then
                            For Ulti = CAD.Length - 2 To 0 Step -1
                                CtrlEncontrado = CtrlEncontrado.controls.item(CAD(Ulti))
                            Next

                            If IsNothing(CtrlEncontrado) Then
                                For Each Ctrl In frmMain.Controls
                                    CtrlEncontrado = LocalizarControl(Ctrl, CAD(0))

                                    If Not IsNothing(CtrlEncontrado) Then
                                        Exit For
                                    End If
                                Next
                            End If
                        End If

                    Catch ex
                        CtrlEncontrado = Nothing

                    End Try


                    If Not IsNothing(CtrlEncontrado) Then
                        ' CtrlEncontrado is an Object, so these members are resolved at run time
                        ' through late binding. Visibility is applied before the value.
                        CtrlEncontrado.visible = Valido

                        If TypeOf CtrlEncontrado Is CheckBox Then
                            ' The text "True" or "False" is converted to Boolean at run time. Any
                            ' other text throws to the outer handler, which aborts the whole load
                            ' and reports the line index.
                            CtrlEncontrado.checked = Cadena
                        End If

                        If TypeOf CtrlEncontrado Is TextBox Then
                            CtrlEncontrado.Text = Cadena
                        End If

                        If TypeOf CtrlEncontrado Is MaskedTextBox Then
                            CtrlEncontrado.Text = Cadena
                        End If

                        If TypeOf CtrlEncontrado Is ComboBox Then
                            CtrlEncontrado.selecteditem = Cadena
                        End If

                        If TypeOf CtrlEncontrado Is RadioButton Then
                            CtrlEncontrado.checked = Cadena
                        End If

                        ' A number box's text is parsed into its Value within Minimum and Maximum, as
                        ' .NET does on setting the text; Mono does not always do it.
                        If TypeOf CtrlEncontrado Is NumericUpDown Then
                            CtrlEncontrado.Text = Cadena
                            ' The value is clamped to the control's range. For example, with
                            ' Minimum 0 and Maximum 10, "15" gives 10 and "-3" gives 0. Text that
                            ' is not numeric leaves Value untouched.
                            If IsNumeric(Cadena) Then CtrlEncontrado.Value = Math.Min(Math.Max(CDec(Cadena), CtrlEncontrado.Minimum), CtrlEncontrado.Maximum)
                        End If

                        If TypeOf CtrlEncontrado Is Label Then
                            CtrlEncontrado.Text = Cadena
                        End If

                    End If


                End If

            Next

            ' After an MMB02 file is loaded, both selectors are reset to their first entry.
            If ControlContenedor IsNot Nothing AndAlso ControlContenedor.Name = frmMain.tabMMB02.Name Then
                frmMain.TabEntradasExternas.SelectedIndex = 0
                frmMain.lblmmbConfSalida9.SelectedIndex = 0
            End If

            Return True

        Catch ex
            ' Linea is the zero-based index of the line being processed when the error occurred.
            mvarMessage = "730 " &
                            mvarCadenasRecursos(1094) & Linea &
                            "Error: " & ex.Message
            MsgBox(mvarMessage)

        End Try

    End Function

    ''' <summary>
    ''' Depth-first search that checks the control itself before its children and returns the first
    ''' control whose Name equals NombreIn exactly, or Nothing. An error shows message 757 and also
    ''' returns Nothing.
    ''' </summary>
    Private Function LocalizarControl(ByVal Ctrl As Control, ByVal NombreIn As String) As Control
        Dim Ctrl1 As Control

        Try
            If Ctrl.Name = NombreIn Then
                Return Ctrl
            End If

            If Ctrl.HasChildren Then
                For Each itm In Ctrl.Controls
                    Ctrl1 = LocalizarControl(itm, NombreIn)

                    If Not IsNothing(Ctrl1) Then
                        Return Ctrl1
                    End If
                Next

            End If

            Return Nothing


        Catch ex As Exception
            MsgBox("757 Error : " & ex.Message, MsgBoxStyle.Critical)
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Only the first line is read. Its "Version: " prefix is removed and the rest is compared with
    ''' mvarVersion; on a mismatch the user decides with Yes/No whether to continue. An empty file
    ''' makes ReadLine return Nothing, so Replace throws, message 793 is shown and the function
    ''' returns the default False.
    ''' </summary>
    Public Function VersionValidaDeFichero(ByVal File As String) As Boolean
        Dim Version As String
        Dim Result As MsgBoxResult
        Dim Reader As StreamReader

        Try
            Reader = New StreamReader(File)
            Version = Reader.ReadLine
            Reader.Close()
            ' A file without the header has its whole first line compared, so it normally triggers
            ' the mismatch prompt.
            Version = Version.Replace("Version: ", "")

            If Version <> mvarVersion Then
                Result = MsgBox("(" & Version & ") " &
                                mvarCadenasRecursos(1095) & " (" & mvarVersion &
                            ")." & vbCrLf &
                            mvarCadenasRecursos(1096),
                                MsgBoxStyle.Information + vbYesNo
                                )
                If Result = MsgBoxResult.Yes Then
                    Return True
                Else
                    Return False
                End If
            Else
                Return True
            End If


        Catch ex As Exception
            MsgBox("793 Error: " & ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Reads lang\&lt;nomFile&gt;.lng under the application folder, where each line is
    ''' "id&lt;TAB&gt;text", and stores each text at its id. Lines that do not split into exactly
    ''' two fields are skipped. An id that is not numeric throws and returns False, which keeps the
    ''' strings already stored and skips the interface refresh.
    ''' </summary>
    Public Function Carga_Fichero_De_Lenguaje(ByVal nomFile As String) As Boolean
        Dim CadFich As String
        Dim Lineas() As String
        Dim Campos() As String
        Dim k As Integer
        Dim ultimo As Integer = 0

        Try
            CadFich = ""
            CadFich = Abrir_Leer_Fichero(My.Application.Info.DirectoryPath & "\lang\" & nomFile & ".lng")
            If CadFich.Length = 0 Then
                Return False
            End If

            Lineas = Split(CadFich, vbNewLine)
            If Lineas.Length = 0 Then
                Return False
            End If

            For k = 0 To Lineas.Length - 1
                Campos = Split(Lineas(k), vbTab)
                If Campos.Length = 2 Then
                    ' The array only grows when an id exceeds the highest seen so far, and ReDim
                    ' Preserve keeps the earlier entries. For example, ids 5, 3 and 9 first size
                    ' it to 6, then store 3 in place, then grow it to 10.
                    If CDbl(Campos(0)) > ultimo Then
                        ultimo = CInt(Campos(0))
                        ReDim Preserve mvarCadenasRecursos(ultimo)
                        mvarCadenasRecursos(ultimo) = Campos(1)
                    Else
                        mvarCadenasRecursos(CInt(Campos(0))) = Campos(1)
                    End If
                End If
            Next

            ' The interface is refreshed once, after every line has been processed.
            CambiarIdiomaInterface()

            Return True

        Catch ex As Exception
            Return False
        End Try
    End Function

End Module
