''' <summary>
''' A two-number calculator form. The four operator buttons share one click handler, which reads
''' both text boxes, picks the operation from the clicked button's caption and writes the result to
''' Label2. Non-numeric input or division by zero shows a message and leaves the previous result in
''' place.
''' </summary>
Public Class Laskin
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' InitializeComponent never creates components, so it stays Nothing and this branch is
        ' skipped.
        If disposing AndAlso Not (components Is Nothing) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(10, 10)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(135, 20)
        Me.TextBox1.TabIndex = 0
        Me.TextBox1.Text = ""
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(155, 10)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(135, 20)
        Me.TextBox2.TabIndex = 1
        Me.TextBox2.Text = ""
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(10, 40)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(65, 26)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "+"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(82, 40)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(65, 26)
        Me.Button2.TabIndex = 3
        Me.Button2.Text = "-"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(154, 40)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(65, 26)
        Me.Button3.TabIndex = 4
        Me.Button3.Text = "*"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(226, 40)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(65, 26)
        Me.Button4.TabIndex = 5
        Me.Button4.Text = "/"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(10, 82)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 16)
        Me.Label1.Text = "Tulos"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(80, 82)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(210, 16)
        Me.Label2.Text = ""
        '
        'Laskin
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(300, 150)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Name = "Laskin"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Laskin"
        Me.ResumeLayout(False)

    End Sub

#End Region


    ''' <summary>
    ''' Kaikki neljä laskunäppäintä tulevat tänne; näppäimen teksti kertoo laskutoimituksen.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click, Button2.Click, Button3.Click, Button4.Click
        Dim a, b As Double
        ' Both boxes are checked before any conversion, so CDbl only sees numeric text.
        If Not IsNumeric(TextBox1.Text) Or Not IsNumeric(TextBox2.Text) Then
            MsgBox("Kirjoita molemmat luvut numeroina.", MsgBoxStyle.OkOnly, "Virhe")
            Exit Sub
        End If
        a = CDbl(TextBox1.Text)
        b = CDbl(TextBox2.Text)
        ' The operation is matched on the caption, so renaming a button's Text would make its
        ' click do nothing.
        Select Case sender.Text
            Case "+"
                Label2.Text = CStr(a + b)
            Case "-"
                Label2.Text = CStr(a - b)
            Case "*"
                Label2.Text = CStr(a * b)
            Case "/"
                ' Double division by zero would show Infinity rather than fail, so it is refused
                ' here.
                If b = 0 Then
                    MsgBox("Nollalla ei voi jakaa.", MsgBoxStyle.OkOnly, "Virhe")
                    Exit Sub
                End If
                Label2.Text = CStr(a / b)
        End Select
    End Sub
End Class
