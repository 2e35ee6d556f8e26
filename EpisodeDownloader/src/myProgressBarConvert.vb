' Shows progress by resizing the PFore control inside this control in proportion to Progress_Value
' over Progress_Max. Only the Progress_Value setter redraws. The Max and Min setters only store
' the number, so set the range first and the value after it. SearchItemForm holds a UserControl
' reference that its getter hands back.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Public Class myProgressBarConvert
    ''' <summary>
    ''' Range bounds and the current value; the setters below store any integer without checking it.
    ''' </summary>
    Dim Max As Integer = 100
    Dim Min As Integer = 0
    Dim _Value As Integer = 0
    Dim _SearchItemForm As UserControl

#Region "属性"

    <Category("Custom Properties"), Description("欲变换颜色的窗体")> _
    Public Property SearchItemForm() As UserControl
        Get
            Return _SearchItemForm
        End Get
        Set(ByVal Value As UserControl)
            Try
                _SearchItemForm = Value
            Catch ex As Exception

            End Try
        End Set
    End Property

    <Category("Custom Properties"), Description("进度条最大值")> _
    Public Property Progress_Max() As Integer
        Get
            Return Max
        End Get
        Set(ByVal Value As Integer)
            Try
                Max = Value
            Catch ex As Exception
            End Try
        End Set
    End Property

    <Category("Custom Properties"), Description("进度条最小值")> _
    Public Property Progress_Min() As Integer
        Get
            Return Min
        End Get
        Set(ByVal Value As Integer)
            Try
                Min = Value
            Catch ex As Exception
            End Try
        End Set
    End Property

    <Category("Custom Properties"), Description("进度值")> _
    Public Property Progress_Value() As Integer
        Get
            Return _Value
        End Get
        Set(ByVal Value As Integer)
            Try
                If Value = 0 Then
                    PFore.Visible = False
                End If
                ' An out-of-range value is ignored, so the previous _Value and bar width stay as
                ' they were. Zero passes this check whenever Min is zero or below.
                If Value < 0 Or Value < Min Or Value > Max Then
                    Exit Property
                End If
                _Value = Value
                PFore.Visible = True
                ' Two pixels are kept back from the width. On a 202-pixel control with Max 100,
                ' each unit is (202 - 2) / 100 = 2 pixels, so Value 30 gives a 60-pixel bar.
                Dim pixelsPerUnit As Double = (Me.Width - 2) / Max
                Dim barWidth As Double = pixelsPerUnit * Value

                ' A bar wider than the control is cut to Me.Width - 1. Assigning the Double to the
                ' integer Width rounds it.
                If barWidth <= Me.Width Then
                    PFore.Width = barWidth
                Else
                    PFore.Width = Me.Width - 1
                End If
            Catch ex As Exception
            End Try

        End Set
    End Property
#End Region

End Class
