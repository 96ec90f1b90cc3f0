' Records and compares sector timings for two video runs, A and B. SetB copies the second video's
' playback position into the B point box named by the B sector selector. Each click handler passes
' a stored point's text to SetPositionA or SetPositionB and then selects that point in the
' matching selector. UpdateTime rebuilds the whole timing display from the point boxes numbered 0
' to 18: it resets every derived box, computes each marked sector's split and time since start,
' compares A against B, and moves each selector to the next sector. Within this file, only SetB
' writes point boxes; every other value shown is recomputed from them.
Imports QuartzTypeLib

Namespace DUET
Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes into exactly one point box, chosen by the selector's displayed text, so the selector
    ''' must show one of the literal captions below; any other text writes nothing.
    ''' </summary>
    Private Sub SetB()
        ' The position object comes from fgmVideo2. If that is Nothing, the method returns early
        ' and no box changes.
        Dim mediaPosition1 As IMediaPosition = fgmVideo2

        If mediaPosition1 Is Nothing Then Exit Sub

        If cbSectorB.Text = "Start" Then
            ' CurrentPosition is a Double that is implicitly converted to text with the current
            ' culture; UpdateTime reads it back with CDbl under the same culture, so the round
            ' trip parses.
            txPointB0.Text = mediaPosition1.CurrentPosition
        ElseIf cbSectorB.Text = "Sector 1" Then
            txPointB1.Text = mediaPosition1.CurrentPosition
        ElseIf cbSectorB.Text = "Sector 2" Then
            txPointB2.Text = mediaPosition1.CurrentPosition
        ElseIf cbSectorB.Text = "Sector 3" Then
            txPointB3.Text = mediaPosition1.CurrentPosition
        ElseIf cbSectorB.Text = "Sector 4" Then
            txPointB4.Text = mediaPosition1.CurrentPosition
        ElseIf cbSectorB.Text = "Sector 5" Then
            txPointB5.Text = mediaPosition1.CurrentPosition
        ElseIf cbSectorB.Text = "Sector 6" Then
            txPointB6.Text = mediaPosition1.CurrentPosition
        ElseIf cbSectorB.Text = "Sector 7" Then
            txPointB7.Text = mediaPosition1.CurrentPosition
        ElseIf cbSectorB.Text = "Sector 8" Then
            txPointB8.Text = mediaPosition1.CurrentPosition
        ElseIf cbSectorB.Text = "Sector 9" Then
            txPointB9.Text = mediaPosition1.CurrentPosition
        ElseIf cbSectorB.Text = "Sector 10" Then
            txPointB10.Text = mediaPosition1.CurrentPosition
        ElseIf cbSectorB.Text = "Sector 11" Then
            txPointB11.Text = mediaPosition1.CurrentPosition
        ElseIf cbSectorB.Text = "Sector 12" Then
            txPointB12.Text = mediaPosition1.CurrentPosition
        ElseIf cbSectorB.Text = "Sector 13" Then
            txPointB13.Text = mediaPosition1.CurrentPosition
        ElseIf cbSectorB.Text = "Sector 14" Then
            txPointB14.Text = mediaPosition1.CurrentPosition
        ElseIf cbSectorB.Text = "Sector 15" Then
            txPointB15.Text = mediaPosition1.CurrentPosition
        ElseIf cbSectorB.Text = "Sector 16" Then
            txPointB16.Text = mediaPosition1.CurrentPosition
        ElseIf cbSectorB.Text = "Sector 17" Then
            txPointB17.Text = mediaPosition1.CurrentPosition
        ElseIf cbSectorB.Text = "Sector 18" Then
            txPointB18.Text = mediaPosition1.CurrentPosition
        End If
    End Sub
    ''' <summary>
    ''' Sets every derived box and button from the point boxes alone, so it can be called again
    ''' after any point changes. Controls.Find(...)(0) throws if a control with a generated name is
    ''' missing, and CDbl throws on non-numeric point text; nothing here catches either.
    ''' </summary>
    Public Sub UpdateTime()

        ' Index 0 (the start point) is included here, so the start buttons are disabled too until
        ' a start point is found below.
        For k As Integer = 0 To 18
            CType(Controls.Find("btSectorA" & k.ToString, True)(0), Button).Enabled = False
            CType(Controls.Find("btSectorA" & k.ToString, True)(0), Button).BackColor = Color.Gray
            CType(Controls.Find("btSectorB" & k.ToString, True)(0), Button).Enabled = False
            CType(Controls.Find("btSectorB" & k.ToString, True)(0), Button).BackColor = Color.Gray

        Next

        ' Sector, time and comparison boxes exist only for 1 to 18, because sector k is measured
        ' from an earlier point.
        For j As Integer = 1 To 18

            CType(Controls.Find("txSectorA" & j.ToString, True)(0), TextBox).BackColor = Color.Gray
            CType(Controls.Find("txSectorB" & j.ToString, True)(0), TextBox).BackColor = Color.Gray

            CType(Controls.Find("txSectorC" & j.ToString, True)(0), TextBox).BackColor = Color.Gray
            ' Comparison text is reset to blue on every pass, because the comparison step below
            ' only ever turns it red; without this a box would stay red after its values changed.
            CType(Controls.Find("txSectorC" & j.ToString, True)(0), TextBox).ForeColor = Color.Blue

            CType(Controls.Find("txSectorA" & j.ToString, True)(0), TextBox).Text = ""
            CType(Controls.Find("txSectorB" & j.ToString, True)(0), TextBox).Text = ""
            CType(Controls.Find("txSectorC" & j.ToString, True)(0), TextBox).Text = ""

            CType(Controls.Find("txTimeA" & j.ToString, True)(0), TextBox).BackColor = Color.Gray
            CType(Controls.Find("txTimeB" & j.ToString, True)(0), TextBox).BackColor = Color.Gray

            CType(Controls.Find("txTimeC" & j.ToString, True)(0), TextBox).BackColor = Color.Gray
            CType(Controls.Find("txTimeC" & j.ToString, True)(0), TextBox).ForeColor = Color.Blue

            CType(Controls.Find("txTimeA" & j.ToString, True)(0), TextBox).Text = ""
            CType(Controls.Find("txTimeB" & j.ToString, True)(0), TextBox).Text = ""
            CType(Controls.Find("txTimeC" & j.ToString, True)(0), TextBox).Text = ""

        Next

        ' These are declared outside the loop because the A/B comparison near the end of each
        ' iteration reads pointA and pointB after both runs have been processed.
        Dim pointA As TextBox
        Dim pointB As TextBox
        Dim timeC As TextBox

        ' Assigning Text here gives the selector a default; later marked points overwrite it
        ' through SelectedIndex.
        cbSectorA.Text = "Start"
        If txPointA0.Text <> "" Then
            btSectorA0.Enabled = True
            btSectorA0.BackColor = Color.Red
            cbSectorA.Text = "Sector 1"

        End If

        ' Same rule as run A, in the blue colour scheme of run B.
        cbSectorB.Text = "Start"
        If txPointB0.Text <> "" Then
            btSectorB0.Enabled = True
            btSectorB0.BackColor = Color.Blue
            cbSectorB.Text = "Sector 1"
        End If

        ' Run A and run B are handled the same way in each iteration; then the two are compared
        ' for the same sector.
        For i As Integer = 1 To 18
            pointA = CType(Controls.Find("txPointA" & i.ToString, True)(0), TextBox)
            Dim diffA = CType(Controls.Find("txSectorA" & i.ToString, True)(0), TextBox)
            Dim timeA = CType(Controls.Find("txTimeA" & i.ToString, True)(0), TextBox)

            Dim btA = CType(Controls.Find("btSectorA" & i.ToString, True)(0), Button)
            ' If no earlier point is marked, "0.0" is the base, so the split equals the point
            ' itself. For example, with A0 empty and A1 = 12.3, the split is 12.300.
            Dim prevA As String = "0.0"
            ' Checks points i-1 down to 0 and takes the nearest marked one, so unmarked sectors
            ' are skipped. For example, with A0 = 10.0, A1 empty and A2 = 25.5, iteration 2 finds
            ' A0 and gives a split of 15.500.
            For j As Integer = i To 1 Step -1

                Dim prevPoint = CType(Controls.Find("txPointA" & (j - 1).ToString, True)(0), TextBox)

                If prevPoint.Text <> "" Then
                    prevA = prevPoint.Text
                    Exit For
                End If
            Next j
            If pointA.Text <> "" Then


                ' The split is this point minus the nearest earlier marked point, formatted to
                ' three decimals; the pink background marks it as computed.
                diffA.Text = Format(CDbl(pointA.Text) - CDbl(prevA), "0.000")
                diffA.BackColor = Color.FromArgb(255, 192, 192)

                ' The time since start is measured from A0 when it is set; otherwise the raw
                ' position is used. For example, with A0 = 10.0 and A2 = 25.5, the time is 15.500.
                If txPointA0.Text = "" Then
                    timeA.Text = Format(CDbl(pointA.Text), "0.000")
                Else
                    timeA.Text = Format(CDbl(pointA.Text) - CDbl(txPointA0.Text), "0.000")
                End If
                timeA.BackColor = Color.FromArgb(255, 192, 192)

                btA.Enabled = True
                btA.BackColor = Color.Red
                ' Each marked point moves the selection to the entry after it, so after the loop
                ' it sits one past the highest marked point below 18. Marking point 18 leaves the
                ' selection unchanged, because index 19 is not used. Index k is paired with point
                ' k, as the click handlers also show.
                If i < 18 Then
                    cbSectorA.SelectedIndex = i + 1
                End If
            End If

            pointB = CType(Controls.Find("txPointB" & i.ToString, True)(0), TextBox)

            Dim diffB = CType(Controls.Find("txSectorB" & i.ToString, True)(0), TextBox)
            Dim timeB = CType(Controls.Find("txTimeB" & i.ToString, True)(0), TextBox)

            Dim btB = CType(Controls.Find("btSectorB" & i.ToString, True)(0), Button)
            ' The same nearest-earlier-point search as run A, applied to the B boxes.
            Dim prevB As String = "0.0"
            For j As Integer = i To 1 Step -1

                Dim prevPoint = CType(Controls.Find("txPointB" & (j - 1).ToString, True)(0), TextBox)

                If prevPoint.Text <> "" Then
                    prevB = prevPoint.Text
                    Exit For
                End If
            Next j
            If pointB.Text <> "" Then

                diffB.Text = Format(CDbl(pointB.Text) - CDbl(prevB), "0.000")
                diffB.BackColor = Color.FromArgb(192, 192, 255)

                ' As for run A, B times are relative to B0 when B0 is set, so each run is measured
                ' from its own start.
                If txPointB0.Text = "" Then
                    timeB.Text = Format(CDbl(pointB.Text), "0.000")
                Else
                    timeB.Text = Format(CDbl(pointB.Text) - CDbl(txPointB0.Text), "0.000")
                End If
                timeB.BackColor = Color.FromArgb(192, 192, 255)
                btB.Enabled = True
                btB.BackColor = Color.Blue
                ' The same selection rule as run A, applied to cbSectorB, which SetB reads to
                ' choose its target box.
                If i < 18 Then
                    cbSectorB.SelectedIndex = i + 1
                End If
            End If

            Dim diffC = CType(Controls.Find("txSectorC" & i.ToString, True)(0), TextBox)
            timeC = CType(Controls.Find("txTimeC" & i.ToString, True)(0), TextBox)
            ' A comparison is only shown when both runs have this sector marked.
            ' timeA and timeB hold values from this pass only in that case.
            If pointA.Text <> "" And pointB.Text <> "" Then

                ' Both values are A minus B, computed from text just formatted to three decimals,
                ' so rounding to 0.001 happens before the subtraction. For example, a time of
                ' 15.500 for A and 15.250 for B gives 0.250.
                timeC.Text = Format(CDbl(timeA.Text) - CDbl(timeB.Text), "0.000")
                diffC.Text = Format(CDbl(diffA.Text) - CDbl(diffB.Text), "0.000")

                diffC.BackColor = Color.White
                timeC.BackColor = Color.White
                ' Positive results, where A's value is larger, turn red; zero and negative results
                ' keep the blue set during the reset.
                If CDbl(timeC.Text) > 0 Then
                    timeC.ForeColor = Color.Red
                End If
                If CDbl(diffC.Text) > 0 Then
                    diffC.ForeColor = Color.Red
                End If
            End If

        Next

    End Sub

    ''' <summary>
    ''' The stored start point is passed as text to SetPositionA; then the selector moves to index
    ''' 0. Any exception from either call is caught and discarded.
    ''' </summary>
    Private Sub btSectorA0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSectorA0.Click
        Try
            ' If SetPositionA throws, the selection line below is skipped, so the selector keeps
            ' its previous sector.
            SetPositionA(txPointA0.Text)
            cbSectorA.SelectedIndex = 0
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same pattern for point 1: the stored text goes to SetPositionA, then index 1 is selected.
    ''' The A handlers up to 18 repeat this with their own index.
    ''' </summary>
    Private Sub btSectorA1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSectorA1.Click
        Try
            SetPositionA(txPointA1.Text)
            cbSectorA.SelectedIndex = 1
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btSectorA2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSectorA2.Click
        Try
            SetPositionA(txPointA2.Text)
            cbSectorA.SelectedIndex = 2
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btSectorA3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSectorA3.Click
        Try
            SetPositionA(txPointA3.Text)
            cbSectorA.SelectedIndex = 3
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btSectorA4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSectorA4.Click
        Try
            SetPositionA(txPointA4.Text)
            cbSectorA.SelectedIndex = 4
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btSectorA5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSectorA5.Click
        Try
            SetPositionA(txPointA5.Text)
            cbSectorA.SelectedIndex = 5
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btSectorA6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSectorA6.Click
        Try
            SetPositionA(txPointA6.Text)
            cbSectorA.SelectedIndex = 6
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btSectorA7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSectorA7.Click
        Try
            SetPositionA(txPointA7.Text)
            cbSectorA.SelectedIndex = 7
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btSectorA8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSectorA8.Click
        Try
            SetPositionA(txPointA8.Text)
            cbSectorA.SelectedIndex = 8
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btSectorA9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSectorA9.Click
        Try
            SetPositionA(txPointA9.Text)
            cbSectorA.SelectedIndex = 9
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Index 10 is selected only after SetPositionA returns without an exception.
    ''' </summary>
    Private Sub btSectorA10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSectorA10.Click
        Try
            SetPositionA(txPointA10.Text)
            cbSectorA.SelectedIndex = 10
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btSectorA11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSectorA11.Click
        Try
            SetPositionA(txPointA11.Text)
            cbSectorA.SelectedIndex = 11
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btSectorA12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSectorA12.Click
        Try
            SetPositionA(txPointA12.Text)
            cbSectorA.SelectedIndex = 12
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btSectorA13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSectorA13.Click
        Try
            SetPositionA(txPointA13.Text)
            cbSectorA.SelectedIndex = 13
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btSectorA14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSectorA14.Click
        Try
            SetPositionA(txPointA14.Text)
            cbSectorA.SelectedIndex = 14
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btSectorA15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSectorA15.Click
        Try
            SetPositionA(txPointA15.Text)
            cbSectorA.SelectedIndex = 15
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btSectorA16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSectorA16.Click
        Try
            SetPositionA(txPointA16.Text)
            cbSectorA.SelectedIndex = 16
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btSectorA17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSectorA17.Click
        Try
            SetPositionA(txPointA17.Text)
            cbSectorA.SelectedIndex = 17
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The last A handler selects index 18, the entry that UpdateTime never moves past.
    ''' </summary>
    Private Sub btSectorA18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSectorA18.Click
        Try
            SetPositionA(txPointA18.Text)
            cbSectorA.SelectedIndex = 18
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The B handlers mirror the A ones, using SetPositionB and cbSectorB. Because SetB reads
    ''' cbSectorB's text, clicking a B button also selects the box that SetB will overwrite next.
    ''' </summary>
    Private Sub btSectorB0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSectorB0.Click
        Try
            ' Exceptions from SetPositionB are swallowed the same way, leaving cbSectorB
            ' unchanged.
            SetPositionB(txPointB0.Text)
            cbSectorB.SelectedIndex = 0
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btSectorB1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSectorB1.Click
        Try
            SetPositionB(txPointB1.Text)
            cbSectorB.SelectedIndex = 1
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btSectorB2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSectorB2.Click
        Try
            SetPositionB(txPointB2.Text)
            cbSectorB.SelectedIndex = 2
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btSectorB3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSectorB3.Click
        Try
            SetPositionB(txPointB3.Text)
            cbSectorB.SelectedIndex = 3
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btSectorB4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSectorB4.Click
        Try
            SetPositionB(txPointB4.Text)
            cbSectorB.SelectedIndex = 4
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btSectorB5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSectorB5.Click
        Try
            SetPositionB(txPointB5.Text)
            cbSectorB.SelectedIndex = 5
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btSectorB6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSectorB6.Click
        Try
            SetPositionB(txPointB6.Text)
            cbSectorB.SelectedIndex = 6
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btSectorB7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSectorB7.Click
        Try
            SetPositionB(txPointB7.Text)
            cbSectorB.SelectedIndex = 7
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btSectorB8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSectorB8.Click
        Try
            SetPositionB(txPointB8.Text)
            cbSectorB.SelectedIndex = 8
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btSectorB9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSectorB9.Click
        Try
            SetPositionB(txPointB9.Text)
            cbSectorB.SelectedIndex = 9
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btSectorB10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSectorB10.Click
        Try
            SetPositionB(txPointB10.Text)
            cbSectorB.SelectedIndex = 10
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btSectorB11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSectorB11.Click
        Try
            SetPositionB(txPointB11.Text)
            cbSectorB.SelectedIndex = 11
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btSectorB12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSectorB12.Click
        Try
            SetPositionB(txPointB12.Text)
            cbSectorB.SelectedIndex = 12
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Point 13 of run B is handled in the same way: the stored text goes to SetPositionB, then
    ''' index 13 is selected.
    ''' </summary>
    Private Sub btSectorB13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSectorB13.Click
        Try
            SetPositionB(txPointB13.Text)
            cbSectorB.SelectedIndex = 13
        Catch ex As Exception

        End Try
    End Sub

End Class
End Namespace
