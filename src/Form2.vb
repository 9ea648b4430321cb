''' <summary>
''' The drill of the kind in koumoku. Form3, Form4, Form8, Form9 and Form10 inherit it.
''' </summary>
Public Class Form2
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        sban = TextBox1.Text
        dtss = Now
        mon = 10
        zen = 0
        sei = 0
        Label4.Text = ""
        Randomize()
        mondai()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        zen = zen + 1
        If Val(TextBox2.Text) = z Then
            sei = sei + 1
            Label4.Text = "○"
        Else
            Label4.Text = "×  答えは " & z
        End If
        If zen < mon Then
            mondai()
            Exit Sub
        End If
        seiseki()
        MsgBox(ten & "点です")
        Me.Hide()
        Form1.Show()
    End Sub

    ' x is the base amount (10 to 200), p the percentage (10 to 90) and kv the amount compared;
    ' z is the right answer.
    Private Sub mondai()
        x = Int(Rnd() * 20 + 1) * 10
        p = Int(Rnd() * 9 + 1) * 10
        kv = x * p / 100
        Select Case koumoku
            Case "wariai1"
                Label3.Text = kv & " は " & x & " の何倍ですか。"
                z = kv / x
            Case "wariai2"
                Label3.Text = x & " m の " & p & "% は何 m ですか。"
                z = kv
            Case "wariai3"
                Label3.Text = x & " 円の " & p & "% 引きは何円ですか。"
                z = x - kv
            Case "wariai4"
                Label3.Text = "全体の " & p & "% が " & kv & " のとき、全体はいくつですか。"
                z = x
            Case "wariai5"
                Label3.Text = x & " g を " & p & "% 増量すると何 g ですか。"
                z = x + kv
            Case "wariai6"
                Label3.Text = p & "% 増量して " & (x + kv) & " g になりました。増量前は何 g ですか。"
                z = x
        End Select
        TextBox2.Text = ""
    End Sub
End Class
