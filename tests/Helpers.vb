Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Clips, the day folder and the few looks into the main window that the tests need.
''' </summary>
Public Module Helpers
    Public ReadOnly Property DayDir As String
        Get
            Return Path.Combine(UI.WorkDir, UI.Run(Function() UI.Main.dtpFolderDate.Value.ToString("yyyyMMdd")))
        End Get
    End Property

    ''' <summary>Makes a test-pattern clip with ffmpeg (320x180, 25 frames a second) in the given format.</summary>
    Public Function MakeClip(ByVal fileName As String, ByVal seconds As Integer) As String
        If Not File.Exists(fileName) Then
            Directory.CreateDirectory(Path.GetDirectoryName(fileName))
            Dim codec As String = If(fileName.EndsWith(".mpg"), "mpeg1video", "mpeg4")
            Dim info As New ProcessStartInfo("ffmpeg", "-nostdin -loglevel error -y -f lavfi -i testsrc=duration=" & seconds & ":size=320x180:rate=25 -c:v " & codec & " """ & fileName & """")
            info.UseShellExecute = False
            Process.Start(info).WaitForExit()
        End If
        Return fileName
    End Function

    ''' <summary>Loads a clip of the day folder into side A or B with the SetVideo picker.</summary>
    Public Sub PickVideo(ByVal side As String, ByVal name As String, Optional ByVal seconds As Integer = 20)
        MakeClip(Path.Combine(DayDir, name & ".avi"), seconds)
        UI.Answer(Sub(f)
                      CType(f, FormSelectMovie).tbSelectedFilename.Text = name
                      CType(f, FormSelectMovie).btSelect.PerformClick()
                  End Sub)
        UI.Run(Sub() If side = "A" Then UI.Main.btSelectVideoA.PerformClick() Else UI.Main.btSelectVideoB.PerformClick())
    End Sub

    ''' <summary>The playing position of side A or B, read from its filter graph.</summary>
    Public Function Position(ByVal side As String) As Double
        Dim graph As Object = UI.Run(Function() GetType(FormMain).GetField(If(side = "A", "fgmVideo1", "fgmVideo2"), BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(UI.Main))
        Return UI.Run(Function() CDbl(graph.CurrentPosition))
    End Function

    ''' <summary>Raises a control's event that has no Perform method (mouse, focus), as Windows Forms does.</summary>
    Public Sub Raise(ByVal c As Control, ByVal eventName As String, ByVal e As EventArgs)
        GetType(Control).GetMethod("On" & eventName, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, New Object() {e})
    End Sub

    ''' <summary>The text of a message box.</summary>
    Public Function MessageText(ByVal f As Form) As String
        Return CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f))
    End Function

    ''' <summary>Waits (up to 60 s) until the condition, read on the program's thread, holds.</summary>
    Public Sub WaitUntil(ByVal condition As Func(Of Boolean))
        For i As Integer = 1 To 600
            If UI.Run(condition) Then Exit Sub
            Threading.Thread.Sleep(100)
        Next
        Throw New TimeoutException()
    End Sub

    ''' <summary>Sets a mark of side A or B at the given position with the side's SET button.</summary>
    Public Sub Mark(ByVal side As String, ByVal seconds As Double)
        UI.Run(Sub()
                   If side = "A" Then UI.Main.SetPositionA(CStr(seconds)) : UI.Main.btSetA.PerformClick()
                   If side = "B" Then UI.Main.SetPositionB(CStr(seconds)) : UI.Main.btSetB.PerformClick()
               End Sub)
    End Sub

    Public Function Box(ByVal name As String) As TextBox
        Return UI.Run(Function() CType(UI.Main.Controls.Find(name, True)(0), TextBox))
    End Function

    Public Function BoxText(ByVal name As String) As String
        Return UI.Run(Function() UI.Main.Controls.Find(name, True)(0).Text)
    End Function
End Module
