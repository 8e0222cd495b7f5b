' Shuffles a 52-card deck into CarteMescolate, then deals it out one card at a time in shuffled
' order.
Namespace WindowsApplication1
Public Class Mazzo
    Public Carte() As String = New String() {"1Q", "2Q", "3Q", "4Q", "5Q", "6Q", "7Q", "8Q", "9Q", "DQ", "JQ", "QQ", "KQ", "1C", "2C", "3C", "4C", "5C", "6C", "7C", "8C", "9C", "DC", "JC", "QC", "KC", "1F", "2F", "3F", "4F", "5F", "6F", "7F", "8F", "9F", "DF", "JF", "QF", "KF", "1P", "2P", "3P", "4P", "5P", "6P", "7P", "8P", "9P", "DP", "JP", "QP", "KP"}
    Public CarteMescolate(51) As String
    ''' <summary>
    ''' Index of the last card dealt; -1 means none has been dealt, so DAI_CARTA's pre-increment
    ''' deals index 0 first.
    ''' </summary>
    Public NDiCarta As Integer = -1
    ' One generator for every deck, so decks made within the same clock tick are not shuffled alike.
    Private Shared Gen As New Random

    Sub New()
        MESCOLA_MAZZO()
        ' The shuffle overwrote slots of Carte, so the full list is put back.
        Carte = New String() {"8Q", "JQ", "KC", "DF", "AQ", "8F", "DQ", "7P", "6Q", "3C", "QF", "8C", "6F", "8P", "9Q", "4F", "QQ", "QC", "2F", "9P", "3F", "5F", "7C", "DC", "3Q", "KQ", "2C", "6C", "5P", "KF", "7F", "4P", "KP", "4Q", "JC", "5C", "AF", "JF", "3P", "9C", "6P", "JP", "4C", "2P", "9F", "5Q", "QP", "DP", "2Q", "7Q", "AC", "AP"}
    End Sub


    Sub RIPRISTINA_MAZZO()
        Carte = New String() {"8Q", "JQ", "KC", "DF", "AQ", "8F", "DQ", "7P", "6Q", "3C", "QF", "8C", "6F", "8P", "9Q", "4F", "QQ", "QC", "2F", "9P", "3F", "5F", "7C", "DC", "3Q", "KQ", "2C", "6C", "5P", "KF", "7F", "4P", "KP", "4Q", "JC", "5C", "AF", "JF", "3P", "9C", "6P", "JP", "4C", "2P", "9F", "5Q", "QP", "DP", "2Q", "7Q", "AC", "AP"}
        NDiCarta = -1
    End Sub

    Sub MESCOLA_MAZZO()
        RIPRISTINA_MAZZO()
        Dim p As Integer
        For x As Integer = 0 To 51
            ' Picks from the cards not yet taken, which sit in slots 0 to 51-x; at x=0, p=10 takes
            ' Carte(10) and refills slot 10 with Carte(51).
            p = Gen.Next(0, 52 - x)
            CarteMescolate(x) = Carte(p) : Carte(p) = Carte(51 - x)
        Next
    End Sub

    Function DAI_CARTA() As String
        ' A 53rd call without reshuffling runs past index 51.
        NDiCarta += 1
        Return CarteMescolate(NDiCarta)
    End Function


End Class
End Namespace
