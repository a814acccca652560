Imports System.Drawing.Drawing2D
Imports System.Windows.Media.Imaging
Imports System.IO

Public Class Form1
    Private mode As MyMode = MyMode.SingleFile
    Private single_file As String = ""
    Private selected_file As String = ""
    Private selected_path As String = ""
    Private bm As Bitmap = Nothing
    Private SaveFolderPath As String = ""

    Private Enum MyMode
        SingleFile
        BatchMode
    End Enum
#Region "Form Events"
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' This removes the file left by an earlier paste. Errors such as a locked file are
            ' ignored.
            File.Delete(Path.Combine(My.Computer.FileSystem.SpecialDirectories.Temp, My.Settings.TemporaryFile))
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "CorePicRoundMenu"
    Private Sub RoundPicture()
        Dim files As New ArrayList()

        Try
            files.Clear()

            If mode = MyMode.SingleFile Then
                files.Add(selected_file)
            Else
                ' Only the top folder is searched, with the single pattern from settings.
                For Each soub As String In Directory.GetFiles(selected_path, My.Settings.AllowedTypes)
                    files.Add(soub)
                Next
            End If
            For Each Soubor As String In files
                GetRoundedBitmap(Soubor)
            Next

            status.Text = "Hotovo."
        Catch ex As Exception
            Diagnostics.Debug.WriteLine(ex.Message)
        End Try
    End Sub

#End Region

