''' <summary>
''' Shared state for the forms. foruda2 and koumokufile are set by Form5's buttons and in seiseki,
''' and seiseki_wariai1 uses them as they stand.
''' </summary>
Module Module1

    Public x As Integer
    Public p As Integer
    Public z As Double
    Public kv As Double

    Public zz As Integer
    Public zsei As Integer
    Public dtss As Date
    Public dt1s As Date
    Public mmfile As String
    Public ban As String
    Public simei As String
    Public ssfile As String
    Public mmfile2 As String

    Public np As Integer
    Public ten As Integer

    Public kai As Integer

    Public pb As Integer
    Public rh As Integer
    Public rl As Integer
    Public sb As Integer

    Public sban As String
    Public koumoku As String
    Public koumokufile As String
    Public banseiseki As String
    Public foruda2 As String

    Public sadt(50) As TimeSpan
    Public foruda1 As String = ":\BRIBENIA_7\"
    Public kais(100) As String
    Public bans(100) As String
    Public mons(100) As String
    Public seis(100) As String
    Public tens(100) As String
    Public n As Integer = 0
    Public dvmei As String = "c"

    Public km(50, 50) As String
    Public dtsm(50) As String
    Public dt1m(50) As String
    Public sadtm(50) As String
    Public zen As Integer = 0
    Public sei As Integer = 0
    Public pb1 As Integer = 0
    Public mon As Integer = 0


    ''' <summary>
    ''' Shows one pupil's record for the kind chosen on Form5. If the file is missing, the choice of
    ''' record is shown again.
    ''' </summary>
    Public Sub seiseki_wariai1()

        sban = InputBox("番号を入力してください", "番号入力")
        banseiseki = sban & "seisekif1" & ".csv"


        ' With dvmei "c", foruda2 "wariai1\" and number 12, this gives
        ' c:\BRIBENIA_7\wariai1\12seisekif1.csv.
        mmfile = dvmei & foruda1 & foruda2 & banseiseki

        ' The arrays get an entry for each line of the file, and reach at least index 2, where seiseki
        ' puts the first session of a new file. A cancelled prompt or a number with no record file
        ' leads back to the choice.
        Dim gyou As Integer
        Try
            gyou = System.IO.File.ReadAllLines(mmfile).Length + 2
        Catch ex As Exception
            MsgBox("成績ファイルが存在しません。")
            Form6.Hide()
            Form5.Show()
            Exit Sub
        End Try
        ReDim km(gyou, 50), kais(gyou), mons(gyou), seis(gyou), tens(gyou), dtsm(gyou), dt1m(gyou), sadtm(gyou)

        Dim objFile As New System.IO.StreamReader(mmfile)

        'ファイルから1行を読み込む
        Dim Line As String = objFile.ReadLine()
        Dim read_data() As String

        n = 0
        Dim x1 As Integer
        Dim x8 As Integer = 0


        ' Reading stops at the end of the file or at the first blank line, and any later lines are
        ' ignored. km holds at most 51 fields a line.
        Do While Line <> ""
            read_data = Split(Line, ",")

            For x1 = 0 To UBound(read_data)
                ' Each field is kept with a leading space, which is why the table rows are
                ' trimmed.
                km(x8, x1) = " " & read_data(x1)

            Next

            x8 = x8 + 1

            'ファイルから1行読み込む
            Line = objFile.ReadLine()

            n = n + 1

        Loop
        ' n becomes the index of the last line. For example, 2 header lines and 3 sessions give 5
        ' lines and n = 4.
        n = n - 1


        For x8 = 0 To n
            kais(x8) = km(x8, 0)
            mons(x8) = km(x8, 1)
            seis(x8) = km(x8, 2)
            tens(x8) = km(x8, 3)

            dtsm(x8) = km(x8, 4)
            dt1m(x8) = km(x8, 5)
            sadtm(x8) = km(x8, 6)
        Next x8

        Form6.Label1.Text = koumokufile & "成績記録表"
        Form6.Label2.Text = Now().ToString

        Form6.ListView1.Clear()
        Form6.ListView2.Clear()

        Form6.ListView2.View = View.Details
        'ヘッダの設定(第2引数は幅,第3引数は文字のそろえ)
        Form6.ListView2.Columns.Add("科目", 130, HorizontalAlignment.Left)
        Form6.ListView2.Columns.Add("分野", 80, HorizontalAlignment.Left)
        Form6.ListView2.Columns.Add("番号", 40, HorizontalAlignment.Left)
        Form6.ListView2.Columns.Add("氏名", 100, HorizontalAlignment.Left)


        ' The first line of the file holds subject, topic, number and name, and is shown
        ' untrimmed.
        Dim lvi As New ListViewItem
        x8 = 0
        lvi.Text = km(x8, 0)
        lvi.SubItems.Add(km(x8, 1))
        lvi.SubItems.Add(km(x8, 2))
        lvi.SubItems.Add(km(x8, 3))

        Form6.ListView2.Items.Add(lvi)

        Form6.ListView1.View = View.Details

        Form6.ListView1.Columns.Add("回数", 40, HorizontalAlignment.Left)
        Form6.ListView1.Columns.Add("問題数", 60, HorizontalAlignment.Left)
        Form6.ListView1.Columns.Add("正解数", 60, HorizontalAlignment.Left)
        Form6.ListView1.Columns.Add("点数", 60, HorizontalAlignment.Left)
        Form6.ListView1.Columns.Add("開始時", 160, HorizontalAlignment.Left)
        Form6.ListView1.Columns.Add("終了時", 160, HorizontalAlignment.Left)
        Form6.ListView1.Columns.Add("経過時間（分）", 160, HorizontalAlignment.Left)

        For x8 = 2 To n

            Dim lvi1 As New ListViewItem
            lvi1.Text = km(x8, 0).Trim

            lvi1.SubItems.Add(km(x8, 1).Trim)
            lvi1.SubItems.Add(km(x8, 2).Trim)

            lvi1.SubItems.Add(km(x8, 3).Trim)

            lvi1.SubItems.Add(km(x8, 4).Trim)
            lvi1.SubItems.Add(km(x8, 5).Trim)
            lvi1.SubItems.Add(km(x8, 6).Trim)

            Form6.ListView1.Items.Add(lvi1)
        Next


        objFile.Close()

        FileClose()

    End Sub

    Public Sub seiseki()

        If koumoku = "wariai1" Then
            simei = Form2.TextBox3.Text
            foruda2 = "wariai1\"
            koumokufile = "割合計算１"

        ElseIf koumoku = "wariai2" Then
            simei = Form3.TextBox3.Text
            foruda2 = "wariai2\"
            koumokufile = "割合計算2"
        ElseIf koumoku = "wariai3" Then
            simei = Form4.TextBox3.Text
            foruda2 = "wariai3\"
            koumokufile = "割合計算3"
        ElseIf koumoku = "wariai4" Then
            simei = Form8.TextBox3.Text
            foruda2 = "wariai4\"
            koumokufile = "割合計算4"
        ElseIf koumoku = "wariai5" Then
            simei = Form9.TextBox3.Text
            foruda2 = "wariai5\"
            koumokufile = "割合計算5"
        ElseIf koumoku = "wariai6" Then
            simei = Form10.TextBox3.Text
            foruda2 = "wariai6\"
            koumokufile = "割合計算6"


        End If

        Try


            ' yomu builds its path from banseiseki, so it is made from sban first.
            banseiseki = sban & "seisekif1" & ".csv"
            yomu()


            FileClose()

            ' Finally still runs on this jump, so the file is rewritten whether or not the read
            ' succeeded.
            GoTo z11
        Catch ex As Exception

            MsgBox("成績ファイルが存在しません。新規作成します。")
            ' With n = 1, no old rows are copied and the new session lands at index 2 as session
            ' 1.
            n = 1

        Finally

            ' The new session goes after the last row. Its number, n, is the count of old sessions
            ' plus one.
            np = n + 1

            FileClose()


            banseiseki = sban & "seisekif1" & ".csv"


            mmfile = dvmei & foruda1 & foruda2 & banseiseki

            Dim objEncoding As System.Text.Encoding
            objEncoding = System.Text.Encoding.GetEncoding("UTF-8")

            ' False means overwrite: the whole file is rebuilt from the arrays, with the old rows
            ' trimmed of the space that reading adds.
            Dim objFileWrite As New System.IO.StreamWriter(mmfile, False, objEncoding)

            mons(np) = mon
            seis(np) = sei
            ' The percentage is rounded half up. For example, 7 of 9 gives 77.8 + 0.5, stored as
            ' 78. zen must not be zero, or the conversion to Integer fails.
            ten = Int(sei / zen * 100 + 0.5)
            tens(np) = ten

            kais(np) = n


            '書き込み
            ssfile = koumokufile
            '1行目
            objFileWrite.Write("算数")
            objFileWrite.Write(",")
            objFileWrite.Write(ssfile)
            objFileWrite.Write(",")
            objFileWrite.Write(sban)
            objFileWrite.Write(",")

            objFileWrite.Write(simei)
            '改行する


            objFileWrite.Write(vbCrLf)
            '2行目
            objFileWrite.Write("回数")
            objFileWrite.Write(",")
            objFileWrite.Write("問題数")
            objFileWrite.Write(",")
            objFileWrite.Write("正解数")
            objFileWrite.Write(",")
            objFileWrite.Write("点数")
            objFileWrite.Write(",")
            objFileWrite.Write("開始時")
            objFileWrite.Write(",")
            objFileWrite.Write("終了時")
            objFileWrite.Write(",")
            objFileWrite.Write("経過時間(分)")

            objFileWrite.Write(vbCrLf)
            '3行目

            Dim x2 As Integer
            For x2 = 2 To n
                objFileWrite.Write(Trim(kais(x2)))
                objFileWrite.Write(",")
                objFileWrite.Write(Trim(mons(x2)))
                objFileWrite.Write(",")
                objFileWrite.Write(Trim(seis(x2)))
                objFileWrite.Write(",")
                objFileWrite.Write(Trim(tens(x2)))
                objFileWrite.Write(",")
                objFileWrite.Write(Trim(dtsm(x2)))
                objFileWrite.Write(",")
                objFileWrite.Write(Trim(dt1m(x2)))
                objFileWrite.Write(",")
                objFileWrite.Write(Trim(sadtm(x2)))

                objFileWrite.Write(vbCrLf)
            Next
            objFileWrite.Write(kais(np))
            objFileWrite.Write(",")
            objFileWrite.Write(mons(np))
            objFileWrite.Write(",")
            objFileWrite.Write(seis(np))
            objFileWrite.Write(",")
            objFileWrite.Write(tens(np))
            objFileWrite.Write(",")

            ' dtss must hold the session start. Dates are written in the current culture's format.
            objFileWrite.Write(dtss)
            objFileWrite.Write(",")

            dt1s = DateTime.Now
            objFileWrite.Write(dt1s)
            objFileWrite.Write(",")

            ' Elapsed time is end minus start in minutes, so 12 min 30 s gives 12.5.
            sadt(np) = dt1s - dtss
            objFileWrite.Write(sadt(np).TotalMinutes)

            objFileWrite.Write(vbCrLf)

            'ファイルを閉じる
            objFileWrite.Close()

            FileClose()

        End Try
