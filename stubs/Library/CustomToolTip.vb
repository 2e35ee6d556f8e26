' CustomToolTip: a stand-in for the outside CustomToolTip library, which can't be had here.
' Written from the program's call (ctl_search_item.vb, the tooltip of a search result's title).
' It is a ToolTip that draws itself: BackColor ground, a one-pixel BorderColor frame, and the text
' in ForeColor. With AutoSize the tip is sized to its text plus a margin. Without AutoSize the
' tip keeps the size ToolTip gives it, and the text wraps inside it.
Namespace CustomToolTip

    Public Class CustomizedToolTip
        Inherits ToolTip

        Private Const TextMargin As Integer = 4
        Private ReadOnly TipFont As Font = SystemFonts.StatusFont

        Public Property BorderColor As Color = SystemColors.WindowFrame
        Public Property AutoSize As Boolean = True

        Public Sub New()
            OwnerDraw = True
        End Sub

        Private Sub CustomizedToolTip_Popup(ByVal sender As Object, ByVal e As PopupEventArgs) Handles Me.Popup
            If AutoSize Then
                Dim textSize As Size = TextRenderer.MeasureText(GetToolTip(e.AssociatedControl), TipFont)
                e.ToolTipSize = New Size(textSize.Width + TextMargin * 2, textSize.Height + TextMargin * 2)
            End If
        End Sub

        Private Sub CustomizedToolTip_Draw(ByVal sender As Object, ByVal e As DrawToolTipEventArgs) Handles Me.Draw
            Using ground As New SolidBrush(BackColor)
                e.Graphics.FillRectangle(ground, e.Bounds)
            End Using
            Using border As New Pen(BorderColor)
                e.Graphics.DrawRectangle(border, e.Bounds.X, e.Bounds.Y, e.Bounds.Width - 1, e.Bounds.Height - 1)
            End Using
            Dim textArea As Rectangle = Rectangle.Inflate(e.Bounds, -TextMargin, -TextMargin)
            TextRenderer.DrawText(e.Graphics, e.ToolTipText, TipFont, textArea, ForeColor, TextFormatFlags.Left Or TextFormatFlags.Top Or TextFormatFlags.WordBreak)
        End Sub
    End Class

End Namespace
