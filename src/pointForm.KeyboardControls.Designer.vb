Partial Class pointForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents Nkey5 As System.Windows.Forms.Label
    Friend WithEvents key7 As System.Windows.Forms.Label
    Friend WithEvents key20 As System.Windows.Forms.Label
    Friend WithEvents Nkey4 As System.Windows.Forms.Label
    Friend WithEvents key6 As System.Windows.Forms.Label
    Friend WithEvents key4 As System.Windows.Forms.Label
    Friend WithEvents key19 As System.Windows.Forms.Label
    Friend WithEvents key2 As System.Windows.Forms.Label
    Friend WithEvents key22 As System.Windows.Forms.Label
    Friend WithEvents key3 As System.Windows.Forms.Label
    Friend WithEvents key24 As System.Windows.Forms.Label
    Friend WithEvents key26 As System.Windows.Forms.Label
    Friend WithEvents key11 As System.Windows.Forms.Label
    Friend WithEvents key12 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents key13 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents key16 As System.Windows.Forms.Label
    Friend WithEvents key15 As System.Windows.Forms.Label
    Friend WithEvents key14 As System.Windows.Forms.Label
    Friend WithEvents key10 As System.Windows.Forms.Label
    Friend WithEvents key9 As System.Windows.Forms.Label
    Friend WithEvents backkey As System.Windows.Forms.Label
    Friend WithEvents Spacekey As System.Windows.Forms.Label
    Friend WithEvents enterKey As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents DelKey As System.Windows.Forms.Label
    Friend WithEvents LeftKey As System.Windows.Forms.Label
    Friend WithEvents RightKey As System.Windows.Forms.Label
    Friend WithEvents hotkeyshow As System.Windows.Forms.Label
    Friend WithEvents ClearKey As System.Windows.Forms.Label
    Friend WithEvents StaffupBut As System.Windows.Forms.Button
    Friend WithEvents staffDnBut As System.Windows.Forms.Button
    Friend WithEvents TillNumlabel As System.Windows.Forms.Label
    Friend WithEvents staffOKBut As System.Windows.Forms.Button
End Class
