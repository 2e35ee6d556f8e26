' Loads one language's interface texts from an XML language file into Lang's shared text fields,
' then asks the main window to redraw its labels. ChangeLanguage looks up the given name in
' LanguagesFileName to get a file path and parses that file with XmlDocument. It then reads a
' fixed list of sections under the root, copying each named attribute, trimmed, into its matching
' shared field. The fields are shared state that other code reads, so frmMain.ChangeLanguageText
' must run only after all of them are assigned. Any failure falls back to English through a single
' recursive call.
Imports System.Xml

Partial Class Lang

    ''' <summary>
    ''' Replaces every shared interface text with the values from the language file registered under
    ''' LangName, then refreshes the main window. Any failure ends in the Catch below. Either every
    ''' text is loaded and the window refreshed, or the run stops at the first failure and the
    ''' English texts are loaded in its place.
    ''' </summary>
    Public Shared Sub ChangeLanguage(ByVal LangName As String)
        ' Everything from the lookup to the window refresh sits in one Try. A missing file,
        ' malformed XML, an absent section or attribute, and a throw from ChangeLanguageText all
        ' end in the same fallback.
        Try
            Dim xmlDoc As XmlDocument
            ' Each section gets its own node variable, so a section stays reachable for its child
            ' lookups. Only xmlNode is reused, first for the preset video child and then for the
            ' audio child.
            Dim xmlNode, xmlNodeComm, xmlNodeButton, xmlNodeMenu, xmlNodeOptions, xmlNodeVideoEdit, xmlNodeTrim, xmlNodeCrop, xmlNodeEffect, xmlNodeSubtitle, _
            xmlNodePresetEdit, xmlNodeTrial, xmlNodeReg, xmlNodeUpdates, xmlNodeDownload, xmlNodeConvert, xmlNodeRTMP, xmlNodePlayer, _
            xmlNodeiTunes, xmlNodeNavigate, xmlNodeSearch, xmlNodeEpisode As XmlNode

            ' A fresh document on each call means no nodes from an earlier language are left for
            ' the lookups below to match.
            xmlDoc = New XmlDocument()

            ' This stays empty when no registered name matches. Load then gets an empty path and
            ' throws, which sends the call to the English fallback.
            Dim LangFileName As String = ""
            ' LanguagesFileName is enumerated as DictionaryEntry pairs, with the language name as
            ' key and the file path as value. The scan is linear and stops at the first key whose
            ' text equals LangName.
            For Each oKey As DictionaryEntry In LanguagesFileName
                ' Key and Value are Object and are converted to String on assignment, so the
                ' comparison below works on the converted key text.
                Dim sKey As String = oKey.Key
                Dim sVal As String = oKey.Value
                If sKey = LangName Then ' found language name
                    LangFileName = sVal
                    ' Exit For keeps the first match, and later entries are not examined.
                    Exit For
                End If
            Next

            ' Load reads and parses the whole file at once. A missing or unreadable file or
            ' malformed XML throws here, before any shared text has changed, so the previous texts
            ' stay in place until the English reload replaces them.
            xmlDoc.Load(LangFileName)

            ' Every section is found by an absolute path under the root element Zenvitor.
            ' SelectSingleNode returns Nothing for a missing section, and the first member access
            ' on it then throws. So every section read below must exist in every language file.
            xmlNodeComm = xmlDoc.SelectSingleNode("/Zenvitor/Comm")
            ' If a section node is Nothing, the first .Attributes access inside the With block
            ' throws. If an attribute is missing, Attributes(name) returns Nothing and .Value
            ' throws. Either way every later read is skipped, so each language file must carry
            ' every attribute named below.
            With xmlNodeComm
                ' Each value is trimmed of whitespace at both ends, so padding or line breaks
                ' around an attribute's text in the file never reach the interface. Whitespace
                ' inside the text is kept.
                commProfile = .Attributes("Profile").Value.Trim
                commOutput = .Attributes("Output").Value.Trim
                commDuration = .Attributes("Duration").Value.Trim
                commSize = .Attributes("Size").Value.Trim
                commReady = .Attributes("Ready").Value.Trim
                commJobs = .Attributes("Jobs").Value.Trim
                commDelay = .Attributes("Delay").Value.Trim
                commSeconds = .Attributes("Seconds").Value.Trim
                commFinished = .Attributes("Finished").Value.Trim
                commFinishedTips = .Attributes("FinishedTips").Value.Trim
                commDontShowAgain = .Attributes("DontShowAgain").Value.Trim
                commAdding = .Attributes("Adding").Value.Trim
                commCustom = .Attributes("Custom").Value.Trim
                commOriginal = .Attributes("Original").Value.Trim
                commUnregistered = .Attributes("Unregistered").Value.Trim
                commRegistered = .Attributes("Registered").Value.Trim
                commShutdownTips = .Attributes("ShutdownTips").Value.Trim
                commSupportedSubtitleFiles = .Attributes("SupportedSubtitleFiles").Value.Trim
                commSupportedAduioFiles = .Attributes("SupportedAduioFiles").Value.Trim
                commIsStillRunning = .Attributes("IsStillRunning").Value.Trim
                commExitConfirm = .Attributes("ExitConfirm").Value.Trim
                commMerge = .Attributes("Merge").Value.Trim
                commVideo = .Attributes("Video").Value.Trim
                commAudio = .Attributes("Audio").Value.Trim
                commClearConfirm = .Attributes("ClearConfirm").Value.Trim
                commStopConfirm = .Attributes("StopConfirm").Value.Trim
                commSelectOutputFolder = .Attributes("SelectOutputFolder").Value.Trim
                commInvalidFontName = .Attributes("InvalidFontName").Value.Trim
                commCopiedToClipboard = .Attributes("CopiedToClipboard").Value.Trim
                commLearnMore = .Attributes("LearnMore").Value.Trim
                commFileName = .Attributes("FileName").Value.Trim
                commStatus = .Attributes("Status").Value.Trim
                commProgress = .Attributes("Progress").Value.Trim
                commSpeed = .Attributes("Speed").Value.Trim
                commFrom = .Attributes("From").Value.Trim
                commLeftTime = .Attributes("LeftTime").Value.Trim
                commElapsedTime = .Attributes("ElapsedTime").Value.Trim
                commRemoveConfirm = .Attributes("RemoveConfirm").Value.Trim
                commShowMainWindow = .Attributes("ShowMainWindow").Value.Trim
                commIsConvertingExitConfirm = .Attributes("IsConvertingExitConfirm").Value.Trim
                commIsDownloadingExitConfirm = .Attributes("IsDownloadingExitConfirm").Value.Trim
                commShutdownAfterConverting = .Attributes("ShutdownAfterConverting").Value.Trim
                commAdvertisement = .Attributes("Advertisement").Value.Trim
                commCodec = .Attributes("Codec").Value.Trim
                commFormat = .Attributes("Format").Value.Trim
                commMilliseconds = .Attributes("Milliseconds").Value.Trim
                commTechnicalSupport = .Attributes("TechnicalSupport").Value.Trim
                commCloseActionTitle = .Attributes("CloseActionTitle").Value.Trim
                commCloseActionMinimizeToSystemTray = .Attributes("CloseActionMinimizeToSystemTray").Value.Trim
                commCloseActionExitProgram = .Attributes("CloseActionExitProgram").Value.Trim
                commConfirmation = .Attributes("Confirmation").Value.Trim
                commAttention = .Attributes("Attention").Value.Trim
                commClickHere = .Attributes("ClickHere").Value.Trim
                commLicenseType = .Attributes("LicenseType").Value.Trim
                commDeleteFromDisk = .Attributes("DeleteFromDisk").Value.Trim
                ' The ellipsis is added in code after trimming, so the file holds the bare word.
                ' For example, an attribute value of Recording yields Recording... in
                ' commRecording. If a file already ends this text with dots, they appear twice.
                commRecording = .Attributes("Recording").Value.Trim + "..."
                commAudioEditor = .Attributes("AudioEditor").Value.Trim
                commLoadAnAudioFile = .Attributes("LoadAnAudioFile").Value.Trim
                commPositions = .Attributes("Positions").Value.Trim
                commSelection = .Attributes("Selection").Value.Trim
                commVisibleRange = .Attributes("VisibleRange").Value.Trim
                commEnd = .Attributes("End").Value.Trim
                commBegin = .Attributes("Begin").Value.Trim
                commVolume = .Attributes("Volume").Value.Trim
                commPlayback = .Attributes("Playback").Value.Trim
                commIdle = .Attributes("Idle").Value.Trim
                commNowEditing = .Attributes("NowEditing").Value.Trim
                commFileIncorrect = .Attributes("FileIncorrect").Value.Trim
                commFinalizing = .Attributes("Finalizing").Value.Trim
                commPreparing = .Attributes("Preparing").Value.Trim
                commAnalyzing = .Attributes("Analyzing").Value.Trim
                commExporting = .Attributes("Exporting").Value.Trim
                commLoading = .Attributes("Loading").Value.Trim
                commEditing = .Attributes("Editing").Value.Trim
                commExportFailed = .Attributes("ExportFailed").Value.Trim
                commFinishedSuccessfully = .Attributes("FinishedSuccessfully").Value.Trim
                commSoundExportedTo = .Attributes("SoundExportedTo").Value.Trim
                commCannotPasteFromClipboard = .Attributes("CannotPasteFromClipboard").Value.Trim
                commEnterSilenceLength = .Attributes("EnterSilenceLength").Value.Trim
                commTitle = .Attributes("Title").Value.Trim
                commType = .Attributes("Type").Value.Trim
                commGetMore = .Attributes("GetMore").Value.Trim
                commCheckAll = .Attributes("CheckAll").Value.Trim
                commOthers = .Attributes("Others").Value.Trim
                commShareThisVideo = .Attributes("ShareThisVideo").Value.Trim
                commShareThisVideoOn = .Attributes("ShareThisVideoOn").Value.Trim
                commShareTextSoftware = .Attributes("ShareTextSoftware").Value.Trim
                commShareTextEpisode = .Attributes("ShareTextEpisode").Value.Trim
                commTweetIt = .Attributes("TweetIt").Value.Trim
                commLikeIt = .Attributes("LikeIt").Value.Trim
                commAdultSection = .Attributes("AdultSection").Value.Trim
                commAdultConfirm = .Attributes("AdultConfirm").Value.Trim
                commDuplicateDownload = .Attributes("DuplicateDownload").Value.Trim
                commAddedToDownloadSuccessfully = .Attributes("AddedToDownloadSuccessfully").Value.Trim
                commAddedToDownloadContent = .Attributes("AddedToDownloadContent").Value.Trim
                commClearComplete = .Attributes("ClearComplete").Value.Trim
            End With

            ' The btn fields are filled from the Button section. Attribute names drop the btn
            ' prefix, so attribute OK fills btnOK and attribute Cancel fills btnCancel.
            xmlNodeButton = xmlDoc.SelectSingleNode("/Zenvitor/Button")
            With xmlNodeButton
                btnSetting = .Attributes("Setting").Value.Trim
                btnOpen = .Attributes("Open").Value.Trim
                btnConvert = .Attributes("Convert").Value.Trim
                btnStop = .Attributes("Stop").Value.Trim
                btnPlay = .Attributes("Play").Value.Trim
                btnPause = .Attributes("Pause").Value.Trim
                btnTakeSnapshot = .Attributes("TakeSnapshot").Value.Trim
                btnMaxScreen = .Attributes("MaxScreen").Value.Trim
                btnOpenFolder = .Attributes("OpenFolder").Value.Trim
                btnOK = .Attributes("OK").Value.Trim
                btnCancel = .Attributes("Cancel").Value.Trim
                btnPreview = .Attributes("Preview").Value.Trim
                btnReset = .Attributes("Reset").Value.Trim
                btnPlaySection = .Attributes("PlaySection").Value.Trim
                btnCopyToClipboard = .Attributes("CopyToClipboard").Value.Trim
                btnYes = .Attributes("Yes").Value.Trim
                btnNo = .Attributes("No").Value.Trim
                btnRegister = .Attributes("Register").Value.Trim
                btnBuyNow = .Attributes("BuyNow").Value.Trim
                btnChangeLicense = .Attributes("ChangeLicense").Value.Trim
                btnShutDown = .Attributes("ShutDown").Value.Trim
                btnAddAudio = .Attributes("AddAudio").Value.Trim
                btnAddSubtitle = .Attributes("AddSubtitle").Value.Trim
                btnNoAudio = .Attributes("NoAudio").Value.Trim
                btnNoSubtitle = .Attributes("NoSubtitle").Value.Trim
                btnLater = .Attributes("Later").Value.Trim
                btnDownload = .Attributes("Download").Value.Trim
                btnScreenRecord = .Attributes("ScreenRecord").Value.Trim
                btnAddToDownload = .Attributes("AddToDownload").Value.Trim
                btnAddToConvert = .Attributes("AddToConvert").Value.Trim
                btnAddToiTunes = .Attributes("AddToiTunes").Value.Trim
                btnRemove = .Attributes("Remove").Value.Trim
                btnClear = .Attributes("Clear").Value.Trim
                btnAdd = .Attributes("Add").Value.Trim
                btnVideoEdit = .Attributes("VideoEdit").Value.Trim
                btnStart = .Attributes("Start").Value.Trim
                btnResume = .Attributes("Resume").Value.Trim
                btnEvaluate = .Attributes("Evaluate").Value.Trim
                btnClose = .Attributes("Close").Value.Trim
                btnStopRecording = .Attributes("StopRecording").Value.Trim
                btnEditTrackInfo = .Attributes("EditTrackInfo").Value.Trim
                btnSave = .Attributes("Save").Value.Trim
                btnLoadFile = .Attributes("LoadFile").Value.Trim
                btnPlayAll = .Attributes("PlayAll").Value.Trim
                btnPlaySelection = .Attributes("PlaySelection").Value.Trim
                ' Attribute lookup by name matches exact characters and case, so every language
                ' file must spell LoadAduioFile exactly as written here.
                btnLoadAduioFile = .Attributes("LoadAduioFile").Value.Trim
                btnGo = .Attributes("Go").Value.Trim
                btnDownloadAll = .Attributes("DownloadAll").Value.Trim
                btnDownloadChecked = .Attributes("DownloadChecked").Value.Trim
                btnSearch = .Attributes("Search").Value.Trim
                btnBack = .Attributes("Back").Value.Trim
                btnForward = .Attributes("Forward").Value.Trim
                btnRefresh = .Attributes("Refresh").Value.Trim
                btnShare = .Attributes("Share").Value.Trim
                btnCopy = .Attributes("Copy").Value.Trim
                btnOver18 = .Attributes("Over18").Value.Trim
                btnLeave = .Attributes("Leave").Value.Trim
                btnLargePlayer = .Attributes("LargePlayer").Value.Trim
            End With

            ' The Comm and Button fields already hold the new language by now. A failure from this
            ' point on leaves a mix of old and new texts until the fallback overwrites them.
            xmlNodeMenu = xmlDoc.SelectSingleNode("/Zenvitor/Menu")
            With xmlNodeMenu
                menuAddFiles = .Attributes("AddFiles").Value.Trim
                menuFileInformation = .Attributes("FileInformation").Value.Trim
                menuStartConverting = .Attributes("StartConverting").Value.Trim
                menuStopConverting = .Attributes("StopConverting").Value.Trim
                menuOptions = .Attributes("Options").Value.Trim
                menuLanguage = .Attributes("Language").Value.Trim
                menuHelp = .Attributes("Help").Value.Trim
                menuHomePage = .Attributes("HomePage").Value.Trim
                menuCheckUpdates = .Attributes("CheckUpdates").Value.Trim
                menuOnlineSupport = .Attributes("OnlineSupport").Value.Trim
                menuAbout = .Attributes("About").Value.Trim
                ' The attribute read here is SuggestWebsite, even though the field is
                ' menuNewWebsite. Renaming either side means changing both this line and every
                ' language file.
                menuNewWebsite = .Attributes("SuggestWebsite").Value.Trim
                menuExit = .Attributes("Exit").Value.Trim
            End With

            ' The Options section holds many labels. Attribute names drop the opt prefix, except
            ' that some differ further from their field, as on the next few lines.
            xmlNodeOptions = xmlDoc.SelectSingleNode("/Zenvitor/Options")
            With xmlNodeOptions
                optDownloadAutoStart = .Attributes("DownloadAutoStart").Value.Trim
                optDownloadConfirmRemove = .Attributes("DownloadConfirmRemove").Value.Trim
                optDownloadConfirmStop = .Attributes("DownloadConfirmStop").Value.Trim
                ' The attribute name is DownloadHideAudltWebsite, spelled exactly as shown, and it
                ' fills optDownloadDoNotShowAdultWebsite. A language file that spells it any other
                ' way fails the whole load.
                optDownloadDoNotShowAdultWebsite = .Attributes("DownloadHideAudltWebsite").Value.Trim
                optConvertConfirmRemove = .Attributes("ConvertConfirmRemove").Value.Trim
                optConvertConfirmStop = .Attributes("ConvertConfirmStop").Value.Trim
                optConvertOpenfolder = .Attributes("ConvertOpenfolder").Value.Trim
                optConvertPopupPrompt = .Attributes("ConvertPopupPrompt").Value.Trim
                optConvertCPUCoreNumber = .Attributes("ConvertCPUCoreNumber").Value.Trim
                optVideoRecordTitle = .Attributes("VideoRecordTitle").Value.Trim
                optVideoRecordAutoStart = .Attributes("VideoRecordAutoStart").Value.Trim
                optVideoRecordAboveSize = .Attributes("VideoRecordAboveSize").Value.Trim
                optGeneralTitle = .Attributes("GeneralTitle").Value.Trim
                optGeneralConfirmClose = .Attributes("GeneralConfirmClose").Value.Trim
                optGeneralShowShareButton = .Attributes("GeneralShowShareButton").Value.Trim
                optScreenRecordingTitle = .Attributes("ScreenRecordingTitle").Value.Trim
                optScreenRecordingPlaybackDevice = .Attributes("ScreenRecordingPlaybackDevice").Value.Trim
                optScreenRecordingAutoGeneFile = .Attributes("ScreenRecordingAutoGeneFile").Value.Trim
                optScreenRecordingEnableHotkey = .Attributes("ScreenRecordingEnableHotkey").Value.Trim
                optScreenRecordingForScreen = .Attributes("ScreenRecordingForScreen").Value.Trim
                optScreenRecordingMinimize = .Attributes("ScreenRecordingMinimize").Value.Trim
                optScreenRecordingRecordMouseCursor = .Attributes("ScreenRecordingRecordMouseCursor").Value.Trim
                optMoreMouseCursorSettings = .Attributes("MoreMouseCursorSettings").Value.Trim
                optScreenRecordingOutputVideoFormat = .Attributes("ScreenRecordingOutputVideoFormat").Value.Trim
                optScreenRecordingOutputAudioFormat = .Attributes("ScreenRecordingOutputAudioFormat").Value.Trim
                optScreenRecordingForAudio = .Attributes("ScreenRecordingForAudio").Value.Trim
                optScreenRecordingSkipSilent = .Attributes("ScreenRecordingSkipSilent").Value.Trim
                optScreenRecordingAutoSplit = .Attributes("ScreenRecordingAutoSplit").Value.Trim
                optScreenRecordingFilter = .Attributes("ScreenRecordingFilter").Value.Trim
                optMouseTitle = .Attributes("MouseTitle").Value.Trim
                optMouseAnimateMouseButtons = .Attributes("MouseAnimateMouseButtons").Value.Trim
                optMouseAnimateMouseClicks = .Attributes("MouseAnimateMouseClicks").Value.Trim
                optMouseLeftClickColor = .Attributes("MouseLeftClickColor").Value.Trim
                optMouseRightClickColor = .Attributes("MouseRightClickColor").Value.Trim
                optMouseAnimationDuration = .Attributes("MouseAnimationDuration").Value.Trim
                optMouseShowHotSpot = .Attributes("MouseShowHotSpot").Value.Trim
                optMouseHotSpotColor = .Attributes("MouseHotSpotColor").Value.Trim
                optMouseHotSpotSize = .Attributes("MouseHotSpotSize").Value.Trim
                optVideoRecordShowNotice = .Attributes("VideoRecordShowNotice").Value.Trim
                optVideoRecordAboveDuration = .Attributes("VideoRecordAboveDuration").Value.Trim
                optVideoRecordExcludeFileType = .Attributes("VideoRecordExcludeFileType").Value.Trim
                optVideoRecordCommaSeparated = .Attributes("VideoRecordCommaSeparated").Value.Trim
                optVideoRecordOnlyForRTMP = .Attributes("VideoRecordOnlyForRTMP").Value.Trim
                optDownloadMaxSimultaneous = .Attributes("DownloadMaxSimultaneous").Value.Trim
                optDownloadRecommendCounts = .Attributes("DownloadRecommendCounts").Value.Trim
            End With

            ' VideoEdit has one attribute of its own plus four child elements. The section node is
            ' kept in xmlNodeVideoEdit because the child lookups below are relative to it.
            xmlNodeVideoEdit = xmlDoc.SelectSingleNode("/Zenvitor/VideoEdit")
            With xmlNodeVideoEdit
                veKeepAspect = .Attributes("KeepAspect").Value.Trim
            End With
            ' A relative XPath returns the first child element named trim under VideoEdit. XPath
            ' names are case-sensitive, so these child elements must be lower-case in the file
            ' even though their attributes are capitalised.
            xmlNodeTrim = xmlNodeVideoEdit.SelectSingleNode("trim")
            With xmlNodeTrim
                veTrim = .Attributes("Trim").Value.Trim
                veEnableTrim = .Attributes("EnableTrim").Value.Trim
                veStartTime = .Attributes("StartTime").Value.Trim
                veEndTime = .Attributes("EndTime").Value.Trim
            End With
            ' The crop child is read with the same relative lookup. A missing crop element throws
            ' at its first attribute access, just as a missing section does.
            xmlNodeCrop = xmlNodeVideoEdit.SelectSingleNode("crop")
            With xmlNodeCrop
                veCrop = .Attributes("Crop").Value.Trim
                veEnableCrop = .Attributes("EnableCrop").Value.Trim
                veOriginalSize = .Attributes("OriginalSize").Value.Trim
                veCropAreaSize = .Attributes("CropAreaSize").Value.Trim
                vePositionCropArea = .Attributes("PositionCropArea").Value.Trim
                veLeftMargin = .Attributes("LeftMargin").Value.Trim
                veTopMargin = .Attributes("TopMargin").Value.Trim
            End With
            ' The effect child holds both the effect labels and the text for veDelayTips.
            xmlNodeEffect = xmlNodeVideoEdit.SelectSingleNode("effect")
            With xmlNodeEffect
                veEffect = .Attributes("Effect").Value.Trim
                veEnableEffect = .Attributes("EnableEffect").Value.Trim
                veContrast = .Attributes("Contrast").Value.Trim
                veBrightness = .Attributes("Brightness").Value.Trim
                veSaturation = .Attributes("Saturation").Value.Trim
                ' Trim runs first and Replace second, so a line break in the text is stored in the
                ' file as the [#NewLine#] marker and each marker becomes a CR LF pair. For
                ' example, A[#NewLine#]B becomes the two lines A and B. A marker at either end
                ' survives the trim and produces a leading or trailing line break.
                veDelayTips = .Attributes("DelayTips").Value.Trim.Replace("[#NewLine#]", vbCrLf)
            End With
            ' The subtitle child is the last of the four VideoEdit children. The VideoEdit section
            ' as a whole counts as loaded only once all of them are read.
            xmlNodeSubtitle = xmlNodeVideoEdit.SelectSingleNode("subtitle")
            With xmlNodeSubtitle
                veSubtitle = .Attributes("Subtitle").Value.Trim
                veEnableSubtitle = .Attributes("EnableSubtitle").Value.Trim
                vePlugIn = .Attributes("PlugIn").Value.Trim
                veBuildIn = .Attributes("BuildIn").Value.Trim
                veFont = .Attributes("Font").Value.Trim
                veEncoding = .Attributes("Encoding").Value.Trim
                vePosition = .Attributes("Position").Value.Trim
            End With

            ' PresetEdit uses the same two-level layout as VideoEdit: three attributes on the
            ' section itself, then video and audio children read relative to it.
            xmlNodePresetEdit = xmlDoc.SelectSingleNode("/Zenvitor/PresetEdit")
            With xmlNodePresetEdit
                peTitle = .Attributes("Title").Value.Trim
                peBitrate = .Attributes("Bitrate").Value.Trim
                peAlreadyExist = .Attributes("AlreadyExist").Value.Trim
            End With
            ' xmlNode first points at the video child. Both children carry an attribute named
            ' Codec, and which field receives it depends only on which child xmlNode holds. This
            ' block and the next must therefore stay paired with their fields.
            xmlNode = xmlNodePresetEdit.SelectSingleNode("video")
            With xmlNode
                peFrameSize = .Attributes("FrameSize").Value.Trim
                peWidth = .Attributes("Width").Value.Trim
                peHeight = .Attributes("Height").Value.Trim
                peVideoCodec = .Attributes("Codec").Value.Trim
                peFrameRate = .Attributes("FrameRate").Value.Trim
            End With
            ' xmlNode now points at the audio child, so Codec here fills peAudioCodec rather than
            ' peVideoCodec.
            xmlNode = xmlNodePresetEdit.SelectSingleNode("audio")
            With xmlNode
                peAudioCodec = .Attributes("Codec").Value.Trim
                peChannels = .Attributes("Channels").Value.Trim
                peSampleRate = .Attributes("SampleRate").Value.Trim
            End With

            ' The Benefits fields in the Trial section have no prefix. Several other fields here
            ' are filled from attributes whose names differ from theirs.
            xmlNodeTrial = xmlDoc.SelectSingleNode("/Zenvitor/Trial")
            With xmlNodeTrial
                trialTitle = .Attributes("Title").Value.Trim
                trialLimitedOfTrialVersion = .Attributes("LimitedOfTrialVersion").Value.Trim
                ' trialLimitation is filled from the attribute named Limitation5. No other
                ' Limitation attribute is read.
                trialLimitation = .Attributes("Limitation5").Value.Trim
                Benefits = .Attributes("Benefits").Value.Trim
                Benefits1 = .Attributes("Benefits1").Value.Trim
                Benefits2 = .Attributes("Benefits2").Value.Trim
                Benefits3 = .Attributes("Benefits3").Value.Trim
                Benefits4 = .Attributes("Benefits4").Value.Trim
                Benefits5 = .Attributes("Benefits5").Value.Trim
                trialLiteTitle = .Attributes("LiteTitle").Value.Trim
                trialLiteVersionLimitation = .Attributes("LiteVersionLimitation").Value.Trim
                trialUpgradeToPro = .Attributes("UpgradeToPro").Value.Trim
                trialUpgradeToStd = .Attributes("UpgradeToStd").Value.Trim
                trialStdVersionBenefits = .Attributes("StdVersionBenefits").Value.Trim
                trialProVersionBenefits = .Attributes("ProVersionBenefits").Value.Trim
                trialDaysLeft = .Attributes("DaysLeft").Value.Trim
                trialExpired = .Attributes("Expired").Value.Trim
                trialExpiredDesc = .Attributes("ExpiredDesc").Value.Trim
                trialUpgradeToDeluxe = .Attributes("UpgradeToDeluxe").Value.Trim
                trialPayWithPayPal = .Attributes("PayWithPayPal").Value.Trim
                trialPayWithPlimus = .Attributes("PayWithPlimus").Value.Trim
            End With

            ' The Reg section supplies the texts whose fields carry the reg prefix.
            xmlNodeReg = xmlDoc.SelectSingleNode("/Zenvitor/Reg")
            With xmlNodeReg
                regTips = .Attributes("Tips").Value.Trim
                regNote = .Attributes("Note").Value.Trim
                regEmailAddress = .Attributes("EmailAddress").Value.Trim
                regLicenseCode = .Attributes("LicenseCode").Value.Trim
                regThankYou = .Attributes("ThankYou").Value.Trim
                ' The attribute name RegistredFor must appear in each language file with exactly
                ' this spelling.
                regRegistredFor = .Attributes("RegistredFor").Value.Trim
                regInvalidLicense = .Attributes("InvalidLicense").Value.Trim
                regInvalidEmail = .Attributes("InvalidEmail").Value.Trim
            End With

            ' In the Updates section, upDetectedNewVersion is filled from the attribute
            ' NewVersion, and upLatestVersion from LatestVersion.
            xmlNodeUpdates = xmlDoc.SelectSingleNode("/Zenvitor/Updates")
            With xmlNodeUpdates
                upDetectedNewVersion = .Attributes("NewVersion").Value.Trim
                upLatestVersion = .Attributes("LatestVersion").Value.Trim
            End With

            xmlNodeDownload = xmlDoc.SelectSingleNode("/Zenvitor/Download")
            With xmlNodeDownload
                downloadEnableRecorder = .Attributes("EnableRecorder").Value.Trim
                downloadDisableRecorder = .Attributes("DisableRecorder").Value.Trim
                downloadOpenDirecotry = .Attributes("OpenDirecotry").Value.Trim
                ' As with commRecording, the ellipsis is appended after trimming, so the file
                ' stores the prompt without it.
                downloadEnterKeywords = .Attributes("EnterKeywords").Value.Trim + "..."
                downloadNetworkConnectionConfirm = .Attributes("NetworkConnectionConfirm").Value.Trim
                downloadURLNotSupport = .Attributes("URLNotSupport").Value.Trim
                downloadRecordingTips = .Attributes("RecordingTips").Value.Trim
                downloadUsingFirefox = .Attributes("UsingFirefox").Value.Trim
                downloadLaunchIE = .Attributes("LaunchIE").Value.Trim
                downloadLog = .Attributes("Log").Value.Trim
                downloadAdvancedRecorder = .Attributes("AdvancedRecorder").Value.Trim
                downloadAdvancedRecorderTitle = .Attributes("AdvancedRecorderTitle").Value.Trim
                downloadAdvancedRecorderDesc = .Attributes("AdvancedRecorderDesc").Value.Trim
                downloadAdvancedRecorderStep1 = .Attributes("AdvancedRecorderStep1").Value.Trim
                ' The [#AppName#] marker is replaced with App.Name as it stands during this call.
                ' The field stores the resolved name, so a later change to App.Name reaches this
                ' text only when a language is loaded again. Replace runs after Trim, so spaces
                ' next to the marker inside the text are kept.
                downloadAdvancedRecorderStep2 = .Attributes("AdvancedRecorderStep2").Value.Trim.Replace("[#AppName#]", App.Name)
                downloadAdvancedRecorderStep3 = .Attributes("AdvancedRecorderStep3").Value.Trim
                downloadAdvancedRecorderStep4 = .Attributes("AdvancedRecorderStep4").Value.Trim
                downloadFoundMediaFile = .Attributes("FoundMediaFile").Value.Trim
            End With

            ' The Convert section supplies a heading and four step texts, each from its own
            ' attribute.
            xmlNodeConvert = xmlDoc.SelectSingleNode("/Zenvitor/Convert")
            With xmlNodeConvert
                convertGettingStarted = .Attributes("GettingStarted").Value.Trim
                convertGettingStarted1 = .Attributes("GettingStarted1").Value.Trim
                convertGettingStarted2 = .Attributes("GettingStarted2").Value.Trim
                convertGettingStarted3 = .Attributes("GettingStarted3").Value.Trim
                convertGettingStarted4 = .Attributes("GettingStarted4").Value.Trim
            End With

            xmlNodeRTMP = xmlDoc.SelectSingleNode("/Zenvitor/RTMP")
            ' RTMP has a single attribute, so it is read without a With block. A missing RTMP
            ' section still throws here, through the member access on Nothing.
            RTMPDesc = xmlNodeRTMP.Attributes("Desc").Value.Trim

            ' Attribute names such as ShortcutKyes and NormalfSize must appear in the file with
            ' exactly these spellings, or the load fails at that line.
            xmlNodePlayer = xmlDoc.SelectSingleNode("/Zenvitor/Player")
            With xmlNodePlayer
                PlayerShortcutKyes = .Attributes("ShortcutKyes").Value.Trim
                PlayerHalfSize = .Attributes("HalfSize").Value.Trim
                PlayerNormalfSize = .Attributes("NormalfSize").Value.Trim
                PlayerDoubleSize = .Attributes("DoubleSize").Value.Trim
                PlayerForwards = .Attributes("Forwards").Value.Trim
                PlayerBackwards = .Attributes("Backwards").Value.Trim
                PlayerVolumeDown = .Attributes("VolumeDown").Value.Trim
                PlayerVolumeUp = .Attributes("VolumeUp").Value.Trim
                PlayerPlayPause = .Attributes("PlayPause").Value.Trim
                PlayerMute = .Attributes("Mute").Value.Trim
                PlayerFullScreen = .Attributes("FullScreen").Value.Trim
            End With

            xmlNodeiTunes = xmlDoc.SelectSingleNode("/Zenvitor/iTunes")
            With xmlNodeiTunes
                iTunesTitle = .Attributes("Title").Value.Trim
                iTunesNotAvailable = .Attributes("NotAvailable").Value.Trim
                iTunesVersion = .Attributes("Version").Value.Trim
                iTunesTracksCount = .Attributes("TracksCount").Value.Trim
                iTunesTracksDuration = .Attributes("TracksDuration").Value.Trim
            End With

            ' Unlike the other sections, the Navigate attributes keep the nav and desc prefixes,
            ' so each attribute name equals its field name. For example, attribute navSearch fills
            ' navSearch.
            xmlNodeNavigate = xmlDoc.SelectSingleNode("/Zenvitor/Navigate")
            With xmlNodeNavigate
                navSearch = .Attributes("navSearch").Value.Trim
                navDownload = .Attributes("navDownload").Value.Trim
                navConvert = .Attributes("navConvert").Value.Trim
                navSetting = .Attributes("navSetting").Value.Trim
                navLiveTV = .Attributes("navLiveTV").Value.Trim
                descSearch = .Attributes("descSearch").Value.Trim
                descDownload = .Attributes("descDownload").Value.Trim
                descConvert = .Attributes("descConvert").Value.Trim
                descSetting = .Attributes("descSetting").Value.Trim
                descLiveTV = .Attributes("descLiveTV").Value.Trim
            End With

            ' The Search section gives each choice in the duration, quality and last-update
            ' filters its own attribute, alongside the labels for those filters.
            xmlNodeSearch = xmlDoc.SelectSingleNode("/Zenvitor/Search")
            With xmlNodeSearch
                searchTypeVideo = .Attributes("TypeVideo").Value.Trim
                searchTypeEpisode = .Attributes("TypeEpisode").Value.Trim
                searchDurationAny = .Attributes("DurationAny").Value.Trim
                searchDurationShort = .Attributes("DurationShort").Value.Trim
                searchDurationMedium = .Attributes("DurationMedium").Value.Trim
                searchDurationLong = .Attributes("DurationLong").Value.Trim
                searchQualityAny = .Attributes("QualityAny").Value.Trim
                searchQualityHigh = .Attributes("QualityHigh").Value.Trim
                searchLanguageAny = .Attributes("LanguageAny").Value.Trim
                searchLastUpdateAny = .Attributes("LastUpdateAny").Value.Trim
                searchLastUpdateHour = .Attributes("LastUpdateHour").Value.Trim
                searchLastUpdateDay = .Attributes("LastUpdateDay").Value.Trim
                searchLastUpdateWeek = .Attributes("LastUpdateWeek").Value.Trim
                searchLastUpdateMonth = .Attributes("LastUpdateMonth").Value.Trim
                searchLastUpdateYear = .Attributes("LastUpdateYear").Value.Trim
                searchAdvanced = .Attributes("Advanced").Value.Trim
                searchQuality = .Attributes("Quality").Value.Trim
                searchLastUpdate = .Attributes("LastUpdate").Value.Trim
                searchOnlyRegisteredGetMore = .Attributes("OnlyRegisteredGetMore").Value.Trim
                searchOnlyRegisteredDownloadAll = .Attributes("OnlyRegisteredDownloadAll").Value.Trim
                ' OnlyRegistreredDownloadMoreEpisodes is matched by its exact spelling in the
                ' file.
                searchOnlyRegistreredDownloadMoreEpisodes = .Attributes("OnlyRegistreredDownloadMoreEpisodes").Value.Trim
                searchOnlyDeluxeDownloadAllEpisodes = .Attributes("OnlyDeluxeDownloadAllEpisodes").Value.Trim
                searchNoResult = .Attributes("NoResult").Value.Trim
            End With


            ' Episode is the last section read. The main window is asked to refresh only after it
            ' has been read without error.
            xmlNodeEpisode = xmlDoc.SelectSingleNode("/Zenvitor/Episode")
            With xmlNodeEpisode
                episodeEpisodes = .Attributes("Episodes").Value.Trim
                episodeList = .Attributes("List").Value.Trim
                episodeSeasons = .Attributes("Seasons").Value.Trim
                episodeYear = .Attributes("Year").Value.Trim
                episodeCategory = .Attributes("Category").Value.Trim
                episodeSubscribers = .Attributes("Subscribers").Value.Trim
                episodeDescription = .Attributes("Description").Value.Trim
                episodeAgeRating = .Attributes("AgeRating").Value.Trim
                episodeGenre = .Attributes("Genre").Value.Trim
                episodeShowEpisodes = .Attributes("ShowEpisodes").Value.Trim
            End With

            ' This runs only after every section has been read, so the window never redraws with a
            ' half-loaded set. If this call throws, the Catch still runs, and English is loaded
            ' and the window refreshed again.
            frmMain.ChangeLanguageText()

        Catch ex As Exception
            ' The stored setting falls back to English and, unless English itself just failed,
            ' the English texts are loaded and the main window refreshed. The exception is
            ' discarded.
            Config.Language = "English"
            ' The guard limits the recursion to one level, because the fallback call passes
            ' English as LangName. If that load also fails, its Catch only sets Config.Language
            ' and returns. Every field assigned before that failure keeps its new value, and the
            ' window is not refreshed.
            If LangName <> "English" Then ChangeLanguage("English")
        End Try
    End Sub

End Class
