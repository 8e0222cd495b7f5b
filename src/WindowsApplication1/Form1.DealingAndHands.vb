' Deals and scores poker hands on the form. It builds the seat order from the dealer, draws cards
' from a Mazzo deck into each player's card string and onto the table, and copies the matching
' images into controls found by name. cArreyGiocatori, filled by CREA_ARREY_POSIZIONE_GIOCATORI,
' is the shared seat order that many methods walk, and NUOVA_MANO takes its last entry as dealer.
' Each card is a rank character followed by a suit character, so ranks sit at even offsets of a
' card string. RITORNA_NOME_CARTE, helped by PRESENZA_SCALA, turns a card string into a short hand
' code that CONTROLLA_CARTE stores per player; TROVA_N_VINCITORE turns stored codes into numbers
' to pick winners, and RITORNA_NOME_COMPLETO_DA_SIGLA renders a code as Italian text.
Imports System.Math

Namespace WindowsApplication1
Partial Public Class Form1
    Inherits Form

#Region "dichiarazioni"

#End Region

#Region "relativo al gioco"
    ''' <summary>
    ''' Lists the seats not in cGameOver, starting just after the dealer: seats cMazziere+1 to
    ''' CNumeroGiocatori, then 0 to cMazziere, so the dealer, when still in, lands in the last
    ''' filled slot. With dealer 2, CNumeroGiocatori 4 and seat 0 out, the order is 3, 4, 1, 2.
    ''' Slots past the last filled one are not written here.
    ''' </summary>
    Public Sub CREA_ARREY_POSIZIONE_GIOCATORI()
        Dim ContatoreArrey As Integer = 0
        For PrimaGiro = cMazziere + 1 To CNumeroGiocatori
            If cGiocatore(PrimaGiro).RITORNA_STATO_GIOCATORE <> cGameOver Then
                cArreyGiocatori(ContatoreArrey) = PrimaGiro
                ContatoreArrey += 1
            End If
        Next PrimaGiro
        For SecondoGiro = 0 To cMazziere
            If cGiocatore(SecondoGiro).RITORNA_STATO_GIOCATORE <> cGameOver Then
                cArreyGiocatori(ContatoreArrey) = SecondoGiro
                ContatoreArrey += 1
            End If
        Next SecondoGiro
    End Sub

    ''' <summary>
    ''' Takes the blind from the player's money, records it as bet slot 0, marks the player as
    ''' playing and adds the same amount to the pot. A player short of the blind goes all in with
    ''' what it has.
    ''' </summary>
    Public Sub PICCOLO_BUIO(ByVal Giocatore_Piccolo_buio As Integer)
        Dim Buio As Integer = Math.Min(cPiccoloBuio, cGiocatore(Giocatore_Piccolo_buio).RITORNA_SOLDI_GIOCATORE)
        cGiocatore(Giocatore_Piccolo_buio).SCALA_SOLDI(Buio)
        cGiocatore(Giocatore_Piccolo_buio).IMPOSTA_PUNTATA(0, Buio)
        ' With a blind of 10 and 6 left, the player bets 6, drops to 0 and is set to cAllIn; with
        ' 25 left it bets 10 and is set to cGioco.
        cGiocatore(Giocatore_Piccolo_buio).IMPOSTA_STATO_GIOCATORE(If(Buio < cPiccoloBuio, cAllIn, cGioco))
        cPiatto.AGGIUNGI_SOLDI(Buio)
    End Sub

    Public Sub REFRESH_SOLDI_GIOCATORE(ByVal NumeroGiocatore As Integer)
        ' The label is found by name, so seat 3 writes to control "SoldiG3"; the integer amount
        ' reaches Text through VB's implicit conversion.
        CType(Me.Controls("SoldiG" & NumeroGiocatore), Label).Text = cGiocatore(NumeroGiocatore).RITORNA_SOLDI_GIOCATORE
    End Sub

    Public Sub REFRESH_SOLDI_PIATTO()
        LBLPiatto.Text = cPiatto.RITORNA_VALORE_PIATTO()
    End Sub

    ''' <summary>
    ''' Turns a hand code from RITORNA_NOME_CARTE into Italian text: the first character picks the
    ''' hand type, the second is a rank, or a suit letter when the type is "L", and an optional
    ''' third character adds a second rank. "DJ5" gives "Doppia c. di jack e 5", "FKQ" gives "Full
    ''' di re e donna" and "LC" gives "Colore di cuori". The code must be at least two characters
    ''' long.
    ''' </summary>
    Public Function RITORNA_NOME_COMPLETO_DA_SIGLA(ByVal Sigla As String) As String
        Dim Lenght As Integer
        Dim Figura As String = Sigla.Substring(0, 1)
        Dim Seme As String = ""
        Dim SecCifraDecimale As String = ""
        Dim Risultato As String

        Lenght = Sigla.Length
        Seme = Sigla.Substring(1, 1)
        ' Only a three-character code carries a second rank; otherwise SecCifraDecimale stays
        ' empty and the second-rank block is skipped.
        If Lenght = 3 Then SecCifraDecimale = Sigla.Substring(2, 1)

        Risultato = ""
        Select Case Figura
            Case "R"
                Risultato = "Scala Reale di "
            Case "P"
                Risultato = "Poker di "
            Case "F"
                Risultato = "Full di "
            Case "L"
                Risultato = "Colore di "
            Case "T"
                Risultato = "Tris di "
            Case "S"
                Risultato = "Scala di "
            Case "D"
                Risultato = "Doppia c. di "
            Case "C"
                Risultato = "Coppia di "
            ' The whole "Niente" code also starts with "N"; its second character matches no rank
            ' below, so the text stays "Niente".
            Case "N"
                Risultato = "Niente"
        End Select
        If Figura = "L" Then
            Select Case Seme
                Case "Q"
                    Risultato &= "quadri"
                Case "P"
                    Risultato &= "picche"
                Case "F"
                    Risultato &= "fiori"
                Case "C"
                    Risultato &= "cuori"
            End Select
        Else
            Select Case Seme
                Case "A"
                    Risultato &= "asso"
                Case "K"
                    Risultato &= "re"
                Case "Q"
                    Risultato &= "donna"
                Case "J"
                    Risultato &= "jack"
                Case "D"
                    Risultato &= "10"
                Case "9"
                    Risultato &= "9"
                Case "8"
                    Risultato &= "8"
                Case "7"
                    Risultato &= "7"
                Case "6"
                    Risultato &= "6"
                Case "5"
                    Risultato &= "5"
                Case "4"
                    Risultato &= "4"
                Case "3"
                    Risultato &= "3"
                Case "2"
                    Risultato &= "2"
            End Select
            If SecCifraDecimale <> "" Then
                Select Case SecCifraDecimale
                    Case "A"
                        Risultato &= " e asso"
                    Case "K"
                        Risultato &= " e re"
                    Case "Q"
                        Risultato &= " e donna"
                    Case "J"
                        Risultato &= " e jack"
                    Case "D"
                        Risultato &= " e 10"
                    Case "9"
                        Risultato &= " e 9"
                    Case "8"
                        Risultato &= " e 8"
                    Case "7"
                        Risultato &= " e 7"
                    Case "6"
                        Risultato &= " e 6"
                    Case "5"
                        Risultato &= " e 5"
                    Case "4"
                        Risultato &= " e 4"
                    Case "3"
                        Risultato &= " e 3"
                    Case "2"
                        Risultato &= " e 2"
                End Select
            End If
        End If
        Return Risultato
    End Function


    ''' <summary>
    ''' Starts a hand: a fresh deck, the last entry of cArreyGiocatori as dealer, then two dealing
    ''' passes so each listed player gets a first card before anyone gets a second. The marker moves
    ''' last because MUOVI_MAZZIERE reads the new cMazziere.
    ''' </summary>
    Private Sub NUOVA_MANO()
        NuovoMazzo = New Mazzo
        cMazziere = cArreyGiocatori(cArreyGiocatori.Length - 1)
        DISTRIBUISCI_CARTE(CNumeroGiocatori, cMazziere, 1)
        DISTRIBUISCI_CARTE(CNumeroGiocatori, cMazziere, 2)
        MUOVI_MAZZIERE()
    End Sub

    Public Sub MUOVI_MAZZIERE()
        Dim Spostamento As New Point
        Spostamento = CType(Me.Controls("LBLNomeGiocatore" & cMazziere), Label).Location
        ' Puts the dealer marker 9 pixels left of and 2 pixels below the top-left corner of the
        ' dealer's name label, so it follows wherever POSIZIONA_GIOCATORI placed that label.
        Spostamento.X = Spostamento.X - 9
        Spostamento.Y = Spostamento.Y + 2
        PICMazziere.Location = Spostamento
    End Sub

    ''' <summary>
    ''' Looks for five consecutive ranks and returns the rank letter of the top card of the highest
    ''' run, or "" when there is none. Ranks come from every even offset of Carte and are turned
    ''' into numbers by RITORNA_NUMERO_DAL_TIPO_DI_CARTA; the code treats 13 as the ace, which also
    ''' gets a copy valued 0 in ArreyValoriModificati so it can close a low run.
    ''' </summary>
    Public Function PRESENZA_SCALA(ByVal Carte As String) As String
        Dim Arrey(6) As String
        Dim ArreyValori(6) As Integer
        Dim ArreyValoriModificati(6) As Integer
        Dim NumeroCarte As Integer = 0

        Dim FigureLavoro As Integer = 13
        Dim TrovatoAll As Integer = 0
        Dim TrovatoCarta As Boolean = False
        Dim Stringa As String
        Dim TotaleCartePresenti As Integer

        TotaleCartePresenti = Carte.Length
        ' Steps over the suit characters: with 14 characters X1 takes 0, 2, ..., 12 and stops on
        ' 14, reading 7 ranks, the most the arrays hold.
        For X1 = 0 To TotaleCartePresenti Step 2
            If X1 = TotaleCartePresenti Then Exit For
            Arrey(NumeroCarte) = Carte.Substring(X1, 1)
            ArreyValori(NumeroCarte) = RITORNA_NUMERO_DAL_TIPO_DI_CARTA(Arrey(NumeroCarte), True)
            If ArreyValori(NumeroCarte) = 13 Then
                ArreyValoriModificati(NumeroCarte) = 0
            Else
                ArreyValoriModificati(NumeroCarte) = ArreyValori(NumeroCarte)
            End If
            NumeroCarte += 1
        Next X1

        'ilcontrollo può partire da due assi nello stesso grupp
        Do
            ' Walks values from 13 down to 0; TrovatoAll counts values present in a row and drops
            ' to 0 on a gap, so the first time it reaches 5 the run found is the highest one.
            TrovatoCarta = False
            For X4 = 0 To NumeroCarte - 1
                'controllo delle normali figure
                If FigureLavoro = ArreyValori(X4) Then
                    TrovatoCarta = True
                    Exit For
                End If
            Next X4
            If TrovatoCarta Then
                TrovatoAll += 1
            Else
                TrovatoAll = 0
            End If
            If TrovatoAll = 5 Then
                ' PosizioneFine is one above the run's top value: a run of values 13 to 9
                ' completes at FigureLavoro 9, giving 14 and "A"; results below 10 are returned as
                ' digits through implicit conversion.
                Dim PosizioneFine As Integer = FigureLavoro + 5
                Stringa = ""
                If PosizioneFine = 14 Then
                    Stringa = "A"
                ElseIf PosizioneFine = 13 Then
                    Stringa = "K"
                ElseIf PosizioneFine = 12 Then
                    Stringa = "Q"
                ElseIf PosizioneFine = 11 Then
                    Stringa = "J"
                ElseIf PosizioneFine = 10 Then
                    Stringa = "D"
                Else
                    Stringa = PosizioneFine
                End If
                Return Stringa
            End If
            FigureLavoro -= 1
        Loop Until FigureLavoro < 0

        'controllo assi
        FigureLavoro = 4
        ' Second pass for the ace-low run only: values 4 down to 0 are checked against
        ' ArreyValoriModificati, where the ace counts as 0, so values 4, 3, 2, 1 plus an ace
        ' complete at 0 and return "5".
        Do
            TrovatoCarta = False
            For X5 = 0 To NumeroCarte - 1
                If FigureLavoro = ArreyValoriModificati(X5) Then
                    TrovatoCarta = True
                    Exit For
                End If
            Next X5
            If TrovatoCarta Then
                TrovatoAll += 1
            Else
                TrovatoAll = 0
            End If
            If TrovatoAll = 5 Then
                Dim PosizioneFine As Integer = FigureLavoro + 5
                Stringa = ""
                Stringa = PosizioneFine
                Return Stringa
            End If
            FigureLavoro -= 1
        Loop Until FigureLavoro < 0


        ' Reached when neither pass finds five in a row; RITORNA_NOME_CARTE reads "" as no
        ' straight.
        Return ""
    End Function


    ''' <summary>
    ''' Scores each player in cArreyGiocatori whose state is cGioco, cAllIn or cVedo, then returns
    ''' the seats with the top score, or with the next score below it when TrovaIlSecondo is True.
    ''' It reads the hand code CONTROLLA_CARTE stored, so that must run first for the current cards.
    ''' </summary>
    Public Function TROVA_N_VINCITORE(ByVal TrovaIlSecondo As Boolean) As String

        Dim PuntiGiocatoreVincitore As Integer = 0
        ' Indexed by seat number, not by position in cArreyGiocatori, and sized for seats 0 to
        ' cNumeroGiocatoriGlobali.
        Dim ArreyPuntiGiocatori(cNumeroGiocatoriGlobali) As Integer
        Dim ArreyTipoGiocatori(cNumeroGiocatoriGlobali) As String

        Dim UltimoGiocatore As Integer = cArreyGiocatori.Length - 1

        Dim NumGiocatore As Integer

        For Y = 0 To UltimoGiocatore
            NumGiocatore = cArreyGiocatori(Y)
            Dim StatoGioc As String
            StatoGioc = cGiocatore(NumGiocatore).RITORNA_STATO_GIOCATORE

            ' Players in any other state keep score 0, which both selection loops skip, so they
            ' can never be returned.
            If StatoGioc = cGioco Or StatoGioc = cAllIn Or StatoGioc = cVedo Then


                'resgistra la carta che è uscita per il giocatore
                ArreyTipoGiocatori(NumGiocatore) = cGiocatore(NumGiocatore).RITORNA_STRINGA_CARTE_GIOCATORE
                ' The kicker comes from characters 0 and 2 of the card string, the ranks of its
                ' first two cards; the higher of the two values is kept.
                Dim cartcorrent As String = cGiocatore(NumGiocatore).RITORNA_CARTE_GIOCATORE
                Dim SeCartcorrent As String = ""

                SeCartcorrent = cartcorrent.Substring(2, 1)
                cartcorrent = cartcorrent.Substring(0, 1)
                Dim PuntoCarta1, PuntoCarta2, PuntoCartaFinale As Integer

                PuntoCarta1 = RITORNA_NUMERO_DAL_TIPO_DI_CARTA(cartcorrent, True)
                PuntoCarta2 = RITORNA_NUMERO_DAL_TIPO_DI_CARTA(SeCartcorrent, True)

                PuntoCartaFinale = 0
                If PuntoCarta1 >= PuntoCarta2 Then
                    PuntoCartaFinale = PuntoCarta1
                Else
                    PuntoCartaFinale = PuntoCarta2
                End If
                'sa che gioco contenia il giocatore
                Dim CartaGioco As String
                Dim TipoGioco As String
                Dim PuntoSecondoDoppia As Integer

                ' The code's first character is the hand type and the second its rank; for two
                ' pair ("D") and full house ("F") the third character is a second rank.
                CartaGioco = ArreyTipoGiocatori(NumGiocatore).Substring(0, 1)
                TipoGioco = ArreyTipoGiocatori(NumGiocatore).Substring(1, 1)

                PuntoSecondoDoppia = 0
                If CartaGioco = "D" Or CartaGioco = "F" Then
                    Dim PuntoSecondaDoppia As String = ArreyTipoGiocatori(NumGiocatore).Substring(2, 1)
                    PuntoSecondoDoppia = RITORNA_NUMERO_DAL_TIPO_DI_CARTA(PuntoSecondaDoppia, True)
                End If
                'assegna il punteggio al giocatore
                PuntiGiocatoreVincitore = RITORNA_NUMERO_DAL_TIPO_DI_CARTA(CartaGioco, False) * 10000000
                PuntiGiocatoreVincitore += RITORNA_NUMERO_DAL_TIPO_DI_CARTA(TipoGioco, True) * 10000 + PuntoSecondoDoppia * 100 + PuntoCartaFinale

                ArreyPuntiGiocatori(NumGiocatore) = PuntiGiocatoreVincitore

            End If
        Next Y

        'trova il giocatore o i giocatori con il punteggio più alto.
        Dim GiocatoreSingolo, GiocatoreSecondo As String
        Dim MaxPunt, SecPunt As Integer

        GiocatoreSingolo = ""
        GiocatoreSecondo = ""
        MaxPunt = 0
        SecPunt = 0

        ' Seats are compared by index, and seats outside play keep 0 and are passed over. Equal top
        ' scores are joined as seat numbers with no separator, e.g. "25" for seats 2 and 5. A
        ' higher score later replaces the whole string.
        For TerzGiro = 0 To cNumeroGiocatoriGlobali
            If ArreyPuntiGiocatori(TerzGiro) = 0 Then Continue For
            If ArreyPuntiGiocatori(TerzGiro) >= MaxPunt Then
                If ArreyPuntiGiocatori(TerzGiro) = MaxPunt Then
                    GiocatoreSingolo &= TerzGiro
                Else
                    GiocatoreSingolo = TerzGiro
                    MaxPunt = ArreyPuntiGiocatori(TerzGiro)
                End If
            End If
        Next TerzGiro
        For QuartoGiro = 0 To cNumeroGiocatoriGlobali
            ' Second pass: the best score other than MaxPunt, with ties joined the same way as in
            ' the first pass.
            If ArreyPuntiGiocatori(QuartoGiro) = 0 Then Continue For
            If ArreyPuntiGiocatori(QuartoGiro) <> MaxPunt Then
                If ArreyPuntiGiocatori(QuartoGiro) >= SecPunt Then
                    If ArreyPuntiGiocatori(QuartoGiro) = SecPunt Then
                        GiocatoreSecondo &= QuartoGiro
                    Else
                        GiocatoreSecondo = QuartoGiro
                        SecPunt = ArreyPuntiGiocatori(QuartoGiro)
                    End If
                End If
            End If
        Next QuartoGiro
        ' Either result is seat numbers written back to back, or "" when no seat qualifies.
        If TrovaIlSecondo Then Return GiocatoreSecondo
        Return GiocatoreSingolo
    End Function

    Public Sub RIAVVIA_IMPOSTAZIONI_GRAFICHE_FINE_PARTITA()
        ' Writes each listed player's state text to its Giocatore label, using the seat number,
        ' not the list position, to build the control name.
        For X = 0 To cArreyGiocatori.Length - 1
            Dim NumeroGiocatore As Integer = cArreyGiocatori(X)
            CType(Me.Controls("Giocatore" & NumeroGiocatore), Label).Text = cGiocatore(NumeroGiocatore).RITORNA_STATO_GIOCATORE
        Next X
    End Sub


    Public Sub CONTROLLA_CARTE()
        ' Stores a hand code for each listed player, built by RITORNA_NOME_CARTE from every card
        ' in that player's string; TROVA_N_VINCITORE reads these codes back.
        Dim UltimoGiocatore As Integer = cArreyGiocatori.Length - 1
        For X As Integer = 0 To UltimoGiocatore
            Dim NumeroGiocatore As Integer = cArreyGiocatori(X)
            Dim NomeCarta As String = RITORNA_NOME_CARTE(cGiocatore(NumeroGiocatore).RITORNA_CARTE_GIOCATORE)
            cGiocatore(NumeroGiocatore).IMPOSTA_STRINGA_CARTE_GIOCATORE(NomeCarta)
        Next X
    End Sub

    ''' <summary>
    ''' Appends a table card to every player in cArreyGiocatori whatever its state, so each card
    ''' string holds its own cards plus the shared ones and can be scored by itself.
    ''' </summary>
    Public Sub DISTRIBUISCI_CARTA_TAVOLO_A_GIOCATORI(ByVal Carta As String)
        For X As Integer = 0 To cArreyGiocatori.Length - 1
            Dim NumeroGiocatore As Integer = cArreyGiocatori(X)
            cGiocatore(NumeroGiocatore).AGGIUNGI_CARTA(Carta)
        Next X
    End Sub

    ''' <summary>
    ''' Counts players in cArreyGiocatori whose state is cGioco, cVedo, cProntoAGiocare or cAllIn,
    ''' minus one, because the counter starts at the last index rather than the length. With 4
    ''' listed and one folded it returns 2, so 0 means one player is left. On the way it writes the
    ''' state label of each folded or game-over player.
    ''' </summary>
    Public Function CONTA_NUMERO_GIOCATORI_IN_GIOCO() As Integer
        Dim ContatorePass As Integer = cArreyGiocatori.Length - 1

        For X1 = 0 To cArreyGiocatori.Length - 1
            Dim NumeroGiocatore As Integer = cArreyGiocatori(X1)
            Dim StatoGioc As String = cGiocatore(NumeroGiocatore).RITORNA_STATO_GIOCATORE
            If StatoGioc <> cGioco And StatoGioc <> cVedo And StatoGioc <> cProntoAGiocare And StatoGioc <> cAllIn Then
                ContatorePass -= 1
                Select Case cGiocatore(NumeroGiocatore).RITORNA_STATO_GIOCATORE
                    Case cLascio
                        ' A cLascio player is shown with the text cAbbandonato.
                        SCRIVI_STATO_GIOCO_ABBANDONATO(NumeroGiocatore)
                    Case cGameOver
                        SCRIVI_STATO_GIOCO_GAME_OVER(NumeroGiocatore)
                End Select
            End If
        Next X1
        Return ContatorePass
    End Function

    Public Function CONTA_NUMERO_GIOCATORI_IN_GIOCO_FINE_PARTITA() As Integer
        ' Walks every seat, not only cArreyGiocatori, and here cVedo does not count as active.
        ' With 6 seats (cNumeroGiocatoriGlobali = 5) and one out it returns 4 and sets
        ' CNumeroGiocatori to 4.
        Dim ContatorePass As Integer = cNumeroGiocatoriGlobali
        For X1 = 0 To cNumeroGiocatoriGlobali
            Dim StatoGioc As String = cGiocatore(X1).RITORNA_STATO_GIOCATORE
            If StatoGioc <> cGioco And StatoGioc <> cProntoAGiocare And StatoGioc <> cAllIn Then
                ContatorePass -= 1
                Select Case cGiocatore(X1).RITORNA_STATO_GIOCATORE
                    Case cLascio
                        SCRIVI_STATO_GIOCO_ABBANDONATO(X1)
                    Case cGameOver
                        SCRIVI_STATO_GIOCO_GAME_OVER(X1)
                End Select
            End If
        Next X1
        ' CNumeroGiocatori is also the top seat bound of the first loop in
        ' CREA_ARREY_POSIZIONE_GIOCATORI, so this count changes which seats the next order covers.
        CNumeroGiocatori = ContatorePass
        Return ContatorePass
    End Function


    Public Sub SCRIVI_STATO_GIOCO_GAME_OVER(ByVal NGiocatore As Integer)
        CType(Me.Controls("Giocatore" & NGiocatore), Label).Text = cGameOver
    End Sub


    Public Sub SCRIVI_STATO_GIOCO_ABBANDONATO(ByVal NGiocatore As Integer)
        CType(Me.Controls("Giocatore" & NGiocatore), Label).Text = cAbbandonato
    End Sub


    Public Sub SCRIVI_STATO_GIOCO_IN_ATTESA(ByVal NGiocatore As Integer)
        CType(Me.Controls("Giocatore" & NGiocatore), Label).Text = cProntoAGiocare
    End Sub


    ''' <summary>
    ''' Draws one table card, records it in cTavolo at NumeroGiro, shows it, gives it to every
    ''' listed player and returns its code. The image slot is one lower: round 1 fills PICTav0.
    ''' </summary>
    Public Function DISTRIBUISCI_CARTA_SUL_TAVOLO(ByVal NumeroGiro As Integer, ByVal NumeroGiocatori As Integer) As String
        Dim TipoCartaSuTAvolo As String = NuovoMazzo.DAI_CARTA

        cTavolo(NumeroGiro) = TipoCartaSuTAvolo
        CARICA_IMMAGINE_CARTA_SUL_TAVOLO(NumeroGiro, TipoCartaSuTAvolo)
        DISTRIBUISCI_CARTA_TAVOLO_A_GIOCATORI(TipoCartaSuTAvolo)
        Return TipoCartaSuTAvolo
    End Function

    Public Sub CARICA_IMMAGINE_CARTA_SUL_TAVOLO(ByVal NumeroGiro As Integer, ByVal Carta As String)
        ' Rank and suit name the template PictureBox whose image is copied, e.g. card "KC" reads
        ' from "PICKC".
        Dim FiguraCarta As String = Carta.Substring(0, 1)
        Dim SemeCarta As String = Carta.Substring(1, 1)
        Dim ImmaginePresa As Image = CType(Me.Controls("PIC" & FiguraCarta & SemeCarta), PictureBox).Image

        ' Subtraction binds tighter than &, so NumeroGiro 3 builds "PICTav2".
        CType(Me.Controls("PICTav" & NumeroGiro - 1), PictureBox).Image = ImmaginePresa
    End Sub

    ''' <summary>
    ''' Deals one card to each entry of cArreyGiocatori for pass NumeroCarta (1 or 2 from
    ''' NUOVA_MANO). Seat 0 gets the card's face image and any other seat the back image PICRetro,
    ''' in control Carta&lt;seat&gt;G&lt;NumeroCarta&gt;.
    ''' </summary>
    Public Sub DISTRIBUISCI_CARTE(ByVal NumeroGiocatori As Integer, ByVal NGiocatoreMazziere As Integer, ByVal NumeroCarta As Integer)
        Dim CartaDisposizione As String
        Dim ImmaginePresa As Image
        Dim FiguraCarta, SemeCarta As String

        For X As Integer = 0 To cArreyGiocatori.Length - 1
            Dim NGiocatore As Integer = cArreyGiocatori(X)
            ' The card is drawn before the state check, so a game-over entry still takes a card
            ' from the deck and that card is dropped.
            CartaDisposizione = NuovoMazzo.DAI_CARTA
            If cGiocatore(NGiocatore).RITORNA_STATO_GIOCATORE <> cGameOver Then
                cGiocatore(NGiocatore).AGGIUNGI_CARTA(CartaDisposizione)
                If NGiocatore = 0 Then
                    FiguraCarta = CartaDisposizione.Substring(0, 1)
                    SemeCarta = CartaDisposizione.Substring(1, 1)
                    ImmaginePresa = CType(Me.Controls("PIC" & FiguraCarta & SemeCarta), PictureBox).Image
                    CType(Me.Controls("Carta" & NGiocatore & "G" & NumeroCarta), PictureBox).Image = ImmaginePresa
                Else
                    CType(Me.Controls("Carta" & NGiocatore & "G" & NumeroCarta), PictureBox).Image = PICRetro.Image
                End If
            End If
        Next X
    End Sub

    ''' <summary>
    ''' Lays out the seats: seat 0's name and money labels go above Giocatore0, and seats 1 to
    ''' NumeroGiocatori are spread over a half circle of radius 380 pixels centred 15 pixels right
    ''' of Giocatore0, with each seat's labels and two card boxes at fixed offsets from its point.
    ''' </summary>
    Public Sub POSIZIONA_GIOCATORI(ByVal NumeroGiocatori As Integer)
        Dim RaggioDisposizione As Integer = 380
        Dim ArreyPosizioneGiocatori(NumeroGiocatori) As Point
        Dim PuntoPartenza As New Point
        Dim PosizionePartenza As New Point
        Dim Angolo As Double
        Dim AngoloDaPiastrare As Double
        Dim ValoreSin, ValoreCos As Double
        Dim MovimentoY, MovimentoX As Double

        PuntoPartenza.X = Giocatore0.Location.X + 15
        PuntoPartenza.Y = Giocatore0.Location.Y

        ' Seat 0: name label at (X-5, Y-100) from Giocatore0, SoldiG0 50 pixels to its right,
        ' LBLSoldiG0 26 further right and 1 lower.
        PosizionePartenza.X = Giocatore0.Location.X - 5
        PosizionePartenza.Y = Giocatore0.Location.Y - 100

        LBLNomeGiocatore0.Location = PosizionePartenza
        PosizionePartenza.X = PosizionePartenza.X + 50
        CType(Me.Controls("SoldiG" & 0), Label).Location = PosizionePartenza
        PosizionePartenza.Y += 1
        PosizionePartenza.X += 26
        CType(Me.Controls("LBLSoldiG" & 0), Label).Location = PosizionePartenza

        For X As Integer = 1 To NumeroGiocatori
            ' Spreads the seats evenly over 180 degrees with a gap at each end: with 5 seats the
            ' angles are 30, 60, 90, 120 and 150. Cosine puts seat 1 right of centre and the last
            ' seat left, and subtracting the sine moves seats up the screen, so seat 3 here sits
            ' 380 pixels above the centre before the +50 shift.
            AngoloDaPiastrare = 180 / (NumeroGiocatori + 1) * X
            Angolo = PI * (AngoloDaPiastrare) / 180
            ValoreCos = Cos(Angolo)
            MovimentoX = PuntoPartenza.X + (RaggioDisposizione * ValoreCos)
            ArreyPosizioneGiocatori(X).X = CInt(MovimentoX)
            ValoreSin = Sin(Angolo)
            MovimentoY = PuntoPartenza.Y - (RaggioDisposizione * ValoreSin)
            ArreyPosizioneGiocatori(X).Y = CInt(MovimentoY) + 50
            '******inizo posizionameto nomi giocatori e carte
            ArreyPosizioneGiocatori(X).Y += 25
            ' From the seat point P after the +50: state label at (P.X-45, P.Y+25), card 1 at
            ' (P.X-44, P.Y-60), card 2 at (P.X+26, P.Y-60), name at (P.X-49, P.Y-85), SoldiG at
            ' (P.X+36, P.Y-85), LBLSoldiG at (P.X+62, P.Y-83). Each step adjusts the previous
            ' point, so changing one offset moves every control placed after it.
            ArreyPosizioneGiocatori(X).X -= 45
            CType(Me.Controls("Giocatore" & X), Label).Location = ArreyPosizioneGiocatori(X)
            CType(Me.Controls("Giocatore" & X), Label).Text = "Giocatore " & X
            CType(Me.Controls("Giocatore" & X), Label).Visible = True
            ArreyPosizioneGiocatori(X).Y -= 25
            ArreyPosizioneGiocatori(X).X += 45

            ArreyPosizioneGiocatori(X).Y -= 60
            ArreyPosizioneGiocatori(X).X -= 44
            CType(Me.Controls("Carta" & X & "G1"), PictureBox).Location = ArreyPosizioneGiocatori(X)

            CType(Me.Controls("Carta" & X & "G1"), PictureBox).Visible = True
            ArreyPosizioneGiocatori(X).X += 70
            CType(Me.Controls("Carta" & X & "G2"), PictureBox).Location = ArreyPosizioneGiocatori(X)
            CType(Me.Controls("Carta" & X & "G2"), PictureBox).Visible = True

            '*****************************************************************************
            ArreyPosizioneGiocatori(X).Y -= 25
            ArreyPosizioneGiocatori(X).X -= 75
            CType(Me.Controls("LBLNomeGiocatore" & X), Label).Visible = True
            CType(Me.Controls("LBLNomeGiocatore" & X), Label).Text = "Giocatore " & X
            CType(Me.Controls("LBLNomeGiocatore" & X), Label).Location = ArreyPosizioneGiocatori(X)

            ArreyPosizioneGiocatori(X).X += 85

            CType(Me.Controls("SoldiG" & X), Label).Visible = True
            CType(Me.Controls("SoldiG" & X), Label).Location = ArreyPosizioneGiocatori(X)
            ArreyPosizioneGiocatori(X).X += 26
            ArreyPosizioneGiocatori(X).Y += 2

            CType(Me.Controls("LBLSoldiG" & X), Label).Visible = True
            CType(Me.Controls("LBLSoldiG" & X), Label).Location = ArreyPosizioneGiocatori(X)

        Next X
    End Sub
#End Region

#Region "ritorno nome carte totali"
    ''' <summary>
    ''' Builds a hand code, checked in the order four of a kind "P", full house "F", flush "L",
    ''' straight "S", three of a kind "T", two pair "D", pair "C", else "Niente". Ranks are counted
    ''' from 2 up to the ace, so a rank met later is higher, and the pair and trips bookkeeping
    ''' relies on that order.
    ''' </summary>
    Private Function RITORNA_NOME_CARTE(ByVal Carte As String) As String

        Dim LenghtCarta As Integer = Carte.Length
        Dim Arrey(6) As String
        Dim TipoCarta As String = "2,3,4,5,6,7,8,9,D,J,Q,K,A"
        Dim Figure() As String = TipoCarta.Split(",")
        Dim TrovatoDoppia As Boolean = False
        Dim TrovatoDoppiaCoppia, TrovatoTris, TrovatoPoker, TrovatoFull As Boolean
        Dim PrimaCarta, SecondaCarta, Full, Tris, Coppia, Scala, Colore As String
        Dim PosizioneCarteArrey As Integer = -1
        Dim CarteUguali As Integer
        Dim TrovatoCarta As String

        PrimaCarta = ""
        SecondaCarta = ""
        Coppia = ""
        Tris = ""
        Full = ""
        TrovatoDoppiaCoppia = False
        TrovatoTris = False
        TrovatoFull = False
        TrovatoPoker = False
        TrovatoDoppia = False

        For X As Integer = 0 To LenghtCarta - 1 Step 2
            PosizioneCarteArrey += 1
            Arrey(PosizioneCarteArrey) = Carte.Substring(X, 1)
        Next X
        CarteUguali = 0
        TrovatoCarta = ""
        For PosizioneFigure = 0 To 12
            TrovatoCarta = ""
            For PosizioneArrey = 0 To 6
                ' Unfilled slots hold Nothing, which VB compares equal to "", so the scan stops
                ' after the last card read.
                If Arrey(PosizioneArrey) = "" Then Exit For
                If Figure(PosizioneFigure) = Arrey(PosizioneArrey) Then
                    CarteUguali += 1
                    TrovatoCarta = Arrey(PosizioneArrey)
                End If
            Next PosizioneArrey
            Select Case CarteUguali

                ' Pairs keep the two highest: the first sets PrimaCarta, each later one becomes
                ' SecondaCarta, and on a third pair PrimaCarta moves up to the second one. Pairs
                ' of 3, 8 and J end as PrimaCarta 8 and SecondaCarta J, giving "DJ8".
                Case 2 'rilevo doppia
                    If TrovatoDoppia Then
                        Coppia &= TrovatoCarta
                        TrovatoDoppiaCoppia = True
                        SecondaCarta = TrovatoCarta
                        If Coppia.Length = 2 Then
                            PrimaCarta = Coppia.Substring(0, 1)
                        End If
                    Else
                        PrimaCarta = TrovatoCarta
                    End If
                    TrovatoDoppia = True
                Case 3 'rilevo tris
                    ' A second three of a kind is higher, and the first one makes the pair.
                    If TrovatoTris Then
                        PrimaCarta = Tris
                        TrovatoDoppia = True
                    End If
                    TrovatoTris = True
                    Tris = TrovatoCarta
                Case 4 'rilevo poker
                    ' With at most 7 cards only one rank can reach four, so Full holds that rank.
                    TrovatoPoker = True
                    Full = TrovatoCarta
            End Select

            ' Checked after each rank, so the full house flag is set whichever of the pair or the
            ' trips is met first.
            If TrovatoDoppia And TrovatoTris Then TrovatoFull = True

            CarteUguali = 0
        Next PosizioneFigure

        Scala = PRESENZA_SCALA(Carte)
        Colore = PRESENZA_COLORE(Carte)
        If TrovatoPoker Then Return "P" & Full
        ' The code is the three-of-a-kind rank followed by the highest pair rank, e.g. "FKQ".
        If TrovatoFull Then Return "F" & Tris & If(TrovatoDoppiaCoppia, SecondaCarta, PrimaCarta)
        ' Any PRESENZA_COLORE result other than "0" counts as a flush, and its text follows the
        ' "L".
        If Colore <> "0" Then Return "L" & Colore ''non colore
        If Scala <> "" Then Return "S" & Scala
        If TrovatoTris Then Return "T" & Tris
        If TrovatoDoppiaCoppia Then Return "D" & SecondaCarta & PrimaCarta
        If TrovatoDoppia = True Then
            Return "C" & PrimaCarta
        Else : Return "Niente"
        End If
    End Function
#End Region




End Class
End Namespace
