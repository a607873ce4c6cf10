' Handles the main form's list, picture, link and backup actions around the "Personal" table of
' the Asiat1 data set. ButOn_Click fills kohtabox3 with (title, row index) pairs, sorts them and
' shows the titles in ListBox3. The list boxes' selection handlers look a selection up in
' kohtabox3 or kohtabox2, move the shared BindingContext position to that row and show it 1-based
' in Label15. The picture menu stores a file path in the Kuva column of the first row and saves it
' through OleDbDataAdapter1, while the link box classifies a path by its ending and previews
' images. Three menu items copy the xxti1.mdb file to a backup place and report the result by
' runtime error number.
Option Strict Off
Option Explicit On

Partial Public Class Form1
	Inherits System.Windows.Forms.Form

	Private Sub ListBox3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox3.SelectedIndexChanged
		Dim i As Integer
		' Scans pairs 0 to paikkabox3 for the first whose title equals the selected text, so when
		' two titles are equal a selection always jumps to the earlier pair in sorted order.
		For i = 0 To paikkabox3
			If ListBox3.Text = kohtabox3(0, i) Then
				BindingContext(Asiat1, "Personal").Position = kohtabox3(1, i)
				' Position is zero-based, so the label shows row 0 as 1.
				Label15.Text = BindingContext(Asiat1, "Personal").Position + 1
				Exit For
			End If
		Next

	End Sub

	''' <summary>
	''' Builds ListBox3 from the table. It walks the rows from position 0 and records what TextBox1
	''' shows at each step as a (title, row) pair in kohtabox3. It sorts the pairs by title and adds
	''' them, then returns to the row that was current and sets the buttons from the restored
	''' TextBox1 and TextBox2.
	''' </summary>
	Private Sub ButOn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButOn.Click

		ProgressBar1.Visible = True
		ProgressBar1.Minimum = 1
		Dim s, i As Object
		Dim paikka9 As Integer
		Dim tod As String
		Dim tod2 As String
		ProgressBar1.Maximum = BindingContext(Asiat1, "Personal").Count
		ProgressBar1.Value = 1
		maara = 0
		TextBox5.Visible = True
		Alkukuvate.Visible = False
		PictureBox1.Visible = False
		paikka9 = BindingContext(Asiat1, "Personal").Position
		Dim maara4 As Object ' muutettu 31.10.2016
		ListBox3.Items.Clear()
		BindingContext(Asiat1, "Personal").Position = 0
		maara4 = BindingContext(Asiat1, "Personal").Count
		' Unless kunnossa is 1, only the first five rows are listed, or fewer when the table is
		' smaller; with 3 rows maara4 becomes 3.
		If kunnossa <> 1 Then
			maara4 = 5
			If BindingContext(Asiat1, "Personal").Count < 5 Then
				maara4 = BindingContext(Asiat1, "Personal").Count
			End If
		End If
		Dim maara_x As Integer
		paikkabox3 = -1
		' Column 0 of kohtabox3 holds the title and column 1 the zero-based row; ReDim Preserve
		' can only grow the last dimension, which is why the pairs are indexed by the second one.
		ReDim kohtabox3(1, 0)
		Dim vali As Short
		For s = 1 To maara4
			Dim h As System.Windows.Forms.BindingManagerBase
			paikkabox3 = paikkabox3 + 1
			ReDim Preserve kohtabox3(1, paikkabox3)
			' The position is 0 before the loop and moves one row per pass, so on pass s TextBox1
			' is read while row s-1 is current, matching the index stored next.
			kohtabox3(0, paikkabox3) = TextBox1.Text
			kohtabox3(1, paikkabox3) = s - 1
			maara = maara + 1
			h = BindingContext(Asiat1, "Personal")
			h.Position = h.Position + 1
			ProgressBar1.Value = s
		Next
		' maara becomes the last index. With 5 rows it goes from 5 to 4, and vali starts at
		' (4+1)\2 = 2, then 1, then 0 ends the sort. With no rows maara is -1, vali is 0 and
		' nothing is sorted or added.
		maara = maara - 1
		vali = (maara + 1) \ 2
		' Shell sort over entries 0..maara, all of which are added to ListBox3.
		Do While vali > 0
			For i = vali To maara
				Dim uusikohta As Short
				For uusikohta = i - vali To 0 Step -vali
					' Insertion step within each gap: it stops as soon as the pair above is not
					' larger, and otherwise swaps both columns together so each title keeps its
					' row number.
					If kohtabox3(0, uusikohta) <= kohtabox3(0, uusikohta + vali) Then Exit For
					tod = kohtabox3(0, uusikohta)
					tod2 = kohtabox3(1, uusikohta)
					kohtabox3(0, uusikohta) = kohtabox3(0, uusikohta + vali)
					kohtabox3(1, uusikohta) = kohtabox3(1, uusikohta + vali)
					kohtabox3(0, uusikohta + vali) = tod
					kohtabox3(1, uusikohta + vali) = tod2
				Next
			Next
			vali = vali \ 2
		Loop
		For maara_x = 0 To maara
			ListBox3.Items.Add(kohtabox3(0, maara_x))
		Next

		Button5.Visible = False ' lisätty 5.8.2014

		' Returns to the row that was current before the walk, so the buttons below follow that
		' row.
		BindingContext(Asiat1, "Personal").Position = paikka9
		If TextBox1.Text = "" Then ' käyttöä häirinnyt -tekstin kohdalla
			ButTallenna.Enabled = False
			ButPoistaAsia.Enabled = False
			ButTulosta.Enabled = False
		End If
		If TextBox1.Text <> "" Then ' käyttöä häirinnyt -tekstin kohdalla
			ButTallenna.Enabled = True
			ButPoistaAsia.Enabled = True
			ButTulosta.Enabled = True
		End If
		If TextBox2.Text = "" Then 'oli pakko laittaa, koska levyasemassa ei ole maskia ja muuten saaduilla siirry-linkeillä tulee automaattinen tumma-teksti linkkirivin alle
			ButSiirry.Enabled = False
		Else
			ButSiirry.Enabled = True
		End If
		Label15.Text = BindingContext(Asiat1, "Personal").Position + 1
		ProgressBar1.Visible = False
	End Sub

	''' <summary>
	''' Same lookup as ListBox3, but over kohtabox2 with paikkabox2 as its last index.
	''' </summary>
	Private Sub ListBox2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox2.SelectedIndexChanged
		Dim i As Integer
		For i = 0 To paikkabox2
			If ListBox2.Text = kohtabox2(0, i) Then
				BindingContext(Asiat1, "Personal").Position = kohtabox2(1, i)
				Label15.Text = BindingContext(Asiat1, "Personal").Position + 1
				Exit For
			End If
		Next
	End Sub

	Private Sub ListBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
		Dim j As Integer
		If j = 1 Then
			TextBox5.Visible = (Not Alkukuvate.Visible) And 1
			PictureBox1.Visible = False
		End If

		' The selected index is used directly as the column of kohtabox2, so ListBox1's items must
		' be in the same order as kohtabox2's pairs.
		BindingContext(Asiat1, "Personal").Position = kohtabox2(1, ListBox1.SelectedIndex)
		Label15.Text = BindingContext(Asiat1, "Personal").Position + 1
	End Sub

	''' <summary>
	''' Lets the user pick a picture and writes its path into the Kuva column of the first row. It
	''' then saves the data set, shows the picture in Alkukuvate and records the outcome in
	''' kumpikuva.
	''' </summary>
	Private Sub MenuItem8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem8.Click
		Dim paikka8 As Integer
		BindingContext(Asiat1, "Personal").Position = 0
		OpenFileDialog1.Filter = "Kaikki tiedostot (*.*)|*.*|JPEG-tiedostot (*.jpg)|*.jpg|GIF-tiedostot (*.gif)|*.gif|" & "Bittikarttatiedostot (*.bmp)|*.bmp|Windows-metatiedostot (*.wmf)|*.wmf|PNG-tiedostot (*.png)|*.png"
		' komentomerkki peruuta-napille
		If OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
			' On Cancel TextBox8 keeps its earlier text, which is then written back unchanged.
			TextBox8.Text = OpenFileDialog1.FileName
		End If
		' This is read after the position was set to 0, so the view is returned to the first row
		' at the end.
		paikka8 = BindingContext(Asiat1, "Personal").Position
		If TextBox8.Text = "" Then
			' An empty path is replaced by a single space; that path then fails FromFile below and
			' goes to L0.
			TextBox8.Text = " "
		End If
		' TextBox8 is hidden, and Mono writes no hidden control back to its row, so the path is put
		' into the first row here.
		BindingContext(Asiat1, "Personal").Current("Kuva") = TextBox8.Text

		' Any failure while committing or saving shows the error message and leaves without
		' loading the picture.
		On Error GoTo L1
		' Changing Position and ending the edit commit the path in the row before Update. Count + 1
		' lies past the end.
		BindingContext(Asiat1, "Personal").Position = BindingContext(Asiat1, "Personal").Count - 1
		BindingContext(Asiat1, "Personal").Position = BindingContext(Asiat1, "Personal").Count + 1
		BindingContext(Asiat1, "Personal").EndCurrentEdit()
		' Update sends the data set's changed rows to the database through the adapter.
		OleDbDataAdapter1.Update(Asiat1)
		BindingContext(Asiat1, "Personal").Position = paikka8

		On Error GoTo L0
		Alkukuvate.Image = System.Drawing.Image.FromFile(TextBox8.Text)

		' 2 marks that Alkukuvate shows the chosen file; L0 sets 1, and Omakuva to "a", when the
		' file cannot be loaded as an image.
		kumpikuva = 2

		Exit Sub
