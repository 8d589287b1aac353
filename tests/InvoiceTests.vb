Imports System.Reflection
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

    ''' <summary>The find panel for all accounts: all kinds, paid or not, with a text to find.</summary>
    Private Shared Sub FindAll(ByVal l As listForm, ByVal text As String)
        Ui.Click(l.AllActBut)
        l.FormAllCk.Checked = True : Ui.Click(l.PayAllCk) : l.SalesCk.Checked = True
        l.findBox.Text = text
        Ui.Click(l.OkTopBut)
    End Sub

    Private Shared Function Mine(ByVal list As listForm, ByVal book As String) As List(Of String)
        Return InvoiceData.Rows(list).Where(Function(r) r.StartsWith(book)).ToList()
    End Function

    ''' <summary>Highlights the given rows, the first one focused, as clicks with Ctrl do.</summary>
    Private Shared Sub Tag(ByVal l As listForm, ByVal ParamArray invoices As String())
        l.Listall.SelectedIndices.Clear()
        For n As Integer = 0 To l.Listall.VirtualListSize - 1
            Dim shown As String = l.Listall.Items(n).SubItems(1).Text
            If invoices.Contains(shown) Then l.Listall.SelectedIndices.Add(n)
            If shown = invoices(0) Then l.Listall.Items(n).Focused = True
        Next
    End Sub

    Private Shared Sub Raise(ByVal target As Control, ByVal name As String, ByVal args As EventArgs)
        target.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {args.GetType()}, Nothing).Invoke(target, {args})
        Application.DoEvents()
    End Sub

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

    <Fact>
    Public Sub FindPanelFiltersByTextAndStaffOnEveryShowAndTotalsTaggedRows()
        Till.Start()
        Dim found, staffed As List(Of String)
        Dim totals, tagged As String
        Dim staffs As Integer
        Ui.Run(Sub()
                   MakeInvoice("F", 1, "N", 2, "Zebra Tools", 100, staff:="02")
                   MakeInvoice("F", 2, "N", 2, "Zebra Tools", 60, 20)
                   MakeInvoice("F", 3, "P", 2, "Zebra Tools", 40)
                   InList(Sub(l) FindAll(l, "zebra"))
                   InList(Sub(l)
                              FindAll(l, "zebra")
                              staffs = l.salesCombo.Items.Count
                              found = Mine(l, "F")
                              totals = l.NotPaidLabel.Text & " " & l.PaidLabel.Text & " " & l.totLabel.Text
                              Tag(l, "F1", "F2") : Ui.Click(l.taggedbut)
                              tagged = l.NotPaidLabel.Text & " " & l.PaidLabel.Text & " " & l.totLabel.Text
                              Ui.Click(l.AllActBut)
                              l.SalesCk.Checked = False : l.salesCombo.SelectedIndex = 0
                              Ui.Click(l.OkTopBut)
                              staffed = Mine(l, "F")
                          End Sub)
               End Sub)
        Assert.Equal(50, staffs)
        Assert.Equal(3, found.Count)
        Assert.Equal("$140.00 $60.00 $200.00", totals)
        Assert.Equal("$140.00 $20.00 $160.00", tagged)
        Assert.Equal({"F2 Inv-Odue $40.00<", "F3 Paid $40.00"}, staffed.OrderBy(Function(r) r))
    End Sub

    <Fact>
    Public Sub ColumnSortAndTypeAheadPickTheRow()
        Till.Start()
        Dim sorted As List(Of String)
        Dim picked As String = ""
        Ui.Run(Sub()
                   MakeInvoice("S", 1, "N", 2, "Yak Sorting", 10)
                   MakeInvoice("S", 2, "N", 2, "Xylo Sorting", 20)
                   InList(Sub(l)
                              FindAll(l, "SORTING")
                              Raise(l.Listall, "OnColumnClick", New ColumnClickEventArgs(3))
                              sorted = Mine(l, "S")
                              Raise(l.Listall, "OnKeyPress", New KeyPressEventArgs("s"c))
                              Raise(l.Listall, "OnKeyPress", New KeyPressEventArgs("1"c))
                              picked = l.Listall.FocusedItem.SubItems(1).Text & " " & l.Listall.Columns(1).Text
                          End Sub)
               End Sub)
        Assert.Equal({"S2 Inv-Odue $20.00", "S1 Inv-Odue $10.00"}, sorted)
        Assert.StartsWith("S1 *", picked)
    End Sub
End Class
