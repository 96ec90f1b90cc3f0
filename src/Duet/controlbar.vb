' A user control that shows a position within a duration as a bar with a draggable marker, a
' filled progress strip, two text boxes and a back button. Position and Duration are kept in two
' fields, and setPosition is the one place that clamps them and lays out the marker, strip and
' text. The setters and the mouse handlers all go through setPosition. Clicks and the end of a
' drag raise Event_Change, and the button raises Event_btBackClick.
Namespace DUET
Public Class ControlBar

#Region " Event "
    Public Delegate Sub EventChangeHandler()
    Public Event Event_Change As EventChangeHandler
    Public Delegate Sub EventBackClickHandler()
    Public Event Event_btBackClick As EventBackClickHandler
#End Region

#Region " Declaration "
    Private bmpWaku As Bitmap
    ''' <summary>
    ''' The X offset inside the marker where the left button went down, kept so a drag moves the
    ''' marker by the pointer's movement and not to the pointer itself.
    ''' </summary>
    Private intStartX As Integer

    Private dblPosition As Double   '現在位置
    Private dblDuration As Double   '総合時間

    Private intMode As Integer      '表示タイプ(1=Left  2=Right)

    Public Enum ModeEnum
        Search
    End Enum
#End Region

#Region " Property "
    'Position Propertyの設定
    Public Property Position() As Double
        Get
            Return dblPosition
        End Get
        Set(ByVal Value As Double)
            ' setPosition may clamp the stored value, so setting Duration 50 and then Position 80
            ' reads back 50.
            dblPosition = Value
            setPosition()
            Me.Invalidate()
        End Set
    End Property
    'Duration Propertyの設定
    Public Property Duration() As Double
        Get
            Return dblDuration
        End Get
        Set(ByVal Value As Double)
            ' A smaller Duration pulls an existing Position down to fit, through setPosition's
            ' clamp.
            dblDuration = Value
            setPosition()
            Me.Invalidate()
        End Set
    End Property
    'Mode Propertyの設定
    Public Property Mode() As Integer
        Get
            Return intMode
        End Get
        Set(ByVal Value As Integer)
            ' Only 1 and 2 change the look; any other value keeps the previous colours and
            ' progress image.
            intMode = Value
            setMode()
            Me.Invalidate()
        End Set
    End Property

#End Region

#Region " Method "
    'New
    Public Sub New()
        MyBase.New()
        '通常のWindowsコントロール用初期化処理
        InitializeComponent()
        '独自初期化処理
        bmpWaku = New Bitmap(My.Resources.Resources.Waku)
        ' Blue pixels of the frame image become see-through, and parenting the frame to pbBack
        ' lets pbBack show through them.
        bmpWaku.MakeTransparent(Color.Blue)
        pbWaku.Image = bmpWaku
        pbWaku.BackColor = Color.Transparent
        pbWaku.Parent = pbBack
        dblPosition = 0
        dblDuration = 100
        ' Lays out the initial Position 0 of 100. Mode is not applied here, so the button keeps
        ' its designer colours until Mode is set.
        setPosition()
    End Sub
    'set Mode
    Private Sub setMode()
        If intMode = 1 Then
            btBack.ForeColor = Color.FromArgb(255, 128, 128)
            btBack.BackColor = Color.FromArgb(255, 192, 192)
            pbProgress.Image = My.Resources.ProgressA
        ElseIf intMode = 2 Then
            btBack.ForeColor = Color.FromArgb(128, 128, 255)
            btBack.BackColor = Color.FromArgb(192, 192, 255)
            pbProgress.Image = My.Resources.ProgressB
        End If
    End Sub
#End Region

