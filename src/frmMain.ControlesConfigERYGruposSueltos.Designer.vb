#Region "Imports"

Imports System.Net.Sockets
Imports System.IO.Ports

#End Region

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets methods handle these controls' events through a Handles clause. Assigning a
    ''' new control to one of these fields moves those handlers to the new instance. Renaming a
    ''' field breaks every Handles clause that names it. Friend access makes each field reachable
    ''' from any code in the assembly, not only from frmMain.
    ''' </summary>
    Friend WithEvents btnLoadFileMT300 As System.Windows.Forms.Button
    Friend WithEvents txtIDBaliza As System.Windows.Forms.TextBox
    Friend WithEvents lblIdBaliza As System.Windows.Forms.Label
    Friend WithEvents btnConfigurarMT300 As System.Windows.Forms.Button
    Friend WithEvents btnLeerMemoria As System.Windows.Forms.Button
    Friend WithEvents txtIDred As System.Windows.Forms.TextBox
    Friend WithEvents lblIDred As System.Windows.Forms.Label
    Friend WithEvents txtTiempoOnGPS As System.Windows.Forms.TextBox
    Friend WithEvents lblTiempoOnGPS As System.Windows.Forms.Label
    Friend WithEvents txtTmpDeteccionDia As System.Windows.Forms.TextBox
    Friend WithEvents lblTmpDeteccionDia As System.Windows.Forms.Label
    Friend WithEvents txtRPM As System.Windows.Forms.TextBox
    Friend WithEvents lblRPM As System.Windows.Forms.Label
    Friend WithEvents txtMaximaTemperatura As System.Windows.Forms.TextBox
    Friend WithEvents lblMaximaTemperatura As System.Windows.Forms.Label
    Friend WithEvents txtAjusteCorrienteBaliza As System.Windows.Forms.TextBox
    Friend WithEvents lblAjusteCorrienteBaliza As System.Windows.Forms.Label
    Friend WithEvents txtMaxCorrienteBaliza As System.Windows.Forms.TextBox
    Friend WithEvents lblMaxCorrienteBaliza As System.Windows.Forms.Label
    Friend WithEvents txtRadioBorneo As System.Windows.Forms.TextBox
    Friend WithEvents lblRadioBorneo As System.Windows.Forms.Label
    ''' <summary>
    ''' The controls from here down keep numbered default names, which say nothing about the value
    ''' each one holds. Check where a control is used before you move, rename or reuse it.
    ''' </summary>
    Friend WithEvents TextBox22 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox23 As System.Windows.Forms.TextBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents TextBox24 As System.Windows.Forms.TextBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents TextBox26 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox27 As System.Windows.Forms.TextBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents TextBox28 As System.Windows.Forms.TextBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents TextBox29 As System.Windows.Forms.TextBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents TextBox30 As System.Windows.Forms.TextBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox31 As System.Windows.Forms.TextBox
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents TextBox32 As System.Windows.Forms.TextBox
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents TextBox33 As System.Windows.Forms.TextBox
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents TextBox34 As System.Windows.Forms.TextBox
    Friend WithEvents RadioButton7 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton8 As System.Windows.Forms.RadioButton
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents ComboBox6 As System.Windows.Forms.ComboBox
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents TextBox35 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox36 As System.Windows.Forms.TextBox
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents ComboBox7 As System.Windows.Forms.ComboBox
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents TextBox37 As System.Windows.Forms.TextBox
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents TextBox38 As System.Windows.Forms.TextBox
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents ComboBox8 As System.Windows.Forms.ComboBox
    Friend WithEvents Label59 As System.Windows.Forms.Label
End Class
