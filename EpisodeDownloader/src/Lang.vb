Partial Friend Class Lang
    ''' <summary>
    ''' Created once, when the class is first touched, and shared by the whole program. A
    ''' non-generic SortedList keeps its entries ordered by key, so enumerating it gives the
    ''' languages in key order, not the order they were added. Adding a key that is already present
    ''' throws ArgumentException, and adding a Nothing key throws ArgumentNullException. Assigning
    ''' through the indexer replaces an entry instead of throwing. Values come back as Object and
    ''' must be cast by the reader.
    ''' </summary>
    Public Shared Property Languages As New SortedList
    ''' <summary>
    ''' Follows the same ordering and duplicate-key rules as Languages, but it is a separate list.
    ''' Nothing here ties its keys to those in Languages, so a key can be present in one and absent
    ''' from the other. Reading a missing key through the indexer returns Nothing rather than
    ''' throwing, so callers need to check for Nothing before using the file name.
    ''' </summary>
    Public Shared Property LanguagesFileName As New SortedList
    ''' <summary>
    ''' Exit
    ''' </summary>
    Public Shared Property menuExit As String
    ''' <summary>
    ''' Add File(s)
    ''' </summary>
    Public Shared Property menuAddFiles As String
    ''' <summary>
    ''' Options
    ''' </summary>
    Public Shared Property menuOptions As String
    ''' <summary>
    ''' Language
    ''' </summary>
    Public Shared Property menuLanguage As String
    ''' <summary>
    ''' Help
    ''' </summary>
    Public Shared Property menuHelp As String
    ''' <summary>
    ''' Home Page
    ''' </summary>
    Public Shared Property menuHomePage As String
    ''' <summary>
    ''' Check Updates
    ''' </summary>
    Public Shared Property menuCheckUpdates As String
    ''' <summary>
    ''' Online Support
    ''' </summary>
    Public Shared Property menuOnlineSupport As String
    ''' <summary>
    ''' About
    ''' </summary>
    Public Shared Property menuAbout As String
    ''' <summary>
    ''' New Website
    ''' </summary>
    Public Shared Property menuNewWebsite As String
    ''' <summary>
    ''' File Information
    ''' </summary>
    Public Shared Property menuFileInformation As String
    ''' <summary>
    ''' Start Converting
    ''' </summary>
    Public Shared Property menuStartConverting As String
    ''' <summary>
    ''' Stop Converting
    ''' </summary>
    Public Shared Property menuStopConverting As String
    ''' <summary>
    ''' Profile
    ''' </summary>
    Public Shared Property commProfile As String
    ''' <summary>
    ''' Output
    ''' </summary>
    Public Shared Property commOutput As String
    ''' <summary>
    ''' Duration
    ''' </summary>
    Public Shared Property commDuration As String
    ''' <summary>
    ''' Size
    ''' </summary>
    Public Shared Property commSize As String
    ''' <summary>
    ''' Ready
    ''' </summary>
    Public Shared Property commReady As String
    ''' <summary>
    ''' Jobs
    ''' </summary>
    Public Shared Property commJobs As String
    ''' <summary>
    ''' Delay
    ''' </summary>
    Public Shared Property commDelay As String
    ''' <summary>
    ''' Second(s)
    ''' </summary>
    Public Shared Property commSeconds As String
    ''' <summary>
    ''' Finished
    ''' </summary>
    Public Shared Property commFinished As String
    ''' <summary>
    ''' Tips
    ''' </summary>
    Public Shared Property commFinishedTips As String
    ''' <summary>
    ''' Don't show again
    ''' </summary>
    Public Shared Property commDontShowAgain As String
    ''' <summary>
    ''' Adding
    ''' </summary>
    Public Shared Property commAdding As String
    ''' <summary>
    ''' Custom
    ''' </summary>
    Public Shared Property commCustom As String
    ''' <summary>
    ''' Original
    ''' </summary>
    Public Shared Property commOriginal As String
    ''' <summary>
    ''' Unregistered
    ''' </summary>
    Public Shared Property commUnregistered As String
    ''' <summary>
    ''' The current trial is limited; you may add maximum 3 media files as a trial.
    ''' </summary>
    Public Shared Property commRegistered As String
    ''' <summary>
    ''' [Tips] Don't exit program until &apos;Finished&apos; tab turns green;
    ''' </summary>
    Public Shared Property commShutdownTips As String
    ''' <summary>
    ''' Supported subtitle files (*.srt;*.smi;*.ssa;*.ass)|*.srt;*.smi;*.ssa;*.ass
    ''' </summary>
    Public Shared Property commSupportedSubtitleFiles As String
    ''' <summary>
    ''' Supported audio files|*.mp3;*.wma;*.wav
    ''' </summary>
    Public Shared Property commSupportedAduioFiles As String
    ''' <summary>
    ''' is still running, are you sure to exit?
    ''' </summary>
    Public Shared Property commIsStillRunning As String
    ''' <summary>
    ''' Are you sure you want to exit program ?
    ''' </summary>
    Public Shared Property commExitConfirm As String
    ''' <summary>
    ''' Merge
    ''' </summary>
    Public Shared Property commMerge As String
    ''' <summary>
    ''' Video
    ''' </summary>
    Public Shared Property commVideo As String
    ''' <summary>
    ''' Audio
    ''' </summary>
    Public Shared Property commAudio As String
    ''' <summary>
    ''' Are you sure to clear all ?
    ''' </summary>
    Public Shared Property commClearConfirm As String
    ''' <summary>
    ''' Stop Confirm
    ''' </summary>
    Public Shared Property commStopConfirm As String
    ''' <summary>
    ''' Select Output Folder
    ''' </summary>
    Public Shared Property commSelectOutputFolder As String
    ''' <summary>
    ''' Invalid Font Name
    ''' </summary>
    Public Shared Property commInvalidFontName As String
    ''' <summary>
    ''' Copied to Clipboard
    ''' </summary>
    Public Shared Property commCopiedToClipboard As String
    ''' <summary>
    ''' Learn more
    ''' </summary>
    Public Shared Property commLearnMore As String
    ''' <summary>
    ''' File Name
    ''' </summary>
    Public Shared Property commFileName As String
    ''' <summary>
    ''' Status
    ''' </summary>
    Public Shared Property commStatus As String
    ''' <summary>
    ''' Progress
    ''' </summary>
    Public Shared Property commProgress As String
    ''' <summary>
    ''' Speed
    ''' </summary>
    Public Shared Property commSpeed As String
    ''' <summary>
    ''' From
    ''' </summary>
    Public Shared Property commFrom As String
    ''' <summary>
    ''' Left time
    ''' </summary>
    Public Shared Property commLeftTime As String
    ''' <summary>
    ''' Elapsed Time
    ''' </summary>
    Public Shared Property commElapsedTime As String
    ''' <summary>
    ''' Are you sure to remove ?
    ''' </summary>
    Public Shared Property commRemoveConfirm As String
    ''' <summary>
    ''' Show main window
    ''' </summary>
    Public Shared Property commShowMainWindow As String
    ''' <summary>
    ''' is converting file, are you sure you want to exit?
    ''' </summary>
    Public Shared Property commIsConvertingExitConfirm As String
    ''' <summary>
    ''' is downloading file, are you sure you want to exit?
    ''' </summary>
    Public Shared Property commIsDownloadingExitConfirm As String
    ''' <summary>
    ''' [Tips] Package will be shutdown automatically after converting
    ''' </summary>
    Public Shared Property commShutdownAfterConverting As String
    ''' <summary>
    ''' Sponsored Links
    ''' </summary>
    Public Shared Property commAdvertisement As String
    ''' <summary>
    ''' Codec
    ''' </summary>
    Public Shared Property commCodec As String
    ''' <summary>
    ''' Format
    ''' </summary>
    Public Shared Property commFormat As String
    ''' <summary>
    ''' Milliseconds
    ''' </summary>
    Public Shared Property commMilliseconds As String
    ''' <summary>
    ''' Technical Support
    ''' </summary>
    Public Shared Property commTechnicalSupport As String
    ''' <summary>
    ''' Like every text property here without an initializer, these start as Nothing and stay that
    ''' way until a language is loaded. The &amp; operator treats Nothing as an empty string, so a
    ''' caption read too early shows up blank instead of throwing. Calling a String method on it
    ''' does throw.
    ''' </summary>
    Public Shared Property commCloseActionTitle As String
    Public Shared Property commCloseActionMinimizeToSystemTray As String
    Public Shared Property commCloseActionExitProgram As String

    ''' <summary>
    ''' Being Shared, one assignment changes this text for every form. Auto properties raise no
    ''' change event, so controls that already copied the old text keep it until they read the
    ''' property again.
    ''' </summary>
    Public Shared Property commConfirmation As String
    Public Shared Property commAttention As String
    Public Shared Property commClickHere As String
    Public Shared Property commLicenseType As String
    Public Shared Property commDeleteFromDisk As String
    ''' <summary>
    ''' Nothing here synchronizes access. A thread reading captions while another thread loads a
    ''' language can see some old and some new texts.
    ''' </summary>
    Public Shared Property commRecording As String

    ' Audio Tool interfaces
    Public Shared Property commAudioEditor As String
    ''' <summary>
    ''' Audio editor captions. They are independent strings, so a translation can leave any one of
    ''' them unset without affecting the others.
    ''' </summary>
    Public Shared Property commLoadAnAudioFile As String
    Public Shared Property commPositions As String
    Public Shared Property commSelection As String
    Public Shared Property commVisibleRange As String
    Public Shared Property commEnd As String
    Public Shared Property commBegin As String
    Public Shared Property commVolume As String
    Public Shared Property commPlayback As String
    Public Shared Property commIdle As String
    Public Shared Property commNowEditing As String
    ''' <summary>
    ''' Only the text is held here. Deciding when a file counts as incorrect, and showing this
    ''' message, happens outside this class.
    ''' </summary>
    Public Shared Property commFileIncorrect As String
    Public Shared Property commFinalizing As String
    Public Shared Property commPreparing As String
    Public Shared Property commAnalyzing As String
    Public Shared Property commExporting As String
    Public Shared Property commLoading As String
    Public Shared Property commEditing As String
    Public Shared Property commExportFailed As String
    Public Shared Property commFinishedSuccessfully As String
    Public Shared Property commSoundExportedTo As String
    Public Shared Property commCannotPasteFromClipboard As String
    Public Shared Property commEnterSilenceLength As String

    ' Episode Search interfaces
    Public Shared Property commTitle As String
    ''' <summary>
    ''' Renaming or removing any of these properties breaks every caller that reads it by name. The
    ''' compiler reports direct uses, but reflection-based lookups fail only at run time.
    ''' </summary>
    Public Shared Property commType As String
    Public Shared Property commGetMore As String
    Public Shared Property commCheckAll As String

    ''' <summary>
    ''' Unlike most nearby texts, this one belongs to no named group. Its prefix says nothing about
    ''' which screen uses it.
    ''' </summary>
    Public Shared Property commOthers As String

    ' Share Interfaces
    Public Shared Property commShareTo As String
    ''' <summary>
    ''' The three share captions are separate properties. Word order belongs inside each translated
    ''' string, not in code that joins them.
    ''' </summary>
    Public Shared Property commShareThisVideo As String
    Public Shared Property commShareThisVideoOn As String

    Public Shared Property commShareTextSoftware As String
    Public Shared Property commShareTextEpisode As String
    Public Shared Property commTweetIt As String
    Public Shared Property commLikeIt As String

    Public Shared Property commAdultSection As String
    Public Shared Property commAdultConfirm As String

    ''' <summary>
    ''' Only the message text for a duplicate download is held here. Checking for duplicates is done
    ''' elsewhere.
    ''' </summary>
    Public Shared Property commDuplicateDownload As String
    Public Shared Property commAddedToDownloadSuccessfully As String
    Public Shared Property commAddedToDownloadContent As String

    Public Shared Property commClearComplete As String

    ''' <summary>
    ''' Setting
    ''' </summary>
    Public Shared Property btnSetting As String
    ''' <summary>
    ''' Open
    ''' </summary>
    Public Shared Property btnOpen As String
    ''' <summary>
    ''' Convert
    ''' </summary>
    Public Shared Property btnConvert As String
    ''' <summary>
    ''' Stop
    ''' </summary>
    Public Shared Property btnStop As String
    ''' <summary>
    ''' Play
    ''' </summary>
    Public Shared Property btnPlay As String
    ''' <summary>
    ''' Pause
    ''' </summary>
    Public Shared Property btnPause As String
    ''' <summary>
    ''' Take Snapshot
    ''' </summary>
    Public Shared Property btnTakeSnapshot As String
    ''' <summary>
    ''' Max. Screen
    ''' </summary>
    Public Shared Property btnMaxScreen As String
    ''' <summary>
    ''' Open Folder
    ''' </summary>
    Public Shared Property btnOpenFolder As String
    ''' <summary>
    ''' OK
    ''' </summary>
    Public Shared Property btnOK As String
    ''' <summary>
    ''' Cancel
    ''' </summary>
    Public Shared Property btnCancel As String
    ''' <summary>
    ''' Preview
    ''' </summary>
    Public Shared Property btnPreview As String
    ''' <summary>
    ''' Reset
    ''' </summary>
    Public Shared Property btnReset As String
    ''' <summary>
    ''' Play Section
    ''' </summary>
    Public Shared Property btnPlaySection As String
    ''' <summary>
    ''' Copy to Clipboard
    ''' </summary>
    Public Shared Property btnCopyToClipboard As String
    ''' <summary>
    ''' Yes and No are held as translatable text. They can differ from the system's own dialog
    ''' button captions when a language is set.
    ''' </summary>
    Public Shared Property btnYes As String
    Public Shared Property btnNo As String
    Public Shared Property btnRegister As String
    Public Shared Property btnBuyNow As String
    Public Shared Property btnChangeLicense As String
    ''' <summary>
    ''' ShutDown
    ''' </summary>
    Public Shared Property btnShutDown As String
    ''' <summary>
    ''' Adding Audio
    ''' </summary>
    Public Shared Property btnAddAudio As String
    ''' <summary>
    ''' Adding Subtitle
    ''' </summary>
    Public Shared Property btnAddSubtitle As String
    ''' <summary>
    ''' No Audio
    ''' </summary>
    Public Shared Property btnNoAudio As String
    ''' <summary>
    ''' No Subtitle
    ''' </summary>
    Public Shared Property btnNoSubtitle As String
    ''' <summary>
    ''' Later
    ''' </summary>
    Public Shared Property btnLater As String
    ''' <summary>
    ''' Download
    ''' </summary>
    Public Shared Property btnDownload As String
    ''' <summary>
    ''' Capture Video
    ''' </summary>
    Public Shared Property btnScreenRecord As String
    ''' <summary>
    ''' Add to Download
    ''' </summary>
    Public Shared Property btnAddToDownload As String
    ''' <summary>
    ''' Add to Conversion
    ''' </summary>
    Public Shared Property btnAddToConvert As String
    ''' <summary>
    ''' Add To iTunes
    ''' </summary>
    Public Shared Property btnAddToiTunes As String
    ''' <summary>
    ''' Remove
    ''' </summary>
    Public Shared Property btnRemove As String
    ''' <summary>
    ''' Clear
    ''' </summary>
    Public Shared Property btnClear As String
    ''' <summary>
    ''' Add
    ''' </summary>
    Public Shared Property btnAdd As String
    ''' <summary>
    ''' Video Edit
    ''' </summary>
    Public Shared Property btnVideoEdit As String
    ''' <summary>
    ''' Start
    ''' </summary>
    Public Shared Property btnStart As String
    ''' <summary>
    ''' Resume
    ''' </summary>
    Public Shared Property btnResume As String
    ''' <summary>
    ''' Evaluate
    ''' </summary>
    Public Shared Property btnEvaluate As String
    ''' <summary>
    ''' Close
    ''' </summary>
    Public Shared Property btnClose As String

    ''' <summary>
    ''' Screen Record
    ''' </summary>
    Public Shared Property btnStopRecording As String
    Public Shared Property btnEditTrackInfo As String
    Public Shared Property btnSave As String
    Public Shared Property btnLoadFile As String
    Public Shared Property btnPlayAll As String
    Public Shared Property btnPlaySelection As String
    Public Shared Property btnLoadAduioFile As String

    ''' <summary>
    ''' These button texts are read whenever a caption is needed. A change made here while a form is
    ''' open is not pushed to that form.
    ''' </summary>
    Public Shared Property btnGo As String
    Public Shared Property btnDownloadAll As String
    Public Shared Property btnDownloadChecked As String
    Public Shared Property btnSearch As String

    Public Shared Property btnBack As String
    Public Shared Property btnForward As String
    Public Shared Property btnRefresh As String
    Public Shared Property btnShare As String
    Public Shared Property btnCopy As String

    ''' <summary>
    ''' Each choice on the age prompt has its own text, so both buttons can be translated
    ''' independently.
    ''' </summary>
    Public Shared Property btnOver18 As String
    Public Shared Property btnLeave As String

    Public Shared Property btnLargePlayer As String
    ''' <summary>
    ''' Title
    ''' </summary>
    Public Shared Property peTitle As String
    ''' <summary>
    ''' Bitrate
    ''' </summary>
    Public Shared Property peBitrate
    ''' <summary>
    ''' Frame Size
    ''' </summary>
    Public Shared Property peFrameSize As String
    ''' <summary>
    ''' Width
    ''' </summary>
    Public Shared Property peWidth As String
    ''' <summary>
    ''' Height
    ''' </summary>
    Public Shared Property peHeight As String
    ''' <summary>
    ''' Video Codec
    ''' </summary>
    Public Shared Property peVideoCodec As String
    ''' <summary>
    ''' Frame Rate
    ''' </summary>
    Public Shared Property peFrameRate As String
    ''' <summary>
    ''' Audio Codec
    ''' </summary>
    Public Shared Property peAudioCodec As String
    ''' <summary>
    ''' Channels
    ''' </summary>
    Public Shared Property peChannels As String
    ''' <summary>
    ''' Sample Rate
    ''' </summary>
    Public Shared Property peSampleRate As String
    ''' <summary>
    ''' The converting task is already exist.
    ''' </summary>
    Public Shared Property peAlreadyExist As String

    ''' <summary>
    ''' Registration and licence captions. They only hold text and do no checking of e-mail or
    ''' licence values.
    ''' </summary>
    Public Shared Property regTips As String
    Public Shared Property regNote As String
    Public Shared Property regEmailAddress As String
    Public Shared Property regLicenseCode As String
    Public Shared Property regThankYou As String
    Public Shared Property regRegistredFor As String
    Public Shared Property regInvalidLicense As String
    Public Shared Property regInvalidEmail As String
    ''' <summary>
    ''' Keep aspect ratio
    ''' </summary>
    Public Shared Property veKeepAspect As String
    Public Shared Property veTrim As String
    Public Shared Property veEnableTrim As String
    Public Shared Property veStartTime As String
    Public Shared Property veEndTime As String
    Public Shared Property veCrop As String
    Public Shared Property veEnableCrop As String
    Public Shared Property veOriginalSize As String
    Public Shared Property veCropAreaSize As String
    Public Shared Property vePositionCropArea As String
    Public Shared Property veLeftMargin As String
    Public Shared Property veTopMargin As String
    Public Shared Property veEffect As String
    Public Shared Property veEnableEffect As String
    Public Shared Property veContrast As String
    Public Shared Property veBrightness As String
    Public Shared Property veSaturation As String
    Public Shared Property veDelayTips As String

    Public Shared Property veSubtitle As String
    Public Shared Property veEnableSubtitle As String
    Public Shared Property vePlugIn As String
    Public Shared Property veBuildIn As String
    Public Shared Property veFont As String
    Public Shared Property veEncoding As String
    Public Shared Property vePosition As String

    ''' <summary>
    ''' Trial and upgrade texts. Which one is shown depends on licence state kept outside this
    ''' class.
    ''' </summary>
    Public Shared Property trialTitle As String
    Public Shared Property trialDaysLeft As String
    Public Shared Property trialExpired As String
    Public Shared Property trialExpiredDesc As String
    Public Shared Property trialLimitedOfTrialVersion As String
    Public Shared Property trialLimitation As String
    ''' <summary>
    ''' Benefits is a heading, and Benefits1 to Benefits5 are five separate properties rather than a
    ''' list. Showing a sixth line needs a new property and a matching change wherever these are
    ''' read.
    ''' </summary>
    Public Shared Property Benefits As String
    Public Shared Property Benefits1 As String
    Public Shared Property Benefits2 As String
    Public Shared Property Benefits3 As String
    Public Shared Property Benefits4 As String
    Public Shared Property Benefits5 As String
    Public Shared Property trialLiteTitle As String
    Public Shared Property trialLiteVersionLimitation As String
    Public Shared Property trialUpgradeToPro As String
    Public Shared Property trialUpgradeToStd As String
    Public Shared Property trialStdVersionBenefits As String
    Public Shared Property trialProVersionBenefits As String
    Public Shared Property trialUpgradeToDeluxe As String
    Public Shared Property trialPayWithPayPal As String
    Public Shared Property trialPayWithPlimus As String

    ''' <summary>
    ''' Both update texts are plain strings, so any version number has to be added by the caller or
    ''' be part of the translation.
    ''' </summary>
    Public Shared Property upDetectedNewVersion As String
    Public Shared Property upLatestVersion As String

    Public Shared Property downloadEnableRecorder As String
    Public Shared Property downloadDisableRecorder As String
    Public Shared Property downloadOpenDirecotry As String
    Public Shared Property downloadEnterKeywords As String
    Public Shared Property downloadNetworkConnectionConfirm As String
    Public Shared Property downloadURLNotSupport As String
    ''' <summary>
    ''' Recording Tips
    ''' </summary>
    Public Shared Property downloadRecordingTips As String
    ''' <summary>
    ''' You are using FireFox, please enter the url in the address field of FireFox
    ''' </summary>
    Public Shared Property downloadUsingFirefox As String
    ''' <summary>
    ''' Launch IE
    ''' </summary>
    Public Shared Property downloadLaunchIE As String
    Public Shared Property downloadLog As String
    ''' <summary>
    ''' Download Advanced System Recorder Now
    ''' </summary>
    Public Shared Property downloadAdvancedRecorder As String
    ''' <summary>
    ''' Hard to download the media files on this site?
    ''' </summary>
    Public Shared Property downloadAdvancedRecorderTitle As String
    ''' <summary>
    ''' Our advanced System Recorder can download any videos/audios even with o...
    ''' </summary>
    Public Shared Property downloadAdvancedRecorderDesc As String
    ''' <summary>
    ''' Download Advanced System Recorder
    ''' </summary>
    Public Shared Property downloadAdvancedRecorderStep1 As String
    ''' <summary>
    ''' Step1 to Step4 are numbered by name only. Their displayed order depends on the code that
    ''' reads them, not on anything in this class.
    ''' </summary>
    Public Shared Property downloadAdvancedRecorderStep2 As String
    Public Shared Property downloadAdvancedRecorderStep3 As String
    Public Shared Property downloadAdvancedRecorderStep4 As String
    ''' <summary>
    ''' found media file
    ''' </summary>
    Public Shared Property downloadFoundMediaFile As String
    ''' <summary>
    ''' Change Title
    ''' </summary>
    Public Shared Property downloadChangeTitle As String

    ''' <summary>
    ''' Getting Started
    ''' </summary>
    Public Shared Property convertGettingStarted As String
    ''' <summary>
    ''' The heading and parts 1 to 4 are separate strings. As with the Benefits texts, adding a step
    ''' means adding a property.
    ''' </summary>
    Public Shared Property convertGettingStarted1 As String
    Public Shared Property convertGettingStarted2 As String
    Public Shared Property convertGettingStarted3 As String
    Public Shared Property convertGettingStarted4 As String
    ''' <summary>
    ''' RTMP Download
    ''' </summary>
    Public Shared Property RTMPDesc As String
    ''' <summary>
    ''' Player Shortcut Keys
    ''' </summary>
    Public Shared Property PlayerShortcutKyes As String
    ''' <summary>
    ''' 50% Size
    ''' </summary>
    Public Shared Property PlayerHalfSize As String
    ''' <summary>
    ''' 100% Size
    ''' </summary>
    Public Shared Property PlayerNormalfSize As String
    ''' <summary>
    ''' 200% Size
    ''' </summary>
    Public Shared Property PlayerDoubleSize As String
    ''' <summary>
    ''' &quot;Forwards (+Shift for longer jumps)
    ''' </summary>
    Public Shared Property PlayerForwards As String
    ''' <summary>
    ''' Backwards (+Shift for longer jumps)
    ''' </summary>
    Public Shared Property PlayerBackwards As String
    ''' <summary>
    ''' Volume Down
    ''' </summary>
    Public Shared Property PlayerVolumeDown As String
    ''' <summary>
    ''' Volume Up
    ''' </summary>
    Public Shared Property PlayerVolumeUp As String
    ''' <summary>
    ''' Play / Pause
    ''' </summary>
    Public Shared Property PlayerPlayPause As String
    ''' <summary>
    ''' Mute
    ''' </summary>
    Public Shared Property PlayerMute As String
    ''' <summary>
    ''' Full Screen
    ''' </summary>
    Public Shared Property PlayerFullScreen As String

    ''' <summary>
    ''' Option labels only. The option values themselves are stored elsewhere, and changing a label
    ''' does not change the setting it describes.
    ''' </summary>
    Public Shared Property optDownloadAutoStart As String
    Public Shared Property optDownloadConfirmRemove As String
    Public Shared Property optDownloadConfirmStop As String
    Public Shared Property optDownloadDoNotShowAdultWebsite As String
    Public Shared Property optDownloadMaxSimultaneous As String
    Public Shared Property optDownloadRecommendCounts As String
    Public Shared Property optConvertConfirmRemove As String
    Public Shared Property optConvertConfirmStop As String
    Public Shared Property optConvertOpenfolder As String
    Public Shared Property optConvertPopupPrompt As String
    ''' <summary>
    ''' Maximum CPU cores to use ：
    ''' </summary>
    Public Shared Property optConvertCPUCoreNumber As String
    ''' <summary>
    ''' Video Capture
    ''' </summary>
    Public Shared Property optVideoRecordTitle As String
    ''' <summary>
    ''' Automatically start capture video while detect any video
    ''' </summary>
    Public Shared Property optVideoRecordAutoStart As String
    ''' <summary>
    ''' Any size unit or number shown next to this label must come from the translation or the
    ''' caller.
    ''' </summary>
    Public Shared Property optVideoRecordAboveSize As String
    Public Shared Property optGeneralTitle As String
    ''' <summary>
    ''' Confirm when close program ?
    ''' </summary>
    Public Shared Property optGeneralConfirmClose As String
    ''' <summary>
    ''' Display social button at bottom panel
    ''' </summary>
    Public Shared Property optGeneralShowShareButton As String
    ''' <summary>
    ''' Screen Capture
    ''' </summary>
    Public Shared Property optScreenRecordingTitle As String
    ''' <summary>
    ''' Pick file to play after you brought up the selection cropping window, cl...
    ''' </summary>
    Public Shared Property optScreenRecordingPlaybackDevice As String
    ''' <summary>
    ''' Auto generate a file name automatically
    ''' </summary>
    Public Shared Property optScreenRecordingAutoGeneFile As String
    ''' <summary>
    ''' Enable Global Hotkey Short Keys
    ''' </summary>
    Public Shared Property optScreenRecordingEnableHotkey As String
    ''' <summary>
    ''' Record for full screen
    ''' </summary>
    Public Shared Property optScreenRecordingForScreen As String
    ''' <summary>
    ''' Minimize the information box after picking a file from your library
    ''' </summary>
    Public Shared Property optScreenRecordingMinimize As String
    ''' <summary>
    ''' Record with cursor
    ''' </summary>
    Public Shared Property optScreenRecordingRecordMouseCursor As String
    ''' <summary>
    ''' More settings
    ''' </summary>
    Public Shared Property optMoreMouseCursorSettings As String
    ''' <summary>
    ''' Output Video Format
    ''' </summary>
    Public Shared Property optScreenRecordingOutputVideoFormat As String
    ''' <summary>
    ''' Output Audio Format
    ''' </summary>
    Public Shared Property optScreenRecordingOutputAudioFormat As String
    ''' <summary>
    ''' Record for audio only
    ''' </summary>
    Public Shared Property optScreenRecordingForAudio As String
    ''' <summary>
    ''' Skip silent at beginning and the end of records
    ''' </summary>
    Public Shared Property optScreenRecordingSkipSilent As String
    ''' <summary>
    ''' Automatically split file
    ''' </summary>
    Public Shared Property optScreenRecordingAutoSplit As String
    ''' <summary>
    ''' Filter
    ''' </summary>
    Public Shared Property optScreenRecordingFilter As String
    ''' <summary>
    ''' Heading for the mouse-cursor options that follow. It is distinct from
    ''' optMoreMouseCursorSettings, which is the link text that opens them.
    ''' </summary>
    Public Shared Property optMouseTitle As String
    ''' <summary>
    ''' Animate mouse buttons
    ''' </summary>
    Public Shared Property optMouseAnimateMouseButtons As String
    ''' <summary>
    ''' Animate mouse clicks (applies to the region only)
    ''' </summary>
    Public Shared Property optMouseAnimateMouseClicks As String
    ''' <summary>
    ''' Left click color
    ''' </summary>
    Public Shared Property optMouseLeftClickColor As String
    ''' <summary>
    ''' Right click color
    ''' </summary>
    Public Shared Property optMouseRightClickColor As String
    ''' <summary>
    ''' Animation duration(milliseconds)
    ''' </summary>
    Public Shared Property optMouseAnimationDuration As String
    ''' <summary>
    ''' Show a hot spot on your mouse
    ''' </summary>
    Public Shared Property optMouseShowHotSpot As String
    ''' <summary>
    ''' Hot spot color
    ''' </summary>
    Public Shared Property optMouseHotSpotColor As String
    ''' <summary>
    ''' Hot spot size
    ''' </summary>
    Public Shared Property optMouseHotSpotSize As String
    ''' <summary>
    ''' Show a notice when recording stops
    ''' </summary>
    Public Shared Property optVideoRecordShowNotice As String
    ''' <summary>
    ''' Only record more than 
    ''' </summary>
    Public Shared Property optVideoRecordAboveDuration As String
    ''' <summary>
    ''' A label and its hint are kept as two strings, so a translation can reword the hint without
    ''' touching the label.
    ''' </summary>
    Public Shared Property optVideoRecordExcludeFileType As String
    Public Shared Property optVideoRecordCommaSeparated As String
    ''' <summary>
    ''' Only captures RTMP stream
    ''' </summary>
    Public Shared Property optVideoRecordOnlyForRTMP As String
    ''' <summary>
    ''' iTunes is not avaialble on your PC, please install it firstly
    ''' </summary>
    Public Shared Property iTunesNotAvailable As String
    ''' <summary>
    ''' iTunes
    ''' </summary>
    Public Shared Property iTunesTitle As String
    ''' <summary>
    ''' Version
    ''' </summary>
    Public Shared Property iTunesVersion As String
    ''' <summary>
    ''' Tracks Count
    ''' </summary>
    Public Shared Property iTunesTracksCount As String
    ''' <summary>
    ''' Tracks Duration
    ''' </summary>
    Public Shared Property iTunesTracksDuration As String

    ''' <summary>
    ''' Search
    ''' </summary>
    Public Shared Property navSearch As String
    ''' <summary>
    ''' Download
    ''' </summary>
    Public Shared Property navDownload As String
    ''' <summary>
    ''' Convert
    ''' </summary>
    Public Shared Property navConvert As String
    ''' <summary>
    ''' Setting
    ''' </summary>
    Public Shared Property navSetting As String
    ''' <summary>
    ''' Live TV
    ''' </summary>
    Public Shared Property navLiveTV As String

    ''' <summary>
    ''' The five desc texts match the five nav texts one for one by name. Adding a navigation entry
    ''' means adding both a nav and a desc property.
    ''' </summary>
    Public Shared Property descSearch As String
    Public Shared Property descDownload As String
    Public Shared Property descConvert As String
    Public Shared Property descSetting As String
    Public Shared Property descLiveTV As String

    ''' <summary>
    ''' Search filter captions. Only the visible text is held here, not the filter values sent with
    ''' a search, so translating them does not change the search.
    ''' </summary>
    Public Shared Property searchTypeVideo As String
    Public Shared Property searchTypeEpisode As String
    Public Shared Property searchDurationAny As String
    Public Shared Property searchDurationShort As String
    Public Shared Property searchDurationMedium As String
    Public Shared Property searchDurationLong As String

    ''' <summary>
    ''' Only Any and High exist for quality, so a middle quality level would need a new property.
    ''' </summary>
    Public Shared Property searchQualityAny As String
    Public Shared Property searchQualityHigh As String

    ''' <summary>
    ''' Update-age choices, running from Any through Hour to Year, and each one is translated on its
    ''' own.
    ''' </summary>
    Public Shared Property searchLastUpdateAny As String
    Public Shared Property searchLastUpdateHour As String
    Public Shared Property searchLastUpdateDay As String
    Public Shared Property searchLastUpdateWeek As String
    Public Shared Property searchLastUpdateMonth As String
    Public Shared Property searchLastUpdateYear As String

    ''' <summary>
    ''' The only language choice held here is Any. Specific language names for search are not kept
    ''' in this class.
    ''' </summary>
    Public Shared Property searchLanguageAny As String

    Public Shared Property searchAdvanced As String
    Public Shared Property searchQuality As String
    Public Shared Property searchLastUpdate As String
    Public Shared Property searchNoResult As String
    Public Shared Property searchOnlyRegisteredGetMore As String
    ''' <summary>
    ''' Only registered user can download all episodes for one time. &lt;br /&gt;&lt;a href=&quot;&quot;&gt;Click here to register.&lt;/a&gt;
    ''' </summary>
    Public Shared Property searchOnlyRegisteredDownloadAll As String
    ''' <summary>
    ''' Another registration notice for search, separate from the ones above, so each can be worded
    ''' differently.
    ''' </summary>
    Public Shared Property searchOnlyRegistreredDownloadMoreEpisodes As String
    Public Shared Property searchOnlyDeluxeDownloadAllEpisodes As String

    ''' <summary>
    ''' Episode detail field labels. They are plain text and carry no formatting for the values
    ''' shown next to them.
    ''' </summary>
    Public Shared Property episodeEpisodes As String
    Public Shared Property episodeList As String
    Public Shared Property episodeSeasons As String
    Public Shared Property episodeYear As String
    Public Shared Property episodeCategory As String
    Public Shared Property episodeSubscribers As String
    Public Shared Property episodeDescription As String
    Public Shared Property episodeAgeRating As String
    Public Shared Property episodeGenre As String
    Public Shared Property episodeShowEpisodes As String
End Class
