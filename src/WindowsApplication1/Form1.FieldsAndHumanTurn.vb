' Runs a card game for one human against computer seats: cGiocatore holds up to seven players with
' seat 0 the human, and cArreyGiocatori lists seat numbers in turn order. A hand moves through
' stages 3 to 6 in CNumeroDiMano, and each bet goes both to the pot and to the player's slot at
' index stage minus three. The human's buttons reach GESTISCI_PULSANTI_GIOCATORE, which records
' the decision, may raise cPuntata and starts timers; the TimerRilancio tick RILANCIO then walks
' the turn order making each live seat match, pausing for the human, and afterwards turns the next
' card or ends the hand. GESTISCI_PIATTO_VINCITORE2 pays the pot out, capping an all-in winner
' with RITORNA_SOLDI_VINCITORE_IN_ALL_IN.
Namespace WindowsApplication1
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Public NuovoMazzo As New Mazzo
    Public CNumeroGiocatori As Integer = 6
    ''' <summary>
    ''' Loops over seats run 0 To this value inclusive, so choosing N in SCEGLI_QUANTI_GIOCATORI
    ''' visits N + 1 seats, seat 0 included; the initial 6 covers all seven entries of cGiocatore.
    ''' </summary>
    Public cNumeroGiocatoriGlobali As Integer = CNumeroGiocatori
    Public cTavolo(5) As String
    Public cMazziere As Integer = 0
    ''' <summary>
    ''' Hand stage: stage 3 plays with the cPiccoloBuio amount and TimerPrimeDueCarte, stages 4 and
    ''' 5 end their round by turning a card with GIRA_CARTA_SINGOLA, and stage 6 ends the hand
    ''' through FINE_PARTITA. Minus three it gives each player's per-stage bet slot, 0 to 3.
    ''' </summary>
    Public CNumeroDiMano As Integer = 4
    Public cNGiocatoreVincente(6) As Integer
    Public CGiocatoreVincente As Integer = 0
    Public CNumeroNiente As Integer = 0
    Public CNumeroCoppia As Integer = 0
    Public CNumeroDoppiaCoppia As Integer = 0
    Public CNumeroTris As Integer = 0
    Public CNumeroFull As Integer = 0
    Public CNumeroScala As Integer = 0
    Public CNumeroColore As Integer = 0
    Public CNumeroPoker As Integer = 0
    Public Soldi_Iniziali As Integer = 25
    ''' <summary>
    ''' Seats 0 to 6, with seat 0 acting through the human's buttons. Control names are built from
    ''' the seat number, as in Giocatore2 or Carta2G1, so every seat in play needs matching controls
    ''' on the form.
    ''' </summary>
    Public cGiocatore(6) As ClasseGIOCATORE
    Public cPiccoloBuio As Integer = 1
    Public cPiatto As New ClassePIATTO
    ''' <summary>
    ''' Statuses are plain strings compared by value against these fields, and the same text is
    ''' shown in labels, so editing one changes both the display and every check using it; cGioco,
    ''' cLascio and cVedo also serve as the button codes passed to GESTISCI_PULSANTI_GIOCATORE.
    ''' </summary>
    Public cProntoAGiocare As String = "In attesa di giocare"
    Public cGameOver As String = "Game Over"
    Public cLascio As String = "Lascio"
    Public cSTRPiccoloBuio As String = "Piccolo Buio"
    Public cGioco As String = "Gioco "
    Public cFish As String = " fish"
    Public cAbbandonato As String = "Abbandonato"
    Public cVedo As String = "Vedo"
    Public cAllIn As String = "All in"

    Public cSecondaCarta_PrimoGiro As Boolean = True
    ''' <summary>
    ''' Amount each seat must have in for the current stage; a human bet above it becomes the new
    ''' value, Vedo sets it to 0, and it is the lowest value the minus button allows.
    ''' </summary>
    Public cPuntata As Integer = 0
    Public cPuntataGiocatore As Integer = 0
    ''' <summary>
    ''' A position in cArreyGiocatori, not a seat number; RILANCIO ends its walk when ciRilancio
    ''' reaches it.
    ''' </summary>
    Public cNGiocatoreRilancio As Integer = 0
    Public cRilancio As Boolean = False
    ''' <summary>
    ''' Position in cArreyGiocatori that RILANCIO handles on its next tick; it only grows, by one
    ''' per tick.
    ''' </summary>
    Public ciRilancio As Integer = 0
    Public cRilancioGlobale As Boolean = False
    ''' <summary>
    ''' Seat numbers in turn order, resized to N + 1 entries by SCEGLI_QUANTI_GIOCATORI and rotated
    ''' one place by FAI_SCALARE_ARREY_GIOCATORI.
    ''' </summary>
    Public cArreyGiocatori(0) As Integer
    Public cNGiocatoreTurno As Integer = 0
    Public cFine_Turno As Boolean = False
    Public cFine_TurnoUMANO As Boolean = False
    ''' <summary>
    ''' Set by the first RILANCIO tick; while true the human's buttons only call or fold the
    ''' outstanding amount.
    ''' </summary>
    Public cTurnoRilancio As Boolean = False
    Public cUltimoMazziere As Integer = 0
    Private cSoldiNonDati As Integer = 0
    Private cPercentuale As Integer = 5
    Private cModificocRilancio As Integer = 0
    ''' <summary>
    ''' Hand-off from RILANCIO to the human's call: RILANCIO computes the amount in a local of the
    ''' same name and copies it here through Me before stopping its timer.
    ''' </summary>
    Public CDifferenzaDaAggiungereNelPiatto As Integer = 0
    ''' <summary>
    ''' Upper bound in milliseconds for RILANCIO's random tick interval; Random.Next excludes it, so
    ''' intervals run from 250 to 499.
    ''' </summary>
    Private TempoMassimo As Integer = 500
    Private cNPartite As Integer = 0

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Each character of TROVA_N_VINCITORE's result is read as one seat number, so "03" means seats
    ''' 0 and 3. The False result decides who is paid; the True result is read only when that single
    ''' winner is all in, to share what is left after his capped share.
    ''' </summary>
    Public Sub GESTISCI_PIATTO_VINCITORE2()
        Dim cVincitore1 As String = TROVA_N_VINCITORE(False)
        Dim cVincitore2 As String = TROVA_N_VINCITORE(True)
        Label1.Text = cVincitore1
        Label1.Text += vbCrLf & cVincitore2
        Dim i As Integer = 0
        Try
            ' Empty text gives zero winners, which reaches the division in the Else branch and
            ' throws DivideByZeroException, and a character that is not a digit fails the
            ' conversion; in both cases the empty Catch ends the method, keeping whatever was
            ' credited before.
            Dim numero_giocatori_vincitore As Integer = cVincitore1.Length
            Dim NumeriVincitori(numero_giocatori_vincitore - 1) As Integer
            For i = 0 To numero_giocatori_vincitore - 1
                NumeriVincitori(i) = CType(cVincitore1.Substring(i, 1), Integer)
            Next
            Dim Fish_da_ridare_a_ognuno As Integer
            Dim Fish_da_ridare_a_Vincitore_Normale As Integer
            ' Both amounts start as the whole pot: the first becomes the all-in share or a split,
            ' the second what remains for the other winners.
            Fish_da_ridare_a_ognuno = cPiatto.RITORNA_VALORE_PIATTO
            Fish_da_ridare_a_Vincitore_Normale = cPiatto.RITORNA_VALORE_PIATTO
            If numero_giocatori_vincitore = 1 Then
                If cGiocatore(NumeriVincitori(0)).RITORNA_STATO_GIOCATORE = cAllIn Then
                    Fish_da_ridare_a_ognuno = RITORNA_SOLDI_VINCITORE_IN_ALL_IN(NumeriVincitori(0))
                    cGiocatore(NumeriVincitori(0)).VINCI_SOLDI(Fish_da_ridare_a_ognuno)
                    LBLDecisioneGiocatore.Text = "Vince " & Fish_da_ridare_a_ognuno & " fish il giocatore " & NumeriVincitori(0) & vbCrLf
                    REFRESH_SOLDI_GIOCATORE(NumeriVincitori(0))
                    ' E.g. a pot of 30 with an all-in share of 12 leaves 18 for the winners listed
                    ' in cVincitore2.
                    Fish_da_ridare_a_Vincitore_Normale = Fish_da_ridare_a_Vincitore_Normale - Fish_da_ridare_a_ognuno

                    ''adesso devo assegnare i soldi al vincitore normale, che può essere o un singolo oppure N giocatori uguali, da indicare in cVincitore2
                    If cVincitore2.Length = 1 Then
                        ' The one-character string is converted implicitly to the seat number used
                        ' as index.
                        cGiocatore(cVincitore2).VINCI_SOLDI(Fish_da_ridare_a_Vincitore_Normale)
                        LBLDecisioneGiocatore.Text += "Vince " & Fish_da_ridare_a_Vincitore_Normale & " fish il giocatore " & CType(cVincitore2, Integer) & vbCrLf
                        REFRESH_SOLDI_GIOCATORE(CType(cVincitore2, Integer))
                    Else
                        ' An empty cVincitore2 divides by zero below, so the empty Catch ends the
                        ' method before cGiocatoreVincitoreAllIn is set.
                        numero_giocatori_vincitore = cVincitore2.Length
                        ReDim NumeriVincitori(0 To numero_giocatori_vincitore - 1)
                        Dim m As Integer
                        For m = 0 To numero_giocatori_vincitore - 1
                            NumeriVincitori(m) = CType(cVincitore2.Substring(m, 1), Integer)
                        Next
                        ' Integer division: 25 over 2 gives 12 each, and what is left over is
                        ' carried to the next pot by CONTROLLA_SOLDI.
                        Fish_da_ridare_a_ognuno = Fish_da_ridare_a_Vincitore_Normale \ numero_giocatori_vincitore
                        For m = 0 To numero_giocatori_vincitore - 1
                            cGiocatore(NumeriVincitori(m)).VINCI_SOLDI(Fish_da_ridare_a_ognuno)
                            LBLDecisioneGiocatore.Text += "Vince " & Fish_da_ridare_a_ognuno & " fish il giocatore " & NumeriVincitori(m) & vbCrLf
                            REFRESH_SOLDI_GIOCATORE(NumeriVincitori(m))
                        Next
                    End If
                    cGiocatoreVincitoreAllIn = True
                    ' Leaving here keeps the single-winner payout below from crediting the pot a
                    ' second time.
                    Exit Sub
                End If

                LBLDecisioneGiocatore.Text = "Vince " & Fish_da_ridare_a_ognuno & " fish il giocatore " & NumeriVincitori(0) & vbCrLf
                cGiocatore(NumeriVincitori(0)).VINCI_SOLDI(Fish_da_ridare_a_ognuno)
                REFRESH_SOLDI_GIOCATORE(NumeriVincitori(0))
            Else
                LBLDecisioneGiocatore.Text = ""
                ' Same integer division: 25 over 2 gives 12 to each.
                Fish_da_ridare_a_ognuno = Fish_da_ridare_a_ognuno \ numero_giocatori_vincitore
                For i = 0 To numero_giocatori_vincitore - 1
                    cGiocatore(NumeriVincitori(i)).VINCI_SOLDI(Fish_da_ridare_a_ognuno)
                    LBLDecisioneGiocatore.Text += "Vince " & Fish_da_ridare_a_ognuno & " fish il giocatore " & NumeriVincitori(i) & vbCrLf
                    REFRESH_SOLDI_GIOCATORE(NumeriVincitori(i))
                Next
            End If
        Catch
        End Try

    End Sub
    ''' <summary>
    ''' For each seat in turn order other than the all-in winner, whatever its status, gives back
    ''' the part of its four-stage stake above the winner's. E.g. a seat that put in 20 against a
    ''' winner's 12 gets 8 back; a seat at or below 12 gets nothing.
    ''' </summary>
    Public Sub RIDAI_SOLDI_GIOCATORI_NON_IN_ALL_IN(ByVal Soldi_giocati_da_all_in_vincitore As Integer, ByVal nGIOCATOREALLIN As Integer)
        LBLDecisioneGiocatore.Text = ""
        Dim i, nGiocatori, Soldi_Portati, Soldi_da_ridare As Integer
        For i = 0 To cArreyGiocatori.Length - 1
            nGiocatori = cArreyGiocatori(i)
            If nGiocatori <> nGIOCATOREALLIN Then
                Soldi_Portati = cGiocatore(nGiocatori).RITORNA_PUNTATE_COMPLESSIVE
                If Soldi_giocati_da_all_in_vincitore < Soldi_Portati Then
                    Soldi_da_ridare = Soldi_Portati - Soldi_giocati_da_all_in_vincitore
                    cGiocatore(nGiocatori).VINCI_SOLDI(Soldi_da_ridare)
                    REFRESH_SOLDI_PIATTO()
                    REFRESH_SOLDI_GIOCATORE(nGiocatori)
                    LBLDecisioneGiocatore.Text += "Vengono Ridati " & Soldi_da_ridare & " al giocatore " & nGiocatori & vbCrLf
                End If
            End If
        Next

    End Sub
    ''' <summary>
    ''' Shows the cards of each seat in turn order that is neither out of the game nor folded; the
    ''' empty cLascio case keeps folded hands hidden. The names from RITORNA_NOME_CARTE are expanded
    ''' by RITORNA_NOME_COMPLETO_DA_SIGLA before going into the seat's label.
    ''' </summary>
    Public Sub STAMPA_RISULTATO_GIOCATORI()
        Dim n_Giocatore, cNumeroGiocatore As Integer
        Dim StatoGiocatore, stringa_carte As String
        For n_Giocatore = 0 To cArreyGiocatori.Length - 1
            cNumeroGiocatore = cArreyGiocatori(n_Giocatore)
            StatoGiocatore = cGiocatore(cNumeroGiocatore).RITORNA_STATO_GIOCATORE
            If StatoGiocatore <> cGameOver Then
                stringa_carte = RITORNA_NOME_CARTE(cGiocatore(cNumeroGiocatore).RITORNA_CARTE_GIOCATORE)
                Select Case StatoGiocatore
                    Case cLascio
                    Case Else
                        VISUALIZZA_CARTA_GIOCATORE(cGiocatore(cNumeroGiocatore).RITORNA_CARTE_GIOCATORE, cNumeroGiocatore)

                        stringa_carte = RITORNA_NOME_COMPLETO_DA_SIGLA(stringa_carte)
                        CType(Me.Controls("Giocatore" & cNumeroGiocatore), Label).Text = stringa_carte
                End Select
            End If
        Next

    End Sub

    'serve a scalare la matrice tavolo di una posizione e mettere il mazziere in fondo
    Public Sub FAI_SCALARE_ARREY_GIOCATORI()
        ' Rotation left by one: order 2, 0, 1 becomes 0, 1, 2, the old first entry moving to the
        ' end. With a single entry, reading index 1 throws and the Catch announces that remaining
        ' seat instead.
        Dim cTavoloNuovo(0 To cArreyGiocatori.Length - 1) As Integer
        Dim i As Integer
        Try
            'l'imposto così perchè se lo faccio con un ciclo 
            'poi mi cambia il mazziere visualizzato
            cTavoloNuovo(0) = cArreyGiocatori(1)
            For i = 1 To cArreyGiocatori.Length - 2
                cTavoloNuovo(i) = cArreyGiocatori(i + 1)
            Next
            cTavoloNuovo(cArreyGiocatori.Length - 1) = cArreyGiocatori(0)
            cArreyGiocatori = cTavoloNuovo
        Catch ex As Exception
            LBLDecisioneGiocatore.Text = "Il giocatore " & cArreyGiocatori(0) & " lascia in mutande gli avversari"
        End Try

    End Sub

    ''' <summary>
    ''' Each card is two characters, and the pair names a PictureBox, PIC followed by those
    ''' characters, whose image is copied to the seat's first or second card box. The string needs
    ''' at least four characters, and every control must sit directly on the form, since
    ''' Me.Controls(name) searches only the form's own collection and returns Nothing when the name
    ''' is absent.
    ''' </summary>
    Public Sub VISUALIZZA_CARTA_GIOCATORE(ByVal carta As String, ByVal i As Integer)
        Dim temp As String
        Dim np, sp As String
        Dim img As Image
        temp = carta.Substring(0, 1)
        sp = carta.Substring(1, 1)
        img = CType(Me.Controls("PIC" & temp & sp), PictureBox).Image
        CType(Me.Controls("Carta" & i & "G1"), PictureBox).Image = img
        np = carta.Substring(2, 1)
        sp = carta.Substring(3, 1)
        img = CType(Me.Controls("PIC" & np & sp), PictureBox).Image
        CType(Me.Controls("Carta" & i & "G2"), PictureBox).Image = img
    End Sub
    ''' <summary>
    ''' Handles a human decision in two modes: before RILANCIO has run, a bet, fold or Vedo for the
    ''' current stage; once cTurnoRilancio is set, only a call or fold of the amount RILANCIO left
    ''' in CDifferenzaDaAggiungereNelPiatto. cFine_TurnoUMANO is raised when cFine_Turno shows the
    ''' round ended with the human's action.
    ''' </summary>
    Public Sub GESTISCI_PULSANTI_GIOCATORE(ByVal PulsanteGioca As String)
        cFine_TurnoUMANO = False
        ' Incremented first, so the raiser position taken below as cNGiocatoreTurno - 1 is the
        ' turn just played.
        cNGiocatoreTurno += 1
        If cTurnoRilancio = False Then
            Dim Puntata As Integer
            'Gioca
            Select Case PulsanteGioca
                Case cGioco
                    'Gioca
                    'switch delle ufnzioni giocatore
                    If CNumeroDiMano = 3 Then
                        GESTISCI_DECISIONE_GIOCATORE(0, cGioco, cPiccoloBuio)
                        If cFine_Turno = True Then
                            cFine_TurnoUMANO = True
                        End If
                        TimerPrimeDueCarte.Start()
                        Exit Sub
                    Else
                        Try
                            ' Text that is empty or not a number counts as a bet of 0.
                            Puntata = CType(TXTPuntata.Text, Integer)
                        Catch ex As Exception
                            Puntata = 0
                        End Try
                        Select Case CNumeroDiMano
                            Case 4, 5, 6
                                GESTISCI_DECISIONE_GIOCATORE(0, cGioco, Puntata)
                                ' E.g. with cPuntata at 2, typing 5 makes 5 the amount to match
                                ' and marks this turn as the raiser; typing 2 or less raises
                                ' nothing.
                                If Puntata > cPuntata Then
                                    cRilancio = True
                                    cPuntata = Puntata
                                    cRilancioGlobale = True
                                    If cRilancio = True Then
                                        cNGiocatoreRilancio = cNGiocatoreTurno - 1
                                        cRilancioGlobale = True
                                    End If
                                End If
                                ' The timer starts before cFine_Turno is checked; either way
                                ' cFine_Turno is cleared for the next decision.
                                TimerCartaSingola.Start()
                                If cFine_Turno = True Then
                                    cFine_TurnoUMANO = True
                                    cFine_Turno = False

                                Else
                                    cFine_Turno = False

                                End If
                        End Select
                    End If

                Case cLascio
                    ' se il tizio lascia ha rogne, è detto da 
                    'imposta stato
                    IMPOSTAZIONI_GIOCO_ABBANDONATO()
                    'Lascia
                    If CNumeroDiMano = 3 Then
                        GESTISCI_DECISIONE_GIOCATORE(0, cLascio, cPiccoloBuio)
                        TimerPrimeDueCarte.Start()
                        If cFine_Turno = True Then
                            ' At stage 3 a round finished by this fold moves straight on through
                            ' PASSA_A_PRIMA_CARTA.
                            PASSA_A_PRIMA_CARTA()
                        End If
                        cFine_Turno = False
                    Else
                        GESTISCI_DECISIONE_GIOCATORE(0, cLascio, cPiccoloBuio)
                        TimerCartaSingola.Start()
                        If cFine_Turno = True Then
                            ' As after his bet, the next tick ends the round, so the seats before
                            ' him still match a raise made in it before a card is turned.
                            cFine_TurnoUMANO = True
                        End If
                        cFine_Turno = False
                    End If
                Case cVedo
                    cPuntata = 0
                    GESTISCI_DECISIONE_GIOCATORE(0, cVedo, 0)
                    'Vedo
                    If cFine_Turno = True Then
                        ' Below stage 6 a finished round turns the next card at once; at stage 6
                        ' only the flag is raised, as RILANCIO ends the hand there instead of
                        ' turning a card.
                        If CNumeroDiMano <> 6 Then
                            GIRA_CARTA_SINGOLA()
                        Else
                            cFine_TurnoUMANO = True
                        End If
                    End If
                    TimerCartaSingola.Start()

                    cFine_Turno = False
            End Select
        Else
            Select Case PulsanteGioca
                Case cGioco
                    ' This uses the amount RILANCIO stored in the field just before stopping
                    ' TimerRilancio, and restarting the timer resumes the walk at the next seat.
                    ' Short of it, the human goes all in with what he has, as RILANCIO does.
                    If CDifferenzaDaAggiungereNelPiatto > cGiocatore(0).RITORNA_SOLDI_GIOCATORE Then
                        CDifferenzaDaAggiungereNelPiatto = cGiocatore(0).RITORNA_SOLDI_GIOCATORE
                        cGiocatore(0).IMPOSTA_STATO_GIOCATORE(cAllIn)
                    End If
                    cGiocatore(0).SCALA_SOLDI(CDifferenzaDaAggiungereNelPiatto)
                    ' Adding the paid amount to this stage's slot makes
                    ' RITORNA_PUNTATE_COMPLESSIVE and the all-in share count what was actually
                    ' paid.
                    cGiocatore(0).IMPOSTA_PUNTATA(CNumeroDiMano - 3, cGiocatore(0).RITORNA_PUNTATA(CNumeroDiMano - 3) + CDifferenzaDaAggiungereNelPiatto)
                    cPiatto.AGGIUNGI_SOLDI(CDifferenzaDaAggiungereNelPiatto)
                    REFRESH_SOLDI_PIATTO()
                    CType(Me.Controls("Giocatore" & 0), Label).Text = "Vengo a vedere:" & CDifferenzaDaAggiungereNelPiatto & " fish."
                    REFRESH_SOLDI_GIOCATORE(0)

                    TimerRilancio.Start()
                ' A fold here changes only status and label; the first-mode fold also calls
                ' IMPOSTAZIONI_GIOCO_ABBANDONATO.
                Case cLascio
                    CType(Me.Controls("Giocatore" & 0), Label).Text = cLascio
                    cGiocatore(0).IMPOSTA_STATO_GIOCATORE(cLascio)
                    TimerRilancio.Start()
            End Select
        End If
        ' Each button handler calls this with False before entering; the stage-3 Gioco path leaves
        ' through Exit Sub and does not reach this call.
        IMPOSTAZIONI_TEMPORIZZAZIONE_TURNO_PC(True)
    End Sub
    ''' <summary>
    ''' Each button first calls IMPOSTAZIONI_TEMPORIZZAZIONE_TURNO_PC(False), then passes its status
    ''' text as the button code.
    ''' </summary>
    Private Sub CMDGioco_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CMDGioco.Click
        IMPOSTAZIONI_TEMPORIZZAZIONE_TURNO_PC(False)
        GESTISCI_PULSANTI_GIOCATORE(cGioco)
    End Sub

    Private Sub CMDLascia_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CMDLascia.Click
        IMPOSTAZIONI_TEMPORIZZAZIONE_TURNO_PC(False)
        GESTISCI_PULSANTI_GIOCATORE(cLascio)
    End Sub

    Private Sub CmdVedo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdVedo.Click
        cPuntata = 0
        IMPOSTAZIONI_TEMPORIZZAZIONE_TURNO_PC(False)
        GESTISCI_PULSANTI_GIOCATORE(cVedo)
    End Sub

    ''' <summary>
    ''' Each tick handles one position of the turn order: a seat in Gioco or Vedo owes cPuntata
    ''' minus what it already bet this stage, a computer seat folds when that exceeds its
    ''' cRilancioMassimo and otherwise pays, going all in when short, and the human's seat pauses
    ''' the timer for a button. Then either the walk ends and the stage advances, or ciRilancio
    ''' moves on.
    ''' </summary>
    Private Sub RILANCIO(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerRilancio.Tick
        ' -> In caso di ciclo completo avvia il ciclo per dare le carte (Parte automaticamente dal secondo giocatore)
        'cFish_Giocatore_Annunciante deve essere = cPuntata
        'cFish_Giocatore = differenza tra fish_in piatto e fish_da_aggiungere
        cTurnoRilancio = True
        Dim nNGiocatoreRilancio As Integer
        nNGiocatoreRilancio = cArreyGiocatori(ciRilancio)

        ' Folded, all-in, out and waiting seats do nothing, yet their positions still count toward
        ' reaching the raiser.
        Select Case cGiocatore(nNGiocatoreRilancio).RITORNA_STATO_GIOCATORE
            Case cGioco, cVedo
                Dim i As Integer = cGiocatore(nNGiocatoreRilancio).RITORNA_PUNTATA_GIOCATORE_SPECIFICA(CNumeroDiMano - 3)
                ' E.g. cPuntata 8 with 3 already put in this stage leaves 5 to pay.
                Dim CDifferenzaDaAggiungereNelPiatto As Integer = cPuntata - i
                Dim soldi_giocatore_in_esame As Integer
                soldi_giocatore_in_esame = cGiocatore(nNGiocatoreRilancio).RITORNA_SOLDI_GIOCATORE
                ' Seat 0 is the human, so the timer stops and the walk waits for a button,
                ' skipping the random delay. Owing nothing, at his own raise, he is not asked,
                ' since the walk may end at his seat and go on without him.
                If nNGiocatoreRilancio = 0 And CDifferenzaDaAggiungereNelPiatto > 0 Then
                    'umano
                    Me.CDifferenzaDaAggiungereNelPiatto = CDifferenzaDaAggiungereNelPiatto
                    LBLDecisioneGiocatore.Text = "è il tuo turno" & vbCrLf & "decidi se andare a vedere ... "
                    IMPOSTAZIONI_TURNO_GIOCATORE(False)
                    TimerRilancio.Stop()
                    GoTo SaltaAttesa
                ElseIf nNGiocatoreRilancio <> 0 Then
                    ' E.g. owing 5 with cRilancioMassimo 4, the seat folds and its two cards are
                    ' shown as backs.
                    If CDifferenzaDaAggiungereNelPiatto > cGiocatore(nNGiocatoreRilancio).cRilancioMassimo Then
                        CType(Me.Controls("Giocatore" & nNGiocatoreRilancio), Label).Text = cLascio
                        cGiocatore(nNGiocatoreRilancio).IMPOSTA_STATO_GIOCATORE(cLascio)
                        CType(Me.Controls("Carta" & nNGiocatoreRilancio & "G" & 1), PictureBox).Image = PICRetroA.Image
                        CType(Me.Controls("Carta" & nNGiocatoreRilancio & "G" & 2), PictureBox).Image = PICRetroA.Image
                    Else
                        If soldi_giocatore_in_esame >= CDifferenzaDaAggiungereNelPiatto Then
                            cGiocatore(nNGiocatoreRilancio).SCALA_SOLDI(CDifferenzaDaAggiungereNelPiatto)
                            cPiatto.AGGIUNGI_SOLDI(CDifferenzaDaAggiungereNelPiatto)
                            REFRESH_SOLDI_PIATTO()
                            CType(Me.Controls("Giocatore" & nNGiocatoreRilancio), Label).Text = "Vengo a vedere:" & CDifferenzaDaAggiungereNelPiatto & " fish."
                            REFRESH_SOLDI_GIOCATORE(nNGiocatoreRilancio)
                            cGiocatore(nNGiocatoreRilancio).IMPOSTA_PUNTATA(CNumeroDiMano - 3, cGiocatore(nNGiocatoreRilancio).RITORNA_PUNTATA(CNumeroDiMano - 3) + CDifferenzaDaAggiungereNelPiatto)
                        Else
                            ' Short of the amount, the seat pays all it holds: owing 5 with 3
                            ' left, it pays 3 and goes all in, so its balance ends at exactly 0.
                            cGiocatore(nNGiocatoreRilancio).SCALA_SOLDI(soldi_giocatore_in_esame)
                            cGiocatore(nNGiocatoreRilancio).IMPOSTA_STATO_GIOCATORE(cAllIn)
                            cPiatto.AGGIUNGI_SOLDI(soldi_giocatore_in_esame)
                            REFRESH_SOLDI_PIATTO()
                            cGiocatore(nNGiocatoreRilancio).IMPOSTA_PUNTATA(CNumeroDiMano - 3, cGiocatore(nNGiocatoreRilancio).RITORNA_PUNTATA(CNumeroDiMano - 3) + soldi_giocatore_in_esame)
                            CType(Me.Controls("Giocatore" & nNGiocatoreRilancio), Label).Text = "Vengo a vedere:" & soldi_giocatore_in_esame & " fish."
                            REFRESH_SOLDI_GIOCATORE(nNGiocatoreRilancio)
                        End If

                    End If
                End If
        End Select

        Dim genera As New Random()
        ' A fresh random delay per tick spaces out the computer seats' moves.
        TimerRilancio.Interval = genera.Next(250, TempoMassimo)
SaltaAttesa:

        ' The seat at ciRilancio is handled before this check, so reaching the raiser's position
        ' ends the walk after that seat: with ciRilancio from 0 and the raiser at position 2,
        ' ticks handle positions 0, 1 and 2, and the third turns the card.
        If cRilancioGlobale = False Or ciRilancio = cNGiocatoreRilancio Then
            TimerRilancio.Stop()
            Select Case CNumeroDiMano
                Case 4
                    'Deve giocare la IV Carta
                    GIRA_CARTA_SINGOLA()
                Case 5
                    'deve giocare la V carta                    
                    GIRA_CARTA_SINGOLA()
                Case 6
                    FINE_PARTITA()

            End Select

        Else
            ciRilancio += 1
        End If
    End Sub

    ''' <summary>
    ''' For every seat 0 to cNumeroGiocatoriGlobali, a balance of exactly 0 means out of the game
    ''' and anything else ready for the next hand; with AncheGraficamente False only the state
    ''' changes and the card images stay.
    ''' </summary>
    Private Sub MODIFICA_STATO_GIOCATORE_FINE_PARTITA(ByVal AncheGraficamente As Boolean)
        'controlla tutti i giocatori, se un giocatore è rimasto senza fish
        'lo mette a GameOver
        'altrimenti Prontoagiocare
        'in quest modo basta cambiare la voce game over in un messaggio e Prontoagiocare in un altro per cambiare il comportamento
        Dim i As Integer
        'NON SO IN QUALE ARREY SONO SEDUTI QUINDI DA 0 A 6, NON A CASO
        For i = 0 To cNumeroGiocatoriGlobali
            ' The bets of the hand just played are cleared for the next one.
            For Giro As Integer = 0 To 3
                cGiocatore(i).IMPOSTA_PUNTATA(Giro, 0)
            Next

            If cGiocatore(i).RITORNA_SOLDI_GIOCATORE = 0 Then
                cGiocatore(i).IMPOSTA_STATO_GIOCATORE(cGameOver)
                'azzera grafica carte
                If AncheGraficamente Then
                    CType(Me.Controls("Carta" & i & "G" & 1), PictureBox).Image = PICRetroA.Image
                    CType(Me.Controls("Carta" & i & "G" & 2), PictureBox).Image = PICRetroA.Image
                End If
            Else
                'ripumpa fish
                cGiocatore(i).IMPOSTA_STATO_GIOCATORE(cProntoAGiocare)
                If AncheGraficamente Then
                    CType(Me.Controls("Carta" & i & "G" & 1), PictureBox).Image = Nothing
                    CType(Me.Controls("Carta" & i & "G" & 2), PictureBox).Image = Nothing
                End If
            End If
        Next
    End Sub

    Private Sub CMDAumentaPuntata_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMDAumentaPuntata.Click
        ' The text goes through Double and back to text; comparing it with the integer balance
        ' converts the text to a number, so the plus button switches off when the bet equals the
        ' chips held, e.g. from 9 to 10 with 10 chips.
        TXTPuntata.Text = CType(TXTPuntata.Text, Double) + 1
        CMDDiminuisciPuntata.Enabled = True
        CMDAumentaPuntata.Enabled = True
        If TXTPuntata.Text = cGiocatore(0).RITORNA_SOLDI_GIOCATORE Then
            CMDAumentaPuntata.Enabled = False
        Else
            CMDAumentaPuntata.Enabled = True
        End If
    End Sub

    Private Sub CMDDiminuisciPuntata_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMDDiminuisciPuntata.Click
        ' The floor is cPuntata, the amount to match: with cPuntata 3 and 4 shown, a click shows 3
        ' and disables the minus button.
        If CType(TXTPuntata.Text, Double) = cPuntata Then
            CMDDiminuisciPuntata.Enabled = False
            CMDAumentaPuntata.Enabled = True
        Else
            TXTPuntata.Text = CType(TXTPuntata.Text, Double) - 1
            CMDAumentaPuntata.Enabled = True
        End If
        If CType(TXTPuntata.Text, Double) = cPuntata Then
            CMDDiminuisciPuntata.Enabled = False
            CMDAumentaPuntata.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Walks the stages in order, adding for every seat, the winner included, the smaller of its
    ''' bet and the winner's at that stage, and returns after the first stage where any seat bet
    ''' more than the winner. E.g. stage 0 bets of 3 for the winner and 3 and 6 for two others give
    ''' 3 + 3 + 3 = 9, returned at once since 6 exceeds 3; with no such stage all four are summed.
    ''' </summary>
    Public Function RITORNA_SOLDI_VINCITORE_IN_ALL_IN(ByVal Giocatore_Vincente As Integer) As Integer
        'Ricava il valore che serve a saper se giocatore_vincente ha puntato di più o meno

        Dim puntate_giocatore_vincente, puntate_giocatore, Soldi_a_Vincitore_in_all_in As Integer
        Soldi_a_Vincitore_in_all_in = 0
        Dim abbiamo_superato_i_soldi As Boolean
        Dim Ciclo As Integer = 0
        Do
            abbiamo_superato_i_soldi = False
            For i As Integer = 0 To cNumeroGiocatoriGlobali
                'AZZERATO A OGNI NUOVA MANO DA MODIFICA_STATO_GIOCATORE_FINE_PARTITA
                puntate_giocatore = cGiocatore(i).RITORNA_PUNTATA_GIOCATORE_SPECIFICA(Ciclo)
                puntate_giocatore_vincente = cGiocatore(Giocatore_Vincente).RITORNA_PUNTATA_GIOCATORE_SPECIFICA(Ciclo)
                'prendo il valore minino 
                'ESEMPIO: Se nella seconda mandata un giocatore gioca 6 fish, ed il vincente ha giocato 3
                'setto Soldi_a_Vincitore_in_all_in = 3
                Soldi_a_Vincitore_in_all_in += Math.Min(puntate_giocatore, puntate_giocatore_vincente)
                If puntate_giocatore_vincente < puntate_giocatore Then
                    abbiamo_superato_i_soldi = True
                End If
            Next
            If abbiamo_superato_i_soldi = True Then
                Return Soldi_a_Vincitore_in_all_in
            End If
            Ciclo += 1
        Loop While Ciclo <= 3
        Return Soldi_a_Vincitore_in_all_in
    End Function

    ''' <summary>
    ''' Buttons 1 to 6 each pass their own number as the player count.
    ''' </summary>
    Private Sub CMDNGiocatori1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMDNGiocatori1.Click
        SCEGLI_QUANTI_GIOCATORI(1)
    End Sub

    ''' <summary>
    ''' The counts and the turn order, resized by ReDim without Preserve to N + 1 entries all 0, are
    ''' set before INIZIO_PARTITA and IMPOSTAZIONI_NUOVA_MANO run.
    ''' </summary>
    Public Sub SCEGLI_QUANTI_GIOCATORI(ByVal NGiocatori As Integer)
        CNumeroGiocatori = NGiocatori
        cNumeroGiocatoriGlobali = NGiocatori
        ReDim cArreyGiocatori(NGiocatori)
        PANSfondo.Visible = False
        INIZIO_PARTITA()
        IMPOSTAZIONI_NUOVA_MANO()
    End Sub

    Private Sub CMDNGiocatori2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMDNGiocatori2.Click
        SCEGLI_QUANTI_GIOCATORI(2)
    End Sub

    Private Sub CMDNGiocatori3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMDNGiocatori3.Click
        SCEGLI_QUANTI_GIOCATORI(3)
    End Sub

    Private Sub CMDNGiocatori4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMDNGiocatori4.Click
        SCEGLI_QUANTI_GIOCATORI(4)
    End Sub

    Private Sub CMDNGiocatori5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMDNGiocatori5.Click
        SCEGLI_QUANTI_GIOCATORI(5)
    End Sub

    Private Sub CMDNGiocatori6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMDNGiocatori6.Click
        SCEGLI_QUANTI_GIOCATORI(6)
    End Sub

    ''' <summary>
    ''' Each click toggles the second credits label.
    ''' </summary>
    Private Sub LBLCrediti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LBLCrediti.Click
        If LBLCrediti2.Visible = True Then
            LBLCrediti2.Visible = False
        ElseIf LBLCrediti2.Visible = False Then
            LBLCrediti2.Visible = True
        End If
    End Sub
End Class
End Namespace
