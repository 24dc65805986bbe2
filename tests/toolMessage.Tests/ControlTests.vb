Imports toolMessage

''' <summary>The controls of the main menu and the settings screen.</summary>
Public Class ControlTests

    ''' <summary>
    ''' A wrong settings password keeps the main mode and shows the mismatch message. The right
    ''' password enters settings mode, with the settings group box as the form's child at the centre
    ''' of btnSettingEnd, and btnSettingEnd returns to the main mode.
    ''' </summary>
    <Fact>
    Public Sub SettingsOpenOnlyWithPasswordAndEndReturnsToMenu()
        Using k As New Kiosk
            Dim f As Form1 = k.Start()
            f.passWord_Setting = "1234"
            f.tbxPassWord.Text = "9"
            Kiosk.Raise(f.btnSetting, "OnClick")
            Assert.True(f.currentExeMode.exe_Main)
            Assert.Contains("パスワードが違います。", k.Messages)

            f.tbxPassWord.Text = "1234"
            Kiosk.Raise(f.btnSetting, "OnClick")
            Assert.True(f.currentExeMode.settingMain)
            ' The centre of btnSettingEnd is converted to form coordinates so that GetChildAtPoint
            ' finds the form-level control covering it.
            Dim centre As Point = f.PointToClient(f.btnSettingEnd.PointToScreen(New Point(f.btnSettingEnd.Width \ 2, f.btnSettingEnd.Height \ 2)))
            Assert.Same(f.gbxSettingMain, f.GetChildAtPoint(centre))

            Kiosk.Raise(f.btnSettingEnd, "OnClick")
            Assert.True(f.currentExeMode.exe_Main)
        End Using
    End Sub

    ''' <summary>
    ''' Ending from the main menu disposes the form and writes tm.conf into the working folder that
    ''' Kiosk made current.
    ''' </summary>
    <Fact>
    Public Sub EndClosesFormAndWritesSettings()
        Using k As New Kiosk
            Dim f As Form1 = k.Start()
            Kiosk.Raise(f.btnEndMain, "OnClick")
            Assert.True(f.IsDisposed)
            Assert.True(File.Exists(Path.Combine(k.Dir, "tm.conf")))
        End Using
    End Sub

    ''' <summary>
    ''' The screensaver shows a picture from the ScreenSaver folder that Kiosk fills. A mouse down
    ''' on it switches to button mode, and pressing a button without a license shows the
    ''' trial-exceeded message and returns to the main mode.
    ''' </summary>
    <Fact>
    Public Sub ScreenSaverClickShowsButtonsAndPressMeetsLicence()
        Using k As New Kiosk
            Dim f As Form1 = k.Start()
            Kiosk.Raise(f.btnExeScreenSaver, "OnClick")
            Assert.True(f.currentExeMode.screenSaver)
            Assert.NotNull(f.pbxImg.Image)

            Kiosk.Raise(f.pbxImg, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
            Assert.True(f.currentExeMode.exe_Btn)
            Assert.True(f.btnNo1.Visible)

            Kiosk.Raise(f.btnNo1, "OnClick")
            Assert.Contains(k.Messages, Function(m) m.StartsWith("試用回数を超えました。"))
            Assert.True(f.currentExeMode.exe_Main)
        End Using
    End Sub

    ''' <summary>
    ''' A 3 by 2 grid shows btnNo1 to btnNo6 and hides btnNo7, over a background in the menu colour
    ''' placed at the form's origin.
    ''' </summary>
    <Fact>
    Public Sub ButtonMenuShowsGridAndAnswerShade()
        Using k As New Kiosk
            Dim f As Form1 = k.Start()
            f.nudBtnMatricesX.Value = 3
            f.nudBtnMatricesY.Value = 2
            f.nudMenuBackR.Value = 10
            f.nudMenuBackG.Value = 20
            f.nudMenuBackB.Value = 30
            Kiosk.Raise(f.btnExeBtnMatrix, "OnClick")
            Assert.Equal(Color.FromArgb(10, 20, 30), f.pbx_Back.BackColor)
            Assert.Equal(Point.Empty, f.pbx_Back.Location)
            Dim shown As Button() = {f.btnNo1, f.btnNo2, f.btnNo3, f.btnNo4, f.btnNo5, f.btnNo6}
            Assert.All(shown, Sub(b) Assert.True(b.Visible))
            Assert.False(f.btnNo7.Visible)
            Assert.Equal(f.infoBtn(5).txt_Btn, f.btnNo6.Text)
            ' btnNo4 lies wholly to the right of btnNo1, so it sits in another column.
            Assert.True(f.btnNo1.Left > 0 And f.btnNo4.Left > f.btnNo1.Right)

            ' Switches the button faces to their answer text and answer shade.
            f.DispBtn(True, False, True)
            Assert.Equal(f.infoBtn(5).txt_Answer, f.btnNo6.Text)
            Assert.Equal(Color.FromArgb(128, 0, 0), f.btnNo6.BackColor)

            ' The probe reads btnNo1's colour one second into answerBtn(0), which runs on the test
            ' thread, so the answer shade must still be shown that long into the call.
            Dim seen As Color
            Dim probe As New Threading.Thread(Sub()
                                                  Threading.Thread.Sleep(1000)
                                                  seen = f.btnNo1.BackColor
                                              End Sub)
            probe.Start()
            f.answerBtn(0)
            probe.Join()
            Assert.Equal(Color.FromArgb(128, 0, 0), seen)
        End Using
    End Sub

    ''' <summary>
    ''' With Kiosk's local SMTP server, the label names the recipient and one mail with that To
    ''' header lands in the mailbox. Pointing the port at a closed one gives the failure text.
    ''' </summary>
    <Fact>
    Public Sub MailTestTellsSentOrFailed()
        Using k As New Kiosk
            Dim box As String = k.StartWithMail()
            Dim f As Form1 = k.Form
            Kiosk.Raise(f.btnMailSend, "OnClick")
            Assert.Contains("staff@example.com", f.lblMes_mail.Text)
            Assert.Contains("To: staff@example.com", File.ReadAllText(Directory.GetFiles(box).Single()))

            ' FreePort returns a port that was just released, so nothing listens there.
            f.nudMailPort.Value = Kiosk.FreePort()
            Kiosk.Raise(f.btnMailSend, "OnClick")
            Assert.Equal("送信に失敗しました", f.lblMes_mail.Text)
        End Using
    End Sub

    ''' <summary>
    ''' A test upload leaves one file in the FTP folder and the label shows its name. The folder
    ''' check then lists that file in a message, and a nonexistent folder gives the failure text.
    ''' </summary>
    <Fact>
    Public Sub FtpTestUploadsAndFolderListShowsIt()
        Using k As New Kiosk
            Dim folder As String = k.StartWithFtp()
            Dim f As Form1 = k.Form
            Kiosk.Raise(f.btnSendFTP, "OnClick")
            Dim uploaded As String = Path.GetFileName(Directory.GetFiles(folder).Single())
            Assert.Contains(uploaded, f.lblMes_FTP.Text)

            Kiosk.Raise(f.btnCheckFolderFTP, "OnClick")
            Assert.Contains(k.Messages, Function(m) m.Contains(uploaded))

            f.tbxSaverFolder.Text = "missing"
            Kiosk.Raise(f.btnCheckFolderFTP, "OnClick")
            Assert.StartsWith("フォルダー確認失敗", f.lblMes_FTP.Text)
        End Using
    End Sub

    ''' <summary>
    ''' With old1 to old3 aged one to three days and a limit of 2, a timer shot adds one new JPEG,
    ''' named in lblMes_cam. Only the newest old file, old1, survives.
    ''' </summary>
    <Fact>
    Public Sub TimerShotSavesJpegAndKeepsNewest()
        Using k As New Kiosk
            Dim f As Form1 = k.Start()
            k.OldJpegs("img")
            f.nudSaveJpegNum.Value = 2
            Kiosk.Raise(f.Timer2, "OnTick")
            Assert.Equal({f.lblMes_cam.Text, "old1.jpg"}, Directory.GetFiles(Path.Combine(k.Dir, "img")).Select(AddressOf Path.GetFileName).OrderBy(Function(n) n))

            ' Frames reach the picture boxes on the UI thread only, and the one before is released.
            Dim shown As Image = f.pbxImg2.Image
            ' Without pumping messages for 600 ms the picture must not change, which shows that
            ' frames are set only through the UI thread. Pumping then replaces it within 5
            ' seconds, and the replaced image is disposed, which makes its Width throw.
            Threading.Thread.Sleep(600)
            Assert.Same(shown, f.pbxImg2.Image)
            Dim limit As DateTime = Now.AddSeconds(5)
            Do While f.pbxImg2.Image Is shown AndAlso Now < limit
                Application.DoEvents()
            Loop
            Assert.NotSame(shown, f.pbxImg2.Image)
            Assert.Throws(Of ArgumentException)(Function() shown.Width)

            ' A single shot with a zero interval leaves Timer2 off.
            f.nudIntervalCam.Value = 0
            Kiosk.Raise(f.btnSingleShot, "OnClick")
            Assert.False(f.Timer2.Enabled)
        End Using
    End Sub

    ''' <summary>
    ''' Palette choices come from the Color_j.col that Kiosk copies: index 2 is blue, 3 white and 1
    ''' green. The answer background is drawn darker, here 64 in the green against 128.
    ''' </summary>
    <Fact>
    Public Sub PaletteChoiceIsShown()
        Using k As New Kiosk
            Dim f As Form1 = k.Start()
            f.lbxFontColor.SelectedIndex = 2
            Assert.Equal(Color.FromArgb(0, 0, 255), f.lblFontColor.BackColor)
            f.lbxBtnTextCol.SelectedIndex = 3
            Assert.Equal(Color.FromArgb(255, 255, 255), f.tbxText_Answer.ForeColor)
            f.lbxBtnBackCol.SelectedIndex = 1
            Assert.Equal(Color.FromArgb(0, 128, 0), f.tbxTxt_Btn.BackColor)
            Assert.Equal(Color.FromArgb(0, 64, 0), f.tbxText_Answer.BackColor)

            Dim err As String = ""
            ' The Title and Original lines do not become entries; only the A and B rows do.
            Assert.True(f.loadColorData_expand("Title,t" & vbCrLf & "Original,True" & vbCrLf & "A,10,20,30" & vbCrLf & "B,40,50,60", err))
            Assert.Equal({"A", "B"}, f.infoColor.Select(Function(c) c.Name))
            Assert.Equal(CByte(&H60), f.infoColor(1).RGB.B)
        End Using
    End Sub

    ''' <summary>
    ''' A sound chosen in button-setting mode for btnNo3 is saved with infoBtn(2) and survives
    ''' closing and restarting, while infoBtn(0) stays at 0.
    ''' </summary>
    <Fact>
    Public Sub ChosenSoundIsSavedForThatButtonOnly()
        Using k As New Kiosk
            Dim f As Form1 = k.Start()
            f.setLocationGbx(New Form1.ExeMode With {.setting_Btn = True})
            Kiosk.Raise(f.btnNo3, "OnClick")
            f.lbxSoundAnswer.SelectedIndex = 2
            Kiosk.Raise(f.btnEntry, "OnClick")
            f.Close()

            f = k.Start()
            Assert.Equal(2S, f.infoBtn(2).sound)
            Assert.Equal(0S, f.infoBtn(0).sound)
        End Using
    End Sub
End Class
