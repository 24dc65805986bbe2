Imports AForge.Video.DirectShow
Imports System.Drawing.Imaging
Imports System.Security.Permissions
Imports Microsoft.VisualBasic.ApplicationServices
Imports Microsoft.VisualBasic
Imports System.Xml.Serialization
Imports System.Threading
Imports System.Net.Mail
Imports System.IO
Imports System.Net
Imports AForge.Video

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Drives a screen saver and a camera-to-mail/FTP sender on this form. exeScreenSaver shows the
    ''' next file in imgList, advancing the shared index imgListNo, and places the caption label
    ''' just past the right edge at a random height. exe_Mail_FTP_Dell first captures a frame with
    ''' saveCamImage into the "mail" folder under the current directory. It then mails that JPEG as
    ''' an attachment and uploads it through a request from ftpRequest, and reports the outcome
    ''' through its two ByRef flags. The remaining helpers set colours, the background, random
    ''' numbers and address checks.
    ''' </summary>
    Private rnd As New Random

    '==============================================================================================================
    ' スクリーンセーバー　次の画像とテロップ
    '==============================================================================================================
    Public Sub exeScreenSaver()

        '画像  (imgList のパスは "\" を含むため Stream で読む)
        If imgList IsNot Nothing AndAlso 0 < imgList.Length Then
            ' Wraps the index back to the first image once it runs past the end, so the list
            ' repeats endlessly.
            If imgList.Length <= imgListNo Then imgListNo = 0

            Using fs As New FileStream(imgList(imgListNo), FileMode.Open, FileAccess.Read)
                ' The image is copied into a new Bitmap because an image from FromStream needs its
                ' stream open, and this stream closes at End Using.
                pbxImg.Image = New Bitmap(Image.FromStream(fs))
            End Using
            imgListNo += 1
        End If

        'テロップ
        Dim style As FontStyle() = {FontStyle.Regular, FontStyle.Bold, FontStyle.Italic, FontStyle.Bold Or FontStyle.Italic}
        lblTelop.AutoSize = True
        lblTelop.Text = tbxTelop.Text
        ' The style list holds exactly four entries, so lbxStyle's selected index must be 0 to 3.
        lblTelop.Font = New Font(listFont(lbxFont.SelectedIndex), nudFontSize.Value, style(lbxStyle.SelectedIndex))
        lblTelop.ForeColor = paletteColor(lbxFontColor.SelectedIndex, 1)
        ' X equal to the form width starts the label just off the right edge. Y is chosen so the
        ' whole label fits vertically, but a label taller than the form makes intRnd throw.
        lblTelop.Location = New Point(Me.Width, intRnd(0, Me.Height - lblTelop.Height))
        lblTelop.Visible = True
        lblTelop.BringToFront()

    End Sub

    '==============================================================================================================
    ' メニュー背景をフォームに設定
    '==============================================================================================================
    Private Sub setBackImg_Me()
        If rbtnMenuBackImg.Checked Then
            Me.BackgroundImage = Image.FromFile(infoMenu.pathBackImg)
            pbx_Back.BackgroundImage = Me.BackgroundImage
        Else
            Me.BackgroundImage = Nothing
            Me.BackColor = Color.FromArgb(nudMenuBackR.Value, nudMenuBackG.Value, nudMenuBackB.Value)
            pbx_Back.BackgroundImage = Nothing
            pbx_Back.BackColor = Me.BackColor
        End If
    End Sub

    ''' <summary>パレットの色  (factor 0.5 で応答色)</summary>
    Private Function paletteColor(ByVal index As Integer, ByVal factor As Single) As Color
        ' The factor scales each channel, so 0.5 turns R 200, G 100, B 50 into 100, 50, 25.
        Return Color.FromArgb(infoColor(index).RGB.R * factor, infoColor(index).RGB.G * factor, infoColor(index).RGB.B * factor)
    End Function

    ''' <summary>min 以上 max 以下の乱数</summary>
    Public Function intRnd(ByVal min As Integer, ByVal max As Integer) As Integer
        ' Random.Next excludes its upper bound, so adding 1 makes max reachable: intRnd(0, 5)
        ' returns 0 through 5.
        Return rnd.Next(min, max + 1)
    End Function

    ''' <summary>アドレス一つだけの正しい形式か</summary>
    Public Function IsValidMailAddress(ByVal address As String) As Boolean
        If String.IsNullOrEmpty(address) Then Return False
        Try
            Return New MailAddress(address).Address = address
        Catch ex As Exception
            Return False
        End Try
    End Function

    '==============================================================================================================
    ' 撮影　カメラの最新画像を JPEG で folder に保存し、古い JPEG を keepNum 枚まで削除
    '     size が空なら撮影サイズ       戻　ファイル名 (画像無しは "")
    '==============================================================================================================
    Private Function saveCamImage(ByVal folder As String, ByVal keepNum As Integer, ByVal size As Size) As String

        'カメラ起動 (btnTestCam_Click と同じ)
        If DeviceExist AndAlso (videoSource Is Nothing OrElse Not videoSource.IsRunning) Then
            ' Clearing the picture makes the wait loop below wait for a frame from the newly
            ' started source instead of an old image.
            pbxImg2.Image = Nothing
            videoSource = New VideoCaptureDevice(videoDevices.Item(cbxListCam.SelectedIndex).MonikerString)
            AddHandler videoSource.NewFrame, New NewFrameEventHandler(AddressOf videoRendering)
            videoSource.Start()
        End If

        '画像待ち  最大 5 秒
        Dim limit As DateTime = Now.AddSeconds(5)
        ' DoEvents keeps the message loop running while waiting, polling every 20 ms for up to 5
        ' seconds; if no frame arrives the function returns "".
        Do While pbxImg2.Image Is Nothing AndAlso Now < limit
            Application.DoEvents()
            Thread.Sleep(20)
        Loop
        Dim frame As Image = pbxImg2.Image
        If frame Is Nothing Then Return ""

        ' Size.IsEmpty is true only for 0 x 0, which keeps the captured size; otherwise the Bitmap
        ' constructor scales the frame.
        If size.IsEmpty Then size = frame.Size
        ' A millisecond timestamp gives each capture its own file name.
        Dim name As String = Now.ToString("yyyyMMdd_HHmmss_fff") & ".jpg"
        Using bmp As New Bitmap(frame, size), fs As New FileStream(folder & "\" & name, FileMode.Create)
            bmp.Save(fs, ImageFormat.Jpeg)
        End Using

        '古い順に削除
        Dim files As String() = Directory.GetFiles(folder, "*.jpg")
        ' Sorts oldest first by last write time, so the lowest indexes are deleted first.
        Array.Sort(files, Function(a, b) File.GetLastWriteTime(a).CompareTo(File.GetLastWriteTime(b)))
        ' The new file is counted too. With 12 JPEGs and keepNum 10, i runs 0 to 1 and the two
        ' oldest go; if keepNum is at least the count, nothing is deleted.
        For i As Integer = 0 To files.Length - keepNum - 1
            File.Delete(files(i))
        Next

        Return name
    End Function

    ''' <summary>FTP 設定で folder 内の fileName へのリクエスト</summary>
    Private Function ftpRequest(ByVal fileName As String, ByVal method As String) As FtpWebRequest
        Dim uri As String = "ftp://" & tbxAddress_FTP.Text & "/"
        If tbxSaverFolder.Text <> "" Then uri &= tbxSaverFolder.Text & "/"

        Dim req As FtpWebRequest = CType(WebRequest.Create(uri & fileName), FtpWebRequest)
        req.Credentials = New NetworkCredential(infoFTP.UserName, infoFTP.PassWord)
        req.Method = method
        req.UsePassive = rbtnFTP_PassiveMode.Checked
        req.UseBinary = rbtnFTP_BinaryMode.Checked
        Return req
    End Function

    '==============================================================================================================
    ' 画像撮影・メール送信・FTP送信
    '     本文         メール  FTP     戻　送信成功    送信終了
    '==============================================================================================================
    Public Sub exe_Mail_FTP_Dell(ByVal text As String, ByVal mail As Boolean, ByVal ftp As Boolean,
                                 ByRef success As Boolean, ByRef sentComplete As Boolean)
        ' success starts true and any failed step clears it; sentComplete is set only after both
        ' steps have been tried.
        success = True
        sentComplete = False

        '画像
        Dim folder As String = Directory.GetCurrentDirectory & "\mail"
        Dim imgName As String = ""
        ' FTP always needs a capture, because it uploads only the saved JPEG.
        If rbtnMenu_ImgMail.Checked Or currentExeMode.test Or ftp Then
            Try
                imgName = saveCamImage(folder, nudSaveMAilJpegNum.Value,
                                       New Size(imgSize(lbxMailImgSize.SelectedIndex).X, imgSize(lbxMailImgSize.SelectedIndex).Y))
            Catch ex As Exception
                ' A failed capture leaves no attachment for the mail and makes the FTP step fail.
                imgName = ""
            End Try
        End If

        'メール
        If mail Then
            Try
                Dim toAddress As String = tbxMail_ToAddress.Text
                ' In button mode, that button's own address replaces the default recipient when
                ' one is set.
                If currentExeMode.exe_Btn AndAlso Not String.IsNullOrEmpty(infoBtn(btnNo).mailAddress) Then
                    toAddress = infoBtn(btnNo).mailAddress
                End If

                Using msg As New MailMessage()
                    msg.From = New MailAddress(tbxMail_FromAddress.Text, tbxMail_FromName.Text)
                    msg.To.Add(toAddress)
                    msg.Subject = tbxMailTitle.Text
                    msg.Body = text
                    If cbxMail_time.Checked Then msg.Body &= vbCrLf & Now.ToString
                    If imgName <> "" Then
                        ' Disposing the MailMessage also disposes its attachments, which closes
                        ' this FileStream.
                        msg.Attachments.Add(New Attachment(New FileStream(folder & "\" & imgName, FileMode.Open, FileAccess.Read),
                                                           imgName, Mime.MediaTypeNames.Image.Jpeg))
                    End If

                    Using smtp As New SmtpClient(tbxMail_SMTP.Text, CInt(nudMailPort.Value))
                        ' The sender address is also used as the SMTP user name.
                        smtp.Credentials = New NetworkCredential(tbxMail_FromAddress.Text, tbxMailPassWord.Text)
                        smtp.Send(msg)
                    End Using
                End Using
            Catch ex As Exception
                success = False
            End Try
        End If

        'FTP
        If ftp Then
            Try
                ' Throwing jumps to the Catch, so the label shows this message as the failure
                ' reason.
                If imgName = "" Then Throw New ApplicationException("画像がありません")

                Dim req As FtpWebRequest = ftpRequest(imgName, WebRequestMethods.Ftp.UploadFile)
                Using fs As New FileStream(folder & "\" & imgName, FileMode.Open, FileAccess.Read), rs As Stream = req.GetRequestStream()
                    fs.CopyTo(rs)
                End Using
                ' The upload is confirmed only when the response is fetched.
                req.GetResponse().Close()
                lblMes_FTP.Text = "FTP送信完了：" & imgName
            Catch ex As Exception
                success = False
                lblMes_FTP.Text = "FTP送信失敗：" & ex.Message
            End Try
        End If

        sentComplete = True
    End Sub

End Class
