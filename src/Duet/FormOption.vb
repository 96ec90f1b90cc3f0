' Edits the program's settings, which are kept in the registry. On load, the form fixes its
' display language from the stored LANGUAGE value, translates every caption, and fills each
' control with the stored value or a default. The settings button writes every control back with
' SetRegistry, makes sure the working folder exists, asks FormMain to refresh its controls and
' closes. VIDEO_QUALITY holds one constant per size and aspect pair, so load maps both aspect
' variants back to one size button and save recombines size with the chosen aspect.
Imports System.IO

Namespace DUET
Public Class FormOption

    Private Sub FormOption_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Only the exact value "E" selects English; an empty or any other stored value gives
        ' Japanese.
        intLang = If(GetRegistry("LANGUAGE") = "E", Constant.LANG_EN, Constant.LANG_JP)

        '-- 翻訳
        Text = Language.Option_Form_Text(intLang)
        TabControl1.TabPages(0).Text = Language.Option_Tab1_Text(intLang)
        TabControl1.TabPages(1).Text = Language.Option_Tab2_Text(intLang)

        btOpenFolderMain.Text = Language.Option_btOpenFolderMain_Text(intLang)
        btSetting.Text = Language.Option_btSetting_Text(intLang)
        btPlay.Text = Language.Option_btPlay_Text(intLang)
        btModosu.Text = Language.Option_btModosu_Text(intLang)
        lbItem1.Text = Language.Option_lbItem1_Text(intLang)
        lbItem2.Text = Language.Option_lbItem2_Text(intLang)
        lbItem3.Text = Language.Option_lbItem3_Text(intLang)
        lbItem4.Text = Language.Option_lbItem4_Text(intLang)
        lbItem5.Text = Language.Option_lbItem5_Text(intLang)
        lbTips1.Text = Language.Option_lbTips1_Text(intLang)
        lbTips2.Text = Language.Option_lbTips2_Text(intLang)
        lbTips3.Text = Language.Option_lbTips3_Text(intLang)
        lbTips4.Text = Language.Option_lbTips4_Text(intLang)
        rbSizeL.Text = Language.Option_rbSizeL_Text(intLang)
        rbSizeM.Text = Language.Option_rbSizeM_Text(intLang)
        rbSizeH.Text = Language.Option_rbSizeH_Text(intLang)

        ' An empty stored folder falls back to a "_DUET" folder on the desktop, and the same
        ' fallback is repeated before saving.
        txFolderMain.Text = GetRegistry("MAIN_DIRECTORY")
        If txFolderMain.Text = "" Then txFolderMain.Text = IO.Path.Combine(System.Environment.GetFolderPath(Environment.SpecialFolder.Desktop), "_DUET")

        ' Any value other than the 4:3 constant, including an empty one, checks 16:9.
        If GetRegistry("VIDEO_ASPECT") = Constant.VIDEO_ASPECT_43 Then rbDisplay43.Checked = True Else rbDisplay169.Checked = True
        ' Either aspect variant of L selects large and either variant of H selects high; the M
        ' constants, an empty value or anything else fall through to medium.
        If GetRegistry("VIDEO_QUALITY") = Constant.GAMEN_SIZE_L_43 Or GetRegistry("VIDEO_QUALITY") = Constant.GAMEN_SIZE_L_169 Then
            rbSizeL.Checked = True
        Else
            If GetRegistry("VIDEO_QUALITY") = Constant.GAMEN_SIZE_H_43 Or GetRegistry("VIDEO_QUALITY") = Constant.GAMEN_SIZE_H_169 Then
                rbSizeH.Checked = True
            Else
                rbSizeM.Checked = True
            End If
        End If

        '-- 言語
        cbLanguage.Items.Clear()
        ' Item order matters: index 0 is Japanese "J" and index 1 is English "E", matching the
        ' SelectedIndex chosen below and the Value saved in btSetting_Click.
        cbLanguage.Items.Add(New Constant.ComboItem(Language.Option_cbLanguage1_Text(intLang), "J"))
        cbLanguage.Items.Add(New Constant.ComboItem(Language.Option_cbLanguage2_Text(intLang), "E"))
        If GetRegistry("LANGUAGE") = "E" Then
            cbLanguage.SelectedIndex = 1
        Else
            cbLanguage.SelectedIndex = 0
        End If

        '-- タイプ
        cbType.Items.Clear()
        ' Index 0 carries "M" and is the default for any stored TYPE other than "S"; index 1
        ' carries "S".
        cbType.Items.Add(New Constant.ComboItem(Language.Option_cbType1_Text(intLang), "M"))
        cbType.Items.Add(New Constant.ComboItem(Language.Option_cbType2_Text(intLang), "S"))
        If GetRegistry("TYPE") = "S" Then
            cbType.SelectedIndex = 1
        Else
            cbType.SelectedIndex = 0
        End If

        '-- ボタンの設定
        If GetRegistry("BTN_NAME_MINUS_1") = "" Then cbMinus1.Text = "5.00" Else cbMinus1.Text = GetRegistry("BTN_NAME_MINUS_1")
        ' Each step caption uses its stored text when it is non-empty, otherwise the series 5.00,
        ' 1.00, 0.50, 0.10, 0.05, 0.01 that btModosu_Click also restores.
        If GetRegistry("BTN_NAME_MINUS_2") = "" Then cbMinus2.Text = "1.00" Else cbMinus2.Text = GetRegistry("BTN_NAME_MINUS_2")
        If GetRegistry("BTN_NAME_MINUS_3") = "" Then cbMinus3.Text = "0.50" Else cbMinus3.Text = GetRegistry("BTN_NAME_MINUS_3")
        If GetRegistry("BTN_NAME_MINUS_4") = "" Then cbMinus4.Text = "0.10" Else cbMinus4.Text = GetRegistry("BTN_NAME_MINUS_4")
        If GetRegistry("BTN_NAME_MINUS_5") = "" Then cbMinus5.Text = "0.05" Else cbMinus5.Text = GetRegistry("BTN_NAME_MINUS_5")
        If GetRegistry("BTN_NAME_MINUS_6") = "" Then cbMinus6.Text = "0.01" Else cbMinus6.Text = GetRegistry("BTN_NAME_MINUS_6")
        If GetRegistry("BTN_NAME_PLUS_1") = "" Then cbPlus1.Text = "5.00" Else cbPlus1.Text = GetRegistry("BTN_NAME_PLUS_1")
        If GetRegistry("BTN_NAME_PLUS_2") = "" Then cbPlus2.Text = "1.00" Else cbPlus2.Text = GetRegistry("BTN_NAME_PLUS_2")
        If GetRegistry("BTN_NAME_PLUS_3") = "" Then cbPlus3.Text = "0.50" Else cbPlus3.Text = GetRegistry("BTN_NAME_PLUS_3")
        If GetRegistry("BTN_NAME_PLUS_4") = "" Then cbPlus4.Text = "0.10" Else cbPlus4.Text = GetRegistry("BTN_NAME_PLUS_4")
        If GetRegistry("BTN_NAME_PLUS_5") = "" Then cbPlus5.Text = "0.05" Else cbPlus5.Text = GetRegistry("BTN_NAME_PLUS_5")
        If GetRegistry("BTN_NAME_PLUS_6") = "" Then cbPlus6.Text = "0.01" Else cbPlus6.Text = GetRegistry("BTN_NAME_PLUS_6")

    End Sub

    ''' <summary>
    ''' The picker is rooted at the desktop with no new-folder button; cancelling leaves the current
    ''' text as it was.
    ''' </summary>
    Private Sub btOpenFolderMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btOpenFolderMain.Click

        Dim fb As New FolderBrowserDialog
        fb.Description = Language.Option_SelectFolder_Description(intLang)
        fb.RootFolder = Environment.SpecialFolder.Desktop
        fb.ShowNewFolderButton = False

        If fb.ShowDialog(Me) = DialogResult.OK Then
            txFolderMain.Text = fb.SelectedPath
        End If

    End Sub

    ''' <summary>
    ''' Saves every setting, then creates the folder, refreshes the main form and closes, in that
    ''' order.
    ''' </summary>
    Private Sub btSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSetting.Click

        '-- 作業フォルダ
        If txFolderMain.Text = "" Then txFolderMain.Text = IO.Path.Combine(System.Environment.GetFolderPath(Environment.SpecialFolder.Desktop), "_DUET")
        ' The fallback above means an empty directory is never written.
        SetRegistry("MAIN_DIRECTORY", txFolderMain.Text)

        '-- アスペクト比
        If rbDisplay43.Checked Then SetRegistry("VIDEO_ASPECT", Constant.VIDEO_ASPECT_43) Else SetRegistry("VIDEO_ASPECT", Constant.VIDEO_ASPECT_169)

        '-- 取込サイズ
        If rbSizeL.Checked Then
            ' The aspect radio decides the variant, so large with 4:3 stores GAMEN_SIZE_L_43 and
            ' large with 16:9 stores GAMEN_SIZE_L_169; changing only the aspect therefore changes
            ' the stored quality too.
            If rbDisplay43.Checked Then
                SetRegistry("VIDEO_QUALITY", Constant.GAMEN_SIZE_L_43)
            Else
                SetRegistry("VIDEO_QUALITY", Constant.GAMEN_SIZE_L_169)
            End If
        Else
            If rbSizeH.Checked Then
                If rbDisplay43.Checked Then
                    SetRegistry("VIDEO_QUALITY", Constant.GAMEN_SIZE_H_43)
                Else
                    SetRegistry("VIDEO_QUALITY", Constant.GAMEN_SIZE_H_169)
                End If
            Else
                If rbDisplay43.Checked Then
                    SetRegistry("VIDEO_QUALITY", Constant.GAMEN_SIZE_M_43)
                Else
                    SetRegistry("VIDEO_QUALITY", Constant.GAMEN_SIZE_M_169)
                End If
            End If
        End If

        '-- 言語
        SetRegistry("LANGUAGE", DirectCast(cbLanguage.SelectedItem, Constant.ComboItem).Value)

        '-- タイプ
        SetRegistry("TYPE", DirectCast(cbType.SelectedItem, Constant.ComboItem).Value)

        '-- ボタンの設定
        SetRegistry("BTN_NAME_MINUS_1", cbMinus1.Text)
        SetRegistry("BTN_NAME_MINUS_2", cbMinus2.Text)
        SetRegistry("BTN_NAME_MINUS_3", cbMinus3.Text)
        SetRegistry("BTN_NAME_MINUS_4", cbMinus4.Text)
        SetRegistry("BTN_NAME_MINUS_5", cbMinus5.Text)
        SetRegistry("BTN_NAME_MINUS_6", cbMinus6.Text)
        SetRegistry("BTN_NAME_PLUS_1", cbPlus1.Text)
        SetRegistry("BTN_NAME_PLUS_2", cbPlus2.Text)
        SetRegistry("BTN_NAME_PLUS_3", cbPlus3.Text)
        SetRegistry("BTN_NAME_PLUS_4", cbPlus4.Text)
        SetRegistry("BTN_NAME_PLUS_5", cbPlus5.Text)
        SetRegistry("BTN_NAME_PLUS_6", cbPlus6.Text)

        ' Stores the program's version constant next to the settings.
        SetRegistry("VERSION", Constant.VERSION)

        ' The folder is created after the settings are saved, so the stored path exists on disk;
        ' Directory.CreateDirectory also creates any missing parent folders.
        If Directory.Exists(Me.txFolderMain.Text) = False Then Directory.CreateDirectory(Me.txFolderMain.Text)

        ' Called after every registry write so that FormMain reapplies its controls from the new
        ' values before this form closes.
        FormMain.SetFormControl()

        Me.Close()

    End Sub

    ''' <summary>
    ''' Resets only the twelve step captions on screen; nothing is stored until the settings button
    ''' is pressed.
    ''' </summary>
    Private Sub btModosu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btModosu.Click
        cbMinus1.Text = "5.00"
        cbMinus2.Text = "1.00"
        cbMinus3.Text = "0.50"
        cbMinus4.Text = "0.10"
        cbMinus5.Text = "0.05"
        cbMinus6.Text = "0.01"
        cbPlus1.Text = "5.00"
        cbPlus2.Text = "1.00"
        cbPlus3.Text = "0.50"
        cbPlus4.Text = "0.10"
        cbPlus5.Text = "0.05"
        cbPlus6.Text = "0.01"
    End Sub

    ''' <summary>
    ''' Language index passed to every Language lookup, set once in FormOption_Load; picking another
    ''' entry in cbLanguage does not change it, because that choice is only saved to the registry.
    ''' </summary>
    Private intLang As Integer = 0

End Class
End Namespace
