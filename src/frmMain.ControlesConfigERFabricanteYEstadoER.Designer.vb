Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' WithEvents lets methods of this class bind with Handles clauses. Assigning a new instance to
    ''' one of these fields moves those handlers to it, and setting it to Nothing detaches them.
    ''' Friend makes every control reachable from anywhere in the assembly, so renaming one needs an
    ''' assembly-wide check.
    ''' </summary>
    Friend WithEvents ComboBox9 As System.Windows.Forms.ComboBox
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents ComboBox10 As System.Windows.Forms.ComboBox
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents ComboBox11 As System.Windows.Forms.ComboBox
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents TextBox39 As System.Windows.Forms.TextBox
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents TextBox40 As System.Windows.Forms.TextBox
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents TextBox41 As System.Windows.Forms.TextBox
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents TextBox42 As System.Windows.Forms.TextBox
    Friend WithEvents Label66 As System.Windows.Forms.Label

    Friend WithEvents TextBox44 As System.Windows.Forms.TextBox
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents TextBox45 As System.Windows.Forms.TextBox
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents TextBox46 As System.Windows.Forms.TextBox
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents txtHorasResetRadio As System.Windows.Forms.TextBox
    Friend WithEvents lblHorasResetRadio As System.Windows.Forms.Label
    Friend WithEvents txtLongSuperframe As System.Windows.Forms.TextBox
    Friend WithEvents lblLongSuperframe As System.Windows.Forms.Label
    Friend WithEvents txtMinSatelites As System.Windows.Forms.TextBox
    Friend WithEvents lblMinSatelites As System.Windows.Forms.Label
    Friend WithEvents txtMinimaCalidadGPS As System.Windows.Forms.TextBox
    Friend WithEvents lblMinimaCalidadGPS As System.Windows.Forms.Label
    Friend WithEvents txtTiempoGPSoff As System.Windows.Forms.TextBox
    Friend WithEvents lblTiempoGPSoff As System.Windows.Forms.Label
    Friend WithEvents cboxFuncionalidad2puerto As System.Windows.Forms.ComboBox
    Friend WithEvents lblFuncionalidad2puerto As System.Windows.Forms.Label
    Friend WithEvents cboxSincronismo As System.Windows.Forms.ComboBox
    Friend WithEvents lblSincronismo As System.Windows.Forms.Label
    Friend WithEvents txtMinInterrogacion As System.Windows.Forms.TextBox
    Friend WithEvents lblMinInterrogacion As System.Windows.Forms.Label
    Friend WithEvents txtOffsetSincronismo As System.Windows.Forms.TextBox
    Friend WithEvents lblOffsetSincronismo As System.Windows.Forms.Label
    Friend WithEvents cboxBalizaEmergencia As System.Windows.Forms.ComboBox
    Friend WithEvents lblBalizaEmergencia As System.Windows.Forms.Label

    Friend WithEvents txtMinutosResetMFSINCLOC As System.Windows.Forms.TextBox
    Friend WithEvents lblMinutosResetMFSINCLOC As System.Windows.Forms.Label
    Friend WithEvents lblMinutosInterrogacionMFSINCLOC As System.Windows.Forms.Label
    Friend WithEvents txtMinutosInterrogacionMFSINCLOC As System.Windows.Forms.TextBox
    Friend WithEvents chkModGPS As System.Windows.Forms.CheckBox
    Friend WithEvents chkRS232Directo As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' SerialPort raises DataReceived on a secondary thread rather than the UI thread, so any
    ''' handler bound to this field must marshal control updates through Invoke or BeginInvoke.
    ''' </summary>
    Friend WithEvents ComActivo As System.IO.Ports.SerialPort
    Friend WithEvents btnLimpiarLog As System.Windows.Forms.Button
    Friend WithEvents chkActivarLog As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' ShowDialog on either dialog returns a DialogResult. FileName is only meaningful when that
    ''' result is OK, because a cancelled dialog leaves the earlier value in place.
    ''' </summary>
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents gboxActualizarFirmware As System.Windows.Forms.GroupBox
    Friend WithEvents txtNombreFirmware As System.Windows.Forms.TextBox
    Friend WithEvents btnGrabarFirmware As System.Windows.Forms.Button
    Friend WithEvents btnTransmitirFirmware As System.Windows.Forms.Button
    Friend WithEvents btnAbrirFileFirmware As System.Windows.Forms.Button
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtNumeroFirmware As System.Windows.Forms.TextBox
    Friend WithEvents txtRutaFicheroFirmware As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnEstadoActualizarBalizasRegist As System.Windows.Forms.Button
    Friend WithEvents txtEstadoNombre As System.Windows.Forms.TextBox
    Friend WithEvents btnEstadoBalizaSig As System.Windows.Forms.Button
    Friend WithEvents txtEstadoNumero As System.Windows.Forms.TextBox
End Class
