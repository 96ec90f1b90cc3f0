' Edits a numbered column of text boxes on FormMain, found by the name "txPoint" plus a side plus
' a sector number. The caller must set TargetSide and TargetSector first, since every handler
' builds box names from them. Insert and delete shift entries within boxes up to 18.
Namespace DUET
Public Class FormSectorConsole
    Dim intLang As Integer = 0
    Public strTargetSide As String
    Public intTargetSector As Integer
    Public Property TargetSide As String
        Get
            Return strTargetSide
        End Get
        Set(ByVal value As String)
            strTargetSide = value
        End Set
    End Property
    Public Property TargetSector As Integer
        Get
            Return intTargetSector
        End Get
        Set(ByVal value As Integer)

            intTargetSector = value
        End Set
    End Property
    Private Sub FormSectorConsole_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' Any registry value other than "E" selects Japanese text.
        intLang = If(Common.GetRegistry("LANGUAGE") = "E", Constant.LANG_EN, Constant.LANG_JP)

        Me.Text = Language.SectorConsole_Form_Text(intLang)

    End Sub

    Private Sub btClear_Click(sender As Object, e As EventArgs) Handles btClear.Click
        Try
            ' Find returns an empty array when no box matches, so indexing throws; the empty Catch
            ' then leaves the form open and unchanged.
            Dim target = CType(FormMain.Controls.Find("txPoint" & strTargetSide & intTargetSector, True)(0), TextBox)
            target.Text = ""

            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btInsert_Click(sender As Object, e As EventArgs) Handles btInsert.Click
        Try

            ' Goes bottom-up so each box is read before being overwritten: for sector 5, 17 goes
            ' to 18, then 16 to 17, down to 5 to 6, losing box 18's old text.
            For i = 17 To intTargetSector Step -1

                Dim source = CType(FormMain.Controls.Find("txPoint" & strTargetSide & i, True)(0), TextBox)
                Dim dest = CType(FormMain.Controls.Find("txPoint" & strTargetSide & (i + 1), True)(0), TextBox)
                dest.Text = source.Text
            Next
            Dim target = CType(FormMain.Controls.Find("txPoint" & strTargetSide & intTargetSector, True)(0), TextBox)
            target.Text = ""
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btDelete_Click(sender As Object, e As EventArgs) Handles btDelete.Click
        Try

            ' Runs top-down, unlike insert: for sector 5, box 6 moves into 5, up to 18 into 17.
            For i = intTargetSector To 17

                Dim source = CType(FormMain.Controls.Find("txPoint" & strTargetSide & (i + 1), True)(0), TextBox)
                Dim dest = CType(FormMain.Controls.Find("txPoint" & strTargetSide & i, True)(0), TextBox)
                dest.Text = source.Text
            Next

            ' The shift leaves box 18 duplicated in 17, so it is blanked.
            Dim target = CType(FormMain.Controls.Find("txPoint" & strTargetSide & 18, True)(0), TextBox)
            target.Text = ""
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

End Class
End Namespace
