''' <summary>
''' Capture Video (File menu): clips added to the work folder, their thumbnails, and their capture
''' into the day folder as AVI files by the converter modules.
''' </summary>
Public Class CaptureTests

    Public Sub New()
        UI.Clean()
    End Sub
    Private objCapture As FormSelectVideo

    ''' <summary>Opens Capture Video and waits until its list of clips is ready.</summary>
    Private Sub OpenCapture()
        UI.Run(Sub() UI.Main.miFileMTS.PerformClick())
        objCapture = UI.Run(Function() Application.OpenForms.OfType(Of FormSelectVideo)().Last())
        WaitUntil(Function() objCapture.btFileAdd.Enabled)
    End Sub

    Private Sub AddClip(ByVal name As String, Optional ByVal seconds As Integer = 2)
        UI.AnswerFile(MakeClip(Path.Combine(UI.WorkDir, "source", name), seconds))
        UI.Run(Sub() objCapture.btFileAdd.PerformClick())
        WaitUntil(Function() objCapture.btFileAdd.Enabled)
    End Sub

    Private Function Find(ByVal name As String) As Control
        Return UI.Run(Function() objCapture.pnVideoList.Controls.Find(name, False).FirstOrDefault())
    End Function

    <Fact>
    Public Sub CaptureOneClipUnderANewNameThenPlayIt()
        OpenCapture()
        AddClip("race.mp4")
        Assert.True(File.Exists(Path.Combine(UI.WorkDir, "race.mp4")))
        Assert.True(File.Exists(Path.Combine(UI.WorkDir, "_ThumbTemp", "race.mp4.jpeg")))
        Assert.NotNull(UI.Run(Function() CType(Find("pbrace.mp4"), PictureBox).Image))

        ' A clip that already lies in the work folder, added or dropped again, is not copied onto
        ' itself: it keeps its contents and the list comes back.
        Dim inWorkFolder As String = Path.Combine(UI.WorkDir, "race.mp4")
        Dim length As Long = New FileInfo(inWorkFolder).Length
        UI.AnswerFile(inWorkFolder)
        UI.Run(Sub() objCapture.btFileAdd.PerformClick())
        WaitUntil(Function() objCapture.btFileAdd.Enabled)
        UI.Run(Sub() Raise(objCapture, "DragDrop", New DragEventArgs(New DataObject(DataFormats.FileDrop, {inWorkFolder}), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy)))
        WaitUntil(Function() objCapture.btFileAdd.Enabled)
        Assert.Equal(length, New FileInfo(inWorkFolder).Length)
        Assert.True(UI.Run(Function() objCapture.pnVideoList.Visible And objCapture.btConvertAll.Enabled))

        ' A name with a character that a file name cannot hold is refused.
        Dim message As String = ""
        UI.Answer(Sub(f)
                      message = MessageText(f)
                      f.DialogResult = DialogResult.OK
                  End Sub)
        UI.Run(Sub() Find("tbrace.mp4").Text = "heat/1")
        Assert.Equal(Language.Msg_M0140(1), message)
        Assert.Equal("", UI.Run(Function() Find("tbrace.mp4").Text))

        UI.Run(Sub() Find("tbrace.mp4").Text = "heat1")
        UI.Answer(DialogResult.Yes)
        UI.Run(Sub() CType(Find("caprace.mp4"), Button).PerformClick())
        WaitUntil(Function() objCapture.IsDisposed)
        Assert.True(File.Exists(Path.Combine(DayDir, "heat1.avi")))
        Assert.True(File.Exists(Path.Combine(DayDir, "_ThumbNail", "heat1.jpg")))
        Assert.True(File.Exists(Path.Combine(UI.WorkDir, "_BackupVideo", "race.mp4")))
        Assert.False(File.Exists(Path.Combine(UI.WorkDir, "race.mp4")))

        PickVideo("A", "heat1")
        Assert.Equal("heat1", BoxText("tbFileNameA"))
        Assert.Equal(2.0, UI.Run(Function() UI.Main.ControlBarA.Duration), 3)
        UI.Run(Sub() UI.Main.btPlayA.PerformClick())
        Threading.Thread.Sleep(300)
        UI.Run(Sub() UI.Main.btPlayA.PerformClick())
        Assert.True(Position("A") > 0)
    End Sub

    <Fact>
    Public Sub CancelOnTheWaitDialogStopsTheCapture()
        OpenCapture()
        AddClip("long.mp4", 60)

        UI.Answer(DialogResult.Yes)
        ' Cancel is pressed after the answering tick, so that the tick can answer its question.
        UI.Answer(Sub(f) f.BeginInvoke(Sub() CType(f, FormWaitDialog).btCancel.PerformClick()))
        UI.Answer(DialogResult.Yes)
        UI.Run(Sub() CType(Find("caplong.mp4"), Button).PerformClick())
        WaitUntil(Function() objCapture.IsDisposed)
        Threading.Thread.Sleep(1000)
        ' No ffmpeg of this capture runs (an ended one that nobody has reaped yet has an empty command line).
        Assert.Empty(Process.GetProcessesByName("ffmpeg").Where(Function(p) File.ReadAllText("/proc/" & p.Id & "/cmdline").Contains(UI.WorkDir)))
        Assert.False(File.Exists(Path.Combine(DayDir, "long.mp4.avi")))
        Assert.True(File.Exists(Path.Combine(UI.WorkDir, "long.mp4")))

        ' Cancelling a capture of two clips ends both conversions at once; the window closes once,
        ' and the end of the second one does not fail on the closed window.
        OpenCapture()
        AddClip("long2.mp4", 60)
        UI.Answer(Sub(f) f.BeginInvoke(Sub() CType(f, FormWaitDialog).btCancel.PerformClick()))
        UI.Answer(DialogResult.Yes)
        UI.Run(Sub() objCapture.btConvertAll.PerformClick())
        WaitUntil(Function() objCapture.IsDisposed)
        Threading.Thread.Sleep(1000)
        Assert.True(File.Exists(Path.Combine(UI.WorkDir, "long.mp4")) And File.Exists(Path.Combine(UI.WorkDir, "long2.mp4")))
        File.Delete(Path.Combine(UI.WorkDir, "long.mp4"))
        File.Delete(Path.Combine(UI.WorkDir, "long2.mp4"))
    End Sub

    <Fact>
    Public Sub CaptureAllAfterDeletingOneClip()
        OpenCapture()
        AddClip("lap1.mts")
        AddClip("lap2.mov")
        AddClip("spare.mpg")

        UI.Answer(DialogResult.No)
        UI.Run(Sub() CType(Find("spare.mpg"), Button).PerformClick())
        Assert.True(File.Exists(Path.Combine(UI.WorkDir, "spare.mpg")))
        UI.Answer(DialogResult.Yes)
        UI.Run(Sub() CType(Find("spare.mpg"), Button).PerformClick())
        WaitUntil(Function() objCapture.btFileAdd.Enabled)
        Assert.False(File.Exists(Path.Combine(UI.WorkDir, "spare.mpg")))
        Assert.Null(Find("pbspare.mpg"))

        ' Closing the window while its list is still loading leaves the program running.
        UI.Run(Sub() objCapture.Close())
        UI.Run(Sub() UI.Main.miFileMTS.PerformClick())
        UI.Run(Sub() Application.OpenForms.OfType(Of FormSelectVideo)().Last().Close())
        Threading.Thread.Sleep(3000)
        OpenCapture()

        UI.Run(Sub() objCapture.btConvertAll.PerformClick())
        WaitUntil(Function() objCapture.IsDisposed)
        Assert.True(File.Exists(Path.Combine(DayDir, "lap1.mts.avi")))
        Assert.True(File.Exists(Path.Combine(DayDir, "lap2.mov.avi")))
    End Sub
End Class
