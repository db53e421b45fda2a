Option Strict Off

Imports System
Imports Microsoft.VisualBasic.DateAndTime
Imports System.IO.Ports
Imports System.Math
Imports System.Drawing.Drawing2D
Imports System.Drawing
Imports System.Drawing.Imaging


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


#Region "Declare Variables"

#Region "Form Designer"

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart23()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.Label4.Location = New System.Drawing.Point(15, 57)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(82, 13)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Time Out cable:"
        Me.tabMMB01.BackColor = System.Drawing.Color.LightSteelBlue
        Me.tabMMB01.Controls.Add(Me.GroupBox46)
        Me.tabMMB01.Controls.Add(Me.GroupBox45)
        Me.tabMMB01.Controls.Add(Me.Label29)
        Me.tabMMB01.Controls.Add(Me.TextBox64)
        Me.tabMMB01.Controls.Add(Me.pboxMMB01EstadoResultadoSBD)
        Me.tabMMB01.Controls.Add(Me.TextBox65)
        Me.tabMMB01.Controls.Add(Me.txtMMB01EstadoLongitud)
        Me.tabMMB01.Controls.Add(Me.ComboBox31)
        Me.tabMMB01.Controls.Add(Me.lblMMB01EstadoFechaUTC)
        Me.tabMMB01.Controls.Add(Me.Label31)
        Me.tabMMB01.Controls.Add(Me.txtMMB01EstadoFechaUTC)
        Me.tabMMB01.Controls.Add(Me.TextBox67)
        Me.tabMMB01.Controls.Add(Me.lblMMB01EstadoResultadoSBD)
        Me.tabMMB01.Controls.Add(Me.GroupBox44)
        Me.tabMMB01.Controls.Add(Me.Label92)
        Me.tabMMB01.Controls.Add(Me.Label93)
        Me.tabMMB01.Controls.Add(Me.lblMMB01EstadoLatLong)
        Me.tabMMB01.Controls.Add(Me.Label95)
        Me.tabMMB01.Controls.Add(Me.txtMMB01EstadoLatitud)
        Me.tabMMB01.Controls.Add(Me.TextBox69)
        Me.tabMMB01.Controls.Add(Me.lblMMB01EstadoSatelites)
        Me.tabMMB01.Controls.Add(Me.Label97)
        Me.tabMMB01.Controls.Add(Me.txtMMB01EstadoSatelites)
        Me.tabMMB01.Controls.Add(Me.TextBox85)
        Me.tabMMB01.Controls.Add(Me.TextBox71)
        Me.tabMMB01.Controls.Add(Me.lblMMB01EstadonumEstacion)
        Me.tabMMB01.Controls.Add(Me.lblMMB01EstadoQGPS)
        Me.tabMMB01.Controls.Add(Me.TextBox68)
        Me.tabMMB01.Controls.Add(Me.txtMMB01EstadoTipoSBD)
        Me.tabMMB01.Controls.Add(Me.txtMMB01EstadoTelemando)
        Me.tabMMB01.Controls.Add(Me.txtMMB01EstadonumEstacion)
        Me.tabMMB01.Controls.Add(Me.TextBox73)
        Me.tabMMB01.Controls.Add(Me.txtMMB01EstadoRSSIradio)
        Me.tabMMB01.Controls.Add(Me.lblMMB01EstadoIDmodbus)
        Me.tabMMB01.Controls.Add(Me.lblMMB01EstadoMiembro)
        Me.tabMMB01.Controls.Add(Me.lblMMB01EstadoNumPareja)
        Me.tabMMB01.Controls.Add(Me.lblMMB01EstadoDistancia)
        Me.tabMMB01.Controls.Add(Me.txtMMB01EstadoCantidadEquipos)
        Me.tabMMB01.Controls.Add(Me.txtMMB01EstadoIDmodbus)
        Me.tabMMB01.Controls.Add(Me.txtMMB01EstadoMiembro)
        Me.tabMMB01.Controls.Add(Me.txtMMB01EstadoNumPareja)
        Me.tabMMB01.Controls.Add(Me.txtMMB01EstadoDistancia)
        Me.tabMMB01.Controls.Add(Me.txtMMB01EstadoPautaSincro)
        Me.tabMMB01.Controls.Add(Me.lblMMB01EstadoVbat)
        Me.tabMMB01.Controls.Add(Me.Label96)
        Me.tabMMB01.Controls.Add(Me.txtMMB01EstadoAnal2)
        Me.tabMMB01.Controls.Add(Me.lblMMB01EstadoTipoSBD)
        Me.tabMMB01.Controls.Add(Me.txtMMB01EstadoVbat)
        Me.tabMMB01.Controls.Add(Me.lblMMB01EstadoTelemando)
        Me.tabMMB01.Controls.Add(Me.Label102)
        Me.tabMMB01.Controls.Add(Me.lblMMB01EstadoCantidadEquipos)
        Me.tabMMB01.Controls.Add(Me.Label104)
        Me.tabMMB01.Controls.Add(Me.lblMMB01EstadoRSSIradio)
        Me.tabMMB01.Controls.Add(Me.TextBox80)
        Me.tabMMB01.Controls.Add(Me.lblMMB01EstadoAnal2)
        Me.tabMMB01.Controls.Add(Me.TextBox81)
        Me.tabMMB01.Controls.Add(Me.lblMMB01EstadoPautaSincro)
        Me.tabMMB01.Controls.Add(Me.TextBox82)
        Me.tabMMB01.Controls.Add(Me.txtMMB01EstadoAnal1)
        Me.tabMMB01.Controls.Add(Me.TextBox84)
        Me.tabMMB01.Controls.Add(Me.lblMMB01EstadoAnal1)
        Me.tabMMB01.Location = New System.Drawing.Point(4, 22)
        Me.tabMMB01.Name = "tabMMB01"
        Me.tabMMB01.Padding = New System.Windows.Forms.Padding(3)
        Me.tabMMB01.Size = New System.Drawing.Size(1039, 717)
        Me.tabMMB01.TabIndex = 11
        Me.tabMMB01.Text = "Estado MMB01"
        Me.GroupBox46.Controls.Add(Me.Label32)
        Me.GroupBox46.Controls.Add(Me.Label38)
        Me.GroupBox46.Controls.Add(Me.Label89)
        Me.GroupBox46.Controls.Add(Me.pboxMMB01EstadoEntrada1)
        Me.GroupBox46.Controls.Add(Me.pboxMMB01EstadoEntrada2)
        Me.GroupBox46.Controls.Add(Me.pboxMMB01EstadoEntrada3)
        Me.GroupBox46.Controls.Add(Me.Label99)
        Me.GroupBox46.Controls.Add(Me.pboxMMB01EstadoEntrada4)
        Me.GroupBox46.Location = New System.Drawing.Point(633, 55)
        Me.GroupBox46.Name = "GroupBox46"
        Me.GroupBox46.Size = New System.Drawing.Size(232, 172)
        Me.GroupBox46.TabIndex = 94
        Me.GroupBox46.TabStop = False
        Me.GroupBox46.Text = "   Estado Entradas   "
        'Label32
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(32, 28)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(53, 13)
        Me.Label32.TabIndex = 21
        Me.Label32.Text = "Entrada 1"
        'Label38
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(32, 49)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(53, 13)
        Me.Label38.TabIndex = 22
        Me.Label38.Text = "Entrada 2"
        'Label89
        Me.Label89.AutoSize = True
        Me.Label89.Location = New System.Drawing.Point(32, 70)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(53, 13)
        Me.Label89.TabIndex = 23
        Me.Label89.Text = "Entrada 3"
        'pboxMMB01EstadoEntrada1
        Me.pboxMMB01EstadoEntrada1.Image = CType(resources.GetObject("pboxMMB01EstadoEntrada1.Image"), System.Drawing.Image)
        Me.pboxMMB01EstadoEntrada1.Location = New System.Drawing.Point(6, 27)
        Me.pboxMMB01EstadoEntrada1.Name = "pboxMMB01EstadoEntrada1"
        Me.pboxMMB01EstadoEntrada1.Size = New System.Drawing.Size(16, 16)
        Me.pboxMMB01EstadoEntrada1.TabIndex = 37
        Me.pboxMMB01EstadoEntrada1.TabStop = False
        'pboxMMB01EstadoEntrada2
        Me.pboxMMB01EstadoEntrada2.Image = CType(resources.GetObject("pboxMMB01EstadoEntrada2.Image"), System.Drawing.Image)
        Me.pboxMMB01EstadoEntrada2.Location = New System.Drawing.Point(6, 48)
        Me.pboxMMB01EstadoEntrada2.Name = "pboxMMB01EstadoEntrada2"
        Me.pboxMMB01EstadoEntrada2.Size = New System.Drawing.Size(16, 16)
        Me.pboxMMB01EstadoEntrada2.TabIndex = 38
        Me.pboxMMB01EstadoEntrada2.TabStop = False
        'pboxMMB01EstadoEntrada3
        Me.pboxMMB01EstadoEntrada3.Image = CType(resources.GetObject("pboxMMB01EstadoEntrada3.Image"), System.Drawing.Image)
        Me.pboxMMB01EstadoEntrada3.Location = New System.Drawing.Point(6, 69)
        Me.pboxMMB01EstadoEntrada3.Name = "pboxMMB01EstadoEntrada3"
        Me.pboxMMB01EstadoEntrada3.Size = New System.Drawing.Size(16, 16)
        Me.pboxMMB01EstadoEntrada3.TabIndex = 39
        Me.pboxMMB01EstadoEntrada3.TabStop = False
        'Label99
        Me.Label99.AutoSize = True
        Me.Label99.Location = New System.Drawing.Point(32, 91)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(53, 13)
        Me.Label99.TabIndex = 40
        Me.Label99.Text = "Entrada 4"
        'pboxMMB01EstadoEntrada4
        Me.pboxMMB01EstadoEntrada4.Image = CType(resources.GetObject("pboxMMB01EstadoEntrada4.Image"), System.Drawing.Image)
        Me.pboxMMB01EstadoEntrada4.Location = New System.Drawing.Point(6, 90)
        Me.pboxMMB01EstadoEntrada4.Name = "pboxMMB01EstadoEntrada4"
        Me.pboxMMB01EstadoEntrada4.Size = New System.Drawing.Size(16, 16)
        Me.pboxMMB01EstadoEntrada4.TabIndex = 41
        Me.pboxMMB01EstadoEntrada4.TabStop = False
        'GroupBox45
        Me.GroupBox45.Controls.Add(Me.Label82)
        Me.GroupBox45.Controls.Add(Me.Label94)
        Me.GroupBox45.Controls.Add(Me.Label98)
        Me.GroupBox45.Controls.Add(Me.pboxMMB01EstadoSalida1)
        Me.GroupBox45.Controls.Add(Me.pboxMMB01EstadoSalida2)
        Me.GroupBox45.Controls.Add(Me.pboxMMB01EstadoSalida3)
        Me.GroupBox45.Controls.Add(Me.Label101)
        Me.GroupBox45.Controls.Add(Me.pboxMMB01EstadoSalida4)
        Me.GroupBox45.Location = New System.Drawing.Point(365, 55)
        Me.GroupBox45.Name = "GroupBox45"
        Me.GroupBox45.Size = New System.Drawing.Size(232, 172)
        Me.GroupBox45.TabIndex = 94
        Me.GroupBox45.TabStop = False
        Me.GroupBox45.Text = "   Estado Salida   "
        'Label82
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(32, 28)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(45, 13)
        Me.Label82.TabIndex = 21
        Me.Label82.Text = "Salida 1"
        'Label94
        Me.Label94.AutoSize = True
        Me.Label94.Location = New System.Drawing.Point(32, 49)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(45, 13)
        Me.Label94.TabIndex = 22
        Me.Label94.Text = "Salida 2"
        'Label98
        Me.Label98.AutoSize = True
        Me.Label98.Location = New System.Drawing.Point(32, 70)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(45, 13)
        Me.Label98.TabIndex = 23
        Me.Label98.Text = "Salida 3"
        'pboxMMB01EstadoSalida1
        Me.pboxMMB01EstadoSalida1.Image = CType(resources.GetObject("pboxMMB01EstadoSalida1.Image"), System.Drawing.Image)
        Me.pboxMMB01EstadoSalida1.Location = New System.Drawing.Point(6, 27)
        Me.pboxMMB01EstadoSalida1.Name = "pboxMMB01EstadoSalida1"
        Me.pboxMMB01EstadoSalida1.Size = New System.Drawing.Size(16, 16)
        Me.pboxMMB01EstadoSalida1.TabIndex = 37
        Me.pboxMMB01EstadoSalida1.TabStop = False
        'pboxMMB01EstadoSalida2
        Me.pboxMMB01EstadoSalida2.Image = CType(resources.GetObject("pboxMMB01EstadoSalida2.Image"), System.Drawing.Image)
        Me.pboxMMB01EstadoSalida2.Location = New System.Drawing.Point(6, 48)
        Me.pboxMMB01EstadoSalida2.Name = "pboxMMB01EstadoSalida2"
        Me.pboxMMB01EstadoSalida2.Size = New System.Drawing.Size(16, 16)
        Me.pboxMMB01EstadoSalida2.TabIndex = 38
        Me.pboxMMB01EstadoSalida2.TabStop = False
        'pboxMMB01EstadoSalida3
        Me.pboxMMB01EstadoSalida3.Image = CType(resources.GetObject("pboxMMB01EstadoSalida3.Image"), System.Drawing.Image)
        Me.pboxMMB01EstadoSalida3.Location = New System.Drawing.Point(6, 69)
        Me.pboxMMB01EstadoSalida3.Name = "pboxMMB01EstadoSalida3"
        Me.pboxMMB01EstadoSalida3.Size = New System.Drawing.Size(16, 16)
        Me.pboxMMB01EstadoSalida3.TabIndex = 39
        Me.pboxMMB01EstadoSalida3.TabStop = False
        'Label101
        Me.Label101.AutoSize = True
        Me.Label101.Location = New System.Drawing.Point(32, 91)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(45, 13)
        Me.Label101.TabIndex = 40
        Me.Label101.Text = "Salida 4"
        'pboxMMB01EstadoSalida4
        Me.pboxMMB01EstadoSalida4.Image = CType(resources.GetObject("pboxMMB01EstadoSalida4.Image"), System.Drawing.Image)
        Me.pboxMMB01EstadoSalida4.Location = New System.Drawing.Point(6, 90)
        Me.pboxMMB01EstadoSalida4.Name = "pboxMMB01EstadoSalida4"
        Me.pboxMMB01EstadoSalida4.Size = New System.Drawing.Size(16, 16)
        Me.pboxMMB01EstadoSalida4.TabIndex = 41
        Me.pboxMMB01EstadoSalida4.TabStop = False
        'Label29
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(23, 24)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(38, 13)
        Me.Label29.TabIndex = 50
        Me.Label29.Text = "Baliza:"
        'TextBox64
        Me.TextBox64.Location = New System.Drawing.Point(221, 21)
        Me.TextBox64.Name = "TextBox64"
        Me.TextBox64.Size = New System.Drawing.Size(57, 20)
        Me.TextBox64.TabIndex = 51
        'pboxMMB01EstadoResultadoSBD
        Me.pboxMMB01EstadoResultadoSBD.Image = CType(resources.GetObject("pboxMMB01EstadoResultadoSBD.Image"), System.Drawing.Image)
        Me.pboxMMB01EstadoResultadoSBD.Location = New System.Drawing.Point(166, 539)
        Me.pboxMMB01EstadoResultadoSBD.Name = "pboxMMB01EstadoResultadoSBD"
        Me.pboxMMB01EstadoResultadoSBD.Size = New System.Drawing.Size(18, 18)
        Me.pboxMMB01EstadoResultadoSBD.TabIndex = 93
        Me.pboxMMB01EstadoResultadoSBD.TabStop = False
        'TextBox65
        Me.TextBox65.Location = New System.Drawing.Point(64, 21)
        Me.TextBox65.Name = "TextBox65"
        Me.TextBox65.Size = New System.Drawing.Size(154, 20)
        Me.TextBox65.TabIndex = 52
        'txtMMB01EstadoLongitud
        Me.txtMMB01EstadoLongitud.Location = New System.Drawing.Point(212, 130)
        Me.txtMMB01EstadoLongitud.Name = "txtMMB01EstadoLongitud"
        Me.txtMMB01EstadoLongitud.ReadOnly = True
        Me.txtMMB01EstadoLongitud.Size = New System.Drawing.Size(66, 20)
        Me.txtMMB01EstadoLongitud.TabIndex = 92
        'ComboBox31
        Me.ComboBox31.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox31.FormattingEnabled = True
        Me.ComboBox31.Location = New System.Drawing.Point(125, 680)
        Me.ComboBox31.Name = "ComboBox31"
        Me.ComboBox31.Size = New System.Drawing.Size(153, 21)
        Me.ComboBox31.TabIndex = 53
        'lblMMB01EstadoFechaUTC
        Me.lblMMB01EstadoFechaUTC.AutoSize = True
        Me.lblMMB01EstadoFechaUTC.Location = New System.Drawing.Point(23, 78)
        Me.lblMMB01EstadoFechaUTC.Name = "lblMMB01EstadoFechaUTC"
        Me.lblMMB01EstadoFechaUTC.Size = New System.Drawing.Size(37, 13)
        Me.lblMMB01EstadoFechaUTC.TabIndex = 54
        Me.lblMMB01EstadoFechaUTC.Text = "Fecha"
        'Label31
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(23, 52)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(40, 13)
        Me.Label31.TabIndex = 54
        Me.Label31.Text = "Fecha:"
        'txtMMB01EstadoFechaUTC
        Me.txtMMB01EstadoFechaUTC.Location = New System.Drawing.Point(64, 73)
        Me.txtMMB01EstadoFechaUTC.Name = "txtMMB01EstadoFechaUTC"
        Me.txtMMB01EstadoFechaUTC.ReadOnly = True
        Me.txtMMB01EstadoFechaUTC.Size = New System.Drawing.Size(154, 20)
        Me.txtMMB01EstadoFechaUTC.TabIndex = 55
        'TextBox67
        Me.TextBox67.Location = New System.Drawing.Point(64, 47)
        Me.TextBox67.Name = "TextBox67"
        Me.TextBox67.ReadOnly = True
        Me.TextBox67.Size = New System.Drawing.Size(154, 20)
        Me.TextBox67.TabIndex = 55
        'lblMMB01EstadoResultadoSBD
        Me.lblMMB01EstadoResultadoSBD.AutoSize = True
        Me.lblMMB01EstadoResultadoSBD.Location = New System.Drawing.Point(24, 542)
        Me.lblMMB01EstadoResultadoSBD.Name = "lblMMB01EstadoResultadoSBD"
        Me.lblMMB01EstadoResultadoSBD.Size = New System.Drawing.Size(98, 13)
        Me.lblMMB01EstadoResultadoSBD.TabIndex = 56
        Me.lblMMB01EstadoResultadoSBD.Text = "Resultado escritura"
        'GroupBox44
        Me.GroupBox44.Controls.Add(Me.Label34)
        Me.GroupBox44.Controls.Add(Me.pboxMMB01EstadoAlarma9)
        Me.GroupBox44.Controls.Add(Me.Label81)
        Me.GroupBox44.Controls.Add(Me.Label83)
        Me.GroupBox44.Controls.Add(Me.pboxMMB01EstadoAlarma5)
        Me.GroupBox44.Controls.Add(Me.pboxMMB01EstadoAlarma6)
        Me.GroupBox44.Controls.Add(Me.pboxMMB01EstadoAlarma4)
        Me.GroupBox44.Controls.Add(Me.pboxMMB01EstadoAlarma3)
        Me.GroupBox44.Controls.Add(Me.pboxMMB01EstadoAlarma2)
        Me.GroupBox44.Controls.Add(Me.pboxMMB01EstadoAlarma1)
        Me.GroupBox44.Controls.Add(Me.pboxMMB01EstadoAlarma0)
        Me.GroupBox44.Controls.Add(Me.Label84)
        Me.GroupBox44.Controls.Add(Me.Label85)
        Me.GroupBox44.Controls.Add(Me.Label86)
        Me.GroupBox44.Controls.Add(Me.Label87)
        Me.GroupBox44.Controls.Add(Me.pboxMMB01EstadoAlarma8)
        Me.GroupBox44.Controls.Add(Me.Label88)
        Me.GroupBox44.Controls.Add(Me.pboxMMB01EstadoAlarma7)
        Me.GroupBox44.Controls.Add(Me.Label90)
        Me.GroupBox44.Controls.Add(Me.Label91)
        Me.GroupBox44.Location = New System.Drawing.Point(365, 263)
        Me.GroupBox44.Name = "GroupBox44"
        Me.GroupBox44.Size = New System.Drawing.Size(232, 268)
        Me.GroupBox44.TabIndex = 91
        Me.GroupBox44.TabStop = False
        Me.GroupBox44.Text = "   Estado Alarmas   "
        'Label34
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(27, 167)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(125, 13)
        Me.Label34.TabIndex = 14
        Me.Label34.Text = "Alarma entrada externa 4"
        'pboxMMB01EstadoAlarma9
        Me.pboxMMB01EstadoAlarma9.Image = CType(resources.GetObject("pboxMMB01EstadoAlarma9.Image"), System.Drawing.Image)
        Me.pboxMMB01EstadoAlarma9.Location = New System.Drawing.Point(6, 234)
        Me.pboxMMB01EstadoAlarma9.Name = "pboxMMB01EstadoAlarma9"
        Me.pboxMMB01EstadoAlarma9.Size = New System.Drawing.Size(16, 16)
        Me.pboxMMB01EstadoAlarma9.TabIndex = 61
        Me.pboxMMB01EstadoAlarma9.TabStop = False
        'Label81
        Me.Label81.AutoSize = True
        Me.Label81.Location = New System.Drawing.Point(30, 235)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(149, 13)
        Me.Label81.TabIndex = 60
        Me.Label81.Text = "Alarma comunicación canal  3"
        'Label83
        Me.Label83.AutoSize = True
        Me.Label83.Location = New System.Drawing.Point(29, 146)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(125, 13)
        Me.Label83.TabIndex = 57
        Me.Label83.Text = "Alarma entrada externa 3"
        'pboxMMB01EstadoAlarma5
        Me.pboxMMB01EstadoAlarma5.Image = CType(resources.GetObject("pboxMMB01EstadoAlarma5.Image"), System.Drawing.Image)
        Me.pboxMMB01EstadoAlarma5.Location = New System.Drawing.Point(5, 145)
        Me.pboxMMB01EstadoAlarma5.Name = "pboxMMB01EstadoAlarma5"
        Me.pboxMMB01EstadoAlarma5.Size = New System.Drawing.Size(16, 16)
        Me.pboxMMB01EstadoAlarma5.TabIndex = 30
        Me.pboxMMB01EstadoAlarma5.TabStop = False
        'pboxMMB01EstadoAlarma6
        Me.pboxMMB01EstadoAlarma6.Image = CType(resources.GetObject("pboxMMB01EstadoAlarma6.Image"), System.Drawing.Image)
        Me.pboxMMB01EstadoAlarma6.Location = New System.Drawing.Point(5, 167)
        Me.pboxMMB01EstadoAlarma6.Name = "pboxMMB01EstadoAlarma6"
        Me.pboxMMB01EstadoAlarma6.Size = New System.Drawing.Size(16, 16)
        Me.pboxMMB01EstadoAlarma6.TabIndex = 31
        Me.pboxMMB01EstadoAlarma6.TabStop = False
        'pboxMMB01EstadoAlarma4
        Me.pboxMMB01EstadoAlarma4.Image = CType(resources.GetObject("pboxMMB01EstadoAlarma4.Image"), System.Drawing.Image)
        Me.pboxMMB01EstadoAlarma4.Location = New System.Drawing.Point(5, 123)
        Me.pboxMMB01EstadoAlarma4.Name = "pboxMMB01EstadoAlarma4"
        Me.pboxMMB01EstadoAlarma4.Size = New System.Drawing.Size(16, 16)
        Me.pboxMMB01EstadoAlarma4.TabIndex = 29
        Me.pboxMMB01EstadoAlarma4.TabStop = False
        'pboxMMB01EstadoAlarma3
        Me.pboxMMB01EstadoAlarma3.Image = CType(resources.GetObject("pboxMMB01EstadoAlarma3.Image"), System.Drawing.Image)
        Me.pboxMMB01EstadoAlarma3.Location = New System.Drawing.Point(5, 101)
        Me.pboxMMB01EstadoAlarma3.Name = "pboxMMB01EstadoAlarma3"
        Me.pboxMMB01EstadoAlarma3.Size = New System.Drawing.Size(16, 16)
        Me.pboxMMB01EstadoAlarma3.TabIndex = 28
        Me.pboxMMB01EstadoAlarma3.TabStop = False
        'pboxMMB01EstadoAlarma2
        Me.pboxMMB01EstadoAlarma2.Image = CType(resources.GetObject("pboxMMB01EstadoAlarma2.Image"), System.Drawing.Image)
        Me.pboxMMB01EstadoAlarma2.Location = New System.Drawing.Point(6, 79)
        Me.pboxMMB01EstadoAlarma2.Name = "pboxMMB01EstadoAlarma2"
        Me.pboxMMB01EstadoAlarma2.Size = New System.Drawing.Size(16, 16)
        Me.pboxMMB01EstadoAlarma2.TabIndex = 27
        Me.pboxMMB01EstadoAlarma2.TabStop = False
        'pboxMMB01EstadoAlarma1
        Me.pboxMMB01EstadoAlarma1.Image = CType(resources.GetObject("pboxMMB01EstadoAlarma1.Image"), System.Drawing.Image)
        Me.pboxMMB01EstadoAlarma1.Location = New System.Drawing.Point(6, 57)
        Me.pboxMMB01EstadoAlarma1.Name = "pboxMMB01EstadoAlarma1"
        Me.pboxMMB01EstadoAlarma1.Size = New System.Drawing.Size(16, 16)
        Me.pboxMMB01EstadoAlarma1.TabIndex = 26
        Me.pboxMMB01EstadoAlarma1.TabStop = False
        'pboxMMB01EstadoAlarma0
        Me.pboxMMB01EstadoAlarma0.Image = CType(resources.GetObject("pboxMMB01EstadoAlarma0.Image"), System.Drawing.Image)
        Me.pboxMMB01EstadoAlarma0.Location = New System.Drawing.Point(6, 35)
        Me.pboxMMB01EstadoAlarma0.Name = "pboxMMB01EstadoAlarma0"
        Me.pboxMMB01EstadoAlarma0.Size = New System.Drawing.Size(16, 16)
        Me.pboxMMB01EstadoAlarma0.TabIndex = 25
        Me.pboxMMB01EstadoAlarma0.TabStop = False
        'Label84
        Me.Label84.AutoSize = True
        Me.Label84.Location = New System.Drawing.Point(29, 124)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(125, 13)
        Me.Label84.TabIndex = 13
        Me.Label84.Text = "Alarma entrada externa 2"
        'Label85
        Me.Label85.AutoSize = True
        Me.Label85.Location = New System.Drawing.Point(29, 102)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(125, 13)
        Me.Label85.TabIndex = 12
        Me.Label85.Text = "Alarma entrada externa 1"
        'Label86
        Me.Label86.AutoSize = True
        Me.Label86.Location = New System.Drawing.Point(30, 80)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(97, 13)
        Me.Label86.TabIndex = 11
        Me.Label86.Text = "Alarma analógica 2"
        'Label87
        Me.Label87.AutoSize = True
        Me.Label87.Location = New System.Drawing.Point(30, 58)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(97, 13)
        Me.Label87.TabIndex = 10
        Me.Label87.Text = "Alarma analógica 1"
        'pboxMMB01EstadoAlarma8
        Me.pboxMMB01EstadoAlarma8.Image = CType(resources.GetObject("pboxMMB01EstadoAlarma8.Image"), System.Drawing.Image)
        Me.pboxMMB01EstadoAlarma8.Location = New System.Drawing.Point(6, 212)
        Me.pboxMMB01EstadoAlarma8.Name = "pboxMMB01EstadoAlarma8"
        Me.pboxMMB01EstadoAlarma8.Size = New System.Drawing.Size(16, 16)
        Me.pboxMMB01EstadoAlarma8.TabIndex = 27
        Me.pboxMMB01EstadoAlarma8.TabStop = False
        'Label88
        Me.Label88.AutoSize = True
        Me.Label88.Location = New System.Drawing.Point(30, 36)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(101, 13)
        Me.Label88.TabIndex = 9
        Me.Label88.Text = "Alarma Batería Baja"
        'pboxMMB01EstadoAlarma7
        Me.pboxMMB01EstadoAlarma7.Image = CType(resources.GetObject("pboxMMB01EstadoAlarma7.Image"), System.Drawing.Image)
        Me.pboxMMB01EstadoAlarma7.Location = New System.Drawing.Point(6, 189)
        Me.pboxMMB01EstadoAlarma7.Name = "pboxMMB01EstadoAlarma7"
        Me.pboxMMB01EstadoAlarma7.Size = New System.Drawing.Size(16, 16)
        Me.pboxMMB01EstadoAlarma7.TabIndex = 26
        Me.pboxMMB01EstadoAlarma7.TabStop = False
        'Label90
        Me.Label90.AutoSize = True
        Me.Label90.Location = New System.Drawing.Point(30, 189)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(146, 13)
        Me.Label90.TabIndex = 10
        Me.Label90.Text = "Alarma comunicación canal 1"
        'Label91
        Me.Label91.AutoSize = True
        Me.Label91.Location = New System.Drawing.Point(30, 213)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(146, 13)
        Me.Label91.TabIndex = 11
        Me.Label91.Text = "Alarma comunicación canal 2"
        'Label92
        Me.Label92.AutoSize = True
        Me.Label92.Location = New System.Drawing.Point(23, 683)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(79, 13)
        Me.Label92.TabIndex = 57
        Me.Label92.Text = "Ver estado de :"
        'Label93
        Me.Label93.AutoSize = True
        Me.Label93.Location = New System.Drawing.Point(689, 527)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(125, 13)
        Me.Label93.TabIndex = 90
        Me.Label93.Text = "I panel solar acumulada :"
        'lblMMB01EstadoLatLong
        Me.lblMMB01EstadoLatLong.AutoSize = True
        Me.lblMMB01EstadoLatLong.Location = New System.Drawing.Point(24, 130)
        Me.lblMMB01EstadoLatLong.Name = "lblMMB01EstadoLatLong"
        Me.lblMMB01EstadoLatLong.Size = New System.Drawing.Size(89, 13)
        Me.lblMMB01EstadoLatLong.TabIndex = 58
        Me.lblMMB01EstadoLatLong.Text = "Latitud - Longitud"
        'Label95
        Me.Label95.AutoSize = True
        Me.Label95.Location = New System.Drawing.Point(689, 498)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(128, 13)
        Me.Label95.TabIndex = 89
        Me.Label95.Text = "I panel solar instantánea :"
        'txtMMB01EstadoLatitud
        Me.txtMMB01EstadoLatitud.Location = New System.Drawing.Point(136, 130)
        Me.txtMMB01EstadoLatitud.Name = "txtMMB01EstadoLatitud"
        Me.txtMMB01EstadoLatitud.ReadOnly = True
        Me.txtMMB01EstadoLatitud.Size = New System.Drawing.Size(66, 20)
        Me.txtMMB01EstadoLatitud.TabIndex = 59
        'TextBox69
        Me.TextBox69.Location = New System.Drawing.Point(790, 605)
        Me.TextBox69.Name = "TextBox69"
        Me.TextBox69.ReadOnly = True
        Me.TextBox69.Size = New System.Drawing.Size(75, 20)
        Me.TextBox69.TabIndex = 88
        'lblMMB01EstadoSatelites
        Me.lblMMB01EstadoSatelites.AutoSize = True
        Me.lblMMB01EstadoSatelites.Location = New System.Drawing.Point(24, 158)
        Me.lblMMB01EstadoSatelites.Name = "lblMMB01EstadoSatelites"
        Me.lblMMB01EstadoSatelites.Size = New System.Drawing.Size(100, 13)
        Me.lblMMB01EstadoSatelites.TabIndex = 60
        Me.lblMMB01EstadoSatelites.Text = "Número de satélites"
        'Label97
        Me.Label97.AutoSize = True
        Me.Label97.Location = New System.Drawing.Point(689, 608)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(57, 13)
        Me.Label97.TabIndex = 87
        Me.Label97.Text = "RPM giro :"
        'txtMMB01EstadoSatelites
        Me.txtMMB01EstadoSatelites.Location = New System.Drawing.Point(136, 155)
        Me.txtMMB01EstadoSatelites.Name = "txtMMB01EstadoSatelites"
        Me.txtMMB01EstadoSatelites.ReadOnly = True
        Me.txtMMB01EstadoSatelites.Size = New System.Drawing.Size(90, 20)
        Me.txtMMB01EstadoSatelites.TabIndex = 61
        'TextBox85
        Me.TextBox85.Location = New System.Drawing.Point(221, 73)
        Me.TextBox85.Name = "TextBox85"
        Me.TextBox85.ReadOnly = True
        Me.TextBox85.Size = New System.Drawing.Size(57, 20)
        Me.TextBox85.TabIndex = 86
        'TextBox71
        Me.TextBox71.Location = New System.Drawing.Point(221, 47)
        Me.TextBox71.Name = "TextBox71"
        Me.TextBox71.ReadOnly = True
        Me.TextBox71.Size = New System.Drawing.Size(57, 20)
        Me.TextBox71.TabIndex = 86
        'lblMMB01EstadonumEstacion
        Me.lblMMB01EstadonumEstacion.AutoSize = True
        Me.lblMMB01EstadonumEstacion.Location = New System.Drawing.Point(24, 106)
        Me.lblMMB01EstadonumEstacion.Name = "lblMMB01EstadonumEstacion"
        Me.lblMMB01EstadonumEstacion.Size = New System.Drawing.Size(77, 13)
        Me.lblMMB01EstadonumEstacion.TabIndex = 62
        Me.lblMMB01EstadonumEstacion.Text = "Nº de estación"
        'lblMMB01EstadoQGPS
        Me.lblMMB01EstadoQGPS.AutoSize = True
        Me.lblMMB01EstadoQGPS.Location = New System.Drawing.Point(24, 186)
        Me.lblMMB01EstadoQGPS.Name = "lblMMB01EstadoQGPS"
        Me.lblMMB01EstadoQGPS.Size = New System.Drawing.Size(37, 13)
        Me.lblMMB01EstadoQGPS.TabIndex = 62
        Me.lblMMB01EstadoQGPS.Text = "QGPS"
        'TextBox68
        Me.TextBox68.Location = New System.Drawing.Point(790, 631)
        Me.TextBox68.Name = "TextBox68"
        Me.TextBox68.ReadOnly = True
        Me.TextBox68.Size = New System.Drawing.Size(60, 20)
        Me.TextBox68.TabIndex = 81
        'txtMMB01EstadoTipoSBD
        Me.txtMMB01EstadoTipoSBD.Location = New System.Drawing.Point(166, 508)
        Me.txtMMB01EstadoTipoSBD.Name = "txtMMB01EstadoTipoSBD"
        Me.txtMMB01EstadoTipoSBD.ReadOnly = True
        Me.txtMMB01EstadoTipoSBD.Size = New System.Drawing.Size(60, 20)
        Me.txtMMB01EstadoTipoSBD.TabIndex = 81
        'txtMMB01EstadoTelemando
        Me.txtMMB01EstadoTelemando.Location = New System.Drawing.Point(166, 482)
        Me.txtMMB01EstadoTelemando.Name = "txtMMB01EstadoTelemando"
        Me.txtMMB01EstadoTelemando.ReadOnly = True
        Me.txtMMB01EstadoTelemando.Size = New System.Drawing.Size(60, 20)
        Me.txtMMB01EstadoTelemando.TabIndex = 81
        'txtMMB01EstadonumEstacion
        Me.txtMMB01EstadonumEstacion.Location = New System.Drawing.Point(136, 103)
        Me.txtMMB01EstadonumEstacion.Name = "txtMMB01EstadonumEstacion"
        Me.txtMMB01EstadonumEstacion.ReadOnly = True
        Me.txtMMB01EstadonumEstacion.Size = New System.Drawing.Size(90, 20)
        Me.txtMMB01EstadonumEstacion.TabIndex = 63
        'TextBox73
        Me.TextBox73.Location = New System.Drawing.Point(136, 183)
        Me.TextBox73.Name = "TextBox73"
        Me.TextBox73.ReadOnly = True
        Me.TextBox73.Size = New System.Drawing.Size(90, 20)
        Me.TextBox73.TabIndex = 63
        'txtMMB01EstadoRSSIradio
        Me.txtMMB01EstadoRSSIradio.Location = New System.Drawing.Point(166, 454)
        Me.txtMMB01EstadoRSSIradio.Name = "txtMMB01EstadoRSSIradio"
        Me.txtMMB01EstadoRSSIradio.ReadOnly = True
        Me.txtMMB01EstadoRSSIradio.Size = New System.Drawing.Size(60, 20)
        Me.txtMMB01EstadoRSSIradio.TabIndex = 82
        'lblMMB01EstadoIDmodbus
        Me.lblMMB01EstadoIDmodbus.AutoSize = True
        Me.lblMMB01EstadoIDmodbus.Location = New System.Drawing.Point(24, 292)
        Me.lblMMB01EstadoIDmodbus.Name = "lblMMB01EstadoIDmodbus"
        Me.lblMMB01EstadoIDmodbus.Size = New System.Drawing.Size(58, 13)
        Me.lblMMB01EstadoIDmodbus.TabIndex = 64
        Me.lblMMB01EstadoIDmodbus.Text = "ID modbus"
        'lblMMB01EstadoMiembro
        Me.lblMMB01EstadoMiembro.AutoSize = True
        Me.lblMMB01EstadoMiembro.Location = New System.Drawing.Point(24, 266)
        Me.lblMMB01EstadoMiembro.Name = "lblMMB01EstadoMiembro"
        Me.lblMMB01EstadoMiembro.Size = New System.Drawing.Size(79, 13)
        Me.lblMMB01EstadoMiembro.TabIndex = 64
        Me.lblMMB01EstadoMiembro.Text = "Miembro pareja"
        'lblMMB01EstadoNumPareja
        Me.lblMMB01EstadoNumPareja.AutoSize = True
        Me.lblMMB01EstadoNumPareja.Location = New System.Drawing.Point(24, 240)
        Me.lblMMB01EstadoNumPareja.Name = "lblMMB01EstadoNumPareja"
        Me.lblMMB01EstadoNumPareja.Size = New System.Drawing.Size(51, 13)
        Me.lblMMB01EstadoNumPareja.TabIndex = 64
        Me.lblMMB01EstadoNumPareja.Text = "Nº pareja"
        'lblMMB01EstadoDistancia
        Me.lblMMB01EstadoDistancia.AutoSize = True
        Me.lblMMB01EstadoDistancia.Location = New System.Drawing.Point(24, 214)
        Me.lblMMB01EstadoDistancia.Name = "lblMMB01EstadoDistancia"
        Me.lblMMB01EstadoDistancia.Size = New System.Drawing.Size(51, 13)
        Me.lblMMB01EstadoDistancia.TabIndex = 64
        Me.lblMMB01EstadoDistancia.Text = "Distancia"
        'txtMMB01EstadoCantidadEquipos
        Me.txtMMB01EstadoCantidadEquipos.Location = New System.Drawing.Point(166, 427)
        Me.txtMMB01EstadoCantidadEquipos.Name = "txtMMB01EstadoCantidadEquipos"
        Me.txtMMB01EstadoCantidadEquipos.ReadOnly = True
        Me.txtMMB01EstadoCantidadEquipos.Size = New System.Drawing.Size(60, 20)
        Me.txtMMB01EstadoCantidadEquipos.TabIndex = 83
        'txtMMB01EstadoIDmodbus
        Me.txtMMB01EstadoIDmodbus.Location = New System.Drawing.Point(136, 289)
        Me.txtMMB01EstadoIDmodbus.Name = "txtMMB01EstadoIDmodbus"
        Me.txtMMB01EstadoIDmodbus.ReadOnly = True
        Me.txtMMB01EstadoIDmodbus.Size = New System.Drawing.Size(90, 20)
        Me.txtMMB01EstadoIDmodbus.TabIndex = 65
        'txtMMB01EstadoMiembro
        Me.txtMMB01EstadoMiembro.Location = New System.Drawing.Point(136, 263)
        Me.txtMMB01EstadoMiembro.Name = "txtMMB01EstadoMiembro"
        Me.txtMMB01EstadoMiembro.ReadOnly = True
        Me.txtMMB01EstadoMiembro.Size = New System.Drawing.Size(90, 20)
        Me.txtMMB01EstadoMiembro.TabIndex = 65
        'txtMMB01EstadoNumPareja
        Me.txtMMB01EstadoNumPareja.Location = New System.Drawing.Point(136, 237)
        Me.txtMMB01EstadoNumPareja.Name = "txtMMB01EstadoNumPareja"
        Me.txtMMB01EstadoNumPareja.ReadOnly = True
        Me.txtMMB01EstadoNumPareja.Size = New System.Drawing.Size(90, 20)
        Me.txtMMB01EstadoNumPareja.TabIndex = 65
        'txtMMB01EstadoDistancia
        Me.txtMMB01EstadoDistancia.Location = New System.Drawing.Point(136, 211)
        Me.txtMMB01EstadoDistancia.Name = "txtMMB01EstadoDistancia"
        Me.txtMMB01EstadoDistancia.ReadOnly = True
        Me.txtMMB01EstadoDistancia.Size = New System.Drawing.Size(90, 20)
        Me.txtMMB01EstadoDistancia.TabIndex = 65
        'txtMMB01EstadoPautaSincro
        Me.txtMMB01EstadoPautaSincro.Location = New System.Drawing.Point(166, 401)
        Me.txtMMB01EstadoPautaSincro.Name = "txtMMB01EstadoPautaSincro"
        Me.txtMMB01EstadoPautaSincro.ReadOnly = True
        Me.txtMMB01EstadoPautaSincro.Size = New System.Drawing.Size(60, 20)
        Me.txtMMB01EstadoPautaSincro.TabIndex = 84
        'lblMMB01EstadoVbat
        Me.lblMMB01EstadoVbat.AutoSize = True
        Me.lblMMB01EstadoVbat.Location = New System.Drawing.Point(24, 321)
        Me.lblMMB01EstadoVbat.Name = "lblMMB01EstadoVbat"
        Me.lblMMB01EstadoVbat.Size = New System.Drawing.Size(83, 13)
        Me.lblMMB01EstadoVbat.TabIndex = 66
        Me.lblMMB01EstadoVbat.Text = "Tensión Batería"
        'Label96
        Me.Label96.AutoSize = True
        Me.Label96.Location = New System.Drawing.Point(648, 634)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(70, 13)
        Me.Label96.TabIndex = 80
        Me.Label96.Text = "ID telemando"
        'txtMMB01EstadoAnal2
        Me.txtMMB01EstadoAnal2.Location = New System.Drawing.Point(166, 373)
        Me.txtMMB01EstadoAnal2.Name = "txtMMB01EstadoAnal2"
        Me.txtMMB01EstadoAnal2.ReadOnly = True
        Me.txtMMB01EstadoAnal2.Size = New System.Drawing.Size(60, 20)
        Me.txtMMB01EstadoAnal2.TabIndex = 85
        'lblMMB01EstadoTipoSBD
        Me.lblMMB01EstadoTipoSBD.AutoSize = True
        Me.lblMMB01EstadoTipoSBD.Location = New System.Drawing.Point(24, 511)
        Me.lblMMB01EstadoTipoSBD.Name = "lblMMB01EstadoTipoSBD"
        Me.lblMMB01EstadoTipoSBD.Size = New System.Drawing.Size(53, 13)
        Me.lblMMB01EstadoTipoSBD.TabIndex = 80
        Me.lblMMB01EstadoTipoSBD.Text = "Tipo SBD"
        'txtMMB01EstadoVbat
        Me.txtMMB01EstadoVbat.Location = New System.Drawing.Point(136, 318)
        Me.txtMMB01EstadoVbat.Name = "txtMMB01EstadoVbat"
        Me.txtMMB01EstadoVbat.ReadOnly = True
        Me.txtMMB01EstadoVbat.Size = New System.Drawing.Size(90, 20)
        Me.txtMMB01EstadoVbat.TabIndex = 67
        'lblMMB01EstadoTelemando
        Me.lblMMB01EstadoTelemando.AutoSize = True
        Me.lblMMB01EstadoTelemando.Location = New System.Drawing.Point(24, 485)
        Me.lblMMB01EstadoTelemando.Name = "lblMMB01EstadoTelemando"
        Me.lblMMB01EstadoTelemando.Size = New System.Drawing.Size(70, 13)
        Me.lblMMB01EstadoTelemando.TabIndex = 80
        Me.lblMMB01EstadoTelemando.Text = "ID telemando"
        'Label102
        Me.Label102.AutoSize = True
        Me.Label102.Location = New System.Drawing.Point(689, 554)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(90, 13)
        Me.Label102.TabIndex = 68
        Me.Label102.Text = "Sensor potencia :"
        'lblMMB01EstadoCantidadEquipos
        Me.lblMMB01EstadoCantidadEquipos.AutoSize = True
        Me.lblMMB01EstadoCantidadEquipos.Location = New System.Drawing.Point(24, 430)
        Me.lblMMB01EstadoCantidadEquipos.Name = "lblMMB01EstadoCantidadEquipos"
        Me.lblMMB01EstadoCantidadEquipos.Size = New System.Drawing.Size(112, 13)
        Me.lblMMB01EstadoCantidadEquipos.TabIndex = 78
        Me.lblMMB01EstadoCantidadEquipos.Text = "Equipos dependientes"
        'Label104
        Me.Label104.AutoSize = True
        Me.Label104.Location = New System.Drawing.Point(689, 581)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(85, 13)
        Me.Label104.TabIndex = 69
        Me.Label104.Text = "Corriente baliza :"
        'lblMMB01EstadoRSSIradio
        Me.lblMMB01EstadoRSSIradio.AutoSize = True
        Me.lblMMB01EstadoRSSIradio.Location = New System.Drawing.Point(24, 457)
        Me.lblMMB01EstadoRSSIradio.Name = "lblMMB01EstadoRSSIradio"
        Me.lblMMB01EstadoRSSIradio.Size = New System.Drawing.Size(58, 13)
        Me.lblMMB01EstadoRSSIradio.TabIndex = 75
        Me.lblMMB01EstadoRSSIradio.Text = "RSSI radio"
        'TextBox80
        Me.TextBox80.Location = New System.Drawing.Point(790, 551)
        Me.TextBox80.Name = "TextBox80"
        Me.TextBox80.ReadOnly = True
        Me.TextBox80.Size = New System.Drawing.Size(153, 20)
        Me.TextBox80.TabIndex = 73
        'lblMMB01EstadoAnal2
        Me.lblMMB01EstadoAnal2.AutoSize = True
        Me.lblMMB01EstadoAnal2.Location = New System.Drawing.Point(24, 377)
        Me.lblMMB01EstadoAnal2.Name = "lblMMB01EstadoAnal2"
        Me.lblMMB01EstadoAnal2.Size = New System.Drawing.Size(102, 13)
        Me.lblMMB01EstadoAnal2.TabIndex = 79
        Me.lblMMB01EstadoAnal2.Text = "Entrada analógica 2"
        'TextBox81
        Me.TextBox81.Location = New System.Drawing.Point(790, 578)
        Me.TextBox81.Name = "TextBox81"
        Me.TextBox81.ReadOnly = True
        Me.TextBox81.Size = New System.Drawing.Size(153, 20)
        Me.TextBox81.TabIndex = 70
        'lblMMB01EstadoPautaSincro
        Me.lblMMB01EstadoPautaSincro.AutoSize = True
        Me.lblMMB01EstadoPautaSincro.Location = New System.Drawing.Point(24, 405)
        Me.lblMMB01EstadoPautaSincro.Name = "lblMMB01EstadoPautaSincro"
        Me.lblMMB01EstadoPautaSincro.Size = New System.Drawing.Size(93, 13)
        Me.lblMMB01EstadoPautaSincro.TabIndex = 74
        Me.lblMMB01EstadoPautaSincro.Text = "Pauta sincronismo"
        'TextBox82
        Me.TextBox82.Location = New System.Drawing.Point(831, 524)
        Me.TextBox82.Name = "TextBox82"
        Me.TextBox82.ReadOnly = True
        Me.TextBox82.Size = New System.Drawing.Size(113, 20)
        Me.TextBox82.TabIndex = 71
        'txtMMB01EstadoAnal1
        Me.txtMMB01EstadoAnal1.Location = New System.Drawing.Point(166, 346)
        Me.txtMMB01EstadoAnal1.Name = "txtMMB01EstadoAnal1"
        Me.txtMMB01EstadoAnal1.ReadOnly = True
        Me.txtMMB01EstadoAnal1.Size = New System.Drawing.Size(60, 20)
        Me.txtMMB01EstadoAnal1.TabIndex = 77
        'TextBox84
        Me.TextBox84.Location = New System.Drawing.Point(831, 495)
        Me.TextBox84.Name = "TextBox84"
        Me.TextBox84.ReadOnly = True
        Me.TextBox84.Size = New System.Drawing.Size(113, 20)
        Me.TextBox84.TabIndex = 72
        'lblMMB01EstadoAnal1
        Me.lblMMB01EstadoAnal1.AutoSize = True
        Me.lblMMB01EstadoAnal1.Location = New System.Drawing.Point(24, 349)
        Me.lblMMB01EstadoAnal1.Name = "lblMMB01EstadoAnal1"
        Me.lblMMB01EstadoAnal1.Size = New System.Drawing.Size(102, 13)
        Me.lblMMB01EstadoAnal1.TabIndex = 76
        Me.lblMMB01EstadoAnal1.Text = "Entrada analógica 1"
        'TextBox5
        Me.TextBox5.Location = New System.Drawing.Point(257, 344)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(50, 20)
        Me.TextBox5.TabIndex = 26
        'Label12
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(162, 347)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(98, 13)
        Me.Label12.TabIndex = 25
        Me.Label12.Text = "Mes adelanto hora:"
        'TextBox6
        Me.TextBox6.Location = New System.Drawing.Point(106, 344)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(50, 20)
        Me.TextBox6.TabIndex = 24
        'Label14
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(21, 347)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(86, 13)
        Me.Label14.TabIndex = 23
        Me.Label14.Text = "Mes atraso hora:"
        'ComboBox1
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"Off", "Parcial", "Total"})
        Me.ComboBox1.Location = New System.Drawing.Point(204, 314)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(103, 21)
        Me.ComboBox1.TabIndex = 22
        Me.ComboBox1.Text = "Off"
        'Label17
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(21, 317)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(93, 13)
        Me.Label17.TabIndex = 21
        Me.Label17.Text = "Nivel de potencia:"
        'ComboBox2
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"Profundo", "Alto Nivel"})
        Me.ComboBox2.Location = New System.Drawing.Point(204, 283)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(103, 21)
        Me.ComboBox2.TabIndex = 20
        Me.ComboBox2.Text = "Profundo"
        'Label18
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(21, 286)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(106, 13)
        Me.Label18.TabIndex = 19
        Me.Label18.Text = "Modo bajo consumo:"
        'ComboBox3
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Items.AddRange(New Object() {"Automático", "Manual"})
        Me.ComboBox3.Location = New System.Drawing.Point(204, 251)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(103, 21)
        Me.ComboBox3.TabIndex = 18
        Me.ComboBox3.Text = "Automático"
        'Label19
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(21, 254)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(106, 13)
        Me.Label19.TabIndex = 17
        Me.Label19.Text = "Modo de asociación:"
        'ComboBox4
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Items.AddRange(New Object() {"25   mW", "100 mW", "500 mW"})
        Me.ComboBox4.Location = New System.Drawing.Point(204, 220)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(103, 21)
        Me.ComboBox4.TabIndex = 16
        Me.ComboBox4.Text = "25   mW"
        'Label20
        Me.Label20.AutoSize = True
    End Sub

#End Region

#End Region

End Class
