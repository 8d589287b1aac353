' Stand-in for RareFind.DigitalDocumentCreation (the Graphics export component), which can't be
' had here. Nothing in the program calls it; it only holds the properties that the designers set.
Imports System.ComponentModel
Imports System.IO

Namespace RareFind.DigitalDocumentCreation

    Public Enum DocumentFormats
        Excel
        PDF
    End Enum

    Public Class DocumentProperties
    End Class
    Public Class ImageProperties
    End Class
    Public Class PageInfo
    End Class
    Public Class SaveProperties
    End Class

    Namespace WordDocument
        Public Class DocOutputAccuracy
        End Class
    End Namespace
    Namespace ExcelDocument
        Public Class CellProperties
        End Class
        Public Class ObjectProperties
        End Class
        Public Class SheetProperties
        End Class
    End Namespace
    Namespace HTMLDocument
        Public Class HTMLJavaScript
        End Class
        Public Class HTMLPageNavigation
        End Class
        Public Class HTMLPages
        End Class
        Public Class HTMLStyleSheet
        End Class
    End Namespace
    Namespace Images
        Public Class ImageProperties
        End Class
    End Namespace
    Namespace PDFDocument
        Public Class PDFCompression
        End Class
        Public Class PDFDocumentSecurity
        End Class
        Public Class PDFFontEmbedding
        End Class
        Public Class PDFSlideShow
        End Class
        Public Class PDFViewerPreferences
        End Class
    End Namespace
    Namespace XMLDocument
        Public Class XMLProperties
        End Class
    End Namespace

    Public Class DocSettings
        Public Property DocumentInfo As DocumentProperties
        Public Property GraphicDataInBinary As Boolean
        Public Property Image As ImageProperties
        Public Property OutputAccuracy As WordDocument.DocOutputAccuracy
        Public Property PageProperties As PageInfo
        Public Property Save As SaveProperties
    End Class

    Public Class ExcelSettings
        Public Property Cells As ExcelDocument.CellProperties
        Public Property Objects As ExcelDocument.ObjectProperties
        Public Property PageProperties As PageInfo
        Public Property Save As SaveProperties
        Public Property Sheets As ExcelDocument.SheetProperties
    End Class

    Public Class HTMLSettings
        Public Property DocumentInfo As DocumentProperties
        Public Property GenerateIndexPage As Boolean
        Public Property Image As ImageProperties
        Public Property ImageFolder As String
        Public Property JavaScript As HTMLDocument.HTMLJavaScript
        Public Property Navigator As HTMLDocument.HTMLPageNavigation
        Public Property PageProperties As PageInfo
        Public Property Pages As HTMLDocument.HTMLPages
        Public Property Save As SaveProperties
        Public Property StyleSheet As HTMLDocument.HTMLStyleSheet
    End Class

    Public Class ImageSettings
        Public Property ImageAttributes As Images.ImageProperties
        Public Property PageProperties As PageInfo
        Public Property Save As SaveProperties
    End Class

    Public Class PDFSettings
        Public Property Compression As PDFDocument.PDFCompression
        Public Property DocumentInfo As DocumentProperties
        Public Property DocumentSecurity As PDFDocument.PDFDocumentSecurity
        Public Property FontEmbedding As PDFDocument.PDFFontEmbedding
        Public Property Image As ImageProperties
        Public Property PageProperties As PageInfo
        Public Property Save As SaveProperties
        Public Property SlideShow As PDFDocument.PDFSlideShow
        Public Property ViewerPreferences As PDFDocument.PDFViewerPreferences
    End Class

    Public Class XMLSettings
        Public Property PageProperties As PageInfo
        Public Property Save As SaveProperties
        Public Property XMLSettings As XMLDocument.XMLProperties
    End Class

    Public Class Graphics
        Inherits Component

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public ReadOnly Property DOCProperties As New DocSettings
        Public ReadOnly Property ExcelProperties As New ExcelSettings
        Public ReadOnly Property HTMLProperties As New HTMLSettings
        Public ReadOnly Property ImageProperties As New ImageSettings
        Public ReadOnly Property PDFProperties As New PDFSettings
        Public ReadOnly Property XMLProperties As New XMLSettings
        Public Property LicenseKey As String
        Public Property OutputToStream As Boolean
        Public Property SelectedFormat As DocumentFormats
        Public Property ShowProgressDialog As Boolean
        Public Property ShowPropertiesDialog As Boolean
        Public Property SilentMode As Boolean
        Public Property UserStream As Stream
    End Class

End Namespace
