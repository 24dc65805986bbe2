Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnNo50 As Button
    Friend WithEvents btnNo49 As Button
    Friend WithEvents btnNo100 As Button
    Friend WithEvents btnNo99 As Button
    Friend WithEvents btnNo87 As Button
    Friend WithEvents btnNo86 As Button
    Friend WithEvents btnNo85 As Button
    Friend WithEvents btnNo84 As Button
    Friend WithEvents btnNo83 As Button
    Friend WithEvents btnNo82 As Button
    Friend WithEvents btnNo81 As Button
    Friend WithEvents btnNo80 As Button
    Friend WithEvents btnNo79 As Button
    Friend WithEvents btnNo78 As Button
    Friend WithEvents btnNo77 As Button
    Friend WithEvents btnNo76 As Button
    Friend WithEvents btnNo75 As Button
    Friend WithEvents btnNo98 As Button
    Friend WithEvents btnNo97 As Button
    Friend WithEvents btnNo96 As Button
    Friend WithEvents btnNo95 As Button
    Friend WithEvents btnNo94 As Button
    Friend WithEvents btnNo90 As Button
    Friend WithEvents btnNo93 As Button
    Friend WithEvents btnNo92 As Button
    Friend WithEvents btnNo91 As Button
    Friend WithEvents btnNo89 As Button
    Friend WithEvents btnNo88 As Button
    Friend WithEvents btnNo63 As Button
    Friend WithEvents btnNo62 As Button
End Class
