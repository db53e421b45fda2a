Imports System.ComponentModel
Imports System.IO.Ports
Imports System.Timers

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart20()
        Dim resources As New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim DataGridViewCellStyle1 As New DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As New DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As New DataGridViewCellStyle
        Me.Label214.Size = New System.Drawing.Size(40, 13)
        Me.Label214.TabIndex = 9
        Me.Label214.Text = "Fecha:"
        Me.btnVerEstadoMemoriaBal_MMB02.Location = New System.Drawing.Point(851, 621)
        Me.btnVerEstadoMemoriaBal_MMB02.Name = "btnVerEstadoMemoriaBal_MMB02"
        Me.btnVerEstadoMemoriaBal_MMB02.Size = New System.Drawing.Size(142, 28)
        Me.btnVerEstadoMemoriaBal_MMB02.TabIndex = 39
        Me.btnVerEstadoMemoriaBal_MMB02.Text = "Ver Estado en Coordinador"
        Me.btnVerEstadoMemoriaBal_MMB02.UseVisualStyleBackColor = True
        Me.txtMMBEstadoFecha.Location = New System.Drawing.Point(48, 39)
        Me.txtMMBEstadoFecha.Name = "txtMMBEstadoFecha"
        Me.txtMMBEstadoFecha.ReadOnly = True
        Me.txtMMBEstadoFecha.Size = New System.Drawing.Size(154, 20)
        Me.txtMMBEstadoFecha.TabIndex = 10
        Me.btnVerEstadoBaliza_MMB02.Location = New System.Drawing.Point(851, 590)
        Me.btnVerEstadoBaliza_MMB02.Name = "btnVerEstadoBaliza_MMB02"
        Me.btnVerEstadoBaliza_MMB02.Size = New System.Drawing.Size(142, 28)
        Me.btnVerEstadoBaliza_MMB02.TabIndex = 38
        Me.btnVerEstadoBaliza_MMB02.Text = "Ver Estado"
        Me.btnVerEstadoBaliza_MMB02.UseVisualStyleBackColor = True
        Me.Label212.AutoSize = True
        Me.Label212.Location = New System.Drawing.Point(7, 518)
        Me.Label212.Name = "Label212"
        Me.Label212.Size = New System.Drawing.Size(112, 13)
        Me.Label212.TabIndex = 13
        Me.Label212.Text = "Estado comunicación:"
        Me.GroupBox14.Controls.Add(Me.picMMBAlarma28)
        Me.GroupBox14.Controls.Add(Me.lblMMBAlarma8)
        Me.GroupBox14.Controls.Add(Me.lblMMBAlarma28)
        Me.GroupBox14.Controls.Add(Me.picMMBAlarma27)
        Me.GroupBox14.Controls.Add(Me.lblMMBAlarma27)
        Me.GroupBox14.Controls.Add(Me.lblMMBAlarma29)
        Me.GroupBox14.Controls.Add(Me.picMMBAlarma29)
        Me.GroupBox14.Controls.Add(Me.lblMMBAlarma7)
        Me.GroupBox14.Controls.Add(Me.picMMBAlarma7)
        Me.GroupBox14.Controls.Add(Me.picMMBAlarma8)
        Me.GroupBox14.Controls.Add(Me.picMMBAlarma6)
        Me.GroupBox14.Controls.Add(Me.picMMBAlarma5)
        Me.GroupBox14.Controls.Add(Me.picMMBAlarma4)
        Me.GroupBox14.Controls.Add(Me.picMMBAlarma3)
        Me.GroupBox14.Controls.Add(Me.picMMBAlarma2)
        Me.GroupBox14.Controls.Add(Me.picMMBAlarma1)
        Me.GroupBox14.Controls.Add(Me.lblMMBAlarma6)
        Me.GroupBox14.Controls.Add(Me.lblMMBAlarma5)
        Me.GroupBox14.Controls.Add(Me.lblMMBAlarma4)
        Me.GroupBox14.Controls.Add(Me.lblMMBAlarma3)
        Me.GroupBox14.Controls.Add(Me.picMMBAlarma26)
        Me.GroupBox14.Controls.Add(Me.lblMMBAlarma2)
        Me.GroupBox14.Controls.Add(Me.lblMMBAlarma1)
        Me.GroupBox14.Controls.Add(Me.picMMBAlarma25)
        Me.GroupBox14.Controls.Add(Me.lblMMBAlarma25)
        Me.GroupBox14.Controls.Add(Me.lblMMBAlarma26)
        Me.GroupBox14.Location = New System.Drawing.Point(269, 274)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(232, 316)
        Me.GroupBox14.TabIndex = 37
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "   Estado Alarmas   "
        Me.picMMBAlarma28.Image = CType(resources.GetObject("picMMBAlarma28.Image"), System.Drawing.Image)
        Me.picMMBAlarma28.Location = New System.Drawing.Point(8, 269)
        Me.picMMBAlarma28.Name = "picMMBAlarma28"
        Me.picMMBAlarma28.Size = New System.Drawing.Size(16, 16)
        Me.picMMBAlarma28.TabIndex = 63
        Me.picMMBAlarma28.TabStop = False
        Me.lblMMBAlarma8.AutoSize = True
        Me.lblMMBAlarma8.Location = New System.Drawing.Point(29, 180)
        Me.lblMMBAlarma8.Name = "lblMMBAlarma8"
        Me.lblMMBAlarma8.Size = New System.Drawing.Size(20, 13)
        Me.lblMMBAlarma8.TabIndex = 14
        Me.lblMMBAlarma8.Text = "A6"
        Me.lblMMBAlarma28.AutoSize = True
        Me.lblMMBAlarma28.Location = New System.Drawing.Point(32, 270)
        Me.lblMMBAlarma28.Name = "lblMMBAlarma28"
        Me.lblMMBAlarma28.Size = New System.Drawing.Size(171, 13)
        Me.lblMMBAlarma28.TabIndex = 62
        Me.lblMMBAlarma28.Text = "Alarma bajo consumo baliza noche"
        Me.picMMBAlarma27.Image = CType(resources.GetObject("picMMBAlarma27.Image"), System.Drawing.Image)
        Me.picMMBAlarma27.Location = New System.Drawing.Point(8, 247)
        Me.picMMBAlarma27.Name = "picMMBAlarma27"
        Me.picMMBAlarma27.Size = New System.Drawing.Size(16, 16)
        Me.picMMBAlarma27.TabIndex = 61
        Me.picMMBAlarma27.TabStop = False
        Me.lblMMBAlarma27.AutoSize = True
        Me.lblMMBAlarma27.Location = New System.Drawing.Point(32, 248)
        Me.lblMMBAlarma27.Name = "lblMMBAlarma27"
        Me.lblMMBAlarma27.Size = New System.Drawing.Size(91, 13)
        Me.lblMMBAlarma27.TabIndex = 60
        Me.lblMMBAlarma27.Text = "Alarma fallo baliza"
        Me.lblMMBAlarma29.AutoSize = True
        Me.lblMMBAlarma29.Location = New System.Drawing.Point(32, 292)
        Me.lblMMBAlarma29.Name = "lblMMBAlarma29"
        Me.lblMMBAlarma29.Size = New System.Drawing.Size(138, 13)
        Me.lblMMBAlarma29.TabIndex = 59
        Me.lblMMBAlarma29.Text = "Alarma comunicación MF12"
        Me.picMMBAlarma29.Image = CType(resources.GetObject("picMMBAlarma29.Image"), System.Drawing.Image)
        Me.picMMBAlarma29.Location = New System.Drawing.Point(8, 291)
        Me.picMMBAlarma29.Name = "picMMBAlarma29"
        Me.picMMBAlarma29.Size = New System.Drawing.Size(16, 16)
        Me.picMMBAlarma29.TabIndex = 58
        Me.picMMBAlarma29.TabStop = False
        Me.lblMMBAlarma7.AutoSize = True
        Me.lblMMBAlarma7.Location = New System.Drawing.Point(31, 159)
        Me.lblMMBAlarma7.Name = "lblMMBAlarma7"
        Me.lblMMBAlarma7.Size = New System.Drawing.Size(20, 13)
        Me.lblMMBAlarma7.TabIndex = 57
        Me.lblMMBAlarma7.Text = "A5"
        Me.picMMBAlarma7.Image = CType(resources.GetObject("picMMBAlarma7.Image"), System.Drawing.Image)
        Me.picMMBAlarma7.Location = New System.Drawing.Point(7, 158)
        Me.picMMBAlarma7.Name = "picMMBAlarma7"
        Me.picMMBAlarma7.Size = New System.Drawing.Size(16, 16)
        Me.picMMBAlarma7.TabIndex = 30
        Me.picMMBAlarma7.TabStop = False
        Me.picMMBAlarma8.Image = CType(resources.GetObject("picMMBAlarma8.Image"), System.Drawing.Image)
        Me.picMMBAlarma8.Location = New System.Drawing.Point(7, 180)
        Me.picMMBAlarma8.Name = "picMMBAlarma8"
        Me.picMMBAlarma8.Size = New System.Drawing.Size(16, 16)
        Me.picMMBAlarma8.TabIndex = 31
        Me.picMMBAlarma8.TabStop = False
        Me.picMMBAlarma6.Image = CType(resources.GetObject("picMMBAlarma6.Image"), System.Drawing.Image)
        Me.picMMBAlarma6.Location = New System.Drawing.Point(7, 136)
        Me.picMMBAlarma6.Name = "picMMBAlarma6"
        Me.picMMBAlarma6.Size = New System.Drawing.Size(16, 16)
        Me.picMMBAlarma6.TabIndex = 29
        Me.picMMBAlarma6.TabStop = False
        Me.picMMBAlarma5.Image = CType(resources.GetObject("picMMBAlarma5.Image"), System.Drawing.Image)
        Me.picMMBAlarma5.Location = New System.Drawing.Point(7, 114)
        Me.picMMBAlarma5.Name = "picMMBAlarma5"
        Me.picMMBAlarma5.Size = New System.Drawing.Size(16, 16)
        Me.picMMBAlarma5.TabIndex = 28
        Me.picMMBAlarma5.TabStop = False
        Me.picMMBAlarma4.Image = CType(resources.GetObject("picMMBAlarma4.Image"), System.Drawing.Image)
        Me.picMMBAlarma4.Location = New System.Drawing.Point(8, 92)
        Me.picMMBAlarma4.Name = "picMMBAlarma4"
        Me.picMMBAlarma4.Size = New System.Drawing.Size(16, 16)
        Me.picMMBAlarma4.TabIndex = 27
        Me.picMMBAlarma4.TabStop = False
        Me.picMMBAlarma3.Image = CType(resources.GetObject("picMMBAlarma3.Image"), System.Drawing.Image)
        Me.picMMBAlarma3.Location = New System.Drawing.Point(8, 70)
        Me.picMMBAlarma3.Name = "picMMBAlarma3"
        Me.picMMBAlarma3.Size = New System.Drawing.Size(16, 16)
        Me.picMMBAlarma3.TabIndex = 26
        Me.picMMBAlarma3.TabStop = False
        Me.picMMBAlarma2.Image = CType(resources.GetObject("picMMBAlarma2.Image"), System.Drawing.Image)
        Me.picMMBAlarma2.Location = New System.Drawing.Point(8, 48)
        Me.picMMBAlarma2.Name = "picMMBAlarma2"
        Me.picMMBAlarma2.Size = New System.Drawing.Size(16, 16)
        Me.picMMBAlarma2.TabIndex = 25
        Me.picMMBAlarma2.TabStop = False
        Me.picMMBAlarma1.Image = CType(resources.GetObject("picMMBAlarma1.Image"), System.Drawing.Image)
        Me.picMMBAlarma1.Location = New System.Drawing.Point(8, 26)
        Me.picMMBAlarma1.Name = "picMMBAlarma1"
        Me.picMMBAlarma1.Size = New System.Drawing.Size(16, 16)
        Me.picMMBAlarma1.TabIndex = 24
        Me.picMMBAlarma1.TabStop = False
        Me.lblMMBAlarma6.AutoSize = True
        Me.lblMMBAlarma6.Location = New System.Drawing.Point(31, 137)
        Me.lblMMBAlarma6.Name = "lblMMBAlarma6"
        Me.lblMMBAlarma6.Size = New System.Drawing.Size(20, 13)
        Me.lblMMBAlarma6.TabIndex = 13
        Me.lblMMBAlarma6.Text = "A4"
        Me.lblMMBAlarma5.AutoSize = True
        Me.lblMMBAlarma5.Location = New System.Drawing.Point(31, 115)
        Me.lblMMBAlarma5.Name = "lblMMBAlarma5"
        Me.lblMMBAlarma5.Size = New System.Drawing.Size(20, 13)
        Me.lblMMBAlarma5.TabIndex = 12
        Me.lblMMBAlarma5.Text = "A3"
        Me.lblMMBAlarma4.AutoSize = True
        Me.lblMMBAlarma4.Location = New System.Drawing.Point(32, 93)
        Me.lblMMBAlarma4.Name = "lblMMBAlarma4"
        Me.lblMMBAlarma4.Size = New System.Drawing.Size(20, 13)
        Me.lblMMBAlarma4.TabIndex = 11
        Me.lblMMBAlarma4.Text = "A2"
        Me.lblMMBAlarma3.AutoSize = True
        Me.lblMMBAlarma3.Location = New System.Drawing.Point(32, 71)
        Me.lblMMBAlarma3.Name = "lblMMBAlarma3"
        Me.lblMMBAlarma3.Size = New System.Drawing.Size(20, 13)
        Me.lblMMBAlarma3.TabIndex = 10
        Me.lblMMBAlarma3.Text = "A1"
        Me.picMMBAlarma26.Image = CType(resources.GetObject("picMMBAlarma26.Image"), System.Drawing.Image)
        Me.picMMBAlarma26.Location = New System.Drawing.Point(8, 225)
        Me.picMMBAlarma26.Name = "picMMBAlarma26"
        Me.picMMBAlarma26.Size = New System.Drawing.Size(16, 16)
        Me.picMMBAlarma26.TabIndex = 27
        Me.picMMBAlarma26.TabStop = False
        Me.lblMMBAlarma2.AutoSize = True
        Me.lblMMBAlarma2.Location = New System.Drawing.Point(32, 49)
        Me.lblMMBAlarma2.Name = "lblMMBAlarma2"
        Me.lblMMBAlarma2.Size = New System.Drawing.Size(101, 13)
        Me.lblMMBAlarma2.TabIndex = 9
        Me.lblMMBAlarma2.Text = "Alarma Batería Baja"
        Me.lblMMBAlarma1.AutoSize = True
        Me.lblMMBAlarma1.Enabled = False
        Me.lblMMBAlarma1.Location = New System.Drawing.Point(32, 27)
        Me.lblMMBAlarma1.Name = "lblMMBAlarma1"
        Me.lblMMBAlarma1.Size = New System.Drawing.Size(114, 13)
        Me.lblMMBAlarma1.TabIndex = 8
        Me.lblMMBAlarma1.Text = "Alarma Rotura Cadena"
        Me.picMMBAlarma25.Image = CType(resources.GetObject("picMMBAlarma25.Image"), System.Drawing.Image)
        Me.picMMBAlarma25.Location = New System.Drawing.Point(8, 202)
        Me.picMMBAlarma25.Name = "picMMBAlarma25"
        Me.picMMBAlarma25.Size = New System.Drawing.Size(16, 16)
        Me.picMMBAlarma25.TabIndex = 26
        Me.picMMBAlarma25.TabStop = False
        Me.lblMMBAlarma25.AutoSize = True
        Me.lblMMBAlarma25.Location = New System.Drawing.Point(32, 202)
        Me.lblMMBAlarma25.Name = "lblMMBAlarma25"
        Me.lblMMBAlarma25.Size = New System.Drawing.Size(143, 13)
        Me.lblMMBAlarma25.TabIndex = 10
        Me.lblMMBAlarma25.Text = "Alarma temperatura excesiva"
        Me.lblMMBAlarma26.AutoSize = True
        Me.lblMMBAlarma26.Location = New System.Drawing.Point(32, 226)
        Me.lblMMBAlarma26.Name = "lblMMBAlarma26"
        Me.lblMMBAlarma26.Size = New System.Drawing.Size(141, 13)
        Me.lblMMBAlarma26.TabIndex = 11
        Me.lblMMBAlarma26.Text = "Alarma sobreconsumo baliza"
        Me.Label216.AutoSize = True
        Me.Label216.Location = New System.Drawing.Point(6, 546)
        Me.Label216.Name = "Label216"
        Me.Label216.Size = New System.Drawing.Size(79, 13)
        Me.Label216.TabIndex = 13
        Me.Label216.Text = "Ver estado de :"
        Me.Label296.AutoSize = True
        Me.Label296.Location = New System.Drawing.Point(7, 406)
        Me.Label296.Name = "Label296"
        Me.Label296.Size = New System.Drawing.Size(125, 13)
        Me.Label296.TabIndex = 35
        Me.Label296.Text = "I panel solar acumulada :"
        Me.Label211.AutoSize = True
        Me.Label211.Location = New System.Drawing.Point(7, 72)
        Me.Label211.Name = "Label211"
        Me.Label211.Size = New System.Drawing.Size(92, 13)
        Me.Label211.TabIndex = 15
        Me.Label211.Text = "Latitud - Longitud:"
        Me.Label201.AutoSize = True
        Me.Label201.Location = New System.Drawing.Point(7, 377)
        Me.Label201.Name = "Label201"
        Me.Label201.Size = New System.Drawing.Size(128, 13)
        Me.Label201.TabIndex = 35
        Me.Label201.Text = "I panel solar instantánea :"
        Me.txtMMBEstadoLatitud.Location = New System.Drawing.Point(119, 72)
        Me.txtMMBEstadoLatitud.Name = "txtMMBEstadoLatitud"
        Me.txtMMBEstadoLatitud.ReadOnly = True
        Me.txtMMBEstadoLatitud.Size = New System.Drawing.Size(66, 20)
        Me.txtMMBEstadoLatitud.TabIndex = 16
        Me.txtMMBEstadoRPMGiro1.Location = New System.Drawing.Point(108, 484)
        Me.txtMMBEstadoRPMGiro1.Name = "txtMMBEstadoRPMGiro1"
        Me.txtMMBEstadoRPMGiro1.ReadOnly = True
        Me.txtMMBEstadoRPMGiro1.Size = New System.Drawing.Size(75, 20)
        Me.txtMMBEstadoRPMGiro1.TabIndex = 34
        Me.Label210.AutoSize = True
        Me.Label210.Location = New System.Drawing.Point(7, 100)
        Me.Label210.Name = "Label210"
        Me.Label210.Size = New System.Drawing.Size(103, 13)
        Me.Label210.TabIndex = 17
        Me.Label210.Text = "Número de satélites:"
        Me.Label202.AutoSize = True
        Me.Label202.Location = New System.Drawing.Point(7, 487)
        Me.Label202.Name = "Label202"
        Me.Label202.Size = New System.Drawing.Size(57, 13)
        Me.Label202.TabIndex = 33
        Me.Label202.Text = "RPM giro :"
        Me.txtMMBEstadoNumSatelites.Location = New System.Drawing.Point(119, 97)
        Me.txtMMBEstadoNumSatelites.Name = "txtMMBEstadoNumSatelites"
        Me.txtMMBEstadoNumSatelites.ReadOnly = True
        Me.txtMMBEstadoNumSatelites.Size = New System.Drawing.Size(90, 20)
        Me.txtMMBEstadoNumSatelites.TabIndex = 18
        Me.txtMMBEstadoTemp.Location = New System.Drawing.Point(205, 39)
        Me.txtMMBEstadoTemp.Name = "txtMMBEstadoTemp"
        Me.txtMMBEstadoTemp.ReadOnly = True
        Me.txtMMBEstadoTemp.Size = New System.Drawing.Size(57, 20)
        Me.txtMMBEstadoTemp.TabIndex = 32
        Me.Label209.AutoSize = True
        Me.Label209.Location = New System.Drawing.Point(7, 128)
        Me.Label209.Name = "Label209"
        Me.Label209.Size = New System.Drawing.Size(40, 13)
        Me.Label209.TabIndex = 19
        Me.Label209.Text = "QGPS:"
        Me.txtMMBEntradaAnalogica6.Location = New System.Drawing.Point(149, 345)
        Me.txtMMBEntradaAnalogica6.Name = "txtMMBEntradaAnalogica6"
        Me.txtMMBEntradaAnalogica6.ReadOnly = True
        Me.txtMMBEntradaAnalogica6.Size = New System.Drawing.Size(60, 20)
        Me.txtMMBEntradaAnalogica6.TabIndex = 30
        Me.txtMMBEstadoQGPS.Location = New System.Drawing.Point(119, 125)
        Me.txtMMBEstadoQGPS.Name = "txtMMBEstadoQGPS"
        Me.txtMMBEstadoQGPS.ReadOnly = True
        Me.txtMMBEstadoQGPS.Size = New System.Drawing.Size(90, 20)
        Me.txtMMBEstadoQGPS.TabIndex = 20
        Me.txtMMBEntradaAnalogica5.Location = New System.Drawing.Point(149, 317)
        Me.txtMMBEntradaAnalogica5.Name = "txtMMBEntradaAnalogica5"
        Me.txtMMBEntradaAnalogica5.ReadOnly = True
        Me.txtMMBEntradaAnalogica5.Size = New System.Drawing.Size(60, 20)
        Me.txtMMBEntradaAnalogica5.TabIndex = 30
        Me.Label208.AutoSize = True
        Me.Label208.Location = New System.Drawing.Point(7, 156)
        Me.Label208.Name = "Label208"
        Me.Label208.Size = New System.Drawing.Size(54, 13)
        Me.Label208.TabIndex = 21
        Me.Label208.Text = "Distancia:"
        Me.txtMMBEntradaAnalogica4.Location = New System.Drawing.Point(149, 290)
        Me.txtMMBEntradaAnalogica4.Name = "txtMMBEntradaAnalogica4"
        Me.txtMMBEntradaAnalogica4.ReadOnly = True
        Me.txtMMBEntradaAnalogica4.Size = New System.Drawing.Size(60, 20)
        Me.txtMMBEntradaAnalogica4.TabIndex = 30
        Me.txtMMBEstadoDistancia.Location = New System.Drawing.Point(119, 153)
        Me.txtMMBEstadoDistancia.Name = "txtMMBEstadoDistancia"
        Me.txtMMBEstadoDistancia.ReadOnly = True
        Me.txtMMBEstadoDistancia.Size = New System.Drawing.Size(90, 20)
        Me.txtMMBEstadoDistancia.TabIndex = 22
        Me.txtMMBEntradaAnalogica3.Location = New System.Drawing.Point(149, 264)
        Me.txtMMBEntradaAnalogica3.Name = "txtMMBEntradaAnalogica3"
        Me.txtMMBEntradaAnalogica3.ReadOnly = True
        Me.txtMMBEntradaAnalogica3.Size = New System.Drawing.Size(60, 20)
        Me.txtMMBEntradaAnalogica3.TabIndex = 30
        Me.Label207.AutoSize = True
        Me.Label207.Location = New System.Drawing.Point(7, 184)
        Me.Label207.Name = "Label207"
        Me.Label207.Size = New System.Drawing.Size(86, 13)
        Me.Label207.TabIndex = 23
        Me.Label207.Text = "Tensión Batería:"
        Me.txtMMBEntradaAnalogica2.Location = New System.Drawing.Point(149, 236)
        Me.txtMMBEntradaAnalogica2.Name = "txtMMBEntradaAnalogica2"
        Me.txtMMBEntradaAnalogica2.ReadOnly = True
        Me.txtMMBEntradaAnalogica2.Size = New System.Drawing.Size(60, 20)
        Me.txtMMBEntradaAnalogica2.TabIndex = 30
        Me.txtMMBEstadoTension.Location = New System.Drawing.Point(119, 181)
        Me.txtMMBEstadoTension.Name = "txtMMBEstadoTension"
        Me.txtMMBEstadoTension.ReadOnly = True
        Me.txtMMBEstadoTension.Size = New System.Drawing.Size(90, 20)
        Me.txtMMBEstadoTension.TabIndex = 24
        Me.Label295.AutoSize = True
        Me.Label295.Location = New System.Drawing.Point(7, 348)
        Me.Label295.Name = "Label295"
        Me.Label295.Size = New System.Drawing.Size(105, 13)
        Me.Label295.TabIndex = 29
        Me.Label295.Text = "Entrada analógica 6:"
        Me.Label206.AutoSize = True
        Me.Label206.Location = New System.Drawing.Point(7, 433)
        Me.Label206.Name = "Label206"
        Me.Label206.Size = New System.Drawing.Size(90, 13)
        Me.Label206.TabIndex = 25
        Me.Label206.Text = "Sensor potencia :"
        Me.Label218.AutoSize = True
        Me.Label218.Location = New System.Drawing.Point(7, 293)
        Me.Label218.Name = "Label218"
        Me.Label218.Size = New System.Drawing.Size(105, 13)
        Me.Label218.TabIndex = 29
        Me.Label218.Text = "Entrada analógica 4:"
        Me.Label314.AutoSize = True
        Me.Label314.Location = New System.Drawing.Point(7, 460)
        Me.Label314.Name = "Label314"
        Me.Label314.Size = New System.Drawing.Size(85, 13)
        Me.Label314.TabIndex = 25
        Me.Label314.Text = "Corriente baliza :"
        Me.Label294.AutoSize = True
        Me.Label294.Location = New System.Drawing.Point(7, 320)
        Me.Label294.Name = "Label294"
        Me.Label294.Size = New System.Drawing.Size(105, 13)
        Me.Label294.TabIndex = 27
        Me.Label294.Text = "Entrada analógica 5:"
        Me.txtMMBEstadoCorrienteSensor.Location = New System.Drawing.Point(108, 430)
        Me.txtMMBEstadoCorrienteSensor.Name = "txtMMBEstadoCorrienteSensor"
        Me.txtMMBEstadoCorrienteSensor.ReadOnly = True
        Me.txtMMBEstadoCorrienteSensor.Size = New System.Drawing.Size(153, 20)
        Me.txtMMBEstadoCorrienteSensor.TabIndex = 26
        Me.Label204.AutoSize = True
        Me.Label204.Location = New System.Drawing.Point(7, 240)
        Me.Label204.Name = "Label204"
        Me.Label204.Size = New System.Drawing.Size(105, 13)
        Me.Label204.TabIndex = 29
        Me.Label204.Text = "Entrada analógica 2:"
        Me.txtMMBEstadoCorrientebaliza.Location = New System.Drawing.Point(108, 457)
        Me.txtMMBEstadoCorrientebaliza.Name = "txtMMBEstadoCorrientebaliza"
        Me.txtMMBEstadoCorrientebaliza.ReadOnly = True
        Me.txtMMBEstadoCorrientebaliza.Size = New System.Drawing.Size(153, 20)
        Me.txtMMBEstadoCorrientebaliza.TabIndex = 26
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(7, 268)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(105, 13)
        Me.Label73.TabIndex = 27
        Me.Label73.Text = "Entrada analógica 3:"
        Me.txtmmbEstadoCPSolarAcumulada.Location = New System.Drawing.Point(149, 403)
        Me.txtmmbEstadoCPSolarAcumulada.Name = "txtmmbEstadoCPSolarAcumulada"
        Me.txtmmbEstadoCPSolarAcumulada.ReadOnly = True
        Me.txtmmbEstadoCPSolarAcumulada.Size = New System.Drawing.Size(113, 20)
        Me.txtmmbEstadoCPSolarAcumulada.TabIndex = 26
        Me.txtMMBEntradaAnalogica1.Location = New System.Drawing.Point(149, 209)
        Me.txtMMBEntradaAnalogica1.Name = "txtMMBEntradaAnalogica1"
        Me.txtMMBEntradaAnalogica1.ReadOnly = True
        Me.txtMMBEntradaAnalogica1.Size = New System.Drawing.Size(60, 20)
        Me.txtMMBEntradaAnalogica1.TabIndex = 28
        Me.txtmmbEstadoCPSolarInstantanea.Location = New System.Drawing.Point(149, 374)
        Me.txtmmbEstadoCPSolarInstantanea.Name = "txtmmbEstadoCPSolarInstantanea"
        Me.txtmmbEstadoCPSolarInstantanea.ReadOnly = True
        Me.txtmmbEstadoCPSolarInstantanea.Size = New System.Drawing.Size(113, 20)
        Me.txtmmbEstadoCPSolarInstantanea.TabIndex = 26
        Me.Label205.AutoSize = True
        Me.Label205.Location = New System.Drawing.Point(7, 212)
        Me.Label205.Name = "Label205"
        Me.Label205.Size = New System.Drawing.Size(105, 13)
        Me.Label205.TabIndex = 27
        Me.Label205.Text = "Entrada analógica 1:"
        Me.tabResumenMMB02.BackColor = System.Drawing.Color.LightSteelBlue
        Me.tabResumenMMB02.Controls.Add(Me.Panel24)
        Me.tabResumenMMB02.Location = New System.Drawing.Point(4, 22)
        Me.tabResumenMMB02.Name = "tabResumenMMB02"
        Me.tabResumenMMB02.Padding = New System.Windows.Forms.Padding(3)
        Me.tabResumenMMB02.Size = New System.Drawing.Size(1039, 717)
        Me.tabResumenMMB02.TabIndex = 3
        Me.tabResumenMMB02.Text = "Resumen MMB02"
        Me.tabResumenMMB02.UseVisualStyleBackColor = True
        Me.Panel24.AutoScroll = True
        Me.Panel24.Controls.Add(Me.dgvMMBEstado)
        Me.Panel24.Controls.Add(Me.Label297)
        Me.Panel24.Controls.Add(Me.btn_CambioNumRed_MMb02)
        Me.Panel24.Controls.Add(Me.nudmmbAeliminar)
        Me.Panel24.Controls.Add(Me.btnGridEstadoMMB_EliminarRegistro)
        Me.Panel24.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel24.Location = New System.Drawing.Point(3, 3)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(1033, 711)
        Me.Panel24.TabIndex = 5
        Me.dgvMMBEstado.AllowUserToAddRows = False
        Me.dgvMMBEstado.AllowUserToDeleteRows = False
        Me.dgvMMBEstado.AllowUserToOrderColumns = True
        Me.dgvMMBEstado.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvMMBEstado.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvMMBEstado.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvMMBEstado.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvMMBEstado.Location = New System.Drawing.Point(9, 10)
        Me.dgvMMBEstado.Name = "dgvMMBEstado"
        Me.dgvMMBEstado.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvMMBEstado.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvMMBEstado.RowHeadersVisible = False
        Me.dgvMMBEstado.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvMMBEstado.Size = New System.Drawing.Size(1016, 631)
        Me.dgvMMBEstado.TabIndex = 0
        Me.Label297.AutoSize = True
        Me.Label297.Location = New System.Drawing.Point(7, 664)
        Me.Label297.Name = "Label297"
        Me.Label297.Size = New System.Drawing.Size(156, 13)
        Me.Label297.TabIndex = 4
        Me.Label297.Text = "Eliminar del registro esta baliza :"
        Me.btn_CambioNumRed_MMb02.Location = New System.Drawing.Point(862, 656)
        Me.btn_CambioNumRed_MMb02.Name = "btn_CambioNumRed_MMb02"
        Me.btn_CambioNumRed_MMb02.Size = New System.Drawing.Size(163, 28)
        Me.btn_CambioNumRed_MMb02.TabIndex = 0
        Me.btn_CambioNumRed_MMb02.Text = "Cambiar configuración de red"
        Me.btn_CambioNumRed_MMb02.UseVisualStyleBackColor = True
        Me.nudmmbAeliminar.Location = New System.Drawing.Point(194, 662)
        Me.nudmmbAeliminar.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.nudmmbAeliminar.Name = "nudmmbAeliminar"
        Me.nudmmbAeliminar.Size = New System.Drawing.Size(44, 20)
        Me.nudmmbAeliminar.TabIndex = 3
        Me.btnGridEstadoMMB_EliminarRegistro.Location = New System.Drawing.Point(254, 656)
        Me.btnGridEstadoMMB_EliminarRegistro.Name = "btnGridEstadoMMB_EliminarRegistro"
        Me.btnGridEstadoMMB_EliminarRegistro.Size = New System.Drawing.Size(137, 28)
        Me.btnGridEstadoMMB_EliminarRegistro.TabIndex = 2
        Me.btnGridEstadoMMB_EliminarRegistro.Text = "Elimiar del registro"
        Me.btnGridEstadoMMB_EliminarRegistro.UseVisualStyleBackColor = True
        Me.tabTelemando.BackColor = System.Drawing.Color.LightSteelBlue
        Me.tabTelemando.Controls.Add(Me.Panel28)
        Me.tabTelemando.Location = New System.Drawing.Point(4, 22)
        Me.tabTelemando.Name = "tabTelemando"
        Me.tabTelemando.Padding = New System.Windows.Forms.Padding(3)
        Me.tabTelemando.Size = New System.Drawing.Size(1039, 717)
        Me.tabTelemando.TabIndex = 9
        Me.tabTelemando.Text = "Telemandos"
        Me.tabTelemando.UseVisualStyleBackColor = True
        Me.Panel28.AutoScroll = True
        Me.Panel28.Controls.Add(Me.GroupBox4)
        Me.Panel28.Controls.Add(Me.tabConfiguracionRadio)
        Me.Panel28.Controls.Add(Me.GroupBox23)
        Me.Panel28.Controls.Add(Me.GroupBox57)
        Me.Panel28.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel28.Location = New System.Drawing.Point(3, 3)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(1033, 711)
        Me.Panel28.TabIndex = 124
        Me.GroupBox4.Controls.Add(Me.Panel43)
        Me.GroupBox4.Controls.Add(Me.btnTelemandoEnviar_MTU300)
        Me.GroupBox4.Controls.Add(Me.txtTelemandoNumero)
        Me.GroupBox4.Controls.Add(Me.chkConexionDirectaTelemando)
        Me.GroupBox4.Controls.Add(Me.Label11)
        Me.GroupBox4.Controls.Add(Me.txtTelemandoNombre)
        Me.GroupBox4.Controls.Add(Me.Label10)
        Me.GroupBox4.Location = New System.Drawing.Point(9, 7)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(352, 418)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "  Configuración de Telemando ER   "
        Me.Panel43.Controls.Add(Me.jrbTelemandoSinNotificacion)
        Me.Panel43.Controls.Add(Me.jrbTelemandoSD3OFF)
        Me.Panel43.Controls.Add(Me.jrbTelemandoAutodeteccion)
        Me.Panel43.Controls.Add(Me.jrbTelemandoSD2OFF)
        Me.Panel43.Controls.Add(Me.jrbTelemandoReset)
        Me.Panel43.Controls.Add(Me.jrbTelemandoSD3ON)
        Me.Panel43.Controls.Add(Me.GroupBox5)
        Me.Panel43.Controls.Add(Me.jrbTelemandoSD2ON)
        Me.Panel43.Controls.Add(Me.GroupBox6)
        Me.Panel43.Controls.Add(Me.GroupBox7)
        Me.Panel43.Controls.Add(Me.GroupBox8)
        Me.Panel43.Controls.Add(Me.GroupBox9)
        Me.Panel43.Location = New System.Drawing.Point(7, 17)
        Me.Panel43.Name = "Panel43"
        Me.Panel43.Size = New System.Drawing.Size(339, 265)
        Me.Panel43.TabIndex = 10
        Me.jrbTelemandoSinNotificacion.AutoSize = True
        Me.jrbTelemandoSinNotificacion.Location = New System.Drawing.Point(184, 205)
        Me.jrbTelemandoSinNotificacion.Name = "jrbTelemandoSinNotificacion"
        Me.jrbTelemandoSinNotificacion.Size = New System.Drawing.Size(101, 17)
        Me.jrbTelemandoSinNotificacion.TabIndex = 13
        Me.jrbTelemandoSinNotificacion.TabStop = True
        Me.jrbTelemandoSinNotificacion.Text = "Modo silencioso"
        Me.jrbTelemandoSinNotificacion.UseVisualStyleBackColor = True
        Me.jrbTelemandoSD3OFF.AutoSize = True
        Me.jrbTelemandoSD3OFF.Location = New System.Drawing.Point(80, 199)
        Me.jrbTelemandoSD3OFF.Name = "jrbTelemandoSD3OFF"
        Me.jrbTelemandoSD3OFF.Size = New System.Drawing.Size(45, 17)
        Me.jrbTelemandoSD3OFF.TabIndex = 6
        Me.jrbTelemandoSD3OFF.TabStop = True
        Me.jrbTelemandoSD3OFF.Text = "OFF"
        Me.jrbTelemandoSD3OFF.UseVisualStyleBackColor = True
        Me.jrbTelemandoAutodeteccion.AutoSize = True
        Me.jrbTelemandoAutodeteccion.Location = New System.Drawing.Point(184, 182)
        Me.jrbTelemandoAutodeteccion.Name = "jrbTelemandoAutodeteccion"
        Me.jrbTelemandoAutodeteccion.Size = New System.Drawing.Size(129, 17)
        Me.jrbTelemandoAutodeteccion.TabIndex = 12
        Me.jrbTelemandoAutodeteccion.TabStop = True
        Me.jrbTelemandoAutodeteccion.Text = "Nueva Autodetección"
        Me.jrbTelemandoAutodeteccion.UseVisualStyleBackColor = True
        Me.jrbTelemandoSD2OFF.AutoSize = True
        Me.jrbTelemandoSD2OFF.Location = New System.Drawing.Point(80, 117)
        Me.jrbTelemandoSD2OFF.Name = "jrbTelemandoSD2OFF"
        Me.jrbTelemandoSD2OFF.Size = New System.Drawing.Size(45, 17)
        Me.jrbTelemandoSD2OFF.TabIndex = 4
        Me.jrbTelemandoSD2OFF.TabStop = True
        Me.jrbTelemandoSD2OFF.Text = "OFF"
        Me.jrbTelemandoSD2OFF.UseVisualStyleBackColor = True
        Me.jrbTelemandoReset.AutoSize = True
        Me.jrbTelemandoReset.Location = New System.Drawing.Point(184, 159)
        Me.jrbTelemandoReset.Name = "jrbTelemandoReset"
        Me.jrbTelemandoReset.Size = New System.Drawing.Size(93, 17)
        Me.jrbTelemandoReset.TabIndex = 11
        Me.jrbTelemandoReset.TabStop = True
        Me.jrbTelemandoReset.Text = "Reset Sistema"
        Me.jrbTelemandoReset.UseVisualStyleBackColor = True
        Me.jrbTelemandoSD3ON.AutoSize = True
        Me.jrbTelemandoSD3ON.Location = New System.Drawing.Point(29, 199)
        Me.jrbTelemandoSD3ON.Name = "jrbTelemandoSD3ON"
        Me.jrbTelemandoSD3ON.Size = New System.Drawing.Size(41, 17)
        Me.jrbTelemandoSD3ON.TabIndex = 5
        Me.jrbTelemandoSD3ON.TabStop = True
        Me.jrbTelemandoSD3ON.Text = "ON"
        Me.jrbTelemandoSD3ON.UseVisualStyleBackColor = True
        Me.GroupBox5.Controls.Add(Me.jrbTelemandoSD1OFF)
        Me.GroupBox5.Controls.Add(Me.jrbTelemandoSD1ON)
        Me.GroupBox5.Location = New System.Drawing.Point(14, 8)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(120, 60)
        Me.GroupBox5.TabIndex = 0
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Salida Digital 1"
        Me.jrbTelemandoSD1OFF.AutoSize = True
        Me.jrbTelemandoSD1OFF.Location = New System.Drawing.Point(66, 26)
        Me.jrbTelemandoSD1OFF.Name = "jrbTelemandoSD1OFF"
        Me.jrbTelemandoSD1OFF.Size = New System.Drawing.Size(45, 17)
        Me.jrbTelemandoSD1OFF.TabIndex = 2
        Me.jrbTelemandoSD1OFF.TabStop = True
        Me.jrbTelemandoSD1OFF.Text = "OFF"
        Me.jrbTelemandoSD1OFF.UseVisualStyleBackColor = True
        Me.jrbTelemandoSD1ON.AutoSize = True
        Me.jrbTelemandoSD1ON.Location = New System.Drawing.Point(15, 26)
        Me.jrbTelemandoSD1ON.Name = "jrbTelemandoSD1ON"
        Me.jrbTelemandoSD1ON.Size = New System.Drawing.Size(41, 17)
        Me.jrbTelemandoSD1ON.TabIndex = 1
        Me.jrbTelemandoSD1ON.TabStop = True
        Me.jrbTelemandoSD1ON.Text = "ON"
        Me.jrbTelemandoSD1ON.UseVisualStyleBackColor = True
        Me.jrbTelemandoSD2ON.AutoSize = True
        Me.jrbTelemandoSD2ON.Location = New System.Drawing.Point(29, 117)
        Me.jrbTelemandoSD2ON.Name = "jrbTelemandoSD2ON"
        Me.jrbTelemandoSD2ON.Size = New System.Drawing.Size(41, 17)
        Me.jrbTelemandoSD2ON.TabIndex = 3
        Me.jrbTelemandoSD2ON.TabStop = True
        Me.jrbTelemandoSD2ON.Text = "ON"
        Me.jrbTelemandoSD2ON.UseVisualStyleBackColor = True
        Me.GroupBox6.Location = New System.Drawing.Point(14, 90)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(120, 60)
        Me.GroupBox6.TabIndex = 1
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Salida Digital 2"
        Me.GroupBox7.Location = New System.Drawing.Point(13, 172)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(120, 60)
        Me.GroupBox7.TabIndex = 2
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Salida Digital 3"
        Me.GroupBox8.Controls.Add(Me.jrbTelemandoResetDest)
        Me.GroupBox8.Controls.Add(Me.jrbTelemandoDestelladorON)
        Me.GroupBox8.Controls.Add(Me.jrbTelemandoDestelladorOFF)
        Me.GroupBox8.Controls.Add(Me.jrbTelemandoDestelladorFotocelula)
        Me.GroupBox8.Location = New System.Drawing.Point(166, 8)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(158, 114)
        Me.GroupBox8.TabIndex = 3
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "MF12 "
        Me.jrbTelemandoResetDest.AutoSize = True
        Me.jrbTelemandoResetDest.Location = New System.Drawing.Point(18, 86)
        Me.jrbTelemandoResetDest.Name = "jrbTelemandoResetDest"
        Me.jrbTelemandoResetDest.Size = New System.Drawing.Size(107, 17)
        Me.jrbTelemandoResetDest.TabIndex = 10
        Me.jrbTelemandoResetDest.TabStop = True
        Me.jrbTelemandoResetDest.Text = "Reset destellador"
        Me.jrbTelemandoResetDest.UseVisualStyleBackColor = True
        Me.jrbTelemandoDestelladorON.AutoSize = True
        Me.jrbTelemandoDestelladorON.Location = New System.Drawing.Point(18, 17)
        Me.jrbTelemandoDestelladorON.Name = "jrbTelemandoDestelladorON"
        Me.jrbTelemandoDestelladorON.Size = New System.Drawing.Size(41, 17)
        Me.jrbTelemandoDestelladorON.TabIndex = 7
        Me.jrbTelemandoDestelladorON.TabStop = True
        Me.jrbTelemandoDestelladorON.Text = "ON"
        Me.jrbTelemandoDestelladorON.UseVisualStyleBackColor = True
        Me.jrbTelemandoDestelladorOFF.AutoSize = True
        Me.jrbTelemandoDestelladorOFF.Location = New System.Drawing.Point(18, 40)
        Me.jrbTelemandoDestelladorOFF.Name = "jrbTelemandoDestelladorOFF"
        Me.jrbTelemandoDestelladorOFF.Size = New System.Drawing.Size(45, 17)
        Me.jrbTelemandoDestelladorOFF.TabIndex = 8
        Me.jrbTelemandoDestelladorOFF.TabStop = True
        Me.jrbTelemandoDestelladorOFF.Text = "OFF"
        Me.jrbTelemandoDestelladorOFF.UseVisualStyleBackColor = True
        Me.jrbTelemandoDestelladorFotocelula.AutoSize = True
        Me.jrbTelemandoDestelladorFotocelula.Location = New System.Drawing.Point(18, 63)
        Me.jrbTelemandoDestelladorFotocelula.Name = "jrbTelemandoDestelladorFotocelula"
        Me.jrbTelemandoDestelladorFotocelula.Size = New System.Drawing.Size(115, 17)
        Me.jrbTelemandoDestelladorFotocelula.TabIndex = 9
        Me.jrbTelemandoDestelladorFotocelula.TabStop = True
        Me.jrbTelemandoDestelladorFotocelula.Text = "Función Fotocélula"
        Me.jrbTelemandoDestelladorFotocelula.UseVisualStyleBackColor = True
        Me.GroupBox9.Location = New System.Drawing.Point(166, 141)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(158, 92)
        Me.GroupBox9.TabIndex = 4
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Dispositivo radio"
        Me.btnTelemandoEnviar_MTU300.Location = New System.Drawing.Point(244, 330)
        Me.btnTelemandoEnviar_MTU300.Name = "btnTelemandoEnviar_MTU300"
        Me.btnTelemandoEnviar_MTU300.Size = New System.Drawing.Size(76, 55)
        Me.btnTelemandoEnviar_MTU300.TabIndex = 16
        Me.btnTelemandoEnviar_MTU300.Text = "Enviar"
        Me.btnTelemandoEnviar_MTU300.UseVisualStyleBackColor = True
        Me.txtTelemandoNumero.Location = New System.Drawing.Point(132, 360)
        Me.txtTelemandoNumero.Name = "txtTelemandoNumero"
        Me.txtTelemandoNumero.Size = New System.Drawing.Size(103, 20)
        Me.txtTelemandoNumero.TabIndex = 15
        Me.chkConexionDirectaTelemando.Location = New System.Drawing.Point(26, 305)
        Me.chkConexionDirectaTelemando.Name = "chkConexionDirectaTelemando"
        Me.chkConexionDirectaTelemando.Size = New System.Drawing.Size(154, 20)
        Me.chkConexionDirectaTelemando.TabIndex = 121
        Me.chkConexionDirectaTelemando.Text = "Conexión directa RS-232"
        Me.chkConexionDirectaTelemando.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.chkConexionDirectaTelemando.UseVisualStyleBackColor = True
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(23, 367)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(77, 13)
        Me.Label11.TabIndex = 7
        Me.Label11.Text = "Número baliza:"
        Me.txtTelemandoNombre.Location = New System.Drawing.Point(132, 333)
        Me.txtTelemandoNombre.Name = "txtTelemandoNombre"
        Me.txtTelemandoNombre.Size = New System.Drawing.Size(103, 20)
        Me.txtTelemandoNombre.TabIndex = 14
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(23, 336)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(77, 13)
        Me.Label10.TabIndex = 5
        Me.Label10.Text = "Nombre baliza:"
        Me.tabConfiguracionRadio.Controls.Add(Me.TabPage57)
        Me.tabConfiguracionRadio.Controls.Add(Me.TabPage58)
        Me.tabConfiguracionRadio.Controls.Add(Me.TabPage59)
        Me.tabConfiguracionRadio.Controls.Add(Me.TabPage60)
        Me.tabConfiguracionRadio.Location = New System.Drawing.Point(406, 458)
        Me.tabConfiguracionRadio.Name = "tabConfiguracionRadio"
        Me.tabConfiguracionRadio.SelectedIndex = 0
        Me.tabConfiguracionRadio.Size = New System.Drawing.Size(571, 238)
        Me.tabConfiguracionRadio.TabIndex = 123
        Me.tabConfiguracionRadio.Visible = False
        Me.TabPage57.Controls.Add(Me.btnConfirmarConfiguracionRadio)
        Me.TabPage57.Controls.Add(Me.dgvMemoriaRadio)
        Me.TabPage57.Controls.Add(Me.btnEscribirMemoriaRadio)
        Me.TabPage57.Controls.Add(Me.chkConexionDirectaMemoriaRadio)
        Me.TabPage57.Controls.Add(Me.btnLeerMemoriaRadio)
        Me.TabPage57.Location = New System.Drawing.Point(4, 22)
        Me.TabPage57.Name = "TabPage57"
        Me.TabPage57.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage57.Size = New System.Drawing.Size(563, 212)
        Me.TabPage57.TabIndex = 0
        Me.TabPage57.Text = "Conf. Radio ER"
        Me.TabPage57.UseVisualStyleBackColor = True
        Me.btnConfirmarConfiguracionRadio.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnConfirmarConfiguracionRadio.Enabled = False
        Me.btnConfirmarConfiguracionRadio.Location = New System.Drawing.Point(150, 177)
        Me.btnConfirmarConfiguracionRadio.Name = "btnConfirmarConfiguracionRadio"
        Me.btnConfirmarConfiguracionRadio.Size = New System.Drawing.Size(75, 28)
        Me.btnConfirmarConfiguracionRadio.TabIndex = 122
        Me.btnConfirmarConfiguracionRadio.Text = "Confirmar"
        Me.btnConfirmarConfiguracionRadio.UseVisualStyleBackColor = True
        Me.dgvMemoriaRadio.AllowUserToAddRows = False
        Me.dgvMemoriaRadio.AllowUserToDeleteRows = False
        Me.dgvMemoriaRadio.AllowUserToResizeColumns = False
        Me.dgvMemoriaRadio.AllowUserToResizeRows = False
    End Sub
End Class
