' Handles the form's button and checkbox events for browsing, adding, saving and printing records
' of the Personal member of Asiat1, and for opening the link typed in TextBox2. Navigation and
' save handlers move the shared CurrencyManager from BindingContext(Asiat1, "Personal") and show
' its position counted from one in Label15. Adding a record disables most buttons until a save
' turns them back on, and TextBox1_KeyUp enables the save button only while TextBox1 has text. The
' link handler either loads a picture into PictureBox1 or passes the text to Process.Start, and
' the buttons it leaves visible follow whether a picture is showing. The print handlers build one
' text, copy it to RichTextBox1 and StringToPrint, and hand PrintDocument1 to PrintDialog1, while
' the checkbox handlers keep their boxes consistent by setting each other.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The choice rests only on the last three characters of TextBox2. Picture endings go to l1,
    ''' and any other non-blank text is opened with Process.Start. Text that is empty or a single
    ''' space only gets copied into LinkLabel1.
    ''' </summary>
    Private Sub ButSiirry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButSiirry.Click
        TextBox5.Visible = True
        Alkukuvate.Visible = False
        PictureBox1.Visible = False

        If TextBox2.Text = "" Or TextBox2.Text = " " Then GoTo l7
        ' Because only the ending is compared, "C:\kuvat\talo.jpg" takes l1, while "talo.jpeg"
        ' ends in "peg" and is handed to Process.Start instead.
        If Strings.Right(TextBox2.Text, 3) = "jpg" Or Strings.Right(TextBox2.Text, 3) = "gif" Or Strings.Right(TextBox2.Text, 3) = "bmp" Or Strings.Right(TextBox2.Text, 3) = "wmf" Or Strings.Right(TextBox2.Text, 3) = "png" Then GoTo l1
        ' The l2 label falls straight into l4, so doc and xls links are handled exactly like any
        ' other non-picture link.
        If Strings.Right(TextBox2.Text, 3) = "doc" Or Strings.Right(TextBox2.Text, 3) = "xls" Then GoTo l2
        GoTo l4

l1:     ' Mennään tänne jos tiedostopääte on kuva jpg, gif, bmp ja muut.
        PictureBox1.Visible = True
        Alkukuvate.Visible = False
        TextBox5.Visible = False
        ' A missing or unreadable picture jumps to l3, which hides PictureBox1 again.
        Dim vanhakuva As System.Drawing.Image = PictureBox1.Image
        On Error GoTo l3
        PictureBox1.Image = System.Drawing.Image.FromFile(TextBox2.Text)
        ' The replaced picture is released, so its file is no longer held.
        If Not vanhakuva Is Nothing Then vanhakuva.Dispose()
        GoTo l7
l3:
        'Tuli virhe, kuva ei löytynyt kyseisestä kansiosta. Tarkista että polku on kirjoitettu oikein linkkiriville.
        PictureBox1.Visible = False
        TextBox5.Visible = True
        MsgBox("Kuvaa ei löytynyt tästä kansiosta, tarkista että polku on kirjoitettu oikein linkkiriville.", MsgBoxStyle.OkOnly, "Virhe")
        GoTo l7

l2:     ' Läpi mennään tänne jos tiedostpääte on Word tai Excel
l4:
        LinkLabel1.LinkVisited = True

        LinkLabel1.Text = TextBox2.Text
        ' If Process.Start fails, control goes to l5, whose message falls through into l7 and then
        ' l6. If it succeeds, control jumps past l7 to l6.
        On Error GoTo l5
        System.Diagnostics.Process.Start(LinkLabel1.Text)
        GoTo l6
l5:
        MsgBox("Tämä linkki ei ole kelvollinen. Tarkista, että tiedostoa ei ole siirretty toiseen paikkaan ja tarkista, että tiedosto kuuluu linkkirivillä sallittaviin tiedostoihin (mm. jpg, gif, bmp, wmf, png, doc, xls, mp3, wma, wav ja kaikki nettiosoitteet)", MsgBoxStyle.OkOnly, "Virhe")
l7:

        ' Blank links, picture links and the failed-start path all pass through here, so
        ' LinkLabel1 ends up mirroring TextBox2 on every path.
        LinkLabel1.Text = TextBox2.Text
l6:

        ' ButSiirry_MouseDown shows Button5 or Button6 while the button is held down, and hiding
        ' them here ends that.
        Button5.Visible = False
        Button6.Visible = False
        Button20.Visible = False
        Button19.Visible = True
        ' These buttons follow PictureBox1.Visible, which is true only when a picture loaded.
        If PictureBox1.Visible = True Then
            Button19.Enabled = True
        Else
            Button19.Enabled = False
        End If
        If PictureBox1.Visible = True Then
            Button21.Visible = True
        Else
            Button21.Visible = False
        End If
        If PictureBox1.Visible = True Then
            Button22.Visible = True
        Else
            Button22.Visible = False
        End If
        If PictureBox1.Visible = True Then
            Button15.Visible = True
        Else
            Button15.Visible = False
        End If
        If PictureBox1.Visible = True Then
            Button15.Enabled = True
        Else
            Button15.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' MouseDown fires before Click, so one of these buttons shows while ButSiirry is pressed.
    ''' Button5 appears when TextBox2 holds a link, and Button6 when it is empty or a single space.
    ''' </summary>
    Private Sub ButSiirry_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ButSiirry.MouseDown

        If TextBox2.Text <> "" And TextBox2.Text <> " " Then
            Button5.Visible = True
        Else
            Button6.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' ButVasTulosta prints from ListBox1 or ListBox2, so it is disabled together with clearing
    ''' them.
    ''' </summary>
    Private Sub ButVasOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButVasOff.Click

        ListBox2.Items.Clear()
        ListBox1.Items.Clear()
        Label11.Text = " "
        ButVasTulosta.Enabled = False
        TextBox6.Focus()

    End Sub

    ''' <summary>
    ''' ListBox3 is also emptied by ButTallenna_Click_1 on every save.
    ''' </summary>
    Private Sub ButOffOik_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButOffOik.Click

        ListBox3.Items.Clear()
        TextBox6.Focus()

    End Sub

    ''' <summary>
    ''' Assigning Indeterminate when the box already has that state raises no further change event,
    ''' so the handler does not call itself again.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged, CheckBox1.CheckStateChanged

        ' Any change sets it back, so CheckBox1 always stays indeterminate.
        CheckBox1.CheckState = CheckState.Indeterminate
        TextBox6.Focus()

    End Sub

    ''' <summary>
    ''' Together, the handlers of CheckBox2 to CheckBox5 keep three rules: CheckBox4 is checked only
    ''' with CheckBox2, CheckBox2 only with CheckBox3, and CheckBox5 never with any of them. Each
    ''' state they change raises that box's own handler, so the rules cascade.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged

        ' Checking CheckBox2 also checks CheckBox3 and clears CheckBox5, and unchecking it clears
        ' CheckBox4.
        If CheckBox2.CheckState = CheckState.Checked And CheckBox3.CheckState = CheckState.Unchecked Then CheckBox3.CheckState = CheckState.Checked
        If CheckBox2.CheckState = CheckState.Unchecked Then CheckBox4.CheckState = CheckState.Unchecked
        If CheckBox2.CheckState = CheckState.Checked Then CheckBox5.CheckState = CheckState.Unchecked
        TextBox6.Focus()

    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged

        If CheckBox3.CheckState = CheckState.Checked And CheckBox1.CheckState = CheckState.Unchecked Then CheckBox1.CheckState = CheckState.Indeterminate
        ' Unchecking CheckBox3 also unchecks CheckBox2 and CheckBox4, since each may be checked
        ' only while this box is.
        If CheckBox2.CheckState = CheckState.Checked And CheckBox3.CheckState = CheckState.Unchecked Then CheckBox2.CheckState = CheckState.Unchecked
        If CheckBox4.CheckState = CheckState.Checked And CheckBox3.CheckState = CheckState.Unchecked Then CheckBox4.CheckState = CheckState.Unchecked
        ' Only checking clears CheckBox5, as CheckBox5 itself unchecks this box.
        If CheckBox3.CheckState = CheckState.Checked Then CheckBox5.CheckState = CheckState.Unchecked
        TextBox6.Focus()

    End Sub

    ''' <summary>
    ''' Checking CheckBox4 checks both boxes it depends on and clears CheckBox5. Unchecking it
    ''' changes no other box.
    ''' </summary>
    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged

        If CheckBox4.CheckState = CheckState.Checked Then
            CheckBox1.CheckState = CheckState.Indeterminate
            CheckBox2.CheckState = CheckState.Checked
            CheckBox3.CheckState = CheckState.Checked
            CheckBox1.CheckState = CheckState.Indeterminate
            CheckBox5.CheckState = CheckState.Unchecked
        End If
        TextBox6.Focus()

    End Sub

    ''' <summary>
    ''' Checking CheckBox5 clears CheckBox2 to CheckBox4. ListBox1, which ButVasTulosta_Click prints
    ''' while this box is checked, is visible only while it is checked.
    ''' </summary>
    Private Sub CheckBox5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox5.CheckedChanged

        If CheckBox5.CheckState = CheckState.Checked Then
            CheckBox1.CheckState = CheckState.Indeterminate
            CheckBox2.CheckState = CheckState.Unchecked
            CheckBox3.CheckState = CheckState.Unchecked
            CheckBox4.CheckState = CheckState.Unchecked
        End If
        If CheckBox5.CheckState = CheckState.Unchecked Then
            CheckBox1.CheckState = CheckState.Indeterminate
        End If
        If CheckBox5.CheckState = CheckState.Checked Then
            ListBox1.Visible = True
        Else
            ListBox1.Visible = False
        End If
        TextBox6.Focus()

    End Sub

    ''' <summary>
    ''' All three branches build the same layout: a heading, a blank line, one item per line, the
    ''' total count, then Label16 and Label17. Only the list being printed and the heading text
    ''' differ.
    ''' </summary>
    Private Sub ButVasTulosta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButVasTulosta.Click

        Dim i As Object
        Dim TextToPrint As String
        TextToPrint = ""
        ' Checked with empty search text prints all of ListBox1 (l0), and checked with text prints
        ' ListBox1 under the search word (l1). Unchecked with text prints ListBox2 (l2). Any other
        ' state, such as unchecked with an empty TextBox6, falls through to l0.
        If CheckBox5.CheckState = CheckState.Checked And TextBox6.Text = "" Then GoTo l0
        If CheckBox5.CheckState = CheckState.Checked And TextBox6.Text <> "" Then GoTo l1
        If CheckBox5.CheckState = CheckState.Unchecked And TextBox6.Text <> "" Then GoTo l2
