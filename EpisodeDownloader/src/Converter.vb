' Loads output formats and their presets from a profile XML embedded in the assembly, appends the
' user's own presets from an XML file in the user data folder, and can write those user presets
' back to that file. Convert takes one item, or a list of files to join, together with a chosen
' profile and preset, and builds a command line for mencoder, ffmpeg or the AMV tool. It runs that
' tool as a child process and turns each output line into label text, a progress value and a
' status on the item. For a single mencoder job it may first run mkvmerge or mplayer to make
' intermediate files, which DeleteTempFiles removes afterwards. The constructor picks the tool and
' the output path, StartConvert then runs everything on the calling thread, and StopConvert sets a
' shared stop flag and kills whichever process is current.
Imports EpisodeDownloader.Zenvitor

''' <summary>
''' Holds the profile model and loader (Profile) and the job runner (Convert); the outer class has
''' no state of its own.
''' </summary>
Public Class Converter

    ''' <summary>
    ''' 配置文件信息
    ''' </summary>
    Public Class Profile
        ''' <summary>
        ''' One format, built from a Format node: its Name and Extension attributes, the optional
        ''' video choice lists, one AudioInfo per Audio/Item node, and its presets, with custom
        ''' presets appended after the system ones by ReadCustomPreset. An array stays Nothing when
        ''' the XML has no matching nodes.
        ''' </summary>
        Public Class ProfileInfo
            Property Format As String = ""
            Property Extension As String = ""
            Property VideoInfo As VideoInfo
            Property AudioInfo As AudioInfo()
            Property Preset As Preset()

        End Class

        ''' <summary>
        ''' FrameSize, FrameRate and BitRate hold comma-separated choice lists, either the Default_
        ''' lists below or the text the XML gave; Codec holds the node's Codec attribute as a single
        ''' value.
        ''' </summary>
        Public Class VideoInfo
            Property Codec As String
            Property FrameSize As String
            Property FrameRate As String
            Property BitRate As String
        End Class

        ''' <summary>
        ''' Channels keeps the XML text as it is; SampleRate and BitRate become the Default_ lists
        ''' when the XML says "Default", so they too may hold a whole choice list.
        ''' </summary>
        Public Class AudioInfo
            Property Codec As String
            Property Channels As String
            Property SampleRate As String
            Property BitRate As String
        End Class

        ''' <summary>
        ''' One selectable output setting. Numeric settings are held as strings so that words such
        ''' as "Auto" can appear where a number would go; the argument builders pass a value on only
        ''' when IsNumeric accepts it.
        ''' </summary>
        Public Class Preset
            Property Extension As String = ""
            Property PresetName As String = ""
            Property ImageName As String = ""

            Property VideoCodec As String = ""
            ''' <summary>
            ''' The Integer 0 defaults are stored as the text "0". get_correct_video_scale reads a 0
            ''' width or height as keeping the source size, the join constructor replaces values of
            ''' 0 or less, and the ffmpeg HTML5 branch leaves out -s when both are 0.
            ''' </summary>
            Property VideoWidth As String = 0
            Property VideoHeight As String = 0
            Property VideoFrameRate As String = 0
            Property VideoBitRate As String

            Property AudioEnable As Boolean = True
            Property AudioCodec As String = ""
            Property AudioChannels As String
            ''' <summary>
            ''' Sample rate in Hz as text, or "Auto"; only a numeric value becomes -srate (mencoder)
            ''' or -ar (ffmpeg).
            ''' </summary>
            Property AudioSimpleRate As String
            Property AudioBitRate As String

            Property isDefault As Boolean = False
            ''' <summary>
            ''' isCustom marks presets read from the user file; SaveCustomPreset writes back only
            ''' presets with this flag, so system presets never end up in that file.
            ''' </summary>
            Property isCustom As Boolean = False

            ''' <summary>
            ''' MemberwiseClone gives a shallow copy. Every property is a String or a Boolean, so
            ''' setting a property on the copy replaces only the copy's value and leaves the
            ''' original preset as it was.
            ''' </summary>
            Public Function Copy() As Preset
                Return DirectCast(MemberwiseClone(), Preset)
            End Function
        End Class
        ''' <summary>
        ''' Shared path of the user's custom preset file. ReadCustomPreset reads it if it exists,
        ''' and SaveCustomPreset replaces it whole; the path is computed once, when the class is
        ''' first used.
        ''' </summary>
        Private Shared CustomProfileXml As String = String.Format("{0}\cprofile.xml", Config.UserAppDataPath)
        ''' <summary>
        ''' Fallback choice lists used when a Video or Audio/Item node leaves out an attribute or
        ''' sets it to "Default". Entries are separated by commas; "Original", "Auto" and "Custom"
        ''' are the non-numeric choices.
        ''' </summary>
        Private Default_VideoFrameSize As String = " Original,1920 x 1080,1280 x 720,960 x 640,854 x 480,720 x 576,720 x 480,640 x 480,640 x 360,320 x 240,240 x 180,Custom"
        Private Default_VideoFrameRate As String = "Auto,60,59.94,50,30,29.97,25,24,23.97,15,12"
        Public Default_VideoBitRate As String = "Auto,20000,16000,10000,5000,3000,2400,2000,1800,1600,1500,1200,1000,768,512,384,256,Custom"
        Private Default_AudioSampleRate As String = "Auto,48000,44100,32000,24000,22050,16000,12000,11025,8000"
        Private Default_AudioBitRate As String = " Auto,1536,384,320,256,224,192,160,128,96,64,48,32"


        ''' <summary>
        ''' Maps a format's image name, compared in lower case, to its small icon; "mp3", "nokia",
        ''' "samsung" and "blackberry" share the HTML5 icon, and any name not listed gets the AVI
        ''' icon. No return type is declared, so the result is an Object.
        ''' </summary>
        Shared Function GetProfileImage(ByVal ImageName As String)
            Select Case ImageName.ToLower
                Case "avi"
                    Return My.Resources.profile_small_avi
                Case "amv"
                    Return My.Resources.profile_small_amv
                Case "mp4"
                    Return My.Resources.profile_small_mp4
                Case "apple"
                    Return My.Resources.profile_small_apple
                Case "wmv"
                    Return My.Resources.profile_small_wmv
                Case "mp3"
                    Return My.Resources.profile_small_html5
                Case "dvd"
                    Return My.Resources.profile_small_dvd
                Case "mkv"
                    Return My.Resources.profile_small_mkv
                Case "flv"
                    Return My.Resources.profile_small_flv
                Case "swf"
                    Return My.Resources.profile_small_swf
                Case "html5"
                    Return My.Resources.profile_small_html5
                Case "android"
                    Return My.Resources.profile_small_android
                Case "sony"
                    Return My.Resources.profile_small_sony
                Case "3gp"
                    Return My.Resources.profile_small_3gp
                Case "nokia"
                    Return My.Resources.profile_small_html5
                Case "samsung"
                    Return My.Resources.profile_small_html5
                Case "blackberry"
                    Return My.Resources.profile_small_html5
                Case "youtube"
                    Return My.Resources.profile_small_youtube
                Case "audio"
                    Return My.Resources.profile_small_audio
                Case Else
                    Return My.Resources.profile_small_avi
            End Select

        End Function

        ''' <summary>
        ''' Unlike GetProfileImage, this match is case-sensitive: "iPad" finds the iPad icon, while
        ''' "ipad" or any unknown name falls through to the same-as-source icon.
        ''' </summary>
        Shared Function GetPresetImage(ByVal ImageName As String)
            Select Case ImageName
                Case "custom"
                    Return My.Resources.profile_custom
                Case "same_as_source"
                    Return My.Resources.profile_same_as_source

                Case "hd_video_1080"
                    Return My.Resources.profile_hd_1080
                Case "hd_video_720"
                    Return My.Resources.profile_hd_720
                Case "DVD_quality"
                    Return My.Resources.profile_dvd
                Case "Standart_quality"
                    Return My.Resources.profile_tv
                Case "Mobile"
                    Return My.Resources.profile_mobile
                Case "android"
                    Return My.Resources.profile_android
                Case "swf"
                    Return My.Resources.profile_swf
                Case "flv"
                    Return My.Resources.profile_flv
                Case "_3GP_320x240"
                    Return My.Resources.profile_mobile
                Case "_3GP_high1"
                    Return My.Resources.profile_mobile
                Case "_3GP_standart"
                    Return My.Resources.profile_mobile
                Case "iPad"
                    Return My.Resources.profile_ipad
                Case "iPhone4"
                    Return My.Resources.profile_iphone_4
                Case "iPhone"
                    Return My.Resources.profile_iphone_1_3
                Case "iPod_Touch"
                    Return My.Resources.profile_iPodTouch
                Case "iPod"
                    Return My.Resources.profile_ipod_5g
                Case "iPod_5G1"
                    Return My.Resources.profile_ipod_5g
                Case "mac"
                    Return My.Resources.profile_apple_tv
                Case "PSP"
                    Return My.Resources.profile_psp
                Case "ps3"
                    Return My.Resources.profile_ps3
                Case "vcd_svcd"
                    Return My.Resources.profile_vcd_svcd

                Case "mp3"
                    Return My.Resources.profile_mp3
                Case "aac"
                    Return My.Resources.profile_aac
                Case "wav"
                    Return My.Resources.profile_wav
                Case "ac3"
                    Return My.Resources.profile_mp3
                Case "ogg"
                    Return My.Resources.profile_ogg
                Case "ape"
                    Return My.Resources.profile_ape
                Case "flac"
                    Return My.Resources.profile_flac
                Case "wma"
                    Return My.Resources.profile_wma
                Case "mp2"
                    Return My.Resources.profile_mp2

                Case "amv"
                    Return My.Resources.profile_amv
                Case "audio"
                    Return My.Resources.profile_audio
                Case "html5"
                    Return My.Resources.profile_html5
                Case "youtube"
                    Return My.Resources.profile_youtube
                Case "quick_time"
                    Return My.Resources.profile_quicktime
                Case Else
                    Return My.Resources.profile_same_as_source

            End Select

        End Function

        ''' <summary>
        ''' Turns a channel label into the channel count used on tool command lines: "Mono" gives
        ''' "1", "Stereo" "2" and "5.1" "6". Any other text, such as "Auto" or an already numeric
        ''' "4", is returned unchanged.
        ''' </summary>
        Shared Function SwitchChannels(ByVal content As String) As String
            Select Case content
                Case "Mono"
                    Return "1"
                Case "Stereo"
                    Return "2"
                Case "5.1"
                    Return "6"
                Case Else
                    Return content
            End Select
        End Function

        ''' <summary>
        ''' Builds the profile list from the embedded XML and passes it to ReadCustomPreset, so
        ''' callers get system and custom presets together. Each Format node gives one ProfileInfo
        ''' in document order. A missing required attribute (a Format's Name or Extension, an item's
        ''' Channels, SampleRate or BitRate, a preset's Name or ImageName) or a preset without an
        ''' Audio node raises an exception that this method does not catch.
        ''' </summary>
        Function ReadProfile() As ProfileInfo()
            Dim Profiles As ProfileInfo() = Nothing
            Dim i As Integer = 0


            ' The resource name is the application name with its spaces removed, followed by
            ' ".profile.xml". If no resource has that name the stream is Nothing and loading
            ' fails.
            Dim s As String = App.Name.Replace(" ", "").Trim
            Dim ManifestName As String = String.Format("{0}.profile.xml", s)
            Dim stream As System.IO.Stream = System.Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream(ManifestName)

            Dim ProfileXml As New System.Xml.XmlDocument
            ' With no resolver, the parser does not fetch external DTDs or entities while loading.
            ProfileXml.XmlResolver = Nothing
            'Load the document
            ProfileXml.Load(stream)
            'Read all Format,format is set of codec,each format has muticodec
            Dim XmlFormatNodes As System.Xml.XmlNodeList
            ' Only Format nodes directly under the FormatCodecProfile root element are read.
            XmlFormatNodes = ProfileXml.SelectNodes("/FormatCodecProfile/Format")

            For Each nodeForamt As System.Xml.XmlNode In XmlFormatNodes
                ' ReDim Preserve grows the array by one slot for each node, so the index always
                ' equals the loop counter i.
                ReDim Preserve Profiles(i)
                Profiles(i) = New ProfileInfo()
                With Profiles(i)
                    .Format = nodeForamt.Attributes("Name").Value.Trim
                    .Extension = nodeForamt.Attributes("Extension").Value.Trim
                End With

                'Read Video Info
                '视频信息
                Dim nodeV As System.Xml.XmlNode = nodeForamt.SelectSingleNode("Video")

                ' The Video node is optional, as for audio-only formats; without it VideoInfo
                ' stays Nothing. When the node is present its Codec attribute is required.
                If Not nodeV Is Nothing Then
                    Dim videoCodec As String = nodeV.Attributes("Codec").Value.Trim
                    ' Each list starts from its default and is replaced only when the attribute
                    ' exists, and the literal "Default" maps back to the same list, so an absent
                    ' attribute and "Default" give the same result.
                    Dim frameSize As String = Default_VideoFrameSize
                    Dim bitrate As String = Default_VideoBitRate
                    Dim framerate As String = Default_VideoFrameRate

                    If Not nodeV.Attributes("FrameSize") Is Nothing Then
                        frameSize = nodeV.Attributes("FrameSize").Value.Trim
                        If frameSize = "Default" Then frameSize = Default_VideoFrameSize
                    End If

                    If Not nodeV.Attributes("BitRate") Is Nothing Then
                        bitrate = nodeV.Attributes("BitRate").Value.Trim
                        If bitrate = "Default" Then bitrate = Default_VideoBitRate
                    End If

                    If Not nodeV.Attributes("FrameRate") Is Nothing Then
                        framerate = nodeV.Attributes("FrameRate").Value.Trim
                        If framerate = "Default" Then framerate = Default_VideoFrameRate
                    End If
                    Dim vInfo As New VideoInfo
                    With vInfo
                        .Codec = videoCodec
                        .FrameSize = frameSize
                        .FrameRate = framerate
                        .BitRate = bitrate
                    End With
                    Profiles(i).VideoInfo = vInfo
                End If

                'Read Audio Info 
                '音频信息
                Dim nodeAudioItems As System.Xml.XmlNodeList = nodeForamt.SelectNodes("Audio/Item")
                ' audioinfos stays Nothing when the format has no Audio/Item nodes, and that
                ' Nothing is stored on the profile.
                Dim audioinfos As AudioInfo() = Nothing
                Dim a As Integer = 0
                For Each node_a As System.Xml.XmlNode In nodeAudioItems
                    ReDim Preserve audioinfos(a)
                    audioinfos(a) = New AudioInfo

                    With audioinfos(a)
                        ' Codec is optional for each audio item, but Channels, SampleRate and
                        ' BitRate must all be present.
                        If Not node_a.Attributes("Codec") Is Nothing Then .Codec = node_a.Attributes("Codec").Value.Trim
                        .Channels = node_a.Attributes("Channels").Value.Trim
                        .SampleRate = node_a.Attributes("SampleRate").Value.Trim
                        If .SampleRate = "Default" Then .SampleRate = Default_AudioSampleRate

                        .BitRate = node_a.Attributes("BitRate").Value.Trim
                        If .BitRate = "Default" Then .BitRate = Default_AudioBitRate

                    End With
                    a = a + 1
                Next
                Profiles(i).AudioInfo = audioinfos

                'Read Preset
                '配置
                Dim nodeP As System.Xml.XmlNodeList
                ' Each Presets/Preset child becomes one Preset, in document order, with j counting
                ' the presets of this format only.
                nodeP = nodeForamt.SelectNodes("Presets/Preset")
                Dim Presets As Preset() = Nothing
                Dim j As Integer = 0

                For Each nodeI As System.Xml.XmlNode In nodeP
                    ReDim Preserve Presets(j)
                    Presets(j) = New Preset()
                    With Presets(j)

                        ' A preset without its own Extension takes the format's extension, so a
                        ' Format whose Extension is "mp4" gives "mp4" to every preset that does
                        ' not override it.
                        If Not nodeI.Attributes("Extension") Is Nothing Then
                            .Extension = nodeI.Attributes("Extension").Value.Trim
                        Else
                            .Extension = Profiles(i).Extension
                        End If

                        .PresetName = nodeI.Attributes("Name").Value.Trim
                        .ImageName = nodeI.Attributes("ImageName").Value.Trim
                        If Not nodeI.Attributes("Default") Is Nothing Then
                            ' CBool turns text such as "True", "false" or "1" into a Boolean;
                            ' without the attribute the preset keeps its default of False.
                            .isDefault = CBool(nodeI.Attributes("Default").Value)
                        End If

                        Dim nodeg As System.Xml.XmlNode = nodeI.SelectSingleNode("Video")
                        Dim nodea As System.Xml.XmlNode = nodeI.SelectSingleNode("Audio")

                        ' The Video node is optional for a system preset. Without it VideoCodec
                        ' stays empty, the size and frame rate keep their "0" defaults and
                        ' VideoBitRate stays Nothing.
                        If Not nodeg Is Nothing Then
                            .VideoCodec = nodeg.Attributes("Codec").Value.Trim
                            .VideoFrameRate = nodeg.Attributes("FrameRate").Value.Trim
                            ' An empty frame rate becomes "Auto"; since that is not numeric,
                            ' get_correct_video_fps will then emit no -ofps option.
                            If .VideoFrameRate = "" Then .VideoFrameRate = "Auto"

                            .VideoWidth = nodeg.Attributes("Width").Value.Trim
                            ' A blank or non-numeric width or height, such as "auto", becomes 0,
                            ' which later means the source size is used. The height follows the
                            ' same rule on the next lines.
                            If .VideoWidth = "" Or Not IsNumeric(.VideoWidth) Then .VideoWidth = 0

                            .VideoHeight = nodeg.Attributes("Height").Value.Trim
                            If .VideoHeight = "" Or Not IsNumeric(.VideoHeight) Then .VideoHeight = 0

                            ' The bit rate is kept exactly as written; a non-numeric value makes
                            ' get_args_ovc take the rate from the source's media info instead.
                            .VideoBitRate = nodeg.Attributes("BitRate").Value.Trim

                        End If

                        ' The Audio node and its Codec attribute are required here, and a preset
                        ' without them stops the whole load.
                        .AudioCodec = nodea.Attributes("Codec").Value.Trim
                        If Not nodea.Attributes("SampleRate") Is Nothing Then
                            ' Sample rate, bit rate and channels each fall back to "Auto" when
                            ' absent; the argument builders treat "Auto" as no option at all
                            ' because it is not numeric.
                            .AudioSimpleRate = nodea.Attributes("SampleRate").Value
                        Else
                            .AudioSimpleRate = "Auto"
                        End If

                        If Not nodea.Attributes("BitRate") Is Nothing Then
                            .AudioBitRate = nodea.Attributes("BitRate").Value
                        Else
                            .AudioBitRate = "Auto"
                        End If

                        If Not nodea.Attributes("Channels") Is Nothing Then
                            .AudioChannels = nodea.Attributes("Channels").Value
                        Else
                            .AudioChannels = "Auto"
                        End If

                        j = j + 1
                    End With

                Next
                Profiles(i).Preset = Presets
                i = i + 1
            Next

            ' Custom presets are merged into these same ProfileInfo objects before they are
            ' returned.
            Return ReadCustomPreset(Profiles)
        End Function
        ''' <summary>
        ''' Appends presets from the user's custom file to the matching formats in SystemProfile,
        ''' changing those ProfileInfo objects in place and returning the same array. Formats are
        ''' matched on an exact, case-sensitive Name, and a custom format with no system match is
        ''' skipped. If the file does not exist, the input comes back unchanged.
        ''' </summary>
        Function ReadCustomPreset(ByVal SystemProfile As ProfileInfo()) As ProfileInfo()
            'Read the format from the custome profile xml
            If System.IO.File.Exists(CustomProfileXml) Then
                'Load the Custom Xml
                Dim CustomProfileDoc As New System.Xml.XmlDocument
                ' As in ReadProfile, no resolver is set, so no external resources are fetched
                ' while loading this file.
                CustomProfileDoc.XmlResolver = Nothing
                CustomProfileDoc.Load(CustomProfileXml)
                'Read all Format
                Dim xProfiles As System.Xml.XmlNodeList = CustomProfileDoc.SelectNodes("/FormatCodecProfile/Format")
                ' For each custom Format node, every system profile is scanned; a name present on
                ' several system profiles would add the presets to each of them.
                For Each nodef As System.Xml.XmlNode In xProfiles
                    Dim FormatName As String = nodef.Attributes("Name").Value.Trim()
                    'Find the format,save the CustomPresets to the SystemProfile
                    For Each rootProfile As ProfileInfo In SystemProfile
                        If rootProfile.Format = FormatName Then
                            'Presets
                            Dim nodeP As System.Xml.XmlNodeList = nodef.SelectNodes("Presets/Preset")
                            Dim Presets As Preset() = Nothing
                            Dim j As Integer = 0
                            For Each nodeI As System.Xml.XmlNode In nodeP
                                ReDim Preserve Presets(j)
                                Presets(j) = New Preset()
                                With Presets(j)

                                    .isCustom = True

                                    ' The name goes through Tools.Safe2XML when read, and
                                    ' SaveCustomPreset puts it through Tools.XML2Safe when
                                    ' writing, so the two calls are used as a pair around the
                                    ' stored text.
                                    .PresetName = Tools.Safe2XML(nodeI.Attributes("Name").Value.Trim)
                                    .ImageName = nodeI.Attributes("ImageName").Value.Trim
                                    If Not nodeI.Attributes("Default") Is Nothing Then
                                        ' Here an unreadable Default value falls back to False
                                        ' instead of stopping the load.
                                        Try
                                            .isDefault = CBool(nodeI.Attributes("Default").Value)
                                        Catch ex As Exception
                                            .isDefault = False
                                        End Try
                                    End If

                                    If Not nodeI.Attributes("Extension") Is Nothing Then
                                        .Extension = nodeI.Attributes("Extension").Value.Trim
                                    Else
                                        .Extension = rootProfile.Extension
                                    End If

                                    Dim nodeg As System.Xml.XmlNode = nodeI.SelectSingleNode("Video")
                                    Dim nodea As System.Xml.XmlNode = nodeI.SelectSingleNode("Audio")


                                    ' Custom presets need a Video node here, unlike system
                                    ' presets; SaveCustomPreset always writes one, so files it
                                    ' produced meet this rule.
                                    .VideoCodec = nodeg.Attributes("Codec").Value.Trim
                                    .VideoFrameRate = nodeg.Attributes("FrameRate").Value.Trim
                                    If .VideoFrameRate = "" Then .VideoFrameRate = "Auto"


                                    .VideoWidth = nodeg.Attributes("Width").Value.Trim
                                    If .VideoWidth = "" Or Not IsNumeric(.VideoWidth) Then .VideoWidth = 0

                                    .VideoHeight = nodeg.Attributes("Height").Value.Trim
                                    If .VideoHeight = "" Or Not IsNumeric(.VideoHeight) Then .VideoHeight = 0

                                    .VideoBitRate = nodeg.Attributes("BitRate").Value.Trim

                                    .AudioCodec = nodea.Attributes("Codec").Value.Trim

                                    If Not nodea.Attributes("SampleRate") Is Nothing Then
                                        .AudioSimpleRate = nodea.Attributes("SampleRate").Value
                                    Else
                                        .AudioSimpleRate = "Auto"
                                    End If


                                    If Not nodea.Attributes("BitRate") Is Nothing Then
                                        .AudioBitRate = nodea.Attributes("BitRate").Value
                                    Else
                                        .AudioBitRate = "Auto"
                                    End If

                                    If Not nodea.Attributes("Channels") Is Nothing Then
                                        .AudioChannels = nodea.Attributes("Channels").Value
                                    Else
                                        .AudioChannels = "Auto"
                                    End If

                                    j = j + 1
                                End With
                            Next
                            'Combine the SystemPresets and CustomPresets
                            If Not Presets Is Nothing Then
                                ' Appends the custom presets after the existing ones. With 5
                                ' system presets and 2 custom ones, startLen is 5 and currentLen
                                ' is 2, so i runs over 5 and 6, taking Presets(0) and Presets(1).
                                ' The array grows by one slot per step.
                                Dim startLen As Integer = rootProfile.Preset.Length
                                Dim currentLen As Integer = Presets.Length
                                For i As Integer = startLen To startLen + currentLen - 1
                                    With rootProfile
                                        ReDim Preserve .Preset(i)
                                    End With
                                    rootProfile.Preset(i) = New Preset
                                    rootProfile.Preset(i) = Presets(i - startLen)
                                Next

                            End If
                        End If
                    Next

                Next
            End If
            Return SystemProfile
        End Function

        ''' <summary>
        ''' Rewrites the custom preset file from the shared Func.ProfileConvert list, keeping only
        ''' presets flagged isCustom. Every format is written, including one with no custom presets,
        ''' which gets an empty Presets element. The file is replaced whole as UTF-8, and nothing is
        ''' written when that list is Nothing.
        ''' </summary>
        Shared Sub SaveCustomPreset()
            'Read all format
            'Find the customprofile
            If Func.ProfileConvert IsNot Nothing Then
                Dim strbuilder As New System.Text.StringBuilder
                With strbuilder
                    .Append("<FormatCodecProfile>" & vbCrLf)

                    For Each profile As ProfileInfo In Func.ProfileConvert
                        ' The XML is built with string formatting; format names and extensions are
                        ' written as they are, and only the preset name goes through
                        ' Tools.XML2Safe.
                        .Append(String.Format("{1}<Format Name=""{0}"" Extension=""{2}"">" & vbCrLf, profile.Format, vbTab, profile.Extension))
                        .Append(String.Format("{0}<Presets>" & vbCrLf, vbTab & vbTab))
                        For Each preset As Preset In profile.Preset
                            If preset.isCustom Then
                                ' isDefault is written as "True" or "False", text that CBool in
                                ' ReadCustomPreset turns back into the same Boolean.
                                .Append(String.Format("{0}<Preset Name=""{1}"" ImageName=""{2}"" Default=""{3}"">" & vbCrLf, vbTab & vbTab & vbTab, Tools.XML2Safe(preset.PresetName), preset.ImageName, preset.isDefault))
                                ' Height is written before Width, but ReadCustomPreset reads
                                ' attributes by name, so their order has no effect.
                                .Append(String.Format("{0}<Video Codec=""{1}"" Height=""{2}"" Width=""{3}"" FrameRate=""{4}"" BitRate=""{5}""/>" & vbCrLf, vbTab & vbTab & vbTab & vbTab, preset.VideoCodec, preset.VideoHeight, preset.VideoWidth, preset.VideoFrameRate, preset.VideoBitRate))
                                .Append(String.Format("{0}<Audio Codec=""{1}"" Channels=""{2}"" SampleRate=""{3}""  BitRate=""{4}""/>" & vbCrLf, vbTab & vbTab & vbTab & vbTab, preset.AudioCodec, preset.AudioChannels, preset.AudioSimpleRate, preset.AudioBitRate))
                                .Append(vbTab & vbTab & vbTab & "</Preset>" & vbCrLf)
                            End If

                        Next
                        .Append(vbTab & vbTab & "</Presets>" & vbCrLf)
                        .Append(vbTab & "</Format>" & vbCrLf)

                    Next
                    .Append("</FormatCodecProfile>")
                    ' WriteAllText creates or overwrites the file in one call, so presets deleted
                    ' in the list also disappear from the file.
                    System.IO.File.WriteAllText(CustomProfileXml, strbuilder.ToString, System.Text.Encoding.UTF8)
                End With
            End If
        End Sub
    End Class

    ''' <summary>
    ''' Runs one conversion job. It is built either for a single item (the first constructor) or for
    ''' joining several files (the second, which sets isJoinAllVideoFiles); that flag decides
    ''' whether the argument builders read cItem or cVideoMergeInfo. Its fields hold the job's
    ''' inputs, the chosen tool, the running process and the seconds that tool time stamps are
    ''' divided by to give percentages.
    ''' </summary>
    Public Class Convert


        ''' <summary>
        ''' Every tool is expected beside the application executable, under the file names given by
        ''' Func.
        ''' </summary>
        Private mencoder_path As String = Application.StartupPath & "\" & Func.MencoderName
        Private ffmpeg_path As String = Application.StartupPath & "\" & Func.FFMpegName
        Private mkvmerge_path As String = Application.StartupPath & "\" & Func.MKVMergeName
        Private amvconvert_path As String = Application.StartupPath & "\" & Func.AMVConverter
        Private mplayer_path As String = Application.StartupPath & "\" & Func.MplayerName
        Private Const Const_Auto As String = "Auto"
        Private Const Const_Original As String = "Original"
        Private Const Const_Default As String = "Default"

        ''' <summary>
        ''' stopped is set by StopConvert and checked by StartConvert and CheckSpecialCase between
        ''' stages. process always points at the process started last, so StopConvert kills
        ''' whichever stage is active.
        ''' </summary>
        Private stopped As Boolean = False
        Private process As System.Diagnostics.Process = Nothing

        Private cItem As ctl_convert_item = Nothing
        Private cProfile As Profile.ProfileInfo = Nothing
        Private cPreset As Profile.Preset = Nothing
        Private cLable As Label = Nothing
        Private cVideoMergeInfo As VideoMergeInfo = Nothing

        ''' <summary>
        ''' The length in seconds that progress is measured against. get_args_trim sets it, and
        ''' GetArgs calls that first, so it is ready before the tool prints any output.
        ''' </summary>
        Private duration_seconds As Integer = 0
        Private isMerge As Boolean = False

        Property input_file As String = ""
        Property output_file As String = ""

        Private isJoinAllVideoFiles As Boolean = False
        Private joinProcessBar As ctl_progressbar = Nothing

        ''' <summary>
        ''' Chooses both the executable and the argument dialect; it is set only in the
        ''' constructors.
        ''' </summary>
        Private WhichConverter As which = which.Mencoder
        ''' <summary>
        ''' Line counter for DumpAudio2Wav_OutputDataHandler, reset before each dump so that only
        ''' every 20th output line is parsed.
        ''' </summary>
        Private count As Integer = 0
        Private Enum which
            Mencoder
            FFMpeg
            AMV
        End Enum
        ''' <summary>
        ''' Builds the mencoder filter text that fits the source, or its crop, into the preset frame
        ''' size while keeping the aspect ratio, with expand adding the borders. A 0 width or height
        ''' in the preset keeps the source size. When files are joined only a plain scale is
        ''' returned. The result can be empty, and get_args_ovc then adds no scale filter.
        ''' </summary>
        Private Function get_correct_video_scale() As String

            Dim VideoWidth, VideoHeight As Integer
            VideoWidth = CInt(cPreset.VideoWidth)
            VideoHeight = CInt(cPreset.VideoHeight)

            Dim FilterScale As String = "" '-vf scale 360:300

            'Must set the height and width
            If VideoWidth = 0 Or VideoHeight = 0 Then
                ' If either preset dimension is 0, both are replaced by the first video stream's
                ' size, so the output keeps the input resolution.
                VideoWidth = cItem.MediaInfo.Video(0).Width
                VideoHeight = cItem.MediaInfo.Video(0).Height
            End If

            ' Aspect fitting uses the item's own media info, so it is done only for single items.
            If isJoinAllVideoFiles = False Then
                Dim InputWidth, InputHeight As Integer
                InputWidth = cItem.MediaInfo.Video(0).Width
                InputHeight = cItem.MediaInfo.Video(0).Height

                'Has crop
                If cItem.Crop.Enabled Then

                    ' newmch is the width the crop would have at the output height, and newmcw the
                    ' height it would have at the output width. A 1280x720 crop into 640x480 gives
                    ' newmch 853 (then 852) and newmcw 360. Since 852 is more than 640, the result
                    ' is "crop=1280:720:l:t,scale=640:360,expand=640:480", a letterbox.
                    Dim mcw, mch, mcl, mct, newmch, newmcw As Integer
                    mcw = cItem.Crop.Width
                    mch = cItem.Crop.Height
                    mcl = cItem.Crop.Left
                    mct = cItem.Crop.Top

                    '保持视频纵横比
                    'w:h=mcw:mch
                    '求得
                    '固定宽
                    '由h=mch*w/mcw 求得高，如果有黑边，就求宽 
                    'w=mcw*h/mch
                    newmch = (mcw * VideoHeight) / mch
                    newmcw = (VideoWidth * mch) / mcw

                    ' Both derived sizes are made even by dropping one. The Double quotient is
                    ' rounded to Integer first, so 853.33 becomes 853 and then 852.
                    If (newmch Mod 2) <> 0 Then
                        newmch = newmch - 1
                    End If
                    If (newmcw Mod 2) <> 0 Then
                        newmcw = newmcw - 1
                    End If

                    '固定高宽小于原始
                    If newmch > VideoWidth Then
                        ' The crop is wider than the output: scale to the full width at the
                        ' derived height, then expand pads top and bottom up to the preset size.
                        FilterScale = String.Format("crop={4}:{5}:{6}:{7},scale={0}:{1},expand={2}:{3}", VideoWidth, newmcw, VideoWidth, VideoHeight, mcw, mch, mcl, mct)
                    End If

                    ' The crop is taller than the output: scale to the derived width at the full
                    ' height, then expand pads the sides.
                    If newmcw > VideoHeight Then
                        FilterScale = String.Format("crop={4}:{5}:{6}:{7},scale={0}:{1},expand={2}:{3}", newmch, VideoHeight, VideoWidth, VideoHeight, mcw, mch, mcl, mct)
                    End If

                    '等宽高
                    If newmch = VideoWidth And newmcw = VideoHeight Then
                        ' When both derived sizes equal the output size, the text is replaced by a
                        ' plain scale to the preset size.
                        FilterScale = String.Format("scale={0}:{1}", VideoWidth, VideoHeight)
                    End If

                Else
                    ' With no crop, w is the source width scaled to the output height and h the
                    ' source height scaled to the output width. For 1920x1080 into 640x480, w is
                    ' 853 and h is 360, and since w is more than 640 the result is
                    ' "scale=640:360,expand=640:480". A 640x480 source gives the plain
                    ' "scale=640:480".
                    Dim w As Integer
                    Dim h As Integer

                    w = (InputWidth * VideoHeight) / InputHeight
                    h = (VideoWidth * InputHeight) / InputWidth


                    If w > VideoWidth Then
                        FilterScale = String.Format("scale={0}:{1},expand={2}:{3}", VideoWidth, h, VideoWidth, VideoHeight)
                    End If

                    If h > VideoHeight Then
                        FilterScale = String.Format("scale={0}:{1},expand={2}:{3}", w, VideoHeight, VideoWidth, VideoHeight)
                    End If

                    If w = VideoWidth And h = VideoHeight Then
                        FilterScale = String.Format("scale={0}:{1}", VideoWidth, VideoHeight)
                    End If
                End If
            Else
                ' Joined files are scaled straight to the preset size, with no aspect fitting and
                ' no borders.
                FilterScale = String.Format("scale={0}:{1}", VideoWidth, VideoHeight)
            End If
            Return FilterScale

        End Function

        ''' <summary>
        ''' Builds the frame rate options: " -fps" with the source's rate when that is numeric and
        ''' no more than 100, and " -ofps" with the preset rate when that is numeric. 3GP output
        ''' gets only the -fps part, and any exception gives an empty string.
        ''' </summary>
        Private Function get_correct_video_fps() As String
            ''''''''''''''''''''''''''''''''''''
            'Get fps
            '''''''''''''''''''''''''''''''''''
            Try
                Dim strfps As String = cPreset.VideoFrameRate
                Dim videoRateOption As String = ""

                If Not cItem Is Nothing Then
                    With cItem.MediaInfo.Video(0)
                        Dim rawFPS As String = .FrameRate
                        If IsNumeric(rawFPS) Then
                            ' The source rate is parsed with the invariant culture; a rate above
                            ' 100 is not passed on at all.
                            If Double.Parse(rawFPS, Globalization.CultureInfo.InvariantCulture) > 100 Then
                                videoRateOption = ""
                            Else
                                videoRateOption = " -fps " & rawFPS
                            End If
                        End If
                    End With
                End If

                ' 3GP output takes only the source-rate option and ignores the preset's frame
                ' rate.
                If cProfile.Format.ToLower = "3gp" Then Return videoRateOption


                ' Rounded NTSC rates become exact fractions: "23.97" gives "24000/1001", and both
                ' "29.97" and "30" give "30000/1001". Any other rate is used as written.
                Dim r As String = strfps
                Select Case strfps
                    Case "23.97"
                        r = "24000/1001"
                    Case "29.97", "30"
                        r = "30000/1001"
                End Select

                ' IsNumeric tests the preset text, not the fraction, so "23.97" with a 25 fps
                ' source gives " -ofps 24000/1001  -fps 25".
                If IsNumeric(strfps) Then
                    Return String.Format(" -ofps {0} {1}", r, videoRateOption)
                Else
                    Return videoRateOption
                End If

            Catch ex As Exception
                Return ""
            End Try


        End Function

        ''' <summary>
        ''' Picks mencoder's -of muxer from the output file's extension. The match is
        ''' case-sensitive, so "MP4" gets no muxer option and an unknown extension gives an empty
        ''' string.
        ''' </summary>
        Private Function get_correct_video_container() As String
            'Set the container according to the output file extension

            Dim extention As String = IO.Path.GetExtension(output_file).Replace(".", "").Trim

            Select Case extention
                Case "mpeg"
                    Return "-of mpeg"
                Case "avi"
                    Return "-of avi"
                ' For .mpg the preset name picks an MPEG profile. "SVCD" is tested before "VCD"
                ' because a name containing "SVCD" also contains "VCD".
                Case "mpg"
                    ''''''''''''''''''''''''''''''
                    'Special Setting for VCD SVCD DVD
                    '''''''''''''''''''''''''''''
                    If cPreset.PresetName.Contains("SVCD") Then
                        Return "-of mpeg -mpegopts format=xsvcd"
                    ElseIf cPreset.PresetName.Contains("NTSC DVD") Then
                        Return "-of mpeg -mpegopts format=dvd:tsaf"
                    ElseIf cPreset.PresetName.Contains("PAL DVD") Then
                        Return "-of mpeg -mpegopts format=dvd:tsaf"
                    ElseIf cPreset.PresetName.Contains("VCD") Then
                        Return "-of mpeg -mpegopts format=xvcd"
                    Else
                        Return "-of mpeg"
                    End If


                Case "asf"
                    Return "-of lavf -lavfopts format=asf"
                Case "swf"
                    Return "-of lavf -lavfopts format=swf"
                Case "flv"
                    Return "-of lavf -lavfopts format=flv"
                Case "rm"
                    Return "-of lavf -lavfopts format=rm"
                Case "mov"
                    Return "-of lavf -lavfopts format=mov"
                Case "mp4"
                    ' A preset name containing "PSP" switches the mp4 output to the PSP variant of
                    ' the muxer.
                    If cPreset.PresetName.Contains("PSP") Then
                        Return "-of lavf -lavfopts format=psp " '为了兼容psp加上画面高思
                    End If
                    Return "-of lavf -lavfopts format=mp4"

                Case "dv"
                    Return "-of lavf -lavfopts format=dv"
                Case "mkv"
                    Return "-of lavf -lavfopts format=matroska"
                Case "m4v"
                    Return "-of lavf -lavfopts format=mp4"
                Case "wmv"
                    Return "-of lavf -lavfopts format=wmv"
                Case "3gp", "3g2"
                    Return "-of lavf -lavfopts format=3gp"
                Case Else
                    Return ""
            End Select

        End Function

        ''' <summary>
        ''' color setting 
        ''' </summary>
        Private Function get_video_effect()
            ' Turns the item's contrast, brightness and saturation settings into an eq2 filter,
            ' "eq2=1.0:" followed by the values from Contrast, Brightness and Saturation. It
            ' returns an empty string when files are joined, when there is no item, or when
            ' effects are off.
            Dim Effect As String = "" '-vf eq2:1:0:1:1

            If isJoinAllVideoFiles = False Then

                If Not cItem Is Nothing Then

                    If cItem.Effect.Enabled Then
                        ' With every setting at 0 the filter is still emitted, as "eq2=1.0:1:0:1".
                        Dim cont, bright, satu, gamma As Double
                        cont = cItem.Effect.Contrast
                        bright = cItem.Effect.Brightness
                        satu = cItem.Effect.Saturation

                        gamma = 1
                        Dim brightness As Double = 0
                        Dim saturation As Double = 1


                        ' Contrast above 0 maps to 1 + c/100, so 50 gives 1.5; below 0 it falls
                        ' three times as fast, so -20 gives 0.4.
                        If cont <> 0 Then
                            If cont > 0 Then
                                gamma = 1 + cont / 100
                            Else
                                gamma = 3 * cont / 100 + 1
                            End If
                        End If

                        ' Brightness is scaled by 0.01, so 30 gives 0.3 and -30 gives -0.3.
                        If bright <> 0 Then
                            brightness = bright * 0.01
                        End If

                        ' Saturation 50 gives 2.0, -50 gives 1 - 0.5 = 0.5, and 0 leaves
                        ' 1.
                        If satu <> 0 Then
                            If satu < 0 Then
                                saturation = 1 - System.Math.Abs(satu) * 0.01
                            Else
                                saturation = (satu + 50) / 50
                            End If
                        End If


                        ' The Doubles are turned to text with the current culture's number format
                        ' as they are joined.
                        Effect = "eq2=1.0:" & gamma & ":" & brightness & ":" & saturation

                    End If
                End If
            End If

            Return Effect
        End Function

        ''' <summary>
        ''' Returns " -delay N " with the item's audio delay when effects are on and the delay is
        ''' not zero, and an empty string otherwise. Only the mencoder branch of GetArgs uses it.
        ''' </summary>
        Private Function get_delay() As String
            Dim delay As String = ""
            If cItem IsNot Nothing Then
                If cItem.Effect.Enabled Then
                    Dim audioDelay As Double = cItem.Effect.AudioDelay
                    If audioDelay <> 0 Then
                        delay = " -delay " & audioDelay.ToString & " "
                    End If
                End If
            End If

            Return delay
        End Function

        ''' <summary>
        ''' Adds MPEG rate-control options for presets whose names mark them as DVD, SVCD or VCD.
        ''' The text starts with a colon so that it can be appended straight after "vcodec=..." in
        ''' -lavcopts; a name matching none of them gives an empty string.
        ''' </summary>
        Private Function get_dvd_svcd_vcd_constraints() As String
            Dim r As String = ""
            '''''''''''''''''''''''''''''''''
            'Special Sittings for DVD,SVCD,VCD
            '''''''''''''''''''''''''''''''''''

            With cPreset.PresetName
                ' The three tests run in turn and a later match overwrites an earlier one; the
                ' NTSC and PAL variants of each format share the same limits.
                If .Contains("NTSC DVD") Or .Contains("PAL DVD") Then
                    r = ":mbd=2:vrc_buf_size=1835:vrc_maxrate=9800:vstrict=0:keyint=15"
                End If
                If .Contains("NTSC SVCD") Or .Contains("PAL SVCD") Then
                    r = ":mbd=2:vrc_buf_size=917:vrc_maxrate=2500:vstrict=0:keyint=15"
                End If
                If .Contains("NTSC VCD") Or .Contains("PAL VCD") Then
                    r = ":mbd=2:vrc_buf_size=327:vrc_minrate=1152:vrc_maxrate=1152:vstrict=0:keyint=15"
                End If
            End With

            Return r


        End Function


        ''' <summary>
        ''' 获取输入输出文件参数
        ''' </summary>
        Private Function get_args_io() As String
            ' Builds mencoder's input files and -o output. Joining lists every merge file in
            ' order, each quoted. A single item reads from the video-only MKV dump when its audio
            ' is vorbis, else from the header-stripped copy when one was made, else from
            ' input_file; the vorbis case is checked first.
            If isJoinAllVideoFiles Then
                '合并多个视频
                Dim files As String = ""
                For Each f As String In cVideoMergeInfo.FullName
                    files &= """" & f & """ "
                Next
                Return String.Format("{0} -o ""{1}""", files, output_file)
            Else
                If cItem.AudioIsVorbis Then
                    Return String.Format("""{0}"" -o ""{1}""", cItem.AudioIsVorbis_DumpFileMKV, output_file)
                Else
                    If cItem.HeaderStripping Then
                        Return String.Format("""{0}"" -o ""{1}""", cItem.HeaderStripping_FullName, output_file)
                    End If

                    Return String.Format("""{0}"" -o ""{1}""", input_file, output_file)
                End If

            End If
        End Function
        ''' <summary>
        ''' Builds the video part of the command. For mencoder it is the container, the -vf chain,
        ''' the frame rate options and then -ovc with codec options and bit rate. For ffmpeg only
        ''' the HTML5 format gets size, bit rate and rate options; other ffmpeg formats and AMV get
        ''' an empty string here.
        ''' </summary>
        Private Function get_args_ovc() As String
            Dim vc As String = "" '-ovc -x264encopts me=hex:level_idc=21:keyint=250:frameref=1:bframes=0:nocabac

            Dim VideoCodec As String = cPreset.VideoCodec


            Select Case WhichConverter
                Case which.Mencoder
#Region "Mencoder"
                    Dim vbitrate As String = cPreset.VideoBitRate
                    Dim lavcBitrate, x264Bitrate, xvidBitrate As String
                    lavcBitrate = ""
                    x264Bitrate = ""
                    xvidBitrate = ""

                    ' A non-numeric preset bit rate such as "Auto" is taken from the source.
                    ' MediaInfo's BitRate is in bits per second, so "1500000" becomes 1500.
                    ' Otherwise the number on the "Bit rate :" line of the video Inform text is
                    ' used, and then the one on "Overall bit rate :" in the general section (not
                    ' their "mode" lines); MediaInfo groups thousands with a space, "1 234 kb/s".
                    If IsNumeric(vbitrate) = False Then
                        '如果不是数值，从高级设置里取得
                        '如果高级设置没有设置视频比特率，则从视频信息里获取
                        With cItem.MediaInfo.Video(0)

                            Dim vBit As String = .BitRate
                            If vBit <> "" Then
                                vbitrate = CInt(vBit / 1000)
                            Else
                                Dim ss As String = .Inform
                                Dim _tmp As String = Tools.regGet(ss, "bit[\s]+rate\s*:.*")
                                _tmp = Tools.regGet(_tmp, "\d[\d ]*").Replace(" ", "")
                                If IsNumeric(_tmp) Then vbitrate = _tmp

                                If _tmp = "" Then
                                    With cItem.MediaInfo.General(0)
                                        ss = .Inform
                                        _tmp = Tools.regGet(ss, "Overall[\s]+bit[\s]+rate\s*:.*")
                                        _tmp = Tools.regGet(_tmp, "\d[\d ]*").Replace(" ", "")
                                        If IsNumeric(_tmp) Then vbitrate = _tmp
                                    End With
                                End If
                            End If
                        End With
                    End If

                    ' One numeric rate is written in three spellings because lavc uses "vbitrate"
                    ' and x264 and xvid use "bitrate"; each codec case below picks the one it
                    ' needs.
                    If IsNumeric(vbitrate) Then
                        lavcBitrate = ":vbitrate=" & vbitrate
                        x264Bitrate = ":bitrate=" & vbitrate
                        xvidBitrate = ":bitrate=" & vbitrate
                    End If


                    Dim vcMencp_vcodec As String = "" '-vcodec mpeg4
                    Dim vcMencp_supp_c As String = "" '-lavcopts muticore
                    Dim vcMencp_vf As String = "" '-vf scale

                    Dim vcMencp_Scale As String = get_correct_video_scale()


                    Dim vcMencp_Effect As String = get_video_effect()


                    '''''''''''''''''''''''''
                    '处理视频缩放 颜色设置
                    '''''''''''''''''''''''''
                    Dim videoFilter As String = ""

                    ' The scale and the eq2 effect are joined into a single -vf list, with the
                    ' scale first when both are present.
                    If vcMencp_Scale <> "" And vcMencp_Effect = "" Then
                        '如同有缩放设置，没有颜色设置
                        videoFilter = "-vf " & vcMencp_Scale & videoFilter
                    End If
                    If vcMencp_Scale = "" And vcMencp_Effect <> "" Then
                        '如果有颜色设置，没有缩放设置
                        videoFilter = "-vf " & vcMencp_Effect & videoFilter
                    End If
                    If vcMencp_Scale <> "" And vcMencp_Effect <> "" Then
                        '缩放设置和颜色设置同时设置
                        videoFilter = "-vf " & vcMencp_Scale & "," & vcMencp_Effect & videoFilter
                    End If
                    If vcMencp_Scale = "" And vcMencp_Effect = "" Then
                        '设置都不设置
                        videoFilter = ""

                    End If

                    ' harddup is appended to every chain, so -vf is never empty: with no scale and
                    ' no effect it is just "-vf harddup".
                    If videoFilter <> "" Then
                        videoFilter &= ",harddup"
                    Else
                        videoFilter = "-vf harddup"
                    End If

                    ' The variable starts empty and so never equals "Auto", which means
                    ' get_correct_video_fps is called on every mencoder job.
                    Dim vcMencp_Vfps As String = ""
                    If vcMencp_Vfps <> Const_Auto Then
                        vcMencp_Vfps = get_correct_video_fps()
                    End If



                    Dim threadsOption As String = ""

                    ' The threads option is added only when the configured core count is numeric,
                    ' and the FLV, WMV1, WMV and H.263 cases below do not use it.
                    If IsNumeric(Config.ConvertUseCPUCoreCount) Then
                        threadsOption = ":threads=" & Config.ConvertUseCPUCoreCount
                    End If

                    ' Each case joins the filter, frame rate and -ovc options in the same order. A
                    ' codec name not listed leaves vc empty, so only the container part remains.
                    Select Case VideoCodec
                        Case "H.264"
                            vc = videoFilter & vcMencp_Vfps & " -ovc x264 -x264encopts me=umh:level_idc=40:keyint=250:frameref=2:bframes=0:nocabac:subq=5:global_header" & threadsOption & x264Bitrate & vcMencp_vf
                            ' For the Sony format the H.264 options are replaced as a whole by a
                            ' different x264 option set.
                            If cProfile.Format = "Sony" Then
                                vc = videoFilter & vcMencp_Vfps & " -ovc x264 -x264encopts global_header:subq=7:b_adapt=2:partitions=all:me=umh:frameref=3:bframes=3:weight_b:b_pyramid=none:8x8dct=no" & threadsOption & x264Bitrate & vcMencp_vf

                            End If

                        Case "XVID"
                            vc = videoFilter & vcMencp_Vfps & " -ovc xvid -xvidencopts max_key_interval=250:max_bframes=2:me_quality=6:vhq=2:bvhq=1" & threadsOption & xvidBitrate & vcMencp_supp_c
                        Case "DIVX"
                            vc = videoFilter & vcMencp_Vfps & " -ovc lavc -ffourcc DX50 -lavcopts vcodec=mpeg4:mbd=2:v4mv" & threadsOption & lavcBitrate & vcMencp_supp_c
                        Case "MPEG4"
                            vc = videoFilter & vcMencp_Vfps & " -ovc lavc -lavcopts vcodec=mpeg4:aglobal=1:vglobal=1:keyint=250:vhq:mbd=1:vqmax=10:lmax=10:turbo" & threadsOption & lavcBitrate & vcMencp_supp_c
                        Case "MPEG1"
                            Dim dvd_svcd_vcd_constraints As String = get_dvd_svcd_vcd_constraints()
                            vc = videoFilter & vcMencp_Vfps & " -ovc lavc -lavcopts " & " vcodec=mpeg1video" & threadsOption & dvd_svcd_vcd_constraints & lavcBitrate & vcMencp_supp_c

                        Case "MPEG2"
                            Dim dvd_svcd_vcd_constraints As String = get_dvd_svcd_vcd_constraints()
                            vc = videoFilter & vcMencp_Vfps & " -ovc lavc " & " -lavcopts " & " vcodec=mpeg2video" & threadsOption & dvd_svcd_vcd_constraints & lavcBitrate & vcMencp_supp_c
                        Case "MSMPEG4"
                            vc = videoFilter & vcMencp_Vfps & " -ovc lavc -ffourcc DIV2 -lavcopts vcodec=msmpeg4" & threadsOption & lavcBitrate & vcMencp_supp_c
                        Case "MSMPEG4V2"
                            vc = videoFilter & vcMencp_Vfps & " -ovc lavc -ffourcc MP42 -lavcopts vcodec=msmpeg4v2:mbd=2:v4mv:keyint=12" & threadsOption & lavcBitrate & vcMencp_supp_c
                        Case "FLV"
                            vc = videoFilter & vcMencp_Vfps & " -ovc lavc -lavcopts vcodec=flv:mbd=2:v4mv" & lavcBitrate & vcMencp_supp_c
                        Case "WMV1"
                            vc = videoFilter & vcMencp_Vfps & " -ovc lavc " & " -ffourcc WMV1 -lavcopts " & " vcodec=wmv1:mbd=2" & lavcBitrate & vcMencp_supp_c
                        Case "WMV"
                            vc = videoFilter & vcMencp_Vfps & " -ovc lavc " & " -ffourcc WMV2 -lavcopts " & " vcodec=wmv2:mbd=2" & lavcBitrate & vcMencp_supp_c
                        Case "H.263"
                            vc = videoFilter & vcMencp_Vfps & " -ovc lavc " & " -lavcopts vcodec=h263" & lavcBitrate & vcMencp_supp_c
                        Case "RV20"
                            vc = videoFilter & vcMencp_Vfps & " -ovc lavc -lavcopts vcodec=rv20" & threadsOption & lavcBitrate & vcMencp_supp_c
                        Case "DV"
                            vc = videoFilter & vcMencp_Vfps & " -ovc lavc -ffourcc DVSD -lavcopts vcodec=dvvideo" & threadsOption & lavcBitrate & vcMencp_supp_c
                        Case "VP8"
                            vc = videoFilter & vcMencp_Vfps & " -ovc lavc -ffourcc VP80 -lavcopts vcodec=libvpx" & threadsOption & lavcBitrate & vcMencp_supp_c
                        ' Copy still carries the -vf chain, which always contains at least
                        ' harddup.
                        Case "Copy"
                            vc = videoFilter & vcMencp_Vfps & " -ovc copy"
                    End Select


                    '通用设置在这里设置
                    Dim container As String = get_correct_video_container()

                    ' The container option goes in front of everything else the video part
                    ' contains.
                    vc = container & " " & vc


#End Region
                Case which.FFMpeg
#Region "ffmpeg"
                    ' Only HTML5 gets video options from ffmpeg here; each option is left out when
                    ' its preset value is not usable.
                    If cProfile.Format = "HTML5" Then
                        '-s 640x480 -b 220k
                        Dim width As Integer = CInt(cPreset.VideoWidth)
                        Dim height As Integer = CInt(cPreset.VideoHeight)

                        Dim frameSize As String = ""
                        ' The -s option is given only when a dimension is set; with both at 0 the
                        ' output keeps the source size.
                        If width = 0 And height = 0 Then
                            frameSize = ""
                        Else
                            frameSize = String.Format("-s {0}x{1}", width, height)
                        End If


                        ' -b takes the preset number as kbit/s, so "500" gives "-b 500k", and a
                        ' non-numeric rate gives no option.
                        Dim bitRate As String = cPreset.VideoBitRate
                        If IsNumeric(bitRate) Then
                            bitRate = String.Format("-b {0}k", bitRate)
                        Else
                            bitRate = ""
                        End If

                        Dim frameRate As String = cPreset.VideoFrameRate
                        If IsNumeric(frameRate) Then
                            frameRate = String.Format("-r {0}", frameRate)
                        Else
                            frameRate = ""
                        End If
                        vc = String.Format("{0} {1} {2}", frameSize, bitRate, frameRate)

                    End If

#End Region
            End Select

            Return vc
        End Function

        ''' <summary>
        ''' Builds the audio part of the command. Audio is always on when files are joined;
        ''' otherwise the item's Audio.Enable decides, and with audio off the result is "-nosound"
        ''' for mencoder or "-an" for ffmpeg and AMV. For single mencoder items it also adds stream
        ''' selection or an external audio file.
        ''' </summary>
        Private Function get_args_oac() As String
            Dim ac As String = ""

            Dim ac_Mencp_Enable As Boolean = True
            '判断是否设置了开启音频或静音
            If isJoinAllVideoFiles Then
                ac_Mencp_Enable = True
            Else
                ac_Mencp_Enable = cItem.Audio.Enable
            End If

            If ac_Mencp_Enable Then
                Dim acodec As String = cPreset.AudioCodec.ToLower.Trim
                Dim acodec_ffmpeg As String = ""
                Dim achana, achanf1, abit, srate As String
                Dim abitconfpip_mencp As String = ""

                achana = ""
                achanf1 = ""
                abit = ""
                abitconfpip_mencp = ""
                srate = ""

                Select Case WhichConverter
                    Case which.Mencoder
#Region "Mencoder"
                        ' Channel labels become a channels filter; "Auto" or any other text gives
                        ' no filter, so the source layout is kept.
                        achana = cPreset.AudioChannels
                        Select Case achana
                            Case "Stereo"
                                achanf1 = "-af channels=" & 2
                            Case "Mono"
                                achanf1 = "-af channels=" & 1
                            Case "5.1"
                                achanf1 = "-af channels=" & 6
                            Case Else
                                achanf1 = ""
                        End Select


                        ' AMR rates are given in kbit/s and multiplied by 1000; every rate is then
                        ' rounded up to an even number. So 95 becomes 96, and an AMR rate of
                        ' "12.2" becomes 12200.
                        If IsNumeric(cPreset.AudioBitRate) Then
                            Dim abitrate As String = cPreset.AudioBitRate
                            If acodec = "amr" Then
                                abitrate = abitrate * 1000
                            End If
                            abitrate = CInt(abitrate)
                            If abitrate Mod 2 <> 0 Then
                                abitrate = abitrate + 1
                            End If

                            abit = ":abitrate=" & abitrate
                            abitconfpip_mencp = "-lameopts cbr:br=" & abitrate
                        Else
                            abit = ""
                            abitconfpip_mencp = ""
                        End If

                        ' The sample rate is passed as -srate only when it is numeric, such as
                        ' "44100".
                        If IsNumeric(cPreset.AudioSimpleRate) Then
                            srate = cPreset.AudioSimpleRate
                            srate = "-srate " & srate
                        Else
                            srate = ""
                        End If


                        ' Only mp3 uses the LAME options, with constant bit rate; the others use
                        ' lavc with ":abitrate". A codec not listed, such as "wav" or "vorbis",
                        ' gives no codec options here.
                        Select Case acodec
                            Case "mp3"
                                ac = String.Format("{0} {1} -oac mp3lame {2}", achanf1, srate, abitconfpip_mencp)

                            Case "aac"
                                ac = String.Format("{0} {1} -oac lavc -lavcopts acodec=aac:aglobal=1{2}", achanf1, srate, abit)
                            Case "ac3"
                                ac = String.Format("{0} {1} -oac lavc -lavcopts acodec=ac3{2}", achanf1, srate, abit)
                            Case "wma"
                                ac = String.Format("{0} {1} -oac lavc -lavcopts acodec=wmav2{2}", achanf1, srate, abit)
                            Case "mp2"
                                ac = String.Format("{0} {1} -oac lavc -lavcopts acodec=mp2{2}", achanf1, srate, abit)
                            Case "amr"
                                ' AMR always forces mono with its own channels filter, so the
                                ' preset's channel setting is not used for it.
                                ac = String.Format("-af channels=1 {1} -oac lavc -lavcopts acodec=libamr_nb{0}", abit, srate)
                        End Select


                        ' For a single item that is not audio-only: with UseAudioID and more than
                        ' one audio stream, -aid picks the stream; with a single vorbis stream,
                        ' the WAV made by DumpAudio2Wav is fed in with -audiofile; without
                        ' UseAudioID, the user's AudioFile replaces the source audio. Backslashes
                        ' in these paths become forward slashes.
                        If isJoinAllVideoFiles = False Then
                            If cItem.MediaFileType <> Mplayer.MediaFileType.AudioOnly Then
                                '判断原音频信息是否是vorbis
                                With cItem.Audio
                                    If .UseAudioID Then
                                        'True audio ID
                                        If .Count > 1 Then
                                            ac = "-aid " & .AudioID & " " & ac
                                        Else
                                            If cItem.AudioIsVorbis Then
                                                '如果原音频是vorbis的编码需要修复丢失帧的问题
                                                ac = ac & " -audiofile """ & cItem.AudioIsVorbis_DumpFileWAV.Replace("\", "/") & """"
                                            End If

                                        End If

                                    Else
                                        ac = ac & " -audiofile """ & .AudioFile.Replace("\", "/") & """"
                                    End If
                                End With
                            End If
                        End If


#End Region
                    Case which.FFMpeg
#Region "ffmpeg"

                        ' ffmpeg codec names for the preset's audio codec; a codec not listed
                        ' gives no -acodec option, and ffmpeg then chooses one itself.
                        Select Case acodec
                            Case "mp3"
                                acodec_ffmpeg = "-acodec libmp3lame"
                            Case "wma"
                                acodec_ffmpeg = "-acodec wmav2"
                            Case "wav"
                                acodec_ffmpeg = "-acodec pcm_s16le"
                            Case "vorbis"
                                acodec_ffmpeg = "-acodec vorbis -strict experimental  -aq 200"
                            Case Else
                                acodec_ffmpeg = ""
                        End Select

                        achana = cPreset.AudioChannels
                        Select Case achana
                            Case "Stereo"
                                achanf1 = "-ac " & 2
                            Case "Mono"
                                achanf1 = "-ac " & 1
                            Case "5.1"
                                achanf1 = "-ac " & 6
                            Case Else
                                achanf1 = ""
                        End Select

                        ' Vorbis uses the quality option -aq 200 set above instead of a bit rate,
                        ' so any preset bit rate is ignored for it.
                        If acodec = "vorbis" Then
                            abit = ""
                        Else
                            If IsNumeric(cPreset.AudioBitRate) Then
                                abit = cPreset.AudioBitRate
                                abit = CInt(abit)
                                If abit Mod 2 <> 0 Then
                                    abit = abit + 1
                                End If
                                abit = "-ab " & abit & "k"
                            Else
                                abit = ""
                            End If
                        End If


                        ' The sample rate becomes -ar only when it is numeric.
                        If IsNumeric(cPreset.AudioSimpleRate) Then
                            srate = cPreset.AudioSimpleRate
                            srate = "-ar " & srate
                        Else
                            srate = ""
                        End If

                        ' The order is codec, channels, bit rate and then sample rate; empty parts
                        ' just leave extra spaces.
                        ac = String.Format("{0}  {1} {2} {3}", acodec_ffmpeg, achanf1, abit, srate)
                        '-acodec -ac ' -ar -ab
#End Region
                    Case which.AMV
#Region "amv audio"
                        ' The AMV tool always gets 22050 Hz mono, whatever the preset's audio
                        ' settings are.
                        ac = "-ar 22050 -ac 1"
#End Region
                End Select

            Else
                ' With audio off, each tool gets its own no-audio switch.
                Select Case WhichConverter
                    Case which.Mencoder
                        '不开启音频
                        ac = "-nosound"
                    Case which.FFMpeg, which.AMV
                        '不开启音频
                        ac = "-an"
                End Select
            End If


            Return ac

        End Function
        ''' <summary>
        ''' Builds mencoder subtitle options, for single items with subtitles on only: an external
        ''' file with -sub, or an embedded track with -sid when UseSubtitleID is set. Position,
        ''' delay, scale, code page and the optional font are the same in both cases. The result is
        ''' empty otherwise.
        ''' </summary>
        Private Function get_args_subtitle() As String
            Dim subtiles As String = ""
            If isJoinAllVideoFiles = False Then
                If cItem.Subtitle.Enabled Then
                    With cItem.Subtitle
                        If .UseSubtitleID = False Then
                            ' A Delay of 2 shows the subtitles 2 seconds later, as in the preview
                            ' (Debian's mencoder drops every subtitle at a negative -subdelay).
                            ' Encoding is a code-page number, so 1252 becomes "cp1252". A font file
                            ' is read as a file only with fontconfig off; with none, fontconfig picks.
                            subtiles = "-subpos " & .Pos & " -subdelay " & .Delay & " -subfont-text-scale " & .Size & " -subcp cp" & .Encoding & If(.FontPath <> "", " -nofontconfig -font """ & .FontPath & """", "") & " -sub """ & .SubtitleFile & """"
                        Else
                            subtiles = "-subpos " & .Pos & " -subdelay " & .Delay & " -subfont-text-scale " & .Size & "  -subcp cp" & .Encoding & If(.FontPath <> "", " -nofontconfig -font """ & .FontPath & """", "") & " -sid " & .SubtitleID

                        End If
                    End With
                End If
            End If

            Return subtiles
        End Function

        ''' <summary>
        ''' Builds the seek and length options and sets duration_seconds, the length progress is
        ''' measured against. Joining adds up the numeric merge durations and returns no options.
        ''' For a single item, registered non-Lite builds use the full play time or the trim range;
        ''' other builds limit the output to 60 seconds. The value is also stored in
        ''' cItem.ConvertedDuration.
        ''' </summary>
        Private Function get_args_trim() As String
            Dim trim As String = ""

            If isJoinAllVideoFiles Then
                For Each str As String In cVideoMergeInfo.Duration
                    If IsNumeric(str) Then
                        ' Durations are added as numbers, and non-numeric entries are skipped.
                        duration_seconds = duration_seconds + str
                    End If
                Next
            Else
                If Reg.Registered And App.VersionType <> AppVersionType.Lite Then

                    ' PlayTime is in milliseconds, so 95500 gives 96 once CInt rounds 95.5 to the
                    ' even value.
                    duration_seconds = CInt(cItem.MediaInfo.General(0).PlayTime / 1000)

                    If cItem.Trim.Enabled Then
                        'True trim
                        With cItem.Trim
                            ' The -endpos value is a length, not an end time: a trim from 30 to 75
                            ' gives "-ss 30 -endpos 45".
                            duration_seconds = .EndTime - .StartTime
                            trim = "-ss " & .StartTime & " -endpos " & duration_seconds
                        End With
                    End If
                Else
                    '未注册
                    If cItem.Trim.Enabled Then
                        'True trim
                        With cItem.Trim

                            ' Builds that are unregistered or Lite cap a trim at 60 seconds, so a
                            ' trim from 30 to 200 gives "-ss 30 -endpos 60".
                            If .EndTime - .StartTime > 60 Then
                                duration_seconds = 60
                            Else
                                duration_seconds = .EndTime - .StartTime
                            End If

                            trim = "-ss " & .StartTime & " -endpos " & duration_seconds
                        End With

                    Else
                        '不做剪切
                        'or
                        '未注册，剪切60秒

                        Dim vdu As Integer = CInt(cItem.MediaInfo.General(0).PlayTime / 1000)

                        ' Without a trim, a source longer than 60 seconds is cut to its first 60
                        ' seconds, and a shorter one is converted whole with no options.
                        If vdu > 60 Then
                            '视频时长大于60秒，剪切60秒
                            duration_seconds = 60
                            trim = "-ss 0 -endpos " & duration_seconds
                        Else
                            duration_seconds = vdu
                            trim = ""
                        End If

                    End If
                End If

                ' ffmpeg and the AMV tool use -t for the length, so "-ss 30 -endpos 45" becomes
                ' "-ss 30 -t 45".
                If WhichConverter = which.FFMpeg Or WhichConverter = which.AMV Then
                    trim = trim.Replace("endpos", "t")
                End If

                ' Only single items get this value; in join mode cItem is Nothing.
                cItem.ConvertedDuration = duration_seconds
            End If
            Return trim
        End Function
        ''' <summary>
        ''' Assembles the full command line for the chosen tool from the parts built by the get_
        ''' methods.
        ''' </summary>
        Private Function GetArgs() As String

            Try
                Dim args As String = ""
                ' Trim is built first because it sets duration_seconds and ConvertedDuration,
                ' which the output handlers need. Audio and video follow, since the AMV branch
                ' below also needs ac.
                Dim trim As String = get_args_trim()
                Dim ac As String = get_args_oac()
                Dim vc As String = get_args_ovc()


                Select Case WhichConverter
                    Case which.Mencoder
