' Stand-in for XPExplorerBar.TaskPane, a third-party control that no package registry serves here.
' A scrolling panel that holds the Expandos at the places the designer gives them.
Namespace XPExplorerBar
    Public Class TaskPane
        Inherits Panel
        Implements System.ComponentModel.ISupportInitialize

        Public Sub New()
            BackColor = Color.FromArgb(214, 223, 247)
        End Sub

        Public ReadOnly Property Expandos As ControlCollection
            Get
                Return Controls
            End Get
        End Property

        ' The theme is a Windows shell style DLL, which can't be loaded here: the default look stays.
        Public Sub UseCustomTheme(ByVal stylePath As String)
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
