' Drives two clips, A and B, each played by its own DirectShow filter graph (fgmVideo1, fgmVideo2)
' drawn inside a PictureBox, and lets the user mark times on them. Choosing a file clears that
' side, stores the path, builds a fresh graph and then recomputes times. Play buttons toggle run
' and pause, and step buttons move the position by the amount printed on their captions. A worker
' loop marshals a refresh onto the UI thread every 100 ms, showing each clip's time since its
' Start mark and moving its trackbar. Marks live as text in the txPoint boxes, and the Start box
' is the timers' zero point.
Option Explicit On

Imports System.IO
Imports System.Threading
Imports QuartzTypeLib

Namespace DUET
Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

#Region " Layout "
    ''' <summary>
    ''' Lays out the B-side sector buttons for two form widths. Below FORM_MAIN_SIZE_X they form a
    ''' horizontal strip: btSectorB0 is 50 wide and buttons 1 to 15 sit at x = 30*i+20, so button 1
    ''' starts at 50 right after it and button 15 spans 470 to 500, the panel's full width.
    ''' Otherwise buttons 0 to 18 stack vertically at y = 23*i+1, so button 18 starts at 415 and
    ''' ends at 438, inside the 452-high panel.
    ''' </summary>
    Private Sub SetSectorBtnB()
        If Width < Constant.FORM_MAIN_SIZE_X Then
            pnBtnB.Size = New Size(500, 25)
            pnBtnB.Location = New Point(512, 647)
            ' Only the size of btSectorB0 changes here; its location is left as already set.
            btSectorB0.Size = New Size(50, 25)
            For i As Integer = 1 To 15
                ' Controls.Find searches nested containers too, and index 0 takes the first match;
                ' a name with no matching control makes the index throw, and nothing in this
                ' method catches it.
                CType(Controls.Find("btSectorB" & i, True)(0), Button).Location = New Point(30 * i + 20, 1)
                CType(Controls.Find("btSectorB" & i, True)(0), Button).Size = New Size(30, 23)
            Next
        Else
            pnBtnB.Size = New Size(52, 452)
            pnBtnB.Location = New Point(1219, 214)
            For i As Integer = 0 To 18
                CType(Controls.Find("btSectorB" & i, True)(0), Button).Location = New Point(1, 23 * i + 1)
                CType(Controls.Find("btSectorB" & i, True)(0), Button).Size = New Size(50, 23)
            Next
        End If
    End Sub
#End Region

#Region " Time "
    '---------------------------------------------------------------------------------
    ' 【関数名    】 DisplayTimeThread
    ' 【機能概要  】 Timerでスレッド動作
    ' 【引数      】 [In]なし
    ' 【戻り値    】 [Out]なし
    '---------------------------------------------------------------------------------
    Private Sub DisplayTimeThread()
        ' Runs on a worker thread. It loops with no exit condition, waiting 100 ms and then
        ' running DisplayTime on the UI thread through Invoke, because the controls it updates may
        ' only be touched from the thread that created them. The thread ends only when an
        ' exception escapes the loop, for example when Invoke fails once the form's handle is
        ' gone, and that exception is swallowed.
        Try
            Dim _Delegate = New SetTime(AddressOf DisplayTime)
            While True
                Thread.Sleep(100)
                ' Invoke blocks until DisplayTime returns, so ticks never overlap; a busy UI
                ' thread stretches the interval beyond 100 ms.
                Invoke(_Delegate)
            End While
        Catch ex As Exception
        End Try
    End Sub
    Private Sub DisplayTime()
        ' Refreshes each side whose graph exists. Any exception, such as CDbl failing on a
        ' non-numeric Start mark, abandons the rest of this tick silently, including side B if
        ' side A failed, and the next tick tries again.
        Try
            If fgmVideo1 IsNot Nothing Then
                Dim _MediaPosition As IMediaPosition = CType(fgmVideo1, IMediaPosition)
                If txPointA0.Text <> "" Then
                    ' Elapsed time is the stream position minus the Start mark, both in seconds,
                    ' with three decimals: at 12.5 with a Start mark of 3.25 the box shows 9.250,
                    ' and before the mark it goes negative. The set-time button is enabled once a
                    ' Start mark exists.
                    txTimerA.Text = Format(_MediaPosition.CurrentPosition - CDbl(txPointA0.Text), "0.000")
                    btSetTimeA.Enabled = True
                End If
                ' The trackbar is moved only while the position lies between 0 and the clip
                ' length, so an out-of-range position leaves it where it was.
                If _MediaPosition.CurrentPosition >= 0 And _MediaPosition.CurrentPosition <= _MediaPosition.Duration Then
                    ControlBarA.Position = _MediaPosition.CurrentPosition
                End If
            End If
            If fgmVideo2 IsNot Nothing Then
                Dim _MediaPosition As IMediaPosition = CType(fgmVideo2, IMediaPosition)
                ' Same calculation for clip B, measured against txPointB0.
                If txPointB0.Text <> "" Then
                    txTimerB.Text = Format(_MediaPosition.CurrentPosition - CDbl(txPointB0.Text), "0.000")
                    btSetTimeB.Enabled = True
                End If
                If _MediaPosition.CurrentPosition >= 0 And _MediaPosition.CurrentPosition <= _MediaPosition.Duration Then
                    ControlBarB.Position = _MediaPosition.CurrentPosition
                End If
            End If

        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region " Video start position "
    '---------------------------------------------------------------------------------
    ' 【関数名    】 StartVideo
    ' 【機能概要  】 見るビデオのファイル名を設定する
    ' 【引数      】 [In]なし
    ' 【戻り値    】 [Out]なし　
    ' 【備考      】 FullPath
    '---------------------------------------------------------------------------------
    Public Sub StartVideo1()
        ' Loads txtFileName1 into a new filter graph shown inside pbVideo1 and leaves it stopped,
        ' ready for btPlayA. The steps run in order: release the old graph, render the file,
        ' attach the video window to the PictureBox, size the trackbar to the clip length, then
        ' cue. A failure in RenderFile or any later call propagates to the caller, which the file
        ' picker turns into a message.
        Dim IBV As IBasicVideo
        Dim IMP As IMediaPosition
        ' These locals shadow the form's Width and Height inside this method; they only receive
        ' the native frame size from GetVideoSize.
        Dim Width, Height As Long
        Dim fwv As IVideoWindow
        ' With no file name there is nothing to render, and the existing graph is left as it is.
        If txtFileName1.Text = "" Then Return

        'free any previously allocated FilgraphManager object
        If fgmVideo1 IsNot Nothing Then
            ' The old graph is stopped and its COM reference released before a new one replaces
            ' it, so pbVideo1 is owned by one graph at a time.
            fgmVideo1.Stop()
            If Runtime.InteropServices.Marshal.IsComObject(fgmVideo1) Then Runtime.InteropServices.Marshal.ReleaseComObject(fgmVideo1)
        End If
        fgmVideo1 = Nothing

        'create a new FilgraphManager
        fgmVideo1 = New FilgraphManager()  'This is the DirectShow Object

        'Renders the media for playing
        fgmVideo1.RenderFile(txtFileName1.Text)

        'Get a reference to the Basic Video interface
        IBV = CType(fgmVideo1, IBasicVideo)

        'Ge the original window size for the video
        IBV.GetVideoSize(Width, Height)

        'Get a reference to the VideoWindow
        fwv = CType(fgmVideo1, IVideoWindow)

        'Set the style (WS_CLIPCHILDREN Or WS_CLIPSIBLINGS)
        fwv.WindowStyle = &H6000000

        'Set do not place in the center
        fwv.SetWindowPosition(0, 0, pbVideo1.Width, pbVideo1.Height)

        'Tell the video player to stay within the bounds of the PictureBox
        fwv.Owner = CInt(pbVideo1.Handle)

        'Sets the end time of the trackbar as the length of the media
        IMP = CType(fgmVideo1, IMediaPosition)
        ' ControlBarA's range becomes the clip length in seconds; DisplayTime later feeds
        ' positions within that range into it.
        ControlBarA.Duration = IMP.Duration

        'Stop movie
        fgmVideo1.StopWhenReady()

        ' StopWhenReady, just above, pauses the graph until its data is queued and then stops it,
        ' so a frame is shown without playback starting; the refresh then repaints the box.
        pbVideo1.Refresh()

        'Shows the PictureBox aand trackbar
        pbVideo1.Visible = True
        ControlBarA.Enabled = True

    End Sub 'StartVideo
    ''' <summary>
    ''' Mirror of StartVideo1 for side B, using txtFileName2, fgmVideo2, pbVideo2 and ControlBarB;
    ''' keep the two in step when changing either.
    ''' </summary>
    Public Sub StartVideo2()
        Dim IBV As IBasicVideo
        Dim IMP As IMediaPosition
        Dim Width, Height As Long
        Dim fwv As IVideoWindow

        If txtFileName2.Text = "" Then Return
        'free any previously allocated FilgraphManager object
        If fgmVideo2 IsNot Nothing Then
            fgmVideo2.Stop()
            If Runtime.InteropServices.Marshal.IsComObject(fgmVideo2) Then Runtime.InteropServices.Marshal.ReleaseComObject(fgmVideo2)
        End If
        fgmVideo2 = Nothing

        'create a new FilgraphManager
        fgmVideo2 = New FilgraphManager()  'This is the DirectShow Object

        'Renders the media for playing
        fgmVideo2.RenderFile(txtFileName2.Text)

        'Get a reference to the Basic Video interface
        IBV = CType(fgmVideo2, IBasicVideo)

        'Ge the original window size for the video
        IBV.GetVideoSize(Width, Height)

        'Get a reference to the VideoWindow
        fwv = CType(fgmVideo2, IVideoWindow)

        'Set the style (WS_CLIPCHILDREN Or WS_CLIPSIBLINGS)
        fwv.WindowStyle = &H6000000

        'Set do not place in the center
        fwv.SetWindowPosition(0, 0, pbVideo2.Width, pbVideo2.Height)

        'Tell the video player to stay within the bounds of the PictureBox
        fwv.Owner = CInt(pbVideo2.Handle)

        'Sets the end time of the trackbar as the length of the media
        IMP = CType(fgmVideo2, IMediaPosition)
        ' ControlBarB's range becomes the clip length so DisplayTime can move it.
        ControlBarB.Duration = IMP.Duration

        'Stop movie
        fgmVideo2.StopWhenReady()

        pbVideo2.Refresh()

        'Shows the PictureBox aand trackbar
        pbVideo2.Visible = True
        ControlBarB.Enabled = True

    End Sub 'StartVideo
#End Region

#Region " Select file "
    ''' <summary>
    ''' Opens a file picker on the folder for the chosen date, then reloads side A with the selected
    ''' file.
    ''' </summary>
    Private Sub btnSelectFile1_Click(sender As System.Object, e As System.EventArgs) Handles btnSelectFile1.Click
        Try
            ' The start folder is MAIN_DIRECTORY from the registry joined with the picker's date
            ' formatted as yyyyMMdd, so each day has its own subfolder.
            Dim _folder As String = Path.Combine(Common.GetRegistry("MAIN_DIRECTORY"), dtpFolderDate.Value.ToString("yyyyMMdd"))
            Dim _FileDlg As New OpenFileDialog() 'OpenFileDialogクラスのインスタンスを作成

            _FileDlg.InitialDirectory = _folder
            _FileDlg.Filter = "aviファイル(*.avi)|*.avi" '表示されるファイルのフィルタを設定する
            _FileDlg.FilterIndex = 2
            _FileDlg.Title = "開くファイルを選択してください" 'タイトルを設定する
            _FileDlg.RestoreDirectory = True 'ダイアログボックスを閉じる前に現在のディレクトリを復元するようにする

            'ダイアログを表示する
            If _FileDlg.ShowDialog() = DialogResult.OK Then
                'OKボタンがクリックされたとき、 選択されたファイル名を表示する
                Clear_A()       'A動画に関係する全てのデータをクリアする
                ' Clear_A runs before the new name is set, so marks from the previous clip are
                ' never measured against the new one. Any failure while loading is reported and
                ' skips UpdateTime.
                txtFileName1.Text = _FileDlg.FileName
                ' StartVideo1 reads the name just stored in txtFileName1, so that assignment has
                ' to come first.
                StartVideo1()
                UpdateTime()
            End If
        Catch ex As Exception
            ' An exception from the registry read, the dialog, clearing or loading all end up as
            ' this one message in the current language.
            Common.ShowMsgBox(Language.Msg_M0040(intLang), intLang)
        End Try
    End Sub 'btnSelectFile_Click
    ''' <summary>
    ''' Same flow as the A picker, feeding Clear_B, txtFileName2 and StartVideo2.
    ''' </summary>
    Private Sub btnSelectFile2_Click(sender As System.Object, e As System.EventArgs) Handles btnSelectFile2.Click
        Try
            Dim _folder As String = Path.Combine(Common.GetRegistry("MAIN_DIRECTORY"), dtpFolderDate.Value.ToString("yyyyMMdd"))
            Dim _FileDlg As New OpenFileDialog() 'OpenFileDialogクラスのインスタンスを作成

            _FileDlg.InitialDirectory = _folder
            _FileDlg.Filter = "aviファイル(*.avi)|*.avi" '表示されるファイルのフィルタを設定する
            _FileDlg.FilterIndex = 2
            _FileDlg.Title = "開くファイルを選択してください" 'タイトルを設定する
            _FileDlg.RestoreDirectory = True 'ダイアログボックスを閉じる前に現在のディレクトリを復元するようにする

            'ダイアログを表示する
            If _FileDlg.ShowDialog() = DialogResult.OK Then
                'OKボタンがクリックされたとき、 選択されたファイル名を表示する
                Clear_B()       'B動画に関係する全てのデータをクリアする
                ' Clear_B runs before the new name is set, so marks from the previous clip are
                ' never measured against the new one. Any failure while loading is reported and
                ' skips UpdateTime.
                txtFileName2.Text = _FileDlg.FileName
                StartVideo2()
                UpdateTime()
            End If
        Catch ex As Exception
            Common.ShowMsgBox(Language.Msg_M0040(intLang), intLang)
        End Try
    End Sub 'btnSelectFile_Click
