Partial Class pointForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents FindRetCk As System.Windows.Forms.CheckBox
    Friend WithEvents editokBut As System.Windows.Forms.Button
    Friend WithEvents custWarnLabel As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents ppaylabel As System.Windows.Forms.Label
    Friend WithEvents AskcustCk As System.Windows.Forms.CheckBox
    Friend WithEvents ShowCustListCk As System.Windows.Forms.CheckBox
    Friend WithEvents TimerPole As System.Windows.Forms.Timer
    Friend WithEvents toolsPanel As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents AbortBut As System.Windows.Forms.Button
    Friend WithEvents onholdbut As System.Windows.Forms.Button
    Friend WithEvents nameBotPan As System.Windows.Forms.Label
    Friend WithEvents payEftBut As System.Windows.Forms.Button
    Friend WithEvents PayCashBut As System.Windows.Forms.Button
    Friend WithEvents menuBut As System.Windows.Forms.Button
    Friend WithEvents abkbut As System.Windows.Forms.Button
    Friend WithEvents ordbut As System.Windows.Forms.Button
    Friend WithEvents pricebut As System.Windows.Forms.Button
    Friend WithEvents invbut As System.Windows.Forms.Button
    Friend WithEvents duebox As System.Windows.Forms.Label
    Friend WithEvents totbox As System.Windows.Forms.Label
    Friend WithEvents oduebox As System.Windows.Forms.Label
    Friend WithEvents bookBox As System.Windows.Forms.TextBox
    Friend WithEvents odueCk As System.Windows.Forms.CheckBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents ratePanel As System.Windows.Forms.Panel
    Friend WithEvents HoldLabel As System.Windows.Forms.Label
    Friend WithEvents lpt1label As System.Windows.Forms.Label
End Class
