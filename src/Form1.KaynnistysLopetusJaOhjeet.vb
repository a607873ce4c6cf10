' Starts the main form, handles exit with a save prompt, prints, and shows help text. At load it
' copies the database into place if it is absent, and reads and rewrites perustie.txt to count
' starts. It then compares the stored code with one computed from the stored name, and fills
' Asiat1 through OleDbDataAdapter1. The two exit handlers share one save path, which commits the
' bound record and writes Asiat1 back before ending the process. The five tallvarmistus fields are
' reset to 1 at load, and any value above 1 triggers the save prompt. PrintDocument1 pages through
' StringToPrint, which holds the text still to print between PrintPage calls.
Imports System.IO
Imports System.Drawing.Printing

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Has the PrintPage event signature but no Handles clause, so it runs only for a PrintDocument
    ''' it has been attached to with AddHandler.
    ''' </summary>
    Private Sub printGraphic(ByVal sender As Object, _
      ByVal ev As PrintPageEventArgs)
        ' Scales the whole picture at TextBox2's path to the page's margin bounds, always on a
        ' single page.
        ev.Graphics.DrawImage(Image.FromFile(TextBox2.Text), ev.MarginBounds)
        ev.HasMorePages = False
    End Sub
#Region " Shell Sort "
    ''' <summary>
    ''' Sorts columns 1 to maara of a two-row array in ascending order of row 0, with the row-1
    ''' value moving along with its key. Column 0 is never read or written. The largest index
    ''' touched is j + gap = i + 1 = maara, so the array needs at least maara + 1 columns. When
    ''' maara is 0 or 1, gap starts at 0 and nothing happens.
    ''' </summary>
    Public Sub shellsort(ByRef kohtabox2(,) As String, ByVal maara As Int16)
        Dim i, gap, j As Int16
        Dim temp1, temp2 As String
        ' The gap halves on each pass and the last pass uses gap 1, a plain insertion sort that
        ' leaves the array fully ordered. With maara = 4, the passes use gaps 2 and then 1.
        gap = maara \ 2
        While gap > 0
            For i = gap To maara - 1
                j = i - gap + 1
                ' Walks the key back toward column 1 in steps of gap, swapping while the left key
                ' is greater. The For statement overwrites the value assigned to j on the line
                ' above.
                For j = i - gap + 1 To 1 Step -gap
                    ' Once the pair is in order, the earlier columns at this gap are already
                    ' ordered from previous i values, so the walk can stop.
                    If (kohtabox2(0, j) <= kohtabox2(0, j + gap)) Then
                        Exit For
                    End If
                    ' Both rows are swapped together so that each row-1 value stays with its key.
                    temp1 = kohtabox2(0, j)
                    temp2 = kohtabox2(1, j)
                    kohtabox2(0, j) = kohtabox2(0, j + gap)
                    kohtabox2(1, j) = kohtabox2(1, j + gap)
                    kohtabox2(0, j + gap) = temp1
                    kohtabox2(1, j + gap) = temp2
                Next
            Next
            gap = gap \ 2
        End While
    End Sub

#End Region

