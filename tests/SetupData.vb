Imports System.Reflection
Imports Point.PointModule
Imports Point.rwmod

''' <summary>
''' Data for the setup tests, made through the program's own records and routines, and a way to
''' put the till's setup files back as they were.
''' </summary>
Public Module SetupData
    Private ReadOnly SetupFiles As String() = {"posSetup1.fil", "posSetup.fil", "AllSetup.fil", "pinSetup1.fil", "PosInvNo.fil"}

    ''' <summary>Keeps the setup files; the returned action writes them back and reloads them.</summary>
    Public Function Keep() As Action
        Dim kept = SetupFiles.ToDictionary(Function(f) f, Function(f) If(File.Exists(f), File.ReadAllBytes(f), Nothing))
        Return Sub()
                   For Each pair In kept
                       If pair.Value Is Nothing Then File.Delete(pair.Key) Else File.WriteAllBytes(pair.Key, pair.Value)
                   Next
                   File.Delete("DayTake1.pos")
                   loadone("posSetup1.fil", 0, 1, 17, posCompSetupln)
                   loadone("AllSetup.fil", 0, 1, 6, SUln)
                   loadone("pinSetup1.fil", 0, 1, 26, pinsetupln)
                   loadone("invSetup1.fil", 0, 1, 7, compsetupln)
                   Till.Form.resetpos()
                   pinUnlocked = 0
                   Ui.Messages.Clear()
               End Sub
    End Function

    ''' <summary>One paid sale into DayTake1.pos through the program's own saveDayTake.</summary>
    Public Sub Sale(ByVal invoice As String, ByVal total As String, ByVal cash As String, ByVal card1 As String, ByVal eftpos As String)
        PosTop0 = New postop With {.day0 = Format(Now, "dd"), .invoiceNo0 = invoice, .Name0 = "** Cash Sale **",
            .Stat0 = "P", .tottax0 = Format(Val(total) / 11, "0.00"), .total0 = total, .cost0 = "0", .cashout0 = "0", .cash0 = cash,
            .Cheque0 = "0", .card10 = card1, .card20 = "0", .card30 = "0", .card40 = "0", .card50 = "0", .eftpos0 = eftpos,
            .partpaid0 = total, .chequeNo0 = "", .loadedInv0 = "0"}
        saveDayTake("T")
    End Sub

    ''' <summary>The docket printer on the Windows driver, named, and ticked on.</summary>
    Public Sub DocketOnDriver(ByVal name As String)
        loadone("posSetup1.fil", 0, 1, 17, posCompSetupln)
        posCompSetup0.IDockPrint0 = "1" : posCompSetup0.IDocketPort0 = "WD" : posCompSetup0.docketName0 = name
        saveone("posSetup1.fil", 0, 1, 17, posCompSetupln)
    End Sub

    Public Sub SetPins(ByVal change As String, ByVal point As String)
        pinSetup0.pinChange0 = change : pinSetup0.pinPoint0 = point
        saveone("pinSetup1.fil", 0, 1, 26, pinsetupln)
    End Sub

    ''' <summary>Answers a print dialog with the named printer.</summary>
    Public Sub ChoosePrinter(ByVal dialog As Form, ByVal name As String)
        For Each box In All(dialog).OfType(Of ComboBox)()
            For Each item In box.Items
                If item.ToString() = name Then box.SelectedItem = item
            Next
        Next
        dialog.DialogResult = DialogResult.OK
    End Sub

    Public Function All(ByVal parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(All(c)))
    End Function

    ''' <summary>PDFs the CUPS stand-in has written so far.</summary>
    Public Function Pdfs() As String()
        Dim folder = "/var/spool/cups-pdf/out"
        Return If(Directory.Exists(folder), Directory.GetFiles(folder, "*.pdf", SearchOption.AllDirectories), New String() {})
    End Function

    ''' <summary>The CUPS queue that printed a PDF of the stand-in, from its job number.</summary>
    Public Function Queue(ByVal pdf As String) As String
        Dim job = Text.RegularExpressions.Regex.Match(pdf, "job_(\d+)\.pdf$").Groups(1).Value
        ' cups-pdf may write the PDF a moment before CUPS lists its job as completed.
        Dim line As String = Nothing
        For i = 1 To 50
            Dim run As Process = Process.Start(New ProcessStartInfo("lpstat", "-W completed -o") With {.UseShellExecute = False, .RedirectStandardOutput = True})
            line = run.StandardOutput.ReadToEnd().Split(ChrW(10)).FirstOrDefault(Function(l) l.Split(" "c)(0).EndsWith("-" & job))
            If line IsNot Nothing Then Exit For
            Threading.Thread.Sleep(200)
        Next
        Return line.Substring(0, line.IndexOf("-"c))
    End Function

    ''' <summary>Waits for CUPS to write count more PDFs than before, and gives the new ones.</summary>
    Public Function NewPdfs(ByVal before As String(), ByVal count As Integer) As String()
        Dim added As String() = {}
        For i = 1 To 150
            added = Pdfs().Except(before).ToArray()
            If added.Length >= count Then Exit For
            Threading.Thread.Sleep(200)
        Next
        Return added
    End Function
End Module
