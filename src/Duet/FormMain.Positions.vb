' Drives the main form's two side-by-side video players. It jumps to stored sector times, steps
' both players by fixed amounts, plays or pauses them together, and saves the A side's sector
' times and details to a .cve text file. Each player is reached through the DirectShow
' IMediaPosition interface, obtained by casting fgmVideo1 or fgmVideo2. Every seek first pauses
' the player and resets the matching play button caption, so the caption again offers play. Sector
' times live in text boxes named txPointA0 to txPointA18 and txPointB0 to txPointB18;
' SetPositionAB finds them by name, while the single-side B handlers read them directly. Event
' handlers swallow exceptions, so bad input can leave state partly changed with no message, except
' in the save path.
Option Strict Off
Option Explicit On

Imports System.IO

Namespace DUET
Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Seeks only the B video to sector 14's B time and then selects that sector in cbSectorB. The
    ''' index is set after the seek, so a time that fails to convert leaves the selection unchanged.
    ''' </summary>
    Private Sub btSectorB14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSectorB14.Click

        Try
            SetPositionB(txPointB14.Text)
            cbSectorB.SelectedIndex = 14
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Same pattern for sector 15; the handlers for sectors 15 to 18 differ only in the text box
    ''' and the index.
    ''' </summary>
    Private Sub btSectorB15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSectorB15.Click

        Try
            SetPositionB(txPointB15.Text)
            cbSectorB.SelectedIndex = 15
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btSectorB16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSectorB16.Click

        Try
            SetPositionB(txPointB16.Text)
            cbSectorB.SelectedIndex = 16
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btSectorB17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSectorB17.Click

        Try
            SetPositionB(txPointB17.Text)
            cbSectorB.SelectedIndex = 17
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btSectorB18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSectorB18.Click

        Try
            SetPositionB(txPointB18.Text)
            cbSectorB.SelectedIndex = 18
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Pauses video A and restores btPlayA's play caption, then seeks only when the cast succeeds
    ''' and the text is non-empty, so an empty time just pauses. The time is in seconds, as
    ''' IMediaPosition measures it. CDbl follows the current culture and throws on non-numeric text,
    ''' and that exception is left to the caller.
    ''' </summary>
    Public Sub SetPositionA(ByVal _Time As String)

        fgmVideo1.Pause()
        btPlayA.Text = Language.Main_btPlayA_Text(intLang)

        Dim oMP1 As QuartzTypeLib.IMediaPosition = fgmVideo1
        If oMP1 Is Nothing Or _Time = "" Then
        Else
            oMP1.CurrentPosition = CDbl(_Time)
            pbVideo1.Refresh()
        End If

    End Sub

    ''' <summary>
    ''' Mirror of SetPositionA for video B and btPlayB, used by the sector B handlers above.
    ''' </summary>
    Public Sub SetPositionB(ByVal _Time As String)

        fgmVideo2.Pause()
        btPlayB.Text = Language.Main_btPlayB_Text(intLang)

        Dim oMP2 As QuartzTypeLib.IMediaPosition = fgmVideo2
        If oMP2 Is Nothing Or _Time = "" Then
        Else
            oMP2.CurrentPosition = CDbl(_Time)
            pbVideo2.Refresh()
        End If

    End Sub

    ''' <summary>
    ''' Toggles both videos between running and paused together, applying the chosen playback speed
    ''' first.
    ''' </summary>
    Private Sub btPlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btPlay.Click

        Try

            Dim oMP1 As QuartzTypeLib.IMediaPosition = fgmVideo1
            Dim oMP2 As QuartzTypeLib.IMediaPosition = fgmVideo2

            If oMP1 Is Nothing Or oMP2 Is Nothing Then
                Exit Sub
            End If

            ' The rate is set on both players before they start or pause, so both run at the same
            ' speed. The options give 1, 0.5, 0.25 and 0.125 of normal speed; with none checked
            ' the current rates are kept.
            If rbSpeed1.Checked Then
                oMP1.Rate = 1
                oMP2.Rate = 1
            ElseIf rbSpeed2.Checked Then
                oMP1.Rate = 1 / 2
                oMP2.Rate = 1 / 2
            ElseIf rbSpeed3.Checked Then
                oMP1.Rate = 1 / 4
                oMP2.Rate = 1 / 4
            ElseIf rbSpeed4.Checked Then
                oMP1.Rate = 1 / 8
                oMP2.Rate = 1 / 8
            End If

            ' The button caption serves as the play state. Matching the localized play text starts
            ' both players and switches to the stop text; matching the stop text pauses both. A
            ' caption matching neither changes nothing but the repaint.
            If btPlay.Text = Language.Main_btPlay_Text(intLang) Then
                fgmVideo1.Run()
                fgmVideo2.Run()
                btPlay.Text = Language.Main_btPlay_Stop_Text(intLang)
            ElseIf btPlay.Text = Language.Main_btPlay_Stop_Text(intLang) Then
                fgmVideo1.Pause()
                fgmVideo2.Pause()
                btPlay.Text = Language.Main_btPlay_Text(intLang)
            End If

            pbVideo1.Refresh()
            pbVideo2.Refresh()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Moves both videos by the same number of seconds, so the offset between A and B stays fixed.
    ''' For example, positions 12.0 and 15.5 with _Time = -2 become 10.0 and 13.5. Both players are
    ''' paused first and the shared play button is reset to its play caption.
    ''' </summary>
    Private Sub ChangeVideoPositionAB(ByVal _Time As Double)

        Dim oMP1 As QuartzTypeLib.IMediaPosition = fgmVideo1
        Dim oMP2 As QuartzTypeLib.IMediaPosition = fgmVideo2

        If oMP1 Is Nothing Or oMP2 Is Nothing Then
            Exit Sub
        End If

        fgmVideo1.Pause()
        fgmVideo2.Pause()

        btPlay.Text = Language.Main_btPlay_Text(intLang)
        ' The sum is not clamped here at zero or at the end of the video.
        oMP1.CurrentPosition += _Time
        oMP2.CurrentPosition += _Time

        pbVideo1.Refresh()
        pbVideo2.Refresh()

    End Sub

    Private Sub btPlus1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btPlus1.Click
        Try
            ' The step size is the button's own caption parsed as a number, so relabelling the
            ' button changes the step; a caption of "5" moves both videos 5 seconds forward. A
            ' non-numeric caption makes Double.Parse throw, and the click then does nothing.
            ChangeVideoPositionAB(Double.Parse(btPlus1.Text))
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btPlus2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btPlus2.Click
        Try
            ChangeVideoPositionAB(Double.Parse(btPlus2.Text))
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btPlus3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btPlus3.Click
        Try
            ChangeVideoPositionAB(Double.Parse(btPlus3.Text))
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btPlus4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btPlus4.Click
        Try
            ChangeVideoPositionAB(Double.Parse(btPlus4.Text))
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btPlus5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btPlus5.Click
        Try
            ChangeVideoPositionAB(Double.Parse(btPlus5.Text))
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btPlus6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btPlus6.Click
        Try
            ChangeVideoPositionAB(Double.Parse(btPlus6.Text))
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btMinus1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMinus1.Click
        Try
            ' Minus buttons read the caption as a positive amount and negate it, so a caption of
            ' "5" moves both videos back 5 seconds.
            ChangeVideoPositionAB(Double.Parse(btMinus1.Text) * -1)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btMinus2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMinus2.Click
        Try
            ChangeVideoPositionAB(Double.Parse(btMinus2.Text) * -1)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btMinus3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMinus3.Click
        Try
            ChangeVideoPositionAB(Double.Parse(btMinus3.Text) * -1)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btMinus4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMinus4.Click
        Try
            ChangeVideoPositionAB(Double.Parse(btMinus4.Text) * -1)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btMinus5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMinus5.Click
        Try
            ChangeVideoPositionAB(Double.Parse(btMinus5.Text) * -1)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btMinus6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMinus6.Click
        Try
            ChangeVideoPositionAB(Double.Parse(btMinus6.Text) * -1)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btSector0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSector0.Click
        ' Sector buttons 0 to 17 pass their own number, and SetPositionAB locates the matching
        ' text boxes by that number.
        SetPositionAB(0)
    End Sub

    Private Sub btSector1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSector1.Click
        SetPositionAB(1)
    End Sub

    Private Sub btSector2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSector2.Click
        SetPositionAB(2)
    End Sub

    Private Sub btSector3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSector3.Click
        SetPositionAB(3)
    End Sub

    Private Sub btSector4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSector4.Click
        SetPositionAB(4)
    End Sub

    Private Sub btSector5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSector5.Click
        SetPositionAB(5)
    End Sub

    Private Sub btSector6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSector6.Click
        SetPositionAB(6)
    End Sub

    Private Sub btSector7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSector7.Click
        SetPositionAB(7)
    End Sub

    Private Sub btSector8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSector8.Click
        SetPositionAB(8)
    End Sub

    Private Sub btSector9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSector9.Click
        SetPositionAB(9)
    End Sub

    Private Sub btSector10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSector10.Click
        SetPositionAB(10)
    End Sub

    Private Sub btSector11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSector11.Click
        SetPositionAB(11)
    End Sub

    Private Sub btSector12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSector12.Click
        SetPositionAB(12)
    End Sub

    Private Sub btSector13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSector13.Click
        SetPositionAB(13)
    End Sub

    Private Sub btSector14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSector14.Click
        SetPositionAB(14)
    End Sub

    Private Sub btSector15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSector15.Click
        SetPositionAB(15)
    End Sub

    Private Sub btSector16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSector16.Click
        SetPositionAB(16)
    End Sub

    Private Sub btSector17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSector17.Click
        SetPositionAB(17)
    End Sub

    ''' <summary>
    ''' Seeks both videos to sector NO. When both text boxes hold times, each video goes to its own
    ''' time. When only one side is filled, the other side is derived by keeping the previous
    ''' sector's A-to-B offset, then sector 0's offset, and finally the same time. Any failure skips
    ''' the remaining steps, including the combo box selection.
    ''' </summary>
    Private Sub SetPositionAB(ByVal NO As Integer)

        Try
            ' Controls.Find also searches nested containers; taking element (0) throws when no
            ' control has that name, which ends the method through the catch.
            Dim PointA = DirectCast(Controls.Find("txPointA" & NO, True)(0), TextBox).Text
            Dim PointB = DirectCast(Controls.Find("txPointB" & NO, True)(0), TextBox).Text
            Dim oMP1 As QuartzTypeLib.IMediaPosition = fgmVideo1
            Dim oMP2 As QuartzTypeLib.IMediaPosition = fgmVideo2
            Dim dblPoint As Double

            If Not (oMP1 Is Nothing) Then fgmVideo1.Pause()
            If Not (oMP2 Is Nothing) Then fgmVideo2.Pause()

            btPlay.Text = Language.Main_btPlay_Text(intLang)

            If PointA <> "" And PointB <> "" Then

                ' With Option Strict Off, the text is converted to Double implicitly on
                ' assignment, and non-numeric text throws.
                If Not (oMP1 Is Nothing) Then oMP1.CurrentPosition = PointA
                If Not (oMP2 Is Nothing) Then oMP2.CurrentPosition = PointB

            ElseIf PointA <> "" And PointB = "" Then

                If Not (oMP1 Is Nothing) Then oMP1.CurrentPosition = PointA

                ' Sector 0 has no previous sector, so B simply takes A's time.
                If NO = 0 Then
                    PointB = PointA
                Else
                    ' Concatenation binds more loosely than subtraction, so NO - 1 is computed
                    ' first: NO = 5 looks up txPointA4.
                    Dim prevPointA = DirectCast(Controls.Find("txPointA" & NO - 1, True)(0), TextBox).Text
                    Dim prevPointB = DirectCast(Controls.Find("txPointB" & NO - 1, True)(0), TextBox).Text

                    If prevPointA <> "" And prevPointB <> "" Then
                        ' B keeps the previous sector's offset: with A = 30, previous A = 20 and
                        ' previous B = 22.5, B becomes 30 - 20 + 22.5 = 32.5.
                        dblPoint = CDbl(PointA) - CDbl(prevPointA) + CDbl(prevPointB)
                        PointB = dblPoint.ToString()
                    ElseIf txPointA0.Text <> "" And txPointB0.Text <> "" Then
                        dblPoint = CDbl(PointA) - CDbl(txPointA0.Text) + CDbl(txPointB0.Text)
                        PointB = dblPoint.ToString()
                    Else
                        PointB = PointA
                    End If
                End If

                If Not (oMP2 Is Nothing) Then oMP2.CurrentPosition = PointB

            ElseIf PointA = "" And PointB <> "" Then

                If Not (oMP2 Is Nothing) Then oMP2.CurrentPosition = PointB

                If NO = 0 Then
                    PointA = PointB
                Else
                    Dim prevPointA = DirectCast(Controls.Find("txPointA" & NO - 1, True)(0), TextBox).Text
                    Dim prevPointB = DirectCast(Controls.Find("txPointB" & NO - 1, True)(0), TextBox).Text

                    If prevPointA <> "" And prevPointB <> "" Then
                        ' The same offset rule in the other direction: with B = 32.5, previous B =
                        ' 22.5 and previous A = 20, A becomes 30.
                        dblPoint = CDbl(PointB) - CDbl(prevPointB) + CDbl(prevPointA)
                        PointA = dblPoint.ToString()
                    ElseIf txPointA0.Text <> "" And txPointB0.Text <> "" Then
                        dblPoint = CDbl(PointB) - CDbl(txPointB0.Text) + CDbl(txPointA0.Text)
                        PointA = dblPoint.ToString()
                    Else
                        PointA = PointB
                    End If
                End If

                If Not (oMP1 Is Nothing) Then oMP1.CurrentPosition = PointA
            End If

            pbVideo1.Refresh()
            pbVideo2.Refresh()
            ' Both combo boxes are set only after every seek has succeeded. An index beyond a list
            ' throws and is swallowed by the catch.
            cbSectorA.SelectedIndex = NO
            cbSectorB.SelectedIndex = NO

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Saves the A side to a .cve text file with one value per line, after asking for a location;
    ''' it does nothing when no video file name is set. If the chosen file differs from the one
    ''' already associated with A, the user may delete the old file, so saving under a new name can
    ''' act as a rename.
    ''' </summary>
    Private Sub btSaveA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSaveA.Click

        Try

            If txtFileName1.Text = "" Then
                Exit Sub
            End If

            Dim saveFileDialog As New SaveFileDialog()
            ' The dialog starts in a subfolder of the registry's main directory, named by the
            ' selected date in yyyyMMdd form.
            Dim InitialDirectory As String = System.IO.Path.Combine(GetRegistry("MAIN_DIRECTORY"), dtpFolderDate.Value.ToString("yyyyMMdd"))
            Dim FileName As String = ""

            ' Without an existing file, a name is built from number, name and count joined by
            ' underscores, skipping empty parts. For example, 3, X and 2 give 3_X_2, then the
            ' localized count suffix, then .cve. If all three are empty, the localized new-file
            ' name is used without an extension, and the check after the dialog adds it.
            If tbCVEFileNameA.Text = "" Then
                If tbNoA.Text <> "" Then
                    FileName = tbNoA.Text
                End If

                If tbNameA.Text <> "" Then
                    If FileName = "" Then
                        FileName = tbNameA.Text
                    Else
                        FileName = FileName & "_" & tbNameA.Text
                    End If
                End If

                If tbHonsuA.Text <> "" Then
                    If FileName = "" Then
                        FileName = tbHonsuA.Text & Language.Main_Save_Honsu(intLang)
                    Else
                        FileName = FileName & "_" & tbHonsuA.Text & Language.Main_Save_Honsu(intLang)
                    End If
                End If

                If FileName = "" Then
                    FileName = Language.Main_Save_NewFile(intLang)
                Else
                    FileName = FileName & ".cve"
                End If
            Else
                ' An existing file keeps its name, but the dialog still starts in the dated
                ' folder.
                FileName = Path.GetFileName(tbCVEFileNameA.Text)
            End If

            saveFileDialog.FileName = FileName
            saveFileDialog.InitialDirectory = InitialDirectory
            saveFileDialog.Filter = Language.Main_Save_Filter(intLang)
            ' FilterIndex is 1-based, so the second entry of the localized filter string is
            ' preselected.
            saveFileDialog.FilterIndex = 2
            saveFileDialog.Title = Language.Main_Save_Title(intLang)
            saveFileDialog.RestoreDirectory = True
            saveFileDialog.OverwritePrompt = True
            saveFileDialog.CheckPathExists = True

            If saveFileDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then

                FileName = saveFileDialog.FileName

                ' A name already ending in "cve" (in any case) is kept as it is; any other name gets
                ' ".cve" appended.
                If Strings.Right(FileName, 3).ToLower() <> "cve" Then
                    FileName = FileName & ".cve"
                End If

                Dim FileNo As Integer
                ' FreeFile supplies an unused file number for the FileOpen and PrintLine API,
                ' which writes each value followed by a line break. OpenMode.Output replaces any
                ' existing content.
                FileNo = FreeFile()

                FileOpen(FileNo, FileName, OpenMode.Output)

                ' The line order below is the file layout: video file name, 19 A sector times (0
                ' to 18), three condition fields, front and rear, memo, number, name, count,
                ' result, then swim type, distance and pool. That makes 33 lines, and a reader
                ' must use the same positions.
                PrintLine(FileNo, txtFileName1.Text)

                PrintLine(FileNo, txPointA0.Text)
                PrintLine(FileNo, txPointA1.Text)
                PrintLine(FileNo, txPointA2.Text)
                PrintLine(FileNo, txPointA3.Text)
                PrintLine(FileNo, txPointA4.Text)
                PrintLine(FileNo, txPointA5.Text)
                PrintLine(FileNo, txPointA6.Text)
                PrintLine(FileNo, txPointA7.Text)
                PrintLine(FileNo, txPointA8.Text)
                PrintLine(FileNo, txPointA9.Text)
                PrintLine(FileNo, txPointA10.Text)
                PrintLine(FileNo, txPointA11.Text)
                PrintLine(FileNo, txPointA12.Text)
                PrintLine(FileNo, txPointA13.Text)
                PrintLine(FileNo, txPointA14.Text)
                PrintLine(FileNo, txPointA15.Text)
                PrintLine(FileNo, txPointA16.Text)
                PrintLine(FileNo, txPointA17.Text)
                PrintLine(FileNo, txPointA18.Text)

                PrintLine(FileNo, cbRomenA.Text)
                PrintLine(FileNo, tbOndoA.Text)
                PrintLine(FileNo, tbJuniA.Text)

                PrintLine(FileNo, tbFrontA.Text)
                PrintLine(FileNo, tbRearA.Text)

                ' Carriage returns are dropped and line feeds become Constant.KUGIRI, so a
                ' multi-line memo takes one line and does not shift the fields after it.
                PrintLine(FileNo, tbMemoA.Text.Replace(vbCr, "").Replace(vbLf, Constant.KUGIRI))

                PrintLine(FileNo, tbNoA.Text)
                PrintLine(FileNo, tbNameA.Text)
                PrintLine(FileNo, tbHonsuA.Text)
                PrintLine(FileNo, tbResultA.Text)

                PrintLine(FileNo, cbSwimTypeA.Text)
                PrintLine(FileNo, cbSwimDistanceA.Text)
                PrintLine(FileNo, cbSwimPoolA.Text)
                FileClose(FileNo)

                ' With no previous file, or when the same path was overwritten, only a completion
                ' message appears. Otherwise the user is asked whether to delete the previous
                ' file. The path comparison is an ordinary string equality.
                If tbCVEFileNameA.Text = "" Or FileName = tbCVEFileNameA.Text Then
                    ShowMsgBox(Language.Msg_M0010(intLang), intLang)
                Else
                    If ShowConfirm(Language.Msg_C0060(intLang) & Path.GetFileName(tbCVEFileNameA.Text), intLang) Then
                        If File.Exists(tbCVEFileNameA.Text) Then
                            File.Delete(tbCVEFileNameA.Text)
                        End If
                    End If
                End If

                ' The saved path becomes the current file, so the next save proposes its name and
                ' compares against it.
                tbCVEFileNameA.Text = FileName
            End If
        Catch ex As Exception
            ' Any failure while naming, showing the dialog or writing ends here with a generic
            ' error message.
            ShowMsgBox(Language.Msg_M0020(intLang), intLang)
        End Try

    End Sub

End Class
End Namespace
