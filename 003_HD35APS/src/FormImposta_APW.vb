' Declares the controls that make up the FormImposta_APW window, along with a few private fields
' for the rest of this partial class. The DesignerGenerated attribute marks this part as owned by
' the Windows Forms Designer, so hand edits to the control declarations may be lost when the
' designer regenerates it. The components container is what the designer uses to track and dispose
' non-visual components. Every field here starts as Nothing, False or empty until other code of
' the class assigns it.
Imports System.IO.Ports
Imports System.Threading
Imports System.ComponentModel

Imports System.Net.Sockets
Imports System.Security.Permissions
Imports System.Runtime.InteropServices
Imports System.Runtime.CompilerServices
Imports HD_35AP_tools_N
Imports MySql.Data.MySqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormImposta_APW
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' WithEvents lets any method in the class bind to these controls' events with a Handles
    ''' clause. Assigning a new control to one of these fields unhooks the handlers from the old
    ''' control and hooks them to the new one.
    ''' </summary>
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label6A As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label10A As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Label11A As System.Windows.Forms.Label
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label7A As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Panel18 As System.Windows.Forms.Panel
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label12A As System.Windows.Forms.Label
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents Label48 As System.Windows.Forms.Label
    ''' <summary>
    ''' From here on, types are written without their namespace. They resolve only through a
    ''' project-level import of System.Windows.Forms, because this file's own Imports do not include
    ''' it.
    ''' </summary>
    Friend WithEvents DateTimePicker13 As DateTimePicker
    Friend WithEvents DateTimePicker14 As DateTimePicker
    Friend WithEvents DateTimePicker15 As DateTimePicker
    Friend WithEvents DateTimePicker16 As DateTimePicker
    Friend WithEvents Button40 As Button
    Friend WithEvents Label111 As Label
    Friend WithEvents Label112 As Label
    Friend WithEvents PictureBox71 As PictureBox
    Friend WithEvents GroupBox15 As GroupBox
    Friend WithEvents Button41 As Button
    Friend WithEvents Label113 As Label
    Friend WithEvents DateTimePicker17 As DateTimePicker
    Friend WithEvents DateTimePicker18 As DateTimePicker
    Friend WithEvents GroupBox16 As GroupBox
    Friend WithEvents CheckBox6 As CheckBox
    Friend WithEvents Label114 As Label
    Friend WithEvents ComboBox5 As ComboBox
    Friend WithEvents Label115 As Label
    Friend WithEvents Button42 As Button
    Friend WithEvents PictureBox72 As PictureBox
    ''' <summary>
    ''' Label17A_B breaks the plain LabelNN naming used above, so search for it by its exact name
    ''' when tracing where it is used.
    ''' </summary>
    Friend WithEvents Label17A_B As Label

    ' TEXTBOX VERDI 

    ' TEXTBOX GIALLI

    ' DISCOVERY BUTTON

    Private nonNumberEntered As Boolean
    ''' <summary>
    ''' These ReadOnly fields have no initializer, so only a constructor of this class can set them.
    ''' If none does, the Boolean stays False and both strings stay Nothing for the form's whole
    ''' lifetime.
    ''' </summary>
    Private ReadOnly nonNumberPinSim As Boolean
    Private ReadOnly dest_SMS_Test As String
    ''' <summary>
    ''' A Nothing string joins as empty with the &amp; operator, but calling a member such as Trim
    ''' or Length on it throws NullReferenceException.
    ''' </summary>
    Private ReadOnly dest_EMAIL_Test As String


End Class