L0:
		Omakuva = "a"

		kumpikuva = 1

		Exit Sub
L1:     MsgBox("Kuvan vaihtaminen ei onnistunut.", MsgBoxStyle.OkOnly, "Virhe")
		TextBox6.Focus()

		Exit Sub


	End Sub

	''' <summary>
	''' Copies the database file to drive A. The L1 block runs on success as well as on error: after
	''' a good copy Err.Number is 0, so only the success message appears. Error numbers 71, 61 and
	''' 55 each get their own message and return, and any other number gets the general message.
	''' </summary>
	Private Sub MenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
		' varmistusta lähes samankaltaisella koodilla, jolla uuden asian palautus varmistettiin. Koodi kokeiltu, 20/4/2004 palautui entinen 407 asiaa,
		' vaikka varmennus oli tehty yhdellä asialla vähemmän ja tulosteessa sekä asioiden palautuksen jälkeen oli 408 asiaa.
		'varmuuskopio a-asemaan 2.7.2006
		On Error GoTo L1
		FileCopy("c:\per-mem1\xxti1.mdb", "a:\xxti1.mdb")
L1:     If Err.Number = 71 Then
			MsgBox("Kopiointi ei onnistunut, tarkista onko levyke paikallaan ja yritä uudelleen.", MsgBoxStyle.Information, "Levykevirhe")
		End If
		If Err.Number = 71 Then Exit Sub
		If Err.Number = 61 Then
			MsgBox("Kopiointi ei onnistunut, tiedosto ei mahtunut levykkeelle.", MsgBoxStyle.OkOnly, "Levyke täynnä")
		End If
		If Err.Number = 61 Then Exit Sub
		If Err.Number = 55 Then
			MsgBox("Kopiointi ei onnistunut, tiedosto ei mahtunut levykkeelle tai jokin muu virhe esti kopioinnin. Koeta tehdä kopio johonkin muuhun asemaan tai tee kopio resurssien hallinnalla. Kopioitava tiedosto on nimeltään xxti1.mdb ja se sijaitsee kansiossa c:\Per-Mem1.", MsgBoxStyle.OkOnly, "Kopiointivirhe")
		End If
		If Err.Number = 55 Then Exit Sub
		If Err.Number <> 0 Then MsgBox("Kopiointi ei onnistunut, Koeta tehdä kopio johonkin muuhun asemaan tai tee kopio resurssien hallinnalla. Kopioitava tiedosto on nimeltään xxti1.mdb ja se sijaitsee kansiossa c:\Per-Mem1.", MsgBoxStyle.OkOnly, "Kopiointivirhe")
		If Err.Number = 0 Then MsgBox("Varmuuskopio on tehty, ole hyvä.", MsgBoxStyle.OkOnly, "Kopiointi a-asemaan")
	End Sub

	Private Sub MenuItem3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
		' varmistusta lähes samankaltaisella koodilla, jolla uuden asian palautus varmistettiin. Koodi kokeiltu, 20/4/2004 palautui entinen 407 asiaa,
		' vaikka varmennus oli tehty yhdellä asialla vähemmän ja tulosteessa sekä asioiden palautuksen jälkeen oli 408 asiaa.
		'varmuuskopio d-asemaan ( cd:lle; 2.7.2006
		On Error GoTo L1
		' Same flow as the A-drive copy, with the target on drive D and messages that also mention
		' burning software.
		FileCopy("c:\per-mem1\xxti1.mdb", "d:\xxti1.mdb")
L1:     If Err.Number = 71 Then
			MsgBox("Kopiointi ei onnistunut, tarkista onko levyke paikallaan ja yritä uudelleen.", MsgBoxStyle.Information, "Levykevirhe")
		End If
		If Err.Number = 71 Then Exit Sub
		If Err.Number = 61 Then
			MsgBox("Kopiointi ei onnistunut, tiedosto ei mahtunut levykkeelle.", MsgBoxStyle.OkOnly, "Levyke täynnä")
		End If
		If Err.Number = 61 Then Exit Sub
		If Err.Number = 55 Then
			MsgBox("Kopiointi ei onnistunut, koneesi ei tunnistanut d-asemaa, joudut käyttämään erillistä poltto-ohjelmaa tai jokin muu virhe esti kopioinnin. Koeta tehdä kopio johonkin muuhun asemaan tai tee kopio jollain poltto-ohjelmalla tai resurssien hallinnalla. Kopioitava tiedosto on nimeltään xxti1.mdb ja se sijaitsee kansiossa c:\Per-Mem1.", MsgBoxStyle.OkOnly, "Kopiointivirhe")
		End If
		If Err.Number = 55 Then Exit Sub
		If Err.Number <> 0 Then MsgBox("Kopiointi ei onnistunut, Koeta tehdä kopio johonkin muuhun asemaan tai tee kopio resurssien hallinnalla tai jos tämä on cd-asema, tee kopio poltto-ohjelmalla. Kopioitava tiedosto on nimeltään xxti1.mdb ja se sijaitsee kansiossa c:\Per-Mem1", MsgBoxStyle.OkOnly, "Kopiointivirhe")
		If Err.Number = 0 Then MsgBox("Varmuuskopio on tehty, ole hyvä.", MsgBoxStyle.OkOnly, "Kopiointi d-asemaan")
	End Sub

	Private Sub MenuItem2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
		' varmistusta lähes samankaltaisella koodilla, jolla uuden asian palautus varmistettiin. Koodi kokeiltu, 20/4/2004 palautui entinen 407 asiaa,
		' vaikka varmennus oli tehty yhdellä asialla vähemmän ja tulosteessa sekä asioiden palautuksen jälkeen oli 408 asiaa.
		Dim toiminto As String ' 8.5.2014
		' The copy runs only after the user confirms with OK; Cancel leaves the files untouched.
		Dim vastaus As MsgBoxResult
		toiminto = "Varmuuskopio tehdään c-asemaan kansioon c:\per-mem1 nimellä xxti1.var (samalla edellisestä varmuuskopiosta tehdään xxti1.van). Jos joudut ottamaan tämän varmuuskopion käyttöösi, muuta tämän tiedoston nimeksi xxti1.mdb. Muutoksen voit tehdä mm. resurssien hallinassa."
		vastaus = MsgBox(toiminto, MsgBoxStyle.OKCancel, "Asioiden varmuuskopiointi C-asemaan")
		If vastaus = MsgBoxResult.Cancel Then ' 8.5.2014
			Exit Sub
		End If

		' The older .var is copied to .van first, so the previous backup survives if the new copy
		' fails. If this first copy fails, as when no .var exists yet, control just continues at
		' L0.
		On Error GoTo L0
		' Jos kopiointi meni väärin niin se nimeltä xxti1.var ., jolloin silloin xxti1.van on se varmuuskopio, joka oli viimeinen onnistunut varmuuskopio.

		FileCopy("c:\per-mem1\xxti1.var", "c:\per-mem1\xxti1.van")
L0:
		On Error GoTo L1
		FileCopy("c:\per-mem1\xxti1.mdb", "c:\per-mem1\xxti1.var")
		' Skips the error messages after a good copy, so L2 shows the success message with
		' Err.Number 0.
		GoTo L2

L1:
		If Err.Number = 71 Then
			MsgBox("Kopiointi ei onnistunut, tarkista onko levyke paikallaan.", MsgBoxStyle.OkOnly, "Levykevirhe")
		End If
		If Err.Number = 61 Then
			MsgBox("Kopiointi ei onnistunut, tiedosto ei mahtunut levykkeelle.", MsgBoxStyle.OkOnly, "Levyke täynnä")
		End If
		If Err.Number <> 0 Then MsgBox("Kopiointi ei onnistunut. Joudut tekemään varmuuskopion esim. resurssien hallinnalla tai jos tämä on CD-asema, niin sen omalla poltto-ohjelmalla. Kopioitava tiedosto on nimeltään xxti1.mdb ja se sijaitsee kansiossa c:\Per-Mem1. ", MsgBoxStyle.OkOnly, "Kopiointivirhe")
L2:
		If Err.Number = 0 Then MsgBox("Varmuuskopio tehty, ole hyvä.", MsgBoxStyle.OkOnly, "Asioiden varmuuskopiointi c-asemaan")
	End Sub


	''' <summary>
	''' Classifies the path in TextBox2 by its last three letters, or by its first three for www,
	''' and writes the kind into Label18. The five image kinds fall through to a preview in
	''' PictureBox2. Every other kind jumps to a, which hides the preview and enables ButSiirry.
	''' </summary>
	Private Sub TextBox2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged
		'varmistus 26/8/03
		'Korjailtu 23.4.2006
		'wma-tuki lisätty 30.3.2008
		' 29.6.2012 lisätty doc- ja xls-tuki
		If etsilippu = 2 Then
			' While etsilippu is 2, text changes are ignored and the label and preview stay as
			' they were.
			Exit Sub
		End If
		' Only all-lower or all-upper endings match: "C:\kuvat\talo.JPG" gives jpg-kuva and a
		' preview, while "talo.Jpg" reaches the final Else and blanks the label.
		If Strings.Right(TextBox2.Text, 3) = "jpg" Or Strings.Right(TextBox2.Text, 3) = "JPG" Then
			Label18.Text = "jpg-kuva"
		ElseIf Strings.Right(TextBox2.Text, 3) = "gif" Or Strings.Right(TextBox2.Text, 3) = "GIF" Then
			Label18.Text = "gif-kuva"
		ElseIf Strings.Right(TextBox2.Text, 3) = "bmp" Or Strings.Right(TextBox2.Text, 3) = "BMP" Then
			Label18.Text = "bmp-kuva"
		ElseIf Strings.Right(TextBox2.Text, 3) = "wmf" Or Strings.Right(TextBox2.Text, 3) = "WMF" Then
			Label18.Text = "wmf-kuva"
		ElseIf Strings.Right(TextBox2.Text, 3) = "png" Or Strings.Right(TextBox2.Text, 3) = "PNG" Then
			Label18.Text = "png-kuva"
		ElseIf Strings.Right(TextBox2.Text, 3) = "pdf" Or Strings.Right(TextBox2.Text, 3) = "PDF" Then
			Label18.Text = "pdf-tiedosto"
			GoTo a
		ElseIf Strings.Right(TextBox2.Text, 3) = "doc" Or Strings.Right(TextBox2.Text, 3) = "DOC" Then
			Label18.Text = "Word-asiakirja"
			GoTo a
		ElseIf Strings.Right(TextBox2.Text, 3) = "xls" Or Strings.Right(TextBox2.Text, 3) = "XLS" Then
			Label18.Text = "Excel-taulukko"
			GoTo a
		ElseIf Strings.Right(TextBox2.Text, 3) = "wma" Or Strings.Right(TextBox2.Text, 3) = "WMA" Then
			Label18.Text = "wma-äänitiedosto"
			GoTo a
		ElseIf Strings.Right(TextBox2.Text, 3) = "mp3" Or Strings.Right(TextBox2.Text, 3) = "MP3" Then
			Label18.Text = "mp3-äänitiedosto"
			GoTo a
		ElseIf Strings.Right(TextBox2.Text, 3) = "wav" Or Strings.Right(TextBox2.Text, 3) = "WAV" Then
			Label18.Text = "wav-äänitiedosto"
			GoTo a
		ElseIf Strings.Left(TextBox2.Text, 3) = "www" Or Strings.Left(TextBox2.Text, 3) = "WWW" Then
			Label18.Text = "nettiosoite"
			GoTo a
		Else
			Label18.Text = " "
			Button15.Visible = False

			GoTo a
		End If

		PictureBox2.Visible = True
		Button15.Visible = True
		' A failed load goes to L1, which hides PictureBox2 and Button15 again.
		Dim vanhakuva As System.Drawing.Image = PictureBox2.Image
		On Error GoTo L1 'aiheuttaa virheen, jos tiedoston polku tai tunnus sekä kirjaimen koko on muuttunut
		PictureBox2.Image = System.Drawing.Image.FromFile(TextBox2.Text)
		' The replaced preview is released, so its file is no longer held.
		If Not vanhakuva Is Nothing Then vanhakuva.Dispose()
		Exit Sub
