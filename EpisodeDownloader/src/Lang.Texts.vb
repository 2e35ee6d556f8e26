' Holds the program's interface texts as Shared auto properties, each initialized with an English
' default, and finds the translations available on disk. InitLanguage rebuilds two sorted lists
' keyed by each language's display name. One list maps the name to a flag image and the other maps
' it to the XML file it came from. Within InitLanguage both lists are filled for the same key in
' the same pass, so a name present in one is present in the other afterwards. Languages stays
' Nothing until InitLanguage has run, so that call must come before any code enumerates it. No
' code in this file assigns the text properties, so their defaults hold until something else
' writes them.
Partial Class Lang

#Region "Language list"
    ''' <summary>
    ''' Maps each language's trimmed LangName to its flag Image, or to Nothing when no matching png
    ''' exists. SortedList orders keys with its default comparer, which for strings is a
    ''' culture-sensitive, case-sensitive comparison. Enumerating it therefore yields languages
    ''' sorted by display name, not in file order. "english" and "English" are distinct keys. The
    ''' property is Nothing until InitLanguage assigns it.
    ''' </summary>
    Public Shared Property Languages() As SortedList
    ''' <summary>
    ''' Uses the same keys as Languages, but each value is the full XML path as GetFiles returned
    ''' it. Because the property is Private, only members of the Lang partial class can turn a
    ''' display name back into a file. Code that removes or renames an entry in one list needs to do
    ''' the same in the other to keep them paired.
    ''' </summary>
    Private Shared Property LanguagesFileName() As SortedList
#End Region

    ''' <summary>
    ''' Scans the Lang folder beside the executable and registers each XML file whose root carries a
    ''' LangName attribute. The outer Try covers the directory listing. The inner Try covers each
    ''' single file, so one broken file does not stop the rest from loading. For example, with
    ''' en.xml, de.XML and readme.txt in the folder: readme.txt is skipped, and both XML files are
    ''' tried.
    ''' </summary>
    Public Shared Sub InitLanguage()
        Try
            ' Both lists are replaced before the disk is touched. A repeated call therefore starts
            ' from empty and never mixes old and new entries. If the folder listing later fails,
            ' the lists are left empty rather than Nothing, so callers can still enumerate them.
            Languages = New SortedList
            LanguagesFileName = New SortedList

            ' GetFiles without a pattern returns every file in the folder, and subfolders are not
            ' searched. The path is built from Application.StartupPath, so it follows the install
            ' location, not the current directory. If the Lang folder is missing, GetFiles throws,
            ' and the outer Catch logs the error with both lists still empty.
            Dim lang_list As String() = IO.Directory.GetFiles(Application.StartupPath & "\Lang")
            For Each lang_file As String In lang_list
                ' The extension is lowercased before comparing, so ".XML" and ".Xml" pass as well.
                ' A file with no extension gives an empty string from GetExtension and fails the
                ' test.
                If IO.Path.GetExtension(lang_file).ToLower = ".xml" Then
                    ' Any failure for this file is logged and the loop continues with the next
                    ' one. That includes malformed XML, a missing root or attribute, a flag image
                    ' that cannot be read, or a display name already taken.
                    Try

                        ' The stem names the flag image. For example, "...\Lang\de.xml" gives
                        ' "de", and the flag looked up is "de.png".
                        Dim file_name As String = IO.Path.GetFileNameWithoutExtension(lang_file)

                        Dim xmldoc As New Xml.XmlDocument
                        ' Load throws XmlException when the file is not well-formed XML. That ends
                        ' the work on this file only, through the inner Catch.
                        xmldoc.Load(lang_file)

                        ' The root element is Zenvitor, the one ChangeLanguage reads the texts
                        ' under. SelectSingleNode returns Nothing when the document's root element
                        ' has a different name. Reading Attributes on the next line then throws
                        ' NullReferenceException, which the per-file Catch logs.
                        Dim xn As Xml.XmlNode = xmldoc.SelectSingleNode("/Zenvitor")

                        ' When the attribute is absent, Attributes("LangName") returns Nothing and
                        ' reading .Value throws NullReferenceException, which the inner Catch
                        ' handles. Trim removes surrounding whitespace, so " Deutsch " and
                        ' "Deutsch" become the same key. Two files declaring either form therefore
                        ' collide when added.
                        Dim lang_name As String = xn.Attributes("LangName").Value.Trim

                        ' Nothing stays as the stored value when no flag file is found. SortedList
                        ' accepts Nothing as a value, only keys must be non-null.
                        Dim img As Image = Nothing

                        ' The flag is looked up under Config.dirLanguage, not under the
                        ' StartupPath\Lang folder the XML was read from. The two locations match
                        ' only if that setting points at the same folder. For example, with
                        ' dirLanguage "C:\App\Lang" and file_name "de", the path is
                        ' "C:\App\Lang\de.png".
                        Dim flagFile As String = Config.dirLanguage & "\" & file_name & ".png"

                        ' A missing flag is not an error: the language is still listed, with
                        ' Nothing as its image. The image is loaded only after the existence
                        ' check, so a file that is absent is never opened.
                        If IO.File.Exists(flagFile) Then img = Tools.GetImageFromFile(flagFile)

                        ' SortedList.Add throws ArgumentException when the key already exists, so
                        ' a second file with the same LangName is logged and skipped. This Add
                        ' runs before the path is stored, so a rejected duplicate leaves
                        ' LanguagesFileName untouched and the lists stay paired. For example, if
                        ' en.xml and en-US.xml both declare "English", the one GetFiles returned
                        ' first keeps the name.
                        Languages.Add(lang_name, img)

                        ' Stores the full path from GetFiles, not the stem. This Add can only be
                        ' reached after the same key was accepted into Languages.
                        LanguagesFileName.Add(lang_name, lang_file)

                    Catch ex As Exception
                        ' Only the exception message is passed to the log. Control then returns to
                        ' the For Each for the next file.
                        Tools.log(ex.Message, True)
                    End Try

                End If
            Next
        Catch ex As Exception
            ' Reached when the directory listing itself fails. Both lists exist at this point but
            ' are empty, because no file was processed.
            Tools.log(ex.Message, True)
        End Try
    End Sub

