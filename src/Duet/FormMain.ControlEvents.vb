Namespace DUET
Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

#Region "Delegate"

    Private Delegate Sub SetTime()

#End Region

#Region "Control Events"

    'Play
    Private Sub ControlBarA_Event_btBackClick() Handles ControlBarA.Event_btBackClick, btBackVideoA.Click
        Try
            ' Without a loaded graph there is nothing to rewind, so the user is not asked to
            ' confirm.
            Dim imp As QuartzTypeLib.IMediaPosition = fgmVideo1
            If imp Is Nothing Then Exit Sub

            ' ShowConfirm's answer decides the rewind. Declining leaves position and playback as
            ' they were, and any exception is swallowed by the empty Catch.
            If Common.ShowConfirm(Language.Msg_C0020(intLang), intLang) Then

                ' "0.00" means the start of the media.
                SetPositionA("0.00")
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' This mirrors the A handler for fgmVideo2 and handles both the control bar event and
    ''' btBackVideoB.
    ''' </summary>
    Private Sub ControlBarB_Event_btBackClick() Handles ControlBarB.Event_btBackClick, btBackVideoB.Click
        Try
            Dim imp As QuartzTypeLib.IMediaPosition = fgmVideo2
            If imp Is Nothing Then Exit Sub

            If Common.ShowConfirm(Language.Msg_C0020(intLang), intLang) Then
                SetPositionB("0.00")
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btBackVideoAB_Click() Handles btBackVideoAB.Click
        Try
            ' The handler exits only when both videos are Nothing. With one video loaded, that
            ' side alone is rewound after the single confirmation.
            If fgmVideo1 Is Nothing And fgmVideo2 Is Nothing Then Exit Sub

            If Common.ShowConfirm(Language.Msg_C0020(intLang), intLang) Then
                If fgmVideo1 IsNot Nothing Then SetPositionA("0.00")
                If fgmVideo2 IsNot Nothing Then SetPositionB("0.00")
                ' SetPositionA and SetPositionB reset only the per-side captions, so the shared
                ' caption is reset here to keep the Play/Stop text toggle in btPlay_Click in step
                ' with the paused videos.
                btPlay.Text = Language.Main_btPlay_Text(intLang)
            End If
        Catch ex As Exception

        End Try
    End Sub

    'Seek
    Private Sub ControlBarA_Event_Change() Handles ControlBarA.Event_Change
        Try
            ' CStr turns the bar position into text, and SetPositionA converts it back with CDbl.
            ' Both use the current culture, so the round trip keeps the value.
            SetPositionA(CStr(ControlBarA.Position))
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ControlBarB_Event_Change() Handles ControlBarB.Event_Change
        Try
            SetPositionB(CStr(ControlBarB.Position))
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btSelectVideoA_Click() Handles btSelectVideoA.Click
        Dim objFormSelectMovie As New FormSelectMovie
        ' FormSelectMovie reads its target side from tbMode, so the text must be set before the
        ' modal ShowDialog.
        objFormSelectMovie.tbMode.Text = "A"
        objFormSelectMovie.ShowDialog()
    End Sub

    Private Sub btSelectVideoB_Click() Handles btSelectVideoB.Click
        Dim objFormSelectMovie As New FormSelectMovie
        objFormSelectMovie.tbMode.Text = "B"
        objFormSelectMovie.ShowDialog()
    End Sub

    Private Sub btClearA_Click() Handles btClearA.Click
        ' The clear runs only after confirmation. UpdateTime then runs so the time display
        ' reflects the cleared side.
        If Common.ShowConfirm(Language.Msg_C0010(intLang), intLang) Then
            Clear_A()
            UpdateTime()
        End If
    End Sub

    Private Sub btClearB_Click() Handles btClearB.Click
        If Common.ShowConfirm(Language.Msg_C0010(intLang), intLang) Then
            Clear_B()
            UpdateTime()
        End If
    End Sub

    ''' <summary>
    ''' A right click on a marked sector button opens the sector console for that side and split point.
    ''' </summary>
    Private Sub btSector_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs)
        ' Any mouse button other than the right returns at once.
        If e.Button <> MouseButtons.Right Then Exit Sub

        Dim objFormSectorConsole As New FormSectorConsole
        ' The name is "btSector" & side & number, for example "btSectorA12".
        objFormSectorConsole.TargetSide = CType(sender, Button).Name.Substring(8, 1)
        ' Substring(9) takes every character after the side letter, so one- and two-digit numbers
        ' both parse, for example "btSectorA12" gives 12. A name in another shape throws, and no
        ' Try catches it here.
        objFormSectorConsole.TargetSector = CInt(CType(sender, Button).Name.Substring(9))
        objFormSectorConsole.ShowDialog()

        ' ShowDialog is modal, so UpdateTime runs after the console closes and shows any edits
        ' made there.
        UpdateTime()
    End Sub

    'Tab
    Private Sub btTabSector_Click() Handles btTabSector.Click
        ' The two tab buttons act as a pair: white marks the active tab and light gray the other.
        ' Only pnTimeAll's visibility actually changes.
        pnTimeAll.Visible = False
        btTabSector.BackColor = Color.White
        btTabAll.BackColor = Color.LightGray
    End Sub

    Private Sub btTabAll_Click() Handles btTabAll.Click
        pnTimeAll.Visible = True
        btTabAll.BackColor = Color.White
        btTabSector.BackColor = Color.LightGray
    End Sub

    'Memo: the box grows in front of its neighbours while the mouse is over it
    Private Sub tbMemo_MouseHover(ByVal sender As Object, ByVal e As EventArgs) Handles tbMemoA.MouseHover, tbMemoB.MouseHover
        Dim tbMemo As TextBox = CType(sender, TextBox)
        ' A non-Nothing Tag means the box is already enlarged. Repeated hover events therefore do
        ' not overwrite the saved original bounds.
        If tbMemo.Tag IsNot Nothing Then Exit Sub
        tbMemo.Tag = tbMemo.Bounds
        ' The enlarged box is 300x150 and keeps its right edge and top, so it grows left and down.
        ' For example, a box with Right 900 moves to X 600.
        tbMemo.Bounds = New Rectangle(tbMemo.Right - 300, tbMemo.Top, 300, 150)
        tbMemo.BringToFront()
    End Sub

    Private Sub tbMemo_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles tbMemoA.MouseLeave, tbMemoB.MouseLeave
        Dim tbMemo As TextBox = CType(sender, TextBox)
        ' Without saved bounds there is nothing to restore. Clearing Tag afterwards lets the next
        ' hover enlarge the box again.
        If tbMemo.Tag Is Nothing Then Exit Sub
        tbMemo.Bounds = CType(tbMemo.Tag, Rectangle)
        tbMemo.Tag = Nothing
    End Sub

    Private Sub btSetTimeA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSetTimeA.Click

        '修正Time時間
        Dim objFormTimeConsole As New FormTimeConsole
        ' Set TargetSide before ShowDialog so the dialog knows which player it adjusts.
        objFormTimeConsole.TargetSide = "A"
        objFormTimeConsole.ShowDialog()
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here
        ' after use.
        objFormTimeConsole.Dispose()

        ' ShowDialog is modal, so this runs only after the dialog closes and shows the adjusted
        ' time.
        UpdateTime()

    End Sub

    Private Sub btSetTimeB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSetTimeB.Click

        '修正Time時間
        Dim objFormTimeConsole As New FormTimeConsole
        ' The flow is the same as for side A: set the side, show modally, dispose, then refresh
        ' the time display.
        objFormTimeConsole.TargetSide = "B"
        objFormTimeConsole.ShowDialog()
        objFormTimeConsole.Dispose()

        UpdateTime()
    End Sub

#Region "MainMenu"

    Private Sub miFileMTS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miFileMTS.Click
        ' The default instance is shown modeless, so the main form stays usable while it is open.
        FormSelectVideo.Show()
    End Sub

    Private Sub miFileEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miFileEnd.Click
        Me.Close()
    End Sub

    Private Sub miSettingOption_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miSettingOption.Click
        FormOption.ShowDialog()
    End Sub

    Private Sub miSettingTimeSheet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miSettingTimeSheet.Click
        Dim objFormTimeSheet As New FormTimeSheet
        objFormTimeSheet.ShowDialog()
    End Sub

    ' The width decides the layout; SetFormControl then keeps 16:9 and fits the height.
    Private Sub miDisplayDef_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miDisplayDef.Click
        Me.Size = New Size(Constant.FORM_MAIN_SIZE_X, Constant.FORM_MAIN_SIZE_Y)
        SetFormControl()
    End Sub

    Private Sub miDisplayMin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miDisplayMin.Click
        ' The panel layout methods compare Me.Width with FORM_MAIN_SIZE_X, so this width decides
        ' which of their two layouts SetFormControl applies.
        Me.Size = New Size(1024, Constant.FORM_MAIN_SIZE_Y)
        SetFormControl()
    End Sub

    Private Sub miDisplayMax_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miDisplayMax.Click
        ' The working area excludes the taskbar. Location is set before Size so the form fills the
        ' screen it is currently on.
        Me.Location = Screen.GetWorkingArea(Me).Location
        Me.Size = Screen.GetWorkingArea(Me).Size
        SetFormControl()
    End Sub

    Private Sub miHelpMnual_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miHelpMnual.Click
        Try
            ' With no connection the message is shown and nothing is launched. A failure from
            ' Process.Start shows the same message through the Catch.
            If Not Common.IsInternetConnected() Then
                Common.ShowMsgBox(Language.Msg_M0130(intLang), intLang)
                Exit Sub
            End If
            Process.Start("http://zaltevia.example/DUET/DUET_Manual.pdf")
        Catch ex As Exception
            Common.ShowMsgBox(Language.Msg_M0130(intLang), intLang)
        End Try
    End Sub

    ' 「DUET について」 (メニュー、マーク、情報欄)
    Private Sub miHelpAuth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miHelpAuth.Click, pbMarkA.Click, tbInformation.Click
        ' One handler serves the menu item, the mark picture and the information box, so each
        ' opens the same modal dialog.
        Dim objFormVersion As New FormVersion
        objFormVersion.ShowDialog()
    End Sub

    Private Sub miSettingCompMgmt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miSettingCompMgmt.Click
        Try
            Dim WinDir As String = Environment.ExpandEnvironmentVariables("%windir%")
            ' The path comes from %windir%, so it works whatever drive Windows is on.
            Dim MMCPath As String = System.IO.Path.Combine(WinDir, "system32\compmgmt.msc")
            Process.Start(MMCPath)
        Catch ex As Exception
            ' Any launch failure shows this message.
            Common.ShowMsgBox(Language.Msg_M0150(intLang), intLang)
        End Try
    End Sub

#End Region

#End Region

End Class

End Namespace
