' Stand-in for Microsoft.VisualBasic.Compatibility.VB6.FileListBox (the VB6 compatibility
' library, which can't be had here). A ListBox of the bare names of the files in Path that
' match Pattern, sorted, with the case of the names ignored. The list is read again on
' Refresh() and whenever Path or Pattern changes.
Imports System.IO
Imports System.Text.RegularExpressions
Imports System.Windows.Forms

Namespace Microsoft.VisualBasic.Compatibility.VB6

    Public Class FileListBox
        Inherits ListBox

        Private filePath As String = Directory.GetCurrentDirectory()
        Private filePattern As String = "*.*"

        Public Property Path() As String
            Get
                Return filePath
            End Get
            Set(ByVal value As String)
                filePath = value
                ReadFiles()
            End Set
        End Property

        Public Property Pattern() As String
            Get
                Return filePattern
            End Get
            Set(ByVal value As String)
                filePattern = value
                ReadFiles()
            End Set
        End Property

        Public Overrides Sub Refresh()
            ReadFiles()
            MyBase.Refresh()
        End Sub

        Private Sub ReadFiles()
            Dim names As New List(Of String)
            Dim folder As String = filePath
            If folder = "" Then folder = Directory.GetCurrentDirectory()
            If Directory.Exists(folder) Then
                Dim rules As New List(Of Regex)
                For Each one As String In filePattern.Split(";"c)
                    Dim rule As String = "^" & Regex.Escape(one.Trim()).Replace("\*", ".*").Replace("\?", ".") & "$"
                    rules.Add(New Regex(rule, RegexOptions.IgnoreCase))
                Next
                For Each file As String In Directory.GetFiles(folder)
                    Dim name As String = System.IO.Path.GetFileName(file)
                    For Each rule As Regex In rules
                        If rule.IsMatch(name) Then names.Add(name) : Exit For
                    Next
                Next
            End If
            names.Sort(StringComparer.OrdinalIgnoreCase)
            BeginUpdate()
            Items.Clear()
            For Each name As String In names
                Items.Add(name)
            Next
            EndUpdate()
        End Sub
    End Class

End Namespace
