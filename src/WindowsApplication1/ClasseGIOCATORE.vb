' Keeps one player's seat: chip count, a status string, the cards received and the amount bet at
' each of the hand's four stages. The form spends and credits chips through SCALA_SOLDI and
' VINCI_SOLDI. Each bet is subtracted from the chips and also added to that stage's slot, and
' RITORNA_PUNTATE_COMPLESSIVE totals the four slots.
Namespace WindowsApplication1
Public Class ClasseGIOCATORE
    Private cSoldi As Integer
    Private cStato As String = ""
    Public cCarte As String = ""
    Private cStringaCarteGiocatore As String = ""
    Private cPuntata As Integer = 0
    ''' <summary>
    ''' Four per-stage bet slots, index 0 to 3; the form passes its stage minus three, and
    ''' MODIFICA_STATO_GIOCATORE_FINE_PARTITA clears them after each hand.
    ''' </summary>
    Private cArreyPuntate(3) As Integer
    Public cCoraggio As Integer = 0
    ''' <summary>
    ''' RILANCIO folds this seat instead of calling when the amount owed exceeds this value.
    ''' </summary>
    Public cRilancioMassimo As Integer = 0

    ''' <summary>
    ''' Reads the same slot as RITORNA_PUNTATA.
    ''' </summary>
    Public Function RITORNA_PUNTATA_GIOCATORE_SPECIFICA(ByVal NumeroDiMano As Integer) As Integer
        Return cArreyPuntate(NumeroDiMano)

    End Function

    Public Sub IMPOSTA_PUNTATA(ByVal Giro As Integer, ByVal Puntata As Integer)
        cArreyPuntate(Giro) = Puntata

    End Sub

    Public Function RITORNA_PUNTATA(ByVal Giro As Integer) As Integer
        Return cArreyPuntate(Giro)

    End Function

    Public Sub IMPOSTA_STRINGA_CARTE_GIOCATORE(ByVal CARTE_GIOCATORE As String)
        cStringaCarteGiocatore = CARTE_GIOCATORE

    End Sub

    Public Function RITORNA_STRINGA_CARTE_GIOCATORE() As String
        Return cStringaCarteGiocatore

    End Function


    Public Sub SCALA_SOLDI(ByVal Soldi_da_Scalare As Integer)
        cSoldi -= Soldi_da_Scalare

    End Sub
    Public Sub VINCI_SOLDI(ByVal Soldi_Vinti As Integer)
        cSoldi += Soldi_Vinti
    End Sub


    Public Sub New(ByVal ValoreInizialeSoldi As Integer)
        cSoldi = ValoreInizialeSoldi
    End Sub

    Public Sub IMPOSTA_SOLDI_INIZIALI(ByVal ValoreInizialeSoldi As Integer)
        cSoldi = ValoreInizialeSoldi
    End Sub

    Public Sub RIAZZERA_CARTE()
        cCarte = ""
    End Sub

    Public Function RITORNA_SOLDI_GIOCATORE() As Integer
        Return cSoldi
    End Function

    Public Function RITORNA_STATO_GIOCATORE() As String
        Return cStato

    End Function

    Public Sub IMPOSTA_STATO_GIOCATORE(ByVal StatoGiocatore As String)
        cStato = StatoGiocatore

    End Sub

    ''' <summary>
    ''' Cards are appended with no separator; VISUALIZZA_CARTA_GIOCATORE reads two characters per
    ''' card from the result.
    ''' </summary>
    Public Sub AGGIUNGI_CARTA(ByVal Carta As String)
        cCarte += Carta

    End Sub

    Public Function RITORNA_CARTE_GIOCATORE() As String
        Return cCarte

    End Function


    Public Sub IMPOSTA_PUNTATA_GIOCATORE(ByVal Puntata As Integer)
        cPuntata = Puntata

    End Sub

    Public Function RITORNA_PUNTATA_GIOCATORE() As Integer
        Return cPuntata

    End Function

    ''' <summary>
    ''' Total stake over the hand; RIDAI_SOLDI_GIOCATORI_NON_IN_ALL_IN refunds the part above an
    ''' all-in winner's stake.
    ''' </summary>
    Public Function RITORNA_PUNTATE_COMPLESSIVE() As Integer
        Return cArreyPuntate(0) + cArreyPuntate(1) + cArreyPuntate(2) + cArreyPuntate(3)
    End Function

End Class
End Namespace
