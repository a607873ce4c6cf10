Imports System.data.OleDb
Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.io
Imports System.Resources

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Controls and components are declared WithEvents so Handles clauses can bind to them.
    ''' Assigning a new object to such a field moves those handlers to the new object automatically.
    ''' </summary>
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Button13 As System.Windows.Forms.Button
    ''' <summary>
    ''' Asiat1 is the data set behind the entry fields. InitializeComponent binds the Text of
    ''' TextBox1, TextBox2, TextBox3, TextBox4, TextBox5 and TextBox8 to the Personal columns
    ''' Hakusana, Linkki, Rivi2, Rivi3, Muistio and Kuva with OnPropertyChanged, so each keystroke
    ''' is written into the current row at once. Its locale is fi-FI, the culture its tables use
    ''' when sorting and comparing strings.
    ''' </summary>
    Friend WithEvents Asiat1 As Asiat
    ''' <summary>
    ''' Button20 sits at the same spot and size in GroupBox4 as Button19. Button19 is added to the
    ''' group first, so it lies above Button20 in the z-order, and Button20 can be seen only while
    ''' Button19 is hidden.
    ''' </summary>
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    ''' <summary>
    ''' The select, insert, update and delete commands all run on this one connection. During Fill
    ''' and Update the adapter opens it if it is closed and closes it again afterwards.
    ''' </summary>
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Button21 As System.Windows.Forms.Button
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button18 As System.Windows.Forms.Button
    ''' <summary>
    ''' LinkLabel1 starts with empty text and has no binding to Linkki, so its text changes only
    ''' when code sets it.
    ''' </summary>
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ButOffOik As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    ''' <summary>
    ''' TextBox7 is read-only and hidden at start, and it lies over parts of Frame4 and Frame3. It
    ''' was added to the form first, so it sits on top of both when it is made visible.
    ''' </summary>
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents ButKuva As System.Windows.Forms.Button
    Friend WithEvents Button22 As System.Windows.Forms.Button
    ''' <summary>
    ''' Alkukuvate, PictureBox1 and TextBox5 share the rectangle at (41,187), 400 by 160. Alkukuvate
    ''' was added to the form before the other two and so lies above them, which keeps the note box
    ''' covered while Alkukuvate is visible.
    ''' </summary>
    Friend WithEvents Alkukuvate As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    ''' <summary>
    ''' TextBox1 edits Hakusana, the only column the update and delete commands use to find a row.
    ''' Two rows with the same Hakusana are therefore changed or removed together.
    ''' </summary>
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents ButOn As System.Windows.Forms.Button
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ButVasTulosta As System.Windows.Forms.Button
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents ButVasOff As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ButLisääLinkki As System.Windows.Forms.Button
    Friend WithEvents ButLopeta As System.Windows.Forms.Button
    Friend WithEvents ButTulosta As System.Windows.Forms.Button
    Friend WithEvents ButPoistaAsia As System.Windows.Forms.Button
    Friend WithEvents ButTallenna As System.Windows.Forms.Button
    Friend WithEvents MenuItem10 As System.Windows.Forms.MenuItem
    Friend WithEvents ButLisääAsia As System.Windows.Forms.Button
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents ButSiirry As System.Windows.Forms.Button
    Friend WithEvents ButEtsi As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents MenuItem9 As System.Windows.Forms.MenuItem
    Friend WithEvents Button23 As System.Windows.Forms.Button
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents PrintDocument2 As System.Drawing.Printing.PrintDocument
    Friend WithEvents Button24 As System.Windows.Forms.Button
    Friend WithEvents Button16 As System.Windows.Forms.Button
    ''' <summary>
    ''' TextBox8 is hidden but still bound to Kuva, so setting its Text stores the value in the
    ''' current row without showing it.
    ''' </summary>
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents MenuItem11 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' The table mapping renames the provider's default source table "Table" to the DataTable
    ''' "Personal", the name the bindings use. Each of the six column mappings keeps the column's
    ''' own name.
    ''' </summary>
    Friend WithEvents OleDbDataAdapter1 As System.Data.OleDb.OleDbDataAdapter
    ''' <summary>
    ''' The select has no ORDER BY, so the row order after Fill is whatever the provider returns.
    ''' </summary>
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    ''' <summary>
    ''' PictureBox1 starts hidden, so on load Alkukuvate fills the shared rectangle. StretchImage
    ''' forces any image to 400 by 160 whatever its proportions.
    ''' </summary>
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    ''' <summary>
    ''' ToolTip1 is the only object built with the components container, so components.Dispose in
    ''' Dispose releases it.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' OLE DB binds the ? markers by position, not by name, so the six parameters must stay in the
    ''' same order as the column list. Each one reads its value from the source column named last in
    ''' its constructor.
    ''' </summary>
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents MenuItem12 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' The seventh parameter reads the Original version of Hakusana, so a row whose keyword was
    ''' edited is still found by its old value. For example, changing "auto" to "bil" runs SET
    ''' Hakusana = 'bil' ... WHERE Hakusana = 'auto'. If no row matches, the adapter raises
    ''' DBConcurrencyException.
    ''' </summary>
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    ''' <summary>
    ''' Like the update, the delete matches only on the original Hakusana, so it removes every
    ''' stored row with that keyword.
    ''' </summary>
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents Label20 As System.Windows.Forms.Label
    ''' <summary>
    ''' String fields start as Nothing until assigned. Calling a method on one before then throws
    ''' NullReferenceException.
    ''' </summary>
    Private paiva As String
    Private etsilippu As String
    ''' <summary>
    ''' Integer fields start at 0 until assigned.
    ''' </summary>
    Private tallvarmistus1 As Integer
    Private tallvarmistus2 As Integer
    Private tallvarmistus3 As Integer
    Private tallvarmistus4 As Integer
    Private tallvarmistus5 As Integer
    Private kunnossa As Integer
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    ''' <summary>
    ''' Label8 is Public rather than Friend, so code outside this assembly can reach it too.
    ''' </summary>
    Public WithEvents Label8 As System.Windows.Forms.Label
    Private Omakuva As String
    ''' <summary>
    ''' A Short holds only -32768 to 32767. With VB's default overflow checking, arithmetic that
    ''' goes past that range throws OverflowException instead of wrapping.
    ''' </summary>
    Private maara As Short
    Private Nimi As String
    Private Kood As String
    Private laskin As Integer
    ''' <summary>
    ''' Dim at class level declares a Private field, the same as the Private declarations above.
    ''' </summary>
    Dim paikkabox2 As Integer
    ''' <summary>
    ''' This two-dimensional array has no bounds, so it stays Nothing until a ReDim gives it some.
    ''' Indexing it before then throws NullReferenceException.
    ''' </summary>
    Dim kohtabox2(,) As String
    Dim paikkabox3 As Integer
    Dim kuvakoko As Integer
    ''' <summary>
    ''' This array also has no bounds and is Nothing until a ReDim sizes it. A ReDim without
    ''' Preserve discards any earlier contents.
    ''' </summary>
    Dim kohtabox3(,) As String
    Dim kumpikuva As Integer
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The captions do not follow the names: CheckBox3 reads "2. rivi" and CheckBox2 reads "3.
    ''' rivi". Match these boxes to search areas by caption, not by number.
    ''' </summary>
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' MainMenu1 becomes the form's Menu. Within each parent the Index values run from 0 upward and
    ''' set the order in which items appear.
    ''' </summary>
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents Tiedosto As System.Windows.Forms.MenuItem
    Friend WithEvents Tietoja As System.Windows.Forms.MenuItem
    Friend WithEvents Apuohjelmat As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' InitializeComponent assigns this Container before creating any control, because the ToolTip1
    ''' constructor takes it in order to register itself.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' This field is created once per form instance, not once per print.
    ''' </summary>
    Private printPageSettings As New PageSettings
    Private StringToPrint As String
    Private PrintFont As New Font("Arial", 10)

    ''' <summary>
    ''' Until InitializeComponent returns, every WithEvents control field is Nothing. No constructor
    ''' code may touch a control before that call.
    ''' </summary>
    Public Sub New()
        ' MyBase.New must be the first statement in a VB constructor. The field initializers
        ' (printPageSettings, PrintFont) run right after it, so both objects already exist when
        ' InitializeComponent runs.
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' When disposing is False the call comes from the finalizer, so other managed objects must not
    ''' be touched. That is why components is disposed only when disposing is True.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components stays Nothing if no container was ever assigned. The check avoids a
        ' NullReferenceException in that case.
        If disposing AndAlso Not (components Is Nothing) Then
            components.Dispose()
        End If
        ' The base Dispose runs whether disposing is True or False, so the Form always releases
        ' its own window resources.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.Alkukuvate = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Button9 = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.ButLisääLinkki = New System.Windows.Forms.Button
        Me.Button16 = New System.Windows.Forms.Button
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.ButSiirry = New System.Windows.Forms.Button
        Me.Button8 = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.ButLisääAsia = New System.Windows.Forms.Button
        Me.ButTallenna = New System.Windows.Forms.Button
        Me.ButPoistaAsia = New System.Windows.Forms.Button
        Me.ButTulosta = New System.Windows.Forms.Button
        Me.ButLopeta = New System.Windows.Forms.Button
        Me.Button10 = New System.Windows.Forms.Button
        Me.Button11 = New System.Windows.Forms.Button
        Me.Button12 = New System.Windows.Forms.Button
        Me.Button13 = New System.Windows.Forms.Button
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.ButKuva = New System.Windows.Forms.Button
        Me.Button14 = New System.Windows.Forms.Button
        Me.Button19 = New System.Windows.Forms.Button
        Me.Button20 = New System.Windows.Forms.Button
        Me.Button21 = New System.Windows.Forms.Button
        Me.Button22 = New System.Windows.Forms.Button
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.Button17 = New System.Windows.Forms.Button
        Me.Button18 = New System.Windows.Forms.Button
        Me.Button23 = New System.Windows.Forms.Button
        Me.Button24 = New System.Windows.Forms.Button
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker
        Me.Label9 = New System.Windows.Forms.Label
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.ButEtsi = New System.Windows.Forms.Button
        Me.Button7 = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.CheckBox5 = New System.Windows.Forms.CheckBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Frame4 = New System.Windows.Forms.GroupBox
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me._Label13_0 = New System.Windows.Forms.Label
        Me.ListBox2 = New System.Windows.Forms.ListBox
        Me.Frame3 = New System.Windows.Forms.GroupBox
        Me._Label13_1 = New System.Windows.Forms.Label
        Me.ListBox3 = New System.Windows.Forms.ListBox
        Me.ButVasOff = New System.Windows.Forms.Button
        Me.ButVasTulosta = New System.Windows.Forms.Button
        Me.ButOn = New System.Windows.Forms.Button
        Me.ButOffOik = New System.Windows.Forms.Button
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.Label7 = New System.Windows.Forms.Label
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.Button15 = New System.Windows.Forms.Button
        Me.Label8 = New System.Windows.Forms.Label
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.Tiedosto = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.MenuItem8 = New System.Windows.Forms.MenuItem
        Me.MenuItem9 = New System.Windows.Forms.MenuItem
        Me.Apuohjelmat = New System.Windows.Forms.MenuItem
        Me.MenuItem7 = New System.Windows.Forms.MenuItem
        Me.MenuItem10 = New System.Windows.Forms.MenuItem
        Me.MenuItem11 = New System.Windows.Forms.MenuItem
        Me.MenuItem12 = New System.Windows.Forms.MenuItem
        Me.Tietoja = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.Asiat1 = New Per_Mem.Asiat
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection
        Me.OleDbDataAdapter1 = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintDocument2 = New System.Drawing.Printing.PrintDocument
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.Asiat1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Frame4.SuspendLayout()
        Me.Frame3.SuspendLayout()
        Me.SuspendLayout()
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(600, 150)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(400, 250)
        Me.TextBox7.TabIndex = 0
        Me.TextBox7.Multiline = True
        Me.TextBox7.ReadOnly = True
        Me.TextBox7.BackColor = System.Drawing.Color.LightYellow
        Me.TextBox7.Visible = False
        '
        'Alkukuvate
        '
        Me.Alkukuvate.Location = New System.Drawing.Point(41, 187)
        Me.Alkukuvate.Name = "Alkukuvate"
        Me.Alkukuvate.Size = New System.Drawing.Size(400, 160)
        Me.Alkukuvate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Alkukuvate.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(41, 187)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(400, 160)
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.Visible = False
        '
        'TextBox5
        '
        Me.TextBox5.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Asiat1, "Personal.Muistio", False, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TextBox5.Location = New System.Drawing.Point(41, 187)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(400, 160)
        Me.TextBox5.TabIndex = 1
        Me.TextBox5.Text = ""
        Me.TextBox5.Multiline = True
        Me.TextBox5.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(41, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(300, 14)
        Me.Label1.Text = "1. rivi (hakusana)"
        '
        'TextBox1
        '
        Me.TextBox1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Asiat1, "Personal.Hakusana", False, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TextBox1.Location = New System.Drawing.Point(41, 18)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(400, 20)
        Me.TextBox1.TabIndex = 2
        Me.TextBox1.Text = ""
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(447, 18)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(26, 22)
        Me.Button9.TabIndex = 3
        Me.Button9.Text = "?"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(41, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(300, 14)
        Me.Label2.Text = "Linkki"
        '
        'TextBox2
        '
        Me.TextBox2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Asiat1, "Personal.Linkki", False, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TextBox2.Location = New System.Drawing.Point(41, 54)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(400, 20)
        Me.TextBox2.TabIndex = 4
        Me.TextBox2.Text = ""
        '
        'ButLisääLinkki
        '
        Me.ButLisääLinkki.Location = New System.Drawing.Point(447, 53)
        Me.ButLisääLinkki.Name = "ButLisääLinkki"
        Me.ButLisääLinkki.Size = New System.Drawing.Size(70, 22)
        Me.ButLisääLinkki.TabIndex = 5
        Me.ButLisääLinkki.Text = "Selaa"
        '
        'Button16
        '
        Me.Button16.Location = New System.Drawing.Point(520, 53)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(26, 22)
        Me.Button16.TabIndex = 6
        Me.Button16.Text = "?"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.Location = New System.Drawing.Point(41, 76)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(400, 16)
        Me.LinkLabel1.TabIndex = 7
        Me.LinkLabel1.Text = ""
        '
        'ButSiirry
        '
        Me.ButSiirry.Location = New System.Drawing.Point(447, 76)
        Me.ButSiirry.Name = "ButSiirry"
        Me.ButSiirry.Size = New System.Drawing.Size(95, 22)
        Me.ButSiirry.TabIndex = 8
        Me.ButSiirry.Text = "Siirry/Näytä"
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(545, 76)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(26, 22)
        Me.Button8.TabIndex = 9
        Me.Button8.Text = "?"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(41, 94)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(300, 14)
        Me.Label3.Text = "2. rivi"
        '
        'TextBox3
        '
        Me.TextBox3.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Asiat1, "Personal.Rivi2", False, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TextBox3.Location = New System.Drawing.Point(41, 108)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(400, 20)
        Me.TextBox3.TabIndex = 10
        Me.TextBox3.Text = ""
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(447, 104)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(140, 16)
        Me.Label18.Text = " "
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(41, 130)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(300, 14)
        Me.Label4.Text = "3. rivi"
        '
        'TextBox4
        '
        Me.TextBox4.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Asiat1, "Personal.Rivi3", False, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TextBox4.Location = New System.Drawing.Point(41, 144)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(400, 20)
        Me.TextBox4.TabIndex = 11
        Me.TextBox4.Text = ""
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(41, 170)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(300, 14)
        Me.Label5.Text = "Muistio"
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(447, 124)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(140, 26)
        Me.Button5.TabIndex = 12
        Me.Button5.Text = "Odota hetki..."
        Me.Button5.BackColor = System.Drawing.Color.Khaki
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(447, 154)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(140, 26)
        Me.Button6.TabIndex = 13
        Me.Button6.Text = "Ei linkkiä"
        Me.Button6.BackColor = System.Drawing.Color.Khaki
        '
        'TextBox8
        '
        Me.TextBox8.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Asiat1, "Personal.Kuva", False, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TextBox8.Location = New System.Drawing.Point(447, 186)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(140, 20)
        Me.TextBox8.TabIndex = 14
        Me.TextBox8.Text = ""
        Me.TextBox8.Visible = False
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Location = New System.Drawing.Point(447, 210)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(140, 40)
        Me.RichTextBox1.TabIndex = 15
        Me.RichTextBox1.Text = ""
        Me.RichTextBox1.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.Button3)
        Me.GroupBox1.Controls.Add(Me.Button4)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Location = New System.Drawing.Point(36, 352)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(556, 52)
        Me.GroupBox1.TabIndex = 16
        Me.GroupBox1.Text = "Selaus"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(6, 18)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(95, 25)
        Me.Button1.TabIndex = 17
        Me.Button1.Text = "Ensimmäinen"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(104, 18)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(95, 25)
        Me.Button2.TabIndex = 18
        Me.Button2.Text = "Edellinen"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(202, 18)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(95, 25)
        Me.Button3.TabIndex = 19
        Me.Button3.Text = "Seuraava"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(300, 18)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(95, 25)
        Me.Button4.TabIndex = 20
        Me.Button4.Text = "Viimeinen"
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(400, 23)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(30, 16)
        Me.Label19.Text = "Nro"
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(430, 23)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(36, 16)
        Me.Label15.Text = ""
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(466, 23)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(88, 16)
        Me.Label10.Text = ""
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ButLisääAsia)
        Me.GroupBox2.Controls.Add(Me.ButTallenna)
        Me.GroupBox2.Controls.Add(Me.ButPoistaAsia)
        Me.GroupBox2.Controls.Add(Me.ButTulosta)
        Me.GroupBox2.Controls.Add(Me.ButLopeta)
        Me.GroupBox2.Controls.Add(Me.Button10)
        Me.GroupBox2.Controls.Add(Me.Button11)
        Me.GroupBox2.Controls.Add(Me.Button12)
        Me.GroupBox2.Controls.Add(Me.Button13)
        Me.GroupBox2.Location = New System.Drawing.Point(36, 408)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(556, 74)
        Me.GroupBox2.TabIndex = 21
        Me.GroupBox2.Text = "Asian käsittely"
        '
        'ButLisääAsia
        '
        Me.ButLisääAsia.Location = New System.Drawing.Point(6, 18)
        Me.ButLisääAsia.Name = "ButLisääAsia"
        Me.ButLisääAsia.Size = New System.Drawing.Size(95, 25)
        Me.ButLisääAsia.TabIndex = 22
        Me.ButLisääAsia.Text = "Lisää asia"
        '
        'ButTallenna
        '
        Me.ButTallenna.Location = New System.Drawing.Point(104, 18)
        Me.ButTallenna.Name = "ButTallenna"
        Me.ButTallenna.Size = New System.Drawing.Size(95, 25)
        Me.ButTallenna.TabIndex = 23
        Me.ButTallenna.Text = "Tallenna"
        '
        'ButPoistaAsia
        '
        Me.ButPoistaAsia.Location = New System.Drawing.Point(202, 18)
        Me.ButPoistaAsia.Name = "ButPoistaAsia"
        Me.ButPoistaAsia.Size = New System.Drawing.Size(95, 25)
        Me.ButPoistaAsia.TabIndex = 24
        Me.ButPoistaAsia.Text = "Poista asia"
        '
        'ButTulosta
        '
        Me.ButTulosta.Location = New System.Drawing.Point(300, 18)
        Me.ButTulosta.Name = "ButTulosta"
        Me.ButTulosta.Size = New System.Drawing.Size(95, 25)
        Me.ButTulosta.TabIndex = 25
        Me.ButTulosta.Text = "Tulosta"
        '
        'ButLopeta
        '
        Me.ButLopeta.Location = New System.Drawing.Point(398, 18)
        Me.ButLopeta.Name = "ButLopeta"
        Me.ButLopeta.Size = New System.Drawing.Size(95, 25)
        Me.ButLopeta.TabIndex = 26
        Me.ButLopeta.Text = "Lopeta"
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(104, 46)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(26, 22)
        Me.Button10.TabIndex = 27
        Me.Button10.Text = "?"
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(202, 46)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(26, 22)
        Me.Button11.TabIndex = 28
        Me.Button11.Text = "?"
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(300, 46)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(26, 22)
        Me.Button12.TabIndex = 29
        Me.Button12.Text = "?"
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(398, 46)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(26, 22)
        Me.Button13.TabIndex = 30
        Me.Button13.Text = "?"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.ButKuva)
        Me.GroupBox4.Controls.Add(Me.Button14)
        Me.GroupBox4.Controls.Add(Me.Button19)
        Me.GroupBox4.Controls.Add(Me.Button20)
        Me.GroupBox4.Controls.Add(Me.Button21)
        Me.GroupBox4.Controls.Add(Me.Button22)
        Me.GroupBox4.Location = New System.Drawing.Point(36, 690)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(556, 52)
        Me.GroupBox4.TabIndex = 31
        Me.GroupBox4.Text = "Kuva"
        '
        'ButKuva
        '
        Me.ButKuva.Location = New System.Drawing.Point(6, 18)
        Me.ButKuva.Name = "ButKuva"
        Me.ButKuva.Size = New System.Drawing.Size(95, 25)
        Me.ButKuva.TabIndex = 32
        Me.ButKuva.Text = "Kuva/Muistio"
        '
        'Button14
        '
        Me.Button14.Location = New System.Drawing.Point(104, 20)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(26, 22)
        Me.Button14.TabIndex = 33
        Me.Button14.Text = "?"
        '
        'Button19
        '
        Me.Button19.Location = New System.Drawing.Point(134, 18)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(95, 25)
        Me.Button19.TabIndex = 34
        Me.Button19.Text = "Suurenna"
        '
        'Button20
        '
        Me.Button20.Location = New System.Drawing.Point(134, 18)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(95, 25)
        Me.Button20.TabIndex = 35
        Me.Button20.Text = "Pienennä"
        '
        'Button21
        '
        Me.Button21.Location = New System.Drawing.Point(232, 18)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(105, 25)
        Me.Button21.TabIndex = 36
        Me.Button21.Text = "Suurenna lisää"
        '
        'Button22
        '
        Me.Button22.Location = New System.Drawing.Point(340, 18)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(95, 25)
        Me.Button22.TabIndex = 37
        Me.Button22.Text = "Alkukokoon"
        '
        'Frame1
        '
        Me.Frame1.Controls.Add(Me.Button17)
        Me.Frame1.Controls.Add(Me.Button18)
        Me.Frame1.Controls.Add(Me.Button23)
        Me.Frame1.Controls.Add(Me.Button24)
        Me.Frame1.Location = New System.Drawing.Point(36, 542)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(556, 52)
        Me.Frame1.TabIndex = 38
        Me.Frame1.Text = "Apuohjelmat"
        '
        'Button17
        '
        Me.Button17.Location = New System.Drawing.Point(6, 18)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(110, 25)
        Me.Button17.TabIndex = 39
        Me.Button17.Text = "Prosenttilaskin"
        '
        'Button18
        '
        Me.Button18.Location = New System.Drawing.Point(120, 18)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(110, 25)
        Me.Button18.TabIndex = 40
        Me.Button18.Text = "Eurolaskin"
        '
        'Button23
        '
        Me.Button23.Location = New System.Drawing.Point(234, 18)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(110, 25)
        Me.Button23.TabIndex = 41
        Me.Button23.Text = "Alv-laskin"
        '
        'Button24
        '
        Me.Button24.Location = New System.Drawing.Point(348, 18)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(110, 25)
        Me.Button24.TabIndex = 42
        Me.Button24.Text = "Laskin"
        '
        'Frame2
        '
        Me.Frame2.Controls.Add(Me.Label16)
        Me.Frame2.Controls.Add(Me.Label17)
        Me.Frame2.Controls.Add(Me.Label20)
        Me.Frame2.Controls.Add(Me.Label12)
        Me.Frame2.Controls.Add(Me.Label14)
        Me.Frame2.Controls.Add(Me.Label13)
        Me.Frame2.Controls.Add(Me.DateTimePicker1)
        Me.Frame2.Location = New System.Drawing.Point(36, 598)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Size = New System.Drawing.Size(556, 80)
        Me.Frame2.TabIndex = 43
        Me.Frame2.Text = "Tiedot"
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(8, 16)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(380, 16)
        Me.Label16.Text = "Tuloste muistiinpano-ohjelmasta"
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(8, 34)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(380, 16)
        Me.Label17.Text = ""
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(392, 16)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(60, 16)
        Me.Label20.Text = "Päiväys"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(452, 16)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(96, 16)
        Me.Label12.Text = ""
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(392, 34)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(156, 16)
        Me.Label14.Text = "Käynnistykset"
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Hand
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(392, 52)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(156, 16)
        Me.Label13.Text = ""
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Location = New System.Drawing.Point(8, 52)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(240, 20)
        Me.DateTimePicker1.TabIndex = 44
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(600, 10)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(250, 14)
        Me.Label9.Text = "Hakusana"
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(600, 26)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(250, 20)
        Me.TextBox6.TabIndex = 45
        Me.TextBox6.Text = ""
        '
        'ButEtsi
        '
        Me.ButEtsi.Location = New System.Drawing.Point(856, 24)
        Me.ButEtsi.Name = "ButEtsi"
        Me.ButEtsi.Size = New System.Drawing.Size(70, 24)
        Me.ButEtsi.TabIndex = 46
        Me.ButEtsi.Text = "Etsi"
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(930, 26)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(26, 22)
        Me.Button7.TabIndex = 47
        Me.Button7.Text = "?"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.CheckBox1)
        Me.GroupBox3.Controls.Add(Me.CheckBox3)
        Me.GroupBox3.Controls.Add(Me.CheckBox2)
        Me.GroupBox3.Controls.Add(Me.CheckBox4)
        Me.GroupBox3.Controls.Add(Me.CheckBox5)
        Me.GroupBox3.Location = New System.Drawing.Point(600, 52)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(400, 64)
        Me.GroupBox3.TabIndex = 48
        Me.GroupBox3.Text = "Haun alueet"
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(8, 16)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(120, 20)
        Me.CheckBox1.TabIndex = 49
        Me.CheckBox1.Text = "1. rivi (aina)"
        '
        'CheckBox3
        '
        Me.CheckBox3.Location = New System.Drawing.Point(130, 16)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(80, 20)
        Me.CheckBox3.TabIndex = 50
        Me.CheckBox3.Text = "2. rivi"
        '
        'CheckBox2
        '
        Me.CheckBox2.Location = New System.Drawing.Point(212, 16)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(80, 20)
        Me.CheckBox2.TabIndex = 51
        Me.CheckBox2.Text = "3. rivi"
        '
        'CheckBox4
        '
        Me.CheckBox4.Location = New System.Drawing.Point(294, 16)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(100, 20)
        Me.CheckBox4.TabIndex = 52
        Me.CheckBox4.Text = "Muistio"
        '
        'CheckBox5
        '
        Me.CheckBox5.Location = New System.Drawing.Point(8, 38)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(200, 20)
        Me.CheckBox5.TabIndex = 53
        Me.CheckBox5.Text = "Linkit"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(600, 120)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(60, 16)
        Me.Label6.Text = "Haku:"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(660, 120)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(135, 16)
        Me.Label11.Text = ""
        '
        'Frame4
        '
        Me.Frame4.Controls.Add(Me.ListBox1)
        Me.Frame4.Controls.Add(Me._Label13_0)
        Me.Frame4.Controls.Add(Me.ListBox2)
        Me.Frame4.Location = New System.Drawing.Point(600, 136)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.Size = New System.Drawing.Size(200, 340)
        Me.Frame4.TabIndex = 54
        Me.Frame4.Text = "Löytyneet"
        '
        'ListBox1
        '
        Me.ListBox1.Location = New System.Drawing.Point(6, 34)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(188, 296)
        Me.ListBox1.TabIndex = 55
        Me.ListBox1.Visible = False
        '
        '_Label13_0
        '
        Me._Label13_0.Location = New System.Drawing.Point(6, 16)
        Me._Label13_0.Name = "_Label13_0"
        Me._Label13_0.Size = New System.Drawing.Size(188, 16)
        Me._Label13_0.Text = "Hakutulokset"
        '
        'ListBox2
        '
        Me.ListBox2.Location = New System.Drawing.Point(6, 34)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.Size = New System.Drawing.Size(188, 296)
        Me.ListBox2.TabIndex = 56
        '
        'Frame3
        '
        Me.Frame3.Controls.Add(Me._Label13_1)
        Me.Frame3.Controls.Add(Me.ListBox3)
        Me.Frame3.Location = New System.Drawing.Point(805, 136)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Size = New System.Drawing.Size(200, 340)
        Me.Frame3.TabIndex = 57
        Me.Frame3.Text = "Kaikki asiat"
        '
        '_Label13_1
        '
        Me._Label13_1.Location = New System.Drawing.Point(6, 16)
        Me._Label13_1.Name = "_Label13_1"
        Me._Label13_1.Size = New System.Drawing.Size(188, 16)
        Me._Label13_1.Text = "Lajiteltu 1. rivin mukaan"
        '
        'ListBox3
        '
        Me.ListBox3.Location = New System.Drawing.Point(6, 34)
        Me.ListBox3.Name = "ListBox3"
        Me.ListBox3.Size = New System.Drawing.Size(188, 296)
        Me.ListBox3.TabIndex = 58
        '
        'ButVasOff
        '
        Me.ButVasOff.Location = New System.Drawing.Point(600, 480)
        Me.ButVasOff.Name = "ButVasOff"
        Me.ButVasOff.Size = New System.Drawing.Size(95, 25)
        Me.ButVasOff.TabIndex = 59
        Me.ButVasOff.Text = "Tyhjennä haku"
        '
        'ButVasTulosta
        '
        Me.ButVasTulosta.Location = New System.Drawing.Point(700, 480)
        Me.ButVasTulosta.Name = "ButVasTulosta"
        Me.ButVasTulosta.Size = New System.Drawing.Size(100, 25)
        Me.ButVasTulosta.TabIndex = 60
        Me.ButVasTulosta.Text = "Tulosta lista"
        '
        'ButOn
        '
        Me.ButOn.Location = New System.Drawing.Point(805, 480)
        Me.ButOn.Name = "ButOn"
        Me.ButOn.Size = New System.Drawing.Size(95, 25)
        Me.ButOn.TabIndex = 61
        Me.ButOn.Text = "Listaa kaikki"
        '
        'ButOffOik
        '
        Me.ButOffOik.Location = New System.Drawing.Point(905, 480)
        Me.ButOffOik.Name = "ButOffOik"
        Me.ButOffOik.Size = New System.Drawing.Size(100, 25)
        Me.ButOffOik.TabIndex = 62
        Me.ButOffOik.Text = "Tyhjennä lista"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(600, 510)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(405, 14)
        Me.ProgressBar1.Visible = False
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(600, 530)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(200, 16)
        Me.Label7.Text = "Linkin kuva"
        '
        'PictureBox2
        '
        Me.PictureBox2.Location = New System.Drawing.Point(600, 548)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(200, 120)
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.Visible = False
        '
        'Button15
        '
        Me.Button15.Location = New System.Drawing.Point(805, 548)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(110, 25)
        Me.Button15.TabIndex = 63
        Me.Button15.Text = "Tulosta kuva"
        Me.Button15.Visible = False
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(805, 580)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(200, 16)
        Me.Label8.Text = ""
        '
        'PictureBox3
        '
        Me.PictureBox3.Location = New System.Drawing.Point(805, 600)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(32, 32)
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.Tiedosto, Me.Apuohjelmat, Me.Tietoja})
        '
        'Tiedosto
        '
        Me.Tiedosto.Index = 0
        Me.Tiedosto.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem2, Me.MenuItem1, Me.MenuItem3, Me.MenuItem8, Me.MenuItem9})
        Me.Tiedosto.Text = "&Tiedosto"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 0
        Me.MenuItem2.Text = "Varmuuskopio C-asemaan"
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 1
        Me.MenuItem1.Text = "Varmuuskopio A-asemaan"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 2
        Me.MenuItem3.Text = "Varmuuskopio D-asemaan"
        '
        'MenuItem8
        '
        Me.MenuItem8.Index = 3
        Me.MenuItem8.Text = "Taustakuvan vaihtaminen"
        '
        'MenuItem9
        '
        Me.MenuItem9.Index = 4
        Me.MenuItem9.Text = "Lopeta"
        '
        'Apuohjelmat
        '
        Me.Apuohjelmat.Index = 1
        Me.Apuohjelmat.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem7, Me.MenuItem10, Me.MenuItem11, Me.MenuItem12})
        Me.Apuohjelmat.Text = "&Apuohjelmat"
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = 0
        Me.MenuItem7.Text = "Prosenttilaskin"
        '
        'MenuItem10
        '
        Me.MenuItem10.Index = 1
        Me.MenuItem10.Text = "Eurolaskin"
        '
        'MenuItem11
        '
        Me.MenuItem11.Index = 2
        Me.MenuItem11.Text = "Alv-laskin"
        '
        'MenuItem12
        '
        Me.MenuItem12.Index = 3
        Me.MenuItem12.Text = "Laskin"
        '
        'Tietoja
        '
        Me.Tietoja.Index = 2
        Me.Tietoja.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem4, Me.MenuItem5, Me.MenuItem6})
        Me.Tietoja.Text = "T&ietoja"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 0
        Me.MenuItem4.Text = "Ohje"
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 1
        Me.MenuItem5.Text = "Yhteystiedot"
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 2
        Me.MenuItem6.Text = "Käyttöoikeussopimus"
        '
        'Asiat1
        '
        Me.Asiat1.DataSetName = "Asiat"
        Me.Asiat1.Locale = New System.Globalization.CultureInfo("fi-FI")
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=c:\per-mem1\xxti1.mdb"
        '
        'OleDbDataAdapter1
        '
        Me.OleDbDataAdapter1.DeleteCommand = Me.OleDbDeleteCommand1
        Me.OleDbDataAdapter1.InsertCommand = Me.OleDbInsertCommand1
        Me.OleDbDataAdapter1.SelectCommand = Me.OleDbSelectCommand1
        Me.OleDbDataAdapter1.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Personal", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Hakusana", "Hakusana"), New System.Data.Common.DataColumnMapping("Linkki", "Linkki"), New System.Data.Common.DataColumnMapping("Rivi2", "Rivi2"), New System.Data.Common.DataColumnMapping("Rivi3", "Rivi3"), New System.Data.Common.DataColumnMapping("Muistio", "Muistio"), New System.Data.Common.DataColumnMapping("Kuva", "Kuva")})})
        Me.OleDbDataAdapter1.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT Hakusana, Linkki, Rivi2, Rivi3, Muistio, Kuva FROM Personal"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO Personal(Hakusana, Linkki, Rivi2, Rivi3, Muistio, Kuva) VALUES (?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Hakusana", System.Data.OleDb.OleDbType.VarWChar, 255, "Hakusana"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Linkki", System.Data.OleDb.OleDbType.VarWChar, 255, "Linkki"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Rivi2", System.Data.OleDb.OleDbType.VarWChar, 255, "Rivi2"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Rivi3", System.Data.OleDb.OleDbType.VarWChar, 255, "Rivi3"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Muistio", System.Data.OleDb.OleDbType.VarWChar, 255, "Muistio"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Kuva", System.Data.OleDb.OleDbType.VarWChar, 255, "Kuva"))
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = "UPDATE Personal SET Hakusana = ?, Linkki = ?, Rivi2 = ?, Rivi3 = ?, Muistio = ?, Kuva = ? WHERE (Hakusana = ?)"
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Hakusana", System.Data.OleDb.OleDbType.VarWChar, 255, "Hakusana"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Linkki", System.Data.OleDb.OleDbType.VarWChar, 255, "Linkki"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Rivi2", System.Data.OleDb.OleDbType.VarWChar, 255, "Rivi2"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Rivi3", System.Data.OleDb.OleDbType.VarWChar, 255, "Rivi3"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Muistio", System.Data.OleDb.OleDbType.VarWChar, 255, "Muistio"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Kuva", System.Data.OleDb.OleDbType.VarWChar, 255, "Kuva"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Hakusana", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Hakusana", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM Personal WHERE (Hakusana = ?)"
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Hakusana", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Hakusana", System.Data.DataRowVersion.Original, Nothing))
        '
        'Form1
        '
        Me.ClientSize = New System.Drawing.Size(1016, 750)
        Me.Controls.Add(Me.TextBox7)
        Me.Controls.Add(Me.Alkukuvate)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.TextBox5)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.ButLisääLinkki)
        Me.Controls.Add(Me.Button16)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.ButSiirry)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.TextBox8)
        Me.Controls.Add(Me.RichTextBox1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.TextBox6)
        Me.Controls.Add(Me.ButEtsi)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Frame4)
        Me.Controls.Add(Me.Frame3)
        Me.Controls.Add(Me.ButVasOff)
        Me.Controls.Add(Me.ButVasTulosta)
        Me.Controls.Add(Me.ButOn)
        Me.Controls.Add(Me.ButOffOik)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.Button15)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.PictureBox3)
        Me.Menu = Me.MainMenu1
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Asiat"
        CType(Me.Asiat1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.Frame1.ResumeLayout(False)
        Me.Frame2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.Frame4.ResumeLayout(False)
        Me.Frame3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