z11:

        FileClose()
    End Sub

    ''' <summary>
    ''' Loads the file into km and the column arrays by the same rules as seiseki_wariai1. A missing
    ''' file throws to the caller.
    ''' </summary>
    Public Sub yomu()

        mmfile = dvmei & foruda1 & foruda2 & banseiseki

        ' The arrays get an entry for each line of the file and for the new session after them.
        Dim gyou As Integer = System.IO.File.ReadAllLines(mmfile).Length + 2
        ReDim km(gyou, 50), kais(gyou), mons(gyou), seis(gyou), tens(gyou), dtsm(gyou), dt1m(gyou), sadtm(gyou), sadt(gyou)

        Dim objFile As New System.IO.StreamReader(mmfile)

        'ファイルから1行を読み込む
        Dim Line As String = objFile.ReadLine()
        Dim read_data() As String

        n = 0
        Dim x1 As Integer
        Dim x8 As Integer = 0

        Do While Line <> ""
            read_data = Split(Line, ",")

            For x1 = 0 To UBound(read_data)
                km(x8, x1) = " " & read_data(x1)

            Next

            x8 = x8 + 1

            'ファイルから1行読み込む
            Line = objFile.ReadLine()

            n = n + 1

        Loop

        n = n - 1


        For x8 = 0 To n
            kais(x8) = km(x8, 0)
            mons(x8) = km(x8, 1)
            seis(x8) = km(x8, 2)
            tens(x8) = km(x8, 3)

            dtsm(x8) = km(x8, 4)
            dt1m(x8) = km(x8, 5)
            sadtm(x8) = km(x8, 6)

        Next x8

        objFile.Close()

        FileClose()

    End Sub


End Module
