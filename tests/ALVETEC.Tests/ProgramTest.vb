<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test runs in a new folder that holds c:/BRIBENIA_7/wariai1 … wariai6, as the installed
''' program finds them. The program's dialogs are answered as they open: an input box gets Reply,
''' and OK is clicked.
''' </summary>
Public MustInherit Class ProgramTest
    Implements IDisposable

    Protected Reply As String = ""
    Private ReadOnly answering As New Timer With {.Interval = 50}

    Protected Sub New()
        Environment.CurrentDirectory = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
        For i = 1 To 6
            Directory.CreateDirectory("c:/BRIBENIA_7/wariai" & i)
        Next
        AddHandler answering.Tick, AddressOf Answer
        answering.Start()
    End Sub

    Private Sub Answer(sender As Object, e As EventArgs)
        Dim shown = Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
        For Each dialog In shown
            For Each box In dialog.Controls.OfType(Of TextBox)()
                box.Text = Reply
            Next
            dialog.Controls.OfType(Of Button)().First(Function(b) b.Text = "OK").PerformClick()
        Next
    End Sub

    ' A session of wariai1 from the menu: the first right answers are right, the others wrong.
    Protected Sub Session(number As String, name As String, right As Integer)
        Program.Forms.Form1.Show()
        Program.Forms.Form1.Button1.PerformClick()
        Dim drill = Program.Forms.Form2
        drill.TextBox1.Text = number
        drill.TextBox3.Text = name
        drill.Button1.PerformClick()
        For i = 1 To 10
            drill.TextBox2.Text = If(i <= right, Str(z), "-1")
            drill.Button2.PerformClick()
        Next
    End Sub

    ' The lines of a pupil's wariai1 record file.
    Protected Function Record(number As String) As String()
        Return File.ReadAllLines("c:/BRIBENIA_7/wariai1/" & number & "seisekif1.csv")
    End Function

    ' The first four fields of a record line, trimmed: 回数, 問題数, 正解数, 点数.
    Protected Function Counts(line As String) As String
        Return String.Join(",", line.Split(","c).Take(4).Select(Function(f) f.Trim()))
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        answering.Dispose()
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            f.Hide()
        Next
    End Sub
End Class
