''' <summary>
''' Builds the left-hand list of profile categories and drives the right-hand detail list from it.
''' On load it fills Panel_Left with ItemProfile rows, one for each category value from 13 down to
''' 1, and wires their enter and hover events to this class. Entering a row highlights it and
''' returns every other row to its stripe colour. Hovering a row passes it to
''' frmMain.MyProfileRight1.ItemsAdd, which rebuilds the details for that category.
''' </summary>
Public Class myProfile
    Public Event myClick As EventHandler
    Private Const ItemContPerPage As Integer = 6
    Private currentItem As ItemProfile = Nothing
    Private Sub SplitContainer1_Panel2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click
        Me.Visible = False
    End Sub

    Private Sub myProfile_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            For count As Integer = 13 To 1 Step -1
                Dim myProfileItem As New ItemProfile
                With myProfileItem
                    ' Rows alternate shades by parity: 13 gets 40,40,40 and 12 gets 32,32,32.
                    If count Mod 2 = 0 Then
                        .BackColor = Color.FromArgb(32, 32, 32)
                    Else
                        .BackColor = Color.FromArgb(40, 40, 40)
                    End If

                    ' ColorOrg keeps the stripe colour so the enter handler can undo a highlight.
                    .ColorOrg = .BackColor
                    .Dock = DockStyle.Top
                    .FormatCat = count
                    AddHandler .myItemProfileMouseEnter, AddressOf myItemProfileMouseEnter
                    AddHandler .myItemProfileMouseHover, AddressOf MYITEMPROFILEMOUSEHOVER
                End With
                Panel_Left.Controls.Add(myProfileItem)
            Next
        Catch ex As Exception
            If Debug Then MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub MYITEMPROFILEMOUSEHOVER(ByVal SENDER As Object, ByVal E As System.EventArgs)
        Try
            frmMain.MyProfileRight1.ItemsAdd(CType(SENDER, ItemProfile))
        Catch ex As Exception
            If Debug Then MsgBox(ex.ToString)
        End Try

    End Sub

    Private Sub myItemProfileMouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            TimerScroll.Enabled = False
            Dim ItemsProfile = CType(sender, ItemProfile)
            With Panel_Left
                ' Every child is cast to ItemProfile, so any other control type in this panel
                ' throws and ends the reset in the catch.
                For index = 0 To .Controls.Count - 1
                    Dim Item As ItemProfile = CType(.Controls(index), ItemProfile)
                    Item.BackColor = Item.ColorOrg
                    Item.picNext.Image = My.Resources.profile_next1
                Next
            End With
            ItemsProfile.BackColor = Color.FromArgb(8, 65, 2)
            ItemsProfile.picNext.Image = My.Resources.profile_next2
        Catch ex As Exception
            If Debug Then MsgBox(ex.ToString)
        End Try
    End Sub
End Class
