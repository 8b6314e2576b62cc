Public Class Seaded

    Private Sub valifailnupp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles valifailnupp.Click
        'avaDialoogi FileOk kirjutab valitud faili nime kysimustefailboxi
        peaaken.avaDialoog.ShowDialog()
    End Sub

    Private Sub alustanupp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles alustanupp.Click
        'Loeb kysimused ja mängijad peaaknasse ning paneb nupud väljale 1
        peaaken.fail = New System.IO.StreamReader(kysimustefailbox.Text)
        peaaken.loeandmed()
        peaaken.mangijatearv = mangijatearvbox.Value
        peaaken.mangijanimi(1) = nimi1box.Text
        peaaken.mangijanimi(2) = nimi2box.Text
        peaaken.mangijanimi(3) = nimi3box.Text
        peaaken.mangijanimi(4) = nimi4box.Text
        peaaken.joondamangijad()
        Me.Hide()
    End Sub
End Class
