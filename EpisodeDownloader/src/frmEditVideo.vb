' Declares the controls and state of a video editing form, with inputs for trimming, cropping,
' colour effects (contrast, saturation, brightness), audio delay and subtitles. The edit settings
' are held in five Zenvitor info fields, next to a player instance, the item being edited and the
' source's duration and frame size. Two user32 functions are declared together with the
' WM_SYSCOMMAND constant, and Dispose releases the designer's component container before the base
' form.
Imports System.Threading
Imports MediaInfoWrapper

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEditVideo
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnOK As EpisodeDownloader.ctl_button
    Friend WithEvents btnCancel As EpisodeDownloader.ctl_button
    Friend WithEvents btnPlaySelection As EpisodeDownloader.ctl_button
    Friend WithEvents btnResetTrim As EpisodeDownloader.ctl_button
    Friend WithEvents btnResetCrop As EpisodeDownloader.ctl_button
    Friend WithEvents nudCropAreaWidth As EpisodeDownloader.ctl_numeric_up_down
    Friend WithEvents nudTopMargin As EpisodeDownloader.ctl_numeric_up_down
    Friend WithEvents nudLeftMargin As EpisodeDownloader.ctl_numeric_up_down
    Friend WithEvents nudCropAreaHeight As EpisodeDownloader.ctl_numeric_up_down
    Friend WithEvents cbCrop As EpisodeDownloader.ctl_checkbox
    Friend WithEvents cbEffect As EpisodeDownloader.ctl_checkbox
    Friend WithEvents nudcontrast As EpisodeDownloader.ctl_numeric_up_down
    Friend WithEvents nudsaturation As EpisodeDownloader.ctl_numeric_up_down
    Friend WithEvents nudbrightness As EpisodeDownloader.ctl_numeric_up_down
    Friend WithEvents nudAudioDelay As EpisodeDownloader.ctl_numeric_up_down
    Friend WithEvents btnResetEffect As EpisodeDownloader.ctl_button
    Friend WithEvents rbSubtitlePlugIn As EpisodeDownloader.ctl_checkbox
    Friend WithEvents rbSubtitleBuildIn As EpisodeDownloader.ctl_checkbox
    Friend WithEvents cbSubtitle As EpisodeDownloader.ctl_checkbox
    Friend WithEvents txtSubtitlePath As EpisodeDownloader.ctl_textbox

    Friend WithEvents cbSubtitleBuildIn As EpisodeDownloader.ctl_combox
    Friend WithEvents fontComboBoxSubtitle As EpisodeDownloader.ctl_combox
    Friend WithEvents cbCodePage As EpisodeDownloader.ctl_combox
    Friend WithEvents nudSubtitlePos As EpisodeDownloader.ctl_numeric_up_down
    Friend WithEvents nudSubtitleDelay As EpisodeDownloader.ctl_numeric_up_down
    Friend WithEvents nudSubtitleSize As EpisodeDownloader.ctl_numeric_up_down
    Friend WithEvents PanelPlayer As System.Windows.Forms.Panel
    Friend WithEvents Ctl_panel1 As EpisodeDownloader.ctl_panel
    Friend WithEvents PanelBOTTOM As System.Windows.Forms.Panel
    Friend WithEvents PanelTOP As System.Windows.Forms.Panel
    Friend WithEvents Ctl_panel2 As EpisodeDownloader.ctl_panel
    Friend WithEvents cbTrim As EpisodeDownloader.ctl_checkbox
    Friend WithEvents cbKeepAspect As EpisodeDownloader.ctl_checkbox
    Friend WithEvents btnResize As System.Windows.Forms.PictureBox
    Friend WithEvents TimerOpacity As System.Windows.Forms.Timer
    Friend WithEvents Ctl_line_v1 As EpisodeDownloader.ctl_line_v

    ''' <summary>
    ''' ReleaseCapture frees mouse capture held by a window of the calling thread and returns False
    ''' if the call fails.
    ''' </summary>
    <Runtime.InteropServices.DllImport("user32.dll")>
    Public Shared Function ReleaseCapture() As Boolean
    End Function
    ''' <summary>
    ''' wParam and lParam are declared as 32-bit Integers, so only values that fit in 32 bits can be
    ''' passed through this declaration.
    ''' </summary>
    <Runtime.InteropServices.DllImport("user32.dll")>
    Public Shared Function SendMessage(ByVal hwnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Boolean
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base Dispose still runs if disposing the component
        ' container throws. The null check covers the case where components was never assigned.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Private Mplayer As Zenvitor.Mplayer
    Private li As ctl_convert_item

    Private _duration As Integer
    Private _video_width As Integer
    Private _video_height As Integer
    Private _mute As Boolean

    ''' <summary>
    ''' Edit settings for the current video, one object for each kind of change: crop, trim,
    ''' subtitle, effect and audio.
    ''' </summary>
    Private _crop As Zenvitor.CropInfo
    Private _trim As Zenvitor.TrimInfo
    Private _subtitle As Zenvitor.SubtitleInfo
    Private _effect As Zenvitor.EffectInfo
    Private _audio As Zenvitor.AudioInfo

    ''' <summary>
    ''' 0x112 is the Win32 system-command message identifier. It is the value passed as wMsg to
    ''' SendMessage to request window commands such as move or size.
    ''' </summary>
    Const WM_SYSCOMMAND As Int32 = &H112
    Private Opacity_Action As OpacityAction

    Private init As Boolean
    Private hasVolume As Boolean
    Private isEffect_Trackbar_Scroll As Boolean
    Private bHandled As Boolean
End Class