l0:
        ' Items are read at index i - 1. Two items "a" and "b" give "a", newline, "b", newline; an
        ' empty list adds nothing but still prints "Yhteensä 0 Kpl".
        For i = 1 To ListBox1.Items.Count
            TextToPrint = TextToPrint & ListBox1.GetItemText(ListBox1.Items(i - 1)) & vbNewLine
        Next i

        TextToPrint = "KAIKKI LINKIT" & vbNewLine & vbNewLine & TextToPrint & vbNewLine & "Yhteensä " & ListBox1.Items.Count & " Kpl"

        Try

            ' Print runs only when PrintDialog1 returns OK, and any exception on the way is shown
            ' in a message box instead of being raised.
            PrintDocument1.DefaultPageSettings = printPageSettings

            RichTextBox1.Text = TextToPrint & vbNewLine & Label16.Text & vbNewLine & Label17.Text
            StringToPrint = RichTextBox1.Text

            PrintDialog1.Document = PrintDocument1
            If PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then PrintDocument1.Print()

        Catch ex As Exception

            MessageBox.Show(ex.Message)

        End Try
        ' Each branch ends by jumping to l3, so the following branch does not print as well.
        GoTo l3
l1:
        For i = 1 To ListBox1.Items.Count
            TextToPrint = TextToPrint & ListBox1.GetItemText(ListBox1.Items(i - 1)) & vbNewLine
        Next i

        TextToPrint = "HAKUSANALLA  " & TextBox6.Text & "  LÖYTYNEET LINKIT" & vbNewLine & vbNewLine & TextToPrint & vbNewLine & "Yhteensä " & ListBox1.Items.Count & " Kpl"


        Try

            PrintDocument1.DefaultPageSettings = printPageSettings

            RichTextBox1.Text = TextToPrint & vbNewLine & Label16.Text & vbNewLine & Label17.Text
            StringToPrint = RichTextBox1.Text

            PrintDialog1.Document = PrintDocument1
            If PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then PrintDocument1.Print()

        Catch ex As Exception

            MessageBox.Show(ex.Message)

        End Try
        GoTo l3
