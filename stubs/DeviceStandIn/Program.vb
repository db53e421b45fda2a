' DeviceStandIn: a stand-in for the coordinator device and its beacons, for running and testing the
' Transceiver program without hardware. It is not a real device. This file is the TCP side: it
' listens on 127.0.0.1, reads "$MTUPC,...*HH" frames ended by CR or CR LF, checks their checksum,
' logs every request and reply, and sends exactly one reply frame (with "*HH" and CR LF) per request.
'
' Usage: mono DeviceStandIn.exe <port> [kind:name:number ...]
'   kind is MTU300 or MMB02. Without beacons on the command line: MTU300:BALIZA1:1 MMB02:MMB1:2.
'   The first beacon is the one on the cable (a request with empty name and number). Port 0 picks
'   a free port; the "listening on" line tells which.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Module Program

    Function Main(args As String()) As Integer
        Dim port As Integer
        If args.Length < 1 OrElse Not Integer.TryParse(args(0), port) OrElse port < 0 OrElse port > 65535 Then
            Console.Error.WriteLine("usage: DeviceStandIn.exe <port> [kind:name:number ...]   (kind: MTU300 or MMB02)")
            Return 2
        End If
        Dim sim As New Simulator()
        For i = 1 To args.Length - 1
            Dim problem = sim.AddBeacon(args(i))
            If problem <> "" Then
                Console.Error.WriteLine(problem)
                Return 2
            End If
        Next
        If args.Length = 1 Then
            sim.AddBeacon("MTU300:BALIZA1:1")
            sim.AddBeacon("MMB02:MMB1:2")
        End If

        Dim listener As New TcpListener(IPAddress.Parse("127.0.0.1"), port)
        listener.Start()
        Console.WriteLine("listening on 127.0.0.1:" & CType(listener.LocalEndpoint, IPEndPoint).Port)
        Console.Out.Flush()
        For Each b In sim.Beacons
            Log("beacon " & b.Kind & " name " & b.Name & " number " & b.Number)
        Next

        ' One connection at a time: the next client is accepted when the current one goes away.
        Do
            Using client = listener.AcceptTcpClient()
                Log("client connected")
                sim.NewConnection()
                Try
                    Serve(client.GetStream(), sim)
                Catch ex As IOException
                    Log("connection error: " & ex.Message)
                Catch ex As SocketException
                    Log("connection error: " & ex.Message)
                End Try
                Log("client disconnected")
            End Using
        Loop
    End Function

    Private Sub Serve(stream As NetworkStream, sim As Simulator)
        Dim buffer(4095) As Byte
        Dim line As New StringBuilder()
        Do
            Dim count = stream.Read(buffer, 0, buffer.Length)
            If count <= 0 Then Exit Do
            For i = 0 To count - 1
                Dim c = ChrW(buffer(i))
                If c = vbCr OrElse c = vbLf Then
                    If line.Length > 0 Then
                        Dim reply = Handle(line.ToString(), sim)
                        line.Clear()
                        If reply IsNot Nothing Then
                            Dim bytes = Encoding.ASCII.GetBytes(reply & vbCrLf)
                            stream.Write(bytes, 0, bytes.Length)
                            ' The program keeps only the last complete frame of each chunk it
                            ' reads, so two replies must not reach it in the same chunk.
                            Thread.Sleep(50)
                        End If
                    End If
                ElseIf line.Length < 65536 Then
                    line.Append(c)
                End If
            Next
        Loop
    End Sub

    ''' <summary>Checks one received line and returns the reply frame to send, or Nothing.</summary>
    Private Function Handle(received As String, sim As Simulator) As String
        Log("<< " & received)
        Dim start = received.IndexOf("$"c)
        If start < 0 Then
            Log("   ignored: no '$'")
            Return Nothing
        End If
        Dim frame = received.Substring(start)
        Dim star = frame.LastIndexOf("*"c)
        Dim reply As String
        If star < 1 OrElse frame.Length <> star + 3 OrElse
           Not String.Equals(CheckSum(frame.Substring(0, star)), frame.Substring(star + 1), StringComparison.OrdinalIgnoreCase) Then
            Log("   wrong or missing checksum")
            reply = "$MT300,14"
        Else
            Try
                reply = sim.Answer(frame.Substring(0, star).Split(","c))
            Catch ex As Exception
                Log("   error: " & ex.Message)
                reply = Nothing
            End Try
        End If
        If reply Is Nothing Then
            Log("   (no reply)")
            Return Nothing
        End If
        reply = reply & "*" & CheckSum(reply)
        Log(">> " & reply)
        Return reply
    End Function

    ''' <summary>XOR of every character after the leading "$", as two upper-case hex digits.</summary>
    Public Function CheckSum(frame As String) As String
        Dim x As Integer = 0
        For i = 1 To frame.Length - 1
            x = x Xor AscW(frame(i))
        Next
        Return (x And &HFF).ToString("X2")
    End Function

    Public Sub Log(text As String)
        Console.WriteLine(DateTime.Now.ToString("HH:mm:ss.fff") & " " & text)
        Console.Out.Flush()
    End Sub

End Module
