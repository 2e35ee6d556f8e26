''' <summary>
''' A video-duration filter whose drop-down is filled at Load with four fixed labels. The selected
''' index is used directly as a GarvoVia.SearchVideoDuration value and is saved to
''' Config.SearchDuration whenever it changes, so the label order must follow that enum's order.
''' Hovering the button or title switches to the highlight colour and image, and leaving switches
''' back.
''' </summary>
Public Class mySearchDuration
    Dim okColor As Color = Color.FromArgb(13, 50, 1)
    Dim errorColor As Color = Color.FromArgb(45, 13, 2)
    Dim unknowColor As Color = Color.FromArgb(39, 39, 39)
    Dim okList As Image = My.Resources.b
    Dim errorList As Image = My.Resources.a
    Dim unkonwList As Image = My.Resources.c
    Dim SourceName() As String = {"Any duration", "Short (0–4 min)", "Medium (4–20 min)", "Long (20+ min)"}


    ''' <summary>
    ''' The index and enum value are the same number, so index 2, "Medium (4–20 min)", is enum value
    ''' 2. Before Load fills the list, setting any index other than -1 throws.
    ''' </summary>
    Property VideoDuration() As GarvoVia.SearchVideoDuration
        Get
            Return cmbSource.SelectedIndex
        End Get
        Set(value As GarvoVia.SearchVideoDuration)
            cmbSource.SelectedIndex = value
        End Set
    End Property

    ''' <summary>
    ''' Toggles rather than always opening, so a second click closes the list, and the highlight is
    ''' applied in both cases.
    ''' </summary>
    Public Sub Expand()
        With cmbSource
            If .DroppedDown = False Then
                .DroppedDown = True
            Else
                .DroppedDown = False
            End If
        End With
        btnList.Image = okList
        Me.BackColor = okColor
    End Sub
    Private Sub btnList_Click(sender As Object, e As EventArgs) Handles btnList.Click, lblTitle.Click
        Expand()
    End Sub

    ''' <summary>
    ''' Items are added in SourceName order, and that order defines which index stands for which
    ''' duration.
    ''' </summary>
    Private Sub mySearchDuration_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.BackColor = unknowColor
        btnList.Image = unkonwList
        With cmbSource
            .AutoSize = False
            .ItemHeight = 20
            Dim i As Int16
            For i = 0 To UBound(SourceName) Step 1
                .Items.Add(SourceName(i))
            Next
        End With
    End Sub


    ''' <summary>
    ''' The VideoDuration setter also fires this handler, so assigning the property saves it to
    ''' Config as well, and clearing the selection stores -1.
    ''' </summary>
    Private Sub cmbSource_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSource.SelectedIndexChanged
        lblTitle.Text = cmbSource.Text.Trim
        With cmbSource
            Config.SearchDuration = .SelectedIndex
        End With
    End Sub

    Private Sub lblTitle_MouseEnter(sender As Object, e As EventArgs) Handles btnList.MouseEnter, lblTitle.MouseEnter
        btnList.Image = okList
        Me.BackColor = okColor
    End Sub

    Private Sub btnList_MouseLeave(sender As Object, e As EventArgs) Handles btnList.MouseLeave, lblTitle.MouseLeave
        btnList.Image = unkonwList
        Me.BackColor = unknowColor
    End Sub

End Class
