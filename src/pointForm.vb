' Declares the controls and per-instance state of a Windows Forms window as one part of the
' partial class pointForm. Each control field is declared WithEvents, so event handlers in the
' class can attach to it through Handles clauses rather than AddHandler. Option Strict Off lets
' code in this file use late binding and implicit narrowing conversions, such as assigning text
' from a box straight to an Integer. The fields after the region keep their values between event
' handler calls for as long as the form instance lives.
Option Strict Off
Option Explicit On
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class pointForm
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "


    Friend WithEvents toppanel As System.Windows.Forms.Panel
    Friend WithEvents itemPanel As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents topbutpanel As System.Windows.Forms.Panel
    Friend WithEvents helpBut As System.Windows.Forms.Button
    Friend WithEvents tmaxbut As System.Windows.Forms.Button
    Friend WithEvents texitbut As System.Windows.Forms.Button
    Friend WithEvents Tminbut As System.Windows.Forms.Button
    Friend WithEvents staffBut As System.Windows.Forms.Button
    Friend WithEvents custBut As System.Windows.Forms.Button
    Friend WithEvents scanBut As System.Windows.Forms.Button
    Friend WithEvents setupBut As System.Windows.Forms.Button
    Friend WithEvents stockfilebut As System.Windows.Forms.Button
    ''' <summary>
    ''' Although named like an input box, this is a Label, so users cannot type into it; code can
    ''' only change its Text.
    ''' </summary>
    Friend WithEvents filebox As System.Windows.Forms.Label
    Friend WithEvents HotKeyPanel As System.Windows.Forms.Panel
    ''' <summary>
    ''' The order in which these Button fields are declared has no effect on layout or tab order, so
    ''' reordering the declarations changes nothing on screen.
    ''' </summary>
    Friend WithEvents b40 As System.Windows.Forms.Button
    Friend WithEvents b39 As System.Windows.Forms.Button
    Friend WithEvents b38 As System.Windows.Forms.Button
    Friend WithEvents b37 As System.Windows.Forms.Button
    Friend WithEvents b36 As System.Windows.Forms.Button
    Friend WithEvents b35 As System.Windows.Forms.Button
    Friend WithEvents b34 As System.Windows.Forms.Button
    Friend WithEvents b32 As System.Windows.Forms.Button
    Friend WithEvents b31 As System.Windows.Forms.Button
    Friend WithEvents b30 As System.Windows.Forms.Button
    Friend WithEvents b29 As System.Windows.Forms.Button
    Friend WithEvents b28 As System.Windows.Forms.Button
    Friend WithEvents b27 As System.Windows.Forms.Button
    Friend WithEvents b26 As System.Windows.Forms.Button
    Friend WithEvents b24 As System.Windows.Forms.Button
    Friend WithEvents b23 As System.Windows.Forms.Button
    Friend WithEvents b22 As System.Windows.Forms.Button
    Friend WithEvents b21 As System.Windows.Forms.Button
    Friend WithEvents b20 As System.Windows.Forms.Button
    Friend WithEvents b19 As System.Windows.Forms.Button
    Friend WithEvents b18 As System.Windows.Forms.Button
    Friend WithEvents b16 As System.Windows.Forms.Button
    Friend WithEvents b15 As System.Windows.Forms.Button
    Friend WithEvents b14 As System.Windows.Forms.Button
    Friend WithEvents b13 As System.Windows.Forms.Button
    Friend WithEvents b12 As System.Windows.Forms.Button
    Friend WithEvents b11 As System.Windows.Forms.Button
    Friend WithEvents b10 As System.Windows.Forms.Button
    Friend WithEvents b8 As System.Windows.Forms.Button
    Friend WithEvents m4 As System.Windows.Forms.Button
    Friend WithEvents m3 As System.Windows.Forms.Button
    Friend WithEvents m2 As System.Windows.Forms.Button
    Friend WithEvents m1 As System.Windows.Forms.Button
    Friend WithEvents HotkeyExit As System.Windows.Forms.Button
    Friend WithEvents b7 As System.Windows.Forms.Button
    Friend WithEvents b6 As System.Windows.Forms.Button
    Friend WithEvents b5 As System.Windows.Forms.Button
    Friend WithEvents b4 As System.Windows.Forms.Button
    Friend WithEvents b3 As System.Windows.Forms.Button
    Friend WithEvents b2 As System.Windows.Forms.Button
    Friend WithEvents b33 As System.Windows.Forms.Button
    Friend WithEvents b25 As System.Windows.Forms.Button
    Friend WithEvents b17 As System.Windows.Forms.Button
    Friend WithEvents b9 As System.Windows.Forms.Button
    Friend WithEvents b1 As System.Windows.Forms.Button
    Friend WithEvents botpanel As System.Windows.Forms.Panel
    Friend WithEvents Label83 As System.Windows.Forms.Label
    ''' <summary>
    ''' Like filebox, this is a Label, so it only displays text that code sets.
    ''' </summary>
    Friend WithEvents helpbox As System.Windows.Forms.Label
    Friend WithEvents itemlistPanel As System.Windows.Forms.Panel
    Friend WithEvents editBut As System.Windows.Forms.Button
    ''' <summary>
    ''' Fields sharing a numeric suffix form one set: suffixes 1 and 2 each have a text, price, tax
    ''' and quantity box, while suffix 7 has only a text and a price box.
    ''' </summary>
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents priceBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TaxBox1 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Quantity, tax and price boxes hold strings; under Option Strict Off, assigning their Text to
    ''' a numeric variable converts implicitly and throws InvalidCastException when the text is not
    ''' numeric.
    ''' </summary>
    Friend WithEvents QtyBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents priceBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TaxBox2 As System.Windows.Forms.TextBox
    Friend WithEvents QtyBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents priceBox7 As System.Windows.Forms.TextBox
#End Region 

    ''' <summary>
    ''' Private to the class and starts at 0 for each new form instance.
    ''' </summary>
    Dim note As Integer

    ''' <summary>
    ''' These Public fields can be read and changed by any code holding a pointForm reference, so
    ''' nothing in this class controls their values; each starts at 0.
    ''' </summary>
    Public row As Integer
    Public rowstart As Integer
    Public botrecnum As Integer
    Public lastRec As Integer
    Public keyenter As Integer
    ''' <summary>
    ''' These fields are private to the class and start at 0 until code assigns them.
    ''' </summary>
    Dim plistnum As Integer
    Dim partrecnum As Integer
    Dim plistindex As Integer
    Dim repeat As Integer
    ''' <summary>
    ''' These strings are Nothing until first assigned, so calling String instance members on them
    ''' before then throws NullReferenceException.
    ''' </summary>
    Dim typedIn As String
    Dim rf As Integer
    Dim finddata As String
End Class
