' Collects video files in the working folder named by the MAIN_DIRECTORY registry value, shows one
' row per video with its thumbnail, and starts a hidden batch conversion for each one. Showing the
' form, dropping files, adding files and deleting a row all end in CreateThumbNail. It clears the
' panel and starts CreateThumbNail.bat, whose Exited event runs Exit_CreateThumbNail on the UI
' thread to rebuild the rows from a fresh folder listing. Each row's controls carry the file name
' in their Name, with a prefix per control, so that handlers can recover which file they act on.
' Conversion runs ConvertAVI once per video, records the process ids in the current FormWaitDialog
' and counts running processes in intConvertRunning, and Exit_ConvertVideo closes both forms once
' that count reaches zero.
Imports System
Imports System.IO
Imports System.Diagnostics

Namespace DUET
Public Class FormSelectVideo

    ''' <summary>
    ''' Created anew by btConvertAll_Click and ThumbNails_Cap_Click, with its two arrays sized,
    ''' before any ConvertAVI call, because ConvertAVI writes into those arrays; Exit_ConvertVideo
    ''' closes and disposes it.
    ''' </summary>
    Dim cFormWaitDialog As FormWaitDialog
    ''' <summary>
    ''' Set once in Load: a LANGUAGE registry value of "E" selects LANG_EN and any other value
    ''' selects LANG_JP; every Language lookup and message box takes it.
    ''' </summary>
    Dim intLang As Integer = 0
    ' 終了イベント未着の変換プロセス数
    Dim intConvertRunning As Integer = 0
    ' 最後に起動したサムネイル生成プロセス
    Dim cThumbNailProc As Process

    ''' <summary>
    ''' Form読込イベント
    ''' </summary>
    ''' <param name="sender">イベント発生元オブジェクト</param>
    ''' <param name="e">イベント引数</param>
    ''' <remarks></remarks>
    Private Sub FormSelectVideo_Load(ByVal sender As System.Object, _
                                          ByVal e As System.EventArgs) Handles MyBase.Load

        ' 表示言語設定
        intLang = If(GetRegistry("LANGUAGE") <> "E", Constant.LANG_JP, Constant.LANG_EN)
        ' 言語指定に対応するフォームテキストを設定する
        Me.Text = Language.SelectVideo_Form_Text(intLang)
        lbMsg1.Text = Language.SelectVideo_lbMsg1_Text(intLang)
        lbMsg2.Text = Language.SelectVideo_lbMsg2_Text(intLang)

        btFileAdd.Text = Language.SelectVideo_btFileAdd_Text(intLang)
        btConvertAll.Text = Language.SelectVideo_btConvertAll_Text(intLang)

        'コントロールにつけるToolTipコンポーネントのインスタンスを生成
        Dim toolTip1 As New ToolTip()

        '表示するまでの時間
        toolTip1.InitialDelay = 200

        'マウスポインタが移動してから、新しいToolTipを表示するまでの時間
        '（同一コントロール内移動時）
        toolTip1.ReshowDelay = 1000

        '表示する時間
        toolTip1.AutoPopDelay = 10000

        'ToolTipを表示するかどうか
        toolTip1.ShowAlways = False

        'コントロールにToolTipを設定する
        '一つのToolTipコンポーネントで、複数のコントロールにToolTipを設定可能
        toolTip1.SetToolTip(btFileAdd, Language.SelectVideo_btFileAdd_ToolTip(intLang))

    End Sub

    ''' <summary>
    ''' Form表示完了イベント(サムネイル生成呼出し)
    ''' </summary>
    ''' <param name="sender">イベント発生元オブジェクト</param>
    ''' <param name="e">イベント引数</param>
    ''' <remarks></remarks>
    Private Sub FormSelectVideo_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        'サムネイル生成
        CreateThumbNail()

    End Sub

    ''' <summary>
    ''' Form終了イベント
    ''' </summary>
    ''' <param name="sender">イベント発生元オブジェクト</param>
    ''' <param name="e">イベント引数</param>
    ''' <remarks>A thumbnail run that is still going is released, so that its end is not sent to
    ''' the closed form.</remarks>
    Private Sub FormSelectVideo_FormClosed(ByVal sender As Object, _
                                           ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        ' Only the process last stored by CreateThumbNail is held here; the field is Nothing if no
        ' thumbnail run was ever started.
        If cThumbNailProc IsNot Nothing Then cThumbNailProc.Dispose()

    End Sub

    ''' <summary>
    ''' ドラック中イベント(Drop許可判定)
    ''' </summary>
    ''' <param name="sender">イベント発生元オブジェクト</param>
    ''' <param name="e">イベント引数</param>
    ''' <remarks></remarks>
    Private Sub FormSelectVideo_DragEnter(ByVal sender As Object, _
                                          ByVal e As System.Windows.Forms.DragEventArgs) _
                                          Handles Me.DragEnter

        Dim fileGiven() As String

        Dim i As Integer

        'ドラッグされたデータ形式を調べ、ファイルのみ受け付ける
        If e.Data.GetDataPresent(DataFormats.FileDrop) = False Then
            ' ファイル以外ここで終了します。
            Exit Sub
        End If

        ' Full paths of every dropped item; one item that is not acceptable rejects the whole
        ' drop, so DragDrop only ever sees an all-accepted set.
        fileGiven = CType(e.Data.GetData(DataFormats.FileDrop), String())

        ' ファイル数分処理
        For i = 0 To fileGiven.Length - 1
            ' A dropped folder fails File.Exists, so a selection that includes a folder is refused
            ' entirely.
            If Not File.Exists(fileGiven(i)) Then
                '指定ファイル以外を無効とする
                e.Effect = DragDropEffects.None
                ' Leaving with Effect None means the cursor shows no-drop and DragDrop is not
                ' raised for this drag.
                Exit Sub
            ElseIf Not fileGiven(i).ToLower().EndsWith("mts") And _
                    Not fileGiven(i).ToLower().EndsWith("m2ts") And _
                    Not fileGiven(i).ToLower().EndsWith("mp4") And _
                    Not fileGiven(i).ToLower().EndsWith("mov") And _
                    Not fileGiven(i).ToLower().EndsWith("mpeg") And _
                    Not fileGiven(i).ToLower().EndsWith("mpg") Then
                '指定ファイル以外を無効とする
                e.Effect = DragDropEffects.None
                ' The test lowers the whole path and matches its ending without the dot, so
                ' "CLIP.MP4" passes through "mp4" and "a.m2ts" already passes on "mts".
                Exit Sub

            End If
        Next

        ' Reached only when every item is an existing file with one of the six accepted endings.
        e.Effect = DragDropEffects.Copy

    End Sub

    ''' <summary>
    ''' ドラック&Dropイベント(ファイルコピー処理及びサムネイル生成呼出し)
    ''' </summary>
    ''' <param name="sender">イベント発生元オブジェクト</param>
    ''' <param name="e">イベント引数</param>
    ''' <remarks></remarks>
    Private Sub FormSelectVideo_DragDrop(ByVal sender As Object, _
                                         ByVal e As System.Windows.Forms.DragEventArgs) _
                                         Handles Me.DragDrop

        Dim fileGiven() As String
        Dim strFileName As String
        Dim i As Integer

        ' The list is hidden and conversion disabled before copying; Exit_CreateThumbNail makes
        ' the panel visible again once the new thumbnails are read.
        pnVideoList.Visible = False
        btConvertAll.Enabled = False
        ' Repaints immediately, because the copy loop below blocks the UI thread until it is done.
        Me.Refresh()

        ' ドロップされたファイルを一括で取得
        fileGiven = CType(e.Data.GetData(DataFormats.FileDrop), String())

        ' ファイル数分処理
        For i = 0 To fileGiven.Length - 1

            ' Only the name is kept, so two dropped files with the same name from different
            ' folders go to the same target and the later one overwrites the earlier.
            strFileName = Path.GetFileName(fileGiven(i))

            ' ファイルコピー (A file already in the work folder is not copied onto itself, which
            ' would empty it. One that cannot be copied, e.g. a locked one, is reported and the
            ' others are still copied.)
            Try
                If Path.GetFullPath(fileGiven(i)) <> Path.GetFullPath(Path.Combine(GetRegistry("MAIN_DIRECTORY"), strFileName)) Then
                    ' Overwrite is True, so a same-named file already in the working folder is
                    ' replaced.
                    File.Copy(fileGiven(i), Path.Combine(GetRegistry("MAIN_DIRECTORY"), strFileName), True)
                End If
            Catch ex As Exception
                ' One message per file that fails; the loop continues with the next file.
                ShowMsgBox(Language.Msg_M0040(intLang), intLang)
            End Try

        Next

        'サムネイル生成
        CreateThumbNail()

    End Sub

    ''' <summary>
    ''' 動画ファイル追加ボタン押下処理(ファイルコピー処理及びサムネイル生成呼出し)
    ''' </summary>
    ''' <param name="sender">イベント発生元オブジェクト</param>
    ''' <param name="e">イベント引数</param>
    ''' <remarks></remarks>
    Private Sub btFileAdd_Click(ByVal sender As System.Object, _
                                ByVal e As System.EventArgs) Handles btFileAdd.Click

        ' A file that cannot be copied is reported and the list is still rebuilt. Any other
        ' exception here is swallowed, which skips CreateThumbNail.
        Try

            ' Multiselect is set below, so FileNames can hold several paths.
            Dim dlg As New OpenFileDialog()
            Dim strInitDir As String
            ' 起動ディレクトリの指定
            strInitDir = Environment.GetFolderPath(Environment.SpecialFolder.MyComputer)

            'タイトルを設定する
            dlg.Title = Language.SelectVideo_File_Title(intLang)
            'フィルタを設定する
            dlg.Filter = Language.SelectVideo_File_Filter(intLang) & "(*.mts;*.m2ts;*.mp4;*.mov;*.mpeg;*.mpg)|*.mts;*.m2ts;*.mp4;*.mov;*.mpeg;*.mpg"
            '何番目のフィルタを最初に選択するのかを指定する
            dlg.FilterIndex = 2
            '起動ディレクトリの指定
            dlg.InitialDirectory = strInitDir
            'ダイアログボックスを閉じる前に現在のディレクトリを復元するようにする
            dlg.RestoreDirectory = True
            '[Multiselect]で複数のファイルが選択できるようにする
            dlg.Multiselect = True

            ' ＯＫボタンがクリックされたとき、選択されたファイルをコピーする
            If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then

                ' Same preparation as a drop: hide the list, block conversion and repaint before
                ' the blocking copy loop.
                pnVideoList.Visible = False
                btConvertAll.Enabled = False
                Me.Refresh()

                Dim strFile As String
                ' 選択されたすべてのファイル名に対し処理を行う
                For Each strFile In dlg.FileNames

                    Dim strFileName As String
                    ' As on a drop, only the file name decides the target in the working folder.
                    strFileName = Path.GetFileName(strFile)

                    ' ファイルコピー (as on a drop)
                    Try
                        ' GetFullPath normalizes both sides, so "C:\Work\.\a.mp4" and
                        ' "C:\Work\a.mp4" compare equal and the copy onto itself is skipped.
                        If Path.GetFullPath(strFile) <> Path.GetFullPath(Path.Combine(GetRegistry("MAIN_DIRECTORY"), strFileName)) Then
                            File.Copy(strFile, Path.Combine(GetRegistry("MAIN_DIRECTORY"), strFileName), True)
                        End If
                    Catch ex As Exception
                        ShowMsgBox(Language.Msg_M0040(intLang), intLang)
                    End Try

                Next strFile

            End If

            ' Runs whether the dialog returned OK or was cancelled, so cancelling still blocks the
            ' UI for one second and rebuilds the list.
            System.Threading.Thread.Sleep(1000)

            'サムネイル生成
            CreateThumbNail()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' 変換開始ボタン押下処理(変換処理呼出し)
    ''' </summary>
    ''' <param name="sender">イベント発生元オブジェクト</param>
    ''' <param name="e">イベント引数</param>
    ''' <remarks></remarks>
    Private Sub btConvertAll_Click(ByVal sender As System.Object, _
                                   ByVal e As System.EventArgs) Handles btConvertAll.Click

        Dim strFiles() As String
        Dim intCnt As Integer
        Dim strFileName As String
        ' A new wait dialog per click; its arrays are sized to every entry in the working folder,
        ' not just the videos.
        cFormWaitDialog = New FormWaitDialog

        'ファイル名取得
        strFiles = System.IO.Directory.GetFiles(GetRegistry("MAIN_DIRECTORY"), "*")
        '変換プロセスユニークID取得用配列
        ReDim cFormWaitDialog.intConvertProc(0 To strFiles.Length - 1)
        '変換プロセス書込みファイル名用配列
        ReDim cFormWaitDialog.strConvertFile(0 To strFiles.Length - 1)

        'ファイル名分繰返し変換
        For intCnt = 0 To strFiles.Length - 1

            'ファイル名抽出
            strFileName = System.IO.Path.GetFileName(strFiles(intCnt))

            ' Uses the real extension with its dot, which is stricter than the suffix test in
            ' DragEnter; non-video entries leave their array slots at 0 and Nothing.
            If Path.GetExtension(strFileName).ToLower = ".mts" Or _
               Path.GetExtension(strFileName).ToLower = ".m2ts" Or _
               Path.GetExtension(strFileName).ToLower = ".mp4" Or _
               Path.GetExtension(strFileName).ToLower = ".mov" Or _
               Path.GetExtension(strFileName).ToLower = ".mpeg" Or _
               Path.GetExtension(strFileName).ToLower = ".mpg" Then

                ' True only when the video is the last entry of the listing; if the last entry is
                ' some other file, every call gets False.
                If intCnt = strFiles.Length - 1 Then
                    '最終レコードで次の処理でサムネイル取得を行う
                    Call ConvertAVI(strFileName, intCnt, True)
                Else
                    '最終レコードでない場合
                    Call ConvertAVI(strFileName, intCnt, False)
                End If

            End If

        Next

        ' The form is hidden but not closed, so the Exited events that ConvertAVI routes through
        ' it can still be delivered while the modal dialog runs its message loop.
        Me.Hide()
        '全データの変換終了を待つ
        cFormWaitDialog.Timer1.Interval = strFiles.Length * 1000
        ' Blocks until Exit_ConvertVideo closes the dialog.
        cFormWaitDialog.ShowDialog()

    End Sub

    ''' <summary>
    ''' ファイル変換処理
    ''' </summary>
    ''' <param name="FileName">対象ファイル</param>
    ''' <param name="Cnt">カウンタ</param>
    ''' <param name="ExitEvent">サムネイル処理フラグ</param>
    ''' <remarks></remarks>
    Private Sub ConvertAVI(ByVal FileName As String, _
                           ByVal Cnt As Integer, _
                           Optional ByVal ExitEvent As Boolean = True)

        Dim cproc As Process
        Dim strModule As String
        Dim strSaveDirectory As String
        Dim strVideoBackup As String
        Dim strThumbsDirectory As String
        Dim strNewFileName As String
        Dim strSource As String
        Dim strDestination As String
        Dim strThumbNails As String

        '処理対象日のディレクトリ
        strSaveDirectory = Path.Combine(GetRegistry("MAIN_DIRECTORY"), FormMain.dtpFolderDate.Value.ToString("yyyyMMdd"))
        ' The dated subfolder is named from FormMain's date picker as eight digits, year then
        ' month then day; CreateDirectory also builds any missing parents.
        If System.IO.Directory.Exists(strSaveDirectory) = False Then System.IO.Directory.CreateDirectory(strSaveDirectory)

        'サムネイル格納ディレクトリ
        strThumbsDirectory = Path.Combine(strSaveDirectory, Constant.THUMBNAIL_DIR_NAME)
        If System.IO.Directory.Exists(strThumbsDirectory) = False Then System.IO.Directory.CreateDirectory(strThumbsDirectory)

        'バックアップ用のディレクトリ
        strVideoBackup = Path.Combine(GetRegistry("MAIN_DIRECTORY"), Constant.BACKUP_DIR_NAME)
        If System.IO.Directory.Exists(strVideoBackup) = False Then System.IO.Directory.CreateDirectory(strVideoBackup)

        'ファイル名を指定する
        strNewFileName = ""
        ' Searches nested controls for the row text box named "tb" plus the file name, as created
        ' in Exit_CreateThumbNail; with no such row the new name stays empty.
        Dim TextBoxes() As Control = Me.Controls.Find("tb" & FileName, True)
        If TextBoxes.Length > 0 Then strNewFileName = CType(TextBoxes(0), TextBox).Text

        strSource = Path.Combine(GetRegistry("MAIN_DIRECTORY"), FileName)
        ' With "clip.mp4" and an empty box the outputs are "clip.mp4.avi" and "clip.mp4.jpg",
        ' keeping the source extension; with the box holding "A01" they are "A01.avi" and
        ' "A01.jpg".
        If strNewFileName = "" Then
            'ファイル名未設定の場合、元ファイル名を設定
            strDestination = Path.Combine(strSaveDirectory, FileName & ".avi")
            strThumbNails = Path.Combine(strThumbsDirectory, FileName & ".jpg")
        Else
            'ファイル名設定済の場合、対象IDを設定
            strDestination = Path.Combine(strSaveDirectory, strNewFileName & ".avi")
            strThumbNails = Path.Combine(strThumbsDirectory, strNewFileName & ".jpg")
        End If

        ' The batch files are looked up in the "Module" folder beside the running executable,
        ' which is also their working directory.
        strModule = Path.GetDirectoryName(Application.ExecutablePath)
        cproc = New Process()

        ' パラメータを設定する
        cproc.StartInfo.WorkingDirectory = Path.Combine(strModule, "Module")
        cproc.StartInfo.FileName = Path.Combine(strModule, "Module", "ConvertVideo.bat")
        ' Five arguments in fixed order: source, destination, the VIDEO_QUALITY registry value as
        ' stored, backup folder, thumbnail path; each is double-quoted so a path with spaces stays
        ' one argument.
        cproc.StartInfo.Arguments = _
            """" & strSource & """ " _
            & """" & strDestination & """ " _
            & """" & GetRegistry("VIDEO_QUALITY") & """ " _
            & """" & strVideoBackup & """ " _
            & """" & strThumbNails & """"
        cproc.StartInfo.WindowStyle = ProcessWindowStyle.Hidden

        ' 終了時に発生するイベントハンドラを登録する
        cproc.SynchronizingObject = Me
        ' SynchronizingObject is set before Start so that Exit_ConvertVideo runs on this form's UI
        ' thread and may touch the forms directly.
        AddHandler cproc.Exited, AddressOf Exit_ConvertVideo
        ' Without this the Exited event is never raised and the forms would never close.
        cproc.EnableRaisingEvents = True

        ' 別のプロセスを起動する
        cproc.Start()
        ' Counted only after Start returns; if Start throws, the count is not raised and the
        ' exception leaves this method before any id is recorded.
        intConvertRunning += 1

        '変換プロセスユニークID取得
        cFormWaitDialog.intConvertProc(Cnt) = cproc.Id
        ' The slot index is the file's position in the folder listing, so it lines up with the
        ' array sizes set by the caller.
        cFormWaitDialog.strConvertFile(Cnt) = FileName

    End Sub

    ''' <summary>
    ''' 変換終了イベント
    ''' </summary>
    ''' <param name="sender">イベント発生元オブジェクト</param>
    ''' <param name="e">イベント引数</param>
    ''' <remarks></remarks>
    Private Sub Exit_ConvertVideo(ByVal sender As Object, _
                                  ByVal e As System.EventArgs)

        Dim intCnt As Integer
        Dim cproc As Process

        ' Every started conversion raises this event once. The forms close only at the last one,
        ' so that no later event is sent to a disposed form.
        intConvertRunning -= 1
        ' With three conversions started, the first two events only lower the count to 2 and then
        ' 1; the third reaches the check below.
        If intConvertRunning > 0 Then Exit Sub

        '全てのプロセス終了チェック
        For intCnt = 0 To cFormWaitDialog.intConvertProc.Length - 1

            Try

                ' GetProcessById throws when no process with that id is running; the empty Catch
                ' treats that slot as finished.
                cproc = Process.GetProcessById(cFormWaitDialog.intConvertProc(intCnt))

                If cproc Is Nothing Then
                ElseIf cproc.HasExited = False Then
                    '終了していないプロセスがある場合、終了しない
                    Exit Sub
                End If

            Catch ex As Exception

            End Try

        Next

        ' The wait dialog is closed first so ShowDialog in the click handler returns, then this
        ' form is closed and disposed.
        cFormWaitDialog.Close()
        cFormWaitDialog.Dispose()
        Me.Close()
        Me.Dispose()

    End Sub

    ''' <summary>
    ''' サムネイル生成処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub CreateThumbNail()

        Dim cproc As Process
        Dim strModule As String

        ' Both buttons stay disabled until Exit_CreateThumbNail runs; conversion is re-enabled
        ' there only if at least one video row was built.
        btFileAdd.Enabled = False
        btConvertAll.Enabled = False

        ' Sized to the current control count; an empty panel gives an empty array and the loop
        ' below does nothing.
        Dim objOldControls(pnVideoList.Controls.Count - 1) As Control
        ' Copied out first because Clear only detaches the controls from the panel without
        ' disposing them.
        pnVideoList.Controls.CopyTo(objOldControls, 0)
        pnVideoList.Controls.Clear()
        ' The old rows are disposed, with the thumbnails' images that keep their jpeg files open.
        For Each objOld As Control In objOldControls
            If TypeOf objOld Is PictureBox AndAlso CType(objOld, PictureBox).Image IsNot Nothing Then CType(objOld, PictureBox).Image.Dispose()
            objOld.Dispose()
        Next
        ' The message label was disposed with the old rows above, so a fresh one is created and
        ' put back in the field used by Exit_CreateThumbNail.
        lbPanelMsg = New System.Windows.Forms.Label
        lbPanelMsg.Name = "lbPanelMsg"
        lbPanelMsg.Size = New System.Drawing.Size(200, 20)
        lbPanelMsg.Location = New System.Drawing.Point(20, 200)
        lbPanelMsg.Text = Language.SelectVideo_lbPanelMsg1_Text(intLang)
        lbPanelMsg.Visible = True
        pnVideoList.Controls.Add(lbPanelMsg)

        strModule = Path.GetDirectoryName(Application.ExecutablePath)
        cproc = New Process()

        ' パラメータを設定する
        cproc.StartInfo.WorkingDirectory = Path.Combine(strModule, "Module")
        cproc.StartInfo.FileName = Path.Combine(strModule, "Module", "CreateThumbNail.bat")
        cproc.StartInfo.Arguments = """" & GetRegistry("MAIN_DIRECTORY") & """"
        cproc.StartInfo.WindowStyle = ProcessWindowStyle.Hidden

        ' 終了時に発生するイベントハンドラを登録する
        cproc.SynchronizingObject = Me
        ' Exit_CreateThumbNail takes no parameters; VB's relaxed delegate conversion lets it still
        ' handle Exited.
        AddHandler cproc.Exited, AddressOf Exit_CreateThumbNail
        cproc.EnableRaisingEvents = True
        ' Stored before Start so FormClosed can dispose it; each call overwrites the previous
        ' reference.
        cThumbNailProc = cproc

        ' 別のプロセスを起動する
        cproc.Start()

    End Sub

    ''' <summary>
    ''' サムネイル生成終了イベント(サムネイル表示処理)
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Exit_CreateThumbNail()

        Dim intCnt As Integer

        Dim ThumbNails() As PictureBox
        Dim FileNames() As Label
        Dim Sizes() As Label
        Dim Dates() As Label
        Dim Mark() As Label
        Dim Dels() As Button
        Dim Caps() As Button
        Dim Avis() As TextBox
        Dim strFiles() As String

        ' On an exception the panel shows the third message, while the buttons stay disabled and
        ' the panel keeps the visibility it had before.
        Try

            '表示した動画ファイル数
            Dim intVideoCnt As Integer = 0

            ' A new ToolTip for each rebuild, shared by every row's text box.
            Dim toolTip1 As New ToolTip()
            '表示するまでの時間
            toolTip1.InitialDelay = 200

            'マウスポインタが移動してから、新しいToolTipを表示するまでの時間
            '（同一コントロール内移動時）
            toolTip1.ReshowDelay = 1000

            '表示する時間
            toolTip1.AutoPopDelay = 10000

            'ToolTipを表示するかどうか
            toolTip1.ShowAlways = False

            ' The rows are rebuilt from a fresh listing of the folder's top level, not from any
            ' list the form keeps, so files copied or deleted outside the form also show.
            strFiles = System.IO.Directory.GetFiles(GetRegistry("MAIN_DIRECTORY"), "*")

            ' Every array is sized to all folder entries; slots for non-video files stay Nothing
            ' and are passed to AddRange with the rest.
            ReDim ThumbNails(0 To strFiles.Length - 1)
            ReDim FileNames(0 To strFiles.Length - 1)
            ReDim Dates(0 To strFiles.Length - 1)
            ReDim Sizes(0 To strFiles.Length - 1)
            ReDim Mark(0 To strFiles.Length - 1)
            ReDim Dels(0 To strFiles.Length - 1)
            ReDim Caps(0 To strFiles.Length - 1)
            ReDim Avis(0 To strFiles.Length - 1)

            Dim strFileName As String

            'サムネイル生成アイコン設定
            For intCnt = 0 To ThumbNails.Length - 1

                strFileName = System.IO.Path.GetFileName(strFiles(intCnt))

                If Path.GetExtension(strFileName).ToLower = ".mts" Or _
                   Path.GetExtension(strFileName).ToLower = ".m2ts" Or _
                   Path.GetExtension(strFileName).ToLower = ".mp4" Or _
                   Path.GetExtension(strFileName).ToLower = ".mov" Or _
                   Path.GetExtension(strFileName).ToLower = ".mpeg" Or _
                   Path.GetExtension(strFileName).ToLower = ".mpg" Then

                    ' デザイン設定
                    ThumbNails(intCnt) = New System.Windows.Forms.PictureBox
                    FileNames(intCnt) = New System.Windows.Forms.Label
                    Dates(intCnt) = New System.Windows.Forms.Label
                    Sizes(intCnt) = New System.Windows.Forms.Label
                    Mark(intCnt) = New System.Windows.Forms.Label
                    Dels(intCnt) = New System.Windows.Forms.Button
                    Caps(intCnt) = New System.Windows.Forms.Button
                    Avis(intCnt) = New System.Windows.Forms.TextBox

                    ' 表示設定
                    ThumbNails(intCnt).Size = New System.Drawing.Size(160, 90)
                    ' The row position uses the folder index, not the video count: with entries
                    ' "a.txt" and "b.mp4", b.mp4's row starts at y = 110, leaving a 100-pixel gap.
                    ThumbNails(intCnt).Location = New System.Drawing.Point(10, intCnt * 100 + 10)
                    ThumbNails(intCnt).SizeMode = PictureBoxSizeMode.StretchImage
                    AddHandler ThumbNails(intCnt).Click, AddressOf ThumbNails_Image_Click    ' ./動画確認
                    ThumbNails(intCnt).Cursor = Windows.Forms.Cursors.Hand
                    ' ThumbNails_Image_Click strips the two-character "pb" prefix to get the file
                    ' name back.
                    ThumbNails(intCnt).Name = "pb" & strFileName

                    ' サムネールファイル読込
                    If System.IO.File.Exists(IO.Path.Combine(GetRegistry("MAIN_DIRECTORY"), "_ThumbTemp", strFileName & ".jpeg")) = True Then
                        ' Image.FromFile keeps the jpeg open until the image is disposed, which is
                        ' why CreateThumbNail disposes each PictureBox's image before rebuilding.
                        ThumbNails(intCnt).Image = Image.FromFile(IO.Path.Combine(GetRegistry("MAIN_DIRECTORY"), "_ThumbTemp", strFileName & ".jpeg"))
                    Else
                        'サムネイルファイルが存在しない場合
                        ThumbNails(intCnt).BorderStyle = BorderStyle.FixedSingle
                    End If

                    ' ファイル名
                    FileNames(intCnt).Text = strFileName
                    FileNames(intCnt).Size = New System.Drawing.Size(165, 17)
                    FileNames(intCnt).Location = New System.Drawing.Point(170, intCnt * 100 + 10)


                    ' A small ">" label just left of the name text box on the same row.
                    Mark(intCnt).Size = New System.Drawing.Size(12, 15)
                    Mark(intCnt).Location = New System.Drawing.Point(172, intCnt * 100 + 32)
                    Mark(intCnt).Text = ">"
                    Mark(intCnt).Font = New System.Drawing.Font(Mark(intCnt).Font.FontFamily, 8, Mark(intCnt).Font.Style)

                    Avis(intCnt).Size = New System.Drawing.Size(168, 20)
                    Avis(intCnt).Location = New System.Drawing.Point(184, intCnt * 100 + 28)
                    ' This Name is what ConvertAVI searches for to read the user's output name.
                    Avis(intCnt).Name = "tb" & strFileName
                    AddHandler Avis(intCnt).TextChanged, AddressOf ThumbNails_Filename_Changed

                    'コントロールにToolTipを設定する
                    '一つのToolTipコンポーネントで、複数のコントロールにToolTipを設定可能
                    toolTip1.SetToolTip(Avis(intCnt), Language.SelectVideo_btFileName_ToolTip(intLang))

                    ' ファイル更新日時
                    Dates(intCnt).Size = New System.Drawing.Size(115, 17)
                    Dates(intCnt).Location = New System.Drawing.Point(172, intCnt * 100 + 58)

                    ' ファイルサイズ
                    Sizes(intCnt).Size = New System.Drawing.Size(80, 18)
                    Sizes(intCnt).Location = New System.Drawing.Point(172, intCnt * 100 + 78)

                    Dels(intCnt).Size = New System.Drawing.Size(40, 22)
                    Dels(intCnt).Location = New System.Drawing.Point(311, intCnt * 100 + 79)
                    Dels(intCnt).Text = Language.SelectVideo_btDel_Text(intLang)
                    ' The delete button's Name is the bare file name, which ThumbNails_Del_Click
                    ' uses directly as the path inside the working folder.
                    Dels(intCnt).Name = strFileName
                    Dels(intCnt).BackColor = Color.LightGray
                    Dels(intCnt).FlatStyle = FlatStyle.Flat
                    Dels(intCnt).Cursor = Windows.Forms.Cursors.Hand
                    AddHandler Dels(intCnt).Click, AddressOf ThumbNails_Del_Click

                    Caps(intCnt).Size = New System.Drawing.Size(40, 22)
                    Caps(intCnt).Location = New System.Drawing.Point(266, intCnt * 100 + 79)
                    Caps(intCnt).Text = Language.SelectVideo_btCap_Text(intLang)
                    ' The three-character "cap" prefix is removed again with Substring(3) in
                    ' ThumbNails_Cap_Click.
                    Caps(intCnt).Name = "cap" & strFileName
                    Caps(intCnt).BackColor = Color.LightCoral
                    Caps(intCnt).FlatStyle = FlatStyle.Flat
                    Caps(intCnt).Cursor = Windows.Forms.Cursors.Hand
                    AddHandler Caps(intCnt).Click, AddressOf ThumbNails_Cap_Click

                    ' If the file info cannot be read, the date and size stay empty but the row is
                    ' still shown and counted.
                    Try

                        Dim myFi As System.IO.FileInfo
                        'ファイル情報の取得
                        myFi = New System.IO.FileInfo(Path.Combine(GetRegistry("MAIN_DIRECTORY"), strFileName))

                        ' 更新日時
                        Dates(intCnt).Text = myFi.LastWriteTime
                        ' ファイルサイズ
                        Sizes(intCnt).Text = (myFi.Length / (1000 * 1000)).ToString("#,0.##") & " MB"

                    Catch ex As Exception

                    End Try

                    ' Counts built rows; it decides below whether conversion is allowed.
                    intVideoCnt += 1

                End If
            Next

            ' Panelに追加
            pnVideoList.Controls.AddRange(ThumbNails)
            ' The rows' controls are added by kind after the loop, so the panel is only filled
            ' once every row has been built.
            pnVideoList.Controls.AddRange(FileNames)
            pnVideoList.Controls.AddRange(Dates)
            pnVideoList.Controls.AddRange(Sizes)
            pnVideoList.Controls.AddRange(Mark)
            pnVideoList.Controls.AddRange(Dels)
            pnVideoList.Controls.AddRange(Caps)
            pnVideoList.Controls.AddRange(Avis)

            ' With no video in the folder, the second message replaces the first and conversion
            ' stays disabled.
            If intVideoCnt = 0 Then
                lbPanelMsg.Text = Language.SelectVideo_lbPanelMsg2_Text(intLang)
                lbPanelMsg.Visible = True
            Else
                btConvertAll.Enabled = True
                lbPanelMsg.Visible = False
            End If
            ' File adding is re-enabled in both branches so the user can add videos to an empty
            ' folder.
            btFileAdd.Enabled = True
            pnVideoList.Visible = True

        Catch ex As Exception

            ' The label created in CreateThumbNail is reused for the error text.
            lbPanelMsg.Text = Language.SelectVideo_lbPanelMsg3_Text(intLang)
            lbPanelMsg.Visible = True

        End Try

    End Sub

    ''' <summary>
    ''' 選択解除ボタン押下イベント(ファイル削除処理)
    ''' </summary>
    ''' <param name="sender">イベント発生元オブジェクト</param>
    ''' <param name="e">イベント引数</param>
    ''' <remarks></remarks>
    Private Sub ThumbNails_Del_Click(ByVal sender As Object, _
                                        ByVal e As System.EventArgs)

        ' The prompt is the file name followed by the confirmation text; only a confirmed answer
        ' deletes the file from the working folder.
        If ShowConfirm(CType(sender, Button).Name & Language.Msg_C0040(intLang), intLang) = False Then
            'キャンセル時
        Else
            ' ファイル削除
            File.Delete(Path.Combine(GetRegistry("MAIN_DIRECTORY"), CType(sender, Button).Name))
            ' 再度サムネールを生成する
            System.Threading.Thread.Sleep(500)
            ' The half-second wait comes before the rebuild, which lists the folder again without
            ' the deleted file.
            CreateThumbNail()
        End If

    End Sub

    ''' <summary>
    ''' Capボタン押下イベント(ビデオ切り出し処理呼出し)
    ''' </summary>
    ''' <param name="sender">イベント発生元オブジェクト</param>
    ''' <param name="e">イベント引数</param>
    ''' <remarks></remarks>
    Private Sub ThumbNails_Cap_Click(ByVal sender As Object, _
                                     ByVal e As System.EventArgs)

        Dim strFileName As String

        ' The button Name minus its "cap" prefix is the source file name, used both in the prompt
        ' and for the conversion.
        If ShowConfirm(CType(sender, Button).Name.Substring(3) & Language.Msg_C0070(intLang), intLang) = True Then

            ' Arrays of two slots: only slot 0 is filled by the single ConvertAVI call, and slot 1
            ' keeps 0 and Nothing.
            cFormWaitDialog = New FormWaitDialog
            '変換プロセスユニークID取得用配列(決め打ち)
            ReDim cFormWaitDialog.intConvertProc(0 To 1)
            '変換プロセス書込みファイル名用配列(決め打ち)
            ReDim cFormWaitDialog.strConvertFile(0 To 1)

            strFileName = CType(sender, Button).Name.Substring(3)

            ' Rows, and so Cap buttons, exist only for files with these six extensions, so a
            ' button created by Exit_CreateThumbNail passes this test.
            If Path.GetExtension(strFileName).ToLower = ".mts" Or _
                Path.GetExtension(strFileName).ToLower = ".m2ts" Or _
                Path.GetExtension(strFileName).ToLower = ".mp4" Or _
                Path.GetExtension(strFileName).ToLower = ".mov" Or _
                Path.GetExtension(strFileName).ToLower = ".mpeg" Or _
                Path.GetExtension(strFileName).ToLower = ".mpg" Then

                ' Index 0 matches the first slot sized above; the wait dialog's timer is set to
                ' one second for this single file.
                Call ConvertAVI(strFileName, 0, True)

            End If

            Me.Hide()
            '全データの変換終了を待つ
            cFormWaitDialog.Timer1.Interval = 1000
            ' As in btConvertAll_Click, the form stays hidden until Exit_ConvertVideo closes both
            ' forms.
            cFormWaitDialog.ShowDialog()

        End If

    End Sub

    ''' <summary>
    ''' Checks each edit of a row's output-name box against the characters that may not appear in a
    ''' file name, such as "\" or ":".
    ''' </summary>
    Private Sub ThumbNails_Filename_Changed(ByVal sender As Object, _
                                            ByVal e As System.EventArgs)

        Dim strText As String = CType(sender, TextBox).Text

        If strText.IndexOfAny(Path.GetInvalidFileNameChars()) >= 0 Then
            ShowMsgBox(Language.Msg_M0140(intLang), intLang)
            ' Clearing the box raises TextChanged again, which finds nothing invalid and returns;
            ' an empty box makes ConvertAVI use the source name.
            CType(sender, TextBox).Text = ""
        End If

    End Sub

    ''' <summary>
    ''' ThumbNailイメージクリック押下イベント
    ''' </summary>
    ''' <param name="sender">イベント発生元オブジェクト</param>
    ''' <param name="e">イベント引数</param>
    ''' <remarks></remarks>
    Private Sub ThumbNails_Image_Click(ByVal sender As Object, _
                                        ByVal e As System.EventArgs)

        ' Opens the video file with whatever program the shell associates with it; any failure to
        ' start it is ignored.
        Try

            Call System.Diagnostics.Process.Start( _
                IO.Path.Combine(GetRegistry("MAIN_DIRECTORY"), CType(sender, PictureBox).Name.Substring(2)))

        Catch ex As Exception
        End Try

    End Sub

End Class
End Namespace
