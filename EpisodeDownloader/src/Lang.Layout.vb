Partial Class Lang
    ''' <summary>
    ''' Places controls again after a change of language has changed their widths. Arguments left
    ''' Nothing are skipped.
    ''' </summary>
    Public Class Layout
        Private Const Gap As Integer = 6
        Private Const WindowMargin As Integer = 8

        ''' <summary>
        ''' Keeps c1 where it is and puts the others in a row to its right, each Gap pixels after the
        ''' one before.
        ''' </summary>
        Public Shared Sub PlaceInRow(ByVal c1 As Control, ByVal c2 As Control, Optional ByVal c3 As Control = Nothing, Optional ByVal c4 As Control = Nothing, Optional ByVal c5 As Control = Nothing, Optional ByVal c6 As Control = Nothing, Optional ByVal c7 As Control = Nothing)
            Dim right As Integer = c1.Right
            For Each c As Control In {c2, c3, c4, c5, c6, c7}
                If c Is Nothing Then Continue For
                c.Left = right + Gap
                right = c.Right
            Next
        End Sub

        Public Shared Sub DoLayout(ByVal c1 As Control, ByVal c2 As Control, Optional ByVal c3 As Control = Nothing, Optional ByVal c4 As Control = Nothing, Optional ByVal c5 As Control = Nothing, Optional ByVal c6 As Control = Nothing, Optional ByVal c7 As Control = Nothing)
            PlaceInRow(c1, c2, c3, c4, c5, c6, c7)
        End Sub

        Public Shared Sub AlignNextTo(ByVal c1 As Control, ByVal c2 As Control, Optional ByVal c3 As Control = Nothing, Optional ByVal c4 As Control = Nothing, Optional ByVal c5 As Control = Nothing, Optional ByVal c6 As Control = Nothing, Optional ByVal c7 As Control = Nothing)
            PlaceInRow(c1, c2, c3, c4, c5, c6, c7)
        End Sub

        ''' <summary>
        ''' Ends the row c1, c2, ... (c1 rightmost) at the right edge of ref: a control beside them,
        ''' or their container, inside which a margin is kept.
        ''' </summary>
        Public Shared Sub Align2Right(ByVal ref As Control, ByVal c1 As Control, Optional ByVal c2 As Control = Nothing, Optional ByVal c3 As Control = Nothing, Optional ByVal c4 As Control = Nothing, Optional ByVal c5 As Control = Nothing)
            AlignRight(RightEdge(ref, c1) - If(ref Is c1.Parent, WindowMargin, 0), {c1, c2, c3, c4, c5})
        End Sub

        ''' <summary>
        ''' As Align2Right, with the window's margin kept from the right edge of window.
        ''' </summary>
        Public Shared Sub Align2RightWindow(ByVal window As Control, ByVal c1 As Control, Optional ByVal c2 As Control = Nothing, Optional ByVal c3 As Control = Nothing, Optional ByVal c4 As Control = Nothing, Optional ByVal c5 As Control = Nothing)
            AlignRight(RightEdge(window, c1) - WindowMargin, {c1, c2, c3, c4, c5})
        End Sub

        Private Shared Sub AlignRight(ByVal right As Integer, ByVal controls As Control())
            For Each c As Control In controls
                If c Is Nothing Then Continue For
                c.Left = right - c.Width
                right = c.Left - Gap
            Next
        End Sub

        ''' <summary>
        ''' The right edge of ref in the coordinates of c's container.
        ''' </summary>
        Private Shared Function RightEdge(ByVal ref As Control, ByVal c As Control) As Integer
            If ref Is c.Parent Then Return ref.ClientSize.Width
            Dim x As Integer = ref.Right
            Dim p As Control = ref.Parent
            While p IsNot Nothing AndAlso p IsNot c.Parent
                x += p.Left
                p = p.Parent
            End While
            If p Is Nothing Then Return ref.Right
            Return x
        End Function
    End Class
End Class
