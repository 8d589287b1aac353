Imports Point.PointModule

Public Class StartTests
    <Fact>
    Public Sub StartOpensTheSaleScreenBehindTheTrial()
        ' The till is made only on the first call in a run; later calls reuse the same form and
        ' folder.
        Till.Start()
        Ui.Run(Sub()
                   Assert.True(Till.Form.Visible)
                   Assert.Equal("Till 1", Till.Form.TillNumlabel.Text)
                   Assert.EndsWith("POS - Corner Shop", Till.Form.Text)
                   ' The sale screen makes these till-numbered files in the data folder when it
                   ' starts.
                   Assert.True(File.Exists(Path.Combine(Till.DataFolder, "Curbot1.pos")))
                   Assert.True(File.Exists(Path.Combine(Till.DataFolder, "Curtop1.pos")))
               End Sub)
        ' StartMessages holds only the boxes from the first start, so this check holds in any test
        ' order.
        Assert.Equal({"Unlicensed! Contact Velravan Cynefen for more Info.: Point Of Sale is in Trial Mode with 30 days left."}, Till.StartMessages)
    End Sub
End Class
