' Defines a Windows Forms window's disposal, its controls (buttons, panels, a checkbox, a list
' column header and line shapes) and some private sort, paging and colour state. The constructor
' calls InitializeComponent to set up the controls.
Imports System.Math
Imports System.Data.OleDb
Imports System.Threading

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class listForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components container may be Nothing, and managed objects are released only on an
        ' explicit Dispose, not from the finalizer.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs either way, so the form's own resources are always released.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers attach to these controls through Handles clauses.
    ''' </summary>
    Friend WithEvents savebookBut As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents qkLaybuyBut As System.Windows.Forms.Button
    Friend WithEvents loadInvProBut As System.Windows.Forms.Button
    Friend WithEvents LoadunpaidCk As System.Windows.Forms.CheckBox
    Friend WithEvents paynumberBut As System.Windows.Forms.Button
    Friend WithEvents salescol As System.Windows.Forms.ColumnHeader
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape3 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape2 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape

    Dim sort As Integer
    Dim taglink As String
    Dim listage As String

    Dim repeat As Integer

    Dim pag As Integer
    Dim start As Integer

    ''' <summary>
    ''' A new Color structure starts as the default, empty colour.
    ''' </summary>
    Dim z As New Color
    Dim rf As Integer = 0

    ''' <summary>
    ''' The control fields stay Nothing until InitializeComponent has run.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
