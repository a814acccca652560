<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Drives Form1 the way a user does: opens it, answers its dialogs from a timer, and reads what it shows.
Public MustInherit Class Harness
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds one object per test, so each test gets its own folder; Dispose deletes it with
    ''' its contents.
    ''' </summary>
    Protected ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "RoundItTests-" & Guid.NewGuid().ToString("N"))
    Protected Shared ReadOnly Blue As Color = Color.FromArgb(0, 0, 255)
    ''' <summary>
    ''' Kept so Dispose can release timers whose dialog never opened.
    ''' </summary>
    Private ReadOnly timers As New List(Of Timer)

    Protected Sub New()
        Directory.CreateDirectory(Folder)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        timers.ForEach(Sub(t) t.Dispose())
        ' ToArray copies first, because disposing a form removes it from OpenForms during the
        ' loop.
        For Each open As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            open.Dispose()
        Next
        Directory.Delete(Folder, True)
    End Sub

    ' A blue picture, 200x100, saved in the given format.
    Protected Function NewPicture(ByVal name As String, ByVal format As Imaging.ImageFormat, Optional ByVal inFolder As String = Nothing) As String
        ' With no folder given, the picture goes in this test's folder.
        Dim file As String = Path.Combine(If(inFolder, Folder), name)
        Using b As New Bitmap(200, 100)
            Using g As Graphics = Graphics.FromImage(b)
                g.Clear(Blue)
            End Using
            b.Save(file, format)
        End Using
        Return file
    End Function

    Protected Function OpenMainForm() As RoundIt.Form1
        Dim main As New RoundIt.Form1
        main.Show()
        Return main
    End Function

    ' Runs the action on the next modal dialog once it is shown, then lets the caller's click go on.
    Protected Sub WhenDialogOpens(ByVal action As Action(Of Form))
        ' Counted before the caller's click; a higher count means the dialog is up. The count
        ' covers the whole process, which is why tests don't run in parallel.
        Dim before As Integer = Application.OpenForms.Count
        ' A Windows Forms timer ticks on the UI thread through the modal dialog's own message
        ' loop, so the action runs while the caller's PerformClick is still blocked; hence this
        ' must come before the click.
        Dim timer As New Timer With {.Interval = 100}
        timers.Add(timer)
        AddHandler timer.Tick, Sub()
                                   If Application.OpenForms.Count <= before Then Exit Sub
                                   ' Stopped first so later ticks cannot run the action again.
                                   timer.Stop()
                                   action(Application.OpenForms(Application.OpenForms.Count - 1))
                               End Sub
        timer.Start()
    End Sub

    ''' <summary>
    ''' Depth-first, each parent before its children; the first match wins, Nothing if none.
    ''' </summary>
    Protected Shared Function Find(Of T As Control)(ByVal parent As Control, Optional ByVal match As Func(Of T, Boolean) = Nothing) As T
        For Each child As Control In parent.Controls
            Dim typed As T = TryCast(child, T)
            If typed IsNot Nothing AndAlso (match Is Nothing OrElse match(typed)) Then Return typed
            Dim inner As T = Find(child, match)
            If inner IsNot Nothing Then Return inner
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Nothing when no button has exactly that text.
    ''' </summary>
    Protected Shared Function Clicks(ByVal dialog As Form, ByVal text As String) As Button
        Return Find(Of Button)(dialog, Function(b) b.Text = text)
    End Function

    ' "single file": types the path into the open dialog's file name box.
    Protected Sub PickFile(ByVal main As RoundIt.Form1, ByVal file As String)
        WhenDialogOpens(Sub(dialog)
                            Find(Of ComboBox)(dialog, Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = file
                            Clicks(dialog, "Open").PerformClick()
                        End Sub)
        ' Returns only after the dialog has closed.
        main.GlassButton1.PerformClick()
    End Sub

    ' "batch mode": in the folder dialog, goes from the file system's root down to the folder.
    Protected Sub PickFolder(ByVal main As RoundIt.Form1, ByVal chosen As String)
        ' Batch mode first, so GlassButton1 opens the folder dialog.
        main.RadioButton2.Checked = True
        WhenDialogOpens(Sub(dialog)
                            Dim tree As TreeView = Find(Of TreeView)(dialog)
                            Dim node As TreeNode = Nothing
                            ' Expands each place under the first root so its children exist, and
                            ' stops at the child tagged "/"; without one, node stays Nothing and
                            ' the walk below fails.
                            For Each place As TreeNode In tree.Nodes(0).Nodes
                                place.Expand()
                                node = place.Nodes.Cast(Of TreeNode)().FirstOrDefault(Function(n) "/".Equals(n.Tag))
                                If node IsNot Nothing Then Exit For
                            Next
                            ' Skip(1) drops the empty part before the leading slash:
                            ' "/tmp/x/batch" walks tmp, x, batch. First throws if a folder is
                            ' missing.
                            For Each part As String In chosen.Split("/"c).Skip(1)
                                node.Expand()
                                node = node.Nodes.Cast(Of TreeNode)().First(Function(n) n.Text = part)
                            Next
                            tree.SelectedNode = node
                            Clicks(dialog, "OK").PerformClick()
                        End Sub)
        main.GlassButton1.PerformClick()
    End Sub

    ' File > Save: fills the save dialog and clicks OK. Returns the folder that the dialog offered.
    Protected Function SaveAs(ByVal main As RoundIt.Form1, ByVal output As String, ByVal besideSource As Boolean, ByVal format As RoundIt.save_dialog.FileFormat) As String
        Dim offered As String = ""
        WhenDialogOpens(Sub(dialog)
                            Dim save As RoundIt.save_dialog = DirectCast(dialog, RoundIt.save_dialog)
                            ' Read before being overwritten; the caller gets it once the menu
                            ' click returns.
                            offered = save.TextBox1.Text
                            save.TextBox1.Text = output
                            save.CheckBox1.Checked = besideSource
                            save.ComboBox1.SelectedIndex = format
                            save.OK_Button.PerformClick()
                        End Sub)
        main.SaveToolStripMenuItem.PerformClick()
        Return offered
    End Function

    Protected Shared Function Preview(ByVal main As RoundIt.Form1) As Bitmap
        Return DirectCast(main.preview_photo.Image, Bitmap)
    End Function

    ' JPEG shifts colours a little.
    Protected Shared Sub AssertColor(ByVal expected As Color, ByVal actual As Color)
        ' Channels may differ by up to 15 and alpha must be 255: expected (0,0,255) accepts
        ' (3,1,248) but not (0,0,230).
        Assert.True(Math.Abs(CInt(expected.R) - actual.R) < 16 AndAlso Math.Abs(CInt(expected.G) - actual.G) < 16 AndAlso Math.Abs(CInt(expected.B) - actual.B) < 16 AndAlso actual.A = 255, String.Format("expected {0}, got {1}", expected, actual))
    End Sub
End Class
