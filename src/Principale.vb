Module Principale

    ' TIPI DELLA TRAVE E DELLE CONDIZIONI DI CARICO
    Public Structure TipoTrave
        Public nPun As Integer
        Public Z() As Single
    End Structure

    Public Structure TipoCondCar
        Public M() As Single
        Public V() As Single
        Public W() As Single
    End Structure

    ' DATI DELLA TRAVE, INDICI DEI PUNTI DA 0 A nPun
    Public Trave As TipoTrave
    Public nPun As Integer
    Public xPun() As Single
    Public yPun() As Single

    ' CONDIZIONI DI CARICO DA 1 A nCC
    Public nCC As Integer
    Public CondCar() As TipoCondCar

    ' DIAGRAMMA MOSTRATO: COND.DI CARICO E TIPO (1 M, 2 V, 3 W)
    ' nDiagr PARTE DA 1 PERCHE' IL FORM LEGGE CondCar(nDiagr) GIA' IN InitializeComponent
    Public nDiagr As Short = 1
    Public TipoDiagr As Short

    ' AVVIO: LEGGE IL FILE DEI RISULTATI E APRE I DIAGRAMMI
    Public Sub Main(ByVal Argomenti() As String)

        LeggiRisultati(Argomenti(0))
        Application.Run(New AnteprimaFrm)

    End Sub

    ' LEGGE IL FILE DEI RISULTATI: UNA RIGA PER PUNTO, Z;M;V;W DI OGNI COND.DI CARICO
    Public Sub LeggiRisultati(ByVal NomeFile As String)

        Dim Righe() As String = File.ReadAllLines(NomeFile)
        nPun = Righe.Length - 1
        nCC = (Righe(0).Split(";"c).Length - 1) \ 3
        Trave.nPun = nPun
        ReDim Trave.Z(nPun), xPun(nPun), yPun(nPun), CondCar(nCC)
        For j As Integer = 1 To nCC
            ReDim CondCar(j).M(nPun), CondCar(j).V(nPun), CondCar(j).W(nPun)
        Next

        For i As Integer = 0 To nPun
            Dim Valori() As String = Righe(i).Split(";"c)
            Trave.Z(i) = Val(Valori(0))
            For j As Integer = 1 To nCC
                CondCar(j).M(i) = Val(Valori(3 * j - 2))
                CondCar(j).V(i) = Val(Valori(3 * j - 1))
                CondCar(j).W(i) = Val(Valori(3 * j))
            Next
        Next

    End Sub

End Module
