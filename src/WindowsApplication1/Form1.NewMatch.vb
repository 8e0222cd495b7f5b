' Starts a match: places the players, creates each with starting money and a random courage value,
' then builds the player position array.
Option Explicit On
Imports system.Threading
Namespace WindowsApplication1
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub INIZIO_PARTITA()

        POSIZIONA_GIOCATORI(CNumeroGiocatori)

        CREA_GIOCATORI(CNumeroGiocatori)

        CREA_ARREY_POSIZIONE_GIOCATORI()

    End Sub

    Sub CREA_GIOCATORI(ByVal NumeroGiocatori As Integer)

        Dim i As Integer
        Dim Costante As Integer
        Dim N As System.Random

        N = New System.Random

        ' Both bounds are inclusive, so indices 0 through NumeroGiocatori are filled; 4 creates
        ' five players.
        For Costante = 0 To NumeroGiocatori

            cGiocatore(Costante) = New ClasseGIOCATORE(Soldi_Iniziali)

            ' The upper bound of Next is exclusive, so courage is 0 to 39.
            i = N.Next(0, 40)
            cGiocatore(Costante).cCoraggio = i


            cGiocatore(Costante).IMPOSTA_STATO_GIOCATORE(cGioco)
            REFRESH_SOLDI_GIOCATORE(Costante)


        Next

    End Sub


End Class
End Namespace
