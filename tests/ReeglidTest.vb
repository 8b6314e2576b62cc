Imports Täring.Tests.AkendTest

''' <summary>The rules that rolling, answering and the results rest on.</summary>
Public Class ReeglidTest

    <Fact>
    Sub EdasiLiikumineJaabRuudule100()
        UusMang(1)
        aknad.peaaken.playerasukoht(1) = 97
        ' 97 plus a roll of 6 would pass the end, so the piece stops on the last square, index 99.
        aknad.peaaken.liigutanuppu(6, False, True, 0)
        Assert.Equal(99, aknad.peaaken.playerasukoht(1))
    End Sub

    ''' <summary>
    ''' Right-answer codes in these rows: 0 stays on square 10 and passes the turn, 2 stays and
    ''' keeps the turn, 3 moves to square 99 and passes the turn.
    ''' </summary>
    <Theory>
    <InlineData(0, 10, 2)>
    <InlineData(2, 10, 1)>
    <InlineData(3, 99, 2)>
    Sub OigeVastuseTegevus(ByVal tegevus As Integer, ByVal ruut As Integer, ByVal jargmine As Integer)
        UusMang(2)
        ' Square 10's loaded data is overwritten so it asks and answer 1 is right, whatever the
        ' file holds.
        aknad.peaaken.oigeVTegevus(10) = tegevus
        aknad.peaaken.oigevastus(10) = 1
        aknad.peaaken.kysitakse(10) = True
        Vasta(1, 10, aknad.Kysimuseaken.vastus1label)
        Assert.Equal(ruut, aknad.peaaken.playerasukoht(1))
        Assert.Equal(jargmine, aknad.peaaken.activeplayer)
    End Sub

    ''' <summary>
    ''' Wrong-answer codes in these rows: 0 moves back by the last roll, 1 moves back samm steps but
    ''' not below 0 (10 - 12 gives 0), 2 sends to 0, 3 stays on 10; the turn always passes.
    ''' </summary>
    <Theory>
    <InlineData(0, 10, 1)>
    <InlineData(1, 7, 0)>
    <InlineData(1, 0, 0, 12)>
    <InlineData(2, 0, 0)>
    <InlineData(3, 10, 0)>
    Sub ValeVastuseTegevus(ByVal tegevus As Integer, ByVal ruut As Integer, ByVal veeretusTagasi As Integer, Optional ByVal samm As Integer = 3)
        UusMang(2)
        ' The roll is made before answering so that code 0's move back can be checked against it.
        Dim veeretus As Integer = aknad.peaaken.viskaT2ringut()
        aknad.peaaken.valeVTegevus(10) = tegevus
        aknad.peaaken.valeVSamm(10) = samm
        aknad.peaaken.oigevastus(10) = 1
        aknad.peaaken.kysitakse(10) = True
        Vasta(1, 10, aknad.Kysimuseaken.vastus2label)
        Assert.Equal(ruut - veeretusTagasi * veeretus, aknad.peaaken.playerasukoht(1))
        Assert.Equal(2, aknad.peaaken.activeplayer)
    End Sub

    <Fact>
    Sub KaikJatabLopetanuVahele()
        UusMang(3)
        ' With player 2 out, the turn goes from 1 to 3, then wraps back to 1.
        aknad.peaaken.playerin(2) = False
        aknad.peaaken.uusmangija()
        Assert.Equal(3, aknad.peaaken.activeplayer)
        aknad.peaaken.uusmangija()
        Assert.Equal(1, aknad.peaaken.activeplayer)
        ' A smaller game after it leaves the third player out, or it could never end.
        UusMang(2)
        Assert.False(aknad.peaaken.playerin(3))
    End Sub

    <Fact>
    Sub AinultJahKysib()
        Dim fail As String = System.IO.Path.GetTempFileName()
        Dim read(99) As String
        For i = 0 To 99
            read(i) = "ei;K;a;b;c;d;1;0;0;3;0;-16777216;-1;-16777216"
        Next
        ' Substring(2) drops the two letters of ei, so only the first field changes.
        read(0) = "jah" & read(0).Substring(2)
        read(1) = "Jah" & read(1).Substring(2)
        System.IO.File.WriteAllLines(fail, read)
        UusMang(2, fail)
        ' Only the lowercase jah makes a square ask; Jah and ei do not.
        Assert.Equal({True, False, False}, {aknad.peaaken.kysitakse(0), aknad.peaaken.kysitakse(1), aknad.peaaken.kysitakse(2)})
        ' On a square that asks nothing, no question window opens and the turn passes at once.
        aknad.peaaken.playerasukoht(1) = 1
        aknad.peaaken.esitakysimus()
        Assert.False(aknad.Kysimuseaken.Visible)
        Assert.Equal(2, aknad.peaaken.activeplayer)
    End Sub

    <Fact>
    Sub MangijaJarjestatakseUksKordJaTeineMangNaitabOmaTulemusi()
        UusMang(2)
        ' Roll again on square 100: the ranked player answers there once more.
        aknad.peaaken.oigeVTegevus(99) = 2
        ' Answering twice on the last square must not rank player 1 twice in edetabel.
        Vasta(1, 99, aknad.Kysimuseaken.vastus1label)
        Vasta(1, 99, aknad.Kysimuseaken.vastus1label)
        Assert.Equal({"Mari", Nothing}, {aknad.peaaken.edetabel(1), aknad.peaaken.edetabel(2)})
        aknad.peaaken.oigeVTegevus(99) = 0
        Vasta(2, 99, aknad.Kysimuseaken.vastus1label)
        Assert.True(aknad.Tulemusaken.Visible)
        aknad.Tulemusaken.sulgenupp.PerformClick()

        ' In the second game player 2 finishes first, and the results show only this game's order.
        Vasta(2, 99, aknad.Kysimuseaken.vastus1label)
        Vasta(1, 99, aknad.Kysimuseaken.vastus1label)
        Assert.True(aknad.Tulemusaken.Visible)
        Assert.Equal("1. koht: Jüri", aknad.Tulemusaken.koht1.Text)
        Assert.Equal("2. koht: Mari", aknad.Tulemusaken.koht2.Text)
    End Sub
End Class
