' Stand-in for C1.Win.C1Spell (C1Spell and BadWordDialogEnum), which can't be had here. It hands
' the checking on to WeCantSpell.Hunspell with Debian's en_AU dictionary (hunspell-en-au) plus
' the words of CustomDictFiles, and shows each unknown word in a small dialog where the user
' changes it, ignores it or cancels; a box checked as the user types shows its text in UnderlineColor
' while it holds an unknown word.
Imports System.ComponentModel
Imports System.Drawing
Imports System.IO
Imports System.Text.RegularExpressions
Imports System.Windows.Forms
Imports WeCantSpell.Hunspell

Namespace C1.Win.C1Spell

    Public Enum BadWordDialogEnum
        WantToChangeAlways = 1
    End Enum

    Public Class DialogProperties
        Public Property Font As Font = SystemFonts.DefaultFont
        ''' <summary>
        ''' Location is never read in this stub, so SpellDialog always opens centred on the screen,
        ''' where the real DialogProperties places the dialog at the point given.
        ''' </summary>
        Public Property Location As Point
        Public Property Title As String = "Spelling"
    End Class

    Public Class C1Spell
        Inherits Component

        Public Property CustomDictFiles As String() = New String() {}
        Public Property DialogChangedWord As String = ""
        Public ReadOnly Property DialogProp As New DialogProperties
        ''' <summary>
        ''' HelpBtnVisible and OptionBtnVisible are only stored in this stub, and SpellDialog has no
        ''' Help or Options button, whereas the real C1Spell dialog shows those buttons when they
        ''' are set.
        ''' </summary>
        Public Property HelpBtnVisible As Boolean
        Public Property IgnoreWithNumbers As Boolean = True
        Public Property IntegerTag As Integer
        Public Property MainDictFile As String = ""
        Public Property OptionBtnVisible As Boolean
        Public Property Tag As Object
        Public Property UnderlineColor As Color = Color.Red
        ''' <summary>True when the user cancelled the last check.</summary>
        Public ReadOnly Property CancelSpelling As Boolean
            Get
                Return cancelled
            End Get
        End Property

        Private cancelled As Boolean
        Private words As WordList
        Private ReadOnly ownWords As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
        Private ReadOnly typingBoxes As New Dictionary(Of Control, Color)
        Private Const WordPattern As String = "[A-Za-z][A-Za-z0-9']*"

        ''' <summary>Checks a box as the user types: its text shows in UnderlineColor while it holds an unknown word.</summary>
        Public Sub CheckTyping(ByVal box As Control)
            If typingBoxes.ContainsKey(box) Then Return
            typingBoxes(box) = box.ForeColor
            AddHandler box.TextChanged, AddressOf TypingBox_TextChanged
            TypingBox_TextChanged(box, EventArgs.Empty)
        End Sub

        Private Sub TypingBox_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
            Dim box As Control = CType(sender, Control)
            If words Is Nothing Then LoadWords()
            Dim unknown As Boolean = Regex.Matches(box.Text, WordPattern).Cast(Of Match)().Any(Function(m) Not IsKnown(m.Value.TrimEnd("'"c)))
            box.ForeColor = If(unknown, UnderlineColor, typingBoxes(box))
        End Sub

        ''' <summary>Shows each unknown word of text and returns the text with the user's changes.</summary>
        Public Function CheckString(ByVal text As String, ByVal mode As BadWordDialogEnum) As String
            cancelled = False
            If text Is Nothing Then Return text
            LoadWords()
            Dim changes As New Dictionary(Of String, String)(StringComparer.Ordinal)
            Dim ignored As New HashSet(Of String)(StringComparer.Ordinal)
            Dim position As Integer = 0
            Do
                Dim found As Match = Regex.Match(text.Substring(position), WordPattern)
                If Not found.Success Then Exit Do
                Dim start As Integer = position + found.Index
                Dim word As String = found.Value.TrimEnd("'"c)
                position = start + word.Length
                If IsKnown(word) OrElse ignored.Contains(word) Then Continue Do
                Dim replacement As String = Nothing
                If mode = BadWordDialogEnum.WantToChangeAlways AndAlso changes.ContainsKey(word) Then
                    replacement = changes(word)
                Else
                    Using dialog As New SpellDialog(Me, text, word, words.Suggest(word))
                        Select Case dialog.ShowDialog()
                            Case DialogResult.Cancel
                                cancelled = True
                                Return text
                            Case DialogResult.Ignore
                                ignored.Add(word)
                            Case DialogResult.OK
                                replacement = dialog.ChangedWord
                                DialogChangedWord = replacement
                                changes(word) = replacement
                        End Select
                    End Using
                End If
                If replacement IsNot Nothing Then
                    text = text.Substring(0, start) & replacement & text.Substring(start + word.Length)
                    position = start + replacement.Length
                End If
            Loop
            Return text
        End Function

        Private Function IsKnown(ByVal word As String) As Boolean
            If IgnoreWithNumbers AndAlso Regex.IsMatch(word, "[0-9]") Then Return True
            Return ownWords.Contains(word) OrElse words.Check(word)
        End Function

        Private Sub LoadWords()
            If words Is Nothing Then
                Dim dictionary As String = MainDictFile
                If dictionary = "" Then dictionary = "/usr/share/hunspell/en_AU.dic"
                words = WordList.CreateFromFiles(dictionary, Path.ChangeExtension(dictionary, ".aff"))
            End If
            ownWords.Clear()
            For Each file As String In CustomDictFiles
                If System.IO.File.Exists(file) Then
                    For Each line As String In System.IO.File.ReadAllLines(file)
                        If line.Trim() <> "" Then ownWords.Add(line.Trim())
                    Next
                End If
            Next
        End Sub

        ''' <summary>The dialog for one unknown word: change it, ignore it, or cancel the check.</summary>
        Private Class SpellDialog
            Inherits Form

            Private ReadOnly changeBox As New TextBox
            Private ReadOnly suggestionList As New ListBox

            Public ReadOnly Property ChangedWord As String
                Get
                    Return changeBox.Text
                End Get
            End Property

            Public Sub New(ByVal owner As C1Spell, ByVal text As String, ByVal word As String, ByVal suggestions As IEnumerable(Of String))
                Me.Text = owner.DialogProp.Title
                Font = owner.DialogProp.Font
                FormBorderStyle = FormBorderStyle.FixedDialog
                StartPosition = FormStartPosition.CenterScreen
                ClientSize = New Size(360, 250)
                Dim wordLabel As New Label With {.Text = "Not in dictionary: " & word, .Location = New Point(10, 10), .AutoSize = True}
                Dim textLabel As New Label With {.Text = text, .Location = New Point(10, 32), .Size = New Size(340, 32), .AutoEllipsis = True}
                changeBox.Location = New Point(10, 70) : changeBox.Width = 220 : changeBox.Text = word
                suggestionList.Location = New Point(10, 100) : suggestionList.Size = New Size(220, 140)
                suggestionList.Items.AddRange(suggestions.Take(10).ToArray())
                If suggestionList.Items.Count > 0 Then suggestionList.SelectedIndex = 0 : changeBox.Text = suggestionList.Items(0).ToString()
                AddHandler suggestionList.SelectedIndexChanged, Sub() changeBox.Text = suggestionList.Text
                AddHandler suggestionList.DoubleClick, Sub() DialogResult = DialogResult.OK
                Dim changeButton As New Button With {.Text = "Change", .Location = New Point(245, 68), .DialogResult = DialogResult.OK}
                Dim ignoreButton As New Button With {.Text = "Ignore", .Location = New Point(245, 100), .DialogResult = DialogResult.Ignore}
                Dim cancelButton As New Button With {.Text = "Cancel", .Location = New Point(245, 132), .DialogResult = DialogResult.Cancel}
                Controls.AddRange(New Control() {wordLabel, textLabel, changeBox, suggestionList, changeButton, ignoreButton, cancelButton})
                AcceptButton = changeButton
                Me.CancelButton = cancelButton
            End Sub
        End Class
    End Class

End Namespace
