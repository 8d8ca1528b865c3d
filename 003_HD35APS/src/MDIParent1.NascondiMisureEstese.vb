' Adds one general method to the MDIParent1 form; its body is empty, so any call returns at once
' without changing the form.
Imports System
Imports System.Data.SqlClient
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Math
Imports System.Drawing.Printing
Imports ZedGraph
Imports System.Web.HttpUtility
Imports MySql.Data.MySqlClient
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports iTextSharp.text.html
Imports PdfSharp.Drawing
Imports PdfSharp.Pdf


Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form


#Region "Metodi Generali"
    ''' <summary>
    ''' Either value of fg_nascondi gives the same result, because the flag is never read.
    ''' </summary>
    Private Sub NascondiMisureEstese(ByVal fg_nascondi As Boolean)
    End Sub
#End Region

End Class
