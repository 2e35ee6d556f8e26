' Keeps module-level state shared by the whole program: fixed file names, process ids for
' preview-image runs, form fade settings, conversion profiles and statistics objects. It is all
' public, so any code may read or change it.
Imports System.Windows.Forms

Imports Microsoft.Win32
Imports System.Web

Module Func
    '这是ini文件中的一个字符冒号
    Public MaoHao As String = ":"

    Public Const MplayerName As String = "ZenvitorPlayer.dll"
    Public Const MencoderName As String = "ZenvitorVC.dll"
    Public Const FFMpegName As String = "ZenvitorAC.dll"
    Public Const MKVMergeName As String = "ZenvitorMC.dll"
    Public Const AMVConverter As String = "ZenvitorAMV.dll"
    Public Const RTMPDump As String = "ZenvitorDump.dll"
    Public Const RTMPSrv As String = "ZenvitorSrv.dll"

    '定义一些用于记录pid的变量
    Public pid_getPreviewImage_mplayer As Long = -1
    ''' <summary>
    ''' Both start at -1 rather than a real process id.
    ''' </summary>
    Public pid_getPreviewImage_ffmpeg As Long = -1

    ''使窗体透明淡入淡出所用到的变量声明
    Public EnableOpacityEffect As Boolean = False '是否启用透明淡入淡出效果
    ''' <summary>
    ''' Stepping from zero by 0.0495 reaches the 0.99 maximum in exactly 20 steps.
    ''' </summary>
    Public OpacityStep As Double = 0.0495 '每个sub窗体跳动的透明度
    Public OpacityMax As Double = 0.99 '最大透明度

    ''视频转换配置
    ''格式：配置Caption， 推荐默认， 文件格式， 视频编码器， 音频编码器， 视频码率， 音频码率， 帧率， 分辨率,是否支持多字幕，视频流，音频流
    Public ProfileConvert As Converter.Profile.ProfileInfo() = Nothing

    ''统计
    Public AV As GarvoVia.GarvoVia = Nothing
    Public RP As Report = Nothing

End Module
