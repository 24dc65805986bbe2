Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnDispAnswer As Button
    Friend WithEvents btnDispWait As Button
    Friend WithEvents gbxSetBtnText As GroupBox
    Friend WithEvents lbxBtnBackCol As ListBox
    Friend WithEvents lbxBtnTextCol As ListBox
    Friend WithEvents lblBtnBackCol As Label
    Friend WithEvents lblBtnTextCol As Label
    Friend WithEvents btnEntry As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents tbxText_Answer As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents tbxTxt_Btn As TextBox
    Friend WithEvents btnNo12 As Button
    Friend WithEvents btnNo11 As Button
    Friend WithEvents btnNo10 As Button
    Friend WithEvents btnNo9 As Button
    Friend WithEvents btnEntryEnd As Button
    Friend WithEvents btnNo8 As Button
    Friend WithEvents btnNo7 As Button
    Friend WithEvents btnNo6 As Button
    Friend WithEvents btnNo5 As Button
    Friend WithEvents btnNo4 As Button
    Friend WithEvents btnNo3 As Button
    Friend WithEvents btnNo2 As Button
    Friend WithEvents btnNo1 As Button
    Friend WithEvents nudBtnMatricesX As NumericUpDown
    Friend WithEvents nudBtnMatricesY As NumericUpDown
    Friend WithEvents Label4 As Label
    Friend WithEvents gbxBtnMatricesX As GroupBox
    Friend WithEvents Label5 As Label
    Friend WithEvents gbxSettingBtn As GroupBox
    Friend WithEvents btnSettingBtn As Button
    Friend WithEvents btnNo15 As Button
    Friend WithEvents btnNo14 As Button
    Friend WithEvents btnNo13 As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents gbxMain As GroupBox
    Friend WithEvents btnExeBtnMatrix As Button
    Friend WithEvents lblPassWord As Label
    Friend WithEvents tbxPassWord As TextBox
End Class
