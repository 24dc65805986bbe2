Imports System.IO
Imports System.Text


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Click handler that forwards to btnNo3_Click. TryCast passes Nothing as the mouse argument
    ''' whenever the click does not arrive with MouseEventArgs, for example when it is raised
    ''' through OnClick with EventArgs.Empty, as the tests do.
    ''' </summary>
    Private Sub BtnNo3Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnNo3.Click
        btnNo3_Click(sender, TryCast(e, MouseEventArgs))
    End Sub

    ''' <summary>
    ''' デバイス情報
    ''' </summary>
    Public Structure CameraInfo
        ''' <summary>コントローラ識別子</summary>
        Public videoDeviceNo As Short

    End Structure

#Region "共通コントロール"
    ''' <summary>
    ''' Position and size of one control, held for each button in ButtonInfo.info.
    ''' </summary>
    Public Structure _infoControl
        Public location As Point
        Public size As Size
    End Structure
#End Region

#Region "その他構造体"
    ''' <summary>読み込んだリソースのパスを格納する</summary>
    ''' <remarks>読み込んだリソースのパスを格納する</remarks>
    Public Structure _infoMenu
        Public pathBackImg As String
    End Structure

    ''' <summary>操作系の有効無効を管理する</summary>
    Public Structure ExeMode
        ''' <summary>ボタン設定</summary>
        ''' <remarks>ボタン設定</remarks>
        Public setting_Btn As Boolean
        ''' <summary>ボタン設定</summary>
        ''' <remarks>ボタン設定</remarks>
        Public setting_Btn_text As Boolean
        ''' <summary>メイン実行</summary>
        ''' <remarks>メイン実行</remarks>
        Public exe_Main As Boolean
        ''' <summary>BTN実行</summary>
        ''' <remarks>BTN実行</remarks>
        Public exe_Btn As Boolean
        ''' <summary>スクリーンセーバー</summary>
        ''' <remarks>スクリーンセーバー</remarks>
        Public screenSaver As Boolean
        ''' <summary>メイン設定中</summary>
        ''' <remarks>メイン設定中</remarks>
        Public settingMain As Boolean
        ''' <summary>テスト中</summary>
        ''' <remarks>テスト中</remarks>
        Public test As Boolean
        ''' <summary>Busy</summary>
        Public busy As Boolean
    End Structure

    ''' <summary>実行中にボタンを押した場合の処理を登録し、外部よりそれぞれの機能を実行するトリガーとする</summary>
    ''' <remarks>機能ボタンを押した時、
    ''' 現在、カメラ作動中に
    ''' 機能ボタンを押された場合の処理決定と実行中かを登録する</remarks>
    Public Structure EffectSettings
        ''' <summary>待機中</summary>
        Public ScreenSaver As EffectState
        ''' <summary>実行中</summary>
        Public WaitCall As EffectState
        ''' <summary>Test</summary>
        ''' <remarks>実行中</remarks>
        Public Test As EffectState
    End Structure

    ''' <summary>外部より与える設定を登録する</summary>
    ''' <remarks>外部より与える設定を登録する</remarks>
    Public Structure EffectState
        ''' <summary>静止画</summary>
        Public getPicture As Boolean
        ''' <summary>録画</summary>
        Public getMovie As Boolean
        ''' <summary>メール</summary>
        Public sendmail As Boolean
        ''' <summary>実行ファイル</summary>
        Public exe As Boolean

        ''' <summary>作動中</summary>
        Public busy As Boolean
    End Structure

    ''' <remarks>座標を管理する</remarks>
    Public Structure DisplayPositions
        ''' <summary>ホバー解除時の位置</summary>
        ''' <remarks>ホバー解除時の位置</remarks>
        Public DispOff As Point
        ''' <summary>ホバー時の位置</summary>
        ''' <remarks>ホバー時の位置</remarks>
        Public DispOn As Point
    End Structure

    ''' <summary>
    ''' One palette entry, a name with its red, green and blue bytes. In the palette test the line
    ''' "B,40,50,60" gives an RGB.B of &amp;H60, so the figures are read as hexadecimal.
    ''' </summary>
    Public Structure ColorInfo
        Public Org As Boolean
        Public Name As String
        Public RGB As RgbColor
    End Structure


    ''' <summary>ファイル転送設定</summary>
    ''' <remarks>直接画面、ファイル</remarks>
    Public Structure FtpSettings
        ''' <summary>アドレス</summary>
        ''' <remarks>アドレス</remarks>
        Public Address As String
        ''' <summary>ユーザー名</summary>
        ''' <remarks>ユーザー名</remarks>
        Public UserName As String
        ''' <summary>パスワード</summary>
        ''' <remarks>パスワード</remarks>
        Public PassWord As String
        ''' <summary>ファイル名</summary>
        ''' <remarks>ファイル名</remarks>
        Public FileName As String
    End Structure

    ''' <summary>
    ''' Each component is a Byte, so values run from 0 to 255.
    ''' </summary>
    Public Structure RgbColor
        Public R As Byte
        Public G As Byte
        Public B As Byte
    End Structure
#End Region

#Region "画面操作系"

    Public Structure ImageSize
        Public X As Short
        Public Y As Short
    End Structure

    ''' <summary>
    ''' Settings for one selectable button. The form keeps them in infoBtn indexed from 0, so
    ''' infoBtn(5) backs btnNo6 and infoBtn(2) backs btnNo3, as the control tests check.
    ''' </summary>
    Public Structure ButtonInfo

        ''' <summary>ボタンが更新されたかを保持し、ドット絵更新の判定を行う時に使用する</summary>
        Public change As Boolean
        ''' <summary>ボタンのタイトル</summary>
        Public title As String

        ''' <summary>ボタンの座標情報・サイズ</summary>
        Public info As _infoControl

        ''' <summary>通常時のテキスト</summary>
        Public txt_Btn As String

        ''' <summary>回答時のテキスト</summary>
        Public txt_Answer As String

        ''' <summary>メール時に添付するか</summary>
        Public addtxt_mail As Boolean

        '色情報

        ''' <summary>通常時の文字色</summary>
        Public textCol As Color
        ''' <summary>通常時の文字色の色情報をコンボボックスでも扱えるように</summary>
        Public textColNo As Short

        ''' <summary>通常時の背景色</summary>
        Public backCol As Color
        ''' <summary>通常時の背景色の色情報をコンボボックスでも扱えるように</summary>
        Public backColNo As Short

        ''' <summary>バナナと書いてあるボタンを押した時
        ''' ⇒「バナナ」の文字が表示される演出に使われる</summary>
        Public backCol_Answer As Color

        '効果音
        ''' <summary>ボタンを押した時に再生されるSE</summary>
        Public sound As Short

        ''' <summary>ボタンの送信先アドレス</summary>
        Public mailAddress As String

    End Structure
#End Region

End Class


''' <summary>
''' Decides from an encrypted license file whether the program may run. The caller must set
''' SoftWareName, Ver and CopyLight first, because checkLicense compares the file against them.
''' loadLicenseFile reads, decrypts and checks the file, and licenseControl is called once per use
''' to count down trial runs. MakeLicenseFile writes the same row format, so a file made with the
''' same three values and password passes the check, provided Ver has a valid form.
''' </summary>
Public Class License
    ''' <summary>
    ''' Parts of a "Major.NN" version. "2.15" splits into Major "2", Minor1 "1" and Minor2 "5",
    ''' while "2.1" leaves Minor2 empty. Only Major is ever compared.
    ''' </summary>
    Private Structure VersionParts
        Public Minor1 As String
        Public Minor2 As String
        Public Major As String
    End Structure

    Private clsSoftWareName As String
    Private clsVer As String
    Private clsCopyLight As String
    Private clsIsTrial As Boolean
    ''' <summary>
    ''' Holds -1 until a trialCount row is read, and 0 after a failed check or once the trial is
    ''' used up.
    ''' </summary>
    Private clsTrialCount As Short
    ''' <summary>
    ''' Result of the last checkLicense run. licenseControl requires it to be True.
    ''' </summary>
    Private clsAuthentication As Boolean
    Private Ver_me As VersionParts
    Private Ver_file As VersionParts

    ''' <summary>
    ''' Starts unauthenticated and in trial mode, so licenseControl returns False until a license
    ''' file has been checked successfully.
    ''' </summary>
    Public Sub New()
        SoftWareName = ""
        clsVer = ""
        clsCopyLight = ""
        clsTrialCount = -1
        clsAuthentication = False
        clsIsTrial = True
    End Sub

    Public Property SoftWareName() As String
        Get
            SoftWareName = clsSoftWareName
        End Get
        Set(ByVal value As String)
            clsSoftWareName = value
        End Set
    End Property

    Public Property Ver() As String
        Get
            Ver = clsVer
        End Get
        Set(ByVal value As String)
            clsVer = value
        End Set
    End Property

    Public Property CopyLight() As String
        Get
            CopyLight = clsCopyLight
        End Get
        Set(ByVal value As String)
            clsCopyLight = value
        End Set
    End Property

    Public Property isTrial() As Boolean
        Get
            isTrial = clsIsTrial
        End Get
        Set(ByVal value As Boolean)
            clsIsTrial = value
        End Set
    End Property

    Public Property Trialcount() As Short
        Get
            Trialcount = clsTrialCount
        End Get
        Set(ByVal value As Short)
            clsTrialCount = value
        End Set
    End Property

    ''' <summary>
    ''' Exposes the trial count as text. The getter converts the Short to a string and the setter
    ''' converts the string back, so text that is not a number, or is outside the Short range,
    ''' raises an exception.
    ''' </summary>
    Public Property clsTrialCountCopyLight() As String
        Get
            clsTrialCountCopyLight = clsTrialCount
        End Get
        Set(ByVal value As String)
            clsTrialCount = value
        End Set
    End Property

    ''' <summary>
    ''' A String property over a Boolean field. Reading gives "True" or "False". Setting accepts
    ''' "True", "False" or numeric text, and any other text raises an exception.
    ''' </summary>
    Public Property Authentication() As String
        Get
            Authentication = clsAuthentication
        End Get
        Set(ByVal value As String)
            clsAuthentication = value
        End Set
    End Property
    ''' <summary>
    ''' Parses decrypted license text made of "key,value" rows separated by CRLF. The result is True
    ''' only when the copyLight and softWareName rows equal this instance's values, the Ver row has
    ''' the same major version as Ver, and the authentication row reads True. Rows with other keys,
    ''' such as Date, and empty rows are skipped. Any exception, such as a known key without a comma
    ''' or an unparsable value, ends the check with False.
    ''' </summary>
    Private Function checkLicense(ByVal str As String) As Object
        Dim Rows As String()
        Dim cell As String()
        Dim VerCheckResult As Boolean
        Dim isLicenseExist As Boolean
        Dim isAuthentication As Boolean
        ' Reset first so values from an earlier check cannot carry over. With no trialCount row
        ' the count stays -1.
        clsTrialCount = -1
        clsAuthentication = False
        Try
            ' Text with bare LF line ends stays one row, so its values never equal the expected
            ' ones and the check fails.
            Rows = Split(str, vbCrLf)
            ' The Short counter limits a file to 32767 rows. More rows overflow, and the Catch
            ' turns that into False.
            For RowsCount As Short = 0 To Rows.Length - 1 Step 1
                cell = Split(Rows(RowsCount), ",")
                Select Case cell(0)
                    Case "copyLight"
                        If clsCopyLight = cell(1) Then isLicenseExist = True
                    Case "Ver"
                        Dim VerCheck As Boolean = True
                        ' File version rule: "1.23" gives Major "1", Minor1 "2" and Minor2 "3".
                        ' "1", "1.234" and "1.2.3" all fail the format.
                        Dim arrVer As String() = Split(cell(1), ".")
                        If arrVer.Length = 2 Then
                            Ver_file.Major = arrVer(0)
                            If arrVer(1).Length = 1 Then
                                Ver_file.Minor1 = arrVer(1)
                                Ver_file.Minor2 = ""
                            ElseIf arrVer(1).Length = 2 Then
                                Ver_file.Minor1 = Left(arrVer(1), 1)
                                Ver_file.Minor2 = Right(arrVer(1), 1)
                            Else
                                VerCheck = False
                            End If
                        Else
                            VerCheck = False
                        End If

                        ' The own version from Ver follows the same rule, so Ver must hold a
                        ' "Major.N" or "Major.NN" form before loading.
                        arrVer = Split(clsVer, ".")
                        If arrVer.Length = 2 Then
                            Ver_me.Major = arrVer(0)
                            If arrVer(1).Length = 1 Then
                                Ver_me.Minor1 = arrVer(1)
                                Ver_me.Minor2 = ""
                            ElseIf arrVer(1).Length = 2 Then
                                Ver_me.Minor1 = Left(arrVer(1), 1)
                                Ver_me.Minor2 = Right(arrVer(1), 1)
                            Else
                                VerCheck = False
                            End If
                        Else
                            VerCheck = False
                        End If
                        ' Only a format error shows the warning box. A different major version
                        ' fails without a message.
                        If VerCheck Then
                            If Ver_me.Major <> Ver_file.Major Then
                                VerCheck = False
                            End If
                        Else
                            MsgBox("ライセンスファイルエラー" & vbCrLf & "設定エラー", vbOKOnly, "警告")
                        End If
                        ' A later Ver row overrides an earlier one.
                        VerCheckResult = VerCheck
                    Case "softWareName"
                        If clsSoftWareName = cell(1) Then isAuthentication = True
                    Case "trialCount"
                        ' The Integer result is narrowed to Short. A count outside the Short range
                        ' overflows and fails the whole check.
                        clsTrialCount = Integer.Parse(cell(1))
                    Case "authentication"
                        ' The text is converted to Boolean ("True", "False" or a number). Any
                        ' other text throws and fails the check.
                        clsAuthentication = cell(1)
                    Case "IsTrial"
                        clsIsTrial = cell(1)
                End Select
            Next
        Catch ex As Exception
            ' Rows read before the failure keep their effect on clsIsTrial.
            clsTrialCount = 0
            clsAuthentication = False
            Return False
        End Try
        ' Example: matching copyLight and softWareName rows, "Ver,1.5" against a Ver of "1.20",
        ' and "authentication,True" give True. Any single mismatch gives False.
        clsAuthentication = isLicenseExist And isAuthentication And VerCheckResult And clsAuthentication
        Return clsAuthentication
    End Function

    ''' <summary>
    ''' Returns False when the file cannot be read or the check fails. A wrong password that makes
    ''' decryption throw leaves empty text, which matches no row and so also yields False.
    ''' </summary>
    Public Function loadLicenseFile(ByVal path As String, ByVal password As String) As Object
        Dim Data As String = ""
        If loadConf_Encry(path, Data, password) Then
            If checkLicense(Data) Then
                Return True
            Else
                Return False
            End If
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Call once per use. An authenticated non-trial license always passes. In trial mode the count
    ''' is decremented first, so a count of 3 passes the first two calls, fails the third and then
    ''' stays 0. A trial license with no trialCount row (-1) fails on the first call.
    ''' </summary>
    Public Function licenseControl() As Object
        If clsAuthentication Then
            If clsIsTrial Then
                clsTrialCount -= 1
                If clsTrialCount <= 0 Then
                    clsTrialCount = 0
                    Return False
                End If
            End If
            Return True
        Else
            Return False

        End If
    End Function
    Public Function MakeLicenseFile(ByVal path As String, ByVal password As String, ByVal IsTrial As Boolean, ByVal trialNum As Short) As Boolean
        Dim str As String
        str = "softWareName," & clsSoftWareName & vbCrLf
        str &= "Ver," & clsVer & vbCrLf
        str &= "copyLight," & clsCopyLight & vbCrLf
        str &= "trialCount," & trialNum.ToString & vbCrLf
        str &= "IsTrial," & IsTrial.ToString & vbCrLf
        str &= "authentication," & True.ToString & vbCrLf
        str &= "Date," & Now.ToString & vbCrLf
        Return saveConf_Encry(path, str, password)
    End Function
    ''' <summary>
    ''' Writes the Base64 ciphertext as one line. The writer is opened outside the Try, so an error
    ''' opening the path reaches the caller instead of returning False. An encryption failure writes
    ''' an empty line and still returns True.
    ''' </summary>
    Private Function saveConf_Encry(ByVal path As String, ByVal str As String, ByVal passWord As String) As Boolean
        Dim sw As New StreamWriter(path, False, Encoding.GetEncoding("Shift_Jis"))
        Dim builder As New System.Text.StringBuilder()
        Try
            builder.Append(EncryptString(str, passWord))
            sw.WriteLine(builder)
            sw.Close()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Returns True whenever the file was read, even when decryption fails and str becomes empty.
    ''' </summary>
    Private Function loadConf_Encry(ByVal path As String, ByRef str As String, ByVal passWord As String) As Boolean
        If loadData(path, str) Then
            str = DecryptString(str, passWord)
            Return True
        Else
            Return False
        End If

    End Function
    ''' <summary>
    ''' Reads the whole file. On any error it returns False and leaves str unchanged.
    ''' </summary>
    Private Function loadData(ByVal Filepath As String, ByRef str As String) As Boolean

        Try
            Dim sr As New StreamReader(Filepath, Encoding.GetEncoding("Shift_Jis"))
            str = sr.ReadToEnd()
            sr.Close()
        Catch ex As Exception

            Return False
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Overwrites the file with str plus a line break, and returns False on any error.
    ''' </summary>
    Private Function saveData(ByVal Filepath As String, ByVal str As String) As Boolean '保存
        Try
            Dim sw As New StreamWriter(Filepath, False, System.Text.Encoding.GetEncoding("Shift_Jis"))
            sw.WriteLine(str)
            sw.Close()
        Catch ex As Exception

            Return False
        End Try
        Return True
    End Function


    ''' <summary>
    ''' Encrypts the UTF-8 bytes of the text with Rijndael at its default 256-bit key and 128-bit
    ''' block, using a key and IV both derived from the password, and returns Base64. The IV depends
    ''' only on the password, so the same text and password always give the same output. Empty input
    ''' and any error return "".
    ''' </summary>
    Private Shared Function EncryptString(ByVal sourceString As String, ByVal password As String) As String
        If "" = sourceString Then Return ""
        Dim rmCrypto As System.Security.Cryptography.RijndaelManaged
        Dim key As Byte()
        Dim iv As Byte()
        Try
            rmCrypto = New System.Security.Cryptography.RijndaelManaged()
            GenerateKeyFromPassword(
                password,
                rmCrypto.KeySize, key,
                rmCrypto.BlockSize, iv)
            ' If key derivation failed, key is still Nothing and this assignment throws, so the
            ' Catch returns "".
            rmCrypto.Key = key
            rmCrypto.IV = iv

            Dim strBytes As Byte() = System.Text.Encoding.UTF8.GetBytes(sourceString)

            Dim encryptor As System.Security.Cryptography.ICryptoTransform =
                rmCrypto.CreateEncryptor()
            Dim encBytes As Byte() =
                encryptor.TransformFinalBlock(strBytes, 0, strBytes.Length)

            encryptor.Dispose()

            '文字列に変更して返す
            Return System.Convert.ToBase64String(encBytes)

        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Reverses EncryptString with the same password-derived key and IV. Base64 parsing ignores the
    ''' trailing line break that saveConf_Encry writes. Input that is not Base64, or that throws
    ''' while decrypting under the given password, returns "".
    ''' </summary>
    Private Shared Function DecryptString(ByVal sourceString As String, ByVal password As String) As String
        If "" = sourceString Then Return ""
        Dim rmCrypto As System.Security.Cryptography.RijndaelManaged
        Dim key As Byte()
        Dim iv As Byte()

        Try
            rmCrypto = New System.Security.Cryptography.RijndaelManaged()
            GenerateKeyFromPassword(
            password,
            rmCrypto.KeySize, key,
            rmCrypto.BlockSize, iv)
            rmCrypto.Key = key
            rmCrypto.IV = iv

            Dim strBytes As Byte() =
                System.Convert.FromBase64String(sourceString)

            Dim decryptor As System.Security.Cryptography.ICryptoTransform =
                rmCrypto.CreateDecryptor()

            Dim decBytes As Byte() =
                decryptor.TransformFinalBlock(strBytes, 0, strBytes.Length)

            decryptor.Dispose()

            '文字列に戻して返す
            Return System.Text.Encoding.UTF8.GetString(decBytes)
        Catch ex As Exception
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' Derives the key and IV with Rfc2898DeriveBytes from the password and a fixed salt. At the
    ''' default sizes, 256 \ 8 gives a 32-byte key and 128 \ 8 a 16-byte IV, and the IV is the next
    ''' bytes of the same derived stream. Errors are swallowed, leaving key and iv as they came in.
    ''' </summary>
    Private Shared Sub GenerateKeyFromPassword _
(ByVal password As String, ByVal keySize As Integer, ByRef key As Byte(), ByVal blockSize As Integer, ByRef iv As Byte())
        Try
            Dim salt As Byte() =
                System.Text.Encoding.UTF8.GetBytes("saltは必ず8バイト以上")

            ' The constructor requires a salt of at least 8 bytes.
            Dim deriveBytes As _
                New System.Security.Cryptography.Rfc2898DeriveBytes(password, salt)

            ' Must be set before GetBytes. Any change to the salt, the count or the order of the
            ' two GetBytes calls derives other keys, and license files written earlier no longer
            ' decrypt.
            deriveBytes.IterationCount = 1000

            key = deriveBytes.GetBytes(keySize \ 8)
            iv = deriveBytes.GetBytes(blockSize \ 8)
        Catch ex As Exception

        End Try
    End Sub
End Class
