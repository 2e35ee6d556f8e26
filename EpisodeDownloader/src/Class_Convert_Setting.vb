''' <summary>
''' Two property bags describe a conversion profile: its name, the output extension, flags for
''' dropping video or audio, video options (size, frame rate, encoder, aspect, bit rate) and audio
''' options (sample rate, channels, encoder, bit rate). Every option is stored as text. InitSetting
''' and ConvertSetting expose the same profile properties under identical names. ConvertSetting adds
''' a description, a format category, default drop flags and a block of Default_ values that start
''' as empty strings. Neither class checks or converts anything. StartConvert in the converter
''' module reads a ConvertSetting from mySetting and turns its text into command-line options, so
''' the values must be in the forms that method expects: "Auto" for automatic choices, numbers for
''' sizes and bit rates, and "Stereo" for two channels.
''' </summary>
Public Class InitSetting

#Region "存储常用变换格式配置"
    Private _Name As String    '配置名称
    Private _Custom As Short    '是否是预定义的配置
    Private _ExtName As String  '格式变换后的文件扩展名称
    ''' <summary>
    ''' Used only as zero or not zero. In the ConvertSetting twin read by StartConvert, 0 keeps the
    ''' stream and any other value drops it. Int16 and Short are the same type, so the property
    ''' needs no conversion.
    ''' </summary>
    Private _noVideo As Int16
    Private _noAudio As Int16

    Public Property Setting_ExtName() As String
        Get
            Return Me._ExtName
        End Get
        Set(ByVal value As String)
            Me._ExtName = value
        End Set
    End Property
    Public Property Setting_NoVideo() As Short
        Get
            Return _noVideo
        End Get
        Set(ByVal value As Short)
            _noVideo = value
        End Set
    End Property
    Public Property Setting_NoAudio() As Short
        Get
            Return _noAudio
        End Get
        Set(ByVal value As Short)
            _noAudio = value
        End Set
    End Property

    Public Property Setting_Name() As String
        Get
            Return Me._Name
        End Get
        Set(ByVal value As String)
            Me._Name = value
        End Set
    End Property
    Public Property Setting_Custom() As Short
        Get
            Return Me._Custom
        End Get
        Set(ByVal value As Short)
            Me._Custom = value
        End Set
    End Property
    '视频的选项配置
    Private _v_Resolution As String
    ''' <summary>
    ''' Width and height are kept as text, as in ConvertSetting, where StartConvert compares them
    ''' numerically with 0. They therefore need to hold digits.
    ''' </summary>
    Private _v_VideoWidth As String
    Private _v_VideoHeight As String
    Private _v_FrameRate As String
    Private _v_Encoder As String
    Private _v_Aspect As String
    Private _v_BitRate As String

    Public Property Setting_VideoResolution() As String
        Get
            Return Me._v_Resolution
        End Get
        Set(ByVal value As String)
            Me._v_Resolution = value
        End Set
    End Property

    Public Property Setting_VideoWidth() As String
        Get
            Return Me._v_VideoWidth
        End Get
        Set(ByVal value As String)
            Me._v_VideoWidth = value
        End Set
    End Property

    Public Property Setting_VideoHeight() As String
        Get
            Return Me._v_VideoHeight
        End Get
        Set(ByVal value As String)
            Me._v_VideoHeight = value
        End Set
    End Property
    Public Property Setting_VideoFrameRate() As String
        Get
            Return Me._v_FrameRate
        End Get
        Set(ByVal value As String)
            Me._v_FrameRate = value
        End Set
    End Property

    Public Property Setting_VideoEncoder() As String
        Get
            Return Me._v_Encoder
        End Get
        Set(ByVal value As String)
            Me._v_Encoder = value
        End Set
    End Property

    Public Property Setting_VideoAspect() As String
        Get
            Return Me._v_Aspect
        End Get
        Set(ByVal value As String)
            Me._v_Aspect = value
        End Set
    End Property

    Public Property Setting_VideoBitRate() As String
        Get
            Return Me._v_BitRate
        End Get
        Set(ByVal value As String)
            Me._v_BitRate = value
        End Set
    End Property


    '音频的选项配置
    Private _a_SampleRate As String
    ''' <summary>
    ''' The audio fields follow the same text conventions as ConvertSetting's: "Stereo" for
    ''' channels, and "Auto" or a number of kbit/s for the bit rate.
    ''' </summary>
    Private _a_Channel As String
    Private _a_Encoder As String
    Private _a_BitRate As String
    Public Property Setting_AudioSampleRate() As String
        Get
            Return Me._a_SampleRate
        End Get
        Set(ByVal value As String)
            Me._a_SampleRate = value
        End Set
    End Property

    Public Property Setting_AudioChannel() As String
        Get
            Return Me._a_Channel
        End Get
        Set(ByVal value As String)
            Me._a_Channel = value
        End Set
    End Property

    Public Property Setting_AudioEncoder() As String
        Get
            Return Me._a_Encoder
        End Get
        Set(ByVal value As String)
            Me._a_Encoder = value
        End Set
    End Property

    Public Property Setting_AudioBitRate() As String
        Get
            Return Me._a_BitRate
        End Get
        Set(ByVal value As String)
            Me._a_BitRate = value
        End Set
    End Property


