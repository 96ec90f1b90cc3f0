Imports System.IO

Namespace DUET
''' <summary>
''' Builds a table of sector times from several .cve files. strFiles, strRows, the grid rows and the
''' cbBasePlayer items are kept in the same order, so index r means the same file in all four, and
''' btToDUET relies on this.
''' </summary>
Public Class FormTimeSheet

    Dim intLang As Integer = 0
    ' 比較する .cve ファイル (表の行の順)
    Dim strFiles As New List(Of String)
    ' 各行の ゼッケン、名前、本目、区間タイム1～18
    Dim strRows As New List(Of String())

    Private Sub FormTimeSheet_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        intLang = If(GetRegistry("LANGUAGE") = "E", Constant.LANG_EN, Constant.LANG_JP)

        Me.Text = Language.TimeSheet_Form_Text(intLang)
        btNew.Text = Language.TimeSheet_btNew_Text(intLang)
        btLoad.Text = Language.TimeSheet_btLoad_Text(intLang)
        btSave.Text = Language.TimeSheet_btSave_Text(intLang)
        btToDUET.Text = Language.TimeSheet_btToDUET_Text(intLang)
        lbBasePlayer.Text = Language.TimeSheet_lbBasePlayer_Text(intLang)

        ' The grid has 21 columns (No, Name, try, then sectors 1 to 18), which match the 21
        ' entries of each strRow array, indices 0 to 20.
        dgvTime.Columns.Add("colNo", Language.Main_lbNo_Text(intLang))
        dgvTime.Columns.Add("colName", Language.Main_lbName_Text(intLang))
        dgvTime.Columns.Add("colHonsu", Language.Main_lbHonsuA_Text(intLang))
        For i As Integer = 1 To 18
            dgvTime.Columns.Add("colSector" & i, i.ToString)
        Next
        ' Sorting is turned off so that the grid row index stays equal to the index into strFiles,
        ' which btToDUET uses.
        For Each col As DataGridViewColumn In dgvTime.Columns
            col.Width = 40
            col.SortMode = DataGridViewColumnSortMode.NotSortable
        Next
        dgvTime.Columns("colName").Width = 100

    End Sub

    ' 新規比較: .cve ファイルを選ぶ
    Private Sub btNew_Click(sender As Object, e As EventArgs) Handles btNew.Click
        Dim dialog As New OpenFileDialog
        dialog.InitialDirectory = Path.Combine(GetRegistry("MAIN_DIRECTORY"), FormMain.dtpFolderDate.Value.ToString("yyyyMMdd"))
        dialog.Filter = Language.Main_Load_Filter(intLang)
        dialog.Title = Language.Main_Load_Title(intLang)
        dialog.Multiselect = True
        If dialog.ShowDialog = DialogResult.OK Then SetFiles(dialog.FileNames)
    End Sub

    ' 読込: .cvt ファイルの .cve 一覧から表を作る
    Private Sub btLoad_Click(sender As Object, e As EventArgs) Handles btLoad.Click
        Dim dialog As New OpenFileDialog
        dialog.InitialDirectory = Path.Combine(GetRegistry("MAIN_DIRECTORY"), FormMain.dtpFolderDate.Value.ToString("yyyyMMdd"))
        dialog.Filter = Language.TimeSheet_Load_Filter(intLang)
        dialog.Title = Language.TimeSheet_Load_Title(intLang)
        ' A .cvt file holds one .cve path per line, as btSave writes it. SetFiles skips any line
        ' that does not end in .cve.
        If dialog.ShowDialog = DialogResult.OK Then SetFiles(File.ReadAllLines(dialog.FileName))
    End Sub

    ' 保存: .cve ファイルの一覧を .cvt ファイルに書く
    Private Sub btSave_Click(sender As Object, e As EventArgs) Handles btSave.Click
        Dim dialog As New SaveFileDialog
        dialog.InitialDirectory = Path.Combine(GetRegistry("MAIN_DIRECTORY"), FormMain.dtpFolderDate.Value.ToString("yyyyMMdd"))
        dialog.Filter = Language.TimeSheet_Save_Filter(intLang)
        dialog.Title = Language.TimeSheet_Save_Title(intLang)
        ' Only files that loaded without error are written, in table order, so the same table can
        ' be rebuilt with btLoad.
        If dialog.ShowDialog = DialogResult.OK Then File.WriteAllLines(dialog.FileName, strFiles)
    End Sub

    ' DUETで表示: 基準の選手を A、選択した行を B に読み込む
    Private Sub btToDUET_Click(sender As Object, e As EventArgs) Handles btToDUET.Click
        ' The base player goes to side A and the grid's current row to side B. The same file can
        ' be chosen for both.
        If cbBasePlayer.SelectedIndex < 0 Or dgvTime.CurrentRow Is Nothing Then Exit Sub
        FormMain.LoadCveA(strFiles(cbBasePlayer.SelectedIndex))
        FormMain.LoadCveB(strFiles(dgvTime.CurrentRow.Index))
        Me.Close()
    End Sub

    ''' <summary>
    ''' Reads each .cve file: No, Name and try (lines 26 to 28) and the sector times from the split
    ''' points (lines 1 to 19), each measured from the nearest earlier marked point as UpdateTime does.
    ''' Other files are skipped; a file that cannot be read gives M0040 and is left out of the table.
    ''' </summary>
    Private Sub SetFiles(ByVal Files As IEnumerable(Of String))
        strFiles = New List(Of String)
        strRows.Clear()
        ' 選択を外して表を空にする (Items.Clear では選択の変更が起きない)
        cbBasePlayer.SelectedIndex = -1
        cbBasePlayer.Items.Clear()

        For Each strFile As String In Files
            'Cve以外の拡張子はスキップ
            If Not Path.GetExtension(strFile).ToLower() = ".cve" Then Continue For
            ' Entries left unset stay Nothing, which VB compares equal to "", so the
            ' base-difference step treats them as missing sectors.
            Dim strRow(20) As String
            Try
                Dim strLines As New List(Of String)(File.ReadAllLines(strFile))
                ' Padding to 33 lines keeps the reads at indexes 1 to 28 in range for short files,
                ' and the padded lines count as empty.
                While strLines.Count < 33
                    strLines.Add("")
                End While
                strRow(0) = strLines(26)
                strRow(1) = strLines(27)
                strRow(2) = strLines(28)
                For i As Integer = 1 To 18
                    If strLines(i + 1) <> "" Then
                        Dim strBase As String = "0.0"
                        For j As Integer = i - 1 To 0 Step -1
                            If strLines(j + 1) <> "" Then
                                strBase = strLines(j + 1)
                                Exit For
                            End If
                        Next
                        ' A split value that is not numeric makes CDbl throw here, so the whole
                        ' file goes to the catch and is left out.
                        strRow(i + 2) = Format(CDbl(strLines(i + 1)) - CDbl(strBase), "0.000")
                    End If
                Next
            Catch ex As Exception
                ' 読めないファイルは表に入れない
                Common.ShowMsgBox(Language.Msg_M0040(intLang), intLang)
                Continue For
            End Try
            strFiles.Add(strFile)
            strRows.Add(strRow)
            cbBasePlayer.Items.Add(strRow(0) & " " & strRow(1) & " " & strRow(2))
        Next

        ' Setting the index raises SelectedIndexChanged, which fills the grid. When no file
        ' loaded, the earlier reset to -1 ran that handler with strRows already cleared, so the
        ' grid is left empty.
        If cbBasePlayer.Items.Count > 0 Then cbBasePlayer.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' The base player's row shows its sector times; every other row shows its difference from the
    ''' base player per sector, where both have that sector.
    ''' </summary>
    Private Sub cbBasePlayer_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbBasePlayer.SelectedIndexChanged
        Dim intBase As Integer = cbBasePlayer.SelectedIndex
        dgvTime.Rows.Clear()
        For r As Integer = 0 To strRows.Count - 1
            ' The row is cloned so that writing differences does not overwrite the stored times,
            ' which are needed again when another base player is chosen.
            Dim strRow() As String = CType(strRows(r).Clone(), String())
            If r <> intBase Then
                For i As Integer = 3 To 20
                    ' If the base has 10.200 and this row has 9.950, the cell shows -0.250. If
                    ' either side lacks the sector, the cell is blank.
                    If strRow(i) <> "" And strRows(intBase)(i) <> "" Then
                        strRow(i) = Format(CDbl(strRow(i)) - CDbl(strRows(intBase)(i)), "0.000")
                    Else
                        strRow(i) = ""
                    End If
                Next
            End If
            dgvTime.Rows.Add(strRow)
        Next
    End Sub

End Class
End Namespace
