''' <summary>
''' The menu. Each drill button sets koumoku, by which seiseki picks the form that holds the name,
''' the folder and the record's title, and shows the drill under the button's caption.
''' </summary>
Public Class Form1
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        koumoku = "wariai1"
        Me.Hide()
        Form2.Text = Button1.Text
        Form2.Show()
    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        koumoku = "wariai2"
        Me.Hide()
        Form3.Text = Button2.Text
        Form3.Show()
    End Sub
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        koumoku = "wariai3"
        Me.Hide()
        Form4.Text = Button3.Text
        Form4.Show()
    End Sub
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        koumoku = "wariai4"
        Me.Hide()
        Form8.Text = Button4.Text
        Form8.Show()
    End Sub
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        koumoku = "wariai5"
        Me.Hide()
        Form9.Text = Button5.Text
        Form9.Show()
    End Sub
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        koumoku = "wariai6"
        Me.Hide()
        Form10.Text = Button6.Text
        Form10.Show()
    End Sub
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        Me.Hide()
        Form5.Show()
    End Sub
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        Me.Close()
        End
    End Sub
End Class
