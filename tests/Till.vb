Imports Point.PointModule
Imports Point.rwmod

''' <summary>
''' One till for the whole run, as a shop has: a fresh data folder made through the program's
''' own records and routines, a trial started through the program's own PUP (case 1), then the
''' program's start (My.Forms.pointForm, whose Load runs the trial check).
''' </summary>
Public Module Till
    Public DataFolder As String
    Public Form As pointForm
    Public StartMessages As String()

    Public Sub Start()
        If Form IsNot Nothing Then Return
        Ui.Run(Sub()
                   MakeData()
                   Form = Point.My.MyProject.Forms.pointForm
                   Form.Show()
                   Application.DoEvents()
                   StartMessages = Ui.Messages.ToArray()
                   Ui.Messages.Clear()
               End Sub)
    End Sub

    Private Sub MakeData()
        DataFolder = Path.Combine(Path.GetTempPath(), "point-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(DataFolder)
        Directory.SetCurrentDirectory(DataFolder)
        NetPath = DataFolder & Path.DirectorySeparatorChar
        ' Util.fil comes from the suite's main menu: till 1, company 1 kept in this folder.
        Utilfile0.serialNum0 = "Trial" : Utilfile0.ComputerNum0 = "1" : Utilfile0.CompanyNum0 = "1"
        Utilfile0.Bname10 = "Corner Shop" : Utilfile0.Bpath10 = DataFolder
        FileOpen(1, "Util.fil", OpenMode.Random, , , utln) : FilePut(1, Utilfile0, 1) : FileClose(1)
        PUP("Tri", "30", 1)
        computer = "1"
        AllSetup0.taxdefault0 = "10" : AllSetup0.card1name0 = "Visa" : AllSetup0.cashcat0 = "101"
        saveone("AllSetup.fil", 0, 1, 6, SUln)
        cat0(1).catrec0 = "001" : cat0(1).catnam0 = "Sales"
        saveone("catnames.fil", 0, 1, 2, catln)
        For I As Integer = 1 To 50
            User0(I).userNum0 = Format(I, "00") : User0(I).username0 = If(I = 1, "Anne", "")
            saveone("UserName.fil", 0, I, 4, Userln)
        Next
        pinSetup0.user0 = "01"
        saveone("pinSetup1.fil", 0, 1, 26, pinsetupln)
        posCompSetup0.ivprefix0 = "A"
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
End Module
