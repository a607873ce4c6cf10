Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Searches the Personal records for the word in TextBox6. Modes 1 to 4 fill ListBox2 in record
    ''' order. Mode 5 fills ListBox1 sorted by name. The method then reports the count, moves to the
    ''' first hit and updates the buttons.
    ''' </summary>
    Private Sub ButEtsi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButEtsi.Click

        Dim i, k, hakukohta, hakusanankoko, nimenpituus As Integer
        Dim hakusana As String
        Dim paikkalask, kierrostenmaara, nro As Integer
        Dim paikkalask2 As Short
        Dim VaraJaettuMaara, VaraJaettuMaara2, VaraJaettuMaara3 As Integer
        Dim tulos, hakusanastring As String
        Dim etsitään, etsitään2 As String
        Dim vaihtonimi, vaihtonro As String
        Dim lisapituus, rivi3pituus, rivi2pituus As Integer
        Dim uusikohta As Short
        Dim Hakukohdanpituus As Integer
        Dim toistopaikka As String
        Dim tyhjenna As String
        Dim paikkalask5 As Integer
        Dim ikkuna As Integer
        Dim totta As Integer
        Dim hakuvalikko As Integer

        Dim tekstinsina As BindingManagerBase



        '--- Kun hakupainetta taas menee lisää ----

        ProgressBar1.Visible = True
        ' Minimum 1 and Maximum equal to the record count match the loop counter i. It starts at 1
        ' and never passes the count.
        ProgressBar1.Minimum = 1

        ProgressBar1.Maximum = Me.BindingContext(Asiat1, "Personal").Count
        ProgressBar1.Value = 1

        'Sivun kuvateksti
        etsilippu = 2

        ListBox1.Items.Clear()
        ListBox2.Items.Clear()

        TextBox5.Visible = True

        Alkukuvate.Visible = False

        PictureBox1.Visible = False
        PictureBox2.Visible = False

        hakuvalikko = 0

        'Pannaan oletuksena tämä haku päälle jos ei ole yhtään muita on.

        If CheckBox1.CheckState = CheckState.Unchecked And CheckBox3.CheckState = CheckState.Unchecked And CheckBox2.CheckState = CheckState.Unchecked And CheckBox4.CheckState = CheckState.Unchecked And CheckBox5.CheckState = CheckState.Unchecked Then

            ' With no box ticked, CheckBox1 is set to Indeterminate. The name-only search requires
            ' that state.
            CheckBox1.CheckState = CheckState.Indeterminate

        End If


        ' Modes 1 to 4 need CheckBox1 Indeterminate, with the others Checked in the order 3, 2, 4.
        ' CheckBox3 alone gives mode 2, 3 and 2 give mode 3, and all three give mode 4. Any other
        ' combination leaves hakuvalikko 0, so no Case runs and both lists stay empty.
        If CheckBox1.CheckState = CheckState.Indeterminate And CheckBox3.CheckState = CheckState.Unchecked And CheckBox2.CheckState = CheckState.Unchecked And CheckBox4.CheckState = CheckState.Unchecked Then

            hakuvalikko = 1

        End If

        If CheckBox1.CheckState = CheckState.Indeterminate And CheckBox3.CheckState = CheckState.Checked And CheckBox2.CheckState = CheckState.Unchecked And CheckBox4.CheckState = CheckState.Unchecked Then

            hakuvalikko = 2

        End If

        If CheckBox1.CheckState = CheckState.Indeterminate And CheckBox3.CheckState = CheckState.Checked And CheckBox2.CheckState = CheckState.Checked And CheckBox4.CheckState = CheckState.Unchecked Then

            hakuvalikko = 3

        End If

        If CheckBox1.CheckState = CheckState.Indeterminate And CheckBox3.CheckState = CheckState.Checked And CheckBox2.CheckState = CheckState.Checked And CheckBox4.CheckState = CheckState.Checked Then

            hakuvalikko = 4

        End If

        ' CheckBox5 overrides whatever mode the boxes above chose.
        If CheckBox5.CheckState = CheckState.Checked Then

            hakuvalikko = 5

        End If

        Dim Apu As String

        '-------------------------------------------------------------------------------------------

        'Tehdään vertailu ilman isoja kirjaimia, eli muutetaan kaikki pieniksi kirjaimiksi.

        Apu = TextBox6.Text

        Apu = LCase(Apu)

        '-------------------------------------------------------------------------------------------------------------------

        'Ohjelman tekemän haun ajaksi pistetään nolli. Mutta jos löytyy niin ykkönen ja haku onnistuu.

        kierrostenmaara = 0

        ListBox2.Items.Clear()

        ListBox1.Items.Clear()

        ' An empty search word would make every window Mid(..., k, 0) equal the empty Apu, so
        ' every record would match. This jump skips the search unless CheckBox5 asks for the
        ' filled-entry list.
        If (Apu = "" And CheckBox5.CheckState = CheckState.Unchecked) Then

            GoTo hekataan

        End If

        ' Saved so that a search with no results returns to this record. The early jump above
        ' bypasses this line, so in that case ikkuna stays 0.
        ikkuna = Me.BindingContext(Asiat1, "Personal").Position

        '------- Suoritetaan, kun painetaan (Etsi painike) --------

        On Error GoTo Eisiellaole

        ' The scan starts at position 0 and steps by one each round, so record i sits at position
        ' i - 1. That is the value stored in kohtabox2(1, ...).
        Me.BindingContext(Asiat1, "Personal").Position = 0

        GoTo Onsiella

' Reached when moving to position 0 raises an error. After the message, execution falls through to
' Onsiella and the search still runs.
Eisiellaole:

        MsgBox("Tätä tietokenttää (1. rivi) ei voi jättää tyhjäksi. Rivillä 1 tulee aina olla jokin tieto. KIRJOITA ARVO. Tai tämä hakusana on jo käytössä, muuta hakusanaasi hieman.", MsgBoxStyle.OkOnly, "Tietokenttävirhe")

        TextBox1.Focus()

Onsiella:

        paikkalask5 = Len(Apu)

        Select Case hakuvalikko

            Case 1

                '------- Apu teksti kohdistetaan --------

                '---- tähän alkuun yhden tiedon haku, helpoin ---

                totta = Me.BindingContext(Asiat1, "Personal").Count

                ' Without kunnossa = 1, the scan covers at most the first 5 records. For example,
                ' 12 records give 5 rounds and 3 records give 3.
                If kunnossa <> 1 Then

                    totta = 5

                    If Me.BindingContext(Asiat1, "Personal").Count < 5 Then

                        totta = Me.BindingContext(Asiat1, "Personal").Count

                    End If

                End If

                paikkabox2 = -1
                ' Two slots to start. The first match resizes the array to index 0, because
                ' paikkabox2 starts at -1.
                ReDim kohtabox2(1, 1)

                For i = 1 To totta

                    ' The field is read anew each round after the position has moved. The scan
                    ' depends on TextBox1 showing the current record.
                    hakusana = TextBox1.Text

                    hakusanankoko = Len(hakusana)

                    'Käydään läpi koko hakusanasto. mutta pituuden huomioon ottaen.

                    'Lasketaan tässä myös sitä, että kuinka monta kierrosta menee niin kauan että haku on mahdollista.

                    paikkalask = hakusanankoko - paikkalask5 + 1

                    'Tämä progres bar nähtävillä kun ohjelma etsii hakusanasi

                    ProgressBar1.Value = i

                    ' Only start positions where a full window fits are tried. With a 4-letter
                    ' name and a 2-letter word that is 4 - 2 + 1 = 3 windows. A word longer than
                    ' the field gives a count below 1, so no rounds run.
                    For k = 1 To paikkalask

                        'Merkitkää mitä etiemme DEBUG

                        hakusanastring = Mid(hakusana, k, paikkalask5)
                        ' Apu is already lowercased, so lowercasing each window makes the match
                        ' ignore case.
                        hakusanastring = LCase(hakusanastring)

                        If hakusanastring = Apu Then

                            kierrostenmaara = 1

                        End If

                    Next



                    'Eli tässä saadaan löydettyä aina ne paikat joista sisältö löytyy.
                    'Nyt ei ole suoritettu millään halista, vaan on ajeltu vain listboxiin ja vaihdettu sivua.

                    If kierrostenmaara = 1 Then

                        ListBox2.Items.Add(TextBox1.Text)

                        'Käytetään tässä tapauksessa 2 ulotteista listaa. Periaatteessa on kyllä eri asia että käytetäänkö
                        'todellista 2 ulotteista listaa vai monia listoja.

                        paikkabox2 = paikkabox2 + 1

                        ' ReDim Preserve can only resize the last dimension, so the entry index is
                        ' the second subscript. Row 0 holds the name from TextBox1, row 1 the
                        ' zero-based record position.
                        ReDim Preserve kohtabox2(1, paikkabox2)

                        kohtabox2(0, paikkabox2) = TextBox1.Text

                        kohtabox2(1, paikkabox2) = i - 1

                    End If

                    kierrostenmaara = 0

                    tekstinsina = Me.BindingContext(Asiat1, "Personal")

                    tekstinsina.Position = tekstinsina.Position + 1

                Next

                '---  tämä loppuun yhden tiedon haun tekoon --


            Case 2

                'Tähän haku kun vaihtoehtoina on kohta ja paikka

                VaraJaettuMaara = 0
                totta = Me.BindingContext(Asiat1, "Personal").Count

                If kunnossa <> 1 Then

                    totta = 5

                    If Me.BindingContext(Asiat1, "Personal").Count < 5 Then

                        totta = Me.BindingContext(Asiat1, "Personal").Count

                    End If

                End If

                paikkabox2 = -1

                ReDim kohtabox2(1, 1)

                For i = 1 To totta

                    hakusana = TextBox1.Text

                    hakusanankoko = Len(hakusana)

                    'Tämä progres bar nähtävillä kun ohjelma etsii hakusanasi

                    ProgressBar1.Value = i

                    ' Here k runs over the whole field. Windows near the end are shorter than Apu,
                    ' so they never equal it and only cost extra comparisons.
                    For k = 1 To hakusanankoko

                        'Merkitkää mitä etiemme DEBUG

                        hakusanastring = Mid(hakusana, k, paikkalask5)
                        hakusanastring = LCase(hakusanastring)

                        If hakusanastring = Apu Then

                            kierrostenmaara = 1

                        End If

                    Next

                    'Eli tässä saadaan löydettyä aina ne paikat joista sisältö löytyy.
                    'Nyt ei ole suoritettu millään halista, vaan on ajeltu vain listboxiin ja vaihdettu sivua.

                    If kierrostenmaara = 1 Then

                        ListBox2.Items.Add(TextBox1.Text)

                        paikkabox2 = paikkabox2 + 1

                        ReDim Preserve kohtabox2(1, paikkabox2)

                        kohtabox2(0, paikkabox2) = TextBox1.Text

                        kohtabox2(1, paikkabox2) = i - 1

                        ' This flag marks the record as already listed, so a match in a later
                        ' field does not add it twice.
                        VaraJaettuMaara = 1

                    End If

                    kierrostenmaara = 0

                    etsitään = TextBox3.Text

                    rivi2pituus = Len(etsitään)

                    For k = 1 To rivi2pituus

                        'Merkitkää mitä etiemme DEBUG

                        hakusanastring = Mid(etsitään, k, paikkalask5)
                        hakusanastring = LCase(hakusanastring)

                        If hakusanastring = Apu Then

                            kierrostenmaara = 1

                        End If

                    Next

                    '------- tässä etsittiin paikka ala kunta, nyt paikka ala kohta -----

                    If kierrostenmaara = 1 And VaraJaettuMaara = 0 Then

                        ListBox2.Items.Add(TextBox1.Text)

                        paikkabox2 = paikkabox2 + 1

                        ReDim Preserve kohtabox2(1, paikkabox2)

                        kohtabox2(0, paikkabox2) = TextBox1.Text

                        kohtabox2(1, paikkabox2) = i - 1

                        VaraJaettuMaara = 1

                    End If


                    ' Flags are cleared per record. Left set, they would keep later fields of the
                    ' next record from adding it.
                    kierrostenmaara = 0
                    VaraJaettuMaara = 0

                    tekstinsina = Me.BindingContext(Asiat1, "Personal")

                    tekstinsina.Position = tekstinsina.Position + 1

                Next

            Case 3

                'Tähän haku kun vaihtoehtoina on kohta ja paikka

                VaraJaettuMaara = 0

                VaraJaettuMaara2 = 0
                totta = Me.BindingContext(Asiat1, "Personal").Count

                If kunnossa <> 1 Then

                    totta = 5

                    If Me.BindingContext(Asiat1, "Personal").Count < 5 Then

                        totta = Me.BindingContext(Asiat1, "Personal").Count

                    End If

                End If

                paikkabox2 = -1

                ReDim kohtabox2(1, 1)

                For i = 1 To totta

                    hakusana = TextBox1.Text

                    hakusanankoko = Len(hakusana)

                    'Tämä progres bar nähtävillä kun ohjelma etsii hakusanasi

                    ProgressBar1.Value = i

                    For k = 1 To hakusanankoko

                        'Merkitkää mitä etiemme DEBUG

                        hakusanastring = Mid(hakusana, k, paikkalask5)
                        hakusanastring = LCase(hakusanastring)

                        If hakusanastring = Apu Then

                            kierrostenmaara = 1

                        End If

                    Next

                    'Eli tässä saadaan löydettyä aina ne paikat joista sisältö löytyy.
                    'Nyt ei ole suoritettu millään halista, vaan on ajeltu vain listboxiin ja vaihdettu sivua.

                    If kierrostenmaara = 1 Then

                        ListBox2.Items.Add(TextBox1.Text)

                        paikkabox2 = paikkabox2 + 1

                        ReDim Preserve kohtabox2(1, paikkabox2)

                        kohtabox2(0, paikkabox2) = TextBox1.Text

                        kohtabox2(1, paikkabox2) = i - 1

                        VaraJaettuMaara = 1

                    End If

                    kierrostenmaara = 0

                    etsitään = TextBox3.Text

                    rivi2pituus = Len(etsitään)

                    For k = 1 To rivi2pituus

                        'Merkitkää mitä etiemme DEBUG

                        hakusanastring = Mid(etsitään, k, paikkalask5)
                        hakusanastring = LCase(hakusanastring)

                        If hakusanastring = Apu Then

                            kierrostenmaara = 1

                        End If

                    Next

                    '------- tässä etsittiin paikka ala kunta, nyt paikka ala kohta -----

                    If kierrostenmaara = 1 And VaraJaettuMaara = 0 Then

                        ListBox2.Items.Add(TextBox1.Text)

                        paikkabox2 = paikkabox2 + 1

                        ReDim Preserve kohtabox2(1, paikkabox2)

                        kohtabox2(0, paikkabox2) = TextBox1.Text

                        kohtabox2(1, paikkabox2) = i - 1

                        ' VaraJaettuMaara2 is set only when the second field added the record. The
                        ' next check tests both flags, so each record appears at most once.
                        VaraJaettuMaara2 = 1

                    End If

                    kierrostenmaara = 0

                    etsitään2 = TextBox4.Text

                    rivi3pituus = Len(etsitään2)

                    For k = 1 To rivi3pituus

                        'Merkitkää mitä etiemme DEBUG

                        hakusanastring = Mid(etsitään2, k, paikkalask5)
                        hakusanastring = LCase(hakusanastring)

                        If hakusanastring = Apu Then

                            kierrostenmaara = 1

                        End If

                    Next

                    '------- tässä etsittiin paikkalinen, nyt kuolinpaikka ----------

                    If kierrostenmaara = 1 And VaraJaettuMaara2 = 0 And VaraJaettuMaara = 0 Then

                        ListBox2.Items.Add(TextBox1.Text)

                        paikkabox2 = paikkabox2 + 1

                        ReDim Preserve kohtabox2(1, paikkabox2)

                        kohtabox2(0, paikkabox2) = TextBox1.Text

                        kohtabox2(1, paikkabox2) = i - 1

                    End If
                    kierrostenmaara = 0
                    VaraJaettuMaara2 = 0
                    VaraJaettuMaara = 0

                    tekstinsina = Me.BindingContext(Asiat1, "Personal")

                    tekstinsina.Position = tekstinsina.Position + 1

                Next

            Case 4

                'Tähän haku kun vaihtoehtoina on kohta ja paikka

                VaraJaettuMaara = 0

                VaraJaettuMaara2 = 0
                VaraJaettuMaara3 = 0
                totta = Me.BindingContext(Asiat1, "Personal").Count

                If kunnossa <> 1 Then

                    totta = 5

                    If Me.BindingContext(Asiat1, "Personal").Count < 5 Then

                        totta = Me.BindingContext(Asiat1, "Personal").Count

                    End If

                End If

                paikkabox2 = -1

                ReDim kohtabox2(1, 1)

                For i = 1 To totta

                    hakusana = TextBox1.Text

                    hakusanankoko = Len(hakusana)

                    'Tämä progres bar nähtävillä kun ohjelma etsii hakusanasi

                    ProgressBar1.Value = i

                    For k = 1 To hakusanankoko

                        'Merkitkää mitä etiemme DEBUG

                        hakusanastring = Mid(hakusana, k, paikkalask5)
                        hakusanastring = LCase(hakusanastring)

                        If hakusanastring = Apu Then

                            kierrostenmaara = 1

                        End If

                    Next

                    'Eli tässä saadaan löydettyä aina ne paikat joista sisältö löytyy.
                    'Nyt ei ole suoritettu millään halista, vaan on ajeltu vain listboxiin ja vaihdettu sivua.

                    If kierrostenmaara = 1 Then

                        ListBox2.Items.Add(TextBox1.Text)

                        paikkabox2 = paikkabox2 + 1

                        ReDim Preserve kohtabox2(1, paikkabox2)

                        kohtabox2(0, paikkabox2) = TextBox1.Text

                        kohtabox2(1, paikkabox2) = i - 1

                        VaraJaettuMaara = 1

                    End If

                    kierrostenmaara = 0

                    etsitään = TextBox3.Text

                    rivi2pituus = Len(etsitään)

                    For k = 1 To rivi2pituus

                        'Merkitkää mitä etiemme DEBUG

                        hakusanastring = Mid(etsitään, k, paikkalask5)
                        hakusanastring = LCase(hakusanastring)

                        If hakusanastring = Apu Then

                            kierrostenmaara = 1

                        End If

                    Next

                    '------- tässä etsittiin paikka ala kunta, nyt paikka ala kohta -----

                    If kierrostenmaara = 1 And VaraJaettuMaara = 0 Then

                        ListBox2.Items.Add(TextBox1.Text)

                        paikkabox2 = paikkabox2 + 1

                        ReDim Preserve kohtabox2(1, paikkabox2)

                        kohtabox2(0, paikkabox2) = TextBox1.Text

                        kohtabox2(1, paikkabox2) = i - 1

                        VaraJaettuMaara2 = 1

                    End If

                    kierrostenmaara = 0

                    etsitään2 = TextBox4.Text

                    rivi3pituus = Len(etsitään2)

                    For k = 1 To rivi3pituus

                        'Merkitkää mitä etiemme DEBUG

                        hakusanastring = Mid(etsitään2, k, paikkalask5)
                        hakusanastring = LCase(hakusanastring)

                        If hakusanastring = Apu Then

                            kierrostenmaara = 1

                        End If

                    Next

                    '------- tässä etsittiin paikkalinen, nyt kuolinpaikka ----------

                    If kierrostenmaara = 1 And VaraJaettuMaara = 0 And VaraJaettuMaara2 = 0 Then

                        ListBox2.Items.Add(TextBox1.Text)

                        paikkabox2 = paikkabox2 + 1

                        ReDim Preserve kohtabox2(1, paikkabox2)

                        kohtabox2(0, paikkabox2) = TextBox1.Text

                        kohtabox2(1, paikkabox2) = i - 1

                        ' Third flag. The last field adds the record only if none of the three
                        ' earlier fields did.
                        VaraJaettuMaara3 = 1

                    End If

                    kierrostenmaara = 0

                    etsitään2 = TextBox5.Text

                    lisapituus = Len(etsitään2)

                    For k = 1 To lisapituus

                        'Merkitkää mitä etiemme DEBUG

                        hakusanastring = Mid(etsitään2, k, paikkalask5)
                        hakusanastring = LCase(hakusanastring)

                        If hakusanastring = Apu Then

                            kierrostenmaara = 1

                        End If

                    Next

                    ' ---  Tähän se johonkin liittyvä haku ----
                    If kierrostenmaara = 1 And VaraJaettuMaara = 0 And VaraJaettuMaara2 = 0 And VaraJaettuMaara3 = 0 Then

                        ListBox2.Items.Add(TextBox1.Text)

                        paikkabox2 = paikkabox2 + 1

                        ReDim Preserve kohtabox2(1, paikkabox2)

                        kohtabox2(0, paikkabox2) = TextBox1.Text

                        kohtabox2(1, paikkabox2) = i - 1

                    End If

                    ' All per-record flags are cleared here, before moving to the next record.
                    kierrostenmaara = 0
                    VaraJaettuMaara = 0
                    VaraJaettuMaara2 = 0
                    VaraJaettuMaara3 = 0

                    tekstinsina = Me.BindingContext(Asiat1, "Personal")

                    tekstinsina.Position = tekstinsina.Position + 1

                Next

            Case 5

                'Tähän haku, kun halutaan etsiä tyhjät arvot

                VaraJaettuMaara = 0

                ' maara counts the entries added in Case 5. It drives both the sort and the
                ' listing.
                maara = 0

                'Tässä on alue joka näyttää kaikki tyhjät arvot.
                If TextBox6.Text = "" Then

                    totta = Me.BindingContext(Asiat1, "Personal").Count

                    If kunnossa <> 1 Then

                        totta = 5

                        If Me.BindingContext(Asiat1, "Personal").Count < 5 Then

                            totta = Me.BindingContext(Asiat1, "Personal").Count

                        End If

                    End If

                    paikkabox2 = -1

                    ReDim kohtabox2(1, 0)

                    For i = 1 To totta


                        ' A field holding only a single space counts as empty.
                        If TextBox2.Text <> "" And TextBox2.Text <> " " Then

                            paikkabox2 = paikkabox2 + 1

                            ReDim Preserve kohtabox2(1, paikkabox2)

                            kohtabox2(0, paikkabox2) = TextBox1.Text

                            kohtabox2(1, paikkabox2) = i - 1

                            maara = maara + 1

                        End If

                        tekstinsina = Me.BindingContext(Asiat1, "Personal")

                        tekstinsina.Position = tekstinsina.Position + 1

                        'Tämä progres bar nähtävillä kun ohjelma etsii hakusanasi

                        ProgressBar1.Value = i

                    Next

                    'Lajitellaan löydötluettelo nimekkeiden mukaisesti.

                    maara = maara - 1

                    ' maara is now the last index. With 0 or 1 entries the gap is 0 and the sort
                    ' is skipped. With no entries, the listing loop below runs no times. For
                    ' example, 7 entries give last index 6 and gaps 3 then 1. paikkalask2 and
                    ' uusikohta are Short, so index values must stay within 32767.
                    paikkalask2 = (maara + 1) \ 2

                    Do While paikkalask2 > 0

                        ' Shell sort by name with halving gaps. hakukohta stops at maara, so
                        ' uusikohta + paikkalask2 never exceeds maara.
                        For hakukohta = paikkalask2 To maara

                            For uusikohta = hakukohta - paikkalask2 To 0 Step -paikkalask2
                                ' This string comparison follows the Option Compare setting of the
                                ' file.
                                If kohtabox2(0, uusikohta) <= kohtabox2(0, uusikohta + paikkalask2) Then
                                    Exit For
                                End If

                                ' Name and position are swapped together, so each position stays
                                ' with its name.
                                vaihtonimi = kohtabox2(0, uusikohta)
                                vaihtonro = kohtabox2(1, uusikohta)
                                kohtabox2(0, uusikohta) = kohtabox2(0, uusikohta + paikkalask2)
                                kohtabox2(1, uusikohta) = kohtabox2(1, uusikohta + paikkalask2)
                                kohtabox2(0, uusikohta + paikkalask2) = vaihtonimi
                                kohtabox2(1, uusikohta + paikkalask2) = vaihtonro
                            Next uusikohta
                        Next hakukohta
                        paikkalask2 = paikkalask2 \ 2
                    Loop

                    'Tämä loppu lajittelme dynamisen listan mukaan

                    For nro = 0 To maara

                        ListBox1.Items.Add(kohtabox2(0, nro))

                    Next

                Else


                    kierrostenmaara = 0

                    totta = Me.BindingContext(Asiat1, "Personal").Count

                    If kunnossa <> 1 Then

                        totta = 5

                        If Me.BindingContext(Asiat1, "Personal").Count < 5 Then

                            totta = Me.BindingContext(Asiat1, "Personal").Count

                        End If

                    End If

                    paikkabox2 = -1

                    ReDim kohtabox2(1, 0)

                    For i = 1 To totta


                        If Not (TextBox2.Text = "" Or TextBox2.Text = " ") Then

                            tyhjenna = TextBox1.Text

                            nimenpituus = Len(tyhjenna)

                            ProgressBar1.Value = i

                            For k = 1 To nimenpituus

                                'Merkitkää mitä etiemme DEBUG

                                hakusanastring = Mid(tyhjenna, k, paikkalask5)

                                hakusanastring = LCase(hakusanastring)

                                If hakusanastring = Apu Then

                                    kierrostenmaara = 1

                                End If

                            Next

                            ' A name match adds the record. TextBox2 is searched only otherwise,
                            ' so the record is added once.
                            If kierrostenmaara = 1 Then

                                paikkabox2 = paikkabox2 + 1

                                ReDim Preserve kohtabox2(1, paikkabox2)

                                kohtabox2(0, paikkabox2) = TextBox1.Text

                                kohtabox2(1, paikkabox2) = i - 1

                                maara = maara + 1

                            Else

                                toistopaikka = TextBox2.Text

                                Hakukohdanpituus = Len(toistopaikka)

                                For k = 1 To Hakukohdanpituus

                                    'Merkitkää mitä etiemme DEBUG

                                    hakusanastring = Mid(toistopaikka, k, paikkalask5)
                                    hakusanastring = LCase(hakusanastring)

                                    If hakusanastring = Apu Then

                                        kierrostenmaara = 1

                                    End If

                                Next

                                If kierrostenmaara = 1 Then

                                    paikkabox2 = paikkabox2 + 1

                                    ReDim Preserve kohtabox2(1, paikkabox2)

                                    kohtabox2(0, paikkabox2) = TextBox1.Text

                                    kohtabox2(1, paikkabox2) = i - 1

                                    maara = maara + 1

                                End If
                                kierrostenmaara = 0
                                VaraJaettuMaara = 0
                            End If

                        End If

                        kierrostenmaara = 0

                        tekstinsina = Me.BindingContext(Asiat1, "Personal")

                        tekstinsina.Position = tekstinsina.Position + 1

                    Next

                    'Lajitellaan löydötluettelo nimekkeiden mukaisesti.

                    maara = maara - 1

                    ' Same sort as in the branch above, over the entries that matched the search
                    ' word.
                    paikkalask2 = (maara + 1) \ 2

                    Do While paikkalask2 > 0

                        For hakukohta = paikkalask2 To maara

                            For uusikohta = hakukohta - paikkalask2 To 0 Step -paikkalask2
                                If kohtabox2(0, uusikohta) <= kohtabox2(0, uusikohta + paikkalask2) Then
                                    Exit For
                                End If

                                vaihtonimi = kohtabox2(0, uusikohta)
                                vaihtonro = kohtabox2(1, uusikohta)
                                kohtabox2(0, uusikohta) = kohtabox2(0, uusikohta + paikkalask2)
                                kohtabox2(1, uusikohta) = kohtabox2(1, uusikohta + paikkalask2)
                                kohtabox2(0, uusikohta + paikkalask2) = vaihtonimi
                                kohtabox2(1, uusikohta + paikkalask2) = vaihtonro
                            Next uusikohta
                        Next hakukohta
                        paikkalask2 = paikkalask2 \ 2
                    Loop

                    'Tämä loppu lajittelme dynamisen listan mukaan

                    For nro = 0 To maara

                        ListBox1.Items.Add(kohtabox2(0, nro))

                    Next

                End If

        End Select

hekataan:

        'Tämä on ajantasalla oleva tietokenttä, eli kenttä joka sisältää tiedon siitä,ettäkö onko listboxssa tietoa, että ei jos onsiin se on.
        If ListBox2.Items.Count <> 0 Then

            ButVasTulosta.Enabled = True

        End If

        'Tämä on ajantasalla oleva tietokenttä, eli kenttä joka sisältää tiedon siitä,ettäkö onko listboxssa tietoa, että ei jos onsiin se on.
        If ListBox1.Items.Count <> 0 Then

            ButVasTulosta.Enabled = True

        End If

        If kunnossa <> 1 Then

            tulos = "Esittelyversio, rajoitettu haku (mukana vain 5 tietoa), löytyneet 0 kpl"

        Else

            tulos = "Löytyneet 0 kpl"

        End If


        '------------Tällä määritellään kaikissa tapauksissa toimitaan.-----------

        'Jos on 0 kappaletta eli ei löydy mitään.
        'Tällä jäädytetään Listbox1 ja sen ehdot että ei näy monessa paikassa.
        If ListBox1.Items.Count = 0 And ListBox2.Items.Count = 0 Then

            Label11.Text = "Löytyi  0  Kpl"
            Button5.Visible = False
            ' Restores the record shown before the search. After the early empty-word jump, ikkuna
            ' is 0 and the first record is shown.
            Me.BindingContext(Asiat1, "Personal").Position = ikkuna
            MsgBox(tulos, MsgBoxStyle.OkOnly, "Etsi")
            ButVasTulosta.Enabled = False
            'Jos on paljon matseja samasta hausta.
            'Tällä jäädytetään Listbox1 ja sen ehdot että ei näy monessa paikassa.
        End If
        ' With both lists empty, this falls to the Else branch too, after the message above, and
        ' skips the walk to a match.
        If ListBox1.Items.Count = 0 And ListBox2.Items.Count <> 0 Then
            Label11.Text = "Löytyi " & ListBox2.Items.Count & " Kpl"
            Button5.Visible = False
            'Jos on paljon matseja samasta hausta.
            'Tällä jäädytetään Listbox2 ja sen ehdot että ei näy monessa paikassa.
        ElseIf ListBox1.Items.Count <> 0 And ListBox2.Items.Count = 0 Then

            'Päivitetään Ajantasalla oleva kenttä.
            Label11.Text = "Löytyi " & ListBox1.Items.Count & " Kpl"

            Button5.Visible = False

            GoTo toinenkenttä
        Else


            GoTo varakohta



        End If

        ' Reached only when ListBox2 has entries, so index 0 exists. The loop below steps from the
        ' first record until TextBox1 shows the selected name.
        ListBox2.SelectedIndex = 0

        'Avataan totta kierrosta varten totta määrä

        totta = Me.BindingContext(Asiat1, "Personal").Count

        ' Same limit as the search, so the walk stays within the records that were scanned.
        If kunnossa <> 1 Then

            totta = 5

            If Me.BindingContext(Asiat1, "Personal").Count < 5 Then

                totta = Me.BindingContext(Asiat1, "Personal").Count

            End If

        End If

        ' The walk starts from the first record, as the search did.
        Me.BindingContext(Asiat1, "Personal").Position = 0


        For hakukohta = 1 To totta

            ' Resume Next at the handler skips a failing statement and continues the walk.
            On Error GoTo Onnistuukoetsiminen

            'Jos on sama on tekstiboksissa kuin listiboksissa nimet niin se näkyy esillä oleva tieto.

            If ListBox2.Text = TextBox1.Text Then

                ' Stopping here leaves the matching record as the current one.
                GoTo varakohta

            End If


            tekstinsina = Me.BindingContext(Asiat1, "Personal")

            tekstinsina.Position = tekstinsina.Position + 1


        Next

        GoTo varakohta

Onnistuukoetsiminen:

        Resume Next

toinenkenttä:

        ' Reached only when ListBox1 has entries. This is the same walk as above, for the sorted
        ' list.
        ListBox1.SelectedIndex = 0


        Me.BindingContext(Asiat1, "Personal").Position = 0

        totta = Me.BindingContext(Asiat1, "Personal").Count

        If kunnossa <> 1 Then

            totta = 5

            If Me.BindingContext(Asiat1, "Personal").Count < 5 Then

                totta = Me.BindingContext(Asiat1, "Personal").Count


            End If

        End If

        For hakukohta = 1 To totta

            On Error GoTo alkueimenneyt

            'Jos on sama, on tekstiboksissa kuin listiboksissa nimet niin se näkyy esillä oleva tieto.

            If ListBox1.Text = TextBox1.Text Then

                GoTo varakohta

            End If


            tekstinsina = Me.BindingContext(Asiat1, "Personal")

            tekstinsina.Position = tekstinsina.Position + 1


        Next

        GoTo varakohta

alkueimenneyt:

        Resume Next

varakohta:

        'Tyhjentäminen hommaa --

        If TextBox1.Text = "" Then

            'Tässä kohtaa on määritelty kaikki ne toiminnot mitkä sammutetaan, jos hakusanaa ei ole, eli kun ei ole mitatn tekstiä jolla etsitään.
            ButTallenna.Enabled = False

            'Tällä jäädytetään Listbox1 ja sen ehdot että ei näy monessa paikassa.

            ButPoistaAsia.Enabled = False

            'Tällä määritellään Print painike, että on kunnossa.
            ButTulosta.Enabled = False

        End If


        'Tässä jatketaan tämä 'Tässä kohtaa on määritelty kaikki ne toiminnot mitkä sammutetaan, jos hakusanaa ei ole, eli kun ei ole mitään tekstiä jolla etsitään. Tuo nuoli'-kohtaa.

        If TextBox1.Text <> "" Then

            'Tässä kohtaa on määritelty kaikki ne toiminnot mitkä sammutetaan, jos hakusanaa ei ole, eli kun ei ole mitatn tekstiä jolla etsitään.
            ButTallenna.Enabled = True

            'Tällä jäädytetään Listbox1 ja sen ehdot että ei näy monessa paikassa.

            ButPoistaAsia.Enabled = True

            'Tällä määritellään Print painike, että on kunnossa.
            ButTulosta.Enabled = True

        End If

        'Nyt on kohtapaikka, joka tyhjenn
        If TextBox2.Text = "" Then

            ButSiirry.Enabled = False

        Else

            'Jäädytetään valikko paikkoineen nyt.
            ButSiirry.Enabled = True

        End If

        ' This check decides the final state of ButSiirry. It also treats a single space as empty,
        ' like the filled-field test in Case 5.
        If TextBox2.Text = " " Or TextBox2.Text = "" Then

            ButSiirry.Enabled = False

        Else

            'Jäädytetään valikko paikkoineen nyt.
            ButSiirry.Enabled = True

        End If

        ' Position is zero-based, and the label shows it one-based.
        Label15.Text = Me.BindingContext(Asiat1, "Personal").Position + 1

        'Tämä vaikuttaa tulostukseen.
        etsilippu = 0

        'Tehdään henkilökentästä kohta kenttä. Tämä parantaa tehoa
        tyhjenna = TextBox2.Text

        TextBox2.Text = TextBox3.Text

        TextBox2.Text = tyhjenna

        Button5.Visible = False

        TextBox6.Focus()

        Button20.Visible = False
        Button19.Visible = True

        Button19.Enabled = False
        Button15.Enabled = False

        ProgressBar1.Visible = False

    End Sub


End Class
