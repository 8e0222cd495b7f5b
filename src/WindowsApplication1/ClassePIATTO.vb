' Keeps the pot's running chip total: bets are added as they are made, payouts read it, and
' RIAZZERA_PIATTO zeroes it.
Namespace WindowsApplication1
Public Class ClassePIATTO
    Private cSoldi As Integer = 0

    Sub New()

    End Sub

    Public Sub AGGIUNGI_SOLDI(ByVal Soldi_da_Aggiungere As Integer)
        cSoldi += Soldi_da_Aggiungere

    End Sub
    Public Function RITORNA_VALORE_PIATTO() As Integer
        Return cSoldi

    End Function

    Public Sub RIAZZERA_PIATTO()
        cSoldi = 0

    End Sub

End Class
End Namespace
