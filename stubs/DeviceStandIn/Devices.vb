' DeviceStandIn: a stand-in for the coordinator device and its beacons, for running and testing the
' Transceiver program without hardware. It is not a real device. This file holds the simulated
' state (the coordinator's memory, registry and clock; each beacon's memory of tokens, outputs and
' firmware upload) and computes every reply from it. The frame layouts follow the program's own
' request builders and reply checks (src/Mod_TRNS_*, Mod_MTU300_*, Mod_MMB02_*, Mod_ActualizarFirmware).
Imports System.Globalization
Imports System.Text

Public Class Beacon
    Public Kind As String            ' "MTU300" (replies $MT300) or "MMB02" (replies $MMB02)
    Public Name As String
    Public Number As Integer
    Public Registered As Boolean = True
    Public Mem As New Dictionary(Of Integer, String)()   ' memory of tokens by address
    Public Fw As New Dictionary(Of Integer, Integer)()   ' bytes of the firmware upload in progress
    Public States As Char()          ' MTU300: light, out1..3. MMB02: out1..9, power out, silent mode
    Public Alarms As String          ' MTU300: 13 chars, MMB02: 29 chars

    Public Sub New(kind As String, name As String, number As Integer)
        Me.Kind = kind
        If IsMMB Then
            States = "00000000000".ToCharArray()
            Alarms = New String("0"c, 29)
            InitMMB02(number)
        Else
            States = "1000".ToCharArray()
            Alarms = New String("0"c, 13)
            InitMTU300(number)
        End If
        SetIdentity(name, number)
    End Sub

    Public ReadOnly Property IsMMB As Boolean
        Get
            Return Kind = "MMB02"
        End Get
    End Property

    Public ReadOnly Property Prefix As String
        Get
            Return If(IsMMB, "$MMB02", "$MT300")
        End Get
    End Property

    Public Function Peek(address As Integer) As String
        Dim v As String = Nothing
        Return If(Mem.TryGetValue(address, v), v, "0")
    End Function

    ''' <summary>The identity block (type, hardware, firmware, serial, date) cannot be written.</summary>
    Public Function IsReadOnly(address As Integer) As Boolean
        Return If(IsMMB, address >= 1017 AndAlso address <= 1023, address >= 249 AndAlso address <= 255)
    End Function

    Private Sub Put(address As Integer, values As String)
        Dim v = values.Split(","c)
        For i = 0 To v.Length - 1
            Mem(address + i) = v(i).Trim()
        Next
    End Sub

    ''' <summary>Name as length + 14 character codes, number as hi/lo (MTU300) or one byte (MMB02),
    ''' where the program's readers and writers put them.</summary>
    Public Sub SetIdentity(newName As String, newNumber As Integer)
        Dim at = If(IsMMB, 1, 6)
        Mem(at) = CStr(newName.Length)
        For i = 0 To 13
            Mem(at + 1 + i) = If(i < newName.Length, CStr(AscW(newName(i))), "0")
        Next
        If IsMMB Then
            Mem(16) = CStr(newNumber)
        Else
            Mem(21) = CStr(newNumber \ 256)
            Mem(22) = CStr(newNumber Mod 256)
        End If
        Name = newName
        Number = newNumber
    End Sub

    ''' <summary>After a write, takes the name and number back from memory when they decode.</summary>
    Public Sub ReadIdentity()
        Dim at = If(IsMMB, 1, 6)
        Dim length, c, hi, lo As Integer
        If Not Integer.TryParse(Peek(at), length) OrElse length < 0 OrElse length > 14 Then Return
        Dim s As New StringBuilder()
        For i = 1 To length
            If Not Integer.TryParse(Peek(at + i), c) OrElse c < 32 OrElse c > 126 Then Return
            s.Append(ChrW(c))
        Next
        Dim n As Integer
        If IsMMB Then
            If Not Integer.TryParse(Peek(16), n) Then Return
        Else
            If Not (Integer.TryParse(Peek(21), hi) AndAlso Integer.TryParse(Peek(22), lo)) Then Return
            n = hi * 256 + lo
        End If
        If n < 1 Then Return
        If s.ToString() <> Name OrElse n <> Number Then
            Log("   " & Kind & " " & Name & "/" & Number & " is now " & s.ToString() & "/" & n)
            Name = s.ToString()
            Number = n
        End If
    End Sub

    Private Sub InitMTU300(number As Integer)
        For a = 0 To 255
            Mem(a) = "0"
        Next
        For a = 7936 To 8163                                  ' radio memory and calibration
            Mem(a) = CStr((a - 7936) Mod 256)
        Next
        Put(0, "1,0,0,0,60,10")                              ' network id, last ids, minutes, superframe
        Put(23, "4,126,0,150,0,20,0,10,30,60,24,0")           ' low battery 11.50 V, currents, ... port 2
        Put(35, "1,5,60,0,50,25,4,120,0,4,210,0,0,0,0,0,1,0,3,10,0,100,0,0,10,0,10,30,0,0,0,10,0,10,0,10,0,10,0,100")
        Put(90, "10,30,10,0,24,0,0,10,0,10,0,10,10,50,3,10,10,10,60,0,0,2,0")
        Dim serial = 1000 + number
        Put(249, "0,2,45," & (serial \ 256) & "," & (serial Mod 256) & ",12,23")   ' MTU300, hw 2, fw 45
    End Sub

    Private Sub InitMMB02(number As Integer)
        For a = 0 To 1146
            Mem(a) = "0"
        Next
        Put(0, "9")                                           ' devices: radio and GPS
        Put(17, "1,0,0,0,0,10,24,4,210,0,60,4,210,0,188,97,78,1")
        Put(190, "0,31,64,0,30,0,0,10,0,0,10")                ' GPRS 1: TCP, port 8000, ...
        For k = 0 To 13
            Put(201 + 3 * k, "0,0,10")
        Next
        Put(243, "4,126,10,10,0,0,150,0,0,0,0,20,0,10,60,0,0,10,0,0,10,0,0,10,0,0,10,5,60,0,50,25,4,0,1,0,3,10")
        Put(281, "0,0,10,0,0,10,0,0,10,0,0,10,0,0,10,0,0,10")
        Dim mmsi As Long = 992240000L + number
        Put(312, "10,10")
        Put(319, ((mmsi >> 24) And 255) & "," & ((mmsi >> 16) And 255) & "," & ((mmsi >> 8) And 255) & "," & (mmsi And 255))
        Put(324, "0,235,10")
        Put(335, "30")
        Put(338, "60,10,0,100")
        Put(342, "41,20,0,0,0,2,10,0,0,0")                    ' theoretical position
        Put(384, "4,210,0,188,97,78,1")                       ' PIN2, PUK2, bands
        Put(531, "0,31,64,0,30")
        For s = 0 To 31                                       ' descriptions, 14 characters each
            Dim text = ("DESC " & (s + 1)).PadRight(14)
            For i = 0 To 13
                Mem(569 + s * 14 + i) = CStr(AscW(text(i)))
            Next
        Next
        Dim serial = 2000 + number
        Put(1017, "2,3,80," & (serial \ 256) & "," & (serial Mod 256) & ",6,24,12,0")  ' MMB02R, hw 3, fw 80
        For k = 0 To 5
            Put(1026 + 6 * k, "0,0,100,0,0,0")               ' analog factors A = 1.00, B = +0.00
        Next
        Put(1075, "10,2,1")
        Put(1088, "10")
        Put(1145, "10,60")
    End Sub