#End Region
End Class
'目前支持转换的格式名称列表
Public Class ConvertSetting
    ''' <summary>
    ''' Nothing is initialised here. The Setting_ strings start as Nothing, the Shorts as 0 and the
    ''' category as FormatCat's zero value; only the Default_ block starts as empty strings.
    ''' StartConvert calls ToLower on the encoders and the extension, so those must be assigned
    ''' before a conversion runs.
    ''' </summary>
    Public Sub New()

    End Sub
    ''' <summary>
    ''' StartConvert checks whether this name contains "VCD" (case-sensitive) to decide that an mpg
    ''' output gets "-target vcd".
    ''' </summary>
    Private _Name As String    '配置名称
    Private _Description As String
    Private _Custom As Short    '是否是预定义的配置
    ''' <summary>
    ''' StartConvert compares this case-insensitively with swf, vob, mpg, dpg and dv, and each of
    ''' those picks its own option set. For example, "DV" counts as dv and replaces every video and
    ''' audio option with a PAL or NTSC DV target.
    ''' </summary>
    Private _ExtName As String  '格式变换后的文件扩展名称
    ''' <summary>
    ''' In StartConvert, 0 keeps the video stream and builds its options; any other value writes "
    ''' -vn " instead.
    ''' </summary>
    Private _noVideo As Int16
    ''' <summary>
    ''' In StartConvert, 0 keeps the audio stream and builds its options; any other value writes "
    ''' -an " instead. Neither flag is consulted when Convert_IsAudio is set.
    ''' </summary>
    Private _noAudio As Int16
    Private _Category As FormatCat   '格式大类
    Private _defaultNoVideo As Int16
    Private _defaultNoAudio As Int16

    ''' <summary>
    ''' Holds the format family as a FormatCat value. Nothing in the converter module reads it.
    ''' </summary>
    Public Property Setting_Category() As FormatCat
        Get
            Return Me._Category
        End Get
        Set(ByVal value As FormatCat)
            Me._Category = value
        End Set
    End Property

    Public Property Setting_ExtName() As String
        Get
            Return Me._ExtName
        End Get
        Set(ByVal value As String)
            Me._ExtName = value
        End Set
    End Property

    Public Property Setting_DefaultNoVideo() As Short
        Get
            Return Me._defaultNoVideo
        End Get
        Set(ByVal value As Short)
            Me._defaultNoVideo = value
        End Set
    End Property

    Public Property Setting_DefaultNoAudio() As Short
        Get
            Return Me._defaultNoAudio
        End Get
        Set(ByVal value As Short)
            Me._defaultNoAudio = value
        End Set
    End Property


    Public Property Setting_NoVideo() As Short
        Get
            Return _noVideo
        End Get
        Set(ByVal value As Short)
            _noVideo = value
        End Set
    End Property
    Public Property Setting_NoAudio() As Short
        Get
            Return _noAudio
        End Get
        Set(ByVal value As Short)
            _noAudio = value
        End Set
    End Property

    Public Property Setting_Name() As String
        Get
            Return Me._Name
        End Get
        Set(ByVal value As String)
            Me._Name = value
        End Set
    End Property
    Public Property Setting_Description() As String
        Get
            Return Me._Description
        End Get
        Set(ByVal value As String)
            Me._Description = value
        End Set
    End Property

    Public Property Setting_Custom() As Short   '是否是预定义的配置
        Get
            Return Me._Custom
        End Get
        Set(ByVal value As Short)
            Me._Custom = value
        End Set
    End Property
    '视频的选项配置
    Private _v_Resolution As String
    ''' <summary>
    ''' Width and height are compared with the number 0 under late binding, so the text must be
    ''' numeric. If either one is 0, the size option is omitted; "640" and "480" give " -s 640x480
    ''' ". For dv output, a height of 576 selects PAL and any other number selects NTSC.
    ''' </summary>
    Private _v_VideoWidth As String
    Private _v_VideoHeight As String
    ''' <summary>
    ''' "Auto" leaves the frame-rate option out. Any other text is copied verbatim after -r; for
    ''' example "25" gives " -r 25 ".
    ''' </summary>
    Private _v_FrameRate As String
    ''' <summary>
    ''' The encoder is lowercased and trimmed, and "h264" becomes libx264. "libxvid" forces an extra
    ''' "-aspect 4:3". For vob, VCD mpg and dpg outputs, the lowercased but untrimmed text is used
    ''' without the libx264 mapping.
    ''' </summary>
    Private _v_Encoder As String
    ''' <summary>
    ''' The bit rate is in kbit/s with a k suffix appended. For example, "800" becomes " -b 800k ",
    ''' while "Auto" omits the option.
    ''' </summary>
    Private _v_BitRate As String
    ''' <summary>
    ''' "Auto" omits the aspect option. Otherwise the text is passed as is, so "16:9" gives "
    ''' -aspect 16:9 ".
    ''' </summary>
    Private _v_Aspect As String

    Public Property Setting_VideoResolution() As String
        Get
            Return Me._v_Resolution
        End Get
        Set(ByVal value As String)
            Me._v_Resolution = value
        End Set
    End Property

    Public Property Setting_VideoWidth() As String
        Get
            Return Me._v_VideoWidth
        End Get
        Set(ByVal value As String)
            Me._v_VideoWidth = value
        End Set
    End Property

    Public Property Setting_VideoHeight() As String
        Get
            Return Me._v_VideoHeight
        End Get
        Set(ByVal value As String)
            Me._v_VideoHeight = value
        End Set
    End Property

    Public Property Setting_VideoFrameRate() As String
        Get
            Return Me._v_FrameRate
        End Get
        Set(ByVal value As String)
            Me._v_FrameRate = value
        End Set
    End Property

    Public Property Setting_VideoEncoder() As String
        Get
            Return Me._v_Encoder
        End Get
        Set(ByVal value As String)
            Me._v_Encoder = value
        End Set
    End Property

    Public Property Setting_VideoAspect() As String
        Get
            Return Me._v_Aspect
        End Get
        Set(ByVal value As String)
            Me._v_Aspect = value
        End Set
    End Property

    Public Property Setting_VideoBitRate() As String
        Get
            Return Me._v_BitRate
        End Get
        Set(ByVal value As String)
            Me._v_BitRate = value
        End Set
    End Property


    '音频的选项配置
    Private _a_SampleRate As String
    ''' <summary>
    ''' Only the exact text "Stereo" gives two channels. Any other value, including "stereo" or
    ''' Nothing, gives -ac 1.
    ''' </summary>
    Private _a_Channel As String
    ''' <summary>
    ''' The encoder is lowercased before use. When audio is converted inside a video file, "mp3"
    ''' becomes libmp3lame; the audio-only path passes the lowercased text unchanged.
    ''' </summary>
    Private _a_Encoder As String
    ''' <summary>
    ''' The bit rate is read with CDbl in kbit/s and multiplied by 1000. For example, "128" becomes
    ''' -ab 128000, while "Auto" omits -ab. Text that CDbl cannot read throws inside StartConvert,
    ''' which then marks the file as failed.
    ''' </summary>
    Private _a_BitRate As String
    ''' <summary>
    ''' The sample rate is copied verbatim after -ar with no check. An empty value leaves -ar with
    ''' nothing after it.
    ''' </summary>
    Public Property Setting_AudioSampleRate() As String
        Get
            Return Me._a_SampleRate
        End Get
        Set(ByVal value As String)
            Me._a_SampleRate = value
        End Set
    End Property

    Public Property Setting_AudioChannel() As String
        Get
            Return Me._a_Channel
        End Get
        Set(ByVal value As String)
            Me._a_Channel = value
        End Set
    End Property

    Public Property Setting_AudioEncoder() As String
        Get
            Return Me._a_Encoder
        End Get
        Set(ByVal value As String)
            Me._a_Encoder = value
        End Set
    End Property

    Public Property Setting_AudioBitRate() As String
        Get
            Return Me._a_BitRate
        End Get
        Set(ByVal value As String)
            Me._a_BitRate = value
        End Set
    End Property

    'protected Default settings (list box status)
    Private _Aspect As String = String.Empty
    ''' <summary>
    ''' Unlike the Setting_ fields, the Default_ values start as String.Empty rather than Nothing,
    ''' so string methods called on them before assignment do not throw. StartConvert reads none of
    ''' them.
    ''' </summary>
    Private _Width As String = String.Empty
    Private _Height As String = String.Empty
    Private _VideoBitrate As String = String.Empty
    Private _FrameRate As String = String.Empty
    Private _SampleRate As String = String.Empty
    Private _AudioBitrate As String = String.Empty
    Private _Channels As String = String.Empty
    Private _VideoEncoder As String = String.Empty
    Private _AudioEncoder As String = String.Empty
    Private _Volume As String = String.Empty

    Public Property Default_VideoAspect() As String
        Get
            Return Me._Aspect
        End Get
        Set(ByVal value As String)
            Me._Aspect = value
        End Set
    End Property

    Public Property Default_VideoWidth() As String
        Get
            Return Me._Width
        End Get
        Set(ByVal value As String)
            Me._Width = value
        End Set
    End Property

    Public Property Default_VideoHeight() As String
        Get
            Return Me._Height
        End Get
        Set(ByVal value As String)
            Me._Height = value
        End Set
    End Property

    Public Property Default_VideoBitrate() As String
        Get
            Return Me._VideoBitrate
        End Get
        Set(ByVal value As String)
            Me._VideoBitrate = value
        End Set
    End Property

    Public Property Default_FrameRate() As String
        Get
            Return Me._FrameRate
        End Get
        Set(ByVal value As String)
            Me._FrameRate = value
        End Set
    End Property

    Public Property Default_SampleRate() As String
        Get
            Return Me._SampleRate
        End Get
        Set(ByVal value As String)
            Me._SampleRate = value
        End Set
    End Property

    Public Property Default_AudioBitrate() As String
        Get
            Return Me._AudioBitrate
        End Get
        Set(ByVal value As String)
            Me._AudioBitrate = value
        End Set
    End Property

    Public Property Default_Channels() As String
        Get
            Return Me._Channels
        End Get
        Set(ByVal value As String)
            Me._Channels = value
        End Set
    End Property

    Public Property Default_Volume() As String
        Get
            Return Me._Volume
        End Get
        Set(ByVal value As String)
            Me._Volume = value
        End Set
    End Property

    Public Property Default_VideoEncoder() As String
        Get
            Return Me._VideoEncoder
        End Get
        Set(ByVal value As String)
            Me._VideoEncoder = value
        End Set
    End Property

    Public Property Default_AudioEncoder() As String
        Get
            Return Me._AudioEncoder
        End Get
        Set(ByVal value As String)
            Me._AudioEncoder = value
        End Set
    End Property

End Class
