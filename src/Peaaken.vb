''' <summary>
''' Runs a board game of 100 squares drawn on the picture box pilt: players roll a die, move their
''' token square by square and may have to answer a question tied to the square they land on. Square
''' coordinates come from koord.txt at load, and loeandmed fills parallel per-square arrays with
''' each square's question, answers, outcomes and colors. The roll button drives viskaT2ringut, then
''' liigutanuppu, then esitakysimus; vastatud, given an answer number, applies the square's outcome
''' and uusmangija passes the turn. Most methods act on the shared activeplayer index and position
''' array, and pilt_Paint redraws the whole board from that state on every Refresh.
''' </summary>
Public Class peaaken
    ''' <summary>
    ''' loeKoordinaadid replaces and closes this reader, and loeandmed reads from whatever reader it
    ''' holds when called, closing it afterwards.
    ''' </summary>
    Public fail As New System.IO.StreamReader("koord.txt")
    Dim rida As String
    Dim i As Integer
    Dim j As Integer
    Dim k As Integer
    Dim kala As String
    Dim tekst As New Font("Arial", 10, FontStyle.Bold)
    Dim andmed() As String
    ''' <summary>
    ''' Screen positions of the board circles for indices 0–99, filled by loeKoordinaadid; y already
    ''' includes a +12 shift.
    ''' </summary>
    Dim koordinaadidx(100) As Integer
    Dim koordinaadidy(100) As Integer
    Dim numbrinihex As Integer = 9
    ''' <summary>
    ''' Vertical offset of a square's number inside its 36-pixel circle; the horizontal offset comes
    ''' from arvutaNumbriNiheX.
    ''' </summary>
    Dim numbrinihey As Integer = 11
    ''' <summary>
    ''' Token pixel positions for players 1–4; index 0 is unused, and Load parks them at -20 so they
    ''' stay off the board until placed.
    ''' </summary>
    Dim nupux(4) As Integer
    Dim nupuy(4) As Integer
    Dim t2ringunumber As Integer
    Dim taringux As Integer = 735
    Public playerasukoht(4) As Integer
    ''' <summary>
    ''' Indexed by player number 1–4, so entry 0 is never drawn as a token.
    ''' </summary>
    Dim playercolor() As Brush = {Brushes.Aqua, Brushes.Blue, Brushes.Red, Brushes.Yellow, Brushes.Green}
    Dim playernegativecolor() As Brush = {Brushes.Aqua, Brushes.Yellow, Brushes.Aqua, Brushes.Blue, Brushes.White}
    Dim liigutaNuppu1 As Boolean = False
    Dim liigutatud As Integer
    Dim taust As Image
    Dim mygraph As Graphics
    Public progpath As String
    Dim vastusoige As Boolean
    Public activeplayer As Integer = 1
    Dim varvivahetuseuni As Integer = 20
    Dim pintsel As SolidBrush

    Public kysimusenr As Integer
    ''' <summary>
    ''' Per-square question data, indices 0–99 filled by loeandmed and always read at the active
    ''' player's position.
    ''' </summary>
    Public kysitakse(102) As Boolean
    Public kysimus(102) As String
    Public vastus1(102) As String
    Public vastus2(102) As String
    Public vastus3(102) As String
    Public vastus4(102) As String
    Public oigevastus(102) As Integer
    Public valeVTegevus(102) As Integer
    Public valeVSamm(102) As Integer
    Public oigeVTegevus(102) As Integer
    Public oigeVSamm(102) As Integer
    Public raam(102) As Color
    Public taustv(102) As Color
    Public numbrivarv(102) As Color
    Public mangijatearv As Integer
    Public mangijanimi(4) As String
    ''' <summary>
    ''' Cleared when a player finishes on square 99; uusmangija skips false entries when passing the
    ''' turn.
    ''' </summary>
    Public playerin(4) As Boolean
    ''' <summary>
    ''' Finishing order, with names stored from index 1 and edetabeliindeks pointing at the next
    ''' free slot.
    ''' </summary>
    Public edetabel(4) As String
    Dim edetabeliindeks As Integer = 1
    Dim mangkaib As Boolean = True
    ''' <summary>
    ''' Computed once from window and client sizes when the fields initialize; peaaken_Move uses
    ''' both values to lay Kysimuseaken over the client area.
    ''' </summary>
    Public BorderWidth As Integer = (Me.Width - Me.ClientSize.Width) / 2
    Public TitlebarHeight As Integer = (Me.Height - Me.ClientSize.Height) - 2 * BorderWidth
    Public taustapilt As String

    'peaaken käivitub ----------------------------------------------------------------------------------------------------------------------------------------------
    Private Sub peaaken_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Seaded.Visible = True
        ' Parenting the label to pilt lets it show over the board drawing.
        Vastusoige_label.Parent = pilt

        t2ringupilt.Visible = False
        progpath = CurDir()
        taustapilt = progpath + "/images/back/taust1.jpg"

        ' Runs while i is still 0, so coordinates are stored from index 0; the loop below then
        ' reuses i.
        loeKoordinaadid()

        i = 1
        Do
            nupux(i) = -20
            nupuy(i) = -20
            mangijanimi(i) = "nimetu"
            i = i + 1
        Loop Until i > 4

        pilt.Refresh()
    End Sub

    Public Sub joondamangijad()
        For i = 1 To mangijatearv
            playerasukoht(i) = 0
            ' arvutaNupuAsukoht takes the player from activeplayer, not from an argument, so
            ' activeplayer must be set to i before the call.
            activeplayer = i
            arvutaNupuAsukoht(playerasukoht(activeplayer))
            playerin(i) = True
        Next i
        For i = 1 To 4
            edetabel(i) = Nothing
            ' Only the first mangijatearv slots join; with 2 players, slots 3 and 4 become false.
            playerin(i) = i <= mangijatearv
        Next
        edetabeliindeks = 1
        activeplayer = 1
        pilt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        ' Disposing the old image before loading the new one releases its file handle and memory.
        If pilt.BackgroundImage IsNot Nothing Then pilt.BackgroundImage.Dispose()
        pilt.BackgroundImage = Image.FromFile(taustapilt)
        pilt.Refresh()
    End Sub


    'Ekraani kujundus tuleb siin------------------------------------------------------------------------------------------------------------------------------------------
    Private Sub pilt_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pilt.Paint

        i = 0
        If taust IsNot Nothing Then taust.Dispose()
        taust = Image.FromFile(taustapilt)
        e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        ' Draws a 25-pixel grey strip across the top, with white, light grey and dark grey lines
        ' at y 21–24, behind the active-player display.
        e.Graphics.FillRectangle(New SolidBrush(Color.FromArgb(212, 208, 200)), 0, 0, 800, 25)
        e.Graphics.FillRectangle(New SolidBrush(Color.FromArgb(255, 255, 255)), 0, 21, 800, 1)
        e.Graphics.FillRectangle(New SolidBrush(Color.FromArgb(225, 225, 225)), 0, 22, 800, 1)
        e.Graphics.FillRectangle(New SolidBrush(Color.FromArgb(128, 128, 128)), 0, 23, 800, 2)



        'joonistame laua ruudud numbritega
        Do While i < 100
            ' Fill, border and number colors come from the question data; until loeandmed runs
            ' they are empty, fully transparent colors.
            e.Graphics.FillEllipse(New SolidBrush(taustv(i)), koordinaadidx(i), koordinaadidy(i), 36, 36)
            e.Graphics.DrawEllipse(New Pen(raam(i), 1), koordinaadidx(i), koordinaadidy(i), 36, 36)
            numbrinihex = arvutaNumbriNiheX(i)
            ' Shows i + 1, so index 0 is labelled 1 and index 99 is labelled 100.
            e.Graphics.DrawString(i + 1, tekst, New SolidBrush(numbrivarv(i)), koordinaadidx(i) + numbrinihex, koordinaadidy(i) + numbrinihey)
            i = i + 1
        Loop

        'Asetame mängijad nende positsioonide järgi väljale
        For i = 1 To 4
            e.Graphics.FillEllipse(playercolor(i), nupux(i), nupuy(i), 14, 14)
            e.Graphics.DrawEllipse(Pens.Black, nupux(i), nupuy(i), 14, 14)
            numbrinihex = arvutaNumbriNiheX(playerasukoht(i))
        Next i


        'Joonistame hetkel käiva mängija
        e.Graphics.FillEllipse(playercolor(activeplayer), 341, 3, 14, 14)
        e.Graphics.DrawEllipse(Pens.Black, 341, 3, 14, 14)

        'Joonista mängija nimi
        e.Graphics.DrawString(mangijanimi(activeplayer), Me.Font, Brushes.Black, 360, 4)
    End Sub

    ''' <summary>
    ''' Reads exactly 100 lines, one per square 0–99, each split on ';' into 14 fields: a 'jah'
    ''' flag, the question, four answers, the right answer number, action and step for a right
    ''' answer, action and step for a wrong answer, and ARGB border, fill and number colors.
    ''' </summary>
    Public Sub loeandmed()
        kysimusenr = 0
        rida = fail.ReadLine

        Do While kysimusenr < 100
            andmed = rida.Split(";")
            If andmed(0).Equals("jah") Then
                kysitakse(kysimusenr) = True
            Else
                kysitakse(kysimusenr) = False
            End If
            kysimus(kysimusenr) = andmed(1)
            vastus1(kysimusenr) = andmed(2)
            vastus2(kysimusenr) = andmed(3)
            vastus3(kysimusenr) = andmed(4)
            vastus4(kysimusenr) = andmed(5)
            ' String fields convert to Integer implicitly, so a non-numeric field throws here.
            oigevastus(kysimusenr) = andmed(6)
            oigeVTegevus(kysimusenr) = andmed(7)
            oigeVSamm(kysimusenr) = andmed(8)
            valeVTegevus(kysimusenr) = andmed(9)
            valeVSamm(kysimusenr) = andmed(10)
            ' Each color is one packed ARGB integer; for example, -16777216 gives opaque black.
            raam(kysimusenr) = Color.FromArgb(andmed(11))
            taustv(kysimusenr) = Color.FromArgb(andmed(12))
            numbrivarv(kysimusenr) = Color.FromArgb(andmed(13))
            kysimusenr = kysimusenr + 1
            rida = fail.ReadLine
        Loop
        fail.Close()
    End Sub

    'Nupule vajutamisele reageerimine --------------------------------------------------------------------------------------------------------------------------------
    Private Sub veeretanupp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles veeretanupp.Click

        t2ringunumber = viskaT2ringut()

        ' Moves forward by the roll at 200 ms per step, then asks the landing square's question.
        liigutanuppu(t2ringunumber, True, True, 200)
    End Sub

    Public Function viskaT2ringut()
        Randomize()
        t2ringupilt.Visible = True
        ' Rnd returns a value below 1, so scaling it by 6 and rounding up gives 1–6; for example,
        ' 0.52 × 6 = 3.12 gives 4.
        t2ringunumber = Math.Ceiling(Rnd() * 6)
        naitataringut(t2ringunumber)
        Return t2ringunumber
    End Function

    ''' <summary>
    ''' Shows the big die picture at x 669 for 400 ms, then the small one at x 735, each a square
    ''' ending 7 pixels short of the form's right edge; on an 800-pixel form they are 124 and 58
    ''' pixels wide.
    ''' </summary>
    Public Sub naitataringut(ByVal t2ringunumber)
        If t2ringupilt.BackgroundImage IsNot Nothing Then t2ringupilt.BackgroundImage.Dispose()
        t2ringupilt.BackgroundImage = Image.FromFile(progpath + "/images/dice/dice" & t2ringunumber & "_big.gif")
        taringux = 669
        t2ringupilt.SetBounds(taringux, 1, Me.Width - taringux - 7, (Me.Width - taringux - 7))

        pilt.Refresh()
        t2ringupilt.Refresh()
        ' Sleep blocks the UI thread, so the explicit Refresh calls above are what make the big
        ' die appear before the pause.
        System.Threading.Thread.Sleep(400)
        t2ringupilt.BackgroundImage.Dispose()
        t2ringupilt.BackgroundImage = Image.FromFile(progpath + "/images/dice/dice" & t2ringunumber & ".gif")
        taringux = 735
        t2ringupilt.SetBounds(taringux, 1, Me.Width - taringux - 7, (Me.Width - taringux - 7))
        pilt.Refresh()
        t2ringupilt.Refresh()
    End Sub

    ''' <summary>
    ''' Moves the active player one square per pass, redrawing and pausing uni milliseconds each
    ''' time to animate the move; edasi chooses the direction, and kysimus chooses whether
    ''' esitakysimus runs after the last step.
    ''' </summary>
    Public Sub liigutanuppu(ByVal mitukohta As Integer, ByVal kysimus As Boolean, ByVal edasi As Boolean, ByVal uni As Integer)
        liigutatud = 0
        Do While liigutatud < mitukohta
            ' Forward steps stop at index 99. The clamp below keeps any further steps on 99, so
            ' from 97 a roll of 6 ends on 99, not past it. Backward steps likewise stop at index 0.
            If edasi And playerasukoht(activeplayer) <= 99 Then
                playerasukoht(activeplayer) += 1
            Else
                playerasukoht(activeplayer) -= 1
            End If
            If playerasukoht(activeplayer) > 98 Then
                playerasukoht(activeplayer) = 99
            ElseIf playerasukoht(activeplayer) < 0 Then
                playerasukoht(activeplayer) = 0
            End If
            arvutaNupuAsukoht(playerasukoht(activeplayer))
            liigutatud += 1

            pilt.Refresh()
            System.Threading.Thread.Sleep(uni)
        Loop
        If kysimus Then
            esitakysimus()
        End If
    End Sub

    ''' <summary>
    ''' Places each player's token in its own quarter of the circle: player 1 at (+3,+4), 2 at
    ''' (+19,+4), 3 at (+3,+19) and 4 at (+19,+19). For a square at x 100, player 2 goes to x 119.
    ''' Any other activeplayer value changes nothing.
    ''' </summary>
    Public Sub arvutaNupuAsukoht(ByVal nupunumber As Integer)
        If activeplayer = 1 Then
            nupux(activeplayer) = koordinaadidx(nupunumber) + 3
            nupuy(activeplayer) = koordinaadidy(nupunumber) + 4
        ElseIf activeplayer = 2 Then
            nupux(activeplayer) = koordinaadidx(nupunumber) + 19
            nupuy(activeplayer) = koordinaadidy(nupunumber) + 4

        ElseIf activeplayer = 3 Then
            nupux(activeplayer) = koordinaadidx(nupunumber) + 3
            nupuy(activeplayer) = koordinaadidy(nupunumber) + 19
        ElseIf activeplayer = 4 Then
            nupux(activeplayer) = koordinaadidx(nupunumber) + 19
            nupuy(activeplayer) = koordinaadidy(nupunumber) + 19
        End If
    End Sub

    ''' <summary>
    ''' Offsets a label shown as number + 1: indices 0–8 get 13, 9–18 get 9, 19–98 get 10 and 99
    ''' (label 100) gets 6. Also stores the result in the numbrinihex field.
    ''' </summary>
    Public Function arvutaNumbriNiheX(ByVal number)
        If number < 9 Then
            numbrinihex = 13
        ElseIf number >= 9 And number < 19 Then
            numbrinihex = 9
        ElseIf number >= 19 And number < 99 Then
            numbrinihex = 10
        ElseIf number >= 99 Then
            numbrinihex = 6
        End If
        Return numbrinihex
    End Function

    Public Sub loeKoordinaadid()
        ' Each line holds x;y for one square; writing starts at the current value of i, and y is
        ' stored 12 pixels lower.
        fail = New System.IO.StreamReader(progpath + "/koord.txt")
        rida = fail.ReadLine
        Do While rida IsNot Nothing
            andmed = rida.Split(";")
            koordinaadidx(i) = andmed(0)
            koordinaadidy(i) = andmed(1) + 12
            i = i + 1
            rida = fail.ReadLine
        Loop
        fail.Close()
    End Sub

    Private Sub seaded_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles seadednupp.Click
        Seaded.Visible = True
    End Sub

    Private Sub avaDialoog_FileOk(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles avaDialoog.FileOk
        Seaded.kysimustefailbox.Text = avaDialoog.FileName
    End Sub

    Public Sub esitakysimus()
        ' A square whose flag is off skips the question and passes the turn at once.
        If kysitakse(playerasukoht(activeplayer)) Then
            Kysimuseaken.Visible = True
        Else
            uusmangija()
        End If
    End Sub

    ''' <summary>
    ''' Compares the chosen answer number with the right answer of the active player's square, fades
    ''' the label in and out, then carries out that square's right-answer or wrong-answer action.
    ''' </summary>
    Public Sub vastatud(ByVal vastusenr As Integer)
        If vastusenr = oigevastus(playerasukoht(activeplayer)) Then
            vastusoige = True
        Else : vastusoige = False
        End If
        If vastusoige Then
            Vastusoige_label.Text = "Õige!"
            Vastusoige_label.SetBounds((Me.Width / 2 - Vastusoige_label.Width / 2), (Me.Height / 2 - Vastusoige_label.Height / 2), 0, 0)
            Vastusoige_label.Show()
            k = 0
            ' Green rises by 40 every 20 ms until it reaches 240, and the next loop fades it back
            ' down to 40.
            Do While k < 215
                k = k + 40
                Vastusoige_label.ForeColor = Color.FromArgb(0, k, 0)
                Vastusoige_label.Update()
                System.Threading.Thread.Sleep(varvivahetuseuni)
            Loop
            Do While k > 40
                k = k - 40
                Vastusoige_label.ForeColor = Color.FromArgb(0, k, 0)
                Vastusoige_label.Update()
                System.Threading.Thread.Sleep(varvivahetuseuni)
            Loop

            Vastusoige_label.Hide()

            ' A right answer on the last square adds the name to edetabel once, guarded by
            ' playerin, and takes the player out of the rotation.
            If playerasukoht(activeplayer) = 99 Then
                If playerin(activeplayer) Then
                    edetabel(edetabeliindeks) = mangijanimi(activeplayer)
                    edetabeliindeks = edetabeliindeks + 1
                End If
                playerin(activeplayer) = False
            End If

            ' Right-answer actions: 0 passes the turn, 1 moves forward oigeVSamm squares and 3
            ' runs on to square 99. Code 2 calls nothing, so activeplayer stays unchanged.
            If oigeVTegevus(playerasukoht(activeplayer)) = 0 Then
                uusmangija()
            ElseIf oigeVTegevus(playerasukoht(activeplayer)) = 1 Then
                liigutanuppu(oigeVSamm(playerasukoht(activeplayer)), False, True, 200)
                uusmangija()
            ElseIf oigeVTegevus(playerasukoht(activeplayer)) = 2 Then

            ElseIf oigeVTegevus(playerasukoht(activeplayer)) = 3 Then
                ' The step count to the last square; from square 40 it is 59 steps at 20 ms each.
                liigutanuppu(99 - playerasukoht(activeplayer), False, True, 20)
                uusmangija()
            End If

        Else
            Vastusoige_label.Text = "Vale!"
            Vastusoige_label.SetBounds((Me.Width / 2 - Vastusoige_label.Width / 2), (Me.Height / 2 - Vastusoige_label.Height / 2), 0, 0)
            Vastusoige_label.Show()
            k = 0
            Do While k < 215
                k = k + 40
                Vastusoige_label.ForeColor = Color.FromArgb(k, 0, 0)
                Vastusoige_label.Update()
                System.Threading.Thread.Sleep(varvivahetuseuni)
            Loop
            Do While k > 40
                k = k - 40
                Vastusoige_label.ForeColor = Color.FromArgb(k, 0, 0)
                Vastusoige_label.Update()
                System.Threading.Thread.Sleep(varvivahetuseuni)
            Loop

            Vastusoige_label.Hide()

            ' Wrong-answer actions: 0 moves back by the last roll, 1 moves back valeVSamm squares,
            ' 2 returns to square 0 and 3 only passes the turn. None of these moves asks a
            ' question.
            If valeVTegevus(playerasukoht(activeplayer)) = 0 Then
                liigutanuppu(t2ringunumber, False, False, 200)
                uusmangija()
            ElseIf valeVTegevus(playerasukoht(activeplayer)) = 1 Then
                liigutanuppu(valeVSamm(playerasukoht(activeplayer)), False, False, 200)
                uusmangija()
            ElseIf valeVTegevus(playerasukoht(activeplayer)) = 2 Then
                ' Stepping back as many squares as the current index reaches 0, for example 57
                ' steps from square 57.
                liigutanuppu(playerasukoht(activeplayer), False, False, 20)
                uusmangija()
            ElseIf valeVTegevus(playerasukoht(activeplayer)) = 3 Then
                uusmangija()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Ends the game through mangulopp if no player is left in. Otherwise it moves activeplayer to
    ''' the next player still in, wrapping from mangijatearv to 1. With 3 players and player 1 out,
    ''' player 3 is followed by player 2.
    ''' </summary>
    Public Sub uusmangija()
        Tulemusaken.Visible = False
        mangkaib = False
        For i = 1 To 4
            If playerin(i) Then
                mangkaib = True
            End If
        Next i
        If Not mangkaib Then
            mangulopp()
        End If

        If mangkaib Then
            If activeplayer < mangijatearv Then
                activeplayer += 1
                ' Skips players who are out, cycling through 1 to mangijatearv.
                Do While playerin(activeplayer) = False
                    If activeplayer < mangijatearv Then
                        activeplayer += 1
                    Else
                        activeplayer = 1
                    End If
                Loop
            Else
                activeplayer = 1
                Do While playerin(activeplayer) = False
                    If activeplayer < mangijatearv Then
                        activeplayer += 1
                    Else
                        activeplayer = 1
                    End If
                Loop
            End If
        End If
        pilt.Refresh()
    End Sub

    Private Sub peaaken_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Move
        ' Keeps the question window aligned with this form's client area as the form moves, offset
        ' by the frame width and by the title bar height plus 4 pixels.
        Kysimuseaken.SetBounds(Me.Bounds.X + BorderWidth, Me.Bounds.Y + TitlebarHeight + 4, ClientSize.Width, ClientSize.Height)
    End Sub

    Public Sub mangulopp()
        ' Only shows the results window; uusmangija hides it again on its next call.
        Tulemusaken.Visible = True
    End Sub

End Class
