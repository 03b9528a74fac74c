' Stand-in for the Windows Media Player ActiveX control (AxMediaPlayer.AxMediaPlayer) and its
' MediaPlayer.MPDisplayModeConstants, which this machine lacks. It derives from Control, as Mono's AxHost
' cannot be shown. There is no sound device: it plays nothing aloud, and its position runs with the clock
' while playing. The duration is worked out from the first MP3 (MPEG audio layer III) frame header's bit
' rate and the file size.
Namespace Global.MediaPlayer
    Public Enum MPDisplayModeConstants
        mpTime = 0
    End Enum
End Namespace

Namespace Global.AxMediaPlayer
    Public Class AxMediaPlayer
        Inherits Control
        Implements System.ComponentModel.ISupportInitialize

        ' Kilobits per second of layer III (an .mp3) by bit rate index, for MPEG-1 and for MPEG-2/2.5.
        Private Shared ReadOnly Mpeg1Rates As Integer() = {0, 32, 40, 48, 56, 64, 80, 96, 112, 128, 160, 192, 224, 256, 320}
        Private Shared ReadOnly Mpeg2Rates As Integer() = {0, 8, 16, 24, 32, 40, 48, 56, 64, 80, 96, 112, 128, 144, 160}

        Private m_FileName As String = ""
        Private m_Duration As Double
        Private m_Position As Double
        Private m_Playing As Boolean
        Private m_Since As DateTime

        Public Property OcxState As AxHost.State
            Get
                Return Nothing
            End Get
            Set(ByVal value As AxHost.State)
            End Set
        End Property

        Public Property Rate As Double = 1.0
        Public Property Balance As Integer
        Public Property DisplayMode As Global.MediaPlayer.MPDisplayModeConstants

        ''' <summary>Opens the file: stops, goes back to the start and reads the duration (0 without an MP3 frame).</summary>
        Public Property FileName As String
            Get
                Return m_FileName
            End Get
            Set(ByVal value As String)
                m_Playing = False
                m_Position = 0
                m_FileName = value
                m_Duration = ReadDuration(value)
            End Set
        End Property

        Public ReadOnly Property Duration As Double
            Get
                Return m_Duration
            End Get
        End Property

        ''' <summary>Seconds from the start; while playing it runs with the clock and playing stops at the end.</summary>
        Public Property CurrentPosition As Double
            Get
                If m_Playing Then
                    Dim now As DateTime = DateTime.Now
                    m_Position += (now - m_Since).TotalSeconds * Rate
                    m_Since = now
                    If m_Position >= m_Duration Then m_Position = m_Duration : m_Playing = False
                End If
                Return m_Position
            End Get
            Set(ByVal value As Double)
                m_Position = Math.Max(0, Math.Min(value, m_Duration))
                m_Since = DateTime.Now
            End Set
        End Property

        Public Sub Play()
            If m_FileName = "" Then Exit Sub
            If m_Duration <= 0 Then Throw New InvalidDataException("No MP3 audio frame in " & m_FileName)
            If CurrentPosition >= m_Duration Then m_Position = 0
            m_Since = DateTime.Now
            m_Playing = True
        End Sub

        Public Sub Pause()
            m_Position = CurrentPosition
            m_Playing = False
        End Sub

        Public Sub [Stop]()
            m_Playing = False
            m_Position = 0
        End Sub

        ' Skips an ID3v2 tag, finds the first valid MP3 frame header and divides the audio bytes by its bit rate.
        Private Shared Function ReadDuration(ByVal path As String) As Double
            Dim data As Byte() = File.ReadAllBytes(path)
            Dim start As Integer = 0
            If data.Length >= 10 AndAlso data(0) = AscW("I"c) AndAlso data(1) = AscW("D"c) AndAlso data(2) = AscW("3"c) Then
                start = 10 + ((data(6) And &H7F) << 21 Or (data(7) And &H7F) << 14 Or (data(8) And &H7F) << 7 Or (data(9) And &H7F))
            End If
            For i As Integer = start To data.Length - 4
                If data(i) <> &HFF OrElse (data(i + 1) And &HE0) <> &HE0 Then Continue For
                Dim version As Integer = (data(i + 1) >> 3) And 3  ' 3: MPEG-1, 2: MPEG-2, 0: MPEG-2.5
                Dim layer As Integer = (data(i + 1) >> 1) And 3    ' 1: layer III
                Dim rateIndex As Integer = data(i + 2) >> 4
                Dim sampleIndex As Integer = (data(i + 2) >> 2) And 3
                If version = 1 OrElse layer <> 1 OrElse rateIndex = 0 OrElse rateIndex = 15 OrElse sampleIndex = 3 Then Continue For
                Dim kbps As Integer = If(version = 3, Mpeg1Rates(rateIndex), Mpeg2Rates(rateIndex))
                Return (data.Length - i) * 8.0 / (kbps * 1000.0)
            Next
            Return 0
        End Function

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
