' Runs a point-of-sale screen's scan entry, customer-card lookup, assembly stock adjustment and
' hot-key menu pages. As each key is released in the scan box, the typed text is matched by prefix
' against parttemp0. The match sets plistnum and fills the preview labels. Return or the OK button
' then confirms the match and calls AddPartToInv, or sends text that begins with the customer-card
' prefix to CustCard. keysfind, plistnum and partrecnum are form-level state shared by these
' steps, so the prefix search must run before confirmation. The m1 to m4 handlers choose which
' 40-entry slice of hotkey0 the hot buttons show, and may reload the parts file.
Imports VB = Microsoft.VisualBasic
Imports System.Threading
Imports System.Diagnostics
Imports Microsoft.VisualBasic
Imports System.Data
Imports System.IO
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Media
Imports Microsoft.VisualBasic.DateAndTime
Partial Public Class pointForm
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Adds BUILDamt to the stock of the current part in partrec0, then subtracts each component's
    ''' quantity times BUILDamt from that component's stock, saving every changed record to the .Pbf
    ''' file and to part0; e.g. building 3 with a component of qty 2 and stock 10 leaves that
    ''' component at 10 - 2*3 = 4.
    ''' </summary>
    Private Sub Buildmore(ByVal BUILDamt As Decimal)
        Dim ndex As Integer
        buildpart = UCase(Trim(partrec0.partnum0)) 'save the build part name
        ' Record number 12 gives FILENAME-12.Bld.
        bldfile = FILENAME & "-" & Trim(partrec0.recordNum0) & ".Bld" 'build file name
        loadbuild(bldfile, buildendi, buildln)

        ' Entries whose name starts with "*" are flagged; the user can cancel before any stock
        ' changes, and the loop stops at the first flagged entry, so the question is asked at most
        ' once.
        For I = 1 To buildendi 'check all items are in the part list
            If Mid(PartBuild0(I).partname0, 1, 1) = "*" Then
                If MsgBox("There are Items in the list that have been deleted or changed in the main list," & vbCr & " The Quantity of stock can not be remove from some items!!." & vbCr & "Continue?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, " ITEMS NOT FOUND ") = MsgBoxResult.No Then Exit Sub
                Exit For 'remove whats there
            End If
        Next
        ' partrecnum is taken now because loadone overwrites partrec0 for every component in the
        ' loop below.
        partrecnum = Val(partrec0.recordNum0)
        partrec0.Stock0 = Trim(Str(Val(partrec0.Stock0) + BUILDamt))
        ' The built part is saved before any component is touched.
        saveone(FILENAME & ".Pbf", 0, partrecnum, 1, 416)

        ' Buildrec0 keeps the built part while partrec0 is reused as the load buffer for each
        ' component.
        Buildrec0 = partrec0 'save the builded part
        For I = 1 To buildendi  'process all the build parts
            ndex = Val(PartBuild0(I).Partfilenum0)
            loadone(FILENAME & ".Pbf", 0, ndex, 1, 416)
            ' Stock is held as text, so it goes through Val and back through Str and Trim; the
            ' result can go below zero.
            partrec0.Stock0 = Trim(Str(Val(partrec0.Stock0) - (Val(PartBuild0(I).PartQty0) * BUILDamt)))
            part0(ndex) = partrec0
            saveone(FILENAME & ".Pbf", 0, ndex, 1, 416)
        Next
        ' Restores partrec0 so code running after this still sees the built part, not the last
        ' component loaded.
        partrec0 = Buildrec0 'copy back the build record
        part0(partrecnum) = partrec0
    End Sub


    ''' <summary>
    ''' Removes every comma, digit, period and minus sign from qutext in place, e.g. "12.5kg"
    ''' becomes "kg".
    ''' </summary>
    Sub getstring(ByRef qutext As String)
        Dim [short] As String = ""
        For I = 1 To Len(qutext)
            If InStr(",0123456789.-", Mid(qutext, I, 1)) = 0 Then [short] = [short] & Mid(qutext, I, 1)
        Next
        qutext = [short]
    End Sub

    ''' <summary>
    ''' Makes this box the target of the on-screen key panel, with keyenter 1 marking scan mode.
    ''' </summary>
    Private Sub scanBox_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles scanBox.Enter
        Eboxtext = sender
        keyenter = 1 '1=key panel is scan
        keyPanel.Visible = True
    End Sub

    Private Sub scanBox_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles scanBox.KeyUp
        ' Arrow keys are swallowed and trigger no search.
        If e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then e.SuppressKeyPress = True : Exit Sub 'turn off the buzz
        ' Return confirms through ScanOkSame; any other key reruns the prefix search so the labels
        ' preview as the user types.
        If e.KeyCode = Keys.Return Then 'for return key
            keysfind = UCase(Trim(scanBox.Text)) 'get key entered
            ScanOkSame()
            Exit Sub
        End If
        scanBoxpartfind()
    End Sub

    ''' <summary>
    ''' Linear, case-insensitive search of parttemp0 for the first part number that starts with the
    ''' typed text; plistnum stays 0 and the labels keep their old text when nothing matches, while
    ''' an empty box matches entry 1 because Mid with length 0 returns "".
    ''' </summary>
    Private Sub scanBoxpartfind()
        keysfind = UCase(Trim(scanBox.Text)) 'get key entered
        plistnum = 0
        For I = 1 To temparayENDI
            If Mid(UCase(parttemp0(I).partnum0), 1, Len(keysfind)) = keysfind Then 'is in it? SO GET THE NUMBER
                plistnum = I
                partnumLabel.Text = parttemp0(I).partnum0
                partDesLabel.Text = parttemp0(I).partname0
                Exit For
            End If
        Next
    End Sub

    Private Sub scanBox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles scanBox.KeyDown
    End Sub

    Private Sub scanBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles scanBox.Click
        ' Clicking clears both the box and the pending key text.
        scanBox.Text = ""
        keysfind = ""
    End Sub

    Private Sub scanBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles scanBox.TextChanged
        ' Text starting with "=" clears both boxes and runs the find check-box and find button
        ' handlers directly.
        If Mid(Trim(scanBox.Text), 1, 1) = "=" Then
            scanBox.Text = ""
            findbox.Text = ""
            findCk_Click(Nothing, Nothing)
            findBut_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub scanBox_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles scanBox.KeyPress
    End Sub


    Private Sub CustCard()
        ' The record number is up to 5 characters after the card prefix, and spaces are padded on
        ' so Mid never runs short; e.g. prefix "C" and scan "C00042" give Val("00042") = 42, and
        ' any number outside 1..custendi falls back to record 1 with the not-found sound.
        custrecnum = Val(Mid(Trim(keysfind) & "      ", Len(Trim(AllSetup0.custCardPre0)) + 1, 5)) ' get the Customer Record Number
        If (custrecnum < 1) Or (custrecnum > custendi) Then
            custrecnum = 1
            If posCompSetup0.Isoundoff0 <> "1" Then
                ' On Error Resume Next keeps a missing or unplayable sound file from stopping the
                ' lookup.
                On Error Resume Next
                Dim player As New SoundPlayer("POSnot.WAV")
                player.Play()
            Else
                Beep()
            End If
        End If
        loadone("ANamedata.bw1", 0, custrecnum, 10, custln) 'load the record
        nameBox.Text = Trim(custrec0.name0)
        ' A nonzero add2Tag0 shows the D-prefixed address fields instead of the main address.
        If Val(custrec0.add2Tag0) = 0 Then
            addBox.Text = Trim(custrec0.add0)
            CityBox.Text = Trim(custrec0.city0)
            PostBox.Text = Trim(custrec0.post0)
        Else
            addBox.Text = Trim(custrec0.Dadd0)
            CityBox.Text = Trim(custrec0.Dcity0)
            PostBox.Text = Trim(custrec0.Dpost0)
        End If
        phBox.Text = Trim(custrec0.ph0)
        customerLabel.Text = "Account No." & custrecnum.ToString & " Customer Details"
        ' The warning label shows for any account other than record 1.
        If custrecnum > 1 Then custWarnLabel.Visible = True Else custWarnLabel.Visible = False
        ' Rate codes R, W, B and T check and highlight the matching box; the other boxes only lose
        ' their highlight, and their Checked state is not cleared here.
        If custrec0.rate0 = "R" Then RetailCk.Checked = True : RetailCk.BackgroundImage = My.Resources.butinorg Else RetailCk.BackgroundImage = Nothing
        If custrec0.rate0 = "W" Then WholeCk.Checked = True : WholeCk.BackgroundImage = My.Resources.butinorg Else WholeCk.BackgroundImage = Nothing
        If custrec0.rate0 = "B" Then bulkCk.Checked = True : bulkCk.BackgroundImage = My.Resources.butinorg Else bulkCk.BackgroundImage = Nothing
        If custrec0.rate0 = "T" Then TradeCk.Checked = True : TradeCk.BackgroundImage = My.Resources.butinorg Else TradeCk.BackgroundImage = Nothing
        custdoneBut.Select()
        Me.BringToFront()
    End Sub


    ''' <summary>
    ''' Confirms on Return. A customer-card prefix is tested first, and an empty prefix turns that
    ''' test off. Otherwise the whole text must equal, ignoring case, the part number at plistnum
    ''' chosen by the last prefix search.
    ''' </summary>
    Private Sub ScanOkSame()
        If Trim(keysfind) = "" Then Exit Sub
        If UCase(Trim(Mid(keysfind, 1, Len(Trim(AllSetup0.custCardPre0))))) = Trim(AllSetup0.custCardPre0) And Trim(AllSetup0.custCardPre0) <> "" Then 'is a customer card
            custBut_Click(Nothing, Nothing)
            Call CustCard()
            Exit Sub
        End If
        Timer1.Enabled = False
        If UCase(Trim(keysfind)) = UCase(Trim(parttemp0(plistnum).partnum0)) Then 'MOVE MATCHED PART
            partrecnum = Val(parttemp0(plistnum).recordNum0)
            If posCompSetup0.Isoundoff0 <> "1" Then
                On Error Resume Next
                Dim player As New SoundPlayer("posdone.wav")
                player.Play()
            End If

            ' A name starting with "%" links to another part: the rest of the name, up to 29
            ' characters, goes into the scan box and reScan points partrecnum at that part number
            ' before AddPartToInv runs.
            If Mid(parttemp0(plistnum).partname0, 1, 1) = "%" Then
                scanBox.Text = Trim(Mid(parttemp0(plistnum).partname0, 2, 29))
                reScan()
            End If
            Timer1.Enabled = False
            Call AddPartToInv()

            keysfind = ""
            scanBox.Text = ""
            scanBox.Select()
            Exit Sub
        End If

        ' On no match it beeps, then plays the not-found sound or beeps again, shows the text with
        ' NOT FOUND and clears the input.
        Beep()
        If posCompSetup0.Isoundoff0 <> "1" Then
            On Error Resume Next
            Dim player As New SoundPlayer("POSnot.WAV")
            player.Play()
        Else
            Beep()
        End If
        partnumLabel.Text = keysfind
        partDesLabel.Text = "** NOT FOUND **"
        keysfind = ""
        scanBox.Text = ""
        scanBox.Select()
    End Sub

    ''' <summary>
    ''' Unlike ScanOkSame, this accepts the prefix match from scanBoxpartfind, so a partial entry
    ''' adds the first part that begins with it.
    ''' </summary>
    Private Sub ScanOkBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScanOkBut.Click
        If UCase(Trim(Mid(keysfind, 1, Len(Trim(AllSetup0.custCardPre0))))) = Trim(AllSetup0.custCardPre0) And Trim(AllSetup0.custCardPre0) <> "" Then
            custBut_Click(Nothing, Nothing)
            Call CustCard()
            Exit Sub
        End If

        ' An empty part label means nothing was previewed, so the input is cleared without adding
        ' anything.
        If Trim(partnumLabel.Text) = "" Then
            Beep()
            keysfind = ""
            scanBox.Text = ""
            scanBox.Select()
            Exit Sub
        End If

        Timer1.Enabled = False
        If plistnum > 0 Then

            ' The text is checked again against the previewed part before adding it.
            If UCase(Mid(parttemp0(plistnum).partnum0, 1, Len(keysfind))) = keysfind Then 'MOVE MATCHED PART
                partrecnum = Val(parttemp0(plistnum).recordNum0)
                If posCompSetup0.Isoundoff0 <> "1" Then
                    On Error Resume Next
                    Dim player1 As New SoundPlayer("posdone.wav")
                    player1.Play()
                End If

                If Mid(parttemp0(plistnum).partname0, 1, 1) = "%" Then
                    scanBox.Text = Trim(Mid(parttemp0(plistnum).partname0, 2, 29))
                    reScan()
                End If
                Timer1.Enabled = False
                Call AddPartToInv()

            End If

        Else
            Beep()
        End If

        keysfind = ""
        scanBox.Text = ""
        scanBox.Select()
    End Sub

    ''' <summary>
    ''' Exact, case-insensitive search of part0 up to partarayENDI; if nothing matches, partrecnum
    ''' keeps the value the caller set.
    ''' </summary>
    Private Sub reScan()
        keysfind = scanBox.Text
        For I = 1 To partarayENDI
            If UCase(Trim(part0(I).partnum0)) = UCase(keysfind) Then
                partrecnum = Val(part0(I).recordNum0)
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>
    ''' hotmenu holds the page offset (0, 40, 80 or 120), so hot button n shows hotkey0(n +
    ''' hotmenu); hotkey0(161) to (164) hold each page's parts file name, and loadparts reloads only
    ''' when that name is set and differs from filebox.
    ''' </summary>
    Private Sub m1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m1.Click
        hotmenu = 0
        For I = 1 To 40
            hotbut(I).Text = Trim(hotkey0(I).caption0)
            hotbut(I).FlatAppearance.BorderColor = colorbut(Val(hotkey0(I).color0))

        Next
        If Trim(hotkey0(161).finddata0) <> "" Then
            If UCase(Trim(filebox.Text)) <> UCase(Trim(hotkey0(161).finddata0)) Then
                filebox.Text = Trim(hotkey0(161).finddata0)
                loadparts()
            End If
        End If

        m1.BackgroundImage = My.Resources.butinorg
        m2.BackgroundImage = My.Resources.butlong
        m3.BackgroundImage = My.Resources.butlong
        m4.BackgroundImage = My.Resources.butlong

        ' Focus returns to scanBox in posmode 1 or to findbox in posmode 3.
        If posmode = 1 Then scanBox.Select()
        If posmode = 3 Then findbox.Select()
    End Sub

    ''' <summary>
    ''' Page 2 shows hotkey0 41 to 80, and its file name is in hotkey0(162).
    ''' </summary>
    Private Sub m2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m2.Click
        hotmenu = 40
        For I = 41 To 80
            hotbut(I - hotmenu).Text = Trim(hotkey0(I).caption0)
            hotbut(I - hotmenu).FlatAppearance.BorderColor = colorbut(Val(hotkey0(I).color0))
        Next

        If Trim(hotkey0(162).finddata0) <> "" Then
            If UCase(Trim(filebox.Text)) <> UCase(Trim(hotkey0(162).finddata0)) Then
                filebox.Text = Trim(hotkey0(162).finddata0)
                loadparts()
            End If
        End If

        m2.BackgroundImage = My.Resources.butinorg
        m1.BackgroundImage = My.Resources.butlong
        m3.BackgroundImage = My.Resources.butlong
        m4.BackgroundImage = My.Resources.butlong

        If posmode = 1 Then scanBox.Select()
        If posmode = 3 Then findbox.Select()
    End Sub

    ''' <summary>
    ''' Page 3 shows hotkey0 81 to 120, and its file name is in hotkey0(163).
    ''' </summary>
    Private Sub m3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m3.Click
        hotmenu = 80
        For I = 81 To 120
            hotbut(I - hotmenu).Text = Trim(hotkey0(I).caption0)
            hotbut(I - hotmenu).FlatAppearance.BorderColor = colorbut(Val(hotkey0(I).color0))
        Next

        If Trim(hotkey0(163).finddata0) <> "" Then
            If UCase(Trim(filebox.Text)) <> UCase(Trim(hotkey0(163).finddata0)) Then
                filebox.Text = Trim(hotkey0(163).finddata0)
                loadparts()
            End If
        End If

        m3.BackgroundImage = My.Resources.butinorg
        m1.BackgroundImage = My.Resources.butlong
        m2.BackgroundImage = My.Resources.butlong
        m4.BackgroundImage = My.Resources.butlong

        If posmode = 1 Then scanBox.Select()
        If posmode = 3 Then findbox.Select()
    End Sub

    ''' <summary>
    ''' Page 4 shows hotkey0 121 to 160, and its file name is in hotkey0(164).
    ''' </summary>
    Private Sub m4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m4.Click
        hotmenu = 120
        For I = 121 To 160
            hotbut(I - hotmenu).Text = Trim(hotkey0(I).caption0)
            hotbut(I - hotmenu).FlatAppearance.BorderColor = colorbut(Val(hotkey0(I).color0))
        Next

        If Trim(hotkey0(164).finddata0) <> "" Then
            If UCase(Trim(filebox.Text)) <> UCase(Trim(hotkey0(164).finddata0)) Then
                filebox.Text = Trim(hotkey0(164).finddata0)
                loadparts()
            End If
        End If

        m4.BackgroundImage = My.Resources.butinorg
        m1.BackgroundImage = My.Resources.butlong
        m2.BackgroundImage = My.Resources.butlong
        m3.BackgroundImage = My.Resources.butlong

        If posmode = 1 Then scanBox.Select()
        If posmode = 3 Then findbox.Select()
    End Sub


End Class
