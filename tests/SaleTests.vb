Imports Point.PointModule
Imports Point.rwmod

Public Class SaleTests
    <Fact>
    Public Sub ScanningAPartSellsItAndAdjustsStock()
        Till.Start()
        Ui.Run(Sub()
                   Dim f = Till.Form
                   f.scanBox.Text = "BOLT10"
                   Ui.Key(f.scanBox, Keys.T)
                   Ui.Key(f.scanBox, Keys.Return)
                   Assert.Equal("BOLT10", Trim(posBot0.posItem0(0).partnum0))
                   Assert.Equal("BOLT10", Trim(f.partBox1.Text))
                   Assert.Equal(1.1, Val(PosTop0.total0))
                   loadone("Stock.Pbf", 0, 1, 1, 416)
                   Assert.Equal(99, CInt(Val(partrec0.Stock0)))
                   Assert.True(File.Exists(Path.Combine(Till.DataFolder, "Stock" & taxyear & ".Pbs")))
                   loadone("Curbot1.pos", 1, 1, 27, posbotln)
                   Assert.Equal("BOLT10", Trim(posBot0.posItem0(0).partnum0))
               End Sub)
        Assert.Empty(Ui.Messages)
    End Sub
End Class
