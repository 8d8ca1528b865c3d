' Gives the MDI parent form one process-wide wait handle that threads can block on or be released
' by.
Imports MigraDoc.DocumentObjectModel
Imports MigraDoc.DocumentObjectModel.Styles
Imports MigraDoc.Rendering
Imports MigraDoc.RtfRendering
Imports System.Drawing.Printing
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports Microsoft.Reporting.WinForms
Imports MySql.Data.MySqlClient
Imports MailKit
Imports System.Data.SqlClient
Imports System.Web.UI.WebControls
Imports itext


Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Constructed signaled, so WaitOne returns immediately until Reset is called; being Shared,
    ''' every form instance uses this same event.
    ''' </summary>
    Private Shared Event1 As New System.Threading.ManualResetEvent(True)

End Class
