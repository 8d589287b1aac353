Partial Class pointForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents LockStaffCk As System.Windows.Forms.CheckBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents FileListBox As Microsoft.VisualBasic.Compatibility.VB6.FileListBox
    Friend WithEvents ExitFindBut As System.Windows.Forms.Button
    Friend WithEvents PartPgDnBut As System.Windows.Forms.Button
    Friend WithEvents noteCk As System.Windows.Forms.CheckBox
    Friend WithEvents groupCk As System.Windows.Forms.CheckBox
    Friend WithEvents catalogCk As System.Windows.Forms.CheckBox
    Friend WithEvents descripCk As System.Windows.Forms.CheckBox
    Friend WithEvents partnumCk As System.Windows.Forms.CheckBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents refineCk As System.Windows.Forms.CheckBox
    Friend WithEvents PriceNCk As System.Windows.Forms.CheckBox
    Friend WithEvents QtyNCk As System.Windows.Forms.CheckBox
    Friend WithEvents DisNCk As System.Windows.Forms.CheckBox
    Friend WithEvents savefindsetBut As System.Windows.Forms.Button
    Friend WithEvents editmodeLabel As System.Windows.Forms.Label
    Friend WithEvents keyPanel As System.Windows.Forms.Panel
    Friend WithEvents capskey As System.Windows.Forms.Label
    Friend WithEvents key5 As System.Windows.Forms.Label
    Friend WithEvents key17 As System.Windows.Forms.Label
    Friend WithEvents key23 As System.Windows.Forms.Label
    Friend WithEvents Nkey1 As System.Windows.Forms.Label
    Friend WithEvents Spacekey1 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents key1 As System.Windows.Forms.Label
    Friend WithEvents Nkey3 As System.Windows.Forms.Label
    Friend WithEvents key18 As System.Windows.Forms.Label
    Friend WithEvents Nkey2 As System.Windows.Forms.Label
    Friend WithEvents Nkey0 As System.Windows.Forms.Label
    Friend WithEvents Nkey9 As System.Windows.Forms.Label
    Friend WithEvents Nkey8 As System.Windows.Forms.Label
    Friend WithEvents Nkey7 As System.Windows.Forms.Label
    Friend WithEvents key21 As System.Windows.Forms.Label
    Friend WithEvents key8 As System.Windows.Forms.Label
    Friend WithEvents Nkey6 As System.Windows.Forms.Label
    Friend WithEvents key25 As System.Windows.Forms.Label
End Class
