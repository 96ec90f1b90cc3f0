Namespace DUET
Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

#Region "Delegate"

    Private Delegate Sub SetTime()

#End Region

#Region "Private Variables"

#End Region

#Region "Control Events"

    'Play
    Private Sub ControlBarA_Event_btBackClick() Handles ControlBarA.Event_btBackClick
        Try
            ' Without a loaded graph there is nothing to rewind, so the user is not asked to
            ' confirm.
            Dim imp As QuartzTypeLib.IMediaPosition = fgmVideo1
            If imp Is Nothing Then Exit Sub

            If Common.ShowConfirm(Language.Msg_C0020(intLang), intLang) Then

                ' "0.00" means the start of the media.
                SetPositionA("0.00")
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub ControlBarB_Event_btBackClick() Handles ControlBarB.Event_btBackClick
        Try
            Dim imp As QuartzTypeLib.IMediaPosition = fgmVideo2
            If imp Is Nothing Then Exit Sub

            If Common.ShowConfirm(Language.Msg_C0020(intLang), intLang) Then
                SetPositionB("0.00")
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btSetTimeA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSetTimeA.Click

        '修正Time時間
        Dim objFormTimeConsole As New FormTimeConsole
        ' Set TargetSide before ShowDialog so the dialog knows which player it adjusts.
        objFormTimeConsole.TargetSide = "A"
        objFormTimeConsole.ShowDialog()

        ' ShowDialog is modal, so this runs only after the dialog closes and shows the adjusted
        ' time.
        UpdateTime()

    End Sub

    Private Sub btSetTimeB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSetTimeB.Click

        '修正Time時間
        Dim objFormTimeConsole As New FormTimeConsole
        objFormTimeConsole.TargetSide = "B"
        objFormTimeConsole.ShowDialog()

        UpdateTime()
    End Sub

#Region "MainMenu"

    Private Sub miSettingCompMgmt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miSettingCompMgmt.Click
        Try
            Dim WinDir As String = Environment.ExpandEnvironmentVariables("%windir%")
            ' The path comes from %windir%, so it works whatever drive Windows is on.
            Dim MMCPath As String = System.IO.Path.Combine(WinDir, "system32\compmgmt.msc")
            Dim objProcess As Process = Process.Start(MMCPath)
        Catch ex As Exception
            ' Any launch failure shows this message.
            Common.ShowMsgBox(Language.Msg_M0150(intLang), intLang)
        End Try
    End Sub

#End Region

#End Region

End Class

End Namespace