#End Region

#Region " Play "
    ''' <summary>
    ''' The button caption doubles as the play state: the play caption runs the graph and switches
    ''' to the stop caption, and the stop caption pauses it and switches back. Pausing rather than
    ''' stopping keeps the current position. A caption matching neither string, for example one set
    ''' under a different intLang, makes the click do nothing.
    ''' </summary>
    Private Sub btPlayA_Click(sender As System.Object, e As System.EventArgs) Handles btPlayA.Click
        Try
            ' No clip is loaded yet, so there is nothing to play.
            If fgmVideo1 Is Nothing Then Return
            If btPlayA.Text = Language.Main_btPlayA_Text(intLang) Then
                fgmVideo1.Run()
                btPlayA.Text = Language.Main_btPlayA_Stop_Text(intLang)
            ElseIf btPlayA.Text = Language.Main_btPlayA_Stop_Text(intLang) Then
                fgmVideo1.Pause()
                btPlayA.Text = Language.Main_btPlayA_Text(intLang)
            End If
            pbVideo1.Refresh()

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Same toggle for side B with its own captions.
    ''' </summary>
    Private Sub btPlayB_Click(sender As System.Object, e As System.EventArgs) Handles btPlayB.Click
        Try
            If fgmVideo2 Is Nothing Then Return
            If btPlayB.Text = Language.Main_btPlayB_Text(intLang) Then
                fgmVideo2.Run()
                btPlayB.Text = Language.Main_btPlayB_Stop_Text(intLang)
            ElseIf btPlayB.Text = Language.Main_btPlayB_Stop_Text(intLang) Then
                fgmVideo2.Pause()
                btPlayB.Text = Language.Main_btPlayB_Text(intLang)
            End If
            pbVideo2.Refresh()
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region " Move A "
    ''' <summary>
    ''' Steps clip A by _Time seconds, positive forward and negative back. The clip is paused and
    ''' the play caption reset first, so the caption keeps matching the state even when the step is
    ''' then refused.
    ''' </summary>
    Private Sub ChangeVideoPositionA(_Time As Double)
        Dim _MediaPosition As IMediaPosition = CType(fgmVideo1, IMediaPosition)
        ' CType of an unset fgmVideo1 yields Nothing, so with no clip loaded the method leaves
        ' before touching the graph.
        If _MediaPosition Is Nothing Then Return
        fgmVideo1.Pause()
        btPlayA.Text = Language.Main_btPlayA_Text(intLang)
        ' A step that would go before the start is dropped, not clamped: at 0.3 s a step of -0.5
        ' gives -0.2, so the position stays at 0.3. Forward steps are not checked against the clip
        ' length.
        If _MediaPosition.CurrentPosition + _Time < 0 Then
            Exit Sub
        End If
        ' Setting CurrentPosition seeks the paused graph; the refresh then repaints the box.
        _MediaPosition.CurrentPosition += _Time
        pbVideo1.Refresh()
    End Sub
    ''' <summary>
    ''' Same as ChangeVideoPositionA, for clip B.
    ''' </summary>
    Private Sub ChangeVideoPositionB(_Time As Double)
        Dim _MediaPosition As IMediaPosition = CType(fgmVideo2, IMediaPosition)
        If _MediaPosition Is Nothing Then Return
        fgmVideo2.Pause()
        btPlayB.Text = Language.Main_btPlayB_Text(intLang)
        If _MediaPosition.CurrentPosition + _Time < 0 Then
            Exit Sub
        End If
        _MediaPosition.CurrentPosition += _Time
        pbVideo2.Refresh()
    End Sub
    ''' <summary>
    ''' Each step button's offset is its own caption read as a number, so relabelling a button
    ''' changes its step. Double.Parse uses the current culture, and a caption that does not parse
    ''' throws and is silently ignored.
    ''' </summary>
    Private Sub btPlusA1_Click(sender As Object, e As System.EventArgs) Handles btPlusA1.Click
        Try
            ChangeVideoPositionA(Double.Parse(btPlusA1.Text))
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btPlusA2_Click(sender As Object, e As System.EventArgs) Handles btPlusA2.Click
        Try
            ChangeVideoPositionA(Double.Parse(btPlusA2.Text))
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btPlusA3_Click(sender As Object, e As System.EventArgs) Handles btPlusA3.Click
        Try
            ChangeVideoPositionA(Double.Parse(btPlusA3.Text))
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btPlusA4_Click(sender As Object, e As System.EventArgs) Handles btPlusA4.Click
        Try
            ChangeVideoPositionA(Double.Parse(btPlusA4.Text))
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btPlusA5_Click(sender As Object, e As System.EventArgs) Handles btPlusA5.Click
        Try
            ChangeVideoPositionA(Double.Parse(btPlusA5.Text))
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btPlusA6_Click(sender As Object, e As System.EventArgs) Handles btPlusA6.Click
        Try
            ChangeVideoPositionA(Double.Parse(btPlusA6.Text))
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Minus buttons negate their caption, so a caption of 0.1 steps back 0.1 s while the caption
    ''' itself stays positive.
    ''' </summary>
    Private Sub btMinusA1_Click(sender As Object, e As System.EventArgs) Handles btMinusA1.Click
        Try
            ChangeVideoPositionA(Double.Parse(btMinusA1.Text) * -1)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btMinusA2_Click(sender As Object, e As System.EventArgs) Handles btMinusA2.Click
        Try
            ChangeVideoPositionA(Double.Parse(btMinusA2.Text) * -1)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btMinusA3_Click(sender As Object, e As System.EventArgs) Handles btMinusA3.Click
        Try
            ChangeVideoPositionA(Double.Parse(btMinusA3.Text) * -1)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btMinusA4_Click(sender As Object, e As System.EventArgs) Handles btMinusA4.Click
        Try
            ChangeVideoPositionA(Double.Parse(btMinusA4.Text) * -1)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btMinusA5_Click(sender As Object, e As System.EventArgs) Handles btMinusA5.Click
        Try
            ChangeVideoPositionA(Double.Parse(btMinusA5.Text) * -1)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btMinusA6_Click(sender As Object, e As System.EventArgs) Handles btMinusA6.Click
        Try
            ChangeVideoPositionA(Double.Parse(btMinusA6.Text) * -1)
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region " Move B "

    ''' <summary>
    ''' B step buttons follow the same caption-as-offset rule as side A.
    ''' </summary>
    Private Sub btPlusB1_Click(sender As System.Object, e As System.EventArgs) Handles btPlusB1.Click
        Try
            ChangeVideoPositionB(Double.Parse(btPlusB1.Text))
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btPlusB2_Click(sender As System.Object, e As System.EventArgs) Handles btPlusB2.Click
        Try
            ChangeVideoPositionB(Double.Parse(btPlusB2.Text))
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btPlusB3_Click(sender As System.Object, e As System.EventArgs) Handles btPlusB3.Click
        Try
            ChangeVideoPositionB(Double.Parse(btPlusB3.Text))
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btPlusB4_Click(sender As System.Object, e As System.EventArgs) Handles btPlusB4.Click
        Try
            ChangeVideoPositionB(Double.Parse(btPlusB4.Text))
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btPlusB5_Click(sender As System.Object, e As System.EventArgs) Handles btPlusB5.Click
        Try
            ChangeVideoPositionB(Double.Parse(btPlusB5.Text))
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btPlusB6_Click(sender As System.Object, e As System.EventArgs) Handles btPlusB6.Click
        Try
            ChangeVideoPositionB(Double.Parse(btPlusB6.Text))
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Negated in the same way as the A minus buttons.
    ''' </summary>
    Private Sub btMinusB1_Click(sender As System.Object, e As System.EventArgs) Handles btMinusB1.Click
        Try
            ChangeVideoPositionB(Double.Parse(btMinusB1.Text) * -1)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btMinusB2_Click(sender As System.Object, e As System.EventArgs) Handles btMinusB2.Click
        Try
            ChangeVideoPositionB(Double.Parse(btMinusB2.Text) * -1)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btMinusB3_Click(sender As System.Object, e As System.EventArgs) Handles btMinusB3.Click
        Try
            ChangeVideoPositionB(Double.Parse(btMinusB3.Text) * -1)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btMinusB4_Click(sender As System.Object, e As System.EventArgs) Handles btMinusB4.Click
        Try
            ChangeVideoPositionB(Double.Parse(btMinusB4.Text) * -1)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btMinusB5_Click(sender As System.Object, e As System.EventArgs) Handles btMinusB5.Click
        Try
            ChangeVideoPositionB(Double.Parse(btMinusB5.Text) * -1)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btMinusB6_Click(sender As System.Object, e As System.EventArgs) Handles btMinusB6.Click
        Try
            ChangeVideoPositionB(Double.Parse(btMinusB6.Text) * -1)
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region " Set Time "
    ''' <summary>
    ''' Records clip A's current position into the mark chosen in cbSectorA, then recomputes times;
    ''' a failure in either step is ignored.
    ''' </summary>
    Private Sub btSetA_Click(sender As System.Object, e As System.EventArgs) Handles btSetA.Click
        Try
            SetA()
            UpdateTime()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btSetB_Click(sender As System.Object, e As System.EventArgs) Handles btSetB.Click
        Try
            SetB()
            UpdateTime()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Marks both clips at their current positions before a single UpdateTime. If SetA throws, SetB
    ''' and UpdateTime are skipped.
    ''' </summary>
    Private Sub btSetAB_Click(sender As System.Object, e As System.EventArgs) Handles btSetAB.Click
        Try
            SetA()
            SetB()
            UpdateTime()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Writes clip A's current position, in seconds as text, into the box named by cbSectorA. Start
    ''' goes to txPointA0, which DisplayTime uses as the zero point, and Sector 1 to Sector 18 go to
    ''' txPointA1 through txPointA18. A selection matching none of these strings writes nothing.
    ''' Marks are not compared with each other, so a sector can be set before Start or out of order.
    ''' </summary>
    Private Sub SetA()
        Dim _MediaPosition As IMediaPosition = CType(fgmVideo1, IMediaPosition)
        ' With no clip loaded there is no position to record.
        If _MediaPosition Is Nothing Then Return
        If cbSectorA.Text = "Start" Then
            ' CStr writes the position in the current culture, for example 12.5, and DisplayTime
            ' reads it back with CDbl under the same culture.
            txPointA0.Text = CStr(_MediaPosition.CurrentPosition)
        ElseIf cbSectorA.Text = "Sector 1" Then
            txPointA1.Text = CStr(_MediaPosition.CurrentPosition)
        ElseIf cbSectorA.Text = "Sector 2" Then
            txPointA2.Text = CStr(_MediaPosition.CurrentPosition)
        ElseIf cbSectorA.Text = "Sector 3" Then
            txPointA3.Text = CStr(_MediaPosition.CurrentPosition)
        ElseIf cbSectorA.Text = "Sector 4" Then
            txPointA4.Text = CStr(_MediaPosition.CurrentPosition)
        ElseIf cbSectorA.Text = "Sector 5" Then
            txPointA5.Text = CStr(_MediaPosition.CurrentPosition)
        ElseIf cbSectorA.Text = "Sector 6" Then
            txPointA6.Text = CStr(_MediaPosition.CurrentPosition)
        ElseIf cbSectorA.Text = "Sector 7" Then
            txPointA7.Text = CStr(_MediaPosition.CurrentPosition)
        ElseIf cbSectorA.Text = "Sector 8" Then
            txPointA8.Text = CStr(_MediaPosition.CurrentPosition)
        ElseIf cbSectorA.Text = "Sector 9" Then
            txPointA9.Text = CStr(_MediaPosition.CurrentPosition)
        ElseIf cbSectorA.Text = "Sector 10" Then
            txPointA10.Text = CStr(_MediaPosition.CurrentPosition)
        ElseIf cbSectorA.Text = "Sector 11" Then
            txPointA11.Text = CStr(_MediaPosition.CurrentPosition)
        ElseIf cbSectorA.Text = "Sector 12" Then
            txPointA12.Text = CStr(_MediaPosition.CurrentPosition)
        ElseIf cbSectorA.Text = "Sector 13" Then
            txPointA13.Text = CStr(_MediaPosition.CurrentPosition)
        ElseIf cbSectorA.Text = "Sector 14" Then
            txPointA14.Text = CStr(_MediaPosition.CurrentPosition)
        ElseIf cbSectorA.Text = "Sector 15" Then
            txPointA15.Text = CStr(_MediaPosition.CurrentPosition)
        ElseIf cbSectorA.Text = "Sector 16" Then
            txPointA16.Text = CStr(_MediaPosition.CurrentPosition)
        ElseIf cbSectorA.Text = "Sector 17" Then
            txPointA17.Text = CStr(_MediaPosition.CurrentPosition)
        ElseIf cbSectorA.Text = "Sector 18" Then
            txPointA18.Text = CStr(_MediaPosition.CurrentPosition)
        End If
    End Sub
#End Region

End Class
End Namespace
