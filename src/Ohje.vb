Public Class Ohje
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not (components Is Nothing) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(10, 10)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(500, 340)
        Me.TextBox1.TabIndex = 0
        Me.TextBox1.Multiline = True
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(420, 362)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(90, 26)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "Sulje"
        '
        'Ohje
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(520, 400)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Button1)
        Me.Name = "Ohje"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Ohje"
        Me.ResumeLayout(False)

    End Sub

#End Region

    Private Sub Ohje_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TextBox1.Text = "OHJELMAN KÄYTTÖ" & vbCrLf & _
            "" & vbCrLf & _
            "Jokainen asia on tietue, jolla on 1. rivi (hakusanarivi), linkki, 2. ja 3. rivi sekä muistio. 1. rivillä on aina oltava jokin arvo, eikä kahdella asialla voi olla samaa hakusanariviä. Hakusanana kannattaa käyttää useampaa asiaa kuvaavaa sanaa." & vbCrLf & _
            "" & vbCrLf & _
            "Selaa asioita Ensimmäinen-, Edellinen-, Seuraava- ja Viimeinen-näppäimillä. Lisää asia -näppäin avaa uuden asian, jonka muistio alkaa päivämäärällä. Kirjoita tiedot ja paina Tallenna. Poista asia poistaa esillä olevan asian lopullisesti, kun vielä vahvistat poiston. Tietokannan ensimmäistä asiaa ei voi poistaa, mutta sen sisältöä voi muuttaa." & vbCrLf & _
            "" & vbCrLf & _
            "Etsi hakee kirjoittamasi hakusanan haussa mukana olevilta alueilta. Sanaa ei tarvitse kirjoittaa kokonaan, eikä kirjainten koolla ole väliä. Linkit-valinnalla saat luettelon asioista, joilla on linkki. Listaa kaikki näyttää kaikkien asioiden 1. rivit aakkosjärjestyksessä. Napsauta luettelon riviä, niin asia tulee esille." & vbCrLf & _
            "" & vbCrLf & _
            "Linkkiruutuun voi tallettaa www-osoitteen tai koneellasi olevan tiedoston polun, jonka saat Selaa-näppäimellä. Siirry/Näytä avaa linkin; kuvat näytetään ohjelmassa itsessään." & vbCrLf & _
            "" & vbCrLf & _
            "Kuva/Muistio vaihtaa muistion ja kansikuvan välillä, ja kuvaa voi suurentaa sen alla olevilla näppäimillä. Tulosta tulostaa esillä olevan asian, Tulosta lista hakutuloksen ja Tulosta kuva linkin kuvan." & vbCrLf & _
            "" & vbCrLf & _
            "Varmuuskopion teet Tiedosto-valikosta. Lopeta kysyy, tallennetaanko tallentamattomat muutokset. Pidä ?-näppäintä painettuna, niin näet sen kohdan ohjeen."
        TextBox1.SelectionStart = 0
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
