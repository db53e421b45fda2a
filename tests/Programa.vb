Imports System.Diagnostics
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Threading
Imports Transceiver

''' <summary>
''' Runs the program through its own start (My.MyApplication, whose main form is the default
''' frmMain) on an STA thread, and drives it from the tests: every call runs on that thread, and
''' the modal dialogs a job opens (MsgBox, InputBox, file dialogs) are read and answered by a timer
''' on that thread.
''' </summary>
Public NotInheritable Class Programa

    Private Shared mForm As frmMain

    Shared Sub New()
        ' Each run starts from the default settings (all tabs shown, no favourite IPs).
        Dim ajustes As Global.Transceiver.My.MySettings = Global.Transceiver.My.MySettings.Default
        For Each p As System.Configuration.SettingsProperty In ajustes.Properties
            ajustes(p.Name) = If(p.PropertyType Is GetType(Boolean), CObj(True), CObj(""))
        Next
        ajustes.Save()
    End Sub

    ''' <summary>The program shared by the tests, started once.</summary>
    Public Shared ReadOnly Property Form As frmMain
        Get
            If mForm Is Nothing Then
                mForm = Arrancar()
                Ejecutar(Sub()
                             mForm.nudtimeOutRadio.Value = 3000
                             mForm.nudTimeOutCable.Value = 3000
                             mForm.nudMaxReintentos.Value = 1
                         End Sub)
            End If
            Return mForm
        End Get
    End Property

    ''' <summary>Starts a new instance of the program on its own thread and returns its main form.</summary>
    Public Shared Function Arrancar() As frmMain
        Dim antes As New List(Of Form)(Application.OpenForms.Cast(Of Form))
        Dim hilo As New Thread(Sub() Call (New Transceiver.My.MyApplication).Run(New String() {}))
        hilo.SetApartmentState(ApartmentState.STA)
        hilo.IsBackground = True
        hilo.Start()
        ' Ready once Load has done its last work (the rows of the AIS message 8 grid).
        Dim limite As Date = Now.AddSeconds(60)
        Do While Now < limite
            For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                If TypeOf f Is frmMain AndAlso Not antes.Contains(f) AndAlso f.IsHandleCreated AndAlso CBool(f.Invoke(Function() f.Visible AndAlso DirectCast(f, frmMain).dgvmmbEstadoMensaje8.RowCount >= 39)) Then
                    Hilos(f) = hilo
                    Return DirectCast(f, frmMain)
                End If
            Next
            Thread.Sleep(100)
        Loop
        Throw New TimeoutException("the program did not start")
    End Function

    Public Shared ReadOnly Hilos As New Dictionary(Of Form, Thread)

    Public Shared Sub CerrarTodo()
        If mForm IsNot Nothing Then Cerrar(mForm)
        mForm = Nothing
    End Sub

    ''' <summary>
    ''' Closes an instance started with Arrancar and waits for its thread to end (it saves the
    ''' settings on exit). Closing disconnects, and the connection state is the program's one
    ''' global: the shared instance's is put back.
    ''' </summary>
    Public Shared Function Cerrar(ByVal f As frmMain) As Boolean
        Dim conectado As Boolean = PuertoConectado
        f.Invoke(Sub() f.Close())
        Dim terminado As Boolean = Hilos(f).Join(30000)
        PuertoConectado = conectado
        Return terminado
    End Function

    ''' <summary>
    ''' Runs the action on the program's thread. Each dialog it opens takes the first of the
    ''' answers left that fits it (a MsgBoxResult for a message box; a String, or
    ''' Programa.Cancelar, for an InputBox or a file dialog); a message box with no fitting
    ''' answer gets its first button, and any other dialog is cancelled.
    ''' Returns the text of every message box and InputBox shown.
    ''' </summary>
    Public Shared Function Ejecutar(ByVal accion As Action, ByVal ParamArray respuestas() As Object) As List(Of String)
        Return EjecutarEn(Form, accion, respuestas)
    End Function

    Public Shared Function EjecutarEn(ByVal f As Form, ByVal accion As Action, ByVal ParamArray respuestas() As Object) As List(Of String)
        Dim textos As New List(Of String)
        Dim cola As New List(Of Object)(respuestas)
        Dim fallo As Exception = Nothing
        Dim hecho As New ManualResetEvent(False)
        f.BeginInvoke(New Action(Sub()
                                     Dim temporizador As New System.Windows.Forms.Timer With {.Interval = 150}
                                     AddHandler temporizador.Tick, Sub() ResponderDialogos(f, textos, cola)
                                     temporizador.Start()
                                     Try
                                         accion()
                                     Catch ex As Exception
                                         fallo = ex
                                     Finally
                                         temporizador.Stop()
                                         temporizador.Dispose()
                                         hecho.Set()
                                     End Try
                                 End Sub))
        If Not hecho.WaitOne(TimeSpan.FromSeconds(120)) Then Throw New TimeoutException("the job did not end; dialogs: " & String.Join(" | ", textos))
        If fallo IsNot Nothing Then Throw New Exception("the job failed", fallo)
        Return textos
    End Function

    ''' <summary>Reads a value on the program's thread.</summary>
    Public Shared Function Leer(Of T)(ByVal funcion As Func(Of T)) As T
        Return DirectCast(Form.Invoke(funcion), T)
    End Function

    ''' <summary>The answer that cancels a file dialog or an InputBox.</summary>
    Public Shared ReadOnly Cancelar As New Object

    Private Shared Sub ResponderDialogos(ByVal principal As Form, ByVal textos As List(Of String), ByVal cola As List(Of Object))
        Try
            For Each dlg As Form In Application.OpenForms.Cast(Of Form).ToList
                If dlg Is principal OrElse TypeOf dlg Is frmMain OrElse Not dlg.Visible Then Continue For
                Dim tipo As Type = dlg.GetType
                If tipo.Name = "MessageBoxForm" Then
                    textos.Add(CStr(Campo(dlg, "msgbox_text")))
                    Dim siguiente As Object = cola.FirstOrDefault(Function(r) TypeOf r Is MsgBoxResult)
                    If siguiente IsNot Nothing Then
                        cola.Remove(siguiente)
                        dlg.DialogResult = CType(CInt(siguiente), DialogResult)
                    Else
                        DirectCast(Campo(dlg, "buttons"), Button()).First(Function(b) b IsNot Nothing).PerformClick()
                    End If
                Else
                    Dim siguiente As Object = cola.FirstOrDefault(Function(r) TypeOf r Is String OrElse r Is Cancelar)
                    cola.Remove(siguiente)
                    Dim respuesta As String = TryCast(siguiente, String)
                    If tipo.Name = "DialogForm" Then
                        Dim dialogo As Object = Campo(dlg, "owner")
                        If respuesta Is Nothing Then
                            DirectCast(Campo(dialogo, "cancelButton"), Button).PerformClick()
                        Else
                            DirectCast(Campo(dialogo, "fileNameComboBox"), ComboBox).Text = respuesta
                            DirectCast(Campo(dialogo, "openSaveButton"), Button).PerformClick()
                        End If
                    Else
                        'InputBox
                        textos.Add(String.Join(" ", Controles(dlg).OfType(Of Label).Select(Function(l) l.Text)))
                        Dim caja As TextBox = Controles(dlg).OfType(Of TextBox).FirstOrDefault
                        If caja IsNot Nothing And respuesta IsNot Nothing Then caja.Text = respuesta
                        dlg.DialogResult = If(respuesta Is Nothing, DialogResult.Cancel, DialogResult.OK)
                    End If
                End If
                Exit For
            Next
        Catch ex As Exception
            textos.Add("!! " & ex.Message)
        End Try
    End Sub

    Private Shared Function Campo(ByVal objeto As Object, ByVal nombre As String) As Object
        Dim t As Type = objeto.GetType
        Do While t IsNot Nothing
            Dim f As FieldInfo = t.GetField(nombre, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance)
            If f IsNot Nothing Then Return f.GetValue(objeto)
            t = t.BaseType
        Loop
        Return Nothing
    End Function

    Public Shared Function Controles(ByVal padre As Control) As IEnumerable(Of Control)
        Dim lista As New List(Of Control)
        For Each c As Control In padre.Controls
            lista.Add(c)
            lista.AddRange(Controles(c))
        Next
        Return lista
    End Function

    ''' <summary>
    ''' Presses a button as the user does: its tab (and the tabs around it) are brought to the
    ''' front first, since a hidden button cannot be pressed. Call it on the program's thread.
    ''' </summary>
    Public Shared Sub Pulsar(ByVal boton As Button)
        Dim c As Control = boton
        Do While c IsNot Nothing
            If TypeOf c Is TabPage AndAlso TypeOf c.Parent Is TabControl Then DirectCast(c.Parent, TabControl).SelectedTab = DirectCast(c, TabPage)
            c = c.Parent
        Loop
        If Not boton.CanSelect Then Throw New InvalidOperationException(boton.Name & " cannot be pressed: it is hidden or disabled")
        boton.PerformClick()
    End Sub

    ''' <summary>
    ''' Runs the action while a timer on the program thread watches the progress panel and, once it
    ''' shows a frame of the given count (e.g. "\9"), presses its close button, as a user would.
    ''' </summary>
    Public Shared Sub AbortarAlVer(ByVal deTramas As String, ByVal accion As Action)
        Dim reloj As Windows.Forms.Timer = Nothing
        Ejecutar(Sub()
                     reloj = New Windows.Forms.Timer With {.Interval = 1}
                     AddHandler reloj.Tick, Sub()
                                                If Form.pnlBarraProgreso.Visible AndAlso Form.lblTextoProgreso.Text.Contains(deTramas) Then
                                                    reloj.Stop()
                                                    Pulsar(Form.btnCerrarBarraProgreso)
                                                End If
                                            End Sub
                     reloj.Start()
                 End Sub)
        Try
            accion()
        Finally
            Ejecutar(Sub() reloj.Dispose())
        End Try
    End Sub

    ''' <summary>Shows the superuser controls (radio tabs, debug panel): code 666/666 in the MMB02 telecommand.</summary>
    Public Shared Sub ModoSuperusuario()
        Ejecutar(Sub()
                     ' Its own visibility, whichever tab is in front.
                     If CBool(Campo(Form.pnlDebug, "is_visible")) Then Exit Sub
                     Form.txtTelmmbNombre.Text = "666"
                     Form.txtTelmmbNumeroBaliza.Text = "666"
                     Pulsar(Form.btnTelemandoEnviar_MMB02)
                 End Sub)
    End Sub

    ''' <summary>
    ''' Connects the program over TCP (tab "Configuración") to the device listening on the given
    ''' port of this machine; by default, the shared device stand-in.
    ''' </summary>
    Public Shared Sub Conectar(Optional ByVal puerto As Integer = 0)
        If puerto = 0 Then puerto = Dispositivo.Puerto
        Ejecutar(Sub()
                     ' A connection whose device went away (another test's stand-in) is closed first, as a user does.
                     Dim lector As Thread = TryCast(Campo(Form, "tcpThd"), Thread)
                     If PuertoConectado AndAlso (lector Is Nothing OrElse Not lector.IsAlive OrElse CInt(Form.nudConexionPuerto.Value) <> puerto) Then Pulsar(Form.btnConectar)
                     If PuertoConectado Then Exit Sub
                     Form.rbnConexionTCP.Checked = True
                     Form.cboxListaIPsFavoritas.Text = "127.0.0.1"
                     Form.nudConexionPuerto.Value = puerto
                     Pulsar(Form.btnConectar)
                 End Sub)
        Assert.True(PuertoConectado)
    End Sub

End Class

''' <summary>
''' The device stand-in of stubs/ (a coordinator with its beacons), started once as a process on
''' a free port of this machine. Its console lines (each request and reply) are kept.
''' </summary>
Public NotInheritable Class Dispositivo

    Private Shared mPuerto As Integer
    Private Shared proceso As Process
    Public Shared ReadOnly Consola As New List(Of String)

    Public Shared ReadOnly Property Puerto As Integer
        Get
            If proceso Is Nothing Then Iniciar()
            Return mPuerto
        End Get
    End Property

    Private Shared Sub Iniciar()
        proceso = Lanzar("0", Consola, mPuerto)
        AddHandler AppDomain.CurrentDomain.ProcessExit, Sub() Detener()
    End Sub

    ''' <summary>
    ''' Starts a stand-in process with the given arguments ("port [kind:name:number ...]"; port 0
    ''' picks a free one). Its console lines go to consola; it returns once the stand-in listens,
    ''' with its port. Tests that change the registry start one of their own.
    ''' </summary>
    Public Shared Function Lanzar(ByVal argumentos As String, ByVal consola As List(Of String), ByRef puerto As Integer) As Process
        Dim exe As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DeviceStandIn.exe")
        Dim info As New ProcessStartInfo("mono", """" & exe & """ " & argumentos) With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}
        Dim nuevo As Process = Process.Start(info)
        Dim escuchando As New ManualResetEvent(False)
        Dim linea As String = Nothing
        AddHandler nuevo.OutputDataReceived, Sub(s, e)
                                                 If e.Data Is Nothing Then Exit Sub
                                                 SyncLock consola
                                                     consola.Add(e.Data)
                                                 End SyncLock
                                                 If e.Data.StartsWith("listening on") Then
                                                     linea = e.Data
                                                     escuchando.Set()
                                                 End If
                                             End Sub
        nuevo.BeginOutputReadLine()
        AddHandler AppDomain.CurrentDomain.DomainUnload, Sub() If Not nuevo.HasExited Then nuevo.Kill()
        If Not escuchando.WaitOne(TimeSpan.FromSeconds(30)) Then Throw New TimeoutException("the device stand-in did not start")
        puerto = CInt(linea.Substring(linea.LastIndexOf(":"c) + 1))
        Return nuevo
    End Function

    Public Shared Sub Detener()
        If proceso IsNot Nothing AndAlso Not proceso.HasExited Then proceso.Kill()
    End Sub

    ''' <summary>The console lines printed since the given count.</summary>
    Public Shared Function LineasDesde(ByVal desde As Integer) As List(Of String)
        SyncLock Consola
            Return Consola.Skip(desde).ToList
        End SyncLock
    End Function

    Public Shared ReadOnly Property Lineas As Integer
        Get
            SyncLock Consola
                Return Consola.Count
            End SyncLock
        End Get
    End Property

End Class

''' <summary>
''' Every test class runs in this one collection, so that the program is closed, and the device
''' stand-in stopped, once after the last test and before the test domain is unloaded.
''' </summary>
<CollectionDefinition("Programa")>
Public Class ColeccionPrograma
    Implements ICollectionFixture(Of CierreDelPrograma)
End Class

Public Class CierreDelPrograma
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        Programa.CerrarTodo()
        Dispositivo.Detener()
    End Sub

End Class
