' TEST DEL MODULO GRAFICA
Public Class GraficaTest

    <Fact>
    Public Sub Min1Max1SuUnTrattoConEstremi()
        Dim v() As Single = {-9, 7, 6, 2, 9}
        Assert.Equal(2.0F, Grafica.Min1(1, 3, v))
        Assert.Equal(7.0F, Grafica.Max1(1, 3, v))
    End Sub

    ' Y DA -1 A 3 SU 100 PIXEL CON MARGINE 10: Y = 3 IN ALTO (RIGA 10), Y = -1 IN BASSO (RIGA 90), ASSE ALLA RIGA 70
    <Fact>
    Public Sub DisegnaAsseEDiagrammaConYVersoLAlto()
        Using Immagine As New Bitmap(100, 100), g As Graphics = Graphics.FromImage(Immagine), Pic As New PictureBox With {.Size = New Size(100, 100)}
            g.Clear(Color.White)
            Grafica.ScalaDisegnaDiagramma(False, 0, 2, -1, 3, Pic, New PaintEventArgs(g, New Rectangle(0, 0, 100, 100)), 2, {0, 1, 2}, {-1, 3, 0})
            Dim Disegnato = Function(x As Integer, y As Integer) Immagine.GetPixel(x, y).ToArgb() <> Color.White.ToArgb()
            Assert.True(Disegnato(50, 10) AndAlso Disegnato(10, 90) AndAlso Disegnato(30, 70))
            Assert.False(Disegnato(50, 5) OrElse Disegnato(10, 95) OrElse Disegnato(30, 75))
        End Using
    End Sub

End Class
