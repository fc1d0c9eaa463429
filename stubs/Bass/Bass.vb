' Stand-in for BASS.NET and the BASS audio library, which no package registry serves; there is no
' sound device here. A stream is opened over HTTP (through the proxy in http_proxy when it is set)
' and read in the background: every block goes to the DOWNLOADPROC, and the samples of a 16-bit PCM
' WAV stream, the only format this stand-in decodes, are kept for Misc.Visuals.
Imports System.Net
Imports System.Runtime.InteropServices
Imports System.Text
Imports System.Threading
Imports NAudio.Dsp

Namespace Un4seen.Bass

    Public Enum BASSInit
        BASS_DEVICE_CPSPEAKERS = &H400
    End Enum

    <Flags>
    Public Enum BASSFlag
        BASS_STREAM_AUTOFREE = &H40000
    End Enum

    Public Enum BASSAttribute
        BASS_ATTRIB_VOL = 2
    End Enum

    Public Enum BASSFXType
        BASS_FX_DX8_PARAMEQ = 7
    End Enum

    Public Delegate Sub DOWNLOADPROC(buffer As IntPtr, length As Integer, user As IntPtr)

    ''' <summary>A peaking equalizer band: centre in Hz, bandwidth in semitones, gain in dB.</summary>
    Public Class BASS_DX8_PARAMEQ
        Public fCenter As Single = 100
        Public fBandwidth As Single = 18
        Public fGain As Single
    End Class

    Public NotInheritable Class BassNet
        ''' <summary>No key is valid here: the library runs unregistered, as it does without one.</summary>
        Public Shared Sub Registration(eMail As String, registrationKey As String)
        End Sub
    End Class

    Public NotInheritable Class Bass
        Private Shared ReadOnly channels As New Dictionary(Of Integer, Channel)
        Private Shared ReadOnly effects As New Dictionary(Of Integer, BASS_DX8_PARAMEQ)
        Private Shared lastHandle As Integer

        ''' <summary>
        ''' This stub always reports success and opens no output device, whereas BASS_Init
        ''' initializes the device and returns False when that fails.
        ''' </summary>
        Public Shared Function BASS_Init(device As Integer, freq As Integer, flags As BASSInit, win As IntPtr, clsid As Guid) As Boolean
            Return True
        End Function

        Public Shared Function BASS_Start() As Boolean
            Return True
        End Function

        ''' <summary>Stops every stream and ends its download.</summary>
        Public Shared Function BASS_Stop() As Boolean
            ' BASS_Stop in BASS only stops the output and leaves streams paused with valid handles
            ' that BASS_Start resumes. Here every download is ended and every handle is forgotten,
            ' so later calls on those handles fail.
            SyncLock channels
                For Each c In channels.Values
                    c.Halt()
                Next
                channels.Clear()
            End SyncLock
            Return True
        End Function

        ''' <summary>The new stream's handle, or 0 when the server cannot be reached or refuses the URL.</summary>
        Public Shared Function BASS_StreamCreateURL(url As String, offset As Integer, flags As BASSFlag, proc As DOWNLOADPROC, user As IntPtr) As Integer
            Dim request As HttpWebRequest
            Dim response As WebResponse
            Try
                ' The offset argument is ignored and the request always starts at the first byte.
                ' Only a 16-bit PCM WAV body is decoded later; BASS also plays MP3 and other
                ' formats.
                request = CType(WebRequest.Create(url), HttpWebRequest)
                request.Timeout = 10000
                response = request.GetResponse()
            Catch ex As Exception
                Return 0
            End Try
            Dim c As Channel
            SyncLock channels
                lastHandle += 1
                c = New Channel(lastHandle, flags.HasFlag(BASSFlag.BASS_STREAM_AUTOFREE))
                channels(c.Handle) = c
            End SyncLock
            c.Start(request, response, proc, user)
            Return c.Handle
        End Function

        Public Shared Function BASS_ChannelPlay(handle As Integer, restart As Boolean) As Boolean
            Dim c = Find(handle)
            If c Is Nothing Then Return False
            ' BASS starts sending the channel to the output device. Here nothing is heard, restart
            ' is ignored, and the flag only lets Spectrum, and so Misc.Visuals, draw the channel.
            c.Playing = True
            Return True
        End Function

        Public Shared Function BASS_ChannelSetAttribute(handle As Integer, attrib As BASSAttribute, value As Single) As Boolean
            Dim c = Find(handle)
            ' BASS also sets the other attributes. This stub refuses any attribute but the volume
            ' with False.
            If c Is Nothing OrElse attrib <> BASSAttribute.BASS_ATTRIB_VOL Then Return False
            c.Volume = value
            Return True
        End Function

        ''' <summary>Adds an effect to the channel and returns its handle, or 0 for an unknown channel.</summary>
        Public Shared Function BASS_ChannelSetFX(handle As Integer, type As BASSFXType, priority As Integer) As Integer
            Dim c = Find(handle)
            ' BASS creates any of its effect types. This stub makes only the parametric equalizer
            ' and returns 0 for every other type, and its bands change only the drawn spectrum,
            ' not any sound.
            If c Is Nothing OrElse type <> BASSFXType.BASS_FX_DX8_PARAMEQ Then Return 0
            Dim band As New BASS_DX8_PARAMEQ
            c.Effects.Add(band)
            SyncLock channels
                lastHandle += 1
                effects(lastHandle) = band
                Return lastHandle
            End SyncLock
        End Function

        Public Shared Function BASS_FXSetParameters(handle As Integer, par As Object) As Boolean
            Return CopyBand(par, Lookup(effects, handle))
        End Function

        Public Shared Function BASS_FXGetParameters(handle As Integer, par As Object) As Boolean
            Return CopyBand(Lookup(effects, handle), par)
        End Function

        Private Shared Function CopyBand(source As BASS_DX8_PARAMEQ, target As BASS_DX8_PARAMEQ) As Boolean
            If source Is Nothing OrElse target Is Nothing Then Return False
            target.fCenter = source.fCenter
            target.fBandwidth = source.fBandwidth
            target.fGain = source.fGain
            Return True
        End Function

        Friend Shared Function Find(handle As Integer) As Channel
            Return Lookup(channels, handle)
        End Function

        Private Shared Function Lookup(Of T As Class)(table As Dictionary(Of Integer, T), handle As Integer) As T
            SyncLock channels
                Dim found As T = Nothing
                table.TryGetValue(handle, found)
                Return found
            End SyncLock
        End Function

        Friend Shared Sub Free(c As Channel)
            SyncLock channels
                If channels.ContainsKey(c.Handle) AndAlso channels(c.Handle) Is c Then channels.Remove(c.Handle)
            End SyncLock
        End Sub
    End Class

    ''' <summary>One stream: its download, its settings and its latest samples.</summary>
    Friend Class Channel
        Public ReadOnly Handle As Integer
        Public Volume As Single = 1
        Public Playing As Boolean
        Public ReadOnly Effects As New List(Of BASS_DX8_PARAMEQ)
        Private ReadOnly autoFree As Boolean
        Private ReadOnly samples(8191) As Single
        Private written As Long
        Private sampleRate As Integer
        Private channelCount As Integer
        Private inData, notWave, halted As Boolean
        Private ReadOnly pending As New List(Of Byte)
        Private request As HttpWebRequest
        Private response As WebResponse
        Private proc As DOWNLOADPROC
        Private user As IntPtr

        Public Sub New(handle As Integer, autoFree As Boolean)
            Me.Handle = handle
            Me.autoFree = autoFree
        End Sub

        Public Sub Start(request As HttpWebRequest, response As WebResponse, proc As DOWNLOADPROC, user As IntPtr)
            Me.request = request
            Me.response = response
            Me.proc = proc
            Me.user = user
            Dim reader As New Thread(AddressOf Download) With {.IsBackground = True}
            reader.Start()
        End Sub

        Public Sub Halt()
            halted = True
            Playing = False
            request.Abort()
            Try
                response.Close()
            Catch ex As Exception
            End Try
        End Sub

        Private Sub Download()
            Dim block(16383) As Byte
            Try
                Using body = response.GetResponseStream()
                    Do
                        Dim n = body.Read(block, 0, block.Length)
                        If n <= 0 OrElse halted Then Exit Do
                        Dim data = block.Take(n).ToArray()
                        Decode(data)
                        Deliver(data)
                    Loop
                End Using
            Catch ex As Exception
                ' Aborted by BASS_Stop or cut off by the server: the download ends either way.
            End Try
            Deliver(Nothing)
            If autoFree Then Bass.Free(Me)
        End Sub

        ''' <summary>Hands a block, or Nothing for the end, to the DOWNLOADPROC on this download thread.</summary>
        Private Sub Deliver(data As Byte())
            If proc Is Nothing Then Return
            If data Is Nothing Then
                proc(IntPtr.Zero, 0, user)
                Return
            End If
            Dim pinned = GCHandle.Alloc(data, GCHandleType.Pinned)
            Try
                proc(pinned.AddrOfPinnedObject(), data.Length, user)
            Finally
                pinned.Free()
            End Try
        End Sub

        ''' <summary>Reads the RIFF header up to the data chunk, then 16-bit samples (channels mixed).</summary>
        Private Sub Decode(data As Byte())
            If notWave Then Return
            pending.AddRange(data)
            If Not inData Then
                Dim b = pending.ToArray()
                If b.Length >= 4 AndAlso Encoding.ASCII.GetString(b, 0, 4) <> "RIFF" Then notWave = True
                Dim pos = 12
                Do While Not notWave AndAlso pos + 8 <= b.Length
                    Dim id = Encoding.ASCII.GetString(b, pos, 4)
                    Dim size = BitConverter.ToInt32(b, pos + 4)
                    If id = "data" Then
                        pending.RemoveRange(0, pos + 8)
                        inData = True
                        Exit Do
                    End If
                    If pos + 8 + size > b.Length Then Exit Do
                    If id = "fmt " Then
                        notWave = BitConverter.ToInt16(b, pos + 8) <> 1 OrElse BitConverter.ToInt16(b, pos + 22) <> 16
                        channelCount = BitConverter.ToInt16(b, pos + 10)
                        sampleRate = BitConverter.ToInt32(b, pos + 12)
                    End If
                    pos += 8 + size
                Loop
                If notWave Then pending.Clear()
                If Not inData Then Return
            End If
            Dim frameSize = 2 * Math.Max(1, channelCount)
            Dim frames = pending.Count \ frameSize
            Dim pcm = pending.GetRange(0, frames * frameSize).ToArray()
            pending.RemoveRange(0, pcm.Length)
            SyncLock samples
                For f = 0 To frames - 1
                    Dim sum = 0F
                    For k = 0 To frameSize \ 2 - 1
                        sum += BitConverter.ToInt16(pcm, f * frameSize + 2 * k) / 32768.0F
                    Next
                    samples(CInt(written Mod samples.Length)) = sum / (frameSize \ 2)
                    written += 1
                Next
            End SyncLock
        End Sub

        ''' <summary>
        ''' Magnitudes (1 = full scale) of the latest samples as the device would play them: with the
        ''' volume and the equalizer bands applied. Nothing while the channel does not play.
        ''' </summary>
        Public Function Spectrum(size As Integer) As Single()
            If Not Playing Then Return Nothing
            Dim frame(samples.Length - 1) As Single
            SyncLock samples
                For i = 0 To frame.Length - 1
                    frame(i) = samples(CInt((written + i) Mod samples.Length)) * Volume
                Next
            End SyncLock
            For Each band In Effects
                If band.fCenter < sampleRate / 2 Then
                    Dim width = Math.Pow(2, band.fBandwidth / 12)
                    Dim filter = BiQuadFilter.PeakingEQ(sampleRate, band.fCenter, CSng(Math.Sqrt(width) / (width - 1)), band.fGain)
                    For i = 0 To frame.Length - 1
                        frame(i) = filter.Transform(frame(i))
                    Next
                End If
            Next
            ' The transform takes the newest samples, after the filters have settled.
            Dim bins(size - 1) As Complex
            For i = 0 To size - 1
                bins(i).X = CSng(frame(frame.Length - size + i) * FastFourierTransform.HannWindow(i, size))
            Next
            FastFourierTransform.FFT(True, CInt(Math.Log(size, 2)), bins)
            Dim magnitudes(size \ 2 - 1) As Single
            For i = 0 To magnitudes.Length - 1
                magnitudes(i) = CSng(4 * Math.Sqrt(bins(i).X * bins(i).X + bins(i).Y * bins(i).Y))
            Next
            Return magnitudes
        End Function
    End Class
