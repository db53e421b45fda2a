Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Código generado por el Diseñador de Windows Forms "

    ''' <summary>
    ''' The Windows Forms Designer regenerates this region, so hand edits here can be lost. The
    ''' fields are WithEvents so handlers can attach with a Handles clause, and renaming a field
    ''' breaks every Handles clause that names it.
    ''' </summary>
    Friend WithEvents colRev As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colError As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Column1 through Column16 are image columns, so code that fills their cells must supply
    ''' images rather than text.
    ''' </summary>
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents Column10 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents Column11 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents Column12 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents Column13 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents Column14 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents Column15 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents Column16 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents picDesactivado As System.Windows.Forms.PictureBox
    Friend WithEvents picActivado As System.Windows.Forms.PictureBox
    Friend WithEvents btnActualizarRegistroTransceiver As System.Windows.Forms.Button
    Friend WithEvents btnmmbEscribirMemoria As System.Windows.Forms.Button
    Friend WithEvents tabEstadoMMB02 As System.Windows.Forms.TabPage
    Friend WithEvents txtMMBEstadoLongitud As System.Windows.Forms.TextBox
    Friend WithEvents chkmmbEstadoActualizacionAuto As System.Windows.Forms.CheckBox
    Friend WithEvents btnVerEstadoMemoriaBal_MMB02 As System.Windows.Forms.Button
    Friend WithEvents btnVerEstadoBaliza_MMB02 As System.Windows.Forms.Button
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The alarm picture boxes and labels are numbered separately, and not every number has both a
    ''' picture and a label. Find these controls by exact name, not by looping over a number range.
    ''' </summary>
    Friend WithEvents picMMBAlarma12 As System.Windows.Forms.PictureBox
    Friend WithEvents picMMBAlarma11 As System.Windows.Forms.PictureBox
    Friend WithEvents picMMBAlarma10 As System.Windows.Forms.PictureBox
    Friend WithEvents picMMBAlarma9 As System.Windows.Forms.PictureBox
    Friend WithEvents picMMBAlarma8 As System.Windows.Forms.PictureBox
    Friend WithEvents picMMBAlarma7 As System.Windows.Forms.PictureBox
    Friend WithEvents picMMBAlarma6 As System.Windows.Forms.PictureBox
    Friend WithEvents picMMBAlarma5 As System.Windows.Forms.PictureBox
    Friend WithEvents picMMBAlarma4 As System.Windows.Forms.PictureBox
    Friend WithEvents picMMBAlarma2 As System.Windows.Forms.PictureBox
    Friend WithEvents picMMBAlarma1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblMMBAlarma13 As System.Windows.Forms.Label
    Friend WithEvents lblMMBAlarma12 As System.Windows.Forms.Label
    Friend WithEvents lblMMBAlarma11 As System.Windows.Forms.Label
    Friend WithEvents lblMMBAlarma10 As System.Windows.Forms.Label
    Friend WithEvents lblMMBAlarma9 As System.Windows.Forms.Label
    Friend WithEvents lblMMBAlarma8 As System.Windows.Forms.Label
    Friend WithEvents lblMMBAlarma6 As System.Windows.Forms.Label
    Friend WithEvents lblMMBAlarma5 As System.Windows.Forms.Label
    Friend WithEvents lblMMBAlarma4 As System.Windows.Forms.Label
    Friend WithEvents lblMMBAlarma2 As System.Windows.Forms.Label
    Friend WithEvents lblMMBAlarma1 As System.Windows.Forms.Label
    Friend WithEvents Label201 As System.Windows.Forms.Label
    ''' <summary>
    ''' Each reading is shown in a TextBox, so code that updates these fields must convert values to
    ''' strings first.
    ''' </summary>
    Friend WithEvents txtMMBEstadoRPMGiro1 As System.Windows.Forms.TextBox
    Friend WithEvents Label202 As System.Windows.Forms.Label
    Friend WithEvents txtMMBEstadoTemp As System.Windows.Forms.TextBox
    Friend WithEvents txtMMBEntradaAnalogica2 As System.Windows.Forms.TextBox
    Friend WithEvents Label204 As System.Windows.Forms.Label
    Friend WithEvents txtMMBEntradaAnalogica1 As System.Windows.Forms.TextBox
    Friend WithEvents Label205 As System.Windows.Forms.Label
    Friend WithEvents txtMMBEstadoCorrienteSensor As System.Windows.Forms.TextBox
    Friend WithEvents Label206 As System.Windows.Forms.Label
    Friend WithEvents txtMMBEstadoTension As System.Windows.Forms.TextBox
    Friend WithEvents Label207 As System.Windows.Forms.Label
    Friend WithEvents txtMMBEstadoDistancia As System.Windows.Forms.TextBox
    Friend WithEvents Label208 As System.Windows.Forms.Label
    Friend WithEvents txtMMBEstadoQGPS As System.Windows.Forms.TextBox
    Friend WithEvents Label209 As System.Windows.Forms.Label
    Friend WithEvents txtMMBEstadoNumSatelites As System.Windows.Forms.TextBox
    Friend WithEvents Label210 As System.Windows.Forms.Label
    Friend WithEvents txtMMBEstadoLatitud As System.Windows.Forms.TextBox
    Friend WithEvents Label211 As System.Windows.Forms.Label

#End Region

End Class
