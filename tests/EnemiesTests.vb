''' <summary>
''' Sets Enemies.Index, then checks that GetEn fills the name, tag and graph values from that row,
''' and that the shared Graph and Palette properties agree with them.
''' </summary>
Public Class EnemiesTests
    <Fact>
    Sub LooksUpTheRowOfTheIndex()
        Enemies.Index = 1
        ' g(5) gives six slots, indexes 0 through 5.
        Dim n As String = Nothing, t As Byte, g(5) As UInt16
        Enemies.GetEn(n, t, g)
        Assert.Equal("M-445", n)
        Assert.Equal(CByte(3), t)
        Assert.Equal(CUShort(&H9702), g(2))
        Assert.Equal(g, Enemies.Graph)
        Assert.Equal(CByte(&H30), Enemies.Palette(0, 2))
        Assert.Equal(CByte(&H28), Enemies.Palette(1, 2))
    End Sub

    ' Indexes past the last row are clamped to &H2F.
    <Fact>
    Sub IndexIsClampedAtTheLastRow()
        Enemies.Index = 200
        Assert.Equal(CByte(&H2F), Enemies.Index)
        Assert.Equal("クラッシュマン", Enemies.Name)
        Assert.Equal(CByte(&H40), Enemies.Tag)
    End Sub
End Class
