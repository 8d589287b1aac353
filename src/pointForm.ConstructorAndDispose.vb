Imports System.Drawing.Font
Imports C1.Win.C1Spell
Partial Public Class pointForm
    Inherits System.Windows.Forms.Form

    Public colorbut(9) As Color
    Dim tpaid(8) As Decimal
    ''' <summary>
    ''' VB bounds are upper indexes, so each line array holds eight boxes, 0 through 7.
    ''' </summary>
    Dim partbox(7) As TextBox
    Dim desbox(7) As TextBox
    Dim taxbox(7) As TextBox
    Dim sellbox(7) As TextBox
    Dim Qtybox(7) As TextBox
    Dim hotbut(44) As Button
    Dim sort As Integer = 1
    Dim newInv As Integer = 0

    Public Sub New()
        InitializeComponent()
        AddHandler Application.Idle, AddressOf EnableAfterDialog
    End Sub

    ''' <summary>
    ''' ShowDialog disables the other forms, and Mono gives them back only when the dialog closes.
    ''' These dialogs end with Hide, so the last dialog still showing is enabled again, and every
    ''' form once none shows. Mono drops a dialog from Application.OpenForms when its ShowDialog
    ''' ends, so every form seen open is kept here, and the dialogs in the order they showed.
    ''' </summary>
    Private ReadOnly seenForms As New List(Of Form)
    Private ReadOnly shownDialogs As New List(Of Form)

    Private Sub EnableAfterDialog(ByVal sender As Object, ByVal e As EventArgs)
        For Each open As Form In Application.OpenForms
            If Not seenForms.Contains(open) Then seenForms.Add(open)
            If open.Modal And open.Visible And Not shownDialogs.Contains(open) Then shownDialogs.Add(open)
        Next
        shownDialogs.RemoveAll(Function(dialog) Not dialog.Visible)
        Dim topDialog As Form = shownDialogs.LastOrDefault()
        For Each open As Form In seenForms
            If (topDialog Is Nothing Or open Is topDialog) And Not open.Enabled And Not open.IsDisposed Then open.Enabled = True
        Next
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally still runs base disposal if components.Dispose throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
