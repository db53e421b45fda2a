Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


#Region " Windows Form Designer generated code "    'Required for Windows Form Designer support

  ''' <summary>
  ''' WithEvents lets handler methods in this partial class bind to these controls through Handles
  ''' clauses. Dropping it from a field breaks every Handles clause that names that field.
  ''' </summary>
  Friend WithEvents Label7 As System.Windows.Forms.Label
  Friend WithEvents Label6 As System.Windows.Forms.Label
  Friend WithEvents JCBoxComs As System.Windows.Forms.ComboBox
  Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
  Friend WithEvents Label15 As System.Windows.Forms.Label
  Friend WithEvents Label16 As System.Windows.Forms.Label
  Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
  Friend WithEvents txtUltimaIDH As System.Windows.Forms.TextBox
  Friend WithEvents lblUltimaIDConocida As System.Windows.Forms.Label
  Friend WithEvents txtPassword As System.Windows.Forms.TextBox
  Friend WithEvents lblPassword As System.Windows.Forms.Label
  Friend WithEvents txtNumBaliza As System.Windows.Forms.TextBox
  Friend WithEvents lblNumBaliza As System.Windows.Forms.Label
  Friend WithEvents txtUltimaIDL As System.Windows.Forms.TextBox
  Friend WithEvents txtTensionBateriaBaja As System.Windows.Forms.TextBox
  Friend WithEvents lblTensionBateriaBaja As System.Windows.Forms.Label
  Friend WithEvents txtMinutMaxSinNot As System.Windows.Forms.TextBox
  Friend WithEvents lblMinMaxSinNot As System.Windows.Forms.Label
  Friend WithEvents txtCorrienteDetecNoche As System.Windows.Forms.TextBox
  Friend WithEvents lblCorrienteDetecNoche As System.Windows.Forms.Label
  Friend WithEvents txtCorrienteNoche As System.Windows.Forms.TextBox
  Friend WithEvents lblCorrienteNoche As System.Windows.Forms.Label
  Friend WithEvents cboxNivelPotencia As System.Windows.Forms.ComboBox
  Friend WithEvents lblNivelPotencia As System.Windows.Forms.Label
  Friend WithEvents cboxModoBajoConsumo As System.Windows.Forms.ComboBox
  Friend WithEvents lblCriterioAsociacion As System.Windows.Forms.Label
  Friend WithEvents lblModoAsociacion As System.Windows.Forms.Label
  Friend WithEvents lblMesAtrasoHora As System.Windows.Forms.Label
  Friend WithEvents lblMesAdelantoHora As System.Windows.Forms.Label
  Friend WithEvents txtDesvioMin As System.Windows.Forms.TextBox
  Friend WithEvents txtDesvioHoras As System.Windows.Forms.TextBox
  Friend WithEvents lblDesvioHorariopuntos As System.Windows.Forms.Label
  Friend WithEvents cboxSignoDesvio As System.Windows.Forms.ComboBox
  Friend WithEvents lblDesvioHorario As System.Windows.Forms.Label
  Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
  Friend WithEvents Label12 As System.Windows.Forms.Label
  Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
  Friend WithEvents Label14 As System.Windows.Forms.Label
  Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
  Friend WithEvents Label17 As System.Windows.Forms.Label
  Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
  Friend WithEvents Label18 As System.Windows.Forms.Label
  Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
  Friend WithEvents Label19 As System.Windows.Forms.Label
  Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
  Friend WithEvents Label20 As System.Windows.Forms.Label
  Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
  Friend WithEvents Label21 As System.Windows.Forms.Label
  Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
  Friend WithEvents Label22 As System.Windows.Forms.Label
  Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
  Friend WithEvents Label23 As System.Windows.Forms.Label
  Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
  Friend WithEvents Label24 As System.Windows.Forms.Label
  Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
  Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
  Friend WithEvents Label25 As System.Windows.Forms.Label
  Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
  Friend WithEvents Label26 As System.Windows.Forms.Label
  Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
  Friend WithEvents Label27 As System.Windows.Forms.Label
  Friend WithEvents cboxFondoEscala As System.Windows.Forms.ComboBox
  Friend WithEvents lblFondoEscala As System.Windows.Forms.Label
  Friend WithEvents cboxFuncionalidadExterna As System.Windows.Forms.ComboBox
  Friend WithEvents lblFuncionalidadExterna As System.Windows.Forms.Label
  ''' <summary>
  ''' RadioButton controls that share a parent container are mutually exclusive. Each numbered pair
  ''' needs its own container so that one contact state does not clear the others.
  ''' </summary>
  Friend WithEvents rbCerrado4 As System.Windows.Forms.RadioButton
  Friend WithEvents rbAbierto4 As System.Windows.Forms.RadioButton
  Friend WithEvents rbCerrado3 As System.Windows.Forms.RadioButton
  Friend WithEvents rbAbierto3 As System.Windows.Forms.RadioButton
  Friend WithEvents rbCerrado2 As System.Windows.Forms.RadioButton
  Friend WithEvents rbAbierto2 As System.Windows.Forms.RadioButton
  Friend WithEvents rbCerrado1 As System.Windows.Forms.RadioButton
  Friend WithEvents rbAbierto1 As System.Windows.Forms.RadioButton
  Friend WithEvents btnSaveFileMT300 As System.Windows.Forms.Button

#End Region

End Class
