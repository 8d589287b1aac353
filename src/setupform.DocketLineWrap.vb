' Prints text as at most two fixed-width lines through the object's WriteLine, wrapping at a
' space.
Imports System
Imports System.Windows.Forms
Imports Microsoft.VisualBasic.Compatibility
Imports System.Drawing.Printing

Partial Public Class setupform
    Inherits System.Windows.Forms.Form

    Public Sub linefix(ByVal e As Object, ByVal txt As String, ByVal wd As Integer)
        Dim place As Integer, at As Integer = 0
        ' Scans positions wd+1 down to 2 for a space. With wd=10, "hello world again" breaks at 6,
        ' printing "hello" then "    world ". With no space found, the break falls at wd.
        If Len(txt) > wd Then
            For place = 1 To wd
                If Mid(txt, wd + 2 - place, 1) = " " Then
                    at = wd + 2 - place
                    Exit For
                End If
            Next
            If at = 0 Then at = wd
            e.WriteLine(Mid(txt, 1, at - 1).PadRight(wd))
            ' The second line is indented four and holds wd-4 characters, so any later text is
            ' dropped.
            e.WriteLine("    " & Mid(txt & Space(wd - 4), If(Mid(txt, at, 1) = " ", at + 1, at), wd - 4))
        Else
            e.WriteLine(Mid(txt & Space(wd), 1, wd))
        End If
    End Sub


End Class
