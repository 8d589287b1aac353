' Wraps a parallel printer port as a write-only text stream. lptPort1 lazily creates one shared
' printer object for LPT1. Open gets a Win32 handle for the port name and layers a FileStream and
' StreamWriter over it, and Write and WriteLine send text through that writer. Open must run
' before any write. pointForm's lpt1label is shown from the start of Open and hidden again by
' Close.
Imports System.IO
Imports Microsoft.Win32.SafeHandles

Module LPTPortPrinterModule

    Public Const LPT1 = "LPT1"
    Public Const LPT2 = "LPT2"

    Private Declare Auto Function CreateFile Lib "kernel32.dll" (ByVal lpFileName As String, ByVal dwDesiredAccess As Integer, ByVal dwShareMode As Integer, ByVal securityAttrs As Integer, ByVal dwCreationDisposition As Integer, ByVal dwFlagsAndAttributes As Integer, ByVal hTemplateFile As IntPtr) As SafeFileHandle

    ''' <summary>
    ''' Backs lptPort1 and stays Nothing until its first call.
    ''' </summary>
    Private lptport1obj As LPTPortPrinter = Nothing

    ''' <summary>
    ''' Every call returns the same LPT1 object, so a Port change made through one caller applies to
    ''' all of them.
    ''' </summary>
    Public Function lptPort1() As LPTPortPrinter
        If lptport1obj Is Nothing Then
            lptport1obj = New LPTPortPrinter(LPT1)
        End If
        Return lptport1obj
    End Function

    Class LPTPortPrinter

        Private LPTPort As String
        Private PortIsOpen As Boolean
        Private MyFileHandle As SafeFileHandle
        Private MyStreamWriter As StreamWriter

        Sub New(ByVal LPTPort As String)
            Me.LPTPort = LPTPort
        End Sub

        Public Sub Open()
            pointForm.lpt1label.Visible = True
            ' DoEvents lets the label repaint before the port open is attempted.
            System.Windows.Forms.Application.DoEvents()

            ' On any failure the user may retry. Retry goes back to opening the port, and
            ' Cancel leaves the port not open.
            On Error GoTo L0
            ' Reopening closes the current writer first, so the earlier handle isn't left open.
            If PortIsOpen Then Me.Close()
L1:
            ' Requests write access (GENERIC_WRITE) with share mode 0, so no other handle can
            ' share the port while it is open. Disposition 2 is CREATE_ALWAYS.
            MyFileHandle = CreateFile(LPTPort, &H40000000, 0, 0, 2, 0, IntPtr.Zero)
            Dim MyFileStream As New FileStream(MyFileHandle, FileAccess.Write)
            MyStreamWriter = New StreamWriter(MyFileStream)
            PortIsOpen = True
            Exit Sub
L0:
            If MsgBox(" No Docket Printer was found or is not turned on or set up " & Chr(13) &
                  "Press RETRY if it can be fixed. ", MsgBoxStyle.Question + MsgBoxStyle.Critical + MsgBoxStyle.RetryCancel, "Print Error") = MsgBoxResult.Retry Then Resume L1

        End Sub

        Public Property Port() As String
            Get
                Return LPTPort
            End Get
            Set(ByVal value As String)
                LPTPort = value
            End Set
        End Property

        Public Sub Close()

            ' Resume Next lets Close run even when Open never succeeded and the writer is Nothing,
            ' and it still clears the flag and hides the label.
            On Error Resume Next
            MyStreamWriter.Close()
            PortIsOpen = False
            pointForm.lpt1label.Visible = False
        End Sub

        Sub Write(ByVal Str As String)
            ' Ends the text with a bare carriage return and no line feed, unlike WriteLine, which
            ' uses the writer's own newline.
            MyStreamWriter.Write(Str & Chr(13))
        End Sub

        Sub WriteLine(ByVal Str As String)
            MyStreamWriter.WriteLine(Str)
        End Sub


    End Class


End Module
