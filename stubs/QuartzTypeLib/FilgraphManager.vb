' Stand-in for DirectShow's filter graph manager (QuartzTypeLib.FilgraphManager), which is not on
' this machine. It reads the AVI file's RIFF header for the clip's length and picture size and
' keeps a clock for the playing position; it draws no frames.
Imports System.IO
Imports System.Runtime.InteropServices

Namespace QuartzTypeLib

    Public Class FilgraphManager
        Implements IBasicVideo, IMediaPosition, IVideoWindow

        Private dblDuration As Double
        Private dblPosition As Double
        Private dblRate As Double = 1
        Private intWidth As Integer
        Private intHeight As Integer
        Private intWindowStyle As Integer
        Private intOwner As Integer
        Private objClock As New Stopwatch

        ''' <summary>
        ''' Reads the main AVI header (avih): microseconds per frame, total frames, width and height.
        ''' A file that is not a RIFF AVI fails, as the real graph cannot render it.
        ''' </summary>
        Public Sub RenderFile(ByVal strFilename As String)
            Using br As New BinaryReader(File.OpenRead(strFilename))
                If br.BaseStream.Length < 12 OrElse New String(br.ReadChars(4)) <> "RIFF" Then Throw New COMException("Not an AVI file: " & strFilename)
                br.ReadInt32()
                If New String(br.ReadChars(4)) <> "AVI " Then Throw New COMException("Not an AVI file: " & strFilename)
                ' Walks the chunks, stepping into LIST chunks, until the main header is found.
                While br.BaseStream.Position + 8 <= br.BaseStream.Length
                    Dim id As String = New String(br.ReadChars(4))
                    Dim size As Integer = br.ReadInt32()
                    If id = "LIST" Then
                        br.ReadChars(4)
                    ElseIf id = "avih" Then
                        Dim usPerFrame As Integer = br.ReadInt32()
                        br.ReadBytes(12)
                        Dim frames As Integer = br.ReadInt32()
                        br.ReadBytes(12)
                        intWidth = br.ReadInt32()
                        intHeight = br.ReadInt32()
                        dblDuration = usPerFrame / 1000000.0 * frames
                        Exit Sub
                    Else
                        br.BaseStream.Seek(size + (size And 1), SeekOrigin.Current)
                    End If
                End While
            End Using
            Throw New COMException("No AVI header in " & strFilename)
        End Sub

        Public Sub Run()
            objClock.Start()
        End Sub

        Public Sub Pause()
            Hold()
        End Sub

        Public Sub [Stop]()
            Hold()
        End Sub

        Public Sub StopWhenReady()
            Hold()
        End Sub

        ' Folds the running time into the held position and stops the clock.
        Private Sub Hold()
            dblPosition = CurrentPosition
            objClock.Reset()
        End Sub

        Public ReadOnly Property Duration As Double Implements IMediaPosition.Duration
            Get
                Return dblDuration
            End Get
        End Property

        Public Property CurrentPosition As Double Implements IMediaPosition.CurrentPosition
            Get
                Return Math.Min(Math.Max(dblPosition + objClock.Elapsed.TotalSeconds * dblRate, 0), dblDuration)
            End Get
            Set(ByVal value As Double)
                dblPosition = Math.Min(Math.Max(value, 0), dblDuration)
                If objClock.IsRunning Then objClock.Restart()
            End Set
        End Property

        Public Property Rate As Double Implements IMediaPosition.Rate
            Get
                Return dblRate
            End Get
            Set(ByVal value As Double)
                Dim running As Boolean = objClock.IsRunning
                Hold()
                dblRate = value
                If running Then objClock.Start()
            End Set
        End Property

        Public Sub GetVideoSize(ByRef pWidth As Integer, ByRef pHeight As Integer) Implements IBasicVideo.GetVideoSize
            pWidth = intWidth
            pHeight = intHeight
        End Sub

        Public Property WindowStyle As Integer Implements IVideoWindow.WindowStyle
            Get
                Return intWindowStyle
            End Get
            Set(ByVal value As Integer)
                intWindowStyle = value
            End Set
        End Property

        Public Property Owner As Integer Implements IVideoWindow.Owner
            Get
                Return intOwner
            End Get
            Set(ByVal value As Integer)
                intOwner = value
            End Set
        End Property

        Public Sub SetWindowPosition(ByVal Left As Integer, ByVal Top As Integer, ByVal Width As Integer, ByVal Height As Integer) Implements IVideoWindow.SetWindowPosition
        End Sub

    End Class

End Namespace
