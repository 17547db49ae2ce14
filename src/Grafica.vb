Module Grafica

    ' VALORE MINIMO DI v(i1) ... v(i2), ESTREMI COMPRESI
    Public Function Min1(ByVal i1 As Integer, ByVal i2 As Integer, ByVal v() As Single) As Single
        Min1 = v(i1)
        For i As Integer = i1 + 1 To i2
            If v(i) < Min1 Then Min1 = v(i)
        Next
    End Function

    ' VALORE MASSIMO DI v(i1) ... v(i2), ESTREMI COMPRESI
    Public Function Max1(ByVal i1 As Integer, ByVal i2 As Integer, ByVal v() As Single) As Single
        Max1 = v(i1)
        For i As Integer = i1 + 1 To i2
            If v(i) > Max1 Then Max1 = v(i)
        Next
    End Function

    ' SCALA Xmin...Xmax SULLA LARGHEZZA E Ymin...Ymax SULL'ALTEZZA DELL'IMMAGINE (Y VERSO L'ALTO),
    ' POI DISEGNA L'ASSE DELLA TRAVE (Y = 0) E IL DIAGRAMMA PER I PUNTI 0 ... nPun
    Public Sub ScalaDisegnaDiagramma(ByVal StessaScala As Boolean, ByVal Xmin As Single, ByVal Xmax As Single,
                                     ByVal Ymin As Single, ByVal Ymax As Single, ByVal Pic As PictureBox,
                                     ByVal e As PaintEventArgs, ByVal nPun As Integer,
                                     ByVal xPun() As Single, ByVal yPun() As Single)

        ' IMPOSTA SCALE DENTRO IL MARGINE
        Const Margine As Single = 10
        Dim Sx As Single = (Pic.Width - 2 * Margine) / (Xmax - Xmin)
        Dim Sy As Single = (Pic.Height - 2 * Margine) / (Ymax - Ymin)
        If StessaScala Then Sx = Math.Min(Sx, Sy) : Sy = Sx

        ' CONVERTE I PUNTI IN PIXEL
        Dim Punti(nPun) As PointF
        For i As Integer = 0 To nPun
            Punti(i) = New PointF(Margine + (xPun(i) - Xmin) * Sx, Pic.Height - Margine - (yPun(i) - Ymin) * Sy)
        Next

        ' DISEGNA ASSE E DIAGRAMMA
        Dim Y0 As Single = Pic.Height - Margine + Ymin * Sy
        e.Graphics.DrawLine(Pens.Black, Margine, Y0, Margine + (Xmax - Xmin) * Sx, Y0)
        e.Graphics.DrawLines(Pens.Blue, Punti)

    End Sub

End Module
