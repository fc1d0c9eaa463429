' Builds a ten-band graphic equalizer on the main window's audio stream from ten separate BASS
' DirectX 8 parametric EQ effects, one per octave from 31 Hz to 16 kHz. EQ_Init creates the
' effects flat and publishes their handles in hauptfenster.fx. EQ_Load later pushes the gains held
' in Band onto those same handles. Band index i drives handle fx(i), so Band(0) sets the 31 Hz
' band and Band(9) the 16 kHz band.
Imports Un4seen.Bass
''' <summary>
''' Wraps the ten-band equalizer on hauptfenster.stream. EQ_Init must run on a stream before EQ_Load,
''' because EQ_Load reads back the effect handles it stores.
''' </summary>
Public Class EqualizerClass
    ''' <summary>
    ''' Taken from hauptfenster.fx when the class is created; EQ_Init fills slots 0 to 9 and then
    ''' assigns it back to hauptfenster.fx.
    ''' </summary>
    Dim fx = hauptfenster.fx
    ''' <summary>
    ''' Per-band gain in whole decibels; EQ_Load reads indexes 0 to 9, each into the effect at the
    ''' same index.
    ''' </summary>
    Public Band(19) As Integer

    ''' <summary>
    ''' Every band starts at zero gain whatever Band holds, so the stream sounds unchanged until
    ''' EQ_Load runs.
    ''' </summary>
    Sub EQ_Init()



        ' Each call adds a new effect to the stream, so running EQ_Init twice on one stream stacks
        ' a second set of ten bands.
        fx(0) = Bass.BASS_ChannelSetFX(hauptfenster.stream, BASSFXType.BASS_FX_DX8_PARAMEQ, 0)
        Dim p As New BASS_DX8_PARAMEQ
        p.fGain = 0.0
        ' An 18-semitone bandwidth is 1.5 octaves while centres sit one octave apart, so bands
        ' overlap: the 1000 Hz band reaches 0.75 octave either side, roughly 595 to 1680 Hz, past
        ' the midpoints to its 500 Hz and 2000 Hz neighbours.
        p.fBandwidth = 18.0
        p.fCenter = 31.0
        Bass.BASS_FXSetParameters(hauptfenster.fx(0), p)

        ' Each following band doubles the previous centre (31, 62, 125 up to 16000 Hz).
        fx(1) = Bass.BASS_ChannelSetFX(hauptfenster.stream, BASSFXType.BASS_FX_DX8_PARAMEQ, 0)
        Dim p1 As New BASS_DX8_PARAMEQ
        p1.fGain = 0.0
        p1.fBandwidth = 18.0
        p1.fCenter = 62.0
        Bass.BASS_FXSetParameters(hauptfenster.fx(1), p1)

        fx(2) = Bass.BASS_ChannelSetFX(hauptfenster.stream, BASSFXType.BASS_FX_DX8_PARAMEQ, 0)
        Dim p2 As New BASS_DX8_PARAMEQ
        p2.fGain = 0.0
        p2.fBandwidth = 18.0
        p2.fCenter = 125.0
        Bass.BASS_FXSetParameters(hauptfenster.fx(2), p2)

        fx(3) = Bass.BASS_ChannelSetFX(hauptfenster.stream, BASSFXType.BASS_FX_DX8_PARAMEQ, 0)
        Dim p3 As New BASS_DX8_PARAMEQ
        p3.fGain = 0.0
        p3.fBandwidth = 18.0
        p3.fCenter = 250.0
        Bass.BASS_FXSetParameters(hauptfenster.fx(3), p3)


        fx(4) = Bass.BASS_ChannelSetFX(hauptfenster.stream, BASSFXType.BASS_FX_DX8_PARAMEQ, 0)
        Dim p4 As New BASS_DX8_PARAMEQ
        p4.fGain = 0.0
        p4.fBandwidth = 18.0
        p4.fCenter = 500.0
        Bass.BASS_FXSetParameters(hauptfenster.fx(4), p4)

        fx(5) = Bass.BASS_ChannelSetFX(hauptfenster.stream, BASSFXType.BASS_FX_DX8_PARAMEQ, 0)
        Dim p5 As New BASS_DX8_PARAMEQ
        p5.fGain = 0.0
        p5.fBandwidth = 18.0
        p5.fCenter = 1000.0
        Bass.BASS_FXSetParameters(hauptfenster.fx(5), p5)


        fx(6) = Bass.BASS_ChannelSetFX(hauptfenster.stream, BASSFXType.BASS_FX_DX8_PARAMEQ, 0)
        Dim p6 As New BASS_DX8_PARAMEQ
        p6.fGain = 0.0
        p6.fBandwidth = 18.0
        p6.fCenter = 2000.0
        Bass.BASS_FXSetParameters(hauptfenster.fx(6), p6)

        fx(7) = Bass.BASS_ChannelSetFX(hauptfenster.stream, BASSFXType.BASS_FX_DX8_PARAMEQ, 0)
        Dim p7 As New BASS_DX8_PARAMEQ
        p7.fGain = 0.0
        p7.fBandwidth = 18.0
        p7.fCenter = 4000.0
        Bass.BASS_FXSetParameters(hauptfenster.fx(7), p7)


        fx(8) = Bass.BASS_ChannelSetFX(hauptfenster.stream, BASSFXType.BASS_FX_DX8_PARAMEQ, 0)
        Dim p8 As New BASS_DX8_PARAMEQ
        p8.fGain = 0.0
        p8.fBandwidth = 18.0
        p8.fCenter = 8000.0
        Bass.BASS_FXSetParameters(hauptfenster.fx(8), p8)

        fx(9) = Bass.BASS_ChannelSetFX(hauptfenster.stream, BASSFXType.BASS_FX_DX8_PARAMEQ, 0)
        Dim p9 As New BASS_DX8_PARAMEQ
        p9.fGain = 0.0
        p9.fBandwidth = 18.0
        p9.fCenter = 16000.0
        Bass.BASS_FXSetParameters(hauptfenster.fx(9), p9)
        ' Publishes the handles, because EQ_Load reads hauptfenster.fx rather than this class's
        ' fx.
        hauptfenster.fx = fx
    End Sub
    ''' <summary>
    ''' Reads each effect's parameters back before writing, so only fGain changes and the centre and
    ''' bandwidth set by EQ_Init survive. For example, Band(5) = -4 cuts the 1000 Hz band by 4 dB.
    ''' Unlike EQ_Init, it can run repeatedly without adding effects.
    ''' </summary>
    Sub EQ_Load()

        Dim p1 As New BASS_DX8_PARAMEQ
        Bass.BASS_FXGetParameters(hauptfenster.fx(0), p1)
        ' The Integer widens to the Single fGain exactly, so gains move in whole-decibel steps.
        p1.fGain = Band(0)
        Bass.BASS_FXSetParameters(hauptfenster.fx(0), p1)

        Dim p2 As New BASS_DX8_PARAMEQ
        Bass.BASS_FXGetParameters(hauptfenster.fx(1), p2)
        p2.fGain = Band(1)
        Bass.BASS_FXSetParameters(hauptfenster.fx(1), p2)

        Dim p3 As New BASS_DX8_PARAMEQ
        Bass.BASS_FXGetParameters(hauptfenster.fx(2), p3)
        p3.fGain = Band(2)
        Bass.BASS_FXSetParameters(hauptfenster.fx(2), p3)

        Dim p4 As New BASS_DX8_PARAMEQ
        Bass.BASS_FXGetParameters(hauptfenster.fx(3), p4)
        p4.fGain = Band(3)
        Bass.BASS_FXSetParameters(hauptfenster.fx(3), p4)

        Dim p5 As New BASS_DX8_PARAMEQ
        Bass.BASS_FXGetParameters(hauptfenster.fx(4), p5)
        p5.fGain = Band(4)
        Bass.BASS_FXSetParameters(hauptfenster.fx(4), p5)


        Dim p6 As New BASS_DX8_PARAMEQ
        Bass.BASS_FXGetParameters(hauptfenster.fx(5), p6)
        p6.fGain = Band(5)
        Bass.BASS_FXSetParameters(hauptfenster.fx(5), p6)

        Dim p7 As New BASS_DX8_PARAMEQ
        Bass.BASS_FXGetParameters(hauptfenster.fx(6), p7)
        p7.fGain = Band(6)
        Bass.BASS_FXSetParameters(hauptfenster.fx(6), p7)

        Dim p8 As New BASS_DX8_PARAMEQ
        Bass.BASS_FXGetParameters(hauptfenster.fx(7), p8)
        p8.fGain = Band(7)
        Bass.BASS_FXSetParameters(hauptfenster.fx(7), p8)


        Dim p9 As New BASS_DX8_PARAMEQ
        Bass.BASS_FXGetParameters(hauptfenster.fx(8), p9)
        p9.fGain = Band(8)
        Bass.BASS_FXSetParameters(hauptfenster.fx(8), p9)

        Dim p10 As New BASS_DX8_PARAMEQ
        Bass.BASS_FXGetParameters(hauptfenster.fx(9), p10)
        p10.fGain = Band(9)
        Bass.BASS_FXSetParameters(hauptfenster.fx(9), p10)
    End Sub
End Class
