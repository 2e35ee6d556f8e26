Imports System.IO

''' <summary>
''' Trial period and licence check for the vendor's programs.
''' </summary>
Public Class ZenvitorReg

    Private Const LicenceServerUrl As String = "http://support.vendor.example/client/verify-license.php"

    ''' <summary>
    ''' Days left of a trialDays-long trial, from trialDays on the first run down to 0 (expired).
    ''' The first-run date is kept in "appName.trial" under userAppDataPath; with no record, today is
    ''' the first run. A record that cannot be read or written, or a date after today, counts as
    ''' expired.
    ''' </summary>
    Public Shared Function DaysLeft(ByVal userAppDataPath As String, ByVal appName As String, ByVal trialDays As Integer) As Integer
        Try
            Dim record As String = Path.Combine(userAppDataPath, appName & ".trial")
            Dim firstRun As DateTime
            If File.Exists(record) Then
                firstRun = DateTime.ParseExact(File.ReadAllText(record).Trim, "yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture)
            Else
                firstRun = DateTime.Today
                Directory.CreateDirectory(userAppDataPath)
                File.WriteAllText(record, firstRun.ToString("yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture))
            End If
            Dim used As Integer = (DateTime.Today - firstRun).Days
            If used < 0 Then Return 0
            Return Math.Max(0, Math.Min(trialDays, trialDays - used))
        Catch ex As Exception
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Asks the licence server whether email holds a licence for appName. Only the answer "valid"
    ''' gives True. serverException tells that the server could not be reached or answered with an
    ''' HTTP error.
    ''' </summary>
    Public Shared Function VerifyFromServer(ByVal email As String, ByVal appName As String, ByRef serverException As Boolean) As Boolean
        serverException = False
        Dim data As String = String.Format("email={0}&product={1}", Uri.EscapeDataString(If(email, "")), Uri.EscapeDataString(If(appName, "")))
        Dim answer As String = EasyHttp.Send(LicenceServerUrl, data, EasyHttp.HTTPMethod.POST, "", Nothing, "")
        If answer.StartsWith("Exception") Then
            serverException = True
            Return False
        End If
        Return answer.Trim.Equals("valid", StringComparison.OrdinalIgnoreCase)
    End Function
End Class