#Region "Exit"
    ''' <summary>
    ''' From here on, every property is a Shared auto property whose initializer is the English
    ''' text. Reading one returns whatever was last assigned for the whole process, and assigning
    ''' one changes the text for every later reader.
    ''' </summary>
    Public Shared Property menuExit As String = "Exit"
#End Region

#Region "Add files"
    ''' <summary>
    ''' Texts prefixed "menu" are grouped under this prefix together. Each one is independent: two
    ''' properties with equal text are still separate values.
    ''' </summary>
    Public Shared Property menuAddFiles As String = "Add files"
#End Region

#Region "Options"
    Public Shared Property menuOptions As String = "Options"
#End Region

#Region "Language"
    Public Shared Property menuLanguage As String = "Language"
#End Region

#Region "Help"
    Public Shared Property menuHelp As String = "Help"
#End Region

#Region "Home page"
    Public Shared Property menuHomePage As String = "Home page"
#End Region

#Region "Update"
    Public Shared Property menuCheckUpdates As String = "Update"
#End Region

#Region "Online support"
    Public Shared Property menuOnlineSupport As String = "Online support"
#End Region

#Region "About"
    Public Shared Property menuAbout As String = "About"
#End Region

#Region "Suggest new videosite"
    Public Shared Property menuNewWebsite As String = "Suggest new videosite"
#End Region

#Region "File information"
    Public Shared Property menuFileInformation As String = "File information"
#End Region

#Region "Start converting"
    Public Shared Property menuStartConverting As String = "Start converting"
#End Region

#Region "Stop converting"
    Public Shared Property menuStopConverting As String = "Stop converting"
#End Region

#Region "Profile"
    ''' <summary>
    ''' The "comm" group holds texts used across screens. Several share the same words as properties
    ''' in other groups, yet each must be set on its own.
    ''' </summary>
    Public Shared Property commProfile As String = "Profile"
#End Region

#Region "Output"
    Public Shared Property commOutput As String = "Output"
#End Region

#Region "Duration"
    Public Shared Property commDuration As String = "Duration"
#End Region

#Region "Size"
    Public Shared Property commSize As String = "Size"
#End Region

#Region "Ready"
    Public Shared Property commReady As String = "Ready"
#End Region

#Region "jobs"
    Public Shared Property commJobs As String = "Job(s)"
#End Region

#Region "Delay"
    Public Shared Property commDelay As String = "Delay"
#End Region

#Region "seconds"
    Public Shared Property commSeconds As String = "seconds"
#End Region

#Region "Finished"
    Public Shared Property commFinished As String = "Finished"
#End Region

#Region "task(s) have been finished."
    ''' <summary>
    ''' The default stores the literal marker [#Count#] inside the sentence. No code in this file
    ''' substitutes it, so the marker stays part of the value exactly as written.
    ''' </summary>
    Public Shared Property commFinishedTips As String = "[#Count#] task(s) has been finished."
#End Region

#Region "Don't show this again"
    Public Shared Property commDontShowAgain As String = "Don't show this again"
#End Region

#Region "Adding"
    Public Shared Property commAdding As String = "Adding"
#End Region

#Region "Custom"
    Public Shared Property commCustom As String = "Custom"
#End Region

#Region "Original"
    Public Shared Property commOriginal As String = "Original"
#End Region

#Region "Unregistered"
    Public Shared Property commUnregistered As String = "Unregistered"
#End Region

#Region "Registered"
    Public Shared Property commRegistered As String = "Registered"
#End Region

#Region "Windows will shut down in "
    ''' <summary>
    ''' The marker here is [#10#], which wraps a number rather than a name. Any matching done on
    ''' this text has to use that exact token, including the digits inside it.
    ''' </summary>
    Public Shared Property commShutdownTips As String = "Windows will shut down in [#10#] second(s)"
#End Region

#Region "All support subtitle files"
    Public Shared Property commSupportedSubtitleFiles As String = "All support subtitle files"
#End Region

#Region "All support audio files"
    Public Shared Property commSupportedAduioFiles As String = "All support audio files"
#End Region

#Region "The [#AppName#] is still running. "
    ''' <summary>
    ''' Carries the [#AppName#] marker and ends with two spaces before the dots. Both are part of
    ''' the stored value as written.
    ''' </summary>
    Public Shared Property commIsStillRunning As String = "The [#AppName#] is still running  ..."
#End Region

#Region "Are you sure you want to exit?"
    Public Shared Property commExitConfirm As String = "Are you sure you want to exit?"
#End Region

#Region "Merge to one file"
    Public Shared Property commMerge As String = "Merge to one file"
#End Region

#Region "Video"
    Public Shared Property commVideo As String = "Video"
#End Region

#Region "Audio"
    Public Shared Property commAudio As String = "Audio"
#End Region

#Region "Are you sure to clean all the task?"
    Public Shared Property commClearConfirm As String = "Are you sure to clean all the task?"
#End Region

#Region "Are you sure you want to stop it now?"
    Public Shared Property commStopConfirm As String = "Are you sure you want to stop it now?"
#End Region

#Region "Please select an output folder"
    Public Shared Property commSelectOutputFolder As String = "Please select an output folder"
#End Region

#Region "The [#FontName#]is invalid, please select other"
    ''' <summary>
    ''' The [#FontName#] marker is followed directly by "is", with no space between. The value is
    ''' kept exactly as typed, so that spacing is what this property holds.
    ''' </summary>
    Public Shared Property commInvalidFontName As String = "The [#FontName#]is invalid, please select other!"
#End Region

#Region "The content has been copied to clipboard."
    Public Shared Property commCopiedToClipboard As String = "The content has been copied to clipboard."
#End Region

#Region "learn more about it"
    Public Shared Property commLearnMore As String = "learn more about it"
#End Region

#Region "File Name"
    Public Shared Property commFileName As String = "File Name"
#End Region

#Region "Status"
    Public Shared Property commStatus As String = "Status"
#End Region

#Region "Progress"
    Public Shared Property commProgress As String = "Progress"
#End Region

#Region "Speed"
    Public Shared Property commSpeed As String = "Speed"
#End Region

#Region "From"
    Public Shared Property commFrom As String = "From"
#End Region

#Region "Left time"
    Public Shared Property commLeftTime As String = "Left time"
#End Region

#Region "Elapsed time"
    Public Shared Property commElapsedTime As String = "Elapsed time"
#End Region

#Region "Are you sure you want to remove it?"
    Public Shared Property commRemoveConfirm As String = "Are you sure you want to remove it?"
#End Region

#Region "Click here to show main window again"
    Public Shared Property commShowMainWindow As String = "Click here to show main window again"
#End Region

#Region "A conversion task is running, are you sure to exit?"
    Public Shared Property commIsConvertingExitConfirm As String = "A conversion task is running, are you sure to exit?"
#End Region

#Region "A download task is running, are you sure to exit?"
    ''' <summary>
    ''' The text differs from the region label above it: there is no space after the comma. The
    ''' property value, not the region label, is what the program reads.
    ''' </summary>
    Public Shared Property commIsDownloadingExitConfirm As String = "A download task is running,are you sure to exit?"
#End Region

#Region "Shut down computer after conversion"
    Public Shared Property commShutdownAfterConverting As String = "Shut down computer after conversion"
#End Region

#Region "Enjoy online videos On The Go"
    Public Shared Property commAdvertisement As String = "Enjoy online videos On The Go"
#End Region

#Region "Codec"
    Public Shared Property commCodec As String = "Codec"
#End Region

#Region "Format"
    Public Shared Property commFormat As String = "Format"
#End Region

#Region "milliseconds"
    Public Shared Property commMilliseconds As String = "milliseconds"
#End Region

#Region "commTechnicalSupport"
    Public Shared Property commTechnicalSupport As String = "Technical support"
#End Region

#Region "commCloseActionTitle"
    Public Shared Property commCloseActionTitle As String = "Close button action"
#End Region

#Region "commCloseActionMinimizeToSystemTray"
    Public Shared Property commCloseActionMinimizeToSystemTray As String = "Minimize to system tray"
#End Region

#Region "commCloseActionExitProgram"
    Public Shared Property commCloseActionExitProgram As String = "Exit program"
#End Region

#Region "commConfirmation"
    Public Shared Property commConfirmation As String = "Confirmation"
#End Region

#Region "commAttention"
    Public Shared Property commAttention As String = "Attention"
#End Region

#Region "commClickHere"
    Public Shared Property commClickHere As String = "Click here"
#End Region

#Region "commLicenseType"
    Public Shared Property commLicenseType As String = "License type"
#End Region

#Region "commDeleteFromDisk"
    ''' <summary>
    ''' The marker [#FileName#] sits inside single quotes within the sentence. The quotes and the
    ''' marker are both literal parts of the value.
    ''' </summary>
    Public Shared Property commDeleteFromDisk As String = "Do you want to delete '[#FileName#]' from disk?"
#End Region

#Region "commRecording"
    ''' <summary>
    ''' "Recording" is also the default of optVideoRecordTitle further down. The two are separate
    ''' properties, so changing one leaves the other as it was.
    ''' </summary>
    Public Shared Property commRecording As String = "Recording"
#End Region

#Region "commAudioEditor"
    Public Shared Property commAudioEditor As String = "Audio Editor"
#End Region

#Region "commLoadAnAudioFile"
    Public Shared Property commLoadAnAudioFile As String = "Please load an audio file"
#End Region

#Region "commPositions"
    Public Shared Property commPositions As String = "Positions"
#End Region

#Region "commSelection"
    Public Shared Property commSelection As String = "Selection"
#End Region

#Region "commVisibleRange"
    Public Shared Property commVisibleRange As String = "Visible range"
#End Region

#Region "commEnd"
    Public Shared Property commEnd As String = "End"
#End Region

#Region "commBegin"
    Public Shared Property commBegin As String = "Begin"
#End Region

#Region "commVolume"
    Public Shared Property commVolume As String = "Volume"
#End Region

#Region "commPlayback"
    Public Shared Property commPlayback As String = "Playback"
#End Region

#Region "commIdle"
    Public Shared Property commIdle As String = "Idle"
#End Region

#Region "commNowEditing"
    Public Shared Property commNowEditing As String = "Now editing"
#End Region

#Region "commFileIncorrect"
    ''' <summary>
    ''' Uses the same [#FileName#] marker text as commDeleteFromDisk and commSoundExportedTo. The
    ''' identical token appears in several messages.
    ''' </summary>
    Public Shared Property commFileIncorrect As String = "The '[#FileName#]' file is incorrect!"
#End Region

#Region "commFinalizing"
    Public Shared Property commFinalizing As String = "Finalizing loading session"
#End Region

#Region "commPreparing"
    Public Shared Property commPreparing As String = "Preparing"
#End Region

#Region "commAnalyzing"
    Public Shared Property commAnalyzing As String = "Analyzing"
#End Region

#Region "commExporting"
    Public Shared Property commExporting As String = "Exporting"
#End Region

#Region "commLoading"
    Public Shared Property commLoading As String = "Loading"
#End Region

#Region "commEditing"
    Public Shared Property commEditing As String = "Editing"
#End Region

#Region "commExportFailed"
    ''' <summary>
    ''' The [#ErrorCode#] marker ends the sentence, with a colon and a space before it. That
    ''' separator is part of the stored text.
    ''' </summary>
    Public Shared Property commExportFailed As String = "Export failed with the following error code: [#ErrorCode#]"
#End Region

#Region "commFinishedSuccessfully"
    Public Shared Property commFinishedSuccessfully As String = "Finished successfully!"
#End Region

#Region "commSoundExportedTo"
    Public Shared Property commSoundExportedTo As String = "Sound exported to [#FileName#]"
#End Region

#Region "commCannotPasteFromClipboard"
    Public Shared Property commCannotPasteFromClipboard As String = "Cannot paste from system clipboard"
#End Region

#Region "commEnterSilenceLength"
    Public Shared Property commEnterSilenceLength As String = "Enter silence length in milliseconds"
#End Region

#Region "commTitle"
    Public Shared Property commTitle As String = "Title"
#End Region

#Region "commType"
    Public Shared Property commType As String = "Type"
#End Region

#Region "commGetMore"
    Public Shared Property commGetMore As String = "Get more"
#End Region

#Region "commCheckAll"
    Public Shared Property commCheckAll As String = "Check all"
#End Region

#Region "commOthers"
    Public Shared Property commOthers As String = "Others"
#End Region

#Region "commShareTo"
    Public Shared Property commShareTo As String = "Share to"
#End Region

#Region "commShareThisVideo"
    Public Shared Property commShareThisVideo As String = "Share this video"
#End Region

#Region "commShareThisVideoOn"
    ''' <summary>
    ''' The marker wraps a service name, [#Twitter#], rather than a placeholder word. Matching code
    ''' would have to use that exact spelling.
    ''' </summary>
    Public Shared Property commShareThisVideoOn As String = "Share this video on [#Twitter#]"
#End Region

#Region "commShareTextSoftware"
    Public Shared Property commShareTextSoftware As String = "Best episode downloader - search, download, convert episodes and videos. Get it from"
#End Region

#Region "commShareTextEpisode"
    Public Shared Property commShareTextEpisode As String = "Hey, I discovered a good video, copy the url and paste it to episode downloader to Download it"
#End Region

#Region "commTweetIt"
    Public Shared Property commTweetIt As String = "Tweet it"
#End Region

#Region "commLikeIt"
    Public Shared Property commLikeIt As String = "Like it"
#End Region

#Region "commAdultSection"
    Public Shared Property commAdultSection As String = "Adult section"
#End Region

#Region "commAdultConfirm"
    ''' <summary>
    ''' [#NewLine#] is a literal marker, not a line break. The value is a single line of characters
    ''' containing that token, and the same marker appears in other properties here.
    ''' </summary>
    Public Shared Property commAdultConfirm As String = "This Live TV contains directly accessible adult material. [#NewLine#]By clicking on the button below, you certify that you are above 18 years old."
#End Region

#Region "commDuplicateDownload"
    ''' <summary>
    ''' The marker [#Title#] sits inside single quotes, the same pattern as the [#FileName#]
    ''' messages.
    ''' </summary>
    Public Shared Property commDuplicateDownload As String = "The '[#Title#]' has been in the download list!"
#End Region

#Region "commAddedToDownloadSuccessfully"
    Public Shared Property commAddedToDownloadSuccessfully As String = "Added successfully"
#End Region

#Region "commAddedToDownloadContent"
    ''' <summary>
    ''' Holds two [#NewLine#] neighbours of spaces, one on each side of the marker. Those spaces
    ''' stay in the value around the token.
    ''' </summary>
    Public Shared Property commAddedToDownloadContent As String = "Added to download list successfully [#NewLine#] You can manage it in the download list"
#End Region

#Region "commClearComplete"
    Public Shared Property commClearComplete As String = "Clear complete"
#End Region

#Region "setting"
    ''' <summary>
    ''' Texts prefixed "btn" are grouped from here. Some match "comm" texts in wording, such as
    ''' btnStop and menuStopConverting both containing "Stop", but they are separate values.
    ''' </summary>
    Public Shared Property btnSetting As String = "Setting"
#End Region

#Region "open"
    Public Shared Property btnOpen As String = "Open"
#End Region

#Region "convert"
    Public Shared Property btnConvert As String = "Convert"
#End Region

#Region "stop"
    Public Shared Property btnStop As String = "Stop"
#End Region

#Region "play"
    Public Shared Property btnPlay As String = "Play"
#End Region

#Region "pause"
    Public Shared Property btnPause As String = "Pause"
#End Region

#Region "Take Snapshot"
    Public Shared Property btnTakeSnapshot As String = "Take Snapshot"
#End Region

#Region "Maximize Screen"
    Public Shared Property btnMaxScreen As String = "Maximize Screen"
#End Region

#Region "Open Folder"
    Public Shared Property btnOpenFolder As String = "Open Folder"
#End Region

#Region "OK"
    Public Shared Property btnOK As String = "OK"
#End Region

#Region "Cancel"
    Public Shared Property btnCancel As String = "Cancel"
#End Region

#Region "btnPreview"
    Public Shared Property btnPreview As String = "Preview"
#End Region

#Region "btnReset"
    Public Shared Property btnReset As String = "Reset"
#End Region

#Region "btnPlaySection"
    Public Shared Property btnPlaySection As String = "Play section"
#End Region

#Region "btnCopyToClipboard"
    Public Shared Property btnCopyToClipboard As String = "Copy to clipboard"
#End Region

#Region "btnYes"
    Public Shared Property btnYes As String = "Yes"
#End Region

#Region "btnNo"
    Public Shared Property btnNo As String = "No"
#End Region

#Region "btnRegister"
    Public Shared Property btnRegister As String = "Register"
#End Region

#Region "btnBuyNow"
    Public Shared Property btnBuyNow As String = "Buy now"
#End Region

#Region "btnChangeLicense"
    Public Shared Property btnChangeLicense As String = "Change license"
#End Region

#Region "btnShutDown"
    Public Shared Property btnShutDown As String = "Shut down now"
#End Region

#Region "btnAddAudio"
    Public Shared Property btnAddAudio As String = "Add audio"
#End Region

#Region "btnAddSubtitle"
    Public Shared Property btnAddSubtitle As String = "Add subtitle"
#End Region

#Region "btnNoAudio"
    Public Shared Property btnNoAudio As String = "No audio"
#End Region

#Region "btnNoSubtitle"
    Public Shared Property btnNoSubtitle As String = "No subtitle"
#End Region

#Region "btnLater"
    Public Shared Property btnLater As String = "Later"
#End Region

#Region "btnDownload"
    Public Shared Property btnDownload As String = "Download"
#End Region

#Region "btnScreenRecord"
    Public Shared Property btnScreenRecord As String = "Screen Record"
#End Region

#Region "btnAddToDownload"
    Public Shared Property btnAddToDownload As String = "Add to Download"
#End Region

#Region "btnAddToConvert"
    Public Shared Property btnAddToConvert As String = "Add to Convert"
#End Region

#Region "btnAddToiTunes"
    Public Shared Property btnAddToiTunes As String = "Add to iTunes"
#End Region

#Region "btnRemove"
    Public Shared Property btnRemove As String = "Remove"
#End Region

#Region "btnClear"
    Public Shared Property btnClear As String = "Clear"
#End Region

#Region "btnAdd"
    Public Shared Property btnAdd As String = "Add"
#End Region

#Region "btnVideoEdit"
    Public Shared Property btnVideoEdit As String = "Video Edit"
#End Region

#Region "btnStart"
    Public Shared Property btnStart As String = "Start"
#End Region

#Region "btnResume"
    Public Shared Property btnResume As String = "Resume"
#End Region

#Region "btnEvaluate"
    Public Shared Property btnEvaluate As String = "Evaluate"
#End Region

#Region "btnClose"
    Public Shared Property btnClose As String = "Close"
#End Region

#Region "btnStopRecording"
    Public Shared Property btnStopRecording As String = "Stop recording"
#End Region

#Region "btnEditTrackInfo"
    Public Shared Property btnEditTrackInfo As String = "Edit track info"
#End Region

#Region "btnSave"
    Public Shared Property btnSave As String = "Save"
#End Region

#Region "btnLoadFile"
    Public Shared Property btnLoadFile As String = "Load file"
#End Region

#Region "btnPlayAll"
    Public Shared Property btnPlayAll As String = "Play all"
#End Region

#Region "btnPlaySelection"
    Public Shared Property btnPlaySelection As String = "Play selection"
#End Region

#Region "btnLoadAduioFile"
    Public Shared Property btnLoadAduioFile As String = "Load an audio file to edit"
#End Region

#Region "btnGo"
    Public Shared Property btnGo As String = "Go"
#End Region

#Region "btnDownloadAll"
    Public Shared Property btnDownloadAll As String = "Download All Videos"
#End Region

#Region "btnDownloadChecked"
    Public Shared Property btnDownloadChecked As String = "Download checked"
#End Region

#Region "btnSearch"
    Public Shared Property btnSearch As String = "Search"
#End Region

#Region "btnBack"
    Public Shared Property btnBack As String = "Back"
#End Region

#Region "btnForward"
    ''' <summary>
    ''' The default is the short form "Fwd", not the full word used by the neighbouring Back and
    ''' Refresh texts.
    ''' </summary>
    Public Shared Property btnForward As String = "Fwd"
#End Region

#Region "btnRefresh"
    Public Shared Property btnRefresh As String = "Refresh"
#End Region

#Region "btnShare"
    Public Shared Property btnShare As String = "Share it"
#End Region

#Region "btnCopy"
    Public Shared Property btnCopy As String = "Copy"
#End Region

#Region "btnOver18"
    Public Shared Property btnOver18 As String = "I am over 18"
#End Region

#Region "btnLeave"
    Public Shared Property btnLeave As String = "Leave"
#End Region

#Region "btnLargePlayer"
    Public Shared Property btnLargePlayer As String = "Large player"
#End Region

#Region "Custom preset"

#Region "peTitle"
    ''' <summary>
    ''' Texts prefixed "pe" form the nested "Custom preset" region. Regions only group the source
    ''' and have no effect at run time.
    ''' </summary>
    Public Shared Property peTitle As String = "Preset editor"
#End Region

#Region "peBitrate"
    Public Shared Property peBitrate As Object = "Bitrate"
#End Region

#Region "peFrameSize"
    Public Shared Property peFrameSize As String = "Frame size"
#End Region

#Region "peWidth"
    Public Shared Property peWidth As String = "Width"
#End Region

#Region "peHeight"
    Public Shared Property peHeight As String = "Height"
#End Region

#Region "peVideoCodec"
    Public Shared Property peVideoCodec As String = "Video codec"
#End Region

#Region "peFrameRate"
    Public Shared Property peFrameRate As String = "Frame rate"
#End Region

#Region "peAudioCodec"
    Public Shared Property peAudioCodec As String = "Audio codec"
#End Region

#Region "peChannels"
    Public Shared Property peChannels As String = "Channels"
#End Region

#Region "peSampleRate"
    Public Shared Property peSampleRate As String = "Sample rate"
#End Region

#Region "peAlreadyExist"
    ''' <summary>
    ''' A full sentence ending in a period, unlike the short labels above it in this group.
    ''' </summary>
    Public Shared Property peAlreadyExist As String = "There is already a preset with the same name."
