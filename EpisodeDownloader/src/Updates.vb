' Checks a remote XML document for a newer version of the app on a background thread and reports
' the result through shared events. CheckUpdates starts _checkUpdates, which calls Check to load
' the document, store the changelog and deny list, and set FoundNewVersion. After one successful
' check, later calls replay the stored result without fetching again. The shared flags isChecking,
' hasChecked and fireLatestVersionEnvent coordinate these calls, and UpdatesContent builds the
' message text from the stored changelog.
Imports System.Xml, System.Threading
Public Class Updates
    Public Shared Event NewVersion()
    Public Shared Event LatestVersion()
    Public Shared ReadOnly Property UpdatesContent() As String
        Get
            ' The [#AppName#] and [#NewLine#] placeholders in the language string are filled with
            ' the app name and a CRLF.
            Dim upStr As String = Lang.upDetectedNewVersion.Replace("[#AppName#]", App.Name).Replace("[#NewLine#]", vbCrLf)
            If Changelog <> "" Then
                ' Changelog stays empty until Check has read it, so before a check the text is
                ' only the notice.
                upStr &= vbCrLf & vbCrLf & "------------------------------" & vbCrLf & Changelog & vbCrLf & "------------------------------"
            End If
            Return upStr
        End Get
    End Property
    Public Shared Property FoundNewVersion As Boolean = False
    Public Shared Property DenyUsers() As String() = Nothing
    Private Shared Property Changelog() As String = ""
    Private Shared Sub Check()
        Try
            Dim AppUsers As String
            Dim AppID As String
            Dim XMLDoc As XmlDocument = New XmlDocument
            ' With no resolver, loading does not fetch external entities or DTDs that the document
            ' references.
            XMLDoc.XmlResolver = Nothing
            XMLDoc.Load(App.WebUpdateAddress)
            ' If the root element is not named Zenvitor, XNode is Nothing and the With block
            ' throws into the Catch.
            Dim XNode As XmlNode = XMLDoc.SelectSingleNode("Zenvitor")
            With XNode
                AppID = .Item("AppID").InnerText.Trim
                AppUsers = .Item("AppUsers").InnerText.Trim
                Changelog = .Item("AppChangeLogs").InnerText.Trim
                Changelog = Changelog.Replace("[CRLF]", vbCrLf)
                DenyUsers = AppUsers.Split(","c)
                If Reg.Registered Then
                    If DenyUsers IsNot Nothing Then
                        For Each deniedUser As String In DenyUsers
                            If Reg.UserEmail = deniedUser Then
                                Reg.ClearRegInfo()
                                Exit For
                            End If
                        Next
                    End If
                End If
                ' Compared as numbers: AppID "12.5" beats App.ID 12. Non-numeric text throws.
                If Double.Parse(AppID, System.Globalization.CultureInfo.InvariantCulture) > App.ID Then
                    FoundNewVersion = True
                Else
                    FoundNewVersion = False
                End If
            End With
        Catch ex As Exception
            ' Network errors and missing nodes end here and are passed on to the caller.
            FoundNewVersion = False
            Throw
        End Try
    End Sub
    Public Shared Property isChecking As Boolean = False
    Public Shared Property hasChecked As Boolean = False
    ''' <summary>
    ''' When this is True, a check that finds no newer version raises LatestVersion; otherwise that
    ''' outcome is silent.
    ''' </summary>
    Public Shared Property fireLatestVersionEnvent As Boolean = False
    Public Shared Sub CheckUpdates()
        If hasChecked Then
            If FoundNewVersion Then
                RaiseEvent NewVersion()
            ElseIf fireLatestVersionEnvent Then
                RaiseEvent LatestVersion()
            End If
        Else
            ' While a fetch is running, repeat calls return without raising either event.
            If isChecking Then Exit Sub
            isChecking = True
            ' Events are raised on this worker thread, so handlers do not run on the caller's
            ' thread.
            Dim t As New Thread(New ThreadStart(AddressOf _checkUpdates))
            t.Start()
        End If
    End Sub
    Private Shared Sub _checkUpdates()
        Try
            If Not hasChecked Then
                Check()
                ' Set only after Check succeeded, so later calls reuse the cached result.
                hasChecked = True
            End If
            ' The fetch is over; the events below may wait on a dialog.
            isChecking = False
            If FoundNewVersion Then
                RaiseEvent NewVersion()
            ElseIf fireLatestVersionEnvent Then 'manually check the updates
                RaiseEvent LatestVersion()
            End If
        Catch ex As Exception
            ' hasChecked stays False here, so the next CheckUpdates call fetches again.
            Tools.log(ex.ToString, True)
        Finally
            isChecking = False
        End Try
    End Sub
End Class
