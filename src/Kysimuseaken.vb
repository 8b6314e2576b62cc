Public Class Kysimuseaken

    Dim kysimusfont As System.Drawing.Font 'Kysimuse loomiseks vaja- defineerime fondi nime
    Dim kysimusfontsuurus As Integer 'Kysimuse loomiseks vaja- defineerime fondi suuruse
    Dim vastusfont As System.Drawing.Font 'Kysimuse loomiseks vaja- defineerime fondi nime
    Dim vastusfontsuurus As Integer 'kysimuse loomiseks vaja- defineerime fondi suuruse

    Private Sub Kysimuseaken_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'seab kysimuseakna peaakna kliendiala kohale
        Me.SetBounds(peaaken.Bounds.X + peaaken.BorderWidth - 1, peaaken.Bounds.Y + peaaken.TitlebarHeight + 3, peaaken.ClientSize.Width, peaaken.ClientSize.Height)
        ' Esitakysimus must run first, because muudafont measures the new text.
        Me.esitakysimus()
        Me.muudafont()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'nupp, mis peidab akna. Võiks testimiseks kasutada
        'tegelikult ei kasutata
        Me.Hide()
    End Sub

    Sub esitakysimus()
        'Seob kysimuse selle vastusega
        Me.SetBounds(peaaken.Bounds.X + peaaken.BorderWidth - 1, peaaken.Bounds.Y + peaaken.TitlebarHeight + 3, peaaken.ClientSize.Width, peaaken.ClientSize.Height)

        ' Every lookup below is indexed by the active player's current square.
        kysimuslabel.Text = peaaken.kysimus(peaaken.playerasukoht(peaaken.activeplayer))
        kysimuslabel.SetBounds((Me.Width / 2) - (kysimuslabel.Width / 2), 20, 0, 0) 'vesttada tsenteris
        vastus1label.Text = "1. " & peaaken.vastus1(peaaken.playerasukoht(peaaken.activeplayer))
        vastus2label.Text = "2. " & peaaken.vastus2(peaaken.playerasukoht(peaaken.activeplayer))
        vastus3label.Text = "3. " & peaaken.vastus3(peaaken.playerasukoht(peaaken.activeplayer))
        vastus4label.Text = "4. " & peaaken.vastus4(peaaken.playerasukoht(peaaken.activeplayer))
        'Kodeerimistabel:
        '0- Jääb paigale
        '1- Liigub sammu
        '2- saab uue viske
        '3- Liigub väljale

        ' Oigelabeli võimalikud tekstid:
        'Õige vastuse korral: Jääd paigale
        'Õige vastuse korral: Liigud edasi peaaken.OigeVsammu sammu
        'Õige vastuse korral: Saad uue viske
        'Õige vastuse korral: LIIGUD VÄLJALE X

        ' Valelabeli võimalikud tekstid:
        'Vale vastuse korral: Liigud tagasi täringu simbolite järgi
        'Vale vastuse korral: Liigud tagasi peaaken.valeVsammu sammu
        'Vale vastuse korral: Liigud väljale 1
        'Vale vastuse korral: Jääd paigale

        If peaaken.oigeVTegevus(peaaken.playerasukoht(peaaken.activeplayer)) = 0 Then
            Oigelabel.Text = "Õige vastuse korral: Jääd paigale"
        ElseIf peaaken.oigeVTegevus(peaaken.playerasukoht(peaaken.activeplayer)) = 1 Then
            Oigelabel.Text = "Õige vastuse korral: Liigud edasi " & peaaken.oigeVSamm(peaaken.playerasukoht(peaaken.activeplayer)) & " sammu"
        ElseIf peaaken.oigeVTegevus(peaaken.playerasukoht(peaaken.activeplayer)) = 2 Then
            Oigelabel.Text = "Õige vastuse korral: Saad uue viske"
        ElseIf peaaken.oigeVTegevus(peaaken.playerasukoht(peaaken.activeplayer)) = 3 Then
            Oigelabel.Text = "Õige vastuse korral: Liigud väljale 100"
        End If

        ' A code outside 0–3 matches no branch, so the label keeps the text of the previous
        ' question. The same applies to the right-answer codes above. The same number means
        ' different moves here and for a right answer.
        If peaaken.valeVTegevus(peaaken.playerasukoht(peaaken.activeplayer)) = 0 Then
            Valelabel.Text = "Vale vastuse korral: Liigud tagasi täringu näidu järgi"
        ElseIf peaaken.valeVTegevus(peaaken.playerasukoht(peaaken.activeplayer)) = 1 Then
            Valelabel.Text = "Vale vastuse korral: Liigud tagasi " & peaaken.valeVSamm(peaaken.playerasukoht(peaaken.activeplayer)) & " sammu"
        ElseIf peaaken.valeVTegevus(peaaken.playerasukoht(peaaken.activeplayer)) = 2 Then
            Valelabel.Text = "Vale vastuse korral: Liigud väljale 1"
        ElseIf peaaken.valeVTegevus(peaaken.playerasukoht(peaaken.activeplayer)) = 3 Then
            Valelabel.Text = "Vale vastuse korral: Jääd paigale"
        End If


    End Sub

    Sub muudafont()
        'Leiab selle tekst kasti jaoks sobiva fondi suuruse
        kysimusfontsuurus = 48 'alustame suurest fondist
        ' Every show starts again from 48 pt, not from the last size, so a short question can grow
        ' back after a long one.
        kysimusfont = New Font("Microsoft Sans Serif", kysimusfontsuurus, FontStyle.Bold)
        kysimuslabel.Font = kysimusfont
        ' Kysimuslabel has AutoSize on, so its Width follows the font and is re-measured after
        ' each step. The loop stops when the question fits with 10 px spare on each side once
        ' centred.
        While kysimuslabel.Width > Me.Width - 20 'esialgu on kysimus liiga pikk- madalda fonti, kuni mahub kasti
            kysimusfontsuurus = kysimusfontsuurus - 1
            kysimusfont = New Font("Microsoft Sans Serif", kysimusfontsuurus, FontStyle.Bold)
            kysimuslabel.Font = kysimusfont
        End While

        ' Like the question, the answers restart from 24 pt on every show.
        vastusfontsuurus = 24
        vastusfont = New Font("Microsoft Sans Serif", vastusfontsuurus, FontStyle.Regular)
        vastus1label.Font = vastusfont
        vastus2label.Font = vastusfont
        vastus3label.Font = vastusfont
        vastus4label.Font = vastusfont

        ' All four answers shrink together so they keep one size. A 40 px margin suits labels that
        ' start near x = 29 rather than being centred.
        While vastus1label.Width > Me.Width - 40 Or vastus2label.Width > Me.Width - 40 Or vastus3label.Width > Me.Width - 40 Or vastus4label.Width > Me.Width - 40 'esialgu on Vastus liiga pikk või 2 rea vastused ikka samast suurusest. Madalda fonti, kuni mahub kasti
            vastusfontsuurus = vastusfontsuurus - 1
            vastusfont = New Font("Microsoft Sans Serif", vastusfontsuurus, FontStyle.Regular)
            vastus1label.Font = vastusfont
            vastus2label.Font = vastusfont
            vastus3label.Font = vastusfont
            vastus4label.Font = vastusfont
        End While
        ' The Integer division gives a Double that is rounded to a whole pixel. Example: a form
        ' 758 wide and a label 469 wide give 379 − 234.5 = 144.5, which rounds to 144.
        kysimuslabel.SetBounds((Me.Width / 2) - (kysimuslabel.Width / 2), 20, 0, 0) 'vesttada tsenteris

    End Sub
    ''' <summary>
    ''' This runs on every show, so the form can be hidden and shown again with the next question.
    ''' Hiding also fires this event, but then Visible is False and nothing is done.
    ''' </summary>
    Private Sub Kysimuseaken_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        'Muudab kysimuse vastava kysimusega ja Siis uuendab vastustekste
        If Me.Visible = True Then
            Me.esitakysimus()
            Me.muudafont()
        End If
    End Sub