#Region "mencoder args"
                        Dim SubTitles As String
                        Dim io As String

                        io = get_args_io()
                        SubTitles = get_args_subtitle()
                        Dim delay As String = get_delay()


                        ' mencoder order: input and output, then video, audio, trim, subtitles and
                        ' delay.
                        args = io & " " & vc & " " & ac & " " & trim & " " & SubTitles & delay
#End Region
                    Case which.FFMpeg
#Region "ffmpeg args"
                        ' Formats other than HTML5 drop the video with -vn, giving audio-only
                        ' output, and ignore vc. Trim goes before -i, so -ss and -t apply to the
                        ' input.
                        If cProfile.Format <> "HTML5" Then
                            '-map_metadata
                            args = String.Format("{0} -i ""{1}"" {2}  -vn -y ""{3}""", trim, input_file, ac, output_file)
                        End If

                        If cProfile.Format = "HTML5" Then
                            'Mp3
                            'HTML5 Video
                            'ffmpeg  -ss 5 -t 10 -i uuu_dianying_height10.mp4 -acodec libmp3lame  -s 320x240 -vcodec libx264 -vprofile baseline -b 120k -r 10 -y aa.mp4
                            'ffmpeg  -i uuu_dianying_height10.mp4 -acodec libfaac  -s 320x240 -vcodec libx264 -vprofile baseline -b 120k -r 10 -y aa.mp4
                            args = String.Format("{0} -i ""{1}"" {2} {3} -y ""{4}""", trim, input_file, vc, ac, output_file)
                        End If

