Imports Point.PointModule
Imports Point.rwmod

Public Class InvoiceTests
    ''' <summary>Opens the invoice list from the sale screen's Inv / Layby button and works in it.</summary>
    Private Shared Sub InList(ByVal work As Action(Of listForm))
        Ui.Dialogs.Enqueue(Sub(f)
                               Try
                                   work(DirectCast(f, listForm))
                               Finally
                                   If f.Visible Then Ui.Click(DirectCast(f, listForm).exitbut)
                               End Try
                           End Sub)
        Ui.Click(Till.Form.listInvBut)
    End Sub

    Private Shared Function Mine(ByVal list As listForm, ByVal book As String) As List(Of String)
        Return InvoiceData.Rows(list).Where(Function(r) r.StartsWith(book)).ToList()
    End Function

    <Fact>
    Public Sub QuickListsShowUnpaidPaidLaybyAndAll()
        Till.Start()
        Dim unpaid, paid, layby, all As List(Of String)
        Ui.Run(Sub()
                   MakeInvoice("L", 1, "N", 2, "Quick Unpaid", 110)
                   MakeInvoice("L", 2, "P", 2, "Quick Paid", 55)
                   MakeInvoice("L", 3, "L", 2, "Quick Layby", 80, 30)
                   InList(Sub(l)
                              Ui.Click(l.AllActBut) : Ui.Click(l.OkTopBut)
                              Ui.Click(l.npaidBut) : unpaid = Mine(l, "L")
                              Ui.Click(l.paidBut) : paid = Mine(l, "L")
                              Ui.Click(l.qkLaybuyBut) : layby = Mine(l, "L")
                              Ui.Click(l.AllBut) : all = Mine(l, "L")
                          End Sub)
               End Sub)
        Assert.Equal({"L1 Inv-Odue $110.00", "L3 LBuy=Odue $50.00<"}, unpaid)
        Assert.Equal({"L2 Paid $55.00"}, paid)
        Assert.Equal({"L3 LBuy=Odue $50.00<"}, layby)
        Assert.Equal(3, all.Count)
    End Sub
End Class