End Namespace

Namespace Un4seen.Bass.Misc
    Public Class Visuals
        ''' <summary>
        ''' The background, then one line per width + distance pixels, from low to high frequencies,
        ''' each as high as the channel's magnitude spectrum there (square-rooted unless linear).
        ''' </summary>
        Public Function CreateSpectrumLine(channel As Integer, width As Integer, height As Integer, color1 As Color, color2 As Color, background As Color, linewidth As Integer, distance As Integer, linear As Boolean, fullSpectrum As Boolean, highQuality As Boolean) As Bitmap
            Dim image As New Bitmap(width, height)
            Using g = Graphics.FromImage(image)
                g.Clear(background)
                Dim c = Bass.Find(channel)
                Dim magnitudes = If(c Is Nothing, Nothing, c.Spectrum(2048))
                If magnitudes Is Nothing Then Return image
                Dim count = width \ (linewidth + distance)
                For i = 0 To count - 1
                    Dim peak = 0F
                    For b = 1 + i * (magnitudes.Length - 1) \ count To (i + 1) * (magnitudes.Length - 1) \ count
                        peak = Math.Max(peak, magnitudes(b))
                    Next
                    Dim h = CInt(Math.Min(1, If(linear, peak, Math.Sqrt(peak))) * height)
                    If h > 0 Then
                        Dim line As New Rectangle(i * (linewidth + distance), height - h, linewidth, h)
                        Using brush As New Drawing2D.LinearGradientBrush(New Rectangle(line.X, 0, linewidth, height), color2, color1, Drawing2D.LinearGradientMode.Vertical)
                            g.FillRectangle(brush, line)
                        End Using
                    End If
                Next
            End Using
            Return image
        End Function
    End Class
End Namespace
