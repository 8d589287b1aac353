#Region " Imports "

Imports System
Imports System.Globalization.CultureInfo
Imports System.Drawing
Imports System.Math
Imports Microsoft.Win32
Imports RareFind.DigitalDocumentCreation
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports C1.Win.C1Spell


Imports System.Threading.Thread

Imports System.Drawing.Color

#End Region

#Region " Types "

Partial Public Class pointForm
    Inherits System.Windows.Forms.Form

#Region "Window controls"

#End Region


End Class

#End Region
