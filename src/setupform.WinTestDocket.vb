' Prints a sample docket: a logo sized by the picture-size setting, a business-name heading with a
' rule under it, a timestamped data line, then numbered feed lines. Y carries the running vertical
' position, so each item prints below the one before it.
Option Strict Off
Option Explicit On

Imports C1.Win.C1Spell
Imports VB = Microsoft.VisualBasic
Partial Public Class setupform
    Inherits System.Windows.Forms.Form
    Public Sub PrinttestWin(ByVal e As Object)

        Dim Y As Integer
        Dim vS As String
        Dim ratio As Double

        ' The logo's width-to-height ratio, so a 280-wide logo with ratio 2 prints 140 tall.
        ratio = Val(Trim(HEAD0(17).width0)) / Val(Trim(HEAD0(17).height0))

        ' If the size setting matches none of the five values, no logo prints and Y stays 0, so
        ' the text starts at the top.
        If Trim(posCompSetup0.IDPictSize0) = "FULL" Then
            ' The result is rounded to an Integer, so a ratio of 3 gives 93.
            Y = 280 / ratio
            listForm.PrintImage(e, LogoImage, 1, 1, 280, Y)
        End If
        ' Each smaller logo is offset to sit roughly centred in the 280-wide area, as (280 - 186)
        ' / 2 = 47.
        If Trim(posCompSetup0.IDPictSize0) = "2/3" Then
            Y = 186 / ratio
            listForm.PrintImage(e, LogoImage, 48, 1, 186, Y)
        End If
        If Trim(posCompSetup0.IDPictSize0) = "1/2" Then
            Y = 140 / ratio
            listForm.PrintImage(e, LogoImage, 70, 1, 140, Y)
        End If
        If Trim(posCompSetup0.IDPictSize0) = "1/3" Then
            Y = 105 / ratio
            listForm.PrintImage(e, LogoImage, 90, 1, 105, Y)
        End If
        If Trim(posCompSetup0.IDPictSize0) = "1/4" Then
            Y = 70 / ratio
            listForm.PrintImage(e, LogoImage, 105, 1, 70, Y)
        End If

        PFontName = "Arial" : PFontSize = 14
        Y = Y + 10
        vS = "MY BUSINESS NAME"
        Printing.PrintText(e, vS, 40, Y, True)
        PDrawWidth = 1.5
        Y = Y + 25
        Printing.PrintLine(e, 10, Y, 270, Y)

        PFontSize = 10
        Y = Y + 10
        vS = "Data Line" + datedash0 + IvTopRec0.IYear0 + Format(Now, "-hh:mmtt")
        Printing.PrintText(e, vS, 10, Y, True)
        Y = Y + 15
        vS = "Last Line Printed"
        Printing.PrintText(e, vS, 10, Y, True)

        ' J is the line counter, and each feed line sits 15 below the one before.
        For J = 1 To Val(posCompSetup0.docLines0)
            vS = "Feed Line " + J.ToString + " (normally a Blank line)"
            ' The first feed line sits 15 below "Last Line Printed"; a docLines0 of zero or
            ' non-numeric text prints none.
            Printing.PrintText(e, vS, 10, 15 * J + Y, True)
        Next J

    End Sub
End Class
