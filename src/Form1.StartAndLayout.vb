' Sets up the main form at startup, saves settings when it closes, and lays out a grid of menu
' buttons on the primary screen. Load connects the designer buttons to btnMenu, fills in defaults,
' creates the working folders, reads the encrypted color and settings files, and computes button
' positions and size. Its last step checks the license file. Each startup failure goes to loadNG,
' which disables the three main buttons and shows the main panel. setBtnLocation writes the shared
' btnArea cell and each infoBtn location, and DispBtn copies those values onto btnMenu, so the
' layout must be computed before DispBtn runs. The mouse handlers let the user drag the borderless
' form, and a click leaves screensaver mode.
Imports System.IO
Imports System.Drawing.Imaging
Imports System.Security.Cryptography

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '==============================================================================================================
    '
    '==============================================================================================================
    Private Sub Form1_Closing(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Closing

        ' The empty Catch swallows every shutdown error. If one step throws, the steps after it
        ' are skipped, so a failure in CloseVideoSource or a timer stop means the settings are not
        ' saved.
        Try

            CloseVideoSource()

            'Timer停止
            Timer1.Stop()
            Timer2.Stop()

            '動作設定情報を書き込み
            Dim str As String = ""
            ' The settings live in tm.conf under the current working directory. Load reads the
            ' same path with the same password_Conf, so both the path and the password must stay
            ' the same in the two places.
            Dim pathConf As String = System.IO.Directory.GetCurrentDirectory & "\tm.conf"
            ' str starts empty and receives the settings text, which saveConf_Encry then encrypts
            ' and writes.
            saveMakeConf(str, False)
            saveConf_Encry(pathConf, str, password_Conf)

            ' pathLog is assigned during Load, so this stop entry goes to the same log file as the
            ' start entry.
            outLog(pathLog, "停止")


        Catch ex As Exception
        End Try

    End Sub

    '==============================================================================================================
    '
    '==============================================================================================================
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        '===================================================================================
        '許可証
        '===================================================================================
        _license.SoftWareName = "FuzaiOk"
        ' These license fields are set before loadLicenseFile runs at the end of Load. The name
        ' and version are also shown in the panel title right away.
        _license.Ver = "1.10"
        _license.CopyLight = "contact@mail.example"
        _license.Trialcount = 20
        _license.Authentication = False

        '--------------------------------------------------------------
        'ソフト名・Ver 設定
        gbxMain.Text = _license.SoftWareName & " Ver." & _license.Ver

        'ソフト設定
        btnSaveConfCsv.Visible = False
        ' These license and export controls are hidden on every start, and nothing in this file
        ' makes them visible again.
        btnMakeLicenseFile.Visible = False
        gbxLicenseFile.Visible = False
        cbxLicenseAuth.Visible = False


        ' strCsv is the buffer for both the decrypted color file and the decrypted settings file.
        ' pathCsv is reused for three folder paths in turn.
        Dim strCsv As String = ""
        Dim pathCsv As String = ""

        'フォームフレーム無し
        Me.FormBorderStyle = FormBorderStyle.None

        'ダミーフォーム非表示
        Me.Size = gbxMain.Size

        'Back File無い場合は、色単色運用
        pbx_Back.BackgroundImageLayout = ImageLayout.Zoom

        '==============================================================
        ' 標題
        '==============================================================
        lblTelop.Size = New Size(Me.Size.Width + 150, Me.Size.Height + 20)
        ' The label is 150 pixels wider and 20 taller than the form and sits at the origin, so it
        ' covers the whole client area during startup. Turning AutoSize off keeps that size.
        lblTelop.AutoSize = False
        lblTelop.Location = New Point(0, 0)
        lblTelop.BackColor = Color.LightSteelBlue
        lblTelop.Font = New Font("Arial", 35, FontStyle.Bold)

        lblTelop.Text = vbCrLf & "<起動中>　しばらくお待ちください。" _
                         & vbCrLf _
                         & vbCrLf _
                         & vbCrLf

        lblTelop.Visible = True

        ' Bringing the label to the front keeps it above the menu buttons and panels until the
        ' startup layout replaces it.
        lblTelop.BringToFront()


        '==================================================================================================
        ' プログレスバー
        '==================================================================================================
        ProgressBar1.Style = ProgressBarStyle.Blocks
        ProgressBar1.Minimum = 0
        ProgressBar1.Maximum = NUM_BTN
        ProgressBar1.Size = New Size(380, 30)

        ' The bar sits 50 pixels above the bottom edge of the label. Its y position is the label
        ' height minus 30 minus 50.
        ProgressBar1.Location = New Point(150, lblTelop.Height - ProgressBar1.Height - 50)

        ProgressBar1.BringToFront()

        'ダミーフォームに表示されない為、画面表示を更新
        System.Windows.Forms.Application.DoEvents()

        '======================================================================================
        '  配列にボタン定義
        '======================================================================================
        ReDim btnMenu(NUM_BTN - 1)
        ' Slot i holds designer control btnNo(i+1). DispBtn reaches buttons only through this
        ' array, so every one of the NUM_BTN slots must be filled.
        btnMenu(0) = btnNo1
        btnMenu(1) = btnNo2
        btnMenu(2) = btnNo3
        btnMenu(3) = btnNo4
        btnMenu(4) = btnNo5
        btnMenu(5) = btnNo6
        btnMenu(6) = btnNo7
        btnMenu(7) = btnNo8
        btnMenu(8) = btnNo9
        btnMenu(9) = btnNo10
        btnMenu(10) = btnNo11
        btnMenu(11) = btnNo12
        btnMenu(12) = btnNo13
        btnMenu(13) = btnNo14
        btnMenu(14) = btnNo15
        btnMenu(15) = btnNo16
        btnMenu(16) = btnNo17
        btnMenu(17) = btnNo18
        btnMenu(18) = btnNo19
        btnMenu(19) = btnNo20
        btnMenu(20) = btnNo21
        btnMenu(21) = btnNo22
        btnMenu(22) = btnNo23
        btnMenu(23) = btnNo24
        btnMenu(24) = btnNo25
        btnMenu(25) = btnNo26
        btnMenu(26) = btnNo27
        btnMenu(27) = btnNo28
        btnMenu(28) = btnNo29
        btnMenu(29) = btnNo30
        btnMenu(30) = btnNo31
        btnMenu(31) = btnNo32
        btnMenu(32) = btnNo33
        btnMenu(33) = btnNo34
        btnMenu(34) = btnNo35
        btnMenu(35) = btnNo36
        btnMenu(36) = btnNo37
        btnMenu(37) = btnNo38
        btnMenu(38) = btnNo39
        btnMenu(39) = btnNo40
        btnMenu(40) = btnNo41
        btnMenu(41) = btnNo42
        btnMenu(42) = btnNo43
        btnMenu(43) = btnNo44
        btnMenu(44) = btnNo45
        btnMenu(45) = btnNo46
        btnMenu(46) = btnNo47
        btnMenu(47) = btnNo48
        btnMenu(48) = btnNo49
        btnMenu(49) = btnNo50
        btnMenu(50) = btnNo51
        btnMenu(51) = btnNo52
        btnMenu(52) = btnNo53
        btnMenu(53) = btnNo54
        btnMenu(54) = btnNo55
        btnMenu(55) = btnNo56
        btnMenu(56) = btnNo57
        btnMenu(57) = btnNo58
        btnMenu(58) = btnNo59
        btnMenu(59) = btnNo60
        btnMenu(60) = btnNo61
        btnMenu(61) = btnNo62
        btnMenu(62) = btnNo63
        btnMenu(63) = btnNo64
        btnMenu(64) = btnNo65
        btnMenu(65) = btnNo66
        btnMenu(66) = btnNo67
        btnMenu(67) = btnNo68
        btnMenu(68) = btnNo69
        btnMenu(69) = btnNo70
        btnMenu(70) = btnNo71
        btnMenu(71) = btnNo72
        btnMenu(72) = btnNo73
        btnMenu(73) = btnNo74
        btnMenu(74) = btnNo75
        btnMenu(75) = btnNo76
        btnMenu(76) = btnNo77
        btnMenu(77) = btnNo78
        btnMenu(78) = btnNo79
        btnMenu(79) = btnNo80
        btnMenu(80) = btnNo81
        btnMenu(81) = btnNo82
        btnMenu(82) = btnNo83
        btnMenu(83) = btnNo84
        btnMenu(84) = btnNo85
        btnMenu(85) = btnNo86
        btnMenu(86) = btnNo87
        btnMenu(87) = btnNo88
        btnMenu(88) = btnNo89
        btnMenu(89) = btnNo90
        btnMenu(90) = btnNo91
        btnMenu(91) = btnNo92
        btnMenu(92) = btnNo93
        btnMenu(93) = btnNo94
        btnMenu(94) = btnNo95
        btnMenu(95) = btnNo96
        btnMenu(96) = btnNo97
        btnMenu(97) = btnNo98
        btnMenu(98) = btnNo99
        btnMenu(99) = btnNo100

        Dim em As ExeMode

        With em


            ' Any exception in this block goes to loadNG and then returns from Load, so the
            ' license check below runs only after a successful setup.
            Try
                'ウィンドウ初位置
                locationBackUp = Me.Location

                'タイマー
                Timer1.Interval = 2000
                ' Timer1 ticks every 2000 ms and Timer3 every 70 ms. Both values are set here,
                ' before any saved settings are loaded.
                Timer3.Interval = 70

                '余白・応答色
                btnOffset = 0.05
                ' Both values are fractions. formOffset 0.05 leaves a 5% screen margin on each
                ' side, and btnOffset 0.05 shrinks each button 5% inside its cell on each side.
                ' setBtnLocation and the size computation read them, so they must be set first.
                formOffset = 0.05
                offset_backCol_Answer = 0.5

                ' Ａｖｉ保存時間初期非表示
                nudTimeAVI.Visible = False
                lblNudTimeAVI.Visible = False
                lblNudTimeAVI_.Visible = False

                lblNudSaveAviNum.Visible = False
                lblNudSaveAviNum_.Visible = False
                nudSaveAviNum.Visible = False

                '初期設定
                rbtnTimer_NoMail.Checked = True
                rbtnMenu_ImgMail.Checked = True

                '画面サイズ取得
                Dim scnHeight As Integer = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height
                Dim scnWidth As Integer = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width

                'Gbx座標設定
                locationGbx.DispOn = New Point(0, 0)
                ' DispOff is two screen widths to the right, past the right edge of the primary
                ' screen. Panels are hidden by moving them to this point.
                locationGbx.DispOff = New Point(scnWidth * 2, 0)

                ' The background box is sized to the full primary screen and sent to the back, so
                ' every other control draws above it.
                pbx_Back.Size = New Drawing.Size(scnWidth, scnHeight)
                pbx_Back.Location = locationGbx.DispOn
                pbx_Back.SendToBack()

                pbxImg1.Location = locationGbx.DispOff
                pbxImg2.Location = locationGbx.DispOff

                pbxImg.Location = New Point(0, 0)
                pbxImg.Visible = False

                pbxImg.SizeMode = PictureBoxSizeMode.StretchImage

                '警告配置
                lbxSoundAnswer.Items.Add("無し")
                lbxSoundAnswer.Items.Add("メッセージ")
                lbxSoundAnswer.Items.Add("一般の警告音")
                lbxSoundAnswer.Items.Add("メッセージ(警告)")
                lbxSoundAnswer.Items.Add("メッセージ(問い合わせ)")
                ' Item 0 makes no response sound the default until saved settings replace it.
                lbxSoundAnswer.SetSelected(0, True)

                'ボタン書式
                Dim cntBtn As Int16
                ' Each infoBtn entry gets placeholder texts built from its zero-based index. For
                ' example, entry 3 gets "ボタン3", a line break, and then the waiting or response
                ' tag. Every entry also starts with black text on a red background.
                For cntBtn = 0 To infoBtn.Length - 1
                    infoBtn(cntBtn).txt_Btn = "ボタン" & cntBtn & vbCrLf & "(待機)"
                    infoBtn(cntBtn).txt_Answer = "ボタン" & cntBtn & vbCrLf & "(応答)"

                    infoBtn(cntBtn).textCol = Color.Black
                    infoBtn(cntBtn).backCol = Color.Red

                    infoBtn(cntBtn).textColNo = 4       '色指定
                    infoBtn(cntBtn).backColNo = 0       '色指定
                Next

                '==================================================================================================
                ' スクリーンセーバー用画像
                '==================================================================================================
                pathCsv = System.IO.Directory.GetCurrentDirectory & "\ScreenSaver"
                ' When the folder exists, every .jpg in it becomes imgList. When there are no
                ' files, or the folder had to be created, the user is warned and loadNG runs, but
                ' startup still continues.
                If System.IO.Directory.Exists(pathCsv) = True Then

                    '省略時はすべて
                    Dim files As String() = System.IO.Directory.GetFiles(pathCsv, "*.jpg")

                    imgList = files


                    'ファイル無し
                    If files.Length = 0 Then
                        MsgBox("スクリーンセーバー用画像ファイルがありません", vbOKOnly, "警告")
                        Call loadNG()

                    End If

                Else
                    System.IO.Directory.CreateDirectory(pathCsv)
                    MsgBox("スクリーンセーバー用画像ファイルがありません", vbOKOnly, "警告")
                    Call loadNG()

                End If


                '==================================================================================================
                ' 画像フォルダ作成
                '==================================================================================================
                pathCsv = System.IO.Directory.GetCurrentDirectory & "\img"
                ' The img and mail folders are created only when they are missing. Existing
                ' contents are left alone.
                If System.IO.Directory.Exists(pathCsv) = False Then
                    System.IO.Directory.CreateDirectory(pathCsv)
                End If

                '==================================================================================================
                ' 添付フォルダ作成
                '==================================================================================================
                pathCsv = System.IO.Directory.GetCurrentDirectory & "\mail"
                If System.IO.Directory.Exists(pathCsv) = False Then
                    System.IO.Directory.CreateDirectory(pathCsv)
                End If


                '===================================================================================
                'カラーファイル ロード
                '===================================================================================
                Dim pathCol As String = System.IO.Directory.GetCurrentDirectory & "\Color_j.col"

                Dim strCol As String = ""

                ' The return value is not checked here. A missing or unreadable color file shows
                ' up only when loadColorData_expand fails, and that method puts the warning text
                ' in strCol.
                loadConf_Encry(pathCol, strCsv, password_colorData)

                If loadColorData_expand(strCsv, strCol) = False Then

                    MsgBox(strCol, vbOKOnly, "警告")

                    Call loadNG()

                End If


                '===================================================================================
                'フォント
                '===================================================================================
                lblFontColor.Text = ""


                'フォント 表示
                Dim installedFonts As New System.Drawing.Text.InstalledFontCollection()
                Dim fonts As FontFamily() = installedFonts.Families

                'フォントから日本語のみをチョイス
                Dim i As Int16 = 0
                ' listSub has room for 1001 names, indices 0 through 1000. Only families that
                ' support the Regular style and have a non-empty name are kept, and i counts them.
                Dim listSub(1000) As String

                For Each family As FontFamily In fonts

                    '標準スタイルが使用可能なフォントのみ
                    If family.IsStyleAvailable(FontStyle.Regular) = True Then     'regular style

                        If ("" <> family.Name) Then
                            listSub(i) = family.Name
                            i = i + 1

                        End If

                    End If

                Next

                ' listFont is sized to the exact number of kept names. For example, 120 kept
                ' families give indices 0 to 119. With no kept fonts the array is empty, the
                ' selection below gets index -1, that call throws, and the outer Catch calls
                ' loadNG.
                ReDim listFont(i - 1)

                For i = 0 To listFont.Length - 1
                    listFont(i) = listSub(i)

                Next

                'Addrange array
                lbxFont.Items.AddRange(listFont)
                lbxFontBtn.Items.AddRange(listFont)

                'デフォルト選択  (フォントが 102 未満なら最後のフォント)
                lbxFont.SetSelected(Math.Min(101, listFont.Length - 1), True)
                lbxFontBtn.SetSelected(Math.Min(101, listFont.Length - 1), True)

                'フォントスタイル
                lbxStyle.Items.Add("Nomal")
                lbxStyle.Items.Add("Bold")
                lbxStyle.Items.Add("Italic")
                lbxStyle.Items.Add(" BoldItalic")
                lbxStyle.SetSelected(0, True)

                lbxStyleBtn.Items.Add("Nomal")
                lbxStyleBtn.Items.Add("Bold")
                lbxStyleBtn.Items.Add("Italic")
                lbxStyleBtn.Items.Add(" BoldItalic")
                lbxStyleBtn.SetSelected(0, True)

                'フォントサイズ
                nudFontSize.Value = 30
                nudFontSizeBtn.Value = 30

                'パスワード
                tbxPassWord.PasswordChar = "*"
                tbxPassWordNew.PasswordChar = "*"

                'NUM_UPD
                nudTimeAVI.Value = 60
                nudIntervalCam.Value = 60
                nudSaveMAilJpegNum.Value = 1

                '保存可能総数
                nudSaveJpegNum.Value = nudIntervalCam.Value * 60 * 12

                nudSaveAviNum.Value = 100

                'MODE初期設定  要領オートでもモード設定
                pbxImg3.SizeMode = PictureBoxSizeMode.Zoom

                '======================================================================================
                ' USBカメラリスト作成
                '======================================================================================
                Try

                    ' If the camera list is empty, setting SelectedIndex to 0 throws. The inner
                    ' Catch then warns and calls loadNG, but startup continues.
                    getCameraInfo()

                    cbxListCam.SelectedIndex = 0

                Catch ex As Exception
                    MsgBox("デバイスが存在していません。", vbOKOnly, "警告")

                    Call loadNG()

                End Try


                '======================================================================================
                ' VISIBLE 初期状態
                '======================================================================================
                btnTestCam.Text = "連続撮影テスト"

                'FTP
                rbtnFTP_BinaryMode.Checked = True
                rbtnFTP_PassiveMode.Checked = True

                tbxPassWord_FTP.PasswordChar = "*"
                tbxPassWord_FTP.Text = "123"

                'Mail image
                lbxMailImgSize.Items.Add("320×200")
                ' imgSize(k) holds the pixel size of list item k, so items and entries must be
                ' added in the same order. For example, item 2 "640×480" matches imgSize(2) =
                ' (640, 480).
                imgSize(0).X = 320
                imgSize(0).Y = 200

                lbxMailImgSize.Items.Add("320×240")
                imgSize(1).X = 320
                imgSize(1).Y = 240

                lbxMailImgSize.Items.Add("640×480")
                imgSize(2).X = 640
                imgSize(2).Y = 480

                lbxMailImgSize.Items.Add("800×600")
                imgSize(3).X = 800
                imgSize(3).Y = 600

                lbxMailImgSize.Items.Add("1280×720")
                imgSize(4).X = 1280
                imgSize(4).Y = 720

                lbxMailImgSize.Items.Add("1920×1080")
                imgSize(5).X = 1920
                imgSize(5).Y = 1080

                lbxMailImgSize.SetSelected(0, True)

                'Mail
                nudMailPort.Value = 587
                tbxMail_FromName.Text = "送信者名"

                tbxMailPassWord.PasswordChar = "*"

                'ステータス
                lblMes_FTP.Text = ""
                lblMes_mail.Text = ""
                lblMes_cam.Text = ""

                ' stopSystem is cleared here before the saved settings are loaded.
                stopSystem = False

                'メニュー背景
                nudMenuBackR.Value = 160
                ' The default menu background is a mid gray, RGB 160, 160, 160. It applies only
                ' when RGB mode stays selected after the settings load.
                nudMenuBackG.Value = 160
                nudMenuBackB.Value = 160

                rbtnMenuBackRGB.Checked = True


                '******************************************************************************
                'ボタン 初期情報をレジスター
                '******************************************************************************
                infoBtn_ini = infoBtn(0)

                '******************************************************************************
                '動作設定情報 ロード
                '******************************************************************************
                Dim pathBtn As String = System.IO.Directory.GetCurrentDirectory & "\tm.conf"

                ' load_expand overwrites the defaults set above, which is why every default is
                ' assigned before this point. If the file cannot be decrypted, the defaults stay
                ' and the user is told.
                If loadConf_Encry(pathBtn, strCsv, password_Conf) = True Then

                    load_expand(strCsv)

                Else
                    MsgBox("初期設定で起動します。", vbOKOnly, "警告")
                    System.Windows.Forms.Application.DoEvents()

                End If

                ' The form stays hidden during layout and is shown again after setLocationGbx
                ' selects the main panel.
                Me.Visible = False

                '******************************************************************************
                '操作log 記録 起動出力
                '******************************************************************************
                pathLog = System.IO.Directory.GetCurrentDirectory & "\FuzaiOk_Log.txt"
                outLog(pathLog, "起動")

                ' SetSelected(0) throws if any of these lists is empty. The error is reported and
                ' loadNG runs, but setup continues.
                Try
                    'カラー
                    lbxFontColor.SetSelected(0, True)
                    lbxBtnTextCol.SetSelected(0, True)
                    lbxBtnBackCol.SetSelected(0, True)

                Catch ex As Exception
                    MsgBox("起動に失敗", vbOKOnly, "警告")
                    Call loadNG()

                End Try


                '各種要素配置
                setBtnLocation(nudBtnMatricesX.Value, nudBtnMatricesY.Value)

                ' This must follow setBtnLocation, because it shrinks the btnArea cell just
                ' computed by btnOffset on each side. For example, a 432-wide cell with btnOffset
                ' 0.05 gives a button about 389 wide.
                infoBtn_Size = New Size(btnArea.size.Width * (1.0F - (btnOffset * 2)), btnArea.size.Height * (1.0F - (btnOffset * 2)))


                '初期ボタン色設定
                Call settingBtn_sub()

                'メニュー背景
                If rbtnMenuBackImg.Checked = True Then
                    ' infoMenu.pathBackImg comes from the loaded settings. If the file is missing,
                    ' FromFile throws, and the outer Catch calls loadNG.
                    pbx_Back.BackgroundImage = System.Drawing.Bitmap.FromFile(infoMenu.pathBackImg)
                Else
                    pbx_Back.BackgroundImage = Nothing

                    ' FromArgb with three values gives an opaque color. A spinner value outside 0
                    ' to 255 would throw here.
                    pbx_Back.BackColor = Color.FromArgb(nudMenuBackR.Value, nudMenuBackG.Value, nudMenuBackB.Value)

                End If

                ' Only exe_Main is set on em, so setLocationGbx shows the main menu panel.
                .exe_Main = True
                Call setLocationGbx(em)

                Me.Visible = True


            Catch ex As Exception
                MsgBox("起動に失敗", vbOKOnly, "警告")

                Call loadNG()

                Return

            End Try


            '======================================================================================
            '  許可証ロード
            '======================================================================================
            Dim pathLic As String = System.IO.Directory.GetCurrentDirectory & "\tm.lic"

            ' A trial license adds a tag to the title and returns. A full license falls through
            ' with nothing more to do. If the license cannot be loaded, the user is warned and
            ' loadNG runs.
            If _license.loadLicenseFile(pathLic, password_Conf) Then

                If _license.isTrial Then
                    gbxMain.Text &= "  [試用版]"
                    Return
                End If

            Else
                MsgBox("ライセンスファイル　エラー", vbOKOnly, "警告")
                Call loadNG()

            End If

        End With

    End Sub

    ''' <summary>
    ''' Leaves the program running in a reduced state and shows the main panel. Callers keep going
    ''' afterwards, so one startup can call this more than once.
    ''' </summary>
    Sub loadNG()
        '各ボタン    背景色欠落
        btnExeScreenSaver.BackColor = SystemColors.Control
        btnExeBtnMatrix.BackColor = SystemColors.Control
        btnSetting.BackColor = SystemColors.Control

        '各ボタン    不動作
        btnExeScreenSaver.Enabled = False
        btnExeBtnMatrix.Enabled = False
        btnSetting.Enabled = False

        'MENU設定
        Dim em As New ExeMode

        With em
            .exe_Main = True
            Call setLocationGbx(em)
        End With
    End Sub


    '==============================================================================================================
    '
    '==============================================================================================================
    Private Sub Form1_MouseDown(sender As Object, e As MouseEventArgs) Handles MyBase.MouseDown, Me.MouseDown, gbxSetBtnText.MouseDown, gbxMain.MouseDown, pbxImg.MouseDown, gbxSettingMain.MouseDown
        '座標記憶
        If (e.Button And MouseButtons.Left) = MouseButtons.Left Then
            ' The press point is stored in client coordinates, and MouseMove uses it as the drag
            ' anchor.
            mousePoint = New Point(e.X, e.Y)

        End If

        Dim em As ExeMode

        'スクリーンセーバーモード  OR クリックで現在ボタンを解除
        If currentExeMode.screenSaver = True And currentExeMode.exe_Btn = False Then
            With em
                .exe_Btn = True
                Call setLocationGbx(em)
            End With

        End If

    End Sub

    '==============================================================================================================
    '
    '==============================================================================================================
    Private Sub Form1_MouseMove(sender As Object, e As MouseEventArgs) Handles MyBase.MouseMove, Me.MouseMove, gbxSetBtnText.MouseMove, gbxMain.MouseMove, gbxSettingMain.MouseMove
        ' The form moves by the cursor's offset from the anchor. For example, pressing at (10,10)
        ' and moving to (25,12) moves the form 15 pixels right and 2 pixels down.
        If (e.Button And MouseButtons.Left) = MouseButtons.Left Then
            Me.Left += (e.X - mousePoint.X)
            Me.Top += (e.Y - mousePoint.Y)

        End If

    End Sub

    '==============================================================================================================
    '座標調整
    '     画面精度        縦　横枚数指定    　 戻　使用ボタンの座標        全体オフセット
    '==============================================================================================================
    Sub setBtnLocation(numX As Int16, numY As Int16)

        ' A zero count would divide by zero below. Returning here leaves btnArea and every button
        ' position as they were.
        If numX = 0 Or numY = 0 Then
            Return
        End If

        ' Positions are based on the primary screen's full bounds, not the form's own size.
        Dim scnHeight As Integer = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height
        Dim scnWidth As Integer = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width

        'Area
        Try
            ' For example, a 1920×1080 screen with formOffset 0.05 gives an area of 1728×972. A
            ' 4×3 grid then gives cells of 432×324.
            btnArea.size = New Size(scnWidth * (1.0F - (formOffset * 2)), scnHeight * (1.0F - (formOffset * 2)))

            'Btn
            btnArea.size = New Size(btnArea.size.Width / numX, btnArea.size.Height / numY)

        Catch ex As Exception

            Return
        End Try

        Dim cntX As Int16
        Dim cntY As Int16

        Dim cntBtn As Int16 = 0

        ' If infoBtn runs out of entries, the empty Catch stops filling silently. Positions from
        ' that point on keep their old values.
        Try

            For cntX = 0 To numX - 1
                For cntY = 0 To numY - 1
                    ' Indices run down each column first. With 3 rows, indices 0 to 2 are column 0
                    ' and index 3 is column 1, row 0. For column 1, row 2 in the example above, x
                    ' = 432 + 96 + 21.6 and y = 648 + 54 + 16.2, which become integers when the
                    ' Point is built.
                    infoBtn(cntBtn).info.location = New Point(btnArea.size.Width * cntX + (scnWidth * formOffset + btnArea.size.Width * btnOffset), btnArea.size.Height * cntY + (scnHeight * formOffset + btnArea.size.Height * btnOffset))
                    cntBtn += 1

                Next

            Next

        Catch ex As Exception
        End Try

    End Sub

    '==============================================================================================================
    'Btn表示
    '==============================================================================================================
    Sub DispBtn(Disp As Boolean, exeMode_wait As Boolean, exeMode_answer As Boolean)
        ' This only reports the conflict. Because the wait branch is tested first, it is the one
        ' used.
        If exeMode_wait And exeMode_answer Then
            MsgBox("DispBtn 設定エラー")
        End If

        Try

            Dim cntBtn As Int16

            ' Restyling is skipped until setBtnLocation has produced a positive cell size, but the
            ' visibility loops below still run.
            If Disp And 0 < btnArea.size.Width And 0 < btnArea.size.Height Then

                If exeMode_wait Then
                    ' The loop count comes from the grid spinners directly. If they have changed
                    ' since setBtnLocation last ran, some buttons get stale or unset positions.
                    For cntBtn = 0 To nudBtnMatricesX.Value * nudBtnMatricesY.Value - 1

                        btnMenu(cntBtn).Location = infoBtn(cntBtn).info.location
                        btnMenu(cntBtn).Size = infoBtn_Size

                        btnMenu(cntBtn).ForeColor = infoBtn(cntBtn).textCol
                        btnMenu(cntBtn).Text = infoBtn(cntBtn).txt_Btn
                        btnMenu(cntBtn).BackColor = infoBtn(cntBtn).backCol

                    Next

                ElseIf exeMode_answer Then
                    For cntBtn = 0 To nudBtnMatricesX.Value * nudBtnMatricesY.Value - 1

                        btnMenu(cntBtn).Location = infoBtn(cntBtn).info.location
                        btnMenu(cntBtn).Size = infoBtn_Size

                        btnMenu(cntBtn).ForeColor = infoBtn(cntBtn).textCol
                        btnMenu(cntBtn).Text = infoBtn(cntBtn).txt_Answer

                        ' Answer mode keeps the same position and size and swaps in the response
                        ' text and response background color.
                        btnMenu(cntBtn).BackColor = infoBtn(cntBtn).backCol_Answer

                    Next

                End If

            End If

            ' DoEvents lets the restyled buttons repaint before their visibility changes.
            System.Windows.Forms.Application.DoEvents()

            'Btn 表示
            cntBtn = 0

            '表示
            If Disp Then
                ' On leaving this loop cntBtn equals X×Y, so the hiding loop below starts at the
                ' first unused button. When Disp is False, cntBtn stays 0 and all 100 buttons are
                ' hidden. The hiding loop runs to the last of the NUM_BTN buttons, so btnMenu needs them all; a
                ' shorter array throws into the empty Catch.
                For cntBtn = 0 To nudBtnMatricesX.Value * nudBtnMatricesY.Value - 1

                    btnMenu(cntBtn).Visible = True

                Next

            End If

            '不可視
            For cntBtn = cntBtn To NUM_BTN - 1
                btnMenu(cntBtn).Visible = False

            Next

        Catch ex As Exception
        End Try

    End Sub

    '==============================================================================================================
    '
    '==============================================================================================================
    Private Sub btnEnd_Click(sender As Object, e As EventArgs) Handles btnEntryEnd.Click
        ' The positions are recomputed from the current grid spinners, so a grid change made in
        ' settings takes effect. infoBtn_Size is not recomputed here and keeps the size computed
        ' in Load.
        setBtnLocation(nudBtnMatricesX.Value, nudBtnMatricesY.Value)

        'MENU設定
        Dim em As New ExeMode

        With em
            .exe_Main = True
            Call setLocationGbx(em)
        End With

    End Sub


End Class