#Region " Sub Procedure "
    'pbMark MouseHover
    Private Sub pbMark_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbMark.MouseHover
        Me.Cursor = Cursors.Hand
    End Sub
    'pbMark MouseLeave
    Private Sub pbMark_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbMark.MouseLeave
        Me.Cursor = Cursors.Arrow
    End Sub
    'pbMark MouseDown
    Private Sub pbMark_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pbMark.MouseDown
        If e.Button <> Windows.Forms.MouseButtons.Left Then Return
        intStartX = e.X
    End Sub
    'pbMark MouseMove
    Private Sub pbMark_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pbMark.MouseMove
        Dim intLeft As Integer

        If e.Button <> Windows.Forms.MouseButtons.Left Then Return
        ' Keeps the grab point under the pointer: the marker moves by the distance the pointer has
        ' moved since MouseDown.
        intLeft = pbMark.Left + e.X - intStartX
        ' Lets the marker's centre reach the bar's left edge; a negative Left here yields a
        ' negative position, which setPosition clamps to 0.
        If pbBack.Left - (pbMark.Width / 2) > intLeft Then
            intLeft = pbBack.Left - (pbMark.Width / 2)
        End If
        ' The right limit puts the marker's centre on the bar's right edge.
        If pbBack.Left + pbBack.Width + (pbMark.Width / 2) < intLeft + pbMark.Width Then
            intLeft = pbBack.Left + pbBack.Width - pbMark.Width + (pbMark.Width / 2)
        End If
        ' The divisor equals the right limit, so a marker dragged fully right gives exactly
        ' Duration. With the bar at Left 4 and Width 101 and an 8 px marker, the limit is 101 and
        ' Left 50 gives about half of Duration.
        dblPosition = dblDuration * (intLeft / ((pbBack.Left + pbBack.Width - pbMark.Width) + (pbMark.Width / 2)))
        setPosition()
        ' Refresh repaints at once so the marker follows the drag; Event_Change waits for MouseUp.
        Me.Refresh()
    End Sub
    'pbWaku MouseHover 
    Private Sub pbWaku_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbWaku.MouseHover
        Me.Cursor = Cursors.Hand
    End Sub
    'pbWaku MouseLeave
    Private Sub pbWaku_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbWaku.MouseLeave
        Me.Cursor = Cursors.Arrow
    End Sub
    'pbWaku MouseUp
    Private Sub pbWaku_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pbWaku.MouseUp
        If e.Button <> Windows.Forms.MouseButtons.Left Then Return
        ' The frame starts 4 px inside the bar, so with the designer sizes its clicks are scaled
        ' over 4+101-8-4 = 93, and a click at X 93 or more reaches Duration.
        dblPosition = dblDuration * (e.X / ((pbBack.Left + pbBack.Width - pbMark.Width) - (pbMark.Width / 2)))
        setPosition()
        Me.Refresh()
        RaiseEvent Event_Change()
    End Sub
    'pbProgress MouseHover
    Private Sub pbProgress_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbProgress.MouseHover
        Me.Cursor = Cursors.Hand
    End Sub
    'pbProgress MouseLeave
    Private Sub pbProgress_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbProgress.MouseLeave
        Me.Cursor = Cursors.Arrow
    End Sub
    'pbProgress MouseUp
    Private Sub pbProgress_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pbProgress.MouseUp
        If e.Button <> Windows.Forms.MouseButtons.Left Then Return
        ' X is measured inside the strip, whose width is the marker's Left, so a click here can
        ' only move the position back toward the start.
        dblPosition = dblDuration * (e.X / ((pbBack.Left + pbBack.Width - pbMark.Width) + (pbMark.Width / 2)))
        setPosition()
        Me.Refresh()
        RaiseEvent Event_Change()
    End Sub

    Private Sub setPosition()
        Dim intLeft As Integer

        ' Clamping first keeps the text boxes and the marker on the same 0..Duration value.
        If dblPosition < 0 Then dblPosition = 0
        If dblPosition > dblDuration Then dblPosition = dblDuration

        tbPosition.Text = dblPosition.ToString("F2")
        tbDuration.Text = dblDuration.ToString("F2")

        ' Maps Position onto 0..100 pixels, e.g. 25 of 100 gives Left 25. A Duration of zero
        ' (0/0 is NaN, which cannot be converted to Integer) puts the marker at the start.
        pbMark.Left = If(dblDuration = 0, 0, dblPosition / dblDuration * 100)
        intLeft = pbMark.Left
        If intLeft < 0 Then intLeft = 0
        ' The filled strip ends where the marker starts and matches the marker's height.
        pbProgress.Size = New Size(intLeft, pbMark.Height)

    End Sub

    Private Sub pbMark_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pbMark.MouseUp
        ' Raised for any button and ends a drag made in MouseMove.
        RaiseEvent Event_Change()
    End Sub

    Private Sub btBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btBack.Click
        ' Forwards the button click to the host as its own event.
        RaiseEvent Event_btBackClick()
    End Sub
#End Region

End Class
End Namespace
