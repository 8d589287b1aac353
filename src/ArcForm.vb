' Declares the designer half of a Windows Forms window. It holds the panels, the list view with
' its column headers, the buttons, labels, combo box and print document that make up the window,
' plus private fields that keep form state between handler calls. The constructor runs
' InitializeComponent. Dispose releases the components container and then hands off to the base
' Form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ArcForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods of this class attach to these controls' events through Handles
    ''' clauses, and Friend opens the fields to the whole assembly.
    ''' </summary>
    Friend WithEvents archPanel As System.Windows.Forms.Panel
    Friend WithEvents archall As System.Windows.Forms.ListView
    Friend WithEvents PartsFindBut As System.Windows.Forms.Button
    Friend WithEvents salesbut As System.Windows.Forms.Button
    Friend WithEvents cashbut As System.Windows.Forms.Button
    Friend WithEvents printBut As System.Windows.Forms.Button
    Friend WithEvents OneActBut As System.Windows.Forms.Button
    Friend WithEvents showbut As System.Windows.Forms.Button
    Friend WithEvents exitbut As System.Windows.Forms.Button
    Friend WithEvents chokbut As System.Windows.Forms.Button
    Friend WithEvents exitchbut As System.Windows.Forms.Button
    Friend WithEvents totalPanel As System.Windows.Forms.Panel
    Friend WithEvents taggedbut As System.Windows.Forms.Button
    Friend WithEvents nottagbut As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents PaidLabel As System.Windows.Forms.Label
    Friend WithEvents NotPaidLabel As System.Windows.Forms.Label
    Friend WithEvents totLabel As System.Windows.Forms.Label
    Friend WithEvents toppanel As System.Windows.Forms.Panel
    Friend WithEvents topbutpanel As System.Windows.Forms.Panel
    Friend WithEvents tmaxbut As System.Windows.Forms.Button
    Friend WithEvents texitbut As System.Windows.Forms.Button
    Friend WithEvents Tminbut As System.Windows.Forms.Button
    Friend WithEvents toplabel As System.Windows.Forms.Label
    Friend WithEvents botpanel As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents helpbox As System.Windows.Forms.Label
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents helpBut As System.Windows.Forms.Button
    Friend WithEvents IvfindPanel As System.Windows.Forms.Panel
    Friend WithEvents salesCombo As System.Windows.Forms.ComboBox
    Friend WithEvents FindTopLabel As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents AllActBut As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    ''' <summary>
    ''' Each ListView column has its own named field, so code can reach a single column directly
    ''' instead of going through an index.
    ''' </summary>
    Friend WithEvents daycol As System.Windows.Forms.ColumnHeader
    Friend WithEvents InvNumcol As System.Windows.Forms.ColumnHeader
    Friend WithEvents actcol As System.Windows.Forms.ColumnHeader
    Friend WithEvents Statcol As System.Windows.Forms.ColumnHeader
    Friend WithEvents rateCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents crDateCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents NameCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents TotalCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents onActCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents OrderCol As System.Windows.Forms.ColumnHeader

    ''' <summary>
    ''' These Integer fields read as zero until a handler assigns them, so zero is their state when
    ''' the form first opens.
    ''' </summary>
    Private sort As Integer  'sort of list
    Private taglink As String
    Private archage As String
    Private repeat As Integer 'can i repeat button
    Private pag As Integer
    Private start As Integer 'start of item
    ''' <summary>
    ''' New Color yields the default Color structure, Color.Empty, until a real colour is stored
    ''' here.
    ''' </summary>
    Private z As New Color  'back color for buts
    Private rf As Integer = 0 'refresh check
    Private staff As Integer 'staff berfore edit
    Private paytype As Integer ' stores the payment type
    Private actnum As Integer

    ''' <summary>
    ''' InitializeComponent must run first, because the WithEvents control fields above hold Nothing
    ''' until it assigns them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is disposed only on an explicit Dispose call (disposing is True) and only
        ' if it was ever created. Without the Nothing check, a form with no container would throw
        ' here.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call must always run so that Form can release its window handle and child
        ' controls, whichever branch was taken above.
        MyBase.Dispose(disposing)
    End Sub
End Class