' Falls through into L1 after the flags are set, so the preview is hidden again and the handler
' ends.
a:
		Button15.Visible = False
		PictureBox2.Visible = False
		If TextBox2.Text <> " " Or TextBox2.Text <> "" Then
			ButSiirry.Enabled = True
			tallvarmistus2 = 2 ' lisäsin 5.8.2014
		End If


L1:     PictureBox2.Visible = False
		Button15.Visible = False
		Exit Sub

	End Sub

	Private Sub ButLisääLinkki_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButLisääLinkki.Click
		' samalla lisäsin rajaukseen Word- ja Excel-tiedostot. 6.6.2014
		' 23.4.2016 lisätty mp3-tuki
		'wma-tuki lisätty 30.3.2008
		OpenFileDialog1.Filter = "Kaikki tiedostot (*.*)|*.*|JPEG-tiedostot (*.jpg)|*.jpg|GIF-kuvatiedostot (*.gif)|*.gif|" & "Bittikarttatiedostot (*.bmp)|*.bmp|Windows-metatiedostot (*.wmf)|*.wmf|PNG-kuvatiedostot (*.png)|*.png|" & "Word-tiedostot (*.doc)|*.doc|Excel-tiedostot (*.xls)|*.xls|wma-äänitiedostot (*.wma)|*.wma|mp3-äänitiedostot (*.mp3)|*.mp3|wav-äänitiedostot (*.wav)|*.wav"
		'komentomerkki peruuta-napille
		If OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
			' Setting the text raises TextBox2_TextChanged, which classifies the chosen file and
			' previews it if it is an image.
			TextBox2.Text = OpenFileDialog1.FileName
		End If


	End Sub


	Private Sub Button10_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button10.Click
	End Sub

	Private Sub Button16_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button16.MouseDown
		' The help text is visible only while the button is held down; MouseUp hides it and
		' returns focus to TextBox6.
		TextBox7.Visible = True
		Dim ohje1 As String
		Dim ohje2 As String
		ohje1 = "OHJE: Tällä Selaa -näppäimellä pääset selaamaan tiedostojasi ja valitsemaan linkkiruutuun haluamasi tiedoston polun. Polku siirtyy sen asian linkkiruutuun, joka on parhaillaan näkyvissä Personal MEMO:ssa. Alavalikolla voit rajata tiedostomuotoja (jpg, gif, bmp, wmf, png, mp3, wma, mp3, wav doc ja xls. "
		ohje2 = "Linkkiruutuun voi tallettaa koneellasi olevien erilaisten tiedostojen (mm. Word- ja Excel-tiedostojen, useimpien kuva- ja äänitiedostojen ym.) polkutietoja. Ja Siirry/Näytä -näpäimellä (jos sinulla on koneellasi rekisteröitynä ko. tiedoston käsittelyyn sopiva ohjelma) pääset suoraan ko. ohjelmaan ja linkkiruudussa olevaan tiedostoon."
		TextBox7.Text = ohje1 + ohje2

	End Sub

	Private Sub Button16_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button16.MouseUp

		TextBox7.Visible = False
		TextBox6.Focus()

	End Sub

	Private Sub OleDbDataAdapter1_RowUpdated(ByVal sender As Object, ByVal e As System.Data.OleDb.OleDbRowUpdatedEventArgs) Handles OleDbDataAdapter1.RowUpdated
	End Sub

	Private Sub LinkLabel1_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
		LinkLabel1.LinkVisited = True
		'lisätty www-osoitteiden tuki 14.4.2001, muutettu .net. versioon 27.2.2003, lisättiin Start-komento. 26.3.2003
		'varmistus 26/8/03
		On Error GoTo L1
		' Process.Start opens the text through the shell, so a web address opens in the browser
		' and a file in its registered program; any failure shows the message below.
		Process.Start(LinkLabel1.Text)
		Exit Sub
