' Handles the buttons and menu items that resize and restack the background picture and open the
' helper tool windows. The picture handlers act on PictureBox1 if it is visible, otherwise on
' Alkukuvate, and leave everything unchanged if neither is visible. Button19 and Button20 take
' turns: each hides and disables itself and shows the other. Button21 steps the picture through
' two large sizes using the shared kuvakoko field, and Button22 returns it to the small back
' position.
Partial Public Class Form1
  Inherits System.Windows.Forms.Form

  Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
    Dim proslas As New Proslas
    proslas.Show()
  End Sub


  ''' <summary>
  ''' Brings the picture forward at 520x345. Alkukuvate keeps its current location, so it opens
  ''' wherever Button20 or Button22 last put it.
  ''' </summary>
  Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click
    ' Taustakuvan laittaminen näkyviin.
    PictureBox1.BringToFront()
    Alkukuvate.BringToFront()

    If PictureBox1.Visible = True Then
      TextBox5.Visible = False
      PictureBox1.Location = New System.Drawing.Point(41, 152)
      PictureBox1.Width = 520
      PictureBox1.Height = 345
    ElseIf Alkukuvate.Visible = True Then
      TextBox5.Visible = False
      Alkukuvate.Width = 518
      Alkukuvate.Height = 307
    End If

    Button19.Enabled = False
    Button20.Enabled = True
    Button19.Visible = False
    Button20.Visible = True
  End Sub

  ''' <summary>
  ''' Sends the picture back at 400x160, placed at (41,187).
  ''' </summary>
  Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click
    ' Taustakuvan laittaminen taakse.
    PictureBox1.SendToBack()
    Alkukuvate.SendToBack()

    If PictureBox1.Visible = True Then
      TextBox5.Visible = False
      PictureBox1.Location = New System.Drawing.Point(41, 187)
      PictureBox1.Width = 400
      PictureBox1.Height = 160
    ElseIf Alkukuvate.Visible = True Then
      TextBox5.Visible = False
      Alkukuvate.Location = New System.Drawing.Point(41, 187)
      Alkukuvate.Width = 400
      Alkukuvate.Height = 160
    End If
    Button20.Enabled = False
    Button19.Enabled = True
    Button20.Visible = False
    Button19.Visible = True
  End Sub

  ''' <summary>
  ''' Each click moves to the next size. If kuvakoko is not 1, the picture becomes 800 wide and
  ''' kuvakoko is set to 1. If kuvakoko is 1, the picture becomes 1000x648 at (10,38) and kuvakoko
  ''' is set to 2.
  ''' </summary>
  Private Sub Button21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button21.Click

    PictureBox1.BringToFront()
    Alkukuvate.BringToFront()
    If kuvakoko <> 1 Then
      If PictureBox1.Visible = True Then
        TextBox5.Visible = False
        PictureBox1.Location = New System.Drawing.Point(41, 152)
        PictureBox1.Width = 800
        PictureBox1.Height = 535
        kuvakoko = 1
      ElseIf Alkukuvate.Visible = True Then
        TextBox5.Visible = False
        Alkukuvate.Width = 800
        Alkukuvate.Height = 490
        kuvakoko = 1
      End If
    Else
      If PictureBox1.Visible = True Then
        TextBox5.Visible = False
        PictureBox1.Location = New System.Drawing.Point(10, 38)
        PictureBox1.Width = 1000
        PictureBox1.Height = 648
        kuvakoko = 2
      ElseIf Alkukuvate.Visible = True Then
        TextBox5.Visible = False
        Alkukuvate.Location = New System.Drawing.Point(10, 38)
        Alkukuvate.Width = 1000
        Alkukuvate.Height = 648
        kuvakoko = 2
      End If
    End If
    ' Button21 is disabled at the largest size, so the kuvakoko = 2 state cannot be clicked past
    ' until Button22 re-enables it.
    If kuvakoko = 2 Then
      Button21.Enabled = False
    Else
      Button21.Enabled = True
    End If

    ' Leaves Button20 as the visible choice, so the enlarged picture can be sent back.
    Button19.Enabled = False
    Button20.Enabled = True
    Button19.Visible = False
    Button20.Visible = True
  End Sub

  ''' <summary>
  ''' Alkukuvate is moved even when it is hidden. kuvakoko is not reset here. With kuvakoko at 2,
  ''' the next Button21 click takes the not-1 branch and goes to the 800-wide size first.
  ''' </summary>
  Private Sub Button22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button22.Click
    ' Taustakuvan laittaminen taakse.
    PictureBox1.SendToBack()
    Alkukuvate.SendToBack()
    Alkukuvate.Location = New System.Drawing.Point(41, 187)

    If PictureBox1.Visible = True Then
      TextBox5.Visible = False
      PictureBox1.Location = New System.Drawing.Point(41, 187)
      PictureBox1.Width = 400
      PictureBox1.Height = 160
    ElseIf Alkukuvate.Visible = True Then
      TextBox5.Visible = False
      Alkukuvate.Width = 400
      Alkukuvate.Height = 160
    End If
    Button20.Enabled = False
    Button19.Enabled = True
    Button20.Visible = False
    Button19.Visible = True
    ' Re-enables stepping after the largest size disabled it.
    Button21.Enabled = True
  End Sub

  Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click
    Dim Yhteys As New Yhtied
    ' The contact dialog is modal and released once closed. The other tools open modeless, and a
    ' new window is opened on every click.
    Yhteys.ShowDialog()
    Yhteys.Dispose()
  End Sub

  ''' <summary>
  ''' Focus moves to TextBox3 before the new window is shown. The menu route to the same tool does
  ''' not do this.
  ''' </summary>
  Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
    Dim eurolaskuri As New Eurolas
    TextBox3.Focus()
    eurolaskuri.Show()
  End Sub

  ''' <summary>
  ''' This menu item and MenuItem11 and MenuItem12 open the same tools as Button18, Button23 and
  ''' Button24.
  ''' </summary>
  Private Sub MenuItem10_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem10.Click
    Dim eurolaskuri As New Eurolas
    eurolaskuri.Show()
  End Sub

  Private Sub Button23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button23.Click
    Dim alvi As New Alv
    alvi.Show()
  End Sub

  Private Sub Button24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button24.Click
    Dim laskin As New Laskin
    laskin.Show()
  End Sub

  Private Sub MenuItem11_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem11.Click
    Dim alvi As New Alv
    alvi.Show()
  End Sub

  Private Sub MenuItem12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem12.Click
    Dim laskin As New Laskin
    laskin.Show()
  End Sub
End Class
