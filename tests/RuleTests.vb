' The rules, branches and error paths that the program's features rest on.
Public Class RuleTests
    Inherits Harness

    ''' <summary>
    ''' Text that is not a number, or 150, leaves TrackBar1 at its default of 10 and the preview the
    ''' very same object, so nothing was rendered again.
    ''' </summary>
    <Theory>
    <InlineData("abc")>
    <InlineData("150")>
    Public Sub Radius_NotANumberOrOutOfRange_ChangesNothing(ByVal text As String)
        Dim main As RoundIt.Form1 = OpenMainForm()
        PickFile(main, NewPicture("photo.jpg", Imaging.ImageFormat.Jpeg))
        Dim shown As Image = main.preview_photo.Image
        main.TextBox1.Text = text
        Assert.Equal(10, main.TrackBar1.Value)
        Assert.Same(shown, main.preview_photo.Image)
    End Sub

    ''' <summary>
    ''' With radius 0 the corner pixel keeps the photo's colour, within JPEG tolerance.
    ''' </summary>
    <Fact>
    Public Sub Radius_Zero_LeavesTheCornersSquare()
        Dim main As RoundIt.Form1 = OpenMainForm()
        PickFile(main, NewPicture("photo.jpg", Imaging.ImageFormat.Jpeg))
        main.TextBox1.Text = "0"
        AssertColor(Blue, Preview(main).GetPixel(0, 0))
    End Sub

    ''' <summary>
    ''' RadioButton6 alone turns the border on with a transparent background: the corner stays clear
    ''' and the photo's blue lies at (110,60).
    ''' </summary>
    <Fact>
    Public Sub Transparent_WithBorder_LeavesTheCornersClear()
        Dim main As RoundIt.Form1 = OpenMainForm()
        PickFile(main, NewPicture("photo.jpg", Imaging.ImageFormat.Jpeg))
        main.RadioButton6.Checked = True
        Assert.Equal(0, Preview(main).GetPixel(0, 0).A)
        AssertColor(Blue, Preview(main).GetPixel(110, 60))
    End Sub

    ''' <summary>
    ''' A file with a picture extension but text inside is refused without replacing the preview.
    ''' </summary>
    <Fact>
    Public Sub NotAPicture_KeepsThePreview()
        Dim notPicture As String = Path.Combine(Folder, "notes.jpg")
        File.WriteAllText(notPicture, "not a picture")
        Dim main As RoundIt.Form1 = OpenMainForm()
        Dim shown As Image = main.preview_photo.Image
        PickFile(main, notPicture)
        Assert.Same(shown, main.preview_photo.Image)
    End Sub

    ''' <summary>
    ''' Same keeps the source's extension and format; any other choice sets both, so a PNG saved as
    ''' Jpeg becomes photo.jpg. With no border the size stays 200x100.
    ''' </summary>
    <Theory>
    <InlineData("photo.jpg", RoundIt.save_dialog.FileFormat.Same, "photo.jpg")>
    <InlineData("photo.png", RoundIt.save_dialog.FileFormat.Same, "photo.png")>
    <InlineData("photo.png", RoundIt.save_dialog.FileFormat.Jpeg, "photo.jpg")>
    <InlineData("photo.jpg", RoundIt.save_dialog.FileFormat.Gif, "photo.gif")>
    Public Sub Save_EachFormat_WritesThatFormat(ByVal source As String, ByVal format As RoundIt.save_dialog.FileFormat, ByVal written As String)
        ' The source format follows the name's extension, so photo.png really is a PNG.
        Dim sourceFormat As Imaging.ImageFormat = If(source.EndsWith(".png"), Imaging.ImageFormat.Png, Imaging.ImageFormat.Jpeg)
        Dim main As RoundIt.Form1 = OpenMainForm()
        PickFile(main, NewPicture(source, sourceFormat))
        Dim output As String = Directory.CreateDirectory(Path.Combine(Folder, "out")).FullName
        SaveAs(main, output, False, format)
        Dim expected As Imaging.ImageFormat = If(written.EndsWith(".png"), Imaging.ImageFormat.Png, If(written.EndsWith(".gif"), Imaging.ImageFormat.Gif, Imaging.ImageFormat.Jpeg))
        Using saved As Image = Image.FromFile(Path.Combine(output, written))
            Assert.Equal(expected, saved.RawFormat)
            Assert.Equal(New Size(200, 100), saved.Size)
        End Using
    End Sub

    ''' <summary>
    ''' Saving beside each source puts a.png and b.png next to their sources, b.jpeg included; the
    ''' unreadable broken.jpg is skipped without stopping the run, and the progress bar ends back at
    ''' 0.
    ''' </summary>
    <Fact>
    Public Sub Save_Batch_BesideEachSource_WritesEveryPictureAndSkipsABrokenOne()
        Dim batch As String = Directory.CreateDirectory(Path.Combine(Folder, "batch")).FullName
        NewPicture("a.jpg", Imaging.ImageFormat.Jpeg, batch)
        NewPicture("b.jpeg", Imaging.ImageFormat.Jpeg, batch)
        File.WriteAllText(Path.Combine(batch, "broken.jpg"), "not a picture")
        Dim main As RoundIt.Form1 = OpenMainForm()
        PickFolder(main, batch)
        SaveAs(main, Folder, True, RoundIt.save_dialog.FileFormat.Png)
        Assert.True(File.Exists(Path.Combine(batch, "a.png")))
        Assert.True(File.Exists(Path.Combine(batch, "b.png")))
        Assert.False(File.Exists(Path.Combine(batch, "broken.png")))
        Assert.Equal("Finished.", main.status.Text)
        Assert.Equal(0, main.progres.Value)
    End Sub

    ''' <summary>
    ''' After a save, batch mode with no folder chosen offers the folder last saved to.
    ''' </summary>
    <Fact>
    Public Sub Save_OffersTheLastFolderWhenTheSelectionHasNone()
        Dim main As RoundIt.Form1 = OpenMainForm()
        PickFile(main, NewPicture("photo.jpg", Imaging.ImageFormat.Jpeg))
        Dim output As String = Directory.CreateDirectory(Path.Combine(Folder, "out")).FullName
        SaveAs(main, output, False, RoundIt.save_dialog.FileFormat.Png)
        main.RadioButton2.Checked = True
        Assert.Equal(output, SaveAs(main, output, False, RoundIt.save_dialog.FileFormat.Png))
    End Sub
End Class
