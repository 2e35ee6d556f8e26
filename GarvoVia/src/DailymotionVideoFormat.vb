Public Enum DailymotionVideoFormat
    video1080P
    video720P
    video480P
    video380P
    video240P
End Enum
