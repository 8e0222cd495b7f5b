' Holds the computer players' decisions and the human player's button and bet-box states for a
' card game. Cards are two-character codes: the first character is read as the rank and the second
' as the suit. Before the board, a computer player plays if either hole card ranks "7" or higher.
' Later, on hand numbers 4 to 6, the first letter of the hand name picks a randomized bet from
' PUNTATA, which reads and updates the shared cPuntata, cRilancio and cRilancioMassimo. The UI
' routines switch buttons as groups for a new hand, the first hand, the player's turn and the
' computer's turn, and AGGIUNGI_NUOVA_CARTA deals the next board card before advancing
' CNumeroDiMano.
Namespace WindowsApplication1
Partial Public Class Form1
    Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' Returns the suit letter ("C", "Q", "P" or "F") of the first suit that reaches five cards, or
    ''' "0" if none does.
    ''' </summary>
    Function PRESENZA_COLORE(ByVal Carte As String) As String


        'PRONDE UNA STRINGA CON TUTTE LE CARTE E VA ALLA RICERCA DI ALMENO
        '5 CARTE DELLO STESSO SEGNO


        Dim CarteSplittate(6) As String
        Dim NumeroCarte As Integer
        Dim Carta As Integer
        Dim NPicche As Integer
        Dim NCuori As Integer
        Dim NQuadri As Integer
        Dim NFiori As Integer
        Dim i As Integer
        NumeroCarte = Carte.Length
        Carta = 0


        ' Steps two characters at a time and keeps the second character of each card, which is its
        ' suit.
        For i = 0 To NumeroCarte - 1 Step 2

            CarteSplittate(Carta) = Carte.Substring(i + 1, 1)
            Carta = Carta + 1
        Next i


        NPicche = 0
        NQuadri = 0
        NCuori = 0
        NFiori = 0

        ' Counts in card order and returns as soon as any count hits 5. For example, suits
        ' C,Q,C,C,P,C,C return "C" at the seventh card.
        For i = 0 To (NumeroCarte / 2) - 1

            Select Case CarteSplittate(i)

                Case "C"
                    NCuori = NCuori + 1
                    If NCuori = 5 Then Return "C"


                Case "Q"
                    NQuadri = NQuadri + 1
                    If NQuadri = 5 Then Return "Q"

                Case "P"
                    NPicche = NPicche + 1
                    If NPicche = 5 Then Return "P"

                Case "F"
                    NFiori = NFiori + 1
                    If NFiori = 5 Then Return "F"


            End Select

        Next i


        Return "0"

    End Function

    ''' <summary>
    ''' Maps a letter to a comparable score. The first mode scores hand-name letters from "R"=16
    ''' down to "N"=0 in steps of 2. The second mode scores rank characters from "A"=13 down to
    ''' "2"=1. Any other letter falls off the end and returns the Integer default 0.
    ''' </summary>
    Private Function RITORNA_NUMERO_DAL_TIPO_DI_CARTA(ByVal TipoCarta As String, ByVal SecondoTentativo As Boolean) As Integer

        If SecondoTentativo = False Then
            Select Case TipoCarta
                Case "R"
                    Return 16
                Case "P"
                    Return 14
                Case "F"
                    Return 12
                Case "L"
                    Return 10
                Case "S"
                    Return 8
                Case "T"
                    Return 6
                Case "D"
                    Return 4
                Case "C"
                    Return 2
                Case "N"
                    Return 0
            End Select
        Else
            ' "D" means something different in each mode: here it scores 9, between "J" and "9",
            ' while in the first mode it scores 4.
            Select Case TipoCarta
                Case "A"
                    Return 13
                Case "K"
                    Return 12
                Case "Q"
                    Return 11
                Case "J"
                    Return 10
                Case "D"
                    Return 9
                Case "9"
                    Return 8
                Case "8"
                    Return 7
                Case "7"
                    Return 6
                Case "6"
                    Return 5
                Case "5"
                    Return 4
                Case "4"
                    Return 3
                Case "3"
                    Return 2
                Case "2"
                    Return 1
            End Select
        End If


    End Function

    ''' <summary>
    ''' Only the player's state decides here: an all-in player stays all-in, and otherwise the
    ''' hole-card test chooses between cGioco and cLascio.
    ''' </summary>
    Private Function DECIDI_COSA_FARE_PRIME_DUE_CARTE(ByVal Carte As String, ByVal NGiocatore As Integer) As String

        Randomize()

        Dim StringaDaEseguire As String = "Errore"

        If cGiocatore(NGiocatore).RITORNA_STATO_GIOCATORE = cAllIn Then Return cAllIn


        If DECIDERE_GIOCARE_PRIME_DUE_CARTE(NGiocatore) = True Then
            StringaDaEseguire = cGioco
        Else

            StringaDaEseguire = cLascio
        End If


        Return StringaDaEseguire

    End Function
    Public Function DECIDERE_GIOCARE_PRIME_DUE_CARTE(ByVal nGiocatore As Integer) As Boolean

        Dim NumeroTipoCarta1 As Integer
        Dim NumeroTipoCarta2 As Integer
        Dim TipoCarta1 As String
        Dim TipoCarta2 As String

        ' The rank characters of the two hole cards sit at offsets 0 and 2 of cCarte.
        TipoCarta1 = cGiocatore(nGiocatore).cCarte.Substring(0, 1)
        TipoCarta2 = cGiocatore(nGiocatore).cCarte.Substring(2, 1)

        'trasformano le carte confrontabili
        CType(Controls("Carte" & nGiocatore), Label).Text = RITORNA_NUMERO_DAL_TIPO_DI_CARTA(TipoCarta1, True)
        ' The two numeric ranks are also shown in the player's "Carte" label, for example "13 5"
        ' for an ace and a six.
        CType(Controls("Carte" & nGiocatore), Label).Text &= " " & RITORNA_NUMERO_DAL_TIPO_DI_CARTA(TipoCarta2, True)

        NumeroTipoCarta1 = RITORNA_NUMERO_DAL_TIPO_DI_CARTA(TipoCarta1, True)
        NumeroTipoCarta2 = RITORNA_NUMERO_DAL_TIPO_DI_CARTA(TipoCarta2, True)

        ' A score above 5 means "7" or higher. "7C2Q" gives 6 and 1 and plays, while "6C6Q" gives
        ' 5 and 5 and folds.
        If NumeroTipoCarta1 > 5 Or NumeroTipoCarta2 > 5 Then Return True 'numeriche alte allora possibile sia una scala  che un full


        Return False

    End Function

    ''' <summary>
    ''' Bets after the board is out. The hand name with the hole cards is compared to the name of
    ''' the rest, and the first letter of the full name picks a PUNTATA table. The result is then
    ''' turned into check, call or raise, fold, or all-in against the shared cPuntata.
    ''' </summary>
    Private Function DECIDI_COSA_FARE_SECONDA_MANO(ByVal Carte As String, ByVal NGiocatore As Integer) As String

        Randomize()

        If cGiocatore(NGiocatore).RITORNA_STATO_GIOCATORE = cAllIn Then Return cAllIn

        ' When SOLO_UN_GIOCATORE_IN_GIOCO returns 0, the player plays without betting logic.
        If SOLO_UN_GIOCATORE_IN_GIOCO() = 0 Then Return cGioco

        Dim Coraggio As Integer
        Dim StringaDaEseguire As String
        Dim StringaCarta1 As String
        Dim StringaCarta2 As String
        Dim NumeroCarta1 As Integer
        Dim NumeroCarta2 As Integer
        Dim PuntataScelta As Integer
        Dim LunghezzaCarte As Integer

        StringaCarta1 = RITORNA_NOME_CARTE(Carte)

        LunghezzaCarte = Carte.Length
        ' Drops the first four characters, which are the two hole cards, so StringaCarta2 names
        ' only the remaining cards.
        Carte = Carte.Substring(4, LunghezzaCarte - 4)
        StringaCarta2 = RITORNA_NOME_CARTE(Carte)
        NumeroCarta1 = 0
        NumeroCarta2 = 0


        ' Both names are ranked from "N"=1 to "P"=8 so they can be compared. A letter outside this
        ' list leaves the value 0.
        Select Case StringaCarta1.Substring(0, 1)
            Case "N"
                NumeroCarta1 = 1
            Case "C"
                NumeroCarta1 = 2
            Case "D"
                NumeroCarta1 = 3
            Case "T"
                NumeroCarta1 = 4
            Case "S"
                NumeroCarta1 = 5
            Case "L"
                NumeroCarta1 = 6
            Case "F"
                NumeroCarta1 = 7
            Case "P"
                NumeroCarta1 = 8
        End Select

        Select Case StringaCarta2.Substring(0, 1)
            Case "N"
                NumeroCarta2 = 1
            Case "C"
                NumeroCarta2 = 2
            Case "D"
                NumeroCarta2 = 3
            Case "T"
                NumeroCarta2 = 4
            Case "S"
                NumeroCarta2 = 5
            Case "L"
                NumeroCarta2 = 6
            Case "F"
                NumeroCarta2 = 7
            Case "P"
                NumeroCarta2 = 8
        End Select

        'Applico la stessa base di giocata


        PuntataScelta = 0

        StringaDaEseguire = "Errore"


        Coraggio = cGiocatore(NGiocatore).cCoraggio


        Select Case CNumeroDiMano

            Case 4

                ' Equal ranks mean the hole cards add no better hand category. The Select below
                ' overwrites this bet whenever the full name starts with C, D, T, S, L, F or P, so
                ' it survives only for "N" or an unmatched letter.
                If NumeroCarta1 = NumeroCarta2 Then

                    PuntataScelta = PUNTATA(0, Coraggio, 70, 1, 100, 2, 200, 1, 300, 1)

                End If


                Select Case StringaCarta1.Substring(0, 1)
                    Case "C"
                        PuntataScelta = PUNTATA(0, Coraggio, 40, 1, 60, 2, 90, 3, 110, 4)
                        ' cRilancioMassimo grows with courage: with Coraggio 30, a pair gives 2 +
                        ' 30 / 10 = 5. The "/" is floating-point division.
                        cGiocatore(NGiocatore).cRilancioMassimo = 2 + Coraggio / 10

                    Case "D"
                        PuntataScelta = PUNTATA(1, Coraggio, 30, 1, 50, 2, 80, 3, 90, 4)
                        cGiocatore(NGiocatore).cRilancioMassimo = 3 + Coraggio / 10

                    Case "T"
                        PuntataScelta = PUNTATA(2, Coraggio, 20, 3, 40, 4, 50, 5, 95, 6)
                        cGiocatore(NGiocatore).cRilancioMassimo = 4 + Coraggio / 10

                    Case "S"
                        PuntataScelta = PUNTATA(3, Coraggio, 10, 1, 30, 2, 50, 3, 60, 5)
                        cGiocatore(NGiocatore).cRilancioMassimo = 5 + Coraggio / 10


                    Case "L"
                        PuntataScelta = PUNTATA(3, Coraggio, 10, 2, 30, 3, 50, 4, 70, 6)
                        cGiocatore(NGiocatore).cRilancioMassimo = 5 + Coraggio / 10


                    Case "F"
                        PuntataScelta = PUNTATA(4, Coraggio, 10, 2, 30, 3, 50, 5, 70, 7)
                        cGiocatore(NGiocatore).cRilancioMassimo = 6 + Coraggio / 10


                    Case "P"
                        PuntataScelta = PUNTATA(6, Coraggio, 5, 3, 20, 4, 40, 6, 60, 8)
                        cGiocatore(NGiocatore).cRilancioMassimo = 15 + Coraggio / 10


                End Select


            Case 5

                ' Hands 5 and 6 use the same tables as hand 4, except the equal-ranks row and the
                ' "C" row, which pass zero for their upper thresholds and values.
                If NumeroCarta1 = NumeroCarta2 Then

                    ' With SogliaC and SogliaD at 0, a courage-adjusted roll of 70 to 99 gives 2,
                    ' and 100 or more gives 0 + 1 = 1.
                    PuntataScelta = PUNTATA(0, Coraggio, 70, 1, 100, 2, 0, 0, 0, 0)

                End If


                Select Case StringaCarta1.Substring(0, 1)
                    Case "C"
                        PuntataScelta = PUNTATA(0, Coraggio, 40, 1, 60, 2, 90, 3, 0, 0)
                        cGiocatore(NGiocatore).cRilancioMassimo = 2 + Coraggio / 10

                    Case "D"
                        PuntataScelta = PUNTATA(1, Coraggio, 30, 1, 50, 2, 80, 3, 90, 4)
                        cGiocatore(NGiocatore).cRilancioMassimo = 3 + Coraggio / 10

                    Case "T"
                        PuntataScelta = PUNTATA(2, Coraggio, 20, 3, 40, 4, 50, 5, 95, 6)
                        cGiocatore(NGiocatore).cRilancioMassimo = 4 + Coraggio / 10

                    Case "S"
                        PuntataScelta = PUNTATA(3, Coraggio, 10, 1, 30, 2, 50, 3, 60, 5)
                        cGiocatore(NGiocatore).cRilancioMassimo = 5 + Coraggio / 10


                    Case "L"
                        PuntataScelta = PUNTATA(3, Coraggio, 10, 2, 30, 3, 50, 4, 70, 6)
                        cGiocatore(NGiocatore).cRilancioMassimo = 5 + Coraggio / 10


                    Case "F"
                        PuntataScelta = PUNTATA(4, Coraggio, 10, 2, 30, 3, 50, 5, 70, 7)
                        cGiocatore(NGiocatore).cRilancioMassimo = 6 + Coraggio / 10


                    Case "P"
                        PuntataScelta = PUNTATA(6, Coraggio, 5, 3, 20, 4, 40, 6, 60, 8)
                        cGiocatore(NGiocatore).cRilancioMassimo = 15 + Coraggio / 10


                End Select


            Case 6

                If NumeroCarta1 = NumeroCarta2 Then

                    PuntataScelta = PUNTATA(0, Coraggio, 70, 1, 100, 2, 0, 0, 0, 0)

                End If


                Select Case StringaCarta1.Substring(0, 1)
                    Case "C"
                        PuntataScelta = PUNTATA(0, Coraggio, 40, 1, 60, 2, 90, 3, 0, 0)
                        cGiocatore(NGiocatore).cRilancioMassimo = 2 + Coraggio / 10

                    Case "D"
                        PuntataScelta = PUNTATA(1, Coraggio, 30, 1, 50, 2, 80, 3, 90, 4)
                        cGiocatore(NGiocatore).cRilancioMassimo = 3 + Coraggio / 10

                    Case "T"
                        PuntataScelta = PUNTATA(2, Coraggio, 20, 3, 40, 4, 50, 5, 95, 6)
                        cGiocatore(NGiocatore).cRilancioMassimo = 4 + Coraggio / 10

                    Case "S"
                        PuntataScelta = PUNTATA(3, Coraggio, 10, 1, 30, 2, 50, 3, 60, 5)
                        cGiocatore(NGiocatore).cRilancioMassimo = 5 + Coraggio / 10


                    Case "L"
                        PuntataScelta = PUNTATA(3, Coraggio, 10, 2, 30, 3, 50, 4, 70, 6)
                        cGiocatore(NGiocatore).cRilancioMassimo = 5 + Coraggio / 10


                    Case "F"
                        PuntataScelta = PUNTATA(4, Coraggio, 10, 2, 30, 3, 50, 5, 70, 7)
                        cGiocatore(NGiocatore).cRilancioMassimo = 6 + Coraggio / 10


                    Case "P"
                        PuntataScelta = PUNTATA(6, Coraggio, 5, 3, 20, 4, 40, 6, 60, 8)
                        cGiocatore(NGiocatore).cRilancioMassimo = 15 + Coraggio / 10


                End Select
        End Select


        ' PuntataScelta is 0 when CNumeroDiMano is outside 4 to 6, when no letter matched, or when
        ' PUNTATA fell through. In all of these the player checks.
        If PuntataScelta = 0 Then Return cVedo

        ' The player bets only with money strictly greater than the bet; equal or less goes
        ' all-in. Only a bet strictly above cPuntata raises, and it updates the shared cPuntata
        ' and cRilancio. A bet equal to cPuntata calls it, and a lower one folds.
        If cGiocatore(NGiocatore).RITORNA_SOLDI_GIOCATORE > PuntataScelta Then

            If PuntataScelta > cPuntata Then

                cRilancio = True
                cPuntata = PuntataScelta
                StringaDaEseguire = cGioco

            ElseIf PuntataScelta = cPuntata Then

                StringaDaEseguire = cGioco

            Else

                StringaDaEseguire = cLascio

            End If

        Else

            StringaDaEseguire = cAllIn

        End If


        Return StringaDaEseguire


    End Function
    ''' <summary>
    ''' Draws 0 to 99, adds Coraggio, and compares the sum with ascending thresholds to choose a
    ''' bet. When the wished bet is at least cPuntata, low rolls keep that wish first. A roll
    ''' landing exactly on a threshold that no Case covers returns the Integer default 0, which the
    ''' caller treats as a check.
    ''' </summary>
    Function PUNTATA(ByVal PuntataCheVorreiFare As Integer, ByVal Coraggio As Integer, ByVal SogliaA As Integer, ByVal ValoreA As Integer, ByVal SogliaB As Integer, ByVal ValoreB As Integer, ByVal SogliaC As Integer, ByVal ValoreC As Integer, ByVal SogliaD As Integer, ByVal ValoreD As Integer) As Integer

        Dim RandomE As System.Random
        Dim Numerocasuale As Integer


        RandomE = New System.Random
        ' Courage shifts the roll upward, so a brave player reaches the higher thresholds and
        ' larger bets more often.
        Numerocasuale = RandomE.Next(0, 100) + Coraggio

        ' Rolls from 60 to 90 fall through this block to the threshold table. For example, with
        ' PUNTATA(3, 20, 10,1,30,2,50,3,60,5) and cPuntata 2, a draw of 45 makes 65, which skips
        ' this block and then returns 5 + 1 = 6.
        If PuntataCheVorreiFare >= cPuntata Then
            Select Case Numerocasuale
                Case Is < 30
                    Return PuntataCheVorreiFare
                Case Is < 60
                    Return ValoreC
                Case Is > 90
                    Return ValoreD

            End Select

        End If

        ' Only when nobody has bet yet and the wish is zero does the player check outright.
        If cPuntata = 0 And PuntataCheVorreiFare = 0 Then Return 0

        'MI da IL VALORE DA PUNTARE LA COMPRAZIONE SERVE A EVITARE POKER PER UNA COPPIA E PUNTATE FOLLI PER UNA STRIGA O FULL CON KICKER BASSO

        Select Case Numerocasuale
            Case Is < SogliaA
                Return ValoreA
            Case Is < SogliaB
                Return ValoreB
            Case Is < SogliaC
                Return ValoreC
            Case Is < SogliaD
                Return ValoreD
            ' A roll exactly equal to SogliaD matches no Case and returns 0.
            Case Is > SogliaD
                Return ValoreD + 1

        End Select

    End Function

    ''' <summary>
    ''' The first character of NGiocatoreVincente is the winner's index. It selects the hand whose
    ''' name letter is tallied, and the whole tally table is then redrawn.
    ''' </summary>
    Private Sub STATISTICHE_PARTITE(ByVal NGiocatoreVincente As String)

        Dim Nome As String

        Nome = cGiocatore(CInt(NGiocatoreVincente.Substring(0, 1))).RITORNA_STRINGA_CARTE_GIOCATORE


        ' Win counts are added only when the string is a single character. Longer strings still
        ' count the hand category of the first player.
        If NGiocatoreVincente.Length = 1 Then cNGiocatoreVincente(CInt(NGiocatoreVincente.Substring(0, 1))) += 1


        Select Case Nome.Substring(0, 1)
            Case "P"
                CNumeroPoker += 1
            Case "F"
                CNumeroFull += 1
            Case "T"
                CNumeroTris += 1
            Case "S"
                CNumeroScala += 1
            Case "D"
                CNumeroDoppiaCoppia += 1
            Case "C"
                CNumeroCoppia += 1
            Case "N"
                CNumeroNiente += 1
            Case "L"
                CNumeroColore += 1
        End Select


        ' Label3 is rebuilt from scratch each time, listing eight category totals and the win
        ' counts of players 0 to 6.
        Label3.Text = "Coppia: " & CNumeroCoppia & vbCrLf
        Label3.Text &= "CNumeroDoppiaCoppia: " & CNumeroDoppiaCoppia & vbCrLf
        Label3.Text &= "CNumeroScala: " & CNumeroScala & vbCrLf
        Label3.Text &= "CNumeroTris: " & CNumeroTris & vbCrLf
        Label3.Text &= "CNumeroFull: " & CNumeroFull & vbCrLf
        Label3.Text &= "CNumeroPoker: " & CNumeroPoker & vbCrLf
        Label3.Text &= "CNumeroColore: " & CNumeroColore & vbCrLf
        Label3.Text &= "CNumeroNiente: " & CNumeroNiente & vbCrLf & vbCrLf
        Label3.Text &= "Giocatore0 " & cNGiocatoreVincente(0) & vbCrLf
        Label3.Text &= "Giocatore1 " & cNGiocatoreVincente(1) & vbCrLf
        Label3.Text &= "Giocatore2 " & cNGiocatoreVincente(2) & vbCrLf
        Label3.Text &= "Giocatore3 " & cNGiocatoreVincente(3) & vbCrLf
        Label3.Text &= "Giocatore4 " & cNGiocatoreVincente(4) & vbCrLf
        Label3.Text &= "Giocatore5 " & cNGiocatoreVincente(5) & vbCrLf
        Label3.Text &= "Giocatore6 " & cNGiocatoreVincente(6) & vbCrLf

    End Sub


    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Until the number of players is chosen PANSfondo covers the table. Being added first puts
        ' it in front on Windows; Mono stacks it behind and restacks only on a change of order.
        PANSfondo.SendToBack()
        PANSfondo.BringToFront()

    End Sub


    ''' <summary>
    ''' Between hands, only the new-hand button is active.
    ''' </summary>
    Public Sub IMPOSTAZIONI_NUOVA_MANO()

        PULSANTE_ABILITATO(CMDNuovaMano)
        PULSANTE_DISABILITATO(CmdVedo)
        PULSANTE_DISABILITATO(CMDGioco)
        PULSANTE_DISABILITATO(CMDLascia)

    End Sub


    Public Sub IMPOSTAZIONI_GIOCO_IN_CORSO_PRIMA_MANO()

        PULSANTE_DISABILITATO(CMDNuovaMano)
        PULSANTE_DISABILITATO(CmdVedo)
        PULSANTE_ABILITATO(CMDGioco)
        PULSANTE_ABILITATO(CMDLascia)

    End Sub

    ''' <summary>
    ''' Enabled buttons are drawn in bold 9-point and disabled ones in regular 7-point, so the font
    ''' shows the state as well as Enabled does.
    ''' </summary>
    Public Sub PULSANTE_ABILITATO(ByVal Pulsante As Button)

        Pulsante.Enabled = True
        Pulsante.Font = New Font("Century Gothic", 9, FontStyle.Bold)

    End Sub
    Public Sub PULSANTE_DISABILITATO(ByVal Pulsante As Button)

        Pulsante.Enabled = False
        Pulsante.Font = New Font("Century Gothic", 7, FontStyle.Regular)

    End Sub

    ''' <summary>
    ''' Check is offered only when the caller allows it. Play and fold are always enabled, and the
    ''' bet box is reset for the turn.
    ''' </summary>
    Public Sub IMPOSTAZIONI_TURNO_GIOCATORE(ByVal PossoVedere As Boolean)

        If PossoVedere = True Then

            PULSANTE_ABILITATO(CmdVedo)

        Else

            PULSANTE_DISABILITATO(CmdVedo)

        End If

        PULSANTE_ABILITATO(CMDGioco)
        PULSANTE_ABILITATO(CMDLascia)
        IMPOSTAZIONE_AUMENTO_PUNTATA()

    End Sub

    Public Sub IMPOSTAZIONE_AUMENTO_PUNTATA()

        ' The box shows at least 1 when nobody has bet yet; cPuntata itself stays as it is, so a
        ' bet of 1 is a raise.
        Dim PuntataMinima As Integer = cPuntata
        If PuntataMinima = 0 Then PuntataMinima = 1 'caso in cui main privilige

        CMDDiminuisciPuntata.Enabled = False
        CMDAumentaPuntata.Enabled = True

        ' The box shows the smaller of that bet and player 0's money. When that amount cannot be
        ' exceeded, increasing is disabled.
        If PuntataMinima < cGiocatore(0).RITORNA_SOLDI_GIOCATORE Then

            TXTPuntata.Text = PuntataMinima

        Else

            TXTPuntata.Text = cGiocatore(0).RITORNA_SOLDI_GIOCATORE
            CMDAumentaPuntata.Enabled = False

        End If


        ' During a re-raise turn, the box holds exactly the amount still owed to the pot and
        ' cannot be changed. This overrides the value set above.
        If cTurnoRilancio = True Then

            TXTPuntata.Text = CDifferenzaDaAggiungereNelPiatto
            PULSANTE_DISABILITATO(CMDDiminuisciPuntata)
            PULSANTE_DISABILITATO(CMDAumentaPuntata)

        End If


    End Sub

    ''' <summary>
    ''' Locks all controls while a computer player acts. The bet box is disabled in both cases, but
    ''' its text is cleared only when AzzeraPuntata is True.
    ''' </summary>
    Public Sub IMPOSTAZIONI_TEMPORIZZAZIONE_TURNO_PC(ByVal AzzeraPuntata As Boolean)

        PULSANTE_DISABILITATO(CMDNuovaMano)
        PULSANTE_DISABILITATO(CmdVedo)
        PULSANTE_DISABILITATO(CMDGioco)
        PULSANTE_DISABILITATO(CMDLascia)

        PULSANTE_DISABILITATO(CMDDiminuisciPuntata)
        PULSANTE_DISABILITATO(CMDAumentaPuntata)


        If AzzeraPuntata = True Then TXTPuntata.Text = ""
        TXTPuntata.Enabled = False

    End Sub

    ''' <summary>
    ''' Sets the fonts directly rather than calling PULSANTE_DISABILITATO. As a result, CmdVedo,
    ''' CMDGioco and CMDLascia stay disabled but keep the bold 9-point look, and only CMDNuovaMano
    ''' shrinks.
    ''' </summary>
    Public Sub IMPOSTAZIONI_GIOCO_ABBANDONATO()


        CMDNuovaMano.Enabled = False
        CMDNuovaMano.Font = New Font("Century Gothic", 7, FontStyle.Regular)

        CmdVedo.Enabled = False
        CmdVedo.Font = New Font("Century Gothic", 9, FontStyle.Bold)

        CMDGioco.Enabled = False
        CMDGioco.Font = New Font("Century Gothic", 9, FontStyle.Bold)

        CMDLascia.Enabled = False
        CMDLascia.Font = New Font("Century Gothic", 9, FontStyle.Bold)

    End Sub

    Public Sub PULISCI_CARTE_TAVOLO()

        Dim indice As Integer

        ' Looks up PICTav0 to PICTav4 by name in the form's own Controls collection. Refresh
        ' repaints each box at once instead of waiting for the next paint.
        For indice = 0 To 4

            'Cancella immaginii al tavolo
            CType(Controls("PICTav" & indice), PictureBox).Image = Nothing
            ' visibile carte tavolo
            CType(Controls("PICTav" & indice), PictureBox).Refresh()


        Next


    End Sub

    Public Sub AGGIUNGI_NUOVA_CARTA()


        ' Dealing and CONTROLLA_CARTE both see the current CNumeroDiMano, and only afterwards does
        ' the hand number advance. Reordering these calls would deal and check against the next
        ' hand's number.
        DISTRIBUISCI_CARTA_SUL_TAVOLO(CNumeroDiMano, CNumeroGiocatori)

        CONTROLLA_CARTE()
        CNumeroDiMano += 1


    End Sub


End Class
End Namespace
