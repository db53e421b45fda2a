Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' WithEvents lets handlers attach through Handles clauses, so renaming or removing any of
    ''' these fields stops every Handles clause that names it from compiling.
    ''' </summary>
    Friend WithEvents rbnAbiertoMTU200Salida1 As System.Windows.Forms.RadioButton
    Friend WithEvents lblMTU200TmpSalida2seg As System.Windows.Forms.Label
    Friend WithEvents lblMTU200TmpSalida2 As System.Windows.Forms.Label
    Friend WithEvents rbnCerradoMTU200Salida2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbnAbiertoMTU200Salida2 As System.Windows.Forms.RadioButton
    Friend WithEvents lblResetMTU200ms As System.Windows.Forms.Label
    Friend WithEvents lblTimeoutMTU200min As System.Windows.Forms.Label
    Friend WithEvents lblResetSinRegMTU200min As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage36 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage37 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage38 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage39 As System.Windows.Forms.TabPage
    Friend WithEvents gboxEntradaExterna4 As System.Windows.Forms.GroupBox
    Friend WithEvents gboxEntradaExterna1 As System.Windows.Forms.GroupBox
    Friend WithEvents gboxEntradaExterna3 As System.Windows.Forms.GroupBox
    Friend WithEvents gboxEntradaExterna2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox54 As System.Windows.Forms.GroupBox
    Friend WithEvents gboxSalidaExterna1 As System.Windows.Forms.GroupBox
    Friend WithEvents gboxSalidaExterna2 As System.Windows.Forms.GroupBox
    Friend WithEvents gboxSalidaExterna3 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The timing inputs are MaskedTextBox controls, so what Text returns depends on their
    ''' TextMaskFormat setting and must be parsed with that in mind.
    ''' </summary>
    Friend WithEvents txtMTU200TmpSalida1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtMTU200TmpSalida2 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtMTU200TmpSalida3 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents btnEscribirFicheroIridium As System.Windows.Forms.Button
    Friend WithEvents btnLeerFicheroIridium As System.Windows.Forms.Button
    ''' <summary>
    ''' This identifier contains an accented letter, which Visual Basic accepts, but the source file
    ''' must keep an encoding that preserves it or every reference stops matching.
    ''' </summary>
    Friend WithEvents txtTmpRadioModemActivoDesincronización As System.Windows.Forms.TextBox
    Friend WithEvents txtPorcentajeRadioModenActivoDesincr As System.Windows.Forms.TextBox
    Friend WithEvents lblTmpRadioModemActivoDesincronización As System.Windows.Forms.Label
    Friend WithEvents lblTmpRadioModemActivoDesincronizaciónMin As System.Windows.Forms.Label
    Friend WithEvents lblPorcentajeRadioModenActivoDesincrMin As System.Windows.Forms.Label
    Friend WithEvents txtTipoDispositivo As System.Windows.Forms.TextBox
    Friend WithEvents lbltrnsFrecuenciaSincronizacionRModem As System.Windows.Forms.Label
    Friend WithEvents lbltransReintentosMensajesRModem As System.Windows.Forms.Label
    Friend WithEvents lbltransDuracionSlotRadioModem As System.Windows.Forms.Label
    Friend WithEvents txttrnsFrecuenciaSincronizacionRModem As System.Windows.Forms.TextBox
    Friend WithEvents txttransReintentosMensajesRModem As System.Windows.Forms.TextBox
    Friend WithEvents txttransDuracionSlotRadioModem As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox55 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox56 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Despite its gbox prefix this field is a TabControl, so code that uses it gets TabControl
    ''' members, not GroupBox ones.
    ''' </summary>
    Friend WithEvents gboxtrnsAbiertoSalida3 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage40 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage41 As System.Windows.Forms.TabPage
    Friend WithEvents TabControl5 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage42 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage43 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage44 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' The transceiver output controls mirror the MTU200 ones above, so a change to one set's
    ''' layout or naming has to be repeated in the other.
    ''' </summary>
    Friend WithEvents txttrnsTmpSalida1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents lbltrnsTmpSalida1seg As System.Windows.Forms.Label
    Friend WithEvents rbntrnsAbiertoSalida1 As System.Windows.Forms.RadioButton
    Friend WithEvents lbltrnsTmpSalida1 As System.Windows.Forms.Label
    Friend WithEvents rbntrnsCerradoSalida1 As System.Windows.Forms.RadioButton
    Friend WithEvents txttrnsTmpSalida2 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents lbltrnsTmpSalida2seg As System.Windows.Forms.Label
    Friend WithEvents rbntrnsAbiertoSalida2 As System.Windows.Forms.RadioButton
    Friend WithEvents lbltrnsTmpSalida2 As System.Windows.Forms.Label
    Friend WithEvents rbntrnsCerradoSalida2 As System.Windows.Forms.RadioButton
    Friend WithEvents txttrnsTmpSalida3 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents lbltrnsTmpSalida3seg As System.Windows.Forms.Label
    Friend WithEvents rbntrnsAbiertoSalida3 As System.Windows.Forms.RadioButton
    Friend WithEvents lbltrnsTmpSalida3 As System.Windows.Forms.Label
    Friend WithEvents rbntrnsCerradoSalida3 As System.Windows.Forms.RadioButton
    Friend WithEvents txttrnsTmpEntrada1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents lbltrnsTmpEntrada1seg As System.Windows.Forms.Label
    Friend WithEvents rbntrnsAbiertoEntrada1 As System.Windows.Forms.RadioButton
    Friend WithEvents lbltrnsTmpEntrada1 As System.Windows.Forms.Label
    Friend WithEvents rbntrnsCerradoEntrada1 As System.Windows.Forms.RadioButton
#End Region

End Class
