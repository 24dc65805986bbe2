' Runs the form's camera preview, its test actions for camera, mail and FTP, and its settings
' screens. getCameraInfo fills the camera list and sets DeviceExist; btnTestCam_Click then builds
' a VideoCaptureDevice whose NewFrame events go to videoRendering, which swaps each frame into two
' picture boxes on the UI thread, and CloseVideoSource signals that device to stop. Button
' captions act as toggles, so the text of btnTestCam and btnSingleShot decides whether a click
' starts or stops; Timer2 drives the timer shots. Text boxes and list boxes copy their values into
' shared fields such as infoFTP and infoBtn, and btnLoadInfoBtn_Click fills infoBtn from a CSV
' file. Screens are switched by handing setLocationGbx an ExeMode with one flag set.
Imports System.IO
Imports System.ComponentModel
Imports System.Net
Imports System.Net.Mail
Imports AForge.Video
Imports AForge.Video.DirectShow


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "カメラ"
    ''' <summary>
    ''' Lists DirectShow video input devices in cbxListCam. When there are none, or enumeration
    ''' fails, the Catch leaves DeviceExist False and adds a message item in place of a device name.
    ''' </summary>
    Public Sub getCameraInfo()

        Try

            Me.videoDevices = New FilterInfoCollection(FilterCategory.VideoInputDevice)
            cbxListCam.Items.Clear()
            ' Zero devices is sent through the Catch, so the empty case and a failed enumeration
            ' share one path.
            If Me.videoDevices.Count = 0 Then
                Throw New ApplicationException
            End If

            For Each device As FilterInfo In videoDevices
                cbxListCam.Items.Add(device.Name)
                ' The list keeps the order of videoDevices, and btnTestCam_Click relies on that to
                ' turn SelectedIndex back into a moniker; the first device ends up selected.
                cbxListCam.SelectedIndex = 0
                Me.DeviceExist = True
            Next
        Catch ex As Exception
            DeviceExist = False
            cbxListCam.Items.Add("Deviceが存在していません。")
        End Try


    End Sub

    Private Sub videoRendering(sender As Object, e As NewFrameEventArgs)

        Dim img As System.Drawing.Bitmap

        ' The frame is cloned because AForge reuses the bitmap it raises NewFrame with. Both
        ' picture boxes then show the same clone, set on the UI thread, and the clone they showed
        ' before is released. A frame that comes after the form is gone is dropped.
        img = CType(e.Frame.Clone, Bitmap)
        Try
            Me.BeginInvoke(Sub()
                               Dim old As Image = Me.pbxImg3.Image
                               Me.pbxImg3.Image = img
                               Me.pbxImg2.Image = img
                               If old IsNot Nothing Then old.Dispose()
                           End Sub)
        Catch ex As InvalidOperationException
            img.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Only a source that is running is signalled and then dropped. SignalToStop returns without
    ''' waiting for the capture thread. A source that exists but is not running stays assigned.
    ''' </summary>
    Private Sub CloseVideoSource()
        If Not (IsNothing(Me.videoSource)) Then

            If Me.videoSource.IsRunning Then
                Me.videoSource.SignalToStop()
                Me.videoSource = Nothing
            End If
        End If
    End Sub

    '終了
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Timer1 stops itself once stopSystem is True; btnTestCam_Click sets stopSystem back to
        ' False.
        If stopSystem = True Then
            Timer1.Stop()
        End If
    End Sub

#End Region

