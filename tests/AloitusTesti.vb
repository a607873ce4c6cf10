' Two tests open Form1 in a fresh working folder prepared by UusiKansio and Avaa, then read its
' labels, menu state and files. The first checks state right after startup; the second writes its
' own perustie.txt first.
Imports Per_Mem

Public Class AloitusTesti
    <Fact()> Public Sub EnsimmainenKaynnistysKopioiTietokannanJaAvaaEsittelyversion()
        Dim kansio As String = UusiKansio()
        Dim f As Form1 = Avaa(kansio)
        ' Path.Combine returns its second argument when that is rooted, so these checks look at
        ' the fixed c:\per-mem1 path, not kansio.
        Assert.True(File.Exists(Path.Combine(kansio, "c:\per-mem1\xxti1.mdb")))
        Assert.True(File.Exists(Path.Combine(kansio, "c:\per-mem1\xxti1.var")))
        Assert.Equal("Esittelyversio, vain 5 asiaa", f.Label17.Text)
        Assert.False(f.MenuItem8.Enabled)
        Assert.Equal("Yhteensä 1 Kpl", f.Label10.Text)
        Assert.Equal("1", f.Label15.Text)
        Assert.Equal(CStr(Today), f.Label12.Text)
        Assert.Equal("Tervetuloa", f.TextBox1.Text)
        f.Close()
    End Sub

    <Fact()> Public Sub VaaraKoodiJaaEsittelyversioksiJaKaynnistysLasketaan()
        Dim kansio As String = UusiKansio()
        ' The lines are a name, a code, an empty line, then 7.
        File.WriteAllText(Path.Combine(kansio, "perustie.txt"), "Matti Meikäläinen" & vbCrLf & "12345" & vbCrLf & vbCrLf & "7" & vbCrLf)
        Dim f As Form1 = Avaa(kansio)
        Assert.Equal("Esittelyversio, vain 5 asiaa", f.Label17.Text)
        Assert.False(f.MenuItem8.Enabled)
        Dim rivit() As String = File.ReadAllLines(Path.Combine(kansio, "perustie.txt"))
        Assert.Equal("12345", rivit(1))
        ' One startup must raise the fourth line from 7 to 8.
        Assert.Equal("8", rivit(3).Trim())
        f.Close()
    End Sub
End Class
