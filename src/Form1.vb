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
    Friend WithEvents Asiat1 As Asiat
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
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
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ButOffOik As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents ButKuva As System.Windows.Forms.Button
    Friend WithEvents Button22 As System.Windows.Forms.Button
    Friend WithEvents Alkukuvate As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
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
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents MenuItem11 As System.Windows.Forms.MenuItem
    Friend WithEvents OleDbDataAdapter1 As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents MenuItem12 As System.Windows.Forms.MenuItem
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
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
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents Tiedosto As System.Windows.Forms.MenuItem
    Friend WithEvents Tietoja As System.Windows.Forms.MenuItem
    Friend WithEvents Apuohjelmat As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' This field is created once per form instance, not once per print.
    ''' </summary>
    Private printPageSettings As New PageSettings
    Private StringToPrint As String
    Private PrintFont As New Font("Arial", 10)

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
End Class
