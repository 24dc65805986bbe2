Imports System.Text
Imports System.Threading

Partial Public Class Form1
    Inherits Form

    'ローカル変数

    Public Sub answerBtn(ByVal btnNo As Short)


        ' Each channel of the button's back colour is multiplied by offset_backCol_Answer, so a
        ' factor of 0.5 would turn (200, 100, 50) into (100, 50, 25). Color.FromArgb throws if a
        ' product falls outside 0 to 255.
        Dim ansCol As Color = Color.FromArgb(infoBtn(btnNo).backCol.R * offset_backCol_Answer,
                                             infoBtn(btnNo).backCol.G * offset_backCol_Answer,
                                             infoBtn(btnNo).backCol.B * offset_backCol_Answer)

        ' The stored sound is the lbxSoundAnswer index. Values 1 to 5 pick a system sound, and 0
        ' or any other value plays nothing.
        Select Case infoBtn(btnNo).sound
            Case 1
                System.Media.SystemSounds.Asterisk.Play()
            Case 2
                System.Media.SystemSounds.Beep.Play()
            Case 3
                System.Media.SystemSounds.Exclamation.Play()
            Case 4
                System.Media.SystemSounds.Hand.Play()
            Case 5
                System.Media.SystemSounds.Question.Play()
            Case Else
        End Select

        btnMenu(btnNo).BackColor = ansCol
        btnMenu(btnNo).Text = infoBtn(btnNo).txt_Answer

        ' Sleep blocks the calling thread for 5 seconds, and the button's normal colour and text
        ' come back only after it returns.
        Thread.Sleep(5000)

        btnMenu(btnNo).BackColor = infoBtn(btnNo).backCol
        btnMenu(btnNo).Text = infoBtn(btnNo).txt_Btn
    End Sub


    Private Sub btnSettingBtn_Click(sender As Object, e As EventArgs) Handles btnSettingBtn.Click

        setBtnLocation(nudBtnMatricesX.Value, nudBtnMatricesY.Value)
        ' Each button is its grid cell shrunk by btnOffset on both sides. For example, a cell 200
        ' wide with btnOffset 0.1 gives 200 * (1 - 0.2) = 160.
        infoBtn_Size = New Size(btnArea.size.Width * (1 - btnOffset * 2), btnArea.size.Height * (1 - btnOffset * 2))

        If rbtnMenuBackImg.Checked Then
            ' Nothing catches an exception from Image.FromFile here, for example for an empty or
            ' missing path, so the handler ends before the mode switch below.
            pbx_Back.BackgroundImage = Image.FromFile(infoMenu.pathBackImg)
        Else
            pbx_Back.BackgroundImage = Nothing
            ' The three NumericUpDowns give the colour channels, and FromArgb needs each of them
            ' in 0 to 255.
            pbx_Back.BackColor = Color.FromArgb(nudMenuBackR.Value, nudMenuBackG.Value, nudMenuBackB.Value)

        End If

        ' ExeMode is a fresh local value whose flags all start False, so only setting_Btn reaches
        ' setLocationGbx as set.
        Dim em As ExeMode
        em.setting_Btn = True
        setLocationGbx(em)
        settingBtn_sub()


    End Sub


    ''' <summary>
    ''' Builds one font from the font list, the size box and lbxStyleBtn, where indexes 0 to 3 mean
    ''' regular, bold, italic and bold italic. It then gives that font to every menu button, moves
    ''' the settings group to its DispOff position and redraws the buttons. An exception, such as
    ''' lbxFontBtn having no selection (index -1), skips every remaining step without a message.
    ''' </summary>
    Public Sub settingBtn_sub()

        Dim fnt As Font
        Try
            Select Case lbxStyleBtn.SelectedIndex
                Case 0
                    fnt = New Font(listFont(lbxFontBtn.SelectedIndex), nudFontSizeBtn.Value)
                Case 1
                    fnt = New Font(listFont(lbxFontBtn.SelectedIndex), nudFontSizeBtn.Value, FontStyle.Bold)
                Case 2
                    fnt = New Font(listFont(lbxFontBtn.SelectedIndex), nudFontSizeBtn.Value, FontStyle.Italic)
                Case 3
                    fnt = New Font(listFont(lbxFontBtn.SelectedIndex), nudFontSizeBtn.Value, FontStyle.Bold Or FontStyle.Italic)
            End Select

            ' All NUM_BTN buttons share the same Font instance.
            For i As Short = 0 To NUM_BTN - 1
                btnMenu(i).Font = fnt
            Next

            gbxSettingMain.Location = locationGbx.DispOff
            DispBtn(True, True, False)

        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' 設定ファイルの作成
    ''' </summary>
    Public Sub saveMakeConf(ByRef str As String, csv As Boolean)
        '設定のデータを作成
        Dim sb As New StringBuilder
        ' The four text fields are held in these builders for each button. They are plain text
        ' when csv is True and encrypted with password_Conf otherwise.
        Dim sb_title As New StringBuilder
        Dim sb_atn As New StringBuilder
        Dim sb_btn As New StringBuilder
        Dim sb_Add As New StringBuilder
        ' str is the output. If an exception stops the build, str keeps the lines written so far,
        ' and the caller still gets them.
        str = ""

        Try
            ' Each button gives one line in the field order loadBtnData_expandSub reads:
            ' addtxt_mail (1), backColNo (2), location (3-4), size (5-6), sound (7), textColNo
            ' (8), title, answer, button text and address (9-12), back RGB (13-15) and text RGB
            ' (16-18). The trailing comma adds an empty 19th field.
            For i As Short = 0 To infoBtn.Length - 1
                sb_title.Clear()
                sb_atn.Clear()
                sb_btn.Clear()
                sb_Add.Clear()

                If csv = True Then
                    sb_title.Append(infoBtn(i).title)
                    sb_atn.Append(infoBtn(i).txt_Answer)
                    sb_btn.Append(infoBtn(i).txt_Btn)
                    sb_Add.Append(infoBtn(i).mailAddress)
                Else
                    sb_title.Append(EncryptString(infoBtn(i).title, password_Conf))
                    sb_atn.Append(EncryptString(infoBtn(i).txt_Answer, password_Conf))
                    sb_btn.Append(EncryptString(infoBtn(i).txt_Btn, password_Conf))
                    sb_Add.Append(EncryptString(infoBtn(i).mailAddress, password_Conf))

                End If
                ' The prefix "infoBtn(i)" is how load_expand recognises a button line. It strips
                ' the first 8 characters and the ")" to get the index back.
                str &= "infoBtn(" & i & "),"
                str &= infoBtn(i).addtxt_mail & ","
                str &= infoBtn(i).backColNo & ","
                str &= infoBtn(i).info.location.X & ","
                str &= infoBtn(i).info.location.Y & ","
                str &= infoBtn(i).info.size.Width & ","
                str &= infoBtn(i).info.size.Height & ","
                str &= infoBtn(i).sound & ","
                str &= infoBtn(i).textColNo & ","
                str &= sb_title.ToString & ","
                str &= sb_atn.ToString & ","
                str &= sb_btn.ToString & ","
                str &= sb_Add.ToString & ","
                str &= infoBtn(i).backCol.R & ","
                str &= infoBtn(i).backCol.G & ","
                str &= infoBtn(i).backCol.B & ","
                str &= infoBtn(i).textCol.R & ","
                str &= infoBtn(i).textCol.G & ","
                str &= infoBtn(i).textCol.B & "," & vbCrLf
            Next

            ' The remaining lines are "key,value" pairs that load_expand matches by exact key
            ' text, so renaming a key here breaks loading of that value.
            str &= "lbxSoundAnswer," & lbxSoundAnswer.SelectedIndex & vbCrLf

            str &= "nudBtnMatricesX," & nudBtnMatricesX.Value & vbCrLf
            str &= "nudBtnMatricesY," & nudBtnMatricesY.Value & vbCrLf
            str &= "lbxFontBtn," & lbxFontBtn.SelectedIndex & vbCrLf
            str &= "lbxStyleBtn," & lbxStyleBtn.SelectedIndex & vbCrLf
            str &= "nudFontSizeBtn," & nudFontSizeBtn.Value & vbCrLf

            sb.Clear()
            If csv = True Then
                sb.Append(tbxTelop.Text)
            Else
                sb.Append(EncryptString(tbxTelop.Text, password_Conf))
            End If
            str &= "tbxTelop," & sb.ToString & vbCrLf

            str &= "lbxFontColor," & lbxFontColor.SelectedIndex & vbCrLf
            str &= "lbxFont," & lbxFont.SelectedIndex & vbCrLf
            str &= "lbxStyle," & lbxStyle.SelectedIndex & vbCrLf
            str &= "nudFontSize," & nudFontSize.Value & vbCrLf
            ' These five camera values are written again further down. load_expand then sets each
            ' of these controls twice, with the same value both times.
            str &= "nudIntervalCam," & nudIntervalCam.Value & vbCrLf
            str &= "nudTimeAVI," & nudTimeAVI.Value & vbCrLf
            str &= "nudSaveMAilJpegNum," & nudSaveMAilJpegNum.Value & vbCrLf
            str &= "nudSaveJpegNum," & nudSaveJpegNum.Value & vbCrLf
            str &= "nudSaveAviNum," & nudSaveAviNum.Value & vbCrLf

            str &= "tbxAddress_FTP," & tbxAddress_FTP.Text & vbCrLf
            str &= "tbxUserName_FTP," & tbxUserName_FTP.Text & vbCrLf
            ' With csv True, the FTP password is written as typed. On load, a value that decrypts
            ' to "" is taken as it stands.
            str &= "tbxPassWord_FTP," & If(csv, tbxPassWord_FTP.Text, EncryptString(tbxPassWord_FTP.Text, password_Conf)) & vbCrLf
            str &= "tbxSaverFolder," & tbxSaverFolder.Text & vbCrLf

            ' Boolean values are written as "True" or "False", which CBool in load_expand reads
            ' back.
            str &= "rbtnFTP_ActiveMode," & rbtnFTP_ActiveMode.Checked & vbCrLf
            str &= "rbtnTFP_PassiveMode," & rbtnFTP_PassiveMode.Checked & vbCrLf
            str &= "rbtnFTP_AsciiMode," & rbtnFTP_AsciiMode.Checked & vbCrLf
            str &= "rbtnFTP_BinaryMode," & rbtnFTP_BinaryMode.Checked & vbCrLf

            str &= "tbxMail_ToAddress," & tbxMail_ToAddress.Text & vbCrLf
            str &= "tbxMail_FromAddress," & tbxMail_FromAddress.Text & vbCrLf

            sb.Clear()
            If csv = True Then
                sb.Append(tbxMailTitle.Text)
            Else
                sb.Append(EncryptString(tbxMailTitle.Text, password_Conf))
            End If
            str &= "tbxMailTitle," & sb.ToString & vbCrLf
            str &= "lbxMailImgSize," & lbxMailImgSize.SelectedIndex & vbCrLf
            str &= "tbxMailPassWord," & If(csv, tbxMailPassWord.Text, EncryptString(tbxMailPassWord.Text, password_Conf)) & vbCrLf
            str &= "nudMailPort," & nudMailPort.Value & vbCrLf
            str &= "tbxMail_SMTP," & tbxMail_SMTP.Text & vbCrLf
            str &= "cbxMail_time," & cbxMail_time.Checked & vbCrLf
            str &= "tbxMail_FromName," & tbxMail_FromName.Text & vbCrLf

            ' The key is spelled lbxListCam while the control is cbxListCam, and load_expand uses
            ' the same key.
            str &= "lbxListCam," & cbxListCam.SelectedIndex & vbCrLf
            str &= "nudIntervalCam," & nudIntervalCam.Value & vbCrLf
            str &= "nudTimeAVI," & nudTimeAVI.Value & vbCrLf
            str &= "nudSaveMAilJpegNum," & nudSaveMAilJpegNum.Value & vbCrLf
            str &= "nudSaveJpegNum," & nudSaveJpegNum.Value & vbCrLf
            str &= "nudSaveAviNum," & nudSaveAviNum.Value & vbCrLf

            str &= "passWord_Setting," & If(csv, passWord_Setting, EncryptString(passWord_Setting, password_Conf)) & vbCrLf

            ' These four keys do not match their control names, and load_expand maps each key back
            ' to the control it reads here.
            str &= "btnTimer_NoAction," & rbtnTimer_NoMail.Checked & vbCrLf
            str &= "rbtnMenu_Img," & rbtnMenu_ImgMail.Checked & vbCrLf
            str &= "rbtnMenu_NoImg," & rbtnMenu_NoImgMail.Checked & vbCrLf
            str &= "rbtnTimer_ImgMail," & rbtnTimer_ImgMail.Checked & vbCrLf

            str &= "rbtnMenuBackImg," & rbtnMenuBackImg.Checked & vbCrLf

            sb.Clear()
            If csv = True Then
                sb.Append(infoMenu.pathBackImg)
            Else
                sb.Append(EncryptString(infoMenu.pathBackImg, password_Conf))
            End If
            ' The menu image path is encrypted unless csv is True. On load, an undecryptable value
            ' leaves the path empty.
            str &= "infoMenu.pathBackImg," & sb.ToString & vbCrLf

            str &= "rbtnMenuBackRGB," & rbtnMenuBackRGB.Checked & vbCrLf

            str &= "nudMenuBackR," & nudMenuBackR.Value & vbCrLf
            str &= "nudMenuBackG," & nudMenuBackG.Value & vbCrLf
            str &= "nudMenuBackB," & nudMenuBackB.Value & vbCrLf

            str &= "cbxOutputBtnLog," & cbxOutputBtnLog.Checked & vbCrLf
            str &= "nudAnswerRespons," & nudAnswerRespons.Value & vbCrLf

            ' No case in load_expand handles these "lic." keys, so loading ignores them.
            str &= "lic.SoftWareName," & _license.SoftWareName & vbCrLf
            str &= "lic.Ver," & _license.Ver & vbCrLf
            str &= "lic.CopyLight," & _license.CopyLight & vbCrLf
            str &= "lic.isTrial," & _license.isTrial & vbCrLf
            str &= "lic.Trialcount," & _license.Trialcount & vbCrLf

        Catch ex As Exception
        End Try
        '保存処理終了
    End Sub


End Class
