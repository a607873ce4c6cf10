Imports Per_Mem

''' <summary>
''' Avaa Form1:n tuoreessa työkansiossa, jossa on kopiot ohjelman mukana tulevista tiedostoista,
''' ja käyttää sen kenttiä ja nappeja kuten käyttäjä.
''' </summary>
Public Module Apu
    Private liput As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance

    Public Function UusiKansio() As String
        Dim kansio As String = Path.Combine(Path.GetTempPath(), "permem-" & Guid.NewGuid().ToString("N"))
        Dim tiedosto As String
        Directory.CreateDirectory(kansio)
        For Each tiedosto In New String() {"xxti1.mdb", "xxti1.var", "perustie.txt"}
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, tiedosto), Path.Combine(kansio, tiedosto))
        Next
        Return kansio
    End Function

    Public Function Avaa(Optional ByVal kansio As String = Nothing) As Form1
        If kansio Is Nothing Then kansio = UusiKansio()
        Environment.CurrentDirectory = kansio
        Dim lomake As New Form1
        lomake.Show()
        Application.DoEvents()
        Return lomake
    End Function

    ''' <summary>
    ''' Sulkee lomakkeen ja avaa uuden samassa työkansiossa, jolloin tiedot luetaan tiedostosta.
    ''' </summary>
    Public Function Uudelleen(ByVal lomake As Form1) As Form1
        lomake.Close()
        Return Avaa(Environment.CurrentDirectory)
    End Function

    ''' <summary>
    ''' Kirjoittaa kenttään kuten näppäimistöltä: kohdistus kenttään, teksti ja näppäintapahtumat.
    ''' </summary>
    Public Sub Kirjoita(ByVal kentta As TextBox, ByVal teksti As String)
        kentta.Focus()
        kentta.Text = teksti
        Tapahtuma(kentta, "OnKeyPress", New KeyPressEventArgs("x"c))
        Tapahtuma(kentta, "OnKeyUp", New KeyEventArgs(Keys.X))
    End Sub

    ''' <summary>
    ''' Painaa nappia niin, että kohdistus siirtyy siihen ensin ja sidotut kentät päivittyvät.
    ''' </summary>
    Public Sub Paina(ByVal nappi As Button)
        nappi.Focus()
        nappi.PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Nostaa ohjaimen tapahtuman (hiiren painallus, napsautus) sen omalla On-metodilla.
    ''' </summary>
    Public Sub Tapahtuma(ByVal ohjain As Control, ByVal metodi As String, ByVal e As EventArgs)
        GetType(Control).GetMethod(metodi, liput, Nothing, New Type() {e.GetType()}, Nothing).Invoke(ohjain, New Object() {e})
    End Sub

    Public Sub LisaaAsia(ByVal lomake As Form1, ByVal hakusana As String, Optional ByVal rivi2 As String = "", Optional ByVal linkki As String = "")
        Dim vastaaja As New Vastaaja("OK")
        Paina(lomake.ButLisääAsia)
        Kirjoita(lomake.TextBox1, hakusana)
        If rivi2 <> "" Then Kirjoita(lomake.TextBox3, rivi2)
        If linkki <> "" Then Kirjoita(lomake.TextBox2, linkki)
        Kirjoita(lomake.TextBox5, lomake.TextBox5.Text & "muistiinpano " & hakusana)
        Paina(lomake.ButTallenna)
        vastaaja.Lopeta()
    End Sub

    ''' <summary>
    ''' Odottaa kirjoittimen (cups-pdf) tekemää uutta PDF-tiedostoa ja palauttaa sen tekstin tai,
    ''' kun kuvat on tosi, pdfimages -list -luettelon sen kuvista.
    ''' </summary>
    Public Function Tuloste(ByVal alku As DateTime, Optional ByVal kuvat As Boolean = False) As String
        Dim kansio As String = Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")
        Dim i As Integer
        For i = 1 To 60
            If Directory.Exists(kansio) Then
                Dim pdf As String
                For Each pdf In Directory.GetFiles(kansio, "*.pdf")
                    If File.GetLastWriteTime(pdf) >= alku.AddSeconds(-1) And New FileInfo(pdf).Length > 0 Then
                        Threading.Thread.Sleep(500)
                        If kuvat Then Return Ohjelma("pdfimages", """" & pdf & """ -list")
                        Return Ohjelma("pdftotext", """" & pdf & """ -")
                    End If
                Next
            End If
            Threading.Thread.Sleep(500)
        Next
        Return Nothing
    End Function

    Public Function Ohjelma(ByVal nimi As String, ByVal argumentit As String) As String
        Dim tiedot As New Diagnostics.ProcessStartInfo(nimi, argumentit)
        tiedot.UseShellExecute = False
        tiedot.RedirectStandardOutput = True
        Dim p As Diagnostics.Process = Diagnostics.Process.Start(tiedot)
        Dim tulos As String = p.StandardOutput.ReadToEnd()
        p.WaitForExit()
        Return tulos
    End Function

    Public Function TeeKuva(ByVal nimi As String) As String
        Dim polku As String = Path.Combine(Environment.CurrentDirectory, nimi)
        Dim b As New System.Drawing.Bitmap(40, 30)
        b.SetPixel(5, 5, System.Drawing.Color.Red)
        b.Save(polku, System.Drawing.Imaging.ImageFormat.Png)
        b.Dispose()
        Return polku
    End Function
End Module

''' <summary>
''' Vastaa modaalisiin ikkunoihin (MsgBox, tulostus- ja tiedostoikkuna) ajastimesta kuten käyttäjä:
''' painaa järjestyksessä annettuja nappeja ja kirjaa ikkunoiden otsikot. Tiedostoikkunaan
''' kirjoitetaan ensin Tiedosto.
''' </summary>
Public Class Vastaaja
    Private WithEvents Ajastin As New System.Windows.Forms.Timer
    Private napit As New Queue(Of String)
    Public Otsikot As New List(Of String)
    Public Tiedosto As String

    Public Sub New(ByVal ParamArray vastaukset() As String)
        Dim v As String
        For Each v In vastaukset
            napit.Enqueue(v)
        Next
        Ajastin.Interval = 200
        Ajastin.Start()
    End Sub

    Private Sub Ajastin_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Ajastin.Tick
        Dim f As Form
        For Each f In Application.OpenForms
            If f.Modal And f.Visible And napit.Count > 0 Then
                Dim nappi As Button = Etsi(f, napit.Peek())
                If nappi Is Nothing Then Exit Sub
                Otsikot.Add(f.Text)
                napit.Dequeue()
                nappi.PerformClick()
                Exit Sub
            End If
        Next
    End Sub

    Private Function Etsi(ByVal c As Control, ByVal teksti As String) As Button
        Dim k As Control
        For Each k In c.Controls
            If k.GetType() Is GetType(ComboBox) And Not Tiedosto Is Nothing Then
                If CType(k, ComboBox).DropDownStyle = ComboBoxStyle.DropDown Then k.Text = Tiedosto
            End If
        Next
        For Each k In c.Controls
            If TypeOf k Is Button And k.Text.Replace("&", "") = teksti Then Return k
            Dim b As Button = Etsi(k, teksti)
            If Not b Is Nothing Then Return b
        Next
        Return Nothing
    End Function

    Public Sub Lopeta()
        Ajastin.Stop()
    End Sub
End Class

''' <summary>
''' Lapsiprosessi lopetukselle, joka päättyy End-lauseeseen: args = kansio, vastaus (tyhjä, kun
''' mitään ei kirjoiteta) ja "menu" tai "nappi". Jos ohjelma ei lopu, prosessi palauttaa 3.
''' </summary>
Public Module Lapsi
    Public Sub Main(ByVal args() As String)
        Dim lomake As Form1 = Avaa(args(0))
        Dim vastaaja As New Vastaaja(args(1))
        If args(1) <> "" Then Kirjoita(lomake.TextBox3, "Lopetettaessa")
        lomake.ButLopeta.Focus()
        If args(2) = "menu" Then
            lomake.MenuItem9.PerformClick()
        Else
            lomake.ButLopeta.PerformClick()
        End If
        Environment.Exit(3)
    End Sub
End Module
