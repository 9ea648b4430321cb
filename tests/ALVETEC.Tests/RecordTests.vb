''' <summary>
''' Checks record viewing and saving: Form5's Button3, with Reply typed into its dialog, fills Form6
''' from that pupil's file, and the first save after banseiseki is cleared adds only to the pupil's
''' own sessions.
''' </summary>
Public Class RecordTests
    Inherits ProgramTest

    ''' <summary>
    ''' The second line of every record file written here; each row after it holds one session.
    ''' </summary>
    Private Const Header As String = "回数,問題数,正解数,点数,開始時,終了時,経過時間(分)"

    Private Function Row(item As ListViewItem) As String
        Return String.Join("|", item.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(s) s.Text))
    End Function

    <Fact>
    Public Sub ViewingARecordShowsItsFile()
        ' The last row starts with a space, which the table must show trimmed.
        File.WriteAllLines("c:/BRIBENIA_7/wariai3/31seisekif1.csv", {"算数,割合計算3,31,佐藤", Header, "1,10,6,60,t1,t2,3.5", " 2,10,9,90,t3,t4,2"})
        Reply = "31"
        Dim table = Program.Forms.Form6
        ' Viewing twice checks that rows and columns are replaced, not added to.
        For Each time In {1, 2}
            Program.Forms.Form5.Show()
            Program.Forms.Form5.Button3.PerformClick()
            Assert.True(table.Visible)
            Assert.Equal("割合計算3成績記録表", table.Label1.Text)
            Assert.Equal(" 算数| 割合計算3| 31| 佐藤", Row(table.ListView2.Items(0)))
            Assert.Equal({"1|10|6|60|t1|t2|3.5", "2|10|9|90|t3|t4|2"}, table.ListView1.Items.Cast(Of ListViewItem)().Select(AddressOf Row))
            Assert.Equal(4, table.ListView2.Columns.Count)
            Assert.Equal(7, table.ListView1.Columns.Count)
        Next
        File.WriteAllLines("c:/BRIBENIA_7/wariai3/32seisekif1.csv", {"算数,割合計算3,32,森", Header}.Concat(Enumerable.Range(1, 50).Select(Function(i) i & ",10,6,60,t1,t2,3")))
        Reply = "32"
        Program.Forms.Form5.Show()
        Program.Forms.Form5.Button3.PerformClick()
        Assert.Equal(50, table.ListView1.Items.Count)
        ' No file exists for 33, so the table stays hidden and Form5 stays shown.
        Reply = "33"
        Program.Forms.Form5.Show()
        Program.Forms.Form5.Button3.PerformClick()
        Assert.True(Program.Forms.Form5.Visible)
        Assert.False(table.Visible)
    End Sub

    <Fact>
    Public Sub FirstSaveOfARunKeepsOnlyThePupilsOwnSessions()
        File.WriteAllLines("c:/BRIBENIA_7/wariai1/12seisekif1.csv", {"算数,割合計算１,12,田中", Header, "1,10,5,50,t1,t2,3", "2,10,6,60,t3,t4,2"})
        banseiseki = Nothing
        Session("12", "田中", 8)
        Session("13", "鈴木", 9)
        Assert.Equal({"1,10,5,50", "2,10,6,60", "3,10,8,80"}, Record("12").Skip(2).Select(AddressOf Counts))
        ' A second pupil's file gets its own title line and starts at session 1.
        Dim other = Record("13")
        Assert.Equal("算数,割合計算１,13,鈴木", other(0))
        Assert.Equal({"1,10,9,90"}, other.Skip(2).Select(AddressOf Counts))
    End Sub
End Class
