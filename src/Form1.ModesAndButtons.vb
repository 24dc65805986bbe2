' Switches the form between its modes (main settings, screen saver, button menu, button layout,
' per-button text editor and settings panel) and handles presses on the hundred numbered buttons.
' setLocationGbx stores the requested mode in currentExeMode, parks every panel at
' locationGbx.DispOff and then lays out only what the chosen mode needs. setgbxSetBtn reads
' currentExeMode to decide what a press does: open the text editor, or run the answer, send and
' hold sequence. The editor path runs numbered button, setgbxSetBtn, setLocationGbx in text mode,
' then btnEntry, setInfoBtn and back to layout mode, all keyed by the shared btnNo field and the
' infoBtn array. outLog keeps a timestamped Shift_JIS log capped at LOGDATA_MAX lines, and the
' grid-size spinners keep columns times rows within infoBtn.Length.
Option Explicit On
Option Infer Off
Imports System.IO
Imports System.Text
Imports System.Media

Partial Public Class Form1
    Inherits Form


#Region "イベントハンドラ"
    ''' <summary>
    ''' Applies a new execution mode and rebuilds the window for it. The form is hidden, answer
    ''' colours are recomputed, and every panel and check button is parked at locationGbx.DispOff.
    ''' Then only the branch for the first matching mode flag sets size, position, timers and
    ''' visible parts. Branch order decides ties, so a mode with several flags set is handled by the
    ''' earliest branch that matches.
    ''' </summary>
    Public Sub setLocationGbx(ByVal exeModeNew As ExeMode)
        Try
            ' While the screen saver is up, a button press only adds exe_Btn to the current mode
            ' instead of replacing it, so screenSaver stays set. The saver branch below is then
            ' skipped because it needs exe_Btn off, so the exe_Btn branch runs, and setgbxSetBtn
            ' later clears exe_Btn to come back to the saver.
            If currentExeMode.screenSaver And exeModeNew.exe_Btn Then
                currentExeMode.exe_Btn = True

            Else
                currentExeMode = exeModeNew

            End If


            ' The form stays hidden while controls are moved and resized so the in-between layouts
            ' are not painted; the line after the Try shows it again even when a step fails.
            Me.Visible = False

            '色再設定
            For i As Int16 = 0 To infoBtn.Length - 1
                ' Buttons with a palette index take their answer colour from infoColor, others
                ' from their own custom backCol; either way each channel is multiplied by
                ' offset_backCol_Answer, e.g. an offset of 0.5 turns a channel of 200 into 100.
                ' FromArgb accepts only 0 to 255 per channel, and an exception here goes to the
                ' Catch, which skips the layout below.
                If -1 < infoBtn(i).backColNo Then
                    infoBtn(i).backCol_Answer = Color.FromArgb(infoColor(infoBtn(i).backColNo).RGB.R * offset_backCol_Answer,
                                                           infoColor(infoBtn(i).backColNo).RGB.G * offset_backCol_Answer,
                                                           infoColor(infoBtn(i).backColNo).RGB.B * offset_backCol_Answer)
                Else
                    infoBtn(i).backCol_Answer = Color.FromArgb(infoBtn(i).backCol.R * offset_backCol_Answer,
                                                           infoBtn(i).backCol.G * offset_backCol_Answer,
                                                           infoBtn(i).backCol.B * offset_backCol_Answer)
                End If
            Next i

            '背景画像表示
            setBackImg_Me()

            '個別ボタンテキスト設定領域
            Me.gbxSettingMain.Location = locationGbx.DispOff

            'ボタンチェック
            Me.btnDispWait.Location = locationGbx.DispOff
            ' Parking at DispOff hides a control by moving it out of the visible area rather than
            ' changing Visible; each branch below moves back only what its mode uses.
            Me.btnDispAnswer.Location = locationGbx.DispOff
            Me.btnEntryEnd.Location = locationGbx.DispOff
            ' lblTelop is parked here and none of the branches below brings it back.
            Me.lblTelop.Location = locationGbx.DispOff

            '設定画面
            Me.gbxMain.Location = locationGbx.DispOff

            '大きさ設定
            Dim screenHeight As Int32 = Screen.PrimaryScreen.Bounds.Height
            ' Full-screen modes size the form to the primary screen's bounds at (0,0); windowed
            ' modes size it to their own panel and restore locationBackUp.
            Dim screenWidth As Int32 = Screen.PrimaryScreen.Bounds.Width

            ' Main settings: both timers stop, the form shrinks to gbxMain at locationBackUp, and
            ' the button grid is hidden through DispBtn with all flags off.
            If currentExeMode.exe_Main Then
                Timer1.Stop()
                Timer3.Stop()
                '通常メッセージ再生実行中
                Me.pbxImg.Visible = False
                ' DoEvents lets the hidden picture box be processed before the resize; it
                ' re-enters the message loop, so other queued events can also run at this point.
                Application.DoEvents()

                '大きさ設定
                Me.Size = Me.gbxMain.Size
                Me.Location = locationBackUp


                '設定画面
                Me.gbxMain.Location = locationGbx.DispOn
                Me.gbxMain.Location = locationGbx.DispOn
                Me.gbxSetBtnText.Location = locationGbx.DispOff

                '個別ボタンテキスト設定領域
                Me.gbxSettingMain.Location = locationGbx.DispOff

                DispBtn(False, False, False)

                outLog(path:=pathLog, str:="メイン画面")

            ElseIf currentExeMode.screenSaver And Not currentExeMode.exe_Btn Then
                ' Screen saver: Timer1 and Timer3 are started only in this branch. The form covers
                ' the whole primary screen with pbxImg stretched over it, focus goes to the
                ' password box, and exeScreenSaver runs after the panels are parked.
                Timer1.Start()
                Timer3.Start()
                '通常メッセージ再生実行中
                pbx_Back.Visible = False

                '大きさ設定
                Me.Size = New Size(screenWidth, screenHeight)
                Me.Location = New Point(0, 0)

                '背景画像
                pbxImg.Size = Me.Size
                pbxImg.Visible = True

                Me.ActiveControl = tbxPassWord

                '個別ボタンテキスト設定領域
                Me.gbxSetBtnText.Location = locationGbx.DispOff

                Me.gbxSettingMain.Location = locationGbx.DispOff

                exeScreenSaver()

                outLog(path:=pathLog, str:="スクリーンセーバー")

            ElseIf currentExeMode.setting_Btn_text Then
                ' Per-button text editor, reached from setgbxSetBtn in layout mode. The form takes
                ' gbxSetBtnText's size at locationBackUp, and the grid stays hidden until btnEntry
                ' saves and returns to setting_Btn.
                Timer1.Stop()
                Timer3.Stop()
                'ボタン表示中

                '大きさ設定
                Me.Size = gbxSetBtnText.Size
                Me.Location = locationBackUp

                '個別ボタンテキスト設定領域
                Me.gbxSetBtnText.Location = locationGbx.DispOn

                Me.gbxSettingMain.Location = locationGbx.DispOff

                '通常メッセージ再生実行中
                Me.pbxImg.Visible = False

                DispBtn(False, False, False)

                outLog(path:=pathLog, str:="個別ボタン設定")


            ElseIf currentExeMode.exe_Btn Then
                ' Button menu: full screen, with the check buttons parked by setBtnCheck(False),
                ' the grid shown and pbx_Back sent behind the buttons. It is also reached with
                ' screenSaver still set, as decided by the first test in this method.
                Timer1.Stop()
                Timer3.Stop()
                'ボタン表示中


                '通常メッセージ再生実行中
                Me.pbxImg.Visible = False

                '大きさ設定
                Me.Size = New Size(screenWidth, screenHeight)
                Me.Location = New Point(0, 0)
                Me.ActiveControl = tbxPassWord

                '個別ボタンテキスト設定領域
                Me.gbxSettingMain.Location = locationGbx.DispOff
                Me.gbxSetBtnText.Location = locationGbx.DispOff

                'チェックボタン設定
                setBtnCheck(disp:=False)
                Application.DoEvents()

                DispBtn(True, True, False)

                Me.pbx_Back.SendToBack()

                outLog(pathLog, str:="ボタンメニュー画面")

            ElseIf currentExeMode.setting_Btn Then
                ' Button layout mode: full screen, with the grid re-laid from the two grid-size
                ' spinners and the three check buttons shown.
                Timer1.Stop()
                Timer3.Stop()
                'ボタン表示中


                '通常メッセージ再生実行中
                Me.pbxImg.Visible = False

                '大きさ設定
                Me.Size = New Size(screenWidth, screenHeight)
                Me.Location = New Point(0, 0)

                Me.ActiveControl = tbxPassWord

                ' The spinners' ValueChanged handlers keep their product within infoBtn.Length
                ' before it reaches setBtnLocation.
                setBtnLocation(nudBtnMatricesX.Value, nudBtnMatricesY.Value)

                '個別ボタンテキスト設定領域
                Me.gbxSettingMain.Location = locationGbx.DispOff
                Me.gbxSetBtnText.Location = locationGbx.DispOff

                'チェックボタン設定
                setBtnCheck(disp:=True)

                ' setBtnCheck(True) above places buttons from Me.Height, so it has to follow the
                ' full-screen resize in this branch.
                DispBtn(True, True, False)

                outLog(pathLog, str:="ボタン設定画面")

            ElseIf currentExeMode.settingMain Then
                ' Settings panel: windowed at locationBackUp with gbxSettingMain's size, and the
                ' grid hidden.
                Timer1.Stop()
                Timer3.Stop()

                '通常メッセージ再生実行中
                Me.pbxImg.Visible = False

                '大きさ設定
                Me.Size = gbxSettingMain.Size
                Me.Location = locationBackUp

                '通常メッセージ再生設定
                Me.gbxSettingMain.Location = locationGbx.DispOn

                '個別ボタンテキスト設定領域
                Me.gbxSetBtnText.Location = locationGbx.DispOff

                DispBtn(False, False, False)

                outLog(pathLog, str:="設定画面")

            End If

        Catch ex As Exception
            ' Any failure while switching modes is swallowed; the layout stays as far as it got,
            ' and the form is still shown by the line after the Try.
            Application.DoEvents()
        End Try
        Me.Visible = True
    End Sub


    ''' <summary>
    ''' Each of the hundred numbered handlers stores its zero-based index (btnNoN gives N-1) in the
    ''' form field btnNo and passes it on. They handle both MouseDown and Click, so one press
    ''' normally raises two calls. A call that arrives while setgbxSetBtn is still running returns
    ''' at once through the busy flag.
    ''' </summary>
    Private Sub btnNo1_Click(sender As Object, e As EventArgs) Handles btnNo1.Click, btnNo1.MouseDown
        btnNo = 0
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo2_Click(sender As Object, e As EventArgs) Handles btnNo2.Click, btnNo2.MouseDown
        btnNo = 1
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo3_Click(sender As Object, e As EventArgs) Handles btnNo3.Click, btnNo3.MouseDown
        btnNo = 2
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo4_Click(sender As Object, e As EventArgs) Handles btnNo4.Click, btnNo4.MouseDown
        btnNo = 3
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo5_Click(sender As Object, e As EventArgs) Handles btnNo5.Click, btnNo5.MouseDown
        btnNo = 4
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo6_Click(sender As Object, e As EventArgs) Handles btnNo6.Click, btnNo6.MouseDown
        btnNo = 5
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo7_Click(sender As Object, e As EventArgs) Handles btnNo7.Click, btnNo7.MouseDown
        btnNo = 6
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo8_Click(sender As Object, e As EventArgs) Handles btnNo8.Click, btnNo8.MouseDown
        btnNo = 7
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo9_Click(sender As Object, e As EventArgs) Handles btnNo9.Click, btnNo9.MouseDown
        btnNo = 8
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo10_Click(sender As Object, e As EventArgs) Handles btnNo10.Click, btnNo10.MouseDown
        btnNo = 9
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo11_Click(sender As Object, e As EventArgs) Handles btnNo11.Click, btnNo11.MouseDown
        btnNo = 10
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo12_Click(sender As Object, e As EventArgs) Handles btnNo12.Click, btnNo12.MouseDown
        btnNo = 11
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo13_Click(sender As Object, e As EventArgs) Handles btnNo13.Click, btnNo13.MouseDown
        btnNo = 12
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo14_Click(sender As Object, e As EventArgs) Handles btnNo14.Click, btnNo14.MouseDown
        btnNo = 13
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo15_Click(sender As Object, e As EventArgs) Handles btnNo15.Click, btnNo15.MouseDown
        btnNo = 14
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo16_Click(sender As Object, e As EventArgs) Handles btnNo16.Click, btnNo16.MouseDown
        btnNo = 15
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo17_Click(sender As Object, e As EventArgs) Handles btnNo17.Click, btnNo17.MouseDown
        btnNo = 16
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo18_Click(sender As Object, e As EventArgs) Handles btnNo18.Click, btnNo18.MouseDown
        btnNo = 17
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo19_Click(sender As Object, e As EventArgs) Handles btnNo19.Click, btnNo19.MouseDown
        btnNo = 18
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo20_Click(sender As Object, e As EventArgs) Handles btnNo20.Click, btnNo20.MouseDown
        btnNo = 19
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo21_Click(sender As Object, e As EventArgs) Handles btnNo21.Click, btnNo21.MouseDown
        btnNo = 20
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo22_Click(sender As Object, e As EventArgs) Handles btnNo22.Click, btnNo22.MouseDown
        btnNo = 21
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo23_Click(sender As Object, e As EventArgs) Handles btnNo23.Click, btnNo23.MouseDown
        btnNo = 22
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo24_Click(sender As Object, e As EventArgs) Handles btnNo24.Click, btnNo24.MouseDown
        btnNo = 23
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo25_Click(sender As Object, e As EventArgs) Handles btnNo25.Click, btnNo25.MouseDown
        btnNo = 24
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo26_Click(sender As Object, e As EventArgs) Handles btnNo26.Click, btnNo26.MouseDown
        btnNo = 25
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo27_Click(sender As Object, e As EventArgs) Handles btnNo27.Click, btnNo27.MouseDown
        btnNo = 26
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo28_Click(sender As Object, e As EventArgs) Handles btnNo28.Click, btnNo28.MouseDown
        btnNo = 27
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo29_Click(sender As Object, e As EventArgs) Handles btnNo29.Click, btnNo29.MouseDown
        btnNo = 28
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo30_Click(sender As Object, e As EventArgs) Handles btnNo30.Click, btnNo30.MouseDown
        btnNo = 29
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo31_Click(sender As Object, e As EventArgs) Handles btnNo31.Click, btnNo31.MouseDown
        btnNo = 30
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo32_Click(sender As Object, e As EventArgs) Handles btnNo32.Click, btnNo32.MouseDown
        btnNo = 31
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo33_Click(sender As Object, e As EventArgs) Handles btnNo33.Click, btnNo33.MouseDown
        btnNo = 32
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo34_Click(sender As Object, e As EventArgs) Handles btnNo34.Click, btnNo34.MouseDown
        btnNo = 33
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo35_Click(sender As Object, e As EventArgs) Handles btnNo35.Click, btnNo35.MouseDown
        btnNo = 34
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo36_Click(sender As Object, e As EventArgs) Handles btnNo36.Click, btnNo36.MouseDown
        btnNo = 35
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo37_Click(sender As Object, e As EventArgs) Handles btnNo37.Click, btnNo37.MouseDown
        btnNo = 36
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo38_Click(sender As Object, e As EventArgs) Handles btnNo38.Click, btnNo38.MouseDown
        btnNo = 37
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo39_Click(sender As Object, e As EventArgs) Handles btnNo39.Click, btnNo39.MouseDown
        btnNo = 38
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo40_Click(sender As Object, e As EventArgs) Handles btnNo40.Click, btnNo40.MouseDown
        btnNo = 39
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo41_Click(sender As Object, e As EventArgs) Handles btnNo41.Click, btnNo41.MouseDown
        btnNo = 40
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo42_Click(sender As Object, e As EventArgs) Handles btnNo42.Click, btnNo42.MouseDown
        btnNo = 41
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo43_Click(sender As Object, e As EventArgs) Handles btnNo43.Click, btnNo43.MouseDown
        btnNo = 42
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo44_Click(sender As Object, e As EventArgs) Handles btnNo44.Click, btnNo44.MouseDown
        btnNo = 43
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo45_Click(sender As Object, e As EventArgs) Handles btnNo45.Click, btnNo45.MouseDown
        btnNo = 44
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo46_Click(sender As Object, e As EventArgs) Handles btnNo46.Click, btnNo46.MouseDown
        btnNo = 45
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo47_Click(sender As Object, e As EventArgs) Handles btnNo47.Click, btnNo47.MouseDown
        btnNo = 46
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo48_Click(sender As Object, e As EventArgs) Handles btnNo48.Click, btnNo48.MouseDown
        btnNo = 47
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo49_Click(sender As Object, e As EventArgs) Handles btnNo49.Click, btnNo49.MouseDown
        btnNo = 48
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo50_Click(sender As Object, e As EventArgs) Handles btnNo50.Click, btnNo50.MouseDown
        btnNo = 49
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo51_Click(sender As Object, e As EventArgs) Handles btnNo51.Click, btnNo51.MouseDown
        btnNo = 50
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo52_Click(sender As Object, e As EventArgs) Handles btnNo52.Click, btnNo52.MouseDown
        btnNo = 51
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo53_Click(sender As Object, e As EventArgs) Handles btnNo53.Click, btnNo53.MouseDown
        btnNo = 52
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo54_Click(sender As Object, e As EventArgs) Handles btnNo54.Click, btnNo54.MouseDown
        btnNo = 53
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo55_Click(sender As Object, e As EventArgs) Handles btnNo55.Click, btnNo55.MouseDown
        btnNo = 54
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo56_Click(sender As Object, e As EventArgs) Handles btnNo56.Click, btnNo56.MouseDown
        btnNo = 55
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo57_Click(sender As Object, e As EventArgs) Handles btnNo57.Click, btnNo57.MouseDown
        btnNo = 56
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo58_Click(sender As Object, e As EventArgs) Handles btnNo58.Click, btnNo58.MouseDown
        btnNo = 57
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo59_Click(sender As Object, e As EventArgs) Handles btnNo59.Click, btnNo59.MouseDown
        btnNo = 58
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo60_Click(sender As Object, e As EventArgs) Handles btnNo60.Click, btnNo60.MouseDown
        btnNo = 59
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo61_Click(sender As Object, e As EventArgs) Handles btnNo61.Click, btnNo61.MouseDown
        btnNo = 60
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo62_Click(sender As Object, e As EventArgs) Handles btnNo62.Click, btnNo62.MouseDown
        btnNo = 61
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo63_Click(sender As Object, e As EventArgs) Handles btnNo63.Click, btnNo63.MouseDown
        btnNo = 62
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo64_Click(sender As Object, e As EventArgs) Handles btnNo64.Click, btnNo64.MouseDown
        btnNo = 63
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo65_Click(sender As Object, e As EventArgs) Handles btnNo65.Click, btnNo65.MouseDown
        btnNo = 64
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo66_Click(sender As Object, e As EventArgs) Handles btnNo66.Click, btnNo66.MouseDown
        btnNo = 65
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo67_Click(sender As Object, e As EventArgs) Handles btnNo67.Click, btnNo67.MouseDown
        btnNo = 66
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo68_Click(sender As Object, e As EventArgs) Handles btnNo68.Click, btnNo68.MouseDown
        btnNo = 67
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo69_Click(sender As Object, e As EventArgs) Handles btnNo69.Click, btnNo69.MouseDown
        btnNo = 68
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo70_Click(sender As Object, e As EventArgs) Handles btnNo70.Click, btnNo70.MouseDown
        btnNo = 69
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo71_Click(sender As Object, e As EventArgs) Handles btnNo71.Click, btnNo71.MouseDown
        btnNo = 70
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo72_Click(sender As Object, e As EventArgs) Handles btnNo72.Click, btnNo72.MouseDown
        btnNo = 71
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo73_Click(sender As Object, e As EventArgs) Handles btnNo73.Click, btnNo73.MouseDown
        btnNo = 72
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo74_Click(sender As Object, e As EventArgs) Handles btnNo74.Click, btnNo74.MouseDown
        btnNo = 73
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo75_Click(sender As Object, e As EventArgs) Handles btnNo75.Click, btnNo75.MouseDown
        btnNo = 74
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo76_Click(sender As Object, e As EventArgs) Handles btnNo76.Click, btnNo76.MouseDown
        btnNo = 75
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo77_Click(sender As Object, e As EventArgs) Handles btnNo77.Click, btnNo77.MouseDown
        btnNo = 76
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo78_Click(sender As Object, e As EventArgs) Handles btnNo78.Click, btnNo78.MouseDown
        btnNo = 77
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo79_Click(sender As Object, e As EventArgs) Handles btnNo79.Click, btnNo79.MouseDown
        btnNo = 78
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo80_Click(sender As Object, e As EventArgs) Handles btnNo80.Click, btnNo80.MouseDown
        btnNo = 79
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo81_Click(sender As Object, e As EventArgs) Handles btnNo81.Click, btnNo81.MouseDown
        btnNo = 80
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo82_Click(sender As Object, e As EventArgs) Handles btnNo82.Click, btnNo82.MouseDown
        btnNo = 81
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo83_Click(sender As Object, e As EventArgs) Handles btnNo83.Click, btnNo83.MouseDown
        btnNo = 82
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo84_Click(sender As Object, e As EventArgs) Handles btnNo84.Click, btnNo84.MouseDown
        btnNo = 83
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo85_Click(sender As Object, e As EventArgs) Handles btnNo85.Click, btnNo85.MouseDown
        btnNo = 84
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo86_Click(sender As Object, e As EventArgs) Handles btnNo86.Click, btnNo86.MouseDown
        btnNo = 85
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo87_Click(sender As Object, e As EventArgs) Handles btnNo87.Click, btnNo87.MouseDown
        btnNo = 86
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo88_Click(sender As Object, e As EventArgs) Handles btnNo88.Click, btnNo88.MouseDown
        btnNo = 87
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo89_Click(sender As Object, e As EventArgs) Handles btnNo89.Click, btnNo89.MouseDown
        btnNo = 88
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo90_Click(sender As Object, e As EventArgs) Handles btnNo90.Click, btnNo90.MouseDown
        btnNo = 89
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo91_Click(sender As Object, e As EventArgs) Handles btnNo91.Click, btnNo91.MouseDown
        btnNo = 90
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo92_Click(sender As Object, e As EventArgs) Handles btnNo92.Click, btnNo92.MouseDown
        btnNo = 91
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo93_Click(sender As Object, e As EventArgs) Handles btnNo93.Click, btnNo93.MouseDown
        btnNo = 92
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo94_Click(sender As Object, e As EventArgs) Handles btnNo94.Click, btnNo94.MouseDown
        btnNo = 93
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo95_Click(sender As Object, e As EventArgs) Handles btnNo95.Click, btnNo95.MouseDown
        btnNo = 94
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo96_Click(sender As Object, e As EventArgs) Handles btnNo96.Click, btnNo96.MouseDown
        btnNo = 95
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo97_Click(sender As Object, e As EventArgs) Handles btnNo97.Click, btnNo97.MouseDown
        btnNo = 96
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo98_Click(sender As Object, e As EventArgs) Handles btnNo98.Click, btnNo98.MouseDown
        btnNo = 97
        setgbxSetBtn(btnNo)
    End Sub

    Private Sub btnNo99_Click(sender As Object, e As EventArgs) Handles btnNo99.Click, btnNo99.MouseDown
        btnNo = 98
        setgbxSetBtn(btnNo)
    End Sub

    ''' <summary>
    ''' The last handler maps to index 99, so infoBtn and btnMenu need at least 100 entries for
    ''' every handler to index within range.
    ''' </summary>
    Private Sub btnNo100_Click(sender As Object, e As EventArgs) Handles btnNo100.Click, btnNo100.MouseDown
        btnNo = 99
        setgbxSetBtn(btnNo)
    End Sub


    ''' <summary>
    ''' Handles a numbered-button press according to the current mode. In layout mode it loads that
    ''' button into the text editor. In menu mode it checks the license, shows the answer text and
    ''' colour, sends the button text through exe_Mail_FTP_Dell, holds the answer until the response
    ''' time has passed and restores the button. In other modes only the sound plays.
    ''' </summary>
    Public Sub setgbxSetBtn(ByVal btnNo As Int16)

        ' busy blocks re-entry: the DoEvents calls below let other button events through while a
        ' press is being handled, and those return here. The Finally clears it on every path out
        ' of the Try, including the Exit Sub.
        If currentExeMode.busy = True Then Exit Sub
        currentExeMode.busy = True

        ' The start time is taken before the sound and the send, so the hold below counts the send
        ' time as part of the response time.
        Dim jikanStart As System.DateTime = Now
        Dim ansSec As Int16
        ' Response time in milliseconds, e.g. a spinner value of 1.5 gives 1500. Int16 holds at
        ' most 32767, so the spinner value has to stay at or below about 32.7 seconds.
        ansSec = nudAnswerRespons.Value * 1000


        Dim success As Boolean = True
        ' success is checked after the send; sentComplete is passed along but not read in this
        ' method.
        Dim sentComplete As Boolean = True

        Try

            '音設定
            Select Case infoBtn(btnNo).sound
                ' Sound codes 1 to 5 each pick a Windows system sound, 0 stays silent, and any
                ' other value also plays nothing.
                Case 1
                    SystemSounds.Asterisk.Play()

                Case 2
                    SystemSounds.Beep.Play()

                Case 3
                    SystemSounds.Exclamation.Play()

                Case 4
                    SystemSounds.Hand.Play()

                Case 5
                    SystemSounds.Question.Play()

                Case 0

            End Select



            ' Layout mode: the editor is filled with this button's saved values before it opens.
            If currentExeMode.setting_Btn Then

                ' The caption shows the zero-based index, so pressing btnNo1 shows No.0.
                Me.gbxSetBtnText.Text = "ボタンNo." & btnNo.ToString

                Me.tbxTxt_Btn.Text = infoBtn(btnNo).txt_Btn
                Me.tbxText_Answer.Text = infoBtn(btnNo).txt_Answer
                ' A palette index of 0 or more shows the colour list with that entry selected. A
                ' negative index marks a custom colour, so the list is hidden and the text boxes
                ' take the custom colours directly; setInfoBtn then leaves those colours
                ' unchanged.
                If 0 <= infoBtn(btnNo).textColNo Then
                    Me.lbxBtnTextCol.Enabled = True
                    Me.lbxBtnTextCol.Visible = True
                    Me.lbxBtnTextCol.SelectedIndex = infoBtn(btnNo).textColNo
                Else
                    Me.lbxBtnTextCol.Enabled = False
                    Me.lbxBtnTextCol.Visible = False
                    Me.lblBtnTextCol.BackColor = SystemColors.Control
                    Me.tbxTxt_Btn.ForeColor = infoBtn(btnNo).textCol
                    Me.tbxText_Answer.ForeColor = infoBtn(btnNo).textCol
                End If
                If 0 <= infoBtn(btnNo).backColNo Then
                    Me.lbxBtnBackCol.Enabled = True
                    Me.lbxBtnBackCol.Visible = True
                    Me.lbxBtnBackCol.SelectedIndex = infoBtn(btnNo).backColNo
                Else
                    Me.lbxBtnBackCol.Enabled = False
                    Me.lbxBtnBackCol.Visible = False
                    Me.lblBtnBackCol.BackColor = SystemColors.Control
                    Me.tbxTxt_Btn.BackColor = infoBtn(btnNo).backCol
                    Me.tbxText_Answer.BackColor = infoBtn(btnNo).backCol_Answer
                End If
                ' Selects the list item whose position equals the sound code, so position 0 stands
                ' for silent.
                Me.lbxSoundAnswer.SetSelected(infoBtn(btnNo).sound, True)
                Me.tbxMail_ToAddress_btn.Text = infoBtn(btnNo).mailAddress

                ' Opens the per-button text panel. This replaces currentExeMode, so setting_Btn is no
                ' longer set until btnEntry returns to it.
                Dim exe As New ExeMode
                exe.setting_Btn_text = True
                setLocationGbx(exe)

            ElseIf currentExeMode.exe_Btn Then

                'ライセンスチェック

                If Not _license.licenseControl() Then
                    ' When licenseControl reports false, the press is refused: the main screen is
                    ' restored, the grid is hidden and loadNG is called. The Exit Sub still runs
                    ' the Finally, so busy is cleared.
                    MsgBox("試用回数を超えました。" & vbCrLf & "ご購入をお願いします。", , "お願い")
                    Dim exe As New ExeMode
                    exe.exe_Main = True
                    setLocationGbx(exe)
                    DispBtn(False, False, False)
                    loadNG()
                    Exit Sub
                End If


                '押された(選択された)ボタンを消灯し，動作有を明示
                btnMenu(btnNo).Text = infoBtn(btnNo).txt_Answer
                ' The answer colour was precomputed from backCol by setLocationGbx or setInfoBtn;
                ' DoEvents paints it before the send starts.
                btnMenu(btnNo).BackColor = infoBtn(btnNo).backCol_Answer
                Application.DoEvents()


                ' The button's own text, not its answer text, is what gets sent.
                exe_Mail_FTP_Dell(infoBtn(btnNo).txt_Btn, True, False, success, sentComplete)


                ' A failed send is reported and logged, but the answer still stays up for the full
                ' response time.
                If Not success Then
                    MsgBox("メール送信に障害が発生しました。" & vbCrLf & _
                           "しばらくして、再度お願いします。", , "エラー")
                    outLog(path:=pathLog, str:="メール送信失敗")
                End If


                ' Each handled press is logged with the button text when cbxOutputBtnLog is
                ' checked.
                outLog(path:=pathLog, str:=infoBtn(btnNo).txt_Btn)


                Dim jikan As System.TimeSpan

                ' A tick is 100 nanoseconds, so Ticks / 10^4 is milliseconds, and the loop pumps
                ' messages until the elapsed time passes ansSec. With ansSec 1500 and a send that
                ' took 800 ms, the answer stays up about 700 ms longer. The loop keeps the UI
                ' thread busy the whole time.
                Do
                    Application.DoEvents()
                    jikan = Now - jikanStart
                Loop Until jikan.Ticks / 10 ^ 4 > ansSec

                'ボタン設定値に変更
                btnMenu(btnNo).Text = infoBtn(btnNo).txt_Btn
                btnMenu(btnNo).BackColor = infoBtn(btnNo).backCol

            End If


        Catch ex As Exception
            ' Exceptions from any step, the send included, end up here without being logged or
            ' shown.
            Application.DoEvents()
            ' A failed press does not leave the answer up.
            btnMenu(btnNo).Text = infoBtn(btnNo).txt_Btn
            btnMenu(btnNo).BackColor = infoBtn(btnNo).backCol

        Finally
            Application.DoEvents()

            ' A press made from the screen saver leaves screenSaver set, so exe_Btn is cleared and
            ' the layout is applied again. That lands in the saver branch, which restarts its
            ' timers.
            If currentExeMode.screenSaver Then
                currentExeMode.screenSaver = True
                currentExeMode.exe_Btn = False
                setLocationGbx(currentExeMode)
            End If
            ' busy is cleared only after the possible relayout, so presses made during it still
            ' return early.
            currentExeMode.busy = False

        End Try

        ' Focus returns to the password box after each press that reaches the end.
        Me.ActiveControl = tbxPassWord

    End Sub


    ''' <summary>
    ''' Appends one line (timestamp, tab, text) to the Shift_JIS log at path, keeping at most
    ''' LOGDATA_MAX lines. It returns True when logging is off or the write succeeds, and False when
    ''' writing fails. It is declared without a return type, so it returns Object, and the callers
    ''' here ignore the result.
    ''' </summary>
    Private Function outLog(ByVal path As String, ByVal str As String)

        ' This check box alone controls logging; when it is off, nothing is read or written.
        If Not cbxOutputBtnLog.Checked Then Return True

        Dim strouts As String
        Dim strout() As String
        Dim res As Int16 = 0

        'ファイルが存在するときは読み込みで開く
        If File.Exists(path) Then
            ' Splitting on vbNewLine gives one element per line plus an empty last element when
            ' the text ends with a newline, as text written by WriteLine does.
            Dim sr As StreamReader = New StreamReader( _
                                            path, _
                                            Encoding.GetEncoding("Shift_Jis"))
            strouts = sr.ReadToEnd()
            sr.Close()

            'データを分割
            strout = Split(strouts, vbNewLine)

        Else
            ' A missing file counts as one empty element, so the append branch runs and
            ' StreamWriter creates the file.
            ReDim strout(0)
        End If

        Try

            ' When the element count exceeds LOGDATA_MAX, the file is rewritten with only the last
            ' LOGDATA_MAX elements plus the new line; otherwise the new line is appended. E.g.
            ' with a limit of 3 and 5 elements, indexes 2 to 4 are kept.
            If LOGDATA_MAX < strout.Length Then

                '書き込み用
                Dim sw As StreamWriter = New StreamWriter( _
                                              path, _
                                              False, _
                                              Encoding.GetEncoding("Shift_Jis"))

                '最大数を超えた古いデータはカット
                For res = strout.Length - LOGDATA_MAX To strout.Length - 1
                    'データに改行を含めない
                    strout(res) = strout(res).Replace(vbNewLine, "")
                    '継続データを書き込み
                    sw.WriteLine(strout(res))
                Next

                '文字に改行を含めない
                str = str.Replace(vbNewLine, " ")

                '時刻の後に文字を追加して書き込み
                sw.WriteLine(Now.ToString & vbTab & str)

                sw.Close()

            Else

                'データを追記
                Dim sw As StreamWriter = New StreamWriter( _
                                                path, _
                                                True, _
                                                Encoding.GetEncoding("Shift_Jis"))

                '文字に改行を含めない
                str = str.Replace(vbNewLine, " ")

                '時刻の後に文字を追加して書き込み
                sw.WriteLine(Now.ToString & vbTab & str)

                sw.Close()


            End If

        Catch ex As Exception
            ' Any failure while writing is reported as False rather than thrown.
            Return False
        End Try

        Return True

    End Function

#End Region

#Region "個別ボタンテキスト設定領域"

    ''' <summary>
    ''' Saves the editor into infoBtn(btnNo), where btnNo is the form field set by the numbered
    ''' handler that opened the editor. setInfoBtn must run first, because setLocationGbx recomputes
    ''' every answer colour from the stored values and layout mode re-lays the grid.
    ''' </summary>
    Private Sub btnEntry_Click(sender As Object, e As EventArgs) Handles btnEntry.Click
        setInfoBtn(btnNo)

        Dim exe As New ExeMode
        exe.setting_Btn = True
        setLocationGbx(exe)

        ' change marks this button as edited; the grid-size handlers set the same flag on every
        ' button.
        infoBtn(btnNo).change = True
        DispBtn(True, True, False)
    End Sub

    ''' <summary>
    ''' Copies the editor texts into infoBtn(btnNo). Only colours already held as palette indexes
    ''' are updated: the selected list entries, the colours looked up from infoColor, and the answer
    ''' colour scaled by offset_backCol_Answer as in setLocationGbx. Buttons with custom colours
    ''' (negative index) keep them, since the editor hides the lists for them.
    ''' </summary>
    Public Sub setInfoBtn(ByVal btnNo As Int16)
        infoBtn(btnNo).txt_Btn = Me.tbxTxt_Btn.Text
        infoBtn(btnNo).txt_Answer = Me.tbxText_Answer.Text
        If 0 <= infoBtn(btnNo).textColNo Then
            ' The list position is used directly as the infoColor index.
            infoBtn(btnNo).textColNo = Me.lbxBtnTextCol.SelectedIndex
            infoBtn(btnNo).textCol = Color.FromArgb(infoColor(infoBtn(btnNo).textColNo).RGB.R,
                                                    infoColor(infoBtn(btnNo).textColNo).RGB.G,
                                                    infoColor(infoBtn(btnNo).textColNo).RGB.B)
        End If

        If 0 <= infoBtn(btnNo).backColNo Then
            infoBtn(btnNo).backColNo = Me.lbxBtnBackCol.SelectedIndex
            infoBtn(btnNo).backCol = Color.FromArgb(infoColor(infoBtn(btnNo).backColNo).RGB.R,
                                                    infoColor(infoBtn(btnNo).backColNo).RGB.G,
                                                    infoColor(infoBtn(btnNo).backColNo).RGB.B)
            infoBtn(btnNo).backCol_Answer = Color.FromArgb(infoColor(infoBtn(btnNo).backColNo).RGB.R * offset_backCol_Answer,
                                                    infoColor(infoBtn(btnNo).backColNo).RGB.G * offset_backCol_Answer,
                                                    infoColor(infoBtn(btnNo).backColNo).RGB.B * offset_backCol_Answer)

        End If

    End Sub