#Region "タイトル画面"

    ''' <summary>
    ''' Red text marks an address that IsValidMailAddress rejects. Nothing is stored here, unlike
    ''' tbxMail_ToAddress_btn, which also stores a valid address.
    ''' </summary>
    Private Sub tbxMail_ToAddress_TextChanged(sender As Object, e As EventArgs) Handles tbxMail_ToAddress.TextChanged
        If IsValidMailAddress(tbxMail_ToAddress.Text) Then
            tbxMail_ToAddress.ForeColor = Color.Black
        Else
            tbxMail_ToAddress.ForeColor = Color.Red
        End If

    End Sub

    Private Sub tbxMail_FromAddress_TextChanged(sender As Object, e As EventArgs) Handles tbxMail_FromAddress.TextChanged

        If IsValidMailAddress(tbxMail_FromAddress.Text) Then
            tbxMail_FromAddress.ForeColor = Color.Black
        Else
            tbxMail_FromAddress.ForeColor = Color.Red
        End If

    End Sub

    Private Sub nudIntervalCam_ValueChanged(sender As Object, e As EventArgs) Handles nudIntervalCam.ValueChanged
        ' A zero interval turns the label red, and btnSingleShot_Click refuses to start at zero.
        If nudIntervalCam.Value = 0 Then
            lblNudIntervalCam.ForeColor = Color.Red
        Else
            lblNudIntervalCam.ForeColor = Color.Black
        End If
    End Sub

    Private Sub tbxAddress_FTP_TextChanged(sender As Object, e As EventArgs) Handles tbxAddress_FTP.TextChanged
        ' The FTP fields are copied on every keystroke, so infoFTP always holds the current box
        ' text.
        infoFTP.Address = tbxAddress_FTP.Text
    End Sub
    Private Sub tbxUserName_FTP_TextChanged(sender As Object, e As EventArgs) Handles tbxUserName_FTP.TextChanged
        infoFTP.UserName = tbxUserName_FTP.Text
    End Sub
    Private Sub tbxPassWord_FTP_TextChanged(sender As Object, e As EventArgs) Handles tbxPassWord_FTP.TextChanged
        infoFTP.PassWord = tbxPassWord_FTP.Text
    End Sub

    Private Sub btnPassWordNew_Click(sender As Object, e As EventArgs) Handles btnPassWordNew.Click
        Dim num As Integer

        ' Accepts text that Integer.TryParse reads and that has at most 8 characters. For example
        ' "123456789" parses but has 9 characters and is rejected, while "12a" fails to parse. The
        ' text is stored, not num.
        If Integer.TryParse(tbxPassWordNew.Text, num) Then

            If 8 < tbxPassWordNew.Text.Length Then
                MsgBox("パスワードは、最大８桁の半角数字です。", MsgBoxStyle.OkOnly, "警告")
                tbxPassWordNew.Text = ""
            Else
                passWord_Setting = tbxPassWordNew.Text
                outLog(Me.pathLog, "パスワード再設定")
            End If
        Else
            MsgBox("パスワードは、、最大８桁の半角数字です。", MsgBoxStyle.OkOnly, "警告")
            tbxPassWordNew.Text = ""
        End If

    End Sub

    Private Sub btnTestCam_Click(sender As Object, e As EventArgs) Handles btnTestCam.Click

        ' When licenseControl returns False, the main screen is shown, DispBtn and loadNG are
        ' called, and the handler returns without touching the camera.
        If Not _license.licenseControl() Then
            MsgBox("試用回数を超えました。" & vbCrLf & "ご購入をお願いします。", MsgBoxStyle.OkOnly, "お願い")
            Dim em As ExeMode
            em.exe_Main = True
            setLocationGbx(em)
            DispBtn(False, False, False)
            loadNG()
            Return
        End If

        stopSystem = False
        Try
            ' The caption is the state: this text means idle, and "停止" means a device is running.
            If btnTestCam.Text = "連続撮影テスト" Then

                If DeviceExist Then
                    ' SelectedIndex picks from videoDevices in the order getCameraInfo added the
                    ' names.
                    videoSource = New VideoCaptureDevice(videoDevices.Item(cbxListCam.SelectedIndex).MonikerString)
                    AddHandler videoSource.NewFrame, New NewFrameEventHandler(AddressOf videoRendering)

                    Me.CloseVideoSource()
                    videoSource.Start()
                    btnTestCam.Text = "停止"
                Else
                    lblMes_mail.Text = "デバイスが存在していません。"
                End If

            Else
                ' If videoSource is Nothing, this throws into the Catch.
                If videoSource.IsRunning = True Then
                    CloseVideoSource()
                    lblMes_mail.Text = "停止"
                    btnTestCam.Text = "連続撮影テスト"
                End If
            End If
        Catch ex As Exception
            ' The device did not start, or there is none to stop.
            lblMes_mail.Text = "撮影失敗：" & ex.Message
            btnTestCam.Text = "連続撮影テスト"
        End Try
    End Sub

    Private Sub btnSingleShot_Click(sender As Object, e As EventArgs) Handles btnSingleShot.Click

        If btnSingleShot.Text = "タイマー撮影テスト" Then
            ' An interval of 0 (red label) starts no timer shot.
            If nudIntervalCam.Value = 0 Then Return
            btnSingleShot.Text = "タイマー撮影中"
            currentExeMode.test = True
            ' The interval box is in seconds and Timer2 takes milliseconds, so 3 becomes 3000 and
            ' 2.5 becomes 2500.
            Timer2.Interval = CInt(nudIntervalCam.Value * 1000)
            Timer2.Start()
        Else
            btnSingleShot.Text = "タイマー撮影テスト"
            currentExeMode.test = False
            Timer2.Stop()
        End If
    End Sub
