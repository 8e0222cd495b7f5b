Imports WindowsApplication1

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Plays on Form1 as the program starts it: the buttons are clicked and its timers run.
''' Showdowns are set up by giving the seats known cards, bets and states before FINE_PARTITA.
''' </summary>
Public Class Form1Tests

    ' Table cards of the set-up showdowns: no straight and no flush.
    Private Const CARTE_TAVOLO As String = "2C7P9QJFKC"

    Private Shared Function Apri(ByVal Avversari As Integer) As Form1
        Dim Tavolo As New Form1()
        Tavolo.Show()
        CType(Tavolo.PANSfondo.Controls("CMDNGiocatori" & Avversari), Button).PerformClick()
        Return Tavolo
    End Function

    Private Shared Sub Aspetta(ByVal Condizione As Func(Of Boolean))
        Dim Orologio As Diagnostics.Stopwatch = Diagnostics.Stopwatch.StartNew()
        While Not Condizione()
            Assert.True(Orologio.ElapsedMilliseconds < 30000, "timed out")
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
    End Sub

    Private Shared Function TurnoUmano(ByVal Tavolo As Form1) As Boolean
        Return Tavolo.CMDGioco.Enabled
    End Function

    ''' <summary>
    ''' Gives a seat its two cards and the table's, its state and its bets per round, which go to
    ''' the pot; returns its money before the showdown.
    ''' </summary>
    Private Shared Function Siedi(ByVal Tavolo As Form1, ByVal Posto As Integer, ByVal Carte As String, ByVal Stato As String, ByVal ParamArray Puntate() As Integer) As Integer
        Tavolo.cGiocatore(Posto).cCarte = Carte & CARTE_TAVOLO
        Tavolo.cGiocatore(Posto).IMPOSTA_STATO_GIOCATORE(Stato)
        For Giro As Integer = 0 To Puntate.Length - 1
            Tavolo.cGiocatore(Posto).IMPOSTA_PUNTATA(Giro, Puntate(Giro))
            Tavolo.cPiatto.AGGIUNGI_SOLDI(Puntate(Giro))
        Next
        Return Tavolo.cGiocatore(Posto).RITORNA_SOLDI_GIOCATORE
    End Function

    Private Shared Function Vinto(ByVal Tavolo As Form1, ByVal Posto As Integer, ByVal Prima As Integer) As Integer
        Return Tavolo.cGiocatore(Posto).RITORNA_SOLDI_GIOCATORE - Prima
    End Function

    <Fact>
    Public Sub TheTableOpensAndShowsTheHumanHisCards()
        Using Tavolo As Form1 = Apri(2)
            Tavolo.CMDNuovaMano.PerformClick()

            Dim Carte As String = Tavolo.cGiocatore(0).RITORNA_CARTE_GIOCATORE
            Assert.NotNull(Tavolo.Carta0G1.Image)
            Assert.Same(CType(Tavolo.Controls("PIC" & Carte.Substring(0, 2)), PictureBox).Image, Tavolo.Carta0G1.Image)
            Assert.Same(CType(Tavolo.Controls("PIC" & Carte.Substring(2, 2)), PictureBox).Image, Tavolo.Carta0G2.Image)
            Assert.Same(Tavolo.PICRetro.Image, Tavolo.Carta1G1.Image)
            Assert.Same(Tavolo.PICRetro.Image, Tavolo.Carta2G2.Image)
        End Using
    End Sub

    <Fact>
    Public Sub ChoosingTheOpponentsSeatsThemWithTheirMoney()
        Using Tavolo As Form1 = Apri(3)
            Assert.False(Tavolo.PANSfondo.Visible)
            Assert.Equal(New Integer() {1, 2, 3, 0}, Tavolo.cArreyGiocatori)
            Assert.Equal(25, Tavolo.cGiocatore(3).RITORNA_SOLDI_GIOCATORE)
            Assert.Null(Tavolo.cGiocatore(4))
            Assert.True(Tavolo.LBLNomeGiocatore3.Visible)
            Assert.False(Tavolo.LBLNomeGiocatore4.Visible)
            Assert.True(Tavolo.CMDNuovaMano.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub DealingTakesTheBlindAndGivesTwoCardsEach()
        Using Tavolo As Form1 = Apri(2)
            Tavolo.CMDNuovaMano.PerformClick()
            Assert.Equal(24, Tavolo.cGiocatore(1).RITORNA_SOLDI_GIOCATORE)
            Assert.Equal(1, Tavolo.cGiocatore(1).RITORNA_PUNTATA(0))
            Assert.Equal("1", Tavolo.LBLPiatto.Text)
            For Posto As Integer = 0 To 2
                Assert.Equal(4, Tavolo.cGiocatore(Posto).RITORNA_CARTE_GIOCATORE.Length)
            Next
        End Using

        ' A seat short of the blind goes all in with what it has.
        Using Tavolo As Form1 = Apri(2)
            Tavolo.cGiocatore(1).IMPOSTA_SOLDI_INIZIALI(3)
            Tavolo.cPiccoloBuio = 5
            Tavolo.CMDNuovaMano.PerformClick()
            Assert.Equal(0, Tavolo.cGiocatore(1).RITORNA_SOLDI_GIOCATORE)
            Assert.Equal(Tavolo.cAllIn, Tavolo.cGiocatore(1).RITORNA_STATO_GIOCATORE)
            Assert.Equal("3", Tavolo.LBLPiatto.Text)
        End Using
    End Sub

    <Fact>
    Public Sub TheHumanBetsCallsAndFolds()
        ' His bet on the flop, with both opponents all in without money: the opening bet of 1 is
        ' a raise, and the walk for it ends at his own seat without asking him to match it.
        Using Tavolo As Form1 = Apri(2)
            Tavolo.CMDNuovaMano.PerformClick()
            For Posto As Integer = 1 To 2
                Tavolo.cGiocatore(Posto).IMPOSTA_SOLDI_INIZIALI(0)
                Tavolo.cGiocatore(Posto).IMPOSTA_STATO_GIOCATORE(Tavolo.cAllIn)
            Next
            Aspetta(Function() TurnoUmano(Tavolo))
            Tavolo.CMDGioco.PerformClick()
            Assert.Equal(24, Tavolo.cGiocatore(0).RITORNA_SOLDI_GIOCATORE)

            Aspetta(Function() TurnoUmano(Tavolo) AndAlso Tavolo.CNumeroDiMano = 4)
            Assert.Equal("1", Tavolo.TXTPuntata.Text)
            Tavolo.CMDGioco.PerformClick()
            Assert.Equal(23, Tavolo.cGiocatore(0).RITORNA_SOLDI_GIOCATORE)
            Assert.Equal(1, Tavolo.cPuntata)
            Assert.True(Tavolo.cRilancioGlobale)
            Aspetta(Function() Tavolo.CNumeroDiMano = 5)
            Assert.False(TurnoUmano(Tavolo))
        End Using

        ' His call of a raise of 3 made after him on the flop, with 24 fish left and, all in, with
        ' 2; seat 2 has cards to play.
        For Each Soldi As Integer In New Integer() {24, 2}
            Using Tavolo As Form1 = Apri(2)
                Tavolo.CMDNuovaMano.PerformClick()
                Tavolo.cGiocatore(2).cCarte = "AQAF"
                Aspetta(Function() TurnoUmano(Tavolo))
                Tavolo.CMDGioco.PerformClick()
                Aspetta(Function() TurnoUmano(Tavolo) AndAlso Tavolo.CNumeroDiMano = 4)
                Tavolo.cGiocatore(0).IMPOSTA_SOLDI_INIZIALI(Soldi)
                Tavolo.cPuntata = 3
                Tavolo.cRilancioGlobale = True
                Tavolo.ciRilancio = Array.IndexOf(Tavolo.cArreyGiocatori, 0)
                Tavolo.cNGiocatoreRilancio = (Tavolo.ciRilancio + 1) Mod Tavolo.cArreyGiocatori.Length
                Tavolo.TimerRilancio.Start()
                Aspetta(Function() Tavolo.cTurnoRilancio)
                Assert.Equal("3", Tavolo.TXTPuntata.Text)
                Tavolo.CMDGioco.PerformClick()
                Assert.Equal(Math.Max(Soldi - 3, 0), Tavolo.cGiocatore(0).RITORNA_SOLDI_GIOCATORE)
                Assert.Equal(Math.Min(Soldi, 3), Tavolo.cGiocatore(0).RITORNA_PUNTATA(1))
                Assert.Equal(If(Soldi < 3, Tavolo.cAllIn, Tavolo.cGioco), Tavolo.cGiocatore(0).RITORNA_STATO_GIOCATORE)
            End Using
        Next

        ' His fold on the flop, last to act, after seat 2 raised 3 over seat 1's check: seat 1
        ' still matches the raise or folds before the next card is turned.
        Using Tavolo As Form1 = Apri(2)
            Tavolo.CMDNuovaMano.PerformClick()
            Tavolo.cGiocatore(2).cCarte = "AQAF"
            Aspetta(Function() TurnoUmano(Tavolo))
            Tavolo.CMDGioco.PerformClick()
            Aspetta(Function() TurnoUmano(Tavolo) AndAlso Tavolo.CNumeroDiMano = 4)
            Tavolo.cGiocatore(1).IMPOSTA_STATO_GIOCATORE(Tavolo.cVedo)
            Tavolo.cGiocatore(1).IMPOSTA_PUNTATA(1, 0)
            Tavolo.cGiocatore(2).IMPOSTA_STATO_GIOCATORE(Tavolo.cGioco)
            Tavolo.cGiocatore(2).IMPOSTA_PUNTATA(1, 3)
            Tavolo.cPuntata = 3
            Tavolo.cRilancioGlobale = True
            Tavolo.cNGiocatoreRilancio = 1
            Tavolo.CMDLascia.PerformClick()
            Assert.Equal(Tavolo.cLascio, Tavolo.cGiocatore(0).RITORNA_STATO_GIOCATORE)
            Assert.Same(Tavolo.PICRetroA.Image, Tavolo.Carta0G1.Image)
            Assert.Equal(24, Tavolo.cGiocatore(0).RITORNA_SOLDI_GIOCATORE)

            Aspetta(Function() Tavolo.CNumeroDiMano = 5)
            Assert.True(Tavolo.cGiocatore(1).RITORNA_PUNTATA(1) = 3 OrElse Tavolo.cGiocatore(1).RITORNA_STATO_GIOCATORE = Tavolo.cLascio)
        End Using
    End Sub

    <Fact>
    Public Sub AComputerSeatCallsABetEqualToTheOneItWouldMake()
        Using Tavolo As Form1 = Apri(2)
            ' On the flop seat 1 holds a pair of nines and, bold, would bet 5: the bet to call.
            Tavolo.CNumeroDiMano = 4
            Tavolo.cPuntata = 5
            Tavolo.cGiocatore(1).cCarte = "9F5P2C7P9Q"
            Tavolo.cGiocatore(1).cCoraggio = 1000
            Tavolo.DECISIONI_SULLE_CARTE_SECONDA_MANO_TIMER(1)
            Assert.Equal(Tavolo.cGioco, Tavolo.cGiocatore(1).RITORNA_STATO_GIOCATORE)
            Assert.Equal(20, Tavolo.cGiocatore(1).RITORNA_SOLDI_GIOCATORE)
            Assert.Equal(5, Tavolo.cGiocatore(1).RITORNA_PUNTATA(1))
        End Using
    End Sub

    <Fact>
    Public Sub WhenAllOthersHaveFoldedTheLastOneTakesThePot()
        Using Tavolo As Form1 = Apri(2)
            Tavolo.CMDNuovaMano.PerformClick()
            Aspetta(Function() TurnoUmano(Tavolo))
            Tavolo.CMDGioco.PerformClick()
            Aspetta(Function() TurnoUmano(Tavolo) AndAlso Tavolo.CNumeroDiMano = 4)

            ' Seat 1 raised 3 on the flop, and seat 2 and the human, last, folded to it.
            Dim Rilancio As Integer = Tavolo.cGiocatore(1).RITORNA_PUNTATA(1) + 3
            Tavolo.cGiocatore(1).IMPOSTA_STATO_GIOCATORE(Tavolo.cGioco)
            Tavolo.cGiocatore(1).SCALA_SOLDI(3)
            Tavolo.cGiocatore(1).IMPOSTA_PUNTATA(1, Rilancio)
            Tavolo.cPiatto.AGGIUNGI_SOLDI(3)
            Tavolo.cPuntata = Rilancio
            Tavolo.cRilancioGlobale = True
            Tavolo.cNGiocatoreRilancio = 0
            Tavolo.cGiocatore(2).IMPOSTA_STATO_GIOCATORE(Tavolo.cLascio)
            Tavolo.cGiocatore(0).IMPOSTA_STATO_GIOCATORE(Tavolo.cLascio)
            Dim Prima As Integer = Tavolo.cGiocatore(1).RITORNA_SOLDI_GIOCATORE
            Dim Piatto As Integer = Tavolo.cPiatto.RITORNA_VALORE_PIATTO
            Tavolo.cFine_TurnoUMANO = True
            Tavolo.TimerCartaSingola.Start()

            Aspetta(Function() Tavolo.CMDNuovaMano.Enabled)
            Assert.Equal(Piatto, Vinto(Tavolo, 1, Prima))
        End Using
    End Sub

    <Fact>
    Public Sub TheShowdownPaysTheBestHandsStillInPlay()
        Using Tavolo As Form1 = Apri(3)
            ' The best hand wins the pot; the better hand of a folded seat wins nothing.
            Tavolo.cArreyGiocatori = New Integer() {1, 2, 3, 0}
            Dim Umano As Integer = Siedi(Tavolo, 0, "KPKF", Tavolo.cLascio, 1)
            Dim Primo As Integer = Siedi(Tavolo, 1, "AQAF", Tavolo.cGioco, 1, 2, 2, 2)
            Siedi(Tavolo, 2, "QPQC", Tavolo.cGioco, 1, 2, 2, 2)
            Siedi(Tavolo, 3, "8Q4P", Tavolo.cVedo, 1, 2, 2, 2)
            Tavolo.FINE_PARTITA()
            Assert.Equal(22, Vinto(Tavolo, 1, Primo))
            Assert.Equal(0, Vinto(Tavolo, 0, Umano))

            ' Equal hands split the pot of 11, and the odd chip is left for the next pot.
            Tavolo.cArreyGiocatori = New Integer() {2, 3, 0}
            Dim Secondo As Integer = Siedi(Tavolo, 2, "KQ4C", Tavolo.cGioco, 1, 3)
            Dim Terzo As Integer = Siedi(Tavolo, 3, "KF4Q", Tavolo.cGioco, 1, 3)
            Siedi(Tavolo, 0, "8Q5P", Tavolo.cLascio, 1, 2)
            Tavolo.FINE_PARTITA()
            Assert.Equal(5, Vinto(Tavolo, 2, Secondo))
            Assert.Equal(5, Vinto(Tavolo, 3, Terzo))

            ' Two pairs with kings on top: threes over twos beat twos with an ace.
            Tavolo.cArreyGiocatori = New Integer() {2, 3, 0}
            Secondo = Siedi(Tavolo, 2, "AQ2P", Tavolo.cGioco, 1, 2)
            Terzo = Siedi(Tavolo, 3, "3Q2F", Tavolo.cGioco, 1, 2)
            Siedi(Tavolo, 0, "8Q5P", Tavolo.cLascio, 1)
            Tavolo.cGiocatore(2).cCarte = "AQ2PKCKF2C3P9Q"
            Tavolo.cGiocatore(3).cCarte = "3Q2FKCKF2C3P9Q"
            Tavolo.FINE_PARTITA()
            Assert.Equal(0, Vinto(Tavolo, 2, Secondo))
            Assert.Equal(7, Vinto(Tavolo, 3, Terzo))

            ' An all-in winner who put in 3 wins 3 from each seat, folded seat 1 included, and
            ' the runner-up, seat 3, the rest.
            Tavolo.cArreyGiocatori = New Integer() {2, 3, 0}
            Siedi(Tavolo, 1, "5Q6P", Tavolo.cLascio, 1)
            Secondo = Siedi(Tavolo, 2, "AQAF", Tavolo.cAllIn, 1, 2)
            Terzo = Siedi(Tavolo, 3, "QPQC", Tavolo.cGioco, 1, 6)
            Umano = Siedi(Tavolo, 0, "8Q4P", Tavolo.cGioco, 1, 6)
            Tavolo.FINE_PARTITA()
            Assert.Equal(10, Vinto(Tavolo, 2, Secondo))
            Assert.Equal(8, Vinto(Tavolo, 3, Terzo))
            Assert.Equal(0, Vinto(Tavolo, 0, Umano))

            ' A runner-up also all in, who put in 4, wins what it matched beyond the winner's 7.
            Tavolo.cArreyGiocatori = New Integer() {2, 3, 0}
            Siedi(Tavolo, 1, "5Q6P", Tavolo.cLascio, 1)
            Secondo = Siedi(Tavolo, 2, "AQAF", Tavolo.cAllIn, 1, 1)
            Terzo = Siedi(Tavolo, 3, "QPQC", Tavolo.cAllIn, 1, 3)
            Umano = Siedi(Tavolo, 0, "8Q4P", Tavolo.cGioco, 1, 9)
            Tavolo.FINE_PARTITA()
            Assert.Equal(7, Vinto(Tavolo, 2, Secondo))
            Assert.Equal(4, Vinto(Tavolo, 3, Terzo))
            Assert.Equal(0, Vinto(Tavolo, 0, Umano))

            ' With nobody else in play, the seats that folded get nothing back.
            Tavolo.cArreyGiocatori = New Integer() {2, 3, 0}
            Secondo = Siedi(Tavolo, 2, "8Q4P", Tavolo.cAllIn, 1, 2)
            Terzo = Siedi(Tavolo, 3, "AQAF", Tavolo.cLascio, 1, 6)
            Umano = Siedi(Tavolo, 0, "QPQC", Tavolo.cLascio, 1, 6)
            Tavolo.FINE_PARTITA()
            Assert.Equal(9, Vinto(Tavolo, 2, Secondo))
            Assert.Equal(0, Vinto(Tavolo, 3, Terzo))
            Assert.Equal(0, Vinto(Tavolo, 0, Umano))
        End Using
    End Sub

    <Fact>
    Public Sub ASeatWithoutMoneyIsOutAndTheLastOneLeftEndsTheMatch()
        Using Tavolo As Form1 = Apri(1)
            Tavolo.CMDNuovaMano.PerformClick()
            Tavolo.TimerPrimeDueCarte.Stop()
            Tavolo.cArreyGiocatori = New Integer() {1, 0}
            Tavolo.cGiocatore(0).IMPOSTA_SOLDI_INIZIALI(0)
            Siedi(Tavolo, 0, "8Q4P", Tavolo.cAllIn, 5)
            Siedi(Tavolo, 1, "AQAF", Tavolo.cGioco, 5)
            Tavolo.FINE_PARTITA()

            Assert.Equal(Tavolo.cGameOver, Tavolo.cGiocatore(0).RITORNA_STATO_GIOCATORE)
            Assert.Equal(Tavolo.cGameOver, Tavolo.Giocatore0.Text)
            Assert.Contains("lascia in mutande", Tavolo.LBLDecisioneGiocatore.Text)
            Assert.False(Tavolo.CMDNuovaMano.Enabled)
            Assert.False(Tavolo.CMDGioco.Enabled)
            Assert.False(Tavolo.CmdVedo.Enabled)
            Assert.False(Tavolo.CMDLascia.Enabled)
        End Using
    End Sub
End Class
