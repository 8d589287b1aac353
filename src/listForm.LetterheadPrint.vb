' Draws the printed letterhead and the back page of a document, and picks the document title from
' the invoice status. Every drawing step first sets the shared pen and font fields (PFontName,
' PFontSize, PForeColor and the rest), then calls PrintText, PrintRectangle or PrintImage, so
' those settings carry over into later calls until they are set again. Layout comes from the HEAD0
' records: 1–8 hold header lines, 9–12 hold payment texts, 13–16 hold payment-option flags and 17
' holds the logo box. InvoiceStatus returns its result through ivname and the shared Rub string.
Option Strict Off
Option Explicit On
Imports C1.Win.C1Spell
Imports Microsoft.VisualBasic.PowerPacks.Vs
Partial Public Class listForm
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Uses startpos as a running vertical cursor. Titles are centred on x = 390 by subtracting
    ''' half the measured width, so a title 200 wide starts at 290.
    ''' </summary>
    Public Sub Printbackpage(ByVal e As Object)
        Dim startpos As Integer
        Dim shortname As String
        Dim shiftamt As Integer

        startpos = 50

        PFontName = "times new roman"
        PFontUnderline = False
        PForeColor = Color.Black
        PFontItalic = False
        PFontSize = 14
        PFontBold = True
        shortname = Trim(HEAD0(1).textdata0)
        shiftamt = TextWidth(e, shortname)
        shortname = Trim(HEAD0(1).textdata0)
        PrintText(e, shortname, 390 - shiftamt / 2, 20, True)

        ' With payment options on, the header box sits at 50 and the icons at 130 and 210, and the
        ' conditions box moves to 310. With them off, the conditions box starts at 50.
        If payoptPrn = 1 Then
            PDrawWidth = 0.5
            PForeColor = Color.Black
            PFillColor = Color.DarkGray
            PrintRectangle(e, 25, startpos, 720, 40, 0, 5)

            PFontName = "times new roman"
            PFontUnderline = False
            PForeColor = Color.Black
            PFontItalic = False
            PFontSize = 14
            PFontBold = True
            shortname = "Payment Options"
            shiftamt = TextWidth(e, shortname)
            shortname = "Payment Options"
            PrintText(e, shortname, 390 - shiftamt / 2, startpos + 8, True)

            PFontSize = 8
            PFontBold = False
            startpos = startpos + 80

            ' Each flag in records 13–16 turns on one cell of a two-by-two grid, with columns at x
            ' 30 and 420 and rows 80 apart. The text for each cell comes from the record four
            ' below its flag.
            If Trim(HEAD0(13).boldtype0) = "1" Then
                PrintImage(e, payImage1, 30, startpos, 60, 50)
                PrintPaymenttext(e, 9, 30, startpos)
            End If
            If Trim(HEAD0(15).boldtype0) = "1" Then
                PrintImage(e, payImage3, 420, startpos, 60, 50)
                PrintPaymenttext(e, 11, 420, startpos)
            End If
            If Trim(HEAD0(14).boldtype0) = "1" Then
                PrintImage(e, payImage2, 30, startpos + 80, 60, 50)
                PrintPaymenttext(e, 10, 30, startpos + 80)
            End If
            If Trim(HEAD0(16).boldtype0) = "1" Then
                PrintImage(e, payImage4, 420, startpos + 80, 60, 50)
                PrintPaymenttext(e, 12, 420, startpos + 80)
            End If
            startpos = startpos + 180
        End If

        PDrawWidth = 0.5
        PForeColor = Color.Black
        PFillColor = Color.DarkGray
        PrintRectangle(e, 25, startpos, 720, 40, 0, 5)

        PFontName = "times new roman"
        PFontUnderline = False
        PForeColor = Color.Black
        PFontItalic = False
        PFontSize = 14
        PFontBold = True
        shortname = Trim(posCompSetup0.condition0)
        shiftamt = TextWidth(e, shortname)
        shortname = Trim(posCompSetup0.condition0)
        PrintText(e, shortname, 390 - shiftamt / 2, startpos + 8, True)

        PFontSize = 8
        PFontBold = False
        ' The conditions text starts 65 below the top of its box and is loaded into Rub from
        ' poscondition.fil before it is printed.
        startpos = startpos + 65
        loadfiletext("poscondition.fil", Rub, 0)
        PFontName = "Courier New"
        TextLongprint(e, Rub, 735, 30, startpos, 60, _
                      12, 0)
        pageNum = 0
    End Sub
    Public Sub PrintLetterhead(ByVal e As Object)
        'e is the printdocument.parameter
        On Error GoTo ErrTrap
        Dim I As Integer

        ' A logo width or height below 1 (including blank) is written back into HEAD0(17) as 5, so
        ' the stored record changes as well as the print.
        If Val(HEAD0(17).width0) < 1 Then
            HEAD0(17).width0 = "5"
        End If
        If Val(HEAD0(17).height0) < 1 Then
            HEAD0(17).height0 = "5"
        End If

        PrintImage(e, LogoImage, Val(Trim(HEAD0(17).leftpos0)), Val(Trim(HEAD0(17).toppos0)), _
        Val(Trim(HEAD0(17).width0)), Val(Trim(HEAD0(17).height0)))

        ' Each of records 1–8 supplies the font, style flags, colour name, text and position for
        ' one header line.
        For I = 1 To 8
            PFontName = Trim(HEAD0(I).fontname0)
            PFontSize = Val(Trim(HEAD0(I).sizenum0))
            ' An empty or non-numeric size field reads as 0, and 0 falls back to 8 point.
            If PFontSize = 0 Then
                PFontSize = 8
            End If
            ' Bold, italic and underline are on only when the field reads as the number 1.
            PFontBold = Val(Trim(HEAD0(I).boldtype0)) = 1
            PFontItalic = Val(Trim(HEAD0(I).ittype0)) = 1
            PFontUnderline = Val(Trim(HEAD0(I).underline0)) = 1
            PForeColor = Color.FromName(Trim(HEAD0(I).colorname0))
            PrintText(e, Trim(HEAD0(I).textdata0), _
                         Val(HEAD0(I).leftpos0), Val(HEAD0(I).toppos0), True)
        Next I
        PForeColor = Color.Black
        Exit Sub