l2:
        For i = 1 To ListBox2.Items.Count
            TextToPrint = TextToPrint & ListBox2.GetItemText(ListBox2.Items(i - 1)) & vbNewLine
        Next i

        TextToPrint = "HAKUSANALLA  " & TextBox6.Text & "  LÖYTYNEET ASIAT" & vbNewLine & vbNewLine & TextToPrint & vbNewLine & "Yhteensä " & ListBox2.Items.Count & " Kpl"


        Try

            PrintDocument1.DefaultPageSettings = printPageSettings

            RichTextBox1.Text = TextToPrint & vbNewLine & Label16.Text & vbNewLine & Label17.Text
            StringToPrint = RichTextBox1.Text

            PrintDialog1.Document = PrintDocument1
            If PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then PrintDocument1.Print()

        Catch ex As Exception

            MessageBox.Show(ex.Message)

        End Try
l3:
        TextBox6.Focus()

    End Sub

    ''' <summary>
    ''' Prints the current record: TextBox2, TextBox1, TextBox3, TextBox4 and TextBox5 in that
    ''' order, then Label16 and Label17, one per line. It also switches the view back to TextBox5,
    ''' hiding any picture ButSiirry_Click showed.
    ''' </summary>
    Private Sub ButTulosta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButTulosta.Click

        TextBox5.Visible = True
        Alkukuvate.Visible = False
        PictureBox1.Visible = False

        Try

            PrintDocument1.DefaultPageSettings = printPageSettings

            RichTextBox1.Text = TextBox2.Text & vbCrLf & TextBox1.Text & vbCrLf & TextBox3.Text & vbCrLf & _
                TextBox4.Text & vbCrLf & TextBox5.Text & vbCrLf & Label16.Text & vbCrLf & Label17.Text
            StringToPrint = RichTextBox1.Text

            PrintDialog1.Document = PrintDocument1
            If PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then PrintDocument1.Print()

        Catch ex As Exception

            MessageBox.Show(ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Moves to the first record. Changing Position ends the edit of the current row, so a row the
    ''' table rejects raises an error here and lands in Mikään, which returns focus to TextBox1.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        TextBox5.Visible = True
        Alkukuvate.Visible = False
        PictureBox1.Visible = False
        On Error GoTo Mikään
        BindingContext(Asiat1, "Personal").Position = 0
        ' Position 0 shows as 1, and in a table of 5 rows the last record shows as 5.
        Label15.Text = Me.BindingContext(Asiat1, "Personal").Position + 1
        ' The picture buttons are hidden because PictureBox1 was hidden above.
        Button20.Visible = False

        Button19.Visible = False
        Button15.Visible = False
        Button21.Visible = False
        Button22.Visible = False
        Exit Sub