#Region "Core GetRoundedBitmap"

    Private Function GetRoundedBitmap(ByVal obrazek_file As String) As Bitmap
        Dim RoundedImage As Bitmap
        Dim b As Bitmap
        Dim c As Bitmap = Nothing
        Dim g As Graphics
        Dim BorderWidth As Integer = Convert.ToInt32(NumericUpDown1.Value)
        ' The no-border option removes the padding as well as the stroke.
        If RadioButton5.Checked = True Then BorderWidth = 0

        'create graphic objects
        b = System.Drawing.Image.FromFile(obrazek_file)
        ' The canvas grows by twice the border width in each dimension. Example: an 800x600 photo
        ' with a 10 pixel border gives 820x620. With no border selected, BorderWidth is 0 and the
        ' size is unchanged.
        RoundedImage = New Bitmap(b.Width + (2 * BorderWidth), b.Height + (2 * BorderWidth))
        g = Graphics.FromImage(RoundedImage)
        Dim BorderPath As GraphicsPath  'a path object
        Try
            BorderPath = BuildPath(b.Width, b.Height)
            If BorderPath Is Nothing Then
                g.Dispose()
                RoundedImage.Dispose()
                Return b
            End If

            g.SmoothingMode = SmoothingMode.AntiAlias

            'draw it
            If Me.RadioButton3.Checked = True Then
                ' Magenta serves as a key colour. MakeTransparent turns every pixel of exactly
                ' that colour transparent, including any in the photo itself.
                g.Clear(Color.Magenta)
                g.SetClip(BorderPath)
                g.DrawImage(b, New Rectangle(0, 0, b.Width, b.Height), 0, 0, b.Width, b.Height, GraphicsUnit.Pixel)
                RoundedImage.MakeTransparent(Color.Magenta)
            Else
                ' With a border, the background colour is painted later on the larger bitmap, so
                ' it is not cleared here.
                If Me.RadioButton6.Checked = False Then
                    g.Clear(ColorPicker1.Value)
                End If
                g.SetClip(BorderPath)
                g.DrawImage(b, New Rectangle(0, 0, b.Width, b.Height), 0, 0, b.Width, b.Height, GraphicsUnit.Pixel)
            End If

            If RadioButton6.Checked = True Then

                ' The border bitmap adds one more BorderWidth to each dimension. The pen is
                ' centred on the path, so half of its width falls outside the shape.
                c = New Bitmap(RoundedImage.Width + BorderWidth, RoundedImage.Height + BorderWidth)
                g.Dispose()
                g = Graphics.FromImage(c)

                'Single border
                g.TranslateTransform(BorderWidth, BorderWidth)
                Using BorderPen As New Pen(ColorPicker2.Value, BorderWidth), BorderBrush As New SolidBrush(ColorPicker2.Value)
                    g.DrawPath(BorderPen, BorderPath)
                    g.FillPath(BorderBrush, BorderPath)
                End Using
                g.DrawImage(RoundedImage, BorderWidth, BorderWidth, RoundedImage.Width - (2 * BorderWidth), RoundedImage.Height - (2 * BorderWidth))
                If Me.RadioButton3.Checked = False Then
                    ' Exclude limits the clear to the area outside the rounded path. The
                    ' background colour then surrounds the border without covering the picture.
                    ' The clip is bounded first: libgdiplus excludes nothing from an unbounded one.
                    ' A copy of c, drawn back at the canvas origin against the transform, then
                    ' restores the outer half of the border; GDI+ can't draw c onto itself.
                    g.SetClip(g.VisibleClipBounds)
                    g.SetClip(BorderPath, Drawing2D.CombineMode.Exclude)
                    Dim bordered As Bitmap = DirectCast(c.Clone, Bitmap)
                    g.Clear(ColorPicker1.Value)
                    g.DrawImage(bordered, -BorderWidth, -BorderWidth)
                    bordered.Dispose()
                End If
                ' The clone keeps the returned bitmap valid after c is disposed.
                RoundedImage.Dispose()
                RoundedImage = DirectCast(c.Clone, Bitmap)
                c.Dispose()

            End If

            'now tear down the graphics objects
            g.Dispose()
            b.Dispose()

        Catch ex As Exception
            Diagnostics.Debug.WriteLine(ex.Message)
            g.Dispose()
            b.Dispose()
        End Try
        ' When drawing throws, the partly drawn bitmap is still returned.
        Return RoundedImage
    End Function
    Private Function BuildPath(ByVal width As Integer, ByVal height As Integer) As GraphicsPath
        Dim path As GraphicsPath = Nothing
        'draw four arcs and a central strip using AddArc and AddRectangle
        ' 1 : round the upper left region
        ' 2 : round the upper right region
        ' 3 : round the lower left region
        ' 4 : round the lower right region
        Dim corner_diameter As Integer = 0
        Dim corner_radius As Integer = 0

        Dim rect_tl As New Rectangle           ' arc # 1
        Dim rect_tr As New Rectangle           ' arc # 2
        Dim rect_bl As New Rectangle           ' arc # 3
        Dim rect_br As New Rectangle           ' arc # 4
        Dim rect_mid As New Rectangle
        'rect_mid is the central horizontal strip


        Try

            'percentage of the shorter dimension of the picture
            If width > height Then
                ' The text is converted to a number at run time, and the result is rounded to
                ' Integer. Non-numeric text throws here. The catch then leaves path as Nothing,
                ' and GetRoundedBitmap returns the source image unchanged.
                corner_diameter = (TextBox1.Text * height / 100)
            Else
                corner_diameter = (TextBox1.Text * width / 100)
            End If

            ' AddArc draws inside a square of side corner_diameter, so each corner circle has radius
            ' corner_diameter / 2. The central strip starts and ends there. Example: TextBox1 "10" on
            ' an 800x600 picture gives corner_diameter 60, corner_radius 30, arc squares of 60x60 and
            ' a strip from y 30 with height 540.
            corner_radius = Math.Truncate(corner_diameter / 2)


            'too tight? then bail out
            If corner_diameter = 0 Then
                Return Nothing
            End If


            'define the corner with the arc function
            'AddArc uses an elliptical corner equal to the rectangle,
            'so a square rectangle gives a circular corner

            rect_tl = New Rectangle(0, 0, corner_diameter, corner_diameter)
            ' The start angles are measured clockwise from the positive x axis: 180 is the left
            ' side, 270 the top, 90 the bottom and 360 the right side. Each arc sweeps 90 degrees
            ' toward the next corner.
            rect_tr = New Rectangle((width - corner_diameter), 0, corner_diameter, corner_diameter)
            rect_bl = New Rectangle(0, (height - corner_diameter), corner_diameter, corner_diameter)
            rect_br = New Rectangle((width - corner_diameter), (height - corner_diameter), corner_diameter, corner_diameter)


            'Define the strip
            rect_mid = New Rectangle(0, corner_radius, width, (height - (2 * corner_radius)))
            'begin constructing the path
            path = New GraphicsPath(System.Drawing.Drawing2D.FillMode.Winding)

            ' 1 : round the upper left region
            path.AddArc(rect_tl, 180, 90)
            ' 2 : round the upper right region
            path.AddArc(rect_tr, 270, 90)
            ' The Winding fill mode makes the two arc caps and the overlapping strip fill as one
            ' shape. With alternate filling, the overlaps would cancel out.
            path.AddRectangle(rect_mid)
            ' 3 : round the lower left region
            path.AddArc(rect_bl, 90, 90)
            ' 4 : round the lower right region
            path.AddArc(rect_br, 360, 90)
            ' Closing each figure joins the ends of each pair of arcs with a straight edge. This
            ' turns the top and bottom caps into fillable shapes.
            path.CloseAllFigures()

        Catch ex As Exception
            Diagnostics.Debug.WriteLine(ex.Message)
        End Try
        Return path
    End Function
    Private Function BuildFrame(ByVal width As Integer, ByVal height As Integer) As GraphicsPath
        Dim path As GraphicsPath = Nothing
        'draw four arcs and a central strip using AddArc and AddRectangle
        ' 1 : round the upper left region
        ' 2 : round the upper right region
        ' 3 : round the lower left region
        ' 4 : round the lower right region
        Dim corner_diameter As Integer = 0
        Dim rect_tl As New Rectangle           ' arc # 1
        Dim rect_tr As New Rectangle           ' arc # 2
        Dim rect_bl As New Rectangle           ' arc # 3
        Dim rect_br As New Rectangle           ' arc # 4
        Dim rect_mid As New Rectangle
        'rect_mid is the central horizontal strip
        Try

            'percentage of the shorter dimension of the picture
            If width > height Then
                corner_diameter = (TextBox1.Text * height / 100)
            Else
                corner_diameter = (TextBox1.Text * width / 100)
            End If


            'define the corner with the arc function
            'AddArc uses an elliptical corner equal to the rectangle,
            'so a square rectangle gives a circular corner

            rect_tl = New Rectangle(0, 0, corner_diameter, corner_diameter)
            rect_tr = New Rectangle((width - corner_diameter), 0, corner_diameter, corner_diameter)
            rect_bl = New Rectangle(0, (height - corner_diameter), corner_diameter, corner_diameter)
            rect_br = New Rectangle((width - corner_diameter), (height - corner_diameter), corner_diameter, corner_diameter)


            'Define the strip
            rect_mid = New Rectangle(0, corner_diameter / 2, width, (height - corner_diameter))
            'begin constructing the path
            path = New GraphicsPath(System.Drawing.Drawing2D.FillMode.Winding)

            ' 1 : round the upper left region
            path.AddArc(rect_tl, 180, 90)
            ' 2 : round the upper right region
            path.AddArc(rect_tr, 270, 90)
            path.AddRectangle(rect_mid)
            ' 3 : round the lower left region
            path.AddArc(rect_bl, 90, 90)
            ' 4 : round the lower right region
            path.AddArc(rect_br, 360, 90)

        Catch ex As Exception
            Diagnostics.Debug.WriteLine(ex.Message)
        End Try
        Return path

    End Function