#End Region

#Region "設定チェックボタン"
    ''' <summary>
    ''' With disp True, the three check buttons are placed left to right along the bottom: 20 px
    ''' from the left edge, 20 px apart and 10 px above the bottom of the form, all using
    ''' btnDispWait's height. E.g. with a 100 px wide btnDispWait, btnDispAnswer starts at x = 140.
    ''' The sizes come from Me.Height, so call this after the form is sized. With disp False, all
    ''' three are parked at DispOff.
    ''' </summary>
    Public Sub setBtnCheck(ByVal disp As Boolean)

        If disp Then
            'ボタンチェック
            Me.btnDispWait.Location = New System.Drawing.Point(20, Me.Height - Me.btnDispWait.Height - 10)
            Me.btnDispAnswer.Location = New System.Drawing.Point(Me.btnDispWait.Location.X + Me.btnDispWait.Width + 20,
                                                                  Me.Height - Me.btnDispWait.Height - 10)
            Me.btnEntryEnd.Location = New System.Drawing.Point(Me.btnDispAnswer.Location.X + Me.btnDispAnswer.Width + 20,
                                                               Me.Height - Me.btnDispWait.Height - 10)

        Else
            'ボタンチェック
            Me.btnDispWait.Location = locationGbx.DispOff
            Me.btnDispAnswer.Location = locationGbx.DispOff
            Me.btnEntryEnd.Location = locationGbx.DispOff

        End If
    End Sub

    ''' <summary>
    ''' Both check buttons hide the settings panel and redraw the grid; they differ only in the last
    ''' two DispBtn arguments.
    ''' </summary>
    Private Sub btnDispWait_Click(sender As Object, e As EventArgs) Handles btnDispWait.Click
        Me.gbxSettingMain.Location = locationGbx.DispOff
        DispBtn(True, True, False)
    End Sub


    Private Sub btnDispAnswer_Click(sender As Object, e As EventArgs) Handles btnDispAnswer.Click
        Me.gbxSettingMain.Location = locationGbx.DispOff
        DispBtn(True, False, True)
    End Sub

#End Region

#Region "ボタンマトリクス"
    ''' <summary>
    ''' Keeps columns times rows within the number of buttons. If the product exceeds
    ''' infoBtn.Length, X becomes infoBtn.Length / Y - 0.5; e.g. 100 buttons with Y 8 and X 13 (104
    ''' cells) gives 100 / 8 - 0.5 = 12, for 96 cells. Because (L / Y - 0.5) * Y = L - Y / 2, the
    ''' result always fits. Setting Value raises this handler again, and that pass finds the product
    ''' in range.
    ''' </summary>
    Private Sub nudBtnMatricesX_ValueChanged(sender As Object, e As EventArgs) Handles nudBtnMatricesX.ValueChanged
        If infoBtn.Length < nudBtnMatricesX.Value * nudBtnMatricesY.Value Then
            nudBtnMatricesX.Value = infoBtn.Length / nudBtnMatricesY.Value - 0.5
        End If

        ' Every button is flagged as changed after any grid-size change, whether or not a clamp
        ' happened.
        For i As Int16 = 0 To infoBtn.Length - 1
            infoBtn(i).change = True
        Next


    End Sub
    ''' <summary>
    ''' Same rule as the X handler with the two spinners' roles swapped: Y is clamped to
    ''' infoBtn.Length / X - 0.5.
    ''' </summary>
    Private Sub nudBtnMatricesY_ValueChanged(sender As Object, e As EventArgs) Handles nudBtnMatricesY.ValueChanged
        If infoBtn.Length < nudBtnMatricesX.Value * nudBtnMatricesY.Value Then
            nudBtnMatricesY.Value = infoBtn.Length / nudBtnMatricesX.Value - 0.5
        End If

        For i As Int16 = 0 To infoBtn.Length - 1
            infoBtn(i).change = True
        Next

    End Sub

#End Region

End Class
