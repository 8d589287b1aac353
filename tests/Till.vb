Imports Point.PointModule
Imports Point.rwmod

''' <summary>
''' One till for the whole run, as a shop has: a fresh data folder made through the program's
''' own records and routines, a trial started through the program's own PUP (case 1), then the
''' program's start (My.Forms.pointForm, whose Load runs the trial check).
''' </summary>
Public Module Till
    ''' <summary>
    ''' A new temporary folder for each run; it is also the current directory, so files the tests
    ''' name without a path land here.
    ''' </summary>
    Public DataFolder As String
    Public Form As pointForm
    Public StartMessages As String()

    Public Sub Start()
        Ui.Answers.Clear() : Ui.Dialogs.Clear() : Ui.Messages.Clear()
        ' The queues are cleared on every call, but the data and the form are made only once.
        If Form IsNot Nothing Then Return
        Ui.Run(Sub()
                   MakeData()
                   Form = Point.My.MyProject.Forms.pointForm
                   Form.Show()
                   ' Lets the form's Load and the boxes it raises run, so StartMessages captures
                   ' them.
                   Application.DoEvents()
                   StartMessages = Ui.Messages.ToArray()
                   ' Cleared so tests do not see the start boxes in Messages.
                   Ui.Messages.Clear()
               End Sub)
    End Sub

    Private Sub MakeData()
        ' The GUID keeps each run's folder apart from earlier ones.
        DataFolder = Path.Combine(Path.GetTempPath(), "point-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(DataFolder)
        Directory.SetCurrentDirectory(DataFolder)
        ' Ends with a separator because file names are joined straight onto it, as AddPart does.
        NetPath = DataFolder & Path.DirectorySeparatorChar
        ' Util.fil comes from the suite's main menu: till 1, company 1 kept in this folder.
        Utilfile0.serialNum0 = "Trial" : Utilfile0.ComputerNum0 = "1" : Utilfile0.CompanyNum0 = "1"
        Utilfile0.Bname10 = "Corner Shop" : Utilfile0.Bpath10 = DataFolder
        ' Util.fil holds a single record, written at record 1 with its fixed length utln.
        FileOpen(1, "Util.fil", OpenMode.Random, , , utln) : FilePut(1, Utilfile0, 1) : FileClose(1)
        PUP("Tri", "30", 1)
        ' Set to match ComputerNum0 above.
        computer = "1"
        AllSetup0.taxdefault0 = "10" : AllSetup0.card1name0 = "Visa" : AllSetup0.cashcat0 = "101"
        saveone("AllSetup.fil", 0, 1, 6, SUln)
        cat0(1).catrec0 = "001" : cat0(1).catnam0 = "Sales"
        saveone("catnames.fil", 0, 1, 2, catln)
        For I As Integer = 1 To 50
            ' Fifty users are numbered "01" to "50"; only the first two have names.
            User0(I).userNum0 = Format(I, "00") : User0(I).username0 = If(I = 1, "Anne", If(I = 2, "Bob", ""))
            saveone("UserName.fil", 0, I, 4, Userln)
        Next
        ' The PIN setup belongs to user "01", Anne.
        pinSetup0.user0 = "01"
        saveone("pinSetup1.fil", 0, 1, 26, pinsetupln)
        posCompSetup0.ivprefix0 = "A" : posCompSetup0.PartFileName0 = "Stock"
        posCompSetup0.KeepArchives0 = "1" : posCompSetup0.logByInv0 = "1"
        AddPart(1, "BOLT10", "Bolt 10mm", "1.10", "100")
        AddPart(2, "NUT10", "Nut 10mm", "0.55", "50")
        AddPart(3, "AXLE5", "Zinc axle 5mm", "2.20", "10")
        ' Set after the parts are added, then saved to both posSetup files together with the
        ' fields above.
        posCompSetup0.findpartnum0 = "1" : posCompSetup0.findpartdes0 = "1"
        saveone("posSetup.fil", 0, 1, 17, posCompSetupln)
        saveone("posSetup1.fil", 0, 1, 17, posCompSetupln)
        ivCompSetup0.ivprefix0 = "A"
        saveone("invSetup.fil", 0, 1, 7, compsetupln)
        saveone("invSetup1.fil", 0, 1, 7, compsetupln)
        ClearcustRecord() : custrec0.name0 = "** Cash Sale **" : custrec0.rate0 = "R"
        saveone("ANamedata.bw1", 0, 1, 10, custln)
        custrec0.name0 = "Smith Hardware" : custrec0.custnum0 = "2"
        saveone("ANamedata.bw1", 0, 2, 10, custln)
    End Sub

    ''' <summary>A stock part in Stock.Pbf, priced with tax at 10% at every level.</summary>
    Public Sub AddPart(ByVal record As Integer, ByVal number As String, ByVal name As String, ByVal price As String, ByVal stock As String, Optional ByVal stockFile As String = "Stock.Pbf")
        ' Loading a record of 416 spaces resets the part record before it is filled, so fields not
        ' set here do not carry over from the previous part.
        File.WriteAllText(NetPath & "blank.rec", Space(416))
        loadone("blank.rec", 0, 1, 1, 416)
        File.Delete(NetPath & "blank.rec")
        partrec0.recordNum0 = CStr(record) : partrec0.partnum0 = number : partrec0.partname0 = name
        partrec0.tax0 = "10" : partrec0.cost0 = "0.50" : partrec0.Stock0 = stock
        partrec0.Retail0 = price : partrec0.wholeSale0 = price : partrec0.Bulk0 = price : partrec0.Trade0 = price
        ' The record number is both the slot in the file and the value of recordNum0.
        saveone(stockFile, 0, record, 1, 416)
    End Sub
End Module