L1:
		MsgBox("Tämä linkki ei ole kelvollinen. Tarkista, että tiedostoa ei ole siirretty toiseen paikkaan ja tarkista, että tiedosto kuuluu linkkirivillä sallittaviin tiedostoihin (jpg, gif, bmp, wmf, png, doc, xls, mp3, wma ja kaikki nettiosoitteet)", , "Virhe")

	End Sub

	Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
	End Sub

	Private Sub TextBox5_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox5.TextChanged
		ButTallenna.TabIndex = 92 ' muutettu tabindex-numeroa 26.3.2003, 25/8/03
	End Sub

	Private Sub Button15_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button15.Click
		' tulostuksen virheen käsittely kokeiltu ja toimii. Kokeilimme, kun pdf-printer oli käytössä ja tulostuslista loppui kesken.
		'varmistus 25/8/03
		'lisätty tulostuksen virheen käsittely 30.1.2006
		Try
			' Removed first, so each click leaves one handler and the picture is drawn once.
			RemoveHandler Me.PrintDocument2.PrintPage, AddressOf Me.printGraphic
			AddHandler Me.PrintDocument2.PrintPage, AddressOf Me.printGraphic
			Me.PrintDocument2.Print()
		Catch ex As Exception
			' MessageBox.Show takes the caption as its second argument, so the exception text
			' appears as the window title.
			MessageBox.Show("Tulostus ei onnistunut jostain syystä.", ex.ToString)
		End Try
	End Sub

	Private Sub MenuItem10_Click(ByVal sender As Object, ByVal e As System.EventArgs)
		' yhdyssanat-ikkuna laitettu Per-memiin, 9.5.2014
		Dim v11 As New Yhtied
		' ShowDialog blocks until the Yhtied window is closed.
		v11.ShowDialog()

	End Sub

	Private Sub MenuItem11_Click(ByVal sender As Object, ByVal e As System.EventArgs)
		' tilausohje 14.8.2017
		Dim tilausohje1 As New Tilausohje
		tilausohje1.ShowDialog()
	End Sub

	Private Sub ButEtsi_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ButEtsi.MouseDown
		Button5.Visible = True ' lisätty 5.8.2015

	End Sub

	''' <summary>
	''' Typing in any of TextBox1 to TextBox5 sets tallvarmistus5 to 2, recording that a key was
	''' typed there.
	''' </summary>
	Private Sub TextBox5_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox5.KeyPress
		tallvarmistus5 = 2
	End Sub

	Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
		tallvarmistus5 = 2
	End Sub

	Private Sub TextBox2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox2.KeyPress
		tallvarmistus5 = 2
	End Sub

	Private Sub TextBox3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox3.KeyPress
		tallvarmistus5 = 2
	End Sub

	Private Sub TextBox4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox4.KeyPress
		tallvarmistus5 = 2
	End Sub

	Private Sub ButOn_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ButOn.MouseDown
		' MouseDown comes before Click, so Button5 appears when ButOn is pressed and ButOn_Click
		' hides it again once the list is built.
		Button5.Visible = True ' lisätty 8.8.2015
	End Sub

End Class
