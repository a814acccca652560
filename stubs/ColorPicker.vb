' Stand-in for Pickers.ColorPicker, a third-party control that no package registry serves here.
' Shows its colour and name; a click opens a colour dialog to pick another.
Namespace Pickers
    Public Class ColorPicker
        Inherits Control

        Private currentValue As Color = Color.Black

        Public Event ValueChanged As EventHandler

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw, True)
        End Sub

        Public Property Value As Color
            Get
                Return currentValue
            End Get
            Set(ByVal newValue As Color)
                If newValue = currentValue Then Exit Property
                currentValue = newValue
                Invalidate()
                RaiseEvent ValueChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            MyBase.OnClick(e)
            Using dialog As New ColorDialog
                dialog.Color = currentValue
                If dialog.ShowDialog(Me) = DialogResult.OK Then Value = dialog.Color
            End Using
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim swatch As New Rectangle(2, 2, Height - 4, Height - 4)
            Using brush As New SolidBrush(currentValue)
                e.Graphics.FillRectangle(brush, swatch)
            End Using
            e.Graphics.DrawRectangle(Pens.Black, swatch)
            e.Graphics.DrawRectangle(SystemPens.ControlDark, 0, 0, Width - 1, Height - 1)
            TextRenderer.DrawText(e.Graphics, currentValue.Name, Font, New Rectangle(Height + 2, 0, Width - Height - 2, Height), ForeColor, TextFormatFlags.VerticalCenter)
        End Sub
    End Class
End Namespace
