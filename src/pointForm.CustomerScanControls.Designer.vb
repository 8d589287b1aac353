Partial Class pointForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents taxtotLabel As System.Windows.Forms.Label
    Friend WithEvents changeLabel As System.Windows.Forms.Label
    Friend WithEvents listUpBut As System.Windows.Forms.Button
    Friend WithEvents deletebut As System.Windows.Forms.Button
    Friend WithEvents listDnBut As System.Windows.Forms.Button
    Friend WithEvents custPanel As System.Windows.Forms.Panel
    Friend WithEvents phBox As System.Windows.Forms.TextBox
    Friend WithEvents CityBox As System.Windows.Forms.TextBox
    Friend WithEvents addBox As System.Windows.Forms.TextBox
    Friend WithEvents nameBox As System.Windows.Forms.TextBox
    Friend WithEvents WholeCk As System.Windows.Forms.RadioButton
    Friend WithEvents RetailCk As System.Windows.Forms.RadioButton
    Friend WithEvents TradeCk As System.Windows.Forms.RadioButton
    Friend WithEvents bulkCk As System.Windows.Forms.RadioButton
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents taxexempCk As System.Windows.Forms.CheckBox
    Friend WithEvents customerLabel As System.Windows.Forms.Label
    Friend WithEvents custdoneBut As System.Windows.Forms.Button
    Friend WithEvents CustListBut As System.Windows.Forms.Button
    Friend WithEvents addCustBut As System.Windows.Forms.Button
    Friend WithEvents scanPanel As System.Windows.Forms.Panel
    Friend WithEvents scanBox As System.Windows.Forms.TextBox
    Friend WithEvents ScanOkBut As System.Windows.Forms.Button
    Friend WithEvents QtyNxCk As System.Windows.Forms.CheckBox
    Friend WithEvents DiscountNxCk As System.Windows.Forms.CheckBox
    Friend WithEvents PriceNxCk As System.Windows.Forms.CheckBox
    Friend WithEvents PartPgUpBut As System.Windows.Forms.Button
    Friend WithEvents Labelnum7 As System.Windows.Forms.Label
    Friend WithEvents Labelnum6 As System.Windows.Forms.Label
    Friend WithEvents Labelnum5 As System.Windows.Forms.Label
    Friend WithEvents Labelnum4 As System.Windows.Forms.Label
    Friend WithEvents Labelnum3 As System.Windows.Forms.Label
    Friend WithEvents Labelnum2 As System.Windows.Forms.Label
    Friend WithEvents Labelnum1 As System.Windows.Forms.Label
    Friend WithEvents partnumLabel As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents partDesLabel As System.Windows.Forms.Label
    Friend WithEvents discountTotBut As System.Windows.Forms.Button
    Friend WithEvents adjTotBut As System.Windows.Forms.Button
End Class
