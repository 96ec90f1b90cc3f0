Namespace DUET
Public Class FormVersion

    Dim intLang As Integer = 0

    Private Sub FormVersion_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        intLang = If(GetRegistry("LANGUAGE") = "E", Constant.LANG_EN, Constant.LANG_JP)

        Me.Text = Language.Version_Form_Text(intLang)
        lbVersion.Text = "Version " & Constant.VERSION
        lbPublisher.Text = Language.Version_lbPublisher_Text(intLang)
        lbPublishername.Text = Language.Version_lbPublishername_Text(intLang)
        btClose.Text = Language.Version_btClose_Text(intLang)

    End Sub

    ' 起動時はメイン画面に引き継ぐ (「DUET について」としてモーダル表示した時は何もしない)
    Private Sub FormVersion_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Modal is True only when the form is opened with ShowDialog. In that case it stays up
        ' until btClose.
        If Me.Modal Then Exit Sub
        ' When shown modelessly, the main window is opened through its default instance, and this
        ' form hides rather than closes, so its instance stays alive.
        FormMain.Show()
        Me.Hide()
    End Sub

    Private Sub btClose_Click(sender As Object, e As EventArgs) Handles btClose.Click
        Me.Close()
    End Sub

End Class
End Namespace
