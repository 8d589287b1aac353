' Declares the controls of a designer-generated form: a set of labels, a panel, a hidden text box,
' a button and a timer, plus private fields for state such as integer counters, a color and
' strings. The constructor builds the controls through InitializeComponent, and Dispose releases
' the component container before the base form cleans itself up.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class custForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent must run first, because each WithEvents field gets its Handles-clause
    ''' handlers attached only when a control is assigned to it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only on explicit disposal, not from the finalizer path, and
        ' the Nothing check covers a form whose container was never created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on both paths so the base Form always releases its window handle and child
        ' controls.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Assigning a control to a WithEvents field attaches this class's Handles handlers for it, and
    ''' reassigning the field detaches them from the old control.
    ''' </summary>
    Friend WithEvents key15 As System.Windows.Forms.Label
    Friend WithEvents key14 As System.Windows.Forms.Label
    Friend WithEvents key10 As System.Windows.Forms.Label
    Friend WithEvents key9 As System.Windows.Forms.Label
    Friend WithEvents key2 As System.Windows.Forms.Label
    Friend WithEvents key22 As System.Windows.Forms.Label
    Friend WithEvents key3 As System.Windows.Forms.Label
    Friend WithEvents key24 As System.Windows.Forms.Label
    Friend WithEvents key26 As System.Windows.Forms.Label
    Friend WithEvents key21 As System.Windows.Forms.Label
    Friend WithEvents key8 As System.Windows.Forms.Label
    Friend WithEvents key25 As System.Windows.Forms.Label
    Friend WithEvents key7 As System.Windows.Forms.Label
    Friend WithEvents key20 As System.Windows.Forms.Label
    Friend WithEvents key6 As System.Windows.Forms.Label
    Friend WithEvents key4 As System.Windows.Forms.Label
    Friend WithEvents key19 As System.Windows.Forms.Label
    Friend WithEvents key18 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents key1 As System.Windows.Forms.Label
    Friend WithEvents Spacekey1 As System.Windows.Forms.Label
    Friend WithEvents key5 As System.Windows.Forms.Label
    Friend WithEvents key17 As System.Windows.Forms.Label
    Friend WithEvents key23 As System.Windows.Forms.Label
    Friend WithEvents capskey As System.Windows.Forms.Label
    Friend WithEvents Nkey3 As System.Windows.Forms.Label
    Friend WithEvents Nkey2 As System.Windows.Forms.Label
    Friend WithEvents Nkey1 As System.Windows.Forms.Label
    Friend WithEvents Nkey6 As System.Windows.Forms.Label
    Friend WithEvents Nkey5 As System.Windows.Forms.Label
    Friend WithEvents Nkey4 As System.Windows.Forms.Label
    Friend WithEvents Nkey9 As System.Windows.Forms.Label
    Friend WithEvents Nkey8 As System.Windows.Forms.Label
    Friend WithEvents Nkey7 As System.Windows.Forms.Label
    Friend WithEvents backkey As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Nkey0 As System.Windows.Forms.Label
    Friend WithEvents butPanel As System.Windows.Forms.Panel
    Friend WithEvents hiddenTextBox As System.Windows.Forms.TextBox
    Friend WithEvents KeyBdBut As System.Windows.Forms.Button
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so its handler can change these labels
    ''' without marshalling.
    ''' </summary>
    Friend WithEvents Timerscroll As System.Windows.Forms.Timer

    ''' <summary>
    ''' Class-level Dim fields are Private and start as Nothing or 0 until code sets them.
    ''' </summary>
    Dim pkey As String
    Dim lastselected As Integer
    Dim rf As Integer
    Dim repeat As Integer
    Dim keyPressed As String

    Dim retotaltags As Integer
    Dim starttag As Integer
    Dim pag As Integer
    Dim start As Integer
    ''' <summary>
    ''' New on the Color structure yields the default value, which equals Color.Empty rather than
    ''' any named color.
    ''' </summary>
    Dim z As New System.Drawing.Color

End Class
