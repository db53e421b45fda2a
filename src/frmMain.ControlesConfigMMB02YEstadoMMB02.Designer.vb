Option Strict Off
Option Explicit On

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these fields. Assigning a new control moves those
    ''' handlers to the new instance, and assigning Nothing unhooks them. Each field stays Nothing
    ''' until the form's initialization assigns it.
    ''' </summary>
    Friend WithEvents Label218 As System.Windows.Forms.Label
    Friend WithEvents Label294 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    ''' <summary>
    ''' SelectedIndex is -1 and SelectedItem is Nothing while no entry is chosen, so readers must
    ''' handle the empty selection.
    ''' </summary>
    Friend WithEvents cmbmmbTelemandoDestino As System.Windows.Forms.ComboBox
    Friend WithEvents Label203 As System.Windows.Forms.Label
    Friend WithEvents Label216 As System.Windows.Forms.Label
    Friend WithEvents mnuVerPaneles As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuVerCoordinador As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuVerConfigurarER As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuVerEstadoER As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuVerResumenER As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuVerMMB02 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuVerEstadoMMB02 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuVerResumenMMB02 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuVerTelemando As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblmmbCorrientePanelSolar As System.Windows.Forms.Label
    Friend WithEvents cmbmmbCorrientePanelSolar As System.Windows.Forms.ComboBox
    Friend WithEvents Label296 As System.Windows.Forms.Label
    Friend WithEvents txtmmbEstadoCPSolarInstantanea As System.Windows.Forms.TextBox
    Friend WithEvents txtmmbEstadoCPSolarAcumulada As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Value is a Decimal kept within Minimum..Maximum. Typed entries are clamped to that range,
    ''' but setting Value outside it in code throws ArgumentOutOfRangeException.
    ''' </summary>
    Friend WithEvents nudmmbAeliminar As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label297 As System.Windows.Forms.Label
    Friend WithEvents nudMTUAeliminar As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label298 As System.Windows.Forms.Label
    Friend WithEvents Label299 As System.Windows.Forms.Label
    ''' <summary>
    ''' MaskedTextBox.Text follows TextMaskFormat, which by default keeps the mask's literal
    ''' characters, so a threshold parsed from it must allow for them. MaskCompleted tells whether
    ''' every required position was filled.
    ''' </summary>
    Friend WithEvents txtmmbTmpEx1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtmmbTmpEx2 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtmmbTmpEx3 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtmmbTmpEx4 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtmmbTmpEx5 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtmmbTmpEx6 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtmmbTmpEx7 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtmmbTmpEx8 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtmmbTmpEx9 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtmmbTmpEx10 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtmmbTmpEx11 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtmmbTmpEx12 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtmmbTmpEx13 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtmmbTmpEx14 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtmmbTmpEx15 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtmmbTmpEx16 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtmmbTmpSal1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtmmbTmpSal3 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtmmbTmpSal4 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtmmbTmpSal5 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtmmbTmpSal6 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtmmbTmpSal7 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtmmbTmpSal8 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtmmbTmpSal9 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtmmbTmpSalPot As System.Windows.Forms.MaskedTextBox
    Friend WithEvents lblmmbMaxCorrienteBalizaA As System.Windows.Forms.Label
    Friend WithEvents txtmmbMaxCorrienteBaliza As System.Windows.Forms.MaskedTextBox
    Friend WithEvents cmbmmbCorrienteBaliza As System.Windows.Forms.ComboBox
    Friend WithEvents lblmmbCorrienteBaliza As System.Windows.Forms.Label
    Friend WithEvents lblmmbMaxCorrienteBaliza As System.Windows.Forms.Label
    Friend WithEvents lblmmbMinDetecNocheA As System.Windows.Forms.Label
    Friend WithEvents lblmmbBuenFnocheA As System.Windows.Forms.Label
    Friend WithEvents txtmmbMinDetecNoche As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtmmbBuenFnoche As System.Windows.Forms.MaskedTextBox
    Friend WithEvents lblmmbMinDetecNoche As System.Windows.Forms.Label
    Friend WithEvents lblmmbBuenFnoche As System.Windows.Forms.Label
    Friend WithEvents lblmmbTmpDetectDia As System.Windows.Forms.Label
    ''' <summary>
    ''' This also keeps Value between Minimum and Maximum, so a stored setting loaded outside that
    ''' range throws on assignment instead of being clamped.
    ''' </summary>
    Friend WithEvents nudmmbTmpDetectDia As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblmmbMinSinClienteGPRS1min As System.Windows.Forms.Label

End Class
