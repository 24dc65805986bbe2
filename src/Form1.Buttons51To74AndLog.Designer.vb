Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnNo61 As Button
    Friend WithEvents btnNo60 As Button
    Friend WithEvents btnNo59 As Button
    Friend WithEvents btnNo58 As Button
    Friend WithEvents btnNo57 As Button
    Friend WithEvents btnNo56 As Button
    Friend WithEvents btnNo55 As Button
    Friend WithEvents btnNo54 As Button
    Friend WithEvents btnNo53 As Button
    Friend WithEvents btnNo52 As Button
    Friend WithEvents btnNo51 As Button
    Friend WithEvents btnNo74 As Button
    Friend WithEvents btnNo73 As Button
    Friend WithEvents btnNo72 As Button
    Friend WithEvents btnNo71 As Button
    Friend WithEvents btnNo70 As Button
    Friend WithEvents btnNo66 As Button
    Friend WithEvents btnNo69 As Button
    Friend WithEvents btnNo68 As Button
    Friend WithEvents btnNo67 As Button
    Friend WithEvents btnNo65 As Button
    Friend WithEvents btnNo64 As Button
    Friend WithEvents btnLoadInfoBtn As Button
    Friend WithEvents tbxMail_ToAddress_btn As TextBox
    Friend WithEvents Label32 As Label
    Friend WithEvents btnSaveConfCsv As Button
    Friend WithEvents cbxOutputBtnLog As CheckBox
    Friend WithEvents gbxLog As GroupBox
    Friend WithEvents GroupBox10 As GroupBox
    Friend WithEvents Label35 As Label
    Friend WithEvents nudAnswerRespons As NumericUpDown
    Friend WithEvents btnSetAllBtn_Adder As Button
    Friend WithEvents btnMakeLicenseFile As Button
    Friend WithEvents cbxLicenseAuth As CheckBox
    Friend WithEvents gbxLicenseFile As GroupBox
    Friend WithEvents nudLicenseTrial As NumericUpDown
    Friend WithEvents Label34 As Label
End Class
