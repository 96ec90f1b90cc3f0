' Holds shared constants: the version, activation base paths, default form sizes, directory names,
' video aspect codes and frame sizes, a field delimiter, language codes and registry value names.
' It also defines ComboItem, a small text/value pair type. Everything is Const or a plain
' structure, so the class holds no runtime state.
Namespace DUET
Public Class Constant
    ''' <summary>
    ''' Pairs display text with a stored value. ToString returns Text, so a list control shows the
    ''' text while Value carries the code.
    ''' </summary>
    Public Structure ComboItem
        Public Text As String
        Public Value As String
        Public Overrides Function ToString() As String
            Return Text
        End Function
        Public Sub New(ByVal _Text As String, ByVal _Value As String)
            Text = _Text
            Value = _Value
        End Sub
    End Structure

    ' Version
    Public Const VERSION As String = "1.6.2"

    ' File Path 
    Public Const ACTIVATION_PATH = "https://secure.zaltevia.example/ACTIVATE/DUET/"
    ''' <summary>
    ''' The same path under the https and http schemes, both ending in a slash.
    ''' </summary>
    Public Const ACTIVATION_PATH_NON_SECURE = "http://zaltevia.example/ACTIVATE/DUET/"

    ' Form init size
    Public Const FORM_MAIN_SIZE_X As Integer = 1280       ' X axis
    ''' <summary>
    ''' The default main form is 1280 by 720, a 16:9 shape.
    ''' </summary>
    Public Const FORM_MAIN_SIZE_Y As Integer = 720       ' Y axis
    Public Const FORM_SELECT_VIDEO_SIZE_X As Integer = 325       ' X axis
    Public Const FORM_SELECT_VIDEO_SIZE_Y As Integer = 605       ' Y axis

    ' Countdown
    Public Const NO_TIME As String = ""

    ' Event TITLE
    Public Const EVENT_TITLE_FILENAME As String = "EventTitle"

    ' Backup Directory
    Public Const BACKUP_DIR_NAME As String = "_BackupVideo"
    Public Const THUMBNAIL_DIR_NAME As String = "_ThumbNail"

    ' Video Aspect
    Public Const VIDEO_ASPECT_43 As String = "1"
    Public Const VIDEO_ASPECT_169 As String = "2"

    ' Video Size
    Public Const GAMEN_SIZE_L_43 As String = "480x360"
    ''' <summary>
    ''' Each size is width x height text, with L, M and H rising in resolution. The _43 set keeps
    ''' 4:3 (640/480 = 1.333) and the _169 set keeps 16:9 (640/360 = 1.777).
    ''' </summary>
    Public Const GAMEN_SIZE_M_43 As String = "640x480"
    Public Const GAMEN_SIZE_H_43 As String = "1280x960"
    Public Const GAMEN_SIZE_L_169 As String = "480x270"
    Public Const GAMEN_SIZE_M_169 As String = "640x360"
    Public Const GAMEN_SIZE_H_169 As String = "1280x720"

    ' 区切り文字
    Public Const KUGIRI As String = "<|>"

    ' Language
    Public Const LANG_JP As Integer = 0
    ''' <summary>
    ''' ShowMsgBox and ShowConfirm test only for LANG_EN, so LANG_JP and any other value get
    ''' Japanese captions.
    ''' </summary>
    Public Const LANG_EN As Integer = 1

    ' Registry
    Public Const REGI_MAIN_DIRECTORY As String = "MAIN_DIRECTORY"
    ''' <summary>
    ''' These are registry value names; window width and height are stored as two separate entries.
    ''' </summary>
    Public Const REGI_VIDEO_ASPECT As String = "VIDEO_ASPECT"
    Public Const REGI_VIDEO_QUALITY As String = "VIDEO_QUALITY"
    Public Const REGI_FORM_SIZE_WIDTH As String = "FORM_SIZE_WIDTH"
    Public Const REGI_FORM_SIZE_HEIGHT As String = "FORM_SIZE_HEIGHT"
    '---------------------------------
    Public Const REGI_BTN_NAME_MINUS_1 As String = "BTN_NAME_MINUS_1"
    ''' <summary>
    ''' The MINUS set and the PLUS set each have six numbered entries, with suffixes running from 1
    ''' to 6 in both.
    ''' </summary>
    Public Const REGI_BTN_NAME_MINUS_2 As String = "BTN_NAME_MINUS_2"
    Public Const REGI_BTN_NAME_MINUS_3 As String = "BTN_NAME_MINUS_3"
    Public Const REGI_BTN_NAME_MINUS_4 As String = "BTN_NAME_MINUS_4"
    Public Const REGI_BTN_NAME_MINUS_5 As String = "BTN_NAME_MINUS_5"
    Public Const REGI_BTN_NAME_MINUS_6 As String = "BTN_NAME_MINUS_6"

    Public Const REGI_BTN_NAME_PLUS_1 As String = "BTN_NAME_PLUS_1"
    Public Const REGI_BTN_NAME_PLUS_2 As String = "BTN_NAME_PLUS_2"
    Public Const REGI_BTN_NAME_PLUS_3 As String = "BTN_NAME_PLUS_3"
    Public Const REGI_BTN_NAME_PLUS_4 As String = "BTN_NAME_PLUS_4"
    Public Const REGI_BTN_NAME_PLUS_5 As String = "BTN_NAME_PLUS_5"
    Public Const REGI_BTN_NAME_PLUS_6 As String = "BTN_NAME_PLUS_6"

    Public Const REGI_LANGUAGE As String = "LANGUAGE"
    Public Const REGI_TYPE As String = "TYPE"
    Public Const REGI_VERSION As String = "VERSION"


End Class
End Namespace