#Region " Tallennuksen ja sulkemisen varmistus "

    ''' <summary>
    ''' Same logic as ButLopeta_Click. If no counter exceeds 1, the final End closes the program
    ''' without asking. Cancel returns to the form, No exits without saving, and Yes saves and then
    ''' ends.
    ''' </summary>
    Private Sub MenuItem9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem9.Click
        Dim onlinkki As Int16
        If tallvarmistus1 > 1 Or _
        tallvarmistus2 > 1 Or _
        tallvarmistus3 > 1 Or _
        tallvarmistus4 > 1 Or _
        tallvarmistus5 > 1 Then
            Dim ans As Integer
            ans = MsgBox("Et ole tallentanut viimeisimpiä tekemiäsi muutoksia. Tallennetaanko muutokset?", _
            MsgBoxStyle.YesNoCancel Or MsgBoxStyle.ApplicationModal, "Tietojen tallennuksen varmistus")
            If ans = MsgBoxResult.Cancel Then
                Exit Sub
            End If
            If ans = MsgBoxResult.No Then
                Application.Exit()
            Else
                ' Empty text fields are replaced with a single space before saving.
                If TextBox5.Text = "" Then
                    TextBox5.Text = " "
                End If
                ' onlinkki is 1 only when TextBox2 holds real text, not just a space.
                If TextBox2.Text <> "" And TextBox2.Text <> " " Then
                    onlinkki = 1
                End If
                Dim pit As Int16
                pit = Len(TextBox2.Text)
                pit = pit - 1
                ' Drops one leading space from real TextBox2 text. For example, " abc" has length
                ' 4, so pit is 3 and Right returns "abc". Only the first space is removed.
                If onlinkki = 1 And Strings.Left(TextBox2.Text, 1) = " " Then
                    TextBox2.Text = Strings.Right(TextBox2.Text, pit)
                End If
                If TextBox2.Text = "" Then
                    TextBox2.Text = " "
                End If
                ' Any error in the commit or the Update jumps to ERR. There the form stays open
                ' and focus goes to TextBox1, so the user can correct the first-row field or the
                ' duplicate search term.
                On Error GoTo ERR
                ' Moving Position commits any pending edit of the row being left. EndCurrentEdit
                ' then commits the row that is finally current, so the Update sees every change
                ' typed into the bound controls.
                BindingContext(Asiat1, "Personal").Position = _
                BindingContext(Asiat1, "Personal").Count - 1
                BindingContext(Asiat1, "Personal").Position = _
                BindingContext(Asiat1, "Personal").Count + 1

                BindingContext(Asiat1, "Personal").EndCurrentEdit()
                ' Update writes the added, changed and deleted rows of Asiat1 back to the
                ' database. End then stops the process at once.
                OleDbDataAdapter1.Update(Asiat1)
                End
ERR:            MsgBox("Tätä tietokenttää (1. rivi) ei voi jättää tyhjäksi. Rivillä 1 tulee aina olla jokin tieto. KIRJOITA ARVO. Tai tämä hakusana on jo käytössä, muuta hakusanaasi hieman.", MsgBoxStyle.OkOnly, "Tietokenttävirhe")
                TextBox1.Focus()
                Exit Sub
            End If
        End If
        End
    End Sub

#End Region

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
#Region " Kopioi tietokannan, jos sitä ei vielä ole "
        ' Runs when the database is missing, as on first start. The database and its companion
        ' file are copied together from the working directory into the fixed folder.
        If Not File.Exists("c:\per-mem1\xxti1.mdb") Then
            ' FileCopy takes relative source names, so xxti1.mdb and xxti1.var must be in the
            ' current directory at start.
            If Not Directory.Exists("c:\per-mem1") Then MkDir("c:\per-mem1")
            FileCopy("xxti1.mdb", "c:\per-mem1\xxti1.mdb")
            FileCopy("xxti1.var", "c:\per-mem1\xxti1.var")
        End If
#End Region
        Button5.Visible = False
        Button6.Visible = False
        Button20.Visible = False
        ButVasTulosta.Enabled = False
        ' Only the second test decides the final state: ButSiirry ends up disabled only when
        ' TextBox2 is exactly one space. An empty box leaves it enabled.
        If TextBox2.Text = "" Then
            ButSiirry.Enabled = False
        Else
            ButSiirry.Enabled = True
        End If
        If TextBox2.Text = " " Then
            ButSiirry.Enabled = False
        Else
            ButSiirry.Enabled = True
        End If

        ' The current date is shown in Label12.
        paiva = Today
        Label12.Text = paiva
        TextBox7.Visible = False
        TextBox5.Visible = False
        CheckBox1.CheckState = CheckState.Indeterminate
        Label13.Visible = False
#Region " Ottaa perustie.txt:sta Nimen ja Koodin ja tarkistaa koodin "
        On Error GoTo alusta
        ' Closes file number 1 in case it is still open, before reopening it.
        FileClose(1)
        ' perustie.txt holds four lines in a fixed order: name, code, own picture and start
        ' counter.
        FileOpen(1, "perustie.txt", OpenMode.Input)
        Nimi = LineInput(1)
        Kood = LineInput(1)
        Omakuva = LineInput(1)
        laskin = LineInput(1)
        FileClose(1)

        ' The file is rewritten in the same four-line order with the counter raised by one, so
        ' each successful start adds 1.
        laskin = laskin + 1
        FileClose(1)
        FileOpen(1, "perustie.txt", OpenMode.Output)
        PrintLine(1, Nimi)
        PrintLine(1, Kood)
        PrintLine(1, Omakuva)
        PrintLine(1, laskin)
        FileClose(1)

alusta:

        ' Label13 shows the counter. Label14_Click copies it into Label14.
        Label13.Text = laskin
        Alkukuvate.Visible = True
        PictureBox1.Visible = False

        Dim kirjain, k1, k2, k3, k4, alku, vert, Kdipa As Object

        Dim ojensa, merkki, koodi As String
        Dim kirj1, eoma As String
        Dim ojil, vapari, i As Int16

        kirjain = 0
        k1 = 0
        k2 = 0
        ojensa = ""
        k3 = 0
        k4 = 0
        alku = 0
        vert = 0
        merkki = ""
        Kdipa = 0

        ' Counts letters in the first 10 characters of Nimi, ignoring case. Positions past the end
        ' give empty strings and count nothing. M and O both add to k2.
        For i = 1 To 10
            If Mid(Nimi, i, 1) = "E" Or Mid(Nimi, i, 1) = "e" Then kirjain = kirjain + 1
            If Mid(Nimi, i, 1) = "K" Or Mid(Nimi, i, 1) = "k" Then k1 = k1 + 1
            If Mid(Nimi, i, 1) = "M" Or Mid(Nimi, i, 1) = "m" Then k2 = k2 + 1
            If Mid(Nimi, i, 1) = "O" Or Mid(Nimi, i, 1) = "o" Then k2 = k2 + 1
        Next i
        ' Worked example for Nimi "Kamo": kirjain 0, k1 1 and k2 2 after the loop; then kirjain 3,
        ' k1 3, k2 3, k3 9, k4 8, alku 8, vert 5, merkki "m" and Kdipa 15.
        kirjain = kirjain + 3
        k1 = k1 + 2
        k2 = k2 + 1
        k3 = kirjain + k1 + 3
        k4 = k1 + k2 + 2
        alku = k2 + 5
        vert = alku - 3
        ' k2 is at least 1 here, so Mid starts at a valid position in Nimi.
        merkki = CStr(Mid(Nimi, k2, 1))
        Kdipa = kirjain + k2 + 9
        ' Str puts a leading space before each positive number. In the example, ojensa becomes " 3
        ' 3 3 9 8 8m 5 15", which is 18 characters long.
        ojensa = CStr(Str(kirjain) & Str(k1) & Str(k2) & Str(k3) & Str(k4) & Str(alku) & merkki & Str(vert) & Str(Kdipa))
        ' Keeps every non-space character among the first 20, which gives "333988m515" in the
        ' example.
        For ojil = 1 To 20
            eoma = CStr(Mid(ojensa, ojil, 1))
            If eoma <> " " Then
                koodi = koodi & eoma
            End If
        Next ojil
        ' After the first loop ojil is 21, so each pass reads the same 21st character. For a
        ' string of 20 characters or fewer, that character is empty and nothing is added.
        For vapari = 1 To 20
            kirj1 = CStr(Mid(ojensa, ojil, 1))
            If kirj1 = " " Then Exit For
            koodi = koodi & kirj1
        Next vapari
        Dim varmistus As String
        varmistus = koodi
        ' kunnossa becomes 1 only when a name is present and the stored code matches the computed
        ' one exactly.
        If Nimi <> "" And Kood = varmistus Then
            kunnossa = 1
        End If
#End Region
        Label17.Text = Nimi
        ' Without a match, Label17 shows the limited-version text instead of the name, and
        ' MenuItem8 is disabled.
        If kunnossa <> 1 Then
            Label17.Text = "Esittelyversio, vain 5 asiaa"
        End If
        If kunnossa <> 1 Then
            MenuItem8.Enabled = False
        End If


        ' Clearing Asiat1 before Fill keeps the loaded rows from being added again on top of
        ' existing ones.
        Asiat1.Clear()
        OleDbDataAdapter1.Fill(Asiat1)
        ' If the picture named in TextBox8 cannot be loaded, Omakuva is set to "a" and kumpikuva
        ' to 1. On success, kumpikuva is 2.
        On Error GoTo 10
        Alkukuvate.Image = Image.FromFile(TextBox8.Text)
        kumpikuva = 2
        GoTo 11
10:
        Omakuva = "a"
        kumpikuva = 1
11:

        Dim lask As Int32
        lask = BindingContext(Asiat1, "Personal").Count
        Label10.Text = "Yhteensä " & CStr(lask) & " Kpl"
        ' Position is zero-based, so 1 is added to give the record number shown in Label15.
        Label15.Text = BindingContext(Asiat1, "Personal").Position + 1
        ' All five counters start at 1. The exit handlers treat any value above 1 as unsaved
        ' changes.
        tallvarmistus1 = 1
        tallvarmistus2 = 1
        tallvarmistus3 = 1
        tallvarmistus4 = 1
        tallvarmistus5 = 1
        TextBox6.Focus()
        ' With a matching code, the form that is active at this moment is hidden.
        If kunnossa = 1 Then
            Form.ActiveForm.Visible = False
        End If
    End Sub

    Private Sub Label14_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label14.Click
        Label14.Text = Label13.Text
    End Sub

    ''' <summary>
    ''' Same save-and-exit path as MenuItem9_Click, started from the Lopeta button instead of the
    ''' menu.
    ''' </summary>
    Private Sub ButLopeta_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButLopeta.Click
        Dim onlinkki As Int16
        If tallvarmistus1 > 1 Or _
        tallvarmistus2 > 1 Or _
        tallvarmistus3 > 1 Or _
        tallvarmistus4 > 1 Or _
        tallvarmistus5 > 1 Then
            Dim ans As Integer
            ans = MsgBox("Et ole tallentanut viimeisimpiä tekemiäsi muutoksia. Tallennetaanko muutokset?", _
            MsgBoxStyle.YesNoCancel Or MsgBoxStyle.ApplicationModal, "Tietojen tallennuksen varmistus")
            If ans = MsgBoxResult.Cancel Then
                Exit Sub
            End If
            If ans = MsgBoxResult.No Then
                Application.Exit()
            Else
                If TextBox5.Text = "" Then
                    TextBox5.Text = " "
                End If
                If TextBox2.Text <> "" And TextBox2.Text <> " " Then
                    onlinkki = 1
                End If
                Dim pit As Int16
                pit = Len(TextBox2.Text)
                pit = pit - 1
                If onlinkki = 1 And Strings.Left(TextBox2.Text, 1) = " " Then
                    TextBox2.Text = Strings.Right(TextBox2.Text, pit)
                End If
                If TextBox2.Text = "" Then
                    TextBox2.Text = " "
                End If
                ' Failures in committing or updating reach ERR and return to the form. Only a
                ' successful Update reaches End.
                On Error GoTo ERR
                BindingContext(Asiat1, "Personal").Position = _
                BindingContext(Asiat1, "Personal").Count - 1
                BindingContext(Asiat1, "Personal").Position = _
                BindingContext(Asiat1, "Personal").Count + 1
                BindingContext(Asiat1, "Personal").EndCurrentEdit()
                OleDbDataAdapter1.Update(Asiat1)
                End
ERR:            MsgBox("Tätä tietokenttää (1. rivi) ei voi jättää tyhjäksi. Rivillä 1 tulee aina olla jokin tieto. KIRJOITA ARVO. Tai tämä hakusana on jo käytössä, muuta hakusanaasi hieman.", MsgBoxStyle.OkOnly, "Tietokenttävirhe")
                TextBox1.Focus()
                Exit Sub
            End If
        End If
        End
    End Sub

    Private Sub MenuItem4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem4.Click

        Dim frm As New Ohje
        frm.ShowDialog()

    End Sub

    Private Sub MenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem6.Click
        Dim frm As New Sopim
        frm.ShowDialog()
    End Sub

    Private Sub MenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem7.Click
        Dim frm As New Proslas
        ' Proslas opens modelessly with Show, while the help and agreement forms above block the
        ' main form with ShowDialog.
        frm.Show()
    End Sub

#Region " Tulostaminen "

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, _
     ByVal e As System.Drawing.Printing.PrintPageEventArgs) _
     Handles PrintDocument1.PrintPage


        ' Creating enough space for certain amount of text
        Dim stFormat As New StringFormat()

        ' Figure out how many characters of text will fit in one page. l = left m = marginbounds.
        Dim lm As Single = e.MarginBounds.Left
        ' Text is drawn into the full margin rectangle, but measured in an area one font line
        ' shorter. This keeps the last counted line from being clipped when drawn.
        Dim rd As New RectangleF(lm, e.MarginBounds.Top, _
           e.MarginBounds.Width, e.MarginBounds.Height)
        Dim sz As New SizeF(e.MarginBounds.Width, _
           e.MarginBounds.Height - PrintFont.GetHeight(e.Graphics))

        Dim charactersOnPage As Integer = 0
        Dim linesPerPage As Integer = 0

        ' Trims the text
        stFormat.Trimming = StringTrimming.Word

        ' Measuring actual characters and lines
        e.Graphics.MeasureString(StringToPrint, PrintFont, sz, _
               stFormat, charactersOnPage, linesPerPage)
        ' Only the characters that MeasureString reported as fitting go on this page.
        Dim sToPrint As String = StringToPrint.Substring(0, _
               charactersOnPage)

        ' Print actual text and if the text still flows over the paper, add additional pages
        e.Graphics.DrawString(sToPrint, PrintFont, Brushes.Black, _
           rd, stFormat)

        ' StringToPrint carries the text left over between PrintPage calls. For example, 5000
        ' characters with 1800 fitting per page leave 3200 after page 1, 1400 after page 2, and
        ' fit on page 3.
        If charactersOnPage < StringToPrint.Length Then
            StringToPrint = StringToPrint.Substring(charactersOnPage)
            e.HasMorePages = True
        Else
            e.HasMorePages = False

            ' Restore StringToPrint for another print operation
            StringToPrint = RichTextBox1.Text
        End If
    End Sub

#End Region

#Region " Ohjeet "

    ''' <summary>
    ''' While the button is held down, TextBox7 shows help for it. The matching MouseUp hides the
    ''' text and returns focus to TextBox6. Each help button below follows this pair pattern.
    ''' </summary>
    Private Sub Button7_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button7.MouseDown
        Dim OHJE1, OHJE2 As String
        TextBox7.Visible = True
        OHJE1 = "OHJE: Hakee tiedon antamasi hakusanan perusteella haussa mukana olevilta alueilta. Hakusana voi olla"
1:      OHJE2 = "pienillä tai isoilla kirjaimilla. Sanaa ei tarvitse kirjoittaa kokonaan."
2:      TextBox7.Text = OHJE1 & OHJE2
    End Sub

    Private Sub Button7_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button7.MouseUp
        TextBox7.Visible = False
        TextBox6.Focus()
    End Sub

    Private Sub Button8_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button8.MouseDown
        Dim OHJE1, OHJE2, OHJE3 As String
        TextBox7.Visible = True
        OHJE1 = "OHJE: Jos vasemmalla olevassa linkkiruudussa on jokin www-osoite, tätä Siirry/Näytä -näppäintä painamalla ohjelma vie sinut selaimesi välityksellä"
1:      OHJE2 = " tälle haluamallesi www-sivulle. Jos olet netissä ja haluaisit hakea Personal Memo:sta toisen osoitteen, tee näin: Sulje ensin selainohjelmasi oikean ylänurkan ruksista. Näin ohjelma palaa takaisin Persona Memoriin. Nyt voit valita uuden osoitteen ja painaa taas Siirry/Näytä -näppäintä."
2:      OHJE3 = " Linkkiruutuun voi tallettaa myös koneellasi olevien Word- ja Excel-tiedostojen polkutietoja sekä useimpien kuva- ja äänitiedostojen polkutietoja (tai mitä tahansa polkuja, jos sinulla on koneellasi rekisteröitynä tiedoston käsittelyyn tarvittava ohjelma) ja tällä Siirry/Näytä -näppäimellä pääset suoraan ko. ohjelmaan ja linkkiruudussa olevaan tiedostoon."
3:      TextBox7.Text = OHJE1 & OHJE2 & OHJE3
    End Sub

    Private Sub Button8_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button8.MouseUp
        TextBox7.Visible = False
        TextBox6.Focus()
    End Sub

    Private Sub Button9_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button9.MouseDown
        Dim OHJE1, OHJE2 As String
        TextBox7.Visible = True
        OHJE1 = "OHJE: 1. rivi on ns. hakusanarivi, jolla on aina oltava jokin arvo. Ohjelma tarkistaa, että kahta samanlaista hakusanariviä ei löydy. Jos löytyy, sinua pyydetään muuttamaan hakusanaasi/hakusanojasi. Hakusanana kannattaa käyttää useampaa kyseistä asiaa kuvaavaa sanaa."
1:      OHJE2 = "Lopuksi, kun olet kirjoittanut tietosi, paina Tallenna -näppäintä."
2:      TextBox7.Text = OHJE1 & OHJE2
    End Sub

    Private Sub Button9_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button9.MouseUp
        TextBox7.Visible = False
        TextBox6.Focus()
    End Sub

    Private Sub Button10_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button10.MouseDown
        Dim OHJE1, OHJE2 As String
        TextBox7.Visible = True
        OHJE1 = "OHJE: Tallentaa tällä istunnolla kaikki tähän mennessä tehdyt muutokset asioihin. Jos et haluakkaan tallentaa viimeisimpiä asioihin tehtyjä muutoksia, älä paina tätä Tallenna näppäintä, "
1:      OHJE2 = "vaan paina Lopeta -näppäintä. Näin ohjelma keskeytyy ja edellisen tallennuksesi jälkeen kirjoittamasi muutokset eivät tallennu."
2:      TextBox7.Text = OHJE1 & OHJE2
    End Sub

    Private Sub Button10_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button10.MouseUp
        TextBox7.Visible = False
        TextBox6.Focus()
    End Sub

    Private Sub Button11_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button11.MouseDown
        Dim OHJE1, OHJE2 As String
        TextBox7.Visible = True
        OHJE1 = "OHJE: Poistaa esillä olevan asian lopullisesti."
1:      OHJE2 = "Ohjelma kysyy vielä ennen lopullista poistamista, että oletko varma asiasta. Valitse peruuta jos et haluakkaan poistaa asiaa."
2:      TextBox7.Text = OHJE1 & OHJE2
    End Sub

    Private Sub Button11_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button11.MouseUp
        TextBox7.Visible = False
        TextBox6.Focus()
    End Sub

    Private Sub Button12_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button12.MouseDown
        Dim OHJE1, OHJE2 As String
        TextBox7.Visible = True
        OHJE1 = "OHJE: Tulostaa ruudussa näkyvän asian kirjoittimelle."
1:      OHJE2 = ""
2:      TextBox7.Text = OHJE1 & OHJE2
    End Sub

    Private Sub Button12_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button12.MouseUp
        TextBox7.Visible = False
        TextBox6.Focus()
    End Sub

    Private Sub Button13_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button13.MouseDown
        Dim OHJE1 As String
        TextBox7.Visible = True
        ' The close-box behaviour described here matches this file, where only ButLopeta_Click and
        ' MenuItem9_Click ask about saving.
        OHJE1 = "OHJE: Ohjelman lopetus. Huom! Jos lopetat ohjelman oikean yläkulman ruksilla, niin muista painaa aina Tallenna -näppäintä ensin, jos haluat että istuntosi aikana tekemäsi muutokset tallentuvat! Jos ohjelma lopetetaan oikean yläkulman ruksilla, ohjelma ei tee varmistuskysymystä tallentamisesta."
        TextBox7.Text = OHJE1
    End Sub

    Private Sub Button13_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button13.MouseUp
        TextBox7.Visible = False
        TextBox6.Focus()
    End Sub

    Private Sub Button14_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button14.MouseDown
        Dim OHJE1, OHJE2, OHJE3, OHJE4 As String
        TextBox7.Visible = True
        OHJE1 = "OHJE: Näyttää/poistaa tekstin peittävän kuvan. Jos haluat vaihtaa kuvan, valitse Tiedosto ja Taustakuvan vaihtaminen"
1:      OHJE2 = " (Huom! Esittelyversiossa taustakuvan vaihtaminen on estetty)."
2:      OHJE3 = " Alla olevasta painikkeesta voit suurentaa kuvaa. Jos painat ohjelman oikeasta nurkasta, ruksin vasemmalta puolelta, "
3:      OHJE4 = "suurenna painiketta, saat näkyviin lisäpainikkeet joilla voit suurentaa kuvaa vielä kaksi kertaa."
4:      TextBox7.Text = OHJE1 & OHJE2 & OHJE3 & OHJE4
    End Sub

    Private Sub Button14_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button14.MouseUp
        TextBox7.Visible = False
        TextBox6.Focus()
    End Sub

#End Region

    Private Sub ButKuva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButKuva.Click
        ' Each click resets Alkukuvate to its base size, hides Button20 and shows Button19.
        Alkukuvate.Height = 160
        Alkukuvate.Width = 400
        Button20.Visible = False
        Button19.Visible = True
        ' Toggles between the picture and TextBox5. Showing the picture also hides PictureBox1.
        If Alkukuvate.Visible = False Then
            TextBox5.Visible = False
            Alkukuvate.Visible = True
            PictureBox1.Visible = False
        ElseIf Alkukuvate.Visible = True Then
            TextBox5.Visible = True
            Alkukuvate.Visible = False
        End If
        ' Button19, Button21 and Button22 follow the picture's new visibility: active or shown
        ' only while Alkukuvate is visible.
        If Alkukuvate.Visible = False Then
            Button19.Enabled = False
        Else
            Button19.Enabled = True
        End If
        If Alkukuvate.Visible = False Then
            Button21.Visible = False
        Else
            Button21.Visible = True
        End If
        If Alkukuvate.Visible = False Then
            Button22.Visible = False
        Else
            Button22.Visible = True
        End If

    End Sub

End Class