Mikään:
        MsgBox("Tätä tietokenttää (1. rivi) ei voi jättää tyhjäksi. Rivillä 1 tulee aina olla jokin tieto. KIRJOITA ARVO. Tai tämä hakusana on jo käytössä, muuta hakusanaasi hieman.", MsgBoxStyle.OkOnly, "Tietokenttävirhe")
        TextBox1.Focus()

    End Sub

    ''' <summary>
    ''' Moves to the last record, at Count - 1. The error handling and button updates follow
    ''' Button1_Click.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        TextBox5.Visible = True
        Alkukuvate.Visible = False
        PictureBox1.Visible = False
        On Error GoTo Mikään
        BindingContext(Asiat1, "Personal").Position = BindingContext(Asiat1, "Personal").Count - 1
        Label15.Text = Me.BindingContext(Asiat1, "Personal").Position + 1
        Button20.Visible = False

        Button19.Visible = False
        Button15.Visible = False
        Button21.Visible = False
        Button22.Visible = False
        Exit Sub
Mikään:
        MsgBox("Tätä tietokenttää (1. rivi) ei voi jättää tyhjäksi. Rivillä 1 tulee aina olla jokin tieto. KIRJOITA ARVO. Tai tämä hakusana on jo käytössä, muuta hakusanaasi hieman.", MsgBoxStyle.OkOnly, "Tietokenttävirhe")
        TextBox1.Focus()

    End Sub

    ''' <summary>
    ''' Moves back one record. At the first record, the CurrencyManager clamps Position at 0 instead
    ''' of letting it go negative.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        TextBox5.Visible = True
        Alkukuvate.Visible = False
        PictureBox1.Visible = False
        On Error GoTo Mikään
        BindingContext(Asiat1, "Personal").Position -= 1
        Label15.Text = Me.BindingContext(Asiat1, "Personal").Position + 1
        Button20.Visible = False

        Button19.Visible = False
        Button15.Visible = False
        Button21.Visible = False
        Button22.Visible = False
        Exit Sub
