Imports System.ComponentModel
Imports System.IO
Imports System.Xml

''' <summary>
''' The program's settings and folders, in shared members. The folders are fields: per-user data
''' under UserAppDataPath, files shipped with the program beside the exe. Every Shared Property
''' with a setter is a user setting: Read loads it from Config.xml in UserAppDataPath and Save
''' writes it there, one element per setting.
''' </summary>
Public NotInheritable Class Config

#Region "Folders and files"
    Public Shared UserAppDataPath As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), App.Name)
    ''' <summary>
    ''' Every file in it is deleted at exit, so it belongs to this program alone.
    ''' </summary>
    Public Shared dirTemp As String = Path.Combine(UserAppDataPath, "Temp")
    Public Shared dirLanguage As String = Path.Combine(Application.StartupPath, "Lang")
    Public Shared dirWebResource As String = Path.Combine(Application.StartupPath, "WebResource")
    Public Shared dirCacheDownloadImage As String = Path.Combine(UserAppDataPath, "Cache", "Download")
    Public Shared dirCacheSearchVideoImage As String = Path.Combine(UserAppDataPath, "Cache", "Search")
    Public Shared dirCacheEpisodeSmallImage As String = Path.Combine(UserAppDataPath, "Cache", "EpisodeSmall")
    Public Shared dirCacheEpisodeBigImage As String = Path.Combine(UserAppDataPath, "Cache", "EpisodeBig")
    Public Shared fileReg As String = Path.Combine(UserAppDataPath, "Reg.ini")
    Public Shared fileCacheDownload As String = Path.Combine(UserAppDataPath, "DownloadList.xml")
    Public Shared fileCacheSearch As String = Path.Combine(UserAppDataPath, "SearchList.xml")
    ''' <summary>
    ''' The live TV list: a copy in UserAppDataPath when there is one (see Read), else the one
    ''' shipped beside the exe.
    ''' </summary>
    Public Shared fileTVList As String = Path.Combine(Application.StartupPath, "TVList.xml")
    ''' <summary>
    ''' The updater shipped beside the exe; the new-version prompt needs it.
    ''' </summary>
    Public Shared fileUpdate As String = Path.Combine(Application.StartupPath, "Update.exe")
    Private Shared fileConfig As String = Path.Combine(UserAppDataPath, "Config.xml")
#End Region

#Region "Values that are not saved"
    ''' <summary>
    ''' Font list of Tools.GetFonts, built once when the editor first needs it.
    ''' </summary>
    Public Shared AllFonts As ArrayList = Nothing
    ''' <summary>
    ''' Search languages, display name to code; the first entry is "any" with code "".
    ''' </summary>
    Public Shared search_languages As Specialized.OrderedDictionary = Nothing
    Public Shared default_subtitle_codepage As String = Globalization.CultureInfo.CurrentCulture.TextInfo.ANSICodePage.ToString

    ''' <summary>
    ''' Open-file filter for the media files the converter takes.
    ''' </summary>
    Public Shared ReadOnly Property filter As String
        Get
            Dim exts As New List(Of String)
            For Each ext As String In GarvoVia.GarvoVia.extNameAllMediaFile
                exts.Add("*" & ext)
            Next
            Return "Media files|" & String.Join(";", exts) & "|All files|*.*"
        End Get
    End Property
#End Region

#Region "Settings"
    Public Shared Property Language As String = "English"

    Public Shared Property AppCloseConfirm As Boolean = True
    Public Shared Property AppCloseToTray As Boolean = False
    Public Shared Property AppShowShareButtons As Boolean = True
    ''' <summary>
    ''' Whether the new-feature page (frmNewFeature) is to be shown.
    ''' </summary>
    Public Shared Property ShowFeature As Boolean = True

    Public Shared Property DownloadPath As String = Path.Combine(MyVideos, App.Name, "Download")
    Public Shared Property DownloadAutoStart As Boolean = True
    Public Shared Property DownloadDeleteConfirm As Boolean = True
    Public Shared Property DownloadStopConfirm As Boolean = True
    Public Shared Property DownloadDisableAdultWebsites As Boolean = True
    Public Shared Property DownloadMaxCount As Integer = 4
    Public Shared Property DownloadShowTipsSearch As Boolean = True
    Public Shared Property DownloadShowTipsEpisode As Boolean = True
    Public Shared Property DownloadShowTipsLiveTv As Boolean = True
    ''' <summary>
    ''' The YouTube quality frmYouTubeVideoQuality sets and VideoDownload takes, and that dialog's
    ''' "don't ask me again".
    ''' </summary>
    Public Shared Property DownloadYouTubeVideoQuality As YouTubeVideoQuality = YouTubeVideoQuality.SD
    Public Shared Property DownloadYouTubeDoNotAskMe As Boolean = False

    Public Shared Property ConvertPath As String = Path.Combine(MyVideos, App.Name, "Convert")
    Public Shared Property ConvertDeleteConfirm As Boolean = True
    Public Shared Property ConvertStopConfirm As Boolean = True
    Public Shared Property ConvertFinishedPrompt As Boolean = True
    Public Shared Property ConvertProfileFormat As String = ""
    Public Shared Property ConvertPresetName As String = ""
    ''' <summary>
    ''' Threads for the audio encoder; text that is no number leaves the encoder's own choice.
    ''' </summary>
    Public Shared Property ConvertUseCPUCoreCount As String = Environment.ProcessorCount.ToString
    Public Shared Property ConvertAMVCompatibleMode As Boolean = False

    Public Shared Property RecordAutoStart As Boolean = False
    Public Shared Property RecordShowMediaFoundNotice As Boolean = True
    Public Shared Property RecordExcludeEnable As Boolean = False
    Public Shared Property RecordExcludeFileType As String = "swf"
    Public Shared Property RecordSizeKB As Integer = 1024

    Public Shared Property SearchQuality As GarvoVia.SearchVideoQualityType
    Public Shared Property SearchDuration As GarvoVia.SearchVideoDuration
    Public Shared Property SearchLastUpdate As GarvoVia.SearchVideoLastUpdate
    Public Shared Property SearchLanguage As String = ""

    Public Shared Property TVLanguage As String = "English"

    ''' <summary>
    ''' 0 to 10.
    ''' </summary>
    Public Shared Property PlayerVolume As Integer = 10
    Public Shared Property PlayerShowShortcutKey As Boolean = True

    ''' <summary>
    ''' Empty until a window has been closed once.
    ''' </summary>
    Public Shared Property LocationFrmMain As Point
    Public Shared Property SizeFrmMain As Size
    Public Shared Property LocationFrmEdit As Point
    Public Shared Property SizeFrmEdit As Size

    Public Shared Property SubtitleFontName As String = ""
    Public Shared Property SubtitleFontFile As String = ""
    ''' <summary>
    ''' Code page digits, e.g. "1252".
    ''' </summary>
    Public Shared Property SubtitleEncoding As String = default_subtitle_codepage
