' Saves side B's entries to a .cve text file, loads side A or side B from one, and resets each
' side's controls and video. The file holds one value per line in a fixed order: the video path,
' the 19 point values, then the other fields, with the memo folded onto a single line. The save
' writes that order and both loaders read it back by line index. Each loader clears its side
' first, settles the video path, starts the video, fills the fields, then seeks to the first
' point. The clear routines empty every control of a side, release its video object and disable
' its control bar.
Imports System.IO
Imports System.Data.SqlClient
Imports System.Drawing.Imaging
Imports Microsoft.Win32
Imports System.Threading
Imports Microsoft.VisualBasic.FileIO

Namespace DUET
Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

#Region "A,B点保存・読込"
    ''' <summary>
    ''' Writes side B to a .cve file chosen in a save dialog. Nothing happens while txtFileName2 is
    ''' empty, so this button never saves a side without a video path. Any exception, from the
    ''' dialog, the writes or the delete, ends in the Msg_M0020 message.
    ''' </summary>
    Private Sub btSaveB_Click(sender As System.Object, e As System.EventArgs) Handles btSaveB.Click
        Try
            If Not txtFileName2.Text = "" Then
                Dim fileNumer As Integer
                Dim dialog As New SaveFileDialog
                ' The dialog starts in a folder under the registry's MAIN_DIRECTORY root, named
                ' after the date picker as yyyyMMdd. With root C:\Data it is C:\Data\ followed by
                ' those eight digits.
                Dim rootFolder = Common.GetRegistry("MAIN_DIRECTORY")
                Dim strDate = dtpFolderDate.Value.ToString("yyyyMMdd")
                Dim folderPath As String = System.IO.Path.Combine(rootFolder, strDate)
                Dim fileName As String = ""


                ' When side B did not come from a .cve, a default name is built from tbNoB,
                ' tbNameB and tbHonsuB. Empty ones are skipped and the rest are joined with "_",
                ' and the tbHonsuB part carries the localized Main_Save_Honsu suffix. With tbNoB
                ' "3", tbNameB empty and tbHonsuB "2", the name is "3_2", then the suffix, then
                ' ".cve".
                If tbCVEFileNameB.Text = "" Then
                    If tbNoB.Text <> "" Then
                        fileName = tbNoB.Text
                    End If
                    If tbNameB.Text <> "" Then
                        If fileName = "" Then
                            fileName = tbNameB.Text
                        Else
                            fileName = fileName + "_" + tbNameB.Text
                        End If
                    End If
                    If tbHonsuB.Text <> "" Then
                        If fileName = "" Then
                            fileName = tbHonsuB.Text + Language.Main_Save_Honsu(intLang)
                        Else
                            fileName = fileName + "_" + tbHonsuB.Text + Language.Main_Save_Honsu(intLang)
                        End If
                    End If
                    ' With all three boxes empty, the localized new-file name is used as given and
                    ' no ".cve" is added here; the check after the dialog appends it when the
                    ' chosen name lacks it.
                    If fileName = "" Then
                        fileName = Language.Main_Save_NewFile(intLang)
                    Else
                        fileName = fileName + ".cve"
                    End If
                Else
                    ' A side already loaded from a .cve proposes that file's bare name, while the
                    ' dialog still opens in the dated folder rather than the file's own folder.
                    fileName = System.IO.Path.GetFileName(tbCVEFileNameB.Text)
                End If


                dialog.FileName = fileName
                dialog.InitialDirectory = folderPath
                dialog.Filter = Language.Main_Save_Filter(intLang)
                ' FilterIndex is 1-based, so the second entry of the localized filter string is
                ' preselected.
                dialog.FilterIndex = 2
                dialog.Title = Language.Main_Save_Title(intLang)
                ' RestoreDirectory puts the process's current folder back after the dialog, which
                ' keeps relative paths such as "NoMovie.png" in the clear routines resolving as
                ' before.
                dialog.RestoreDirectory = True
                ' OverwritePrompt asks before replacing an existing file, which is also the
                ' confirmation when saving back onto the loaded .cve.
                dialog.OverwritePrompt = True
                dialog.CheckPathExists = True
                If dialog.ShowDialog() = DialogResult.OK Then
                    fileName = dialog.FileName
                    ' Only the last three characters are compared, without regard to case: "run1"
                    ' becomes "run1.cve", while "run1.CVE" is kept as typed.
                    If Not Strings.Right(fileName, 3).ToLower() = "cve" Then
                        fileName = fileName + ".cve"
                    End If
                    ' FreeFile hands out an unused file number for the VB file functions.
                    ' OpenMode.Output creates the file or truncates an existing one, and each
                    ' PrintLine writes one value and a line break.
                    fileNumer = FreeFile()
                    FileOpen(fileNumer, fileName, OpenMode.Output)
                    PrintLine(fileNumer, txtFileName2.Text)
                    PrintLine(fileNumer, txPointB0.Text)
                    PrintLine(fileNumer, txPointB1.Text)
                    PrintLine(fileNumer, txPointB2.Text)
                    PrintLine(fileNumer, txPointB3.Text)
                    PrintLine(fileNumer, txPointB4.Text)
                    PrintLine(fileNumer, txPointB5.Text)
                    PrintLine(fileNumer, txPointB6.Text)
                    PrintLine(fileNumer, txPointB7.Text)
                    PrintLine(fileNumer, txPointB8.Text)
                    PrintLine(fileNumer, txPointB9.Text)
                    PrintLine(fileNumer, txPointB10.Text)
                    PrintLine(fileNumer, txPointB11.Text)
                    PrintLine(fileNumer, txPointB12.Text)
                    PrintLine(fileNumer, txPointB13.Text)
                    PrintLine(fileNumer, txPointB14.Text)
                    PrintLine(fileNumer, txPointB15.Text)
                    PrintLine(fileNumer, txPointB16.Text)
                    PrintLine(fileNumer, txPointB17.Text)
                    PrintLine(fileNumer, txPointB18.Text)
                    PrintLine(fileNumer, cbRomenB.Text)
                    PrintLine(fileNumer, tbOndoB.Text)
                    PrintLine(fileNumer, tbJuniB.Text)
                    PrintLine(fileNumer, tbFrontB.Text)
                    PrintLine(fileNumer, tbRearB.Text)
                    ' The memo is the only value allowed to span lines. Carriage returns are
                    ' dropped and line feeds become Constant.KUGIRI, so the memo stays on one file
                    ' line and later lines keep their index. A memo "a", CR LF, "b" is stored as
                    ' "a", KUGIRI, "b", and the loaders turn KUGIRI back into CR LF.
                    PrintLine(fileNumer, tbMemoB.Text.Replace(vbCr, "").Replace(vbLf, Constant.KUGIRI))
                    PrintLine(fileNumer, tbNoB.Text)
                    PrintLine(fileNumer, tbNameB.Text)
                    PrintLine(fileNumer, tbHonsuB.Text)
                    PrintLine(fileNumer, tbResultB.Text)
                    PrintLine(fileNumer, cbSwimTypeB.Text)
                    PrintLine(fileNumer, cbSwimDistanceB.Text)
                    PrintLine(fileNumer, cbSwimPoolB.Text)
                    ' The file is closed before the old-file prompt, so the new .cve is complete
                    ' on disk whatever the user answers next.
                    FileClose(fileNumer)

                    ' If side B was not loaded from a .cve, or was saved back to the same path,
                    ' the save only reports success. Saving to a different path offers to delete
                    ' the old file. Either way side B then points at the new one.
                    If tbCVEFileNameB.Text = "" Or fileName = tbCVEFileNameB.Text Then
                        Common.ShowMsgBox(Language.Msg_M0010(intLang), intLang)
                    Else
                        ' The prompt shows only the old file's name. File.Exists covers a file
                        ' moved or deleted in the meantime, and declining keeps both files on
                        ' disk.
                        If Common.ShowConfirm(Language.Msg_C0060(intLang) + System.IO.Path.GetFileName(tbCVEFileNameB.Text), intLang) Then
                            If File.Exists(tbCVEFileNameB.Text) Then File.Delete(tbCVEFileNameB.Text)
                        End If
                    End If
                    tbCVEFileNameB.Text = fileName
                End If
            End If
        Catch ex As Exception
            Common.ShowMsgBox(Language.Msg_M0020(intLang), intLang)
        End Try

    End Sub


    ''' <summary>
    ''' Serves btLoadA only: it opens the same dated folder as the save dialog and passes the chosen
    ''' file to LoadCveA. Cancelling leaves side A as it was.
    ''' </summary>
    Private Sub btLoad_Click(sender As System.Object, e As System.EventArgs) Handles btLoadA.Click
        Dim dialog As New OpenFileDialog
        Dim folderPath As String = System.IO.Path.Combine(Common.GetRegistry("MAIN_DIRECTORY"), dtpFolderDate.Value.ToString("yyyyMMdd"))
        dialog.InitialDirectory = folderPath
        dialog.Filter = Language.Main_Load_Filter(intLang)
        dialog.FilterIndex = 2
        dialog.Title = Language.Main_Load_Title(intLang)
        dialog.RestoreDirectory = True
        If dialog.ShowDialog = DialogResult.OK Then LoadCveA(dialog.FileName)
    End Sub

    ''' <summary>
    ''' Loads side A from the .cve file FileName: the load button and the time table call it.
    ''' </summary>
    Public Sub LoadCveA(ByVal FileName As String)
        ' Layout is suspended while dozens of controls change and must be resumed on every exit
        ' path.
        SuspendLayout()

        Dim fileNumer As Integer
        Try

            'Cve以外の拡張子はスキップ
            If Not System.IO.Path.GetExtension(FileName).ToLower() = ".cve" Then
                ' A Return inside Try skips the ResumeLayout at the end of the method, so it is
                ' called here. A non-.cve name leaves side A untouched, not even cleared, and
                ' "clip.CVE" passes because the extension is lowered first.
                ResumeLayout()
                Return
            End If

            ' Clearing comes first, so fields missing from a shorter file end up empty rather than
            ' keeping the previous file's values. Clear_A also empties tbCVEFileNameA, hence the
            ' path is stored only after it.
            Clear_A()

            tbCVEFileNameA.Text = FileName
            fileNumer = FreeFile()
            FileOpen(fileNumer, FileName, OpenMode.Input)
            Dim count As Integer = 0
            Dim strBuf As String
            While (Not EOF(fileNumer))
                strBuf = LineInput(fileNumer)
                If count = 0 Then
                    If strBuf = "" Then
                        txtFileName1.Text = ""
                        tbFileNameA.Text = ""
                    Else
                        If System.IO.File.Exists(strBuf) Then
                            txtFileName1.Text = strBuf
                            tbFileNameA.Text = System.IO.Path.GetFileNameWithoutExtension(strBuf)
                        Else
                            Dim fname As String
                            Dim fdir As String
                            Dim path As String
                            ' This second try lets a .cve and its video be moved together. With
                            ' the .cve at E:\data\a.cve and a stored path D:\old\run.avi that no
                            ' longer exists, E:\data\run.avi is checked.
                            fname = System.IO.Path.GetFileName(strBuf)
                            fdir = System.IO.Path.GetDirectoryName(FileName)
                            path = System.IO.Path.Combine(fdir, fname)

                            If System.IO.File.Exists(path) Then
                                txtFileName1.Text = path
                                tbFileNameA.Text = System.IO.Path.GetFileNameWithoutExtension(path)
                            Else
                                ' As a last resort the user picks the video, starting in the
                                ' .cve's folder. Cancelling leaves side A without a video while
                                ' the rest of the file still loads.
                                Common.ShowMsgBox(Language.Msg_M0030(intLang), intLang)
                                Dim ldialog As New OpenFileDialog
                                ldialog.InitialDirectory = fdir
                                ldialog.Filter = Language.Main_ReLoad_Filter(intLang)
                                ldialog.FilterIndex = 2
                                ldialog.Title = Language.Main_ReLoad_Title(intLang)
                                ldialog.RestoreDirectory = True
                                If ldialog.ShowDialog = DialogResult.OK Then
                                    txtFileName1.Text = ldialog.FileName
                                    tbFileNameA.Text = System.IO.Path.GetFileNameWithoutExtension(ldialog.FileName)
                                Else
                                    txtFileName1.Text = ""
                                    tbFileNameA.Text = ""
                                End If
                            End If
                        End If

                    End If

                    StartVideo1()
                ElseIf count = 1 Then
                    txPointA0.Text = strBuf
                ElseIf count = 2 Then
                    txPointA1.Text = strBuf
                ElseIf count = 3 Then
                    txPointA2.Text = strBuf
                ElseIf count = 4 Then
                    txPointA3.Text = strBuf
                ElseIf count = 5 Then
                    txPointA4.Text = strBuf
                ElseIf count = 6 Then
                    txPointA5.Text = strBuf
                ElseIf count = 7 Then
                    txPointA6.Text = strBuf
                ElseIf count = 8 Then
                    txPointA7.Text = strBuf
                ElseIf count = 9 Then
                    txPointA8.Text = strBuf
                ElseIf count = 10 Then
                    txPointA9.Text = strBuf
                ElseIf count = 11 Then
                    txPointA10.Text = strBuf
                ElseIf count = 12 Then
                    txPointA11.Text = strBuf
                ElseIf count = 13 Then
                    txPointA12.Text = strBuf
                ElseIf count = 14 Then
                    txPointA13.Text = strBuf
                ElseIf count = 15 Then
                    txPointA14.Text = strBuf
                ElseIf count = 16 Then
                    txPointA15.Text = strBuf
                ElseIf count = 17 Then
                    txPointA16.Text = strBuf
                ElseIf count = 18 Then
                    txPointA17.Text = strBuf
                ElseIf count = 19 Then
                    txPointA18.Text = strBuf
                ElseIf count = 20 Then
                    cbRomenA.Text = strBuf
                ElseIf count = 21 Then
                    tbOndoA.Text = strBuf
                ElseIf count = 22 Then
                    tbJuniA.Text = strBuf
                ElseIf count = 23 Then
                    tbFrontA.Text = strBuf
                ElseIf count = 24 Then
                    tbRearA.Text = strBuf
                ElseIf count = 25 Then
                    ' Undoes the save's memo folding, so each Constant.KUGIRI becomes a CR LF line
                    ' break again.
                    tbMemoA.Text = strBuf.Replace(Constant.KUGIRI, vbCrLf)
                ElseIf count = 26 Then
                    tbNoA.Text = strBuf
                ElseIf count = 27 Then
                    tbNameA.Text = strBuf
                ElseIf count = 28 Then
                    tbHonsuA.Text = strBuf
                ElseIf count = 29 Then
                    tbResultA.Text = strBuf
                ElseIf count = 30 Then
                    cbSwimTypeA.Text = strBuf
                ElseIf count = 31 Then
                    cbSwimDistanceA.Text = strBuf
                ElseIf count = 32 Then
                    cbSwimPoolA.Text = strBuf
                End If
                ' count advances for every line read. Lines past 32 are read and ignored, and a
                ' file that ends early leaves the later fields as Clear_A left them.
                count += 1
            End While

            FileClose(fileNumer)
            ' UpdateTime is called only once every line is in the controls and the file is closed.
            ' The 500 ms sleep then blocks the UI thread before the seek.
            UpdateTime()
            System.Threading.Thread.Sleep(500)

            ' Both conditions must hold: a first point and a video path. SetPositionA gets the raw
            ' point text. Setting cbSectorA's SelectedIndex to 0 raises its SelectedIndexChanged
            ' event when the index actually changes.
            If Not txPointA0.Text = "" And Not txtFileName1.Text = "" Then
                SetPositionA(txPointA0.Text)
                cbSectorA.SelectedIndex = 0
            End If


        Catch ex As Exception
            ' A read error or an error while starting the video ends here. The file is closed;
            ' fields already filled keep their values.
            If fileNumer > 0 Then FileClose(fileNumer)
            Common.ShowMsgBox(Language.Msg_M0040(intLang), intLang)
        End Try
        ' Reached after a normal load or after the catch, pairing with the SuspendLayout at the
        ' top.
        ResumeLayout()
    End Sub
    ''' <summary>
    ''' Side-B counterpart of the side-A load handler; it passes the chosen file to LoadCveB.
    ''' </summary>
    Private Sub btLoadB_Click(sender As System.Object, e As System.EventArgs) Handles btLoadB.Click
        Dim dialog As New OpenFileDialog
        Dim folderPath As String = System.IO.Path.Combine(Common.GetRegistry("MAIN_DIRECTORY"), dtpFolderDate.Value.ToString("yyyyMMdd"))
        dialog.InitialDirectory = folderPath
        dialog.Filter = Language.Main_Load_Filter(intLang)
        dialog.FilterIndex = 2
        dialog.Title = Language.Main_Load_Title(intLang)
        dialog.RestoreDirectory = True
        If dialog.ShowDialog = DialogResult.OK Then LoadCveB(dialog.FileName)
    End Sub

    ''' <summary>
    ''' Loads side B from the .cve file FileName: the load button and the time table call it.
    ''' </summary>
    Public Sub LoadCveB(ByVal FileName As String)
        ' LoadCveB follows LoadCveA step by step with the side-B controls, StartVideo2 and
        ' SetPositionB. Any change to the line layout or to the video-path lookup has to be made
        ' in both.
        SuspendLayout()

        Dim fileNumer As Integer
        Try
            'Cve以外の拡張子はスキップ
            If Not System.IO.Path.GetExtension(FileName).ToLower() = ".cve" Then
                ResumeLayout()
                Return
            End If

            ' Same ordering rule as side A, since Clear_B empties tbCVEFileNameB. The save handler
            ' compares against this stored path to decide whether to offer deleting the old file.
            Clear_B()

            tbCVEFileNameB.Text = FileName
            fileNumer = FreeFile()
            FileOpen(fileNumer, FileName, OpenMode.Input)
            Dim count As Integer = 0
            Dim strBuf As String
            While (Not EOF(fileNumer))
                strBuf = LineInput(fileNumer)
                If count = 0 Then
                    If strBuf = "" Then
                        txtFileName2.Text = ""
                        tbFileNameB.Text = ""
                    Else
                        If System.IO.File.Exists(strBuf) Then
                            txtFileName2.Text = strBuf
                            tbFileNameB.Text = System.IO.Path.GetFileNameWithoutExtension(strBuf)
                        Else
                            Dim fname As String
                            Dim fdir As String
                            Dim path As String
                            ' Same fallback as side A: the stored video's file name is looked up
                            ' in the folder holding the .cve being loaded.
                            fname = System.IO.Path.GetFileName(strBuf)
                            fdir = System.IO.Path.GetDirectoryName(FileName)
                            path = System.IO.Path.Combine(fdir, fname)

                            If System.IO.File.Exists(path) Then
                                txtFileName2.Text = path
                                tbFileNameB.Text = System.IO.Path.GetFileNameWithoutExtension(path)

                            Else
                                Common.ShowMsgBox(Language.Msg_M0030(intLang), intLang)
                                Dim ldialog As New OpenFileDialog
                                ldialog.InitialDirectory = fdir
                                ldialog.Filter = Language.Main_ReLoad_Filter(intLang)
                                ldialog.FilterIndex = 2
                                ldialog.Title = Language.Main_ReLoad_Title(intLang)
                                ldialog.RestoreDirectory = True
                                If ldialog.ShowDialog = DialogResult.OK Then
                                    txtFileName2.Text = ldialog.FileName
                                    tbFileNameB.Text = System.IO.Path.GetFileNameWithoutExtension(ldialog.FileName)
                                Else
                                    txtFileName2.Text = ""
                                    tbFileNameB.Text = ""
                                End If
                            End If
                        End If

                    End If

                    ' StartVideo2 runs at the same point of the read as StartVideo1 does for side
                    ' A.
                    StartVideo2()
                ElseIf count = 1 Then
                    ' Same mapping as side A: count 1 fills txPointB0 and count 19 fills
                    ' txPointB18, the last point.
                    txPointB0.Text = strBuf
                ElseIf count = 2 Then
                    txPointB1.Text = strBuf
                ElseIf count = 3 Then
                    txPointB2.Text = strBuf
                ElseIf count = 4 Then
                    txPointB3.Text = strBuf
                ElseIf count = 5 Then
                    txPointB4.Text = strBuf
                ElseIf count = 6 Then
                    txPointB5.Text = strBuf
                ElseIf count = 7 Then
                    txPointB6.Text = strBuf
                ElseIf count = 8 Then
                    txPointB7.Text = strBuf
                ElseIf count = 9 Then
                    txPointB8.Text = strBuf
                ElseIf count = 10 Then
                    txPointB9.Text = strBuf
                ElseIf count = 11 Then
                    txPointB10.Text = strBuf
                ElseIf count = 12 Then
                    txPointB11.Text = strBuf
                ElseIf count = 13 Then
                    txPointB12.Text = strBuf
                ElseIf count = 14 Then
                    txPointB13.Text = strBuf
                ElseIf count = 15 Then
                    txPointB14.Text = strBuf
                ElseIf count = 16 Then
                    txPointB15.Text = strBuf
                ElseIf count = 17 Then
                    txPointB16.Text = strBuf
                ElseIf count = 18 Then
                    txPointB17.Text = strBuf
                ElseIf count = 19 Then
                    txPointB18.Text = strBuf
                ElseIf count = 20 Then
                    cbRomenB.Text = strBuf
                ElseIf count = 21 Then
                    tbOndoB.Text = strBuf
                ElseIf count = 22 Then
                    tbJuniB.Text = strBuf
                ElseIf count = 23 Then
                    tbFrontB.Text = strBuf
                ElseIf count = 24 Then
                    tbRearB.Text = strBuf
                ElseIf count = 25 Then
                    ' Reverses the KUGIRI folding that the save applies to tbMemoB.
                    tbMemoB.Text = strBuf.Replace(Constant.KUGIRI, vbCrLf)
                ElseIf count = 26 Then
                    tbNoB.Text = strBuf
                ElseIf count = 27 Then
                    tbNameB.Text = strBuf
                ElseIf count = 28 Then
                    tbHonsuB.Text = strBuf
                ElseIf count = 29 Then
                    tbResultB.Text = strBuf
                ElseIf count = 30 Then
                    cbSwimTypeB.Text = strBuf
                ElseIf count = 31 Then
                    cbSwimDistanceB.Text = strBuf
                ElseIf count = 32 Then
                    cbSwimPoolB.Text = strBuf
                End If
                count += 1
            End While

            FileClose(fileNumer)
            UpdateTime()
            System.Threading.Thread.Sleep(500)

            ' Side B is moved to its first point only when both that point and txtFileName2 are
            ' set.
            If Not txPointB0.Text = "" And Not txtFileName2.Text = "" Then
                SetPositionB(txPointB0.Text)
                cbSectorB.SelectedIndex = 0
            End If


        Catch ex As Exception
            ' fileNumer is still 0 when the failure comes before FreeFile, so only a number that
            ' was handed out is closed before Msg_M0040 is shown.
            If fileNumer > 0 Then FileClose(fileNumer)
            Common.ShowMsgBox(Language.Msg_M0040(intLang), intLang)
        End Try
        ResumeLayout()
    End Sub
