Imports System.Threading

''' <summary>
''' The start, the version window, the menus, the views and the event title of the main window.
''' </summary>
Public Class StartTests

    ''' <summary>
    ''' Each test starts from a cleared answer queue with any modal dialog left open by an earlier
    ''' test cancelled, so a leftover answer cannot be consumed by this test's windows.
    ''' </summary>
    Public Sub New()
        UI.Clean()
    End Sub

    <Fact>
    Public Sub StartHandsOverFromVersionWindowToMainWindow()
        ' Reading UI.Main starts the program on first use and returns only after FormVersion has
        ' hidden itself, so the hand-over has already happened by here. Every property is read
        ' through UI.Run because the forms live on the program's own thread.
        Dim objMain = UI.Main
        Assert.True(UI.Run(Function() objMain.Visible))
        Assert.Equal(Language.Main_Form_Text(1), UI.Run(Function() objMain.Text))
        ' Single requires exactly one FormVersion to remain open, hidden rather than closed, after
        ' it hands over to the main window.
        Assert.False(UI.Run(Function() Application.OpenForms.OfType(Of FormVersion)().Single().Visible))
        Assert.Equal("DUET Ver." & Constant.VERSION, UI.Run(Function() objMain.tbInformation.Text))
    End Sub

    <Fact>
    Public Sub AboutOpensTheVersionWindowFromMenuMarkAndInformation()
        ' The last two openers have no PerformClick, so Raise calls the protected OnClick of the
        ' picture box and the text box directly.
        Dim openers As Action() = {Sub() UI.Main.miHelpAuth.PerformClick(),
                                   Sub() Raise(UI.Main.pbMarkA, "Click", EventArgs.Empty),
                                   Sub() Raise(UI.Main.tbInformation, "Click", EventArgs.Empty)}
        For Each opener In openers
            Dim seen As String = ""
            ' The answer is queued before each opener because each one is consumed once. UI.Run
            ' returns only after the modal window closes, so seen holds its label and caption by
            ' the time the assert runs.
            UI.Answer(Sub(f)
                          seen = CType(f, FormVersion).lbVersion.Text & " " & f.Text
                          CType(f, FormVersion).btClose.PerformClick()
                      End Sub)
            UI.Run(opener)
            Assert.Equal("Version " & Constant.VERSION & " DUET", seen)
        Next
        ' Three openings and closings leave one main window, still visible.
        Assert.Equal(1, UI.Run(Function() Application.OpenForms.OfType(Of FormMain)().Count()))
        Assert.True(UI.Run(Function() UI.Main.Visible))
    End Sub

    <Fact>
    Public Sub OptionDialogSavesSettingsAndRelaysTheMainWindow()
        ' Try/Finally puts the settings back even when an assert fails, because the registry
        ' values and the main window are shared by every test in the run.
        Try
            UI.Answer(Sub(f)
                          Dim objOption As FormOption = CType(f, FormOption)
                          ' These choices must produce the registry values in the next assert:
                          ' 2.00, J, S, 1 and 1280x960.
                          objOption.cbMinus1.Text = "2.00"
                          objOption.cbLanguage.SelectedIndex = 0
                          objOption.cbType.SelectedIndex = 1
                          objOption.rbDisplay43.Checked = True
                          objOption.rbSizeH.Checked = True
                          objOption.btSetting.PerformClick()
                      End Sub)
            UI.Run(Sub() UI.Main.miSettingOption.PerformClick())
            ' Select keeps the key order, so each key's value is compared with the expected value
            ' at the same position.
            Assert.Equal({"2.00", "J", "S", "1", "1280x960"}, {"BTN_NAME_MINUS_1", "LANGUAGE", "TYPE", "VIDEO_ASPECT", "VIDEO_QUALITY"}.Select(Function(k) Common.GetRegistry(k)))
            ' The value typed for the first minus button appears on the shared button and on both
            ' sides' buttons.
            Assert.Equal({"2.00", "2.00", "2.00"}, {BoxText("btMinus1"), BoxText("btMinusA1"), BoxText("btMinusB1")})
            ' The caption is read from entry 0 of its language table, while tests that run with
            ' LANGUAGE E read entry 1.
            Assert.Equal(Language.Main_btPlayA_Text(0), BoxText("btPlayA"))
            Assert.True(UI.Run(Function() UI.Main.pnSwimMemoA.Visible))
        Finally
            ' btModosu on tab 1 is pressed before the other choices; the assert after the block
            ' expects the first minus button to read 5.00 again.
            UI.Answer(Sub(f)
                          Dim objOption As FormOption = CType(f, FormOption)
                          objOption.TabControl1.SelectedIndex = 1
                          objOption.btModosu.PerformClick()
                          objOption.cbLanguage.SelectedIndex = 1
                          objOption.cbType.SelectedIndex = 0
                          objOption.rbDisplay169.Checked = True
                          objOption.rbSizeM.Checked = True
                          objOption.btSetting.PerformClick()
                      End Sub)
            UI.Run(Sub() UI.Main.miSettingOption.PerformClick())
        End Try
        ' This runs after Finally, so it checks that the restore dialog was answered and saved.
        Assert.Equal({"5.00", "E", "M", "640x360"}, {BoxText("btMinusA1"), Common.GetRegistry("LANGUAGE"), Common.GetRegistry("TYPE"), Common.GetRegistry("VIDEO_QUALITY")})
        Assert.False(UI.Run(Function() UI.Main.pnSwimMemoA.Visible))
    End Sub

    <Fact>
    Public Sub DisplayMenuSizesAndLaysOutTheMainWindow()
        ' The Finally block returns the window to the default display, whose width of 1280 is
        ' checked at the end.
        Try
            UI.Run(Sub() UI.Main.miDisplayMin.PerformClick())
            Assert.Equal(1024, UI.Run(Function() UI.Main.Width))
            Assert.True(UI.Run(Function() UI.Main.tbCaution.Visible And Not UI.Main.pnMarkA.Visible))
            Assert.Equal(New Point(1, 647), UI.Run(Function() UI.Main.pnBtnA.Location))
            Assert.Equal(New Size(502, 360), UI.Run(Function() UI.Main.pnGroundA.Size))

            UI.Run(Sub() UI.Main.miDisplayMax.PerformClick())
            ' The maximum size depends on the screen, so only bounds against its working area are
            ' checked, not exact numbers.
            Dim area As Rectangle = UI.Run(Function() Screen.GetWorkingArea(UI.Main))
            Dim width As Integer = UI.Run(Function() UI.Main.Width)
            ' The panels keep 16:9 and the window fits the screen.
            Assert.True(width >= 1280 And width <= area.Width)
            Assert.True(UI.Run(Function() UI.Main.Height) <= area.Height)
            ' The picture width is half of what remains after 128 pixels, rounded down by Int. For
            ' example, a width of 1283 gives 577.5, which Int makes 577, whereas CInt alone would
            ' round to the even 578.
            Assert.Equal(CInt(Int((width - 128) / 2)), UI.Run(Function() UI.Main.pbVideo1.Width))
        Finally
            UI.Run(Sub() UI.Main.miDisplayDef.PerformClick())
        End Try
        Assert.Equal(1280, UI.Run(Function() UI.Main.Width))
        Assert.True(UI.Run(Function() UI.Main.pnMarkA.Visible And Not UI.Main.tbCaution.Visible))
        Assert.Equal(New Size(582, 405), UI.Run(Function() UI.Main.pnGroundA.Size))
    End Sub

    <Fact>
    Public Sub TabsSwitchBetweenSectorAndTotalTimes()
        ' The selected tab turns white and the other turns light gray; the total-times panel shows
        ' only on the all tab.
        UI.Run(Sub() UI.Main.btTabAll.PerformClick())
        Assert.True(UI.Run(Function() UI.Main.pnTimeAll.Visible))
        Assert.Equal({Color.White, Color.LightGray}, UI.Run(Function() {UI.Main.btTabAll.BackColor, UI.Main.btTabSector.BackColor}))
        UI.Run(Sub() UI.Main.btTabSector.PerformClick())
        Assert.False(UI.Run(Function() UI.Main.pnTimeAll.Visible))
        Assert.Equal({Color.LightGray, Color.White}, UI.Run(Function() {UI.Main.btTabAll.BackColor, UI.Main.btTabSector.BackColor}))
    End Sub

    <Fact>
    Public Sub MemoGrowsInFrontWhileHoveredAndGoesBack()
        ' MouseHover has no Perform method, so it is raised directly. UI.Wait then sleeps and
        ' pumps the program's messages so the resize has happened before the bounds are read.
        Dim before As Rectangle = UI.Run(Function() UI.Main.tbMemoB.Bounds)
        UI.Run(Sub() Raise(UI.Main.tbMemoB, "MouseHover", EventArgs.Empty))
        UI.Wait(300)
        Dim grown As Rectangle = UI.Run(Function() UI.Main.tbMemoB.Bounds)
        Assert.True(grown.Width > before.Width And grown.Height > before.Height)
        ' Child index 0 is the front of pnGroundB's z-order, so the grown memo is drawn over its
        ' neighbours.
        Assert.Equal(0, UI.Run(Function() UI.Main.pnGroundB.Controls.GetChildIndex(UI.Main.tbMemoB)))
        UI.Run(Sub() Raise(UI.Main.tbMemoB, "MouseLeave", EventArgs.Empty))
        UI.Wait(300)
        ' Leaving must restore the exact bounds captured before the hover.
        Assert.Equal(before, UI.Run(Function() UI.Main.tbMemoB.Bounds))
    End Sub

    <Fact>
    Public Sub ManualAndComputerManagementReportThatTheyCannotOpen()
        ' Each message box is answered by reading its private msgbox_text and closing it with OK;
        ' a fresh answer is queued before each menu item.
        Dim message As String = ""
        UI.Answer(Sub(f)
                      message = MessageText(f)
                      f.DialogResult = DialogResult.OK
                  End Sub)
        UI.Run(Sub() UI.Main.miHelpMnual.PerformClick())
        Assert.Equal(Language.Msg_M0130(1), message)
        UI.Answer(Sub(f)
                      message = MessageText(f)
                      f.DialogResult = DialogResult.OK
                  End Sub)
        UI.Run(Sub() UI.Main.miSettingCompMgmt.PerformClick())
        Assert.Equal(Language.Msg_M0150(1), message)
    End Sub

    <Fact>
    Public Sub EventTitlesAreKeptPerDayListedAndPicked()
        ' Today is captured once so every date in the test agrees, even if the clock passes
        ' midnight during the run.
        Dim today As Date = Date.Today
        Try
            ' A title is stored for three days back, and then the date is switched to today; the
            ' empty box shows that titles are kept per day.
            UI.Run(Sub()
                       UI.Main.dtpFolderDate.Value = today.AddDays(-3)
                       UI.Main.txEventTitle.Text = "Spring Cup"
                       Raise(UI.Main.txEventTitle, "Leave", EventArgs.Empty)
                       UI.Main.dtpFolderDate.Value = today
                   End Sub)
            Assert.Equal("", BoxText("txEventTitle"))
            UI.Run(Sub()
                       UI.Main.txEventTitle.Text = "Final"
                       Raise(UI.Main.txEventTitle, "Leave", EventArgs.Empty)
                   End Sub)
            ' Leave writes the title into the title file of the day folder, which is named from
            ' the picker's date as yyyyMMdd.
            Assert.Equal("Final", File.ReadAllText(Path.Combine(DayDir, Constant.EVENT_TITLE_FILENAME)))
            ' The list runs newest day first, and each entry is the date as yyyy/MM/dd followed by
            ' the title.
            Assert.Equal({today.ToString("yyyy/MM/dd") & " Final", today.AddDays(-3).ToString("yyyy/MM/dd") & " Spring Cup"},
                         UI.Run(Function() UI.Main.cbEventTitle.Items.Cast(Of Object)().Select(Function(i) i.ToString()).ToArray()))

            ' Picking entry 1 moves the date picker to that day and loads that day's title into
            ' the box.
            UI.Run(Sub() UI.Main.cbEventTitle.SelectedIndex = 1)
            Assert.Equal(today.AddDays(-3), UI.Run(Function() UI.Main.dtpFolderDate.Value.Date))
            Assert.Equal("Spring Cup", BoxText("txEventTitle"))

            ' Leaving the title box for the list rebuilds it; the entry picked before is not picked again.
            UI.Run(Sub()
                       UI.Main.dtpFolderDate.Value = today.AddDays(-1)
                       UI.Main.txEventTitle.Text = "Sunday Cup"
                       Raise(UI.Main.txEventTitle, "Leave", EventArgs.Empty)
                       UI.Main.cbEventTitle.DroppedDown = True
                   End Sub)
            ' The wait lets the drop-down's handlers run. The picker must stay on the day just set
            ' instead of jumping back to the day picked above.
            UI.Wait(300)
            UI.Run(Sub() UI.Main.cbEventTitle.DroppedDown = False)
            Assert.Equal(today.AddDays(-1), UI.Run(Function() UI.Main.dtpFolderDate.Value.Date))
            Assert.Equal("Sunday Cup", BoxText("txEventTitle"))
        Finally
            ' The date is reset so that DayDir points at today's folder again for later tests.
            UI.Run(Sub() UI.Main.dtpFolderDate.Value = today)
        End Try
    End Sub

    <Fact>
    Public Sub EventListShowsTheTenNewestDaysThenTheNoteForOlderOnes()
        ' Twelve day folders whose names end in 20 to 31 each get a title file; the asserts expect
        ' them to be the newest entries.
        For i As Integer = 20 To 31
            Directory.CreateDirectory(Path.Combine(UI.WorkDir, "203001" & i))
            File.WriteAllText(Path.Combine(UI.WorkDir, "203001" & i, Constant.EVENT_TITLE_FILENAME), "Race " & i)
        Next
        ' A backup folder also lies in the work folder; the count of 11 shows it is not listed as
        ' a day.
        Directory.CreateDirectory(Path.Combine(UI.WorkDir, "_BackupVideo"))
        ' Leave rebuilds the list from the folders.
        UI.Run(Sub() Raise(UI.Main.txEventTitle, "Leave", EventArgs.Empty))
        Dim items() As Object = UI.Run(Function() UI.Main.cbEventTitle.Items.Cast(Of Object)().ToArray())
        ' Only ten days are listed: 31 down to 22, so 20 and 21 are dropped and entry 10 is the
        ' note for older days.
        Assert.Equal(11, items.Length)
        Assert.Equal("2030/01/31 Race 31", items(0).ToString())
        Assert.Equal("2030/01/22 Race 22", items(9).ToString())
        Assert.Equal(Language.Main_EventCombo_Over(1), items(10).ToString())
        ' Removing the folders keeps them out of the event list in later tests.
        For i As Integer = 20 To 31
            Directory.Delete(Path.Combine(UI.WorkDir, "203001" & i), True)
        Next
    End Sub

    <Fact>
    Public Sub FileExitEndsTheProgram()
        ' Exit ends the whole process, so it runs in a program of its own, used with xdotool.
        Dim search As String = "search --name ""^" & Language.Main_Form_Text(1) & "$"""
        ' These are the ids of windows with the main title that this test's own program already
        ' has, so the new program's window can be told apart from them.
        Dim ours() As String = Xdotool(search).Split()
        ' Without the shell, the Process object refers to the started mono process itself, so its
        ' exit can be awaited and it can be killed.
        Dim objProcess As Process = Process.Start(New ProcessStartInfo("mono", "App.exe") With {.UseShellExecute = False})
        Try
            ' Its main window is the one with the title that this test's program does not own.
            Dim id As String = ""
            ' Polls for up to 300 × 100 ms, that is 30 s. Empty strings left by Split on the
            ' trailing newline are skipped.
            For i As Integer = 1 To 300
                id = Xdotool(search).Split().FirstOrDefault(Function(w) w <> "" And Not ours.Contains(w))
                If id <> "" Then Exit For
                Thread.Sleep(100)
            Next
            Thread.Sleep(1000)
            ' Both clicks use coordinates relative to the found window: the first opens the menu
            ' at its top left, and the second picks the item the test expects to be Exit.
            Xdotool("mousemove --window " & id & " 25 10 click 1")
            Thread.Sleep(500)
            Xdotool("mousemove --window " & id & " 40 66 click 1")
            Assert.True(objProcess.WaitForExit(10000))
        Finally
            ' If the program did not exit, it is killed so that no second copy is left running.
            If Not objProcess.HasExited Then objProcess.Kill()
        End Try
    End Sub

    ''' <summary>
    ''' Standard output is read to the end before WaitForExit, so a full pipe cannot block xdotool
    ''' while this test waits for it.
    ''' </summary>
    Private Function Xdotool(ByVal arguments As String) As String
        Dim info As New ProcessStartInfo("xdotool", arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Dim objProcess As Process = Process.Start(info)
        Dim output As String = objProcess.StandardOutput.ReadToEnd()
        objProcess.WaitForExit()
        Return output
    End Function
End Class
