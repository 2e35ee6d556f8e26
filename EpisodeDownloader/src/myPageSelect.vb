''' <summary>
''' A page picker built from a text box, a button and a drop-down list. Hovering the button or text
''' box highlights them, and clicking the button opens the list. Picking an entry copies its trimmed
''' text into the text box, and both picking and pressing Enter raise PageChanged, after which
''' listeners read the typed page through Value.
''' </summary>
Public Class myPageSelect
    Private _page As Integer = 1
    Private cbb As ComboBox = CbbPage
    ''' <summary>
    ''' The text box and button share these handlers so the pair highlights and dims as one unit.
    ''' </summary>
    Private Sub btnPageSelect_MouseEnter(sender As Object, e As EventArgs) Handles txtNum.MouseEnter, btnPageSelect.MouseEnter
        Me.btnPageSelect.Image = My.Resources.pageselect1
        txtNum.BackColor = Color.FromArgb(33, 33, 33)
    End Sub
    Private Sub btnPageSelect_MouseLeave(sender As Object, e As EventArgs) Handles txtNum.MouseLeave, btnPageSelect.MouseLeave
        Me.btnPageSelect.Image = My.Resources.pageselect2
        txtNum.BackColor = Color.FromArgb(24, 24, 24)
    End Sub

    Private Sub btnPageSelect_Click(sender As Object, e As EventArgs) Handles btnPageSelect.Click
        CbbPage.DroppedDown = True
    End Sub

    ''' <summary>
    ''' The text box is filled before PageChanged is raised, so a handler reading Value already sees
    ''' the newly picked page.
    ''' </summary>
    Private Sub CbbPage_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CbbPage.SelectedIndexChanged
        txtNum.Text = CbbPage.Text.Trim()
        RaiseEvent PageChanged(sender, e)
    End Sub
    Public Event PageChanged As EventHandler
    Private Sub txtNum_KeyDown(sender As Object, e As KeyEventArgs) Handles txtNum.KeyDown
        ' Only Enter raises PageChanged, so typing alone triggers nothing, and here sender is the
        ' text box rather than the list.
        If e.KeyCode = Keys.Enter Then RaiseEvent PageChanged(sender, e)
    End Sub
    Property Value() As Integer
        Get
            ' Nothing returned from an Integer property becomes 0, so text such as "abc" or an
            ' empty box reads as page 0.
            If IsNumeric(txtNum.Text.Trim) Then Return CInt(txtNum.Text.Trim) Else Return Nothing
        End Get
        Set(value As Integer)
            Try
                txtNum.Text = value
            Catch ex As Exception
            End Try
        End Set
    End Property
    Property Page() As ComboBox
        Get
            Return CbbPage
        End Get
        Set(value As ComboBox)
            Try
                cbb = value
            Catch ex As Exception
            End Try
        End Set
    End Property
End Class