#Region "Vastuse valimine"
    Private Sub vastus1label_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles vastus1label.Click
        'Vastamise vaateaken- esimene vastus. Vaata vastatud (nr)- funktsiooni
        Me.Hide()
        peaaken.vastatud(1)
    End Sub

    Private Sub vastus2label_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles vastus2label.Click
        'Vastamise vaateaken- teine vastus. Vaata vastatud (nr)- funktsiooni
        Me.Hide()
        peaaken.vastatud(2)
    End Sub

    Private Sub vastus3label_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles vastus3label.Click
        'Vastamise vaateaken- Kolmas vastus. Vaata vastatud (nr)- funktsiooni
        Me.Hide()
        peaaken.vastatud(3)
    End Sub

    Private Sub vastus4label_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles vastus4label.Click
        'Vastamise vaateaken- Neljas vastus. Vaata vastatud (nr)- funktsiooni
        Me.Hide()
        peaaken.vastatud(4)
    End Sub
#End Region


#Region "Teeb kursori käeks vastuste peal"
    ''' <summary>
    ''' The cursor is set on the whole form, and each MouseLeave handler resets it to the default.
    ''' </summary>
    Private Sub vastus2label_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles vastus2label.MouseEnter
        'Muudab kursori tekstiga ala tsoonis käeks
        Me.Cursor = Cursors.Hand
    End Sub

    Private Sub vastus2label_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles vastus2label.MouseLeave
        'Muudab kursori ala lahkumisel kursor normaalseks
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub vastus3label_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles vastus3label.MouseEnter
        'Muudab kursori tekstiga ala tsoonis käeks
        Me.Cursor = Cursors.Hand
    End Sub

    Private Sub vastus3label_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles vastus3label.MouseLeave
        'Muudab kursori ala lahkumisel kursor normaalseks
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub vastus4label_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles vastus4label.MouseEnter
        'Muudab kursori tekstiga ala tsoonis käeks
        Me.Cursor = Cursors.Hand
    End Sub

    Private Sub vastus4label_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles vastus4label.MouseLeave
        'Muudab kursori ala lahkumisel kursor normaalseks
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub vastus1label_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles vastus1label.MouseEnter
        'Muudab kursori tekstiga ala tsoonis käeks
        Me.Cursor = Cursors.Hand
    End Sub

    Private Sub vastus1label_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles vastus1label.MouseLeave
        'Muudab kursori ala lahkumisel kursor normaalseks
        Me.Cursor = Cursors.Default
    End Sub
#End Region

End Class
