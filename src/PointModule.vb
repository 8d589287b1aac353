' Declares the program-wide state, shared through one VB Module, and the fixed-width record
' layouts used for sale lines, sale headers, invoices, customers, parts, categories and setup
' data, along with helpers that work on them. Each layout sizes its text fields with
' VBFixedString, and the clean and clear routines refill a record with blanks or defaults at those
' widths before it is reused. The pricing functions turn cost, markup and tax percentage into tax,
' markup or sell amounts, and the date routines derive day, month, year and tax-year values from
' the clock and the configured start month. Most layouts override ToString to build a sort key
' chosen by rwmod.SortIndex, so the same record sorts differently depending on that index when it
' is read. Order matters: AllSetup0 has to be loaded before loaddate (through TaxYearSet) and
' cleanInvline read it, loaddate has to run before cleanInvTop copies the date strings, and
' TaxYearSet has to set firstmonth before taxYearF or YearF are used.
Imports System.Drawing.Color
Imports System.Drawing.Printing
Imports System.IO
Imports System.Reflection.AssemblyName
Imports Microsoft.VisualBasic.Compatibility
Imports System.Net.Mail
Imports System.IO.Ports
Imports System.Windows.Forms


''' <summary>
''' Members of a VB Module are visible everywhere in the project without qualification, so every
''' field below is global state that any form or routine can read or overwrite.
''' </summary>
Module PointModule
    Public Eboxtext As TextBox
    Public bizName As String ' THE NAME OF THE BUSINESS
    Public checkstop As Integer = 0
    Public caseShowMsg As Integer
    Public tagCompany As Integer
    Public cashoutTag As Integer
    Public SkipPayWizzTag As Integer ' USER HAS CLICKED SKIP BUTTON ON WIZZARD
    ''' <summary>
    ''' Takes everything in the culture's currency format of zero before the first "0" digit. For a
    ''' format like "$0.00", IndexOf finds the zero at position 1 and Left keeps "$". A culture that
    ''' puts the symbol after the number yields no prefix at all.
    ''' </summary>
    Public CY As String = Left(Format(0, "c"), Format(0, "c").IndexOf("0"))  ' GET OUR LOCAL CURRENNECY SYMBOL
    ''' <summary>
    ''' Numeric format pattern with two fixed decimal places, kept as a string so it can be passed
    ''' straight to Format.
    ''' </summary>
    Public CF As String = "0.00"
    Public restart As Integer = 0
    ''' <summary>
    ''' Label text for the tax name. It is held in one variable so the captions showing it can all
    ''' be changed in a single place.
    ''' </summary>
    Public taxL As String = "GST"
    Public Rub As String
    Public A As String
    Public B As String
    Public C As String
    Public D As String
    Public sel As String
    Public I As Integer
    Public J As Integer
    Public CNT As Integer
    Public K As Integer
    Public P As Integer
    Public copys As Integer
    Public H As Integer
    Public nogst As Integer
    Public cost As Decimal
    Public subtot As Decimal
    Public tot1 As Decimal
    Public tot As Decimal
    Public Gtot As Decimal
    Public temptot As Decimal
    Public taxtot As Decimal
    ''' <summary>
    ''' Scratch amount that postop.ToString writes while building its paid and outstanding sort
    ''' keys, so calling ToString changes this global.
    ''' </summary>
    Public temprub As Decimal
    ''' <summary>
    ''' Overwritten by GettaxonsubF with the price-to-tax ratio it computes, not just read by it.
    ''' </summary>
    Public tax As Decimal
    Public sell As Decimal
    Public qty As Decimal
    Public cashout As Decimal
    Public PointsTot As Decimal
    Public tendedtot As Decimal
    Public TaxPer As Decimal
    Public costTot As Decimal
    Public ivTotAmt As Decimal
    Public ivTotTax As Decimal
    Public ivPointsTot As Decimal
    Public ivPartPaid As Decimal
    Public ivcashout As Decimal
    Public keysfind As String
    Public scrollbut As Integer
    Public Row As Integer
    Public lastrow As Integer
    Public paidamt As Decimal
    Public changeamount As String
    Public lastrecin As String
    Public catnum As Integer
    Public catexit As Integer
    Public NetPath As String
    Public computer As String
    Public pin As String
    Public holdgetnameTag As Integer
    Public custlisttype As Integer
    Public password As Integer
    Public loadtest As Integer

    ''' <summary>
    ''' Declared without bounds; each has to be sized with ReDim before any element is touched.
    ''' </summary>
    Public current() As Decimal
    Public Due() As Decimal
    Public overDue() As Decimal
    Public FILENAME As String
    Public pinUnlocked As Integer
    Public payoptPrn As Integer
    Public printToT As Integer
    Public TaxTotal As Decimal
    Public PointsTotal As Decimal
    Public ivlin As Integer
    Public exportboxs As Integer
    Public holdlistindex As Integer
    Public listreturn As Integer
    Public Round As Decimal

    Public nextinvshow As Integer
    Public acttag As Integer
    Public banknum As Integer
    Public banklistindex As Integer ' the index to send into the up down list when bank finds bank info
    ''' <summary>
    ''' Start month of the tax year, set by TaxYearSet from AllSetup0 and forced to 7 when the setup
    ''' value is outside 1 to 12.
    ''' </summary>
    Public firstmonth As Integer
    ''' <summary>
    ''' Month just before firstmonth (12 when firstmonth is 1). TaxYearSet, taxYearF and YearF all
    ''' recompute it, each from firstmonth.
    ''' </summary>
    Public lastmonth As Integer
    ''' <summary>
    ''' Tax year as trimmed digit text. YearF reads it when it is called with a tax year of zero.
    ''' </summary>
    Public taxyear As String

    ''' <summary>
    ''' Rough day count built as year*360 + month*30 + day. It treats every month as 30 days, so it
    ''' only suits ordering and approximate gaps, not exact differences.
    ''' </summary>
    Public todaynumber As Double
    ''' <summary>
    ''' Declared without a type, so it is an Object. loaddate stores the two-digit month, a dash and
    ''' the four-digit year in it.
    ''' </summary>
    Public todayDate0
    ''' <summary>
    ''' The two-digit month, two-digit day and four-digit year strings below are filled by loaddate,
    ''' and cleanInvTop copies them into new invoice headers.
    ''' </summary>
    Public datemonth0 As String
    Public datedash0 As String
    Public dateyear0 As String
    Public dateday0 As String
    Public tomorrow0 As Date
    Public newdate As Integer
    ''' <summary>
    ''' VBFixedString affects only records read and written with VB file I/O; assigning a longer or
    ''' shorter string in memory neither pads nor truncates it.
    ''' </summary>
    <VBFixedString(7)> Public filedate0 As String

    Public finddata As String
    Public toptext As String
    Public listtot As Decimal
    Public sublisttot As Decimal
    Public listpaid As Decimal
    Public sublistpaid As Decimal
    Public listNPaid As Decimal
    Public sublistNPaid As Decimal
    Public listallnum As Integer
    Public listallindex As Integer

    Public viewtype As Integer
    Public doctype As Integer
    Public nopt As Integer

    Public archtype As Decimal
    Public archreturn As Integer
    Public invreturn As Integer
    Public arctot As Decimal
    Public subarctot As Decimal
    Public archpaid As Decimal
    Public subarchpaid As Decimal
    Public archNPaid As Decimal
    Public subarchNPaid As Decimal
    Public archCashout As Decimal
    Public subarchCashout As Decimal
    Public archCash As Decimal
    Public subarchCash As Decimal
    Public archChq As Decimal
    Public subarchChq As Decimal
    Public archEftpos As Decimal
    Public subarchEftpos As Decimal
    Public archCards As Decimal
    Public subarchCards As Decimal
    Public archTax As Decimal
    Public subarchTax As Decimal
    Public archcost As Decimal
    Public subarchcost As Decimal
    Public lcount As Integer
    Public findarchive As Integer
    Public archallnum As Integer
    Public archiveRecnum As Integer ' because you can re order into the archive
    Public archallindex As Integer

    'sarch nums
    Public aDay As Integer
    ''' <summary>
    ''' Set by loaddate to today's numeric month, year and day, and atill to the numeric value of
    ''' computer.
    ''' </summary>
    Public aMonth As Integer
    Public aYear As Integer
    Public atill As Integer

    Public Sarctot As Decimal
    Public subSarctot As Decimal
    Public SarchProf As Decimal
    Public subSarchProf As Decimal
    Public SarchGP As Decimal
    Public subSarchGP As Decimal
    Public Sarchnum As Integer
    Public Sarchindex As Integer

    ''' <summary>
    ''' Holds the single ten-character field that stores the last invoice number.
    ''' </summary>
    Public lastinvNo0 As lastinvNo
    Public oldInvPartPaid As Decimal ' invoice record save parts paid in

    Public Utilfile0 As Utilfil
    ''' <summary>
    ''' Setup record read by TaxYearSet (start month) and cleanInvline (points per dollar and
    ''' tax-before-markup flag), so it must be loaded before either runs.
    ''' </summary>
    Public AllSetup0 As AllSetup

    Public parch0() As POSLine
    Public salesarchendi As Integer
    Public temp0() As POSLine
    Public tempENDI As Integer
    Public ivtaged() As String
    Public lastposline0 As POSLine
    Public posBot0 As posbot
    ''' <summary>
    ''' Current sale header; cleanpostop resets this global in place, not a copy.
    ''' </summary>
    Public PosTop0 As postop
    Public PosTopArch0 As postop
    ''' <summary>
    ''' The ...endi integers next to the arrays hold how many slots are in use; the arrays
    ''' themselves are sized elsewhere with ReDim.
    ''' </summary>
    Public toparay0() As postop
    Public postopendi As Integer
    Public DaysTake0 As daysTake
    Public DayTaketop As Integer
    Public DayTakeAy0() As daysTake
    Public taxontype() As Decimal
    Public taxontypeTill() As Decimal

    Public IvTopRec0 As InvTop
    Public IvToptemp0 As InvTop
    Public IvAray0() As InvTop
    Public IvArayEndi As Integer
    Public IvArayRecNum As Integer
    Public ivpayaray0() As InvTop ' arrays made for invoice print function
    Public Paycount As Integer
    Public InvEndi As Integer
    Public InvNumber As Integer
    Public Pre As String

    Public newinvtag As Integer
    Public statName As String
    Public archInvNum As String
    Public IvBot10 As ivbot1
    Public strivbot10 As strivbot1
    Public IvBot20 As ivbot2
    Public strivbot20 As strivbot2

    Public invStatementAray0() As invStatementAray
    Public stateEndi As Integer

    'FILE WRITE RECORD
    Public memo0 As memo
    Public notes0 As notes

    Public CUSTNEW As Integer
    Public CUSTfindList As Integer ' tag to find PD
    Public custlistnum As Integer
    Public custlistindex As Integer
    Public FindText As String
    Public FindLett As String
    Public subfind As Integer ' tag for when not a valid user ie that sub is not to do something unless Asked
    Public findaray0() As cust
    ''' <summary>
    ''' Working customer record that ClearcustRecord resets to default values.
    ''' </summary>
    Public custrec0 As cust
    Public CHECKcust0 As cust
    Public custaray0() As cust
    Public custendi As Integer
    Public custrecnum As Integer
    Public custtemparay0() As cust
    Public custtempendi As Integer

    Public partrec0 As Partrec
    Public linkpartrec0 As Partrec
    Public part0() As Partrec
    Public parttemp0() As Partrec
    Public Buildrec0 As Partrec
    Public partarayENDI As Integer
    Public temparayENDI As Integer
    ''' <summary>
    ''' Matches the summed field widths of Partrec: 416 characters per part record.
    ''' </summary>
    Public Const partln = 416

    Public salefileRec0 As salefile
    Public LEDrec0 As LedReccord
    Public ledrecnum As Integer
    Public remitNum As String
    Public deposENDI As Integer
    Public deposrec As Integer
    Public CATREC0 As catarray
    Public ivCompSetup0 As ivCompSetup
    Public posCompSetup0 As posCompSetup
    Public pinSetup0 As pinSetup

    Public PartBuild0() As PartBuild
    Public buildendi As Integer
    Public buildFileNum As Integer
    Public buildtag As Integer
    Public buildpart As String
    Public BUILDamt As Decimal
    Public bldfile As String

    Public hotkey0() As hotkey
    Public hotmenu As Integer

    ''' <summary>
    ''' The logo and four payment images are owned by this module; LOADHEAD replaces each one
    ''' through ReplaceBitmap, which disposes the old bitmap first.
    ''' </summary>
    Public LogoImage As System.Drawing.Bitmap
    Public payImage1 As System.Drawing.Bitmap
    Public payImage2 As System.Drawing.Bitmap
    Public payImage3 As System.Drawing.Bitmap
    Public payImage4 As System.Drawing.Bitmap

    Public custeditTag As Integer = 0
    Public pageNum As Integer = 1
    Public newpage As Integer = 0

    Public utln As Integer = 704
    ''' <summary>
    ''' Equals the summed widths of AllSetup: 1024 characters.
    ''' </summary>
    Public SUln As Integer = 1024
    ''' <summary>
    ''' Equals the summed field widths of POSLine: 160 characters.
    ''' </summary>
    Public poslineLn As Integer = 160
    ''' <summary>
    ''' 80 POSLine records of 160 characters, the same size given to posbot.posItem0.
    ''' </summary>
    Public posbotln As Integer = 12800
    ''' <summary>
    ''' Equals the summed field widths of postop: 338 characters.
    ''' </summary>
    Public postopln As Integer = 338
    ''' <summary>
    ''' Equals the summed field widths of daysTake: 190 characters.
    ''' </summary>
    Public DayTakeLn As Integer = 190
    ''' <summary>
    ''' Equals the summed field widths of InvTop: 512 characters.
    ''' </summary>
    Public IvTopLn As Integer = 512
    ''' <summary>
    ''' 20 InvLine records of 128 characters each, matching ivbot1 and strivbot1.
    ''' </summary>
    Public IvbotLn As Integer = 2560
    ''' <summary>
    ''' 60 InvLine records of 128 characters each, matching ivbot2 and strivbot2.
    ''' </summary>
    Public Ivbot2Ln As Integer = 7680
    ''' <summary>
    ''' Declared with upper bound 80, so it has 81 slots, indexes 0 through 80. That holds the 20
    ''' plus 60 lines of the two invoice bottom blocks.
    ''' </summary>
    Public ivlist0(80) As InvLine
    Public IvListOrig0(80) As InvLine
    ''' <summary>
    ''' Equals the summed field widths of cust: 464 characters.
    ''' </summary>
    Public custln As Integer = 464
    Public csort As Integer = 1
    ''' <summary>
    ''' 13 salerec entries of 48 characters each, matching salefile.
    ''' </summary>
    Public saleLn As Integer = 624
    Public RCln As Integer = 256
    ''' <summary>
    ''' Equals the summed widths of depositnumfile: 32 characters.
    ''' </summary>
    Public depln As Integer = 32
    ''' <summary>
    ''' Upper bound 500 gives 501 slots, indexes 0 through 500.
    ''' </summary>
    Public deposit0(500) As depositnumfile
    ''' <summary>
    ''' Equals the summed widths of the bank structure: 96 characters.
    ''' </summary>
    Public bkln As Integer = 96
    Public bank0(20) As bank
    ''' <summary>
    ''' Upper bound 50 gives 51 users. InvTop.ToString indexes this array with the numeric staff
    ''' value, so a staff number above 50 raises an index error there.
    ''' </summary>
    Public User0(50) As User
    ''' <summary>
    ''' Equals the two User fields, 2 plus 14 characters.
    ''' </summary>
    Public Userln As Integer = 16
    Public cat0(155) As catarray
    ''' <summary>
    ''' Equals the summed widths of catarray: 64 characters.
    ''' </summary>
    Public catln As Integer = 64
    Public compsetupln As Integer = 2048
    Public posCompSetupln As Integer = 2048
    ''' <summary>
    ''' Equals the summed widths of pinSetup: 250 characters.
    ''' </summary>
    Public pinsetupln As Integer = 250
    ''' <summary>
    ''' Equals the summed widths of PartBuild: 96 characters.
    ''' </summary>
    Public buildln As Integer = 96
    ''' <summary>
    ''' Equals the summed widths of hotkey: 80 characters.
    ''' </summary>
    Public hotln As Integer = 80
    ''' <summary>
    ''' 19 header entries, indexes 0 through 18. LOADHEAD fills 1 to 18, and entries 13 to 17 name
    ''' the payment and logo image files.
    ''' </summary>
    Public HEAD0(18) As head

    ''' <summary>
    ''' Blanks every field of the sale line it is given, passed ByRef so the caller's record
    ''' changes. Each Space(n) matches that field's VBFixedString width, so the blank record keeps
    ''' its 160-character layout when written.
    ''' </summary>
    Public Sub cleanposbot(ByRef posItem0 As POSLine)

        posItem0.recordNum0 = Space(5)
        posItem0.FileName0 = Space(8)
        posItem0.Qty0 = Space(6)
        posItem0.partnum0 = Space(15)
        posItem0.partname0 = Space(45)
        posItem0.Points0 = Space(1)
        posItem0.cost0 = Space(10)
        posItem0.tax0 = Space(4)
        posItem0.Sell0 = Space(10)
        posItem0.Retail0 = Space(10)
        posItem0.Bulk0 = Space(10)
        posItem0.Trade0 = Space(10)
        posItem0.Wholesale0 = Space(10)
        posItem0.TaxBeforMarkup0 = Space(1)
        posItem0.linkQty0 = Space(6)
        posItem0.posInvRecnum0 = Space(7)
        posItem0.spare0 = Space(2)
    End Sub

    ''' <summary>
    ''' Resets the global PosTop0 to a new cash sale: blank money and address fields at their
    ''' declared widths, the name set to the cash-sale caption and account "    1" right-aligned in
    ''' its five-character field. Status is "N", rate "R", and the tax-exempt and loaded-invoice
    ''' flags are "0".
    ''' </summary>
    Public Sub cleanpostop()

        PosTop0.recordnum0 = Space(5)
        PosTop0.day0 = Space(2)
        PosTop0.month0 = Space(2)
        PosTop0.year0 = Space(4)
        PosTop0.invoiceNo0 = Space(8)
        ' The caption is shorter than the 40-character field; the padding comes only when the
        ' record is written through VB file I/O.
        PosTop0.Name0 = "** Cash Sale **"
        PosTop0.add0 = Space(40)
        PosTop0.city0 = Space(30)
        PosTop0.post0 = Space(8)
        PosTop0.Staff0 = Space(2)
        PosTop0.taxempt0 = "0"
        PosTop0.ph0 = Space(14)
        PosTop0.actnum0 = "    1"
        PosTop0.Stat0 = "N"
        PosTop0.tottax0 = Space(9)
        PosTop0.total0 = Space(10)
        PosTop0.cashout0 = Space(10)
        PosTop0.partpaid0 = Space(10)
        PosTop0.cost0 = Space(10)
        PosTop0.cash0 = Space(10)
        PosTop0.Cheque0 = Space(10)
        PosTop0.card10 = Space(10)
        PosTop0.card20 = Space(10)
        PosTop0.card30 = Space(10)
        PosTop0.card40 = Space(10)
        PosTop0.card50 = Space(10)
        PosTop0.eftpos0 = Space(10)
        PosTop0.tended0 = Space(10)
        PosTop0.rate0 = "R"
        PosTop0.orderNo0 = Space(15)
        PosTop0.chequeNo0 = Space(10)
        PosTop0.points0 = Space(10)
        PosTop0.loadedInv0 = "0"
    End Sub

    ''' <summary>
    ''' Resets an invoice header in place to new-invoice defaults: blanks at each field's width,
    ''' term "07", rate "R", md "D" and zero flags. It stamps today's date from dateday0, datemonth0
    ''' and dateyear0, so loaddate must have run first or the date fields stay empty.
    ''' </summary>
    Public Sub cleanInvTop(ByRef invtopclean0 As InvTop)
        invtopclean0.IPre0 = Space(1)
        invtopclean0.Stat0 = Space(1)
        invtopclean0.printStat0 = "0"
        ' Two characters wide, so the zero is right-aligned with a leading space to fill the
        ' field.
        invtopclean0.PageLen0 = " 0"
        invtopclean0.Page2recnum0 = Space(5)
        invtopclean0.Actnum0 = Space(5)
        invtopclean0.LinkedActnum0 = Space(5)
        invtopclean0.name0 = Space(40)
        invtopclean0.first0 = Space(15)
        invtopclean0.contact0 = Space(30)
        invtopclean0.add0 = Space(40)
        invtopclean0.city0 = Space(30)
        invtopclean0.post0 = Space(8)
        invtopclean0.Dadd0 = Space(40)
        invtopclean0.Dcity0 = Space(30)
        invtopclean0.Dpost0 = Space(8)
        invtopclean0.add2tag0 = "0"
        invtopclean0.sentEmail0 = "0"
        invtopclean0.ph0 = Space(14)
        invtopclean0.fax0 = Space(14)
        invtopclean0.MOB0 = Space(14)
        invtopclean0.term0 = "07"
        invtopclean0.rate0 = "R"
        invtopclean0.md0 = "D"
        invtopclean0.IDay0 = dateday0
        invtopclean0.IMonth0 = datemonth0
        invtopclean0.IYear0 = dateyear0
        invtopclean0.order0 = Space(16)
        invtopclean0.spare10 = Space(16)
        invtopclean0.code0 = Space(16)
        invtopclean0.job0 = Space(16)
        invtopclean0.taxnum0 = Space(14)
        ' Creation date in year-month-day order (eight characters), which sorts chronologically as
        ' text; InvTop.ToString uses it for SortIndex 6.
        invtopclean0.crdate0 = dateyear0 & datemonth0 & dateday0
        invtopclean0.invTotal0 = Space(11)
        invtopclean0.PartPaid0 = Space(10)
        invtopclean0.LabourTot0 = Space(10)
        invtopclean0.invtaxtot0 = Space(10)
        invtopclean0.ProfitXTaxTot0 = Space(10)
        invtopclean0.pointBAL0 = Space(14)
        invtopclean0.Staff0 = Space(3)
        invtopclean0.PaymentType0 = Space(10)
        invtopclean0.locktag0 = "0" ' lock tag
        invtopclean0.doctag0 = "0" ' document tag
        invtopclean0.hiretag0 = "0"
        invtopclean0.ArayRecNum0 = Space(5)
        invtopclean0.time0 = Space(5)
        invtopclean0.pda0 = Space(5)
        invtopclean0.notUsed0 = Space(8)
    End Sub

    ''' <summary>
    ''' Resets an invoice line in place. The points and tax-before-markup fields take their defaults
    ''' from AllSetup0 instead of blanks, so the setup record must already be loaded.
    ''' </summary>
    Public Sub cleanInvline(ByRef invLineClean0 As InvLine)
        invLineClean0.recordNum0 = Space(5)
        invLineClean0.FileName0 = Space(8)
        invLineClean0.Qty0 = Space(6)
        invLineClean0.partnum0 = Space(15)
        invLineClean0.partname0 = Space(45)
        invLineClean0.Points0 = Trim(AllSetup0.PointsPerDoll0)
        invLineClean0.cost0 = Space(10)
        invLineClean0.tax0 = Space(4)
        invLineClean0.Sell0 = Space(10)
        ' A zero followed by nine spaces keeps the field at its full ten-character width while
        ' still reading as 0 through Val.
        invLineClean0.Retail0 = "0" & Space(9)
        ' Val turns the stored flag into a number and back to text, so a blank or non-numeric
        ' setup value becomes "0".
        invLineClean0.TaxBeforMarkup0 = Val(AllSetup0.TaxBeforMarkup0).ToString
        invLineClean0.bin0 = Space(6)
        invLineClean0.linkQty0 = Space(6)
        invLineClean0.spare0 = " "

    End Sub

    ''' <summary>
    ''' Resets the global customer record to defaults: single spaces in the text fields, term "5",
    ''' rate "R", md "D", and zero for the point, lock, document and account flags. Only spare0 is
    ''' filled to its full width; the others rely on VB file I/O padding when written.
    ''' </summary>
    Public Sub ClearcustRecord()

        custrec0.name0 = " "
        custrec0.first0 = " "
        custrec0.contact0 = " "
        custrec0.add0 = "  "
        custrec0.city0 = " "
        custrec0.post0 = " "
        custrec0.ph0 = " "
        custrec0.fax0 = " "
        custrec0.MOB0 = " "
        custrec0.term0 = "5"
        custrec0.spare10 = " "
        custrec0.code0 = " "
        custrec0.pointYN0 = "0"
        custrec0.pointBAL0 = "0"
        custrec0.lastinv0 = " "
        custrec0.lastdate0 = " "
        custrec0.rate0 = "R"
        custrec0.md0 = "D"
        custrec0.credact0 = " "
        custrec0.taxnum0 = " "
        custrec0.serday0 = " "
        custrec0.email0 = " "
        custrec0.LINK0 = " "
        custrec0.add2Tag0 = "0"
        custrec0.Dadd0 = " "
        custrec0.Dcity0 = " "
        custrec0.Dpost0 = " "
        custrec0.locktag0 = "0"
        custrec0.doc0 = "0"
        custrec0.ccat0 = "0"
        custrec0.ActToPay0 = "0"
        custrec0.ActType0 = "0"
        custrec0.spare0 = Space(15)
        custrec0.chTag0 = " " ' (changed)
    End Sub

    ''' <summary>
    ''' Builds a font from header entry rcnum at a fixed size of 22, whatever sizenum0 holds. Each
    ''' style flag equal to "1" adds bold, italic or underline through a new Font that ORs the style
    ''' onto the previous one. A blank font name is replaced with Times New Roman and written back
    ''' into HEAD0, so the default sticks in the shared array.
    ''' </summary>
    Private Function GetFontFromRecordf(ByVal rcnum As Integer) As Font
        If Trim(HEAD0(rcnum).fontname0).Equals("") Then
            HEAD0(rcnum).fontname0 = Trim("Times New Roman")
        End If
        GetFontFromRecordf = New Font(Trim(HEAD0(rcnum).fontname0), 22, FontStyle.Regular)
        If HEAD0(rcnum).boldtype0.Equals("1") Then _
          GetFontFromRecordf = New Font(GetFontFromRecordf, GetFontFromRecordf.Style Or FontStyle.Bold)
        If HEAD0(rcnum).ittype0.Equals("1") Then _
           GetFontFromRecordf = New Font(GetFontFromRecordf, GetFontFromRecordf.Style Or FontStyle.Italic)
        If HEAD0(rcnum).underline0.Equals("1") Then _
           GetFontFromRecordf = New Font(GetFontFromRecordf, GetFontFromRecordf.Style Or FontStyle.Underline)

    End Function

    ''' <summary>
    ''' Target is ByRef, so the module-level bitmap field itself is swapped. The old image is
    ''' disposed first so its file handle and memory are released; passing the same bitmap as both
    ''' arguments would dispose the image being assigned.
    ''' </summary>
    Private Sub ReplaceBitmap(ByRef target As System.Drawing.Bitmap, ByVal newImage As System.Drawing.Bitmap)
        If target IsNot Nothing Then target.Dispose()
        target = newImage
    End Sub

    ''' <summary>
    ''' Reads header records 1 to 18 from lhead1.fil into HEAD0 through loadone, then loads the logo
    ''' (entry 17) and the four payment images (entries 13 to 16). An image whose file does not
    ''' exist under NetPath has its name cleared and gets the bundled white resource instead.
    ''' </summary>
    Public Sub LOADHEAD()

        I = 1
        Do Until I = 19
            loadone("lhead1.fil", 18, I, 5, Len(HEAD0(0))): I = I + 1
        Loop

        ' Placed after the loop, so loadone errors are not suppressed. From here on, any failure
        ' in the image loading, such as a file that exists but is not a valid image, skips to the
        ' next statement and leaves that image as it was.
        On Error Resume Next
        ' The path is plain string concatenation, so NetPath has to end with its own directory
        ' separator for this to form a valid file name.
        If System.IO.File.Exists(NetPath & Trim(HEAD0(17).textdata0)) Then
            ReplaceBitmap(LogoImage, New System.Drawing.Bitmap(NetPath & Trim(HEAD0(17).textdata0)))
        Else : HEAD0(17).textdata0 = ""
            ReplaceBitmap(LogoImage, New System.Drawing.Bitmap(My.Resources.white))
        End If
        '======================================================================


        If System.IO.File.Exists(NetPath & Trim(HEAD0(13).textdata0)) Then
            ReplaceBitmap(payImage1, New System.Drawing.Bitmap(NetPath & Trim(HEAD0(13).textdata0)))
        Else : HEAD0(13).textdata0 = ""
            ReplaceBitmap(payImage1, New System.Drawing.Bitmap(My.Resources.white))
        End If
        '======================================================================
        If System.IO.File.Exists(NetPath & Trim(HEAD0(14).textdata0)) Then
            ReplaceBitmap(payImage2, New System.Drawing.Bitmap(NetPath & Trim(HEAD0(14).textdata0)))
        Else : HEAD0(14).textdata0 = ""
            ReplaceBitmap(payImage2, New System.Drawing.Bitmap(My.Resources.white))
        End If
        '======================================================================
        If System.IO.File.Exists(NetPath & Trim(HEAD0(15).textdata0)) Then
            ReplaceBitmap(payImage3, New System.Drawing.Bitmap(NetPath & Trim(HEAD0(15).textdata0)))
        Else : HEAD0(15).textdata0 = ""
            ReplaceBitmap(payImage3, New System.Drawing.Bitmap(My.Resources.white))
        End If
        '======================================================================
        If System.IO.File.Exists(NetPath & Trim(HEAD0(16).textdata0)) Then
            ReplaceBitmap(payImage4, New System.Drawing.Bitmap(NetPath & Trim(HEAD0(16).textdata0)))
        Else : HEAD0(16).textdata0 = ""
            ReplaceBitmap(payImage4, New System.Drawing.Bitmap(My.Resources.white))
        End If

    End Sub

    ''' <summary>
    ''' Fills the shared date strings from the clock and then derives todaynumber, the tax year and
    ''' the numeric day, month and year. Str gives positive numbers a leading space, which is why
    ''' the month and day are LTrimmed and padded to two digits, and the year is taken with Mid from
    ''' position 2. For example, month 3 becomes " 3", then "3", then "03".
    ''' </summary>
    Public Sub loaddate()

        todayDate0 = Microsoft.VisualBasic.Strings.Right("0" & LTrim(Str(DateAndTime.Month(Now))), 2) & "-" & _
         Mid(Str(Year(DateAndTime.Now)), 2, 4)
        dateday0 = Microsoft.VisualBasic.Strings.Right("0" & LTrim(Str(DateAndTime.Day(Now))), 2)
        datemonth0 = Microsoft.VisualBasic.Strings.Right("0" & LTrim(Str(DateAndTime.Month(Now))), 2)
        datedash0 = "-"
        dateyear0 = Mid(Str(DateAndTime.Year(Now)), 2, 4)
        ' Example: month 03 and day 15 add 3*30 + 15 = 105 to year*360.
        todaynumber = Val(dateyear0) * 360 + Val(datemonth0) * 30 + Val(dateday0)
        ' Has to run after datemonth0 and dateyear0 are set, since TaxYearSet compares against
        ' them.
        TaxYearSet()
        aMonth = Val(datemonth0)
        aYear = Val(dateyear0)
        aDay = Val(dateday0)
        ' Val of the computer text gives 0 when it is blank or not numeric.
        atill = Val(computer)
        tomorrow0 = Now.AddDays(1)

    End Sub
    ''' <summary>
    ''' Works out the current tax year from the configured start month. With a start of 7, lastmonth
    ''' is 6: in month 8 the tax year is the calendar year plus one, and in month 6 it is the
    ''' calendar year. A start of 1 makes lastmonth 12, so the tax year always equals the calendar
    ''' year.
    ''' </summary>
    Public Sub TaxYearSet()
        firstmonth = Val(AllSetup0.startmonth0)
        If firstmonth < 1 Or firstmonth > 12 Then firstmonth = 7
        lastmonth = firstmonth - 1
        If lastmonth = 0 Then lastmonth = 12
        If Val(datemonth0) > lastmonth Then
            taxyear = Trim(Str(Val(dateyear0) + 1))
        Else
            taxyear = Trim(dateyear0)
        End If
    End Sub
    ''' <summary>
    ''' Finds the tax share of a part price in proportion to a full price and its tax. It first
    ''' takes the ratio of full price to tax, rounded to four decimals and stored in the global tax,
    ''' then divides the part price by it. Example: full 110 with tax 10 gives ratio 11, so a part
    ''' price of 55 returns 5. Zero part price or zero tax returns 0 before any division.
    ''' </summary>
    Public Function GettaxonsubF(ByVal subPrice As Decimal, ByVal FullPrice As Decimal, ByVal fullTaxamt As Decimal) As Decimal
        If subPrice = 0 Or fullTaxamt = 0 Then Return 0
        tax = Val(Format(FullPrice / fullTaxamt, "0.0000"))
        Return Val(Format(subPrice / tax, "0.0000"))
    End Function
    ''' <summary>
    ''' With nogst 0 the tax is taken out of a tax-inclusive full price: 110 at 10 percent gives
    ''' 110/110*10 = 10. Otherwise the tax is added on cost: cost 50 at 10 percent gives 5. When
    ''' cost is 0 and nogst is 1 the empty branch leaves the function to return its default of 0.
    ''' </summary>
    Public Function GetTaxF(ByVal costPrice As Decimal, ByVal FullPrice As Decimal, ByVal TaxPer As Decimal, ByVal nogst As Decimal) As Decimal

        If costPrice = 0 And nogst = 1 Then

        ElseIf nogst = 0 Then
            Return ((FullPrice / (100 + TaxPer)) * TaxPer)
        Else
            Return (costPrice * (TaxPer / 100))
        End If

    End Function
    ''' <summary>
    ''' Markup percent over cost after removing tax. With nogst 0 the tax is taken out of the full
    ''' price: full 110, 10 percent, cost 50 gives tax 10 and (100-50)/50*100 = 100. Otherwise tax
    ''' is computed on cost: the same inputs give tax 5 and (110-5-50)/50*100 = 110. A zero cost
    ''' returns 0 so no division by zero occurs.
    ''' </summary>
    Public Function GetMarkupF(ByVal costPrice As Decimal, ByVal FullPrice As Decimal, ByVal Taxper As Decimal, ByVal nogst As Decimal) As Decimal
        Dim tempTax As Decimal

        If costPrice = 0 Then
            Return 0

        ElseIf nogst = 0 Then
            tempTax = (FullPrice / (100 + Taxper)) * Taxper
            Return (((FullPrice - tempTax) - (costPrice)) / costPrice) * 100

        Else
            tempTax = costPrice * (Taxper / 100)
            Return (((FullPrice - tempTax) - costPrice) / costPrice) * 100
        End If

    End Function

    ''' <summary>
    ''' Reverse of GetMarkupF for the same nogst setting. With nogst 0, markup goes on cost and tax
    ''' goes on that: cost 50, markup 100, tax 10 gives 100, then 110. Otherwise tax and markup are
    ''' both taken on cost: cost 50, tax 10, markup 110 gives 50 + 5 + 55 = 110. Feeding either
    ''' result back into GetMarkupF returns the markup used.
    ''' </summary>
    Public Function GetSellF(ByVal costPrice As Decimal, ByVal markup As Decimal, ByVal Taxper As Decimal, ByVal nogst As Decimal) As Decimal
        ' RETURNS THE SELling PRICE
        If nogst = 0 Then
            GetSellF = costPrice + (costPrice * (markup / 100))
            GetSellF = GetSellF + ((GetSellF * Taxper) / 100)
            Return GetSellF
        Else
            GetSellF = costPrice + (costPrice * (Taxper / 100))
            GetSellF = GetSellF + (costPrice * (markup / 100))
            Return GetSellF
        End If
    End Function
    ''' <summary>
    ''' Tax year of a given calendar month and year, using the same rule as TaxYearSet. It relies on
    ''' firstmonth already being set by TaxYearSet, and it overwrites the global lastmonth as a side
    ''' effect.
    ''' </summary>
    Public Function taxYearF(ByVal monthin As Integer, ByVal yearin As Integer) As Integer
        lastmonth = firstmonth - 1
        If lastmonth = 0 Then lastmonth = 12
        If monthin > lastmonth Then
            Return yearin + 1
        Else
            Return yearin
        End If
    End Function
    ''' <summary>
    ''' Converts a month within a tax year back to its calendar year. With a start month of 7 and
    ''' tax year Y, month 8 returns Y-1 and month 3 returns Y. A tax year of 0 means the current
    ''' global taxyear. It also depends on firstmonth and rewrites lastmonth.
    ''' </summary>
    Public Function YearF(ByVal monthin As Integer, ByVal taxyearin As Integer) As Integer
        lastmonth = firstmonth - 1
        If lastmonth = 0 Then lastmonth = 12
        If taxyearin = 0 Then taxyearin = Val(taxyear)
        If monthin > lastmonth Then Return taxyearin - 1
        Return taxyearin
    End Function

    ''' <summary>
    ''' Inserts a character after the first pos characters of the text and moves pos on by one
    ''' through the ByRef argument. The tail is read only up to len, so characters beyond that
    ''' length are dropped. Example: "abcd", "X", pos 2, len 4 gives front "ab" and back "cd",
    ''' returning "abXcd" with pos now 3.
    ''' </summary>
    Public Function edittext(ByVal boxText As String, ByVal [char] As String, ByRef pos As Integer, ByVal len As Integer) As String
        Dim front As String = ""
        Dim Back As String = ""
        Dim newstr As String
        If pos > 0 Then front = Mid$(boxText, 1, pos)
        If pos < len Then Back = Mid$(boxText, pos + 1, len - pos)
        newstr = front & [char] & Back
        pos = pos + 1
        Return newstr
    End Function
    ''' <summary>
    ''' Returns a Color rather than the Integer that the VB RGB function gives. CByte throws an
    ''' overflow error for any component outside 0 to 255.
    ''' </summary>
    Public Function RGB(ByVal redn As Integer, ByVal greenn As Integer, ByVal bluen As Integer) As System.Drawing.Color
        Return System.Drawing.Color.FromArgb(CByte(redn), CByte(greenn), CByte(bluen))
    End Function

    Public Function CapsLock() As Boolean
        Return My.Computer.Keyboard.CapsLock
    End Function
    'Upper case first letter of each word
    Public Function BCaseF(ByVal textdata As String) As String
        If Trim(textdata).Length < 2 Then UCase(textdata & " ") : Return textdata
        Mid(textdata, 1, 1) = UCase(Mid$(textdata, 1, 1))
        For chPos As Integer = 2 To Len(textdata)
            If Mid$(textdata, chPos - 1, 1) = " " Or Mid$(textdata, chPos - 1, 1) = "." Or Mid$(textdata, chPos - 1, 1) = "," Then
                Mid$(textdata, chPos, 1) = UCase(Mid$(textdata, chPos, 1))
            End If
        Next
        Return textdata
    End Function

    Public Sub panborder(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs, ByVal redn As Integer, ByVal Greenn As Integer, ByVal Bluen As Integer)
        'THIS SUB: CHANGES THE LOOK OF THE DEFAULT BORDER AROUND A PANEL
        Dim myPen As New System.Drawing.Pen(RGB(redn, Greenn, Bluen))
        ' Late-bound access to DisplayRectangle, so sender has to be a control that exposes it, or
        ' this throws at run time.
        Dim area As Rectangle = sender.DisplayRectangle
        ' DrawRectangle paints one pixel beyond the given width and height, so shrinking by one
        ' keeps the right and bottom edges inside the panel.
        area.Height = area.Height - 1
        area.Width = area.Width - 1
        e.Graphics.DrawRectangle(myPen, area)
        myPen.Dispose()
    End Sub

    ''' <summary>
    ''' Dials a number through a serial modem on the given port and baud rate, then hangs up after
    ''' the user dismisses the prompt. A number that evaluates to 0, a port name not starting with
    ''' "COM", or a zero baud rate shows a message and returns before any port is opened.
    ''' </summary>
    Public Sub DialComPort(ByVal Portnum As String, ByVal BaudRate As String, ByVal number As String)
        ' Create A COM Port Object
        On Error GoTo Errors
        If Val(number) = 0 Then MsgBox("No Phone Number was found", MsgBoxStyle.Critical, Nothing) : Exit Sub
        If Not Mid(Portnum, 1, 3) = "COM" Or Val(BaudRate) = 0 Then MsgBox("No Phone Dialing Setups found" & vbCr & "Check Setups in Phone Book", MsgBoxStyle.Critical, Nothing) : Exit Sub
        ' Opens the port at 8 data bits, no parity and one stop bit, with software flow control
        ' set below.
        Dim sp As New System.IO.Ports.SerialPort(Portnum, Val(BaudRate), System.IO.Ports.Parity.None, 8, System.IO.Ports.StopBits.One)
        ' Defines The COM Port
        sp.NewLine = Environment.NewLine
        sp.DiscardNull = False
        sp.Handshake = Handshake.XOnXOff

        ' The New Line Charachter For Serial Port Communication
        ' Clears The Null Symbol From Buffer
        ' Serial Port Flow Control Type

        ' Ready The Port
        sp.Open()

        ' Dialing (With Tone)
        sp.WriteLine("AT&C1&D2Dt " & number & Chr(59) & vbCrLf)
        ' The message box blocks until OK is pressed; whether the user has picked up the handset
        ' or wants to cancel, the next step is always the hang-up.
        MsgBox("Dialing " & number & " Please Pick Up Hand set and click Ok" & vbCr _
      & "OR Press OK to Hang Up", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, Nothing)

        ' Commands Need CR And LF Characters To Be Added

        ' Hang Up
        sp.WriteLine("ATH" & vbCrLf)

' Reached both after an error and by falling through on success; Err.Number is 0 on the success
' path, so only the port close runs.
Errors:
        If Err.Number <> 0 Then MsgBox("Phone Dialing Failed" & vbCr & Err.Description, MsgBoxStyle.Critical, Nothing)
        ' sp is still Nothing if the error came before the port was created, hence the check
        ' before closing.
        If sp IsNot Nothing Then sp.Close()

    End Sub

    ''' <summary>
    ''' Starts the named help file from a help folder under the current directory, maximized. The
    ''' path is kept in the global Rub so the error message can show it. Any failure to start jumps
    ''' to the handler, which reports the path.
    ''' </summary>
    Public Sub loadhelp(ByVal helpfile As String)

        Rub = IO.Path.Combine(CurDir(), "help", helpfile)

        On Error GoTo HelpErr
        Dim Proc As New Process
        With Proc
            .StartInfo.FileName = Rub
            .StartInfo.WindowStyle = ProcessWindowStyle.Maximized
            .Start()
            ' Dispose releases only this Process component; the program that was started keeps
            ' running.
            .Dispose() ' free memory
        End With
        ' Needed so the normal path does not fall into the error handler below.
        Exit Sub