#End Region


    ''' <summary>
    ''' Puts side A back to its empty state. The .cve holds no txSectorA or txTimeA values, so this
    ''' routine is what empties them before a load, and LoadCveA relies on it to blank every field
    ''' the file might not supply.
    ''' </summary>
    Public Sub Clear_A()

        txPointA0.Text = ""
        txPointA1.Text = ""
        txPointA2.Text = ""
        txPointA3.Text = ""
        txPointA4.Text = ""
        txPointA5.Text = ""
        txPointA6.Text = ""
        txPointA7.Text = ""
        txPointA8.Text = ""
        txPointA9.Text = ""
        txPointA10.Text = ""
        txPointA11.Text = ""
        txPointA12.Text = ""
        txPointA13.Text = ""
        txPointA14.Text = ""
        txPointA15.Text = ""
        txPointA16.Text = ""
        txPointA17.Text = ""
        txPointA18.Text = ""

        txSectorA1.Text = ""
        txSectorA2.Text = ""
        txSectorA3.Text = ""
        txSectorA4.Text = ""
        txSectorA5.Text = ""
        txSectorA6.Text = ""
        txSectorA7.Text = ""
        txSectorA8.Text = ""
        txSectorA9.Text = ""
        txSectorA10.Text = ""
        txSectorA11.Text = ""
        txSectorA12.Text = ""
        txSectorA13.Text = ""
        txSectorA14.Text = ""
        txSectorA15.Text = ""
        txSectorA16.Text = ""
        txSectorA17.Text = ""
        txSectorA18.Text = ""

        txTimeA1.Text = ""
        txTimeA2.Text = ""
        txTimeA3.Text = ""
        txTimeA4.Text = ""
        txTimeA5.Text = ""
        txTimeA6.Text = ""
        txTimeA7.Text = ""
        txTimeA8.Text = ""
        txTimeA9.Text = ""
        txTimeA10.Text = ""
        txTimeA11.Text = ""
        txTimeA12.Text = ""
        txTimeA13.Text = ""
        txTimeA14.Text = ""
        txTimeA15.Text = ""
        txTimeA16.Text = ""
        txTimeA17.Text = ""
        txTimeA18.Text = ""

        tbCVEFileNameA.Text = ""
        tbFileNameA.Text = ""
        txtFileName1.Text = ""
        ' The timer shows the "---.---" placeholder, and btSetTimeA is disabled so it cannot be
        ' clicked on an empty side.
        txTimerA.Text = "---.---"
        btSetTimeA.Enabled = False

        cbRomenA.Text = ""
        tbOndoA.Text = ""
        tbJuniA.Text = ""
        tbFrontA.Text = ""
        tbRearA.Text = ""
        tbMemoA.Text = ""

        cbSwimTypeA.Text = ""
        cbSwimDistanceA.Text = ""
        cbSwimPoolA.Text = ""
        tbNoA.Text = ""
        tbNameA.Text = ""
        tbHonsuA.Text = ""
        tbResultA.Text = ""

        ' Releases the side-A video object (a COM graph at once, with its file and video window).
        ' The picture box then shows NoMovie.png, a path relative to the working folder, and is
        ' hidden.
        If fgmVideo1 IsNot Nothing AndAlso Runtime.InteropServices.Marshal.IsComObject(fgmVideo1) Then Runtime.InteropServices.Marshal.ReleaseComObject(fgmVideo1)
        ' The field is set to Nothing after the release, so later Nothing checks see side A as
        ' having no video. The IsComObject test keeps ReleaseComObject from being given a non-COM
        ' value, which it rejects with an exception.
        fgmVideo1 = Nothing
        pbVideo1.ImageLocation = "NoMovie.png"
        pbVideo1.Refresh()
        pbVideo1.Visible = False

        ' The control bar returns to 0 and is disabled, so it cannot be used on an empty side.
        ControlBarA.Position = 0
        ControlBarA.Enabled = False

    End Sub

    ''' <summary>
    ''' Side-B counterpart of Clear_A, with the same steps in the same order. LoadCveB relies on it
    ''' to blank every side-B field before reading.
    ''' </summary>
    Public Sub Clear_B()

        txPointB0.Text = ""
        txPointB1.Text = ""
        txPointB2.Text = ""
        txPointB3.Text = ""
        txPointB4.Text = ""
        txPointB5.Text = ""
        txPointB6.Text = ""
        txPointB7.Text = ""
        txPointB8.Text = ""
        txPointB9.Text = ""
        txPointB10.Text = ""
        txPointB11.Text = ""
        txPointB12.Text = ""
        txPointB13.Text = ""
        txPointB14.Text = ""
        txPointB15.Text = ""
        txPointB16.Text = ""
        txPointB17.Text = ""
        txPointB18.Text = ""

        txSectorB1.Text = ""
        txSectorB2.Text = ""
        txSectorB3.Text = ""
        txSectorB4.Text = ""
        txSectorB5.Text = ""
        txSectorB6.Text = ""
        txSectorB7.Text = ""
        txSectorB8.Text = ""
        txSectorB9.Text = ""
        txSectorB10.Text = ""
        txSectorB11.Text = ""
        txSectorB12.Text = ""
        txSectorB13.Text = ""
        txSectorB14.Text = ""
        txSectorB15.Text = ""
        txSectorB16.Text = ""
        txSectorB17.Text = ""
        txSectorB18.Text = ""

        txTimeB1.Text = ""
        txTimeB2.Text = ""
        txTimeB3.Text = ""
        txTimeB4.Text = ""
        txTimeB5.Text = ""
        txTimeB6.Text = ""
        txTimeB7.Text = ""
        txTimeB8.Text = ""
        txTimeB9.Text = ""
        txTimeB10.Text = ""
        txTimeB11.Text = ""
        txTimeB12.Text = ""
        txTimeB13.Text = ""
        txTimeB14.Text = ""
        txTimeB15.Text = ""
        txTimeB16.Text = ""
        txTimeB17.Text = ""
        txTimeB18.Text = ""

        tbCVEFileNameB.Text = ""
        tbFileNameB.Text = ""
        txtFileName2.Text = ""
        ' Same placeholder text and disabled time button as side A.
        txTimerB.Text = "---.---"
        btSetTimeB.Enabled = False

        cbRomenB.Text = ""
        tbOndoB.Text = ""
        tbJuniB.Text = ""
        tbFrontB.Text = ""
        tbRearB.Text = ""
        tbMemoB.Text = ""

        cbSwimTypeB.Text = ""
        cbSwimDistanceB.Text = ""
        cbSwimPoolB.Text = ""
        tbNoB.Text = ""
        tbNameB.Text = ""
        tbHonsuB.Text = ""
        tbResultB.Text = ""

        ' fgmVideo2 is released the same way as side A's video, and pbVideo2 gets the same
        ' placeholder image before it is hidden.
        If fgmVideo2 IsNot Nothing AndAlso Runtime.InteropServices.Marshal.IsComObject(fgmVideo2) Then Runtime.InteropServices.Marshal.ReleaseComObject(fgmVideo2)
        fgmVideo2 = Nothing
        pbVideo2.ImageLocation = "NoMovie.png"
        pbVideo2.Refresh()
        pbVideo2.Visible = False

        ' ControlBarB ends at position 0 and disabled, just as ControlBarA does.
        ControlBarB.Position = 0
        ControlBarB.Enabled = False

    End Sub

End Class
End Namespace
