' Restores the main window's saved size from the registry, lays out the controls, starts a
' background display thread and keeps an event title for each date. Each title is a text file
' inside a yyyyMMdd-named folder under the registry's MAIN_DIRECTORY. The date picker chooses
' which file is shown, leaving the title box writes it, and the combo lists the newest titles.
' Choosing a combo entry moves the date picker, which reloads the title. Closing the form ends the
' whole process.
Imports System
Imports System.Math
Imports System.Threading

Imports Microsoft.Win32

Namespace DUET
Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

#Region "制御"

    ''' <summary>
    ''' フォーム ロード
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub FormMain_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        Dim Width As Integer
        Dim Height As Integer

        ' An empty registry value means no size was saved, so the constant default is used
        ' instead.
        If GetRegistry("FORM_SIZE_WIDTH") = "" Then
            Width = Constant.FORM_MAIN_SIZE_X
        Else
            Width = Int(GetRegistry("FORM_SIZE_WIDTH"))
        End If

        If GetRegistry("FORM_SIZE_HEIGHT") = "" Then
            Height = Constant.FORM_MAIN_SIZE_Y
        Else
            Height = Int(GetRegistry("FORM_SIZE_HEIGHT"))
        End If
        Me.Size = New Point(Width, Height)

        ' Layout runs before the clears and list fills so that controls already have their size
        ' when they are first populated.
        SetFormControl()

        Clear_A()
        Clear_B()

        GetInformation()

        ' イベントリスト更新
        SetComboEventTitle()

        ' 区間ボタンの右クリックで区間タイム操作を開く
        For i As Integer = 1 To 18
            ' Find(...)(0) needs every button btSectorA1 to A18 and btSectorB1 to B18 to exist; a
            ' missing one throws here.
            AddHandler CType(Controls.Find("btSectorA" & i, True)(0), Button).MouseUp, AddressOf btSector_MouseUp
            AddHandler CType(Controls.Find("btSectorB" & i, True)(0), Button).MouseUp, AddressOf btSector_MouseUp
        Next

        '現在日時をセット
        Me.dtpFolderDate.Value = DateTime.Now

    End Sub

    ''' <summary>
    ''' フォーム 表示
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub FormMain_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown

        ' マルチスレッド起動
        TimerThread = New Threading.Thread(AddressOf DisplayTimeThread)
        ' A background thread does not keep the process alive once the form closes.
        TimerThread.IsBackground = True
        TimerThread.Start()

        ' 初回起動
        If GetRegistry("MAIN_DIRECTORY") = "" Then
            ' When no main directory is set, the options dialog opens modally before totals and
            ' the title are loaded, so those steps can read the directory it sets.
            FormOption.ShowDialog()
        End If

        ' VERが古い場合、オプション設定を行う
        If GetRegistry("VERSION") < "1.2.6" Then
            FormOption.ShowDialog()
        End If

        '集計 表示更新
        Call UpdateTime()

        ' イベント情報初期設定
        Call SetEventTitle()

    End Sub

    ''' <summary>
    ''' フォーム 表示変更
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub FormMain_ResizeEnd(sender As System.Object, e As System.EventArgs) Handles Me.ResizeEnd
        ' Layout is recomputed only when a resize finishes, not on each intermediate size.
        Call SetFormControl()
    End Sub


    ''' <summary>
    ''' フォーム 終了
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub FormMain_Closing(sender As System.Object, e As System.EventArgs) Handles Me.Closing
        ' プロセスの終了
        End
    End Sub


#End Region

