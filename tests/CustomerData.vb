Imports Point.PointModule
Imports Point.rwmod

''' <summary>
''' Accounts for the customer tests, written once through the program's own records and rwmod
''' routines: 3 Brown (Ballarat, a starred memo, notes, one overdue and one due invoice in book A),
''' 4 Jones Plumbing (Geelong), 5 Acme Supplies (a supplier, ActType0 "1").
''' </summary>
Public Module CustomerData
    Private made As Boolean

    Public Sub Make()
        If made Then Return
        made = True
        Account(3, "Brown", "Alice", "12 High St", "Ballarat", "3350", "0353 111 222", "0", "*Pays on the 20th", "Prefers email.")
        Account(4, "Jones Plumbing", "", "4 Moor Rd", "Geelong", "3220", "0352 444 555", "0", "-", "")
        Account(5, "Acme Supplies", "", "9 Dock Rd", "Melbourne", "3000", "0396 000 111", "1", "-", "")
        Invoice(1, 3, DateAdd(DateInterval.Day, -90, Now), 110, 10)
        Invoice(2, 3, Now, 55, 0)
        ' The list reloads the file on its next showing.
        custendi = 0
    End Sub

    Private Sub Account(ByVal num As Integer, ByVal name As String, ByVal first As String, ByVal add As String, ByVal city As String, ByVal post As String, ByVal ph As String, ByVal type As String, ByVal memo As String, ByVal note As String)
        ClearcustRecord()
        custrec0.custnum0 = Format(num, "00000") : custrec0.name0 = name : custrec0.first0 = first & " "
        custrec0.add0 = add : custrec0.city0 = city : custrec0.post0 = post : custrec0.ph0 = ph
        custrec0.term0 = "30" : custrec0.ActType0 = type
        saveone("ANamedata.bw1", 0, num, 10, custln)
        memo0.TextMemo0 = memo
        saveone("ANameMemo.bw1", 0, num, 11, 256)
        notes0.TextNotes0 = note
        saveone("ANameNote.bw1", 0, num, 12, 2000)
    End Sub

    Private Sub Invoice(ByVal num As Integer, ByVal acct As Integer, ByVal day As Date, ByVal total As Double, ByVal paid As Double)
        cleanInvTop(IvTopRec0)
        IvTopRec0.recordnum0 = Format(num, "00000") : IvTopRec0.IPre0 = "A" : IvTopRec0.Stat0 = "N"
        IvTopRec0.Actnum0 = Format(acct, "00000") : IvTopRec0.term0 = "30" : IvTopRec0.md0 = "D"
        IvTopRec0.IDay0 = Format(day, "dd") : IvTopRec0.IMonth0 = Format(day, "MM") : IvTopRec0.IYear0 = Format(day, "yyyy")
        IvTopRec0.invTotal0 = Str(total) : IvTopRec0.PartPaid0 = Str(paid)
        saveone("Ainvtop.iv4", 0, num, 20, IvTopLn)
    End Sub
End Module
