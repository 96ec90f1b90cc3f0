Namespace DUET
''' <summary>
''' Lets the user move one side's video to a time measured from that side's start point, with
''' TargetSide choosing side A for "A" and side B for any other value, including Nothing.
''' </summary>
Public Class FormTimeConsole
    Dim intLang As Integer = 0
    Public Property TargetSide As String

    Private Sub FormTimeConsole_Load(sender As Object, e As EventArgs) Handles Me.Load

        intLang = If(Common.GetRegistry("LANGUAGE") = "E", Constant.LANG_EN, Constant.LANG_JP)

        Me.Text = Language.TimeConsole_Form_Text(intLang)
        btSetTime.Text = Language.TimeConsole_btSetTime_Text(intLang)

    End Sub

    ' 開始点からの経過タイム(秒)の位置に動画を移動する
    Private Sub btSetTime_Click(sender As Object, e As EventArgs) Handles btSetTime.Click
        Try
            ' Text that is not a number leaves the dialog open and unchanged, with no message.
            If Not IsNumeric(txTime.Text) Then Exit Sub

            If TargetSide = "A" Then
                ' With 12.5 in txPointA0 and 3.2 typed, the position sent is "15.7". A start point
                ' that is not numeric throws in CDbl, and the catch keeps the dialog open.
                FormMain.SetPositionA(CStr(CDbl(FormMain.txPointA0.Text) + CDbl(txTime.Text)))
            Else
                FormMain.SetPositionB(CStr(CDbl(FormMain.txPointB0.Text) + CDbl(txTime.Text)))
            End If

            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

End Class
End Namespace
