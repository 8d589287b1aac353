Imports System.Drawing.Printing

''' <summary>
''' Drawing helpers for printed pages and a preview, plus printer setup dialogs and a dated record
''' check in PUP. Every drawing routine reads the shared font, colour and pen fields at call time
''' and adds alinex/aliney to its coordinates, so setting those fields before a call changes all
''' later output. PrintArgs is late-bound and only needs a Graphics member; when it is a
''' PrintPageEventArgs, text is measured on that Graphics, and otherwise on a temporary control's
''' screen Graphics. TextLongprint wraps text by calling TextWidth and PrintText line by line,
''' advancing the caller's Top by reference, and centrePrint measures text and may shrink the font
''' for one call. PUP fills or reads the shared pupfile0 record around the loadNoPath and saveNoPath
''' calls.
''' </summary>
Module Printing

    ' PFontName - Name of the print font.
    ' PFontSize - Size of the print font.
    ' PFontBold - Bold print font.
    ' PFontItalic - Italic print font.
    ' PFontUnderline - Underlined print font.
    Public PFontName As String = "Arial"
    Public PFontSize As Integer = 10
    Public PFontBold As Boolean = False
    Public PFontItalic As Boolean = False
    Public PFontUnderline As Boolean = False

    ' PForeColor - Fore colour ONLY in printer defines.
    Public PForeColor As Color = Color.Black
    ''' <summary>
    ''' Pen width for rectangle outlines and lines, in whatever page unit the target Graphics uses.
    ''' </summary>
    Public PDrawWidth As Single = 0.5
    Public PFillColor As Color = Color.Black

    ''' <summary>
    ''' Offsets added to every x and y in the drawing routines (text, rectangles, lines and
    ''' pictures), so all output on a page can be shifted together; both start at 0.
    ''' </summary>
    Public alinex As Integer
    Public aliney As Integer


    ''' <summary>
    ''' Win32 call that makes the named printer the Windows default; PrinterSetup passes it the
    ''' printer chosen in the dialog.
    ''' </summary>
    Public Declare Function _
        SetDefaultPrinter Lib "winspool.drv" Alias "SetDefaultPrinterA" _
        (ByVal pszPrinter As String) As Boolean

    ''' <summary>
    ''' Builds a font from the module fields on every call and draws rub at (x + alinex, y +
    ''' aliney); when leftalign is False, x is the right edge and the measured text width is
    ''' subtracted from it.
    ''' </summary>
    Public Sub PrintText(ByRef PrintArgs As Object, ByRef rub As String, ByVal x As Integer, ByVal y As Integer, Optional ByVal leftalign As Boolean = True)

        ' An unassigned FontStyle is Regular (0), so the If lines below can OR flags onto it.
        Dim PrintFontStyle As FontStyle
        Dim myFont As Font
        Dim myBrush As Brush

        On Error GoTo oops
        ' Prints text depending on page setup and font selected.
        If PFontBold Then PrintFontStyle = FontStyle.Bold
        If PFontItalic Then PrintFontStyle = FontStyle.Italic Or PrintFontStyle
        If PFontUnderline Then PrintFontStyle = FontStyle.Underline Or PrintFontStyle
        ' A size of 0 is replaced with 8 and stored back into PFontSize, so later calls keep the
        ' 8.
        If PFontSize = 0 Then PFontSize = 8

        myFont = New Font(PFontName, CSng(PFontSize), PrintFontStyle)
        myBrush = New SolidBrush(PForeColor)
        ' Mono's PostScript printer page (the one without clip bounds) places and sizes text in
        ' points while it draws lines in hundredths of an inch, so text goes there in points
        ' scaled by 0.72, a hundredth of an inch.
        Dim onPostScript As Boolean = TypeOf PrintArgs Is PrintPageEventArgs AndAlso PrintArgs.Graphics.VisibleClipBounds.IsEmpty
        ' Holds the GraphicsState so that Restore puts the page unit and transform back for the
        ' lines and rectangles drawn after this text.
        Dim pageState As Object = Nothing
        If onPostScript Then
            pageState = PrintArgs.Graphics.Save()
            PrintArgs.Graphics.PageUnit = GraphicsUnit.Point
            ' With points scaled by 0.72, x = 100 becomes 72 points, one inch, which is 100
            ' hundredths of an inch, the same place a line at x = 100 is drawn.
            PrintArgs.Graphics.ScaleTransform(0.72F, 0.72F)
        End If

        If leftalign Then
            PrintArgs.Graphics.DrawString(rub, myFont, myBrush, x + alinex, y + aliney)
        Else
            If TypeOf PrintArgs Is PrintPageEventArgs Then

                ' The wrapper hands back the same Graphics object, so the text is drawn on the
                ' page itself.
                Dim pt As New PrintGraphicsWrapper(PrintArgs.Graphics)
                ' Right alignment example: x = 500 and a text width of 120 start the string at
                ' 380, so it ends at 500.
                pt.Graphics.DrawString(rub, myFont, myBrush, (x + alinex) - PrintArgs.Graphics.MeasureString(rub, myFont).Width, y + aliney)
                'Pop Up "Preview" form is used
            Else
                ' Preview case: width is measured on a screen Graphics from a throwaway control,
                ' and Using disposes both afterwards.
                Using measure As New System.Windows.Forms.Control(), measuring As Graphics = measure.CreateGraphics
                    PrintArgs.Graphics.DrawString(rub, myFont, myBrush, (x + alinex) - measuring.MeasureString(rub, myFont).Width, y + aliney)
                End Using
            End If
        End If
        If onPostScript Then PrintArgs.Graphics.Restore(pageState)

        Exit Sub
oops:
        MsgBox("An error printing text happened, It may be a font is missing - " & PFontName)
        ' Resume Next continues at the statement after the one that failed, so the rest of the
        ' method still runs, including the Restore of the saved page state.
        Resume Next
    End Sub

    ''' <summary>
    ''' Draws an optional silver shadow offset down and right by ShadowOffset, then the fill, then
    ''' an outline in PForeColor. FillStyle 1 is solid, 2 to 7 are hatches on white, and any other
    ''' value is plain white, so the rectangle always covers whatever lies under it.
    ''' </summary>
    Public Sub PrintRectangle(ByRef PrintArgs As Object, ByVal x As Integer, ByVal y As Integer, ByVal width As Integer, ByVal height As Integer, Optional ByVal FillStyle As Integer = 0, Optional ByVal ShadowOffset As Integer = 0)

        Dim FillBrush As Brush
        Dim mypen As Pen

        If ShadowOffset > 0 Then
            FillBrush = New SolidBrush(Color.Silver)
            PrintArgs.Graphics.FillRectangle(FillBrush, x + ShadowOffset + alinex, y + ShadowOffset + aliney, width, height)
        End If

        Select Case FillStyle
            Case 1 : FillBrush = New SolidBrush(PForeColor)
            Case 2 : FillBrush = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.Horizontal, PForeColor, Color.White)
            Case 3 : FillBrush = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.Vertical, PForeColor, Color.White)
            Case 4 : FillBrush = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.DashedUpwardDiagonal, PForeColor, Color.White)
            Case 5 : FillBrush = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.DashedDownwardDiagonal, PForeColor, Color.White)
            Case 6 : FillBrush = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.Cross, PForeColor, Color.White)
            Case 7 : FillBrush = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.DiagonalCross, PForeColor, Color.White)
            Case Else : FillBrush = New SolidBrush(Color.White)
        End Select

        ' The fill is painted after the shadow, so only the strips of shadow to the right and
        ' below stay visible.
        PrintArgs.Graphics.FillRectangle(FillBrush, x + alinex, y + aliney, width, height)

        ' -----------------------------------
        ' Draw the outline of the rectangle.
        ' -----------------------------------
        mypen = New Pen(PForeColor, PDrawWidth)
        PrintArgs.Graphics.DrawRectangle(mypen, x + alinex, y + aliney, width, height)

    End Sub

    Public Sub PrintdotLine(ByRef PrintArgs As Object, ByVal x As Integer, ByVal y As Integer, ByVal x2 As Integer, ByVal y2 As Integer)
        Dim mypen As Pen

        mypen = New Pen(PForeColor, PDrawWidth)
        ' Custom dash of 10 on and 5 off; GDI+ scales these lengths by the pen width.
        mypen.DashPattern = New Single() {10.0F, 5.0F}
        mypen.DashStyle = Drawing2D.DashStyle.Custom
        PrintArgs.Graphics.DrawLine(mypen, x + alinex, y + aliney, x2 + alinex, y2 + aliney)
    End Sub

    ''' <summary>
    ''' Solid line in PForeColor at the current PDrawWidth, shifted by the alignment offsets.
    ''' </summary>
    Public Sub PrintLine(ByRef PrintArgs As Object, ByVal x As Integer, ByVal y As Integer, ByVal x2 As Integer, ByVal y2 As Integer)
        Dim mypen As Pen

        mypen = New Pen(PForeColor, PDrawWidth)
        PrintArgs.Graphics.DrawLine(mypen, x + alinex, y + aliney, x2 + alinex, y2 + aliney)
    End Sub

    ''' <summary>
    ''' Measures with the same name, size, bold and italic as PrintText but without underline; the
    ''' result is in the units of whichever Graphics does the measuring.
    ''' </summary>
    Public Function TextWidth(ByRef PrintArgs As Object, ByRef rub As String) As Single

        Dim PrintFontStyle As FontStyle
        If PFontBold Then PrintFontStyle = FontStyle.Bold
        If PFontItalic Then PrintFontStyle = FontStyle.Italic Or PrintFontStyle
        Dim myFont As Font = New Font(PFontName, CSng(PFontSize), PrintFontStyle)

        If TypeOf PrintArgs Is PrintPageEventArgs Then
            Return PrintArgs.Graphics.MeasureString(rub, myFont).Width
        Else
            Using measure As New System.Windows.Forms.Control(), measuring As Graphics = measure.CreateGraphics
                Return measuring.MeasureString(rub, myFont).Width
            End Using
        End If
    End Function

    ''' <summary>
    ''' Word-wraps rub into at most `lines` lines that fit width ln, printing from left L and moving
    ''' Top down by H for each line; Top is ByRef, so the caller learns where the next output goes.
    ''' When restart is above 0, every line after the first starts at that left position instead.
    ''' Both exits return an empty string.
    ''' </summary>
    Public Function TextLongprint(ByRef PrintArgs As Object, ByVal rub As String, ByVal ln As Integer, ByVal L As Integer, ByRef Top As Integer, _
                ByVal lines As Integer, ByVal H As Integer, Optional ByVal restart As Integer = 0) As String
        Dim ll As Integer
        Dim lle As Integer
        Dim ln1 As Integer
        Dim mrz As Integer
        Dim mrx As Integer
        Dim wro As String


        ' Blank text still takes up one line height.
        If Trim(rub) = "" Then
            Top = Top + H
            Return ""
        End If


        lle = 0
        ln1 = 1
        mrx = 0
        ' The trailing space gives the last word a break character, so the scan can finish once
        ' ln1 reaches the end.
        rub = Trim(rub) & " "

        Do Until lle = lines Or ln1 >= Len(rub)
            wro = ""
            mrx = ln1
            mrz = Len(rub)
            ' Characters are added to wro while the width already collected stays under ln - 5;
            ' mrx remembers the last space seen, which becomes the break point.
            For ll = ln1 To mrz

                If TextWidth(PrintArgs, wro) < (ln - 5) Then

                    wro = wro & Mid(rub, ll, 1)
                    If Mid(rub, ll, 1) = " " Then
                        mrx = ll
                    End If

                    ' A carriage return forces a break, and the next line starts after it.
                    If Mid(rub, ll, 1) = vbCr Then
                        ll = ll + 1
                        mrx = ll
                        Exit For

                    End If
                Else
                    ' Once the line is too wide, a space or line break at this character or the
                    ' next one lets the line break right there instead of at the earlier space; a
                    ' CR LF pair is stepped over whole.
                    If Mid(rub, ll, 1) = " " Or Mid(rub, ll, 1) = vbCr Then
                        mrx = ll
                    End If

                    If Mid(rub, ll + 1, 1) = " " Or Mid(rub, ll + 1, 1) = vbCr Or Mid(rub, ll + 1, 1) = vbLf Then
                        mrx = ll + 1
                    End If

                    If Mid(rub, ll + 2, 1) = vbLf Then
                        mrx = ll + 2
                    End If
                    Exit For
                End If
            Next ll


            ' mrx unchanged means no space was found, so one word is wider than the line and is
            ' cut at ll. A hyphen is added unless the cut falls on a space or LF, at the end of
            ' the text, or on the last allowed line.
            If mrx = ln1 Then
                mrx = ll
                If Mid(rub, ll, 1) = " " Or Mid(rub, ll, 1) = vbLf Or ll = Len(rub) Or lle + 1 = lines Then

                    PrintText(PrintArgs, Mid(rub, ln1, mrx - ln1), L, Top)
                Else

                    PrintText(PrintArgs, Mid(rub, ln1, mrx - ln1) & "-", L, Top)
                End If
            Else
                PrintText(PrintArgs, Mid(rub, ln1, mrx - ln1), L, Top)
            End If

            lle = lle + 1
            ' Mid(rub, ln1, mrx - ln1) printed the characters up to but not including mrx; for
            ' example, ln1 = 1 and mrx = 8 prints seven characters, and the next line starts at 9.
            ln1 = mrx + 1
            ' For a positive `lines`, lle never exceeds it inside the loop, so Top advances by H
            ' after each printed line.
            If lle <= lines Then Top = Top + H
            If restart > 0 Then L = restart
        Loop
        Return ""
    End Function

    ''' <summary>
    ''' Height uses the name and size only; bold, italic and underline are ignored.
    ''' </summary>
    Public Function TextHeight(ByRef PrintArgs As Object, ByRef rub As String) As Single

        Dim myFont As Font = New Font(PFontName, CSng(PFontSize))

        If TypeOf PrintArgs Is PrintPageEventArgs Then
            Return PrintArgs.Graphics.MeasureString(rub, myFont).Height
        Else
            Using measure As New System.Windows.Forms.Control(), measuring As Graphics = measure.CreateGraphics
                Return measuring.MeasureString(rub, myFont).Height
            End Using
        End If
    End Function

    ''' <summary>
    ''' Prints text centred between Lstart and Lend. If the text is too wide and redusesize is
    ''' given, it is printed once at that smaller size, and PFontSize is set back afterwards.
    ''' </summary>
    Public Sub centrePrint(ByRef e As Object, ByVal text As String, ByVal Lstart As Integer, ByVal Tdown As Integer, ByVal Lend As Integer, Optional ByVal redusesize As Integer = 0)
        Dim tsize As Integer, fsize As Integer, startmid As Integer
        ' Prints text centred between Lstart and Lend at Top position Tdown

        fsize = PFontSize
        ' The loop runs at most twice: a second pass only happens after switching to redusesize,
        ' because the font size then equals redusesize and the next too-wide result exits.
        Do
            tsize = Lend - Lstart

            startmid = TextWidth(e, text)

            If startmid > tsize Then
                ' Text still too wide is treated as tsize - 2 wide, which starts it 1 unit right
                ' of Lstart.
                startmid = tsize - 2
                If redusesize > 0 And PFontSize <> redusesize Then
                    PFontSize = redusesize
                Else
                    Exit Do
                End If
            Else
                Exit Do
            End If
        Loop
        ' Example: Lstart 100, Lend 300 and a text width of 80 give 100 + (200 - 80) / 2 = 160.
        startmid = Lstart + CInt((tsize - startmid) / 2)

        PrintText(e, text, startmid, Tdown)
        PFontSize = fsize

    End Sub

    ''' <summary>
    ''' Does nothing when the PictureBox has no image; otherwise the image is stretched to pWidth by
    ''' pHeight at the offset position.
    ''' </summary>
    Public Sub PrintPicture(ByRef PrintArgs As Object, ByRef picSource As PictureBox, ByVal pLeft As Integer, ByVal pTop As Integer, ByVal pWidth As Integer, ByVal pHeight As Integer)
        If Not picSource.Image Is Nothing Then

            ' ----------------
            ' Draw the image.
            ' ----------------
            PrintArgs.Graphics.DrawImage(picSource.Image, pLeft + alinex, pTop + aliney, pWidth, pHeight)

        End If
    End Sub

    ''' <summary>
    ''' Start-up check that only warns, either that no printer is installed or that the default
    ''' paper is not A4; it changes no setting.
    ''' </summary>
    Public Sub LoadPrinter()
        Dim pss As PaperSource
        Dim pps As PrinterSettings
        If PrinterSettings.InstalledPrinters.Count = 0 Then
            MsgBox("There are no Printers installed. The Program may not work properly without a Printer installed.", vbSystemModal, "No Printer installed")
            Exit Sub
        Else
            pps = New PrinterSettings

            If Not pps.DefaultPageSettings.PaperSize.Kind = PaperKind.A4 Then

                MsgBox("Printer Paper Size is set to " & pps.DefaultPageSettings.PaperSize.Kind.ToString _
                    & " and should be set to A4 size for Velravan Cynefen." & vbCr & _
                     " It is recommended that you fix this setting in the Windows Printer Settings before you continue.", _
                    vbSystemModal, "Paper Size set incorrectly")
            End If
        End If
    End Sub

    'To change printers a possible Temporary option
    Public Function GetDocketPrinter(ByRef docketName As String) As Object
        ' Uses the shared PrintDialog1 on viewform. The chosen printer name comes back through
        ' docketName, which is set to "" on cancel, and the return value is always 0.
        Dim DocketSetup As PrintDialog
        DocketSetup = viewform.PrintDialog1

        MsgBox("The Docket Printer Needs to be Checked or Selected!", vbExclamation, "Setup Docket Printer")

        DocketSetup.AllowPrintToFile = False
        DocketSetup.AllowSomePages = False

        If DocketSetup.ShowDialog = DialogResult.OK Then
            docketName = DocketSetup.PrinterSettings.PrinterName
        Else
            docketName = ""
        End If

        Return 0
    End Function

    ''' <summary>
    ''' Sets the orientation on Doc and can show the print dialog; the chosen printer becomes the
    ''' Windows default. Returns the copy count, which is 0 when the dialog is cancelled, and then
    ''' offers to switch Doc's paper to PaperKind.
    ''' </summary>
    Public Function PrinterSetup(ByVal Doc As System.Drawing.Printing.PrintDocument, Optional ByVal ShowDialog As Boolean = False, Optional ByVal Landscape As Boolean = False, Optional ByVal PaperKind As System.Drawing.Printing.PaperKind = System.Drawing.Printing.PaperKind.A4, Optional ByVal pCopies As Integer = 1) As Integer

        Dim pi As Integer = pCopies
        Dim PageNo As Integer
        Dim pss As PaperSource
        Dim pps As PrinterSettings

        On Error GoTo oops

        Doc.DefaultPageSettings.Landscape = Landscape
        If ShowDialog Then
            ' The dialog works on its own PrintDocument, so the only settings changed on Doc here
            ' are its orientation and paper size.
            Dim OtherPrintDoc As New System.Drawing.Printing.PrintDocument
            Dim myDialog As PrintDialog
            myDialog = viewform.PrintDialog1
            OtherPrintDoc.DefaultPageSettings.Landscape = Landscape
            myDialog.Document = OtherPrintDoc
            myDialog.PrinterSettings.Copies = pi

            If myDialog.ShowDialog = DialogResult.OK Then
                pi = myDialog.PrinterSettings.Copies
                SetDefaultPrinter(myDialog.PrinterSettings.PrinterName)
            Else
                pi = 0
            End If
            ' Detaches the temporary document from the shared dialog before it is used again.
            myDialog.Document = Nothing
        End If

        If Not Doc.DefaultPageSettings.PaperSize.Kind = PaperKind Then
            If MsgBox("Default Printer Paper Size is set to " & Doc.DefaultPageSettings.PaperSize.Kind.ToString & vbCr & _
               "Do you wish to Temporarily Set it to A4?", vbYesNo, "Paper Size set incorrectly") = MsgBoxResult.Yes Then
                PageNo = -1
                ' PageNo stays -1 when the printer lists no size of the wanted kind; indexing with
                ' -1 then raises an error, and oops shows the message and still returns pi.
                For PNo As Integer = 0 To Doc.PrinterSettings.PaperSizes.Count - 1
                    If PaperKind = Doc.PrinterSettings.PaperSizes(PNo).Kind Then
                        PageNo = PNo
                        Exit For
                    End If
                Next
                Doc.DefaultPageSettings.PaperSize = Doc.PrinterSettings.PaperSizes(PageNo)
            End If
        End If

        Return pi
oops:
        MsgBox("Printer Paper Size can not be set!  Please Check if printer is set to A4 ", vbSystemModal, "Printer")
        Return pi
    End Function

    ''' <summary>
    ''' Shared record that PUP fills before each saveNoPath call and reads after each loadNoPath
    ''' call.
    ''' </summary>
    Public pupfile0 As pupy

    ''' <summary>
    ''' Three fixed 10-character text fields, 30 characters in all.
    ''' </summary>
    Public Structure pupy
        <VBFixedString(10)> Public nam0 As String
        <VBFixedString(10)> Public stat0 As String
        <VBFixedString(10)> Public number0 As String
    End Structure

    'This method allows Printing to "Proper" printers as well as "Preview" form
    Public Class PrintGraphicsWrapper
        ''' <summary>
        ''' Holds whatever Graphics object it is given and returns it unchanged.
        ''' </summary>
        Private Obj As Object
        Public Sub New(ByVal Graphics As Object)
            Obj = Graphics
        End Sub
        ReadOnly Property Graphics() As Object
            Get
                Return Obj
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Keeps a dated record in the file named Param1 + "sysp.dll"; Param3 picks the action. 1
    ''' writes an expiry Param2 days from today, 2 returns the stored number, 3 checks an entered
    ''' code and extends or fixes the expiry, and 4 or 5 work out the days left or lock the program.
    ''' </summary>
    Public Sub PUP(ByVal Param1 As String, ByRef Param2 As String, ByVal Param3 As Integer)
        Dim fu As Integer
        Dim volinfo As System.IO.DriveInfo
        Dim AvLabel As String
        Dim drv As String
        Dim da2 As Integer
        dateday0 = Right("0" & LTrim(Str(Microsoft.VisualBasic.Day(Now))), 2)
        datemonth0 = Right("0" & LTrim(Str(Month(Now))), 2)
        datedash0 = "-"
        dateyear0 = Mid(Str(Year(Now)), 2, 4)

        ' Dates are counted as year * 360 + month * 30 + day; for example, the 15th of month 3
        ' adds 105 to year * 360.
        todaynumber = Val(dateyear0) * 360 + Val(datemonth0) * 30 + Val(dateday0)

        ' The drive letter and colon of the current directory; that drive's volume label is padded
        ' to 10 characters and stored in nam0.
        drv = Mid(CurDir(), 1, 2)
        volinfo = New System.IO.DriveInfo(drv)
        da2 = Microsoft.VisualBasic.Hour(Now())
        'Get volume information for the specified drive

        AvLabel = Mid(volinfo.VolumeLabel & "         ", 1, 10)

        Select Case Param3
            Case 1
                pupfile0.nam0 = AvLabel.PadRight(10)
                pupfile0.stat0 = (Val(todaynumber) + Val(Param2)).ToString.PadRight(10)
                ' hour * minute + 256 is always at least 256, which is the threshold case 2 tests
                ' against.
                pupfile0.number0 = (da2 * Minute(Now) + 256).ToString.PadRight(10)
                saveNoPath(Param1 + "sysp.dll", 1, 1, 30, 30)
            Case 2
                loadNoPath(Param1 + "sysp.dll", 1, 1, 30, 30)  ' loads the file
                Param2 = (Val(pupfile0.number0)).ToString
                If Val(Param2) < 256 Then Param2 = (da2 * Minute(Now) + 256).ToString
            Case 3
                loadNoPath(Param1 + "sysp.dll", 1, 1, 30, 30)  ' loads the file
                Param2 = Trim(Param2)
                fu = Len(Param2)

                If Mid(Param2, 1, 5) = "-6076" Then GoTo cysi
                ' The last three characters of the entered code are left out of the comparison;
                ' the rest must equal number0 * 3 / 2 or month * year * 3 / 2, truncated.
                If Mid(Param2, 1, fu - 3) = (Fix(Val(pupfile0.number0) * 3 / 2)).ToString Then
                    GoTo cysi
                ElseIf Mid(Param2, 1, fu - 3) = (Fix(Val(datemonth0) * Val(dateyear0) * 3 / 2)).ToString Then
                    GoTo cysi
                Else
                    MsgBox("Password Number is incorrect", vbExclamation, "Password")
                    End
                End If
