' A Windows Forms dialog holds check boxes, tree views and tab pages for alarm outputs, plus
' buttons and status-strip labels, all reached through WithEvents fields. It also keeps two sets
' of eight Boolean flags, one set for alarm inputs and one for alarm outputs. The constructor
' builds the layout through InitializeComponent, and Dispose releases the component container
' before handing off to the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FormSetup_Alarm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods with Handles clauses receive these controls' events.
    ''' </summary>
    Friend WithEvents CheckBoxAL_OUT_4 As CheckBox
    Friend WithEvents AL_OUT_5 As TabPage
    Friend WithEvents TreeViewAL_OUT_5 As TreeView
    Friend WithEvents CheckBoxAL_OUT_5 As CheckBox
    Friend WithEvents AL_OUT_6 As TabPage
    Friend WithEvents TreeViewAL_OUT_6 As TreeView
    Friend WithEvents CheckBoxAL_OUT_6 As CheckBox
    Friend WithEvents AL_OUT_7 As TabPage
    Friend WithEvents TreeViewAL_OUT_7 As TreeView
    Friend WithEvents CheckBoxAL_OUT_7 As CheckBox
    Friend WithEvents AL_OUT_8 As TabPage
    Friend WithEvents TreeViewAL_OUT_8 As TreeView
    Friend WithEvents CheckBoxAL_OUT_8 As CheckBox
    Friend WithEvents CheckBox_OUT As CheckBox
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents TreeView_OUT_Net As TreeView
    Friend WithEvents StatusStrip2 As StatusStrip
    Friend WithEvents Label4 As ToolStripStatusLabel
    Friend WithEvents Label5 As ToolStripStatusLabel
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Button8 As Button

    ''' <summary>
    ''' Each flag is set to False by its field initializer, which runs before the constructor body.
    ''' </summary>
    Dim fg_AL_IN_1 As Boolean = False
    Dim fg_AL_IN_2 As Boolean = False
    Dim fg_AL_IN_3 As Boolean = False
    Dim fg_AL_IN_4 As Boolean = False
    Dim fg_AL_IN_5 As Boolean = False
    Dim fg_AL_IN_6 As Boolean = False
    Dim fg_AL_IN_7 As Boolean = False
    Dim fg_AL_IN_8 As Boolean = False

    Dim fg_AL_OUT_1 As Boolean = False
    Dim fg_AL_OUT_2 As Boolean = False
    Dim fg_AL_OUT_3 As Boolean = False
    Dim fg_AL_OUT_4 As Boolean = False
    Dim fg_AL_OUT_5 As Boolean = False
    Dim fg_AL_OUT_6 As Boolean = False
    Dim fg_AL_OUT_7 As Boolean = False
    Dim fg_AL_OUT_8 As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if disposing the container throws.
        Try
            ' When disposing is False, the call comes from finalization, so managed components are
            ' left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
