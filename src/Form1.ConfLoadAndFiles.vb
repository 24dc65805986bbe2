' Reads and writes the application's settings as text. load_expand walks "key,value" lines and
' puts each value into a form control or field. It hands "infoBtn(n)" lines to
' loadBtnData_expandSub. loadColorData_expand rebuilds the colour table and colour lists from a
' separate colour text. The file helpers read and write whole files as Shift_JIS, and the
' encrypted variants pass the whole text through EncryptString or DecryptString. Those two derive
' the key and IV from a password through GenerateKeyFromPassword on every call, and they report
' failure as an empty string rather than throwing.
Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

Imports System.Runtime.InteropServices
Imports Microsoft.VisualBasic.FileIO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' 設定加算読み込み
    ''' </summary>
    Public Function load_expand(str As String) As Boolean

        ' Each line is one setting; a trailing newline leaves an empty last line, which matches no
        ' key below and is skipped.
        Dim BufStr() As String = Split(str, vbNewLine)
        Try
            Dim buf() As String
            ' The counter is Int16, so text with more than 32768 lines overflows, lands in the
            ' Catch and returns False.
            For num As Int16 = 0 To BufStr.Length - 1
                Select Case CShort(Math.Round(10 * num / BufStr.Length))
                    Case 0
                        ProgressBar1.Value = 16
                    Case 1
                        ProgressBar1.Value = 32
                    Case 2
                        ProgressBar1.Value = 48
                    Case 3
                        ProgressBar1.Value = 64
                    Case 4
                        ProgressBar1.Value = 80
                    Case 5
                        ProgressBar1.Value = 96
                    Case 6
                        ProgressBar1.Value = NUM_BTN

                End Select
                ' Lets the form repaint the bar during the loop; queued UI events can also run
                ' here, between settings.
                System.Windows.Forms.Application.DoEvents()
                buf = Split(BufStr(num), ",")
                ' "infoBtn(" is 8 characters, so "infoBtn(12)" becomes "12)" and then "12". The
                ' whole split line goes to the button loader, and its Boolean result is not
                ' checked.
                If buf(0).Contains("infoBtn(") Then
                    buf(0) = buf(0).Remove(0, 8)
                    buf(0) = buf(0).Replace(")", "")
                    loadBtnData_expandSub(buf, CShort(Integer.Parse(buf(0))))

                Else
                    ' Unknown keys fall through silently. A known key with no value after a comma
                    ' makes buf(1) throw, which ends the whole load with False.
                    Select Case buf(0)
                        Case "lbxFontBtn"
                            lbxFontBtn.SelectedIndex = Integer.Parse(buf(1))
                        Case "lbxStyleBtn"
                            lbxStyleBtn.SelectedIndex = Integer.Parse(buf(1))
                        Case "nudFontSizeBtn"
                            nudFontSizeBtn.Value = Integer.Parse(buf(1))
                        Case "lbxSoundAnswer"
                            lbxSoundAnswer.SelectedIndex = Integer.Parse(buf(1))
                        Case "nudBtnMatricesX"
                            nudBtnMatricesX.Value = Integer.Parse(buf(1))
                        Case "nudBtnMatricesY"
                            nudBtnMatricesY.Value = Integer.Parse(buf(1))


                        Case "tbxMail_ToAddress"
                            tbxMail_ToAddress.Text = buf(1)
                        Case "tbxMail_FromAddress"
                            tbxMail_FromAddress.Text = buf(1)
                        Case "tbxMailTitle"
                            ' Only the mail title, the telop text, the menu image path and the
                            ' passwords are encrypted here; the other values are read as plain
                            ' text. A plain value containing a comma is cut at the first comma,
                            ' while Base64 ciphertext never contains one.
                            tbxMailTitle.Text = DecryptString(buf(1), password_Conf)
                        Case "lbxMailImgSize"
                            lbxMailImgSize.SelectedIndex = Integer.Parse(buf(1))
                        Case "tbxMailPassWord"
                            ' A password that does not decrypt is one saved in plain text before.
                            str = DecryptString(buf(1), password_Conf)
                            tbxMailPassWord.Text = If(str = "", buf(1), str)
                        Case "nudMailPort"
                            nudMailPort.Value = Integer.Parse(buf(1))
                        Case "tbxMail_SMTP"
                            tbxMail_SMTP.Text = buf(1)
                        Case "cbxMail_time"
                            cbxMail_time.Checked = CBool(buf(1))
                        Case "tbxMail_FromName"
                            tbxMail_FromName.Text = buf(1)


                        Case "lbxListCam"
                            ' This inner Try keeps the load going when the stored index is beyond
                            ' the current camera list by selecting the first entry. With an empty
                            ' list the fallback throws as well and ends the load.
                            Try
                                cbxListCam.SelectedIndex = Integer.Parse(buf(1))
                            Catch ex As Exception
                                cbxListCam.SelectedIndex = 0
                            End Try

                        Case "nudIntervalCam"
                            nudIntervalCam.Value = Integer.Parse(buf(1))
                        Case "nudTimeAVI"
                            nudTimeAVI.Value = Integer.Parse(buf(1))
                        Case "nudSaveMAilJpegNum"
                            nudSaveMAilJpegNum.Value = Integer.Parse(buf(1))
                        Case "nudSaveJpegNum"
                            nudSaveJpegNum.Value = Integer.Parse(buf(1))
                        Case "nudSaveAviNum"
                            nudSaveAviNum.Value = Integer.Parse(buf(1))

                        Case "tbxAddress_FTP"
                            tbxAddress_FTP.Text = buf(1)
                        Case "tbxUserName_FTP"
                            tbxUserName_FTP.Text = buf(1)
                        Case "tbxPassWord_FTP"
                            str = DecryptString(buf(1), password_Conf)
                            tbxPassWord_FTP.Text = If(str = "", buf(1), str)
                        Case "tbxSaverFolder"
                            tbxSaverFolder.Text = buf(1)
                        Case "rbtnFTP_ActiveMode"
                            rbtnFTP_ActiveMode.Checked = CBool(buf(1))
                        Case "rbtnFTP_AsciiMode"
                            rbtnFTP_AsciiMode.Checked = CBool(buf(1))
                        Case "rbtnFTP_BinaryMode"
                            rbtnFTP_BinaryMode.Checked = CBool(buf(1))
                        ' The key keeps the name that saved tm.conf files hold.
                        Case "rbtnTFP_PassiveMode"
                            rbtnFTP_PassiveMode.Checked = CBool(buf(1))


                        Case "tbxTelop"
                            ' There is no plain-text fallback here, so a value that does not
                            ' decrypt leaves the telop empty.
                            tbxTelop.Text = DecryptString(buf(1), password_Conf)
                        Case "lbxFont"
                            lbxFont.SelectedIndex = Integer.Parse(buf(1))
                        Case "lbxStyle"
                            lbxStyle.SelectedIndex = Integer.Parse(buf(1))
                        Case "nudFontSize"
                            nudFontSize.Value = Integer.Parse(buf(1))
                        Case "lbxFontColor"
                            lbxFontColor.SelectedIndex = Integer.Parse(buf(1))
                        Case "passWord_Setting"
                            str = DecryptString(buf(1), password_Conf)
                            passWord_Setting = If(str = "", buf(1), str)

                        Case "btnTimer_NoAction"
                            rbtnTimer_NoMail.Checked = CBool(buf(1))
                        Case "rbtnMenu_Img"
                            rbtnMenu_ImgMail.Checked = CBool(buf(1))
                        Case "rbtnMenu_NoImg"
                            rbtnMenu_NoImgMail.Checked = CBool(buf(1))
                        Case "rbtnTimer_ImgMail"
                            rbtnTimer_ImgMail.Checked = CBool(buf(1))
                        Case "infoMenu.pathBackImg"
                            ' A path that does not decrypt becomes "", and Path.GetFileName("")
                            ' returns "", so the label is cleared too.
                            str = DecryptString(buf(1), password_Conf)
                            infoMenu.pathBackImg = str
                            lblbtnMenuBackImg.Text = Path.GetFileName(str)


                        Case "rbtnMenuBackImg"
                            rbtnMenuBackImg.Checked = CBool(buf(1))
                        Case "rbtnMenuBackRGB"
                            rbtnMenuBackRGB.Checked = CBool(buf(1))
                        Case "nudMenuBackR"
                            nudMenuBackR.Value = Integer.Parse(buf(1))
                        Case "nudMenuBackG"
                            nudMenuBackG.Value = Integer.Parse(buf(1))
                        Case "nudMenuBackB"
                            nudMenuBackB.Value = Integer.Parse(buf(1))

                        Case "cbxOutputBtnLog"
                            cbxOutputBtnLog.Checked = CBool(buf(1))

                        Case "nudAnswerRespons"
                            nudAnswerRespons.Value = Integer.Parse(buf(1))
                    End Select


                End If

            Next
        Catch ex As Exception
            ' The Finally block still runs before this Return.
            ProgressBar1.Visible = False
            Return False
        Finally
            '表示の復元
            lblTelop.AutoSize = True
            ' Runs on both the success and the failure path.
            lblTelop.Location = New Point(0, 0)
        End Try
        ProgressBar1.Visible = False
        Return True

    End Function
    ''' <summary>
    ''' Field layout: 1 = addtxt_mail; 2 = background colour number; 3–6 = location and size; 7 =
    ''' sound; 8 = text colour number; 9–12 = encrypted texts; 13–15 and 16–18 = custom background
    ''' and text RGB. Any parse or index error returns False.
    ''' </summary>
    Public Function loadBtnData_expandSub(buf() As String, Index As Short) As Boolean
        Try
            ' change is set first, so a line that fails part-way still marks the button changed
            ' and keeps the fields assigned before the failure.
            infoBtn(Index).change = True
            infoBtn(Index).addtxt_mail = CBool(buf(1))
            infoBtn(Index).backColNo = CShort(Integer.Parse(buf(2)))
            ' A number of 0 or more indexes infoColor, which must already hold that entry. A value
            ' of -1 or less takes the custom RGB from fields 13–15, so "-1" with "255,0,0" gives
            ' red. Components outside 0–255 make Color.FromArgb throw.
            If -1 < infoBtn(Index).backColNo Then

                infoBtn(Index).backCol = Color.FromArgb(infoColor(Integer.Parse(buf(2))).RGB.R, infoColor(Integer.Parse(buf(2))).RGB.G, infoColor(Integer.Parse(buf(2))).RGB.B)
            Else

                infoBtn(Index).backCol = Color.FromArgb(Integer.Parse(buf(13)), Integer.Parse(buf(14)), Integer.Parse(buf(15)))
            End If
            infoBtn(Index).info.location.X = Integer.Parse(buf(3))
            infoBtn(Index).info.location.Y = Integer.Parse(buf(4))
            infoBtn(Index).info.size.Width = Integer.Parse(buf(5))
            infoBtn(Index).info.size.Height = Integer.Parse(buf(6))
            infoBtn(Index).sound = CShort(Integer.Parse(buf(7)))
            infoBtn(Index).textColNo = CShort(Integer.Parse(buf(8)))


            ' Same rule as the background, using fields 16–18 for the custom text colour.
            If -1 < infoBtn(Index).textColNo Then
                infoBtn(Index).textCol = Color.FromArgb(infoColor(Integer.Parse(buf(8))).RGB.R, infoColor(Integer.Parse(buf(8))).RGB.G, infoColor(Integer.Parse(buf(8))).RGB.B)
            Else
                infoBtn(Index).textCol = Color.FromArgb(Integer.Parse(buf(16)), Integer.Parse(buf(17)), Integer.Parse(buf(18)))
            End If
            ' Each of these four texts yields "" if it does not decrypt, with no fallback to the
            ' raw field.
            infoBtn(Index).title = DecryptString(buf(9), password_Conf)
            infoBtn(Index).txt_Answer = DecryptString(buf(10), password_Conf)
            infoBtn(Index).txt_Btn = DecryptString(buf(11), password_Conf)
            infoBtn(Index).mailAddress = DecryptString(buf(12), password_Conf)
        Catch ex As Exception
            Return False
        End Try

        Return True
    End Function
    ''' <summary>
    ''' Runs two passes: the first counts colour lines and reads the Original flag, and the second
    ''' sizes infoColor and fills it. Names go into the three colour lists. ErrorMes is empty unless
    ''' an exception occurs.
    ''' </summary>
    Public Function loadColorData_expand(ByVal str As String, ByRef ErrorMes As String) As Boolean
        '拡張読み込み処理
        'エラーメッセージ初期化
        ErrorMes = ""

        Dim BufStr() As String = Split(str, vbNewLine)
        Dim buf() As String
        Dim num As Int16
        Dim newFlag As Boolean = False
        Dim numNew As Int16 = 0
        Try

            ' The first pass ends at the first line with at most two fields, such as a trailing
            ' empty line.
            For num = 0 To BufStr.Length - 1
                buf = Split(BufStr(num), ",")
                Select Case buf(0)
                    Case "Title"
                        Dim Title As String = buf(1)
                    Case "Original"
                        ' Only "True" or "TRUE" enables the rebuild. Lowercase "true", or no
                        ' Original line, leaves infoColor and the lists untouched and still
                        ' returns True.
                        If "True" = buf(1) Or "TRUE" = buf(1) Then
                            newFlag = True
                        End If
                    Case Else
                        If buf.Length <= 2 Then
                            num -= 1
                            Exit For
                        End If
                        ' A line is counted only with four or more fields and a non-empty third
                        ' field. The second pass writes at index numNew into the array sized from
                        ' this count, so both passes must accept the same lines.
                        If 3 < buf.Length Then
                            If "" <> buf(2) Then
                                numNew += 1
                            End If
                        End If
                End Select
            Next
            If newFlag Then
                ' With no counted entries this is an empty array, and infoColor_Org_Index stays 0.
                ' The loop below reads every line, so Title and Original may come before the colours.
                ReDim infoColor(numNew - 1)
                infoColor_Org_Index = 0
                numNew = 0
                For num = 0 To BufStr.Length - 1
                    buf = Split(BufStr(num), ",")
                    Select Case buf(0)
                        Case "Title"
                        Case "Original"
                        Case Else
                            If newFlag Then
                                ' The second pass stops at the first line with fewer than four
                                ' fields.
                                If buf.Length < 4 Then
                                    Exit For
                                End If
                                infoColor(numNew).Org = True
                                infoColor(numNew).Name = buf(0)
                                ' Values are hex: "FF" gives 255 and "1A" gives 26. "100" is 256,
                                ' which overflows CByte, is caught and is reported as the error
                                ' below.
                                infoColor(numNew).RGB.R = CByte(Convert.ToInt32(buf(1), 16))
                                infoColor(numNew).RGB.G = CByte(Convert.ToInt32(buf(2), 16))
                                infoColor(numNew).RGB.B = CByte(Convert.ToInt32(buf(3), 16))
                            End If
                            '色コンボボックス項目追加
                            lbxFontColor.Items.Add(buf(0))
                            ' Items are appended without clearing, so a second call adds every
                            ' name again.
                            lbxBtnTextCol.Items.Add(buf(0))
                            lbxBtnBackCol.Items.Add(buf(0))
                            numNew += 1
                    End Select
                Next
                ' Records how many colours came from the file.
                infoColor_Org_Index = numNew

            End If

        Catch ex As Exception
            ' Any exception ends here with False; colours and list items added before it remain.
            ErrorMes = "システム　エラー"
            Return False
        End Try


        Return True

    End Function
    '-----------------------------------------------------
    '設定情報を暗号化して保存
    Public Function saveConf_Encry(ByVal path As String, ByVal str As String, ByVal passWord As String) As Boolean

        Dim swr As StreamWriter = Nothing
        Dim sbrSave As New System.Text.StringBuilder

        Try
            ' False means the file is overwritten, not appended to. Base64 text is plain ASCII, so
            ' Shift_JIS encoding does not alter it.
            swr = New StreamWriter(path, False, Encoding.GetEncoding("Shift_Jis"))

            ' If encryption fails, an empty line is written and True is still returned.
            sbrSave.Append(EncryptString(str, passWord))
            ' WriteLine adds a newline; Convert.FromBase64String ignores whitespace, so
            ' loadConf_Encry still decodes the text intact.
            swr.WriteLine(sbrSave)
            swr.Close()

        Catch ex As Exception
            '例外エラー
            If swr IsNot Nothing Then swr.Dispose()
            Return False
        End Try

        Return True
    End Function

    '-----------------------------------------------------
    '暗号化設定を読み込む
    Public Function loadConf_Encry(ByVal path As String, ByRef str As String, ByVal passWord As String) As Boolean

        'loadDataでSetting全体を読み込み
        '複合後にそれぞれの処理

        If loadData(path, str) = True Then
            ' A wrong password or damaged file yields "" here while the function still returns
            ' True, so callers must check for an empty result.
            str = DecryptString(str, passWord)
        Else
            Return False
        End If
        Return True

    End Function
    '-----------------------------------------------------
    '設定情報を読み込む（暗号化は行わない）
    Public Function loadData(ByVal Filepath As String, ByRef str As String) As Boolean

        Try
            ' ReadToEnd returns the whole file, including any trailing newline written by saveData
            ' or saveConf_Encry.
            Dim reader As New StreamReader(Filepath, System.Text.Encoding.GetEncoding("Shift_Jis"))
            str = reader.ReadToEnd()
            reader.Close()
        Catch ex As Exception
            '例外エラー
            Return False
        End Try
        Return True
    End Function

    '-----------------------------------------------------
    '設定情報を保存（暗号化は行わない）
    Public Function saveData(ByVal Filepath As String, ByVal str As String) As Boolean

        Try
            ' Overwrites the file. The trailing newline from WriteLine becomes an empty last line,
            ' which load_expand ignores.
            Dim swr As New StreamWriter(Filepath, False, Encoding.GetEncoding("Shift_Jis"))
            swr.WriteLine(str)
            swr.Close()
        Catch ex As Exception
            '例外エラー
            Return False
        End Try
        Return True
    End Function
    '-----------------------------------------------------
    '暗号化関係
    '**************************************
    '*****************暗号化と復号化を行う関数
    Public Shared Function EncryptString _
    (ByVal sourceString As String, ByVal password As String) As String

        '空の文字列の場合は、暗号化も復号化もしない
        If sourceString = "" Then
            ' Empty input returns "", the same value a failure returns, so the two cannot be told
            ' apart.
            Return ""
        End If

        Try
            Dim rijndael As New RijndaelManaged()

            '初期化ベクトルとパスワードからキーを作成する
            Dim key As Byte() = Nothing
            Dim iv As Byte() = Nothing
            ' The key is derived again on every call, so each string costs 1000 derivation
            ' iterations; each button line decrypts four strings.
            GenerateKeyFromPassword(password, rijndael.KeySize, key, rijndael.BlockSize, iv)

            ' RijndaelManaged defaults to a 256-bit key, a 128-bit block, CBC mode and PKCS7
            ' padding, so this takes a 32-byte key and a 16-byte IV.
            rijndael.Key = key
            rijndael.IV = iv

            '文字列をバイト型配列に変換する
            Dim strBytes As Byte() = Encoding.UTF8.GetBytes(sourceString)

            '対称暗号化オブジェクトの作成
            Dim encryptor As ICryptoTransform = rijndael.CreateEncryptor()

            ' PKCS7 pads up to a multiple of 16 bytes: a 5-byte text becomes 16 bytes, or 24
            ' Base64 characters. A 16-byte text gains a whole extra block, becoming 32 bytes.
            Dim encBytes As Byte() = encryptor.TransformFinalBlock(strBytes, 0, strBytes.Length)
            encryptor.Dispose()

            'Base64文字列で返す
            Return System.Convert.ToBase64String(encBytes)

        Catch ex As Exception
            Return ""
        End Try



    End Function

    '暗号文を複合するための関数
    Public Shared Function DecryptString(ByVal sourceString As String, _
        ByVal password As String) As String

        '空の文字列の場合は、暗号化も復号化もしない
        If sourceString = "" Then
            Return ""
        End If

        Try
            Dim rijndael As New RijndaelManaged()

            'パスワードから共有キーと初期化ベクトルを作成
            Dim key As Byte() = Nothing
            Dim iv As Byte() = Nothing
            GenerateKeyFromPassword(password, rijndael.KeySize, key, rijndael.BlockSize, iv)

            rijndael.Key = key
            rijndael.IV = iv

            '文字列をバイト型配列に戻す
            Dim encBytes As Byte() = Convert.FromBase64String(sourceString)

            '対称暗号化オブジェクトの作成
            '（復号化に失敗すると例外CryptographicExceptionが発生）
            Dim decryptor As ICryptoTransform = rijndael.CreateDecryptor()

            ' A wrong key or altered data normally fails the padding check here, and the exception
            ' ends in the Catch.
            Dim strBytes As Byte() = decryptor.TransformFinalBlock(encBytes, 0, encBytes.Length)
            decryptor.Dispose()

            '文字列に戻す
            Return Encoding.UTF8.GetString(strBytes)

        Catch ex As Exception
            ' Callers treat "" as "not decryptable"; load_expand then falls back to the raw value
            ' for passwords.
            Return ""
        End Try

    End Function

    ''' <summary>
    ''' Derives the key and IV with PBKDF2 (Rfc2898DeriveBytes). Encryption and decryption must call
    ''' it with the same password and sizes to get the same bytes.
    ''' </summary>
    Private Shared Sub GenerateKeyFromPassword(ByVal password As String, _
            ByVal keySize As Integer, ByRef key As Byte(), _
            ByVal blockSize As Integer, ByRef iv As Byte())

        ' Exceptions are swallowed, and key and iv stay Nothing. Assigning Nothing to rijndael.Key
        ' then throws in the caller, which returns "".
        Try
            ' The salt is the UTF-8 bytes of this fixed string, and Rfc2898DeriveBytes requires at
            ' least 8 bytes. Any change to the string makes every saved encrypted value
            ' undecryptable.
            Dim saltValue As Byte() = _
                Encoding.UTF8.GetBytes("saltは必ず8バイト以上")
            Dim deriveBytes As New Rfc2898DeriveBytes( _
                password, saltValue)
            ' The iteration count is part of the derivation; changing it has the same effect as
            ' changing the salt.
            deriveBytes.IterationCount = 1000
            ' The key is taken first and the IV next from the same output stream, so swapping the
            ' two lines changes both values. Sizes are in bits: 256 \ 8 = 32 bytes and 128 \ 8 =
            ' 16 bytes.
            key = deriveBytes.GetBytes(keySize \ 8)
            iv = deriveBytes.GetBytes(blockSize \ 8)

        Catch ex As Exception

        End Try


    End Sub
End Class
