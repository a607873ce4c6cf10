''' <summary>
''' Asioiden tietojoukko: taulu Personal, jonka sarakkeisiin Form1:n kentät sidotaan.
''' </summary>
Public Class Asiat
    Inherits System.Data.DataSet

    Public Sub New()
        MyBase.New()
        Me.DataSetName = "Asiat"
        Dim taulu As System.Data.DataTable = Me.Tables.Add("Personal")
        Dim sarake As String
        For Each sarake In New String() {"Hakusana", "Linkki", "Rivi2", "Rivi3", "Muistio", "Kuva"}
            taulu.Columns.Add(sarake, GetType(String))
        Next
    End Sub
End Class
