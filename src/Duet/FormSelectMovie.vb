' Lists the .avi files in the current day folder (main directory from the registry plus FormMain's
' date picker as yyyyMMdd) as a grid of thumbnails and hands the chosen one to FormMain's player A
' or B, as set by tbMode. Load picks the language and the selection colour. Shown builds the grid
' and then draws white borders on it. A single click stores the picture's name in
' tbSelectedFilename and marks it with cColor. The button or a double-click passes the name to
' SetVideo, then closes and disposes the dialog.
Namespace DUET
Public Class FormSelectMovie

    ''' <summary>
    ''' Set in Load and passed to every Language lookup and to ShowMsgBox.
    ''' </summary>
    Dim intLang As Integer = 0
    Dim pConvert As System.Diagnostics.Process
    ''' <summary>
    ''' Selection border colour, set in Load from tbMode and read by ThumbNails_Click, so Load must
    ''' run before any thumbnail click.
    ''' </summary>
    Dim cColor As System.Drawing.Color

    'フォームが読み込まれたとき
    Private Sub FormSelectMovie_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '言語CD取得 0：日本語　1：英語
        intLang = If(GetRegistry("LANGUAGE") <> "E", Constant.LANG_JP, Constant.LANG_EN)

        '画面内の名称を表示
        Me.Text = Language.SelectMovie_Form_Text(intLang)               'Form text
        lbTitle.Text = Language.SelectMovie_lbTitle_Text(intLang)       'ラベル
        btSelect.Text = Language.SelectMovie_btSelect_Text(intLang)     'ボタン


        '選択色をセット A:OrangeRed   それ以外:LightSeaGreen
        If tbMode.Text = "A" Then
            btSelect.BackColor = Color.OrangeRed
            cColor = Color.OrangeRed
        Else
            btSelect.BackColor = Color.LightSeaGreen
            cColor = Color.LightSeaGreen
        End If


    End Sub

    'フォームが表示された後（遅延表示用）
    Private Sub FormSelectMovie_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown

        ' サムネイルを作成
        CreateThumbNail()

        ' Repaint first, because borders drawn through CreateGraphics are not kept and a pending
        ' paint would wipe them.
        Me.Refresh()
        'PictureBoxの境界線を再描画
        For Each c As Control In pnVideoList.Controls
            If TypeOf c Is PictureBox Then
                'PictureBoxのCreateGraphicsメソッドを呼び出す
                Dim g As Graphics = c.CreateGraphics()
                '境界線を描く白いペンオブジェクトを作成
                Dim p As New Pen(Color.White, 3)
                'PictureBoxの境界線を描画
                g.DrawRectangle(p, New Rectangle(New Point(0, 0), New Size(c.Size.Width - 3, c.Size.Height - 3)))
                'リソースを解放する
                p.Dispose()
                g.Dispose()
            End If
        Next

    End Sub

    ''' <summary>
    ''' If no thumbnail was clicked, Exit Sub leaves before Close, so the dialog stays open. Errors
    ''' from SetVideo are swallowed and the dialog still closes.
    ''' </summary>
    Private Sub btSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSelect.Click

        Try

            'ファイル無指定なら何もしない
            If tbSelectedFilename.Text = "" Then Exit Sub

            ' 動画をセットして処理を戻す
            SetVideo(tbSelectedFilename.Text)

        Catch ex As Exception

        End Try

        ' リソース解放
        Me.Close()
        Me.Dispose()


    End Sub


    'サムネイル動画コントロール作成
    Private Sub CreateThumbNail()

        Try

            ' A new message label is made on each call, and Clear below drops the old grid with
            ' it.
            lbPanelMsg = New Label
            lbPanelMsg.Name = "lbPanelMsg"
            lbPanelMsg.Size = New Size(600, 40)
            lbPanelMsg.Location = New Point(10, 10)

            lbPanelMsg.Text = Language.SelectMovie_lbPanelMsg1_Text(intLang)
            lbPanelMsg.Visible = True

            pnVideoList.Controls.Clear()
            pnVideoList.Controls.Add(lbPanelMsg)

            ' Paints the first message before the file scan, which may be slow.
            pnVideoList.Refresh()

            Dim filePath As String = IO.Path.Combine(GetRegistry("MAIN_DIRECTORY"), FormMain.dtpFolderDate.Value.ToString("yyyyMMdd"))
            ' Creating a missing folder keeps GetFiles from throwing, and an empty folder then
            ' gives zero files.
            If Not System.IO.Directory.Exists(filePath) Then System.IO.Directory.CreateDirectory(filePath)
            Dim fileList() As String = System.IO.Directory.GetFiles(filePath, "*.avi")

            Dim thumPath As String = IO.Path.Combine(GetRegistry("MAIN_DIRECTORY"), FormMain.dtpFolderDate.Value.ToString("yyyyMMdd"), Constant.THUMBNAIL_DIR_NAME)
            If Not System.IO.Directory.Exists(thumPath) Then System.IO.Directory.CreateDirectory(thumPath)

            ' With zero files the upper bound is -1, so both arrays are empty and AddRange adds
            ' nothing.
            Dim pcbx(fileList.Length - 1) As PictureBox
            Dim lbl(fileList.Length - 1) As Label

            Dim videoCount As Integer = 0
            Dim wsize As Integer = 160
            Dim hsize As Integer = 90
            Dim posX As Integer = 0
            ' Starts one row above the top so the first row step (90+30) lands at y=10.
            Dim posY As Integer = (hsize * (-1)) - 20

            For i As Integer = 0 To fileList.Length - 1

                Dim name As String = IO.Path.GetFileNameWithoutExtension(fileList(i))
                Dim fname As String = IO.Path.GetFileName(fileList(i))

                ' Columns step 180 px, and every fourth item resets the row: i=0 gives (15,10),
                ' i=1 (195,10), i=3 (555,10), i=4 (15,130).
                posX = posX + (wsize + 20)
                If i Mod 4 = 0 Then
                    posX = 15
                    posY = posY + (hsize + 30)
                End If

                'PictureBox
                pcbx(i) = New System.Windows.Forms.PictureBox
                ' The base file name is the selection key, and SetVideo appends ".avi" to it
                ' again.
                pcbx(i).Name = name
                pcbx(i).Size = New System.Drawing.Size(wsize, hsize)
                pcbx(i).Location = New System.Drawing.Point(posX, posY)
                pcbx(i).SizeMode = PictureBoxSizeMode.StretchImage
                pcbx(i).Cursor = Cursors.Hand
                AddHandler pcbx(i).Click, AddressOf ThumbNails_Click
                AddHandler pcbx(i).DoubleClick, AddressOf ThumbNails_DoubleClick
                pcbx(i).BorderStyle = BorderStyle.FixedSingle

                ' The thumbnail is the jpg with the same base name in the thumbnail folder, and a
                ' missing one leaves the box blank.
                If System.IO.File.Exists(IO.Path.Combine(thumPath, name & ".jpg")) Then
                    ' Read from a copy in memory, so the jpg is not kept open after the dialog closes.
                    pcbx(i).Image = System.Drawing.Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(IO.Path.Combine(thumPath, name & ".jpg"))))
                End If

                'Label
                lbl(i) = New Label
                lbl(i).Text = name
                lbl(i).Font = New Font("MS UI Gothic", 9.5, FontStyle.Regular)
                lbl(i).Size = New Size(wsize - 6, 18)
                lbl(i).Location = New Point(posX + 3, posY + hsize + 1)

                ' Incremented on every pass, so it ends equal to fileList.Length.
                videoCount = videoCount + 1

            Next

            pnVideoList.Controls.AddRange(pcbx)
            pnVideoList.Controls.AddRange(lbl)

            ' No files shows the second message, otherwise the label is hidden.
            If videoCount = 0 Then
                lbPanelMsg.Text = Language.SelectMovie_lbPanelMsg2_Text(intLang)
            Else
                lbPanelMsg.Visible = False
            End If


        Catch ex As Exception

            ' Any failure shows the third message, and controls already added stay in the panel.
            lbPanelMsg.Text = Language.SelectVideo_lbPanelMsg3_Text(intLang)

        End Try

    End Sub

    Private Sub ThumbNails_Click(sender As Object, e As EventArgs)

        Try

            Dim pcbx As System.Windows.Forms.PictureBox = DirectCast(sender, System.Windows.Forms.PictureBox)

            ' Only the name is stored, and btSelect reads it later.
            tbSelectedFilename.Text = pcbx.Name

            'PictureBoxの境界線を再描画
            For Each c As Control In pnVideoList.Controls
                ' All pictures are reset to white first, so only the clicked one keeps the
                ' selection colour.
                If TypeOf c Is PictureBox Then
                    'PictureBoxのCreateGraphicsメソッドを呼び出す
                    Dim g As Graphics = c.CreateGraphics()
                    '境界線を描く白いペンオブジェクトを作成
                    Dim p As New Pen(Color.White, 3)
                    'PictureBoxの境界線を描画
                    g.DrawRectangle(p, New Rectangle(New Point(0, 0), New Size(c.Size.Width - 3, c.Size.Height - 3)))
                    'リソースを解放する
                    p.Dispose()
                    g.Dispose()
                End If
            Next


            'PictureBoxのCreateGraphicsメソッドを呼び出す
            Dim g2 As Graphics = pcbx.CreateGraphics()
            '選択色のペンオブジェクトを作成
            Dim p2 As New Pen(cColor, 3)
            'PictureBoxの境界線を描画
            g2.DrawRectangle(p2, New Rectangle(New Point(0, 0), New Size(pcbx.Size.Width - 3, pcbx.Size.Height - 3)))
            'リソースを解放する
            p2.Dispose()
            g2.Dispose()


        Catch ex As Exception

        End Try

    End Sub

    Private Sub ThumbNails_DoubleClick(sender As Object, e As EventArgs)

        Try

            ' With no mode set, a double-click neither loads nor closes.
            If tbMode.Text = "" Then Exit Sub

            Dim pcbx As System.Windows.Forms.PictureBox = DirectCast(sender, System.Windows.Forms.PictureBox)

            ' 動画をセットして処理を戻す
            SetVideo(pcbx.Name)

        Catch ex As Exception

        End Try

        ' リソース解放
        Me.Close()
        Me.Dispose()

    End Sub

    ' 動画をセットする
    Private Sub SetVideo(ByVal FileName As String)

        Dim strFileDir As String
        Dim strFileName As String

        '選択されたファイルをセットする
        strFileDir = IO.Path.Combine(GetRegistry("MAIN_DIRECTORY"), FormMain.dtpFolderDate.Value.ToString("yyyyMMdd"))
        ' Rebuilds the full path from the same day folder the grid was read from.
        strFileName = IO.Path.Combine(strFileDir, FileName & ".avi")

        ' A missing file shows a message and returns, but both callers still close the dialog.
        If Not IO.File.Exists(strFileName) Then

            'ファイルなし
            ShowMsgBox(Language.Msg_M0080(intLang), intLang)
            Exit Sub

        End If

        ' "A" loads player 1 and "B" player 2, and any other mode loads nothing.
        If tbMode.Text = "A" Then
            FormMain.Clear_A()
            FormMain.txtFileName1.Text = strFileName
            FormMain.tbFileNameA.Text = FileName
            FormMain.StartVideo1()
        End If
        If tbMode.Text = "B" Then
            FormMain.Clear_B()
            FormMain.txtFileName2.Text = strFileName
            FormMain.tbFileNameB.Text = FileName
            FormMain.StartVideo2()
        End If

        ' Runs for every mode once the file exists, even when no player was loaded.
        FormMain.UpdateTime()


    End Sub


End Class
End Namespace
