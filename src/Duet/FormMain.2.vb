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

        If GetRegistry("FORM_SIZE_WIDTH") = "" Then
            Width = 1280
        Else
            ' Int drops any fraction, so "1280.9" gives 1280. A value that is not numeric throws
            ' here.
            Width = Int(GetRegistry("FORM_SIZE_WIDTH"))
        End If

        If GetRegistry("FORM_SIZE_HEIGHT") = "" Then
            Height = 720
        Else
            Height = Int(GetRegistry("FORM_SIZE_HEIGHT"))
        End If
        Me.Size = New Point(Width, Height)

        ' Runs after the size is set so that the controls are laid out for the restored window
        ' size.
        SetFormControl()

        Clear_A()
        Clear_B()

        GetInformation()

        ' イベントリスト更新
        SetComboEventTitle()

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
        ' As a background thread it does not keep the process alive once the form closes.
        TimerThread.IsBackground = True
        ' Started in Shown rather than Load, so the window already exists and is on screen when
        ' the thread begins.
        TimerThread.Start()

        ' 初回起動
        If GetRegistry("MAIN_DIRECTORY") = "" Then
            ' The dialog is modal, so UpdateTime and SetEventTitle below run only after it closes
            ' and can use the settings saved in it.
            FormOption.ShowDialog()
        End If

        ' VERが古い場合、オプション設定を行う
        If GetRegistry("VERSION") < "1.2.6" Then
            ' The version is compared as text, character by character, not as a version number. A
            ' missing value compares below "1.2.6", so the dialog also opens then.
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
        ' ResizeEnd fires once the user stops dragging, not on every step. Maximize and restore do
        ' not raise it.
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

End Class
End Namespace
