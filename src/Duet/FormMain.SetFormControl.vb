' Lays out the main form at startup and applies saved settings. It sizes two side-by-side 16:9
' video picture boxes from the current form width, limits the form height to the screen's working
' area, and then picks either a compact layout with fixed sizes or a layout scaled to the computed
' sizes. After that it narrows the videos to 4:3 when the registry asks for it, and re-attaches
' any open DirectShow video windows to the resized boxes. It then loads step-button labels, the
' language and the swim options from the registry, writes the final form size back, and resets
' both control bars. Everything runs between SuspendLayout and ResumeLayout inside a Try whose
' Catch discards any exception.
Namespace DUET
Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    '起動時のフォーム初期設定
    Public Sub SetFormControl()
        Dim intScrW As Integer = 0
        Dim intScrH As Integer = 0
        Dim intFormW As Integer = 0
        Dim intFormH As Integer = 0
        Dim intPanelH As Integer = 0
        Dim intPictureBoxW As Integer = 0

        ' Suspends layout so the many size and location changes below are applied in one pass
        ' instead of re-laying out the form after each assignment.
        Me.SuspendLayout()

        Try
            ' The working area excludes the taskbar, so the form height is limited to what can
            ' really be shown. Only the height is used in the code below.
            intScrW = Screen.GetWorkingArea(Me).Width
            intScrH = Screen.GetWorkingArea(Me).Height

            intFormW = Me.Width
            ' Splits the form width, less 128 pixels, between the two video boxes, and Int floors
            ' the result. For example, a width of 1152 gives Int(1024 / 2) = 512.
            intPictureBoxW = CInt(Int((intFormW - 128) / 2))
            intPanelH = CInt(Int((intPictureBoxW / 16) * 9))
            intFormH = intPanelH + 398

            ' Raises the height to the minimum form height, so a narrow form still gets at least
            ' that height.
            If intFormH < Constant.FORM_MAIN_SIZE_Y Then intFormH = Constant.FORM_MAIN_SIZE_Y

            ' If the form would be taller than the working area, the calculation runs backwards
            ' from the screen height. For example, a height of 600 gives a panel height of 202, a
            ' box width of Int(202 / 9 * 16) = 359, and a form width of 359 * 2 + 128 = 846.
            If intScrH < intFormH Then
                intFormH = intScrH
                intPanelH = Int(intFormH - 398)
                intPictureBoxW = CInt(Int((intPanelH / 9) * 16))
                intFormW = (intPictureBoxW * 2) + 128
            End If

            Me.Width = intFormW
            Me.Height = intFormH

            ' Tests the width just assigned, so a form that was narrowed by the screen-height
            ' limit can drop into the compact layout even if its starting width was large.
            If Me.Width < Constant.FORM_MAIN_SIZE_X Then
                pnMarkA.Visible = False
                pnMarkB.Visible = False
                ' Both branches call the four panel and sector setup routines before any video or
                ' panel is resized, so those routines see the sizes from before this resize.
                Call SetControlPanelA()
                Call SetControlPanelB()
                Call SetSectorBtnA()
                Call SetSectorBtnB()
                ' The compact layout ignores the computed sizes and uses a fixed 16:9 box of 496 x
                ' 279.
                pbVideo1.Size = New Size(496, 279)
                pbVideo2.Size = New Size(496, 279)
                pbBack1.Size = New Size(496, 279)
                pbBack2.Size = New Size(496, 279)
                ' Each ground panel wraps its video box, adding 6 pixels of width and 81 pixels of
                ' height for the controls below it. The positions on the following lines are
                ' offsets from these panel sizes.
                pnGroundA.Size = New Size(pbVideo1.Width + 6, pbVideo1.Height + 81)
                pnGroundB.Size = New Size(pbVideo2.Width + 6, pbVideo2.Height + 81)
                pnGroundA.Location = New Point(5, pnGroundA.Location.Y)
                ' Panel B sits 3 pixels to the right of panel A. In this branch, A is 496 + 6 =
                ' 502 wide at X 5, so B lands at X 510 and controller A lands at 510 - 509 = 1.
                pnGroundB.Location = New Point(pnGroundA.Location.X + pnGroundA.Size.Width + 3, pnGroundA.Location.Y)
                ' The controllers sit one pixel below the ground panels. Their X values are
                ' measured from panel B, so they follow panel B when the video width changes.
                pnControlerA.Location = New Point(pnGroundB.Location.X - 509, pnGroundA.Location.Y + pnGroundA.Size.Height + 1)
                pnControlerB.Location = New Point(pnGroundB.Location.X + 195, pnGroundB.Location.Y + pnGroundB.Size.Height + 1)
                pnControlerAB.Location = New Point(pnGroundB.Location.X - 198, pnGroundA.Location.Y + pnGroundA.Size.Height)
                ControlBarA.Location = New Point(3, pbVideo1.Height + 54)
                ControlBarB.Location = New Point(3, pbVideo2.Height + 54)
                btSelectVideoA.Location = New Point(177, pbVideo2.Height + 56)
                btSelectVideoB.Location = New Point(177, pbVideo2.Height + 56)
                tbFileNameA.Location = New Point(254, pbVideo2.Height + 57)
                tbFileNameB.Location = New Point(254, pbVideo2.Height + 57)
                btClearA.Location = New Point(429, 2)
                btClearB.Location = New Point(429, 2)
                ' The caution text box is shown only in the compact layout, at a fixed position
                ' and width.
                tbCaution.Visible = True
                tbCaution.Location = New Point(1, 672)
                tbCaution.Size = New Size(1020, 20)
            Else
                pnMarkA.Visible = True
                pnMarkB.Visible = True
                tbCaution.Visible = False
                Call SetControlPanelA()
                Call SetControlPanelB()
                Call SetSectorBtnA()
                Call SetSectorBtnB()
                ' The scaled layout uses the computed sizes, so all four picture boxes share the
                ' same 16:9 size.
                pbVideo1.Size = New Size(intPictureBoxW, intPanelH)
                pbVideo2.Size = New Size(intPictureBoxW, intPanelH)
                pbBack1.Size = New Size(intPictureBoxW, intPanelH)
                pbBack2.Size = New Size(intPictureBoxW, intPanelH)
                pnGroundA.Size = New Size(pbVideo1.Width + 6, pbVideo1.Height + 81)
                pnGroundB.Size = New Size(pbVideo2.Width + 6, pbVideo2.Height + 81)
                ' In this branch, panel A starts at X 53. With 512-wide videos each ground panel
                ' is 518 wide, so panel B is at 53 + 518 + 3 = 574 and controller A is at 574 -
                ' 569 = 5.
                pnGroundA.Location = New Point(53, pnGroundA.Location.Y)
                pnGroundB.Location = New Point(pnGroundA.Location.X + pnGroundA.Size.Width + 3, pnGroundA.Location.Y)
                ' The side panels for B are placed one pixel past the right edge of ground panel
                ' B. This happens only in this branch, where those panels are visible.
                pnBtnB.Location = New Point(pnGroundB.Location.X + pnGroundB.Width + 1, pnBtnB.Location.Y)
                pnMarkB.Location = New Point(pnGroundB.Location.X + pnGroundB.Width + 1, pnMarkB.Location.Y)
                pnControlerA.Location = New Point(pnGroundB.Location.X - 569, pnGroundA.Location.Y + pnGroundA.Size.Height + 1)
                pnControlerB.Location = New Point(pnGroundB.Location.X + 195, pnGroundB.Location.Y + pnGroundB.Size.Height + 1)
                pnControlerAB.Location = New Point(pnGroundB.Location.X - 198, pnGroundA.Location.Y + pnGroundA.Size.Height)
                ControlBarA.Location = New Point(3, pbVideo1.Height + 54)
                ControlBarB.Location = New Point(3, pbVideo2.Height + 54)
                btSelectVideoA.Location = New Point(177, pbVideo2.Height + 56)
                btSelectVideoB.Location = New Point(177, pbVideo2.Height + 56)
                tbFileNameA.Location = New Point(254, pbVideo2.Height + 57)
                tbFileNameB.Location = New Point(254, pbVideo2.Height + 57)
                btClearA.Location = New Point(509, 3)
                btClearB.Location = New Point(509, 3)
            End If

            ' The 4:3 option keeps each box's height and recalculates its width, for example
            ' Int(288 / 3 * 4) = 384. The ground panels keep the 16:9 size they were given above.
            ' Both back boxes take their height from the matching video box, which has the same
            ' height.
            If GetRegistry("VIDEO_ASPECT") = Constant.VIDEO_ASPECT_43 Then
                pbVideo1.Size = New Size(CInt(Int(pbVideo1.Size.Height / 3 * 4)), pbVideo1.Size.Height)
                pbVideo2.Size = New Size(CInt(Int(pbVideo2.Size.Height / 3 * 4)), pbVideo2.Size.Height)
                pbBack1.Size = New Size(CInt(Int(pbVideo1.Size.Height / 3 * 4)), pbVideo1.Size.Height)
                pbBack2.Size = New Size(CInt(Int(pbVideo2.Size.Height / 3 * 4)), pbVideo2.Size.Height)

            End If

            ' Runs only when a file name is shown for that side. It resizes that side's DirectShow
            ' video window to fill the picture box and sets the box's window handle as its owner,
            ' so the video follows the new size.
            If txtFileName1.Text <> "" Then
                Dim vi1 As QuartzTypeLib.IVideoWindow
                vi1 = CType(fgmVideo1, QuartzTypeLib.IVideoWindow)
                vi1.WindowStyle = 100663296
                vi1.SetWindowPosition(0, 0, pbVideo1.Width, pbVideo1.Height)
                vi1.Owner = pbVideo1.Handle.ToInt32

            End If

            If txtFileName2.Text <> "" Then
                Dim vi2 As QuartzTypeLib.IVideoWindow
                vi2 = CType(fgmVideo2, QuartzTypeLib.IVideoWindow)
                vi2.WindowStyle = 100663296
                vi2.SetWindowPosition(0, 0, pbVideo2.Width, pbVideo2.Height)
                vi2.Owner = pbVideo2.Handle.ToInt32

            End If

            ' Each label is read from the registry and falls back to a built-in step value when
            ' the entry is empty. The registry is read twice for each button that has a saved
            ' value.
            btMinus1.Text = If((GetRegistry("BTN_NAME_MINUS_1") = ""), "5.00", GetRegistry("BTN_NAME_MINUS_1"))
            btMinus2.Text = If((GetRegistry("BTN_NAME_MINUS_2") = ""), "1.00", GetRegistry("BTN_NAME_MINUS_2"))
            btMinus3.Text = If((GetRegistry("BTN_NAME_MINUS_3") = ""), "0.50", GetRegistry("BTN_NAME_MINUS_3"))
            btMinus4.Text = If((GetRegistry("BTN_NAME_MINUS_4") = ""), "0.10", GetRegistry("BTN_NAME_MINUS_4"))
            btMinus5.Text = If((GetRegistry("BTN_NAME_MINUS_5") = ""), "0.05", GetRegistry("BTN_NAME_MINUS_5"))
            btMinus6.Text = If((GetRegistry("BTN_NAME_MINUS_6") = ""), "0.01", GetRegistry("BTN_NAME_MINUS_6"))
            btPlus1.Text = If((GetRegistry("BTN_NAME_PLUS_1") = ""), "5.00", GetRegistry("BTN_NAME_PLUS_1"))
            btPlus2.Text = If((GetRegistry("BTN_NAME_PLUS_2") = ""), "1.00", GetRegistry("BTN_NAME_PLUS_2"))
            btPlus3.Text = If((GetRegistry("BTN_NAME_PLUS_3") = ""), "0.50", GetRegistry("BTN_NAME_PLUS_3"))
            btPlus4.Text = If((GetRegistry("BTN_NAME_PLUS_4") = ""), "0.10", GetRegistry("BTN_NAME_PLUS_4"))
            btPlus5.Text = If((GetRegistry("BTN_NAME_PLUS_5") = ""), "0.05", GetRegistry("BTN_NAME_PLUS_5"))
            btPlus6.Text = If((GetRegistry("BTN_NAME_PLUS_6") = ""), "0.01", GetRegistry("BTN_NAME_PLUS_6"))

            ' Sets A and sets B read the same registry keys as the first set, so all three sets of
            ' step buttons always show the same labels.
            btMinusA1.Text = If((GetRegistry("BTN_NAME_MINUS_1") = ""), "5.00", GetRegistry("BTN_NAME_MINUS_1"))
            btMinusA2.Text = If((GetRegistry("BTN_NAME_MINUS_2") = ""), "1.00", GetRegistry("BTN_NAME_MINUS_2"))
            btMinusA3.Text = If((GetRegistry("BTN_NAME_MINUS_3") = ""), "0.50", GetRegistry("BTN_NAME_MINUS_3"))
            btMinusA4.Text = If((GetRegistry("BTN_NAME_MINUS_4") = ""), "0.10", GetRegistry("BTN_NAME_MINUS_4"))
            btMinusA5.Text = If((GetRegistry("BTN_NAME_MINUS_5") = ""), "0.05", GetRegistry("BTN_NAME_MINUS_5"))
            btMinusA6.Text = If((GetRegistry("BTN_NAME_MINUS_6") = ""), "0.01", GetRegistry("BTN_NAME_MINUS_6"))
            btPlusA1.Text = If((GetRegistry("BTN_NAME_PLUS_1") = ""), "5.00", GetRegistry("BTN_NAME_PLUS_1"))
            btPlusA2.Text = If((GetRegistry("BTN_NAME_PLUS_2") = ""), "1.00", GetRegistry("BTN_NAME_PLUS_2"))
            btPlusA3.Text = If((GetRegistry("BTN_NAME_PLUS_3") = ""), "0.50", GetRegistry("BTN_NAME_PLUS_3"))
            btPlusA4.Text = If((GetRegistry("BTN_NAME_PLUS_4") = ""), "0.10", GetRegistry("BTN_NAME_PLUS_4"))
            btPlusA5.Text = If((GetRegistry("BTN_NAME_PLUS_5") = ""), "0.05", GetRegistry("BTN_NAME_PLUS_5"))
            btPlusA6.Text = If((GetRegistry("BTN_NAME_PLUS_6") = ""), "0.01", GetRegistry("BTN_NAME_PLUS_6"))

            btMinusB1.Text = If((GetRegistry("BTN_NAME_MINUS_1") = ""), "5.00", GetRegistry("BTN_NAME_MINUS_1"))
            btMinusB2.Text = If((GetRegistry("BTN_NAME_MINUS_2") = ""), "1.00", GetRegistry("BTN_NAME_MINUS_2"))
            btMinusB3.Text = If((GetRegistry("BTN_NAME_MINUS_3") = ""), "0.50", GetRegistry("BTN_NAME_MINUS_3"))
            btMinusB4.Text = If((GetRegistry("BTN_NAME_MINUS_4") = ""), "0.10", GetRegistry("BTN_NAME_MINUS_4"))
            btMinusB5.Text = If((GetRegistry("BTN_NAME_MINUS_5") = ""), "0.05", GetRegistry("BTN_NAME_MINUS_5"))
            btMinusB6.Text = If((GetRegistry("BTN_NAME_MINUS_6") = ""), "0.01", GetRegistry("BTN_NAME_MINUS_6"))
            btPlusB1.Text = If((GetRegistry("BTN_NAME_PLUS_1") = ""), "5.00", GetRegistry("BTN_NAME_PLUS_1"))
            btPlusB2.Text = If((GetRegistry("BTN_NAME_PLUS_2") = ""), "1.00", GetRegistry("BTN_NAME_PLUS_2"))
            btPlusB3.Text = If((GetRegistry("BTN_NAME_PLUS_3") = ""), "0.50", GetRegistry("BTN_NAME_PLUS_3"))
            btPlusB4.Text = If((GetRegistry("BTN_NAME_PLUS_4") = ""), "0.10", GetRegistry("BTN_NAME_PLUS_4"))
            btPlusB5.Text = If((GetRegistry("BTN_NAME_PLUS_5") = ""), "0.05", GetRegistry("BTN_NAME_PLUS_5"))
            btPlusB6.Text = If((GetRegistry("BTN_NAME_PLUS_6") = ""), "0.01", GetRegistry("BTN_NAME_PLUS_6"))

            ' Only the exact value "E" selects English. Any other value, including an empty one,
            ' selects Japanese. Every Language lookup below is indexed by this value.
            intLang = If((GetRegistry("LANGUAGE") = "E"), Constant.LANG_EN, Constant.LANG_JP)

            '言語設定
            Me.Text = Language.Main_Form_Text(intLang)
            miFile.Text = Language.Main_miFile_Text(intLang)
            miFileMTS.Text = Language.Main_miFileMTS_Text(intLang)
            miFileEnd.Text = Language.Main_miFileEnd_Text(intLang)
            miSetting.Text = Language.Main_miSetting_Text(intLang)
            miSettingTimeSheet.Text = Language.Main_miSettingTimeSheet_Text(intLang)
            miSettingOption.Text = Language.Main_miSettingOption_Text(intLang)
            miSettingCompMgmt.Text = Language.Main_miSettingCompMgmt_Text(intLang)
            miDisplay.Text = Language.Main_miDisplay_Text(intLang)
            miDisplayDef.Text = Language.Main_miDisplayDef_Text(intLang)
            miDisplayMin.Text = Language.Main_miDisplayMin_Text(intLang)
            miDisplayMax.Text = Language.Main_miDisplayMax_Text(intLang)
            miHelp.Text = Language.Main_miHelp_Text(intLang)
            miHelpMnual.Text = Language.Main_miHelpMnual_Text(intLang)
            miHelpAuth.Text = Language.Main_miHelpAuth_Text(intLang)
            btTabSector.Text = Language.Main_btTabSector_Text(intLang)
            btTabAll.Text = Language.Main_btTabAll_Text(intLang)
            btSaveA.Text = Language.Main_btSaveA_Text(intLang)
            btLoadA.Text = Language.Main_btLoadA_Text(intLang)
            btClearA.Text = Language.Main_btClearA_Text(intLang)
            btSelectVideoA.Text = Language.Main_btSelectVideoA_Text(intLang)
            btPlayA.Text = Language.Main_btPlayA_Text(intLang)
            btSetA.Text = Language.Main_btSetA_Text(intLang)
            btSaveB.Text = Language.Main_btSaveB_Text(intLang)
            btLoadB.Text = Language.Main_btLoadB_Text(intLang)
            btClearB.Text = Language.Main_btClearB_Text(intLang)
            btSelectVideoB.Text = Language.Main_btSelectVideoB_Text(intLang)
            btPlayB.Text = Language.Main_btPlayB_Text(intLang)
            btSetB.Text = Language.Main_btSetB_Text(intLang)
            btPlay.Text = Language.Main_btPlay_Text(intLang)
            btSetAB.Text = Language.Main_btSetAB_Text(intLang)
            lbEventTitle.Text = Language.Main_lbEventTitle_Text(intLang)
            lbNo.Text = Language.Main_lbNo_Text(intLang)
            lbName.Text = Language.Main_lbName_Text(intLang)
            lbHonsuA.Text = Language.Main_lbHonsuA_Text(intLang)
            lbHonsuB.Text = Language.Main_lbHonsuB_Text(intLang)
            lbResult.Text = Language.Main_lbResult_Text(intLang)
            lbRomenA.Text = Language.Main_lbRomenA_Text(intLang)
            lbJuniA.Text = Language.Main_lbJuniA_Text(intLang)
            lbSettingA.Text = Language.Main_lbSettingA_Text(intLang)
            lbFrontA.Text = Language.Main_lbFrontA_Text(intLang)
            lbRearA.Text = Language.Main_lbRearA_Text(intLang)
            lbMemoA.Text = Language.Main_lbMemoA_Text(intLang)
            lbRomenB.Text = Language.Main_lbRomenB_Text(intLang)
            lbJuniB.Text = Language.Main_lbJuniB_Text(intLang)
            lbSettingB.Text = Language.Main_lbSettingB_Text(intLang)
            lbFrontB.Text = Language.Main_lbFrontB_Text(intLang)
            lbRearB.Text = Language.Main_lbRearB_Text(intLang)
            lbMemoB.Text = Language.Main_lbMemoB_Text(intLang)
            lbSwimTypeA.Text = Language.Main_lbSwimTypeA_Text(intLang)
            lbSwimDistanceA.Text = Language.Main_lbSwimDistanceA_Text(intLang)
            lbSwimPoolA.Text = Language.Main_lbSwimPoolA_Text(intLang)
            lbSwimTypeB.Text = Language.Main_lbSwimTypeA_Text(intLang)
            lbSwimDistanceB.Text = Language.Main_lbSwimDistanceA_Text(intLang)
            lbSwimPoolB.Text = Language.Main_lbSwimPoolA_Text(intLang)
            tbCaution.Text = Language.Main_tbCaution_Text(intLang)

            Dim itemsJ() As String = {"自由形", "平泳ぎ", "バタフライ", "背泳ぎ", "リレー"}
            Dim itemsE() As String = {"Freestyle", "Breaststroke", "Butterfly", "Backstroke", "Relay"}

            ' The data source is cleared first because a combo box whose DataSource is set does
            ' not allow its Items to be changed. Clearing the items also keeps repeated calls from
            ' adding the list twice.
            cbSwimTypeA.DataSource = Nothing
            cbSwimTypeA.Items.Clear()
            cbSwimTypeB.DataSource = Nothing
            cbSwimTypeB.Items.Clear()
            ' Both sides get the same five swim types in the chosen language. The two arrays are
            ' in the same order, so a selected index means the same thing in either language.
            If intLang = Constant.LANG_JP Then
                cbSwimTypeA.Items.AddRange(itemsJ)
                cbSwimTypeB.Items.AddRange(itemsJ)

            Else
                cbSwimTypeA.Items.AddRange(itemsE)
                cbSwimTypeB.Items.AddRange(itemsE)

            End If

            Dim itemsPJ() As String = {"短水路", "長水路"}
            Dim itemsPE() As String = {"Short", "Long"}

            cbSwimPoolA.DataSource = Nothing
            cbSwimPoolA.Items.Clear()
            cbSwimPoolB.DataSource = Nothing
            cbSwimPoolB.Items.Clear()
            ' The pool lists follow the same pattern, with two entries in matching order for each
            ' language.
            If intLang = Constant.LANG_JP Then
                cbSwimPoolA.Items.AddRange(itemsPJ)
                cbSwimPoolB.Items.AddRange(itemsPJ)

            Else
                cbSwimPoolA.Items.AddRange(itemsPE)
                cbSwimPoolB.Items.AddRange(itemsPE)

            End If

            ' The swim memo panels are shown only when the registry type is exactly "S". Any other
            ' value, including an empty one, hides them.
            If GetRegistry("TYPE") = "S" Then
                pnSwimMemoA.Visible = True
                pnSwimMemoB.Visible = True
            Else
                pnSwimMemoA.Visible = False
                pnSwimMemoB.Visible = False
            End If

            'ヒント設定
            Dim tt1 As New ToolTip
            ' The delays are in milliseconds. A new ToolTip object is created on each call and
            ' attached to the three back-video buttons.
            tt1.InitialDelay = 500
            tt1.ReshowDelay = 1000
            tt1.AutoPopDelay = 10000
            tt1.ShowAlways = False
            tt1.SetToolTip(btBackVideoA, Language.Main_btBackVideoA_ToolTip(intLang))
            tt1.SetToolTip(btBackVideoB, Language.Main_btBackVideoB_ToolTip(intLang))
            tt1.SetToolTip(btBackVideoAB, Language.Main_btBackVideoAB_ToolTip(intLang))

            'Formサイズを初期設定としてセット
            SetRegistry("FORM_SIZE_WIDTH", Me.Size.Width.ToString)
            ' Me.Size is the outer size of the form after the layout above. Both values are stored
            ' in the registry as text.
            SetRegistry("FORM_SIZE_HEIGHT", Me.Size.Height.ToString)

            'コントローラー初期化
            ControlBarA.Enabled = False
            ' Both control bars start disabled, and each is given its own mode value, 1 for A and
            ' 2 for B.
            ControlBarA.Mode = 1
            ControlBarB.Enabled = False
            ControlBarB.Mode = 2

        Catch ex As Exception

        End Try

        ' Runs after the Try block. Layout is resumed even when an exception was caught, but any
        ' steps after the failing one are skipped without notice.
        Me.ResumeLayout()

    End Sub

End Class
End Namespace
