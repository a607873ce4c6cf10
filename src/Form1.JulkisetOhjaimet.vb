' Declares the form's three list boxes, four group boxes and four labels as public WithEvents
' fields, so any code can reach them and handlers can bind to their events with Handles clauses;
' each field stays Nothing until assigned.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Public WithEvents ListBox1 As System.Windows.Forms.ListBox
    Public WithEvents ListBox3 As System.Windows.Forms.ListBox
    Public WithEvents ListBox2 As System.Windows.Forms.ListBox
    Public WithEvents Frame4 As System.Windows.Forms.GroupBox
    Public WithEvents Frame3 As System.Windows.Forms.GroupBox
    Public WithEvents _Label13_1 As System.Windows.Forms.Label
    Public WithEvents _Label13_0 As System.Windows.Forms.Label
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    Public WithEvents Label17 As System.Windows.Forms.Label
    Public WithEvents Label16 As System.Windows.Forms.Label
End Class