#End Region

#Region "メニュー画面"

    ''' <summary>
    ''' Each tick moves lblTelop 2 px left. Once its right edge passes the form's left edge, it
    ''' restarts at the form's right edge at a random height that keeps it inside the form. For
    ''' example, width 200 at X -201 gives -1 &lt; 0, so it wraps.
    ''' </summary>
    Private Sub Timer3_Tick(sender As Object, e As EventArgs) Handles Timer3.Tick
        Dim pos As Point

        pos = lblTelop.Location
        pos.X -= 2

        If pos.X + lblTelop.Size.Width < 0 Then
            pos.X = Me.Width
            pos.Y = Me.intRnd(0, Me.Height - lblTelop.Height)
        End If
        lblTelop.Location = pos
        ' The sleep blocks the UI thread on every tick. Focus is then put back on tbxPassWord, and
        ' DoEvents handles pending messages.
        Threading.Thread.Sleep(70)
        Me.ActiveControl = tbxPassWord
        Application.DoEvents()

    End Sub

    Private Sub btnSetting_Click(sender As Object, e As EventArgs) Handles btnSetting.Click
        ' A password never set (Nothing) matches an empty box.
        If tbxPassWord.Text = passWord_Setting Then
            ' em is declared without New and its field is set at once, so ExeMode is a value type;
            ' every other flag stays False and only this screen is asked for.
            Dim em As ExeMode
            em.settingMain = True
            setLocationGbx(em)
        Else
            MsgBox("パスワードが違います。", MsgBoxStyle.OkOnly, "警告")
        End If
    End Sub

    Private Sub btnSettingEnd_Click(sender As Object, e As EventArgs) Handles btnSettingEnd.Click
        Dim em As ExeMode
        em.exe_Main = True
        setLocationGbx(em)
    End Sub

    Private Sub btnEndMain_Click(sender As Object, e As EventArgs) Handles btnEndMain.Click
        ' Form1_Closing saves tm.conf and logs the stop.
        Me.Close()
    End Sub

    Private Sub btnExeScreenSaver_Click(sender As Object, e As EventArgs) Handles btnExeScreenSaver.Click
        Dim em As ExeMode
        em.screenSaver = True
        setLocationGbx(em)
    End Sub

    Private Sub btnExeBtnMatrix_Click(sender As Object, e As EventArgs) Handles btnExeBtnMatrix.Click
        setBtnLocation(nudBtnMatricesX.Value, nudBtnMatricesY.Value)
        ' Each button is the grid cell shrunk by btnOffset on both sides. For example, btnOffset
        ' 0.1 and a 200x100 cell give 160x80.
        infoBtn_Size = New Size(btnArea.size.Width * (1 - btnOffset * 2), btnArea.size.Height * (1 - btnOffset * 2))

        Dim em As ExeMode
        em.exe_Btn = True
        setLocationGbx(em)
    End Sub

    Private Sub btnHelp_Click(sender As Object, e As EventArgs) Handles btnHelp.Click
        MsgBox(_license.SoftWareName + vbCrLf + "Ver." + _license.Ver + vbCrLf + _license.CopyLight, MsgBoxStyle.OkOnly, "")
    End Sub

    Private Sub btnNo3_Click(sender As Object, e As MouseEventArgs) Handles btnNo3.MouseDown

    End Sub

    Private Sub btnOpenFolder_Click(sender As Object, e As EventArgs) Handles btnOpenFolder.Click
        ' Only the folder, filter and multiselect are set before the dialog is shown.
        OpenFileDialog1.InitialDirectory = Directory.GetCurrentDirectory()
        OpenFileDialog1.Title = "JPEGファイル"
        OpenFileDialog1.Multiselect = True
        OpenFileDialog1.Filter = "JPEGファイル(*.jpg;*.jpeg)|*.jpg;*.jpeg"
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.ShowDialog()

    End Sub

    Private Sub btnMenuBackImg_Click(sender As Object, e As EventArgs) Handles btnMenuBackImg.Click
        OpenFileDialog1.Title = "メニュー画面の背景画像　ファイル選択"
        OpenFileDialog1.AddExtension = True
        OpenFileDialog1.Filter = "JPEGファイル(*.jpg;*.jpeg)|*.jpg;*.jpeg"
        ' The chosen file becomes the form background and is remembered in infoMenu.pathBackImg.
        ' Image.FromFile keeps the file open while the image is in use.
        If OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ' OKボタンがクリックされたとき、選択されたファイル名を表示する
            MessageBox.Show("選択されたファイルは " + OpenFileDialog1.FileName)
            lblbtnMenuBackImg.Text = Path.GetFileName(OpenFileDialog1.FileName)
            infoMenu.pathBackImg = OpenFileDialog1.FileName
            Me.BackgroundImage = Image.FromFile(infoMenu.pathBackImg)

        End If
    End Sub

#End Region

#Region "ボタン設定画面"

    Private Sub lbxSoundAnswer_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lbxSoundAnswer.SelectedIndexChanged
        ' Only while a button's panel is open: loading tm.conf also selects an item.
        If currentExeMode.setting_Btn_text Then infoBtn(btnNo).sound = CShort(lbxSoundAnswer.SelectedIndex)
    End Sub

    Private Sub lbxBtnTextCol_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lbxBtnTextCol.SelectedIndexChanged
        ' SelectedIndex is -1 when nothing is selected, which would be no palette entry, so that
        ' case returns.
        If lbxBtnTextCol.SelectedIndex < 0 Then Return
        tbxTxt_Btn.ForeColor = paletteColor(lbxBtnTextCol.SelectedIndex, 1)
        tbxText_Answer.ForeColor = tbxTxt_Btn.ForeColor
    End Sub

    Private Sub lbxBtnBackCol_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lbxBtnBackCol.SelectedIndexChanged
        If lbxBtnBackCol.SelectedIndex < 0 Then Return
        tbxTxt_Btn.BackColor = paletteColor(lbxBtnBackCol.SelectedIndex, 1)
        ' The answer box shares the text colour but takes its background from the same palette
        ' entry using offset_backCol_Answer instead of 1.
        tbxText_Answer.BackColor = paletteColor(lbxBtnBackCol.SelectedIndex, offset_backCol_Answer)
    End Sub

    ''' <summary>
    ''' Reads a CSV with rows of index, button text, answer text, text R,G,B, back R,G,B, sound and
    ''' an optional mail address. For example "3,A,B,255,255,255,0,0,128,2,x@y" fills infoBtn(3). A
    ''' row with an empty button text, or with under ten fields but an index, resets that button.
    ''' Each button touched is marked change. A bad field stops the loop in the Catch, and rows
    ''' already read stay applied.
    ''' </summary>
    Private Sub btnLoadInfoBtn_Click(sender As Object, e As EventArgs) Handles btnLoadInfoBtn.Click

        Dim ln() As String  '読み込んだ行のデータ
        Dim l As String = ""
        Dim dt() As String

        Dim i As Int16
        Dim idx As Int16


        '設定読み込みのときは、メールアドレスの入力は選択できなくする
        tbxMail_ToAddress.Enabled = False

        OpenFileDialog1.Title = "ボタン情報ファイルを開く"
        OpenFileDialog1.AddExtension = True
        OpenFileDialog1.Filter = "CSVファイル(*.csv;*.txt)|*.csv;*.txt"
        OpenFileDialog1.FileName = ""

        Try

            If OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                If loadData(OpenFileDialog1.FileName, l) = True Then

                    ' Rows must be separated by CR LF. An empty row gives dt(0) = "" and is
                    ' skipped.
                    ln = Split(l, vbCrLf) '全体を１行ずつの配列作る

                    For idx = 0 To ln.Length - 1

                        dt = Split(ln(idx), ",")

                        If dt.Length >= 10 Then
                            '項目が１０個以上なら、中身を確認して読み込み

                            If dt(1) <> "" Then

                                ' Fields are converted from strings implicitly, so a non-numeric
                                ' value or an index outside infoBtn throws into the Catch.
                                i = dt(0)
                                infoBtn(i).txt_Btn = dt(1)
                                infoBtn(i).txt_Answer = dt(2)
                                infoBtn(i).textCol = Color.FromArgb(dt(3), dt(4), dt(5))
                                infoBtn(i).backCol = Color.FromArgb(dt(6), dt(7), dt(8))
                                ' The colours come as raw RGB, so -1 marks the palette choice as
                                ' unknown.
                                infoBtn(i).textColNo = -1   '変更前の色は無効にする
                                infoBtn(i).backColNo = -1

                                infoBtn(i).sound = dt(9)
                                ' A sound that is no item of the list is reset.
                                If Me.lbxSoundAnswer.Items.Count <= infoBtn(i).sound Or infoBtn(i).sound < 0 Then
                                    '音データが大きすぎる場合は
                                    infoBtn(i).sound = 0    '変更する
                                End If
                                If dt.Length = 10 Then
                                    infoBtn(i).mailAddress = "" '項目数１０なので、メールのデータはなしにする
                                Else
                                    infoBtn(i).mailAddress = dt(10)
                                End If

                            Else
                                '初期化するボタン
                                i = dt(0)
                                ' The button gets infoBtn_ini and then a default text of "ボタン"
                                ' plus its index, such as ボタン4, which is also used as the answer.
                                infoBtn(i) = infoBtn_ini


                                infoBtn(i).txt_Btn = "ボタン" & i
                                infoBtn(i).txt_Answer = infoBtn(i).txt_Btn
                            End If
                            infoBtn(i).change = True
                        Else

                            If dt(0) <> "" Then
                                i = dt(0)
                                '初期化するボタン
                                infoBtn(i) = infoBtn_ini

                                infoBtn(i).txt_Btn = "ボタン" & i
                                infoBtn(i).txt_Answer = infoBtn(i).txt_Btn
                                infoBtn(i).change = True
                            End If
                        End If

                    Next

                Else
                    MsgBox("読み取りエラー", MsgBoxStyle.OkOnly, "読み取りエラー")
                End If
            End If

        Catch ex As Exception
            ' Shows the row being read when the error happened.
            MsgBox(ln(idx), MsgBoxStyle.OkOnly, "読み取りエラー")
        End Try

    End Sub

    Private Sub tbxMail_ToAddress_btn_TextChanged(sender As Object, e As EventArgs) Handles tbxMail_ToAddress_btn.TextChanged
        ' A valid address is also stored for the open button btnNo. Invalid text leaves the stored
        ' address as it was.
        If IsValidMailAddress(tbxMail_ToAddress_btn.Text) Then
            tbxMail_ToAddress_btn.ForeColor = Color.Black
            infoBtn(btnNo).mailAddress = tbxMail_ToAddress_btn.Text
        Else
            tbxMail_ToAddress_btn.ForeColor = Color.Red
        End If

    End Sub

