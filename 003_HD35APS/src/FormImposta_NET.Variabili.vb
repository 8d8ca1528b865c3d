Imports System.IO.Ports
Imports System.Data.SqlClient
Partial Public Class FormImposta_NET
    Inherits System.Windows.Forms.Form

    'Dichiarazione richiesta da Progettazione Windows Form

    ' per evitare che venga svuotata la combobox durante l'inizializzazione del form
    Private fg_load As Boolean = True

    ''' <summary>
    ''' Bounds of -1 create empty arrays rather than Nothing, so Length is 0 and loops run zero
    ''' times before any control is added.
    ''' </summary>
    Public TxtBox(-1) As TextBox
    Public ChkBox(-1) As CheckBox
    Public ChkBox1(-1) As CheckBox
    Public Pan1(-1) As Panel
    Public Rbutt1(-1) As RadioButton
    Public Rbutt2(-1) As RadioButton
    Public Rbutt3(-1) As RadioButton

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose, not from the finalizer.
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

End Class