' Any error in the logo or header lines shows a message, and the colour is reset to black so later
' drawing does not keep a header colour.
ErrTrap:
        MsgBox(" Error in Letter Head " & Str(Err.Number) & Err.Description)
        PForeColor = Color.Black

    End Sub
    Public Sub PrintImage(ByRef PrintArgs As Object, ByRef Image As System.Drawing.Image, ByVal LeftPos As Integer, ByVal TopPos As Integer, ByVal Width As Integer, ByVal Height As Integer)
        ' Errors are ignored, so a missing image simply draws nothing. The alinex and aliney
        ' offsets shift every image by the same amount.
        On Error Resume Next
        PrintArgs.Graphics.DrawImage(Image, LeftPos + alinex, TopPos + aliney, Width, Height)
    End Sub
    ''' <summary>
    ''' Cuts the trimmed text into up to three 33-character slices starting at positions 1, 34 and
    ''' 67, trimming each slice. Anything past character 99 is dropped and index 0 stays unused. A
    ''' 40-character text gives characters 1–33, then 34–40, then an empty slice.
    ''' </summary>
    Public Function SplitPayText(ByVal rcnum As Integer) As String()
        Dim sLette() As String
        Dim rhstr As String
        Dim IsuPos As Integer
        Dim loopa As Integer
        Dim fststr As String
        Dim prevstr As String
        Dim datastr As String
        rhstr = Trim(HEAD0(rcnum).textdata0)
        ReDim sLette(3)
        If rhstr.Length > 0 Then
            sLette(1) = Trim(Mid(rhstr, 1, 33))
        Else
            sLette(1) = ""
        End If
        If rhstr.Length > 33 Then
            sLette(2) = Trim(Mid(rhstr, 34, 33))
        Else
            sLette(2) = ""
        End If
        If rhstr.Length > 66 Then
            sLette(3) = Trim(Mid(rhstr, 67, 33))
        Else
            sLette(3) = ""
        End If

        SplitPayText = sLette
    End Function
    ''' <summary>
    ''' Joins the three slices with CRLF into one three-line block, styled from the same record, and
    ''' prints it 65 to the right of leftpos, beside the 60-wide icon.
    ''' </summary>
    Public Sub PrintPaymenttext(ByVal e As Object, ByVal rcnum As Integer, ByVal leftpos As Integer, ByVal toppos As Integer)
        Dim sLette() As String
        Dim rhstr As String
        Dim IsuPos As Integer
        Dim loopa As Integer
        Dim fststr As String
        Dim prevstr As String
        Dim datastr As String
        sLette = SplitPayText(rcnum)

        rhstr = sLette(1) & vbCrLf & sLette(2) & vbCrLf & sLette(3)


        PFontName = Trim(HEAD0(rcnum).fontname0)
        PFontSize = Val(Trim(HEAD0(rcnum).sizenum0))
        PFontBold = Val(Trim(HEAD0(rcnum).boldtype0)) = 1
        PFontItalic = Val(Trim(HEAD0(rcnum).ittype0)) = 1
        PFontUnderline = Val(Trim(HEAD0(rcnum).underline0)) = 1
        PForeColor = Color.FromName(Trim(HEAD0(rcnum).colorname0))


        PrintText(e, rhstr, leftpos + 65, toppos, True)
    End Sub
    ''' <summary>
    ''' The checks run in sequence, so a later match overrides an earlier one. A TaxBeforMarkup0
    ''' value of 0 selects the wording with "Tax".
    ''' </summary>
    Public Sub InvoiceStatus(ByRef ivname As String)
        Dim discountpc As Double
        If IvTopRec0.Stat0 = "L" Then
            ivname = "Lay By"
            If Val(AllSetup0.TaxBeforMarkup0) = 0 Then
                Rub = "Lay By Tax Invoice"
            Else
                Rub = "Lay By Invoice"
            End If
        End If
        If IvTopRec0.Stat0 = "N" Then
            ivname = "Invoice"
            If Val(AllSetup0.TaxBeforMarkup0) = 0 Then
                Rub = "Tax Invoice"
            Else
                Rub = "Invoice"
            End If
        End If
        If IvTopRec0.Stat0 = "H" Then
            ivname = "Invoice"
            If Val(AllSetup0.TaxBeforMarkup0) = 0 Then
                Rub = "Hire Tax Invoice"
            Else
                Rub = "Hire Invoice"
            End If
        End If

        ' When the statement option is "1", a status of "N" replaces the plain invoice title with
        ' the combined invoice and statement title.
        If InStr("N", IvTopRec0.Stat0) > 0 And posCompSetup0.InvStatement0 = "1" Then
            If Val(AllSetup0.TaxBeforMarkup0) = 0 Then
                Rub = "Tax Invoice / Statement"
            Else
                Rub = "Invoice / Statement"
            End If
        End If

        ' A negative balance overrides the status title with a credit title. For example, a total
        ' of 100 with 150 paid gives -50 and "Credit Note". The status checks below can still
        ' override it.
        If Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0) < 0 Then
            ivname = "Credit"
            If Val(AllSetup0.TaxBeforMarkup0) = 0 Then
                Rub = "Adjustment Credit Note"
            Else
                Rub = "Credit Note"
            End If
        End If
        If IvTopRec0.Stat0 = "P" Then
            ivname = "Receipt"
            If Val(AllSetup0.TaxBeforMarkup0) = 0 Then
                Rub = "Tax Invoice Receipt"
            Else
                Rub = "Receipt"
            End If
        End If
        ' If the status matches none of the letters above, ivname and Rub keep the values they
        ' came in with.
        If IvTopRec0.Stat0 = "Q" Then ivname = "Quote" : Rub = "Quotation"
        If IvTopRec0.Stat0 = "E" Then ivname = "Estimate" : Rub = "Estimation Only"
        If IvTopRec0.Stat0 = "B" Then ivname = "Backorder" : Rub = "Backorder"
        If IvTopRec0.Stat0 = "J" Then ivname = "Job" : Rub = "Job Card"
    End Sub

End Class
