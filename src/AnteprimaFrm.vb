''' <summary>
''' Draws one beam diagram at a time for a chosen load case: bending moment, shear or deflection
''' along the beam. On load it copies the beam abscissas, times 1000, into the shared xPun array and
''' scans every load case for global extremes. LeggiValori then fills yPun, and the Paint handler
''' plots xPun against yPun inside Xmin..Xmax and Ymin..Ymax. Changing the load-case counter or the
''' radio buttons reloads yPun and the Y range, then forces a repaint.
''' </summary>
Public Class AnteprimaFrm

    ' REGISTRO VALORI MIN E MAX GRANDEZZE DELLA TRAVE
    Public Xmin As Single
    Public Xmax As Single
    Public Ymin As Single
    Public Ymax As Single
    ''' <summary>
    ''' Extremes are taken over all load cases, so switching case keeps the same vertical scale.
    ''' </summary>
    Public Mmin As Single
    Public Mmax As Single
    Public Vmin As Single
    Public Vmax As Single
    Public Wmin As Single
    Public Wmax As Single

    ' EVENTI
    Private Sub AnteprimaFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' IMPOSTA DIMENSIONI IMMAGINE
        PicGrafico.Width = Me.Width - 20
        PicGrafico.Height = Me.Height - 20

        ' IMPOSTA TITOLO
        Me.Text = "Diagrammi"

        ' IMPOSTA DIAGRAMMA 1 COND.DI.CARICO 1 M
        nDiagr = 1
        TipoDiagr = 1
        ContaDiagrUd.Value = 1

        ' IMPOSTA LIMITI SCALA E VALORI
        nPun = Trave.nPun
        ' Indexes run 0 to nPun inclusive, giving nPun + 1 points.
        For i As Integer = 0 To nPun
            xPun(i) = Trave.Z(i) * 1000
        Next

        Xmin = Grafica.Min1(0, nPun, xPun)
        Xmax = Grafica.Max1(0, nPun, xPun)
        ' Starting at zero keeps the baseline inside every range; with all moments positive, Mmin
        ' stays 0.
        Mmin = 0 : Mmax = 0 : Vmin = 0 : Vmax = 0
        Wmin = 0 : Wmax = 0

        For i As Integer = 1 To nCC
            Mmin = Math.Min(Mmin, Grafica.Min1(0, nPun, CondCar(i).M))
            Mmax = Math.Max(Mmax, Grafica.Max1(0, nPun, CondCar(i).M))
            Vmin = Math.Min(Vmin, Grafica.Min1(0, nPun, CondCar(i).V))
            Vmax = Math.Max(Vmax, Grafica.Max1(0, nPun, CondCar(i).V))
            Wmin = Math.Min(Wmin, Grafica.Min1(0, nPun, CondCar(i).W))
            Wmax = Math.Max(Wmax, Grafica.Max1(0, nPun, CondCar(i).W))
        Next
        ' With no negative deflection, Wmin becomes a small margin below zero: Wmax = 2 gives Wmin
        ' = -0.02. If Wmax is also 0, Wmin stays 0.
        If Wmin = 0 Then Wmin = -Wmax / 100
        ' LeggiValori stores moments negated, so the range is negated and swapped: M from -5 to 20
        ' gives Ymin = -20 and Ymax = 5.
        Ymin = -Mmax : Ymax = -Mmin
        LeggiValori(nDiagr, TipoDiagr)

        ' IMPOSTA DIMENSIONI 2 IMMAGINE
        PicGrafico.Width = Me.Width - 20
        ' The height is recomputed from the client area below the picture box top.
        PicGrafico.Height = Me.ClientSize.Height - PicGrafico.Top

        ' IMPOSTO RADIOBUTTON 1
        MBtn.Checked = True

        ' AGGIORNA PICTUREBOX1
        AggiornaImmagine()

    End Sub

    Private Sub AnteprimaFrm_SizeChanged(sender As Object, e As EventArgs) Handles MyBase.SizeChanged

        ' IMPOSTA DIMENSIONI IMMAGINE
        PicGrafico.Width = Me.Width - 20
        PicGrafico.Height = Me.ClientSize.Height - PicGrafico.Top

        ' AGGIORNA PICTUREBOX1
        AggiornaImmagine()

    End Sub

    Private Sub ContaDiagrUd_ValueChanged(sender As Object, e As EventArgs) Handles ContaDiagrUd.ValueChanged

        ' AGGIORNA CONDIZIONE DI CARICO
        If (ContaDiagrUd.Value = 0) Then
            ' Assigning Value raises ValueChanged again, and that call passes the clamp to 1..nCC.
            ContaDiagrUd.Value = 1
        ElseIf (ContaDiagrUd.Value >= nCC) Then
            ContaDiagrUd.Value = nCC
        End If

        ' IMPOSTA VALORI
        nDiagr = CShort(ContaDiagrUd.Value)
        NumDiagrLbl.Text = "Condizione di carico" & Str(nDiagr)
        LeggiValori(nDiagr, TipoDiagr)

        ' AGGIORNA PICTUREBOX1
        AggiornaImmagine()

    End Sub

    Private Sub MBtn_CheckedChanged(sender As Object, e As EventArgs) Handles MBtn.CheckedChanged

        ' AGGIORNA TIPO DIAGRAMMA
        AggiornaTipoDiagr()

    End Sub

    Private Sub VBtn_CheckedChanged(sender As Object, e As EventArgs) Handles VBtn.CheckedChanged

        ' AGGIORNA TIPO DIAGRAMMA
        AggiornaTipoDiagr()

    End Sub

    ''' <summary>
    ''' Only plots the shared arrays and limits; the event handlers prepare the values beforehand.
    ''' </summary>
    Private Sub PicGrafico_Paint(sender As Object, e As PaintEventArgs) Handles PicGrafico.Paint

        ' DISEGNO DIAGRAMMA
        Grafica.ScalaDisegnaDiagramma(False, Xmin, Xmax, Ymin, Ymax, PicGrafico, e, nPun, xPun, yPun)

    End Sub

    'PROCEDURE AGGIUNTIVE
    Private Sub AggiornaImmagine()

        ' AGGIORNA PICTUREBOX1
        PicGrafico.Visible = False
        ' Hiding and showing the picture box forces PicGrafico_Paint to run again.
        PicGrafico.Visible = True

    End Sub

    Private Sub AggiornaTipoDiagr()

        ' IMPOSTA VALORI 
        If (MBtn.Checked = True) Then
            TipoDiagr = 1
            VBtn.Checked = False
            TipoDiagrLbl.Text = "Diagramma del momento flettente"
            Ymin = -Mmax : Ymax = -Mmin
        ElseIf (VBtn.Checked = True) Then
            TipoDiagr = 2
            VBtn.Checked = True
            TipoDiagrLbl.Text = "Diagramma del taglio"
            Ymin = Vmin : Ymax = Vmax
        Else
            ' When neither M nor V is checked, the deflection diagram is chosen.
            TipoDiagr = 3
            WBtn.Checked = True
            TipoDiagrLbl.Text = "Diagramma dell'abbassamento"
            ' The same negation and factor of 10000 that LeggiValori applies to W.
            Ymin = -Wmax * 10000 : Ymax = -Wmin * 10000
        End If
        LeggiValori(nDiagr, TipoDiagr)

        ' AGGIORNA PICTUREBOX1
        AggiornaImmagine()

    End Sub

    ''' <summary>
    ''' Fills yPun over 0 to nPun from load case nDiagr, with the sign and scale matching the Y
    ''' limits set for that diagram type.
    ''' </summary>
    Private Sub LeggiValori(ByVal nDiagr As Short, ByVal TipoDiagr As Short)

        If (TipoDiagr = 1) Then
            For i As Integer = 0 To nPun
                yPun(i) = -CondCar(nDiagr).M(i)
            Next
        ElseIf (TipoDiagr = 2) Then
            For i As Integer = 0 To nPun
                yPun(i) = CondCar(nDiagr).V(i)
            Next
        Else
            For i As Integer = 0 To nPun
                yPun(i) = -CondCar(nDiagr).W(i) * 10000
            Next
        End If

    End Sub

End Class