#End Region

#Region "Vystup IMG"
    Private Function GetEncodedImageData(ByVal ImageControl As System.Windows.Controls.Image) As Byte()
        'returns JPG versions of what's in the ImageControl, so you can save to disk
        Dim returnData As Byte() = Nothing
        Dim encoder As New JpegBitmapEncoder
        Dim stream As New MemoryStream
        Dim br As BinaryReader = Nothing
        Try
            If Not (ImageControl Is Nothing) Then
                ' If the source is not a BitmapSource, DirectCast throws, and the method returns
                ' Nothing.
                encoder.Frames.Add(BitmapFrame.Create(DirectCast(ImageControl.Source, BitmapSource)))
                encoder.Save(stream)
                ' Save leaves the stream positioned at its end, so it must be rewound before
                ' reading.
                stream.Seek(0, SeekOrigin.Begin)
                ' ReDim takes an upper bound, so the array holds stream.Length + 1 bytes.
                ReDim returnData(stream.Length)

                br = New BinaryReader(stream)
                br.Read(returnData, 0, stream.Length)
                br.Close()
                stream.Close()

            End If

        Catch ex As Exception
            Diagnostics.Debug.WriteLine(ex.Message)
        End Try
        Return returnData
    End Function
    Private Sub SaveImageData(ByVal ImageData() As Byte, ByVal Filename As String)
        Dim fs As FileStream = Nothing
        Dim binWriter As BinaryWriter = Nothing
        Try
            ' FileMode.Create overwrites any existing file with the same name.
            fs = New FileStream(Filename, FileMode.Create, FileAccess.Write)
            binWriter = New BinaryWriter(fs)
            binWriter.Write(ImageData)
            binWriter.Close()
            fs.Close()
        Catch ex As Exception
            Diagnostics.Debug.WriteLine(ex.Message)
        End Try
    End Sub
