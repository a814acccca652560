''' <summary>
''' Hands the caller the dialog's choices: the output folder, whether to write beside each source,
''' and the output format by list position.
''' </summary>
Public Class save_dialog
    Public Enum FileFormat
        Same
        Jpeg
        Gif
        Png
    End Enum

    Public ReadOnly Property SamePath() As Boolean
        Get
            Return CheckBox1.Checked
        End Get
    End Property

    Public ReadOnly Property SelectedPath() As String
        Get
            Return TextBox1.Text
        End Get
    End Property

    ' The list holds the formats in the order of the enum.
    Public ReadOnly Property OutFileFormat() As FileFormat
        Get
            Return CType(ComboBox1.SelectedIndex, FileFormat)
        End Get
    End Property

    Private Sub save_dialog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Starts on Same; left at -1, OutFileFormat would give a value outside the enum.
        ComboBox1.SelectedIndex = 0
    End Sub
End Class