#End Region

#Region "情報共有画面"
#End Region

#Region "設定画面"

    Private Sub btnSaveConfCsv_Click(sender As Object, e As EventArgs) Handles btnSaveConfCsv.Click
        Dim ans As String = ""
        ' saveMakeConf is called with ans and True, and ans is then written to tm.csv in the
        ' current directory.
        Dim fp As String = Directory.GetCurrentDirectory() + "\tm.csv"

        saveMakeConf(ans, True)
        saveData(fp, ans)


    End Sub

    Private Sub lbxFontColor_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lbxFontColor.SelectedIndexChanged
        If lbxFontColor.SelectedIndex < 0 Then Return
        lblFontColor.BackColor = paletteColor(lbxFontColor.SelectedIndex, 1)
    End Sub

    Private Sub btnMailSend_Click(sender As Object, e As EventArgs) Handles btnMailSend.Click
        Dim success As Boolean
        Dim sentComplete As Boolean
        lblMes_mail.Text = "送信中"
        ' DoEvents repaints the label before the send, which runs on the UI thread. The two flags
        ' pick mail here and FTP in btnSendFTP_Click.
        Application.DoEvents()

        exe_Mail_FTP_Dell("Mail送信テスト", True, False, success, sentComplete)

        If success Then
            lblMes_mail.Text = "送信しました：" & tbxMail_ToAddress.Text
        Else
            lblMes_mail.Text = "送信に失敗しました"
        End If
    End Sub

    Private Sub btnSendFTP_Click(sender As Object, e As EventArgs) Handles btnSendFTP.Click
        Dim success As Boolean
        Dim sentComplete As Boolean
        ' lblMes_FTP tells the outcome.
        exe_Mail_FTP_Dell("FTP送信テスト", False, True, success, sentComplete)
    End Sub

    'サーバー側のフォルダー確認
    Private Sub btnCheckFolderFTP_Click(sender As Object, e As EventArgs) Handles btnCheckFolderFTP.Click
        Try
            ' ListDirectory with an empty path lists the folder that ftpRequest points at. Using
            ' disposes both the response and the reader.
            Using res As WebResponse = ftpRequest("", WebRequestMethods.Ftp.ListDirectory).GetResponse(),
                  sr As New StreamReader(res.GetResponseStream())
                Dim names As String = sr.ReadToEnd()
                lblMes_FTP.Text = "フォルダー確認：" & tbxSaverFolder.Text
                MsgBox(names, MsgBoxStyle.OkOnly, tbxSaverFolder.Text)
            End Using
        Catch ex As Exception
            lblMes_FTP.Text = "フォルダー確認失敗：" & ex.Message
        End Try
    End Sub

    'タイマー撮影テスト
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Try
            ' Each tick saves a camera frame into the img folder under the current directory, and
            ' an empty name means there was no frame. When rbtnTimer_ImgMail is checked, the saved
            ' name is passed on for mailing. An exception only updates the label, and the timer
            ' keeps running.
            Dim name As String = saveCamImage(Directory.GetCurrentDirectory & "\img", nudSaveJpegNum.Value, Size.Empty)
            If name = "" Then
                lblMes_cam.Text = "画像がありません"
                Return
            End If
            lblMes_cam.Text = name

            If rbtnTimer_ImgMail.Checked Then
                Dim success As Boolean
                Dim sentComplete As Boolean
                exe_Mail_FTP_Dell(name, True, False, success, sentComplete)
            End If
        Catch ex As Exception
            lblMes_cam.Text = "撮影失敗：" & ex.Message
        End Try
    End Sub