#End Region


#Region "FileSelection"
    Private Sub GlassButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GlassButton1.Click
        Select Case mode
            Case MyMode.SingleFile
                Dim odb As New OpenFileDialog
                odb.Filter = "JPEG images (*.jpg)|*.jp*g|All files (*.*)|*.*"
                ' The pattern *.jp*g matches both .jpg and .jpeg.
                If Not odb.ShowDialog() = Windows.Forms.DialogResult.OK Then Exit Sub
                selected_file = odb.FileName
                single_file = odb.FileName

            Case MyMode.BatchMode
                Dim fb As New FolderBrowserDialog
                If selected_path <> "" Then fb.SelectedPath = selected_path
                If Not fb.ShowDialog() = Windows.Forms.DialogResult.OK Then Exit Sub
                selected_path = fb.SelectedPath
        End Select


        ChangeMode()

        UpdatePreview()
    End Sub

    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged, RadioButton1.CheckedChanged

        ' A switch raises CheckedChanged on both buttons, so this runs twice.
        If RadioButton1.Checked Then mode = MyMode.SingleFile Else mode = MyMode.BatchMode
        ChangeMode()

        UpdatePreview()

    End Sub
    Private Sub ChangeMode()


        Dim folder_files As String() = Nothing

        Select Case mode
            Case MyMode.SingleFile
                If selected_file = "" Then Exit Sub
                ' Batch mode overwrites selected_file with the folder's first file. single_file
                ' restores the file picked in single mode.
                If single_file <> "" Then selected_file = single_file

                status.Text = System.IO.Path.GetFileName(selected_file)
                ToolTip1.SetToolTip(StatusStrip1, selected_file)
                Me.Text = String.Format("{0} - {1}", My.Application.Info.ProductName, selected_file)
            Case MyMode.BatchMode
                If selected_path = "" Then Exit Sub
                folder_files = Directory.GetFiles(selected_path, My.Settings.AllowedTypes)
                ' An empty folder leaves the previous selected_file in place for the preview.
                If Not folder_files.Length = 0 Then selected_file = folder_files(0)
                status.Text = String.Format("Found {0} file(s)", Directory.GetFiles(selected_path, My.Settings.AllowedTypes).Length)
                ToolTip1.SetToolTip(StatusStrip1, selected_path)
                Me.Text = String.Format("{0} - {1}", My.Application.Info.ProductName, selected_path)
        End Select

    End Sub
    Private Sub UpdatePreview()

        If selected_file = "" Then Exit Sub
        preview_photo.SizeMode = PictureBoxSizeMode.Zoom
        Try
            Windows.Forms.Cursor.Current = Cursors.WaitCursor
            Dim previous As Bitmap = bm
            bm = GetRoundedBitmap(selected_file)
            preview_photo.Image = bm
            If previous IsNot Nothing Then previous.Dispose()
            Windows.Forms.Cursor.Current = Cursors.Default
        Catch ex As Exception
            Diagnostics.Debug.WriteLine(ex.Message)
        End Try

    End Sub
#End Region

