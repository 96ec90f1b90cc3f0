' Declares the main form's controls and the fields its methods share. Most controls come in
' mirrored A and B sets: a file-name box, a select button, a CVE file-name box, a control bar, a
' set-time button and a swim memo panel with pool, distance and type selectors. Two DirectShow
' filter graph managers from QuartzTypeLib and a thread object are held at class level.
Imports QuartzTypeLib
Imports System.Threading
Imports System.Runtime.InteropServices

Namespace DUET
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods of this class attach to these controls' events through Handles
    ''' clauses.
    ''' </summary>
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents pnMarkB As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents miDisplayMin As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tbCaution As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Side A's file controls; each has a B twin declared below, so keep both sides in step when
    ''' changing one.
    ''' </summary>
    Friend WithEvents btSelectVideoA As System.Windows.Forms.Button
    Friend WithEvents tbFileNameA As System.Windows.Forms.TextBox
    Friend WithEvents tbFileNameB As System.Windows.Forms.TextBox
    Friend WithEvents btSelectVideoB As System.Windows.Forms.Button
    Friend WithEvents cbEventTitle As System.Windows.Forms.ComboBox
    Friend WithEvents tbCVEFileNameB As System.Windows.Forms.TextBox
    Friend WithEvents tbCVEFileNameA As System.Windows.Forms.TextBox
    Friend WithEvents miSettingTimeSheet As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' ControlBar is the program's own control type, with one instance per side.
    ''' </summary>
    Friend WithEvents ControlBarA As DUET.ControlBar
    Friend WithEvents ControlBarB As DUET.ControlBar
    Friend WithEvents btSetTimeA As System.Windows.Forms.Button
    Friend WithEvents btSetTimeB As System.Windows.Forms.Button
    ''' <summary>
    ''' Groups side A's pool, distance and type label and combo pairs; the B panel repeats the same
    ''' layout.
    ''' </summary>
    Friend WithEvents pnSwimMemoA As System.Windows.Forms.Panel
    Friend WithEvents lbSwimPoolA As System.Windows.Forms.Label
    Friend WithEvents cbSwimPoolA As System.Windows.Forms.ComboBox
    Friend WithEvents lbSwimDistanceA As System.Windows.Forms.Label
    Friend WithEvents cbSwimDistanceA As System.Windows.Forms.ComboBox
    Friend WithEvents lbSwimTypeA As System.Windows.Forms.Label
    Friend WithEvents cbSwimTypeA As System.Windows.Forms.ComboBox
    Friend WithEvents pnSwimMemoB As System.Windows.Forms.Panel
    Friend WithEvents lbSwimPoolB As System.Windows.Forms.Label
    Friend WithEvents cbSwimPoolB As System.Windows.Forms.ComboBox
    Friend WithEvents lbSwimDistanceB As System.Windows.Forms.Label
    Friend WithEvents cbSwimDistanceB As System.Windows.Forms.ComboBox
    Friend WithEvents lbSwimTypeB As System.Windows.Forms.Label
    Friend WithEvents cbSwimTypeB As System.Windows.Forms.ComboBox
    Friend WithEvents miSettingCompMgmt As System.Windows.Forms.ToolStripMenuItem

    '共通のフィールド
    Private fgmVideo1 As FilgraphManager        ' DirectShowのフィルタグラフマネージャへの参照.
    ''' <summary>
    ''' A second, independent graph manager, so two videos can be held open at the same time.
    ''' </summary>
    Private fgmVideo2 As FilgraphManager        ' DirectShowのフィルタグラフマネージャへの参照.
    ''' <summary>
    ''' Kept at class level so every method of the form reaches the same thread object.
    ''' </summary>
    Private TimerThread As Threading.Thread
    Private intLang As Integer
End Class
End Namespace