#End Region

#Region "ログ"
    Private Sub cbxOutputBtnLog_CheckedChanged(sender As Object, e As EventArgs) Handles cbxOutputBtnLog.CheckedChanged
        outLog(pathLog, "ログ出力：" & cbxOutputBtnLog.Checked)
    End Sub

#End Region

#Region "ライセンス発行"
    Private Sub btnSetAllBtn_Adder_Click(sender As Object, e As EventArgs) Handles btnSetAllBtn_Adder.Click

        ' Copies the title-screen address to every button. An invalid address changes nothing but
        ' the colour.
        If IsValidMailAddress(tbxMail_ToAddress.Text) Then
            tbxMail_ToAddress.ForeColor = Color.Black

            Dim i As Int16

            For i = 0 To infoBtn.Length - 1
                infoBtn(i).mailAddress = tbxMail_ToAddress.Text
            Next

        Else
            tbxMail_ToAddress.ForeColor = Color.Red
        End If


    End Sub

    Private Sub btnMakeLicenseFile_Click(sender As Object, e As EventArgs) Handles btnMakeLicenseFile.Click
        ' Writes tm.lic in the current directory using password_Conf, the negation of
        ' cbxLicenseAuth, and the trial count as a Short.
        Dim fp As String = Directory.GetCurrentDirectory() + "\tm.lic"

        _license.MakeLicenseFile(fp, password_Conf, Not cbxLicenseAuth.Checked, CShort(nudLicenseTrial.Value))

    End Sub
#End Region

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes sure the base Dispose runs even if disposing the components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。

End Class
