Imports Per_Mem

''' <summary>
''' Drives Form1 directly through its controls: browsing, search, links, picture size, printing, the
''' quit prompt and help text. Each test opens its own form and closes it.
''' </summary>
Public Class PaaikkunaTesti
    ''' <summary>
    ''' Kuusi asiaa: tervetuloasia ja viisi lisättyä, joista kuudes (Mango) jää esittelyversion
    ''' haun ulkopuolelle.
    ''' </summary>
    Private Function Hedelmat() As Form1
        Dim f As Form1 = Avaa()
        LisaaAsia(f, "Omena", "punainen hedelmä")
        ' A third argument gives the item a link. Banaani and Appelsiini are the only linked items
        ' until the link test gives one to Omena.
        LisaaAsia(f, "Banaani", "", "/bin/true")
        LisaaAsia(f, "Kirsikka")
        LisaaAsia(f, "Appelsiini", "", "/bin/echo")
        LisaaAsia(f, "Mango", "punainen")
        ' Returns to the first item, Tervetuloa, so every caller starts at item 1. Button3 then
        ' moves to item 2.
        f.Button1.PerformClick()
        Return f
    End Function

    <Fact()> Public Sub SelausNayttaaAsianJaSenNumeron()
        Dim f As Form1 = Hedelmat()
        f.Button3.PerformClick()
        Assert.Equal("Omena", f.TextBox1.Text)
        ' Label15 holds the 1-based position: Tervetuloa is 1 and Omena is 2.
        Assert.Equal("2", f.Label15.Text)
        f.Button4.PerformClick()
        ' Button4 jumps to the last item, so browsing reaches Mango even though searches leave it
        ' out.
        Assert.Equal("Mango", f.TextBox1.Text)
        Assert.Equal("6", f.Label15.Text)
        f.Button2.PerformClick()
        Assert.Equal("Appelsiini", f.TextBox1.Text)
        f.Button1.PerformClick()
        ' From item 1, Button2 still shows item 1.
        f.Button2.PerformClick()
        Assert.Equal("Tervetuloa", f.TextBox1.Text)
        Assert.Equal("1", f.Label15.Text)
        f.Close()
    End Sub

    <Fact()> Public Sub HakuLoytaaValituiltaAlueiltaVainViidestaEnsimmaisesta()
        Dim f As Form1 = Hedelmat()
        Dim v As New Vastaaja("OK", "OK")
        ' Matching ignores case. "AN" occurs in Banaani and in Mango, but Mango is the sixth item,
        ' so there is one hit. That hit is also shown, as item 3.
        f.TextBox6.Text = "AN"
        f.ButEtsi.PerformClick()
        Assert.Equal(New Object() {"Banaani"}, f.ListBox2.Items.Cast(Of Object).ToArray())
        Assert.Equal("Löytyi 1 Kpl", f.Label11.Text)
        Assert.Equal("Banaani", f.TextBox1.Text)
        Assert.Equal("3", f.Label15.Text)
        f.TextBox6.Text = "punainen"
        ' In the default area "punainen" finds nothing, which gives the first "Etsi" message and
        ' the double-spaced zero count. CheckBox3 adds the area holding Omena's "punainen
        ' hedelmä"; Mango's "punainen" stays out.
        f.ButEtsi.PerformClick()
        Assert.Equal("Löytyi  0  Kpl", f.Label11.Text)
        f.CheckBox3.Checked = True
        f.ButEtsi.PerformClick()
        Assert.Equal(New Object() {"Omena"}, f.ListBox2.Items.Cast(Of Object).ToArray())
        f.TextBox6.Text = "mango"
        f.ButEtsi.PerformClick()
        v.Lopeta()
        Assert.Equal(New String() {"Etsi", "Etsi"}, v.Otsikot.ToArray())
        ' This search gives the second "Etsi" message and empties the earlier hit list.
        Assert.Equal(0, f.ListBox2.Items.Count)
        f.Close()
    End Sub

    <Fact()> Public Sub LinkkihakuListaaLinkilliset()
        Dim f As Form1 = Hedelmat()
        f.CheckBox5.Checked = True
        ' Checking CheckBox5 makes the link list visible.
        Assert.True(f.ListBox1.Visible)
        f.ButEtsi.PerformClick()
        ' Linked items are listed alphabetically, although Appelsiini was added after Banaani.
        Assert.Equal(New Object() {"Appelsiini", "Banaani"}, f.ListBox1.Items.Cast(Of Object).ToArray())
        Assert.Equal("Löytyi 2 Kpl", f.Label11.Text)
        ' Kolmesta linkillisestä ensimmäinenkin (Omena) lajitellaan, haulla ja ilman.
        f.Button1.PerformClick()
        f.Button3.PerformClick()
        ' Gives Omena a link, so three items are now linked.
        Kirjoita(f.TextBox2, "/bin/ls")
        f.ButEtsi.PerformClick()
        Assert.Equal(New Object() {"Appelsiini", "Banaani", "Omena"}, f.ListBox1.Items.Cast(Of Object).ToArray())
        f.TextBox6.Text = "n"
        ' Every link contains "bin", so "n" keeps all three. "bin/e" then matches only
        ' Appelsiini's /bin/echo, which shows that the link text is searched.
        f.ButEtsi.PerformClick()
        Assert.Equal(New Object() {"Appelsiini", "Banaani", "Omena"}, f.ListBox1.Items.Cast(Of Object).ToArray())
        f.TextBox6.Text = "bin/e"
        f.ButEtsi.PerformClick()
        Assert.Equal(New Object() {"Appelsiini"}, f.ListBox1.Items.Cast(Of Object).ToArray())
        f.Close()
    End Sub

    <Fact()> Public Sub ListanValintaNayttaaAsian()
        Dim f As Form1 = Hedelmat()
        f.ButOn.PerformClick()
        ' ListBox3 is sorted as Appelsiini, Banaani, Kirsikka, Omena, Tervetuloa. Index 2 is
        ' therefore Kirsikka, which is item 4.
        f.ListBox3.SelectedIndex = 2
        Assert.Equal("Kirsikka", f.TextBox1.Text)
        Assert.Equal("4", f.Label15.Text)
        f.TextBox6.Text = "a"
        f.ButEtsi.PerformClick()
        ' Hits for "a" keep item order without Mango: Tervetuloa, Omena, Banaani, Kirsikka,
        ' Appelsiini. Index 4 is Appelsiini, item 5.
        f.ListBox2.SelectedIndex = 4
        Assert.Equal("Appelsiini", f.TextBox1.Text)
        Assert.Equal("5", f.Label15.Text)
        f.TextBox6.Text = ""
        f.CheckBox5.Checked = True
        ' With empty text, link mode lists every linked item, Appelsiini and Banaani. Index 1
        ' selects Banaani, item 3.
        f.ButEtsi.PerformClick()
        f.ListBox1.SelectedIndex = 1
        Assert.Equal("Banaani", f.TextBox1.Text)
        Assert.Equal("3", f.Label15.Text)
        f.Close()
    End Sub

    <Fact()> Public Sub KaikkiListataanJarjestyksessaJaListatTyhjennetaan()
        Dim f As Form1 = Hedelmat()
        f.Button3.PerformClick()
        f.ButOn.PerformClick()
        ' The full list leaves out Mango and does not move away from the current item, Omena at
        ' position 2.
        Assert.Equal(New Object() {"Banaani", "Kirsikka", "Omena", "Appelsiini", "Tervetuloa"}.OrderBy(Function(s) s).ToArray(), f.ListBox3.Items.Cast(Of Object).ToArray())
        Assert.Equal("2", f.Label15.Text)
        Assert.Equal("Omena", f.TextBox1.Text)
        f.TextBox6.Text = "i"
        f.ButEtsi.PerformClick()
        f.ButVasOff.PerformClick()
        f.ButOffOik.PerformClick()
        ' ButVasOff empties the hit list and ButOffOik empties the full list. Label11 drops its
        ' count and holds a single space.
        Assert.Equal(0, f.ListBox2.Items.Count + f.ListBox3.Items.Count)
        Assert.Equal(" ", f.Label11.Text)
        f.Close()
    End Sub

    ''' <summary>
    ''' CheckBox1 cannot be cleared. Both setting it to False and clicking it leave it
    ''' Indeterminate, and its area alone still finds "tulo" in Tervetuloa.
    ''' </summary>
    <Fact()> Public Sub HakualueidenSaannot()
        Dim f As Form1 = Avaa()
        f.CheckBox1.Checked = False
        Assert.Equal(CheckState.Indeterminate, f.CheckBox1.CheckState)
        Dim v As New Vastaaja("OK")
        Tapahtuma(f.CheckBox1, "OnClick", EventArgs.Empty)
        Assert.Equal(CheckState.Indeterminate, f.CheckBox1.CheckState)
        f.TextBox6.Text = "tulo"
        f.ButEtsi.PerformClick()
        v.Lopeta()
        Assert.Equal(New Object() {"Tervetuloa"}, f.ListBox2.Items.Cast(Of Object).ToArray())
        ' Checking 2 also checks 3. Clearing 3 clears 2 and 4, and checking 4 checks 2 and 3.
        ' Checking 5 clears 2 to 4 and shows ListBox1. Checking 2 again clears 5 and hides the
        ' list.
        f.CheckBox2.Checked = True
        Assert.True(f.CheckBox3.Checked)
        f.CheckBox4.Checked = True
        f.CheckBox3.Checked = False
        Assert.False(f.CheckBox2.Checked Or f.CheckBox4.Checked)
        f.CheckBox4.Checked = True
        Assert.True(f.CheckBox2.Checked And f.CheckBox3.Checked)
        f.CheckBox5.Checked = True
        Assert.False(f.CheckBox2.Checked Or f.CheckBox3.Checked Or f.CheckBox4.Checked)
        Assert.True(f.CheckBox5.Checked And f.ListBox1.Visible)
        f.CheckBox2.Checked = True
        Assert.False(f.CheckBox5.Checked)
        Assert.False(f.ListBox1.Visible)
        f.Close()
    End Sub

    <Fact()> Public Sub LinkinLisaysJaAvaus()
        Dim f As Form1 = Avaa()
        ' v answers the first dialog with "Open" and this picture, then gives the two "OK"s used
        ' by the failing links below.
        Dim kuva As String = TeeKuva("kuva.png")
        Dim v As New Vastaaja("Open", "OK", "OK")
        v.Tiedosto = kuva
        f.ButLisääLinkki.PerformClick()
        Assert.Equal(kuva, f.TextBox2.Text)
        ' Label18 names the link type by its extension, and a preview appears together with
        ' Button15.
        Assert.Equal("png-kuva", f.Label18.Text)
        Assert.True(f.PictureBox2.Visible And f.Button15.Visible)
        Assert.NotNull(f.PictureBox2.Image)
        f.ButSiirry.PerformClick()
        Assert.True(f.PictureBox1.Visible)
        Assert.NotNull(f.PictureBox1.Image)
        f.TextBox2.Text = "/bin/true"
        f.ButSiirry.PerformClick()
        ' A link that is not a picture is put into LinkLabel1.
        Assert.Equal("/bin/true", f.LinkLabel1.Text)
        f.TextBox2.Text = Path.Combine(Environment.CurrentDirectory, "puuttuva.png")
        f.ButSiirry.PerformClick()
        f.TextBox2.Text = "/ei/ole/asiakirja.doc"
        ' A missing picture and a missing document each end in a "Virhe" message.
        f.ButSiirry.PerformClick()
        v.Lopeta()
        ' Every title other than "Virhe" is mapped to "Open". Only the file dialog's place before
        ' the two errors is checked, not its exact title.
        Assert.Equal(New String() {"Open", "Virhe", "Virhe"}, v.Otsikot.ToArray().Select(Function(o) If(o = "Virhe", o, "Open")).ToArray())
        f.Close()
    End Sub

    <Fact()> Public Sub KuvanKokoJaJarjestys()
        Dim f As Form1 = Avaa()
        f.Button19.PerformClick()
        ' Button19 sets 518 × 307 and swaps itself for Button20, which goes back to 400 × 160.
        Assert.Equal(New Drawing.Size(518, 307), f.Alkukuvate.Size)
        Assert.True(f.Button20.Visible And Not f.Button19.Visible)
        f.Button20.PerformClick()
        Assert.Equal(New Drawing.Size(400, 160), f.Alkukuvate.Size)
        f.Button21.PerformClick()
        ' Button21 enlarges in steps: 800 × 490, then 1000 × 648 at (10, 38), where it is
        ' disabled. Button22 restores (41, 187, 400, 160) and enables it again.
        Assert.Equal(New Drawing.Size(800, 490), f.Alkukuvate.Size)
        f.Button21.PerformClick()
        Assert.Equal(New Drawing.Rectangle(10, 38, 1000, 648), f.Alkukuvate.Bounds)
        Assert.False(f.Button21.Enabled)
        f.Button22.PerformClick()
        Assert.Equal(New Drawing.Rectangle(41, 187, 400, 160), f.Alkukuvate.Bounds)
        Assert.True(f.Button21.Enabled)
        f.ButKuva.PerformClick()
        ' ButKuva switches between the text box and the picture, in both directions.
        Assert.True(f.TextBox5.Visible And Not f.Alkukuvate.Visible)
        f.ButKuva.PerformClick()
        Assert.True(f.Alkukuvate.Visible And Not f.TextBox5.Visible)
        ' Linkin kuva ei missään koossa peitä Kuva-ryhmän nappeja, joilla se palautetaan.
        Kirjoita(f.TextBox2, TeeKuva("kuva.png"))
        f.ButSiirry.PerformClick()
        Dim nappi As Button
        ' Button21 appears twice so that the loop ends at the largest size, which is checked after
        ' the loop.
        For Each nappi In New Button() {f.Button19, f.Button21, f.Button21}
            nappi.PerformClick()
            Assert.False(f.PictureBox1.Bounds.IntersectsWith(f.GroupBox4.Bounds))
        Next
        Assert.Equal(New Drawing.Rectangle(10, 38, 1000, 648), f.PictureBox1.Bounds)
        f.Button22.PerformClick()
        Assert.Equal(New Drawing.Rectangle(41, 187, 400, 160), f.PictureBox1.Bounds)
        f.Close()
    End Sub

    <Fact()> Public Sub AsianTulostusUseallePuolelle()
        Dim f As Form1 = Avaa()
        ' 150 lines of text push the printout onto several pages.
        Kirjoita(f.TextBox5, String.Join(vbCrLf, Enumerable.Range(1, 150).Select(Function(i) "rivi " & i)))
        Dim v As New Vastaaja("OK")
        Dim alku As DateTime = DateTime.Now
        f.ButTulosta.PerformClick()
        v.Lopeta()
        Dim teksti As String = Tuloste(alku)
        Assert.Contains("Tervetuloa", teksti)
        Assert.Contains("rivi 150", teksti)
        Assert.Contains("Esittelyversio, vain 5 asiaa", teksti)
        ' Splitting into more than three pieces needs at least three form-feed characters in the
        ' captured output.
        Assert.True(teksti.Split(Chr(12)).Length > 3)
        f.Close()
    End Sub

    <Fact()> Public Sub HakutuloksenTulostus()
        Dim f As Form1 = Hedelmat()
        ' "ANA" matches only Banaani.
        f.TextBox6.Text = "ANA"
        f.ButEtsi.PerformClick()
        Dim v As New Vastaaja("OK")
        Dim alku As DateTime = DateTime.Now
        f.ButVasTulosta.PerformClick()
        v.Lopeta()
        Dim teksti As String = Tuloste(alku)
        Assert.Contains("LÖYTYNEET ASIAT", teksti)
        Assert.Contains("Banaani", teksti)
        Assert.Contains("Yhteensä 1 Kpl", teksti)
        f.Close()
    End Sub

    <Fact()> Public Sub KuvanTulostus()
        Dim f As Form1 = Avaa()
        Kirjoita(f.TextBox2, TeeKuva("tulostettava.png"))
        Dim alku As DateTime = DateTime.Now
        f.Button15.PerformClick()
        ' Sivulla on yksi kuva, testikuvan kokoinen (40 x 30).
        Dim rivit() As String = Tuloste(alku, True).Split(New Char() {Chr(10)}, StringSplitOptions.RemoveEmptyEntries)
        ' The picture's width and height are the fourth and fifth space-separated fields of the
        ' third non-empty line.
        Assert.Equal(3, rivit.Length)
        Assert.Equal(New String() {"40", "30"}, rivit(2).Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries).Skip(3).Take(2).ToArray())
        f.Close()
    End Sub

    <Fact()> Public Sub TaustakuvanVaihtoOnEstettyEsittelyversiossa()
        Dim f As Form1 = Avaa()
        ' The menu item is disabled, yet its click still gives Alkukuvate an image, and after a
        ' restart the chosen path is in TextBox8.
        Assert.False(f.MenuItem8.Enabled)
        Dim kuva As String = TeeKuva("kansi.png")
        Dim v As New Vastaaja("Open")
        v.Tiedosto = kuva
        f.MenuItem8.PerformClick()
        v.Lopeta()
        Assert.NotNull(f.Alkukuvate.Image)
        f = Uudelleen(f)
        Assert.Equal(kuva, f.TextBox8.Text)
        Assert.NotNull(f.Alkukuvate.Image)
        f.Close()
    End Sub

    <Theory()> _
    <InlineData("", "nappi", 0, "Muuttamaton")> _
    <InlineData("Cancel", "nappi", 3, "Muuttamaton")> _
    <InlineData("No", "menu", 0, "Muuttamaton")> _
    <InlineData("Yes", "nappi", 0, "Lopetettaessa")> _
    <InlineData("Yes", "menu", 0, "Lopetettaessa")> _
    Public Sub LopetusKysyyTallentamattomista(ByVal vastaus As String, ByVal mista As String, ByVal koodi As Integer, ByVal rivi2 As String)
        Dim f As Form1 = Avaa()
        ' Saves "Muuttamaton" first, so each case can tell whether quitting saved anything else.
        Kirjoita(f.TextBox3, "Muuttamaton")
        Paina(f.ButTallenna)
        f.Close()
        ' Runs this test assembly again under mono as a separate process. It passes the directory,
        ' the answer and whether to quit by button or by menu; the first three arguments are
        ' quoted so spaces survive.
        Dim p As Diagnostics.Process = Diagnostics.Process.Start("mono", """" & Reflection.Assembly.GetExecutingAssembly().Location & """ """ & Environment.CurrentDirectory & """ """ & vastaus & """ " & mista)
        ' The 60-second limit turns a hung child process into a failure instead of a test that
        ' never ends.
        Assert.True(p.WaitForExit(60000))
        ' Only Cancel expects exit code 3, and only Yes expects "Lopetettaessa" in TextBox3 after
        ' reopening.
        Assert.Equal(koodi, p.ExitCode)
        f = Avaa(Environment.CurrentDirectory)
        Assert.Equal(rivi2, f.TextBox3.Text)
        f.Close()
    End Sub

    <Fact()> Public Sub OhjeNakyyVainNappiaPainettaessa()
        Dim f As Form1 = Avaa()
        Dim nappi As Button
        For Each nappi In New Button() {f.Button7, f.Button8, f.Button9, f.Button10, f.Button11, f.Button12, f.Button13, f.Button14, f.Button16}
            ' Each of the nine buttons shows the help box, starting with "OHJE", only while the
            ' left mouse button is held down.
            Tapahtuma(nappi, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
            Assert.True(f.TextBox7.Visible)
            Assert.StartsWith("OHJE", f.TextBox7.Text)
            Tapahtuma(nappi, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
            Assert.False(f.TextBox7.Visible)
        Next
        f.Close()
    End Sub

    <Fact()> Public Sub KaynnistyskerratNakyvatNapsautettaessa()
        Dim f As Form1 = Avaa()
        f = Uudelleen(f)
        Tapahtuma(f.Label14, "OnClick", EventArgs.Empty)
        ' After one restart, clicking Label14 shows 2. Trim removes any surrounding spaces.
        Assert.Equal("2", f.Label14.Text.Trim())
        f.Close()
    End Sub
End Class
