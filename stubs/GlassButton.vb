' Stand-in for Glass.GlassButton, a third-party control that no package registry serves here.
' A flat button that takes its GlowColor while the mouse is over it.
Namespace Glass
    Public Class GlassButton
        Inherits Button

        Public Sub New()
            FlatStyle = FlatStyle.Flat
        End Sub

        Public Property GlowColor As Color
            Get
                Return FlatAppearance.MouseOverBackColor
            End Get
            Set(ByVal value As Color)
                FlatAppearance.MouseOverBackColor = value
            End Set
        End Property
    End Class
End Namespace
