' Stand-in for the three-phase load bank, a device that can't be had here. It listens on
' 127.0.0.1 (port 2200 unless told otherwise) and answers each "?" + CR with the next reading of
' a readings file, wrapping to the first, encoded as LoadView's processMessage decodes it.
'
' Usage: mono LoadBank.exe readings.txt [port]
' The readings file holds one reading a line: eleven numbers separated by commas, in the order of
' LoadView's CSV header: Ln1, Ln2, Ln3 volts, Ph1, Ph2, Ph3 volts, Cur1, Cur2, Cur3, kW, Freq.
Imports System.Globalization
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Module LoadBank

    ' Where each column of the readings file goes among the twelve words of an answer: line volts,
    ' currents, kW, frequency, then phase volts with Phase 1 first.
    ReadOnly WordOrder() As Integer = {0, 1, 2, 8, 9, 10, 3, 4, 5, 6, 7}

    Dim readings As New List(Of Double())
    Dim nextReading As Integer

    Function Main(ByVal args() As String) As Integer
        If args.Length < 1 Then
            Console.Error.WriteLine("usage: LoadBank.exe readings.txt [port]")
            Return 2
        End If
        For Each line As String In File.ReadAllLines(args(0))
            If line.Trim() = "" Then Continue For
            Dim values() As Double = Array.ConvertAll(line.Split(","c), Function(v) Double.Parse(v, CultureInfo.InvariantCulture))
            If values.Length <> 11 Then Throw New FormatException("not eleven numbers: " & line)
            readings.Add(values)
        Next
        Dim port As Integer = If(args.Length > 1, Integer.Parse(args(1)), 2200)
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("Load bank listening on 127.0.0.1:" & port & " with " & readings.Count & " readings")
        Do
            Dim client As TcpClient = listener.AcceptTcpClient()
            Dim worker As New Thread(Sub() Serve(client))
            worker.IsBackground = True
            worker.Start()
        Loop
    End Function

    Sub Serve(ByVal client As TcpClient)
        Using client
            Dim stream As NetworkStream = client.GetStream()
            Dim request As New StringBuilder
            Dim one As Integer = stream.ReadByte()
            While one >= 0
                If one = 13 Then
                    If request.ToString() = "?" Then
                        Thread.Sleep(200) ' a meter takes time to measure
                        Dim reply() As Byte = Encoding.ASCII.GetBytes(Answer() & vbCr)
                        stream.Write(reply, 0, reply.Length)
                    End If
                    request.Clear()
                Else
                    request.Append(ChrW(one))
                End If
                one = stream.ReadByte()
            End While
        End Using
    End Sub

    ''' <summary>
    ''' The next reading as 56 hex characters: four bytes of sequence number, twelve words in tenths,
    ''' a spare byte and the XOR of bytes 1 to 27.
    ''' </summary>
    Function Answer() As String
        Dim reading() As Double
        Dim number As Integer
        SyncLock readings
            number = nextReading
            reading = readings(number Mod readings.Count)
            nextReading = number + 1
        End SyncLock
        Dim words(10) As Integer
        For column As Integer = 0 To 10
            words(WordOrder(column)) = CInt(Math.Round(reading(column) * 10))
        Next
        Dim text As New StringBuilder(number.ToString("X8"))
        For Each word As Integer In words
            text.Append(word.ToString("X4"))
        Next
        text.Append("00")
        Dim check As Integer = 0
        For i As Integer = 0 To 26
            check = check Xor Convert.ToInt32(text.ToString(i * 2, 2), 16)
        Next
        Return text.Append(check.ToString("X2")).ToString()
    End Function

End Module
