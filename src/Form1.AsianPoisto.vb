' Deletes the current record of the "Personal" table in Asiat1 after an OK/Cancel prompt, saves
' the deletion through OleDbDataAdapter1, then refreshes the count, the position label and the
' button states. Label15 holds the 1-based current position, and a value of 1 blocks deletion so
' the first record is kept.
Option Strict Off
Option Explicit On

Imports System.Data.OleDb

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub ButPoistaAsia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButPoistaAsia.Click

        If Label15.Text <> 1 Then

            TextBox5.Visible = True
            Alkukuvate.Visible = False
            PictureBox1.Visible = False

            Dim t As String
            Dim vast As Object
            Dim nro As Integer
            Dim nro2 As Integer

            t = "Kohde poistetaan"
            vast = MsgBox(t, MsgBoxStyle.OkCancel, "Haluatko varmasti poistaa tämän tiedon?")
            If vast = MsgBoxResult.Ok Then

                nro = Me.BindingContext(Asiat1, "Personal").Position
                ' Removing through the binding context marks the row deleted in the dataset, so
                ' the Update call below sends the delete to the database.
                Me.BindingContext(Asiat1, "Personal").RemoveAt(nro)

                Try
                    OleDbDataAdapter1.Update(Asiat1)


                Catch ex As Exception
                    ' On failure the error is only shown; the row stays removed in the dataset and
                    ' the refresh below still runs.
                    MsgBox(ex.ToString())
                End Try

                ListBox1.Items.Clear()
                ListBox2.Items.Clear()
                ListBox3.Items.Clear()

                nro2 = Me.BindingContext(Asiat1, "Personal").Count
                Label10.Text = "Yhteensä " & CStr(nro2) & " Kpl"

                ' TextBox1 is bound to the new current record, so empty text means no record
                ' remains to save, delete or print.
                If TextBox1.Text = "" Then
                    ButTallenna.Enabled = False
                    ButPoistaAsia.Enabled = False
                    ButTulosta.Enabled = False
                End If
                If TextBox1.Text <> "" Then
                    ButTallenna.Enabled = True
                    ButPoistaAsia.Enabled = True
                    ButTulosta.Enabled = True
                End If
                If TextBox2.Text = "" Then
                    ButSiirry.Enabled = False
                Else
                    ButSiirry.Enabled = True
                End If
                ButVasTulosta.Enabled = False
                ' Position is zero-based, so position 0 becomes "1", which the check at the top
                ' treats as the protected first record.
                Label15.Text = CStr(Me.BindingContext(Asiat1, "Personal").Position + 1)

            End If

        Else
            MsgBox("Tämä on tietokannan esimmäinen asia ja tätä asiaa ei voi poistaa. Kaikki muut tietokannan asiat ovat poistettavissa. Mutta voit tietenkin muuttaa tämän esimmäisen asian sisällön sellaiseksi kuin itse haluat.", MsgBoxStyle.OkOnly, "Tietokannan ensimmäinen tietue")
        End If

    End Sub

End Class
