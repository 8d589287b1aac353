Imports System.Reflection
Imports Point.PointModule

''' <summary>
''' The archive (pointForm's Archives button, ArcForm) and the sales history (salesForm) on the
''' till-5 archive that ArchiveData writes through the program's own saveArchive.
''' </summary>
Public Class ArchiveTests
    Private ReadOnly Property Arc As ArcForm
        Get
            Return Point.My.MyProject.Forms.ArcForm
        End Get
    End Property

    ''' <summary>Opens the archive from the sale screen on till 5 of this month, all days.</summary>
    Private Sub OpenArchive()
        Ui.Messages.Clear()
        ArchiveData.Make()
        Ui.Click(Till.Form.ArchiveBut)
        Assert.True(Arc.Visible)
        Arc.TillBox.Text = ArchiveData.TillNo
        Raise(Arc.TillBox, "OnLeave", EventArgs.Empty)
        Ui.Click(Arc.monthLabel)
        If Arc.dayLabel.Text <> "All" Then Ui.Click(Arc.dayLabel)
    End Sub

    ''' <summary>Back to the sale screen through the archive's own Exit.</summary>
    Private Sub CloseArchive()
        If Arc.exitbut.Text = "E&xit Find" Then Ui.Click(Arc.exitbut)
        Ui.Click(Arc.exitbut)
        Assert.False(Arc.Visible)
        Assert.True(Till.Form.Visible)
    End Sub

    Private Shared Sub Raise(ByVal target As Control, ByVal method As String, ByVal args As EventArgs)
        target.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, New Object() {args})
        Application.DoEvents()
    End Sub

    Private Shared Sub Release(ByVal button As Control)
        Raise(button, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))
    End Sub

    Private Function Totals() As String
        Return String.Join(" ", Arc.totLabel.Text, Arc.PaidLabel.Text, Arc.NotPaidLabel.Text, Arc.cashlabel.Text, Arc.CardLabel.Text, Arc.taxLabel.Text)
    End Function

    Private Function Invoices() As String
        Return String.Join(" ", Enumerable.Range(0, Arc.archall.Items.Count).Select(Function(i) Arc.archall.Items(i).SubItems(1).Text))
    End Function

    <Fact>
    Public Sub BrowseAMonthByDayAndTillWithPaymentTotals()
        Till.Start()
        Ui.Run(Sub()
                   OpenArchive()
                   Assert.Equal("3", Arc.countLabel.Text)
                   Assert.Equal("$135.30 $107.80 $27.50 $19.80 $88.00 $12.30", Totals())
                   Ui.Click(Arc.dayLabel)
                   Assert.Equal(dateday0, Arc.dayLabel.Text)
                   Assert.Equal("A00501 A00502", Invoices())
                   Assert.Equal("$47.30 $19.80 $27.50 $19.80 $0.00 $4.30", Totals())
                   Ui.Click(Arc.DayDnBut) : Release(Arc.DayDnBut)
                   Assert.Equal(ArchiveData.PrevDay, Arc.dayLabel.Text)
                   Assert.Equal("A00503", Invoices())
                   Ui.Click(Arc.TillDnBut) : Release(Arc.TillDnBut)
                   Assert.Equal("0", Arc.countLabel.Text)
                   Ui.Click(Arc.TillUpBut) : Release(Arc.TillUpBut)
                   Ui.Click(Arc.AllBut) : Release(Arc.AllBut)
                   Assert.Equal("3", Arc.countLabel.Text)
                   CloseArchive()
               End Sub)
        Assert.Empty(Ui.Messages)
    End Sub
End Class
