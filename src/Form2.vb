' Builds a forecast table and line chart from a regression fitted in Form1. On load it reads
' Form1's observed series and the coefficient vector MacierzOstateczna. It computes liczbaprognoz
' forecasts one step at a time, appending each to prognozyOstateczne so later steps use it as a
' lagged value. tworz_wykres then scales and plots the forecast column, so it must run after the
' load handler fills the list and grid.
Imports System.Windows.Forms.DataVisualization.Charting

Public Class Form2


    ''' <summary>
    ''' Set when the form is created; the minus one leaves out Form1's last grid row, matching the
    ''' Count - 2 bound of the copy loop below.
    ''' </summary>
    Dim liczbaObserwacji As Integer = Form1.DataGridView1.Rows.Count - 1


    Dim prognozyOstateczne As New List(Of Double)

    Private Sub Form2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            ' One column for the row number, one for the forecast and rzadregresji - 1 lag
            ' columns, so rzadregresji = 3 gives four columns.
            DataGridView1.ColumnCount = 2 + Form1.rzadregresji - 1
            DataGridView1.Columns(0).Name = "numer"
            DataGridView1.Columns(1).Name = "prognoza"
            DataGridView1.Columns(0).Width = 100
            DataGridView1.Columns(1).Width = 100
            For i = 2 To DataGridView1.Columns.Count - 1

                DataGridView1.Columns(i).Name = "yt-" & (i - 1).ToString

            Next

            For i = 0 To Form1.DataGridView1.Rows.Count - 2

                prognozyOstateczne.Add(Form1.DataGridView1.Rows(i).Cells(0).Value)

            Next

            DataGridView1.Rows.Clear()
            DataGridView1.Rows.Add()

            DataGridView1.Rows(0).Cells(0).Value = "Współczynniki"

            For i = 1 To DataGridView1.Columns.Count - 1

                ' Column i shows a(i-1), so the intercept a0 sits above the forecast column and
                ' a1, a2 and so on sit above their matching lag columns.
                DataGridView1.Rows(0).Cells(i).Value = "a" & (i - 1).ToString & "=" & Form1.MacierzOstateczna(i - 1).ToString
                DataGridView1.Rows(0).Cells(i).Style.BackColor = Color.YellowGreen
            Next


            For j = 1 To Form1.liczbaprognoz

                DataGridView1.Rows.Add()


                DataGridView1.Rows(j).Cells(0).Value = liczbaObserwacji + j
                Dim prognoza As Double = Form1.MacierzOstateczna(0)

                ' The forecast is a0 plus the sum of a(k) times the k-th last list value. With
                ' a0=1, a1=0.5, a2=0.2 and last values 10, 20, this gives 1+10+2=13. Appending 13
                ' makes the next step 1+6.5+4=11.5. Fewer stored values than lags gives a negative
                ' index, which is caught below.
                For k = 1 To Form1.rzadregresji - 1


                    prognoza = prognoza + Form1.MacierzOstateczna(k) * prognozyOstateczne(prognozyOstateczne.Count - k)


                    DataGridView1.Rows(j).Cells(1 + k).Value = prognozyOstateczne(prognozyOstateczne.Count - k)

                Next
                DataGridView1.Rows(j).Cells(1).Value = prognoza

                DataGridView1.Rows(j).Cells(1).Style.BackColor = Color.LightBlue
                ' Appending is what feeds this forecast into the lags of later steps.
                prognozyOstateczne.Add(prognoza)

            Next

            ' Coral marks lag cells that hold earlier forecasts rather than observations. Forecast
            ' row i uses its own forecasts for lags 1 to i-1, and from row rzadregresji on every
            ' lag is a forecast.
            For i = 1 To DataGridView1.Rows.Count - 1

                If i >= Form1.rzadregresji Then

                    For j = 1 To DataGridView1.Columns.Count - 2

                        DataGridView1.Rows(i).Cells(j + 1).Style.BackColor = Color.LightCoral

                    Next
                Else
                    For j = 1 To i - 1

                        DataGridView1.Rows(i).Cells(j + 1).Style.BackColor = Color.LightCoral

                    Next
                End If

            Next

            tworz_wykres(0, 0)
        Catch ex As Exception
            ' Any failure only shows this message and leaves the grid partly filled with no chart
            ' drawn.
            MsgBox("Error: " & ex.Message)

        End Try
    End Sub
#Region "Wykres2"
    Private Sub tworz_wykres(ByVal wartosc As Integer, ByVal wartosc2 As Integer)

        Dim minY, maxY As Double
        minY = Nothing
        maxY = Nothing

        ' Seeding with the last value needs a non-empty list; the scan covers only the
        ' liczbaprognoz forecasts.
        minY = prognozyOstateczne(prognozyOstateczne.Count - 1)
        maxY = prognozyOstateczne(prognozyOstateczne.Count - 1)

        For i = prognozyOstateczne.Count - 1 To prognozyOstateczne.Count - Form1.liczbaprognoz Step -1

            If prognozyOstateczne(i) < minY Then
                minY = prognozyOstateczne(i)
            End If

        Next

        For i = prognozyOstateczne.Count - 1 To prognozyOstateczne.Count - Form1.liczbaprognoz Step -1

            If prognozyOstateczne(i) > maxY Then
                maxY = prognozyOstateczne(i)
            End If

        Next

        ' One forecast, or equal ones, give a zero range that the axis cannot scale: widen it.
        If minY = maxY Then
            minY = minY - 1
            maxY = maxY + 1
        End If

        'Menadżer wykresów
        Wykres2.ChartAreas(0).AxisY.LabelStyle.Format = "N2"
        Wykres2.ChartAreas(0).AxisY.Minimum = minY
        Wykres2.ChartAreas(0).AxisY.Maximum = maxY

        ' Up to 20 forecasts get five-decimal point labels and square markers; larger runs show a
        ' plain line.
        If Form1.liczbaprognoz <= 20 Then
            Wykres2.Series(0).IsValueShownAsLabel = True
            Wykres2.Series(0).LabelFormat = "N5"
            Wykres2.Series(0).MarkerStyle = MarkerStyle.Square
            Wykres2.Series(0).MarkerSize = 5
        Else
            Wykres2.Series(0).IsValueShownAsLabel = False
            Wykres2.Series(0).MarkerStyle = MarkerStyle.None
        End If
        'Menadżer serii
        Wykres2.Series(0).ChartType = DataVisualization.Charting.SeriesChartType.Line

        Wykres2.Series(0).Points.Clear()
        Wykres2.Series(0).Color = Color.Red
        Wykres2.Series(0).Name = "y*t " & (Form1.rzadregresji - 1).ToString
        Wykres2.Series(0).BorderWidth = 2

        For i = 1 To DataGridView1.Rows.Count - 1

            ' X is the grid row index 1 to liczbaprognoz, not the observation number in column 0;
            ' Y is the forecast cell.
            Wykres2.Series(0).Points.AddXY(i, DataGridView1(1, i).Value)
        Next

        'Menadżer legendy
        Wykres2.Legends(0).Docking = Docking.Top

    End Sub
#End Region
End Class
