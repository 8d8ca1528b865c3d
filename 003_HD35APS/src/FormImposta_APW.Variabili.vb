' Partial form class that declares the form's public control arrays, each starting empty, along
' with its constructor and Dispose override.
Imports System.Net.NetworkInformation
Imports System.Net.Sockets


Partial Public Class FormImposta_APW
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Initialised to {} rather than Nothing, so Length is 0 and a For Each over any array runs
    ''' zero times instead of throwing before it is filled.
    ''' </summary>
    Public picturebox_1() As PictureBox = {}
    Public picturebox_3() As PictureBox = {}
    Public lab_1() As Label = {}
    Public lab_status_1() As Label = {}
    Public panel_1() As Panel = {}
    Public picturebox_2() As PictureBox = {}
    Public picturebox_4() As PictureBox = {}
    Public lab_2() As Label = {}
    Public lab_status_2() As Label = {}
    Public panel_2() As Panel = {}
    Public butt_connetti() As System.Windows.Forms.Button = {}
    Public butt_elimina() As System.Windows.Forms.Button = {}
    Public butt_discovery_connetti() As System.Windows.Forms.Button = {}
    Public butt_discovery_elimina() As System.Windows.Forms.Button = {}

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are disposed only on an explicit Dispose call and only when the container
        ' exists; a finalizer call passes False.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on every path so the base Form still releases its own resources.
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form

End Class
