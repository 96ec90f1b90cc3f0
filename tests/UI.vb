Imports System.Threading

''' <summary>
''' Starts the program once, as its entry point does (FormVersion hands over to FormMain), on a
''' thread of its own with a message loop, and runs each test's steps there. Modal windows that a
''' step opens (message boxes, file dialogs, the program's dialogs) are answered from that loop
''' with the answers queued by Answer.
''' </summary>
Public NotInheritable Class UI
    Public Shared ReadOnly WorkDir As String = Path.Combine(Path.GetTempPath(), "duet-tests-" & Guid.NewGuid().ToString("N"))
    Private Shared objMain As FormMain
    Private Shared ReadOnly queAnswers As New Queue(Of Action(Of Form))
    Private Shared ReadOnly setAnswered As New HashSet(Of Form)

    Public Shared ReadOnly Property Main As FormMain
        Get
            SyncLock queAnswers
                If objMain Is Nothing Then Start()
            End SyncLock
            Return objMain
        End Get
    End Property

    Private Shared Sub Start()
        Directory.CreateDirectory(WorkDir)
        Common.SetRegistry("MAIN_DIRECTORY", WorkDir)
        Common.SetRegistry("VERSION", Constant.VERSION)
        Common.SetRegistry("LANGUAGE", "E")
        Common.SetRegistry("FORM_SIZE_WIDTH", "1280")
        Common.SetRegistry("VIDEO_QUALITY", "1280x720")
        Dim objThread As New Thread(
            Sub()
                Dim objTimer As New System.Windows.Forms.Timer With {.Interval = 100, .Enabled = True}
                AddHandler objTimer.Tick, AddressOf AnswerModal
                GetType(FormMain).Assembly.EntryPoint.Invoke(Nothing, New Object() {New String() {}})
            End Sub)
        objThread.SetApartmentState(ApartmentState.STA)
        objThread.IsBackground = True
        objThread.Start()
        ' FormVersion hides itself once the main window has loaded and shown.
        For i As Integer = 1 To 300
            Thread.Sleep(100)
            Dim objVersion As FormVersion = Application.OpenForms.OfType(Of FormVersion)().FirstOrDefault()
            If objVersion IsNot Nothing AndAlso Not objVersion.Visible Then Exit For
        Next
        objMain = Application.OpenForms.OfType(Of FormMain)().Single()
    End Sub

    ''' <summary>Runs a step on the program's thread and returns when it (and any dialog it opened) is done.</summary>
    Public Shared Sub Run(ByVal action As Action)
        Main.Invoke(action)
    End Sub

    '''<summary>Starts a step on the program's thread without waiting, for a window that stays open while the test works in it.</summary>
    Public Shared Sub Begin(ByVal action As Action)
        Main.BeginInvoke(action)
    End Sub

    Public Shared Function Run(Of T)(ByVal func As Func(Of T)) As T
        Return CType(Main.Invoke(func), T)
    End Function

    ''' <summary>Drops the answers and closes the dialogs that an earlier test left.</summary>
    Public Shared Sub Clean()
        SyncLock queAnswers
            queAnswers.Clear()
        End SyncLock
        Run(Sub()
                For Each objForm As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal And f.Visible).ToList()
                    objForm.DialogResult = DialogResult.Cancel
                Next
            End Sub)
        Wait(200)
    End Sub

    ''' <summary>Queues the answer for the next modal window that opens.</summary>
    Public Shared Sub Answer(ByVal answer As Action(Of Form))
        SyncLock queAnswers
            queAnswers.Enqueue(answer)
        End SyncLock
    End Sub

    ''' <summary>Queues a button press (Yes, No, OK) for the next message box.</summary>
    Public Shared Sub Answer(ByVal result As DialogResult)
        Answer(Sub(f) f.DialogResult = result)
    End Sub

    ''' <summary>Queues a file name typed into the next file dialog, then its Open or Save button.</summary>
    Public Shared Sub AnswerFile(ByVal fileName As String)
        Answer(Sub(f)
                   AllControls(f).OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = fileName
                   AllControls(f).OfType(Of Button)().First(Function(b) b.Text.Contains("Open") Or b.Text.Contains("Save")).PerformClick()
               End Sub)
    End Sub

    Public Shared Function AllControls(ByVal parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(AllControls(c)))
    End Function

    Private Shared Sub AnswerModal(ByVal sender As Object, ByVal e As EventArgs)
        SyncLock queAnswers
            If queAnswers.Count = 0 Then Exit Sub
            Dim objForm As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal AndAlso f.Visible AndAlso Not setAnswered.Contains(f))
            If objForm Is Nothing Then Exit Sub
            setAnswered.Add(objForm)
            ' A dialog that is shown again (a default instance) is a new window to answer.
            AddHandler objForm.VisibleChanged, Sub() If Not objForm.Visible Then setAnswered.Remove(objForm)
            queAnswers.Dequeue()(objForm)
        End SyncLock
    End Sub

    ''' <summary>Lets the program's thread handle what is pending (repaints, the timer thread's updates).</summary>
    Public Shared Sub Wait(ByVal milliseconds As Integer)
        Thread.Sleep(milliseconds)
        Run(Sub() Application.DoEvents())
    End Sub
End Class
