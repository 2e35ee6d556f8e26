' Derives four tiers of license code from a user's email, checks a given or stored email and
' license pair against them, and keeps the outcome in a registration INI file. Each generator
' splices the email into two long fixed texts, runs them and a mix of them through Tools.Enc,
' strips the zeros, and turns a slice of the result into a fixed-length string of decimal
' character codes. Verify tries the tiers in the order Lite, Std, Deluxe, LifeTime, and the first
' match sets the shared Registered flag and App.VersionType before the pair is saved. getAppType
' reads both back to build a label, and ClearRegInfo and VerifyFromServer can undo a registration
' later. Every member is Shared, so this state is process-wide.
Imports System.IO

Public Class Reg

    ''' <summary>
    ''' Backing field for Registered. It starts False and is set True only by a Verify that matches
    ''' one of the four generators.
    ''' </summary>
    Private Shared _Registered As Boolean = False

    ''' <summary>
    ''' Filled only by a successful Verify, so VerifyFromServer sends an empty email until Verify
    ''' has passed in this process.
    ''' </summary>
    Public Shared Property UserEmail As String = String.Empty

    Public Shared Property LicenseCode As String = String.Empty

    ''' <summary>
    ''' Digit counts of the returned codes. Lite uses 27, Std uses 28, and both Deluxe and LifeTime
    ''' use the 30 in Length_license_pro.
    ''' </summary>
    Private Shared Length_license_lite As Integer = 27
    Private Shared Length_license_std As Integer = 28
    Private Shared Length_license_pro As Integer = 30

    ''' <summary>
    ''' Handed to the server check in VerifyFromServer together with the email and App.Name.
    ''' </summary>
    Public Shared Property CheckserverException As Boolean = False

    Public Shared Property Registered As Boolean
        Get
            Return _Registered
        End Get
        Set(ByVal value As Boolean)
            _Registered = value
        End Set
    End Property

    ''' <summary>
    ''' Builds the Lite code for an email. The same email always yields the same digits, and any
    ''' exception (for example a slice that runs past the end of a string) makes it return "".
    ''' </summary>
    Public Shared Function GetLicenseCode_Lite(ByVal Email As String) As String
        Try
            Dim sLen As String
            Dim Part1 As String

            Dim sss As String
            ' The email is concatenated in at many fixed points, so every character of it,
            ' including its letter case, feeds into the later Tools.Enc calls.
            Dim str2 As String = "3.0.0Zenvitor YouTube Downloader can help you download videos direct from most video sites like YouTube, Google, Myspace,The program is easy to use, just specify the URL for the video you want to download and click start, everthing will be done.It also aMP4 Video Co" & Email & "nverter, an professional" & Email & " DVD video MP4 converter, can convert alm" & Email & "ost all popular video formats such as DVD VoB, AVI, MPEG, 3GP, 3G2, Animated GIF, MOV, MP4, H264, RM, WMV to MP4, Apple TV video" & Email & ", PSP AVC Video, iPhosupport converting videos to specific video formats like AVI, MPEG4, DivX, XviD, iPod Video, iPhone format, MPEG, WMV, RAdvanced con" & Email & "verting settings allow you to" & Email & " adjust the quality of the video, and yo" & Email & "u can disable video or audio softEpisodeDownloaderConverter is a powerful, versatile video conversion software , which" & Email & " can Convert video between almost any form" & Email & "ats:AVVideo Converter for Mac is a powerful Mac" & Email & " video converter which can convert video files from one format to another format andCrop Video:Let you crop yoof the video you want to convert. , MOV, Sony PSP, Zune Video, 3G" & Email & "P, 3G2, SWF, M4A, MP3, MP4, WAV, OGG, AA" & Email & "C and AC3. " & Email & "etc. ne MP4 video easily and fast, convert audio formats like AC3, WMA, MP2, OGG, WAV, APE, CUE, CDA, AAC, M4A, MP3 to MP3, M4A, AAC directly. llows you to convert downloaded videos for iPod, iPhone, PSP, Cell Phone, Windows Media, Xvid and MP3.Note: fro" & Email & "m time to time Yo" & Email & "uTube c hanges " & Email & "their video fil" & Email & "es hosting r" & Email & "outine. So our YouTube download programs stop working. We work hard and usually fix such problems within a day or so and update your program automatically."
            Dim str22 As String = "VideoZenvitorEpisodeDownloaderConverter is a powerful, versatile video conversion software , which" & Email & " can Convert video between almost any form" & Email & "ats:AVVideo Converter for Mac is a powerful Mac" & Email & " video converter which can convert video files from one format to another format andCrop Video:Let you crop your movie video to remove black video sides. Trim " & Email & "Movie:Allow you to trim yo" & Email & "ur video files" & Email & " to capture your favorite clips. Update your program with Auto Update Mod" & Email & "ule. Although YouTube changes their video files ho" & Email & "sting routine and YouTube download programs stop working, we work hard and usually fix such problems quickly and update your program automatically. contains no spyware or adware. It's clearly free and absolutely safe to install and run.  conver" & Email & "t video to audio " & Email & "for Mac OS X users" & Email & ". It supports all video popular formats indcluding flv, MPEG1, MPEG2, MP4, 3GP, 3G2, MOV, AVI, Mpeg TS/TP (for HD Video), etc. Video Converter for Mac can also c" & Email & "onvert video to audio formats including WA" & Email & "V, OGG, 3GP, Mp3 and M4A.I (DivX, XviD, etc.), DV AVI, MP4 (inc. Sony PSP and Apple iPod), WMV, 3" & Email & "GP, 3G2, QuickTime (MOV, QT), SWF, DVD, VO" & Email & "B, VRO,MPG, MPEG 1,2,4, DAT, VCD, SVCD, ASF, ASX, MJPEG, H.263, H.264, Real Video (RM, RMVB), DVR-MS, MKV, OGM, FLV."
            ' Indexes 9 and 24 both fall inside the literal text before the first place the email
            ' is spliced in, so temp and temp2 are the same for every email.
            Dim temp As String = str2.Substring(9, 1)
            Dim temp2 As String = str2.Substring(24, 1)
            ' The Replace call removes every "0" character from the encoded text, so sss can be
            ' shorter than the Tools.Enc output.
            sss = Tools.Enc(temp, 32).Replace("0", "")
            Dim sss2 As String = Tools.Enc(temp2, 32).Replace("0", "")
            ' The three copies of str2 carry the email three times, and sss and sss2 separate the
            ' copies.
            Dim str21 As String = str2 & sss & str2 & sss2 & str2
            sLen = Tools.Enc(str22, 32).Replace("0", "")
            Part1 = Tools.Enc(str21, 32).Replace("0", "")

            ' Encodes the concatenation of both encoded texts once more. The result is then
            ' sliced, so ll must be at least 26 characters long, or Substring(2, 24) throws and
            ' the Catch returns "".
            Dim ll As String = Tools.Enc(sLen & Part1, 32).Replace("0", "")
            ' Keeps 27 characters: the 24 that start at index 2, followed by the last 3. If ll is
            ' shorter than 27, the two parts overlap, but the result is still 27 characters.
            Dim ll1 As String = ll.Substring(2, 24) & ll.Substring(ll.Length - 3)
            Dim temp_Code As String = ""
            ' Asc turns each character into its decimal code without padding. For example, "A"
            ' followed by "B" gives "6566", so the digit string length depends on which characters
            ' appear.
            For i As Integer = 0 To ll1.Length - 1
                temp_Code &= Asc(ll1.Substring(i, 1))
            Next
            ' Skips the first digit and keeps 27. With "6566…" the code starts "566…". The call
            ' needs at least 28 digits, and 27 characters with codes of 10 or more give at least
            ' 54.
            temp_Code = temp_Code.Substring(1, Length_license_lite)
            Return temp_Code
        Catch ex As Exception
            ' No code rather than the text "False", which an entered code could equal.
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' Builds the Std code the same way as the Lite code but from different texts. It keeps 28
    ''' digits that start at index 2, and any exception also gives "".
    ''' </summary>
    Public Shared Function GetLicenseCode_Std(ByVal Email As String) As String
        Try
            Dim sLen As String
            Dim Part1 As String

            Dim sss As String
            ' The literal differs from the Lite one but opens with the same 25 characters, so temp
            ' and temp2 below match the Lite ones. The email texts differ, so the encoded texts
            ' differ.
            Dim str2 As String = "3.0.0Zenvitor YouTube Downloader can help you download videos direct from most video sites like YouTube, Google, Myspace,The pasdfasrogram is easy to use, just specify the URL for the video you want to download and click start, everthing will be done.It also aMP4 Video Co" & Email & "nverter, an professional" & Email & " DVD video MP4 converter, cafsafas" & Email & "dfn convert alm" & Email & "ost alghjjuio89o" & Email & "8o8kl popular video formats such as DVD VoB, AVI, MPEG, 3GP, 3G2, Animated GIF, MOV, MP4, H264, RM, WMV to MP4, Apple TV video" & Email & ", PSP AVC VideosoftEpisodeDownloaderConverter is a powerful, versatile video conversion software , which" & Email & " can Convert video between almost any form" & Email & "ats:AVVideo Converter for Mac is a powerful Mac" & Email & " video converter which can convert video files from one format to another format andCrop Video:Let you crop yo, iPhosupport converting videos to specific video formats like AVI, MPEG4, DivX, XviD, iPod Video, iPhone format, MPEG, WMV, RAdvanced con" & Email & "verting s" & Email & "ettings allowasdfas you to" & Email & " adjust the" & Email & " quality of the video, and yo" & Email & "u can disable video or audio of the video you want to convert. , MOV, Sony PSP, Zsdfafasujtyutyutyfune Video, 3G" & Email & "P, 3G2, SWF, M4A, MP3, MP4, WAV, OGG, AA" & Email & "C and AC3. " & Email & "etc. ne MP4asdff video kkujkujeasily and fast, convert audio formats like AC3, WMA, MP2, OGG, WAV, APE, CUE, CDA, AAasdfasfsdfC, M4A, MP3 to MP3, M4A, AAC directly. llows you to convert downloaded videos for iPod, iPhone, PSPasdfdafsdfsdfasdfasdf, Cell hjghjyPhone, Windows Media, Xvid and MP3.Note: fro" & Email & "m time to time Yo" & Email & "uTube " & Email & "c hanges " & Email & "their video fil" & Email & "es hosting r" & Email & "outine. So our YouTube download programs stop working. We work hard and usually fix such problems within a day or so and update your program automatically."
            Dim str22 As String = "Video Converter is a powerful, versatile video conversion software , which" & Email & " can Convert video between almost any form" & Email & "ats:AVVideryutyo Converter for Mac is a powerful Mac" & Email & " video converter which can convert video files from one format to another format andCrop Video:Let you crop your movie video to remove black video sides. Trim " & Email & "Moviejtyjyhjh:Allow you to trim yo" & Email & "ur video files" & Email & " to capture your favorite clips. Update your program with Auto Update Mod" & Email & "ule. Although YouTube changes their softEpisodeDownloaderConverter is a powerful, versatile video conversion software , which" & Email & " can Convert video between almost any form" & Email & "ats:AVVideo Converter for Mac is a powerful Mac" & Email & " video converter which can convert video files from one format to another format andCrop Video:Let you crop yovideo files ho" & Email & "sting ro" & Email & "utine and YfghfghouTu" & Email & "be download programs stop working, we work hard and usually fix such problems quickly and update your program automatically. contains no spyware or adware. It's clearly free and absolutely safe to install and run.  conver" & Email & "t video to audio " & Email & "for Mac OS X users" & Email & ". It supports all video popu" & Email & "lar formats indcluding flv, MPEG1, MPEfhfghG2, MP4, 3GP, 3G2, MOV, AVI, Mpeg TS/TP (for HD Video), etc. Video Converter for " & Email & "Mac can also c" & Email & "onvert" & Email & " video to audio formats including WA" & Email & "V, OGG, 3GP, Mp3 a" & Email & "nd M4A.I (DivX, XviD, etc.), DV AVI, MP4 (i" & Email & "nc. Sony PSP dhand Apple iPod), WMV, 3" & Email & "GP, 3G2, QuickTime (MOV, QT), SWF, DVD, VO" & Email & "B, VRO,MPG, MPEG 1,2,4, DAT, VCD, SVCD, ASF, ASX, MJPEG, H.263, H.264, " & Email & "Real Video (RM, RMVB), DVR-MS, MKV, OGM, FLV."
            Dim temp As String = str2.Substring(9, 1)
            Dim temp2 As String = str2.Substring(24, 1)
            sss = Tools.Enc(temp, 32).Replace("0", "")
            Dim sss2 As String = Tools.Enc(temp2, 32).Replace("0", "")
            Dim str21 As String = str2 & sss & str2 & sss2 & str2
            sLen = Tools.Enc(str22, 32).Replace("0", "")
            Part1 = Tools.Enc(str21, 32).Replace("0", "")

            Dim ll As String = Tools.Enc(sLen & Part1, 32).Replace("0", "")
            ' Same slice as Lite: 24 characters from index 2 plus the last 3, for 27 characters,
            ' which needs ll to be at least 26 long.
            Dim ll1 As String = ll.Substring(2, 24) & ll.Substring(ll.Length - 3)
            Dim temp_Code As String = ""
            For i As Integer = 0 To ll1.Length - 1
                temp_Code &= Asc(ll1.Substring(i, 1))
            Next
            ' Drops the first two digits and keeps 28. For "6566…" the code starts "66…". At least
            ' 30 digits are needed, or the Catch returns "".
            temp_Code = temp_Code.Substring(2, Length_license_std)
            Return temp_Code
        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Builds the Deluxe code. It differs from Std in its texts and in a shorter slice, and it
    ''' returns 30 digits that start at index 3.
    ''' </summary>
    Public Shared Function GetLicenseCode_Deluxe(ByVal Email As String) As String
        Try
            Dim sLen As String
            Dim Part1 As String

            Dim sss As String
            ' The opening literal differs from the Lite and Std ones here, so the characters
            ' picked at indexes 9 and 24 can differ as well.
            Dim str2 As String = "3.0.0Apoweasdfrsoft YouTube Downloader can help you download videos direct from most video sites like YouTube, Google, Myspace,asdfThe pasdfasrogram is easy to use, just specify the URL for the video you want to download and click start, everthing will be done.It also aMP4 Video Co" & Email & "nverter, an professional" & Email & " DVD video MP4 converter, cafsafas" & Email & "dfn convert alm" & Email & "ost alghjjuio89o" & Email & "8o8kl popular video formats such as DVD VoB, AVI, MPEG, 3GP, 3G2, Anima" & Email & "ted GIF, MOV, MP4, H264, RM, WMV to MP4, Apple TV visoftEpisodeDownloaderConverter is a powerful, versatile video conversion software , which" & Email & " can Convert video between almost any form" & Email & "ats:AVVideo Converter for Mac is a powerful Mac" & Email & " video converter which can convert video files from one format to another format andCrop Video:Let you crop yodeo" & Email & ", PSP AVC Video, iPhosupport converting videos to specific video formats like AVI, MPEG4, DivX, XviD, iPod Video, iPhone format, MPEG, WMV, RAdvanced con" & Email & "verting s" & Email & "ettings allowasdfas you to" & Email & " adjust the" & Email & " quality of the video, and yo" & Email & "u can disable video or audio of the video you want to convert. , MOV, Sony PSP, Zsdfafasujtyutyutyfune Video, 3G" & Email & "P, 3G2, SWF, M4A, MP3, MP4, WAV, OGG, AA" & Email & "C and AC3. " & Email & "etc. ne MP4asdff video kkujkujeasily and fast, convert audio formats like AC3, WMA, MP2, OGG, WAV, APE, CUE, CDA, AAasdfasfsdfC, M4A, MP3 to MP3, M4A, AAC directly. llows you to convert downloaded videos for iPod, iPhone, PSPasdfdafsdfsdfasdfasdf, Cell hjghjyPhone, Windows Media, Xvid and MP3.Note: fro" & Email & "m time to time Yo" & Email & "uTube " & Email & "c hanges " & Email & "their video fil" & Email & "es hosting r" & Email & "outine. So our YouTube download programs stop working. We work hard and usually fix such problems within a day or so and update your program automatically."
            Dim str22 As String = "Video Converter is a powerful, versatile video conversion software , which" & Email & " can Convert video betwfasfeen almost any form" & Email & "ats:AVVideryutyo Converter for Mac is a powerful Mac" & Email & " video converter which can convert video files from one format to another format andCrop Video:Let you crop your movie video to remove black video sidafaes. Trim " & Email & "Moviejtyjyhjh:Allow you to trim yo" & Email & "ur video files" & Email & " to capture your favorite clips. Update your program with Auto Update Mod" & Email & "ule. Although YouTube changes their video files ho" & Email & "sting ro" & Email & "utine asdfasfsdfand Yfg" & Email & "hfghouTu" & Email & "be download programs stop working, we work hard and usually fix such problems quickly and update your program automatically. cosoftEpisodeDownloaderConverter is a powerful, versatile video conversion software , which" & Email & " can Convert video between almost any form" & Email & "ats:AVVideo Converter for Mac is a powerful Mac" & Email & " video converter which can convert video files from one format to another format andCrop Video:Let you crop yontains no spyware or adware. It's clearly free and absolutely safe to install and run.  conver" & Email & "t video" & Email & " to audio " & Email & "for Mac OS X users" & Email & ". It supports all video popu" & Email & "lar formats indcluding flv, MPEG1, MPEfhfghG2, MP4, 3GP, 3G2, MOV, AVI, Mpeg TS/TP (for HD Video), etc. Video Converter for " & Email & "Mac can also c" & Email & "onvert" & Email & " video to audio formats including WA" & Email & "V, OGG, 3GP, Mp3 a" & Email & "nd M4A.I (DivX, XviD, etc.), DV AVI, MP4 (i" & Email & "nc. Sony PSP dhand Apple iPod), WMV, 3" & Email & "GP, 3G2, QuickTime (MOV, QT), SWF, DVD, VO" & Email & "B, VRO,MPG, MPEG 1,2,4, DAT, VCD, SVCD, ASF, ASX, MJPEG, H.263, H.264, " & Email & "Real Video (RM, RMVB), DVR-MS, MKV, OGM, FLV."
            Dim temp As String = str2.Substring(9, 1)
            Dim temp2 As String = str2.Substring(24, 1)
            sss = Tools.Enc(temp, 32).Replace("0", "")
            Dim sss2 As String = Tools.Enc(temp2, 32).Replace("0", "")
            Dim str21 As String = str2 & sss & str2 & sss2 & str2
            sLen = Tools.Enc(str22, 32).Replace("0", "")
            Part1 = Tools.Enc(str21, 32).Replace("0", "")

            Dim ll As String = Tools.Enc(sLen & Part1, 32).Replace("0", "")
            ' Keeps 24 characters: 21 from index 3 plus the last 3. ll must be at least 24 long.
            Dim ll1 As String = ll.Substring(3, 21) & ll.Substring(ll.Length - 3)
            Dim temp_Code As String = ""
            For i As Integer = 0 To ll1.Length - 1
                temp_Code &= Asc(ll1.Substring(i, 1))
            Next
            ' Skips three digits and keeps 30, so at least 33 digits are needed. 24 characters
            ' with two-digit or three-digit codes give 48 to 72.
            temp_Code = temp_Code.Substring(3, Length_license_pro)
            Return temp_Code
        Catch ex As Exception
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' Builds the LifeTime code with the same steps and slice as Deluxe. The str22 text is
    ''' identical to the Deluxe one, so the difference comes from str2.
    ''' </summary>
    Public Shared Function GetLicenseCode_LifeTime(ByVal Email As String) As String
        Try
            Dim sLen As String
            Dim Part1 As String

            Dim sss As String
            ' The added "LifeTime" prefix shifts every character in str2 by eight. The picks at
            ' indexes 9 and 24, and the email positions, therefore differ from Deluxe, which keeps
            ' the two codes apart.
            Dim str2 As String = "LifeTime3.0.0Apoweasdfrsoft YouTube Downloader can help you download videos direct from most video sites like YouTube, Google, Myspace,asdfThe pasdfasrogram is easy to use, just specify the URL for the video you want to download and click start, everthing will be done.It also aMP4 Video Co" & Email & "nverter, an professional" & Email & " DVD video MP4 converter, cafsafas" & Email & "dfn convert alm" & Email & "ost alghjjuio89o" & Email & "8o8kl popular video formats such as DVD VoB, AVI, MPEG, 3GP, 3G2, Anima" & Email & "ted GIF, MOV, MP4, H264, RM, WMV to MP4, Apple TV visoftEpisodeDownloaderConverter is a powerful, versatile video conversion software , which" & Email & " can Convert video between almost any form" & Email & "ats:AVVideo Converter for Mac is a powerful Mac" & Email & " video converter which can convert video files from one format to another format andCrop Video:Let you crop yodeo" & Email & ", PSP AVC Video, iPhosupport converting videos to specific video formats like AVI, MPEG4, DivX, XviD, iPod Video, iPhone format, MPEG, WMV, RAdvanced con" & Email & "verting s" & Email & "ettings allowasdfas you to" & Email & " adjust the" & Email & " quality of the video, and yo" & Email & "u can disable video or audio of the video you want to convert. , MOV, Sony PSP, Zsdfafasujtyutyutyfune Video, 3G" & Email & "P, 3G2, SWF, M4A, MP3, MP4, WAV, OGG, AA" & Email & "C and AC3. " & Email & "etc. ne MP4asdff video kkujkujeasily and fast, convert audio formats like AC3, WMA, MP2, OGG, WAV, APE, CUE, CDA, AAasdfasfsdfC, M4A, MP3 to MP3, M4A, AAC directly. llows you to convert downloaded videos for iPod, iPhone, PSPasdfdafsdfsdfasdfasdf, Cell hjghjyPhone, Windows Media, Xvid and MP3.Note: fro" & Email & "m time to time Yo" & Email & "uTube " & Email & "c hanges " & Email & "their video fil" & Email & "es hosting r" & Email & "outine. So our YouTube download programs stop working. We work hard and usually fix such problems within a day or so and update your program automatically."
            Dim str22 As String = "Video Converter is a powerful, versatile video conversion software , which" & Email & " can Convert video betwfasfeen almost any form" & Email & "ats:AVVideryutyo Converter for Mac is a powerful Mac" & Email & " video converter which can convert video files from one format to another format andCrop Video:Let you crop your movie video to remove black video sidafaes. Trim " & Email & "Moviejtyjyhjh:Allow you to trim yo" & Email & "ur video files" & Email & " to capture your favorite clips. Update your program with Auto Update Mod" & Email & "ule. Although YouTube changes their video files ho" & Email & "sting ro" & Email & "utine asdfasfsdfand Yfg" & Email & "hfghouTu" & Email & "be download programs stop working, we work hard and usually fix such problems quickly and update your program automatically. cosoftEpisodeDownloaderConverter is a powerful, versatile video conversion software , which" & Email & " can Convert video between almost any form" & Email & "ats:AVVideo Converter for Mac is a powerful Mac" & Email & " video converter which can convert video files from one format to another format andCrop Video:Let you crop yontains no spyware or adware. It's clearly free and absolutely safe to install and run.  conver" & Email & "t video" & Email & " to audio " & Email & "for Mac OS X users" & Email & ". It supports all video popu" & Email & "lar formats indcluding flv, MPEG1, MPEfhfghG2, MP4, 3GP, 3G2, MOV, AVI, Mpeg TS/TP (for HD Video), etc. Video Converter for " & Email & "Mac can also c" & Email & "onvert" & Email & " video to audio formats including WA" & Email & "V, OGG, 3GP, Mp3 a" & Email & "nd M4A.I (DivX, XviD, etc.), DV AVI, MP4 (i" & Email & "nc. Sony PSP dhand Apple iPod), WMV, 3" & Email & "GP, 3G2, QuickTime (MOV, QT), SWF, DVD, VO" & Email & "B, VRO,MPG, MPEG 1,2,4, DAT, VCD, SVCD, ASF, ASX, MJPEG, H.263, H.264, " & Email & "Real Video (RM, RMVB), DVR-MS, MKV, OGM, FLV."
            Dim temp As String = str2.Substring(9, 1)
            Dim temp2 As String = str2.Substring(24, 1)
            sss = Tools.Enc(temp, 32).Replace("0", "")
            Dim sss2 As String = Tools.Enc(temp2, 32).Replace("0", "")
            Dim str21 As String = str2 & sss & str2 & sss2 & str2
            sLen = Tools.Enc(str22, 32).Replace("0", "")
            Part1 = Tools.Enc(str21, 32).Replace("0", "")

            Dim ll As String = Tools.Enc(sLen & Part1, 32).Replace("0", "")
            Dim ll1 As String = ll.Substring(3, 21) & ll.Substring(ll.Length - 3)
            Dim temp_Code As String = ""
            For i As Integer = 0 To ll1.Length - 1
                temp_Code &= Asc(ll1.Substring(i, 1))
            Next
            temp_Code = temp_Code.Substring(3, Length_license_pro)
            Return temp_Code
        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Returns the label shown for the current license. It reads Reg.Registered first, then
    ''' App.VersionType.
    ''' </summary>
    Public Shared Function getAppType() As String
        Dim strLite As String = Lang.commLicenseType & ": " & "Lite Version"
        Dim strStd As String = Lang.commLicenseType & ": " & "Std Version"
        Dim strDeluxe As String = Lang.commLicenseType & ": " & "Deluxe Version"
        Dim strLifeTime As String = Lang.commLicenseType & ": " & "LifeTime Version"
        Dim strUnregistered As String = Lang.commUnregistered

        ' This check comes before the tier check, so after ClearRegInfo the label reads as
        ' unregistered even though App.VersionType still holds the old tier.
        If Reg.Registered = False Then
            Return strUnregistered
        Else

            ' Tiers are matched by value. Unregister and any value not listed both fall back to
            ' the unregistered text.
            Select Case App.VersionType

                Case AppVersionType.Lite
                    Return strLite
                Case AppVersionType.Deluxe
                    Return strDeluxe
                Case AppVersionType.Std
                    Return strStd
                Case AppVersionType.LifeTime
                    Return strLifeTime
                Case AppVersionType.Unregister
                    Return strUnregistered
                Case Else
                    Return strUnregistered

            End Select
        End If
    End Function

    ''' <summary>
    ''' Blanks both registration keys in the INI file and drops the in-memory flag. It does not
    ''' reset App.VersionType, UserEmail or LicenseCode. Exceptions are discarded, so a failed write
    ''' can leave the file unchanged while the method returns normally.
    ''' </summary>
    Public Shared Sub ClearRegInfo()

        Try
            ' It does nothing unless the process currently counts as registered, so a stored pair
            ' that was never verified in this run is left in the file.
            If Reg.Registered Then
                ini.WriteINI("Reg", "UserName", "", Config.fileReg)
                ini.WriteINI("Reg", "License", "", Config.fileReg)
                Reg.Registered = False
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Writes the pair under the "Reg" section and reports success as a Boolean. Verify ignores
    ''' that result.
    ''' </summary>
    Private Shared Function Save(ByVal username As String, ByVal license As String) As Boolean
        Try
            ini.WriteINI("Reg", "UserName", username, Config.fileReg)
            ini.WriteINI("Reg", "License", license, Config.fileReg)
            ' Sets the file's attributes to Hidden alone, which replaces any attributes it had.
            ' This runs after both writes, so the file already exists when it is called.
            File.SetAttributes(Config.fileReg, System.IO.FileAttributes.Hidden)
            Return True
        Catch ex As Exception

            Return False
        End Try
    End Function

    ''' <summary>
    ''' Checks the pair against the four generators and, on a match, stores the email and license in
    ''' the shared properties and the INI file. It returns False without throwing, even when
    ''' reading, generating or saving fails.
    ''' </summary>
    Public Shared Function Verify(Optional ByVal email As String = "", Optional ByVal license As String = "") As Boolean
        Try
            ' If either argument is empty, both are taken from the file. Passing only an email
            ' therefore checks the stored pair, not that email.
            If email = "" OrElse license = "" Then
                email = ini.GetINI("Reg", "UserName", "", Config.fileReg)
                license = ini.GetINI("Reg", "License", "", Config.fileReg)
            End If
            ' An empty email or license ends the check here, so the "" that a failing generator
            ' returns can never count as a match.
            If email = "" Or license = "" Then
                Reg.Registered = False
                Return False
            Else

                ' The tiers are tried from Lite to LifeTime and the first exact string match wins.
                ' A license therefore gets the lowest tier whose code it equals.
                If GetLicenseCode_Lite(email) = license Then
                    Reg.Registered = True
                    App.VersionType = AppVersionType.Lite
                Else
                    If GetLicenseCode_Std(email) = license Then
                        Reg.Registered = True
                        App.VersionType = AppVersionType.Std

                    Else
                        If GetLicenseCode_Deluxe(email) = license Then
                            Reg.Registered = True
                            App.VersionType = AppVersionType.Deluxe

                        Else
                            If GetLicenseCode_LifeTime(email) = license Then
                                Reg.Registered = True
                                App.VersionType = AppVersionType.LifeTime

                            Else
                                ' Only a full miss sets the tier to Unregister. The early return
                                ' above leaves App.VersionType as it was.
                                Reg.Registered = False
                                App.VersionType = AppVersionType.Unregister
                            End If

                        End If
                    End If
                End If

            End If
            ' A successful check always rewrites the file, even when the pair was just read from
            ' it, and this also sets the file back to Hidden.
            If Reg.Registered Then
                Reg.UserEmail = email
                Reg.LicenseCode = license
                Save(Reg.UserEmail, Reg.LicenseCode)
                Return True
            Else
                Reg.Registered = False
                Return False
            End If
        Catch ex As Exception
            Reg.Registered = False
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Passes the per-user data folder, App.Name and the number 3 to the external helper and
    ''' returns its count unchanged.
    ''' </summary>
    Public Shared ReadOnly Property DaysLeft As Integer
        Get
            Return GarvoVia.ZenvitorReg.DaysLeft(Config.UserAppDataPath, App.Name, 3)
        End Get
    End Property

    ''' <summary>
    ''' Asks the server about Reg.UserEmail. A False answer calls ClearRegInfo, which blanks the
    ''' stored pair only if Registered is still True, and the answer is returned either way.
    ''' </summary>
    Public Shared Function VerifyFromServer() As Boolean
        Dim ret As Boolean = GarvoVia.ZenvitorReg.VerifyFromServer(Reg.UserEmail, App.Name, Reg.CheckserverException)
        If Not ret Then
            ClearRegInfo()
        End If
        Return ret
    End Function

End Class
