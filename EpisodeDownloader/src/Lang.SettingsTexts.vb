' Stores display text as Shared String properties of the Lang class, with this Partial declaration
' merged into Lang's other declarations to form one type. Each property is auto-implemented, so
' there is exactly one value per application domain. Every reader sees whatever was last assigned
' from anywhere, and reads give Nothing until something assigns a value. The properties do no
' validation, formatting or lookup: the stored string is returned unchanged. The comment lines
' only group the members by name prefix and have no effect on behaviour.
Partial Class Lang
    'peXXX
    Public Shared Property peWidth As String
    Public Shared Property peHeight As String
    Public Shared Property peVideoCodec As String
    Public Shared Property peFrameRate As String
    Public Shared Property peAudioCodec As String
    Public Shared Property peChannels As String
    Public Shared Property peSampleRate As String
    Public Shared Property peAlreadyExist As String

    'regXXX
    Public Shared Property regTips As String
    Public Shared Property regNote As String
    Public Shared Property regEmailAddress As String
    Public Shared Property regLicenseCode As String
    Public Shared Property regThankYou As String
    Public Shared Property regRegistredFor As String
    Public Shared Property regInvalidLicense As String
    Public Shared Property regInvalidEmail As String

    'veXXX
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

    'trialXXX
    Public Shared Property trialTitle As String
    Public Shared Property trialDaysLeft As String
    Public Shared Property trialExpired As String
    Public Shared Property trialExpiredDesc As String
    Public Shared Property trialLimitedOfTrialVersion As String
    Public Shared Property trialLimitation As String
    ''' <summary>
    ''' Benefits and Benefits1 through Benefits5 carry no trial prefix but are ordinary Shared
    ''' members of Lang like the rest. The numbered names are separate properties rather than an
    ''' indexed collection, so code cannot loop over them by number, and a sixth entry needs a newly
    ''' declared property.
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

    'upXXX
    Public Shared Property upDetectedNewVersion As String
    Public Shared Property upLatestVersion As String

    'downloadXXX
    Public Shared Property downloadEnableRecorder As String
    Public Shared Property downloadDisableRecorder As String
    ''' <summary>
    ''' The identifier is spelled exactly as declared here, and every reference must use that
    ''' spelling or it will not bind to this property.
    ''' </summary>
    Public Shared Property downloadOpenDirecotry As String
    Public Shared Property downloadEnterKeywords As String
    Public Shared Property downloadNetworkConnectionConfirm As String
    Public Shared Property downloadURLNotSupport As String
    Public Shared Property downloadRecordingTips As String
    Public Shared Property downloadUsingFirefox As String
    Public Shared Property downloadLaunchIE As String
    Public Shared Property downloadLog As String
    Public Shared Property downloadAdvancedRecorder As String
    Public Shared Property downloadAdvancedRecorderTitle As String
    Public Shared Property downloadAdvancedRecorderDesc As String
    ''' <summary>
    ''' Step1 through Step4 are likewise four distinct properties. Their sequence exists only in
    ''' their names, so any code showing them in order must name each one explicitly.
    ''' </summary>
    Public Shared Property downloadAdvancedRecorderStep1 As String
    Public Shared Property downloadAdvancedRecorderStep2 As String
    Public Shared Property downloadAdvancedRecorderStep3 As String
    Public Shared Property downloadAdvancedRecorderStep4 As String
    Public Shared Property downloadFoundMediaFile As String
    Public Shared Property downloadChangeTitle As String

    'convertXXX
    Public Shared Property convertGettingStarted As String
    Public Shared Property convertGettingStarted1 As String
    Public Shared Property convertGettingStarted2 As String
    Public Shared Property convertGettingStarted3 As String
    Public Shared Property convertGettingStarted4 As String

    'RTMPDesc
    Public Shared Property RTMPDesc As String


    'PlayerShortcutKyes
    Public Shared Property PlayerShortcutKyes As String

    'PlayerHalfSize
    Public Shared Property PlayerHalfSize As String
    ''' <summary>
    ''' PlayerNormalfSize keeps its declared spelling, which callers must match. These Player texts
    ''' hold strings only and attach no key handling or size behaviour themselves.
    ''' </summary>
    Public Shared Property PlayerNormalfSize As String
    Public Shared Property PlayerDoubleSize As String
    Public Shared Property PlayerForwards As String
    Public Shared Property PlayerBackwards As String
    Public Shared Property PlayerVolumeDown As String
    Public Shared Property PlayerVolumeUp As String
    Public Shared Property PlayerPlayPause As String
    Public Shared Property PlayerMute As String
    Public Shared Property PlayerFullScreen As String
    'option.optXXX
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
    Public Shared Property optConvertCPUCoreNumber As String
    Public Shared Property optVideoRecordTitle As String
    Public Shared Property optVideoRecordAutoStart As String
    Public Shared Property optVideoRecordAboveSize As String
    Public Shared Property optGeneralTitle As String
    Public Shared Property optGeneralConfirmClose As String
    Public Shared Property optGeneralShowShareButton As String
    Public Shared Property optScreenRecordingTitle As String
    Public Shared Property optScreenRecordingPlaybackDevice As String
    Public Shared Property optScreenRecordingAutoGeneFile As String
    Public Shared Property optScreenRecordingEnableHotkey As String
    Public Shared Property optScreenRecordingForScreen As String
    Public Shared Property optScreenRecordingMinimize As String
    Public Shared Property optScreenRecordingRecordMouseCursor As String
    Public Shared Property optMoreMouseCursorSettings As String
    Public Shared Property optScreenRecordingOutputVideoFormat As String
    Public Shared Property optScreenRecordingOutputAudioFormat As String
    Public Shared Property optScreenRecordingForAudio As String
    Public Shared Property optScreenRecordingSkipSilent As String
    Public Shared Property optScreenRecordingAutoSplit As String
    Public Shared Property optScreenRecordingFilter As String
    Public Shared Property optMouseTitle As String
    Public Shared Property optMouseAnimateMouseButtons As String
    ''' <summary>
    ''' A new text for this part is added by declaring another Shared String property inside the
    ''' class. It then starts as Nothing until it is assigned, like every member here.
    ''' </summary>
    Public Shared Property optMouseAnimateMouseClicks As String


End Class
