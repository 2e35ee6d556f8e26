Partial Class Lang

#Region "Older trim window (frmTrim)"
#Region "trimError1"
    Public Shared Property trimError1 As String = "The start time must be before the end time and the end of the video."
#End Region

#Region "trimError2"
    Public Shared Property trimError2 As String = "The end time must be before the end of the video."
#End Region

#Region "trimError3"
    Public Shared Property trimError3 As String = "The start time must be before the end of the video."
#End Region

#Region "trimError4"
    Public Shared Property trimError4 As String = "The end time must not be after the end of the video."
#End Region

#Region "trimError5"
    Public Shared Property trimError5 As String = "The start time must be before the end time."
#End Region
#End Region

End Class
