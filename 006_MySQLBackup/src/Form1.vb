' Declares the private working state and the control references of a Windows Forms window built on
' the MySQL client types. No logic runs here. Class-level Dim fields are Private and start as
' Nothing, False or an empty string-free Nothing until code assigns them. Each control is a Friend
' WithEvents field, so any handler that names it in a Handles clause is attached when the field is
' assigned and detached when it is replaced.
Imports MySql.Data.MySqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Properties"

    ''' <summary>
    ''' Private to the form like every Dim field in this class; Nothing until assigned, so string
    ''' concatenation treats it as empty while comparisons against it need care.
    ''' </summary>
    Dim _versionSwitch As String
    ''' <summary>
    ''' Paired with the field below as two separate string slots, both Nothing until set.
    ''' </summary>
    Dim estensione_temporanea As String
    Dim estensione_finale As String
    ''' <summary>
    ''' A DataSet can hold several DataTables at once, so the same instance can keep results from
    ''' more than one query until it is cleared or replaced.
    ''' </summary>
    Dim data_set As System.Data.DataSet
    ''' <summary>
    ''' Process arrays stay Nothing until assigned; reading Length or looping over them before that
    ''' throws a NullReferenceException.
    ''' </summary>
    Dim _ownProcesses() As System.Diagnostics.Process
    Dim myProcess() As System.Diagnostics.Process
    ''' <summary>
    ''' The adapter and the command builder below are meant to be used together: a
    ''' MySqlCommandBuilder generates INSERT, UPDATE and DELETE commands from the adapter's
    ''' SelectCommand, and that select must return a primary or unique key for update and delete
    ''' commands to be produced.
    ''' </summary>
    Dim _mySqlAdapter As MySqlDataAdapter
    Dim _commandBuilder As MySqlCommandBuilder
    ''' <summary>
    ''' Holds several file names at once, matching the shape of a file dialog's multi-selection
    ''' result.
    ''' </summary>
    Dim _saveDialogFiles() As String

    ''' <summary>
    ''' Both flags start as False because Boolean fields default to False.
    ''' </summary>
    Dim fg_load As Boolean
    Dim fg_change As Boolean
    Dim nomeSessione As String
    ''' <summary>
    ''' The two strings below start as Nothing, not as empty strings, until code writes them.
    ''' </summary>
    Dim plainText As String
    Dim cipherText As String

    ''' <summary>
    ''' The generic lists are declared but not created here, so calling Add before assigning a New
    ''' list throws a NullReferenceException.
    ''' </summary>
    Dim listDB As System.Collections.Generic.List(Of String)
    Dim listTABLES As System.Collections.Generic.List(Of String)


#End Region

    'Necessario per Progettazione Windows Form.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Designer-managed control fields follow; because they are WithEvents, assigning a new
    ''' instance to one moves its Handles-bound event handlers to that new instance.
    ''' </summary>
    Friend WithEvents Panel1B As System.Windows.Forms.Panel
    Friend WithEvents NumericUpDown1B_1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TextBox1B_3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1B_2 As System.Windows.Forms.TextBox
    Friend WithEvents Label1B_5 As System.Windows.Forms.Label
    Friend WithEvents Label1B_4 As System.Windows.Forms.Label
    Friend WithEvents Label1B_3 As System.Windows.Forms.Label
    Friend WithEvents TextBox1B_1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1B_2 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1B_1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1B_1 As System.Windows.Forms.Label
    Friend WithEvents Panel30 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1B_1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1B As System.Windows.Forms.Label
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Panel8A As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label8A As System.Windows.Forms.Label
    Friend WithEvents PictureBox8A As System.Windows.Forms.PictureBox
    Friend WithEvents Panel7A As System.Windows.Forms.Panel
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label7A As System.Windows.Forms.Label
    Friend WithEvents PictureBox7A As System.Windows.Forms.PictureBox
    Friend WithEvents Panel6A As System.Windows.Forms.Panel
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents Label6A As System.Windows.Forms.Label
    Friend WithEvents PictureBox6A As System.Windows.Forms.PictureBox
    Friend WithEvents Panel5A As System.Windows.Forms.Panel
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label5A As System.Windows.Forms.Label
    Friend WithEvents PictureBox5A As System.Windows.Forms.PictureBox
    Friend WithEvents Panel4A As System.Windows.Forms.Panel
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label4A As System.Windows.Forms.Label
    Friend WithEvents PictureBox4A As System.Windows.Forms.PictureBox
    Friend WithEvents Panel3A As System.Windows.Forms.Panel
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label3A As System.Windows.Forms.Label
    Friend WithEvents PictureBox3A As System.Windows.Forms.PictureBox
    Friend WithEvents Panel2A As System.Windows.Forms.Panel
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label2A As System.Windows.Forms.Label
    Friend WithEvents PictureBox2A As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1A As System.Windows.Forms.Panel
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label1A As System.Windows.Forms.Label
    Friend WithEvents PictureBox1A As System.Windows.Forms.PictureBox
    Friend WithEvents bt_connect As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel2B As System.Windows.Forms.Panel
    Friend WithEvents bt_restore As System.Windows.Forms.Button
    Friend WithEvents bt_backup As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2B_1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label2B As System.Windows.Forms.Label
    Friend WithEvents Panel3B As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PictureBox3B_1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label3B As System.Windows.Forms.Label
    Friend WithEvents TextBox1B_4 As System.Windows.Forms.TextBox
    Friend WithEvents Label1B_6 As System.Windows.Forms.Label
    ''' <summary>
    ''' A CheckBox fires CheckedChanged both on user clicks and when code sets Checked, so any
    ''' handler reacting to it also runs for programmatic changes.
    ''' </summary>
    Friend WithEvents SelectAllCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Button1B_1 As System.Windows.Forms.Button
    Friend WithEvents Label2B_1 As System.Windows.Forms.Label
    ''' <summary>
    ''' System.Windows.Forms.Timer raises Tick on the UI thread, so Tick handlers for this timer and
    ''' the two below can update controls directly, but long work inside them freezes the window.
    ''' </summary>
    Friend WithEvents Timer_polling_backup As System.Windows.Forms.Timer
    ''' <summary>
    ''' OpenFileDialog returns the chosen path only when ShowDialog returns DialogResult.OK;
    ''' otherwise FileName keeps its earlier value.
    ''' </summary>
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Timer_polling_ripristino As System.Windows.Forms.Timer
    ''' <summary>
    ''' FolderBrowserDialog exposes the picked folder through SelectedPath after an OK result.
    ''' </summary>
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    ''' <summary>
    ''' Four DateTimePickers follow; each always holds a value, so there is no empty date unless
    ''' ShowCheckBox is used and Checked is read.
    ''' </summary>
    Friend WithEvents DateTimePicker2B_1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker2B_2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2B_3 As System.Windows.Forms.Label
    Friend WithEvents Label2B_2 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker2B_4 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker2B_3 As System.Windows.Forms.DateTimePicker
    ''' <summary>
    ''' RadioButtons that share the same parent container uncheck one another automatically, so at
    ''' most one of these three is checked within a container.
    ''' </summary>
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' ColumnHeaders appear only while the ListView is in Details view; subitems fill them in
    ''' column order.
    ''' </summary>
    Friend WithEvents ListView2B_2 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader2B_3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2B_4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents bt_3B_1 As System.Windows.Forms.Button
    Friend WithEvents bt_3B_4 As System.Windows.Forms.Button
    Friend WithEvents Label3B_3 As System.Windows.Forms.Label
    Friend WithEvents bt_3B_3 As System.Windows.Forms.Button
    Friend WithEvents Label3B_1 As System.Windows.Forms.Label
    Friend WithEvents bt_3B_2 As System.Windows.Forms.Button
    ''' <summary>
    ''' A ToolStripStatusLabel lives in a StatusStrip's Items collection rather than in the form's
    ''' Controls collection.
    ''' </summary>
    Friend WithEvents MySQL_status As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    ''' <summary>
    ''' ListView items show images from an ImageList by ImageIndex or ImageKey, so reordering or
    ''' removing images changes what existing items display.
    ''' </summary>
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ListView3B_1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListView3B_2 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListView2B_1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader2B_1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2B_2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label2B_4 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox2B_1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3B_2 As System.Windows.Forms.Label
    Friend WithEvents Panel4B As System.Windows.Forms.Panel
    Friend WithEvents ListView4B_1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label4B As System.Windows.Forms.Label
    ''' <summary>
    ''' A third UI-thread timer; it does nothing until Enabled is set or Start is called, and it
    ''' keeps firing until stopped.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    ''' <summary>
    ''' Declared after the other controls, like the text box and label below, which affects only
    ''' declaration order and not layout.
    ''' </summary>
    Friend WithEvents Button1B_2 As System.Windows.Forms.Button
    Friend WithEvents TextBox1B_5 As System.Windows.Forms.TextBox
    Friend WithEvents Label1B_7 As System.Windows.Forms.Label

End Class