#Region "File and Edit Menu"
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click
        Dim files As New ArrayList()
        files.Clear()

        Dim dlg As New save_dialog


        Select Case mode
            Case MyMode.SingleFile
                If selected_file <> "" Then
                    dlg.TextBox1.Text = System.IO.Path.GetDirectoryName(selected_file)
                End If
            Case MyMode.BatchMode
                If selected_path <> "" Then
                    dlg.TextBox1.Text = selected_path
                End If
        End Select

        ' The last save folder is offered only when the current selection gives no folder.
        If SaveFolderPath <> "" And dlg.TextBox1.Text = "" Then
            dlg.TextBox1.Text = SaveFolderPath
        End If

        If Not dlg.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then Exit Sub

        SaveFolderPath = dlg.TextBox1.Text


        Select Case mode
            Case MyMode.SingleFile
                files.Add(selected_file)
            Case MyMode.BatchMode
                If selected_path = "" Then Exit Sub
                For Each soub As String In Directory.GetFiles(selected_path, My.Settings.AllowedTypes)
                    files.Add(soub)
                Next
        End Select

        With progres
            .Minimum = 0
            ' The progress bar advances one step per file, reaching Maximum after the last one.
            .Maximum = files.Count
            .Value = 0
            .Step = 1
        End With
        ' GetRoundedBitmap reads the corner, background and border controls again for each file.
        ' All files therefore use the values shown when saving started.
        TaskPane1.Enabled = False

        For Each Soubor As String In files
            WriteFile(Soubor, dlg.SamePath, dlg.SelectedPath, dlg.OutFileFormat)
            progres.Value += 1
        Next

        TaskPane1.Enabled = True
        progres.Value = 0
        status.Text = "Finished."

    End Sub

    Private Sub WriteFile(ByVal Soubor As String, ByVal SamePath As Boolean, ByVal SelectedPath As String, ByVal OutFileFormat As save_dialog.FileFormat)

        Dim neworiginaldata As Bitmap = Nothing
        Dim pathOnly As String = ""
        Dim fullOutPath As String = ""
        Dim jpegEncoder As System.Drawing.Imaging.ImageCodecInfo
        Dim myEncoderParameters As System.Drawing.Imaging.EncoderParameters
        Dim qualityParameter As System.Drawing.Imaging.EncoderParameter
        Dim qualityEncoder As System.Drawing.Imaging.Encoder
        Dim compressionEncoder As System.Drawing.Imaging.Encoder
        Dim compressionParameter As System.Drawing.Imaging.EncoderParameter

        jpegEncoder = GetEncoder(System.Drawing.Imaging.ImageFormat.Jpeg)

        ' Create an Encoder object based on the GUID 

        ' for the Quality parameter category.
        qualityEncoder = System.Drawing.Imaging.Encoder.Quality
        ' for the Compression parameter category.
        compressionEncoder = System.Drawing.Imaging.Encoder.Compression
        ' Create an EncoderParameters object. 

        'must set the two elements I want, so there must be two elements!
        myEncoderParameters = New System.Drawing.Imaging.EncoderParameters(2)

        ' Quality and compression come from settings and apply only to JPEG output.
        qualityParameter = New System.Drawing.Imaging.EncoderParameter(qualityEncoder, CLng(My.Settings.JPEG_quality))
        compressionParameter = New System.Drawing.Imaging.EncoderParameter(compressionEncoder, CLng(My.Settings.JPEG_compression))
        Try

            If SamePath = True Then
                pathOnly = System.IO.Path.GetDirectoryName(Soubor)
            Else
                pathOnly = SelectedPath
            End If

            pathOnly += Path.DirectorySeparatorChar
            fullOutPath = System.IO.Path.GetFileNameWithoutExtension(Soubor)

            Select Case OutFileFormat
                Case save_dialog.FileFormat.Same
                    ' Same keeps the source extension. The JPEG encoder with these parameters is
                    ' then used only for .jpg or .jpeg.
                    fullOutPath += System.IO.Path.GetExtension(Soubor)
                Case save_dialog.FileFormat.Jpeg
                    fullOutPath += ".jpg"
                Case save_dialog.FileFormat.Gif
                    fullOutPath += ".gif"
                Case save_dialog.FileFormat.Png
                    fullOutPath += ".png"
            End Select

            fullOutPath = pathOnly + fullOutPath

            ' An EncoderParameters object has an array of EncoderParameter objects.
            myEncoderParameters.Param(0) = qualityParameter
            myEncoderParameters.Param(1) = compressionParameter


            Try
                ' A failure on one file is ignored, and the batch continues with the next.
                neworiginaldata = GetRoundedBitmap(Soubor)

                Select Case OutFileFormat
                    Case save_dialog.FileFormat.Same

                        If System.IO.Path.GetExtension(fullOutPath).ToLower = ".jpg" Or System.IO.Path.GetExtension(fullOutPath).ToLower = ".jpeg" Then
                            neworiginaldata.Save(fullOutPath, jpegEncoder, myEncoderParameters)
                        Else
                            neworiginaldata.Save(fullOutPath)
                        End If
                    Case save_dialog.FileFormat.Jpeg
                        neworiginaldata.Save(fullOutPath, jpegEncoder, myEncoderParameters)
                    Case save_dialog.FileFormat.Gif
                        neworiginaldata.Save(fullOutPath, System.Drawing.Imaging.ImageFormat.Gif)
                    Case save_dialog.FileFormat.Png
                        neworiginaldata.Save(fullOutPath, System.Drawing.Imaging.ImageFormat.Png)
                End Select

            Catch ex As Exception
            End Try


            If neworiginaldata IsNot Nothing Then neworiginaldata.Dispose()


        Catch ex As Exception
            System.Diagnostics.Debug.WriteLine(ex.Message)
        End Try

    End Sub
    Private Function GetEncoder(ByVal format As System.Drawing.Imaging.ImageFormat) As System.Drawing.Imaging.ImageCodecInfo
        ' Finds the codec for the given format
        Dim codecs() As Drawing.Imaging.ImageCodecInfo
        ' The codec is matched by FormatID. Nothing is returned when no codec has that format.
        codecs = System.Drawing.Imaging.ImageCodecInfo.GetImageDecoders()

        Dim codec As System.Drawing.Imaging.ImageCodecInfo
        For Each codec In codecs
            If codec.FormatID = format.Guid Then
                Return codec
            End If
        Next codec
        Return Nothing

    End Function
