''' <summary>
''' Each of the six buttons selects one numbered variant: it stores a path segment ending in a
''' backslash in foruda2 and a matching label in koumokufile, hides this form, shows Form6, then
''' calls seiseki_wariai1. Both shared values are assigned before that call, so seiseki_wariai1 runs
''' with the clicked button's choice, and Form6 is already visible while it runs.
''' </summary>
Public Class Form5
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        foruda2 = "wariai1\"
        Me.Hide()
        koumokufile = "割合計算１"
        Form6.Show()
        seiseki_wariai1()
    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        foruda2 = "wariai2\"
        Me.Hide()
        koumokufile = "割合計算2"
        Form6.Show()
        seiseki_wariai1()
    End Sub
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        foruda2 = "wariai3\"
        Me.Hide()
        koumokufile = "割合計算3"
        Form6.Show()
        seiseki_wariai1()
    End Sub
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        foruda2 = "wariai4\"
        Me.Hide()
        koumokufile = "割合計算4"
        Form6.Show()
        seiseki_wariai1()
    End Sub
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        foruda2 = "wariai5\"
        Me.Hide()
        koumokufile = "割合計算5"
        Form6.Show()
        seiseki_wariai1()
    End Sub
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        foruda2 = "wariai6\"
        Me.Hide()
        koumokufile = "割合計算6"
        Form6.Show()
        seiseki_wariai1()
    End Sub
End Class
