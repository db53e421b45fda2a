#Region "Librerias"

Imports System.ComponentModel
Imports System.Security.Cryptography
Imports System.Net.Sockets

#End Region

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Because these fields are declared WithEvents, any Handles clause in this partial class binds
    ''' through them. Renaming or removing one breaks every handler that names it at compile time,
    ''' and assigning a different control to one moves those handlers to the new control.
    ''' </summary>
    Friend WithEvents GroupBox62 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox9 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox10 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox28 As System.Windows.Forms.ComboBox
    Friend WithEvents Label449 As System.Windows.Forms.Label
    Friend WithEvents TabPage49 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox63 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox11 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox12 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox50 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox51 As System.Windows.Forms.TextBox
    Friend WithEvents Label450 As System.Windows.Forms.Label
    Friend WithEvents Label451 As System.Windows.Forms.Label
    Friend WithEvents Label452 As System.Windows.Forms.Label
    Friend WithEvents TextBox52 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox53 As System.Windows.Forms.TextBox
    Friend WithEvents Label453 As System.Windows.Forms.Label
    Friend WithEvents Label454 As System.Windows.Forms.Label
    Friend WithEvents TextBox54 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox55 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox56 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox57 As System.Windows.Forms.TextBox
    Friend WithEvents NumericUpDown35 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label455 As System.Windows.Forms.Label
    Friend WithEvents Label456 As System.Windows.Forms.Label
    Friend WithEvents Label457 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown36 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TextBox58 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox29 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox59 As System.Windows.Forms.TextBox
    Friend WithEvents Label458 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown37 As System.Windows.Forms.NumericUpDown
    Friend WithEvents ComboBox30 As System.Windows.Forms.ComboBox
    Friend WithEvents Label459 As System.Windows.Forms.Label
    Friend WithEvents Label460 As System.Windows.Forms.Label
    Friend WithEvents Label461 As System.Windows.Forms.Label
    Friend WithEvents GroupBox64 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox13 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox14 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox15 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox16 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox17 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox18 As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDown38 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown39 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TextBox60 As System.Windows.Forms.TextBox
    Friend WithEvents Label462 As System.Windows.Forms.Label
    Friend WithEvents Label463 As System.Windows.Forms.Label
    Friend WithEvents Label464 As System.Windows.Forms.Label
    Friend WithEvents Label465 As System.Windows.Forms.Label
    Friend WithEvents TextBox61 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox62 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox63 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A NumericUpDown holds its Value as a Decimal within Minimum to Maximum. Setting Value in
    ''' code outside that range throws ArgumentOutOfRangeException instead of clamping.
    ''' </summary>
    Friend WithEvents nudmmbPUK2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudmmbPIN2 As System.Windows.Forms.NumericUpDown

    Friend WithEvents GroupBox66 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox65 As System.Windows.Forms.GroupBox
    Friend WithEvents TabPage50 As System.Windows.Forms.TabPage
    Friend WithEvents lblmmbAP_Minima As System.Windows.Forms.Label
    ''' <summary>
    ''' What a MaskedTextBox returns from Text depends on TextMaskFormat, which can include mask
    ''' literals and prompt characters. Code that reads this value should account for that setting,
    ''' and check MaskCompleted if it needs every required position filled.
    ''' </summary>
    Friend WithEvents txtmmbAP_Minima As System.Windows.Forms.MaskedTextBox
    Friend WithEvents chkmmbNMEA1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkmmbEthernet1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkmmbNMEA2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkmmbEthernet2 As System.Windows.Forms.CheckBox

    Friend WithEvents tabMMB02_LAN As System.Windows.Forms.TabPage

    Friend WithEvents GroupBox67 As System.Windows.Forms.GroupBox

    Friend WithEvents chkmmbNMEA_LAN As System.Windows.Forms.CheckBox
    Friend WithEvents chkmmbEthernet_LAN As System.Windows.Forms.CheckBox

    Friend WithEvents cmbmmbOpcionesEntrada1 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbmmbOpcionesEntrada2 As System.Windows.Forms.ComboBox
    Friend WithEvents chktrnsIridium As System.Windows.Forms.CheckBox
    Friend WithEvents lbltrnsPuertoIridium As System.Windows.Forms.Label
#End Region

End Class