#Region "情報・イベント"

    ''' <summary>
    ''' 情報欄に製品名とバージョンを表示
    ''' </summary>
    Private Sub GetInformation()
        tbInformation.Text = Language.Version_Form_Text(intLang) & " Ver." & Constant.VERSION
    End Sub

    ''' <summary>
    ''' 日付フォルダのイベント名を表示
    ''' </summary>
    Private Sub SetEventTitle()
        ' The folder name comes from the picker's date as yyyyMMdd; a missing file shows an empty
        ' title rather than an error.
        Dim strFile As String = IO.Path.Combine(GetRegistry("MAIN_DIRECTORY"), dtpFolderDate.Value.ToString("yyyyMMdd"), Constant.EVENT_TITLE_FILENAME)
        txEventTitle.Text = If(IO.File.Exists(strFile), IO.File.ReadAllText(strFile), "")
    End Sub

    ''' <summary>
    ''' イベント名のある日付を新しい順に最大10件、一覧に表示
    ''' </summary>
    Private Sub SetComboEventTitle()
        cbEventTitle.Items.Clear()
        cbEventTitle.Text = ""
        Dim strMain As String = GetRegistry("MAIN_DIRECTORY")
        ' Without a usable main directory the combo is left empty.
        If strMain = "" OrElse Not IO.Directory.Exists(strMain) Then Exit Sub

        Dim dtDay As DateTime
        Dim lstTitles As New List(Of KeyValuePair(Of String, String))
        For Each strDir As String In IO.Directory.GetDirectories(strMain)
            Dim strFile As String = IO.Path.Combine(strDir, Constant.EVENT_TITLE_FILENAME)
            ' Only subfolders whose name parses exactly as yyyyMMdd and that contain the title
            ' file are counted; empty titles are dropped below.
            If DateTime.TryParseExact(IO.Path.GetFileName(strDir), "yyyyMMdd", Nothing, Globalization.DateTimeStyles.None, dtDay) AndAlso IO.File.Exists(strFile) Then
                Dim strTitle As String = IO.File.ReadAllText(strFile)
                If strTitle <> "" Then lstTitles.Add(New KeyValuePair(Of String, String)(IO.Path.GetFileName(strDir), strTitle))
            End If
        Next
        ' 新しい日付から
        lstTitles.Sort(Function(x, y) y.Key.CompareTo(x.Key))

        For Each kvTitle As KeyValuePair(Of String, String) In lstTitles
            ' Once ten dates are listed, one more entry with an empty value is added as an
            ' overflow marker and the loop stops; its empty value makes selecting it do nothing.
            If cbEventTitle.Items.Count = 10 Then
                cbEventTitle.Items.Add(New Constant.ComboItem(Language.Main_EventCombo_Over(intLang), ""))
                Exit For
            End If
            ' The shown text is the date with slashes plus the title, while the value keeps the
            ' raw folder name for navigation.
            cbEventTitle.Items.Add(New Constant.ComboItem(DateTime.ParseExact(kvTitle.Key, "yyyyMMdd", Nothing).ToString("yyyy/MM/dd") & " " & kvTitle.Value, kvTitle.Key))
        Next
    End Sub

    ' イベント名を日付フォルダに保存
    Private Sub txEventTitle_Leave(sender As Object, e As EventArgs) Handles txEventTitle.Leave
        Try
            ' The date folder is created if absent, so leaving the box even with empty text
            ' creates the folder and file; any failure is ignored.
            Dim strDir As String = IO.Path.Combine(GetRegistry("MAIN_DIRECTORY"), dtpFolderDate.Value.ToString("yyyyMMdd"))
            IO.Directory.CreateDirectory(strDir)
            IO.File.WriteAllText(IO.Path.Combine(strDir, Constant.EVENT_TITLE_FILENAME), txEventTitle.Text)
            SetComboEventTitle()
        Catch ex As Exception
        End Try
    End Sub

    ' 選択したイベントの日付に移動
    Private Sub cbEventTitle_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbEventTitle.SelectedIndexChanged
        If cbEventTitle.SelectedIndex < 0 Then Exit Sub
        Dim strDay As String = DirectCast(cbEventTitle.SelectedItem, Constant.ComboItem).Value
        ' Setting Value raises ValueChanged, which reloads the title box for the chosen date.
        If strDay <> "" Then dtpFolderDate.Value = DateTime.ParseExact(strDay, "yyyyMMdd", Nothing)
    End Sub

    Private Sub dtpFolderDate_ValueChanged(sender As Object, e As EventArgs) Handles dtpFolderDate.ValueChanged
        SetEventTitle()
    End Sub

#End Region

End Class
End Namespace
