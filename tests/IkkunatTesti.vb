Imports Per_Mem

Public Class IkkunatTesti
    ''' <summary>
    ''' Returns the first open form of type T, or Nothing if none is open. The loop variable is a
    ''' Form, so it is handed back as T through an implicit conversion.
    ''' </summary>
    Private Function Ikkuna(Of T As Form)() As T
        ' Processes pending window messages before Application.OpenForms is scanned.
        Application.DoEvents()
        Dim f As Form
        For Each f In Application.OpenForms
            If TypeOf f Is T Then Return f
        Next
        Return Nothing
    End Function

    <Fact()> Public Sub LaskimetLaskevatJaVastaavatVirheeseen()
        Dim kulttuuri As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        ' Under fi-FI the comma is the decimal separator, so "12,5" reads as 12.5 and results
        ' print as "25,00". The previous culture is restored before the forms close.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("fi-FI")
        Dim f As Form1 = Avaa()
        ' There is one answer for each of the five failing inputs below: the empty percentage,
        ' "kymppi", "sata", the zero divisor and "x". The later assertion expects every one of
        ' them to be titled "Virhe".
        Dim v As New Vastaaja("OK", "OK", "OK", "OK", "OK")
        f.Button17.PerformClick()
        Dim pros As Proslas = Ikkuna(Of Proslas)()
        pros.TextBox1.Text = "200"
        pros.TextBox2.Text = "12,5"
        pros.Button1.PerformClick()
        ' 200 × 12,5 / 100 = 25, shown with two decimals.
        Assert.Equal("25,00", pros.Label4.Text)
        pros.TextBox2.Text = ""
        pros.Button1.PerformClick()
        f.MenuItem10.PerformClick()
        Dim euro As Eurolas = Ikkuna(Of Eurolas)()
        euro.TextBox1.Text = "59,4573"
        euro.Button1.PerformClick()
        ' 59,4573 marks come out as exactly 10 euros.
        Assert.Equal("10,00 euroa", euro.Label3.Text)
        euro.TextBox1.Text = "10"
        euro.Button2.PerformClick()
        ' 10 euros back to marks is 59,4573, which is rounded to two decimals.
        Assert.Equal("59,46 mk", euro.Label3.Text)
        euro.TextBox1.Text = "kymppi"
        euro.Button2.PerformClick()
        f.Button23.PerformClick()
        Dim alvi As Alv = Ikkuna(Of Alv)()
        alvi.TextBox1.Text = "100"
        alvi.TextBox2.Text = "24"
        alvi.Button1.PerformClick()
        ' The tax is 24 % of 100, and Label6 holds the sum, 100 + 24.
        Assert.Equal("24,00", alvi.Label4.Text)
        Assert.Equal("124,00", alvi.Label6.Text)
        alvi.TextBox1.Text = "sata"
        alvi.Button1.PerformClick()
        f.MenuItem12.PerformClick()
        Dim lask As Laskin = Ikkuna(Of Laskin)()
        lask.TextBox1.Text = "7,5"
        lask.TextBox2.Text = "2,5"
        ' Button3 multiplies, 7,5 × 2,5 = 18,75. Button4 divides, and 7,5 / 2,5 shows as "3" with
        ' no decimals.
        lask.Button3.PerformClick()
        Assert.Equal("18,75", lask.Label2.Text)
        lask.Button4.PerformClick()
        Assert.Equal("3", lask.Label2.Text)
        lask.TextBox2.Text = "0"
        lask.Button4.PerformClick()
        lask.TextBox2.Text = "x"
        lask.Button1.PerformClick()
        v.Lopeta()
        Assert.Equal(New String() {"Virhe", "Virhe", "Virhe", "Virhe", "Virhe"}, v.Otsikot.ToArray())
        ' The zero divisor and the "x" input both end in an error and leave the last result in
        ' place.
        Assert.Equal("3", lask.Label2.Text)
        Threading.Thread.CurrentThread.CurrentCulture = kulttuuri
        pros.Close()
        euro.Close()
        alvi.Close()
        lask.Close()
        f.Close()
    End Sub

    ''' <summary>
    ''' Each menu item opens one window, which is answered with "Sulje". The titles must come in
    ''' menu order, and no window of the three types may stay open.
    ''' </summary>
    <Fact()> Public Sub TietojaIkkunatAukeavatJaSulkeutuvat()
        Dim f As Form1 = Avaa()
        Dim v As New Vastaaja("Sulje", "Sulje", "Sulje")
        f.MenuItem4.PerformClick()
        f.MenuItem5.PerformClick()
        f.MenuItem6.PerformClick()
        v.Lopeta()
        Assert.Equal(New String() {"Ohje", "Yhteystiedot", "Käyttöoikeussopimus"}, v.Otsikot.ToArray())
        Assert.False(Application.OpenForms.Cast(Of Form).Any(Function(o) TypeOf o Is Ohje Or TypeOf o Is Yhtied Or TypeOf o Is Sopim))
        f.Close()
    End Sub
End Class
