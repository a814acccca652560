' One test for each thing a user does, through Form1 as the program joins it. Copy, paste of a picture
' and the homepage have none: Debian's Mono carries no pictures on the clipboard and can't open an address.
Public Class JobTests
    Inherits Harness

    ''' <summary>
    ''' Main runs its own message loop and returns only when the window closes, so the window is
    ''' read and closed from the timer; a leftover file named by the TemporaryFile setting must be
    ''' gone afterwards.
    ''' </summary>
    <Fact>
    Public Sub Start_ShowsTheMainWindowAndDeletesTheLeftPaste()
        Dim leftPaste As String = Path.Combine(Path.GetTempPath(), RoundIt.My.MySettings.Default.TemporaryFile)
        File.WriteAllText(leftPaste, "")
        Dim panels As String = ""
        WhenDialogOpens(Sub(main)
                            panels = String.Join(",", DirectCast(main, RoundIt.Form1).TaskPane1.Expandos.Cast(Of Control)().Select(Function(e) e.Text))
                            main.Close()
                        End Sub)
        RoundIt.My.MyApplication.Main(New String() {})
        Assert.Equal("File,Corners,Background,Borders", panels)
        Assert.False(File.Exists(leftPaste))
    End Sub

    ''' <summary>
    ''' The default radius leaves the top-left pixel fully transparent while the centre keeps the
    ''' photo's blue; the status shows the file name and the title the full path.
    ''' </summary>
    <Fact>
    Public Sub OnePicture_ShowsItRounded()
        Dim photo As String = NewPicture("photo.jpg", Imaging.ImageFormat.Jpeg)
        Dim main As RoundIt.Form1 = OpenMainForm()
        PickFile(main, photo)
        Assert.Equal(New Size(200, 100), Preview(main).Size)
        Assert.Equal(0, Preview(main).GetPixel(0, 0).A)
        AssertColor(Blue, Preview(main).GetPixel(100, 50))
        Assert.Equal("photo.jpg", main.status.Text)
        Assert.Equal("Round it! - " & photo, main.Text)
    End Sub

    ''' <summary>
    ''' Of a.jpg, b.jpeg and c.png only two count, so .jpg and .jpeg are taken and .png is not;
    ''' going back to single file shows the earlier photo's name again.
    ''' </summary>
    <Fact>
    Public Sub Folder_FindsItsJpegFilesAndSingleFileComesBack()
        Dim photo As String = NewPicture("photo.jpg", Imaging.ImageFormat.Jpeg)
        Dim batch As String = Directory.CreateDirectory(Path.Combine(Folder, "batch")).FullName
        NewPicture("a.jpg", Imaging.ImageFormat.Jpeg, batch)
        NewPicture("b.jpeg", Imaging.ImageFormat.Jpeg, batch)
        NewPicture("c.png", Imaging.ImageFormat.Png, batch)
        Dim main As RoundIt.Form1 = OpenMainForm()
        PickFile(main, photo)
        PickFolder(main, batch)
        Assert.Equal("Found 2 file(s)", main.status.Text)
        Assert.Equal("Round it! - " & batch, main.Text)
        Assert.Equal(0, Preview(main).GetPixel(0, 0).A)
        main.RadioButton1.Checked = True
        Assert.Equal("photo.jpg", main.status.Text)
    End Sub

    ''' <summary>
    ''' (6,6) stays opaque at the default radius but clears at 50. If each corner is a quarter
    ''' circle centred at (r, r), that point lies about 5.7 from the centre for r = 10 and about 62
    ''' for r = 50.
    ''' </summary>
    <Fact>
    Public Sub Radius_MovesTheSliderAndRoundsAgain()
        Dim main As RoundIt.Form1 = OpenMainForm()
        PickFile(main, NewPicture("photo.jpg", Imaging.ImageFormat.Jpeg))
        Assert.NotEqual(0, Preview(main).GetPixel(6, 6).A)
        main.TextBox1.Text = "50"
        Assert.Equal(50, main.TrackBar1.Value)
        Assert.Equal(0, Preview(main).GetPixel(6, 6).A)
    End Sub

    ''' <summary>
    ''' RadioButton4 picks a coloured background and shows ColorPicker1; the corner takes exactly
    ''' that colour, and RadioButton3 hides the picker and makes the corner transparent again.
    ''' </summary>
    <Fact>
    Public Sub Background_PaintsTheCornersInTheChosenColour()
        Dim main As RoundIt.Form1 = OpenMainForm()
        PickFile(main, NewPicture("photo.jpg", Imaging.ImageFormat.Jpeg))
        main.RadioButton4.Checked = True
        Assert.True(main.ColorPicker1.Visible)
        main.ColorPicker1.Value = Color.Red
        Assert.Equal(Color.Red.ToArgb(), Preview(main).GetPixel(0, 0).ToArgb())
        AssertColor(Blue, Preview(main).GetPixel(100, 50))
        main.RadioButton3.Checked = True
        Assert.False(main.ColorPicker1.Visible)
        Assert.Equal(0, Preview(main).GetPixel(0, 0).A)
    End Sub

    ''' <summary>
    ''' With a border of 4 the 200x100 picture becomes 212x112; the test expects red background at
    ''' (0,0) and (209,56), the lime border at (4,56) and the photo's blue at (10,56) and the
    ''' middle.
    ''' </summary>
    <Fact>
    Public Sub Border_GrowsThePictureAndTheBackgroundSurroundsIt()
        Dim main As RoundIt.Form1 = OpenMainForm()
        PickFile(main, NewPicture("photo.jpg", Imaging.ImageFormat.Jpeg))
        main.RadioButton4.Checked = True
        main.ColorPicker1.Value = Color.Red
        main.RadioButton6.Checked = True
        main.ColorPicker2.Value = Color.Lime
        main.NumericUpDown1.Value = 4
        Dim shown As Bitmap = Preview(main)
        Assert.Equal(New Size(212, 112), shown.Size)
        Assert.Equal(Color.Red.ToArgb(), shown.GetPixel(0, 0).ToArgb())
        AssertColor(Color.Lime, shown.GetPixel(4, 56))
        AssertColor(Blue, shown.GetPixel(10, 56))
        AssertColor(Blue, shown.GetPixel(106, 56))
        Assert.Equal(Color.Red.ToArgb(), shown.GetPixel(209, 56).ToArgb())
    End Sub

    ''' <summary>
    ''' The dialog offers the photo's folder, and a PNG save writes photo.png with a transparent
    ''' corner into the chosen folder.
    ''' </summary>
    <Fact>
    Public Sub Save_WritesTheRoundedPictureInTheChosenFormat()
        Dim photo As String = NewPicture("photo.jpg", Imaging.ImageFormat.Jpeg)
        Dim output As String = Directory.CreateDirectory(Path.Combine(Folder, "out")).FullName
        Dim main As RoundIt.Form1 = OpenMainForm()
        PickFile(main, photo)
        Assert.Equal(Folder, SaveAs(main, output, False, RoundIt.save_dialog.FileFormat.Png))
        Assert.Equal("Finished.", main.status.Text)
        Using saved As Image = Image.FromFile(Path.Combine(output, "photo.png"))
            Assert.Equal(Imaging.ImageFormat.Png, saved.RawFormat)
            Assert.Equal(0, DirectCast(saved, Bitmap).GetPixel(0, 0).A)
        End Using
    End Sub

    ''' <summary>
    ''' With nothing on the clipboard, Paste keeps the same image object and status; the later
    ''' radius change proves the form still renders a new image.
    ''' </summary>
    <Fact>
    Public Sub Paste_WithNoPictureOnTheClipboardChangesNothing()
        Dim main As RoundIt.Form1 = OpenMainForm()
        PickFile(main, NewPicture("photo.jpg", Imaging.ImageFormat.Jpeg))
        Dim shown As Image = main.preview_photo.Image
        Clipboard.Clear()
        main.PasteToolStripMenuItem.PerformClick()
        Assert.Same(shown, main.preview_photo.Image)
        Assert.Equal("photo.jpg", main.status.Text)
        main.TextBox1.Text = "50"
        Assert.NotSame(shown, main.preview_photo.Image)
    End Sub

    ''' <summary>
    ''' Label1 holds the product name and the version that AboutBox1 formats on load.
    ''' </summary>
    <Fact>
    Public Sub About_ShowsNameAndVersionAndClosesWithOK()
        Dim main As RoundIt.Form1 = OpenMainForm()
        Dim shown As String = ""
        WhenDialogOpens(Sub(dialog)
                            shown = DirectCast(dialog, RoundIt.AboutBox1).Label1.Text
                            Clicks(dialog, "OK").PerformClick()
                        End Sub)
        main.AboutToolStripMenuItem.PerformClick()
        Assert.Contains("Round it!", shown)
        Assert.Contains("1.0.0", shown)
    End Sub

    ''' <summary>
    ''' Only checks that Label1 mentions a donation and that Close dismisses the dialog.
    ''' </summary>
    <Fact>
    Public Sub Donate_AsksForADonationAndClosesWithItsButton()
        Dim main As RoundIt.Form1 = OpenMainForm()
        Dim shown As String = ""
        WhenDialogOpens(Sub(dialog)
                            shown = DirectCast(dialog, RoundIt.donate).Label1.Text
                            Clicks(dialog, "Close").PerformClick()
                        End Sub)
        main.DonateToolStripMenuItem.PerformClick()
        Assert.Contains("donation", shown)
    End Sub

    ''' <summary>
    ''' Exit disposes the main window, not merely hides it.
    ''' </summary>
    <Fact>
    Public Sub Exit_ClosesTheWindow()
        Dim main As RoundIt.Form1 = OpenMainForm()
        main.ExitToolStripMenuItem.PerformClick()
        Assert.True(main.IsDisposed)
    End Sub
End Class
