Namespace DUET
Public Class FormWaitDialog

    ' 変換プロセスのユニークID、変換ファイル名 (FormSelectVideoが設定する)
    Public intConvertProc() As Integer
    ''' <summary>
    ''' intConvertProc holds process IDs that btCancel kills, with 0 marking a slot with no process.
    ''' strConvertFile is not read in this form.
    ''' </summary>
    Public strConvertFile() As String
    Dim intLang As Integer = 0

    Private Sub FormWaitDialog_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        intLang = If(GetRegistry("LANGUAGE") = "E", Constant.LANG_EN, Constant.LANG_JP)

        Me.Text = Language.Wait_Form_Text(intLang)
        lbMsg1.Text = Language.Wait_lbMsg1_Text(intLang)
        lbMsg2.Text = Language.Wait_lbMsg2_Text(intLang)
        btCancel.Text = Language.Wait_btCancel_Text(intLang)

    End Sub

    ' 待機中の表示 (一巡したら最初から)
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' The bar wraps back to Minimum once full, so it keeps cycling for as long as the timer
        ' runs. For example, with maximum 100 and step 10, it resets on the tick after reaching
        ' 100.
        If ProgressBar1.Value >= ProgressBar1.Maximum Then ProgressBar1.Value = ProgressBar1.Minimum
        ProgressBar1.PerformStep()
    End Sub

    ' 取込中断: 記録した変換プロセスを終了する
    Private Sub btCancel_Click(sender As Object, e As EventArgs) Handles btCancel.Click

        ' Nothing is stopped unless the user confirms. A refusal leaves the conversions running
        ' and the dialog open.
        If Not ShowConfirm(Language.Msg_C0050(intLang), intLang) Then Exit Sub

        ' Each ID is killed in its own Try, so one failure does not stop the rest. This dialog is
        ' not closed here.
        For Each intId As Integer In intConvertProc
            Try
                ' Slots that hold no process, or a process that has already ended, are skipped.
                If intId <> 0 Then Process.GetProcessById(intId).Kill()
            Catch ex As Exception
            End Try
        Next

    End Sub

End Class
End Namespace
