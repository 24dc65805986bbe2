Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnNo20 As System.Windows.Forms.Button
    Friend WithEvents btnNo16 As System.Windows.Forms.Button
    Friend WithEvents btnNo24 As System.Windows.Forms.Button
    Friend WithEvents btnNo23 As System.Windows.Forms.Button
    Friend WithEvents btnNo22 As System.Windows.Forms.Button
    Friend WithEvents btnNo21 As System.Windows.Forms.Button
    Friend WithEvents btnNo37 As System.Windows.Forms.Button
    Friend WithEvents btnNo36 As System.Windows.Forms.Button
    Friend WithEvents btnNo35 As System.Windows.Forms.Button
    Friend WithEvents btnNo34 As System.Windows.Forms.Button
    Friend WithEvents btnNo33 As System.Windows.Forms.Button
    Friend WithEvents btnNo32 As System.Windows.Forms.Button
    Friend WithEvents btnNo31 As System.Windows.Forms.Button
    Friend WithEvents btnNo30 As System.Windows.Forms.Button
    Friend WithEvents btnNo29 As System.Windows.Forms.Button
    Friend WithEvents btnNo28 As System.Windows.Forms.Button
    Friend WithEvents btnNo27 As System.Windows.Forms.Button
    Friend WithEvents btnNo26 As System.Windows.Forms.Button
    Friend WithEvents btnNo25 As System.Windows.Forms.Button
    Friend WithEvents btnNo48 As System.Windows.Forms.Button
    Friend WithEvents btnNo47 As System.Windows.Forms.Button
    Friend WithEvents btnNo46 As System.Windows.Forms.Button
    Friend WithEvents btnNo45 As System.Windows.Forms.Button
    Friend WithEvents btnNo44 As System.Windows.Forms.Button
    Friend WithEvents btnNo40 As System.Windows.Forms.Button
    Friend WithEvents btnNo43 As System.Windows.Forms.Button
    Friend WithEvents btnNo42 As System.Windows.Forms.Button
    Friend WithEvents btnNo41 As System.Windows.Forms.Button
    Friend WithEvents btnNo39 As System.Windows.Forms.Button
    Friend WithEvents btnNo38 As System.Windows.Forms.Button
End Class
