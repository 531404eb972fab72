' Stands in for the Un4seen.Bass audio library and its AAC add-on (the audio device): no sound is played.
' A stream is a file with its real length (read by TagLib); its position is a clock that runs while
' the stream plays. Bytes and seconds convert at one fixed rate: 44100 Hz, 2 channels, 2 bytes a sample.
Namespace Un4seen.Bass

    Public Enum BASSActive
        BASS_ACTIVE_STOPPED = 0
        BASS_ACTIVE_PLAYING = 1
        BASS_ACTIVE_PAUSED = 3
    End Enum

    Public Enum BASSInit
        BASS_DEVICE_DEFAULT = 0
    End Enum

    ' The program does not use the values of these flags.
    Public Enum BASSStream
        BASS_DEFAULT = 0
        BASS_AAC_STEREO = 1
    End Enum

    Public NotInheritable Class Bass

        Private Const BytesPerSecond As Double = 44100 * 2 * 2

        Private Class Channel
            Public Length As Double         ' seconds
            Public Offset As Double         ' seconds played before the clock last started
            Public Clock As New Stopwatch
            Public State As BASSActive = BASSActive.BASS_ACTIVE_STOPPED
            Public Volume As Integer = 100  ' 0 to 100
        End Class

        Private Shared m_Channels As New Dictionary(Of Integer, Channel)
        Private Shared m_iLastHandle As Integer = 0

        Private Sub New()
        End Sub

        ' There is no device to open.
        Public Shared Function BASS_Init(ByVal device As Integer, ByVal freq As Integer, ByVal flags As BASSInit, ByVal win As IntPtr, ByVal clsid As Guid) As Boolean
            Return True
        End Function

        ' Returns a new handle, or 0 when the file is missing or its length cannot be read.
        ' The program always passes offset 0 and length 0 (the whole file).
        ' Like the real library, the format comes from the content: a name with no known extension
        ' is read as MPEG audio, which fails on anything else.
        Public Shared Function BASS_StreamCreateFile(ByVal file As String, ByVal offset As Long, ByVal length As Long, ByVal flags As BASSStream) As Integer
            Dim c As New Channel
            Try
                Using f As TagLib.File = OpenAudio(file)
                    c.Length = f.Properties.Duration.TotalSeconds
                End Using
            Catch
                Return 0
            End Try
            m_iLastHandle += 1
            m_Channels.Add(m_iLastHandle, c)
            Return m_iLastHandle
        End Function

        Private Shared Function OpenAudio(ByVal file As String) As TagLib.File
            Try
                Return TagLib.File.Create(file)
            Catch ex As TagLib.UnsupportedFormatException
                Return TagLib.File.Create(file, "taglib/mp3", TagLib.ReadStyle.Average)
            End Try
        End Function

        Public Shared Function BASS_StreamFree(ByVal handle As Integer) As Boolean
            Return m_Channels.Remove(handle)
        End Function

        ' Current position in seconds; a playing stream that reaches its length stops there.
        Private Shared Function Seconds(ByVal c As Channel) As Double
            Dim pos As Double = c.Offset + c.Clock.Elapsed.TotalSeconds
            If (pos >= c.Length) Then
                pos = c.Length
                If (c.State = BASSActive.BASS_ACTIVE_PLAYING) Then
                    c.Clock.Reset()
                    c.Offset = pos
                    c.State = BASSActive.BASS_ACTIVE_STOPPED
                End If
            End If
            Return pos
        End Function

        ' True plays from the start, False from the current position.
        Public Shared Function BASS_ChannelPlay(ByVal handle As Integer, ByVal restart As Boolean) As Boolean
            Dim c As Channel = Nothing
            If Not m_Channels.TryGetValue(handle, c) Then Return False
            If (restart) Then
                c.Offset = 0
                c.Clock.Reset()
            End If
            c.State = BASSActive.BASS_ACTIVE_PLAYING
            c.Clock.Start()
            Return True
        End Function

        Public Shared Function BASS_ChannelPause(ByVal handle As Integer) As Boolean
            Dim c As Channel = Nothing
            If Not m_Channels.TryGetValue(handle, c) OrElse BASS_ChannelIsActive(handle) <> BASSActive.BASS_ACTIVE_PLAYING Then Return False
            c.Offset = Seconds(c)
            c.Clock.Reset()
            c.State = BASSActive.BASS_ACTIVE_PAUSED
            Return True
        End Function

        ' Stopping rewinds the stream to its start.
        Public Shared Function BASS_ChannelStop(ByVal handle As Integer) As Boolean
            Dim c As Channel = Nothing
            If Not m_Channels.TryGetValue(handle, c) Then Return False
            c.Clock.Reset()
            c.Offset = 0
            c.State = BASSActive.BASS_ACTIVE_STOPPED
            Return True
        End Function

        ' An unknown or freed handle is not active.
        Public Shared Function BASS_ChannelIsActive(ByVal handle As Integer) As BASSActive
            Dim c As Channel = Nothing
            If Not m_Channels.TryGetValue(handle, c) Then Return BASSActive.BASS_ACTIVE_STOPPED
            Seconds(c)
            Return c.State
        End Function

        ' Position and length are in bytes, -1 for an unknown handle.
        Public Shared Function BASS_ChannelGetPosition(ByVal handle As Integer) As Long
            Dim c As Channel = Nothing
            If Not m_Channels.TryGetValue(handle, c) Then Return -1
            Return CLng(Seconds(c) * BytesPerSecond)
        End Function

        Public Shared Function BASS_ChannelGetLength(ByVal handle As Integer) As Long
            Dim c As Channel = Nothing
            If Not m_Channels.TryGetValue(handle, c) Then Return -1
            Return CLng(c.Length * BytesPerSecond)
        End Function

        ' Moves the position to a time in seconds, kept within the stream.
        Public Shared Function BASS_ChannelSetPosition(ByVal handle As Integer, ByVal seconds As Double) As Boolean
            Dim c As Channel = Nothing
            If Not m_Channels.TryGetValue(handle, c) Then Return False
            c.Offset = Math.Max(0, Math.Min(seconds, c.Length))
            If (c.State = BASSActive.BASS_ACTIVE_PLAYING) Then c.Clock.Restart() Else c.Clock.Reset()
            Return True
        End Function

        ' Every stream has the same rate.
        Public Shared Function BASS_ChannelBytes2Seconds(ByVal handle As Integer, ByVal pos As Long) As Double
            Return pos / BytesPerSecond
        End Function

        ' Peak level, left channel in the high word and right in the low word (peak 32768). No sound is
        ' decoded, so there is no measured peak: a playing stream reports its volume setting on both
        ' channels (100 gives 32768), anything else reports 0.
        Public Shared Function BASS_ChannelGetLevel(ByVal handle As Integer) As Integer
            If (BASS_ChannelIsActive(handle) <> BASSActive.BASS_ACTIVE_PLAYING) Then Return 0
            Dim level As Integer = CInt(m_Channels(handle).Volume * 32768 / 100)
            Return (level << 16) Or level
        End Function

        ' Only the volume (0 to 100) is kept; -1 leaves it unchanged. There is nothing to apply the
        ' frequency or the pan to.
        Public Shared Function BASS_ChannelSetAttributes(ByVal handle As Integer, ByVal freq As Integer, ByVal volume As Integer, ByVal pan As Integer) As Boolean
            Dim c As Channel = Nothing
            If Not m_Channels.TryGetValue(handle, c) Then Return False
            If (volume >= 0) Then c.Volume = Math.Min(volume, 100)
            Return True
        End Function

    End Class

    Public NotInheritable Class Utils

        Private Sub New()
        End Sub

        Public Shared Function HighWord(ByVal v As Integer) As Integer
            Return (v >> 16) And &HFFFF
        End Function

        Public Shared Function LowWord(ByVal v As Integer) As Integer
            Return v And &HFFFF
        End Function

    End Class

End Namespace

Namespace Un4seen.Bass.AddOn.Aac

    Public NotInheritable Class BassAac

        Private Sub New()
        End Sub

        ' An AAC stream is made like any other; the stand-in plays nothing, so the stereo flag changes nothing.
        Public Shared Function BASS_AAC_StreamCreateFile(ByVal file As String, ByVal offset As Long, ByVal length As Long, ByVal flags As BASSStream) As Integer
            Return Bass.BASS_StreamCreateFile(file, offset, length, flags)
        End Function

    End Class

End Namespace
