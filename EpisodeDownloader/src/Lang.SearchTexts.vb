' Stores named display texts as shared auto-implemented String properties, grouped by name prefix:
' opt, iTunes, nav, desc, search and episode. The class has no logic of its own, so each value is
' whatever was last assigned to it. Because every property is Shared, one value exists per
' application domain, and an assignment through any reference is seen by all readers. Each
' property holds Nothing until it is first assigned.
Partial Friend Class Lang

    Public Shared Property optMouseLeftClickColor As String
    Public Shared Property optMouseRightClickColor As String
    Public Shared Property optMouseAnimationDuration As String
    Public Shared Property optMouseShowHotSpot As String
    Public Shared Property optMouseHotSpotColor As String
    Public Shared Property optMouseHotSpotSize As String
    Public Shared Property optVideoRecordShowNotice As String
    Public Shared Property optVideoRecordAboveDuration As String
    Public Shared Property optVideoRecordExcludeFileType As String
    Public Shared Property optVideoRecordCommaSeparated As String
    Public Shared Property optVideoRecordOnlyForRTMP As String
    Public Shared Property iTunesNotAvailable As String
    Public Shared Property iTunesTitle As String
    Public Shared Property iTunesVersion As String
    Public Shared Property iTunesTracksCount As String
    Public Shared Property iTunesTracksDuration As String
    ''' <summary>
    ''' The five nav entries pair one-to-one by suffix with the five desc entries below: Search,
    ''' Download, Convert, Setting and LiveTV.
    ''' </summary>
    Public Shared Property navSearch As String
    Public Shared Property navDownload As String
    Public Shared Property navConvert As String
    Public Shared Property navSetting As String
    Public Shared Property navLiveTV As String
    Public Shared Property descSearch As String
    Public Shared Property descDownload As String
    Public Shared Property descConvert As String
    Public Shared Property descSetting As String
    Public Shared Property descLiveTV As String

    Public Shared Property searchTypeVideo As String
    Public Shared Property searchTypeEpisode As String
    ''' <summary>
    ''' The search duration choices are four values (Any, Short, Medium, Long), and the last-update
    ''' choices further down are six (Any, Hour, Day, Week, Month, Year), each group starting with
    ''' an Any entry.
    ''' </summary>
    Public Shared Property searchDurationAny As String
    Public Shared Property searchDurationShort As String
    Public Shared Property searchDurationMedium As String
    Public Shared Property searchDurationLong As String
    Public Shared Property searchQualityAny As String
    Public Shared Property searchQualityHigh As String
    Public Shared Property searchLastUpdateAny As String
    Public Shared Property searchLastUpdateHour As String
    Public Shared Property searchLastUpdateDay As String
    Public Shared Property searchLastUpdateWeek As String
    Public Shared Property searchLastUpdateMonth As String
    Public Shared Property searchLastUpdateYear As String
    Public Shared Property searchLanguageAny As String
    Public Shared Property searchAdvanced As String
    Public Shared Property searchQuality As String
    Public Shared Property searchLastUpdate As String
    Public Shared Property searchNoResult As String
    Public Shared Property searchOnlyRegisteredGetMore As String
    Public Shared Property searchOnlyRegisteredDownloadAll As String
    Public Shared Property searchOnlyRegistreredDownloadMoreEpisodes As String
    Public Shared Property searchOnlyDeluxeDownloadAllEpisodes As String
    ''' <summary>
    ''' The episode group has ten entries, from episodeEpisodes to episodeShowEpisodes.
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
