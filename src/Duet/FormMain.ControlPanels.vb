' Lays out the form's two control panels and its A sector-button bar in one of two size modes,
' chosen on every call by comparing the form's current Width with Constant.FORM_MAIN_SIZE_X. Below
' that width the narrow layout applies, and at or above it the wide one. SetControlPanelA and
' SetControlPanelB write fixed pixel sizes, positions and fonts into controls that already exist
' on the form. SetSectorBtnA looks up its sector buttons by name at run time and switches them
' between a horizontal strip and a vertical column. Each call rewrites what it touches from
' scratch and keeps no state, so the methods can be rerun after the width changes.
Namespace DUET
Partial Public Class FormMain
    Inherits Form

#Region "メソッド"

#Region "コントロールパネル関連"

    ''' <summary>
    ''' PanelAが閉じている時の配置，大きさを設定します．
    ''' </summary>
    Private Sub SetControlPanelA()

        '1280x720に適するように再調整
        If Me.Width < Constant.FORM_MAIN_SIZE_X Then
            'Panel
            pnControlerA.Size = New Size(310, 115)

            'Button
            btMinusA1.Size = New Size(45, 32)
            ' All twelve step buttons share one size per branch, 45x32 here. Their height of 32
            ' matches the row spacing, so rows at y=2, 34 and 66 sit edge to edge.
            btMinusA2.Size = New Size(45, 32)
            btMinusA3.Size = New Size(45, 32)
            btMinusA4.Size = New Size(45, 32)
            btMinusA5.Size = New Size(45, 32)
            btMinusA6.Size = New Size(45, 32)
            btPlusA1.Size = New Size(45, 32)
            btPlusA2.Size = New Size(45, 32)
            btPlusA3.Size = New Size(45, 32)
            btPlusA4.Size = New Size(45, 32)
            btPlusA5.Size = New Size(45, 32)
            btPlusA6.Size = New Size(45, 32)

            'TextBox
            tbFileNameA.Size = New Size(245, 20)
            ' Both file-name text boxes get the same width, 245 in narrow mode and 325 in wide.
            ' Only their Size is set, and their Location is left unchanged.
            txtFileName1.Size = New Size(245, 20)

            '位置
            'Button
            btMinusA1.Location = New Point(12, 2)
            ' Minus buttons fill the two left columns and plus buttons the two right columns,
            ' mirrored so the 1/3/5 buttons take the outer columns. For example, btMinusA1 ends at
            ' 12+45=57 and btMinusA2 starts 10 px later at 67. btPlusA1 at 254 ends at 299, inside
            ' the 310 px panel.
            btMinusA2.Location = New Point(67, 2)
            btMinusA3.Location = New Point(12, 34)
            btMinusA4.Location = New Point(67, 34)
            btMinusA5.Location = New Point(12, 66)
            btMinusA6.Location = New Point(67, 66)
            btPlusA1.Location = New Point(254, 2)
            btPlusA2.Location = New Point(200, 2)
            btPlusA3.Location = New Point(254, 34)
            btPlusA4.Location = New Point(200, 34)
            btPlusA5.Location = New Point(254, 66)
            btPlusA6.Location = New Point(200, 66)

            'Label
            lbMinusA1.Location = New Point(0, 11)
            ' Each label sits 9 px below its button's top (row 2 → 11). Minus labels sit just left
            ' of their minus button (0 before 12, 56 before 67). Plus labels sit at the right end
            ' of their plus button (296 against 254+45=299).
            lbMinusA2.Location = New Point(56, 11)
            lbMinusA3.Location = New Point(0, 43)
            lbMinusA4.Location = New Point(56, 43)
            lbMinusA5.Location = New Point(0, 75)
            lbMinusA6.Location = New Point(56, 75)
            lbPlusA1.Location = New Point(296, 11)
            lbPlusA2.Location = New Point(242, 11)
            lbPlusA3.Location = New Point(296, 43)
            lbPlusA4.Location = New Point(242, 43)
            lbPlusA5.Location = New Point(296, 75)
            lbPlusA6.Location = New Point(242, 75)

            '自動再生停止ボタン
            btBackVideoA.Location = New Point(0, 99)
            ' Play, sector combo and set controls share the centre column at x=111, in the space
            ' before the plus columns begin at x=200. btBackVideoA goes at y=99, just below the
            ' third row, which ends at 66+32=98.
            btPlayA.Location = New Point(111, 1)
            cbSectorA.Location = New Point(111, 54)
            btSetA.Location = New Point(111, 79)

            'フォント
            btMinusA1.Font = New Font("MS UI Gothic", 9.5, FontStyle.Regular)
            ' Every call creates a new Font object for each button instead of reusing one. Narrow
            ' mode uses 9.5 pt regular.
            btMinusA2.Font = New Font("MS UI Gothic", 9.5, FontStyle.Regular)
            btMinusA3.Font = New Font("MS UI Gothic", 9.5, FontStyle.Regular)
            btMinusA4.Font = New Font("MS UI Gothic", 9.5, FontStyle.Regular)
            btMinusA5.Font = New Font("MS UI Gothic", 9.5, FontStyle.Regular)
            btMinusA6.Font = New Font("MS UI Gothic", 9.5, FontStyle.Regular)
            btPlusA1.Font = New Font("MS UI Gothic", 9.5, FontStyle.Regular)
            btPlusA2.Font = New Font("MS UI Gothic", 9.5, FontStyle.Regular)
            btPlusA3.Font = New Font("MS UI Gothic", 9.5, FontStyle.Regular)
            btPlusA4.Font = New Font("MS UI Gothic", 9.5, FontStyle.Regular)
            btPlusA5.Font = New Font("MS UI Gothic", 9.5, FontStyle.Regular)
            btPlusA6.Font = New Font("MS UI Gothic", 9.5, FontStyle.Regular)

        Else '1280x720より大きい場合
            'Panel
            pnControlerA.Size = New Size(370, 115)

            'Button
            btMinusA1.Size = New Size(55, 32)
            ' Wide mode widens the panel by 60 px (310 to 370) and each button by 10 px (45 to
            ' 55). The height stays 32, so the row y values are the same as in narrow mode.
            btMinusA2.Size = New Size(55, 32)
            btMinusA3.Size = New Size(55, 32)
            btMinusA4.Size = New Size(55, 32)
            btMinusA5.Size = New Size(55, 32)
            btMinusA6.Size = New Size(55, 32)
            btPlusA1.Size = New Size(55, 32)
            btPlusA2.Size = New Size(55, 32)
            btPlusA3.Size = New Size(55, 32)
            btPlusA4.Size = New Size(55, 32)
            btPlusA5.Size = New Size(55, 32)
            btPlusA6.Size = New Size(55, 32)

            'TextBox
            tbFileNameA.Size = New Size(325, 20)
            txtFileName1.Size = New Size(325, 20)

            '位置
            'Button
            btMinusA1.Location = New Point(14, 2)
            ' Wide layout as a worked case: 14+55=69, then a 12 px gap to 81. The plus columns
            ' span 232..287 and 300..355, which still fits inside the 370 px panel.
            btMinusA2.Location = New Point(81, 2)
            btMinusA3.Location = New Point(14, 34)
            btMinusA4.Location = New Point(81, 34)
            btMinusA5.Location = New Point(14, 66)
            btMinusA6.Location = New Point(81, 66)
            btPlusA1.Location = New Point(300, 2)
            btPlusA2.Location = New Point(232, 2)
            btPlusA3.Location = New Point(300, 34)
            btPlusA4.Location = New Point(232, 34)
            btPlusA5.Location = New Point(300, 66)
            btPlusA6.Location = New Point(232, 66)

            'Label
            lbMinusA1.Location = New Point(1, 11)
            ' Labels move with the wider buttons. lbMinusA2 at 69 starts exactly where btMinusA1
            ' ends, and lbPlusA2 at 287 starts where btPlusA2 ends (232+55).
            lbMinusA2.Location = New Point(69, 11)
            lbMinusA3.Location = New Point(1, 43)
            lbMinusA4.Location = New Point(69, 43)
            lbMinusA5.Location = New Point(1, 75)
            lbMinusA6.Location = New Point(69, 75)
            lbPlusA1.Location = New Point(354, 11)
            lbPlusA2.Location = New Point(287, 11)
            lbPlusA3.Location = New Point(354, 43)
            lbPlusA4.Location = New Point(287, 43)
            lbPlusA5.Location = New Point(354, 75)
            lbPlusA6.Location = New Point(287, 75)
            '自動再生停止ボタン
            btBackVideoA.Location = New Point(0, 99)
            ' The centre column moves to x=139, three pixels right of btMinusA2's right edge at
            ' 81+55=136.
            btPlayA.Location = New Point(139, 2)
            cbSectorA.Location = New Point(139, 54)
            btSetA.Location = New Point(139, 79)

            'フォント
            btMinusA1.Font = New Font("MS UI Gothic", 11.25, FontStyle.Bold)
            ' Wide mode uses 11.25 pt bold to match the larger buttons.
            btMinusA2.Font = New Font("MS UI Gothic", 11.25, FontStyle.Bold)
            btMinusA3.Font = New Font("MS UI Gothic", 11.25, FontStyle.Bold)
            btMinusA4.Font = New Font("MS UI Gothic", 11.25, FontStyle.Bold)
            btMinusA5.Font = New Font("MS UI Gothic", 11.25, FontStyle.Bold)
            btMinusA6.Font = New Font("MS UI Gothic", 11.25, FontStyle.Bold)
            btPlusA1.Font = New Font("MS UI Gothic", 11.25, FontStyle.Bold)
            btPlusA2.Font = New Font("MS UI Gothic", 11.25, FontStyle.Bold)
            btPlusA3.Font = New Font("MS UI Gothic", 11.25, FontStyle.Bold)
            btPlusA4.Font = New Font("MS UI Gothic", 11.25, FontStyle.Bold)
            btPlusA5.Font = New Font("MS UI Gothic", 11.25, FontStyle.Bold)
            btPlusA6.Font = New Font("MS UI Gothic", 11.25, FontStyle.Bold)
        End If
    End Sub

    ''' <summary>
    ''' PanelBが閉じている時の配置，大きさを設定します．
    ''' </summary>
    Private Sub SetControlPanelB()

        'スクリーン
        If Me.Width < Constant.FORM_MAIN_SIZE_X Then

            'Panel
            pnControlerB.Size = New Size(310, 115)

            'Button
            btMinusB1.Size = New Size(45, 32)
            ' The B panel uses the same sizes, positions and fonts as SetControlPanelA in both
            ' branches. The one difference is btPlayB's narrow top of 2, where btPlayA uses 1. A
            ' layout change to one panel therefore needs the matching edit in the other to keep
            ' the two looking alike.
            btMinusB2.Size = New Size(45, 32)
            btMinusB3.Size = New Size(45, 32)
            btMinusB4.Size = New Size(45, 32)
            btMinusB5.Size = New Size(45, 32)
            btMinusB6.Size = New Size(45, 32)
            btPlusB1.Size = New Size(45, 32)
            btPlusB2.Size = New Size(45, 32)
            btPlusB3.Size = New Size(45, 32)
            btPlusB4.Size = New Size(45, 32)
            btPlusB5.Size = New Size(45, 32)
            btPlusB6.Size = New Size(45, 32)

            'TextBox
            tbFileNameB.Size = New Size(245, 20)
            ' Same widths as the A text boxes: 245 narrow, 325 wide.
            txtFileName2.Size = New Size(245, 20)

            '位置
            'Button
            btMinusB1.Location = New Point(12, 2)
            ' Same mirrored column scheme as panel A: minus columns at 12 and 67, plus columns at
            ' 200 and 254.
            btMinusB2.Location = New Point(67, 2)
            btMinusB3.Location = New Point(12, 34)
            btMinusB4.Location = New Point(67, 34)
            btMinusB5.Location = New Point(12, 66)
            btMinusB6.Location = New Point(67, 66)
            btPlusB1.Location = New Point(254, 2)
            btPlusB2.Location = New Point(200, 2)
            btPlusB3.Location = New Point(254, 34)
            btPlusB4.Location = New Point(200, 34)
            btPlusB5.Location = New Point(254, 66)
            btPlusB6.Location = New Point(200, 66)

            'Label
            lbMinusB1.Location = New Point(0, 11)
            ' Labels keep the same 9 px vertical offset from their buttons as in panel A.
            lbMinusB2.Location = New Point(56, 11)
            lbMinusB3.Location = New Point(0, 43)
            lbMinusB4.Location = New Point(56, 43)
            lbMinusB5.Location = New Point(0, 75)
            lbMinusB6.Location = New Point(56, 75)
            lbPlusB1.Location = New Point(296, 11)
            lbPlusB2.Location = New Point(242, 11)
            lbPlusB3.Location = New Point(296, 43)
            lbPlusB4.Location = New Point(242, 43)
            lbPlusB5.Location = New Point(296, 75)
            lbPlusB6.Location = New Point(242, 75)
            '自動再生停止ボタン
            btBackVideoB.Location = New Point(0, 99)
            ' Centre-column controls share x=111 in narrow mode.
            btPlayB.Location = New Point(111, 2)
            cbSectorB.Location = New Point(111, 54)
            btSetB.Location = New Point(111, 79)

            'フォント
            btMinusB1.Font = New Font("MS UI Gothic", 9.5, FontStyle.Regular)
            ' Narrow fonts are 9.5 pt regular, as in panel A.
            btMinusB2.Font = New Font("MS UI Gothic", 9.5, FontStyle.Regular)
            btMinusB3.Font = New Font("MS UI Gothic", 9.5, FontStyle.Regular)
            btMinusB4.Font = New Font("MS UI Gothic", 9.5, FontStyle.Regular)
            btMinusB5.Font = New Font("MS UI Gothic", 9.5, FontStyle.Regular)
            btMinusB6.Font = New Font("MS UI Gothic", 9.5, FontStyle.Regular)
            btPlusB1.Font = New Font("MS UI Gothic", 9.5, FontStyle.Regular)
            btPlusB2.Font = New Font("MS UI Gothic", 9.5, FontStyle.Regular)
            btPlusB3.Font = New Font("MS UI Gothic", 9.5, FontStyle.Regular)
            btPlusB4.Font = New Font("MS UI Gothic", 9.5, FontStyle.Regular)
            btPlusB5.Font = New Font("MS UI Gothic", 9.5, FontStyle.Regular)
            btPlusB6.Font = New Font("MS UI Gothic", 9.5, FontStyle.Regular)

        Else
            'Panel
            pnControlerB.Size = New Size(370, 115)

            'Button
            btMinusB1.Size = New Size(55, 32)
            ' Wide buttons are 55x32, the same as panel A's wide branch.
            btMinusB2.Size = New Size(55, 32)
            btMinusB3.Size = New Size(55, 32)
            btMinusB4.Size = New Size(55, 32)
            btMinusB5.Size = New Size(55, 32)
            btMinusB6.Size = New Size(55, 32)
            btPlusB1.Size = New Size(55, 32)
            btPlusB2.Size = New Size(55, 32)
            btPlusB3.Size = New Size(55, 32)
            btPlusB4.Size = New Size(55, 32)
            btPlusB5.Size = New Size(55, 32)
            btPlusB6.Size = New Size(55, 32)

            'TextBox
            tbFileNameB.Size = New Size(325, 20)
            txtFileName2.Size = New Size(325, 20)

            '位置
            'Button
            btMinusB1.Location = New Point(14, 2)
            ' Wide columns at 14/81 and 232/300, identical to panel A.
            btMinusB2.Location = New Point(81, 2)
            btMinusB3.Location = New Point(14, 34)
            btMinusB4.Location = New Point(81, 34)
            btMinusB5.Location = New Point(14, 66)
            btMinusB6.Location = New Point(81, 66)
            btPlusB1.Location = New Point(300, 2)
            btPlusB2.Location = New Point(232, 2)
            btPlusB3.Location = New Point(300, 34)
            btPlusB4.Location = New Point(232, 34)
            btPlusB5.Location = New Point(300, 66)
            btPlusB6.Location = New Point(232, 66)

            'Label
            lbMinusB1.Location = New Point(1, 11)
            ' Wide label positions track the button edges exactly as in panel A.
            lbMinusB2.Location = New Point(69, 11)
            lbMinusB3.Location = New Point(1, 43)
            lbMinusB4.Location = New Point(69, 43)
            lbMinusB5.Location = New Point(1, 75)
            lbMinusB6.Location = New Point(69, 75)
            lbPlusB1.Location = New Point(354, 11)
            lbPlusB2.Location = New Point(287, 11)
            lbPlusB3.Location = New Point(354, 43)
            lbPlusB4.Location = New Point(287, 43)
            lbPlusB5.Location = New Point(354, 75)
            lbPlusB6.Location = New Point(287, 75)
            '自動再生停止ボタン
            btBackVideoB.Location = New Point(0, 99)
            ' Centre column at x=139, just right of the minus columns, which end at 136.
            btPlayB.Location = New Point(139, 2)
            cbSectorB.Location = New Point(139, 54)
            btSetB.Location = New Point(139, 79)

            'フォント
            btMinusB1.Font = New Font("MS UI Gothic", 11.25, FontStyle.Bold)
            ' Wide fonts are 11.25 pt bold, as in panel A.
            btMinusB2.Font = New Font("MS UI Gothic", 11.25, FontStyle.Bold)
            btMinusB3.Font = New Font("MS UI Gothic", 11.25, FontStyle.Bold)
            btMinusB4.Font = New Font("MS UI Gothic", 11.25, FontStyle.Bold)
            btMinusB5.Font = New Font("MS UI Gothic", 11.25, FontStyle.Bold)
            btMinusB6.Font = New Font("MS UI Gothic", 11.25, FontStyle.Bold)
            btPlusB1.Font = New Font("MS UI Gothic", 11.25, FontStyle.Bold)
            btPlusB2.Font = New Font("MS UI Gothic", 11.25, FontStyle.Bold)
            btPlusB3.Font = New Font("MS UI Gothic", 11.25, FontStyle.Bold)
            btPlusB4.Font = New Font("MS UI Gothic", 11.25, FontStyle.Bold)
            btPlusB5.Font = New Font("MS UI Gothic", 11.25, FontStyle.Bold)
            btPlusB6.Font = New Font("MS UI Gothic", 11.25, FontStyle.Bold)
        End If
    End Sub

    ''' <summary>
    ''' PanelAのブロック選択ボタンの配置，大きさを設定します．
    ''' </summary>
    Private Sub SetSectorBtnA()

        '縮小
        If Me.Width < Constant.FORM_MAIN_SIZE_X Then
            'Panel
            pnBtnA.Size = New Size(500, 25)
            ' Narrow mode turns the sector buttons into a horizontal 500x25 strip at the bottom
            ' left (y=647).
            pnBtnA.Location = New Point(1, 647)

            'Button
            btSectorA0.Size = New Size(50, 25)
            ' Only buttons 1 to 15 are repositioned here. x = 30*i+20 gives 50 for i=1 and 470 for
            ' i=15, whose 30 px width ends at 500, the strip's right edge. btSectorA0 only gets a
            ' 50x25 size and keeps its Location, and buttons 16 to 18 are left as they were in
            ' this branch.
            For i As Integer = 1 To 15
                ' Controls.Find with True also searches nested containers, and (0) takes the first
                ' match. A missing name returns an empty array and indexing it throws, so every
                ' btSectorA name in the loop range must exist. Find runs twice per button, once
                ' for Location and once for Size.
                DirectCast(Me.Controls.Find("btSectorA" & i, True)(0), Button).Location = New Point(30 * i + 20, 1)
                DirectCast(Me.Controls.Find("btSectorA" & i, True)(0), Button).Size = New Size(30, 23)
            Next
        Else
            'Panel
            pnBtnA.Size = New Size(52, 452)
            ' Wide mode stacks the sector buttons in a vertical 52x452 column starting at y=214.
            pnBtnA.Location = New Point(1, 214)

            ' All 19 buttons, 0 to 18, go at y=23*i+1. i=0 gives 1 and i=18 gives 415, ending at
            ' 438, inside the 452 px column. At x=1 and 50 px wide, they leave one pixel on each
            ' side of the 52 px panel.
            For i As Integer = 0 To 18
                DirectCast(Me.Controls.Find("btSectorA" & i, True)(0), Button).Location = New Point(1, 23 * i + 1)
                DirectCast(Me.Controls.Find("btSectorA" & i, True)(0), Button).Size = New Size(50, 23)
            Next
        End If

    End Sub

#End Region

#End Region

End Class
End Namespace
