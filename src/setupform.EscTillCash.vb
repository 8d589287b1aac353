' Prints a till drawer-cash docket to the late-bound writer e, which needs Write and WriteLine
' methods. It reads coin and note counts from TextBox1–TextBox11, line amounts from
' totLabel1–totLabel11, subtotals from coinLabel and NotesLabel, and the reconciliation figures
' from TextBox12–TextBox16. Escape sequences are chosen by posCompSetup0.IDocketBrand0: "0" and
' "2" share one command set and "1" uses another. Any other brand value gets plain text with no
' formatting or cut. Each style that is switched on is switched off again before the next section,
' and any runtime error jumps to a single message box.
Partial Public Class setupform
    Inherits System.Windows.Forms.Form
    Sub escTillCashPrint(ByVal e)
        On Error GoTo merr
        Dim x, y As String
        Dim linewitdh As Integer
        ' Val gives 0 for an empty or non-numeric width, so the check below replaces it with 40.
        ' For example, "42" stays 42, "29" becomes 40 and "30" is kept.
        linewitdh = Val(posCompSetup0.DocketWD0)
        y = " "

        If linewitdh < 30 Then linewitdh = 40
        ' ESC @ is the ESC/POS initialise command, which clears any styles left over from an
        ' earlier job before this docket sets its own.
        e.Write(Chr(27) & "@")
        If posCompSetup0.IDocketBrand0 = "0" Or posCompSetup0.IDocketBrand0 = "2" Then e.Write(Chr(27) & "!" & Chr(24)) 'double height character command for nec printers
        If posCompSetup0.IDocketBrand0 = "1" Then e.Write(Chr(27) & "h" & Chr(1)) 'double height character command for citizen printer 
        If posCompSetup0.IDocketBrand0 = "1" Then e.Write(Chr(27) & "E") 'emphasised on - citizen printers
        If posCompSetup0.IDocketBrand0 = "0" Or posCompSetup0.IDocketBrand0 = "2" Then e.Write(Chr(27) & "a" & Chr(1)) 'centering command for nec printers
        If posCompSetup0.IDocketBrand0 = "1" Then e.Write(Chr(27) & Chr(29) & "a" & Chr(1)) 'centering command for citizen printers
        ' Builds the docket reference from the month, the day, "PS" and the trimmed computer name,
        ' and prints it after the title on the same line.
        x = datemonth0 & dateday0 & "PS" & Trim(computer)

        e.WriteLine("Till " & computer & " Drawer Cash " & x)

        If posCompSetup0.IDocketBrand0 = "0" Or posCompSetup0.IDocketBrand0 = "2" Then e.Write(Chr(27) & "!" & Chr(0)) 'to turn off double height NEC command
        If posCompSetup0.IDocketBrand0 = "1" Then e.Write(Chr(27) & "h" & Chr(0)) 'to turn off double height citizen CMD
        If posCompSetup0.IDocketBrand0 = "1" Then e.Write(Chr(27) & "F") ' to emphasis off - citizen printers
        ' Only entry 1 of HEAD0 is printed as the shop heading.
        e.WriteLine(Trim(HEAD0(1).textdata0))
        ' "Long Date" follows the current culture's long date pattern.
        e.WriteLine(Format(Now, "Long Date"))

        If posCompSetup0.IDocketBrand0 = "0" Or posCompSetup0.IDocketBrand0 = "2" Then e.Write(Chr(27) & "!" & Chr(8)) 'double width character for nec printers
        If posCompSetup0.IDocketBrand0 = "1" Then e.Write(Chr(27) & "E") 'Set Emphasised for citizen printers
        e.WriteLine("_".PadRight(linewitdh, "_"))
        e.WriteLine(Mid("Type           Qty.       Amount" & Space(linewitdh), 1, linewitdh))
        e.WriteLine("_".PadRight(linewitdh, "_"))

        If posCompSetup0.IDocketBrand0 = "0" Or posCompSetup0.IDocketBrand0 = "2" Then e.Write(Chr(27) & "!" & Chr(0)) 'to turn off character command in NEC printers
        If posCompSetup0.IDocketBrand0 = "1" Then e.Write(Chr(27) & "F") ' to turn off emphasised on for citizen printers
        ' Each row pads the label to 11 characters, the count to 10 and the amount to 11, which
        ' makes 32 characters. Mid then pads or cuts the row to linewitdh, so at 40 there are 8
        ' trailing spaces and at 30 the last two amount characters are dropped. PadLeft never
        ' shortens text, so an entry longer than its column shifts the columns after it.
        e.WriteLine(Mid("5 cents".PadRight(11) & TextBox1.Text.PadLeft(10) & totLabel1.Text.PadLeft(11) & Space(linewitdh), 1, linewitdh))
        e.WriteLine(Mid("10 cents".PadRight(11) & TextBox2.Text.PadLeft(10) & totLabel2.Text.PadLeft(11) & Space(linewitdh), 1, linewitdh))
        e.WriteLine(Mid("20 cents".PadRight(11) & TextBox3.Text.PadLeft(10) & totLabel3.Text.PadLeft(11) & Space(linewitdh), 1, linewitdh))
        e.WriteLine(Mid("50 cents".PadRight(11) & TextBox4.Text.PadLeft(10) & totLabel4.Text.PadLeft(11) & Space(linewitdh), 1, linewitdh))
        e.WriteLine(Mid("1 Dollar".PadRight(11) & TextBox5.Text.PadLeft(10) & totLabel5.Text.PadLeft(11) & Space(linewitdh), 1, linewitdh))
        e.WriteLine(Mid("2 Dollar".PadRight(11) & TextBox6.Text.PadLeft(10) & totLabel6.Text.PadLeft(11) & Space(linewitdh), 1, linewitdh))
        ' The label is already 21 characters, so PadLeft(21) leaves it unchanged and the 11-wide
        ' subtotal ends at column 32, lined up with the amount column above.
        e.WriteLine(Mid("   = Coins only total".PadLeft(21) & coinLabel.Text.PadLeft(11) & Space(linewitdh), 1, linewitdh))
        e.WriteLine(Mid("5 Dollar".PadRight(11) & TextBox7.Text.PadLeft(10) & totLabel7.Text.PadLeft(11) & Space(linewitdh), 1, linewitdh))
        e.WriteLine(Mid("10 Dollar".PadRight(11) & TextBox8.Text.PadLeft(10) & totLabel8.Text.PadLeft(11) & Space(linewitdh), 1, linewitdh))
        e.WriteLine(Mid("20 Dollar".PadRight(11) & TextBox9.Text.PadLeft(10) & totLabel9.Text.PadLeft(11) & Space(linewitdh), 1, linewitdh))
        e.WriteLine(Mid("50 Dollar".PadRight(11) & TextBox10.Text.PadLeft(10) & totLabel10.Text.PadLeft(11) & Space(linewitdh), 1, linewitdh))
        e.WriteLine(Mid("100 Dollar".PadRight(11) & TextBox11.Text.PadLeft(10) & totLabel11.Text.PadLeft(11) & Space(linewitdh), 1, linewitdh))
        e.WriteLine(Mid("   = Notes only total".PadLeft(21) & NotesLabel.Text.PadLeft(11) & Space(linewitdh), 1, linewitdh))
        If posCompSetup0.IDocketBrand0 = "0" Or posCompSetup0.IDocketBrand0 = "2" Then e.Write(Chr(27) & "!" & Chr(8)) 'double width character for nec printers
        If posCompSetup0.IDocketBrand0 = "1" Then e.Write(Chr(27) & "E") 'Emphasised on for citizen printers
        e.WriteLine("_".PadRight(linewitdh, "_"))
        ' PadRight(21) plus an 11-wide value puts these figures in the same columns as the amount
        ' column of the denomination rows.
        e.WriteLine(Mid("= Drawer Cash".PadRight(21) & TextBox12.Text.PadLeft(11) & Space(linewitdh), 1, linewitdh))
        e.WriteLine(Mid("- Start Float".PadRight(21) & TextBox13.Text.PadLeft(11) & Space(linewitdh), 1, linewitdh))
        e.WriteLine("_".PadRight(linewitdh, "_"))
        e.WriteLine(Mid("= Cash Total".PadRight(21) & TextBox14.Text.PadLeft(11) & Space(linewitdh), 1, linewitdh))
        e.WriteLine(Mid("- Days Cash Total".PadRight(21) & TextBox15.Text.PadLeft(11) & Space(linewitdh), 1, linewitdh))
        e.WriteLine("_".PadRight(linewitdh, "_"))
        e.WriteLine(Mid("= Difference".PadRight(21) & TextBox16.Text.PadLeft(11) & Space(linewitdh), 1, linewitdh))
        e.WriteLine("_".PadRight(linewitdh, "_"))
        If posCompSetup0.IDocketBrand0 = "0" Or posCompSetup0.IDocketBrand0 = "2" Then e.Write(Chr(27) & "!" & Chr(0)) 'double width character <turn back off for nec>
        If posCompSetup0.IDocketBrand0 = "1" Then e.Write(Chr(27) & "F") 'Set un-emphasised for citizen
        ' Alignment value 0 returns the printer to left alignment after the centred title block,
        ' before the feed lines and the cut.
        If posCompSetup0.IDocketBrand0 = "0" Or posCompSetup0.IDocketBrand0 = "2" Then e.Write(Chr(27) & "a" & Chr(0))
        If posCompSetup0.IDocketBrand0 = "1" Then e.Write(Chr(27) & Chr(29) & "a" & Chr(0))

        ' Adds docLines0 blank lines before cutting; an empty, zero or non-numeric value adds
        ' none.
        For H = 1 To Val(posCompSetup0.docLines0) : e.WriteLine(" ") : Next
        ' The cut is sent only when IDCuter0 is "1", and each brand gets its own cut command.
        If posCompSetup0.IDCuter0 = "1" Then
            If posCompSetup0.IDocketBrand0 = "0" Then e.WriteLine(Chr(29) & "VB") 'following rawlines is for cutting the cheque paper after printing for nec
            If posCompSetup0.IDocketBrand0 = "1" Then e.WriteLine(Chr(27) & "d" & Chr(1)) ' cuts paper for citizen printers
            If posCompSetup0.IDocketBrand0 = "2" Then e.WriteLine(Chr(27) & "V" & Chr(1))
        End If
        ' Leaves before the handler, so the error message is shown only after a failure.
        Exit Sub
merr:
        ' The message names the configured docket port so the user can check the connection. Any
        ' lines already sent stay sent.
        MsgBox("Error in printing to Docket Printer. codename (EscDaytakePrint) " & posCompSetup0.IDocketPort0, , "Printing Error")
    End Sub


End Class
