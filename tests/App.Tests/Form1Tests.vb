Imports WindowsApplication1

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class Form1Tests
    <Fact>
    Public Sub TheTableOpensWithTheCardPictures()
        Using Tavolo As New Form1()
            Tavolo.Show()
            Assert.NotNull(Tavolo.PICRetro.Image)
            Assert.NotNull(Tavolo.PICQF.Image)
        End Using
    End Sub
End Class
