Partial Class Form1
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.btnDispAnswer = New System.Windows.Forms.Button()
        Me.btnDispWait = New System.Windows.Forms.Button()
        Me.gbxSetBtnText = New System.Windows.Forms.GroupBox()
        Me.lbxSoundAnswer = New System.Windows.Forms.ListBox()
        Me.tbxMail_ToAddress_btn = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.lbxBtnBackCol = New System.Windows.Forms.ListBox()
        Me.lbxBtnTextCol = New System.Windows.Forms.ListBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblBtnBackCol = New System.Windows.Forms.Label()
        Me.lblBtnTextCol = New System.Windows.Forms.Label()
        Me.btnEntry = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tbxText_Answer = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tbxTxt_Btn = New System.Windows.Forms.TextBox()
        Me.gbxSettingMain = New System.Windows.Forms.GroupBox()
        Me.gbxLog = New System.Windows.Forms.GroupBox()
        Me.cbxOutputBtnLog = New System.Windows.Forms.CheckBox()
        Me.gbxAction = New System.Windows.Forms.GroupBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.rbtnTimer_NoMail = New System.Windows.Forms.RadioButton()
        Me.rbtnTimer_ImgMail = New System.Windows.Forms.RadioButton()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.rbtnMenu_ImgMail = New System.Windows.Forms.RadioButton()
        Me.rbtnMenu_NoImgMail = New System.Windows.Forms.RadioButton()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.btnPassWordNew = New System.Windows.Forms.Button()
        Me.tbxPassWordNew = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnOpenFolder = New System.Windows.Forms.Button()
        Me.lblNudSaveMAilJpegNum = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.lblNudSaveJpegNum = New System.Windows.Forms.Label()
        Me.nudSaveAviNum = New System.Windows.Forms.NumericUpDown()
        Me.lblNudSaveAviNum = New System.Windows.Forms.Label()
        Me.lblNudSaveAviNum_ = New System.Windows.Forms.Label()
        Me.nudSaveJpegNum = New System.Windows.Forms.NumericUpDown()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.nudSaveMAilJpegNum = New System.Windows.Forms.NumericUpDown()
        Me.gbxCam = New System.Windows.Forms.GroupBox()
        Me.lblNudTimeAVI = New System.Windows.Forms.Label()
        Me.lblNudIntervalCam = New System.Windows.Forms.Label()
        Me.lblNudTimeAVI_ = New System.Windows.Forms.Label()
        Me.nudTimeAVI = New System.Windows.Forms.NumericUpDown()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.nudIntervalCam = New System.Windows.Forms.NumericUpDown()
        Me.gbxCamTest = New System.Windows.Forms.GroupBox()
        Me.lblMes_cam = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.pbxImg3 = New System.Windows.Forms.PictureBox()
        Me.btnSingleShot = New System.Windows.Forms.Button()
        Me.btnTestCam = New System.Windows.Forms.Button()
        Me.cbxListCam = New System.Windows.Forms.ComboBox()
        Me.gbxMail = New System.Windows.Forms.GroupBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.btnSetAllBtn_Adder = New System.Windows.Forms.Button()
        Me.lbxMailImgSize = New System.Windows.Forms.ListBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cbxMail_time = New System.Windows.Forms.CheckBox()
        Me.tbxMail_FromName = New System.Windows.Forms.TextBox()
        Me.lblMes_mail = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.tbxMail_FromAddress = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.btnMailSend = New System.Windows.Forms.Button()
        Me.tbxMail_SMTP = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.tbxMailTitle = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.nudMailPort = New System.Windows.Forms.NumericUpDown()
        Me.tbxMailPassWord = New System.Windows.Forms.TextBox()
        Me.lblMailAddress = New System.Windows.Forms.Label()
        Me.tbxMail_ToAddress = New System.Windows.Forms.TextBox()
        Me.gbxFTP = New System.Windows.Forms.GroupBox()
        Me.lblMes_FTP = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.rbtnFTP_PassiveMode = New System.Windows.Forms.RadioButton()
        Me.rbtnFTP_ActiveMode = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.rbtnFTP_BinaryMode = New System.Windows.Forms.RadioButton()
        Me.rbtnFTP_AsciiMode = New System.Windows.Forms.RadioButton()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.tbxSaverFolder = New System.Windows.Forms.TextBox()
        Me.btnCheckFolderFTP = New System.Windows.Forms.Button()
        Me.btnSendFTP = New System.Windows.Forms.Button()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.tbxPassWord_FTP = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.tbxUserName_FTP = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.tbxAddress_FTP = New System.Windows.Forms.TextBox()
        Me.gbxTelop = New System.Windows.Forms.GroupBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.tbxTelop = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lblFontColor = New System.Windows.Forms.Label()
        Me.lbxFontColor = New System.Windows.Forms.ListBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lbxFont = New System.Windows.Forms.ListBox()
        Me.nudFontSize = New System.Windows.Forms.NumericUpDown()
        Me.lbxStyle = New System.Windows.Forms.ListBox()
        Me.btnSettingEnd = New System.Windows.Forms.Button()
        Me.gbxSettingBtn = New System.Windows.Forms.GroupBox()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.nudAnswerRespons = New System.Windows.Forms.NumericUpDown()
        Me.btnLoadInfoBtn = New System.Windows.Forms.Button()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.nudMenuBackR = New System.Windows.Forms.NumericUpDown()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.nudMenuBackG = New System.Windows.Forms.NumericUpDown()
        Me.nudMenuBackB = New System.Windows.Forms.NumericUpDown()
        Me.rbtnMenuBackImg = New System.Windows.Forms.RadioButton()
        Me.rbtnMenuBackRGB = New System.Windows.Forms.RadioButton()
        Me.btnMenuBackImg = New System.Windows.Forms.Button()
        Me.lblbtnMenuBackImg = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.lbxFontBtn = New System.Windows.Forms.ListBox()
        Me.nudFontSizeBtn = New System.Windows.Forms.NumericUpDown()
        Me.lbxStyleBtn = New System.Windows.Forms.ListBox()
        Me.btnSettingBtn = New System.Windows.Forms.Button()
        Me.gbxBtnMatricesX = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.nudBtnMatricesX = New System.Windows.Forms.NumericUpDown()
        Me.nudBtnMatricesY = New System.Windows.Forms.NumericUpDown()
        Me.btnNo12 = New System.Windows.Forms.Button()
        Me.btnNo11 = New System.Windows.Forms.Button()
        Me.btnNo10 = New System.Windows.Forms.Button()
        Me.btnNo9 = New System.Windows.Forms.Button()
        Me.btnEntryEnd = New System.Windows.Forms.Button()
        Me.btnNo8 = New System.Windows.Forms.Button()
        Me.btnNo7 = New System.Windows.Forms.Button()
        Me.btnNo6 = New System.Windows.Forms.Button()
        Me.btnNo5 = New System.Windows.Forms.Button()
        Me.btnNo4 = New System.Windows.Forms.Button()
        Me.btnNo3 = New System.Windows.Forms.Button()
        Me.btnNo2 = New System.Windows.Forms.Button()
        Me.btnNo1 = New System.Windows.Forms.Button()
        Me.btnNo15 = New System.Windows.Forms.Button()
        Me.btnNo14 = New System.Windows.Forms.Button()
        Me.btnNo13 = New System.Windows.Forms.Button()
        Me.gbxMain = New System.Windows.Forms.GroupBox()
        Me.gbxLicenseFile = New System.Windows.Forms.GroupBox()
        Me.btnMakeLicenseFile = New System.Windows.Forms.Button()
        Me.cbxLicenseAuth = New System.Windows.Forms.CheckBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.nudLicenseTrial = New System.Windows.Forms.NumericUpDown()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnExeScreenSaver = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnExeBtnMatrix = New System.Windows.Forms.Button()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.btnEndMain = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnSaveConfCsv = New System.Windows.Forms.Button()
        Me.btnHelp = New System.Windows.Forms.Button()
        Me.btnSetting = New System.Windows.Forms.Button()
        Me.lblPassWord = New System.Windows.Forms.Label()
        Me.tbxPassWord = New System.Windows.Forms.TextBox()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.pbxImg = New System.Windows.Forms.PictureBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.lblTelop = New System.Windows.Forms.Label()
        Me.pbxImg1 = New System.Windows.Forms.PictureBox()
        Me.pbxImg2 = New System.Windows.Forms.PictureBox()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.btnNo19 = New System.Windows.Forms.Button()
        Me.btnNo18 = New System.Windows.Forms.Button()
        Me.btnNo17 = New System.Windows.Forms.Button()
        Me.btnNo20 = New System.Windows.Forms.Button()
        Me.btnNo16 = New System.Windows.Forms.Button()
        Me.btnNo24 = New System.Windows.Forms.Button()
        Me.btnNo23 = New System.Windows.Forms.Button()
        Me.btnNo22 = New System.Windows.Forms.Button()
        Me.btnNo21 = New System.Windows.Forms.Button()
        Me.btnNo37 = New System.Windows.Forms.Button()
        Me.btnNo36 = New System.Windows.Forms.Button()
        Me.btnNo35 = New System.Windows.Forms.Button()
        Me.btnNo34 = New System.Windows.Forms.Button()
        Me.btnNo33 = New System.Windows.Forms.Button()
        Me.btnNo32 = New System.Windows.Forms.Button()
        Me.btnNo31 = New System.Windows.Forms.Button()
        Me.btnNo30 = New System.Windows.Forms.Button()
        Me.btnNo29 = New System.Windows.Forms.Button()
        Me.btnNo28 = New System.Windows.Forms.Button()
        Me.btnNo27 = New System.Windows.Forms.Button()
        Me.btnNo26 = New System.Windows.Forms.Button()
        Me.btnNo25 = New System.Windows.Forms.Button()
        Me.btnNo48 = New System.Windows.Forms.Button()
        Me.btnNo47 = New System.Windows.Forms.Button()
        Me.btnNo46 = New System.Windows.Forms.Button()
        Me.btnNo45 = New System.Windows.Forms.Button()
        Me.btnNo44 = New System.Windows.Forms.Button()
        Me.btnNo40 = New System.Windows.Forms.Button()
        Me.btnNo43 = New System.Windows.Forms.Button()
        Me.btnNo42 = New System.Windows.Forms.Button()
        Me.btnNo41 = New System.Windows.Forms.Button()
        Me.btnNo39 = New System.Windows.Forms.Button()
        Me.btnNo38 = New System.Windows.Forms.Button()
        Me.btnNo50 = New System.Windows.Forms.Button()
        Me.btnNo49 = New System.Windows.Forms.Button()
        Me.btnNo100 = New System.Windows.Forms.Button()
        Me.btnNo99 = New System.Windows.Forms.Button()
        Me.btnNo87 = New System.Windows.Forms.Button()
        Me.btnNo86 = New System.Windows.Forms.Button()
        Me.btnNo85 = New System.Windows.Forms.Button()
        Me.btnNo84 = New System.Windows.Forms.Button()
        Me.btnNo83 = New System.Windows.Forms.Button()
        Me.btnNo82 = New System.Windows.Forms.Button()
        Me.btnNo81 = New System.Windows.Forms.Button()
        Me.btnNo80 = New System.Windows.Forms.Button()
        Me.btnNo79 = New System.Windows.Forms.Button()
        Me.btnNo78 = New System.Windows.Forms.Button()
        Me.btnNo77 = New System.Windows.Forms.Button()
        Me.btnNo76 = New System.Windows.Forms.Button()
        Me.btnNo75 = New System.Windows.Forms.Button()
        Me.btnNo98 = New System.Windows.Forms.Button()
        Me.btnNo97 = New System.Windows.Forms.Button()
        Me.btnNo96 = New System.Windows.Forms.Button()
        Me.btnNo95 = New System.Windows.Forms.Button()
        Me.btnNo94 = New System.Windows.Forms.Button()
        Me.btnNo90 = New System.Windows.Forms.Button()
        Me.btnNo93 = New System.Windows.Forms.Button()
        Me.btnNo92 = New System.Windows.Forms.Button()
        Me.btnNo91 = New System.Windows.Forms.Button()
        Me.btnNo89 = New System.Windows.Forms.Button()
        Me.btnNo88 = New System.Windows.Forms.Button()
        Me.btnNo63 = New System.Windows.Forms.Button()
        Me.btnNo62 = New System.Windows.Forms.Button()
        Me.btnNo61 = New System.Windows.Forms.Button()
        Me.btnNo60 = New System.Windows.Forms.Button()
        Me.btnNo59 = New System.Windows.Forms.Button()
        Me.btnNo58 = New System.Windows.Forms.Button()
        Me.btnNo57 = New System.Windows.Forms.Button()
        Me.btnNo56 = New System.Windows.Forms.Button()
        Me.btnNo55 = New System.Windows.Forms.Button()
        Me.btnNo54 = New System.Windows.Forms.Button()
        Me.btnNo53 = New System.Windows.Forms.Button()
        Me.btnNo52 = New System.Windows.Forms.Button()
        Me.btnNo51 = New System.Windows.Forms.Button()
        Me.btnNo74 = New System.Windows.Forms.Button()
        Me.btnNo73 = New System.Windows.Forms.Button()
        Me.btnNo72 = New System.Windows.Forms.Button()
        Me.btnNo71 = New System.Windows.Forms.Button()
        Me.btnNo70 = New System.Windows.Forms.Button()
        Me.btnNo66 = New System.Windows.Forms.Button()
        Me.btnNo69 = New System.Windows.Forms.Button()
        Me.btnNo68 = New System.Windows.Forms.Button()
        Me.btnNo67 = New System.Windows.Forms.Button()
        Me.btnNo65 = New System.Windows.Forms.Button()
        Me.btnNo64 = New System.Windows.Forms.Button()
        Me.pbx_Back = New System.Windows.Forms.PictureBox()
        Me.gbxSetBtnText.SuspendLayout()
        Me.gbxSettingMain.SuspendLayout()
        Me.gbxLog.SuspendLayout()
        Me.gbxAction.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.nudSaveAviNum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudSaveJpegNum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudSaveMAilJpegNum, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxCam.SuspendLayout()
        CType(Me.nudTimeAVI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudIntervalCam, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxCamTest.SuspendLayout()
        CType(Me.pbxImg3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxMail.SuspendLayout()
        CType(Me.nudMailPort, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxFTP.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.gbxTelop.SuspendLayout()
        CType(Me.nudFontSize, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxSettingBtn.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        CType(Me.nudAnswerRespons, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox9.SuspendLayout()
        CType(Me.nudMenuBackR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudMenuBackG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudMenuBackB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        CType(Me.nudFontSizeBtn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxBtnMatricesX.SuspendLayout()
        CType(Me.nudBtnMatricesX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudBtnMatricesY, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxMain.SuspendLayout()
        Me.gbxLicenseFile.SuspendLayout()
        CType(Me.nudLicenseTrial, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.pbxImg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbxImg1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbxImg2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_Back, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'btnDispAnswer
        Me.btnDispAnswer.Location = New System.Drawing.Point(496, 51)
        Me.btnDispAnswer.Name = "btnDispAnswer"
        Me.btnDispAnswer.Size = New System.Drawing.Size(94, 31)
        Me.btnDispAnswer.TabIndex = 53
        Me.btnDispAnswer.Text = "応答画面表示"
        Me.btnDispAnswer.UseVisualStyleBackColor = True
        'btnDispWait
        Me.btnDispWait.Location = New System.Drawing.Point(496, 14)
        Me.btnDispWait.Name = "btnDispWait"
        Me.btnDispWait.Size = New System.Drawing.Size(94, 31)
        Me.btnDispWait.TabIndex = 52
        Me.btnDispWait.Text = "待機画面表示"
        Me.btnDispWait.UseVisualStyleBackColor = True
        'gbxSetBtnText
        Me.gbxSetBtnText.Controls.Add(Me.lbxSoundAnswer)
        Me.gbxSetBtnText.Controls.Add(Me.tbxMail_ToAddress_btn)
        Me.gbxSetBtnText.Controls.Add(Me.Label32)
        Me.gbxSetBtnText.Controls.Add(Me.lbxBtnBackCol)
        Me.gbxSetBtnText.Controls.Add(Me.lbxBtnTextCol)
        Me.gbxSetBtnText.Controls.Add(Me.Label3)
        Me.gbxSetBtnText.Controls.Add(Me.lblBtnBackCol)
        Me.gbxSetBtnText.Controls.Add(Me.lblBtnTextCol)
        Me.gbxSetBtnText.Controls.Add(Me.btnEntry)
        Me.gbxSetBtnText.Controls.Add(Me.Label2)
        Me.gbxSetBtnText.Controls.Add(Me.tbxText_Answer)
        Me.gbxSetBtnText.Controls.Add(Me.Label1)
        Me.gbxSetBtnText.Controls.Add(Me.tbxTxt_Btn)
        Me.gbxSetBtnText.Location = New System.Drawing.Point(1096, 9)
        Me.gbxSetBtnText.Name = "gbxSetBtnText"
        Me.gbxSetBtnText.Size = New System.Drawing.Size(533, 298)
        Me.gbxSetBtnText.TabIndex = 51
        Me.gbxSetBtnText.TabStop = False
        Me.gbxSetBtnText.Text = "GroupBox1"
        'lbxSoundAnswer
        Me.lbxSoundAnswer.FormattingEnabled = True
        Me.lbxSoundAnswer.ItemHeight = 12
        Me.lbxSoundAnswer.Location = New System.Drawing.Point(NUM_BTN, 224)
        Me.lbxSoundAnswer.Name = "lbxSoundAnswer"
        Me.lbxSoundAnswer.Size = New System.Drawing.Size(205, 16)
        Me.lbxSoundAnswer.TabIndex = 166
        'tbxMail_ToAddress_btn
        Me.tbxMail_ToAddress_btn.Location = New System.Drawing.Point(NUM_BTN, 259)
        Me.tbxMail_ToAddress_btn.Name = "tbxMail_ToAddress_btn"
        Me.tbxMail_ToAddress_btn.Size = New System.Drawing.Size(253, 19)
        Me.tbxMail_ToAddress_btn.TabIndex = 165
        Me.tbxMail_ToAddress_btn.Text = "***"
        'Label32
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(12, 262)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(77, 12)
        Me.Label32.TabIndex = 65
        Me.Label32.Text = "送信先アドレス"
        'lbxBtnBackCol
        Me.lbxBtnBackCol.FormattingEnabled = True
        Me.lbxBtnBackCol.ItemHeight = 12
        Me.lbxBtnBackCol.Location = New System.Drawing.Point(NUM_BTN, 192)
        Me.lbxBtnBackCol.Name = "lbxBtnBackCol"
        Me.lbxBtnBackCol.Size = New System.Drawing.Size(172, 16)
        Me.lbxBtnBackCol.TabIndex = 18
        'lbxBtnTextCol
        Me.lbxBtnTextCol.FormattingEnabled = True
        Me.lbxBtnTextCol.ItemHeight = 12
        Me.lbxBtnTextCol.Location = New System.Drawing.Point(NUM_BTN, 168)
        Me.lbxBtnTextCol.Name = "lbxBtnTextCol"
        Me.lbxBtnTextCol.Size = New System.Drawing.Size(172, 16)
        Me.lbxBtnTextCol.TabIndex = 17
        'Label3
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 227)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 12)
        Me.Label3.TabIndex = 64
        Me.Label3.Text = "応答時のサウンド"
        'lblBtnBackCol
        Me.lblBtnBackCol.AutoSize = True
        Me.lblBtnBackCol.Location = New System.Drawing.Point(12, 196)
        Me.lblBtnBackCol.Name = "lblBtnBackCol"
        Me.lblBtnBackCol.Size = New System.Drawing.Size(56, 12)
        Me.lblBtnBackCol.TabIndex = 16
        Me.lblBtnBackCol.Text = "ボタン背景"
        'lblBtnTextCol
        Me.lblBtnTextCol.AutoSize = True
        Me.lblBtnTextCol.Location = New System.Drawing.Point(12, 172)
        Me.lblBtnTextCol.Name = "lblBtnTextCol"
        Me.lblBtnTextCol.Size = New System.Drawing.Size(80, 12)
        Me.lblBtnTextCol.TabIndex = 15
        Me.lblBtnTextCol.Text = "ボタンテキスト色"
        'btnEntry
        Me.btnEntry.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.btnEntry.Location = New System.Drawing.Point(420, 240)
        Me.btnEntry.Name = "btnEntry"
        Me.btnEntry.Size = New System.Drawing.Size(98, 31)
        Me.btnEntry.TabIndex = 14
        Me.btnEntry.Text = "登録"
        Me.btnEntry.UseVisualStyleBackColor = False
        'Label2
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 96)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(87, 12)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "応答時のテキスト"
        'tbxText_Answer
        Me.tbxText_Answer.Location = New System.Drawing.Point(NUM_BTN, 93)
        Me.tbxText_Answer.Multiline = True
        Me.tbxText_Answer.Name = "tbxText_Answer"
        Me.tbxText_Answer.Size = New System.Drawing.Size(320, 68)
        Me.tbxText_Answer.TabIndex = 2
        'Label1
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(87, 12)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "待機時のテキスト"
        'tbxTxt_Btn
        Me.tbxTxt_Btn.Location = New System.Drawing.Point(NUM_BTN, 19)
        Me.tbxTxt_Btn.Multiline = True
        Me.tbxTxt_Btn.Name = "tbxTxt_Btn"
        Me.tbxTxt_Btn.Size = New System.Drawing.Size(320, 69)
        Me.tbxTxt_Btn.TabIndex = 0
        'gbxSettingMain
        Me.gbxSettingMain.Controls.Add(Me.gbxLog)
        Me.gbxSettingMain.Controls.Add(Me.gbxAction)
        Me.gbxSettingMain.Controls.Add(Me.GroupBox6)
        Me.gbxSettingMain.Controls.Add(Me.GroupBox1)
        Me.gbxSettingMain.Controls.Add(Me.gbxCam)
        Me.gbxSettingMain.Controls.Add(Me.gbxCamTest)
        Me.gbxSettingMain.Controls.Add(Me.gbxMail)
        Me.gbxSettingMain.Controls.Add(Me.gbxFTP)
        Me.gbxSettingMain.Controls.Add(Me.gbxTelop)
        Me.gbxSettingMain.Controls.Add(Me.btnSettingEnd)
        Me.gbxSettingMain.Controls.Add(Me.gbxSettingBtn)
        Me.gbxSettingMain.Location = New System.Drawing.Point(166, 243)
        Me.gbxSettingMain.Name = "gbxSettingMain"
        Me.gbxSettingMain.Size = New System.Drawing.Size(1266, 555)
        Me.gbxSettingMain.TabIndex = 77
        Me.gbxSettingMain.TabStop = False
        Me.gbxSettingMain.Text = "設定"
        'gbxLog
        Me.gbxLog.BackColor = System.Drawing.SystemColors.ControlLight
        Me.gbxLog.Controls.Add(Me.cbxOutputBtnLog)
        Me.gbxLog.Location = New System.Drawing.Point(1145, 292)
        Me.gbxLog.Name = "gbxLog"
        Me.gbxLog.Size = New System.Drawing.Size(115, 45)
        Me.gbxLog.TabIndex = 76
        Me.gbxLog.TabStop = False
        Me.gbxLog.Text = "ログ"
        'cbxOutputBtnLog
        Me.cbxOutputBtnLog.AutoSize = True
        Me.cbxOutputBtnLog.Location = New System.Drawing.Point(16, 18)
        Me.cbxOutputBtnLog.Name = "cbxOutputBtnLog"
        Me.cbxOutputBtnLog.Size = New System.Drawing.Size(66, 16)
        Me.cbxOutputBtnLog.TabIndex = 76
        Me.cbxOutputBtnLog.Text = "ログ出力"
        Me.cbxOutputBtnLog.UseVisualStyleBackColor = True
        'gbxAction
        Me.gbxAction.BackColor = System.Drawing.SystemColors.ControlLight
        Me.gbxAction.Controls.Add(Me.GroupBox8)
        Me.gbxAction.Controls.Add(Me.GroupBox7)
        Me.gbxAction.Location = New System.Drawing.Point(815, 348)
        Me.gbxAction.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.gbxAction.Name = "gbxAction"
        Me.gbxAction.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.gbxAction.Size = New System.Drawing.Size(186, 183)
        Me.gbxAction.TabIndex = 75
        Me.gbxAction.TabStop = False
        Me.gbxAction.Text = "アクション"
        'GroupBox8
        Me.GroupBox8.Controls.Add(Me.rbtnTimer_NoMail)
        Me.GroupBox8.Controls.Add(Me.rbtnTimer_ImgMail)
        Me.GroupBox8.Location = New System.Drawing.Point(10, 90)
        Me.GroupBox8.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox8.Size = New System.Drawing.Size(165, 67)
        Me.GroupBox8.TabIndex = 74
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "[タイマー撮影をした時]"
        'rbtnTimer_NoMail
        Me.rbtnTimer_NoMail.AutoSize = True
        Me.rbtnTimer_NoMail.Location = New System.Drawing.Point(28, 37)
        Me.rbtnTimer_NoMail.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.rbtnTimer_NoMail.Name = "rbtnTimer_NoMail"
        Me.rbtnTimer_NoMail.Size = New System.Drawing.Size(94, 16)
        Me.rbtnTimer_NoMail.TabIndex = 3
        Me.rbtnTimer_NoMail.TabStop = True
        Me.rbtnTimer_NoMail.Text = "メール送信なし"
        Me.rbtnTimer_NoMail.UseVisualStyleBackColor = True
        'rbtnTimer_ImgMail
        Me.rbtnTimer_ImgMail.AutoSize = True
        Me.rbtnTimer_ImgMail.Location = New System.Drawing.Point(29, 15)
        Me.rbtnTimer_ImgMail.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.rbtnTimer_ImgMail.Name = "rbtnTimer_ImgMail"
        Me.rbtnTimer_ImgMail.Size = New System.Drawing.Size(120, 16)
        Me.rbtnTimer_ImgMail.TabIndex = 2
        Me.rbtnTimer_ImgMail.TabStop = True
        Me.rbtnTimer_ImgMail.Text = "画像付きメール送信"
        Me.rbtnTimer_ImgMail.UseVisualStyleBackColor = True
        'GroupBox7
        Me.GroupBox7.Controls.Add(Me.rbtnMenu_ImgMail)
        Me.GroupBox7.Controls.Add(Me.rbtnMenu_NoImgMail)
        Me.GroupBox7.Location = New System.Drawing.Point(10, 22)
        Me.GroupBox7.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox7.Size = New System.Drawing.Size(163, 60)
        Me.GroupBox7.TabIndex = 73
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "[メニューボタンを押した時]"
        'rbtnMenu_ImgMail
        Me.rbtnMenu_ImgMail.AutoSize = True
        Me.rbtnMenu_ImgMail.Location = New System.Drawing.Point(27, 16)
        Me.rbtnMenu_ImgMail.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.rbtnMenu_ImgMail.Name = "rbtnMenu_ImgMail"
        Me.rbtnMenu_ImgMail.Size = New System.Drawing.Size(120, 16)
        Me.rbtnMenu_ImgMail.TabIndex = 4
        Me.rbtnMenu_ImgMail.TabStop = True
        Me.rbtnMenu_ImgMail.Text = "画像付きメール送信"
        Me.rbtnMenu_ImgMail.UseVisualStyleBackColor = True
        'rbtnMenu_NoImgMail
        Me.rbtnMenu_NoImgMail.AutoSize = True
        Me.rbtnMenu_NoImgMail.Location = New System.Drawing.Point(27, 38)
        Me.rbtnMenu_NoImgMail.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.rbtnMenu_NoImgMail.Name = "rbtnMenu_NoImgMail"
        Me.rbtnMenu_NoImgMail.Size = New System.Drawing.Size(120, 16)
        Me.rbtnMenu_NoImgMail.TabIndex = 3
        Me.rbtnMenu_NoImgMail.TabStop = True
        Me.rbtnMenu_NoImgMail.Text = "画像無しメール送信"
        Me.rbtnMenu_NoImgMail.UseVisualStyleBackColor = True
        'GroupBox6
        Me.GroupBox6.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox6.Controls.Add(Me.btnPassWordNew)
        Me.GroupBox6.Controls.Add(Me.tbxPassWordNew)
        Me.GroupBox6.Location = New System.Drawing.Point(815, 293)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(315, 44)
        Me.GroupBox6.TabIndex = 74
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "パスワード変更  (最大8桁の半角数字)"
        'btnPassWordNew
        Me.btnPassWordNew.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.btnPassWordNew.Location = New System.Drawing.Point(225, 15)
        Me.btnPassWordNew.Name = "btnPassWordNew"
        Me.btnPassWordNew.Size = New System.Drawing.Size(55, 22)
        Me.btnPassWordNew.TabIndex = 80
        Me.btnPassWordNew.Text = "設定"
        Me.btnPassWordNew.UseVisualStyleBackColor = False
        'tbxPassWordNew
        Me.tbxPassWordNew.Location = New System.Drawing.Point(33, 18)
        Me.tbxPassWordNew.Name = "tbxPassWordNew"
        Me.tbxPassWordNew.Size = New System.Drawing.Size(123, 19)
        Me.tbxPassWordNew.TabIndex = 50
        'GroupBox1
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox1.Controls.Add(Me.btnOpenFolder)
        Me.GroupBox1.Controls.Add(Me.lblNudSaveMAilJpegNum)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.lblNudSaveJpegNum)
        Me.GroupBox1.Controls.Add(Me.nudSaveAviNum)
        Me.GroupBox1.Controls.Add(Me.lblNudSaveAviNum)
        Me.GroupBox1.Controls.Add(Me.lblNudSaveAviNum_)
        Me.GroupBox1.Controls.Add(Me.nudSaveJpegNum)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.nudSaveMAilJpegNum)
        Me.GroupBox1.Location = New System.Drawing.Point(364, 440)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(442, 91)
        Me.GroupBox1.TabIndex = 73
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "画像ファイル管理"
        'btnOpenFolder
        Me.btnOpenFolder.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.btnOpenFolder.Location = New System.Drawing.Point(333, 45)
        Me.btnOpenFolder.Name = "btnOpenFolder"
        Me.btnOpenFolder.Size = New System.Drawing.Size(98, 35)
        Me.btnOpenFolder.TabIndex = 80
        Me.btnOpenFolder.Text = "フォルダーを開く"
        Me.btnOpenFolder.UseVisualStyleBackColor = False
        'lblNudSaveMAilJpegNum
        Me.lblNudSaveMAilJpegNum.AutoSize = True
        Me.lblNudSaveMAilJpegNum.Location = New System.Drawing.Point(242, 16)
        Me.lblNudSaveMAilJpegNum.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblNudSaveMAilJpegNum.Name = "lblNudSaveMAilJpegNum"
        Me.lblNudSaveMAilJpegNum.Size = New System.Drawing.Size(115, 12)
        Me.lblNudSaveMAilJpegNum.TabIndex = 70
        Me.lblNudSaveMAilJpegNum.Text = "Mail添付JPEG保存数"
        'Label19
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(15, 16)
        Me.Label19.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(115, 12)
        Me.Label19.TabIndex = 65
        Me.Label19.Text = "Mail添付JPEG保存数"
        'lblNudSaveJpegNum
        Me.lblNudSaveJpegNum.AutoSize = True
        Me.lblNudSaveJpegNum.Location = New System.Drawing.Point(242, 40)
        Me.lblNudSaveJpegNum.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblNudSaveJpegNum.Name = "lblNudSaveJpegNum"
        Me.lblNudSaveJpegNum.Size = New System.Drawing.Size(70, 12)
        Me.lblNudSaveJpegNum.TabIndex = 69
        Me.lblNudSaveJpegNum.Text = "JPEG保存数"
        'nudSaveAviNum
        Me.nudSaveAviNum.Location = New System.Drawing.Point(139, 61)
        Me.nudSaveAviNum.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.nudSaveAviNum.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudSaveAviNum.Name = "nudSaveAviNum"
        Me.nudSaveAviNum.Size = New System.Drawing.Size(84, 19)
        Me.nudSaveAviNum.TabIndex = 60
        Me.nudSaveAviNum.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudSaveAviNum.Value = New Decimal(New Integer() {5, 0, 0, 0})
        'lblNudSaveAviNum
        Me.lblNudSaveAviNum.AutoSize = True
        Me.lblNudSaveAviNum.Location = New System.Drawing.Point(242, 63)
        Me.lblNudSaveAviNum.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblNudSaveAviNum.Name = "lblNudSaveAviNum"
        Me.lblNudSaveAviNum.Size = New System.Drawing.Size(65, 12)
        Me.lblNudSaveAviNum.TabIndex = 68
        Me.lblNudSaveAviNum.Text = "動画保存数"
        'lblNudSaveAviNum_
        Me.lblNudSaveAviNum_.AutoSize = True
        Me.lblNudSaveAviNum_.Location = New System.Drawing.Point(15, 63)
        Me.lblNudSaveAviNum_.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblNudSaveAviNum_.Name = "lblNudSaveAviNum_"
        Me.lblNudSaveAviNum_.Size = New System.Drawing.Size(65, 12)
        Me.lblNudSaveAviNum_.TabIndex = 61
        Me.lblNudSaveAviNum_.Text = "動画保存数"
        'nudSaveJpegNum
        Me.nudSaveJpegNum.Location = New System.Drawing.Point(139, 38)
        Me.nudSaveJpegNum.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.nudSaveJpegNum.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudSaveJpegNum.Name = "nudSaveJpegNum"
        Me.nudSaveJpegNum.Size = New System.Drawing.Size(84, 19)
        Me.nudSaveJpegNum.TabIndex = 62
        Me.nudSaveJpegNum.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudSaveJpegNum.Value = New Decimal(New Integer() {10, 0, 0, 0})
        'Label18
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(15, 40)
        Me.Label18.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(70, 12)
        Me.Label18.TabIndex = 63
        Me.Label18.Text = "JPEG保存数"
        'nudSaveMAilJpegNum
        Me.nudSaveMAilJpegNum.Location = New System.Drawing.Point(139, 14)
        Me.nudSaveMAilJpegNum.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudSaveMAilJpegNum.Name = "nudSaveMAilJpegNum"
        Me.nudSaveMAilJpegNum.Size = New System.Drawing.Size(84, 19)
        Me.nudSaveMAilJpegNum.TabIndex = 64
        Me.nudSaveMAilJpegNum.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudSaveMAilJpegNum.Value = New Decimal(New Integer() {5, 0, 0, 0})
        'gbxCam
        Me.gbxCam.BackColor = System.Drawing.SystemColors.ControlLight
        Me.gbxCam.Controls.Add(Me.lblNudTimeAVI)
        Me.gbxCam.Controls.Add(Me.lblNudIntervalCam)
        Me.gbxCam.Controls.Add(Me.lblNudTimeAVI_)
        Me.gbxCam.Controls.Add(Me.nudTimeAVI)
        Me.gbxCam.Controls.Add(Me.Label27)
        Me.gbxCam.Controls.Add(Me.nudIntervalCam)
        Me.gbxCam.Location = New System.Drawing.Point(364, 197)
        Me.gbxCam.Name = "gbxCam"
        Me.gbxCam.Size = New System.Drawing.Size(442, 76)
        Me.gbxCam.TabIndex = 72
        Me.gbxCam.TabStop = False
        Me.gbxCam.Text = "撮影設定"
        'lblNudTimeAVI
        Me.lblNudTimeAVI.AutoSize = True
        Me.lblNudTimeAVI.Location = New System.Drawing.Point(245, 48)
        Me.lblNudTimeAVI.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblNudTimeAVI.Name = "lblNudTimeAVI"
        Me.lblNudTimeAVI.Size = New System.Drawing.Size(101, 12)
        Me.lblNudTimeAVI.TabIndex = 67
        Me.lblNudTimeAVI.Text = "動画撮影時間（秒）"
        'lblNudIntervalCam
        Me.lblNudIntervalCam.AutoSize = True
        Me.lblNudIntervalCam.Location = New System.Drawing.Point(244, 24)
        Me.lblNudIntervalCam.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblNudIntervalCam.Name = "lblNudIntervalCam"
        Me.lblNudIntervalCam.Size = New System.Drawing.Size(192, 12)
        Me.lblNudIntervalCam.TabIndex = 66
        Me.lblNudIntervalCam.Text = "タイマー撮影間隔　(秒)　 [0：撮影なし]"
        'lblNudTimeAVI_
        Me.lblNudTimeAVI_.AutoSize = True
        Me.lblNudTimeAVI_.Location = New System.Drawing.Point(18, 48)
        Me.lblNudTimeAVI_.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblNudTimeAVI_.Name = "lblNudTimeAVI_"
        Me.lblNudTimeAVI_.Size = New System.Drawing.Size(101, 12)
        Me.lblNudTimeAVI_.TabIndex = 59
        Me.lblNudTimeAVI_.Text = "動画撮影時間（秒）"
        'nudTimeAVI
        Me.nudTimeAVI.Location = New System.Drawing.Point(142, 46)
        Me.nudTimeAVI.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.nudTimeAVI.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudTimeAVI.Name = "nudTimeAVI"
        Me.nudTimeAVI.Size = New System.Drawing.Size(84, 19)
        Me.nudTimeAVI.TabIndex = 58
        Me.nudTimeAVI.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudTimeAVI.Value = New Decimal(New Integer() {1, 0, 0, 0})
        'Label27
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(17, 24)
        Me.Label27.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(117, 12)
        Me.Label27.TabIndex = 57
        Me.Label27.Text = "タイマー撮影間隔　(秒)"
        'nudIntervalCam
        Me.nudIntervalCam.Location = New System.Drawing.Point(141, 17)
        Me.nudIntervalCam.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.nudIntervalCam.Name = "nudIntervalCam"
        Me.nudIntervalCam.Size = New System.Drawing.Size(84, 19)
        Me.nudIntervalCam.TabIndex = 56
        Me.nudIntervalCam.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudIntervalCam.Value = New Decimal(New Integer() {10, 0, 0, 0})
        'gbxCamTest
        Me.gbxCamTest.BackColor = System.Drawing.SystemColors.ControlLight
        Me.gbxCamTest.Controls.Add(Me.lblMes_cam)
        Me.gbxCamTest.Controls.Add(Me.Label16)
        Me.gbxCamTest.Controls.Add(Me.pbxImg3)
        Me.gbxCamTest.Controls.Add(Me.btnSingleShot)
        Me.gbxCamTest.Controls.Add(Me.btnTestCam)
        Me.gbxCamTest.Controls.Add(Me.cbxListCam)
        Me.gbxCamTest.Location = New System.Drawing.Point(364, 281)
        Me.gbxCamTest.Name = "gbxCamTest"
        Me.gbxCamTest.Size = New System.Drawing.Size(442, 151)
        Me.gbxCamTest.TabIndex = 71
        Me.gbxCamTest.TabStop = False
        Me.gbxCamTest.Text = "撮影テスト"
        'lblMes_cam
        Me.lblMes_cam.AutoSize = True
        Me.lblMes_cam.Location = New System.Drawing.Point(175, 120)
        Me.lblMes_cam.Name = "lblMes_cam"
        Me.lblMes_cam.Size = New System.Drawing.Size(26, 12)
        Me.lblMes_cam.TabIndex = 71
        Me.lblMes_cam.Text = "mes"
        'Label16
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(175, 21)
        Me.Label16.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(54, 12)
        Me.Label16.TabIndex = 9
        Me.Label16.Text = "カメラリスト"
        'pbxImg3
        Me.pbxImg3.BackColor = System.Drawing.SystemColors.ControlDark
        Me.pbxImg3.Location = New System.Drawing.Point(12, 17)
        Me.pbxImg3.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.pbxImg3.Name = "pbxImg3"
        Me.pbxImg3.Size = New System.Drawing.Size(128, 115)
        Me.pbxImg3.TabIndex = 6
        Me.pbxImg3.TabStop = False
        'btnSingleShot
        Me.btnSingleShot.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.btnSingleShot.Location = New System.Drawing.Point(278, 80)
        Me.btnSingleShot.Name = "btnSingleShot"
        Me.btnSingleShot.Size = New System.Drawing.Size(110, 34)
        Me.btnSingleShot.TabIndex = 0
        Me.btnSingleShot.Text = "タイマー撮影テスト"
        Me.btnSingleShot.UseVisualStyleBackColor = False
        'btnTestCam
        Me.btnTestCam.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.btnTestCam.Location = New System.Drawing.Point(167, 80)
        Me.btnTestCam.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.btnTestCam.Name = "btnTestCam"
        Me.btnTestCam.Size = New System.Drawing.Size(110, 34)
        Me.btnTestCam.TabIndex = 4
        Me.btnTestCam.Text = "連続撮影テスト"
        Me.btnTestCam.UseVisualStyleBackColor = False
        'cbxListCam
        Me.cbxListCam.FormattingEnabled = True
        Me.cbxListCam.Location = New System.Drawing.Point(167, 47)
        Me.cbxListCam.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.cbxListCam.Name = "cbxListCam"
        Me.cbxListCam.Size = New System.Drawing.Size(215, 20)
        Me.cbxListCam.TabIndex = 7
        'gbxMail
        Me.gbxMail.BackColor = System.Drawing.SystemColors.ControlLight
        Me.gbxMail.Controls.Add(Me.Label13)
        Me.gbxMail.Controls.Add(Me.btnSetAllBtn_Adder)
        Me.gbxMail.Controls.Add(Me.lbxMailImgSize)
        Me.gbxMail.Controls.Add(Me.Label12)
        Me.gbxMail.Controls.Add(Me.cbxMail_time)
        Me.gbxMail.Controls.Add(Me.tbxMail_FromName)
        Me.gbxMail.Controls.Add(Me.lblMes_mail)
        Me.gbxMail.Controls.Add(Me.Label33)
        Me.gbxMail.Controls.Add(Me.Label25)
        Me.gbxMail.Controls.Add(Me.tbxMail_FromAddress)
        Me.gbxMail.Controls.Add(Me.Label24)
        Me.gbxMail.Controls.Add(Me.btnMailSend)
        Me.gbxMail.Controls.Add(Me.tbxMail_SMTP)
        Me.gbxMail.Controls.Add(Me.Label11)
        Me.gbxMail.Controls.Add(Me.tbxMailTitle)
        Me.gbxMail.Controls.Add(Me.Label7)
        Me.gbxMail.Controls.Add(Me.Label15)
        Me.gbxMail.Controls.Add(Me.nudMailPort)
        Me.gbxMail.Controls.Add(Me.tbxMailPassWord)
        Me.gbxMail.Controls.Add(Me.lblMailAddress)
        Me.gbxMail.Controls.Add(Me.tbxMail_ToAddress)
        Me.gbxMail.Location = New System.Drawing.Point(6, 16)
        Me.gbxMail.Name = "gbxMail"
        Me.gbxMail.Size = New System.Drawing.Size(351, 253)
        Me.gbxMail.TabIndex = 69
        Me.gbxMail.TabStop = False
        Me.gbxMail.Text = "メール設定"
        'Label13
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(92, 103)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(82, 12)
        Me.Label13.TabIndex = 71
        Me.Label13.Text = "添付画像サイズ"
        'btnSetAllBtn_Adder
        Me.btnSetAllBtn_Adder.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.btnSetAllBtn_Adder.Location = New System.Drawing.Point(94, 33)
        Me.btnSetAllBtn_Adder.Name = "btnSetAllBtn_Adder"
        Me.btnSetAllBtn_Adder.Size = New System.Drawing.Size(202, 23)
        Me.btnSetAllBtn_Adder.TabIndex = 165
        Me.btnSetAllBtn_Adder.Text = "送信先アドレス全ボタンに反映"
        Me.btnSetAllBtn_Adder.UseVisualStyleBackColor = False
        'lbxMailImgSize
        Me.lbxMailImgSize.FormattingEnabled = True
        Me.lbxMailImgSize.ItemHeight = 12
        Me.lbxMailImgSize.Location = New System.Drawing.Point(184, 103)
        Me.lbxMailImgSize.Name = "lbxMailImgSize"
        Me.lbxMailImgSize.Size = New System.Drawing.Size(91, 16)
        Me.lbxMailImgSize.TabIndex = 58
        'Label12
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(92, 85)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(53, 12)
        Me.Label12.TabIndex = 70
        Me.Label12.Text = "本文内容"
        'cbxMail_time
        Me.cbxMail_time.AutoSize = True
        Me.cbxMail_time.Location = New System.Drawing.Point(184, 85)
        Me.cbxMail_time.Name = "cbxMail_time"
        Me.cbxMail_time.Size = New System.Drawing.Size(48, 16)
        Me.cbxMail_time.TabIndex = 68
        Me.cbxMail_time.Text = "時刻"
        Me.cbxMail_time.UseVisualStyleBackColor = True
        'tbxMail_FromName
        Me.tbxMail_FromName.Location = New System.Drawing.Point(94, 169)
        Me.tbxMail_FromName.Name = "tbxMail_FromName"
        Me.tbxMail_FromName.Size = New System.Drawing.Size(98, 19)
        Me.tbxMail_FromName.TabIndex = 73
        Me.tbxMail_FromName.Text = "***"
        'lblMes_mail
        Me.lblMes_mail.AutoSize = True
        Me.lblMes_mail.Location = New System.Drawing.Point(6, 231)
        Me.lblMes_mail.Name = "lblMes_mail"
        Me.lblMes_mail.Size = New System.Drawing.Size(26, 12)
        Me.lblMes_mail.TabIndex = 70
        Me.lblMes_mail.Text = "mes"
        'Label33
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(6, 173)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(53, 12)
        Me.Label33.TabIndex = 72
        Me.Label33.Text = "送信者名"
        'Label25
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(6, 125)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(77, 12)
        Me.Label25.TabIndex = 71
        Me.Label25.Text = "送信者アドレス"
        'tbxMail_FromAddress
        Me.tbxMail_FromAddress.Location = New System.Drawing.Point(94, 123)
        Me.tbxMail_FromAddress.Name = "tbxMail_FromAddress"
        Me.tbxMail_FromAddress.Size = New System.Drawing.Size(253, 19)
        Me.tbxMail_FromAddress.TabIndex = 70
        Me.tbxMail_FromAddress.Text = "***"
        'Label24
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(6, 196)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(35, 12)
        Me.Label24.TabIndex = 69
        Me.Label24.Text = "SMTP"
        'btnMailSend
        Me.btnMailSend.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.btnMailSend.Location = New System.Drawing.Point(251, 215)
        Me.btnMailSend.Name = "btnMailSend"
        Me.btnMailSend.Size = New System.Drawing.Size(95, 34)
        Me.btnMailSend.TabIndex = 11
        Me.btnMailSend.Text = "Mail送信テスト"
        Me.btnMailSend.UseVisualStyleBackColor = False
        'tbxMail_SMTP
        Me.tbxMail_SMTP.Location = New System.Drawing.Point(94, 191)
        Me.tbxMail_SMTP.Name = "tbxMail_SMTP"
        Me.tbxMail_SMTP.Size = New System.Drawing.Size(253, 19)
        Me.tbxMail_SMTP.TabIndex = 68
        Me.tbxMail_SMTP.Text = "***"
        'Label11
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(6, 63)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(40, 12)
        Me.Label11.TabIndex = 67
        Me.Label11.Text = "タイトル"
        'tbxMailTitle
        Me.tbxMailTitle.Location = New System.Drawing.Point(94, 61)
        Me.tbxMailTitle.Name = "tbxMailTitle"
        Me.tbxMailTitle.Size = New System.Drawing.Size(253, 19)
        Me.tbxMailTitle.TabIndex = 66
        Me.tbxMailTitle.Text = "***"
        'Label7
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(7, 148)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(52, 12)
        Me.Label7.TabIndex = 63
        Me.Label7.Text = "パスワード"
        'Label15
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(6, 216)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(57, 12)
        Me.Label15.TabIndex = 65
        Me.Label15.Text = "ポート番号"
        'nudMailPort
        Me.nudMailPort.Location = New System.Drawing.Point(94, 215)
        Me.nudMailPort.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudMailPort.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudMailPort.Name = "nudMailPort"
        Me.nudMailPort.Size = New System.Drawing.Size(52, 19)
        Me.nudMailPort.TabIndex = 64
        Me.nudMailPort.Value = New Decimal(New Integer() {1, 0, 0, 0})
        'tbxMailPassWord
        Me.tbxMailPassWord.Location = New System.Drawing.Point(94, 146)
        Me.tbxMailPassWord.Name = "tbxMailPassWord"
        Me.tbxMailPassWord.Size = New System.Drawing.Size(185, 19)
        Me.tbxMailPassWord.TabIndex = 62
        Me.tbxMailPassWord.Text = "***"
        'lblMailAddress
        Me.lblMailAddress.AutoSize = True
        Me.lblMailAddress.Location = New System.Drawing.Point(6, 15)
        Me.lblMailAddress.Name = "lblMailAddress"
        Me.lblMailAddress.Size = New System.Drawing.Size(77, 12)
        Me.lblMailAddress.TabIndex = 61
        Me.lblMailAddress.Text = "送信先アドレス"
        'tbxMail_ToAddress
        Me.tbxMail_ToAddress.Location = New System.Drawing.Point(94, 12)
        Me.tbxMail_ToAddress.Name = "tbxMail_ToAddress"
        Me.tbxMail_ToAddress.Size = New System.Drawing.Size(253, 19)
        Me.tbxMail_ToAddress.TabIndex = 60
        Me.tbxMail_ToAddress.Text = "***"
        'gbxFTP
        Me.gbxFTP.BackColor = System.Drawing.SystemColors.ControlLight
        Me.gbxFTP.Controls.Add(Me.lblMes_FTP)
        Me.gbxFTP.Controls.Add(Me.GroupBox3)
        Me.gbxFTP.Controls.Add(Me.GroupBox2)
        Me.gbxFTP.Controls.Add(Me.Label23)
        Me.gbxFTP.Controls.Add(Me.tbxSaverFolder)
        Me.gbxFTP.Controls.Add(Me.btnCheckFolderFTP)
        Me.gbxFTP.Controls.Add(Me.btnSendFTP)
        Me.gbxFTP.Controls.Add(Me.Label22)
        Me.gbxFTP.Controls.Add(Me.tbxPassWord_FTP)
        Me.gbxFTP.Controls.Add(Me.Label21)
        Me.gbxFTP.Controls.Add(Me.tbxUserName_FTP)
        Me.gbxFTP.Controls.Add(Me.Label20)
        Me.gbxFTP.Controls.Add(Me.tbxAddress_FTP)
        Me.gbxFTP.Location = New System.Drawing.Point(6, 277)
        Me.gbxFTP.Name = "gbxFTP"
        Me.gbxFTP.Size = New System.Drawing.Size(351, 253)
        Me.gbxFTP.TabIndex = 68
        Me.gbxFTP.TabStop = False
        Me.gbxFTP.Text = "FTP設定"
        'lblMes_FTP
        Me.lblMes_FTP.AutoSize = True
        Me.lblMes_FTP.Location = New System.Drawing.Point(16, 230)
        Me.lblMes_FTP.Name = "lblMes_FTP"
        Me.lblMes_FTP.Size = New System.Drawing.Size(26, 12)
        Me.lblMes_FTP.TabIndex = 76
        Me.lblMes_FTP.Text = "mes"
        'GroupBox3
        Me.GroupBox3.Controls.Add(Me.rbtnFTP_PassiveMode)
        Me.GroupBox3.Controls.Add(Me.rbtnFTP_ActiveMode)
        Me.GroupBox3.Location = New System.Drawing.Point(96, 124)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(211, 38)
        Me.GroupBox3.TabIndex = 75
        Me.GroupBox3.TabStop = False
        'rbtnFTP_PassiveMode
        Me.rbtnFTP_PassiveMode.AutoSize = True
        Me.rbtnFTP_PassiveMode.Location = New System.Drawing.Point(11, 12)
        Me.rbtnFTP_PassiveMode.Name = "rbtnFTP_PassiveMode"
        Me.rbtnFTP_PassiveMode.Size = New System.Drawing.Size(94, 16)
        Me.rbtnFTP_PassiveMode.TabIndex = 72
        Me.rbtnFTP_PassiveMode.TabStop = True
        Me.rbtnFTP_PassiveMode.Text = "Passive Mode"
        Me.rbtnFTP_PassiveMode.UseVisualStyleBackColor = True
        'rbtnFTP_ActiveMode
        Me.rbtnFTP_ActiveMode.AutoSize = True
        Me.rbtnFTP_ActiveMode.Location = New System.Drawing.Point(108, 13)
        Me.rbtnFTP_ActiveMode.Name = "rbtnFTP_ActiveMode"
        Me.rbtnFTP_ActiveMode.Size = New System.Drawing.Size(87, 16)
        Me.rbtnFTP_ActiveMode.TabIndex = 73
        Me.rbtnFTP_ActiveMode.TabStop = True
        Me.rbtnFTP_ActiveMode.Text = "Active Mode"
        Me.rbtnFTP_ActiveMode.UseVisualStyleBackColor = True
        'GroupBox2
        Me.GroupBox2.Controls.Add(Me.rbtnFTP_BinaryMode)
        Me.GroupBox2.Controls.Add(Me.rbtnFTP_AsciiMode)
        Me.GroupBox2.Location = New System.Drawing.Point(96, 87)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(211, 38)
        Me.GroupBox2.TabIndex = 74
        Me.GroupBox2.TabStop = False
        'rbtnFTP_BinaryMode
        Me.rbtnFTP_BinaryMode.AutoSize = True
        Me.rbtnFTP_BinaryMode.Location = New System.Drawing.Point(11, 13)
        Me.rbtnFTP_BinaryMode.Name = "rbtnFTP_BinaryMode"
        Me.rbtnFTP_BinaryMode.Size = New System.Drawing.Size(87, 16)
        Me.rbtnFTP_BinaryMode.TabIndex = 72
        Me.rbtnFTP_BinaryMode.TabStop = True
        Me.rbtnFTP_BinaryMode.Text = "Binary Mode"
        Me.rbtnFTP_BinaryMode.UseVisualStyleBackColor = True
        'rbtnFTP_AsciiMode
        Me.rbtnFTP_AsciiMode.AutoSize = True
        Me.rbtnFTP_AsciiMode.Location = New System.Drawing.Point(108, 13)
        Me.rbtnFTP_AsciiMode.Name = "rbtnFTP_AsciiMode"
        Me.rbtnFTP_AsciiMode.Size = New System.Drawing.Size(83, 16)
        Me.rbtnFTP_AsciiMode.TabIndex = 73
        Me.rbtnFTP_AsciiMode.TabStop = True
        Me.rbtnFTP_AsciiMode.Text = "ASCII Mode"
        Me.rbtnFTP_AsciiMode.UseVisualStyleBackColor = True
        'Label23
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(16, 171)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(NUM_BTN, 12)
        Me.Label23.TabIndex = 71
        Me.Label23.Text = "サーバーのフォルダー"
        'tbxSaverFolder
        Me.tbxSaverFolder.Location = New System.Drawing.Point(112, 168)
        Me.tbxSaverFolder.Name = "tbxSaverFolder"
        Me.tbxSaverFolder.Size = New System.Drawing.Size(235, 19)
        Me.tbxSaverFolder.TabIndex = 70
        Me.tbxSaverFolder.Text = "***"
        'btnCheckFolderFTP
        Me.btnCheckFolderFTP.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.btnCheckFolderFTP.Location = New System.Drawing.Point(95, 193)
        Me.btnCheckFolderFTP.Name = "btnCheckFolderFTP"
        Me.btnCheckFolderFTP.Size = New System.Drawing.Size(131, 34)
        Me.btnCheckFolderFTP.TabIndex = 69
        Me.btnCheckFolderFTP.Text = "サーバー側のフォルダー確認"
        Me.btnCheckFolderFTP.UseVisualStyleBackColor = False
        'btnSendFTP
        Me.btnSendFTP.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.btnSendFTP.Location = New System.Drawing.Point(251, 193)
        Me.btnSendFTP.Name = "btnSendFTP"
        Me.btnSendFTP.Size = New System.Drawing.Size(95, 34)
        Me.btnSendFTP.TabIndex = 68
        Me.btnSendFTP.Text = "FTP送信テスト"
        Me.btnSendFTP.UseVisualStyleBackColor = False
        'Label22
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(16, 69)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(52, 12)
        Me.Label22.TabIndex = 67
        Me.Label22.Text = "パスワード"
        'tbxPassWord_FTP
        Me.tbxPassWord_FTP.Location = New System.Drawing.Point(94, 67)
        Me.tbxPassWord_FTP.Name = "tbxPassWord_FTP"
        Me.tbxPassWord_FTP.Size = New System.Drawing.Size(253, 19)
        Me.tbxPassWord_FTP.TabIndex = 66
        Me.tbxPassWord_FTP.Text = "***"
        'Label21
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(16, 49)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(75, 12)
        Me.Label21.TabIndex = 65
        Me.Label21.Text = "ユーザーネーム"
        'tbxUserName_FTP
        Me.tbxUserName_FTP.Location = New System.Drawing.Point(94, 45)
        Me.tbxUserName_FTP.Name = "tbxUserName_FTP"
        Me.tbxUserName_FTP.Size = New System.Drawing.Size(253, 19)
        Me.tbxUserName_FTP.TabIndex = 64
        Me.tbxUserName_FTP.Text = "***"
        'Label20
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(16, 25)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(41, 12)
        Me.Label20.TabIndex = 63
        Me.Label20.Text = "アドレス"
        'tbxAddress_FTP
        Me.tbxAddress_FTP.Location = New System.Drawing.Point(94, 21)
        Me.tbxAddress_FTP.Name = "tbxAddress_FTP"
        Me.tbxAddress_FTP.Size = New System.Drawing.Size(253, 19)
        Me.tbxAddress_FTP.TabIndex = 62
        Me.tbxAddress_FTP.Text = "***"
        'gbxTelop
        Me.gbxTelop.BackColor = System.Drawing.SystemColors.ControlLight
        Me.gbxTelop.Controls.Add(Me.Label31)
        Me.gbxTelop.Controls.Add(Me.tbxTelop)
        Me.gbxTelop.Controls.Add(Me.Label10)
        Me.gbxTelop.Controls.Add(Me.lblFontColor)
        Me.gbxTelop.Controls.Add(Me.lbxFontColor)
        Me.gbxTelop.Controls.Add(Me.Label9)
        Me.gbxTelop.Controls.Add(Me.Label8)
        Me.gbxTelop.Controls.Add(Me.Label6)
        Me.gbxTelop.Controls.Add(Me.lbxFont)
        Me.gbxTelop.Controls.Add(Me.nudFontSize)
        Me.gbxTelop.Controls.Add(Me.lbxStyle)
        Me.gbxTelop.Location = New System.Drawing.Point(364, 18)
        Me.gbxTelop.Name = "gbxTelop"
        Me.gbxTelop.Size = New System.Drawing.Size(442, 173)
        Me.gbxTelop.TabIndex = 66
        Me.gbxTelop.TabStop = False
        Me.gbxTelop.Text = "スクリーンセーバー　テロップ"
        'Label31
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(18, 19)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(41, 12)
        Me.Label31.TabIndex = 80
        Me.Label31.Text = "テキスト"
        'tbxTelop
        Me.tbxTelop.Location = New System.Drawing.Point(80, 19)
        Me.tbxTelop.Name = "tbxTelop"
        Me.tbxTelop.Size = New System.Drawing.Size(353, 19)
        Me.tbxTelop.TabIndex = 75
        Me.tbxTelop.Text = "Telop"
        'Label10
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(174, 79)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(25, 12)
        Me.Label10.TabIndex = 74
        Me.Label10.Text = "[色]"
        'lblFontColor
        Me.lblFontColor.Location = New System.Drawing.Point(205, 79)
        Me.lblFontColor.Name = "lblFontColor"
        Me.lblFontColor.Size = New System.Drawing.Size(28, 12)
        Me.lblFontColor.TabIndex = 73
        Me.lblFontColor.Text = "***"
        'lbxFontColor
        Me.lbxFontColor.FormattingEnabled = True
        Me.lbxFontColor.ItemHeight = 12
        Me.lbxFontColor.Location = New System.Drawing.Point(239, 74)
        Me.lbxFontColor.Name = "lbxFontColor"
        Me.lbxFontColor.Size = New System.Drawing.Size(149, 16)
        Me.lbxFontColor.TabIndex = 72
        'Label9
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(14, 74)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(49, 12)
        Me.Label9.TabIndex = 71
        Me.Label9.Text = "[スタイル]"
        'Label8
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(14, 104)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(42, 12)
        Me.Label8.TabIndex = 70
        Me.Label8.Text = "[サイズ]"
        'Label6
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(14, 50)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(46, 12)
        Me.Label6.TabIndex = 69
        Me.Label6.Text = "[フォント]"
        'lbxFont
        Me.lbxFont.FormattingEnabled = True
        Me.lbxFont.ItemHeight = 12
        Me.lbxFont.Location = New System.Drawing.Point(80, 50)
        Me.lbxFont.Name = "lbxFont"
        Me.lbxFont.Size = New System.Drawing.Size(205, 16)
        Me.lbxFont.TabIndex = 67
        'nudFontSize
        Me.nudFontSize.Location = New System.Drawing.Point(86, 101)
        Me.nudFontSize.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.nudFontSize.Name = "nudFontSize"
        Me.nudFontSize.Size = New System.Drawing.Size(41, 19)
        Me.nudFontSize.TabIndex = 66
        Me.nudFontSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudFontSize.Value = New Decimal(New Integer() {10, 0, 0, 0})
        'lbxStyle
        Me.lbxStyle.FormattingEnabled = True
        Me.lbxStyle.ItemHeight = 12
        Me.lbxStyle.Location = New System.Drawing.Point(80, 74)
        Me.lbxStyle.Name = "lbxStyle"
        Me.lbxStyle.Size = New System.Drawing.Size(79, 16)
        Me.lbxStyle.TabIndex = 68
        'btnSettingEnd
        Me.btnSettingEnd.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.btnSettingEnd.Location = New System.Drawing.Point(1165, 468)
        Me.btnSettingEnd.Name = "btnSettingEnd"
        Me.btnSettingEnd.Size = New System.Drawing.Size(83, 56)
        Me.btnSettingEnd.TabIndex = 67
        Me.btnSettingEnd.Text = "設定終了"
        Me.btnSettingEnd.UseVisualStyleBackColor = False
        'gbxSettingBtn
        Me.gbxSettingBtn.BackColor = System.Drawing.SystemColors.ControlLight
        Me.gbxSettingBtn.Controls.Add(Me.GroupBox10)
        Me.gbxSettingBtn.Controls.Add(Me.btnLoadInfoBtn)
        Me.gbxSettingBtn.Controls.Add(Me.GroupBox9)
        Me.gbxSettingBtn.Controls.Add(Me.GroupBox5)
        Me.gbxSettingBtn.Controls.Add(Me.btnSettingBtn)
        Me.gbxSettingBtn.Controls.Add(Me.gbxBtnMatricesX)
        Me.gbxSettingBtn.Location = New System.Drawing.Point(815, 16)
        Me.gbxSettingBtn.Name = "gbxSettingBtn"
        Me.gbxSettingBtn.Size = New System.Drawing.Size(441, 262)
        Me.gbxSettingBtn.TabIndex = 59
        Me.gbxSettingBtn.TabStop = False
        Me.gbxSettingBtn.Text = "メニュ画面の設定"
        'GroupBox10
        Me.GroupBox10.Controls.Add(Me.Label35)
        Me.GroupBox10.Controls.Add(Me.nudAnswerRespons)
        Me.GroupBox10.Location = New System.Drawing.Point(166, 174)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(114, 55)
        Me.GroupBox10.TabIndex = 166
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "応答表示時間"
        'Label35
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(66, 33)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(29, 12)
        Me.Label35.TabIndex = 74
        Me.Label35.Text = "（秒）"
        'nudAnswerRespons
        Me.nudAnswerRespons.Location = New System.Drawing.Point(16, 30)
        Me.nudAnswerRespons.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudAnswerRespons.Minimum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.nudAnswerRespons.Name = "nudAnswerRespons"
        Me.nudAnswerRespons.Size = New System.Drawing.Size(40, 19)
        Me.nudAnswerRespons.TabIndex = 73
        Me.nudAnswerRespons.Value = New Decimal(New Integer() {5, 0, 0, 0})
        'btnLoadInfoBtn
        Me.btnLoadInfoBtn.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.btnLoadInfoBtn.Location = New System.Drawing.Point(323, 180)
        Me.btnLoadInfoBtn.Name = "btnLoadInfoBtn"
        Me.btnLoadInfoBtn.Size = New System.Drawing.Size(110, 31)
        Me.btnLoadInfoBtn.TabIndex = 165
        Me.btnLoadInfoBtn.Text = "ボタン情報読み込み"
        Me.btnLoadInfoBtn.UseVisualStyleBackColor = False
        'GroupBox9
        Me.GroupBox9.Controls.Add(Me.Label36)
        Me.GroupBox9.Controls.Add(Me.Label26)
        Me.GroupBox9.Controls.Add(Me.nudMenuBackR)
        Me.GroupBox9.Controls.Add(Me.Label14)
        Me.GroupBox9.Controls.Add(Me.Label17)
        Me.GroupBox9.Controls.Add(Me.nudMenuBackG)
        Me.GroupBox9.Controls.Add(Me.nudMenuBackB)
        Me.GroupBox9.Controls.Add(Me.rbtnMenuBackImg)
        Me.GroupBox9.Controls.Add(Me.rbtnMenuBackRGB)
        Me.GroupBox9.Controls.Add(Me.btnMenuBackImg)
        Me.GroupBox9.Controls.Add(Me.lblbtnMenuBackImg)
        Me.GroupBox9.Location = New System.Drawing.Point(22, 15)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(411, 91)
        Me.GroupBox9.TabIndex = 68
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "背景"
        'Label36
        Me.Label36.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label36.Location = New System.Drawing.Point(8, 47)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(390, 1)
        Me.Label36.TabIndex = 81
        Me.Label36.Text = "Label36"
        'Label26
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(82, 9)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(13, 12)
        Me.Label26.TabIndex = 75
        Me.Label26.Text = "R"
        'nudMenuBackR
        Me.nudMenuBackR.Location = New System.Drawing.Point(84, 24)
        Me.nudMenuBackR.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudMenuBackR.Name = "nudMenuBackR"
        Me.nudMenuBackR.Size = New System.Drawing.Size(44, 19)
        Me.nudMenuBackR.TabIndex = 74
        Me.nudMenuBackR.Value = New Decimal(New Integer() {1, 0, 0, 0})
        'Label14
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(200, 9)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(13, 12)
        Me.Label14.TabIndex = 73
        Me.Label14.Text = "B"
        'Label17
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(142, 9)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(13, 12)
        Me.Label17.TabIndex = 72
        Me.Label17.Text = "G"
        'nudMenuBackG
        Me.nudMenuBackG.Location = New System.Drawing.Point(144, 24)
        Me.nudMenuBackG.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudMenuBackG.Name = "nudMenuBackG"
        Me.nudMenuBackG.Size = New System.Drawing.Size(44, 19)
        Me.nudMenuBackG.TabIndex = 70
        Me.nudMenuBackG.Value = New Decimal(New Integer() {1, 0, 0, 0})
        'nudMenuBackB
        Me.nudMenuBackB.Location = New System.Drawing.Point(199, 24)
        Me.nudMenuBackB.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudMenuBackB.Name = "nudMenuBackB"
        Me.nudMenuBackB.Size = New System.Drawing.Size(44, 19)
        Me.nudMenuBackB.TabIndex = 71
        Me.nudMenuBackB.Value = New Decimal(New Integer() {1, 0, 0, 0})
        'rbtnMenuBackImg
        Me.rbtnMenuBackImg.AutoSize = True
        Me.rbtnMenuBackImg.Location = New System.Drawing.Point(10, 60)
        Me.rbtnMenuBackImg.Name = "rbtnMenuBackImg"
        Me.rbtnMenuBackImg.Size = New System.Drawing.Size(47, 16)
        Me.rbtnMenuBackImg.TabIndex = 69
        Me.rbtnMenuBackImg.TabStop = True
        Me.rbtnMenuBackImg.Text = "画像"
        Me.rbtnMenuBackImg.UseVisualStyleBackColor = True
        'rbtnMenuBackRGB
        Me.rbtnMenuBackRGB.AutoSize = True
        Me.rbtnMenuBackRGB.Location = New System.Drawing.Point(10, 20)
        Me.rbtnMenuBackRGB.Name = "rbtnMenuBackRGB"
        Me.rbtnMenuBackRGB.Size = New System.Drawing.Size(47, 16)
        Me.rbtnMenuBackRGB.TabIndex = 68
        Me.rbtnMenuBackRGB.TabStop = True
        Me.rbtnMenuBackRGB.Text = "単色"
        Me.rbtnMenuBackRGB.UseVisualStyleBackColor = True
        'btnMenuBackImg
        Me.btnMenuBackImg.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.btnMenuBackImg.Location = New System.Drawing.Point(90, 52)
        Me.btnMenuBackImg.Name = "btnMenuBackImg"
        Me.btnMenuBackImg.Size = New System.Drawing.Size(110, 31)
        Me.btnMenuBackImg.TabIndex = 66
        Me.btnMenuBackImg.Text = "背景画像選択"
        Me.btnMenuBackImg.UseVisualStyleBackColor = False
        'lblbtnMenuBackImg
        Me.lblbtnMenuBackImg.AutoSize = True
        Me.lblbtnMenuBackImg.Location = New System.Drawing.Point(206, 62)
        Me.lblbtnMenuBackImg.Name = "lblbtnMenuBackImg"
        Me.lblbtnMenuBackImg.Size = New System.Drawing.Size(112, 12)
        Me.lblbtnMenuBackImg.TabIndex = 67
        Me.lblbtnMenuBackImg.Text = "メニュー画面背景画像"
        'GroupBox5
        Me.GroupBox5.Controls.Add(Me.Label28)
        Me.GroupBox5.Controls.Add(Me.Label29)
        Me.GroupBox5.Controls.Add(Me.Label30)
        Me.GroupBox5.Controls.Add(Me.lbxFontBtn)
        Me.GroupBox5.Controls.Add(Me.nudFontSizeBtn)
        Me.GroupBox5.Controls.Add(Me.lbxStyleBtn)
        Me.GroupBox5.Location = New System.Drawing.Point(22, 112)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(411, 55)
        Me.GroupBox5.TabIndex = 65
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "テキスト"
        'Label28
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(238, 15)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(49, 12)
        Me.Label28.TabIndex = 92
        Me.Label28.Text = "[スタイル]"
        'Label29
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(334, 13)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(42, 12)
        Me.Label29.TabIndex = 91
        Me.Label29.Text = "[サイズ]"
        'Label30
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(17, 15)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(46, 12)
        Me.Label30.TabIndex = 90
        Me.Label30.Text = "[フォント]"
        'lbxFontBtn
        Me.lbxFontBtn.FormattingEnabled = True
        Me.lbxFontBtn.ItemHeight = 12
        Me.lbxFontBtn.Location = New System.Drawing.Point(16, 33)
        Me.lbxFontBtn.Name = "lbxFontBtn"
        Me.lbxFontBtn.Size = New System.Drawing.Size(205, 16)
        Me.lbxFontBtn.TabIndex = 88
        'nudFontSizeBtn
        Me.nudFontSizeBtn.Location = New System.Drawing.Point(335, 33)
        Me.nudFontSizeBtn.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.nudFontSizeBtn.Name = "nudFontSizeBtn"
        Me.nudFontSizeBtn.Size = New System.Drawing.Size(41, 19)
        Me.nudFontSizeBtn.TabIndex = 87
        Me.nudFontSizeBtn.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudFontSizeBtn.Value = New Decimal(New Integer() {10, 0, 0, 0})
        'lbxStyleBtn
        Me.lbxStyleBtn.FormattingEnabled = True
        Me.lbxStyleBtn.ItemHeight = 12
        Me.lbxStyleBtn.Location = New System.Drawing.Point(240, 33)
        Me.lbxStyleBtn.Name = "lbxStyleBtn"
        Me.lbxStyleBtn.Size = New System.Drawing.Size(79, 16)
        Me.lbxStyleBtn.TabIndex = 89
        'btnSettingBtn
        Me.btnSettingBtn.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.btnSettingBtn.Location = New System.Drawing.Point(323, 216)
        Me.btnSettingBtn.Name = "btnSettingBtn"
        Me.btnSettingBtn.Size = New System.Drawing.Size(110, 31)
        Me.btnSettingBtn.TabIndex = 60
        Me.btnSettingBtn.Text = "個別ボタンの設定"
        Me.btnSettingBtn.UseVisualStyleBackColor = False
        'gbxBtnMatricesX
        Me.gbxBtnMatricesX.Controls.Add(Me.Label5)
        Me.gbxBtnMatricesX.Controls.Add(Me.Label4)
        Me.gbxBtnMatricesX.Controls.Add(Me.nudBtnMatricesX)
        Me.gbxBtnMatricesX.Controls.Add(Me.nudBtnMatricesY)
        Me.gbxBtnMatricesX.Location = New System.Drawing.Point(22, 173)
        Me.gbxBtnMatricesX.Name = "gbxBtnMatricesX"
        Me.gbxBtnMatricesX.Size = New System.Drawing.Size(138, 56)
        Me.gbxBtnMatricesX.TabIndex = 58
        Me.gbxBtnMatricesX.TabStop = False
        Me.gbxBtnMatricesX.Text = "ボタン配列"
        'Label5
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(83, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(17, 12)
        Me.Label5.TabIndex = 59
        Me.Label5.Text = "縦"
        'Label4
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(15, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(17, 12)
        Me.Label4.TabIndex = 57
        Me.Label4.Text = "横"
        'nudBtnMatricesX
        Me.nudBtnMatricesX.Location = New System.Drawing.Point(17, 31)
        Me.nudBtnMatricesX.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudBtnMatricesX.Name = "nudBtnMatricesX"
        Me.nudBtnMatricesX.Size = New System.Drawing.Size(40, 19)
        Me.nudBtnMatricesX.TabIndex = 55
        Me.nudBtnMatricesX.Value = New Decimal(New Integer() {1, 0, 0, 0})
        'nudBtnMatricesY
        Me.nudBtnMatricesY.Location = New System.Drawing.Point(85, 31)
        Me.nudBtnMatricesY.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudBtnMatricesY.Name = "nudBtnMatricesY"
        Me.nudBtnMatricesY.Size = New System.Drawing.Size(40, 19)
        Me.nudBtnMatricesY.TabIndex = 56
        Me.nudBtnMatricesY.Value = New Decimal(New Integer() {1, 0, 0, 0})
        'btnNo12
        Me.btnNo12.Location = New System.Drawing.Point(373, 76)
        Me.btnNo12.Name = "btnNo12"
        Me.btnNo12.Size = New System.Drawing.Size(94, 19)
        Me.btnNo12.TabIndex = 50
        Me.btnNo12.Text = "btnNo12"
        Me.btnNo12.UseVisualStyleBackColor = True
        'btnNo11
        Me.btnNo11.Location = New System.Drawing.Point(251, 76)
        Me.btnNo11.Name = "btnNo11"
        Me.btnNo11.Size = New System.Drawing.Size(94, 19)
        Me.btnNo11.TabIndex = 49
        Me.btnNo11.Text = "btnNo11"
        Me.btnNo11.UseVisualStyleBackColor = True
        'btnNo10
        Me.btnNo10.Location = New System.Drawing.Point(134, 76)
        Me.btnNo10.Name = "btnNo10"
        Me.btnNo10.Size = New System.Drawing.Size(94, 19)
        Me.btnNo10.TabIndex = 48
        Me.btnNo10.Text = "btnNo10"
        Me.btnNo10.UseVisualStyleBackColor = True
        'btnNo9
        Me.btnNo9.Location = New System.Drawing.Point(12, 76)
        Me.btnNo9.Name = "btnNo9"
        Me.btnNo9.Size = New System.Drawing.Size(94, 19)
        Me.btnNo9.TabIndex = 47
        Me.btnNo9.Text = "btnNo9"
        Me.btnNo9.UseVisualStyleBackColor = True
        'btnEntryEnd
        Me.btnEntryEnd.Location = New System.Drawing.Point(496, 89)
        Me.btnEntryEnd.Name = "btnEntryEnd"
        Me.btnEntryEnd.Size = New System.Drawing.Size(94, 31)
        Me.btnEntryEnd.TabIndex = 46
        Me.btnEntryEnd.Text = "登録終了"
        Me.btnEntryEnd.UseVisualStyleBackColor = True
        'btnNo8
        Me.btnNo8.Location = New System.Drawing.Point(373, 47)
        Me.btnNo8.Name = "btnNo8"
        Me.btnNo8.Size = New System.Drawing.Size(94, 23)
        Me.btnNo8.TabIndex = 45
        Me.btnNo8.Text = "btnNo8"
        Me.btnNo8.UseVisualStyleBackColor = True
        'btnNo7
        Me.btnNo7.Location = New System.Drawing.Point(251, 47)
        Me.btnNo7.Name = "btnNo7"
        Me.btnNo7.Size = New System.Drawing.Size(94, 23)
        Me.btnNo7.TabIndex = 44
        Me.btnNo7.Text = "btnNo7"
        Me.btnNo7.UseVisualStyleBackColor = True
        'btnNo6
        Me.btnNo6.Location = New System.Drawing.Point(134, 47)
        Me.btnNo6.Name = "btnNo6"
        Me.btnNo6.Size = New System.Drawing.Size(94, 23)
        Me.btnNo6.TabIndex = 43
        Me.btnNo6.Text = "btnNo6"
        Me.btnNo6.UseVisualStyleBackColor = True
        'btnNo5
        Me.btnNo5.Location = New System.Drawing.Point(12, 47)
        Me.btnNo5.Name = "btnNo5"
        Me.btnNo5.Size = New System.Drawing.Size(94, 23)
        Me.btnNo5.TabIndex = 42
        Me.btnNo5.Text = "btnNo5"
        Me.btnNo5.UseVisualStyleBackColor = True
        'btnNo4
        Me.btnNo4.Location = New System.Drawing.Point(373, 12)
        Me.btnNo4.Name = "btnNo4"
        Me.btnNo4.Size = New System.Drawing.Size(94, 25)
        Me.btnNo4.TabIndex = 41
        Me.btnNo4.Text = "btnNo4"
        Me.btnNo4.UseVisualStyleBackColor = True
        'btnNo3
        Me.btnNo3.Location = New System.Drawing.Point(251, 12)
        Me.btnNo3.Name = "btnNo3"
        Me.btnNo3.Size = New System.Drawing.Size(94, 25)
        Me.btnNo3.TabIndex = 40
        Me.btnNo3.Text = "btnNo3"
        Me.btnNo3.UseVisualStyleBackColor = True
        'btnNo2
        Me.btnNo2.Location = New System.Drawing.Point(134, 12)
        Me.btnNo2.Name = "btnNo2"
        Me.btnNo2.Size = New System.Drawing.Size(94, 25)
        Me.btnNo2.TabIndex = 39
        Me.btnNo2.Text = "btnNo2"
        Me.btnNo2.UseVisualStyleBackColor = True
        'btnNo1
        Me.btnNo1.Location = New System.Drawing.Point(12, 12)
        Me.btnNo1.Name = "btnNo1"
        Me.btnNo1.Size = New System.Drawing.Size(94, 24)
        Me.btnNo1.TabIndex = 38
        Me.btnNo1.Text = "btnNo1"
        Me.btnNo1.UseVisualStyleBackColor = True
        'btnNo15
        Me.btnNo15.Location = New System.Drawing.Point(251, 101)
        Me.btnNo15.Name = "btnNo15"
        Me.btnNo15.Size = New System.Drawing.Size(94, 20)
        Me.btnNo15.TabIndex = 62
        Me.btnNo15.Text = "btnNo15"
        Me.btnNo15.UseVisualStyleBackColor = True
        'btnNo14
        Me.btnNo14.Location = New System.Drawing.Point(134, 101)
        Me.btnNo14.Name = "btnNo14"
        Me.btnNo14.Size = New System.Drawing.Size(94, 20)
        Me.btnNo14.TabIndex = 61
        Me.btnNo14.Text = "btnNo14"
        Me.btnNo14.UseVisualStyleBackColor = True
        'btnNo13
        Me.btnNo13.Location = New System.Drawing.Point(12, 101)
        Me.btnNo13.Name = "btnNo13"
        Me.btnNo13.Size = New System.Drawing.Size(94, 20)
        Me.btnNo13.TabIndex = 60
        Me.btnNo13.Text = "btnNo13"
        Me.btnNo13.UseVisualStyleBackColor = True
        'gbxMain
        Me.gbxMain.BackColor = System.Drawing.Color.SlateGray
        Me.gbxMain.Controls.Add(Me.gbxLicenseFile)
        Me.gbxMain.Controls.Add(Me.Panel2)
        Me.gbxMain.Controls.Add(Me.Panel1)
        Me.gbxMain.Controls.Add(Me.Panel4)
        Me.gbxMain.Controls.Add(Me.Panel3)
        Me.gbxMain.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.gbxMain.Location = New System.Drawing.Point(637, 18)
        Me.gbxMain.Name = "gbxMain"
        Me.gbxMain.Size = New System.Drawing.Size(705, 239)
        Me.gbxMain.TabIndex = 63
        Me.gbxMain.TabStop = False
        Me.gbxMain.Text = "[メイン]"
        'gbxLicenseFile
        Me.gbxLicenseFile.Controls.Add(Me.btnMakeLicenseFile)
        Me.gbxLicenseFile.Controls.Add(Me.cbxLicenseAuth)
        Me.gbxLicenseFile.Controls.Add(Me.Label34)
        Me.gbxLicenseFile.Controls.Add(Me.nudLicenseTrial)
        Me.gbxLicenseFile.Location = New System.Drawing.Point(337, 43)
        Me.gbxLicenseFile.Name = "gbxLicenseFile"
        Me.gbxLicenseFile.Size = New System.Drawing.Size(106, 98)
        Me.gbxLicenseFile.TabIndex = 167
        Me.gbxLicenseFile.TabStop = False
        Me.gbxLicenseFile.Text = "LicenseFile"
        'btnMakeLicenseFile
        Me.btnMakeLicenseFile.Location = New System.Drawing.Point(6, 64)
        Me.btnMakeLicenseFile.Name = "btnMakeLicenseFile"
        Me.btnMakeLicenseFile.Size = New System.Drawing.Size(68, 27)
        Me.btnMakeLicenseFile.TabIndex = 73
        Me.btnMakeLicenseFile.Text = "作成"
        Me.btnMakeLicenseFile.UseVisualStyleBackColor = True
        'cbxLicenseAuth
        Me.cbxLicenseAuth.AutoSize = True
        Me.cbxLicenseAuth.Location = New System.Drawing.Point(6, 21)
        Me.cbxLicenseAuth.Name = "cbxLicenseAuth"
        Me.cbxLicenseAuth.Size = New System.Drawing.Size(87, 16)
        Me.cbxLicenseAuth.TabIndex = 166
        Me.cbxLicenseAuth.Text = "正規License"
        Me.cbxLicenseAuth.UseVisualStyleBackColor = True
        'Label34
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(1, 43)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(51, 12)
        Me.Label34.TabIndex = 166
        Me.Label34.Text = "TrialNum"
        'nudLicenseTrial
        Me.nudLicenseTrial.Location = New System.Drawing.Point(60, 42)
        Me.nudLicenseTrial.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.nudLicenseTrial.Name = "nudLicenseTrial"
        Me.nudLicenseTrial.Size = New System.Drawing.Size(40, 19)
        Me.nudLicenseTrial.TabIndex = 166
        Me.nudLicenseTrial.Value = New Decimal(New Integer() {10, 0, 0, 0})
        'Panel2
        Me.Panel2.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Panel2.Controls.Add(Me.btnExeScreenSaver)
        Me.Panel2.Location = New System.Drawing.Point(6, 15)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(325, 106)
        Me.Panel2.TabIndex = 68
        'btnExeScreenSaver
        Me.btnExeScreenSaver.BackColor = System.Drawing.Color.DodgerBlue
        Me.btnExeScreenSaver.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnExeScreenSaver.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.btnExeScreenSaver.Location = New System.Drawing.Point(28, 15)
        Me.btnExeScreenSaver.Name = "btnExeScreenSaver"
        Me.btnExeScreenSaver.Size = New System.Drawing.Size(264, 75)
        Me.btnExeScreenSaver.TabIndex = 66
        Me.btnExeScreenSaver.Text = "実行　(スクリーンセーバー有り)"
        Me.btnExeScreenSaver.UseVisualStyleBackColor = False
        'Panel1
        Me.Panel1.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Panel1.Controls.Add(Me.btnExeBtnMatrix)
        Me.Panel1.Location = New System.Drawing.Point(6, 125)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(325, 101)
        Me.Panel1.TabIndex = 67
        'btnExeBtnMatrix
        Me.btnExeBtnMatrix.BackColor = System.Drawing.Color.DodgerBlue
        Me.btnExeBtnMatrix.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnExeBtnMatrix.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.btnExeBtnMatrix.Location = New System.Drawing.Point(28, 14)
        Me.btnExeBtnMatrix.Name = "btnExeBtnMatrix"
        Me.btnExeBtnMatrix.Size = New System.Drawing.Size(264, 75)
        Me.btnExeBtnMatrix.TabIndex = 65
        Me.btnExeBtnMatrix.Text = "実行　（スクリーンセーバー無し）"
        Me.btnExeBtnMatrix.UseVisualStyleBackColor = False
        'Panel4
        Me.Panel4.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Panel4.Controls.Add(Me.btnEndMain)
        Me.Panel4.Location = New System.Drawing.Point(336, 125)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(361, 99)
        Me.Panel4.TabIndex = 70
        'btnEndMain
        Me.btnEndMain.BackColor = System.Drawing.Color.DodgerBlue
        Me.btnEndMain.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnEndMain.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.btnEndMain.Location = New System.Drawing.Point(66, 21)
        Me.btnEndMain.Name = "btnEndMain"
        Me.btnEndMain.Size = New System.Drawing.Size(237, 58)
        Me.btnEndMain.TabIndex = 47
        Me.btnEndMain.Text = "終了"
        Me.btnEndMain.UseVisualStyleBackColor = False
        'Panel3
        Me.Panel3.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Panel3.Controls.Add(Me.btnSaveConfCsv)
        Me.Panel3.Controls.Add(Me.btnHelp)
        Me.Panel3.Controls.Add(Me.btnSetting)
        Me.Panel3.Controls.Add(Me.lblPassWord)
        Me.Panel3.Controls.Add(Me.tbxPassWord)
        Me.Panel3.Location = New System.Drawing.Point(337, 15)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(360, 106)
        Me.Panel3.TabIndex = 69
        'btnSaveConfCsv
        Me.btnSaveConfCsv.Location = New System.Drawing.Point(-2, 1)
        Me.btnSaveConfCsv.Name = "btnSaveConfCsv"
        Me.btnSaveConfCsv.Size = New System.Drawing.Size(119, 27)
        Me.btnSaveConfCsv.TabIndex = 72
        Me.btnSaveConfCsv.Text = "Confをcsv出力"
        Me.btnSaveConfCsv.UseVisualStyleBackColor = True
        'btnHelp
        Me.btnHelp.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.btnHelp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnHelp.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnHelp.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.btnHelp.Location = New System.Drawing.Point(308, 4)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(49, 24)
        Me.btnHelp.TabIndex = 71
        Me.btnHelp.Text = "ヘルプ"
        Me.btnHelp.UseVisualStyleBackColor = False
        'btnSetting
        Me.btnSetting.BackColor = System.Drawing.Color.DodgerBlue
        Me.btnSetting.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSetting.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.btnSetting.Location = New System.Drawing.Point(66, 15)
        Me.btnSetting.Name = "btnSetting"
        Me.btnSetting.Size = New System.Drawing.Size(237, 58)
        Me.btnSetting.TabIndex = 48
        Me.btnSetting.Text = "設定"
        Me.btnSetting.UseVisualStyleBackColor = False
        'lblPassWord
        Me.lblPassWord.AutoSize = True
        Me.lblPassWord.Location = New System.Drawing.Point(119, 79)
        Me.lblPassWord.Name = "lblPassWord"
        Me.lblPassWord.Size = New System.Drawing.Size(52, 12)
        Me.lblPassWord.TabIndex = 64
        Me.lblPassWord.Text = "パスワード"
        'tbxPassWord
        Me.tbxPassWord.Location = New System.Drawing.Point(180, 79)
        Me.tbxPassWord.Name = "tbxPassWord"
        Me.tbxPassWord.Size = New System.Drawing.Size(123, 19)
        Me.tbxPassWord.TabIndex = 49
        'ProgressBar1
        Me.ProgressBar1.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ProgressBar1.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.ProgressBar1.Location = New System.Drawing.Point(490, 244)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(NUM_BTN, 28)
        Me.ProgressBar1.TabIndex = 166
        'pbxImg
        Me.pbxImg.Location = New System.Drawing.Point(491, 153)
        Me.pbxImg.Name = "pbxImg"
        Me.pbxImg.Size = New System.Drawing.Size(99, 32)
        Me.pbxImg.TabIndex = 64
        Me.pbxImg.TabStop = False
        'lblTelop
        Me.lblTelop.AutoSize = True
        Me.lblTelop.Location = New System.Drawing.Point(503, 136)
        Me.lblTelop.Name = "lblTelop"
        Me.lblTelop.Size = New System.Drawing.Size(39, 12)
        Me.lblTelop.TabIndex = 76
        Me.lblTelop.Text = "テロップ"
        'pbxImg1
        Me.pbxImg1.Location = New System.Drawing.Point(1247, 33)
        Me.pbxImg1.Name = "pbxImg1"
        Me.pbxImg1.Size = New System.Drawing.Size(36, 36)
        Me.pbxImg1.TabIndex = 78
        Me.pbxImg1.TabStop = False
        'pbxImg2
        Me.pbxImg2.Location = New System.Drawing.Point(1326, 31)
        Me.pbxImg2.Name = "pbxImg2"
        Me.pbxImg2.Size = New System.Drawing.Size(40, 39)
        Me.pbxImg2.TabIndex = 79
        Me.pbxImg2.TabStop = False
        'OpenFileDialog1
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        Me.OpenFileDialog1.RestoreDirectory = True
        'btnNo19
        Me.btnNo19.Location = New System.Drawing.Point(251, 127)
        Me.btnNo19.Name = "btnNo19"
        Me.btnNo19.Size = New System.Drawing.Size(94, 19)
        Me.btnNo19.TabIndex = 82
        Me.btnNo19.Text = "btnNo19"
        Me.btnNo19.UseVisualStyleBackColor = True
        'btnNo18
        Me.btnNo18.Location = New System.Drawing.Point(134, 127)
        Me.btnNo18.Name = "btnNo18"
        Me.btnNo18.Size = New System.Drawing.Size(94, 19)
        Me.btnNo18.TabIndex = 81
        Me.btnNo18.Text = "btnNo18"
        Me.btnNo18.UseVisualStyleBackColor = True
        'btnNo17
        Me.btnNo17.Location = New System.Drawing.Point(12, 127)
        Me.btnNo17.Name = "btnNo17"
        Me.btnNo17.Size = New System.Drawing.Size(94, 19)
        Me.btnNo17.TabIndex = 80
        Me.btnNo17.Text = "btnNo17"
        Me.btnNo17.UseVisualStyleBackColor = True
        'btnNo20
        Me.btnNo20.Location = New System.Drawing.Point(373, 127)
        Me.btnNo20.Name = "btnNo20"
        Me.btnNo20.Size = New System.Drawing.Size(94, 19)
        Me.btnNo20.TabIndex = 84
        Me.btnNo20.Text = "btnNo20"
        Me.btnNo20.UseVisualStyleBackColor = True
        'btnNo16
        Me.btnNo16.Location = New System.Drawing.Point(373, 101)
        Me.btnNo16.Name = "btnNo16"
        Me.btnNo16.Size = New System.Drawing.Size(94, 20)
        Me.btnNo16.TabIndex = 83
        Me.btnNo16.Text = "btnNo16"
        Me.btnNo16.UseVisualStyleBackColor = True
        'btnNo24
        Me.btnNo24.Location = New System.Drawing.Point(373, 152)
        Me.btnNo24.Name = "btnNo24"
        Me.btnNo24.Size = New System.Drawing.Size(94, 20)
        Me.btnNo24.TabIndex = 88
        Me.btnNo24.Text = "btnNo24"
        Me.btnNo24.UseVisualStyleBackColor = True
        'btnNo23
        Me.btnNo23.Location = New System.Drawing.Point(251, 152)
        Me.btnNo23.Name = "btnNo23"
        Me.btnNo23.Size = New System.Drawing.Size(94, 20)
        Me.btnNo23.TabIndex = 87
        Me.btnNo23.Text = "btnNo23"
        Me.btnNo23.UseVisualStyleBackColor = True
        'btnNo22
        Me.btnNo22.Location = New System.Drawing.Point(134, 152)
        Me.btnNo22.Name = "btnNo22"
        Me.btnNo22.Size = New System.Drawing.Size(94, 20)
        Me.btnNo22.TabIndex = 86
        Me.btnNo22.Text = "btnNo22"
        Me.btnNo22.UseVisualStyleBackColor = True
        'btnNo21
        Me.btnNo21.Location = New System.Drawing.Point(12, 152)
        Me.btnNo21.Name = "btnNo21"
        Me.btnNo21.Size = New System.Drawing.Size(94, 20)
        Me.btnNo21.TabIndex = 85
        Me.btnNo21.Text = "btnNo21"
        Me.btnNo21.UseVisualStyleBackColor = True
        'btnNo37
        Me.btnNo37.Location = New System.Drawing.Point(12, 269)
        Me.btnNo37.Name = "btnNo37"
        Me.btnNo37.Size = New System.Drawing.Size(94, 20)
        Me.btnNo37.TabIndex = 101
        Me.btnNo37.Text = "btnNo37"
        Me.btnNo37.UseVisualStyleBackColor = True
        'btnNo36
        Me.btnNo36.Location = New System.Drawing.Point(373, 244)
        Me.btnNo36.Name = "btnNo36"
        Me.btnNo36.Size = New System.Drawing.Size(94, 19)
        Me.btnNo36.TabIndex = NUM_BTN
        Me.btnNo36.Text = "btnNo36"
        Me.btnNo36.UseVisualStyleBackColor = True
        'btnNo35
        Me.btnNo35.Location = New System.Drawing.Point(251, 244)
        Me.btnNo35.Name = "btnNo35"
        Me.btnNo35.Size = New System.Drawing.Size(94, 19)
        Me.btnNo35.TabIndex = 99
        Me.btnNo35.Text = "btnNo35"
        Me.btnNo35.UseVisualStyleBackColor = True
        'btnNo34
        Me.btnNo34.Location = New System.Drawing.Point(134, 244)
        Me.btnNo34.Name = "btnNo34"
        Me.btnNo34.Size = New System.Drawing.Size(94, 19)
        Me.btnNo34.TabIndex = 98
        Me.btnNo34.Text = "btnNo34"
        Me.btnNo34.UseVisualStyleBackColor = True
        'btnNo33
        Me.btnNo33.Location = New System.Drawing.Point(12, 244)
        Me.btnNo33.Name = "btnNo33"
        Me.btnNo33.Size = New System.Drawing.Size(94, 19)
        Me.btnNo33.TabIndex = 97
        Me.btnNo33.Text = "btnNo33"
        Me.btnNo33.UseVisualStyleBackColor = True
        'btnNo32
        Me.btnNo32.Location = New System.Drawing.Point(373, 215)
        Me.btnNo32.Name = "btnNo32"
        Me.btnNo32.Size = New System.Drawing.Size(94, 23)
        Me.btnNo32.TabIndex = 96
        Me.btnNo32.Text = "btnNo32"
        Me.btnNo32.UseVisualStyleBackColor = True
        'btnNo31
        Me.btnNo31.Location = New System.Drawing.Point(251, 215)
        Me.btnNo31.Name = "btnNo31"
        Me.btnNo31.Size = New System.Drawing.Size(94, 23)
        Me.btnNo31.TabIndex = 95
        Me.btnNo31.Text = "btnNo31"
        Me.btnNo31.UseVisualStyleBackColor = True
        'btnNo30
        Me.btnNo30.Location = New System.Drawing.Point(134, 215)
        Me.btnNo30.Name = "btnNo30"
        Me.btnNo30.Size = New System.Drawing.Size(94, 23)
        Me.btnNo30.TabIndex = 94
        Me.btnNo30.Text = "btnNo30"
        Me.btnNo30.UseVisualStyleBackColor = True
        'btnNo29
        Me.btnNo29.Location = New System.Drawing.Point(12, 215)
        Me.btnNo29.Name = "btnNo29"
        Me.btnNo29.Size = New System.Drawing.Size(94, 23)
        Me.btnNo29.TabIndex = 93
        Me.btnNo29.Text = "btnNo29"
        Me.btnNo29.UseVisualStyleBackColor = True
        'btnNo28
        Me.btnNo28.Location = New System.Drawing.Point(373, 180)
        Me.btnNo28.Name = "btnNo28"
        Me.btnNo28.Size = New System.Drawing.Size(94, 25)
        Me.btnNo28.TabIndex = 92
        Me.btnNo28.Text = "btnNo28"
        Me.btnNo28.UseVisualStyleBackColor = True
        'btnNo27
        Me.btnNo27.Location = New System.Drawing.Point(251, 180)
        Me.btnNo27.Name = "btnNo27"
        Me.btnNo27.Size = New System.Drawing.Size(94, 25)
        Me.btnNo27.TabIndex = 91
        Me.btnNo27.Text = "btnNo27"
        Me.btnNo27.UseVisualStyleBackColor = True
        'btnNo26
        Me.btnNo26.Location = New System.Drawing.Point(134, 180)
        Me.btnNo26.Name = "btnNo26"
        Me.btnNo26.Size = New System.Drawing.Size(94, 25)
        Me.btnNo26.TabIndex = 90
        Me.btnNo26.Text = "btnNo26"
        Me.btnNo26.UseVisualStyleBackColor = True
        'btnNo25
        Me.btnNo25.Location = New System.Drawing.Point(12, 180)
        Me.btnNo25.Name = "btnNo25"
        Me.btnNo25.Size = New System.Drawing.Size(94, 24)
        Me.btnNo25.TabIndex = 89
        Me.btnNo25.Text = "btnNo25"
        Me.btnNo25.UseVisualStyleBackColor = True
        'btnNo48
        Me.btnNo48.Location = New System.Drawing.Point(373, 320)
        Me.btnNo48.Name = "btnNo48"
        Me.btnNo48.Size = New System.Drawing.Size(94, 20)
        Me.btnNo48.TabIndex = 112
        Me.btnNo48.Text = "btnNo48"
        Me.btnNo48.UseVisualStyleBackColor = True
        'btnNo47
        Me.btnNo47.Location = New System.Drawing.Point(251, 320)
        Me.btnNo47.Name = "btnNo47"
        Me.btnNo47.Size = New System.Drawing.Size(94, 20)
        Me.btnNo47.TabIndex = 111
        Me.btnNo47.Text = "btnNo47"
        Me.btnNo47.UseVisualStyleBackColor = True
        'btnNo46
        Me.btnNo46.Location = New System.Drawing.Point(134, 320)
        Me.btnNo46.Name = "btnNo46"
        Me.btnNo46.Size = New System.Drawing.Size(94, 20)
        Me.btnNo46.TabIndex = 110
        Me.btnNo46.Text = "btnNo46"
        Me.btnNo46.UseVisualStyleBackColor = True
        'btnNo45
        Me.btnNo45.Location = New System.Drawing.Point(12, 320)
        Me.btnNo45.Name = "btnNo45"
        Me.btnNo45.Size = New System.Drawing.Size(94, 20)
        Me.btnNo45.TabIndex = 109
        Me.btnNo45.Text = "btnNo45"
        Me.btnNo45.UseVisualStyleBackColor = True
        'btnNo44
        Me.btnNo44.Location = New System.Drawing.Point(373, 295)
        Me.btnNo44.Name = "btnNo44"
        Me.btnNo44.Size = New System.Drawing.Size(94, 19)
        Me.btnNo44.TabIndex = 108
        Me.btnNo44.Text = "btnNo44"
        Me.btnNo44.UseVisualStyleBackColor = True
        'btnNo40
        Me.btnNo40.Location = New System.Drawing.Point(373, 269)
        Me.btnNo40.Name = "btnNo40"
        Me.btnNo40.Size = New System.Drawing.Size(94, 20)
        Me.btnNo40.TabIndex = 107
        Me.btnNo40.Text = "btnNo40"
        Me.btnNo40.UseVisualStyleBackColor = True
        'btnNo43
        Me.btnNo43.Location = New System.Drawing.Point(251, 295)
        Me.btnNo43.Name = "btnNo43"
        Me.btnNo43.Size = New System.Drawing.Size(94, 19)
        Me.btnNo43.TabIndex = 106
        Me.btnNo43.Text = "btnNo43"
        Me.btnNo43.UseVisualStyleBackColor = True
        'btnNo42
        Me.btnNo42.Location = New System.Drawing.Point(134, 295)
        Me.btnNo42.Name = "btnNo42"
        Me.btnNo42.Size = New System.Drawing.Size(94, 19)
        Me.btnNo42.TabIndex = 105
        Me.btnNo42.Text = "btnNo42"
        Me.btnNo42.UseVisualStyleBackColor = True
        'btnNo41
        Me.btnNo41.Location = New System.Drawing.Point(12, 295)
        Me.btnNo41.Name = "btnNo41"
        Me.btnNo41.Size = New System.Drawing.Size(94, 19)
        Me.btnNo41.TabIndex = 104
        Me.btnNo41.Text = "btnNo41"
        Me.btnNo41.UseVisualStyleBackColor = True
        'btnNo39
        Me.btnNo39.Location = New System.Drawing.Point(251, 269)
        Me.btnNo39.Name = "btnNo39"
        Me.btnNo39.Size = New System.Drawing.Size(94, 20)
        Me.btnNo39.TabIndex = 103
        Me.btnNo39.Text = "btnNo39"
        Me.btnNo39.UseVisualStyleBackColor = True
        'btnNo38
        Me.btnNo38.Location = New System.Drawing.Point(134, 269)
        Me.btnNo38.Name = "btnNo38"
        Me.btnNo38.Size = New System.Drawing.Size(94, 20)
        Me.btnNo38.TabIndex = 102
        Me.btnNo38.Text = "btnNo38"
        Me.btnNo38.UseVisualStyleBackColor = True
        'btnNo50
        Me.btnNo50.Location = New System.Drawing.Point(134, 346)
        Me.btnNo50.Name = "btnNo50"
        Me.btnNo50.Size = New System.Drawing.Size(94, 20)
        Me.btnNo50.TabIndex = 114
        Me.btnNo50.Text = "btnNo50"
        Me.btnNo50.UseVisualStyleBackColor = True
        'btnNo49
        Me.btnNo49.Location = New System.Drawing.Point(12, 346)
        Me.btnNo49.Name = "btnNo49"
        Me.btnNo49.Size = New System.Drawing.Size(94, 20)
        Me.btnNo49.TabIndex = 113
        Me.btnNo49.Text = "btnNo49"
        Me.btnNo49.UseVisualStyleBackColor = True
        'btnNo100
        Me.btnNo100.Location = New System.Drawing.Point(134, 727)
        Me.btnNo100.Name = "btnNo100"
        Me.btnNo100.Size = New System.Drawing.Size(94, 20)
        Me.btnNo100.TabIndex = 164
        Me.btnNo100.Text = "btnNo100"
        Me.btnNo100.UseVisualStyleBackColor = True
        'btnNo99
        Me.btnNo99.Location = New System.Drawing.Point(12, 727)
        Me.btnNo99.Name = "btnNo99"
        Me.btnNo99.Size = New System.Drawing.Size(94, 20)
        Me.btnNo99.TabIndex = 163
        Me.btnNo99.Text = "btnNo99"
        Me.btnNo99.UseVisualStyleBackColor = True
        'btnNo87
        Me.btnNo87.Location = New System.Drawing.Point(12, 650)
        Me.btnNo87.Name = "btnNo87"
        Me.btnNo87.Size = New System.Drawing.Size(94, 20)
        Me.btnNo87.TabIndex = 151
        Me.btnNo87.Text = "btnNo87"
        Me.btnNo87.UseVisualStyleBackColor = True
        'btnNo86
        Me.btnNo86.Location = New System.Drawing.Point(373, 625)
        Me.btnNo86.Name = "btnNo86"
        Me.btnNo86.Size = New System.Drawing.Size(94, 19)
        Me.btnNo86.TabIndex = 150
        Me.btnNo86.Text = "btnNo86"
        Me.btnNo86.UseVisualStyleBackColor = True
        'btnNo85
        Me.btnNo85.Location = New System.Drawing.Point(251, 625)
        Me.btnNo85.Name = "btnNo85"
        Me.btnNo85.Size = New System.Drawing.Size(94, 19)
        Me.btnNo85.TabIndex = 149
        Me.btnNo85.Text = "btnNo85"
        Me.btnNo85.UseVisualStyleBackColor = True
        'btnNo84
        Me.btnNo84.Location = New System.Drawing.Point(134, 625)
        Me.btnNo84.Name = "btnNo84"
        Me.btnNo84.Size = New System.Drawing.Size(94, 19)
        Me.btnNo84.TabIndex = 148
        Me.btnNo84.Text = "btnNo84"
        Me.btnNo84.UseVisualStyleBackColor = True
        'btnNo83
        Me.btnNo83.Location = New System.Drawing.Point(12, 625)
        Me.btnNo83.Name = "btnNo83"
        Me.btnNo83.Size = New System.Drawing.Size(94, 19)
        Me.btnNo83.TabIndex = 147
        Me.btnNo83.Text = "btnNo83"
        Me.btnNo83.UseVisualStyleBackColor = True
        'btnNo82
        Me.btnNo82.Location = New System.Drawing.Point(373, 596)
        Me.btnNo82.Name = "btnNo82"
        Me.btnNo82.Size = New System.Drawing.Size(94, 23)
        Me.btnNo82.TabIndex = 146
        Me.btnNo82.Text = "btnNo82"
        Me.btnNo82.UseVisualStyleBackColor = True
        'btnNo81
        Me.btnNo81.Location = New System.Drawing.Point(251, 596)
        Me.btnNo81.Name = "btnNo81"
        Me.btnNo81.Size = New System.Drawing.Size(94, 23)
        Me.btnNo81.TabIndex = 145
        Me.btnNo81.Text = "btnNo81"
        Me.btnNo81.UseVisualStyleBackColor = True
        'btnNo80
        Me.btnNo80.Location = New System.Drawing.Point(134, 596)
        Me.btnNo80.Name = "btnNo80"
        Me.btnNo80.Size = New System.Drawing.Size(94, 23)
        Me.btnNo80.TabIndex = 144
        Me.btnNo80.Text = "btnNo80"
        Me.btnNo80.UseVisualStyleBackColor = True
        'btnNo79
        Me.btnNo79.Location = New System.Drawing.Point(12, 596)
        Me.btnNo79.Name = "btnNo79"
        Me.btnNo79.Size = New System.Drawing.Size(94, 23)
        Me.btnNo79.TabIndex = 143
        Me.btnNo79.Text = "btnNo79"
        Me.btnNo79.UseVisualStyleBackColor = True
        'btnNo78
        Me.btnNo78.Location = New System.Drawing.Point(373, 561)
        Me.btnNo78.Name = "btnNo78"
        Me.btnNo78.Size = New System.Drawing.Size(94, 25)
        Me.btnNo78.TabIndex = 142
        Me.btnNo78.Text = "btnNo78"
        Me.btnNo78.UseVisualStyleBackColor = True
        'btnNo77
        Me.btnNo77.Location = New System.Drawing.Point(251, 561)
        Me.btnNo77.Name = "btnNo77"
        Me.btnNo77.Size = New System.Drawing.Size(94, 25)
        Me.btnNo77.TabIndex = 141
        Me.btnNo77.Text = "btnNo77"
        Me.btnNo77.UseVisualStyleBackColor = True
        'btnNo76
        Me.btnNo76.Location = New System.Drawing.Point(134, 561)
        Me.btnNo76.Name = "btnNo76"
        Me.btnNo76.Size = New System.Drawing.Size(94, 25)
        Me.btnNo76.TabIndex = 140
        Me.btnNo76.Text = "btnNo76"
        Me.btnNo76.UseVisualStyleBackColor = True
        'btnNo75
        Me.btnNo75.Location = New System.Drawing.Point(12, 561)
        Me.btnNo75.Name = "btnNo75"
        Me.btnNo75.Size = New System.Drawing.Size(94, 24)
        Me.btnNo75.TabIndex = 139
        Me.btnNo75.Text = "btnNo75"
        Me.btnNo75.UseVisualStyleBackColor = True
        'btnNo98
        Me.btnNo98.Location = New System.Drawing.Point(373, 701)
        Me.btnNo98.Name = "btnNo98"
        Me.btnNo98.Size = New System.Drawing.Size(94, 20)
        Me.btnNo98.TabIndex = 162
        Me.btnNo98.Text = "btnNo98"
        Me.btnNo98.UseVisualStyleBackColor = True
        'btnNo97
        Me.btnNo97.Location = New System.Drawing.Point(251, 701)
        Me.btnNo97.Name = "btnNo97"
        Me.btnNo97.Size = New System.Drawing.Size(94, 20)
        Me.btnNo97.TabIndex = 161
        Me.btnNo97.Text = "btnNo97"
        Me.btnNo97.UseVisualStyleBackColor = True
        'btnNo96
        Me.btnNo96.Location = New System.Drawing.Point(134, 701)
        Me.btnNo96.Name = "btnNo96"
        Me.btnNo96.Size = New System.Drawing.Size(94, 20)
        Me.btnNo96.TabIndex = 160
        Me.btnNo96.Text = "btnNo96"
        Me.btnNo96.UseVisualStyleBackColor = True
        'btnNo95
        Me.btnNo95.Location = New System.Drawing.Point(12, 701)
        Me.btnNo95.Name = "btnNo95"
        Me.btnNo95.Size = New System.Drawing.Size(94, 20)
        Me.btnNo95.TabIndex = 159
        Me.btnNo95.Text = "btnNo95"
        Me.btnNo95.UseVisualStyleBackColor = True
        'btnNo94
        Me.btnNo94.Location = New System.Drawing.Point(373, 676)
        Me.btnNo94.Name = "btnNo94"
        Me.btnNo94.Size = New System.Drawing.Size(94, 19)
        Me.btnNo94.TabIndex = 158
        Me.btnNo94.Text = "btnNo94"
        Me.btnNo94.UseVisualStyleBackColor = True
        'btnNo90
        Me.btnNo90.Location = New System.Drawing.Point(373, 650)
        Me.btnNo90.Name = "btnNo90"
        Me.btnNo90.Size = New System.Drawing.Size(94, 20)
        Me.btnNo90.TabIndex = 157
        Me.btnNo90.Text = "btnNo90"
        Me.btnNo90.UseVisualStyleBackColor = True
        'btnNo93
        Me.btnNo93.Location = New System.Drawing.Point(251, 676)
        Me.btnNo93.Name = "btnNo93"
        Me.btnNo93.Size = New System.Drawing.Size(94, 19)
        Me.btnNo93.TabIndex = 156
        Me.btnNo93.Text = "btnNo93"
        Me.btnNo93.UseVisualStyleBackColor = True
        'btnNo92
        Me.btnNo92.Location = New System.Drawing.Point(134, 676)
        Me.btnNo92.Name = "btnNo92"
        Me.btnNo92.Size = New System.Drawing.Size(94, 19)
        Me.btnNo92.TabIndex = 155
        Me.btnNo92.Text = "btnNo92"
        Me.btnNo92.UseVisualStyleBackColor = True
        'btnNo91
        Me.btnNo91.Location = New System.Drawing.Point(12, 676)
        Me.btnNo91.Name = "btnNo91"
        Me.btnNo91.Size = New System.Drawing.Size(94, 19)
        Me.btnNo91.TabIndex = 154
        Me.btnNo91.Text = "btnNo91"
        Me.btnNo91.UseVisualStyleBackColor = True
        'btnNo89
        Me.btnNo89.Location = New System.Drawing.Point(251, 650)
        Me.btnNo89.Name = "btnNo89"
        Me.btnNo89.Size = New System.Drawing.Size(94, 20)
        Me.btnNo89.TabIndex = 153
        Me.btnNo89.Text = "btnNo89"
        Me.btnNo89.UseVisualStyleBackColor = True
        'btnNo88
        Me.btnNo88.Location = New System.Drawing.Point(134, 650)
        Me.btnNo88.Name = "btnNo88"
        Me.btnNo88.Size = New System.Drawing.Size(94, 20)
        Me.btnNo88.TabIndex = 152
        Me.btnNo88.Text = "btnNo88"
        Me.btnNo88.UseVisualStyleBackColor = True
        'btnNo63
        Me.btnNo63.Location = New System.Drawing.Point(12, 467)
        Me.btnNo63.Name = "btnNo63"
        Me.btnNo63.Size = New System.Drawing.Size(94, 20)
        Me.btnNo63.TabIndex = 127
        Me.btnNo63.Text = "btnNo63"
        Me.btnNo63.UseVisualStyleBackColor = True
        'btnNo62
        Me.btnNo62.Location = New System.Drawing.Point(373, 442)
        Me.btnNo62.Name = "btnNo62"
        Me.btnNo62.Size = New System.Drawing.Size(94, 19)
        Me.btnNo62.TabIndex = 126
        Me.btnNo62.Text = "btnNo62"
        Me.btnNo62.UseVisualStyleBackColor = True
        'btnNo61
        Me.btnNo61.Location = New System.Drawing.Point(251, 442)
        Me.btnNo61.Name = "btnNo61"
        Me.btnNo61.Size = New System.Drawing.Size(94, 19)
        Me.btnNo61.TabIndex = 125
        Me.btnNo61.Text = "btnNo61"
        Me.btnNo61.UseVisualStyleBackColor = True
        'btnNo60
        Me.btnNo60.Location = New System.Drawing.Point(134, 442)
        Me.btnNo60.Name = "btnNo60"
        Me.btnNo60.Size = New System.Drawing.Size(94, 19)
        Me.btnNo60.TabIndex = 124
        Me.btnNo60.Text = "btnNo60"
        Me.btnNo60.UseVisualStyleBackColor = True
        'btnNo59
        Me.btnNo59.Location = New System.Drawing.Point(12, 442)
        Me.btnNo59.Name = "btnNo59"
        Me.btnNo59.Size = New System.Drawing.Size(94, 19)
        Me.btnNo59.TabIndex = 123
        Me.btnNo59.Text = "btnNo59"
        Me.btnNo59.UseVisualStyleBackColor = True
        'btnNo58
        Me.btnNo58.Location = New System.Drawing.Point(373, 413)
        Me.btnNo58.Name = "btnNo58"
        Me.btnNo58.Size = New System.Drawing.Size(94, 23)
        Me.btnNo58.TabIndex = 122
        Me.btnNo58.Text = "btnNo58"
        Me.btnNo58.UseVisualStyleBackColor = True
        'btnNo57
        Me.btnNo57.Location = New System.Drawing.Point(251, 413)
        Me.btnNo57.Name = "btnNo57"
        Me.btnNo57.Size = New System.Drawing.Size(94, 23)
        Me.btnNo57.TabIndex = 121
        Me.btnNo57.Text = "btnNo57"
        Me.btnNo57.UseVisualStyleBackColor = True
        'btnNo56
        Me.btnNo56.Location = New System.Drawing.Point(134, 413)
        Me.btnNo56.Name = "btnNo56"
        Me.btnNo56.Size = New System.Drawing.Size(94, 23)
        Me.btnNo56.TabIndex = 120
        Me.btnNo56.Text = "btnNo56"
        Me.btnNo56.UseVisualStyleBackColor = True
        'btnNo55
        Me.btnNo55.Location = New System.Drawing.Point(12, 413)
        Me.btnNo55.Name = "btnNo55"
        Me.btnNo55.Size = New System.Drawing.Size(94, 23)
        Me.btnNo55.TabIndex = 119
        Me.btnNo55.Text = "btnNo55"
        Me.btnNo55.UseVisualStyleBackColor = True
        'btnNo54
        Me.btnNo54.Location = New System.Drawing.Point(373, 378)
        Me.btnNo54.Name = "btnNo54"
        Me.btnNo54.Size = New System.Drawing.Size(94, 25)
        Me.btnNo54.TabIndex = 118
        Me.btnNo54.Text = "btnNo54"
        Me.btnNo54.UseVisualStyleBackColor = True
        'btnNo53
        Me.btnNo53.Location = New System.Drawing.Point(251, 378)
        Me.btnNo53.Name = "btnNo53"
        Me.btnNo53.Size = New System.Drawing.Size(94, 25)
        Me.btnNo53.TabIndex = 117
        Me.btnNo53.Text = "btnNo53"
        Me.btnNo53.UseVisualStyleBackColor = True
        'btnNo52
        Me.btnNo52.Location = New System.Drawing.Point(134, 378)
        Me.btnNo52.Name = "btnNo52"
        Me.btnNo52.Size = New System.Drawing.Size(94, 25)
        Me.btnNo52.TabIndex = 116
        Me.btnNo52.Text = "btnNo52"
        Me.btnNo52.UseVisualStyleBackColor = True
        'btnNo51
        Me.btnNo51.Location = New System.Drawing.Point(12, 378)
        Me.btnNo51.Name = "btnNo51"
        Me.btnNo51.Size = New System.Drawing.Size(94, 24)
        Me.btnNo51.TabIndex = 115
        Me.btnNo51.Text = "btnNo51"
        Me.btnNo51.UseVisualStyleBackColor = True
        'btnNo74
        Me.btnNo74.Location = New System.Drawing.Point(373, 518)
        Me.btnNo74.Name = "btnNo74"
        Me.btnNo74.Size = New System.Drawing.Size(94, 20)
        Me.btnNo74.TabIndex = 138
        Me.btnNo74.Text = "btnNo74"
        Me.btnNo74.UseVisualStyleBackColor = True
        'btnNo73
        Me.btnNo73.Location = New System.Drawing.Point(251, 518)
        Me.btnNo73.Name = "btnNo73"
        Me.btnNo73.Size = New System.Drawing.Size(94, 20)
        Me.btnNo73.TabIndex = 137
        Me.btnNo73.Text = "btnNo73"
        Me.btnNo73.UseVisualStyleBackColor = True
        'btnNo72
        Me.btnNo72.Location = New System.Drawing.Point(134, 518)
        Me.btnNo72.Name = "btnNo72"
        Me.btnNo72.Size = New System.Drawing.Size(94, 20)
        Me.btnNo72.TabIndex = 136
        Me.btnNo72.Text = "btnNo72"
        Me.btnNo72.UseVisualStyleBackColor = True
        'btnNo71
        Me.btnNo71.Location = New System.Drawing.Point(12, 518)
        Me.btnNo71.Name = "btnNo71"
        Me.btnNo71.Size = New System.Drawing.Size(94, 20)
        Me.btnNo71.TabIndex = 135
        Me.btnNo71.Text = "btnNo71"
        Me.btnNo71.UseVisualStyleBackColor = True
        'btnNo70
        Me.btnNo70.Location = New System.Drawing.Point(373, 493)
        Me.btnNo70.Name = "btnNo70"
        Me.btnNo70.Size = New System.Drawing.Size(94, 19)
        Me.btnNo70.TabIndex = 134
        Me.btnNo70.Text = "btnNo70"
        Me.btnNo70.UseVisualStyleBackColor = True
        'btnNo66
        Me.btnNo66.Location = New System.Drawing.Point(373, 467)
        Me.btnNo66.Name = "btnNo66"
        Me.btnNo66.Size = New System.Drawing.Size(94, 20)
        Me.btnNo66.TabIndex = 133
        Me.btnNo66.Text = "btnNo66"
        Me.btnNo66.UseVisualStyleBackColor = True
        'btnNo69
        Me.btnNo69.Location = New System.Drawing.Point(251, 493)
        Me.btnNo69.Name = "btnNo69"
        Me.btnNo69.Size = New System.Drawing.Size(94, 19)
        Me.btnNo69.TabIndex = 132
        Me.btnNo69.Text = "btnNo69"
        Me.btnNo69.UseVisualStyleBackColor = True
        'btnNo68
        Me.btnNo68.Location = New System.Drawing.Point(134, 493)
        Me.btnNo68.Name = "btnNo68"
        Me.btnNo68.Size = New System.Drawing.Size(94, 19)
        Me.btnNo68.TabIndex = 131
        Me.btnNo68.Text = "btnNo68"
        Me.btnNo68.UseVisualStyleBackColor = True
        'btnNo67
        Me.btnNo67.Location = New System.Drawing.Point(12, 493)
        Me.btnNo67.Name = "btnNo67"
        Me.btnNo67.Size = New System.Drawing.Size(94, 19)
        Me.btnNo67.TabIndex = 130
        Me.btnNo67.Text = "btnNo67"
        Me.btnNo67.UseVisualStyleBackColor = True
        'btnNo65
        Me.btnNo65.Location = New System.Drawing.Point(251, 467)
        Me.btnNo65.Name = "btnNo65"
        Me.btnNo65.Size = New System.Drawing.Size(94, 20)
        Me.btnNo65.TabIndex = 129
        Me.btnNo65.Text = "btnNo65"
        Me.btnNo65.UseVisualStyleBackColor = True
        'btnNo64
        Me.btnNo64.Location = New System.Drawing.Point(134, 467)
        Me.btnNo64.Name = "btnNo64"
        Me.btnNo64.Size = New System.Drawing.Size(94, 20)
        Me.btnNo64.TabIndex = 128
        Me.btnNo64.Text = "btnNo64"
        Me.btnNo64.UseVisualStyleBackColor = True
        'pbx_Back
        Me.pbx_Back.Location = New System.Drawing.Point(491, 196)
        Me.pbx_Back.Name = "pbx_Back"
        Me.pbx_Back.Size = New System.Drawing.Size(99, 32)
        Me.pbx_Back.TabIndex = 165
        Me.pbx_Back.TabStop = False
        'Form1
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1587, 787)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.pbx_Back)
        Me.Controls.Add(Me.gbxMain)
        Me.Controls.Add(Me.gbxSetBtnText)
        Me.Controls.Add(Me.pbxImg)
        Me.Controls.Add(Me.pbxImg2)
        Me.Controls.Add(Me.pbxImg1)
        Me.Controls.Add(Me.gbxSettingMain)
        Me.Controls.Add(Me.lblTelop)
        Me.Controls.Add(Me.btnDispAnswer)
        Me.Controls.Add(Me.btnDispWait)
        Me.Controls.Add(Me.btnEntryEnd)
        Me.Controls.Add(Me.btnNo50)
        Me.Controls.Add(Me.btnNo49)
        Me.Controls.Add(Me.btnNo37)
        Me.Controls.Add(Me.btnNo36)
        Me.Controls.Add(Me.btnNo35)
        Me.Controls.Add(Me.btnNo34)
        Me.Controls.Add(Me.btnNo33)
        Me.Controls.Add(Me.btnNo32)
        Me.Controls.Add(Me.btnNo31)
        Me.Controls.Add(Me.btnNo30)
        Me.Controls.Add(Me.btnNo29)
        Me.Controls.Add(Me.btnNo28)
        Me.Controls.Add(Me.btnNo27)
        Me.Controls.Add(Me.btnNo26)
        Me.Controls.Add(Me.btnNo25)
        Me.Controls.Add(Me.btnNo48)
        Me.Controls.Add(Me.btnNo47)
        Me.Controls.Add(Me.btnNo46)
        Me.Controls.Add(Me.btnNo45)
        Me.Controls.Add(Me.btnNo44)
        Me.Controls.Add(Me.btnNo40)
        Me.Controls.Add(Me.btnNo43)
        Me.Controls.Add(Me.btnNo42)
        Me.Controls.Add(Me.btnNo41)
        Me.Controls.Add(Me.btnNo39)
        Me.Controls.Add(Me.btnNo38)
        Me.Controls.Add(Me.btnNo13)
        Me.Controls.Add(Me.btnNo12)
        Me.Controls.Add(Me.btnNo11)
        Me.Controls.Add(Me.btnNo10)
        Me.Controls.Add(Me.btnNo9)
        Me.Controls.Add(Me.btnNo8)
        Me.Controls.Add(Me.btnNo7)
        Me.Controls.Add(Me.btnNo6)
        Me.Controls.Add(Me.btnNo5)
        Me.Controls.Add(Me.btnNo4)
        Me.Controls.Add(Me.btnNo3)
        Me.Controls.Add(Me.btnNo2)
        Me.Controls.Add(Me.btnNo1)
        Me.Controls.Add(Me.btnNo24)
        Me.Controls.Add(Me.btnNo23)
        Me.Controls.Add(Me.btnNo22)
        Me.Controls.Add(Me.btnNo21)
        Me.Controls.Add(Me.btnNo20)
        Me.Controls.Add(Me.btnNo16)
        Me.Controls.Add(Me.btnNo19)
        Me.Controls.Add(Me.btnNo18)
        Me.Controls.Add(Me.btnNo17)
        Me.Controls.Add(Me.btnNo15)
        Me.Controls.Add(Me.btnNo14)
        Me.Controls.Add(Me.btnNo51)
        Me.Controls.Add(Me.btnNo52)
        Me.Controls.Add(Me.btnNo53)
        Me.Controls.Add(Me.btnNo54)
        Me.Controls.Add(Me.btnNo55)
        Me.Controls.Add(Me.btnNo56)
        Me.Controls.Add(Me.btnNo57)
        Me.Controls.Add(Me.btnNo58)
        Me.Controls.Add(Me.btnNo59)
        Me.Controls.Add(Me.btnNo60)
        Me.Controls.Add(Me.btnNo61)
        Me.Controls.Add(Me.btnNo62)
        Me.Controls.Add(Me.btnNo63)
        Me.Controls.Add(Me.btnNo64)
        Me.Controls.Add(Me.btnNo65)
        Me.Controls.Add(Me.btnNo66)
        Me.Controls.Add(Me.btnNo67)
        Me.Controls.Add(Me.btnNo68)
        Me.Controls.Add(Me.btnNo69)
        Me.Controls.Add(Me.btnNo70)
        Me.Controls.Add(Me.btnNo71)
        Me.Controls.Add(Me.btnNo72)
        Me.Controls.Add(Me.btnNo73)
        Me.Controls.Add(Me.btnNo74)
        Me.Controls.Add(Me.btnNo75)
        Me.Controls.Add(Me.btnNo76)
        Me.Controls.Add(Me.btnNo77)
        Me.Controls.Add(Me.btnNo78)
        Me.Controls.Add(Me.btnNo79)
        Me.Controls.Add(Me.btnNo80)
        Me.Controls.Add(Me.btnNo81)
        Me.Controls.Add(Me.btnNo82)
        Me.Controls.Add(Me.btnNo83)
        Me.Controls.Add(Me.btnNo84)
        Me.Controls.Add(Me.btnNo85)
        Me.Controls.Add(Me.btnNo86)
        Me.Controls.Add(Me.btnNo87)
        Me.Controls.Add(Me.btnNo88)
        Me.Controls.Add(Me.btnNo89)
        Me.Controls.Add(Me.btnNo90)
        Me.Controls.Add(Me.btnNo91)
        Me.Controls.Add(Me.btnNo92)
        Me.Controls.Add(Me.btnNo93)
        Me.Controls.Add(Me.btnNo94)
        Me.Controls.Add(Me.btnNo95)
        Me.Controls.Add(Me.btnNo96)
        Me.Controls.Add(Me.btnNo97)
        Me.Controls.Add(Me.btnNo98)
        Me.Controls.Add(Me.btnNo99)
        Me.Controls.Add(Me.btnNo100)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.Text = "Form1"
        Me.gbxSetBtnText.ResumeLayout(False)
        Me.gbxSetBtnText.PerformLayout()
        Me.gbxSettingMain.ResumeLayout(False)
        Me.gbxLog.ResumeLayout(False)
        Me.gbxLog.PerformLayout()
        Me.gbxAction.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.nudSaveAviNum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudSaveJpegNum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudSaveMAilJpegNum, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxCam.ResumeLayout(False)
        Me.gbxCam.PerformLayout()
        CType(Me.nudTimeAVI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudIntervalCam, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxCamTest.ResumeLayout(False)
        Me.gbxCamTest.PerformLayout()
        CType(Me.pbxImg3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxMail.ResumeLayout(False)
        Me.gbxMail.PerformLayout()
        CType(Me.nudMailPort, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxFTP.ResumeLayout(False)
        Me.gbxFTP.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.gbxTelop.ResumeLayout(False)
        Me.gbxTelop.PerformLayout()
        CType(Me.nudFontSize, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxSettingBtn.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        CType(Me.nudAnswerRespons, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        CType(Me.nudMenuBackR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudMenuBackG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudMenuBackB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.nudFontSizeBtn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxBtnMatricesX.ResumeLayout(False)
        Me.gbxBtnMatricesX.PerformLayout()
        CType(Me.nudBtnMatricesX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudBtnMatricesY, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxMain.ResumeLayout(False)
        Me.gbxLicenseFile.ResumeLayout(False)
        Me.gbxLicenseFile.PerformLayout()
        CType(Me.nudLicenseTrial, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.pbxImg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbxImg1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbxImg2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_Back, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
