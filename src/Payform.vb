' Designer-generated part of a Windows Forms payment window that declares its buttons, labels,
' radio buttons and panel as WithEvents fields, so event handlers can bind to them through Handles
' clauses. The constructor leaves all control setup to InitializeComponent, and Dispose releases
' the designer's component container before the base form cleans up.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Payform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Any startup code added here must come after InitializeComponent, because the control fields
    ''' are not yet set up before that call.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components container can be Nothing, and it is released only on an explicit Dispose
        ' (disposing True), never during finalization.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in every case, so the form's handle and child controls are released
        ' even when there is no container.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents dateMupbut As System.Windows.Forms.Button
    Friend WithEvents datelabel As System.Windows.Forms.Label
    Friend WithEvents HelpLabel As System.Windows.Forms.Label
    Friend WithEvents accrualLabel As System.Windows.Forms.Label
    Friend WithEvents TillBut As System.Windows.Forms.Button
    Friend WithEvents drawLabel As System.Windows.Forms.Label
    Friend WithEvents card1ck As System.Windows.Forms.RadioButton
    Friend WithEvents card2ck As System.Windows.Forms.RadioButton
    Friend WithEvents cashCk As System.Windows.Forms.RadioButton
    Friend WithEvents EftposCk As System.Windows.Forms.RadioButton
    Friend WithEvents chequeCk As System.Windows.Forms.RadioButton
    Friend WithEvents card5ck As System.Windows.Forms.RadioButton
    Friend WithEvents card4ck As System.Windows.Forms.RadioButton
    Friend WithEvents card3ck As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents payPanel As System.Windows.Forms.Panel

    Private chknum As String
    Private crdch As Integer
End Class
