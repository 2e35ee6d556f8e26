' A user control that shows the chosen search kind as a label over a combo box, with a button that
' opens or closes the combo's drop-down. Clicking the button or label toggles the list. Hovering
' switches to the ok colour and image, and leaving restores the neutral look only while _leaved
' says the list is closed. Selection changes, whether from the user or from the SearchType setter,
' update the label and are re-raised to the host as SelectedIndexChanged.
Imports System.Windows.Forms
Imports System.ComponentModel
Imports System.Drawing
<DefaultEvent("SelectedIndexChanged")> _
Public Class ctl_search_type
    Public Event SelectedIndexChanged As EventHandler

    Dim okColor As Color = Color.FromArgb(13, 50, 1)
    Dim errorColor As Color = Color.FromArgb(45, 13, 2)
    Dim unknowColor As Color = Color.FromArgb(39, 39, 39)
    Dim okList As Image = My.Resources.b
    Dim errorList As Image = My.Resources.a
    Dim unkonwList As Image = My.Resources.c
    ''' <summary>
    ''' The getter and setter convert directly between SearchType and the combo index, so this order
    ''' must match the enum's numeric values.
    ''' </summary>
    Dim SourceName() As String = {"Episode", "Video"}
    Private _SearchType As SearchType = SearchType.Episode
    Private Sub cmbSource_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSource.SelectedIndexChanged
        lblTitle.Text = cmbSource.Text.Trim
        _SearchType = cmbSource.SelectedIndex
        RaiseEvent SelectedIndexChanged(Me, e)
    End Sub
    ''' <summary>
    ''' True means the drop-down is closed, so MouseLeave may restore the neutral look; Expand sets
    ''' it False while the list is open.
    ''' </summary>
    Private _leaved As Boolean = True
    Private Sub Expand()
        With cmbSource
            If Not .DroppedDown Then
                .DroppedDown = True
                _leaved = False
            Else
                .DroppedDown = False
                _leaved = True
            End If
        End With
    End Sub
    Private Sub btnList_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnList.Click, lblTitle.Click
        Expand()
    End Sub
    Private Sub cmbSource_DropDownClosed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSource.DropDownClosed
        _leaved = True
        btnList.Image = unkonwList
        BackColor = unknowColor
    End Sub
    Private Sub lblTitle_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblTitle.MouseEnter, btnList.MouseEnter
        btnList.Image = okList
        BackColor = okColor

    End Sub
    Private Sub btnList_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles btnList.MouseLeave, lblTitle.MouseLeave
        ' Pointing into the open list fires MouseLeave, so the highlighted look is kept until the
        ' list closes.
        If _leaved = True Then
            btnList.Image = unkonwList
            BackColor = unknowColor
        End If
    End Sub
    Sub ChangeLanguageText()
        With cmbSource
            ' This fails unless both items from the constructor exist. The label is set separately
            ' because it holds a copy of the old item text.
            .Items(0) = Lang.searchTypeEpisode
            .Items(1) = Lang.searchTypeVideo
            If .SelectedIndex = 0 Then lblTitle.Text = Lang.searchTypeEpisode
            If .SelectedIndex = 1 Then lblTitle.Text = Lang.searchTypeVideo

        End With
    End Sub

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        Me.InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        BackColor = unknowColor
        btnList.Image = unkonwList
        With cmbSource
            .AutoSize = False
            .ItemHeight = 20
            .Items.Clear()

            For i As Int16 = 0 To UBound(SourceName) Step 1
                .Items.Add(SourceName(i))
            Next

        End With
        ' After Items.Clear the index is -1, so this selects item 0 and fires the combo's handler,
        ' which sets the label.
        SearchType = SearchType.Episode
    End Sub
    Public Property SearchType() As SearchType
        Get
            ' This reads the combo rather than _SearchType, so it reports what is actually
            ' selected.
            Return cmbSource.SelectedIndex
        End Get
        Set(ByVal value As SearchType)
            ' With two items, 0 and 1 are accepted and 2 is ignored.
            If value <= cmbSource.Items.Count - 1 Then
                _SearchType = value
                If cmbSource.SelectedIndex <> value Then
                    cmbSource.SelectedIndex = value
                Else
                    ' An unchanged index raises no combo event, so the control raises its own with
                    ' no arguments so listeners still hear of the assignment.
                    RaiseEvent SelectedIndexChanged(Me, Nothing)
                End If
            End If
        End Set
    End Property

End Class