#End Region

#Region "Read and save"
    ''' <summary>
    ''' Creates the folders, picks the TV list and loads the saved settings. A setting missing from
    ''' the file, or one that cannot be read, keeps its default.
    ''' </summary>
    Public Shared Sub Read()
        For Each dir As String In {UserAppDataPath, dirTemp, dirCacheDownloadImage, dirCacheSearchVideoImage, dirCacheEpisodeSmallImage, dirCacheEpisodeBigImage}
            Try
                Directory.CreateDirectory(dir)
            Catch ex As Exception
                Tools.log(ex.Message, True)
            End Try
        Next

        Dim userTVList As String = Path.Combine(UserAppDataPath, "TVList.xml")
        If File.Exists(userTVList) Then fileTVList = userTVList

        Try
            If Not File.Exists(fileConfig) Then Return
            Dim doc As New XmlDocument
            doc.Load(fileConfig)
            For Each p As Reflection.PropertyInfo In SavedSettings()
                Dim node As XmlNode = doc.DocumentElement.Item(p.Name)
                If node Is Nothing Then Continue For
                Try
                    p.SetValue(Nothing, TypeDescriptor.GetConverter(p.PropertyType).ConvertFromInvariantString(node.InnerText), Nothing)
                Catch ex As Exception
                    Tools.log(p.Name & ": " & ex.Message, True)
                End Try
            Next
        Catch ex As Exception
            Tools.log(ex.ToString, True)
        End Try
    End Sub

    Public Shared Sub Save()
        Try
            Dim doc As New XmlDocument
            doc.AppendChild(doc.CreateXmlDeclaration("1.0", "utf-8", Nothing))
            Dim root As XmlElement = doc.AppendChild(doc.CreateElement("Config"))
            For Each p As Reflection.PropertyInfo In SavedSettings()
                root.AppendChild(doc.CreateElement(p.Name)).InnerText = TypeDescriptor.GetConverter(p.PropertyType).ConvertToInvariantString(p.GetValue(Nothing, Nothing))
            Next
            doc.Save(fileConfig)
        Catch ex As Exception
            Tools.log(ex.ToString, True)
        End Try
    End Sub

    Private Shared Function SavedSettings() As IEnumerable(Of Reflection.PropertyInfo)
        Return GetType(Config).GetProperties(Reflection.BindingFlags.Public Or Reflection.BindingFlags.Static).Where(Function(p) p.CanWrite)
    End Function

    ''' <summary>
    ''' The Videos folder, or the documents folder where there is none.
    ''' </summary>
    Private Shared Function MyVideos() As String
        Dim videos As String = Environment.GetFolderPath(Environment.SpecialFolder.MyVideos)
        If videos = "" Then videos = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
        Return videos
    End Function
#End Region

#Region "Search languages"
    ''' <summary>
    ''' Fills search_languages: "any" first, then every language the system knows by English name,
    ''' with its two-letter code.
    ''' </summary>
    Public Shared Sub InitSearchLang()
        Dim names As New SortedList
        For Each c As Globalization.CultureInfo In Globalization.CultureInfo.GetCultures(Globalization.CultureTypes.NeutralCultures)
            If c.Name <> "" AndAlso c.TwoLetterISOLanguageName.Length = 2 AndAlso Not names.ContainsKey(c.EnglishName) Then
                names.Add(c.EnglishName, c.TwoLetterISOLanguageName)
            End If
        Next
        Dim list As New Specialized.OrderedDictionary
        list.Add(Lang.searchLanguageAny, "")
        For Each de As DictionaryEntry In names
            If Not list.Contains(de.Key) Then list.Add(de.Key, de.Value)
        Next
        search_languages = list
    End Sub

    ''' <summary>
    ''' The code of SearchLanguage; "" for any language.
    ''' </summary>
    Public Shared Function getSearchLang() As String
        If search_languages Is Nothing Then InitSearchLang()
        If SearchLanguage <> "" AndAlso search_languages.Contains(SearchLanguage) Then Return search_languages(SearchLanguage)
        Return ""
    End Function
#End Region

End Class
