Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Reaches the forms as the program does, through the My.Forms default instances, which all
''' tests share.
''' </summary>
Public Class AkendTest

    ''' <summary>
    ''' My.Forms keeps one default instance per form, so every test drives the same windows and
    ''' inherits what earlier tests left; tests therefore run one at a time and each begins with
    ''' UusMang.
    ''' </summary>
    Friend Shared ReadOnly aknad As Global.Täring.My.MyProject.MyForms = Global.Täring.My.MyProject.Forms

    ''' <summary>Starts a game through Seaded as a user does, from the toolbar's Seaded button.</summary>
    Shared Sub UusMang(ByVal arv As Integer, Optional ByVal fail As String = "kysimused.kys")
        ' The question and result windows are hidden first, so one left open by an earlier test
        ' does not leak into the new game's Visible checks.
        aknad.peaaken.Show()
        aknad.Kysimuseaken.Hide()
        aknad.Tulemusaken.Hide()
        aknad.peaaken.seadednupp.PerformClick()
        aknad.Seaded.mangijatearvbox.Value = arv
        aknad.Seaded.nimi1box.Text = "Mari"
        aknad.Seaded.nimi2box.Text = "Jüri"
        aknad.Seaded.nimi3box.Text = "Kati"
        aknad.Seaded.kysimustefailbox.Text = fail
        ' alustanupp opens the file with a StreamReader, copies the count and names into peaaken
        ' and hides Seaded; the default kysimused.kys is resolved against the working directory.
        aknad.Seaded.alustanupp.PerformClick()
    End Sub

    ''' <summary>A mouse click on a control that has no PerformClick, such as a Label.</summary>
    Shared Sub Klikk(ByVal c As Control)
        ' OnClick is protected on Control, so reflection calls it; it raises the Click handlers
        ' just as a real click on the label would.
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>Puts the active player on a square and answers its question with a click.</summary>
    Shared Sub Vasta(ByVal mangija As Integer, ByVal ruut As Integer, ByVal vastus As Label)
        ' The square must be one that asks a question, or the first Visible assertion fails; the
        ' click must then close the question window.
        aknad.peaaken.activeplayer = mangija
        aknad.peaaken.playerasukoht(mangija) = ruut
        aknad.peaaken.esitakysimus()
        Assert.True(aknad.Kysimuseaken.Visible)
        Klikk(vastus)
        Assert.False(aknad.Kysimuseaken.Visible)
    End Sub

    <Fact>
    Sub Start_NaitabPeaaknaJaSeadedJaLoebKoordinaadid()
        ' A new main window, as at the program's start.
        aknad.Seaded.Hide()
        ' Disposing the default instance makes My.Forms build a new main window on the next
        ' access, and the next two checks expect it to open Seaded too.
        aknad.peaaken.Dispose()
        aknad.peaaken.Show()
        Assert.True(aknad.peaaken.Visible)
        Assert.True(aknad.Seaded.Visible)
        UusMang(2)

        ' OnPaint is also protected: calling it with a Graphics over a bitmap the size of pilt
        ' draws the board off screen, so single pixels can be read.
        Dim pilt As New Bitmap(aknad.peaaken.pilt.Width, aknad.peaaken.pilt.Height)
        Using g = Graphics.FromImage(pilt)
            GetType(Control).GetMethod("OnPaint", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(aknad.peaaken.pilt, {New PaintEventArgs(g, New Rectangle(Point.Empty, pilt.Size))})
        End Using
        ' Entry 54 of koord.txt, square 55, holds its coordinates as text split by semicolons;
        ' adding an Integer converts them to numbers.
        Dim koord() As String = System.IO.File.ReadAllLines("koord.txt")(54).Split(";")
        ' Square 55 is plain: its circle's edge, left of the number and clear of the pieces.
        Assert.Equal(aknad.peaaken.taustv(54).ToArgb, pilt.GetPixel(koord(0) + 5, koord(1) + 12 + 18).ToArgb)
    End Sub

    <Fact>
    Sub Seaded_AlustabMangu()
        UusMang(2)
        Assert.False(aknad.Seaded.Visible)
        Assert.Equal(2, aknad.peaaken.mangijatearv)
        Assert.Equal("Jüri", aknad.peaaken.mangijanimi(2))
        Assert.True(aknad.peaaken.kysitakse(4))
        Assert.Equal("Mis on Eesti pealinn?", aknad.peaaken.kysimus(4))
        Assert.Equal({0, 0}, {aknad.peaaken.playerasukoht(1), aknad.peaaken.playerasukoht(2)})
        Assert.Equal(1, aknad.peaaken.activeplayer)
        Assert.NotNull(aknad.peaaken.pilt.BackgroundImage)
    End Sub

    <Fact>
    Sub Veereta_LiigutabNuppuJaKysibVoiAnnabKaigu()
        UusMang(2)
        ' A roll moves player 1 from 0 to a square from 1 to 6; the turn stays with player 1 while
        ' a question is open and passes to player 2 when the square asks nothing.
        aknad.peaaken.veeretanupp.PerformClick()
        Dim ruut As Integer = aknad.peaaken.playerasukoht(1)
        Assert.InRange(ruut, 1, 6)
        Assert.Equal(aknad.peaaken.kysitakse(ruut), aknad.Kysimuseaken.Visible)
        Assert.Equal(If(aknad.peaaken.kysitakse(ruut), 1, 2), aknad.peaaken.activeplayer)
    End Sub

    <Fact>
    Sub Vastamine_RakendabOigeVastuseTegevuse()
        UusMang(2)
        ' On square 4 a right answer moves three steps on, 4 to 7, and then the turn passes.
        aknad.peaaken.playerasukoht(1) = 4
        aknad.peaaken.esitakysimus()
        Assert.Equal("Mis on Eesti pealinn?", aknad.Kysimuseaken.kysimuslabel.Text)
        Assert.Equal("1. Tallinn", aknad.Kysimuseaken.vastus1label.Text)
        Assert.Equal("Õige vastuse korral: Liigud edasi 3 sammu", aknad.Kysimuseaken.Oigelabel.Text)
        Assert.Equal("Vale vastuse korral: Liigud tagasi 2 sammu", aknad.Kysimuseaken.Valelabel.Text)
        Klikk(aknad.Kysimuseaken.vastus1label)
        Assert.False(aknad.Kysimuseaken.Visible)
        Assert.Equal(7, aknad.peaaken.playerasukoht(1))
        Assert.Equal(2, aknad.peaaken.activeplayer)
    End Sub

    <Fact>
    Sub Lopp_JarjestabMangijadJaSulgeAlustabUuesti()
        UusMang(2)
        ' Index 99 is the last square; the first player to reach it does not end the game, and the
        ' results list players in the order they finished.
        Vasta(1, 99, aknad.Kysimuseaken.vastus1label)
        Assert.False(aknad.Tulemusaken.Visible)
        Assert.Equal(2, aknad.peaaken.activeplayer)
        Vasta(2, 99, aknad.Kysimuseaken.vastus1label)
        Assert.True(aknad.Tulemusaken.Visible)
        Assert.Equal("1. koht: Mari", aknad.Tulemusaken.koht1.Text)
        Assert.Equal("2. koht: Jüri", aknad.Tulemusaken.koht2.Text)
        Assert.Equal("", aknad.Tulemusaken.koht3.Text)

        ' Closing the results puts both players back on square 0 and back in play.
        aknad.Tulemusaken.sulgenupp.PerformClick()
        Assert.False(aknad.Tulemusaken.Visible)
        Assert.Equal({0, 0}, {aknad.peaaken.playerasukoht(1), aknad.peaaken.playerasukoht(2)})
        Assert.Equal({True, True}, {aknad.peaaken.playerin(1), aknad.peaaken.playerin(2)})
    End Sub
End Class
