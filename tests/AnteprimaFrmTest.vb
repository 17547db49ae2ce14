' TEST DEL FORM DIAGRAMMI, DAL FILE DEI RISULTATI ALLE AZIONI DELL'UTENTE
Public Class AnteprimaFrmTest

    ' RIGHE Z;M1;V1;W1;M2;V2;W2, NESSUN ABBASSAMENTO NEGATIVO
    Private Function ApriForm() As AnteprimaFrm
        Dim NomeFile As String = Path.GetTempFileName()
        ' Three rows give nPun = 2, and seven fields per row give nCC = (7 - 1) \ 3 = 2 load
        ' conditions.
        File.WriteAllLines(NomeFile, {"0;0;5;0;0;8;0", "1;-2;1;0.002;4;-1;0.001", "2;3;-4;0.001;-5;2;0.003"})
        LeggiRisultati(NomeFile)
        Dim Frm As New AnteprimaFrm
        Frm.Show()
        Return Frm
    End Function

    <Fact>
    Public Sub ApreSulMomentoDellaCondizione1()
        Using Frm As AnteprimaFrm = ApriForm()
            ' The expected Ymin -4 and Ymax 5 equal the sign-changed M2 values 4 and -5, so the
            ' range spans every load condition and not only the one shown.
            Assert.Equal({0.0F, 2000.0F, -4.0F, 5.0F}, {Frm.Xmin, Frm.Xmax, Frm.Ymin, Frm.Ymax})
            ' The expected points are the M1 column 0, -2, 3 with its sign changed.
            Assert.Equal({0.0F, 2.0F, -3.0F}, yPun)
            Assert.Equal("Condizione di carico 1", Frm.NumDiagrLbl.Text)
            Assert.Equal("Diagramma del momento flettente", Frm.TipoDiagrLbl.Text)
            Assert.Equal(Frm.ClientSize.Height, Frm.PicGrafico.Bottom)
        End Using
    End Sub

    <Fact>
    Public Sub SceglieLaCondizioneDiCarico()
        Using Frm As AnteprimaFrm = ApriForm()
            Frm.ContaDiagrUd.Value = 2
            Assert.Equal({0.0F, -4.0F, 5.0F}, yPun)
            Assert.Equal("Condizione di carico 2", Frm.NumDiagrLbl.Text)
            ' Setting the counter outside 1 to nCC is expected to clamp it to 1 or 2.
            Frm.ContaDiagrUd.Value = 0
            Assert.Equal(1D, Frm.ContaDiagrUd.Value)
            Frm.ContaDiagrUd.Value = 7
            Assert.Equal(2D, Frm.ContaDiagrUd.Value)
        End Using
    End Sub

    <Fact>
    Public Sub SceglieIlDiagramma()
        Using Frm As AnteprimaFrm = ApriForm()
            Frm.VBtn.Checked = True
            Assert.Equal("Diagramma del taglio", Frm.TipoDiagrLbl.Text)
            ' Shear keeps its sign, so V1 gives 5, 1, -4, and the range -4 to 8 again covers both
            ' conditions.
            Assert.Equal({5.0F, 1.0F, -4.0F, -4.0F, 8.0F}, {yPun(0), yPun(1), yPun(2), Frm.Ymin, Frm.Ymax})
            Frm.WBtn.Checked = True
            Assert.Equal("Diagramma dell'abbassamento", Frm.TipoDiagrLbl.Text)
            ' The expected points equal W1 (0, 0.002, 0.001) times -10000, and the values are
            ' rounded to 3 decimals before comparing.
            Assert.Equal({0.0, -20.0, -10.0, -30.0, 0.3}, {yPun(0), yPun(1), yPun(2), Frm.Ymin, Frm.Ymax}.Select(Function(y) Math.Round(y, 3)))
            Frm.MBtn.Checked = True
            Assert.Equal({0.0F, 2.0F, -3.0F, -4.0F, 5.0F}, {yPun(0), yPun(1), yPun(2), Frm.Ymin, Frm.Ymax})
        End Using
    End Sub

    <Fact>
    Public Sub ImmagineSegueLeDimensioniDelForm()
        Using Frm As AnteprimaFrm = ApriForm()
            Frm.Size = New Size(600, 500)
            ' The picture is expected to stay 20 pixels narrower than the form after a resize.
            Assert.Equal(Frm.Width - 20, Frm.PicGrafico.Width)
            Assert.Equal(Frm.ClientSize.Height, Frm.PicGrafico.Bottom)
        End Using
    End Sub

End Class
