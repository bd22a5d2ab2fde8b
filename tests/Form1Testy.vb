Imports JednorownaniowyModelLiniowy.My
Imports Xunit

Public Class Form1Testy

    ''' <summary>
    ''' Shows the program's own Form1 with the series typed into column yt and the order p set.
    ''' </summary>
    Private Function wpisz(ByVal p As Integer, ByVal ParamArray wartosci() As Double) As JednorownaniowyModelLiniowy.Form1
        Dim okno = MyProject.Forms.Form1
        okno.Show()
        For Each wartosc In wartosci
            okno.DataGridView1.Rows.Add(wartosc)
        Next
        okno.NumericUpDown1.Value = p
        Return okno
    End Function

    Private ReadOnly szereg() As Double = {3, 5, 4, 6, 7, 5, 8, 9, 7, 10}

    <Fact>
    Public Sub Oblicz_dopasowuje_model_metoda_najmniejszych_kwadratow()
        Dim okno = wpisz(2, szereg)
        Try
            okno.Button1.PerformClick()

            ' Worked out apart from the code, with exact fractions in Python: a0 = 5039/1778,
            ' a1 = 63/508, a2 = 2043/3556; y*t for t=2 is 5.177727784026996, błąd for t=9 is 1.1271091113610798.
            Assert.Equal(3, okno.rzadregresji)
            Assert.Equal(5039 / 1778, okno.MacierzOstateczna(0), 9)
            Assert.Equal(63 / 508, okno.MacierzOstateczna(1), 9)
            Assert.Equal(2043 / 3556, okno.MacierzOstateczna(2), 9)
            Assert.Null(okno.DataGridView1(1, 1).Value)
            Assert.Equal(5.177727784026996, CDbl(okno.DataGridView1(1, 2).Value), 9)
            Assert.Equal(1.1271091113610798, CDbl(okno.DataGridView1(2, 9).Value), 9)
        Finally
            okno.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Oblicz_odrzuca_litere_i_za_malo_obserwacji()
        Dim okno = wpisz(2, 1, 2, 4, 3, 5)
        Try
            okno.oblicz()
            okno.DataGridView1(0, 1).Value = "a"
            Assert.ThrowsAny(Of Exception)(Sub() okno.oblicz())
            Assert.Null(okno.MacierzOstateczna)
            Assert.Null(okno.DataGridView1(1, 4).Value)

            ' Order 2 needs n - 2 >= 3 observations: 4 values are too few.
            okno.DataGridView1.Rows.RemoveAt(1)
            Assert.ThrowsAny(Of Exception)(Sub() okno.oblicz())
            Assert.Null(okno.MacierzOstateczna)
        Finally
            okno.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Drzewo_prognoz_pokazuje_wspolczynniki_i_prognozy_rekurencyjne()
        ' y(t) = 1 + 0.5*y(t-1) + 0.2*y(t-2) from 5 and 7: the fit is exact.
        Dim okno = wpisz(2, 5, 7, 5.5, 5.15, 4.675, 4.3675, 4.11875, 3.932875)
        okno.NumericUpDown2.Value = 3
        Try
            okno.Button1.PerformClick()
            okno.Button2.PerformClick()
            Dim drzewo = MyProject.Forms.Form2

            ' The same recursion carried on, worked out apart from the code with exact fractions.
            Dim oczekiwane() As Double = {3.7901875, 3.68166875, 3.598871875}
            Assert.StartsWith("a0=", drzewo.DataGridView1(1, 0).Value)
            Assert.Equal(3, drzewo.Wykres2.Series(0).Points.Count)
            For j = 1 To 3
                Assert.Equal(8 + j, CInt(drzewo.DataGridView1(0, j).Value))
                Assert.Equal(oczekiwane(j - 1), CDbl(drzewo.DataGridView1(1, j).Value), 9)
                Assert.Equal(oczekiwane(j - 1), drzewo.Wykres2.Series(0).Points(j - 1).YValues(0), 9)
            Next

            ' A single forecast still leaves the Y axis a range to scale.
            MyProject.Forms.Form2 = Nothing
            okno.NumericUpDown2.Value = 1
            okno.Button1.PerformClick()
            okno.Button2.PerformClick()
            Dim os = MyProject.Forms.Form2.Wykres2.ChartAreas(0).AxisY
            Assert.True(os.Minimum < os.Maximum)
        Finally
            MyProject.Forms.Form2 = Nothing
            okno.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Eksport_sklada_wiersze_kazdej_opcji()
        Dim okno = wpisz(2, szereg)
        Try
            okno.Button1.PerformClick()

            ' The values are those of Oblicz_dopasowuje_model_metoda_najmniejszych_kwadratow; the
            ' forecast a0 + a1*10 + a2*7 = 8.095894263217097 was worked out the same way.
            Dim wszystko = okno.daneEksportu(1)
            Assert.Equal(11, wszystko.Count)
            Assert.Equal("yt;y*t;błąd", wszystko(0))
            Assert.Equal("3;;", wszystko(1))
            Dim ostatni() As String = wszystko(10).Split(";"c)
            Assert.Equal(10, CDbl(ostatni(0)))
            Assert.Equal(10 - 1.1271091113610798, CDbl(ostatni(1)), 9)
            Assert.Equal(1.1271091113610798, CDbl(ostatni(2)), 9)

            Dim prognozy = okno.daneEksportu(2)
            Assert.Equal("y*t", prognozy(0))
            Assert.Equal(5.177727784026996, CDbl(prognozy(3)), 9)

            Dim bledy = okno.daneEksportu(3)
            Assert.Equal("błąd", bledy(0))
            Assert.Equal(4 - 5.177727784026996, CDbl(bledy(3)), 9)

            Dim drzewo = okno.daneEksportu(4)
            Assert.Equal(2, drzewo.Count)
            Assert.Equal("numer;prognoza", drzewo(0))
            Assert.Equal("11", drzewo(1).Split(";"c)(0))
            Assert.Equal(8.095894263217097, CDbl(drzewo(1).Split(";"c)(1)), 9)

            Dim wspolczynniki = okno.daneEksportu(5)
            Assert.Equal(4, wspolczynniki.Count)
            Assert.Equal("współczynnik;wartość", wspolczynniki(0))
            Assert.StartsWith("a2;", wspolczynniki(3))
            Assert.Equal(2043 / 3556, CDbl(wspolczynniki(3).Substring(3)), 9)
        Finally
            MyProject.Forms.Form2 = Nothing
            okno.Close()
        End Try
    End Sub
End Class
