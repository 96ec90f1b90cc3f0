' Holds the user-facing text for the DUET forms, menus, buttons, labels, tooltips, file dialogs
' and message boxes as shared read-only arrays. Each array has two elements: the Japanese text at
' index 0 and the English text at index 1, so a single index of 0 or 1 picks a matching set across
' all fields. The class has no methods and no state beyond these fields. The arrays are built
' once, when the class is first initialized.
Namespace DUET
''' <summary>
''' Adding a language means adding a third element to every array. Any field left with two elements
''' would throw IndexOutOfRangeException for index 2. ReadOnly fixes only the array reference: an
''' element can still be assigned, and that would change the text for every reader of the field.
''' </summary>
Public Class Language
    ' フォーム
    Public Shared ReadOnly Main_Form_Text() As String = {"DUET - 動画を「くらべ～る」 -", "DUET - The Compaaaare videos -"}
    Public Shared ReadOnly Wait_Form_Text() As String = {"しばらくお待ちください", "Please wait for a while"}
    ''' <summary>
    ''' Both slots hold the same text, so this title looks the same whichever language index is
    ''' used.
    ''' </summary>
    Public Shared ReadOnly Version_Form_Text() As String = {"DUET", "DUET"}
    Public Shared ReadOnly SelectVideo_Form_Text() As String = {"ビデオ取り込み", "Capture Video"}
    Public Shared ReadOnly SelectMovie_Form_Text() As String = {"ビデオ選択", "Select Video"}
    Public Shared ReadOnly Option_Form_Text() As String = {"オプション", "Option"}
    Public Shared ReadOnly Activation_Form_Text() As String = {"ライセンス認証のお願い", "Request for Activation"}
    Public Shared ReadOnly TimeSheet_Form_Text() As String = {"区間タイム比較表", "Time interval comparison table"}
    Public Shared ReadOnly SectorConsole_Form_Text() As String = {"区間タイム操作", "Time interval operation"}
    Public Shared ReadOnly TimeConsole_Form_Text() As String = {"タイム指定", "Time specified"}

    ' メインメニュー
    Public Shared ReadOnly Main_miFile_Text() As String = {"ファイル", "File"}
    ''' <summary>
    ''' The wording is the same as SelectVideo_Form_Text, but this is a separate array, so editing
    ''' one leaves the other unchanged.
    ''' </summary>
    Public Shared ReadOnly Main_miFileMTS_Text() As String = {"ビデオ取り込み", "Capture Video"}
    Public Shared ReadOnly Main_miFileEnd_Text() As String = {"終了", "Exit"}
    Public Shared ReadOnly Main_miSetting_Text() As String = {"ツール", "Setting"}
    Public Shared ReadOnly Main_miSettingTimeSheet_Text() As String = {"区間タイム比較表", "Interval time table"}
    Public Shared ReadOnly Main_miSettingOption_Text() As String = {"オプション", "Option"}
    ''' <summary>
    ''' The English entry ends with a trailing space, and that space is part of the stored caption.
    ''' </summary>
    Public Shared ReadOnly Main_miSettingCompMgmt_Text() As String = {"コンピューターの管理", "Management Computer "}
    Public Shared ReadOnly Main_miDisplay_Text() As String = {"表示", "Display"}
    ''' <summary>
    ''' The widths 1280 and 1024 are literal parts of these captions; nothing in this class ties
    ''' them to an actual window size.
    ''' </summary>
    Public Shared ReadOnly Main_miDisplayDef_Text() As String = {"標準サイズ(横1280px)", "Normal(W:1280px)"}
    Public Shared ReadOnly Main_miDisplayMin_Text() As String = {"縮小サイズ(横1024px)", "Small(W:1024px)"}
    Public Shared ReadOnly Main_miDisplayMax_Text() As String = {"最大化", "Max"}
    Public Shared ReadOnly Main_miHelp_Text() As String = {"ヘルプ", "Help"}
    Public Shared ReadOnly Main_miHelpMnual_Text() As String = {"DUET ヘルプ", "Manual"}
    Public Shared ReadOnly Main_miHelpAuth_Text() As String = {"DUET について", "About DUET"}

    ' オプション
    Public Shared ReadOnly Option_Tab1_Text() As String = {"全般", "Whole"}
    Public Shared ReadOnly Option_Tab2_Text() As String = {"ボタン", "Button"}

    ' メイン画面:ボタン(タブ)
    Public Shared ReadOnly Main_btTabSector_Text() As String = {"区間", "S"}
    ''' <summary>
    ''' English uses the single letters S and T where Japanese uses two-character words, so the
    ''' English tab captions are much shorter.
    ''' </summary>
    Public Shared ReadOnly Main_btTabAll_Text() As String = {"全体", "T"}

    ' メイン画面:ボタン
    Public Shared ReadOnly Main_btSaveA_Text() As String = {"保存", "Save"}
    ''' <summary>
    ''' The A and B panels have their own arrays even though the text is identical, so one panel's
    ''' caption can change without affecting the other.
    ''' </summary>
    Public Shared ReadOnly Main_btLoadA_Text() As String = {"読込", "Load"}
    Public Shared ReadOnly Main_btClearA_Text() As String = {"クリア", "Clear"}
    Public Shared ReadOnly Main_btSelectVideoA_Text() As String = {"動画選択", "SetVideo"}
    Public Shared ReadOnly Main_btPlayA_Text() As String = {"再生", "PLAY"}
    Public Shared ReadOnly Main_btSetA_Text() As String = {"設定", "SET"}
    Public Shared ReadOnly Main_btSaveB_Text() As String = {"保存", "Save"}
    Public Shared ReadOnly Main_btLoadB_Text() As String = {"読込", "Load"}
    Public Shared ReadOnly Main_btClearB_Text() As String = {"クリア", "Clear"}
    Public Shared ReadOnly Main_btSelectVideoB_Text() As String = {"動画選択", "SetVideo"}
    Public Shared ReadOnly Main_btPlayB_Text() As String = {"再生", "PLAY"}
    Public Shared ReadOnly Main_btSetB_Text() As String = {"設定", "SET"}
    Public Shared ReadOnly Main_btPlay_Text() As String = {"再生", "PLAY"}
    Public Shared ReadOnly Main_btSetAB_Text() As String = {"設定", "SET"}
    ''' <summary>
    ''' Each play caption has a matching stop array with the same A, B or combined suffix.
    ''' </summary>
    Public Shared ReadOnly Main_btPlayA_Stop_Text() As String = {"停止", "STOP"}
    Public Shared ReadOnly Main_btPlayB_Stop_Text() As String = {"停止", "STOP"}
    Public Shared ReadOnly Main_btPlay_Stop_Text() As String = {"停止", "STOP"}
    ''' <summary>
    ''' The Japanese text refers specifically to stopping the capture, while the English is a
    ''' generic Cancel.
    ''' </summary>
    Public Shared ReadOnly Wait_btCancel_Text() As String = {"取込中断", "Cancel"}
    Public Shared ReadOnly Version_btClose_Text() As String = {"閉じる", "Close"}
    Public Shared ReadOnly SelectVideo_btFileAdd_Text() As String = {"動画ファイル追加", "Add Video"}
    Public Shared ReadOnly SelectVideo_btConvertAll_Text() As String = {"取込開始", "Capture"}
    Public Shared ReadOnly SelectVideo_btDel_Text() As String = {"削除", "Del"}
    Public Shared ReadOnly SelectVideo_btCap_Text() As String = {"取込", "Capt"}
    Public Shared ReadOnly SelectMovie_btSelect_Text() As String = {"選択", "Select"}

    Public Shared ReadOnly Option_btOpenFolderMain_Text() As String = {"フォルダ選択", "Select Folder"}
    Public Shared ReadOnly Option_btSetting_Text() As String = {"設定", "Set"}
    Public Shared ReadOnly Option_btPlay_Text() As String = {"再生", "Play"}
    ''' <summary>
    ''' Unlike the other option buttons, the field name Modosu is not an English word; it is kept as
    ''' it stands.
    ''' </summary>
    Public Shared ReadOnly Option_btModosu_Text() As String = {"既定値に戻す", "Default Value"}

    Public Shared ReadOnly Activation_btActivate_Text() As String = {"同意する", "Agree"}
    Public Shared ReadOnly Activation_btEnd_Text() As String = {"同意しない", "Disagree"}

    Public Shared ReadOnly TimeSheet_btNew_Text() As String = {"新規比較", "New"}
    Public Shared ReadOnly TimeSheet_btLoad_Text() As String = {"読込", "Load"}
    Public Shared ReadOnly TimeSheet_btSave_Text() As String = {"保存", "Save"}
    Public Shared ReadOnly TimeSheet_btToDUET_Text() As String = {"DUETで表示", "ToDUET"}

    Public Shared ReadOnly TimeConsole_btSetTime_Text() As String = {"指定したタイムに移動", "Go to the specified time"}

    ' メイン画面:ラベル
    Public Shared ReadOnly Main_lbEventTitle_Text() As String = {"イベント名", "Title"}

    ''' <summary>
    ''' ゼッケン (a bib or race number) appears in English only as the short No.
    ''' </summary>
    Public Shared ReadOnly Main_lbNo_Text() As String = {"ゼッケン", "No"}
    Public Shared ReadOnly Main_lbName_Text() As String = {"名前", "Name"}

    ''' <summary>
    ''' In Japanese, 本目 is a counter suffix that follows a number, while the English Try stands as a
    ''' word of its own. Text built around it may therefore need a different word order per
    ''' language.
    ''' </summary>
    Public Shared ReadOnly Main_lbHonsuA_Text() As String = {"本目", "Try"}
    Public Shared ReadOnly Main_lbHonsuB_Text() As String = {"本目", "Try"}

    Public Shared ReadOnly Main_lbResult_Text() As String = {"タイム", "Result"}

    ''' <summary>
    ''' The English Condition leaves out the road-surface temperature that the Japanese label
    ''' mentions in parentheses.
    ''' </summary>
    Public Shared ReadOnly Main_lbRomenA_Text() As String = {"路面状況(路面温度)", "Condition"}
    Public Shared ReadOnly Main_lbJuniA_Text() As String = {"順位", "Order"}
    Public Shared ReadOnly Main_lbSettingA_Text() As String = {"セッティング", "Setting"}
    Public Shared ReadOnly Main_lbFrontA_Text() As String = {"フロント", "Front"}
    Public Shared ReadOnly Main_lbRearA_Text() As String = {"リア", "Rear"}
    Public Shared ReadOnly Main_lbMemoA_Text() As String = {"メモ", "Memo"}

    Public Shared ReadOnly Main_lbRomenB_Text() As String = {"路面状況(路面温度)", "Condition"}
    Public Shared ReadOnly Main_lbJuniB_Text() As String = {"順位", "Order"}
    Public Shared ReadOnly Main_lbSettingB_Text() As String = {"セッティング", "Setting"}
    Public Shared ReadOnly Main_lbFrontB_Text() As String = {"フロント", "Front"}
    Public Shared ReadOnly Main_lbRearB_Text() As String = {"リア", "Rear"}
    Public Shared ReadOnly Main_lbMemoB_Text() As String = {"メモ", "Memo"}

    ''' <summary>
    ''' These swimming labels sit beside the motorsport labels above for the same A and B panels.
    ''' Option_cbType1_Text and Option_cbType2_Text name the two sports.
    ''' </summary>
    Public Shared ReadOnly Main_lbSwimTypeA_Text() As String = {"種目", "Event"}
    Public Shared ReadOnly Main_lbSwimDistanceA_Text() As String = {"距離", "Distance"}
    Public Shared ReadOnly Main_lbSwimPoolA_Text() As String = {"プール", "Pool"}

    Public Shared ReadOnly Main_lbSwimTypeB_Text() As String = {"種目", "Event"}
    Public Shared ReadOnly Main_lbSwimDistanceB_Text() As String = {"距離", "Distance"}
    Public Shared ReadOnly Main_lbSwimPoolB_Text() As String = {"プール", "Pool"}

    Public Shared ReadOnly Wait_lbMsg1_Text() As String = {"ビデオを取り込み中です・・・", "It is in capturing video ..."}
    ''' <summary>
    ''' The English sentence is shorter and omits the Japanese request to wait. The trailing
    ''' underscore continues the array initializer onto the next line.
    ''' </summary>
    Public Shared ReadOnly Wait_lbMsg2_Text() As String = {"PCの性能により時間がかかる場合があります。しばらくお待ちください。", _
                                                           "Some time depending on the performance of the PC."}

    ''' <summary>
    ''' The Japanese entry starts with three spaces and the English entry has none. The spaces are
    ''' part of the stored text, as in Activation_lbPublisher_Text.
    ''' </summary>
    Public Shared ReadOnly Version_lbPublisher_Text() As String = {"   販売元 :", "Publisher :"}
    Public Shared ReadOnly Version_lbPublishername_Text() As String = {"サンプル出版", "Example Publisher"}

    ''' <summary>
    ''' Japanese uses ■ as the heading marker where English uses *. SelectMovie_lbTitle_Text and
    ''' Activation_lbTitle_Text follow the same pairing.
    ''' </summary>
    Public Shared ReadOnly SelectVideo_lbMsg1_Text() As String = {"■表示されている動画を取り込みます", "*Capture the Video being displayed"}
    Public Shared ReadOnly SelectVideo_lbMsg2_Text() As String = {"ファイルコピー中・・・", "Copying files ..."}
    ''' <summary>
    ''' The three panel messages cover three states of the video list: loading, no video file, and
    ''' read error.
    ''' </summary>
    Public Shared ReadOnly SelectVideo_lbPanelMsg1_Text() As String = {"読み込み中・・・", "Loading ..."}
    Public Shared ReadOnly SelectVideo_lbPanelMsg2_Text() As String = {"ビデオファイルがありません", "There is no Video file"}
    Public Shared ReadOnly SelectVideo_lbPanelMsg3_Text() As String = {"読み込みエラー", "Read error"}

    Public Shared ReadOnly SelectMovie_lbTitle_Text() As String = {"■動画ファイルを選択してください", "*Please select a video file"}
    ''' <summary>
    ''' SelectMovie repeats the loading and no-file texts of SelectVideo as separate arrays, and it
    ''' has no read-error entry.
    ''' </summary>
    Public Shared ReadOnly SelectMovie_lbPanelMsg1_Text() As String = {"読み込み中・・・", "Loading ..."}
    Public Shared ReadOnly SelectMovie_lbPanelMsg2_Text() As String = {"ビデオファイルがありません", "There is no Video file"}

    ''' <summary>
    ''' Section headings are wrapped in square brackets with inner spaces in both languages.
    ''' </summary>
    Public Shared ReadOnly Option_lbItem1_Text() As String = {"[ 作業フォルダ ]", "[ Work Folder ]"}
    Public Shared ReadOnly Option_lbItem2_Text() As String = {"[ アスペクト比 ]", "[ Aspect ]"}
    Public Shared ReadOnly Option_lbItem3_Text() As String = {"[ 取込画質 ]", "[ Quality ]"}
    ''' <summary>
    ''' Both slots read [ Language ], so this heading is the same in either language.
    ''' </summary>
    Public Shared ReadOnly Option_lbItem4_Text() As String = {"[ Language ]", "[ Language ]"}
    Public Shared ReadOnly Option_lbItem5_Text() As String = {"[ ボタン設定 ]", "[ Button ]"}

    Public Shared ReadOnly Option_lbTips1_Text() As String = {"Tips: ビデオファイルや比較結果を保存する作業フォルダ", "* Work folder in which to save the Result and Video files"}
    Public Shared ReadOnly Option_lbTips2_Text() As String = {"Tips: 使用されているビデオカメラに合わせてください", "* Please adjust the video camera used"}
    Public Shared ReadOnly Option_lbTips3_Text() As String = {"Tips: 高画質にすると、取込時間が長くなる場合があります", "* If you High-Quality, you may capture time is long"}
    ''' <summary>
    ''' This tip concerns the frame-advance values and pairs with the Option_lbItem5_Text heading
    ''' for button settings.
    ''' </summary>
    Public Shared ReadOnly Option_lbTips4_Text() As String = {"Tips: コマ送りボタンの値を変更できます", "* You can change the value of the frame advance button"}

    Public Shared ReadOnly Activation_lbTitle_Text() As String = {"■DUET ライセンス認証", "*Activation DUET"}
    Public Shared ReadOnly Activation_lbPublisher_Text() As String = {"   販売元 :", "Publisher :"}
    Public Shared ReadOnly Activation_lbPublishername_Text() As String = {"サンプル出版", "Example Publisher"}

    Public Shared ReadOnly TimeSheet_lbBasePlayer_Text() As String = {"基準の選手", "Base Player"}

    ' ツールチップ
    Public Shared ReadOnly Main_tbCaution_Text() As String = {"縮小サイズで表示しています。機能が制限されている場合があります。", _
                                                              "Reflected as a reduced size. Some of the functions are restricted."}

    ''' <summary>
    ''' The back-to-start tooltips for A, B and the combined control are identical. Msg_C0020
    ''' repeats the same sentence as a confirmation.
    ''' </summary>
    Public Shared ReadOnly Main_btBackVideoA_ToolTip() As String = {"動画を開始位置に戻します", "Return to the start position the video"}
    Public Shared ReadOnly Main_btBackVideoB_ToolTip() As String = {"動画を開始位置に戻します", "Return to the start position the video"}
    Public Shared ReadOnly Main_btBackVideoAB_ToolTip() As String = {"動画を開始位置に戻します", "Return to the start position the video"}
    Public Shared ReadOnly SelectVideo_btFileAdd_ToolTip() As String = {"動画ファイルはドラッグ＆ドロップでも追加できます", "You can also add drag-and-drop video files"}
    Public Shared ReadOnly SelectVideo_btFileName_ToolTip() As String = {"取込後のファイル名を変更することができます", "You can change the file name after acquisition"}

    ' ラジオボタン
    Public Shared ReadOnly Option_rbSizeL_Text() As String = {"低画質", "Low"}
    ''' <summary>
    ''' The Japanese middle option marks itself as recommended; the English simply says Default.
    ''' </summary>
    Public Shared ReadOnly Option_rbSizeM_Text() As String = {"標準（推奨）", "Default"}
    Public Shared ReadOnly Option_rbSizeH_Text() As String = {"高画質", "High"}

    ' コンボボックス
    Public Shared ReadOnly Main_Save_Honsu() As String = {"本目", "try"}
    ''' <summary>
    ''' This is the default file name offered when saving. Its .cve extension matches the pattern in
    ''' Main_Save_Filter.
    ''' </summary>
    Public Shared ReadOnly Main_Save_NewFile() As String = {"新しいファイル.cve", "NewFile.cve"}
    ''' <summary>
    ''' Filters use the file-dialog form description|pattern. The part after the pipe must stay
    ''' *.cve in both slots, or the dialog would list different files depending on the language.
    ''' </summary>
    Public Shared ReadOnly Main_Save_Filter() As String = {"cveファイル(*.cve)|*.cve", "cve file(*.cve)|*.cve"}
    Public Shared ReadOnly Main_Save_Title() As String = {"保存するファイルを指定してください", "Please specify the file to be saved"}

    ''' <summary>
    ''' The text is the same as Main_Save_Filter but is held in a separate array.
    ''' </summary>
    Public Shared ReadOnly Main_Load_Filter() As String = {"cveファイル(*.cve)|*.cve", "cve file(*.cve)|*.cve"}
    Public Shared ReadOnly Main_Load_Title() As String = {"開くファイルを選択してください", "Please select a file to open"}

    ''' <summary>
    ''' This filter narrows the dialog to .avi files, unlike the .cve filters used for saved
    ''' results.
    ''' </summary>
    Public Shared ReadOnly Main_ReLoad_Filter() As String = {"aviファイル(*.avi)|*.avi", "avi file(*.avi)|*.avi"}
    ''' <summary>
    ''' Both slots end with a colon, so the caption reads as a label for text placed after it.
    ''' </summary>
    Public Shared ReadOnly Main_ReLoad_Title() As String = {"動画ファイルを選択してください。以前のファイル：", "Please select a video file. The previous file:"}

    ''' <summary>
    ''' Both slots begin with ellipsis dots, so the caption reads as a continuation after the last
    ''' listed event.
    ''' </summary>
    Public Shared ReadOnly Main_EventCombo_Over() As String = {"･･･これ以前のイベントは 左のカレンダーから選択してください", _
                                                               "... Please select from the calendar on the left side"}

    ''' <summary>
    ''' Unlike the other filter fields, this one holds only a description, with no pipe or pattern.
    ''' </summary>
    Public Shared ReadOnly SelectVideo_File_Filter() As String = {"動画ファイル", "Video file"}
    Public Shared ReadOnly SelectVideo_File_Title() As String = {"動画ファイルを選択してください", "Please select a video file"}

    ''' <summary>
    ''' Japanese is listed first and English second, the same order as the array slots.
    ''' </summary>
    Public Shared ReadOnly Option_cbLanguage1_Text() As String = {"日本語(Japanese)", "Japanese"}
    Public Shared ReadOnly Option_cbLanguage2_Text() As String = {"英語(English)", "English"}

    Public Shared ReadOnly Option_cbType1_Text() As String = {"モータースポーツ", "MotorSports"}
    Public Shared ReadOnly Option_cbType2_Text() As String = {"競泳", "Swimming"}

    Public Shared ReadOnly Option_SelectFolder_Description() As String = {"作業フォルダを指定してください。", "Please specify the working folder."}

    ''' <summary>
    ''' Time-sheet files use the .cvt extension, which keeps them apart from the .cve files filtered
    ''' by Main_Save_Filter.
    ''' </summary>
    Public Shared ReadOnly TimeSheet_Save_Filter() As String = {"cvtファイル(*.cvt)|*.cvt", "cvt file(*.cvt)|*.cvt"}
    Public Shared ReadOnly TimeSheet_Save_Title() As String = {"保存するファイルを指定してください", "Please specify the file to be saved"}

    Public Shared ReadOnly TimeSheet_Load_Filter() As String = {"cvtファイル(*.cvt)|*.cvt", "cvt file(*.cvt)|*.cvt"}
    Public Shared ReadOnly TimeSheet_Load_Title() As String = {"開くファイルを選択してください", "Please select a file to open"}

    ' メッセージ(通知)
    Public Shared ReadOnly Msg_M0010() As String = {"保存しました。", "Saved."}
    ''' <summary>
    ''' A bare vbCr splits the message onto two lines. Each half is concatenated separately in both
    ''' slots.
    ''' </summary>
    Public Shared ReadOnly Msg_M0020() As String = {"エラーが発生しました" & vbCr & "保存できませんでした", "Error occurred." & vbCr & "Could not be saved."}
    Public Shared ReadOnly Msg_M0030() As String = {"動画ファイルが見つかりません。再設定してください。", "Video file can not be found. Please re-set."}
    Public Shared ReadOnly Msg_M0040() As String = {"エラーが発生しました" & vbCr & "読み込みできませんでした", "Error occurred." & vbCr & "It was not possible to load."}
    ''' <summary>
    ''' The messages from here through Msg_M0120 cover product-key activation outcomes, including an
    ''' empty key, a failed check, and no Internet connection.
    ''' </summary>
    Public Shared ReadOnly Msg_M0050() As String = {"プロダクトキーを入力してください。", "Please enter the product key."}
    Public Shared ReadOnly Msg_M0060() As String = {"認証できませんでした。", "Could not authenticate."}
    Public Shared ReadOnly Msg_M0070() As String = {"インターネットに接続されていません。" & vbCr & "インターネットに接続後、認証してください。", _
                                                    "It is not connected to the Internet." & vbCr & "After connecting to the Internet, please authenticate."}
    Public Shared ReadOnly Msg_M0080() As String = {"選択されたファイルが存在しません。" & vbCr & "もう一度、動画を取り込んでください。", _
                                                    "The selected file does not exist." & vbCr & "Once again, please capture the video."}
    Public Shared ReadOnly Msg_M0090() As String = {"未認証のプロダクトキーです。", "It is the product key unauthorized."}
    ''' <summary>
    ''' The Japanese text asks the user to authenticate again, while Msg_M0110 states only that the
    ''' key is invalid.
    ''' </summary>
    Public Shared ReadOnly Msg_M0100() As String = {"プロダクトキーが無効です。" & vbCr & "再度、認証してください。", _
                                                    "Product key is invalid." & vbCr & "Please try again later authentication."}
    Public Shared ReadOnly Msg_M0110() As String = {"プロダクトキーが無効です。", "Product key is invalid."}
    Public Shared ReadOnly Msg_M0120() As String = {"認証できませんでした。" & vbCr & "販売店にお問い合わせください。", _
                                                    "Could not authenticate." & vbCr & "Please contact your dealer."}
    ''' <summary>
    ''' This message asks the user to check two things: the Internet connection and a PDF reader.
    ''' </summary>
    Public Shared ReadOnly Msg_M0130() As String = {"説明書を表示できません。" & vbCr & "インターネット接続とPDF Readerを確認してください。", _
                                                    "You are unable to display the manual." & vbCr & "Please check your internet connection and PDF Reader."}

    Public Shared ReadOnly Msg_M0140() As String = {"指定されたファイル名に使用できない文字が含まれます。", _
                                                    "Contains characters that can not be used to the specified file name."}

    ''' <summary>
    ''' This message matches the Main_miSettingCompMgmt_Text menu item, which names the same
    ''' Computer Management tool.
    ''' </summary>
    Public Shared ReadOnly Msg_M0150() As String = {"コンピューターの管理を起動できませんでした。", _
                                                    "It was unable to start the Computer Management."}

    ' メッセージ(確認)
    Public Shared ReadOnly Msg_C0010() As String = {"クリアします" & vbCr & "よろしいですか？", "Initialize." & vbCr & "Sure you want to run?"}
    ''' <summary>
    ''' The confirmations pair each action sentence with a question on a second line, split by vbCr.
    ''' </summary>
    Public Shared ReadOnly Msg_C0020() As String = {"動画を開始位置に戻します" & vbCr & "よろしいですか？", "Return to the start position the video." & vbCr & "Sure you want to run?"}
    Public Shared ReadOnly Msg_C0030() As String = {"区間を削除します" & vbCr & "よろしいですか？", "Delete the section." & vbCr & "Sure you want to run?"}
    ''' <summary>
    ''' The text starts mid-sentence: the Japanese begins with the particle を and the English with a
    ''' colon, so a name is expected to come before it.
    ''' </summary>
    Public Shared ReadOnly Msg_C0040() As String = {"を作業フォルダから削除します" & vbCr & "よろしいですか？", ":Remove from your working folder" & vbCr & "Sure you want to run?"}
    Public Shared ReadOnly Msg_C0050() As String = {"取り込み処理を中断します" & vbCr & "よろしいですか？", _
                                                    "Interrupt the capture process" & vbCr & "Sure you want to run?"}
    ''' <summary>
    ''' The old file name is expected to be appended after this text, on a line of its own after
    ''' the heading in each language.
    ''' </summary>
    Public Shared ReadOnly Msg_C0060() As String = {"ファイル名が変更されました。" & vbCr & "変更前のファイルを削除しますか？" & vbCr & vbCr & _
                                                    "＜変更前のファイル名＞" & vbCr, _
                                                    "File name has been changed." & vbCr & "Are you sure you want to delete the file before the change?" & vbCr & vbCr & _
                                                    "<File name before the change>" & vbCr}
    ''' <summary>
    ''' Like Msg_C0040, the text starts with を or a colon, so a video name is expected to be placed
    ''' in front of it.
    ''' </summary>
    Public Shared ReadOnly Msg_C0070() As String = {"を取り込みます" & vbCr & "よろしいですか？", ":You will capture this video" & vbCr & "Sure you want to run?"}
End Class
End Namespace