cysi:
                ' A code starting with "9" for Param1 "XVF" stores the fixed 2060 value, which
                ' case 4/5 reports as 360 days.
                If Left(Trim(Param2), 1) = "9" And UCase(Param1) = "XVF" Then
                    pupfile0.nam0 = AvLabel.PadRight(10)
                    pupfile0.stat0 = "2060".PadRight(10)
                    pupfile0.number0 = (da2 * Minute(Now) + 256).ToString.PadRight(10)
                    saveNoPath(Param1 + "sysp.dll", 1, 1, 30, 30)
                ElseIf Right(Trim(Param2), 1) = "3" Then
                    pupfile0.nam0 = AvLabel.PadRight(10)
                    ' A code ending in "3" takes its month count from the two characters before
                    ' that last one, caps it at 12 and moves the expiry 30 days per month from
                    ' today.
                    fu = Val(Mid(Param2, fu - 2, 2))
                    If fu > 12 Then fu = 12
                    pupfile0.stat0 = (todaynumber + fu * 30).ToString.PadRight(10)
                    pupfile0.number0 = (da2 * Minute(Now) + 256).ToString.PadRight(10)
                    saveNoPath(Param1 + "sysp.dll", 1, 1, 30, 30)
                Else
                    MsgBox("Password Number not matching Serial Number", vbExclamation, "Password")
                End If
            Case 4, 5
                loadNoPath(Param1 + "sysp.dll", 1, 1, 30, 30)   ' loads the file
                If Not Trim(pupfile0.nam0) = Trim(AvLabel) Then
                    GoTo siss
                End If
                If Val(pupfile0.stat0) = 2060 Then
                    Param2 = "360"
                    GoTo cis
                End If
                ' Days left are the stored expiry minus today; a result below 1, above 390, or a
                ' different volume label, all lead to siss.
                I = Val(pupfile0.stat0) - todaynumber
                If I > 390 Then GoTo siss
                If I < 1 Then GoTo siss
                Param2 = (I).ToString
                ' An "S" at position 4, 5 or 6 of the serial number skips the trial message.
                If Mid(Utilfile0.serialNum0, 4, 1) = "S" Then GoTo cis
                If Mid(Utilfile0.serialNum0, 5, 1) = "S" Then GoTo cis
                If Mid(Utilfile0.serialNum0, 6, 1) = "S" Then GoTo cis
                If loadtest = 0 Then  'in the menu the program sets this value at load time for non licensed sections.
                    MsgBox("Point Of Sale is in Trial Mode with " + Param2 + " days left.", vbCritical + vbQuestion + vbSystemModal, "Unlicensed! Contact Velravan Cynefen for more Info.")
                End If
                GoTo cis
siss:
                ' Writes an expiry of yesterday, so later checks also find no days left, and sets
                ' Param2 to "0". Param3 5 returns quietly, while 4 shows a message and ends the
                ' program.
                pupfile0.nam0 = AvLabel.PadRight(10)
                pupfile0.stat0 = (Val(todaynumber) - 1).ToString.PadRight(10)
                pupfile0.number0 = (da2 * Minute(Now) + 256).ToString.PadRight(10)
                saveNoPath(Param1 + "sysp.dll", 1, 1, 30, 30)
                Param2 = "0"
                If Param3 = 5 Then
                Else
                    MsgBox("Program Locked Please Unlock from the main menu." & vbCr & "If POS is the only section locked then check Serial Number" & vbCr & _
                    "Or you may not have a license for this module.", vbCritical + vbQuestion + vbSystemModal, "Contact Velravan Cynefen for more Info.")
                    End
                End If
cis:
        End Select
    End Sub

End Module
