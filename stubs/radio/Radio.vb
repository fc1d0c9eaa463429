' Stand-in for the stations' streaming servers, which cannot be reached here. The player reaches it
' as its HTTP proxy (http_proxy). Usage: radio PORT Senderliste.txt
' A GET for http://<station>-high.rautemusik.fm/ of a listed station is answered with an endless
' 16-bit mono PCM WAV stream of a sine tone whose pitch follows from the station's name, sent in
' real time; any other URL gets 404.
Imports System.Diagnostics
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Public Module Radio
    Public Const SampleRate As Integer = 44100
    Private Const BlockSamples As Integer = SampleRate \ 10

    Private stations As String()

    Public Sub Main(args As String())
        stations = File.ReadAllLines(args(1)).Where(Function(s) s.Trim() <> "").ToArray()
        Dim listener As New TcpListener(IPAddress.Loopback, Integer.Parse(args(0)))
        listener.Start()
        Console.WriteLine("radio: listening on 127.0.0.1:" & args(0))
        Do
            Dim client = listener.AcceptTcpClient()
            Dim worker As New Thread(Sub() Serve(client)) With {.IsBackground = True}
            worker.Start()
        Loop
    End Sub

    ''' <summary>The tone of a station: 100 Hz to 4 kHz in steps of 100 Hz, from its name.</summary>
    Public Function Pitch(station As String) As Integer
        Return 100 * (1 + station.ToLowerInvariant().Sum(Function(ch) AscW(ch)) Mod 40)
    End Function

    ''' <summary>The start of the stream: a RIFF header whose data chunk has no end.</summary>
    Public Function WavHeader() As Byte()
        Dim header As New MemoryStream
        Using w As New BinaryWriter(header)
            w.Write(Encoding.ASCII.GetBytes("RIFF")) : w.Write(-1)
            w.Write(Encoding.ASCII.GetBytes("WAVEfmt ")) : w.Write(16)
            w.Write(CShort(1)) : w.Write(CShort(1)) : w.Write(SampleRate) : w.Write(SampleRate * 2)
            w.Write(CShort(2)) : w.Write(CShort(16))
            w.Write(Encoding.ASCII.GetBytes("data")) : w.Write(-1)
        End Using
        Return header.ToArray()
    End Function

    ''' <summary>Samples first to first + count - 1 of the station's tone, at half full scale.</summary>
    Public Function Tone(station As String, first As Long, count As Integer) As Byte()
        Dim pcm(2 * count - 1) As Byte
        For i = 0 To count - 1
            Dim value = CShort(16384 * Math.Sin(2 * Math.PI * Pitch(station) * (first + i) / SampleRate))
            BitConverter.GetBytes(value).CopyTo(pcm, 2 * i)
        Next
        Return pcm
    End Function

    Private Sub Serve(client As TcpClient)
        Using client
            Dim net = client.GetStream()
            Dim reader As New StreamReader(net, Encoding.ASCII)
            Dim request = reader.ReadLine()
            Do While reader.ReadLine() <> ""
            Loop
            Dim parts = If(request, "").Split(" "c)
            Dim url = If(parts.Length > 1, parts(1), "")
            Console.WriteLine("radio: " & url)
            Dim station = stations.FirstOrDefault(Function(s) String.Equals(url, "http://" & s & "-high.rautemusik.fm/", StringComparison.OrdinalIgnoreCase))
            If parts(0) <> "GET" OrElse station Is Nothing Then
                Send(net, Encoding.ASCII.GetBytes("HTTP/1.0 404 Not Found" & vbCrLf & "Content-Length: 0" & vbCrLf & vbCrLf))
                Return
            End If
            Try
                Send(net, Encoding.ASCII.GetBytes("HTTP/1.0 200 OK" & vbCrLf & "Content-Type: audio/wav" & vbCrLf & vbCrLf))
                Send(net, WavHeader())
                Dim clock = Stopwatch.StartNew()
                Dim sent As Long = 0
                Do
                    Send(net, Tone(station, sent, BlockSamples))
                    sent += BlockSamples
                    Thread.Sleep(CInt(Math.Max(0, sent * 1000 \ SampleRate - clock.ElapsedMilliseconds)))
                Loop
            Catch ex As Exception
                ' The listener went away.
            End Try
        End Using
    End Sub

    Private Sub Send(net As Stream, bytes As Byte())
        net.Write(bytes, 0, bytes.Length)
    End Sub
End Module