Mikään:
        MsgBox("Tätä tietokenttää (1. rivi) ei voi jättää tyhjäksi. Rivillä 1 tulee aina olla jokin tieto. KIRJOITA ARVO. Tai tämä hakusana on jo käytössä, muuta hakusanaasi hieman.", MsgBoxStyle.OkOnly, "Tietokenttävirhe")
        TextBox1.Focus()

    End Sub

    ''' <summary>
    ''' Moves forward one record. At the last record, Position stays at Count - 1, so Label15 keeps
    ''' showing the count.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        TextBox5.Visible = True
        Alkukuvate.Visible = False
        PictureBox1.Visible = False
        On Error GoTo Mikään
        BindingContext(Asiat1, "Personal").Position += 1
        Label15.Text = Me.BindingContext(Asiat1, "Personal").Position + 1
        Button20.Visible = False

        Button19.Visible = False
        Button15.Visible = False
        Button21.Visible = False
        Button22.Visible = False
        Exit Sub
Mikään:
        MsgBox("Tätä tietokenttää (1. rivi) ei voi jättää tyhjäksi. Rivillä 1 tulee aina olla jokin tieto. KIRJOITA ARVO. Tai tämä hakusana on jo käytössä, muuta hakusanaasi hieman.", MsgBoxStyle.OkOnly, "Tietokenttävirhe")
        TextBox1.Focus()

    End Sub

    ''' <summary>
    ''' Normalizes TextBox2 and TextBox5, ends the current edit, writes Asiat1 through
    ''' OleDbDataAdapter1.Update and returns to the record that was current before. An error from
    ''' the first move onward lands in Mikään, and the buttons are left as they were.
    ''' </summary>
    Private Sub ButTallenna_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButTallenna.Click
        Dim onlinkki As Integer
        ButTallenna.TabIndex = 3
        Dim sd As Integer = BindingContext(Asiat1, "Personal").Position
        TextBox5.Visible = True
        Alkukuvate.Visible = False
        PictureBox1.Visible = False
        ListBox3.Items.Clear()
        ' An empty TextBox5 is saved as a single space, and TextBox2 gets the same treatment
        ' further down.
        If TextBox5.Text = "" Then TextBox5.Text = " "
        If TextBox2.Text <> "" And TextBox2.Text <> " " Then onlinkki = 1
        Dim pituus1 As Integer
        pituus1 = Len(TextBox2.Text)
        ' Only one leading space is removed: "  a.jpg" becomes " a.jpg", because Right keeps the
        ' last Len - 1 characters. A link of just " " is left alone, since onlinkki stays 0.
        pituus1 = pituus1 - 1
        'Tyhjät välit pois
        If onlinkki = 1 And (Strings.Left(TextBox2.Text, 1) = " ") Then
            TextBox2.Text = Strings.Right(TextBox2.Text, pituus1)
        End If
        If TextBox2.Text = "" Then TextBox2.Text = " "
        'Muutetaan aukko välilyönniksi
        Dim pituus2 As Integer
        Dim pituus3 As Integer

        On Error GoTo Mikään
        ' Position is set to the last row and then past it, where it is clamped back to the last
        ' row; this ends any pending edit. EndCurrentEdit then commits a row still open, such as
        ' one from AddNew, before Update writes all changes in Asiat1.
        BindingContext(Asiat1, "Personal").Position = BindingContext(Asiat1, "Personal").Count - 1
        BindingContext(Asiat1, "Personal").Position = BindingContext(Asiat1, "Personal").Count + 1
        BindingContext(Asiat1, "Personal").EndCurrentEdit()
        OleDbDataAdapter1.Update(Asiat1)

        ' sd was read before the moves, so the view returns to the record that was being saved.
        BindingContext(Asiat1, "Personal").Position = sd

        ' After the save, Label10 shows the total number of rows, for example "Yhteensä 12 Kpl".
        pituus2 = BindingContext(Asiat1, "Personal").Count
        Label10.Text = "Yhteensä " & pituus2 & " Kpl"
        ' Turns back on the buttons ButLisääAsia_Click disabled while the new record was being
        ' entered.
        ButLisääAsia.Enabled = True
        ButPoistaAsia.Enabled = True
        ButOn.Enabled = True
        ButTulosta.Enabled = True
        ButVasTulosta.Enabled = True
        Button1.Enabled = True
        Button2.Enabled = True
        Button3.Enabled = True
        Button4.Enabled = True
        ButEtsi.Enabled = True
        ButSiirry.Enabled = True
        ButKuva.Enabled = True
        TextBox5.Focus()
        ' The caret goes to the end of TextBox5, past the date line that ButLisääAsia_Click writes
        ' for a new record.
        pituus3 = Len(TextBox5.Text)
        TextBox5.SelectionStart = pituus3
        Label15.Text = Me.BindingContext(Asiat1, "Personal").Position + 1
        ' The tallvarmistus1 to tallvarmistus5 form fields are set to 1 once the update has gone
        ' through.
        tallvarmistus1 = 1
        tallvarmistus2 = 1
        tallvarmistus3 = 1
        tallvarmistus4 = 1
        tallvarmistus5 = 1
        Exit Sub
