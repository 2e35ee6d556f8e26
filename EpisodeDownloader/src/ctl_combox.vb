''' <summary>
''' A composite control that stands in for a ComboBox: lblText shows the current choice, btnDropDown
''' swaps between the select1 and select2 images, and ComboBox1 holds the items and selection.
''' Clicking the label or the button toggles ComboBox1's list open or closed. Picking an item copies
''' its trimmed text into the label and re-raises SelectedIndexChanged. SelectedIndex, Items,
''' BeginUpdate and EndUpdate pass straight through to ComboBox1.
''' </summary>
<System.ComponentModel.DefaultEvent("SelectedIndexChanged")> _
Public Class ctl_combox

#Region "Properties"

    ''' <summary>
    ''' Raised from ComboBox1_SelectedIndexChanged, so handlers receive ComboBox1 as sender, not
    ''' this control.
    ''' </summary>
    Event SelectedIndexChanged As EventHandler

    Public Property SelectedIndex() As Integer
        Get
            Return Me.ComboBox1.SelectedIndex
        End Get
        Set(ByVal value As Integer)
            Me.ComboBox1.SelectedIndex = value
        End Set
    End Property
    Public Property Items() As ComboBox.ObjectCollection
        Get
            Return Me.ComboBox1.Items
        End Get
        Set(ByVal value As ComboBox.ObjectCollection)
            ' An empty collection gives a bound of -1, which makes an empty array, so the list is
            ' simply cleared. Copying before Clear also keeps the items when value is
            ' ComboBox1.Items itself.
            Dim newItems(value.Count - 1) As Object
            value.CopyTo(newItems, 0)
            Me.ComboBox1.Items.Clear()
            Me.ComboBox1.Items.AddRange(newItems)
        End Set
    End Property

    Public Overrides Property Text() As String
        Get
            ' Reads the label, which shows the selected item's text unless Text was set later.
            Return Me.lblText.Text.Trim
        End Get
        Set(ByVal value As String)
            Me.lblText.Text = value.Trim
        End Set
    End Property

    Public Sub BeginUpdate()

        Me.ComboBox1.BeginUpdate()
    End Sub
    Public Sub EndUpdate()

        Me.ComboBox1.EndUpdate()
    End Sub

#End Region

#Region "Control"
    Public Class ComboBoxItems

        Sub Add(ByVal content As String)

        End Sub

    End Class

#End Region

#Region "Events"

#Region "Dropdown Change Color"
    Private Sub btnDropDown_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnDropDown.MouseDown
        Me.btnDropDown.Image = My.Resources.select2
    End Sub
    Private Sub btnDropDown_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDropDown.MouseEnter, _
   lblText.MouseEnter
        Me.btnDropDown.Image = My.Resources.select2
        ' The tooltip is set again on each enter so it shows the label's current text.
        Me.ToolTip1.SetToolTip(Me.lblText, Me.lblText.Text)
    End Sub
    Private Sub btnDropDown_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDropDown.MouseLeave, _
   lblText.MouseLeave
        ' While the list is open the highlighted image stays, and ComboBox1_DropDownClosed
        ' restores select1 once it closes.
        If Me.ComboBox1.DroppedDown = False Then
            Me.btnDropDown.Image = My.Resources.select1
        End If

    End Sub
#End Region

#Region "Rest"
    Private Sub Expand()
        With Me.ComboBox1

            ' Toggles, so a second click on the label or button closes an open list.
            If Not .DroppedDown Then
                .DroppedDown = True
            Else
                .DroppedDown = False

            End If
        End With

    End Sub

    Private Sub btnDropDown_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDropDown.Click, _
   lblText.Click
        Me.Expand()
    End Sub

    Private Sub ComboBox1_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.DropDown

        Me.btnDropDown.Image = My.Resources.select2

    End Sub
    Private Sub ComboBox1_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.DropDownClosed

        Me.btnDropDown.Image = My.Resources.select1
        Me.lblText.Focus()


    End Sub
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Setting SelectedIndex through the property also reaches this handler and updates the
        ' label.
        Me.lblText.Text = Me.ComboBox1.Text.Trim

        RaiseEvent SelectedIndexChanged(sender, e)
    End Sub
#End Region


#End Region

End Class
