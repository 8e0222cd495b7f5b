' Runs one hand of the card game on this form. A new-hand click resets the seats, the pot and the
' blind, and then two timers step through the computer seats one tick at a time. Each seat's
' decision goes through GESTISCI_DECISIONE_GIOCATORE, which moves chips from the seat to cPiatto
' and updates the labels and the log. cArreyGiocatori holds the seats still in play, and
' cNGiocatoreTurno indexes into it. After the last entry acts, the flow moves on from the pre-card
' timer to the table-card timer and then to FINE_PARTITA. FINE_PARTITA pays the winners, rebuilds
' the seat order and carries any chip shortfall into the next pot.
Option Explicit On
Namespace WindowsApplication1
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ' VARIABILI

    ' Contiene il numero dei giocatori ancora in gioco in ordine dal primo al mazziere

    Sub GESTISCI_DECISIONE_GIOCATORE(ByVal NumeroGiocatore As Integer, ByVal DecisioneGiocatore As String, ByVal Puntata As Integer)
        ' Holds the seat's whole stack in the all-in branch, so every chip it had is moved to the
        ' pot.
        Dim cSIS As Integer

        ' As in RILANCIO, a seat short of the bet goes all in with what it has, and a seat already
        ' all in stays so.
        If cGiocatore(NumeroGiocatore).RITORNA_STATO_GIOCATORE = cAllIn Or (DecisioneGiocatore = cGioco And Puntata > cGiocatore(NumeroGiocatore).RITORNA_SOLDI_GIOCATORE) Then DecisioneGiocatore = cAllIn

        ' The state is stored before chips move, and other code reads it later.
        ' SOLO_UN_GIOCATORE_IN_GIOCO counts cLascio seats, and MODIFICA_ARREY_POSIZIONE_GIOCATORI
        ' keeps only cGioco, cVedo, cAllIn and cProntoAGiocare seats at the next rebuild.
        cGiocatore(NumeroGiocatore).IMPOSTA_STATO_GIOCATORE(DecisioneGiocatore)

        Select Case DecisioneGiocatore
            ' The bet leaves the seat, is stored as its bet and in slot CNumeroDiMano - 3, and is
            ' added to the pot before both displays refresh. For example, a bet of 20 in round 5
            ' goes into slot 2.
            Case cGioco
                cGiocatore(NumeroGiocatore).SCALA_SOLDI(Puntata)
                cGiocatore(NumeroGiocatore).IMPOSTA_PUNTATA_GIOCATORE(Puntata)
                cGiocatore(NumeroGiocatore).IMPOSTA_PUNTATA(CNumeroDiMano - 3, Puntata)
                cPiatto.AGGIUNGI_SOLDI(Puntata)
                REFRESH_SOLDI_PIATTO()
                REFRESH_SOLDI_GIOCATORE(NumeroGiocatore)
                CType(Me.Controls("Giocatore" & NumeroGiocatore), Label).Text = DecisioneGiocatore & Puntata & cFish
                TextBox1.Text &= vbCrLf & CNumeroDiMano & ">> " & NumeroGiocatore & " ---> " & DecisioneGiocatore & " | " & Puntata

            ' A folding seat moves no chips. Its two cards are shown face down, and its slot for
            ' this round is set to 0.
            Case cLascio
                CType(Me.Controls("Giocatore" & NumeroGiocatore), Label).Text = DecisioneGiocatore
                CType(Me.Controls("Carta" & NumeroGiocatore & "G" & 1), PictureBox).Image = Me.PICRetroA.Image
                CType(Me.Controls("Carta" & NumeroGiocatore & "G" & 2), PictureBox).Image = Me.PICRetroA.Image
                cGiocatore(NumeroGiocatore).IMPOSTA_PUNTATA(CNumeroDiMano - 3, 0)
                TextBox1.Text &= vbCrLf & CNumeroDiMano & ">> " & NumeroGiocatore & " ---> " & DecisioneGiocatore & " | " & Puntata

            ' Records 0 for this round and moves no chips.
            Case cVedo
                CType(Me.Controls("Giocatore" & NumeroGiocatore), Label).Text = DecisioneGiocatore
                cGiocatore(NumeroGiocatore).IMPOSTA_PUNTATA(CNumeroDiMano - 3, 0)
                TextBox1.Text &= vbCrLf & CNumeroDiMano & ">> " & NumeroGiocatore & " ---> " & DecisioneGiocatore & " | " & Puntata

            Case cAllIn
                ' Takes the seat's whole remaining stack, whatever Puntata was.
                cSIS = cGiocatore(NumeroGiocatore).RITORNA_SOLDI_GIOCATORE()
                ' A seat with nothing left, such as one that went all in in an earlier round, adds
                ' nothing and logs a zero.
                If cSIS > 0 Then
                    cGiocatore(NumeroGiocatore).SCALA_SOLDI(cSIS)
                    cGiocatore(NumeroGiocatore).IMPOSTA_PUNTATA_GIOCATORE(cSIS)
                    cPiatto.AGGIUNGI_SOLDI(cSIS)
                    REFRESH_SOLDI_PIATTO()
                    REFRESH_SOLDI_GIOCATORE(NumeroGiocatore)
                    CType(Me.Controls("Giocatore" & NumeroGiocatore), Label).Text = DecisioneGiocatore & " con " & cSIS & " fish"
                    cGiocatore(NumeroGiocatore).IMPOSTA_PUNTATA(CNumeroDiMano - 3, cSIS)
                    cGiocatore(NumeroGiocatore).IMPOSTA_STATO_GIOCATORE(cAllIn)
                    TextBox1.Text &= vbCrLf & CNumeroDiMano & ">> " & NumeroGiocatore & " ---> " & DecisioneGiocatore & " All| "
                Else
                    CType(Me.Controls("Giocatore" & NumeroGiocatore), Label).Text = DecisioneGiocatore
                    cGiocatore(NumeroGiocatore).IMPOSTA_PUNTATA(CNumeroDiMano - 3, 0)
                    TextBox1.Text &= vbCrLf & CNumeroDiMano & ">> " & NumeroGiocatore & " ---> " & DecisioneGiocatore & "Inn| " & 0
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Before the table cards, the decision uses only the seat's own cards, and any cGioco bet is
    ''' always cPiccoloBuio. Me.Refresh repaints the form so each seat's label shows before the next
    ''' tick.
    ''' </summary>
    Sub DECISIONE_PRIME_DUE_CARTE(ByVal I As Integer)
        Dim cDecisione_GIOCATORI As String = DECIDI_COSA_FARE_PRIME_DUE_CARTE(cGiocatore(I).RITORNA_CARTE_GIOCATORE, I)
        GESTISCI_DECISIONE_GIOCATORE(I, cDecisione_GIOCATORI, cPiccoloBuio)
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' In the table-card rounds, a cGioco bet uses the shared cPuntata as its amount.
    ''' </summary>
    Sub DECISIONI_SULLE_CARTE_SECONDA_MANO_TIMER(ByVal I As Integer)
        Dim cDecisione_GIOCATORI As String
        cDecisione_GIOCATORI = DECIDI_COSA_FARE_SECONDA_MANO(cGiocatore(I).RITORNA_CARTE_GIOCATORE(), I)
        GESTISCI_DECISIONE_GIOCATORE(I, cDecisione_GIOCATORI, cPuntata)
        Me.Refresh()
    End Sub

    Private Sub CMDNuovaMano_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CMDNuovaMano.Click

        ' The blind rises every third hand. The counter runs 1, 2, 3, and at 3 it goes back to 0
        ' while cPiccoloBuio goes up by one.
        cNPartite += 1
        If cNPartite Mod 3 = 0 Then
            cPiccoloBuio += 1
            cNPartite = 0
        End If

        TextBox2.Text = "" ' per pulire il risultato delle partite
        LBLScrittaMazz.Visible = False
        IMPOSTAZIONI_TEMPORIZZAZIONE_TURNO_PC(True)
        MODIFICA_STATO_GIOCATORE_FINE_PARTITA(True)
        RIAVVIA_IMPOSTAZIONI_GRAFICHE_FINE_PARTITA()
        Dim Cont As Integer
        Dim Numero As Integer
        PULISCI_CARTE_TAVOLO()

        ' Clears the cards of the seats in the array before it is rebuilt below.
        For Cont = 0 To cArreyGiocatori.Length - 1
            Numero = cArreyGiocatori(Cont)
            cGiocatore(Numero).RIAZZERA_CARTE()
        Next

        cFine_Turno = False
        ' Round 3 is the pre-card round, so bets recorded through CNumeroDiMano - 3 land in slot
        ' 0.
        CNumeroDiMano = 3
        cPiatto.RIAZZERA_PIATTO()
        ' controllo per vedere se c'è qualche token freddo -> anche invece di aggiungerlo nel piatto lo posso aggiungere nella mano del mio giocatore
        If cSoldiNonDati <> 0 Then
            ' Chips left over from the previous payout start the new pot.
            cPiatto.AGGIUNGI_SOLDI(cSoldiNonDati)
            cSoldiNonDati = 0
        End If

        ' Per modificare le posizioni dei giocatori di gioco
        MODIFICA_ARREY_POSIZIONE_GIOCATORI(False)
        NUOVA_MANO()
        ' After the rebuild, the first entry posts the small blind, and its label shows
        ' cSTRPiccoloBuio instead of a decision.
        PICCOLO_BUIO(cArreyGiocatori(0))
        REFRESH_SOLDI_PIATTO()
        REFRESH_SOLDI_GIOCATORE(cArreyGiocatori(0))
        CType(Me.Controls("Giocatore" & cArreyGiocatori(0)), Label).Text = cSTRPiccoloBuio
        ' Starting at index 1 skips the blind seat on the first pass. The first tick comes after
        ' half a second.
        cNGiocatoreTurno = 1
        TimerPrimeDueCarte.Interval = 500
        TimerPrimeDueCarte.Start()
    End Sub

    ''' <summary>
    ''' Seats in cGameOver or cAllIn keep their label text from round to round, and every other
    ''' seat's label is blanked.
    ''' </summary>
    Sub CANCELLA_DECISIONI_GIOCATORI()
        Dim Cont As Integer
        Dim STRStato As String

        For Cont = 0 To cArreyGiocatori.Length - 1
            STRStato = cGiocatore(cArreyGiocatori(Cont)).RITORNA_STATO_GIOCATORE
            If STRStato = cGameOver Or STRStato = cAllIn Then Continue For
            CType(Me.Controls("Giocatore" & cArreyGiocatori(Cont)), Label).Text = ""
        Next
    End Sub

    Sub RESETTA_VARIABILI_TIMER()
        ' Index 0 makes the next pass start again from the first entry of the array.
        cNGiocatoreTurno = 0
        cPuntata = 0
        cRilancio = False
        ciRilancio = 0
        cRilancioGlobale = False
        cFine_TurnoUMANO = False
        cTurnoRilancio = False
    End Sub

    Sub PASSA_A_PRIMA_CARTA()
        TimerPrimeDueCarte.Stop()
        ' Moves from pre-flop (3) to the first table-card round (4); the later rounds are driven
        ' by TimerCartaSingola instead of TimerPrimeDueCarte.
        CNumeroDiMano = CNumeroDiMano + 1
        ' Deals the three table cards before the array is rebuilt, so folded seats drop out of the
        ' next pass.
        DISTRIBUISCI_CARTA_SUL_TAVOLO(1, CNumeroGiocatori)
        DISTRIBUISCI_CARTA_SUL_TAVOLO(2, CNumeroGiocatori)
        DISTRIBUISCI_CARTA_SUL_TAVOLO(3, CNumeroGiocatori)
        RESETTA_VARIABILI_TIMER()
        LBLDecisioneGiocatore.Text = "Si girano le carte"
        Dim I As Integer = CONTA_NUMERO_GIOCATORI_IN_GIOCO()
        MODIFICA_ARREY_POSIZIONE_GIOCATORI(False)
        LBLDecisioneGiocatore.Text &= vbCrLf & vbCrLf & "Numero di Giocatori: " & I + 1
        CANCELLA_DECISIONI_GIOCATORI()
        TimerCartaSingola.Interval = 1000
        TimerCartaSingola.Start()
    End Sub

    ''' <summary>
    ''' Each later round stops the timer, prepares the round and restarts the timer with a
    ''' one-second first tick.
    ''' </summary>
    Sub GIRA_CARTA_SINGOLA()
        TimerCartaSingola.Stop()
        PREPARA_PER_GIRARE_CARTE()
        TimerCartaSingola.Interval = 1000
        TimerCartaSingola.Start()
    End Sub

    ''' <summary>
    ''' Resets the round state, drops folded seats from the array and adds one card to the table, in
    ''' that order.
    ''' </summary>
    Sub PREPARA_PER_GIRARE_CARTE()
        RESETTA_VARIABILI_TIMER()
        LBLDecisioneGiocatore.Text = "Si gira la carta ... "
        Dim I As Integer = CONTA_NUMERO_GIOCATORI_IN_GIOCO()
        MODIFICA_ARREY_POSIZIONE_GIOCATORI(False)
        LBLDecisioneGiocatore.Text &= vbCrLf & vbCrLf & "Numero di Giocatori: " & I + 1
        CANCELLA_DECISIONI_GIOCATORI()
        AGGIUNGI_NUOVA_CARTA()
    End Sub

    Private Sub TEMPORIZZA_DECISIONE_PRIME_DUE_CARTE(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerPrimeDueCarte.Tick
        Dim I As Integer
        Dim Valore As Integer

        ' When cFine_TurnoUMANO is set, the tick skips every seat and goes straight to the first
        ' table cards.
        If Not cFine_TurnoUMANO Then
            cFine_Turno = False

            I = cArreyGiocatori(cNGiocatoreTurno)
            ' Flags the pass as ending when the current seat is the array's last entry, so after
            ' it acts the tick falls through to PASSA_A_PRIMA_CARTA.
            If I = cArreyGiocatori(cArreyGiocatori.Length - 1) Then
                cFine_Turno = True
            End If


            ' Seat 0, or a seat in cGameOver, stops the timer and hands control to the form's
            ' controls instead of acting.
            If I <> 0 And Not (cGiocatore(I).RITORNA_STATO_GIOCATORE = cGameOver) Then
                LBLDecisioneGiocatore.Text = "Il giocatore " & I & vbCrLf & " sta pensando cosa fare ... "
                DECISIONE_PRIME_DUE_CARTE(I)
            Else
                LBLDecisioneGiocatore.Text = "è il tuo turno" & vbCrLf & "decidi cosa fare ... "
                IMPOSTAZIONI_GIOCO_IN_CORSO_PRIMA_MANO()
                TimerPrimeDueCarte.Stop()
                Exit Sub
            End If

            Dim T As New Random
            ' The next tick comes after a random delay of at least 200 and below TempoMassimo,
            ' because the upper bound of Random.Next is exclusive.
            Valore = T.Next(200, TempoMassimo)
            TimerPrimeDueCarte.Interval = Valore
            cNGiocatoreTurno = cNGiocatoreTurno + 1
            If cFine_Turno = False Then Exit Sub
        End If

        PASSA_A_PRIMA_CARTA()
        ' Clears the end-of-pass flag so the next timer starts a fresh pass.
        cFine_Turno = False
    End Sub

    Private Sub TEMPORIZZA_DECISIONE_CARTA_SINGOLA(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerCartaSingola.Tick
        Dim I As Integer
        Dim Valore As Integer

        ' With all but one folded nobody is asked to act, and the tick goes straight to the end.
        If SOLO_UN_GIOCATORE_IN_GIOCO() = 0 Then cFine_TurnoUMANO = True

        If Not cFine_TurnoUMANO Then
            ' Cleared on every tick, so only the current seat's decision can set it.
            cRilancio = False

            I = cArreyGiocatori(cNGiocatoreTurno)

            If I = cArreyGiocatori(cArreyGiocatori.Length - 1) Then
                cFine_Turno = True
            End If

            If I <> 0 Then
                LBLDecisioneGiocatore.Text = "Il giocatore " & I & vbCrLf & " sta pensando cosa fare ... "
                ' Rounds 4, 5 and 6 all use the same decision routine. Any other round value
                ' leaves the seat without a decision.
                Select Case CNumeroDiMano
                    Case 4
                        DECISIONI_SULLE_CARTE_SECONDA_MANO_TIMER(I)
                    Case 5
                        DECISIONI_SULLE_CARTE_SECONDA_MANO_TIMER(I)
                    Case 6
                        DECISIONI_SULLE_CARTE_SECONDA_MANO_TIMER(I)
                End Select
            Else
                LBLDecisioneGiocatore.Text = "è il tuo turno" & vbCrLf & "decidi cosa fare ... "
                ' The controls offered to seat 0 depend on whether a bet is already on the table,
                ' that is on whether cPuntata is 0.
                If cPuntata = 0 Then
                    IMPOSTAZIONI_TURNO_GIOCATORE(True)
                Else
                    IMPOSTAZIONI_TURNO_GIOCATORE(False)
                End If

                TimerCartaSingola.Stop()
                Exit Sub
            End If

            ' If this seat's decision set cRilancio, its index in the array is stored, and
            ' cRilancioGlobale marks that a raise happened in this pass.
            If cRilancio Then
                cNGiocatoreRilancio = cNGiocatoreTurno
                cRilancioGlobale = True
            End If
            Dim T As New Random
            Valore = T.Next(250, TempoMassimo)
            TimerCartaSingola.Interval = Valore
            cNGiocatoreTurno = cNGiocatoreTurno + 1
            If cFine_Turno = False Then Exit Sub
        End If

        cFine_Turno = False
        ' When all but one have folded nobody is left to match a raise, so the hand ends here.
        If SOLO_UN_GIOCATORE_IN_GIOCO() = 0 Then
            TimerCartaSingola.Stop()
            FINE_PARTITA()
            Exit Sub
        End If

        ' Once every seat has acted in rounds 4 to 6, the timer stops and TimerRilancio takes
        ' over. For any other round value the timer keeps running.
        Select Case CNumeroDiMano
            Case 4
                TimerCartaSingola.Stop()
                GESTISCI_RILANCIO()
            Case 5
                TimerCartaSingola.Stop()
                GESTISCI_RILANCIO()
            Case 6
                TimerCartaSingola.Stop()
                GESTISCI_RILANCIO()
        End Select
    End Sub

    ''' <summary>
    ''' Counts the cLascio seats in the array. It returns 0 when exactly one seat has not folded, 1
    ''' when all have folded and 2 otherwise. For example, 4 entries with 3 folded gives 0.
    ''' </summary>
    Function SOLO_UN_GIOCATORE_IN_GIOCO() As Integer
        Dim CONTA As Integer = 0
        Dim CONTNof As Integer

        For CONTNof = 0 To cArreyGiocatori.Length - 1
            If cGiocatore(cArreyGiocatori(CONTNof)).RITORNA_STATO_GIOCATORE() = cLascio Then
                CONTA = CONTA + 1
            End If
        Next


        If CONTA = cArreyGiocatori.Length - 1 Then Return 0
        If CONTA = cArreyGiocatori.Length Then Return 1


        Return 2
    End Function

    ''' <summary>
    ''' Rebuilds cArreyGiocatori from the seats in cGioco, cVedo, cAllIn or cProntoAGiocare. The
    ''' scan starts at the old first entry, runs up to cNumeroGiocatoriGlobali, then wraps from 0.
    ''' For example, if the old first entry is 2 and seats 0 to 3 are all active, the new order is
    ''' 2, 3, 0, 1.
    ''' </summary>
    Sub MODIFICA_ARREY_POSIZIONE_GIOCATORI(ByVal FINE As Boolean)
        Dim cStatoGiocatore As String
        Dim cContatore As Integer
        Dim cconta As Integer
        Dim cNumero As Integer = 0

        If FINE Then
            cNumero = CONTA_NUMERO_GIOCATORI_IN_GIOCO_FINE_PARTITA()
        Else
            cNumero = CONTA_NUMERO_GIOCATORI_IN_GIOCO()
        End If

        cStatoGiocatore = ""
        ' The old first entry must be read here, because the ReDim on the next line clears the
        ' array.
        cMazziere = cArreyGiocatori(0)
        ' An upper bound of cNumero gives cNumero + 1 slots. Slots left unfilled by the scan stay
        ' 0.
        ReDim cArreyGiocatori(cNumero)

        For cconta = cMazziere To cNumeroGiocatoriGlobali
            cStatoGiocatore = cGiocatore(cconta).RITORNA_STATO_GIOCATORE()
            If cStatoGiocatore = cGioco Or cStatoGiocatore = cVedo Or cStatoGiocatore = cAllIn Or cStatoGiocatore = cProntoAGiocare Then
                cArreyGiocatori(cContatore) = cconta
                cContatore = cContatore + 1
            End If
        Next

        For cconta = 0 To cMazziere - 1
            cStatoGiocatore = cGiocatore(cconta).RITORNA_STATO_GIOCATORE()
            If cStatoGiocatore = cGioco Or cStatoGiocatore = cVedo Or cStatoGiocatore = cAllIn Or cStatoGiocatore = cProntoAGiocare Then
                cArreyGiocatori(cContatore) = cconta
                cContatore = cContatore + 1
            End If
        Next
    End Sub

    Sub GESTISCI_RILANCIO()
        TimerRilancio.Start()
    End Sub

    Sub FINE_PARTITA()
        ' The cards are compared and the pot is paid before the states change. The rebuild then
        ' passes True, so the count comes from the end-of-hand counter.
        CONTROLLA_CARTE()
        cGiocatoreVincitoreAllIn = False
        Me.Refresh()
        REFRESH_SOLDI_PIATTO()
        GESTISCI_PIATTO_VINCITORE()
        STAMPA_RISULTATO_GIOCATORI()
        MODIFICA_STATO_GIOCATORE_FINE_PARTITA(False)
        MODIFICA_ARREY_POSIZIONE_GIOCATORI(True)
        RESETTA_VARIABILI_TIMER()
        FAI_SCALARE_ARREY_GIOCATORI()
        ' With a single seat left the match is over, so no new hand is offered.
        If cArreyGiocatori.Length > 1 Then IMPOSTAZIONI_NUOVA_MANO()
        cPiatto.RIAZZERA_PIATTO()
        REFRESH_SOLDI_PIATTO()
        CONTROLLA_SOLDI()
    End Sub

    Sub CONTROLLA_SOLDI()
        Dim SIS As Integer
        Dim SA As Integer
        Dim SoldiAttesi As Integer

        SIS = 0
        ' Adds up the stacks of seats 0 to cNumeroGiocatoriGlobali and compares the sum with the
        ' seat count times Soldi_Iniziali. For example, 4 seats at 1000 each expect 4000, so a sum
        ' of 3999 carries 1 chip.
        For SA = 0 To cNumeroGiocatoriGlobali
            SIS = cGiocatore(SA).RITORNA_SOLDI_GIOCATORE() + SIS
        Next

        TextBox3.Text = SIS
        SoldiAttesi = (cNumeroGiocatoriGlobali + 1) * Soldi_Iniziali
        If SIS <> SoldiAttesi Then
            Dim SoldiMancanti As Integer
            SoldiMancanti = SoldiAttesi - SIS
            ' This overwrites rather than adds, and the next new hand puts it into the pot.
            cSoldiNonDati = SoldiMancanti
            LBLDecisioneGiocatore.Text &= "Il piatto del prossimo giro parte da " & SoldiMancanti & " fish"
        End If
    End Sub

    Sub GESTISCI_PIATTO_VINCITORE()
        Dim GiocatoreVincitorePIATTO As String
        Dim VARGiocatoreVincitorePIATTO As String
        Dim arreyVincitori() As Integer
        Dim lunghezza As Integer
        Dim ContN As Integer
        Dim ContG As Integer
        Dim ValorePiatto As Integer
        Dim ValorePiattoTemp As Integer

        ' The winners come back as a string with one digit per seat, and the second call gives the
        ' second place. Each character is read with CInt, so each seat number is a single digit.
        GiocatoreVincitorePIATTO = TROVA_N_VINCITORE(False)
        VARGiocatoreVincitorePIATTO = TROVA_N_VINCITORE(True)
        Label1.Text = GiocatoreVincitorePIATTO
        Label1.Text &= vbCrLf & VARGiocatoreVincitorePIATTO
        ContN = 0
        Try
            lunghezza = GiocatoreVincitorePIATTO.Length
            ' An empty winner string gives an empty array, and the division below by zero throws
            ' DivideByZeroException. Nobody is paid, and the whole pot turns into carried chips in
            ' CONTROLLA_SOLDI.
            ReDim arreyVincitori(lunghezza - 1)

            For ContG = 0 To lunghezza - 1
                arreyVincitori(ContG) = CInt(GiocatoreVincitorePIATTO.Substring(ContG, 1))
            Next

            ValorePiatto = cPiatto.RITORNA_VALORE_PIATTO()
            ValorePiattoTemp = ValorePiatto

            ' A single winner takes the whole pot unless it went all in, in which case it is
            ' capped.
            If lunghezza = 1 Then
                If cGiocatore(arreyVincitori(0)).RITORNA_STATO_GIOCATORE = cAllIn Then
                    ' An all-in winner gets only the amount RITORNA_SOLDI_VINCITORE_IN_ALL_IN
                    ' gives, and the rest of the pot goes to the second place.
                    ValorePiatto = RITORNA_SOLDI_VINCITORE_IN_ALL_IN(arreyVincitori(0))
                    cGiocatore(arreyVincitori(0)).VINCI_SOLDI(ValorePiatto)
                    LBLDecisioneGiocatore.Text = "Vince " & ValorePiatto & " fish il giocatore " & arreyVincitori(0) & " (all-in)" & vbCrLf
                    REFRESH_SOLDI_GIOCATORE(arreyVincitori(0))
                    ValorePiattoTemp = ValorePiattoTemp - ValorePiatto

                    Dim BOOLSecondoAllIn As Boolean
                    BOOLSecondoAllIn = False
                    ' qua lavoro sulla possibilità di altro giocatore all-in che vince con piu punti quindi il piatto
                    If VARGiocatoreVincitorePIATTO.Length = 1 Then
                        If cGiocatore(CInt(VARGiocatoreVincitorePIATTO)).RITORNA_STATO_GIOCATORE = cAllIn Then
                            ' What the runner-up matched, less what the winner has already taken.
                            ValorePiatto = Math.Max(RITORNA_SOLDI_VINCITORE_IN_ALL_IN(CInt(VARGiocatoreVincitorePIATTO)) - ValorePiatto, 0)
                            ' Verifico se si deve scomodicare il giocatore che ha " toppato"
                            If ValorePiatto < ValorePiattoTemp Then
                                ValorePiattoTemp = ValorePiatto
                                BOOLSecondoAllIn = True
                            End If
                        End If
                        ' A runner-up that is not all in takes everything the winner left, such as
                        ' the 180 in the example above.
                        cGiocatore(CInt(VARGiocatoreVincitorePIATTO)).VINCI_SOLDI(ValorePiattoTemp)
                        LBLDecisioneGiocatore.Text &= "Vince 2 arrivato " & ValorePiattoTemp & " fish il giocatore " & CInt(VARGiocatoreVincitorePIATTO)
                        If BOOLSecondoAllIn Then
                            LBLDecisioneGiocatore.Text &= "(all-in)"
                        End If
                        LBLDecisioneGiocatore.Text &= vbCrLf
                        REFRESH_SOLDI_GIOCATORE(CInt(VARGiocatoreVincitorePIATTO))
                    Else
                        ' gestisci più vincitori del seocndo posto
                        lunghezza = VARGiocatoreVincitorePIATTO.Length

                        ' The array is reused for the second-place seats. For example, a remainder
                        ' of 180 between 2 seats gives 90 each.
                        ReDim arreyVincitori(lunghezza - 1)
                        For ContG = 0 To lunghezza - 1
                            arreyVincitori(ContG) = CInt(VARGiocatoreVincitorePIATTO.Substring(ContG, 1))
                        Next

                        ' Second-place ties split only the remainder, by integer division like
                        ' the main split.
                        ValorePiatto = ValorePiattoTemp \ lunghezza

                        For ContN = 0 To lunghezza - 1
                            cGiocatore(arreyVincitori(ContN)).VINCI_SOLDI(ValorePiatto)
                            LBLDecisioneGiocatore.Text &= "Vince " & ValorePiatto & " fish il giocatore " & arreyVincitori(ContN) & vbCrLf
                            REFRESH_SOLDI_GIOCATORE(arreyVincitori(ContN))
                        Next

                    End If
                    ' Marks that the pot went to an all-in winner, and the flag is cleared at the
                    ' start of each FINE_PARTITA.
                    cGiocatoreVincitoreAllIn = True
                    Exit Sub
                Else
                    ' A winner that is not all in takes the full value of the pot.
                    LBLDecisioneGiocatore.Text = "Vince " & ValorePiatto & " fish il giocatore " & CInt(GiocatoreVincitorePIATTO) & vbCrLf
                    cGiocatore(arreyVincitori(0)).VINCI_SOLDI(ValorePiatto)
                    REFRESH_SOLDI_GIOCATORE(arreyVincitori(0))
                End If

                Exit Sub
            End If

            LBLDecisioneGiocatore.Text = ""
            ' Integer division: 100 among 3 gives 33 each and 103 between 2 gives 51 each, and
            ' CONTROLLA_SOLDI carries the chip left over to the next pot.
            ValorePiatto = ValorePiatto \ lunghezza
            ' Each tied winner gets the same share and its display is updated one seat at a time.
            For ContN = 0 To lunghezza - 1
                cGiocatore(arreyVincitori(ContN)).VINCI_SOLDI(ValorePiatto)
                LBLDecisioneGiocatore.Text &= "Vince " & ValorePiatto & " fish il giocatore " & arreyVincitori(ContN) & vbCrLf
                REFRESH_SOLDI_GIOCATORE(arreyVincitori(ContN))
            Next

        Catch ex As Exception

        End Try
    End Sub

End Class
End Namespace