#End Region
                    Case which.AMV
#Region "AMV"
                        'ffmpeg -y -i Home.Front.No.06.mpg -s 320x240 -acodec adpcm_ima_amv -ar 22050 -ac 1 -vcodec amv -r 16 -f amv Home.Front.No.06.amv
                        Dim amvvidoe As String = String.Format("-s {0}x{1} -r 16 -vcodec amv -qmin 3 -qmax 3", cPreset.VideoWidth, cPreset.VideoHeight)
                        args = String.Format("{0} -i ""{1}"" -f amv {2} {3} -y ""{4}""", trim, input_file, amvvidoe, ac, output_file)
#End Region
                End Select

                ' Any exception returns an empty argument string, and StartConvert then marks the
                ' item Error instead of starting the tool.
                Return args.Trim
            Catch ex As Exception
                Debug(ex.ToString)
                Return ""
            End Try

        End Function

        ''' <summary>
        ''' Prepares a single-item job. It chooses ffmpeg for the Audio and HTML5 formats and for
        ''' audio-only sources, the AMV tool for the AMV format, and mencoder otherwise. The output
        ''' path is built from the convert folder, the item's safe name and the preset extension.
        ''' </summary>
        Public Sub New(ByVal ConvertItem As ctl_convert_item, ByVal ConvertProfile As Profile.ProfileInfo, ByVal ConvertPreset As Profile.Preset, ByVal lblOutput As Label, ByVal isMergeFile As Boolean)
            Debug("######### New [Normal] #########")
            cItem = ConvertItem
            cProfile = ConvertProfile
            cPreset = ConvertPreset
            cLable = lblOutput
            isMerge = isMergeFile

            ' AMV is tested last, so an audio-only source with the AMV format still uses the AMV
            ' tool.
            WhichConverter = which.Mencoder
            If cProfile.Format = "Audio" Or cProfile.Format = "HTML5" Or cItem.MediaFileType = Mplayer.MediaFileType.AudioOnly Then
                WhichConverter = which.FFMpeg
            End If
            If cProfile.Format = "AMV" Then
                WhichConverter = which.AMV
            End If

            input_file = cItem.InputFullName
            Dim outputFolder As String = Tools.CheckFolderPath(Config.ConvertPath)
            Dim extName As String = cPreset.Extension
            Dim safeName As String = cItem.SafeName


            output_file = String.Format("{0}{1}.{2}", outputFolder, safeName, extName)

            ' If the output path would equal the input path, a time-based suffix is added to the
            ' name so that the tool does not write over its own source.
            If input_file = output_file Then
                output_file = safeName & Tools.GetAutoNameFromTime(False)
                output_file = String.Format("{0}{1}.{2}", outputFolder, output_file, extName)
            End If
            ' The item records the final name before the MKV rename below, while the tool itself
            ' writes to the "__tmp__" file.
            ConvertItem.OutputFullName = output_file

            isJoinAllVideoFiles = False

            ' MKV output is first written under a "__tmp__" name. After the run, StartConvert uses
            ' mkvmerge to copy it to the name without that prefix, then deletes the temporary
            ' file.
            If cProfile.Format = "MKV" Then
                '需要压缩,不能直接输出mkv，增加临时文件名
                safeName = "__tmp__" & safeName
                output_file = String.Format("{0}{1}.{2}", outputFolder, safeName, extName)
            End If

        End Sub


        ''' <summary>
        ''' Prepares a job that joins every file in videoMergeInfo with mencoder into one file named
        ''' "merge" plus a time stamp in the convert folder. Gaps in the preset copy, a non-numeric
        ''' bit rate or a size of 0 or less, are filled from firstItem's media info.
        ''' </summary>
        Public Sub New(ByVal videoMergeInfo As VideoMergeInfo, ByVal lblOutput As Label, ByVal progressTotal As ctl_progressbar, ByVal firstItem As ctl_convert_item)
            Debug("######### New [Merge] #########")
            ' A copy: the gaps filled in below must not change the preset chosen for later runs.
            cPreset = videoMergeInfo.Preset.Copy()
            cProfile = videoMergeInfo.Profile
            Me.cLable = lblOutput



            '''''''''''''''''''''''''''''''''''''
            'Check all parameters has been load
            'For mergevideo
            '这个自动任务 Merge 时丢失了所有的item 
            'item.Mediainfo 不能获取
            '错误发生，强制用第一个有效的视频信息来弥补
            '''''''''''''''''''''''''''''''''''''
            With cPreset
                ' The video BitRate in bits per second becomes kbit/s; without it the first number
                ' after "bit rate :" in the video Inform text is used. If neither gives a number
                ' the rate stays empty.
                If Not IsNumeric(.VideoBitRate) Then
                    Dim vbitrate As String = ""
                    With firstItem.MediaInfo.Video(0)

                        Dim vBit As String = .BitRate
                        If vBit <> "" Then
                            vbitrate = CInt(vBit / 1000)
                        Else
                            Dim ss As String = .Inform
                            Dim _tmp As String = Tools.GetRegExp(ss, "bit[\s]+rate\s*:.*")
                            _tmp = Tools.GetRegExp(_tmp, "\d[\d ]*").Replace(" ", "")
                            If IsNumeric(_tmp) Then vbitrate = _tmp
                        End If
                    End With
                    .VideoBitRate = vbitrate
                End If

                ' A size of 0 or less, such as the "0" default, is replaced by the first item's
                ' source width and height.
                If CDbl(.VideoWidth) <= 0 Or CDbl(.VideoHeight) <= 0 Then
                    '分辨率也出现丢失
                    .VideoWidth = firstItem.MediaInfo.Video(0).Width
                    .VideoHeight = firstItem.MediaInfo.Video(0).Height
                End If
            End With
            cVideoMergeInfo = videoMergeInfo

            isJoinAllVideoFiles = True
            joinProcessBar = progressTotal
            ' Built on the convert thread: the bar is shown, and later moved, on its own thread.
            joinProcessBar.Invoke(Sub() joinProcessBar.Visible = True)
            ' Joining always uses mencoder, whatever the format.
            WhichConverter = which.Mencoder

            Dim outputFolder As String = Tools.CheckFolderPath(Config.ConvertPath)
            Dim videoFileName As String = ""
            If cProfile.Format = "MKV" Then
                '需要压缩,不能直接输出mkv，增加临时文件名
                videoFileName = "__tmp__" & videoFileName
            End If
            ' The result is the convert folder, then "__tmp__" for MKV, then "merge", the
            ' time-based name and the preset extension, so an MKV join first writes "__tmp__merge"
            ' followed by the time stamp and ".mkv".
            output_file = String.Format("{0}{1}{2}{3}.{4}", outputFolder, videoFileName, "merge", Tools.GetAutoNameFromTime(False), cPreset.Extension)
        End Sub
        ''' <summary>
        ''' Runs mkvmerge to copy input to output with compression set to none on every track, and
        ''' waits for it to finish. Track ids 0 up to the count minus 1 are listed, with the count
        ''' taken from MediaInfo on the input file. Errors are only logged.
        ''' </summary>
        Private Sub MKVMerge_ClearCompression(ByVal input As String, ByVal output As String)

            Try
                ShowProgress(0)

                Dim args As String = ""
                Dim trackCount As Integer = 10

                ' Video, audio and text tracks are counted together, because mkvmerge numbers all
                ' of them in one sequence.
                Dim m As New MediaInfoWrapper.MediaInfo(input)
                With m
                    trackCount = .VideoCount + .AudioCount + .TextCount
                End With


                Dim argsCompression As New System.Text.StringBuilder
                With argsCompression
                    .Append(String.Format(" -o ""{0}""", output.Replace("\", "\\")))
                    ' For three tracks this appends "--compression" "0:none", "1:none" and
                    ' "2:none", followed by the quoted input file.
                    For i As Integer = 0 To trackCount - 1
                        'e.g.
                        '--compression 2:none --compression 3:none
                        .Append(String.Format(" ""--compression"" ""{0}:none"" ", i))
                    Next

                    .Append(String.Format("""{0}""", input.Replace("\", "\\")))
                    '-o "e:\tmp\a.mkv" --compression 0:none --compression 1:none

                    args = argsCompression.ToString
                End With

                Debug("###### MKVMerge ######")
                Debug(args)
                Debug("###### MKVMerge ######")

                ' Storing the process in the shared field lets StopConvert kill mkvmerge as well.
                process = New System.Diagnostics.Process
                With process
                    With .StartInfo
                        .FileName = mkvmerge_path
                        .UseShellExecute = False
                        .RedirectStandardOutput = True
                        .RedirectStandardError = True
                        .CreateNoWindow = True
                        .Arguments = args
                        .WorkingDirectory = Application.StartupPath
                    End With
                    AddHandler .OutputDataReceived, AddressOf MKVMergeOutputDataHandler
                    AddHandler .ErrorDataReceived, AddressOf MKVMergeOutputDataHandler
                    .Start()
                    .BeginOutputReadLine()
                    .BeginErrorReadLine()

                    ' WaitForExit blocks the calling thread until mkvmerge ends; meanwhile the
                    ' output events arrive on thread-pool threads.
                    .WaitForExit()
                    .Dispose()
                End With

            Catch ex As Exception
                Debug(ex.ToString)
            End Try

        End Sub
        ''' <summary>
        ''' Writes a copy of the input with no audio, tags or chapters, and with compression off on
        ''' every track, to a random tmp_*.mkv in the user data folder. The path is then stored in
        ''' cItem.AudioIsVorbis_DumpFileMKV, which get_args_io uses as mencoder's input. The track
        ''' count comes from the item's media info.
        ''' </summary>
        Private Sub MKVMerge_DumpVideo()

            '--no-audio --no-track-tags --no-chapters -o output_video.mkv example1.mkv

            Try
                ShowProgress(0)

                Dim args As String
                ' GetRandomFileName gives a fresh name on each call, so repeated runs do not reuse
                ' the same dump file.
                Dim outputMkv As String = System.IO.Path.Combine(Config.UserAppDataPath, "tmp_" & System.IO.Path.GetRandomFileName & ".mkv")
                Dim trackCount As Integer
                Dim argsCompression As New System.Text.StringBuilder
                With cItem.MediaInfo
                    trackCount = .VideoCount + .AudioCount + .TextCount
                    For i As Integer = 0 To trackCount - 1
                        '--compression 2:none --compression 3:none
                        argsCompression.Append(String.Format(" ""--compression"" ""{0}:none"" ", i))
                    Next
                End With
                ' The track options go between the output options and the input file, in the same
                ' form as in MKVMerge_ClearCompression.
                args = String.Format(" -o ""{0}"" --no-audio --no-track-tags --no-chapters {1} ""{2}""", outputMkv.Replace("\", "\\"), argsCompression.ToString, input_file.Replace("\", "\\"))


                Debug("##Dump video: " & args)
                process = New System.Diagnostics.Process
                With process
                    With .StartInfo
                        .FileName = mkvmerge_path
                        .UseShellExecute = False
                        .RedirectStandardOutput = True
                        .RedirectStandardError = True
                        .CreateNoWindow = True
                        .Arguments = args
                        .WorkingDirectory = Config.UserAppDataPath
                    End With
                    AddHandler .OutputDataReceived, AddressOf MKVMergeOutputDataHandler
                    AddHandler .ErrorDataReceived, AddressOf MKVMergeOutputDataHandler
                    .Start()
                    .BeginOutputReadLine()
                    .BeginErrorReadLine()

                    .WaitForExit()
                    .Dispose()
                    ' The path is stored once the process has exited, whatever its exit code was.
                    cItem.AudioIsVorbis_DumpFileMKV = outputMkv
                    Debug(outputMkv)
                End With
            Catch ex As Exception
                Debug(ex.ToString)
            End Try
        End Sub
        ''' <summary>
        ''' 获取MkvMerge输出
        ''' </summary>
        ''' <param name="sendingProcess"></param>
        ''' <param name="outLine"></param>
        Private Sub MKVMergeOutputDataHandler(ByVal sendingProcess As Object, ByVal outLine As System.Diagnostics.DataReceivedEventArgs)
            ' Shows each mkvmerge line on the label and turns its progress lines into a progress
            ' value. Lines are put in lower case first, so "Progress: 42%" matches the "progress:"
            ' prefix and gives 42.
            Try

                If Not String.IsNullOrEmpty(outLine.Data) Then
                    Dim newline As String = outLine.Data.ToString.Trim.ToLower

                    Try
                        Debug(newline)

                        ' The handler runs off the UI thread, so the label is changed through
                        ' BeginInvoke.
                        cLable.BeginInvoke(Sub() cLable.Text = "Preparing=> " & newline)
                        If newline.StartsWith("progress:") Then
                            Dim pos As String = Tools.GetRegExp(newline, "\d+").Trim
                            If pos <> "" Then
                                If IsNumeric(pos) Then
                                    ' Only values below 100 are forwarded; the item is not marked
                                    ' complete by this preparation step.
                                    If CDbl(pos) < 100 Then
                                        ShowProgress(CInt(pos))
                                    End If
                                End If
                            End If
                        End If


                    Catch ex As Exception

                    End Try
                End If
            Catch ex As Exception
                Debug(ex.ToString)
            End Try
        End Sub
        ''' <summary>
        ''' Uses mplayer to decode the source audio to a random tmp_*.wav and stores its full path
        ''' in cItem.AudioIsVorbis_DumpFileWAV, which get_args_oac passes with -audiofile. Nothing
        ''' is done when the item's audio is off.
        ''' </summary>
        Private Sub DumpAudio2Wav()
            Try
                If cItem.Audio.Enable = False Then
                    Exit Sub
                End If

                ShowProgress(0)


                Dim args As String
                Dim OutputAudioFile As String = "tmp_" & System.IO.Path.GetRandomFileName & ".wav"
                Dim OutputAudioFullName As String = System.IO.Path.Combine(Config.UserAppDataPath, OutputAudioFile)
                ' pcm:file gets only the file name, and the working directory is the user data
                ' folder, so the file is written at OutputAudioFullName.
                args = String.Format(" ""{0}"" -ao pcm:file={1} -vc null -vo null", input_file, OutputAudioFile)
                Debug("##Dump audio: " & args)
                process = New System.Diagnostics.Process
                With process
                    With .StartInfo
                        .FileName = mplayer_path
                        .UseShellExecute = False
                        .RedirectStandardOutput = True
                        .RedirectStandardError = True
                        .CreateNoWindow = True
                        .Arguments = args
                        .WorkingDirectory = Config.UserAppDataPath
                    End With
                    AddHandler .OutputDataReceived, AddressOf DumpAudio2Wav_OutputDataHandler
                    AddHandler .ErrorDataReceived, AddressOf DumpAudio2Wav_OutputDataHandler
                    ' The line counter starts at 0 for each dump, so the first line parsed is the
                    ' 20th.
                    count = 0
                    .Start()
                    .BeginOutputReadLine()
                    .BeginErrorReadLine()

                    .WaitForExit()
                    .Dispose()
                    cItem.AudioIsVorbis_DumpFileWAV = OutputAudioFullName
                    Debug(OutputAudioFullName)
                End With
            Catch ex As Exception
                Tools.log(ex.ToString, True)
            End Try
        End Sub

        ''' <summary>
        ''' Parses mplayer's status lines into progress while audio is dumped, so the item's bar
        ''' moves during this step.
        ''' </summary>
        Private Sub DumpAudio2Wav_OutputDataHandler(ByVal sendingProcess As Object, ByVal outLine As System.Diagnostics.DataReceivedEventArgs)
            If Not String.IsNullOrEmpty(outLine.Data) Then
                Dim newline As String = outLine.Data.ToString.Trim.ToLower

                Try
                    count = count + 1

                    ' Only every 20th line is parsed, which thins out label and progress updates.
                    If count Mod 20 <> 0 Then
                        Exit Sub
                    End If
                    '重新计算进度
                    'e.g. A: 197.8 (00:03:17.8) of 232.1

                    Dim pos As String = Tools.GetRegExp(newline, "A:[\s\d\.]+")
                    ' For a matching status line, the first number in it is read as seconds,
                    ' multiplied by 1000 and compared with the play time in milliseconds less 10.
                    ' At 116.0 seconds of a 232000 ms file that gives 116000 / 231990, which is
                    ' 50%.
                    If pos <> "" Then
                        pos = Tools.GetRegExp(newline, "[\d\.]+").Trim
                        If pos <> "" Then

                            If IsNumeric(pos) Then
                                cLable.BeginInvoke(Sub() cLable.Text = "Dump audio => " & newline)

                                ' Subtracting 10 ms keeps the last position reports from coming
                                ' out above the total.
                                Dim total As Long = CLng(cItem.MediaInfo.General(0).PlayTime - 10)

                                Dim videoNowpos As Long = CLng(Double.Parse(pos, Globalization.CultureInfo.InvariantCulture) * 1000)
                                ' Positions at or past the total are ignored, so this handler
                                ' never sends 100%.
                                If videoNowpos < total Then

                                    Dim percent As Integer = System.Math.Truncate(videoNowpos / total * 100)
                                    Debug(String.Format("Total Duration:{0}, Pos:{1}, PosMilli:{2}, Percent:{3}", total, pos, videoNowpos, percent))
                                    ShowProgress(percent)

                                End If
                            End If
                        End If
                    End If
                Catch ex As Exception
                    Debug(ex.ToString)

                End Try

            End If
        End Sub


        ''' <summary>
        ''' Before a mencoder run on a single item, makes the intermediate files the item needs.
        ''' Vorbis audio gets a video-only MKV dump and then a WAV dump; header stripping gets an
        ''' uncompressed copy at HeaderStripping_FullName. ffmpeg jobs, AMV jobs and joins skip this
        ''' step.
        ''' </summary>
        Private Sub CheckSpecialCase()
            '专用
            '检查视频的源格式
            Debug("Check special case...[Start]")
            If WhichConverter = which.Mencoder Then
                If isJoinAllVideoFiles = False Then
                    If Not cItem Is Nothing Then

                        With cItem
                            ' Vorbis is tested before header stripping, so an item with both flags
                            ' gets only the vorbis dumps, and the WAV dump is skipped if a stop
                            ' arrived during the MKV dump.
                            If .AudioIsVorbis Then
                                'is vorbis audio stream
                                MKVMerge_DumpVideo()
                                If stopped Then Exit Sub
                                DumpAudio2Wav()

                            ElseIf .HeaderStripping Then
                                'mp4不能使用mencoder进行转码 先修复其Header
                                MKVMerge_ClearCompression(cItem.InputFullName, cItem.HeaderStripping_FullName)
                            End If
                        End With

                    End If
                End If
            End If
            Debug("Check special case...[End]")
        End Sub

        ''' <summary>
        ''' Runs the whole job on the calling thread: preparation, argument building, the tool run
        ''' (blocking until it exits), then, unless stopped, the AMV header patch or the MKV
        ''' recompression, and finally temp-file cleanup. Failures reach the outer Catch, which
        ''' marks the item Error.
        ''' </summary>
        Sub StartConvert()
            Dim cmd As String
            Dim exeCMD As String

            Try

                ' Progress 0 also sets the item's status to Converting through ShowProgress.
                stopped = False
                ShowProgress(0)


                '=========
                '修复源文件
                '=========
                CheckSpecialCase()

                ' A stop during preparation removes the intermediate files and ends without
                ' running the tool.
                If stopped Then
                    DeleteTempFiles()
                    Exit Sub
                End If

                ' Progress is reset again because the preparation steps moved the bar.
                ShowProgress(0)

                If stopped = False Then
                    Debug("######### Start Converting #########")

                    exeCMD = mencoder_path
                    Select Case WhichConverter
                        Case which.Mencoder
                            exeCMD = mencoder_path
                        Case which.FFMpeg
                            exeCMD = ffmpeg_path
                        Case which.AMV
                            exeCMD = amvconvert_path
                    End Select


                    ' GetArgs runs after CheckSpecialCase, because get_args_io and get_args_oac
                    ' read the dump paths that the preparation step stores on the item.
                    cmd = GetArgs().Trim

                    Debug(cmd)

                    ' The temp files are removed before the exception leaves this method.
                    If cmd = "" Then
                        DeleteTempFiles()
                        Throw New InvalidOperationException("No arguments were built.")
                    End If


                    ' The output events are wired before Start, and BeginOutputReadLine and
                    ' BeginErrorReadLine start the asynchronous reads of both streams.
                    process = New System.Diagnostics.Process
                    With process
                        With .StartInfo
                            .FileName = exeCMD
                            .UseShellExecute = False
                            .RedirectStandardOutput = True
                            .RedirectStandardError = True
                            .CreateNoWindow = True
                            .Arguments = cmd
                            .WorkingDirectory = Application.StartupPath
                        End With
                        AddHandler .OutputDataReceived, AddressOf OutputDataHandler
                        AddHandler .ErrorDataReceived, AddressOf OutputDataHandler
                        .Start()
                        .BeginOutputReadLine()
                        .BeginErrorReadLine()

                        .WaitForExit()
                        .Dispose()
                        ' The follow-up steps run only if StopConvert was not called during the
                        ' tool run.
                        If stopped = False Then

                            Try
                                ' In AMV compatible mode the output header is patched after the
                                ' tool has finished; failures here are ignored.
                                If WhichConverter = which.AMV Then
                                    '添加AMV参数
                                    If Config.ConvertAMVCompatibleMode Then
                                        Debug("# AMV Compatible Mode=>Write header...[Start]")
                                        Update_AMV_Header.UpdateHeader(output_file)
                                        Debug("# AMV Compatible Mode=>Write header...[End]")
                                    End If

                                End If
                            Catch ex As Exception

                            End Try


                            Try

                                ' mkvmerge copies the "__tmp__" file to the final name with
                                ' compression off. Only then is the item marked complete at 100,
                                ' and the temporary file is deleted. Errors in this step are
                                ' swallowed.
                                If cProfile.Format = "MKV" Then
                                    '压缩mkv 保存新文件命名mkv
                                    MKVMerge_ClearCompression(output_file, output_file.Replace("__tmp__", ""))

                                    '清除临时文件
                                    ShowProgress(100, True)
                                    If IO.File.Exists(output_file) Then IO.File.Delete(output_file)

                                End If

                            Catch ex As Exception

                            End Try

                        End If
                    End With

                    ' In join mode this also deletes the source files listed in the merge info.
                    DeleteTempFiles()

                    Debug("######### End Converting #########")

                End If

            Catch ex As Exception
                If cItem IsNot Nothing Then cItem.ConvertStatus = ConvertStatus.Error
                Debug(ex.ToString)
            End Try
        End Sub

        ''' <summary>
        ''' Sets stopped and kills the current child process if it is still running. Errors, such as
        ''' a process that has already been disposed, are ignored. The label is then reset to the
        ''' ready text on its own thread.
        ''' </summary>
        Public Sub StopConvert()
            stopped = True
            Try

                If process IsNot Nothing Then
                    If process.HasExited = False Then
                        process.Kill()

                    End If
                End If
            Catch ex As Exception

            End Try

            cLable.BeginInvoke(Sub() cLable.Text = Lang.commReady)
        End Sub
        ''' <summary>
        ''' Join mode deletes every merge input file, each in its own Try. Single mode deletes the
        ''' two vorbis dumps, which share one Try, and the header-stripped copy, each only if it
        ''' exists.
        ''' </summary>
        Private Sub DeleteTempFiles()
            '删除merge的文件
            '删除vorbis相关的文件
            'HeaderStripping 文件
            Debug("### Delete temp files [Start] ###")

            ' In join mode these are the files that were joined, not intermediate copies.
            If isJoinAllVideoFiles Then
                For Each file As String In cVideoMergeInfo.FullName
                    Try
                        System.IO.File.Delete(file)
                        Debug("" & vbTab & "Delete=>" & file)
                    Catch ex As Exception
                        Debug("" & vbTab & "Delete Error" & ex.ToString)
                    End Try

                Next
            Else
                If Not cItem Is Nothing Then
                    With cItem
                        ' These flags are the same ones CheckSpecialCase used, so only files it
                        ' could have made are deleted.
                        If .AudioIsVorbis Then
                            Try
                                If IO.File.Exists(.AudioIsVorbis_DumpFileMKV) Then
                                    IO.File.Delete(.AudioIsVorbis_DumpFileMKV)
                                    Debug("" & vbTab & "Delete=>" & .AudioIsVorbis_DumpFileMKV)
                                End If

                                If IO.File.Exists(.AudioIsVorbis_DumpFileWAV) Then
                                    IO.File.Delete(.AudioIsVorbis_DumpFileWAV)
                                    Debug("" & vbTab & "Delete=>" & .AudioIsVorbis_DumpFileWAV)
                                End If

                            Catch ex As Exception
                                Debug("" & vbTab & "Delete Error" & ex.ToString)
                            End Try
                        End If

                        If cItem.HeaderStripping Then
                            Try
                                If IO.File.Exists(.HeaderStripping_FullName) Then
                                    IO.File.Delete(.HeaderStripping_FullName)
                                    Debug("" & vbTab & "Delete=>" & .HeaderStripping_FullName)
                                End If
                            Catch ex As Exception
                                Debug("" & vbTab & "Delete Error" & ex.ToString)
                            End Try
                        End If
                    End With

                End If
            End If
            Debug("### Delete temp files [End] ###")
        End Sub


        ''' <summary>
        ''' Parses each output line of the running tool, on a thread-pool thread, into label text,
        ''' progress and status. mencoder "pos:" lines give seconds, and ffmpeg or AMV lines give
        ''' "time=". The percentage is seconds divided by duration_seconds times 100, so 45 seconds
        ''' of a 90-second run gives 50.
        ''' </summary>
        Private Sub OutputDataHandler(ByVal sendingProcess As Object, ByVal outLine As System.Diagnostics.DataReceivedEventArgs)
            If Not String.IsNullOrEmpty(outLine.Data) Then
                Dim newline As String = outLine.Data.ToString.Trim.ToLower
                'mencoder output 
                Try
                    Select Case WhichConverter
                        Case which.Mencoder
#Region "Mencoder Output"
                            '----------------------------------------
                            '-          Mencoder ReadOutput          -
                            '-----------------------------------------

                            If newline.StartsWith("pos:") Then
                                ''pos:    1.0s 0f (drop:0 run now:0) 1/ 76 2.8s 387kbps EDT
                                cLable.BeginInvoke(Sub() cLable.Text = newline)

                                ' From "pos:   45.2s ..." the pattern takes "pos:   45.2", and
                                ' removing the prefix leaves "45.2".
                                Dim pos As String = Tools.GetRegExp(newline, "\bpos:\s*\d*.?\d*").Replace("pos:", "").Trim
                                If pos <> "" Then

                                    If IsNumeric(pos) Then
                                        Dim percent As Double
                                        percent = Double.Parse(pos, Globalization.CultureInfo.InvariantCulture) / duration_seconds * 100
                                        ' Percentages above 100 are dropped, and the Double is
                                        ' rounded when it is passed to the Integer parameter.
                                        If percent <= 100 Then
                                            ' MKV output is never completed here, because the
                                            ' mkvmerge step in StartConvert still has to run.
                                            If cProfile.Format = "MKV" Then
                                                ShowProgress(percent, False)
                                            Else
                                                ShowProgress(percent, True)
                                            End If

                                        End If

                                    End If
                                End If

                            Else

                                ' Frequent duplicate-frame, skipping-frame and initialization
                                ' lines are kept out of the log.
                                Dim canshow As Boolean = True
                                '抑制无用的log显示
                                If Tools.GetRegExp(newline, "\d+\sduplicate\sframe") <> "" Then canshow = False
                                If Tools.GetRegExp(newline, "skipping\sframe") <> "" Then canshow = False
                                If Tools.GetRegExp(newline, "initv:") <> "" Then canshow = False
                                If canshow Then Debug(newline)
                                'Key:Too many audio packets in the buffer: (3649 in 64512000 bytes).
                            End If


                            ' This message marks the item Error and sets AudioIsVorbis, so a later
                            ' run of the item goes through the vorbis preparation in
                            ' CheckSpecialCase. ShowProgress(0) sets Converting, which is why
                            ' Error is set after it.
                            If Tools.GetRegExp(newline, "Too many audio packets in the buffer") <> "" Then
                                ShowProgress(0)

                                If isJoinAllVideoFiles = False Then
                                    If Not cItem Is Nothing Then
                                        cItem.ConvertStatus = ConvertStatus.Error
                                        cItem.AudioIsVorbis = True  '如果发生这种错误应该是vorbis编码的音频格式
                                    End If
                                End If
                            End If

                            'video:4174kB audio:575kB global headers:0kB muxing overhead 0.000000%
                            If Tools.GetRegExp(newline, "\bvideo\s*stream:.*size") <> "" Or Tools.GetRegExp(newline, "\baudio\s*stream:.*size") <> "" Then
                                'Hide=>视频转换到最后，音频继续写，可能会保持在一定的比率，如100%
                                If cProfile.Format = "MKV" Then
                                    ' Stream size lines come at the end of a run and set 100,
                                    ' completing the item except for MKV output.
                                    ShowProgress(100, False)
                                Else
                                    ShowProgress(100, True)
                                End If
                            End If
#End Region

                        Case which.FFMpeg
#Region "FFMPEG Output"
                            '----------------------------------------
                            '-          FFMPEG ReadOutput          -
                            '-----------------------------------------

                            'frame=   11 fps=  0 q=0.0 size=       3kB time=0.48 bitrate=  52.8kbits/s      
                            '+ video:2kB global headers:0kbits audio:0kB

                            Debug(newline)

                            ' Only frame, size, could and video lines are shown on the label; any
                            ' other line ends the handler here.
                            If newline.StartsWith("frame") Or newline.StartsWith("size") Or newline.StartsWith("could") Or newline.StartsWith("video") Then
                                cLable.BeginInvoke(Sub() cLable.Text = newline)
                            Else
                                Exit Sub
                            End If

                            If newline.StartsWith("frame") Or newline.StartsWith("size") Then

                                Dim pos As String = Tools.GetRegExp(newline, "\btime=\s*[\d\:\.]+").Replace("time=", "").Trim
                                If pos = "" Then
                                    Exit Sub
                                Else
                                    ' The time may be in h:m:s form, so it is turned into seconds
                                    ' before dividing; 90 seconds of a 180-second run gives 50.
                                    Dim second As String = Tools.FormatTimeFromHHMMSSToSeconds(pos)
                                    If IsNumeric(second) Then
                                        Dim percent As Single = CDbl(second) / duration_seconds * 100

                                        Debug(percent.ToString)
                                        If percent <= 100 Then
                                            ShowProgress(percent, True)
                                        End If

                                    End If
                                End If
                            End If

                            ' ffmpeg's final summary line of stream sizes sets the item to 100%
                            ' and complete.
                            If newline.StartsWith("video") Then
                                If Tools.GetRegExp(newline, "video:.*audio:.*global.*overhead.*") <> "" Then
                                    ShowProgress(100, True)
                                End If
                            End If
#End Region
                        Case which.AMV
#Region "AMV Output"
                            '----------------------------------------
                            '-          AMV ReadOutput          -
                            '-----------------------------------------

                            'frame=   11 fps=  0 q=0.0 size=       3kB time=0.48 bitrate=  52.8kbits/s      
                            '+ video:2kB global headers:0kbits audio:0kB

                            Debug(newline)

                            ' The AMV tool's output is filtered the same way as ffmpeg's.
                            If newline.StartsWith("frame") Or newline.StartsWith("size") Or newline.StartsWith("could") Or newline.StartsWith("video") Then
                                cLable.BeginInvoke(Sub() cLable.Text = newline)
                            Else
                                Exit Sub
                            End If

                            If newline.StartsWith("frame") Or newline.StartsWith("size") Then

                                ' Unlike the ffmpeg branch, the time is read as plain seconds,
                                ' such as "time=0.48", and parsed with the invariant culture.
                                Dim pos As String = Tools.GetRegExp(newline, "\btime=\s*\d*.?\d*").Replace("time=", "").Trim
                                If pos = "" Then
                                    Exit Sub
                                Else
                                    If IsNumeric(pos) Then
                                        Dim percent As Single = Double.Parse(pos, Globalization.CultureInfo.InvariantCulture) / duration_seconds * 100

                                        Debug(percent.ToString)
                                        If percent <= 100 Then
                                            ShowProgress(percent, True)
                                        End If
                                    End If
                                End If
                            End If

                            If newline.StartsWith("video") Then
                                If Tools.GetRegExp(newline, "video:.*audio:.*global.*overhead.*") <> "" Then
                                    ShowProgress(100, True)
                                End If
                            End If
#End Region
                    End Select


                Catch ex As Exception
                    ' Any parsing error marks the item Error, but the tool keeps running.
                    If cItem IsNot Nothing Then
                        cItem.ConvertStatus = ConvertStatus.Error
                    End If
                    Debug(ex.ToString)
                End Try
            End If
        End Sub


        ''' <summary>
        ''' Routes a percentage. In join mode it goes to the total progress bar, through
        ''' BeginInvoke. Otherwise it goes to the item, where 0 sets status Converting and 100 sets
        ''' Complete only when canComplete is True; values in between leave the status as it is.
        ''' </summary>
        Private Sub ShowProgress(ByVal value As Integer, Optional ByVal canComplete As Boolean = False)
            If IsNumeric(value) Then
                Try
                    If isJoinAllVideoFiles Then
                        ' 合并视频时需要显示完成的进度
                        joinProcessBar.BeginInvoke(Sub() joinProcessBar.Value = value)
                    Else
                        ' The value is stored before the status checks, so the bar shows 100 even
                        ' when completion is held back.
                        cItem.ProcessValue = value

                        If value = 100 Then
                            If canComplete Then
                                cItem.ConvertStatus = ConvertStatus.Complete
                            End If
                        End If

                        If value = 0 Then
                            'Start speed convert
                            cItem.ConvertStatus = ConvertStatus.Converting
                        End If

                    End If
                Catch ex As Exception
                    Debug(ex.ToString)
                End Try
            End If

        End Sub


        ''' <summary>
        ''' Does nothing unless App.Debug is on. It then adds a time-stamped line to the item's log
        ''' (single mode only) and passes the text to Tools.log; any failure is ignored.
        ''' </summary>
        Private Sub Debug(ByVal content As String)
            If App.Debug Then
                Try
                    If isJoinAllVideoFiles = False Then
                        If Not cItem Is Nothing Then cItem.Log.Append(Now.ToString & " " & content & vbCrLf)
                    End If

                    Tools.log(content, True)
                Catch ex As Exception

                End Try
            End If
        End Sub


        ''' <summary>
        ''' Patches an AMV file in place by writing a four-byte zero at byte offsets 4 and 16.
        ''' </summary>
        Class AMVHeader

            ''' <summary>
            ''' The open stream is kept in a shared field between UpdateHeader and Update, so two
            ''' patches must not run at the same time.
            ''' </summary>
            Private Shared myStream As System.IO.FileStream
            ''' <summary>
            ''' BitConverter.GetBytes on the Integer 0 gives four zero bytes, and each Update writes
            ''' them at its offset. The file is opened for read and write so that it is changed in
            ''' place, not truncated.
            ''' </summary>
            Shared Sub UpdateHeader(ByVal filename As String)
                Try
                    myStream = New System.IO.FileStream(filename, IO.FileMode.Open, IO.FileAccess.ReadWrite)
                    Dim mybyte As Byte() = BitConverter.GetBytes(0)
                    Update(4, mybyte.Length, mybyte)
                    Update(16, mybyte.Length, mybyte)

                    myStream.Close()
                Catch ex As Exception
                    Tools.log(ex.ToString, True)
                End Try
            End Sub
            ''' <summary>
            ''' Seeks to pos, writes the bytes and then pads with zero bytes up to length;
            ''' UpdateHeader passes length equal to bytes.Length, so no padding happens. Each write
            ''' is flushed straight away.
            ''' </summary>
            Private Shared Sub Update(ByVal pos As Integer, ByVal length As Integer, ByVal bytes As Byte())
                Try

                    myStream.Seek(pos, IO.SeekOrigin.Begin)
                    myStream.Write(bytes, 0, bytes.Length)
                    If bytes.Length < length Then
                        While (length > bytes.Length)
                            myStream.WriteByte(0)
                            length = length - 1
                        End While
                    End If

                    myStream.Flush()
                Catch ex As Exception
                    Tools.log(ex.ToString, True)
                End Try
            End Sub
        End Class
    End Class
End Class
