' Holds the main form's state as fields: a table of 100 button records beside a Button array, FTP,
' menu, colour and camera settings, scale factors for buttons and the form, and the
' designer-created controls for the telop, mail and FTP settings panels. The AForge imports supply
' the DirectShow types that list and open video capture devices and the Video for Windows AVI
' writer. None of these fields is Shared, so each Form1 instance keeps its own copy, which the
' rest of the partial class reads and writes.
Imports AForge.Video.DirectShow
Imports AForge.Video.VFW

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " 構造体宣言 "
    Public infoFTP As FtpSettings    'FTP用
    ''' <summary>
    ''' One entry for each of the six sizes that Form1_Load puts into lbxMailImgSize.
    ''' </summary>
    Private imgSize(5) As ImageSize    'フォーム用
    ''' <summary>
    ''' Sized from NUM_BTN, which is declared further down; Visual Basic allows a class constant to
    ''' be used before its declaration. With NUM_BTN = 100 the upper bound is 99, giving 100 entries
    ''' indexed 0 to 99, so loops over the buttons should run to NUM_BTN - 1.
    ''' </summary>
    Public infoBtn(NUM_BTN - 1) As ButtonInfo    'ボタン用
    Public infoBtn_ini As ButtonInfo    '生成時にバックアップするボタン情報
    Public infoBtn_Size As Size   '生成時にバックアップするボタンサイズ
    Public infoMenu As _infoMenu     'メニュー用
    Public currentExeMode As ExeMode            '実行モード
    Private btnOffset As Single  'ボタンの実行サイズ
    Private formOffset As Single 'フォームの実行サイズ
    Private btnArea As _infoControl
    Private btnNo As Short
    Private locationGbx As DisplayPositions
    ''' <summary>
    ''' Declared without bounds, as are infoColor, listFont and btnMenu, so each stays Nothing until
    ''' code assigns or ReDims it; reading Length or an element before then throws a
    ''' NullReferenceException.
    ''' </summary>
    Public imgList() As String   'メニュー
    Public imgListNo As Short
    Public rgb As RgbColor
    Public infoColor() As ColorInfo    'メニュー背景色用
    Public infoColor_Org_Index As Short  '起動時に選択されていたindexNo
    Public listFont() As String  'ボタンテキスト用
    Const LOGDATA_MAX As Integer = 10000 'ログの出力数
    Public passWord_Setting As String    '設定表示画面表示用パスワード
    Private Const password_Conf As String = "izua1kj3r1"
    Private Const password_colorData As String = "ierg1kj791"
    Public infoCam As CameraInfo   'カメラ用
    ''' <summary>
    ''' AForge's AVIWriter writes frames into an AVI file through Video for Windows; once opened it
    ''' holds the file, so it must be closed or disposed when recording ends.
    ''' </summary>
    Private _aviWriter As AVIWriter

    Public DeviceExist As Boolean
    ''' <summary>
    ''' AForge's FilterInfoCollection lists the DirectShow video input devices, and a
    ''' VideoCaptureDevice is built from one entry's MonikerString, so videoSource can only be
    ''' created after videoDevices has been filled.
    ''' </summary>
    Public videoDevices As FilterInfoCollection
    Public videoSource As VideoCaptureDevice
    Public stopSystem As Boolean
#End Region

    Private offset_backCol_Answer As Single
    Public locationBackUp As System.Drawing.Point
    ''' <summary>
    ''' Changing this value also resizes infoBtn, whose bound is NUM_BTN - 1.
    ''' </summary>
    Const NUM_BTN As Integer = 100 'ボタンの総数を設定

    Private btnMenu() As Button 'ボタンを配列で定義

    Private pathLog As String    'ログファイルの出力フォルダ
    Private _license As New License
    ''' <summary>
    ''' At class level Dim declares a Private field.
    ''' </summary>
    Dim mousePoint As Point

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods attach to these controls' events with Handles clauses, and Friend
    ''' makes the controls reachable from anywhere in the assembly.
    ''' </summary>
    Friend WithEvents btnSetting As System.Windows.Forms.Button
    Friend WithEvents btnEndMain As System.Windows.Forms.Button
    Friend WithEvents btnExeScreenSaver As System.Windows.Forms.Button
    Friend WithEvents pbxImg As System.Windows.Forms.PictureBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents gbxTelop As System.Windows.Forms.GroupBox
    Friend WithEvents tbxTelop As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lblFontColor As System.Windows.Forms.Label
    Friend WithEvents lbxFontColor As System.Windows.Forms.ListBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lbxFont As System.Windows.Forms.ListBox
    Friend WithEvents nudFontSize As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbxStyle As System.Windows.Forms.ListBox
    Friend WithEvents lblTelop As System.Windows.Forms.Label
    Friend WithEvents gbxSettingMain As System.Windows.Forms.GroupBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnSettingEnd As System.Windows.Forms.Button
    Friend WithEvents gbxMail As System.Windows.Forms.GroupBox
    Friend WithEvents tbxMail_FromName As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents tbxMail_FromAddress As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents btnMailSend As System.Windows.Forms.Button
    Friend WithEvents tbxMail_SMTP As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lbxMailImgSize As System.Windows.Forms.ListBox
    Friend WithEvents cbxMail_time As System.Windows.Forms.CheckBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents tbxMailTitle As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    ''' <summary>
    ''' NumericUpDown.Value is a Decimal, so using it as a port number needs a conversion to
    ''' Integer.
    ''' </summary>
    Friend WithEvents nudMailPort As System.Windows.Forms.NumericUpDown
    Friend WithEvents tbxMailPassWord As System.Windows.Forms.TextBox
    Friend WithEvents lblMailAddress As System.Windows.Forms.Label
    Friend WithEvents tbxMail_ToAddress As System.Windows.Forms.TextBox
    Friend WithEvents gbxFTP As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents rbtnFTP_PassiveMode As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnFTP_ActiveMode As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rbtnFTP_BinaryMode As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnFTP_AsciiMode As System.Windows.Forms.RadioButton
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents tbxSaverFolder As System.Windows.Forms.TextBox
    Friend WithEvents btnCheckFolderFTP As System.Windows.Forms.Button
    Friend WithEvents btnSendFTP As System.Windows.Forms.Button
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents tbxPassWord_FTP As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents tbxUserName_FTP As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents tbxAddress_FTP As System.Windows.Forms.TextBox
    Friend WithEvents lblMes_mail As System.Windows.Forms.Label
    Friend WithEvents pbxImg1 As System.Windows.Forms.PictureBox
    Friend WithEvents pbx_Back As System.Windows.Forms.PictureBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents lbxSoundAnswer As System.Windows.Forms.ListBox
End Class