End Class

Public Class Simulator
    Public Beacons As New List(Of Beacon)()
    Private ReadOnly Coord(8163) As Integer        ' coordinator memory, codes 10 and 11
    Private ReadOnly CoordOutputs As Char() = "000".ToCharArray()
    Private ClockOffset As TimeSpan = TimeSpan.Zero
    Private Shared ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture

    Public Sub New()
        For a = 7936 To 8163
            Coord(a) = (a - 7936) Mod 256
        Next
        PutCoord(14, "4,210,0,188,97,78,1,1,10,1,50,10,5,10,3,0,1,0,3,10,4,210")   ' PIN 1234 ... pass 1234
        PutCoord(36, "5,10,4,2,10,1,0,1,5,10,0,3,0,60,0,120,0,0,24,10,1")         ' GPS ... Iridium port 1
        PutText(57, "1234")                                   ' Ethernet key; DNS 72-79 stay 0
        PutText(80, "standin")                                ' APN
        PutText(113, "user")
        PutText(146, "pass")
        PutText(179, "")                                      ' GPRS address left empty
        PutCoord(212, "0,31,64,0,30")                         ' TCP, port 8000, client, 30 min
        PutCoord(217, "0,0,10,0,10,0,0,10,0,10,0,10,10,60,5,3,0,100,1,2")
        PutCoord(250, "1,12,0,100,3,24")                      ' hw 1, sw 12, serial 100, date 3-24
        PutText(256, "123456789")
        PutText(271, "")
    End Sub

    Private Sub PutCoord(address As Integer, values As String)
        Dim v = values.Split(","c)
        For i = 0 To v.Length - 1
            Coord(address + i) = CInt(v(i))
        Next
    End Sub

    Private Sub PutText(address As Integer, text As String)
        Coord(address) = text.Length
        For i = 0 To text.Length - 1
            Coord(address + 1 + i) = AscW(text(i))
        Next
    End Sub

    Public Function AddBeacon(spec As String) As String
        Dim p = spec.Split(":"c)
        Dim n As Integer
        If p.Length <> 3 Then Return "beacon must be kind:name:number, not " & spec
        Dim kind = p(0).ToUpperInvariant()
        If kind <> "MTU300" AndAlso kind <> "MMB02" Then Return "kind must be MTU300 or MMB02: " & spec
        If p(1).Length > 14 OrElse p(1).IndexOfAny(",*$".ToCharArray()) >= 0 Then Return "name must be 0-14 characters without , * $: " & spec
        For Each ch In p(1)
            If AscW(ch) < 32 OrElse AscW(ch) > 126 Then Return "name must be printable ASCII: " & spec
        Next
        If Not Integer.TryParse(p(2), n) OrElse n < 1 OrElse n > 255 Then Return "number must be 1-255: " & spec
        If Beacons.Exists(Function(x) x.Number = n) Then Return "number already used: " & spec
        Beacons.Add(New Beacon(kind, p(1), n))
        Return ""
    End Function

    Public Sub NewConnection()
        For Each b In Beacons
            b.Fw.Clear()
        Next
    End Sub

    Private Function Clock() As DateTime
        Return DateTime.Now + ClockOffset
    End Function

    Private Shared Function Fld(f As String(), i As Integer) As String
        Return If(i < f.Length, f(i), "")
    End Function

    Private Shared Function Num(s As String, ByRef value As Integer) As Boolean
        Return Integer.TryParse(s.Trim(), NumberStyles.Integer, Inv, value)
    End Function

    ''' <summary>The reply frame (without "*HH") to one request, or Nothing for no reply.</summary>
    Public Function Answer(f As String()) As String
        Dim code As Integer
        If f(0) <> "$MTUPC" OrElse Not Num(Fld(f, 1), code) Then
            Log("   not a $MTUPC request")
            Return Nothing
        End If
        Dim a, n As Integer
        Select Case code
            Case 10                                   ' read coordinator memory
                If Not (Num(Fld(f, 2), a) AndAlso Num(Fld(f, 3), n)) OrElse a < 0 OrElse n < 1 OrElse a + n > 8164 Then
                    Return "$MT300,10," & Fld(f, 2) & ",0"
                End If
                Dim sb As New StringBuilder("$MT300,10," & Fld(f, 2) & "," & Fld(f, 3))
                For i = a To a + n - 1
                    sb.Append(",").Append(Coord(i))
                Next
                Return sb.ToString()
            Case 11                                   ' write coordinator memory
                If Not (Num(Fld(f, 2), a) AndAlso Num(Fld(f, 3), n)) OrElse a < 0 OrElse n < 1 OrElse a + n > 8164 Then
                    Return "$MT300,11," & Fld(f, 2) & "," & Fld(f, 3) & ",0"
                End If
                For i = 4 To Math.Min(f.Length - 1, 3 + n)
                    Dim v As Integer
                    Dim at = a + i - 4
                    If at >= 250 AndAlso at <= 255 Then Continue For          ' identity: read only
                    If Num(f(i), v) Then                                       ' empty field: unchanged
                        If v < 0 OrElse v > 255 Then Log("   address " & at & ": " & v & " kept as a byte")
                        Coord(at) = v And 255
                    End If
                Next
                Return "$MT300,11," & Fld(f, 2) & "," & Fld(f, 3) & ",1"
            Case 15
                Return "$MT300,15,1"
            Case 16                                   ' delete a beacon from the registry
                Dim b = If(Num(Fld(f, 2), n), Beacons.Find(Function(x) x.Registered AndAlso x.Number = n), Nothing)
                If b Is Nothing Then Return "$MT300,16,0"
                b.Registered = False
                Return "$MT300,16,1"
            Case 17                                   ' registry: one character per beacon number
                Dim top = 1
                For Each b In Beacons
                    top = Math.Max(top, b.Number)
                Next
                Dim sb As New StringBuilder()
                For k = 1 To top
                    Dim wanted = k
                    sb.Append(If(Beacons.Exists(Function(x) x.Registered AndAlso x.Number = wanted), "1", "0"))
                Next
                Return "$MT300,17," & sb.ToString()
            Case 19
                Log("   coordinator reset (it sends no reply)")
                CoordOutputs(0) = "0"c : CoordOutputs(1) = "0"c : CoordOutputs(2) = "0"c
                Return Nothing
            Case 20
                Return "$MT300,20," & AllShown()
            Case 21                                   ' telecommand: destination 0 system, 1-3 outputs
                Dim ok = Num(Fld(f, 2), a) AndAlso Num(Fld(f, 3), n) AndAlso
                         ((a = 0 AndAlso n >= 0 AndAlso n <= 9) OrElse (a >= 1 AndAlso a <= 3 AndAlso (n = 0 OrElse n = 1)))
                If ok AndAlso a > 0 Then CoordOutputs(a - 1) = If(n = 1, "1"c, "0"c)
                If ok Then Log("   coordinator outputs " & New String(CoordOutputs))
                Return "$MT300,21," & If(ok, "1", "9")
            Case 23                                   ' set the clock
                Dim t As DateTime
                If Not ParseClock(f, t) Then Return "$MT300,23,0"
                ClockOffset = t - DateTime.Now
                Log("   clock set to " & t.ToString("dd/MM/yy HH:mm:ss", Inv))
                Return "$MT300,23,1"
            Case 1, 2, 3, 5, 12, 13, 80, 81, 82
                Return AnswerBeacon(code, f)
        End Select
        Log("   unknown code " & code)
        Return Nothing
    End Function

    Private Shared Function AllShown() As String
        Return String.Join(",", Enumerable.Repeat("255", 32))
    End Function

    ''' <summary>Accepts dd,MM,yy,HH,mm[,ss] as separate fields, or the digits ddMMyyHHmm[ss] in any
    ''' layout ("15/12/26 - 10:30"): the program's own request builder for code 23 is not in src.</summary>
    Private Shared Function ParseClock(f As String(), ByRef t As DateTime) As Boolean
        Dim p As New List(Of Integer)()
        Dim v As Integer
        For i = 2 To f.Length - 1
            If Not Num(f(i), v) Then Exit For
            p.Add(v)
        Next
        Dim digits = New String(String.Concat(f.Skip(2)).Where(Function(ch) Char.IsDigit(ch)).ToArray())
        If p.Count < 5 AndAlso (digits.Length = 10 OrElse digits.Length = 12) Then
            p.Clear()
            For i = 0 To digits.Length - 1 Step 2
                p.Add(CInt(digits.Substring(i, 2)))
            Next
        End If
        If p.Count < 5 Then Return False
        Try
            t = New DateTime(If(p(2) < 100, 2000 + p(2), p(2)), p(1), p(0), p(3), p(4), If(p.Count > 5, p(5), 0))
            Return True
        Catch ex As ArgumentOutOfRangeException
            Return False
        End Try
    End Function

    ''' <summary>Both empty: the beacon on the cable. Otherwise a registered beacon, matched on name
    ''' and number, else on number, else on name.</summary>
    Private Function FindBeacon(name As String, number As String) As Beacon
        If name = "" AndAlso number = "" Then Return If(Beacons.Count > 0, Beacons(0), Nothing)
        Dim n As Integer
        Dim hasNumber = Num(number, n)
        Dim reg = Beacons.FindAll(Function(x) x.Registered)
        Dim nameOk As Func(Of Beacon, Boolean) = Function(x) name <> "" AndAlso String.Equals(x.Name, name, StringComparison.OrdinalIgnoreCase)
        Return If(reg.Find(Function(x) nameOk(x) AndAlso hasNumber AndAlso x.Number = n),
               If(reg.Find(Function(x) hasNumber AndAlso x.Number = n), reg.Find(Function(x) nameOk(x))))
    End Function

    Private Function AnswerBeacon(code As Integer, f As String()) As String
        Dim name = Fld(f, 2).Trim(), number = Fld(f, 3).Trim()
        Dim b = FindBeacon(name, number)
        If b Is Nothing Then Return "$MT300,07," & name & "," & number     ' coordinator: not in registry
        If code <> 3 AndAlso code <> 81 Then b.Fw.Clear()                   ' a firmware upload is 03... then 81
        Dim echo = b.Prefix & "," & code.ToString("00") & "," & Fld(f, 2) & "," & Fld(f, 3)
        Dim a, n As Integer
        Select Case code
            Case 2                                    ' read tokens; count echoed as sent
                If Not (Num(Fld(f, 4), a) AndAlso Num(Fld(f, 5), n)) OrElse n < 0 OrElse n > 4096 Then
                    Return echo & "," & Fld(f, 4) & ",0"
                End If
                Dim sb As New StringBuilder(echo & "," & Fld(f, 4) & "," & Fld(f, 5))
                For i = a To a + n - 1
                    sb.Append(",").Append(b.Peek(i))
                Next
                Return sb.ToString()
            Case 3                                    ' write: store the fields present, "" kept as ""
                If Not Num(Fld(f, 4), a) Then Return echo & "," & Fld(f, 4) & "," & Fld(f, 5) & ",0"
                Dim v As Integer
                For i = 6 To f.Length - 1
                    If b.IsReadOnly(a + i - 6) Then Continue For
                    b.Mem(a + i - 6) = f(i)
                    If Num(f(i), v) AndAlso v >= 0 AndAlso v <= 255 Then b.Fw(a + i - 6) = v
                Next
                b.ReadIdentity()
                Return echo & "," & Fld(f, 4) & "," & Fld(f, 5) & ",1"
            Case 82                                   ' visible parameters: all shown
                Return echo & "," & If(Fld(f, 4) = "", "0", Fld(f, 4)) & "," & AllShown()
            Case 1, 12
                Return Status(b, code, name, number)
            Case 5
                Return b.Prefix & ",05," & If(Telecommand(b, Fld(f, 4), Fld(f, 5)), "1", "9")
            Case 80                                   ' new name, number and channel
                Dim newName = Fld(f, 4).Trim()
                Dim channel = -1
                Dim ok = newName.Length >= 1 AndAlso newName.Length <= 14 AndAlso newName.IndexOfAny("*$".ToCharArray()) < 0 AndAlso
                         newName.All(Function(ch) AscW(ch) >= 32 AndAlso AscW(ch) <= 126) AndAlso
                         Num(Fld(f, 5), n) AndAlso n >= 1 AndAlso n <= 255 AndAlso
                         Not Beacons.Exists(Function(x) x IsNot b AndAlso x.Number = n) AndAlso
                         (Fld(f, 6).Trim() = "" OrElse (Num(Fld(f, 6), channel) AndAlso channel >= 0 AndAlso channel <= 255))
                Dim old = b.Number
                If ok Then
                    b.SetIdentity(newName, n)
                    If channel >= 0 Then b.Mem(If(b.IsMMB, 17, 0)) = CStr(channel)
                    b.Registered = True
                    Log("   " & b.Kind & " is now " & b.Name & "/" & b.Number)
                End If
                Return b.Prefix & ",80," & old & "," & If(ok, "1", "0")
            Case 81                                   ' firmware: sum of the uploaded bytes
                Dim hi, lo As Integer
                Dim sum As Long = 0
                For Each v In b.Fw.Values
                    sum += v
                Next
                Dim ok = Num(Fld(f, 4), hi) AndAlso Num(Fld(f, 5), lo) AndAlso sum Mod 65535 = hi * 256 + lo
                Log("   firmware: " & b.Fw.Count & " bytes, sum Mod 65535 = " & (sum Mod 65535) & ", frame says " & Fld(f, 4) & "*256+" & Fld(f, 5))
                If ok Then b.Fw.Clear()
                Return echo & "," & If(ok, "0", "1")
            Case 13                                   ' MMB02: AIS message 6 or 8 values
                If Not b.IsMMB Then
                    Log("   an MTU300 has no AIS messages")
                    Return Nothing
                End If
                Dim kind = Fld(f, 4).Trim()
                Dim count = If(kind = "6", 18, If(kind = "8", 39, If(kind = "21", 10, 0)))
                Dim mmsi As Long = 0
                For i = 319 To 322
                    Dim v As Integer
                    mmsi = mmsi * 256 + If(Num(b.Peek(i), v), v, 0)
                Next
                Dim vals As New List(Of String) From {CStr(mmsi), b.Peek(325), b.Peek(326), "126", If(b.States(9) = "1"c, "35", "2"), "21"}
                For Each ch In b.States
                    vals.Add(CStr(ch))
                Next
                While vals.Count < count
                    vals.Add("0")
                End While
                Return echo & "," & kind & If(count > 0, "," & String.Join(",", vals.Take(count)), "")
        End Select
        Return Nothing
    End Function

    ''' <summary>Status (code 01, or 12 as kept by the coordinator) from the beacon's state and the clock.</summary>
    Private Function Status(b As Beacon, code As Integer, name As String, number As String) As String
        ' The program matches the reply on name (field 2) or number (field 3): with a name in the
        ' request it is echoed; with neither (the cable) the name is left empty so that it matches.
        Dim shownName = If(name <> "", name, If(number <> "", b.Name, ""))
        Dim t = Clock()
        Dim lat = String.Format(Inv, "{0:00}{1:00.0000}", 41, 20 + b.Number * 0.125)
        Dim lon = String.Format(Inv, "{0:000}{1:00.0000}", 2, 10 + b.Number * 0.125)
        Dim s As New StringBuilder()
        s.Append(b.Prefix).Append(",").Append(code.ToString("00")).Append(",").Append(shownName).Append(",").Append(b.Number)
        s.Append(",").Append(t.ToString("ddMMyy", Inv)).Append(",").Append(t.ToString("HHmmss", Inv)).Append(",0")
        s.Append(",").Append(lat).Append(",N,").Append(lon).Append(",E,8,1.2,3")
        s.Append(",").Append(b.Alarms).Append(",").Append(New String(b.States))
        If b.IsMMB Then
            Dim lampOn = b.States(9) = "1"c
            s.Append(",12.6,0.00,0.00,0.00,0.00,0.00,0.00,0.10,").Append(If(lampOn, "0.35", "0.02")).Append(",0.45,1.20,21,0")
        Else
            Dim lampOn = b.States(0) = "1"c
            s.Append(",12.6,").Append(If(lampOn, "0.35", "0.02")).Append(",1.20,0.45,21,").Append(If(lampOn, "12", "0")).Append(",70")
        End If
        Return s.ToString()
    End Function

    ''' <summary>Changes the state the next status shows. False for a wrong destination or command.</summary>
    Private Function Telecommand(b As Beacon, destText As String, cmdText As String) As Boolean
        Dim dest, cmd As Integer
        If Not (Num(destText, dest) AndAlso Num(cmdText, cmd)) Then Return False
        Dim onOff = If(cmd = 1, "1"c, "0"c)
        If b.IsMMB Then
            ' 0 remote station (0 reset, 1 new autodetection, 2 silent), 1-9 digital outputs, 10 power
            If dest = 0 AndAlso cmd >= 0 AndAlso cmd <= 2 Then
                If cmd = 0 Then b.States = "00000000000".ToCharArray()
                If cmd = 2 Then b.States(10) = "1"c
            ElseIf dest >= 1 AndAlso dest <= 10 AndAlso (cmd = 0 OrElse cmd = 1) Then
                b.States(dest - 1) = onOff
            Else
                Return False
            End If
        Else
            ' 0 system (0 reset, 1 new autodetection, 2 no notification), 1-3 outputs, 4 flasher
            ' (0 off, 1 on, 2 reset, 3 photocell)
            If dest = 0 AndAlso cmd >= 0 AndAlso cmd <= 2 Then
                If cmd = 0 Then b.States = "1000".ToCharArray()
            ElseIf dest >= 1 AndAlso dest <= 3 AndAlso (cmd = 0 OrElse cmd = 1) Then
                b.States(dest) = onOff
            ElseIf dest = 4 AndAlso cmd >= 0 AndAlso cmd <= 3 Then
                b.States(0) = If(cmd = 0, "0"c, "1"c)
            Else
                Return False
            End If
        End If
        Log("   " & b.Name & "/" & b.Number & " states " & New String(b.States))
        Return True
    End Function

End Class
