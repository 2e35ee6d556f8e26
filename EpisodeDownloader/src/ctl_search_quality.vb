' Provides a two-choice drop-down for search video quality, made of a title label and a button
' that toggle a combo box list. The constructor loads two English item texts but selects nothing,
' so a caller must set VideoQuality. ChangeLanguageText swaps in Lang strings by position. Each
' selection change updates the title and raises SelectedIndexChanged with the new quality. Mouse
' enter/leave and DropDownClosed switch colours and the button image, with _leaved keeping the
' highlight while the list is open.
Imports GarvoVia

''' <summary>
''' Makes SelectedIndexChanged the event the forms designer wires up on double-click.
''' </summary>
<System.ComponentModel.DefaultEvent("SelectedIndexChanged")> _
Public Class ctl_search_quality
    Inherits System.Windows.Forms.UserControl

    ' -------
    ' Globals
    ' -------
#Region "Global"
    Private okColor As Color = Color.FromArgb(13, 50, 1), errorColor As Color = Color.FromArgb(45, 13, 2), unknowColor As Color = Color.FromArgb(39, 39, 39)
    Private okList As Image = My.Resources.b, errorList As Image = My.Resources.a, unkonwList As Image = My.Resources.c

#End Region

    ' -------------
    ' Search Source
    ' -------------
#Region "Source"
    ''' <summary>
    ''' An item's position is also its SearchVideoQualityType value, so these two must stay in this
    ''' order.
    ''' </summary>
    Private SourceName() As String = {"Any quality", "High quality"}

    ''' <summary>
    ''' Rewrites items 0 and 1 by index, so both must already exist. The title is set here because
    ''' only the selection handler would otherwise refresh it.
    ''' </summary>
    Public Sub ChangeLanguageText()
        With Me.cmbSource
            .Items(0) = Lang.searchQualityAny
            .Items(1) = Lang.searchQualityHigh
            If .SelectedIndex = 0 Then Me.lblTitle.Text = Lang.searchQualityAny
            If .SelectedIndex = 1 Then Me.lblTitle.Text = Lang.searchQualityHigh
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
            ' Left-aligned text gets a 3-pixel left inset; other alignments get none.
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
        ' Nothing is selected here, so SelectedIndex stays -1 and the title is not filled until
        ' VideoQuality is set.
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

    Private _VideoQuality As SearchVideoQualityType = SearchVideoQualityType.None
    Public Property VideoQuality() As SearchVideoQualityType
        Get
            ' Converts the live combo index, so -1 is returned while nothing is selected.
            Return Me.cmbSource.SelectedIndex
        End Get
        Set(ByVal value As SearchVideoQualityType)
            ' With two items the last index is 1, so a value of 2 or more is dropped without
            ' error.
            If value > Me.cmbSource.Items.Count - 1 Then Return
            _VideoQuality = value
            Me.cmbSource.SelectedIndex = value
        End Set
    End Property
    ''' <summary>
    ''' Raised after every selection change, including ones made through the VideoQuality setter.
    ''' </summary>
    Public Event SelectedIndexChanged(ByVal sender As ctl_search_quality, ByVal quality As SearchVideoQualityType)
    Private Sub cmbSource_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSource.SelectedIndexChanged
        Me.lblTitle.Text = Me.cmbSource.Text.Trim()

        _VideoQuality = Me.cmbSource.SelectedIndex
        ' Passes the value just copied from SelectedIndex, so handlers see the new choice.
        RaiseEvent SelectedIndexChanged(Me, _VideoQuality)
    End Sub
#End Region

    ' ---------------
    ' ComboBox Expand
    ' ---------------
#Region "Expand"
    ''' <summary>
    ''' False only while Expand holds the list open.
    ''' </summary>
    Private _leaved As Boolean = True
    Private Sub Expand()
        With Me.cmbSource
            ' Toggles the list and records whether it is now open.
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
    ''' Any close of the list resets the look and re-enables the mouse-leave reset.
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
        ' Keeps the hover colour while the list is open.
        If _leaved Then
            Me.btnList.Image = unkonwList
            Me.BackColor = unknowColor
        End If
    End Sub

#End Region

End Class
