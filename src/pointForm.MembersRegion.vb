Imports VB = Microsoft.VisualBasic
Imports System
Imports System.windows.forms
Imports System.text
Imports Microsoft.VisualBasic.PowerPacks.Printing.Compatibility.VB6
Imports System.Drawing.Text
Partial Public Class pointForm
    Inherits System.Windows.Forms.Form

#Region "    Members"
#End Region

End Class
