''' <summary>
''' A video-quality filter with two fixed entries, filled at Load. The index is shifted by one
''' against GarvoVia.SearchVideoQualityType, so index 0 stands for enum value 1. Each selection
''' change shows the trimmed label as the title and saves a quality to Config.SearchQuality.
''' Hovering the button or title highlights the control, and leaving restores it. Expand only
''' toggles the list and leaves the highlight to the hover handlers.
''' </summary>
Public Class mySearchSource
    Dim okColor As Color = Color.FromArgb(13, 50, 1)
    Dim errorColor As Color = Color.FromArgb(45, 13, 2)
    Dim unknowColor As Color = Color.FromArgb(39, 39, 39)
    Dim okList As Image = My.Resources.b
    Dim errorList As Image = My.Resources.a
    Dim unkonwList As Image = My.Resources.c
    Dim SourceName() As String = {"Any quality", "High quality"}


    ''' <summary>
    ''' Reading with index 0 selected gives 1 and with index 1 gives 2, while an empty selection
    ''' (-1) gives 0. Setting value 2 selects index 1, and setting 0 clears the selection.
    ''' </summary>
    Property VideoQuality() As GarvoVia.SearchVideoQualityType
        Get
            Return cmbSource.SelectedIndex + 1
        End Get
        Set(value As GarvoVia.SearchVideoQualityType)
            cmbSource.SelectedIndex = value - 1
        End Set
    End Property

    ''' <summary>
    ''' Opens a closed list and closes an open one, with no colour change.
    ''' </summary>
    Public Sub Expand()
        With cmbSource
            If .DroppedDown = False Then
                .DroppedDown = True
            Else
                .DroppedDown = False
            End If
        End With
    End Sub
    Private Sub btnList_Click(sender As Object, e As EventArgs) Handles btnList.Click, lblTitle.Click
        Expand()
    End Sub

    Private Sub mySearchSource_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.BackColor = unknowColor
        btnList.Image = unkonwList
        With cmbSource
            .AutoSize = False
            .ItemHeight = 20
            Dim i As Int16
            ' Adding the items in SourceName order keeps "Any quality" at index 0, which both
            ' VideoQuality and the Config mapping rely on.
            For i = 0 To UBound(SourceName) Step 1
                .Items.Add(SourceName(i))
            Next
        End With
    End Sub

    ''' <summary>
    ''' The VideoQuality setter also fires this handler, so assigning the property also updates
    ''' Config.SearchQuality.
    ''' </summary>
    Private Sub cmbSource_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSource.SelectedIndexChanged
        lblTitle.Text = cmbSource.Text.Trim
        With cmbSource
            ' The first item is stored as AnyQuality; any other index, including -1 when the
            ' selection is cleared, stores HighQuality.
            If .SelectedIndex = 0 Then
                Config.SearchQuality = GarvoVia.SearchVideoQualityType.AnyQuality
            Else
                Config.SearchQuality = GarvoVia.SearchVideoQualityType.HighQuality
            End If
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