#End Region

#End Region

#Region "Registration"

#Region "regTips"
    ''' <summary>
    ''' Texts prefixed "reg" begin here. This first one is a long single-line sentence; the value
    ''' contains no line-break markers.
    ''' </summary>
    Public Shared Property regTips As String = "After registration, the program enables you to fully employ all its functions, keep you informed about upgrades as well as new information of our products."
#End Region

#Region "regNote"
    Public Shared Property regNote As String = "Note: E-mail address is case-sensitive."
#End Region

#Region "regEmailAddress"
    Public Shared Property regEmailAddress As String = "Email Address:"
#End Region

#Region "regLicenseCode"
    Public Shared Property regLicenseCode As String = "License Code:"
#End Region

#Region "regThankYou"
    Public Shared Property regThankYou As String = "Thank you for your register"
#End Region

#Region "regRegistredFor"
    Public Shared Property regRegistredFor As String = "Registred for [#email@email.com#]"
#End Region

#Region "regInvalidLicense"
    Public Shared Property regInvalidLicense As String = "The license code is invalid, or does not match this version!"
#End Region

#Region "regInvalidEmail"
    ''' <summary>
    ''' Contains [#NewLine#] directly between the exclamation mark and the next word, with no spaces
    ''' around it.
    ''' </summary>
    Public Shared Property regInvalidEmail As String = "Invalid Email address![#NewLine#]Please make sure you enter a correct E-mail address."
#End Region

#End Region

#Region "Video editor"

#Region "veKeepAspect"
    ''' <summary>
    ''' Texts prefixed "ve" begin here. The "Subtitle" region further down is nested inside this
    ''' "Video editor" region, so both close together at the end of the group.
    ''' </summary>
    Public Shared Property veKeepAspect As String = "Keep aspect when playing"
#End Region

#Region "veTrim"
    Public Shared Property veTrim As String = "Trim"
#End Region

#Region "veEnableTrim"
    Public Shared Property veEnableTrim As String = "Enable Trim"
#End Region

#Region "veStartTime"
    Public Shared Property veStartTime As String = "Set start time"
#End Region

#Region "veEndTime"
    Public Shared Property veEndTime As String = "Set end time"
#End Region

#Region "veCrop"
    Public Shared Property veCrop As String = "Crop"
#End Region

#Region "veEnableCrop"
    Public Shared Property veEnableCrop As String = "Enable Crop"
#End Region

#Region "veOriginalSize"
    Public Shared Property veOriginalSize As String = "Original Size"
#End Region

#Region "veCropAreaSize"
    Public Shared Property veCropAreaSize As String = "Crop Area Size"
#End Region

#Region "vePositionCropArea"
    Public Shared Property vePositionCropArea As String = "Position of Crop Area"
#End Region

#Region "veLeftMargin"
    Public Shared Property veLeftMargin As String = "Left Margin"
#End Region

#Region "veTopMargin"
    Public Shared Property veTopMargin As String = "Top Margin"
#End Region

#Region "veEffect"
    Public Shared Property veEffect As String = "Effect"
#End Region

#Region "veEnableEffect"
    Public Shared Property veEnableEffect As String = "Enable Effect"
#End Region

#Region "veContrast"
    Public Shared Property veContrast As String = "Contrast"
#End Region

#Region "veBrightness"
    Public Shared Property veBrightness As String = "Brightness"
#End Region

#Region "veSaturation"
    Public Shared Property veSaturation As String = "Saturation"
#End Region

#Region "veDelayTips"
    ''' <summary>
    ''' States a sign convention as plain text: negative values go with audio, positive values go
    ''' with video. Keeping that meaning intact matters wherever this text is shown next to a delay
    ''' value.
    ''' </summary>
    Public Shared Property veDelayTips As String = "Negative values delay the audio, and positive values delay the video."
#End Region

#Region "Subtitle"

#Region "veSubtitle"
    ''' <summary>
    ''' The nested "Subtitle" group begins here. Its properties keep the same "ve" prefix as the
    ''' rest of the video editor texts.
    ''' </summary>
    Public Shared Property veSubtitle As String = "Subtitle"
#End Region

#Region "veEnableSubtitle"
    Public Shared Property veEnableSubtitle As String = "Enable Subtitle"
#End Region

#Region "vePlugIn"
    Public Shared Property vePlugIn As String = "Plug-in"
#End Region

#Region "veBuildIn"
    Public Shared Property veBuildIn As String = "Build-in"
#End Region

#Region "veFont"
    Public Shared Property veFont As String = "Font"
#End Region

#Region "veEncoding"
    Public Shared Property veEncoding As String = "Encoding"
#End Region

#Region "vePosition"
    Public Shared Property vePosition As String = "Position"
#End Region

#End Region

#End Region

#Region "Version"

#Region "trialTitle"
    ''' <summary>
    ''' Texts prefixed "trial" begin here. They sit in the "Version" region together with the
    ''' Benefits texts.
    ''' </summary>
    Public Shared Property trialTitle As String = "Trial version reminder"
#End Region

#Region "trialDaysLeft"
    ''' <summary>
    ''' The [#Number#] marker opens the text, with no words before it.
    ''' </summary>
    Public Shared Property trialDaysLeft As String = "[#Number#] Days Left"
#End Region

#Region "trialExpired"
    Public Shared Property trialExpired As String = "Trial version expired"
#End Region

#Region "trialExpiredDesc"
    ''' <summary>
    ''' Holds the [#AppName#] marker, the same token used by commIsStillRunning and
    ''' upDetectedNewVersion.
    ''' </summary>
    Public Shared Property trialExpiredDesc As String = "Your [#AppName#] has expired and you will no longer be able to use it."
#End Region

#Region "trialLimitedOfTrialVersion"
    Public Shared Property trialLimitedOfTrialVersion As String = "Limitations of trial version"
#End Region

#Region "trialLimitation"
    ''' <summary>
    ''' Uses [#Number#] in the middle of the sentence, the same marker that starts trialDaysLeft.
    ''' </summary>
    Public Shared Property trialLimitation As String = "Trial version will expire after [#Number#] days"
#End Region

#Region "Benefits"
    Public Shared Property Benefits As String = "Purchase now and get these benefits"
#End Region

#Region "Benefits1"
    ''' <summary>
    ''' The list number, "1, ", is written into the value itself. Reordering or removing one of
    ''' these Benefits properties does not renumber the others; each text must be edited by hand.
    ''' </summary>
    Public Shared Property Benefits1 As String = "1, You will not see any more reminders"
#End Region

#Region "Benefits2"
    Public Shared Property Benefits2 As String = "2, All trial version limitations will be removed"
#End Region

#Region "Benefits3"
    Public Shared Property Benefits3 As String = "3, Free updates within the same major version"
#End Region

#Region "Benefits4"
    Public Shared Property Benefits4 As String = "4, Free lifetime technical support by email"
#End Region

#Region "Benefits5"
    ''' <summary>
    ''' The "30-day" figure is written into the text; it is not a marker.
    ''' </summary>
    Public Shared Property Benefits5 As String = "5, 30-day money back guarantee"
#End Region


#Region "trialLiteTitle"
    Public Shared Property trialLiteTitle As String = "Lite version reminder"
#End Region

#Region "trialLiteVersionLimitation"
    ''' <summary>
    ''' The "30%" figure is plain text inside the value; no marker stands in for it.
    ''' </summary>
    Public Shared Property trialLiteVersionLimitation As String = "The lite version can only convert 30% of the video, if you want to convert full videos , you need Std or Pro version."
#End Region

#Region "trialUpgradeToPro"
    Public Shared Property trialUpgradeToPro As String = "Upgrade to Pro"
#End Region


#Region "trialUpgradeToStd"
    Public Shared Property trialUpgradeToStd As String = "Upgrade to Std"
#End Region

#Region "trialStdVersionBenefits"
    Public Shared Property trialStdVersionBenefits As String = "Std version: Convert FLV videos you have downloaded."
#End Region

#Region "trialProVersionBenefits"
    Public Shared Property trialProVersionBenefits As String = "Pro version: Convert all the video formats including video file in your PC."
#End Region

#Region "trialUpgradeToDeluxe"
    Public Shared Property trialUpgradeToDeluxe As String = "Upgrade to Deluxe"
#End Region

#Region "trialPayWithPayPal"
    Public Shared Property trialPayWithPayPal As String = "Pay With PayPal"
#End Region

#Region "trialPayWithPlimus"
    Public Shared Property trialPayWithPlimus As String = "Pay With Plimus"
#End Region

#End Region

#Region "Update"

#Region "upDetectedNewVersion"
    ''' <summary>
    ''' Combines two markers, [#AppName#] and [#NewLine#], in a single value. Both are kept
    ''' verbatim.
    ''' </summary>
    Public Shared Property upDetectedNewVersion As String = "A new version of [#AppName#] is available.[#NewLine#]Do you want to upgrade now?"
#End Region

#Region "upLatestVersion"
    Public Shared Property upLatestVersion As String = "You are using the latest version!"
#End Region

#End Region

#Region "download - Live TV"

#Region "downloadEnableRecorder"
    ''' <summary>
    ''' Texts prefixed "download" begin here, under the "download - Live TV" region.
    ''' </summary>
    Public Shared Property downloadEnableRecorder As String = "Enable Video Recorder"
#End Region

#Region "downloadDisableRecorder"
    Public Shared Property downloadDisableRecorder As String = "Disable Video Recorder"
#End Region

#Region "downloadOpenDirecotry"
    Public Shared Property downloadOpenDirecotry As String = "Open downloads directory"
#End Region

#Region "downloadEnterKeywords"
    Public Shared Property downloadEnterKeywords As String = "Enter keywords here"
#End Region

#Region "downloadNetworkConnectionConfirm"
    Public Shared Property downloadNetworkConnectionConfirm As String = "Make sure your network connection is active and try again!"
#End Region

#Region "downloadURLNotSupport"
    ''' <summary>
    ''' The wording is stored exactly as typed, apostrophe included, since each default is a
    ''' verbatim literal.
    ''' </summary>
    Public Shared Property downloadURLNotSupport As String = "This URL doen's support, please enable video recorder."
#End Region

#Region "downloadRecordingTips"
    ''' <summary>
    ''' Contains two consecutive spaces after "use". The value keeps them.
    ''' </summary>
    Public Shared Property downloadRecordingTips As String = "In order to better record online videos, we strongly recommend you to use  Internet Explorer or Google Chrome."
#End Region

#Region "downloadUsingFirefox"
    Public Shared Property downloadUsingFirefox As String = "Using Firefox?"
#End Region

#Region "downloadLaunchIE"
    Public Shared Property downloadLaunchIE As String = "Launch Internet Explorer(IE)"
#End Region

#Region "downloadLog"
    Public Shared Property downloadLog As String = "Download Log"
#End Region

#Region "downloadAdvancedRecorder"
    Public Shared Property downloadAdvancedRecorder As String = "Advanced Video Recorder (Support RTMP )"
#End Region

#Region "downloadAdvancedRecorderTitle"
    Public Shared Property downloadAdvancedRecorderTitle As String = "Quick Start Guide (Important)"
#End Region

#Region "downloadAdvancedRecorderDesc"
    Public Shared Property downloadAdvancedRecorderDesc As String = "With our built-in video browser, you can easily record and download RTMP/RTPME video (Real Time Messaging Protocol). For example, just like videos/Episodes/TV Shows from Hulu, Netflix, CBS, PBS, ABC etc."
#End Region

#Region "downloadAdvancedRecorderStep1"
    ''' <summary>
    ''' Inside a Visual Basic string literal, a doubled quote stands for one quote character. So
    ''' ""Enter"" is stored as "Enter", wrapped in single quote marks, and the same applies to
    ''' ""Go"".
    ''' </summary>
    Public Shared Property downloadAdvancedRecorderStep1 As String = "Copy and paste any videos URL that you want to download into video download box, and then press ""Enter"" key or click ""Go"""
#End Region

#Region "downloadAdvancedRecorderStep2"
    Public Shared Property downloadAdvancedRecorderStep2 As String = "Episode Downloader will automatically download videos as soon as it detects the video that is being played, also pop-up box will be displayed in the lower right corner."
#End Region

#Region "downloadAdvancedRecorderStep3"
    Public Shared Property downloadAdvancedRecorderStep3 As String = "The download tasks that have been added can be seen in the file download list."
#End Region

#Region "downloadAdvancedRecorderStep4"
    Public Shared Property downloadAdvancedRecorderStep4 As String = "You can open and watch the video with built-in media player while downloading"
#End Region

#Region "downloadFoundMediaFile"
    Public Shared Property downloadFoundMediaFile As String = "Found media file"
#End Region

#Region "downloadChangeTitle"
    Public Shared Property downloadChangeTitle As String = "You can change the title"
#End Region

#End Region

#Region "convert - Gettting started"

#Region "convertGettingStarted"
    ''' <summary>
    ''' Texts prefixed "convert" begin here. The numbered steps that follow carry their numbers only
    ''' in the property names, not in their text.
    ''' </summary>
    Public Shared Property convertGettingStarted As String = "Getting Started"
#End Region

#Region "convertGettingStarted1"
    ''' <summary>
    ''' The marker here, [#Add#], wraps the same word as btnAdd's default. Its spelling must stay
    ''' exactly as shown.
    ''' </summary>
    Public Shared Property convertGettingStarted1 As String = "Click [#Add#] button to add videos."
#End Region

#Region "convertGettingStarted2"
    ''' <summary>
    ''' The marker [#Video Edit#] contains a space, matching btnVideoEdit's default text. Any token
    ''' match has to include that space.
    ''' </summary>
    Public Shared Property convertGettingStarted2 As String = "Click [#Video Edit#] button to edit video"
#End Region

#Region "convertGettingStarted3"
    Public Shared Property convertGettingStarted3 As String = "Select output profile"
#End Region

#Region "convertGettingStarted4"
    ''' <summary>
    ''' The marker [#Start#] wraps the same word as btnStart's default.
    ''' </summary>
    Public Shared Property convertGettingStarted4 As String = "Click [#Start#] button to start convert"
#End Region

#End Region

#Region "RTMP desc"
    ''' <summary>
    ''' Stands outside every region, between the converter and player groups. Placement among
    ''' regions has no effect on the program.
    ''' </summary>
    Public Shared Property RTMPDesc As String = "The Real-Time Messaging Protocol (RTMP) was designed for high-performance transmission of audio, video, and data over the Internet."
#End Region

#Region "Shortcut Keys"
    ''' <summary>
    ''' Texts prefixed "Player" begin here. The property names carry spellings such as "Kyes" and
    ''' "Normalf"; callers must use those names exactly as declared.
    ''' </summary>
    Public Shared Property PlayerShortcutKyes As String = "Shortcut Keys"
#End Region

#Region "Half Size"
    Public Shared Property PlayerHalfSize As String = "Half Size"
#End Region

#Region "Normal Size"
    Public Shared Property PlayerNormalfSize As String = "Normal Size"
#End Region

#Region "Double Size"
    Public Shared Property PlayerDoubleSize As String = "Double Size"
#End Region

#Region "20 Sec. Forwards"
    ''' <summary>
    ''' The "20 Sec." amount is literal text in both this property and PlayerBackwards. No marker
    ''' stands in for it.
    ''' </summary>
    Public Shared Property PlayerForwards As String = "20 Sec. Forwards"
#End Region

#Region "20 Sec. Backwards"
    Public Shared Property PlayerBackwards As String = "20 Sec. Backwards"
#End Region

#Region "Volume Down"
    Public Shared Property PlayerVolumeDown As String = "Volume Down"
#End Region

#Region "Volume Up"
    Public Shared Property PlayerVolumeUp As String = "Volume Up"
#End Region

#Region "Play/Pause"
    Public Shared Property PlayerPlayPause As String = "Play/Pause"
#End Region

#Region "Mute"
    Public Shared Property PlayerMute As String = "Mute"
#End Region

#Region "Fullscreen"
    Public Shared Property PlayerFullScreen As String = "Fullscreen"
#End Region

#Region "Option"

#Region "optDownloadAutoStart"
    ''' <summary>
    ''' Texts prefixed "opt" begin here. This default ends with a trailing space, which is part of
    ''' the value.
    ''' </summary>
    Public Shared Property optDownloadAutoStart As String = "Automatically start to download when a new task added "
#End Region

#Region "optDownloadConfirmRemove"
    Public Shared Property optDownloadConfirmRemove As String = "Confirm before removing download tasks"
#End Region

#Region "optDownloadConfirmStop"
    Public Shared Property optDownloadConfirmStop As String = "Confirm before stop download"
#End Region

#Region "optDownloadDoNotShowAdultWebsite"
    Public Shared Property optDownloadDoNotShowAdultWebsite As String = "Don't show adult website"
#End Region

#Region "optDownloadMaxSimultaneous"
    Public Shared Property optDownloadMaxSimultaneous As String = "Maximum simultaneous downloads"
#End Region

#Region "optDownloadRecommendCounts"
    ''' <summary>
    ''' The figures "4/6" are literal text, not a marker.
    ''' </summary>
    Public Shared Property optDownloadRecommendCounts As String = "the recommended value is 4/6 downloads"
#End Region

#Region "optConvertConfirmRemove"
    Public Shared Property optConvertConfirmRemove As String = "Confirm before removing convert tasks"
#End Region

#Region "optConvertConfirmStop"
    Public Shared Property optConvertConfirmStop As String = "Confirm before stop converting"
#End Region

#Region "optConvertOpenfolder"
    Public Shared Property optConvertOpenfolder As String = "Open folder after converting complete"
#End Region

#Region "optConvertPopupPrompt"
    Public Shared Property optConvertPopupPrompt As String = "Prompt popup after converting complete"
#End Region

#Region "optConvertCPUCoreNumber"
    Public Shared Property optConvertCPUCoreNumber As String = "Customize CPU core number"
#End Region

#Region "optVideoRecordTitle"
    ''' <summary>
    ''' Shares its default with commRecording but is a distinct property. Assigning one does not
    ''' affect the other.
    ''' </summary>
    Public Shared Property optVideoRecordTitle As String = "Recording"
#End Region

#Region "optVideoRecordAutoStart"
    Public Shared Property optVideoRecordAutoStart As String = "Automatically start recording on program startup"
#End Region

#Region "optVideoRecordAboveSize"
    Public Shared Property optVideoRecordAboveSize As String = "Force detection above size (KB)"
#End Region

#Region "optGeneralTitle"
    Public Shared Property optGeneralTitle As String = "General"
#End Region

#Region "optGeneralConfirmClose"
    Public Shared Property optGeneralConfirmClose As String = "Confirm before exiting the application."
#End Region

#Region "optGeneralShowShareButton"
    Public Shared Property optGeneralShowShareButton As String = "Show Twitter and Facebook button on top of the program"
#End Region

#Region "optScreenRecordingTitle"
    Public Shared Property optScreenRecordingTitle As String = "Screen Recording"
#End Region

#Region "optScreenRecordingPlaybackDevice"
    Public Shared Property optScreenRecordingPlaybackDevice As String = "Playback Device"
#End Region

#Region "optScreenRecordingAutoGeneFile"
    Public Shared Property optScreenRecordingAutoGeneFile As String = "Auto-generate the file name"
#End Region

#Region "optScreenRecordingEnableHotkey"
    Public Shared Property optScreenRecordingEnableHotkey As String = "Enable hotkey"
#End Region

#Region "optScreenRecordingForScreen"
    Public Shared Property optScreenRecordingForScreen As String = "For recording screen"
#End Region

#Region "optScreenRecordingMinimize"
    ''' <summary>
    ''' Ends with a trailing space inside the quotes, which the value keeps.
    ''' </summary>
    Public Shared Property optScreenRecordingMinimize As String = "Minimize to tray during recording "
#End Region

#Region "optScreenRecordingRecordMouseCursor"
    Public Shared Property optScreenRecordingRecordMouseCursor As String = "Record mouse cursor"
#End Region

#Region "optMoreMouseCursorSettings"
    Public Shared Property optMoreMouseCursorSettings As String = "more mouse cursor settings..."
#End Region

#Region "optScreenRecordingOutputVideoFormat"
    Public Shared Property optScreenRecordingOutputVideoFormat As String = "Output Video Format"
#End Region

#Region "optScreenRecordingOutputAudioFormat"
    Public Shared Property optScreenRecordingOutputAudioFormat As String = "Output Audio Format"
#End Region

#Region "optScreenRecordingForAudio"
    Public Shared Property optScreenRecordingForAudio As String = "For recording audio"
#End Region

#Region "optScreenRecordingSkipSilent"
    Public Shared Property optScreenRecordingSkipSilent As String = "Skipping silent passages during a recording session."
#End Region

#Region "optScreenRecordingAutoSplit"
    ''' <summary>
    ''' The marker wraps a value with a unit, [#3000 milliseconds#], and that whole token, space
    ''' included, is stored verbatim.
    ''' </summary>
    Public Shared Property optScreenRecordingAutoSplit As String = "Automatically split when the silence is more than [#3000 milliseconds#]"
#End Region

#Region "optScreenRecordingFilter"
    ''' <summary>
    ''' The marker [#5 second(s)#] contains parentheses and a space. Any code matching it has to use
    ''' that exact text.
    ''' </summary>
    Public Shared Property optScreenRecordingFilter As String = "Do not save if the track is less than [#5 second(s)#]"
#End Region

#Region "optMouseTitle"
    Public Shared Property optMouseTitle As String = "Mouse cursor settings"
#End Region

#Region "optMouseAnimateMouseButtons"
    Public Shared Property optMouseAnimateMouseButtons As String = "Animate mouse buttons"
#End Region

#Region "optMouseAnimateMouseClicks"
    Public Shared Property optMouseAnimateMouseClicks As String = "Animate mouse clicks"
#End Region

#Region "optMouseLeftClickColor"
    Public Shared Property optMouseLeftClickColor As String = "Left click animation color"
#End Region

#Region "optMouseRightClickColor"
    Public Shared Property optMouseRightClickColor As String = "Right click animation color"
#End Region

#Region "optMouseAnimationDuration"
    Public Shared Property optMouseAnimationDuration As String = "Animation duration(ms)"
#End Region

#Region "optMouseShowHotSpot"
    Public Shared Property optMouseShowHotSpot As String = "Show mouse hot spot"
#End Region

#Region "optMouseHotSpotColor"
    Public Shared Property optMouseHotSpotColor As String = "Mouse hot spot color"
#End Region

#Region "optMouseHotSpotSize"
    Public Shared Property optMouseHotSpotSize As String = "Mouse hot spot size"
#End Region

#Region "optVideoRecordShowNotice"
    Public Shared Property optVideoRecordShowNotice As String = "Show message (notice) when finding media file"
#End Region

#Region "optVideoRecordAboveDuration"
    Public Shared Property optVideoRecordAboveDuration As String = "Force detection above duration (second)"
#End Region

#Region "optVideoRecordExcludeFileType"
    Public Shared Property optVideoRecordExcludeFileType As String = "Exclude media file type"
#End Region

#Region "optVideoRecordCommaSeparated"
    Public Shared Property optVideoRecordCommaSeparated As String = "comma separated"
#End Region

#Region "optVideoRecordOnlyForRTMP"
    Public Shared Property optVideoRecordOnlyForRTMP As String = "only for RTMP"
#End Region

#End Region

#Region "iTunes"

#Region "iTunesNotAvailable"
    ''' <summary>
    ''' Texts prefixed "iTunes" begin here, in their own region.
    ''' </summary>
    Public Shared Property iTunesNotAvailable As String = "iTunes is not available"
#End Region

#Region "iTunesTitle"
    Public Shared Property iTunesTitle As String = "Transfer videos to iTunes"
#End Region

#Region "iTunesVersion"
    Public Shared Property iTunesVersion As String = "iTunes version"
#End Region

#Region "iTunesTracksCount"
    Public Shared Property iTunesTracksCount As String = "Tracks count"
#End Region

#Region "iTunesTracksDuration"
    Public Shared Property iTunesTracksDuration As String = "Total duration"
#End Region

#End Region

#Region "Navigator"

#Region "navSearch"
    ''' <summary>
    ''' Texts prefixed "nav" begin here. The nested "Navigator Description" region that follows
    ''' holds "desc" texts, one per nav entry.
    ''' </summary>
    Public Shared Property navSearch As String = "Search Episodes"
#End Region

#Region "navDownload"
    Public Shared Property navDownload As String = "Download Episodes"
#End Region

#Region "navConvert"
    Public Shared Property navConvert As String = "Episode Converter"
#End Region

#Region "navSetting"
    Public Shared Property navSetting As String = "My Settings"
#End Region

#Region "navLiveTV"
    Public Shared Property navLiveTV As String = "Live TV"
#End Region

#Region "Navigator Description"

#Region "descSearch"
    ''' <summary>
    ''' A single long sentence that quotes the word 'search' with single quotes. Those quotes are
    ''' literal characters in the value.
    ''' </summary>
    Public Shared Property descSearch As String = "Input the keywords in the search box and click 'search', you will get a list of related episodes in which you will find the best one that you want to download. Then click on the picture to download it."
#End Region

#Region "descDownload"
    Public Shared Property descDownload As String = "You can manage your downloading tasks, and download episode from certain sites like Blip.tv etc here. Just paste the video URL in the text box and click 'download'."
#End Region

#Region "descConvert"
    Public Shared Property descConvert As String = "Click add to import the video or episode you want to convert, using the out profile you can convert them to any video, audio and devices formats."
#End Region

#Region "descSetting"
    ''' <summary>
    ''' Ends with a trailing space after the final period, which the value keeps.
    ''' </summary>
    Public Shared Property descSetting As String = "Here you can set the output directory of your downloading episodes and converting files. By selecting the options you can get the best program works for you. "
#End Region

#Region "descLiveTV"
    ''' <summary>
    ''' Its default equals navLiveTV's, unlike the other "desc" texts, which are full sentences. The
    ''' two remain separate properties.
    ''' </summary>
    Public Shared Property descLiveTV As String = "Live TV"
#End Region
#End Region

#End Region

#Region "Search page"

#Region "searchTypeVideo"
    ''' <summary>
    ''' "Video" is also commVideo's default. Each property is set on its own.
    ''' </summary>
    Public Shared Property searchTypeVideo As String = "Video"
#End Region

#Region "searchTypeEpisode"
    Public Shared Property searchTypeEpisode As String = "Episode"
#End Region

#Region "searchDurationAny"
    Public Shared Property searchDurationAny As String = "Any duration"
#End Region

#Region "searchDurationShort"
    ''' <summary>
    ''' The ranges use an en dash, not a hyphen. The source file's encoding must preserve that
    ''' character for the text to read as written.
    ''' </summary>
    Public Shared Property searchDurationShort As String = "Short (0–4 min)"
#End Region

#Region "searchDurationMedium"
    Public Shared Property searchDurationMedium As String = "Medium (4–20 min)"
#End Region

#Region "searchDurationLong"
    ''' <summary>
    ''' The "20+" figure is literal text, consistent with the upper bound in searchDurationMedium.
    ''' </summary>
    Public Shared Property searchDurationLong As String = "Long (20+ min)"
#End Region

#Region "searchQualityAny"
    Public Shared Property searchQualityAny As String = "Any quality"
#End Region

#Region "searchQualityHigh"
    Public Shared Property searchQualityHigh As String = "High quality"
#End Region

#Region "searchLastUpdateAny"
    Public Shared Property searchLastUpdateAny As String = "Anytime"
#End Region

#Region "searchLastUpdateHour"
    Public Shared Property searchLastUpdateHour As String = "Past hour"
#End Region

#Region "searchLastUpdateDay"
    Public Shared Property searchLastUpdateDay As String = "Past 24 hours"
#End Region

#Region "searchLastUpdateWeek"
    Public Shared Property searchLastUpdateWeek As String = "Past week"
#End Region

#Region "searchLastUpdateMonth"
    Public Shared Property searchLastUpdateMonth As String = "Past month"
#End Region

#Region "searchLastUpdateYear"
    Public Shared Property searchLastUpdateYear As String = "Past year"
#End Region

#Region "searchLanguageAny"
    Public Shared Property searchLanguageAny As String = "Any Language"
#End Region

#Region "searchAdvanced"
    Public Shared Property searchAdvanced As String = "Advanced Search"
#End Region

#Region "searchQuality"
    Public Shared Property searchQuality As String = "Quality"
#End Region

#Region "searchLastUpdate"
    Public Shared Property searchLastUpdate As String = "Last update"
#End Region

#Region "searchNoResult"
    Public Shared Property searchNoResult As String = "Sorry! We found no results for your search."
#End Region

#Region "searchOnlyRegisteredGetMore"
    Public Shared Property searchOnlyRegisteredGetMore As String = "Only registered users can get more search result."
#End Region

#Region "searchOnlyRegisteredDownloadAll"
    Public Shared Property searchOnlyRegisteredDownloadAll As String = "Only registered users can download all videos."
#End Region

#Region "searchOnlyRegistreredDownloadMoreEpisodes"
    ''' <summary>
    ''' The limit "3" is written into the sentence. No marker stands in for it, so a different
    ''' number means editing the text itself.
    ''' </summary>
    Public Shared Property searchOnlyRegistreredDownloadMoreEpisodes As String = "Only registered users can download more than 3 episodes one time."
#End Region

#Region "searchOnlyDeluxeDownloadAllEpisodes"
    Public Shared Property searchOnlyDeluxeDownloadAllEpisodes As String = "Only Deluxe version can download all episodes and videos by one click."
#End Region
#End Region

#Region "Episode page"

#Region "episodeEpisodes"
    ''' <summary>
    ''' Texts prefixed "episode" begin here and close the class. Like every group above, each is an
    ''' independent Shared value with an English default.
    ''' </summary>
    Public Shared Property episodeEpisodes As String = "Episodes"
#End Region

#Region "episodeList"
    Public Shared Property episodeList As String = "Episode lists"
#End Region

#Region "episodeSeasons"
    Public Shared Property episodeSeasons As String = "Seasons"
#End Region

#Region "episodeYear"
    Public Shared Property episodeYear As String = "Year"
#End Region

#Region "episodeCategory"
    Public Shared Property episodeCategory As String = "Category"
#End Region

#Region "episodeSubscribers"
    Public Shared Property episodeSubscribers As String = "Subscribers"
#End Region

#Region "episodeDescription"
    Public Shared Property episodeDescription As String = "Description"
#End Region

#Region "episodeAgeRating"
    Public Shared Property episodeAgeRating As String = "Age Rating"
#End Region

#Region "episodeGenre"
    Public Shared Property episodeGenre As String = "Genre"
#End Region

#Region "episodeShowEpisodes"
    Public Shared Property episodeShowEpisodes As String = "Show episodes"
#End Region

#End Region


End Class