HelpErr:
        On Error Resume Next
        MsgBox("HELP FILES COULD NOT LOAD " & Rub)

    End Sub

    ''' <summary>
    ''' Same as loadhelp, but starts a program from the current directory in a normal window and
    ''' reports a failure with the path it tried.
    ''' </summary>
    Public Sub loadprogram(ByVal program As String)
        Rub = IO.Path.Combine(CurDir(), program)

        On Error GoTo ProgErr

        Dim Proc As New Process
        With Proc
            .StartInfo.FileName = Rub
            .StartInfo.WindowStyle = ProcessWindowStyle.Normal
            .Start()
            .Dispose() ' free memory
        End With
        Exit Sub

ProgErr:
        On Error Resume Next
        MsgBox("PROGRAM FILE COULD NOT LOAD " & Rub)
    End Sub

    ''' <summary>
    ''' One sale line, 160 characters wide. The field set matches InvLine at the front but adds
    ''' bulk, trade and wholesale prices and the invoice record number.
    ''' </summary>
    Public Structure POSLine
        <VBFixedString(5)> Public recordNum0 As String
        <VBFixedString(8)> Public FileName0 As String
        <VBFixedString(6)> Public Qty0 As String
        <VBFixedString(15)> Public partnum0 As String
        <VBFixedString(45)> Public partname0 As String
        <VBFixedString(1)> Public Points0 As String
        <VBFixedString(10)> Public cost0 As String
        <VBFixedString(4)> Public tax0 As String
        <VBFixedString(10)> Public Sell0 As String
        <VBFixedString(10)> Public Retail0 As String
        <VBFixedString(10)> Public Bulk0 As String
        <VBFixedString(10)> Public Trade0 As String
        <VBFixedString(10)> Public Wholesale0 As String
        <VBFixedString(1)> Public TaxBeforMarkup0 As String
        <VBFixedString(6)> Public linkQty0 As String
        <VBFixedString(7)> Public posInvRecnum0 As String
        <VBFixedString(2)> Public spare0 As String

        ''' <summary>
        ''' Builds the sort key from rwmod.SortIndex, read at the moment of the call: 1 part number,
        ''' 2 name, 3 price, 4 quantity, 5 price times quantity, 6 and any other value invoice
        ''' record then line record, 7 retail text then record. Numbers are zero-padded so text
        ''' order matches numeric order: 12.5 becomes "0000012.50", which sorts before "0000100.00".
        ''' </summary>
        Public Overrides Function ToString() As String
            Dim key As String = Nothing
            If rwmod.SortIndex > 0 And rwmod.SortIndex < 8 Then
                If rwmod.SortIndex = 1 Then
                    key = partnum0
                ElseIf rwmod.SortIndex = 2 Then
                    key = partname0
                ElseIf rwmod.SortIndex = 3 Then
                    key = Format(Val(Sell0), "0000000.00")
                ElseIf rwmod.SortIndex = 4 Then
                    key = Format(Val(Qty0), "00000.00")
                ElseIf rwmod.SortIndex = 5 Then
                    key = Format(Val(Sell0) * Val(Qty0), "0000000.00")
                ElseIf rwmod.SortIndex = 6 Then
                    key = Format(Val(posInvRecnum0), "0000000") & Format(Val(recordNum0), "0000000")
                ElseIf rwmod.SortIndex = 7 Then
                    key = Trim(Retail0) & Format(Val(recordNum0), "0000000")
                End If
            Else
                key = Format(Val(posInvRecnum0), "0000000") & Format(Val(recordNum0), "0000000")
            End If
            Return key
        End Function
    End Structure

    ''' <summary>
    ''' One sale header, 338 characters wide, holding customer details, totals and
    ''' per-payment-method amounts as fixed-width text.
    ''' </summary>
    Public Structure postop
        <VBFixedString(5)> Public recordnum0 As String
        <VBFixedString(2)> Public day0 As String
        <VBFixedString(2)> Public month0 As String
        <VBFixedString(4)> Public year0 As String
        <VBFixedString(8)> Public invoiceNo0 As String
        <VBFixedString(40)> Public Name0 As String
        <VBFixedString(40)> Public add0 As String
        <VBFixedString(30)> Public city0 As String
        <VBFixedString(8)> Public post0 As String
        <VBFixedString(2)> Public Staff0 As String
        <VBFixedString(1)> Public taxempt0 As String
        <VBFixedString(14)> Public ph0 As String
        <VBFixedString(5)> Public actnum0 As String
        <VBFixedString(1)> Public Stat0 As String
        <VBFixedString(9)> Public tottax0 As String
        <VBFixedString(10)> Public total0 As String
        <VBFixedString(10)> Public cashout0 As String
        <VBFixedString(10)> Public partpaid0 As String
        <VBFixedString(10)> Public cost0 As String
        <VBFixedString(10)> Public cash0 As String
        <VBFixedString(10)> Public Cheque0 As String
        <VBFixedString(10)> Public card10 As String
        <VBFixedString(10)> Public card20 As String
        <VBFixedString(10)> Public card30 As String
        <VBFixedString(10)> Public card40 As String
        <VBFixedString(10)> Public card50 As String
        <VBFixedString(10)> Public eftpos0 As String
        <VBFixedString(10)> Public tended0 As String
        <VBFixedString(1)> Public rate0 As String
        <VBFixedString(15)> Public orderNo0 As String
        <VBFixedString(10)> Public chequeNo0 As String
        <VBFixedString(10)> Public points0 As String
        <VBFixedString(1)> Public loadedInv0 As String

        ''' <summary>
        ''' Key parts are zero-padded to fixed widths and most are followed by a five-digit record
        ''' number, so records with equal values keep a stable order by record.
        ''' </summary>
        Public Overrides Function ToString() As String
            Dim key As String = Nothing
            ' Only indexes 1 to 17 take the branches below. Anything else sorts by day and record
            ' number.
            If rwmod.SortIndex > 0 And rwmod.SortIndex < 18 Then
                If rwmod.SortIndex = 1 Then
                    key = invoiceNo0
                ElseIf rwmod.SortIndex = 2 Then
                    key = actnum0 & Format(Val(recordnum0), "00000")
                ElseIf rwmod.SortIndex = 3 Then
                    key = Name0 & Format(Val(recordnum0), "00000")
                ElseIf rwmod.SortIndex = 4 Then
                    key = Stat0 & Format(Val(recordnum0), "00000")
                ElseIf rwmod.SortIndex = 5 Then
                    key = Format(Val(cashout0), "0000000000") & Format(Val(recordnum0), "00000")
                Else
                    If rwmod.SortIndex = 6 Then
                        ' For a paid sale the whole total counts as paid; otherwise only the
                        ' part-paid amount counts. The value goes into the global temprub, which
                        ' the next branch reads.
                        If Stat0 <> "P" Then temprub = Val(partpaid0) Else temprub = Val(total0)
                    End If
                    If rwmod.SortIndex = 6 Then
                        key = Format(temprub, "0000000000") & Format(Val(recordnum0), "00000")
                    Else
                        If rwmod.SortIndex = 7 Then
                            ' Outstanding amount: total minus part-paid for an unpaid sale, zero
                            ' once the status is P. Example: total 100 with 40 part-paid gives 60.
                            If Stat0 <> "P" Then temprub = Val(total0) - Val(partpaid0) Else temprub = 0
                        End If
                        If rwmod.SortIndex = 7 Then
                            key = Format(temprub, "0000000000") & Format(Val(recordnum0), "00000")
                        ElseIf rwmod.SortIndex = 8 Then
                            key = Format(Val(total0), "0000000000") & Format(Val(recordnum0), "00000")
                        ElseIf rwmod.SortIndex = 9 Then
                            key = orderNo0 & Format(recordnum0, "00000")
                        ElseIf rwmod.SortIndex = 10 Then
                            key = chequeNo0 & Format(recordnum0, "00000")
                        ElseIf rwmod.SortIndex = 11 Then
                            key = Format(Val(Staff0), "00") & Format(recordnum0, "00000")
                        ElseIf rwmod.SortIndex = 12 Then
                            key = Format(Val(tottax0), "00000000") & Format(Val(recordnum0), "00000")
                        ElseIf rwmod.SortIndex = 13 Then
                            key = rate0 & Format(Val(recordnum0), "00000")
                        ElseIf rwmod.SortIndex = 14 Then
                            key = Format(Val(points0), "0000000000") & Format(Val(recordnum0), "00000")
                        ElseIf rwmod.SortIndex = 15 Then
                            ' Year, month and day in that order make the key sort chronologically
                            ' as text.
                            key = year0 & month0 & day0 & Format(Val(recordnum0), "00000")
                        ElseIf rwmod.SortIndex = 16 Then
                            ' The phone number alone, with no record number after it, so equal
                            ' phone numbers have no tie-break.
                            key = ph0
                        ElseIf rwmod.SortIndex = 17 Then
                            key = Format(Val(tended0), "0000000000") & Format(Val(recordnum0), "00000")
                        End If
                    End If
                End If
            Else
                ' Day of the month first, so sales group by day and then by record number.
                key = day0 & Format(Val(recordnum0), "00000")
            End If
            Return key
        End Function
    End Structure

    ' INVOICE= STATUS P=PAID; N=NOT PAID ; L=LAYBY; O=orderfilled; U=UNFILFILLED
    Public Structure InvTop
        <VBFixedString(5)> Public recordnum0 As String
        <VBFixedString(1)> Public IPre0 As String
        <VBFixedString(1)> Public Stat0 As String
        <VBFixedString(1)> Public printStat0 As String
        <VBFixedString(2)> Public PageLen0 As String
        <VBFixedString(5)> Public Page2recnum0 As String
        <VBFixedString(5)> Public Actnum0 As String
        <VBFixedString(5)> Public LinkedActnum0 As String
        <VBFixedString(40)> Public name0 As String
        <VBFixedString(15)> Public first0 As String
        <VBFixedString(30)> Public contact0 As String
        <VBFixedString(40)> Public add0 As String
        <VBFixedString(30)> Public city0 As String
        <VBFixedString(8)> Public post0 As String
        <VBFixedString(40)> Public Dadd0 As String
        <VBFixedString(30)> Public Dcity0 As String
        <VBFixedString(8)> Public Dpost0 As String
        <VBFixedString(1)> Public add2tag0 As String
        <VBFixedString(1)> Public sentEmail0 As String
        <VBFixedString(14)> Public ph0 As String
        <VBFixedString(14)> Public fax0 As String
        <VBFixedString(14)> Public MOB0 As String
        <VBFixedString(2)> Public term0 As String
        <VBFixedString(1)> Public rate0 As String
        <VBFixedString(1)> Public md0 As String
        <VBFixedString(2)> Public IDay0 As String
        <VBFixedString(2)> Public IMonth0 As String
        <VBFixedString(4)> Public IYear0 As String
        <VBFixedString(16)> Public order0 As String
        <VBFixedString(16)> Public spare10 As String
        <VBFixedString(16)> Public code0 As String
        <VBFixedString(16)> Public job0 As String
        <VBFixedString(14)> Public taxnum0 As String
        <VBFixedString(8)> Public crdate0 As String
        <VBFixedString(11)> Public invTotal0 As String
        <VBFixedString(10)> Public PartPaid0 As String
        <VBFixedString(10)> Public LabourTot0 As String
        <VBFixedString(10)> Public invtaxtot0 As String
        <VBFixedString(10)> Public ProfitXTaxTot0 As String
        <VBFixedString(14)> Public pointBAL0 As String
        <VBFixedString(3)> Public Staff0 As String
        <VBFixedString(10)> Public PaymentType0 As String
        <VBFixedString(1)> Public locktag0 As String
        <VBFixedString(1)> Public doctag0 As String
        <VBFixedString(1)> Public hiretag0 As String
        <VBFixedString(5)> Public ArayRecNum0 As String
        <VBFixedString(5)> Public time0 As String
        <VBFixedString(5)> Public pda0 As String
        <VBFixedString(8)> Public notUsed0 As String

        ''' <summary>
        ''' Most keys end with the prefix and array record number so equal values stay grouped by
        ''' invoice. Key 8 adds the printed and emailed flags, giving 0, 1 or 2 before the record
        ''' number. Key 14 looks up the staff member's name in User0 using the numeric staff value,
        ''' where a blank staff field gives index 0.
        ''' </summary>
        Public Overrides Function ToString() As String
            Dim key As String = Nothing
            If rwmod.SortIndex > 0 And rwmod.SortIndex < 15 Then
                If rwmod.SortIndex = 1 Then
                    key = IPre0 & ArayRecNum0
                ElseIf rwmod.SortIndex = 2 Then
                    key = Actnum0 & IPre0 & ArayRecNum0
                ElseIf rwmod.SortIndex = 3 Then
                    key = name0 & IPre0 & ArayRecNum0
                ElseIf rwmod.SortIndex = 4 Then
                    key = Stat0 & IPre0 & ArayRecNum0
                ElseIf rwmod.SortIndex = 5 Then
                    key = IYear0 & IMonth0 & IDay0 & md0 & term0
                ElseIf rwmod.SortIndex = 6 Then
                    key = crdate0 & time0 & IPre0 & ArayRecNum0
                ElseIf rwmod.SortIndex = 7 Then
                    key = IYear0 & IMonth0 & IDay0 & ArayRecNum0
                ElseIf rwmod.SortIndex = 8 Then
                    Dim printSent As Double = Val(printStat0) + Val(sentEmail0)
                    key = printSent.ToString() & ArayRecNum0
                ElseIf rwmod.SortIndex = 9 Then
                    key = Format(Val(invTotal0), "0000000.00")
                ElseIf rwmod.SortIndex = 10 Then
                    key = job0
                ElseIf rwmod.SortIndex = 11 Then
                    key = order0
                ElseIf rwmod.SortIndex = 12 Then
                    key = contact0
                ElseIf rwmod.SortIndex = 13 Then
                    key = PaymentType0
                ElseIf rwmod.SortIndex = 14 Then
                    key = User0(CInt(Val(Staff0))).username0
                End If
            Else
                key = ArayRecNum0
            End If
            Return key
        End Function
    End Structure

    ''' <summary>
    ''' One invoice line, 128 characters wide. ivbot1 and ivbot2 hold blocks of 20 and 60 of these.
    ''' </summary>
    Public Structure InvLine
        <VBFixedString(5)> Public recordNum0 As String
        <VBFixedString(8)> Public FileName0 As String
        <VBFixedString(6)> Public Qty0 As String
        <VBFixedString(15)> Public partnum0 As String
        <VBFixedString(45)> Public partname0 As String
        <VBFixedString(1)> Public Points0 As String
        <VBFixedString(10)> Public cost0 As String
        <VBFixedString(4)> Public tax0 As String
        <VBFixedString(10)> Public Sell0 As String
        <VBFixedString(10)> Public Retail0 As String
        <VBFixedString(1)> Public TaxBeforMarkup0 As String
        <VBFixedString(6)> Public bin0 As String
        <VBFixedString(6)> Public linkQty0 As String
        <VBFixedString(1)> Public spare0 As String

        ''' <summary>
        ''' Same key choices as POSLine for 1 to 5. Index 6, and any index outside 1 to 7, sorts on
        ''' spare, link quantity and bin together. Index 7 sorts on the trimmed retail text followed
        ''' by the bin.
        ''' </summary>
        Public Overrides Function ToString() As String
            Dim key As String = Nothing
            If rwmod.SortIndex > 0 And rwmod.SortIndex < 8 Then
                If rwmod.SortIndex = 1 Then
                    key = partnum0
                ElseIf rwmod.SortIndex = 2 Then
                    key = partname0
                ElseIf rwmod.SortIndex = 3 Then
                    key = Format(Val(Sell0), "0000000.00")
                ElseIf rwmod.SortIndex = 4 Then
                    key = Format(Val(Qty0), "00000.00")
                ElseIf rwmod.SortIndex = 5 Then
                    key = Format(Val(Sell0) * Val(Qty0), "0000000.00")
                ElseIf rwmod.SortIndex = 6 Then
                    key = spare0 & linkQty0 & bin0
                ElseIf rwmod.SortIndex = 7 Then
                    key = Trim(Retail0) & bin0
                End If
            Else
                key = spare0 & linkQty0 & bin0
            End If
            Return key
        End Function
    End Structure

    ''' <summary>
    ''' One customer record, 464 characters wide.
    ''' </summary>
    Public Structure cust
        <VBFixedString(5)> Public custnum0 As String
        <VBFixedString(40)> Public name0 As String
        <VBFixedString(15)> Public first0 As String 'first name
        <VBFixedString(30)> Public contact0 As String
        <VBFixedString(40)> Public add0 As String
        <VBFixedString(30)> Public city0 As String
        <VBFixedString(8)> Public post0 As String
        <VBFixedString(14)> Public ph0 As String
        <VBFixedString(14)> Public fax0 As String
        <VBFixedString(14)> Public MOB0 As String
        <VBFixedString(2)> Public term0 As String
        <VBFixedString(16)> Public spare10 As String
        <VBFixedString(16)> Public code0 As String
        <VBFixedString(1)> Public pointYN0 As String
        <VBFixedString(14)> Public pointBAL0 As String
        <VBFixedString(6)> Public lastinv0 As String
        <VBFixedString(10)> Public lastdate0 As String
        <VBFixedString(1)> Public rate0 As String
        <VBFixedString(1)> Public md0 As String
        <VBFixedString(15)> Public credact0 As String
        <VBFixedString(14)> Public taxnum0 As String
        <VBFixedString(3)> Public serday0 As String
        <VBFixedString(48)> Public email0 As String
        <VBFixedString(5)> Public LINK0 As String ' for linking
        <VBFixedString(1)> Public add2Tag0 As String
        <VBFixedString(40)> Public Dadd0 As String
        <VBFixedString(30)> Public Dcity0 As String
        <VBFixedString(8)> Public Dpost0 As String
        <VBFixedString(1)> Public locktag0 As String
        <VBFixedString(1)> Public doc0 As String
        <VBFixedString(3)> Public ccat0 As String
        <VBFixedString(1)> Public ActToPay0 As String
        <VBFixedString(1)> Public ActType0 As String
        <VBFixedString(15)> Public spare0 As String
        <VBFixedString(1)> Public chTag0 As String ' CHANGED DATA STORED

        ''' <summary>
        ''' Unlike the other layouts, SortIndex 0 is a real choice here: it gives the customer
        ''' number, as do 7, 12 and any index not listed. Index 10 subtracts spare0 from 20000 so
        ''' bigger values sort first; a spare value of 150 gives "19850". Indexes 16 and 17 read a
        ''' day-month-year text from positions 1, 4 and 7 and reorder it as year, month, day so it
        ''' sorts by date.
        ''' </summary>
        Public Overrides Function ToString() As String
            If rwmod.SortIndex = 0 Then
                Return custnum0
            ElseIf rwmod.SortIndex = 1 Then
                Return name0 & first0
            ElseIf rwmod.SortIndex = 2 Then
                Return contact0 & name0
            ElseIf rwmod.SortIndex = 3 Then
                Return add0 & name0
            ElseIf rwmod.SortIndex = 4 Then
                Return Dadd0 & name0
            ElseIf rwmod.SortIndex = 5 Then
                Return email0
            ElseIf rwmod.SortIndex = 6 Then
                Return Format(Val(pointBAL0), "0000000000000")
            ElseIf rwmod.SortIndex = 7 Then
                Return custnum0
            ElseIf rwmod.SortIndex = 10 Then
                Return Format(20000 - Val(spare0), "00000")
            ElseIf rwmod.SortIndex = 11 Then
                Return serday0
            ElseIf rwmod.SortIndex = 12 Then
                Return custnum0
            ElseIf rwmod.SortIndex = 13 Then
                Return name0 & first0
            ElseIf rwmod.SortIndex = 14 Then
                Return ph0
            ElseIf rwmod.SortIndex = 15 Then
                Return MOB0
            ElseIf rwmod.SortIndex = 16 Then
                Return Mid(lastdate0, 7, 4) & Mid(lastdate0, 4, 2) & Mid(lastdate0, 1, 2)
            ElseIf rwmod.SortIndex = 17 Then
                Return Mid(credact0, 7, 4) & Mid(credact0, 4, 2) & Mid(credact0, 1, 2)
            ElseIf rwmod.SortIndex = 18 Then
                Return contact0
            ElseIf rwmod.SortIndex = 19 Then
                Return add0
            Else
                Return custnum0
            End If
        End Function
    End Structure

    'PARTS RECORD
    Public Structure Partrec
        <VBFixedString(5)> Public recordNum0 As String
        <VBFixedString(15)> Public groupNam0 As String
        <VBFixedString(15)> Public partnum0 As String
        <VBFixedString(45)> Public partname0 As String
        <VBFixedString(20)> Public catalogNum0 As String
        <VBFixedString(15)> Public LinkPartNum0 As String
        <VBFixedString(6)> Public LinkPartQut0 As String
        <VBFixedString(5)> Public LinkPartrecnum0 As String
        <VBFixedString(1)> Public minstk0 As String
        <VBFixedString(1)> Public Points0 As String
        <VBFixedString(1)> Public Musthave0 As String
        <VBFixedString(1)> Public Build0 As String
        <VBFixedString(1)> Public AskQut0 As String
        <VBFixedString(1)> Public AskPrice0 As String
        <VBFixedString(1)> Public AskDiscount0 As String
        <VBFixedString(1)> Public AskCostAt0 As String
        <VBFixedString(10)> Public buy0 As String
        <VBFixedString(10)> Public cost0 As String
        <VBFixedString(4)> Public tax0 As String
        <VBFixedString(10)> Public wholeSale0 As String
        <VBFixedString(10)> Public Bulk0 As String
        <VBFixedString(10)> Public Trade0 As String
        <VBFixedString(10)> Public Retail0 As String
        <VBFixedString(3)> Public RollBackCode0 As String
        <VBFixedString(1)> Public RBPoints0 As String
        <VBFixedString(10)> Public buy20 As String
        <VBFixedString(10)> Public cost20 As String
        <VBFixedString(10)> Public wholeSale20 As String
        <VBFixedString(10)> Public bulk20 As String
        <VBFixedString(10)> Public Trade20 As String
        <VBFixedString(10)> Public Retail20 As String
        <VBFixedString(6)> Public PerPack0 As String
        <VBFixedString(6)> Public NormHeld0 As String
        <VBFixedString(6)> Public ReOrderAt0 As String
        <VBFixedString(8)> Public Stock0 As String
        <VBFixedString(6)> Public OnOrder0 As String
        <VBFixedString(5)> Public PartDate0 As String
        <VBFixedString(5)> Public SuppAct0 As String
        <VBFixedString(1)> Public AddValInStock0 As String
        <VBFixedString(1)> Public TaxBeforMarkup0 As String
        <VBFixedString(3)> Public categoryNum0 As String
        <VBFixedString(1)> Public TempTag0 As String
        <VBFixedString(1)> Public NoPrint0 As String
        <VBFixedString(1)> Public Documents0 As String
        <VBFixedString(35)> Public partpict0 As String
        <VBFixedString(6)> Public bin0 As String
        <VBFixedString(1)> Public Hire0 As String
        <VBFixedString(6)> Public backord0 As String
        <VBFixedString(6)> Public oldStock0 As String
        <VBFixedString(50)> Public partnote0 As String

        ''' <summary>
        ''' SortIndex 0 is included here and gives the five-digit record number. Index 4 sorts by
        ''' whichever price matches the first checked box on pointForm, tested in the order
        ''' wholesale, bulk, trade, retail; if none is checked the key stays Nothing. Indexes
        ''' outside 0 to 10, and 5 to 10, fall back to part number then catalog number (5 to 10
        ''' leave the key Nothing).
        ''' </summary>
        Public Overrides Function ToString() As String
            Dim key As String = Nothing
            If rwmod.SortIndex >= 0 And rwmod.SortIndex < 11 Then
                If rwmod.SortIndex = 0 Then
                    key = Format(Val(recordNum0), "00000")
                ElseIf rwmod.SortIndex = 1 Then
                    key = partnum0 & catalogNum0
                ElseIf rwmod.SortIndex = 2 Then
                    key = partname0 & partnum0
                ElseIf rwmod.SortIndex = 3 Then
                    key = catalogNum0 & partnum0
                ElseIf rwmod.SortIndex = 4 Then
                    If My.Forms.pointForm.WholeCk.Checked Then
                        key = Format(Val(wholeSale0), "00000000.00") & partnum0
                    ElseIf My.Forms.pointForm.bulkCk.Checked Then
                        key = Format(Val(Bulk0), "00000000.00") & partnum0
                    ElseIf My.Forms.pointForm.TradeCk.Checked Then
                        key = Format(Val(Trade0), "00000000.00") & partnum0
                    ElseIf My.Forms.pointForm.RetailCk.Checked Then
                        key = Format(Val(Retail0), "00000000.00") & partnum0
                    End If
                End If
            Else
                key = partnum0 & catalogNum0
            End If
            Return key
        End Function
    End Structure

    ''' <summary>
    ''' One category record, 64 characters wide.
    ''' </summary>
    Public Structure catarray
        <VBFixedString(3)> Public catrec0 As String 'catagory record number
        <VBFixedString(25)> Public catnam0 As String 'catagory name
        <VBFixedString(3)> Public catper0 As String 'catagory percentage number
        <VBFixedString(1)> Public catgroup0 As String 'catagory group
        <VBFixedString(4)> Public Field10 As String
        <VBFixedString(4)> Public Field20 As String
        <VBFixedString(4)> Public Field30 As String
        <VBFixedString(4)> Public Field40 As String
        <VBFixedString(1)> Public tag0 As String
        <VBFixedString(15)> Public sparecat0 As String 'spare

        ''' <summary>
        ''' Index 0 pads the trimmed category number to three digits ("7" becomes "007") so numeric
        ''' order holds as text; every other index sorts by name.
        ''' </summary>
        Public Overrides Function ToString() As String
            If rwmod.SortIndex = 0 Then
                Return Right("000" & Trim(catrec0), 3)
            Else
                Return catnam0
            End If
        End Function
    End Structure

    ''' <summary>
    ''' Global setup record, 1024 characters wide including the 754-character spare tail. Its start
    ''' month feeds TaxYearSet, and its points and tax-before-markup flags seed new invoice lines.
    ''' </summary>
    Public Structure AllSetup
        <VBFixedString(6)> Public notUSED0 As String
        <VBFixedString(12)> Public spare10 As String
        <VBFixedString(4)> Public taxdefault0 As String
        <VBFixedString(1)> Public TaxBeforMarkup0 As String
        <VBFixedString(1)> Public gstaccrual0 As String
        <VBFixedString(2)> Public startmonth0 As String
        <VBFixedString(1)> Public DeposCashCk0 As String
        <VBFixedString(1)> Public DeposChqCk0 As String
        <VBFixedString(1)> Public DeposOtherCk0 As String
        <VBFixedString(3)> Public remitNumber0 As String
        <VBFixedString(15)> Public noNum0 As String
        <VBFixedString(15)> Public InvCodeName0 As String
        <VBFixedString(15)> Public InvSpareName0 As String
        <VBFixedString(15)> Public InvOrderName0 As String
        <VBFixedString(15)> Public InvjobName0 As String
        <VBFixedString(4)> Public InvPerBook0 As String
        <VBFixedString(1)> Public PointsPerDoll0 As String
        <VBFixedString(15)> Public OrdCodeName0 As String
        <VBFixedString(15)> Public OrdSpareName0 As String
        <VBFixedString(4)> Public OrdPerBook0 As String
        <VBFixedString(14)> Public MySTaxNum0 As String
        <VBFixedString(3)> Public deletedays0 As String
        <VBFixedString(2)> Public interval0 As String
        <VBFixedString(1)> Public soundAlarm0 As String
        '================================================================================
        <VBFixedString(8)> Public card1name0 As String
        <VBFixedString(8)> Public card2name0 As String
        <VBFixedString(8)> Public card3name0 As String
        <VBFixedString(8)> Public card4name0 As String
        <VBFixedString(8)> Public card5name0 As String
        <VBFixedString(3)> Public card1cat0 As String
        <VBFixedString(3)> Public card2cat0 As String
        <VBFixedString(3)> Public card3cat0 As String
        <VBFixedString(3)> Public card4cat0 As String
        <VBFixedString(3)> Public card5cat0 As String
        <VBFixedString(3)> Public chequecat0 As String
        <VBFixedString(3)> Public eftposcat0 As String
        <VBFixedString(3)> Public cashcat0 As String
        '=============================================================================================
        <VBFixedString(2)> Public card1bank0 As String
        <VBFixedString(2)> Public card2bank0 As String
        <VBFixedString(2)> Public card3bank0 As String
        <VBFixedString(2)> Public card4bank0 As String
        <VBFixedString(2)> Public card5bank0 As String
        <VBFixedString(2)> Public chequebank0 As String
        <VBFixedString(2)> Public eftposbank0 As String
        <VBFixedString(2)> Public cashbank0 As String
        '=============================================================================================
        <VBFixedString(5)> Public custCardPre0 As String
        <VBFixedString(1)> Public notheldList0 As String
        <VBFixedString(1)> Public nonStockList0 As String
        '=============================================================================================
        <VBFixedString(1)> Public checkA4Page0 As String
        '=============================================================================================
        <VBFixedString(1)> Public payday0 As String
        <VBFixedString(10)> Public PayRunDate0 As String
        <VBFixedString(5)> Public SuperCon0 As String

        <VBFixedString(754)> Public spare0 As String

    End Structure

    ''' <summary>
    ''' One ledger entry; amounts, dates and bank reference are all fixed-width text.
    ''' </summary>
    Public Structure LedReccord
        <VBFixedString(5)> Public recnum0 As String
        <VBFixedString(3)> Public cat0 As String
        <VBFixedString(2)> Public mon0 As String
        <VBFixedString(4)> Public year0 As String
        <VBFixedString(2)> Public day0 As String
        <VBFixedString(30)> Public nam0 As String
        <VBFixedString(30)> Public dis0 As String
        <VBFixedString(12)> Public inv0 As String
        <VBFixedString(10)> Public chk0 As String
        <VBFixedString(2)> Public BANK0 As String
        <VBFixedString(1)> Public bkrec0 As String
        <VBFixedString(12)> Public RecTot0 As String
        <VBFixedString(12)> Public RecPer0 As String
        <VBFixedString(12)> Public order0 As String
        <VBFixedString(8)> Public remit0 As String
        <VBFixedString(8)> Public deposit0 As String
        <VBFixedString(10)> Public tax0 As String
        <VBFixedString(6)> Public crdate0 As String
        <VBFixedString(25)> Public bankname0 As String
        <VBFixedString(28)> Public branchdep0 As String
        <VBFixedString(28)> Public accountdep0 As String
        <VBFixedString(1)> Public locktag0 As String
        <VBFixedString(5)> Public araynum0 As String
    End Structure

    ''' <summary>
    ''' One component line of a built part, 96 characters wide, matching buildln.
    ''' </summary>
    Public Structure PartBuild
        <VBFixedString(5)> Public recBnum0 As String
        <VBFixedString(15)> Public partnum0 As String
        <VBFixedString(20)> Public catalogNum0 As String
        <VBFixedString(45)> Public partname0 As String
        <VBFixedString(6)> Public PartQty0 As String
        <VBFixedString(5)> Public Partfilenum0 As String
    End Structure

    Public Structure User
        <VBFixedString(2)> Public userNum0 As String
        <VBFixedString(14)> Public username0 As String
    End Structure

    ''' <summary>
    ''' Utility record holding the machine and company numbers and five backup name and path pairs.
    ''' </summary>
    Public Structure Utilfil
        <VBFixedString(1)> Public EmgNum0 As String
        <VBFixedString(15)> Public serialNum0 As String
        <VBFixedString(2)> Public ComputerNum0 As String
        <VBFixedString(1)> Public CompanyNum0 As String
        <VBFixedString(1)> Public windowsXP0 As String
        <VBFixedString(25)> Public Bname10 As String 'backup drive NAME
        <VBFixedString(100)> Public Bpath10 As String 'drive to back up to
        <VBFixedString(25)> Public Bname20 As String 'backup drive NAME
        <VBFixedString(100)> Public Bpath20 As String 'drive to back up to
        <VBFixedString(25)> Public Bname30 As String 'backup drive NAME
        <VBFixedString(100)> Public Bpath30 As String 'drive to back up to
        <VBFixedString(25)> Public Bname40 As String 'backup drive NAME
        <VBFixedString(100)> Public Bpath40 As String 'drive to back up to
        <VBFixedString(25)> Public Bname50 As String 'backup drive NAME
        <VBFixedString(100)> Public Bpath50 As String 'drive to back up to
    End Structure

    ''' <summary>
    ''' One bank or card account record, 96 characters wide, matching bkln.
    ''' </summary>
    Public Structure bank
        <VBFixedString(20)> Public bankname0 As String
        <VBFixedString(10)> Public banklastchq0 As String
        <VBFixedString(20)> Public bankactnum0 As String
        <VBFixedString(1)> Public reconlock0 As String
        <VBFixedString(5)> Public Expiry0 As String ' credit cards only
        <VBFixedString(27)> Public cardname0 As String ' credit cards only
        <VBFixedString(13)> Public bankspare0 As String
    End Structure

    ''' <summary>
    ''' One day's takings line, 190 characters wide, matching DayTakeLn, with a column for each
    ''' payment method.
    ''' </summary>
    Public Structure daysTake
        <VBFixedString(2)> Public day0 As String
        <VBFixedString(8)> Public invoiceNo0 As String
        <VBFixedString(40)> Public Name0 As String
        <VBFixedString(1)> Public Stat0 As String
        <VBFixedString(9)> Public tottax0 As String
        <VBFixedString(10)> Public total0 As String
        <VBFixedString(10)> Public cashout0 As String
        <VBFixedString(10)> Public cash0 As String
        <VBFixedString(10)> Public Cheque0 As String
        <VBFixedString(10)> Public card10 As String
        <VBFixedString(10)> Public card20 As String
        <VBFixedString(10)> Public card30 As String
        <VBFixedString(10)> Public card40 As String
        <VBFixedString(10)> Public card50 As String
        <VBFixedString(10)> Public eftpos0 As String
        <VBFixedString(10)> Public cost0 As String
        <VBFixedString(10)> Public onAccount0 As String
        <VBFixedString(10)> Public chequeNo0 As String
    End Structure

    ''' <summary>
    ''' One deposit entry, 32 characters wide, matching depln.
    ''' </summary>
    Public Structure depositnumfile
        <VBFixedString(8)> Public deposnum0 As String
        <VBFixedString(10)> Public deposdate0 As String
        <VBFixedString(12)> Public totaldep0 As String  ' times by 100 and no decammal point
        <VBFixedString(2)> Public sparedep0 As String
    End Structure

    ''' <summary>
    ''' One header entry, 192 characters wide: display text or an image file name, with font, style
    ''' flags, position and size. Only textdata0 and the font and style fields are read in this
    ''' module.
    ''' </summary>
    Public Structure head
        <VBFixedString(100)> Public textdata0 As String
        <VBFixedString(40)> Public fontname0 As String
        <VBFixedString(20)> Public colorname0 As String
        <VBFixedString(2)> Public sizenum0 As String
        <VBFixedString(1)> Public boldtype0 As String
        <VBFixedString(1)> Public ittype0 As String
        <VBFixedString(1)> Public underline0 As String
        <VBFixedString(6)> Public toppos0 As String
        <VBFixedString(6)> Public leftpos0 As String
        <VBFixedString(3)> Public width0 As String
        <VBFixedString(3)> Public height0 As String
        <VBFixedString(9)> Public spare0 As String
    End Structure

    ' hotkey layout to program your own hot keys
    Public Structure hotkey
        <VBFixedString(1)> Public AskQut0 As String
        <VBFixedString(1)> Public AskPrice0 As String
        <VBFixedString(1)> Public AskDis0 As String
        <VBFixedString(1)> Public findpartnum0 As String
        <VBFixedString(1)> Public findpartdes0 As String
        <VBFixedString(1)> Public findpartcatalog0 As String
        <VBFixedString(1)> Public findpartgroup0 As String
        <VBFixedString(1)> Public findpartnote0 As String
        <VBFixedString(30)> Public finddata0 As String
        <VBFixedString(30)> Public caption0 As String
        <VBFixedString(1)> Public color0 As String
        <VBFixedString(1)> Public hotmode0 As String
        <VBFixedString(1)> Public fullList0 As String
        <VBFixedString(1)> Public exstend0 As String
        <VBFixedString(1)> Public Precode0 As String
        <VBFixedString(7)> Public hSpare0 As String
    End Structure

    ''' <summary>
    ''' One statement entry: invoice prefix, five-character invoice number and a one-character age.
    ''' </summary>
    Public Structure invStatementAray
        <VBFixedString(1)> Public SPre0 As String
        <VBFixedString(5)> Public SIvNum0 As String
        <VBFixedString(1)> Public SIvAge0 As String
    End Structure

    ''' <summary>
    ''' Invoice display, print and device setup; the per-document layout, note and port fields are
    ''' all fixed-width text.
    ''' </summary>
    Public Structure ivCompSetup
        <VBFixedString(3)> Public TOPaline0 As String
        <VBFixedString(3)> Public LEFTaline0 As String
        <VBFixedString(1)> Public findName0 As String
        <VBFixedString(1)> Public findFirstName0 As String
        <VBFixedString(1)> Public findAddress0 As String
        <VBFixedString(1)> Public findCity0 As String
        <VBFixedString(1)> Public findPostCode0 As String
        <VBFixedString(1)> Public findPhone0 As String
        <VBFixedString(1)> Public findContact0 As String
        <VBFixedString(1)> Public findSpare0 As String
        <VBFixedString(1)> Public findCode0 As String
        <VBFixedString(1)> Public findmob0 As String
        <VBFixedString(1)> Public findemail0 As String
        <VBFixedString(1)> Public ivprefix0 As String
        <VBFixedString(26)> Public ivprelist0 As String
        <VBFixedString(1)> Public lastcontact0 As String
        <VBFixedString(1)> Public lastservice0 As String
        <VBFixedString(1)> Public ShowDueTotals0 As String
        <VBFixedString(1)> Public GST0 As String 'include gst field to invoice
        <VBFixedString(1)> Public autotax0 As String ' autocalc tax
        <VBFixedString(1)> Public round0 As String ' round totals
        <VBFixedString(1)> Public Calc4Dec0 As String
        <VBFixedString(1)> Public ShowPrintedOnly0 As String
        <VBFixedString(1)> Public showpaid0 As String
        <VBFixedString(2)> Public PaidOnStateDays0 As String
        <VBFixedString(1)> Public PrintSpare0 As String
        <VBFixedString(1)> Public PrintCode0 As String
        <VBFixedString(60)> Public invnote10 As String 'note field at top center
        <VBFixedString(60)> Public invnote20 As String 'note field at top center
        <VBFixedString(60)> Public notPaidNote0 As String
        <VBFixedString(60)> Public LaybuyNote0 As String
        <VBFixedString(60)> Public HireNote0 As String
        <VBFixedString(60)> Public paidNote0 As String
        <VBFixedString(60)> Public overDueNote0 As String
        <VBFixedString(60)> Public StateNote0 As String
        <VBFixedString(60)> Public QuoteNote0 As String
        <VBFixedString(60)> Public EstNote0 As String
        <VBFixedString(3)> Public incat0 As String 'catagory to add at bottom of invoice
        <VBFixedString(2)> Public inbank0 As String 'account name to add at bottom of invoice
        <VBFixedString(1)> Public printLhead0 As String
        <VBFixedString(1)> Public printBox0 As String 'tag to print box
        <VBFixedString(1)> Public blueBox0 As String
        <VBFixedString(1)> Public ItemizeState0 As String
        <VBFixedString(1)> Public Printretail0 As String
        <VBFixedString(1)> Public printExTax0 As String
        <VBFixedString(1)> Public printNoPart0 As String
        <VBFixedString(1)> Public ColumnPart0 As String
        <VBFixedString(1)> Public AskAmounts0 As String
        <VBFixedString(1)> Public InvStatement0 As String
        <VBFixedString(1)> Public HideLines0 As String
        <VBFixedString(1)> Public InvLayout0 As String 'INVOICE LAYOUT O or 1
        <VBFixedString(1)> Public JobLayout0 As String 'JOB LAYOUT O or 1
        <VBFixedString(1)> Public QutLayout0 As String 'LAYOUT O or 1
        <VBFixedString(1)> Public stateLayout0 As String 'LAYOUT O or 1
        <VBFixedString(1)> Public DelLayout0 As String 'LAYOUT O or 1
        <VBFixedString(1)> Public IxTwo0 As String
        <VBFixedString(1)> Public JxTwo0 As String
        <VBFixedString(1)> Public QxTwo0 As String
        <VBFixedString(1)> Public SxTwo0 As String 'state
        <VBFixedString(1)> Public DxTwo0 As String 'delivery
        <VBFixedString(8)> Public PartFileName0 As String
        <VBFixedString(1)> Public Isoundoff0 As String
        <VBFixedString(1)> Public IAskQut0 As String
        <VBFixedString(1)> Public IAskPrice0 As String
        <VBFixedString(1)> Public IAskDis0 As String
        <VBFixedString(1)> Public findpartnum0 As String
        <VBFixedString(1)> Public findpartdes0 As String
        <VBFixedString(1)> Public findpartcatalog0 As String
        <VBFixedString(1)> Public findpartgroup0 As String
        <VBFixedString(1)> Public findpartnote0 As String
        <VBFixedString(1)> Public printSlip0 As String
        <VBFixedString(1)> Public ServContDate0 As String
        <VBFixedString(1)> Public wordRAP0 As String
        <VBFixedString(1)> Public depositYN0 As String
        <VBFixedString(6)> Public LastEditIvNum0 As String
        <VBFixedString(30)> Public condition0 As String
        <VBFixedString(1)> Public condPrn0 As String
        <VBFixedString(1)> Public PrintTaxPrice0 As String

        <VBFixedString(1)> Public labouramt0 As String
        <VBFixedString(1)> Public IstockListFull0 As String
        <VBFixedString(1)> Public Ihotkeyshow0 As String
        <VBFixedString(1)> Public ReselectScan0 As String
        <VBFixedString(1)> Public AskPdaSend0 As String
        <VBFixedString(1)> Public IDockPrint0 As String 'docket printer setting
        <VBFixedString(1)> Public IDocketBrand0 As String
        <VBFixedString(4)> Public IDocketPort0 As String 'com port used by program; com4 etc.,
        <VBFixedString(6)> Public IDocketBaud0 As String 'baud rate of com port
        <VBFixedString(1)> Public IDCuter0 As String
        <VBFixedString(1)> Public IDrawPrint0 As String
        <VBFixedString(4)> Public IDrawPort0 As String 'com port used by program; com4 etc.,
        <VBFixedString(6)> Public IDrawBaud0 As String 'baud rate of com port
        <VBFixedString(1)> Public IusePrinterOpt0 As String
        <VBFixedString(2)> Public docLines0 As String
        <VBFixedString(40)> Public docketName0 As String
        <VBFixedString(4)> Public IDPictSize0 As String
        <VBFixedString(1)> Public ExportShow0 As String
        <VBFixedString(1)> Public ExportView0 As String
        <VBFixedString(1)> Public DontCollate0 As String
        <VBFixedString(2)> Public DocketWD0 As String
        <VBFixedString(1)> Public listbooktype0 As String
        <VBFixedString(1)> Public PayOptOnQuote0 As String
        <VBFixedString(1)> Public noPrintQty0 As String
        <VBFixedString(1)> Public StatementTaxInv0 As String
        <VBFixedString(516)> Public spare0 As String
    End Structure

    Public Structure ivbot1
        ''' <summary>
        ''' The array has no declared bounds and must be sized before use. 2560 equals 20 InvLine
        ''' records of 128 characters.
        ''' </summary>
        <VBFixedString(2560)> Public line0() As InvLine
    End Structure

    Public Structure ivbot2
        ''' <summary>
        ''' 7680 equals 60 InvLine records of 128 characters; the array must be sized before use.
        ''' </summary>
        <VBFixedString(7680)> Public line0() As InvLine
    End Structure

    Public Structure lastinvNo
        <VBFixedString(10)> Public Number0 As String ' last invoice used
    End Structure

    Public Structure memo
        <VBFixedString(256)> Public TextMemo0 As String
    End Structure

    Public Structure notes
        <VBFixedString(2000)> Public TextNotes0 As String
    End Structure

    ''' <summary>
    ''' PIN and email setup, 250 characters wide, matching pinsetupln.
    ''' </summary>
    Public Structure pinSetup
        <VBFixedString(4)> Public pinMaster0 As String
        <VBFixedString(4)> Public pinBackup0 As String
        <VBFixedString(4)> Public pinUNins0 As String
        <VBFixedString(4)> Public pinPhone0 As String
        <VBFixedString(4)> Public pinDiary0 As String
        <VBFixedString(4)> Public pinPrice0 As String
        <VBFixedString(4)> Public pinOrder0 As String
        <VBFixedString(4)> Public pinCredit0 As String
        <VBFixedString(4)> Public pinPoint0 As String
        <VBFixedString(4)> Public pinLedger0 As String
        <VBFixedString(4)> Public pinInvoice0 As String
        <VBFixedString(4)> Public pinChange0 As String
        <VBFixedString(4)> Public pinRemote0 As String
        <VBFixedString(40)> Public EmailSMTP0 As String
        <VBFixedString(40)> Public EmailAdd0 As String
        <VBFixedString(1)> Public useOutlook0 As String
        <VBFixedString(2)> Public user0 As String
        <VBFixedString(1)> Public catsort0 As String
        <VBFixedString(4)> Public PhComPort0 As String
        <VBFixedString(6)> Public PhBaudRate0 As String
        <VBFixedString(20)> Public smtpUser As String
        <VBFixedString(10)> Public smtpPassword As String
        <VBFixedString(74)> Public spare0 As String
    End Structure

    ''' <summary>
    ''' Sale-screen setup: search flags, note lines, docket, cash drawer and pole display ports, and
    ''' PIN-lock flags.
    ''' </summary>
    Public Structure posCompSetup
        <VBFixedString(3)> Public TOPaline0 As String 'SETTING FOR TOP OF A PART ROW
        <VBFixedString(3)> Public LEFTaline0 As String
        <VBFixedString(1)> Public findName0 As String
        <VBFixedString(1)> Public findFirstName0 As String
        <VBFixedString(1)> Public findAddress0 As String
        <VBFixedString(1)> Public findCity0 As String
        <VBFixedString(1)> Public findPostCode0 As String
        <VBFixedString(1)> Public findPhone0 As String
        <VBFixedString(1)> Public findContact0 As String
        <VBFixedString(1)> Public findSpare0 As String
        <VBFixedString(1)> Public findCode0 As String
        <VBFixedString(1)> Public findmob0 As String
        <VBFixedString(1)> Public findemail0 As String
        <VBFixedString(1)> Public GST0 As String 'include gst field to invoice
        <VBFixedString(1)> Public autotax0 As String ' autocalc tax
        <VBFixedString(1)> Public round0 As String ' round totals
        <VBFixedString(1)> Public Calc4Dec0 As String
        <VBFixedString(60)> Public invnote10 As String 'note field at top center of quote
        <VBFixedString(60)> Public invnote20 As String 'note field at top center of quote
        <VBFixedString(60)> Public notPaidNote0 As String
        <VBFixedString(60)> Public LaybuyNote0 As String
        <VBFixedString(60)> Public HireNote0 As String
        <VBFixedString(60)> Public paidNote0 As String
        <VBFixedString(3)> Public incat0 As String 'catagory to add at bottom of quote
        <VBFixedString(2)> Public inbank0 As String 'account name to add at bottom of quote
        <VBFixedString(1)> Public printLhead0 As String
        <VBFixedString(1)> Public printBox0 As String 'tag to print box
        <VBFixedString(1)> Public blueBox0 As String 'BLUE BOX TAG
        <VBFixedString(1)> Public Printretail0 As String
        <VBFixedString(1)> Public printExTax0 As String
        <VBFixedString(1)> Public printNoPart0 As String
        <VBFixedString(1)> Public ColumnPart0 As String
        <VBFixedString(1)> Public AskAmounts0 As String
        <VBFixedString(1)> Public InvStatement0 As String
        <VBFixedString(1)> Public InvLayout0 As String 'INVOICE LAYOUT O or 1
        <VBFixedString(1)> Public IxTwo0 As String
        <VBFixedString(8)> Public PartFileName0 As String
        <VBFixedString(1)> Public Isoundoff0 As String
        <VBFixedString(1)> Public IAskQut0 As String
        <VBFixedString(1)> Public IAskPrice0 As String
        <VBFixedString(1)> Public IAskDis0 As String
        <VBFixedString(1)> Public DontCollate0 As String
        <VBFixedString(1)> Public findreturn0 As String
        <VBFixedString(1)> Public findpartnum0 As String
        <VBFixedString(1)> Public findpartdes0 As String
        <VBFixedString(1)> Public findpartcatalog0 As String
        <VBFixedString(1)> Public findpartgroup0 As String
        <VBFixedString(1)> Public findpartnote0 As String
        <VBFixedString(30)> Public condition0 As String
        <VBFixedString(1)> Public condPrn0 As String
        <VBFixedString(1)> Public PrintTaxPrice0 As String
        <VBFixedString(1)> Public Alwaysprint0 As String

        <VBFixedString(1)> Public Ihotkeyshow0 As String
        <VBFixedString(1)> Public AskOrderNo0 As String
        <VBFixedString(1)> Public IDockPrint0 As String 'docket printer setting
        <VBFixedString(1)> Public IDocketBrand0 As String
        <VBFixedString(4)> Public IDocketPort0 As String 'com port used by program; com4 etc.,
        <VBFixedString(6)> Public IDocketBaud0 As String 'baud rate of com port
        <VBFixedString(1)> Public IDCuter0 As String
        <VBFixedString(1)> Public IDrawPrint0 As String
        <VBFixedString(4)> Public IDrawPort0 As String 'com port used by program; com4 etc.,
        <VBFixedString(6)> Public IDrawBaud0 As String 'baud rate of com port
        <VBFixedString(1)> Public IusePrinterOpt0 As String
        <VBFixedString(2)> Public docLines0 As String
        <VBFixedString(40)> Public docketName0 As String
        <VBFixedString(4)> Public IDPictSize0 As String
        <VBFixedString(2)> Public DocketWD0 As String
        <VBFixedString(1)> Public poleOn0 As String
        <VBFixedString(4)> Public polePort0 As String
        <VBFixedString(6)> Public poleBaud0 As String
        <VBFixedString(1)> Public StopDrawCards0 As String
        <VBFixedString(1)> Public itemsOnPole0 As String
        <VBFixedString(1)> Public poleType0 As String
        <VBFixedString(52)> Public poleMess0 As String


        <VBFixedString(1)> Public StaffLocked0 As String
        <VBFixedString(1)> Public StaffAsk0 As String
        <VBFixedString(1)> Public CustomerAsk0 As String
        <VBFixedString(1)> Public ivprefix0 As String
        <VBFixedString(1)> Public logByInv0 As String
        <VBFixedString(1)> Public KeepDaysTakings0 As String
        <VBFixedString(1)> Public KeepArchives0 As String
        <VBFixedString(1)> Public AskchequeNo0 As String
        <VBFixedString(1)> Public AllToInvoicing0 As String
        <VBFixedString(1)> Public MustHave8days0 As String
        <VBFixedString(1)> Public Printlaybyx20 As String
        <VBFixedString(1)> Public listbooktype0 As String
        <VBFixedString(1)> Public Customerlistshow0 As String
        <VBFixedString(1)> Public showcost0 As String
        <VBFixedString(1)> Public ArchPinLock0 As String
        <VBFixedString(1)> Public smallreceipt0 As String
        <VBFixedString(1)> Public OrderOnlyUnpaid0 As String
        <VBFixedString(1)> Public listunpaidCk0 As String 'remember the state of this button under file maint
        <VBFixedString(1)> Public QCashCk0 As String 'remember the state of this button under file maint
        <VBFixedString(1)> Public CashOutCk0 As String 'remember the state of this button under file maint
        <VBFixedString(1)> Public AddAndPhSet0 As String
        <VBFixedString(1)> Public hidelayby0 As String

        <VBFixedString(10)> Public TillFloat0 As String ' makeup change
        <VBFixedString(10)> Public DayCash0 As String
        <VBFixedString(1)> Public dontShowOutStanding0 As String ' don't show outstanding amount on screen in stock sales and Invoices
        <VBFixedString(1)> Public printunitwithTax0 As String ' on docket with tax

        <VBFixedString(1)> Public pricePinLock0 As String
        <VBFixedString(1)> Public dissPinLock0 As String
        <VBFixedString(1)> Public editPinLock0 As String
        <VBFixedString(1)> Public hotPinLock0 As String
        <VBFixedString(1)> Public totPinLock0 As String
        <VBFixedString(1)> Public LineDiscountShow0 As String

        <VBFixedString(4)> Public datenew0 As String
        <VBFixedString(1)> Public buildAskQty0 As String ' tag for asking quantaty when selecting a build item
        <VBFixedString(395)> Public spare0 As String
    End Structure

    Public Structure posbot
        ''' <summary>
        ''' 12800 equals 80 POSLine records of 160 characters; the array has no bounds until it is
        ''' sized.
        ''' </summary>
        <VBFixedString(12800)> Public posItem0() As POSLine
    End Structure

    Public Structure salefile
        ''' <summary>
        ''' 624 equals 13 salerec entries of 48 characters each.
        ''' </summary>
        <VBFixedString(624)> Public salesmonth0() As salerec
    End Structure

    ''' <summary>
    ''' Four 12-character amounts: cost, sold excluding tax, sold, and quantity sold.
    ''' </summary>
    Public Structure salerec
        <VBFixedString(12)> Public partcost0 As String
        <VBFixedString(12)> Public partSoldEx0 As String
        <VBFixedString(12)> Public partsold0 As String
        <VBFixedString(12)> Public partsoldQut0 As String
    End Structure

    Public Structure strivbot1
        ''' <summary>
        ''' Plain string the same width as ivbot1, 2560 characters.
        ''' </summary>
        <VBFixedString(2560)> Public str0 As String
    End Structure

    Public Structure strivbot2
        ''' <summary>
        ''' Plain string the same width as ivbot2, 7680 characters.
        ''' </summary>
        <VBFixedString(7680)> Public str20 As String
    End Structure
End Module