#End Region

#Region "Background Panel"
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        If Not IsNumeric(TextBox1.Text) Then Exit Sub
        ' The text is compared as a number against the track bar's 0 to 100 range. Values outside
        ' it change nothing and skip the preview.
        If TextBox1.Text > TrackBar1.Maximum Or TextBox1.Text < TrackBar1.Minimum Then Exit Sub
        TrackBar1.Value = TextBox1.Text
        UpdatePreview()

    End Sub
    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton4.CheckedChanged, RadioButton3.CheckedChanged
        ' The colour picker is shown only when a solid background is chosen.
        ColorPicker1.Visible = RadioButton4.Checked
        UpdatePreview()
    End Sub
    Private Sub TrackBar1_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TrackBar1.MouseUp
        UpdatePreview()
    End Sub
    Private Sub TrackBar1_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar1.Scroll
        ' Setting the text raises TextChanged, so the preview is rebuilt on every scroll step.
        TextBox1.Text = TrackBar1.Value
    End Sub
    Private Sub ColorPicker1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorPicker1.ValueChanged
        UpdatePreview()
    End Sub
#End Region

#Region "Borders"
    ''' <summary>
    ''' As with the mode buttons, one switch runs this handler twice.
    ''' </summary>
    Private Sub RadioButton5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton5.CheckedChanged, RadioButton6.CheckedChanged
        Panel1.Visible = RadioButton6.Checked
        UpdatePreview()
    End Sub

    Private Sub ColorPicker2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorPicker2.ValueChanged
        UpdatePreview()
    End Sub

    Private Sub NumericUpDown1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged
        UpdatePreview()
    End Sub
#End Region

#Region "File Paste Copy Menu"
    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem.Click
        CopyImageToClipboard()
    End Sub

    Private Sub PasteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem.Click
        PasteImageFromClipboard()
    End Sub

    Private Sub CopyImageToClipboard()
        ' This copies the rounded preview, not the source file.
        Clipboard.SetImage(preview_photo.Image)
        status.Text = "Current picture was copied to clipboard."
    End Sub

    Private Sub PasteImageFromClipboard()
        Try
            Dim pasted_file As String = Path.Combine(My.Computer.FileSystem.SpecialDirectories.Temp, My.Settings.TemporaryFile)
            ' The pasted image goes to the temp file so that the file-based preview and save path
            ' can load it. With no image on the clipboard this throws, and the paste is silently
            ' dropped, leaving the picked picture selected.
            Clipboard.GetImage.Save(pasted_file)
            selected_file = pasted_file
            preview_photo.Image = Clipboard.GetImage

            UpdatePreview()
            status.Text = "A new picture was inserted from clipboard."
        Catch ex As Exception
            Exit Sub
        End Try

    End Sub
#End Region

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        Dim about As New AboutBox1
        about.ShowDialog(Me)
    End Sub

    Private Sub DonateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DonateToolStripMenuItem.Click
        Dim donateDlg As New donate
        donateDlg.ShowDialog()
    End Sub
    Private Sub HomepageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HomepageToolStripMenuItem.Click
        System.Diagnostics.Process.Start(My.Settings.RoundItHomepage)
    End Sub

    Private Sub CopyToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem1.Click
        CopyImageToClipboard()
    End Sub

    Private Sub PasteToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem1.Click
        PasteImageFromClipboard()
    End Sub

End Class
