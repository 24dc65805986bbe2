''' <summary>Build, start and the jobs behind the start.</summary>
Public Class StartTests

    <Fact>
    Public Sub StartShowsMainMenuBehindLicenceAndKeepsSettings()
        Using k As New Kiosk
            Dim f As toolMessage.Form1 = k.Start()
            Assert.Contains("Ver.1.10", f.gbxMain.Text)
            Assert.Equal(8, f.lbxFontColor.Items.Count)
            Assert.Equal("赤", f.lbxBtnBackCol.Items(0))
            Assert.Contains("ライセンスファイル　エラー", k.Messages)
            ' Or evaluates all three flags, so the assertion holds only when none of the three
            ' buttons is enabled while the licence error stands.
            Assert.False(f.btnExeScreenSaver.Enabled Or f.btnExeBtnMatrix.Enabled Or f.btnSetting.Enabled)

            f.infoBtn(0).txt_Btn = "受付"
            f.tbxPassWord_FTP.Text = "ftp-secret"
            f.tbxMailPassWord.Text = "mail-secret"
            f.passWord_Setting = "4321"
            Dim conf As String = ""
            ' saveMakeConf fills conf through its argument; neither the two "-secret" values nor a
            ' plain "passWord_Setting,4321" entry may appear in the text.
            f.saveMakeConf(conf, False)
            Assert.DoesNotContain("-secret", conf)
            Assert.DoesNotContain("passWord_Setting,4321", conf)
            f.Close()
            ' Closing the form is what writes tm.conf into the kiosk folder.
            Assert.True(File.Exists(Path.Combine(k.Dir, "tm.conf")))
            ' The second start must get back the button text and all three passwords, even though
            ' they were not written as plain text.
            f = k.Start()
            Assert.Equal("受付", f.infoBtn(0).txt_Btn)
            Assert.Equal({"ftp-secret", "mail-secret", "4321"}, {f.tbxPassWord_FTP.Text, f.tbxMailPassWord.Text, f.passWord_Setting})
            ' load_expand still takes a plain "name,value" line ended by CRLF.
            f.load_expand("tbxPassWord_FTP,saved-plain" & vbCrLf)
            Assert.Equal("saved-plain", f.tbxPassWord_FTP.Text)
        End Using
    End Sub

    <Fact>
    Public Sub StartWithFewFontsLoadsSettings()
        Using k As New Kiosk
            Dim f As toolMessage.Form1 = k.Start()
            ' These choices are saved by the Close below, so the separate process reads them from
            ' tm.conf.
            f.cbxOutputBtnLog.Checked = True
            f.lbxFont.SelectedIndex = 0
            f.lbxFontBtn.SelectedIndex = 0
            f.Close()
            Dim log As String = Path.Combine(k.Dir, "FuzaiOk_Log.txt")
            File.Delete(log)
            ' fonts-noto-cjk's folder alone: fewer than 102 font families.
            File.WriteAllText(Path.Combine(k.Dir, "fonts.conf"), "<fontconfig><dir>/usr/share/fonts/opentype/noto</dir><cachedir>" & k.Dir & "</cachedir></fontconfig>")
            ' The built exe runs under mono in its own process, with the kiosk folder as working
            ' directory, so it finds that tm.conf.
            Dim psi As New ProcessStartInfo("mono", Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "toolMessage.exe")) With {.UseShellExecute = False, .WorkingDirectory = k.Dir}
            ' FONTCONFIG_FILE makes fontconfig use only the folder and cache listed in fonts.conf.
            psi.EnvironmentVariables("FONTCONFIG_FILE") = Path.Combine(k.Dir, "fonts.conf")
            Using p As Process = Process.Start(psi)
                Dim limit As DateTime = Now.AddSeconds(30)
                ' Polls every 200 ms for at most 30 seconds; a timeout simply leaves the log
                ' missing.
                Do Until File.Exists(log) OrElse Now > limit
                    Threading.Thread.Sleep(200)
                Loop
                ' The process is killed because only the log file is checked.
                p.Kill()
            End Using
            ' The log, switched on in tm.conf, is written once the settings are loaded.
            Assert.True(File.Exists(log))
        End Using
    End Sub

    <Fact>
    Public Sub ScreenSaverShowsPictureAndTelop()
        Using k As New Kiosk
            Dim f As toolMessage.Form1 = k.Start()
            f.tbxTelop.Text = "ようこそ"
            ' Index 2 must give pure blue, 0,0,255, as asserted below.
            f.lbxFontColor.SelectedIndex = 2
            f.setLocationGbx(New toolMessage.Form1.ExeMode With {.screenSaver = True})

            Assert.True(f.pbxImg.Visible)
            Assert.Equal(New Size(320, 240), f.pbxImg.Image.Size)
            Assert.Equal("ようこそ", f.lblTelop.Text)
            Assert.Equal(Color.FromArgb(0, 0, 255), f.lblTelop.ForeColor)
        End Using
    End Sub

    <Fact>
    Public Sub MailDeliversSubjectBodyAndPicture()
        Using k As New Kiosk
            Dim box As String = k.StartWithMail()
            Dim f As toolMessage.Form1 = k.Form
            f.tbxMailTitle.Text = "Visitor"
            Dim success, sent As Boolean

            ' The arguments are the message text, send mail, no FTP; success and sent come back
            ' through the last two arguments.
            f.exe_Mail_FTP_Dell("Reception", True, False, success, sent)
            Assert.True(success And sent)
            Dim mail As String = File.ReadAllText(Directory.GetFiles(box).Single())
            Assert.Contains("Subject: Visitor", mail)
            Assert.Contains("Reception", mail)
            Assert.Contains("image/jpeg", mail)

            ' A port with no server behind it, so sending must fail.
            f.nudMailPort.Value = Kiosk.FreePort()
            f.exe_Mail_FTP_Dell("Reception", True, False, success, sent)
            Assert.False(success)
        End Using
    End Sub

    <Fact>
    Public Sub FtpUploadsPictureAndOldestMailPicturesGo()
        Using k As New Kiosk
            Dim folder As String = k.StartWithFtp()
            Dim f As toolMessage.Form1 = k.Form
            k.OldJpegs("mail")
            ' Keep count 2: after the upload, only the new picture and old1.jpg may remain in the
            ' mail folder.
            f.nudSaveMAilJpegNum.Value = 2
            Dim success, sent As Boolean

            f.exe_Mail_FTP_Dell("x", False, True, success, sent)
            Assert.True(success)
            Dim uploaded As String = Path.GetFileName(Directory.GetFiles(folder).Single())
            ' Names are sorted, so the uploaded name must sort before old1.jpg.
            Assert.Equal({uploaded, "old1.jpg"}, Directory.GetFiles(Path.Combine(k.Dir, "mail")).Select(AddressOf Path.GetFileName).OrderBy(Function(n) n))
        End Using
    End Sub
End Class
