' Gives the program its user-facing text in Japanese or English, based on the user's default
' language ID from kernel32. fncLoadString turns one of three message IDs into a string.
' fncInitForm puts English captions on the main form, its menus and the device-name form when the
' language is not Japanese. Both routines read the language ID again on each call and keep no
' state.
Option Strict Off
Option Explicit On
Module mduCM_64
    '-------------------------------------------------------------------------------
    '　　　モジュール名　：mduCM_64.bas
    '　　　機能名　　　　：Language変更の処理
    '　　　作成日　　　　：2014/2
    '　　　更新日　　　　：2014/2
    '　　　備考　　　　　：2014/2 Language変更対応　
    '　　　　　　　　　　：2020/Dec MSIB対応
    '-------------------------------------------------------------------------------
    '　　　定義部
    '-------------------------------------------------------------------------------
    '　　　定数　　
    '------　文字列関連　----------------------------------------------

    Public Const LANG_JAPANESE As Short = &H411S
    '表示用文字列　定数定義
    Public Const STR_SAVE_SETTING As Short = 1 '「saveo setting data?」
    ''' <summary>
    ''' Message IDs run 1 to 3 and are the values fncLoadString matches in both language branches.
    ''' </summary>
    Public Const STR_EXIT_CM_64 As Short = 2 '「Exit CM_64」
    Public Const STR_INVALID_DEVICE_NAME As Short = 3 '「Invalid device name.」
    '-------------------------------------------------------------------------------

    '　　　宣言部
    '-------------------------------------------------------------------------------
    Public Declare Function GetUserDefaultLangID Lib "kernel32" () As Short

    ''' <summary>
    ''' Picks the Japanese or English text for StringID by comparing the default language ID with
    ''' LANG_JAPANESE; the argument is only read, never assigned.
    ''' </summary>
    Public Function fncLoadString(ByRef StringID As Short) As String
        Dim strBuf As String
        Dim intLangId As Short

        strBuf = "" '初期化

        intLangId = GetUserDefaultLangID()
        ' Only an exact match with LANG_JAPANESE selects Japanese; any other language ID takes the
        ' English branch.
        If intLangId = LANG_JAPANESE Then
            Select Case StringID
                Case STR_SAVE_SETTING
                    strBuf = "現在の設定を保存しますか？"
                Case STR_EXIT_CM_64
                    strBuf = "CM_64の終了"
                Case STR_INVALID_DEVICE_NAME '1999.10.5
                    ' In both languages this message ends with a carriage return and four spaces.
                    strBuf = "初期化に失敗しました。デモボードが指定したデバイス名で設定されているかどうか、確認してください。" & vbCr & "    "

            End Select
        Else
            Select Case StringID
                Case STR_SAVE_SETTING
                    strBuf = "Save setting？"
                Case STR_EXIT_CM_64
                    strBuf = "Exit CM_64"
                Case STR_INVALID_DEVICE_NAME '1999.10.5
                    strBuf = "Invalid device name. " & vbCr & "    "

            End Select
        End If
        ' An ID that neither Select Case matches, such as 0 or 4, returns the empty string set at
        ' the start.
        fncLoadString = strBuf
    End Function
    '-------------------------------------------------------------------------------
    '-------------------------------------------------------------------------------
    '   機能      :   起動時のラベル初期化処理
    '   返り値    :   なし
    '   機能説明  :   なし
    '   備考      :   なし
    '-------------------------------------------------------------------------------
    Sub fncInitForm()
        Dim intLangId As Short


        intLangId = GetUserDefaultLangID()
        ' Captions are rewritten only when the language is not Japanese; otherwise the forms keep
        ' the text they already have.
        If intLangId <> LANG_JAPANESE Then '1999.10.8
            frmCM_64.Text = "Software Check Mate for DIO(WDM)"
            '----------------------------------
            'Form追加　2020.11.9
            '----------------------------
            frmDrv.Text = "Select device name"
            frmDrv.lblDrvName.Text = "DeviceName"
            frmDrv.lblDrvNameSet.Text = "Input the device name."
            frmCM_64.mnuDrv.Text = "Select device name"

            frmCM_64.mnuFile.Text = "File"
            frmCM_64.mnuExit.Text = "Exit"
        End If
    End Sub
End Module
