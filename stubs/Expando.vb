' Stand-in for XPExplorerBar.Expando, a third-party control that no package registry serves here.
' A panel that shows its Text as a title bar above its Items.
Namespace XPExplorerBar
    Public Class Expando
        Inherits Panel
        Implements System.ComponentModel.ISupportInitialize

        Private Const TitleHeight As Integer = 25

        Public Sub New()
            BackColor = Color.FromArgb(239, 243, 255)
            SetStyle(ControlStyles.ResizeRedraw, True)
        End Sub

        Public ReadOnly Property Items As ControlCollection
            Get
                Return Controls
            End Get
        End Property

        ''' <summary>
        ''' Here ExpandedHeight is just Height and nothing collapses the panel; the XPExplorerBar
        ''' Expando can collapse, keeping ExpandedHeight apart from its current Height.
        ''' </summary>
        Public Property ExpandedHeight As Integer
            Get
                Return Height
            End Get
            Set(ByVal value As Integer)
                Height = value
            End Set
        End Property

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim title As New Rectangle(0, 0, Width, TitleHeight)
            e.Graphics.FillRectangle(Brushes.RoyalBlue, title)
            Using titleFont As New Font(Font, FontStyle.Bold)
                TextRenderer.DrawText(e.Graphics, Text, titleFont, New Rectangle(8, 0, Width - 8, TitleHeight), Color.White, TextFormatFlags.VerticalCenter)
            End Using
        End Sub

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            Invalidate()
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
