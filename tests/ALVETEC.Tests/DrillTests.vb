''' <summary>
''' Drives the drills through the menu and checks that sessions are appended to the pupil's wariai1
''' record and that each kind's answer z matches the numbers its question shows.
''' </summary>
Public Class DrillTests
    Inherits ProgramTest

    <Fact>
    Public Sub SessionsAreSavedOneAfterAnother()
        Session("21", "山田", 7)
        Assert.True(Program.Forms.Form1.Visible)
        Assert.False(Program.Forms.Form2.Visible)
        Session("21", "山田", 10)
        Dim lines = Record("21")
        Assert.Equal("算数,割合計算１,21,山田", lines(0))
        Assert.Equal({"1,10,7,70", "2,10,10,100"}, lines.Skip(2).Select(AddressOf Counts))
        ' With 49 sessions already on file, the next one is appended as session 50: 3 right out of
        ' 10 scores 30.
        File.WriteAllLines("c:/BRIBENIA_7/wariai1/22seisekif1.csv", {"算数,割合計算１,22,森", "回数"}.Concat(Enumerable.Range(1, 49).Select(Function(i) i & ",10,5,50,t1,t2,3")))
        Session("22", "森", 3)
        Assert.Equal(Enumerable.Range(1, 49).Select(Function(i) i & ",10,5,50").Append("50,10,3,30"), Record("22").Skip(2).Select(AddressOf Counts))
    End Sub

    <Fact>
    Public Sub EachKindsAnswerFitsItsProblem()
        Dim drills As Form2() = {Program.Forms.Form2, Program.Forms.Form3, Program.Forms.Form4, Program.Forms.Form8, Program.Forms.Form9, Program.Forms.Form10}
        For i = 1 To 6
            Program.Forms.Form1.Show()
            CType(Program.Forms.Form1.Controls("Button" & i), Button).PerformClick()
            drills(i - 1).Button1.PerformClick()
            Dim n = Regex.Matches(drills(i - 1).Label3.Text, "[0-9.]+").Cast(Of Match)().Select(Function(m) Val(m.Value)).ToArray()
            ' Expected answers per kind are built from the label's two numbers in the order they
            ' are printed; for wariai6 with x=50 and p=20 the label shows 20 and 60, and
            ' 60*100/120 gives 50.
            Dim answers = {n(0) / n(1), n(0) * n(1) / 100, n(0) * (100 - n(1)) / 100, n(1) * 100 / n(0), n(0) * (100 + n(1)) / 100, n(1) * 100 / (100 + n(0))}
            Assert.Equal(answers(i - 1), z, 9)
            Assert.True(x Mod 10 = 0 AndAlso x >= 10 AndAlso x <= 200 AndAlso p Mod 10 = 0 AndAlso p >= 10 AndAlso p <= 90, x & " " & p)
            drills(i - 1).Hide()
        Next
    End Sub
End Class
