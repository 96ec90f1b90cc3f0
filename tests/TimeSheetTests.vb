''' <summary>
''' The interval time table (Setting menu): .cve files saved from the main window, compared per sector.
''' </summary>
Public Class TimeSheetTests
    ''' <summary>
    ''' Paths of the saved .cve files in the order Ann, Bob, Cid; New loads them in this order, and
    ''' the expected rows follow it.
    ''' </summary>
    Private ReadOnly strFiles As New List(Of String)
    Private objSheet As FormTimeSheet

    Public Sub New()
        UI.Clean()
        ' Three runs saved from side A: Ann (sectors 2, 3), Bob (2.5, 2.5), Cid (2.5, 2).
        For Each run In {("Ann", {1.0, 3.0, 6.0}), ("Bob", {2.0, 4.5, 7.0}), ("Cid", {0.5, 3.0, 5.0})}
            PickVideo("A", "clip" & run.Item1, 10)
            UI.Run(Sub() UI.Main.tbNameA.Text = run.Item1)
            For Each seconds In run.Item2
                Mark("A", seconds)
            Next
            strFiles.Add(Path.Combine(DayDir, run.Item1 & ".cve"))
            ' Deleting first means each save writes a new file, and OK answers the message that
            ' follows the save.
            File.Delete(strFiles.Last())
            UI.AnswerFile(strFiles.Last())
            UI.Answer(DialogResult.OK)
            UI.Run(Sub() UI.Main.btSaveA.PerformClick())
        Next
        UI.Answer(Sub(f) objSheet = CType(f, FormTimeSheet))
        ' Begin returns at once because the sheet stays open; the queued answer only captures the
        ' form, and WaitUntil polls for it.
        UI.Begin(Sub() UI.Main.miSettingTimeSheet.PerformClick())
        WaitUntil(Function() objSheet IsNot Nothing)
    End Sub

    Private Sub ClickNew()
        ' All three paths are quoted and joined by spaces in the single file name box, which is
        ' how a multi-select open dialog takes them.
        UI.AnswerFile(String.Join(" ", strFiles.Select(Function(f) """" & f & """")))
        UI.Run(Sub() objSheet.btNew.PerformClick())
    End Sub

    Private Function Table() As String()
        ' Cells 1, 3 and 4 of each row give the name and the two sector values, joined by spaces.
        Return UI.Run(Function() objSheet.dgvTime.Rows.Cast(Of DataGridViewRow)().Select(Function(r) String.Join(" ", {1, 3, 4}.Select(Function(i) Convert.ToString(r.Cells(i).Value)))).ToArray())
    End Function

    Private Sub CloseSheet()
        UI.Run(Sub() objSheet.Close())
    End Sub

    <Fact>
    Public Sub NewListsTheRunsWithDifferencesFromTheFirst()
        ClickNew()
        ' The first row shows Ann's own sectors, 2 and 3; Bob's row shows 2.5−2 = 0.500 and 2.5−3
        ' = −0.500.
        Assert.Equal({"Ann 2.000 3.000", "Bob 0.500 -0.500", "Cid 0.500 -1.000"}, Table())
        CloseSheet()
    End Sub

    <Fact>
    Public Sub BasePlayerSetsTheRowThatTheOthersAreComparedWith()
        ClickNew()
        UI.Run(Sub() objSheet.cbBasePlayer.SelectedIndex = 1)
        ' With Bob as base: Ann 2−2.5 = −0.500 and 3−2.5 = 0.500; Cid 2.5−2.5 = 0.000 and 2−2.5 =
        ' −0.500.
        Assert.Equal({"Ann -0.500 0.500", "Bob 2.500 2.500", "Cid 0.000 -0.500"}, Table())
        CloseSheet()
    End Sub

    <Fact>
    Public Sub SaveWritesTheListThatLoadReadsBack()
        ClickNew()
        Dim cvt As String = Path.Combine(DayDir, "heats.cvt")
        UI.AnswerFile(cvt)
        UI.Run(Sub() objSheet.btSave.PerformClick())
        ' The .cvt file holds one .cve path per line, in the order they were listed.
        Assert.Equal(strFiles, File.ReadAllLines(cvt))
        Dim before() As String = Table()
        CloseSheet()

        UI.Answer(Sub(f) objSheet = CType(f, FormTimeSheet))
        UI.Begin(Sub() UI.Main.miSettingTimeSheet.PerformClick())
        WaitUntil(Function() objSheet.Visible)
        UI.AnswerFile(cvt)
        UI.Run(Sub() objSheet.btLoad.PerformClick())
        Assert.Equal(before, Table())
        CloseSheet()
    End Sub

    <Fact>
    Public Sub LoadSkipsOtherFilesAndReportsOneThatCannotBeRead()
        Dim cvt As String = Path.Combine(DayDir, "wrong.cvt")
        ' A good file, a missing one, the list itself, a video and another good file: one message
        ' box appears, and only the two readable runs become rows.
        File.WriteAllLines(cvt, {strFiles(0), Path.Combine(DayDir, "gone.cve"), cvt, Path.Combine(DayDir, "clipBob.avi"), strFiles(2)})
        Dim seen As String = ""
        UI.AnswerFile(cvt)
        UI.Answer(Sub(f)
                      seen = MessageText(f)
                      f.DialogResult = DialogResult.OK
                  End Sub)
        UI.Run(Sub() objSheet.btLoad.PerformClick())
        Assert.Equal(Language.Msg_M0040(1), seen)
        Assert.Equal({"Ann 2.000 3.000", "Cid 0.500 -1.000"}, Table())
        UI.AnswerFile(strFiles(1))
        UI.Run(Sub() objSheet.btLoad.PerformClick())
        Assert.Empty(Table())
        CloseSheet()
    End Sub

    <Fact>
    Public Sub ToDuetLoadsTheBasePlayerIntoAAndTheSelectedRunIntoB()
        ClickNew()
        ' Row 2 is Cid; the base player is still the first row, Ann.
        UI.Run(Sub() objSheet.dgvTime.CurrentCell = objSheet.dgvTime.Rows(2).Cells(0))
        UI.Run(Sub() objSheet.btToDUET.PerformClick())
        Assert.True(UI.Run(Function() objSheet.IsDisposed Or Not objSheet.Visible))
        Assert.Equal({"Ann", strFiles(0), "2.000"}, {BoxText("tbNameA"), BoxText("tbCVEFileNameA"), BoxText("txSectorA1")})
        Assert.Equal({"Cid", "clipCid", "2.500"}, {BoxText("tbNameB"), BoxText("tbFileNameB"), BoxText("txSectorB1")})
    End Sub
End Class