Mikään:
        MsgBox("Tätä tietokenttää (1. rivi) ei voi jättää tyhjäksi. Rivillä 1 tulee aina olla jokin tieto. KIRJOITA ARVO. Tai tämä hakusana on jo käytössä, muuta hakusanaasi hieman.", MsgBoxStyle.OkOnly, "Tietokenttävirhe")
        TextBox1.Focus()

    End Sub

    ''' <summary>
    ''' After an OK answer, AddNew starts a new row, and TextBox5 gets today's date followed by a
    ''' line break. Every command button is disabled until ButTallenna_Click_1 saves, and
    ''' ButTallenna itself waits for TextBox1_KeyUp to see text in TextBox1.
    ''' </summary>
    Private Sub ButLisääAsia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButLisääAsia.Click

        TextBox5.Visible = True
        Alkukuvate.Visible = False
        PictureBox1.Visible = False
        Dim ilmoitus As String
        Dim vastaus As Object
        ilmoitus = "Lisätään uusi asia"
        ' Only OK adds a record.
        vastaus = MsgBox(ilmoitus, MsgBoxStyle.OkCancel, "Lisätään asia")
        If vastaus = MsgBoxResult.OK Then
            BindingContext(Asiat1, "Personal").AddNew()
            TextBox5.Text = Today & " " & vbCrLf
            TextBox1.Focus()
            ButTallenna.Enabled = False
            ButLisääAsia.Enabled = False
            ButPoistaAsia.Enabled = False
            ButOn.Enabled = False
            ButTulosta.Enabled = False
            ButVasTulosta.Enabled = False
            Button1.Enabled = False
            Button2.Enabled = False
            Button3.Enabled = False
            Button4.Enabled = False
            ButEtsi.Enabled = False
            ButSiirry.Enabled = False
            ButKuva.Enabled = False
        End If

    End Sub


    ''' <summary>
    ''' Runs after each key release, so the save button is enabled while TextBox1 holds text and
    ''' disabled again as soon as a key leaves it empty.
    ''' </summary>
    Private Sub TextBox1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyUp

        If TextBox1.Text = "" Then
            ButTallenna.Enabled = False
        Else
            ButTallenna.Enabled = True
        End If

    End Sub

End Class
