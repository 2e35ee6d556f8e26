' Provides a compact drop-down picker for how recent search results must be, made of a title label
' and a button that open a combo box list. The constructor fills the combo with four English texts
' and selects the stored Config.SearchLastUpdate. ChangeLanguageText later swaps in Lang strings
' by position. Clicking the label or button toggles the list. Mouse enter/leave and DropDownClosed
' switch the background colour and button image, and _leaved keeps the highlight while the list is
' open.
Imports GarvoVia

Public Class ctl_search_last_update
    Inherits System.Windows.Forms.UserControl

    ' -------
    ' Globals
    ' -------
#Region "Global"
    ''' <summary>
    ''' okColor is the hovered background and unknowColor the resting one.
    ''' </summary>
    Private okColor As Color = Color.FromArgb(13, 50, 1), errorColor As Color = Color.FromArgb(45, 13, 2), unknowColor As Color = Color.FromArgb(39, 39, 39)
    Private okList As Image = My.Resources.b, errorList As Image = My.Resources.a, unkonwList As Image = My.Resources.c

#End Region

    ' ------------------
    ' Search Last Update
    ' ------------------
#Region "Source"
    ''' <summary>
    ''' Default item texts; an item's position is also the SearchVideoLastUpdate value that
    ''' LastUpdate reads and writes, so the order of these entries matters.
    ''' </summary>
    Private SourceName() As String = {"Anytime", "Past 24 hours", "Past week", "Past month"}

    ''' <summary>
    ''' Replaces items 0 to 3 in place by index, so the constructor must have added them first. The
    ''' title is set by hand because cmbSource_SelectedIndexChanged is the only other place that
    ''' refreshes it. With no selection (-1), the title is left as it was.
    ''' </summary>
    Public Sub ChangeLanguageText()
        With Me.cmbSource
            .Items(0) = Lang.searchLastUpdateAny
            .Items(1) = Lang.searchLastUpdateDay
            .Items(2) = Lang.searchLastUpdateWeek
            .Items(3) = Lang.searchLastUpdateMonth
            If .SelectedIndex = 0 Then Me.lblTitle.Text = Lang.searchLastUpdateAny
            If .SelectedIndex = 1 Then Me.lblTitle.Text = Lang.searchLastUpdateDay
            If .SelectedIndex = 2 Then Me.lblTitle.Text = Lang.searchLastUpdateWeek
            If .SelectedIndex = 3 Then Me.lblTitle.Text = Lang.searchLastUpdateMonth
        End With
    End Sub

    ' -------------------
    ' Label Text Property
    ' -------------------
    Public Property TextAlign() As ContentAlignment
        Get
            Return Me.lblTitle.TextAlign
        End Get
        Set(ByVal value As ContentAlignment)
            Me.lblTitle.TextAlign = value
            ' Only left-aligned text gets a 3-pixel left inset; every other alignment clears the
            ' padding.
            If value = ContentAlignment.MiddleLeft Then
                Me.lblTitle.Padding = New Padding(3, 0, 0, 0)
            Else
                Me.lblTitle.Padding = New Padding(0)
            End If
        End Set
    End Property

#End Region

    ' -----------
    ' Constructor
    ' -----------
#Region "Constructor"
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        With Me.cmbSource
            Dim i As Short
            .AutoSize = False
            .ItemHeight = 20
            .Items.Clear()
            For i = 0 To UBound(SourceName)
                .Items.Add(SourceName(i))
            Next
        End With
        ' This must come after the items are added: with an empty list, Items.Count - 1 is -1 and
        ' the setter would reject every value. Selecting here also fires SelectedIndexChanged,
        ' which fills lblTitle.
        Me.LastUpdate = Config.SearchLastUpdate
        ' Start in the resting look until the pointer enters.
        Me.BackColor = unknowColor : Me.btnList.Image = unkonwList
    End Sub
#End Region

    ' --------------
    ' Mapping To Cmb
    ' --------------
#Region "Mapping"
    Public ReadOnly Property Items() As ComboBox.ObjectCollection
        Get
            Return Me.cmbSource.Items
        End Get
    End Property
    Private _LastUpdate As SearchVideoLastUpdate = SearchVideoLastUpdate.Anytime
    Public Property LastUpdate() As SearchVideoLastUpdate
        Get
            ' Reads the combo directly and converts the index to the enum, so -1 comes back when
            ' nothing is selected.
            Return Me.cmbSource.SelectedIndex
        End Get
        Set(ByVal value As SearchVideoLastUpdate)
            ' Values past the last index are ignored without error; for example, 4 with four items
            ' (last index 3) leaves the selection unchanged.
            If value > Me.cmbSource.Items.Count - 1 Then Return
            _LastUpdate = value
            Me.cmbSource.SelectedIndex = value
        End Set
    End Property
    Private Sub cmbSource_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSource.SelectedIndexChanged
        ' The label mirrors the chosen item's text; _LastUpdate is kept in step, but the getter
        ' does not read it.
        Me.lblTitle.Text = Me.cmbSource.Text.Trim()

        _LastUpdate = Me.cmbSource.SelectedIndex
    End Sub
#End Region

    ' ---------------
    ' ComboBox Expand
    ' ---------------
#Region "Expand"
    ''' <summary>
    ''' True unless Expand has opened the list; btnList_MouseLeave uses it to decide whether to drop
    ''' the highlight.
    ''' </summary>
    Private _leaved As Boolean = True
    Private Sub Expand()
        With Me.cmbSource
            ' Each click flips the list open or shut and sets _leaved to match.
            If .DroppedDown = False Then
                .DroppedDown = True : _leaved = False
            Else
                .DroppedDown = False : _leaved = True
            End If
        End With
    End Sub
#End Region

    ' -----------
    ' Give Labels
    ' -----------
#Region "Give Labels"
    Private Sub btnList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnList.Click, lblTitle.Click
        Me.Expand()
    End Sub

    ''' <summary>
    ''' However the list closed, go back to the resting look and let mouse-leave reset it again.
    ''' </summary>
    Private Sub cmbSource_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSource.DropDownClosed
        Me._leaved = True
        Me.btnList.Image = unkonwList
        Me.BackColor = unknowColor
    End Sub

    Private Sub lblTitle_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblTitle.MouseEnter, btnList.MouseEnter
        Me.btnList.Image = okList
        Me.BackColor = okColor
    End Sub

    Private Sub btnList_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblTitle.MouseLeave, btnList.MouseLeave
        ' While the list is open, the highlight stays even after the pointer leaves.
        If _leaved Then
            Me.btnList.Image = unkonwList
            Me.BackColor = unknowColor
        End If
    End Sub

#End Region

End Class
