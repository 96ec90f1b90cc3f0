Imports System.Threading

''' <summary>
''' The video jobs of the main window, used through its buttons on AVI clips made with ffmpeg.
''' </summary>
Public Class VideoTests

    ''' <summary>
    ''' xUnit builds a new instance of the class for every test, so this setup runs before each one
    ''' and no marks, positions or answers carry over between tests.
    ''' </summary>
    Public Sub New()
        UI.Clean()
        ' Each test starts from two loaded clips: A 20 s, B 12 s.
        PickVideo("A", "clipA", 20)
        PickVideo("B", "clipB", 12)
    End Sub

    <Fact>
    Public Sub SetVideoPickerLoadsClipIntoEachSide()
        ' The name box shows the bare clip name without folder or extension, while the path box
        ' checked next holds the full path of the same kind of pick.
        Assert.Equal("clipA", BoxText("tbFileNameA"))
        Assert.Equal(Path.Combine(DayDir, "clipB.avi"), BoxText("txtFileName2"))
        Assert.True(UI.Run(Function() UI.Main.ControlBarA.Enabled And UI.Main.ControlBarB.Enabled))
        ' The last argument compares to three decimal places, so a clip whose length differs from
        ' 20 s by a few milliseconds still passes.
        Assert.Equal(20.0, UI.Run(Function() UI.Main.ControlBarA.Duration), 3)
        Assert.Equal(12.0, UI.Run(Function() UI.Main.ControlBarB.Duration), 3)
    End Sub

    <Fact>
    Public Sub FileButtonsLoadAnAviAndNothingFromAnotherFile()
        ' MakeClip returns the path of a fresh 8 s clip, which then replaces the 20 s clip on side
        ' A.
        Dim clip As String = MakeClip(Path.Combine(DayDir, "fileA.avi"), 8)
        UI.AnswerFile(clip)
        UI.Run(Sub() UI.Main.btnSelectFile1.PerformClick())
        Assert.Equal(clip, BoxText("txtFileName1"))
        Assert.Equal(8.0, UI.Run(Function() UI.Main.ControlBarA.Duration), 3)

        ' The file has the .avi extension but text content, so only the real contents can reject
        ' it; the OK answer closes the dialog the rejected load brings up, and side B's bar ends
        ' disabled.
        Dim notVideo As String = Path.Combine(DayDir, "notvideo.avi")
        File.WriteAllText(notVideo, "not a video")
        UI.AnswerFile(notVideo)
        UI.Answer(DialogResult.OK)
        UI.Run(Sub() UI.Main.btnSelectFile2.PerformClick())
        Assert.False(UI.Run(Function() UI.Main.ControlBarB.Enabled))
    End Sub

    <Fact>
    Public Sub PlayAndPauseEachSideAndBothAtEachSpeed()
        ' The watch starts before the first click, so its reading bounds from above how far the
        ' clip could have played.
        Dim watch As Stopwatch = Stopwatch.StartNew()
        UI.Run(Sub() UI.Main.btPlayA.PerformClick())
        Assert.Equal("STOP", BoxText("btPlayA"))
        Thread.Sleep(400)
        UI.Run(Sub() UI.Main.btPlayA.PerformClick())
        Dim held As Double = Position("A")
        ' The lower bound leaves 0.2 s of the 0.4 s sleep for start-up delay; the later equality
        ' shows a paused side stays put.
        Assert.InRange(held, 0.2, watch.Elapsed.TotalSeconds)
        Assert.Equal("PLAY", BoxText("btPlayA"))
        Thread.Sleep(200)
        Assert.Equal(held, Position("A"))

        UI.Run(Sub() UI.Main.btPlayB.PerformClick())
        Thread.Sleep(300)
        UI.Run(Sub() UI.Main.btPlayB.PerformClick())
        Assert.InRange(Position("B"), 0.2, 2)

        ' Each radio button pairs with the rate it should play at; both sides are put back to 0
        ' first so the reached position measures only this run.
        For Each speed In {(UI.Main.rbSpeed1, 1.0), (UI.Main.rbSpeed2, 0.5), (UI.Main.rbSpeed3, 0.25), (UI.Main.rbSpeed4, 0.125)}
            UI.Run(Sub()
                       UI.Main.SetPositionA("0")
                       UI.Main.SetPositionB("0")
                       speed.Item1.Checked = True
                   End Sub)
            watch.Restart()
            UI.Run(Sub() UI.Main.btPlay.PerformClick())
            Thread.Sleep(600)
            UI.Run(Sub() UI.Main.btPlay.PerformClick())
            Dim elapsed As Double = watch.Elapsed.TotalSeconds
            ' Position must lie between rate × (elapsed − 0.3) and rate × elapsed; at 0.25 and
            ' 0.65 s elapsed that is 0.0875 to 0.1625 s, the 0.3 s allowing for start and stop
            ' delay.
            Assert.InRange(Position("A"), speed.Item2 * (elapsed - 0.3), speed.Item2 * elapsed)
            Assert.InRange(Position("B"), speed.Item2 * (elapsed - 0.3), speed.Item2 * elapsed)
        Next
    End Sub

    <Fact>
    Public Sub StepButtonsMoveEachSideAndBoth()
        UI.Run(Sub()
                   For Each button In {UI.Main.btPlusA1, UI.Main.btPlusA2, UI.Main.btPlusA3, UI.Main.btPlusA4, UI.Main.btPlusA5, UI.Main.btPlusA6}
                       button.PerformClick()
                   Next
               End Sub)
        ' The six forward steps add up to 6.66 s from 0, and the five backward steps below remove
        ' 6.65 s, leaving 0.01.
        Assert.Equal(6.66, Position("A"), 6)
        UI.Run(Sub()
                   For Each button In {UI.Main.btMinusA1, UI.Main.btMinusA2, UI.Main.btMinusA3, UI.Main.btMinusA4, UI.Main.btMinusA5}
                       button.PerformClick()
                   Next
               End Sub)
        Assert.Equal(0.01, Position("A"), 6)
        ' A step that would pass the start is dropped.
        UI.Run(Sub() UI.Main.btMinusA5.PerformClick())
        Assert.Equal(0.01, Position("A"), 6)

        ' Side B starts at 0, so the net of these two steps is 0.5 s.
        UI.Run(Sub()
                   UI.Main.btPlusB2.PerformClick()
                   UI.Main.btMinusB3.PerformClick()
               End Sub)
        Assert.Equal(0.5, Position("B"), 6)

        ' These two buttons move both sides by the same net amount: A 0.01 → 4.91 and B 0.5 → 5.4,
        ' a shift of 4.9 s each.
        UI.Run(Sub()
                   UI.Main.btPlus1.PerformClick()
                   UI.Main.btMinus4.PerformClick()
               End Sub)
        Assert.Equal(4.91, Position("A"), 6)
        Assert.Equal(5.4, Position("B"), 6)
    End Sub

    <Fact>
    Public Sub MarksGiveElapsedSectorCumulativeAndDifferenceTimes()
        ' After the first mark the selector has moved on to split point 1, ready for the next
        ' mark.
        Mark("A", 1.0)
        Assert.Equal("Sector 1", BoxText("cbSectorA"))
        Mark("A", 3.5)
        Mark("A", 6.0)
        Mark("B", 2.0)
        Mark("B", 4.0)
        ' Both sides at once: A at 9, B at 8.
        UI.Run(Sub()
                   UI.Main.SetPositionA("9")
                   UI.Main.SetPositionB("8")
                   UI.Main.btSetAB.PerformClick()
               End Sub)

        Assert.Equal({"1", "3.5", "6", "9"}, {BoxText("txPointA0"), BoxText("txPointA1"), BoxText("txPointA2"), BoxText("txPointA3")})
        Assert.Equal({"2", "4", "8"}, {BoxText("txPointB0"), BoxText("txPointB1"), BoxText("txPointB2")})
        ' Sector times are the gaps between consecutive points: A 3.5−1, 6−3.5, 9−6; B 4−2 and
        ' 8−4.
        Assert.Equal({"2.500", "2.500", "3.000"}, {BoxText("txSectorA1"), BoxText("txSectorA2"), BoxText("txSectorA3")})
        Assert.Equal({"2.000", "4.000"}, {BoxText("txSectorB1"), BoxText("txSectorB2")})
        ' The difference row is A's sector minus B's: 2.5−2.0 = 0.5 and 2.5−4.0 = −1.5.
        Assert.Equal({"0.500", "-1.500"}, {BoxText("txSectorC1"), BoxText("txSectorC2")})
        ' Cumulative times count from the start point: A 3.5−1, 6−1, 9−1; the difference row is
        ' A's minus B's cumulative, 2.5−2.0 and 5.0−6.0.
        Assert.Equal({"2.500", "5.000", "8.000"}, {BoxText("txTimeA1"), BoxText("txTimeA2"), BoxText("txTimeA3")})
        Assert.Equal({"0.500", "-1.000"}, {BoxText("txTimeC1"), BoxText("txTimeC2")})
        ' A positive difference (A slower) is drawn red and a negative one blue.
        Assert.Equal(Color.Red, UI.Run(Function() UI.Main.txSectorC1.ForeColor))
        Assert.Equal(Color.Blue, UI.Run(Function() UI.Main.txSectorC2.ForeColor))
        Assert.Equal("Sector 4", BoxText("cbSectorA"))
        Assert.Equal("Sector 3", BoxText("cbSectorB"))

        ' The elapsed timer counts from the start mark.
        Thread.Sleep(400)
        ' With both sides paused the timers hold position minus start point: 9−1 for A and 8−2 for
        ' B.
        Assert.Equal("8.000", BoxText("txTimerA"))
        Assert.Equal("6.000", BoxText("txTimerB"))
    End Sub

    <Fact>
    Public Sub SectorTimeSkipsAnUnmarkedSplitPoint()
        Mark("A", 2.0)
        UI.Run(Sub()
                   UI.Main.cbSectorA.SelectedIndex = 2
                   UI.Main.SetPositionA("10.5")
                   UI.Main.btSetA.PerformClick()
               End Sub)
        Assert.Equal("", BoxText("txSectorA1"))
        ' Sector 2 is measured from the nearest marked earlier point, 10.5 − 2.0, and the empty
        ' sector 1 stays blank with its jump button disabled.
        Assert.Equal("8.500", BoxText("txSectorA2"))
        Assert.False(UI.Run(Function() UI.Main.btSectorA1.Enabled))
    End Sub

    <Fact>
    Public Sub JumpToMarksOnEachSideAndBoth()
        Mark("A", 1.0)
        Mark("A", 3.5)
        Mark("A", 6.0)
        Mark("B", 2.0)
        Mark("B", 4.0)

        ' A jump button moves its side to that point and selects the same index in the sector
        ' selector.
        UI.Run(Sub() UI.Main.btSectorA1.PerformClick())
        Assert.Equal(3.5, Position("A"))
        Assert.Equal(1, UI.Run(Function() UI.Main.cbSectorA.SelectedIndex))
        UI.Run(Sub() UI.Main.btSectorB0.PerformClick())
        Assert.Equal(2.0, Position("B"))

        ' The shared jump buttons move both sides to their own point of the same index.
        UI.Run(Sub() UI.Main.btSector1.PerformClick())
        Assert.Equal(3.5, Position("A"))
        Assert.Equal(4.0, Position("B"))
        ' B has no split point 2: it keeps the offset of split point 1 (6.0 - 3.5 + 4.0).
        UI.Run(Sub() UI.Main.btSector2.PerformClick())
        Assert.Equal(6.0, Position("A"))
        Assert.Equal(6.5, Position("B"), 6)
    End Sub

    <Fact>
    Public Sub SaveEachSideToCveAndLoadItBack()
        Mark("A", 1.0)
        Mark("A", 2.5)
        UI.Run(Sub()
                   UI.Main.tbNoA.Text = "7"
                   UI.Main.tbNameA.Text = "Ann"
                   UI.Main.tbMemoA.Text = "dry" & vbCrLf & "warm"
               End Sub)
        Dim cveA As String = Path.Combine(DayDir, "7_Ann.cve")
        File.Delete(cveA)
        Dim message As String = ""
        UI.AnswerFile(cveA)
        UI.Answer(Sub(f)
                      message = MessageText(f)
                      f.DialogResult = DialogResult.OK
                  End Sub)
        UI.Run(Sub() UI.Main.btSaveA.PerformClick())
        Assert.Equal(Language.Msg_M0010(1), message)
        Dim lines() As String = File.ReadAllLines(cveA)
        ' The saved file has a fixed length of 33 lines whatever the number of marks.
        Assert.Equal(33, lines.Length)
        ' The file opens with the video's full path followed by the marked points in order.
        Assert.Equal({Path.Combine(DayDir, "clipA.avi"), "1", "2.5"}, lines.Take(3))
        Assert.Equal({"dry<|>warm", "7", "Ann"}, lines.Skip(25).Take(3))

        Mark("B", 3.0)
        Dim cveB As String = Path.Combine(DayDir, "sideB.cve")
        File.Delete(cveB)
        UI.AnswerFile(cveB)
        UI.Answer(DialogResult.OK)
        UI.Run(Sub() UI.Main.btSaveB.PerformClick())
        Assert.Equal({Path.Combine(DayDir, "clipB.avi"), "3"}, File.ReadAllLines(cveB).Take(2))

        ' Load them back crosswise: A's file into B and B's file into A.
        UI.AnswerFile(cveA)
        UI.Run(Sub() UI.Main.btLoadB.PerformClick())
        UI.AnswerFile(cveB)
        UI.Run(Sub() UI.Main.btLoadA.PerformClick())
        ' Loading replaces the receiving side's points, memo, name and video, and records which
        ' file was loaded.
        Assert.Equal({"1", "2.5", "dry" & vbCrLf & "warm", "Ann", cveA}, {BoxText("txPointB0"), BoxText("txPointB1"), BoxText("tbMemoB"), BoxText("tbNameB"), BoxText("tbCVEFileNameB")})
        Assert.Equal("clipA", BoxText("tbFileNameB"))
        ' The sector time is rebuilt from the loaded points, 2.5 − 1.0, and the side is moved to
        ' its first point.
        Assert.Equal("1.500", BoxText("txSectorB1"))
        Assert.Equal(1.0, Position("B"))
        ' A's former second point is gone, so loading does not merge with earlier marks.
        Assert.Equal({"3", "", "clipB"}, {BoxText("txPointA0"), BoxText("txPointA1"), BoxText("tbFileNameA")})
        Assert.Equal(3.0, Position("A"))
    End Sub

    <Fact>
    Public Sub LoadingACveFindsItsMovedVideoBesideIt()
        Mark("A", 4.0)
        Dim cve As String = Path.Combine(DayDir, "moved.cve")
        File.Delete(cve)
        UI.AnswerFile(cve)
        UI.Answer(DialogResult.OK)
        UI.Run(Sub() UI.Main.btSaveA.PerformClick())

        Dim other As String = Path.Combine(UI.WorkDir, "elsewhere")
        Directory.CreateDirectory(other)
        File.Copy(cve, Path.Combine(other, "moved.cve"), True)
        File.Copy(Path.Combine(DayDir, "clipA.avi"), Path.Combine(other, "clipA.avi"), True)
        ' The copy's first line now names a folder that does not exist, so the clip can only be
        ' found beside the file itself.
        File.WriteAllLines(Path.Combine(other, "moved.cve"), File.ReadAllLines(cve).Skip(1).Prepend("/no/such/folder/clipA.avi"))
        UI.Run(Sub() UI.Main.LoadCveA(Path.Combine(other, "moved.cve")))
        Assert.Equal(Path.Combine(other, "clipA.avi"), BoxText("txtFileName1"))
        Assert.Equal(4.0, Position("A"))
    End Sub

    <Fact>
    Public Sub ClearBackToStartAndSeekBar()
        UI.Run(Sub()
                   UI.Main.SetPositionA("5")
                   UI.Main.SetPositionB("3")
               End Sub)
        ' Going back asks first; No leaves the position as it was and Yes returns to 0.
        UI.Answer(DialogResult.No)
        UI.Run(Sub() UI.Main.btBackVideoA.PerformClick())
        Assert.Equal(5.0, Position("A"))
        UI.Answer(DialogResult.Yes)
        UI.Run(Sub() UI.Main.btBackVideoA.PerformClick())
        Assert.Equal(0.0, Position("A"))
        UI.Answer(DialogResult.Yes)
        UI.Run(Sub() UI.Main.ControlBarB.btBack.PerformClick())
        Assert.Equal(0.0, Position("B"))
        UI.Run(Sub()
                   UI.Main.SetPositionA("5")
                   UI.Main.SetPositionB("3")
               End Sub)
        UI.Answer(DialogResult.Yes)
        UI.Run(Sub() UI.Main.btBackVideoAB.PerformClick())
        Assert.Equal({0.0, 0.0}, {Position("A"), Position("B")})

        ' A click on the bar seeks to the same share of the clip.
        UI.Run(Sub() Raise(UI.Main.ControlBarA.pbProgress, "MouseUp", New MouseEventArgs(MouseButtons.Left, 1, 50, 4, 0)))
        Dim bar As ControlBar = UI.Main.ControlBarA
        Assert.Equal(20.0 * 50 / UI.Run(Function() bar.pbBack.Right - bar.pbMark.Width / 2), Position("A"), 6)
        ' So does a click on the bar's frame, which starts inside the bar: its right end reaches
        ' the clip's end, and a click under the bar's centre about half of it.
        Dim frameX As Integer = UI.Run(Function() bar.pbBack.Width - bar.pbWaku.Left - 1)
        UI.Run(Sub() Raise(bar.pbWaku, "MouseUp", New MouseEventArgs(MouseButtons.Left, 1, frameX, 4, 0)))
        Assert.Equal(20.0, Position("A"), 6)
        frameX = UI.Run(Function() bar.pbBack.Width \ 2 - bar.pbWaku.Left)
        UI.Run(Sub() Raise(bar.pbWaku, "MouseUp", New MouseEventArgs(MouseButtons.Left, 1, frameX, 4, 0)))
        ' A precision of 0 compares after rounding to whole seconds, since the centre pixel only
        ' gives about half the length.
        Assert.Equal(10.0, Position("A"), 0)
        ' A bar with no length keeps its marker at the start.
        UI.Run(Sub() bar.Duration = 0)
        Assert.Equal(0, UI.Run(Function() bar.pbMark.Left))

        ' Clearing also asks first; only Yes empties the points, file name and timer and disables
        ' the bar and the jump buttons.
        Mark("A", 1.0)
        UI.Answer(DialogResult.No)
        UI.Run(Sub() UI.Main.btClearA.PerformClick())
        Assert.Equal("1", BoxText("txPointA0"))
        UI.Answer(DialogResult.Yes)
        UI.Run(Sub() UI.Main.btClearA.PerformClick())
        Assert.Equal({"", "", "---.---"}, {BoxText("txPointA0"), BoxText("tbFileNameA"), BoxText("txTimerA")})
        Assert.False(UI.Run(Function() UI.Main.ControlBarA.Enabled Or UI.Main.btSectorA0.Enabled))
        UI.Answer(DialogResult.Yes)
        UI.Run(Sub() UI.Main.btClearB.PerformClick())
        Assert.Equal("", BoxText("tbFileNameB"))
    End Sub

    <Fact>
    Public Sub TimeConsoleMovesASideToTheElapsedTimeTyped()
        Mark("A", 1.0)
        Mark("B", 2.0)
        Thread.Sleep(300)
        ' The typed time counts from the start point, so 2.5 s past the mark at 1.0 puts A at 3.5.
        UI.Answer(Sub(f)
                      CType(f, FormTimeConsole).txTime.Text = "2.5"
                      CType(f, FormTimeConsole).btSetTime.PerformClick()
                  End Sub)
        UI.Run(Sub() UI.Main.btSetTimeA.PerformClick())
        Assert.Equal(3.5, Position("A"))

        ' Text that is not a number moves nothing and leaves the dialog open.
        UI.Answer(Sub(f)
                      CType(f, FormTimeConsole).txTime.Text = "abc"
                      CType(f, FormTimeConsole).btSetTime.PerformClick()
                      CType(f, FormTimeConsole).txTime.Text = "1.25"
                      CType(f, FormTimeConsole).btSetTime.PerformClick()
                  End Sub)
        UI.Run(Sub() UI.Main.btSetTimeB.PerformClick())
        ' The valid entry puts B at its start 2.0 plus 1.25, and both timers then show the typed
        ' elapsed times.
        Assert.Equal(3.25, Position("B"))
        Thread.Sleep(400)
        Assert.Equal("2.500", BoxText("txTimerA"))
        Assert.Equal("1.250", BoxText("txTimerB"))
    End Sub

    <Fact>
    Public Sub SectorConsoleClearsInsertsAndDeletesASplitPoint()
        ' Points 0 to 3 are 1, 2, 3.5 and 4 before the console is opened by right clicks on the
        ' jump buttons.
        For Each seconds In {1.0, 2.0, 3.5, 4.0}
            Mark("A", seconds)
        Next
        Dim rightClick As New MouseEventArgs(MouseButtons.Right, 1, 5, 5, 0)

        UI.Answer(Sub(f) CType(f, FormSectorConsole).btDelete.PerformClick())
        UI.Run(Sub() Raise(UI.Main.btSectorA2, "MouseUp", rightClick))
        ' Delete removes point 2 and moves the later points up a place, so sector 2 becomes 4 − 2.
        Assert.Equal({"1", "2", "4", ""}, {BoxText("txPointA0"), BoxText("txPointA1"), BoxText("txPointA2"), BoxText("txPointA3")})
        Assert.Equal("2.000", BoxText("txSectorA2"))

        UI.Answer(Sub(f) CType(f, FormSectorConsole).btInsert.PerformClick())
        UI.Run(Sub() Raise(UI.Main.btSectorA1, "MouseUp", rightClick))
        ' Insert opens an empty slot at point 1 and moves the later points down; sector 2 then
        ' spans 2 − 1, skipping the empty slot.
        Assert.Equal({"1", "", "2", "4"}, {BoxText("txPointA0"), BoxText("txPointA1"), BoxText("txPointA2"), BoxText("txPointA3")})
        Assert.Equal("1.000", BoxText("txSectorA2"))

        UI.Answer(Sub(f) CType(f, FormSectorConsole).btClear.PerformClick())
        UI.Run(Sub() Raise(UI.Main.btSectorA3, "MouseUp", rightClick))
        ' Clear empties only the chosen point and its sector, without moving the others.
        Assert.Equal("", BoxText("txPointA3"))
        Assert.Equal("", BoxText("txSectorA3"))
    End Sub
End Class
