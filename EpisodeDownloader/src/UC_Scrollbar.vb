''' <summary>
''' Custom vertical scrollbar whose value maps linearly onto the top of the TrackBar thumb inside
''' PanelMain. Setting Value positions the thumb, dragging the thumb derives Value back from its
''' position, and clicking the panel above or below the thumb steps Value by LargeChange; each of
''' these paths raises Scroll. Both directions of the mapping divide by the free travel, panel
''' height minus thumb height, so Maximum must be set after the control has its final size. Setting
''' Maximum reapplies the current Value so the thumb moves to match.
''' </summary>
<System.ComponentModel.DefaultEvent("Scroll")> _
Public Class UC_Scrollbar

    ''' <summary>
    ''' CanDrag is true only between MouseDown and MouseUp on the thumb; PositionY keeps the grab
    ''' point inside the thumb so it does not jump to the cursor.
    ''' </summary>
    Dim CanDrag As Boolean = False, PositionY As Integer = 0

#Region "Scroll"
    ''' <summary>
    ''' Raised on every Value assignment, even when the value is unchanged, and on every drag step.
    ''' </summary>
    Public Event Scroll()
#End Region

#Region "Value"
    Dim _Minimum As Integer = 0
    Dim _Maximum As Integer = 100
    Dim _Value As Integer = 0

    ''' <summary>
    ''' Value units per pixel of thumb travel. It is recomputed from the current heights on each
    ''' drag step.
    ''' </summary>
    Dim _PerValue As Double = 0

    ''' <summary>
    ''' Amount added or subtracted when the panel is clicked below or above the thumb.
    ''' </summary>
    Public Property LargeChange As Integer = 50

    Public Property Value() As Integer
        Get
            Return _Value
        End Get
        Set(ByVal Value As Integer)
            With TrackBar
                Me._Value = Value
                ' Pixels per value unit; with 451 pixels of travel and Maximum 100 this is 4.51,
                ' so Value 40 puts the thumb top at 180.4, stored as 180.
                Dim _VerticalPerValue As Double = (PanelMain.Height - TrackBar.Height) / _Maximum

                ' The stored value is not clamped here; out-of-range values just pin the thumb one
                ' pixel past the panel's top or bottom edge.
                If _Value <= Minimum Then
                    .Top = -1
                ElseIf _Value >= _Maximum Then
                    .Top = PanelMain.Height - .Height + 1
                Else
                    TrackBar.Top = _VerticalPerValue * _Value
                End If

                RaiseEvent Scroll()
            End With
        End Set
    End Property

    Public Property Maximum() As Integer
        Get
            Return _Maximum
        End Get
        Set(ByVal Value As Integer)
            Me._Maximum = Value
            ' Uses the current panel and thumb heights; dragging recomputes it as well. Example:
            ' 100 / 451 is about 0.222.
            Me._PerValue = _Maximum / (PanelMain.Height - TrackBar.Height)
            ' Reassigning the same value repositions the thumb for the new scale and raises
            ' Scroll.
            Me.Value = _Value
        End Set
    End Property

    Public Property Minimum() As Integer
        Get
            Return _Minimum
        End Get
        Set(ByVal Value As Integer)
        End Set
    End Property

#End Region

#Region "TrackBar"
    Private Sub TrackBar_MouseEnter(sender As System.Object, e As System.EventArgs) Handles TrackBar.MouseEnter
        TrackBar.Image = My.Resources.scrollbar_bar2
    End Sub

    Private Sub TrackBar_MouseLeave(sender As System.Object, e As System.EventArgs) Handles TrackBar.MouseLeave
        TrackBar.Image = My.Resources.scrollbar_bar
    End Sub

    Private Sub TrackBar_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TrackBar.MouseDown
        TrackBar.Image = My.Resources.scrollbar_bar3
        CanDrag = True
        PositionY = e.Y
    End Sub

    Private Sub TrackBar_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TrackBar.MouseUp
        TrackBar.Image = My.Resources.scrollbar_bar
        CanDrag = False
    End Sub

    Private Sub TrackBar_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TrackBar.MouseMove
        Try
            With TrackBar
                If CanDrag Then
                    ' e.Y is relative to the thumb, so the new top is the old top moved by how far
                    ' the cursor left the original grab point.
                    Dim _Y As Integer = TrackBar.Top + e.Y - PositionY

                    ' Positions within 5 pixels of the top snap to the pinned top, so the minimum
                    ' is easy to reach.
                    If _Y <= 5 Then
                        .Top = -1
                    ElseIf _Y >= PanelMain.Height - .Height Then
                        .Top = PanelMain.Height - .Height + 1
                    Else
                        .Top = _Y
                    End If

                    ' Recomputed each step so a resized panel or thumb is honoured; with 100 / 451
                    ' a top of 180 gives 39.9, which rounds to 40.
                    _PerValue = _Maximum / (PanelMain.Height - .Height)
                    _Value = _PerValue * .Top
                    ' The pinned tops lie a pixel outside the travel range, so the derived value
                    ' is clamped back into Minimum to Maximum.
                    If _Value < Minimum Then
                        _Value = Minimum
                    ElseIf _Value > _Maximum Then
                        _Value = _Maximum
                    End If

                    RaiseEvent Scroll()
                End If
            End With
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "PanelMain"
    Private Sub PanelMain_Mousedown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelMain.MouseDown
        Try
            With TrackBar
                ' Only clicks outside the thumb's span page the value; a click level with the
                ' thumb changes nothing. Example: Value 80 with LargeChange 50 gives 130, which is
                ' capped at 100.
                If e.Y > .Top + .Height Then
                    ' This local shadows the field; assigning through Me.Value instead of the
                    ' field moves the thumb and raises Scroll.
                    Dim _Value As Double = Me.Value + LargeChange
                    If _Value <= _Maximum Then
                        Me.Value = _Value
                    Else
                        Me.Value = _Maximum
                    End If
                ElseIf e.Y < .Top Then
                    Dim _Value As Double = Me.Value - LargeChange
                    If _Value >= Minimum Then
                        Me.Value = _Value
                    Else
                        Me.Value = Minimum
                    End If
                End If
            End With
        Catch ex As Exception
        End Try
    End Sub

#End Region

End Class
