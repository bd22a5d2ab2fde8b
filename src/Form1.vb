Public Class Form1

    ''' <summary>
    ''' The number of coefficients a0..ap: the autoregression order p plus 1.
    ''' </summary>
    Public rzadregresji As Integer

    ''' <summary>
    ''' The coefficients a0..ap found by least squares.
    ''' </summary>
    Public MacierzOstateczna() As Double

    Public liczbaprognoz As Integer

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            oblicz()
        Catch ex As Exception
            MsgBox("Error: " & ex.Message)
        End Try
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Form2.Show()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Form3.ShowDialog()
    End Sub

    ''' <summary>
    ''' Fits yt = a0 + a1*y(t-1) + ... + ap*y(t-p) to the n rows of column 0:
    ''' MacierzOstateczna = (XᵀX)⁻¹XᵀY, X having a row [1, y(t-1), ..., y(t-p)] and Y the value y(t)
    ''' for each t = p..n-1; then fills y*t and błąd for those rows.
    ''' </summary>
    Public Sub oblicz()
        MacierzOstateczna = Nothing
        For Each wiersz As DataGridViewRow In DataGridView1.Rows
            wiersz.Cells(1).Value = Nothing
            wiersz.Cells(2).Value = Nothing
        Next

        Dim n As Integer = DataGridView1.Rows.Count - 1
        Dim p As Integer = NumericUpDown1.Value
        Dim dane(n - 1) As Double
        For i = 0 To n - 1
            dane(i) = CDbl(DataGridView1.Rows(i).Cells(0).Value)
        Next
        If n - p < p + 1 Then
            Throw New Exception("za mało obserwacji (" & n & ") dla rzędu autoregresji " & p)
        End If

        Dim MacierzX(n - p - 1, p) As Double
        Dim MacierzY(n - p - 1, 0) As Double
        For t = p To n - 1
            MacierzX(t - p, 0) = 1
            For k = 1 To p
                MacierzX(t - p, k) = dane(t - k)
            Next
            MacierzY(t - p, 0) = dane(t)
        Next

        Dim MacierzXT(,) As Double = transpozycja(MacierzX)
        Dim wspolczynniki(,) As Double = iloczyn(iloczyn(odwrotnosc(iloczyn(MacierzXT, MacierzX)), MacierzXT), MacierzY)
        Dim dopasowane(,) As Double = iloczyn(MacierzX, wspolczynniki)

        ReDim MacierzOstateczna(p)
        For k = 0 To p
            MacierzOstateczna(k) = wspolczynniki(k, 0)
        Next
        rzadregresji = p + 1
        liczbaprognoz = NumericUpDown2.Value

        For t = p To n - 1
            DataGridView1.Rows(t).Cells(1).Value = dopasowane(t - p, 0)
            DataGridView1.Rows(t).Cells(2).Value = dane(t) - dopasowane(t - p, 0)
        Next
    End Sub

    Private Function transpozycja(ByVal A(,) As Double) As Double(,)
        Dim wynik(A.GetUpperBound(1), A.GetUpperBound(0)) As Double
        For i = 0 To A.GetUpperBound(0)
            For j = 0 To A.GetUpperBound(1)
                wynik(j, i) = A(i, j)
            Next
        Next
        Return wynik
    End Function

    Private Function iloczyn(ByVal A(,) As Double, ByVal B(,) As Double) As Double(,)
        Dim wynik(A.GetUpperBound(0), B.GetUpperBound(1)) As Double
        For i = 0 To A.GetUpperBound(0)
            For j = 0 To B.GetUpperBound(1)
                For k = 0 To A.GetUpperBound(1)
                    wynik(i, j) += A(i, k) * B(k, j)
                Next
            Next
        Next
        Return wynik
    End Function

    ''' <summary>
    ''' Gauss-Jordan: the row operations that turn A into the identity turn the identity into A⁻¹.
    ''' </summary>
    Private Function odwrotnosc(ByVal A(,) As Double) As Double(,)
        Dim r As Integer = A.GetUpperBound(0)
        Dim lewa(,) As Double = A.Clone()
        Dim wynik(r, r) As Double
        For i = 0 To r
            wynik(i, i) = 1
        Next

        For k = 0 To r
            Dim wiodacy As Double = lewa(k, k)
            If wiodacy = 0 Then Throw New Exception("macierz XᵀX jest osobliwa")
            For j = 0 To r
                lewa(k, j) /= wiodacy
                wynik(k, j) /= wiodacy
            Next
            For i = 0 To r
                If i <> k Then
                    Dim mnoznik As Double = lewa(i, k)
                    For j = 0 To r
                        lewa(i, j) -= mnoznik * lewa(k, j)
                        wynik(i, j) -= mnoznik * wynik(k, j)
                    Next
                End If
            Next
        Next
        Return wynik
    End Function

    ''' <summary>
    ''' Called by Form3: 0 for Anuluj, 1 to 5 for the option chosen there, whose lines are written
    ''' to the CSV file the user names.
    ''' </summary>
    Public Sub wyborZapisu(ByVal wybor As Integer)
        If wybor = 0 Then Return
        Try
            Using okno As New SaveFileDialog With {.Filter = "Pliki CSV (*.csv)|*.csv"}
                If okno.ShowDialog() = DialogResult.OK Then
                    IO.File.WriteAllLines(okno.FileName, daneEksportu(wybor))
                End If
            End Using
        Catch ex As Exception
            MsgBox("Error: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The lines of option 1 to 5, values separated by ";" as the grids show them, the first line
    ''' naming the columns. Option 4 shows Form2 first, so that its forecasts exist.
    ''' </summary>
    Public Function daneEksportu(ByVal wybor As Integer) As List(Of String)
        Dim wiersze As New List(Of String)
        Select Case wybor
            Case 1 To 3
                Dim kolumny() As Integer = If(wybor = 1, {0, 1, 2}, {wybor - 1})
                dopisz(wiersze, DataGridView1, kolumny, 0, DataGridView1.Rows.Count - 2)
            Case 4
                Form2.Show()
                dopisz(wiersze, Form2.DataGridView1, {0, 1}, 1, Form2.DataGridView1.Rows.Count - 1)
            Case 5
                wiersze.Add("współczynnik;wartość")
                For k = 0 To MacierzOstateczna.Length - 1
                    wiersze.Add("a" & k & ";" & MacierzOstateczna(k).ToString)
                Next
        End Select
        Return wiersze
    End Function

    Private Sub dopisz(ByVal wiersze As List(Of String), ByVal siatka As DataGridView, ByVal kolumny() As Integer,
                       ByVal pierwszy As Integer, ByVal ostatni As Integer)
        wiersze.Add(String.Join(";", kolumny.Select(Function(k) siatka.Columns(k).HeaderText)))
        For i = pierwszy To ostatni
            Dim wiersz As DataGridViewRow = siatka.Rows(i)
            wiersze.Add(String.Join(";", kolumny.Select(Function(k) wiersz.Cells(k).FormattedValue)))
        Next
    End Sub
End Class
