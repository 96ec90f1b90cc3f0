' Wraps message boxes, per-user registry storage and machine identification for the rest of the
' program. General settings are string values under the current user's Software\DUET key. The
' product key and activation code share the Software\Activation key, under the value names KEY and
' CODE. CreateActivateCode builds a machine-bound string from GetPhysicalAddress followed by
' GetHDDVSerial. IsInternetConnected tests connectivity with a HEAD request to a fixed host.
Imports Microsoft.Win32
Imports System
Imports System.Net
Imports System.Net.NetworkInformation
Imports System.Runtime.InteropServices

Namespace DUET
Module Common

    ''' <summary>
    ''' Any Lang other than Constant.LANG_EN, including out-of-range values, gets the Japanese
    ''' caption.
    ''' </summary>
    Public Sub ShowMsgBox(ByVal MSG As String, ByVal Lang As Integer)
        MsgBox(MSG, MsgBoxStyle.OkOnly, If(Lang = Constant.LANG_EN, "Message", "メッセージ"))
    End Sub
    Public Function ShowConfirm(ByVal MSG As String, ByVal Lang As Integer) As Boolean
        ' Only the Yes button gives True; every other result gives False.
        If (MsgBox(MSG, MsgBoxStyle.YesNo, If(Lang = Constant.LANG_EN, "Confirm", "確認")) = MsgBoxResult.Yes) Then
            Return True
        Else
            Return False
        End If
    End Function

    Public Sub SetRegistry(ByVal KEY As String, ByVal VAL As String)
        Dim objReg As Microsoft.Win32.RegistryKey
        ' CreateSubKey opens the key, or creates it if absent, so the first save works on a fresh
        ' user profile.
        objReg = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\DUET")
        objReg.SetValue(KEY, VAL)
        objReg.Close()
    End Sub

    Public Function GetRegistry(ByVal KEY As String) As String
        Dim objReg As Microsoft.Win32.RegistryKey
        Dim RET As String = ""

        ' The key is opened read-only. A missing key leaves RET empty, so callers see "" for both
        ' an absent key and an absent value. A value stored as a non-string type would make
        ' DirectCast throw.
        objReg = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\DUET", False)

        If objReg Is Nothing Then
            'When do not open or exists
        Else
            RET = DirectCast(objReg.GetValue(KEY, ""), String)
            objReg.Close()
        End If

        Return RET
    End Function

#Region "ProductKey"
    Public Sub SetProductKEY(ByVal KEY As String)

        Dim objReg As Microsoft.Win32.RegistryKey
        ' Shares Software\Activation with SetActivationKEY; only the value name differs, "KEY"
        ' here and "CODE" there.
        objReg = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\Activation")
        objReg.SetValue("KEY", KEY)
        objReg.Close()

    End Sub

    Public Function GetProductKEY() As String
        Dim objReg As Microsoft.Win32.RegistryKey
        Dim RET As String = ""
        objReg = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Activation", False)

        If objReg Is Nothing Then
            'When do not open or exists
        Else
            RET = DirectCast(objReg.GetValue("KEY", ""), String)
            objReg.Close()
        End If
        Return RET
    End Function
#End Region


#Region "Activation"

    Public Sub SetActivationKEY(ByVal KEY As String)
        Dim objReg As Microsoft.Win32.RegistryKey
        objReg = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\Activation")
        objReg.SetValue("CODE", KEY)
        objReg.Close()
    End Sub

    Public Function GetActivationKEY() As String
        Dim objReg As Microsoft.Win32.RegistryKey

        Dim RET As String = ""

        objReg = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Activation", False)

        If objReg Is Nothing Then
            'When do not open or exists
        Else
            RET = DirectCast(objReg.GetValue("CODE", ""), String)
            objReg.Close()
        End If

        Return RET
    End Function

    ' ライセンスキーを作る
    Public Function CreateActivateCode() As String
        Dim RET As String = ""
        Dim LD As String = "akanoOsmileTeriyakiUmai"
        Dim YT As String = ""

        YT = GetPhysicalAddress() + GetHDDVSerial()

        Dim i As Integer
        ' Each character of YT is followed by the character of LD at the same index while LD
        ' lasts. After that, YT characters are copied alone; for YT "AB12" and LD "xy" the result
        ' would be "AxBy12".
        For i = 0 To YT.Length - 1
            RET = RET + YT(i).ToString
            If LD.Length > i Then
                RET = RET + LD(i).ToString
            End If
        Next

        Return RET
    End Function

    Public Function GetPhysicalAddress() As String

        Dim cards As NetworkInterface() = NetworkInterface.GetAllNetworkInterfaces
        Dim alink As New ArrayList

        For Each card As NetworkInterface In cards
            Dim ad As PhysicalAddress = card.GetPhysicalAddress
            ' Adapters that report an empty address are ignored.
            If ad.ToString <> "" Then alink.Add(ad.ToString)
        Next

        Dim RET As String
        ' Sorting and then taking the last entry picks the greatest string, so the result does not
        ' depend on the order in which adapters are listed. With no adapters, a fixed fallback
        ' keeps the result non-empty.
        alink.Sort()

        If alink.Count = 0 Then
            RET = "1024E80930F7"
        Else
            RET = alink(alink.Count - 1)
        End If

        Return RET

    End Function

    Public Function GetHDDVSerial() As String


        Dim HddInfo As String = ""
        Dim alink As New ArrayList
        ' Late-bound COM object, so members on objItem are resolved at run time; DriveType 2 is a
        ' fixed disk. The loop stops at the first fixed drive whose serial formats to non-empty
        ' text.
        Dim objFSO = CreateObject("Scripting.FileSystemObject")
        For Each objItem In objFSO.Drives
            If objItem.DriveType = 2 Then
                HddInfo = Format(objItem.SerialNumber, "")
                If HddInfo <> "" Then Exit For
            End If
        Next

        objFSO = Nothing

        If HddInfo = "" Then
            ' A fixed fallback so the activation string always has a serial part.
            HddInfo = "+1202372745"
        End If

        Return HddInfo

    End Function
#End Region

#Region "common module"

    Public Function IsInternetConnected() As Boolean
        Dim URL As String = "http://zaltevia.example"
        Dim hwReq As HttpWebRequest = Nothing
        Dim hwRes As HttpWebResponse = Nothing

        Try
            ' Skips the request when no interface is up. Any failure, such as name resolution, a
            ' timeout or an error status raised by GetResponse as a WebException, returns False.
            If Net.NetworkInformation.NetworkInterface.GetIsNetworkAvailable Then
                hwReq = HttpWebRequest.Create(URL)
                hwReq.Method = "HEAD"
                hwRes = hwReq.GetResponse
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Return False
        Finally
            ' Runs after Return True as well, releasing the response's connection.
            If Not hwRes Is Nothing Then hwRes.Close()
        End Try
    End Function

#End Region

End Module
End Namespace
