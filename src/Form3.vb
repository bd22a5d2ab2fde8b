''' <summary>
''' Button2 passes 0 to Form1.wyborZapisu and closes. Button1 passes 1 to 5, depending on which
''' radio button is checked, and closes. If none is checked, nothing is passed and the dialog stays
''' open.
''' </summary>
Public Class Form3

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Form1.wyborZapisu(0)
        Me.Close()

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        If RadioButton1.Checked = True Then
            Form1.wyborZapisu(1)
            Me.Close()
        ElseIf RadioButton2.Checked = True Then
            Form1.wyborZapisu(2)
            Me.Close()
        ElseIf RadioButton3.Checked = True Then
            Form1.wyborZapisu(3)
            Me.Close()
        ElseIf RadioButton4.Checked = True Then
            Form1.wyborZapisu(4)
            Me.Close()
        ElseIf RadioButton5.Checked = True Then
            Form1.wyborZapisu(5)
            Me.Close()

        End If
    End Sub
End Class
