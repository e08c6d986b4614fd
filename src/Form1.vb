' Keeps a word book of entries, each a word, part of speech, meaning and related-words memo stored
' at the same index in four parallel arrays, with ListSu counting the filled slots. SaiYomikomi
' reads font settings and the word-book file name from Tangocho.ini, loads the word book into the
' arrays, rebuilds the list and fills the part-of-speech choices from 品詞.csv; it runs at load and
' again after the settings dialog closes. The edit handlers add, change or delete entries in the
' arrays and set Henko. Kakinaoshi writes every entry back to the file only while Henko is 1, then
' hides the controls. The test handlers show a random word and reveal its other fields on request.
Imports System.IO

Public Class Form1

    ''' <summary>
    ''' Captured when the form is created; SaiYomikomi resets the current directory to it, so the
    ''' relative names Tangocho.ini, 品詞.csv and a relative word-book name always resolve against
    ''' this folder.
    ''' </summary>
    Dim dir1 As String = My.Computer.FileSystem.CurrentDirectory

    Dim MyFileName As String
    ''' <summary>
    ''' ListSu is also the next free index: valid entries are 0 to ListSu - 1, and 追加 writes the new
    ''' word at index ListSu.
    ''' </summary>
    Dim ListSu As Integer = 0 '単語帳の単語数を計算（0から数える）
    Dim line3 As String
    ''' <summary>
    ''' Index of the entry last found by Button1 or by a list selection; 修正 and 削除 act on this
    ''' index.
    ''' </summary>
    Dim KensakuNo As Integer
    ''' <summary>
    ''' 1 means the arrays differ from the file; Kakinaoshi saves only then and resets it to 0.
    ''' </summary>
    Dim Henko As Integer = 0

    '設定読み込み用
    Dim line(20) As String

    '単語帳読み込み用
    Dim Tango(200) As String  '単語を入れる配列
    Dim Hinshi(200) As String '品詞を入れる配列
    Dim Imi(200) As String    '意味を入れる配列
    Dim Memo(200) As String   '関連語句を入れる配列

    '設定情報用
    Dim MyFontName1 As String '設定ファイルから読み込んだフォント
    Dim MyFontSize1 As Integer '設定ファイルから読み込んだフォント大きさ
    Dim MyFontName2 As String '設定ファイルから読み込んだフォント
    Dim MyFontSize2 As Integer '設定ファイルから読み込んだフォント大きさ

    'テスト用
    Dim MyRansu As Integer

    Private Sub form1_load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        
        Call SaiYomikomi()

    End Sub

    '処理部分


    '*******************************************************************************************************
    '単語編集ボタンを押した時の

    Private Sub 単語編集_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 単語編集.Click

        ' HyoujiKesu clears and hides every control first, so only the editing set made visible
        ' below appears.
        Call HyoujiKesu()


        TextBox1.Visible = True
        ComboBox1.Visible = True
        TextBox3.Visible = True
        TextBox4.Visible = True
        Label2.Visible = True
        Label1.Visible = True


        ListBox2.Visible = True

        Button2.Visible = True

        Button1.Visible = True

        追加.Visible = True

        中止.Visible = True
    End Sub


    '*******************************************************************************************************
    '設定ボタンを押した時の

    Private Sub 設定_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 設定.Click

        ' Pending edits are saved before the dialog because SaiYomikomi afterwards refills the
        ' arrays from the file named in the settings, which would drop any unsaved changes.
        Call Kakinaoshi()

        '設定情報の変更画面を表示する
        Form2.ShowDialog()

        '再読込して反映
        SaiYomikomi()

    End Sub

    Private Sub ButtonEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonEnd.Click

        ' Form1_Closing calls Kakinaoshi again, but Henko is already 0 by then, so the second call
        ' writes nothing.
        Call Kakinaoshi()

        Me.Close()

    End Sub


    Private Sub SaiYomikomi()
        '画面へのリスト表示とデータの再読み込みをおこなう

        '一覧を消去
        ListBox2.Items.Clear()

        'カレントディレクトリ設定
        My.Computer.FileSystem.CurrentDirectory = dir1

        '-------------------------------------------------------------------
        '設定を読み込む
        '設定ファイル名はTangocho.ini

        Dim file2 As New System.IO.StreamReader("Tangocho.ini", System.Text.Encoding.Default) '指定のファイルを読み込む

        ' i4 is incremented before each store, so the first file line lands in line(1).
        Dim i4 As Integer = 0
        Do Until file2.EndOfStream = True
            i4 = i4 + 1
            line(i4) = file2.ReadLine '1行ずつ読み込み、変数に代入
        Loop
        file2.Close()

        '設定情報をグルーバル変数に入れなおす
        MyFontName1 = line(1)
        MyFontSize1 = CInt(line(2))

        MyFontName2 = line(3)
        MyFontSize2 = CInt(line(4))

        MyFileName = line(5)


        '**********************************************************************
        '単語帳を読み込む


        '************************************

        Try
            'まず、ファイルの行数を数える

            Dim file3 As New StreamReader(MyFileName, System.Text.Encoding.UTF8)
            ' This first pass only counts lines so the arrays can be sized; line3 is overwritten
            ' on every read.
            Dim lineSu As Integer = 0
            Do Until file3.EndOfStream = True
                lineSu = lineSu + 1
                line3 = file3.ReadLine()
            Loop
            file3.Close()

            Dim split As String()

            ' Each array gets 200 spare slots past the line count, and 追加 keeps 200 past ListSu.
            ' For example, 50 lines gives indices 0 to 250.
            ReDim Tango(lineSu + 200)  '単語の入れる配列（余裕を持って200を足しておく）
            ReDim Hinshi(lineSu + 200) '品詞を入れる配列
            ReDim Imi(lineSu + 200)    '意味を入れる配列
            ReDim Memo(lineSu + 200)   '関連語句を入れる配列

            '読み込むファイルが存在しないとException発生

            Using file As New System.IO.StreamReader(MyFileName, System.Text.Encoding.UTF8)
            '読み込みたいファイルの内容をすべて読み込む

            ListSu = 0
            ' The second pass fills one slot per line, so ListSu ends equal to the number of lines
            ' read.
            Do Until file.EndOfStream = True

                '区切り文字｜で分割する
                line3 = file.ReadLine '1行ずつ読み込み、変数に代入
                ' A line with fewer than four |-separated fields gets the missing ones as Nothing.
                split = line3.Split("|") '｜で分割する
                ReDim Preserve split(3)
                Tango(ListSu) = split(0)
                Hinshi(ListSu) = split(1)
                Imi(ListSu) = split(2)
                ' "@@" in the file stands for a line break, and Kakinaoshi reverses it:
                ' "run|verb|to move@@fast|" gives Imi "to move", CrLf, "fast" and an empty Memo.
                Imi(ListSu) = Replace(Imi(ListSu), "@@", vbCrLf)
                Memo(ListSu) = split(3)
                Memo(ListSu) = Replace(Memo(ListSu), "@@", vbCrLf)

                ListSu = ListSu + 1

            Loop

            End Using

            ' Any exception in this block, such as a missing word-book file, skips the rest of it
            ' silently; ListBox2 then stays empty because it was cleared at the start.
            Call ListHyoji()

        Catch ex As Exception

        End Try

        ' Font 1 applies to the word box and font 2 to the meaning and memo boxes.
        TextBox1.Font = New Font(MyFontName1, MyFontSize1)
        TextBox3.Font = New Font(MyFontName2, MyFontSize2)
        TextBox4.Font = New Font(MyFontName2, MyFontSize2)


        '********************************************************************************************************

        'ComboBoxに書き込む

        ComboBox1.Items.Clear()


        ' Each line of 品詞.csv becomes one combo item exactly as written; no comma splitting is
        ' done.
        Dim file4 As New System.IO.StreamReader("品詞.csv", System.Text.Encoding.Default) '指定のファイルを読み込む

        ComboBox1.Items.Clear()
        Do Until file4.EndOfStream = True

            ComboBox1.Items.Add(file4.ReadLine)

        Loop

        file4.Close()

    End Sub


    '*******************************************************************************************************
    '追加ボタンを押した時の

    Private Sub 追加_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 追加.Click
        Dim A As Integer
        Dim msgRet As Windows.Forms.DialogResult

        If TextBox1.Text = "" Then
            MessageBox.Show("単語欄が空白です", "  ", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        '単語のダブりを調べる処理
        Dim i As Integer
        ' Duplicate check on the exact word text: Yes stops checking the remaining entries and
        ' goes on to add, while No jumps to Kuria, which clears the inputs without adding
        ' anything.
        For i = 0 To ListSu - 1

            If Tango(i) = TextBox1.Text Then
                msgRet = MessageBox.Show("  この単語は、Data No." & i + 1 & "に登録されています。" + _
                                         vbCr + vbCr + _
                                         "  重複して登録しますか？", "", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
                Select Case msgRet
                    Case System.Windows.Forms.DialogResult.Yes
                        Exit For
                    Case System.Windows.Forms.DialogResult.No
                        ' The Kuria path still sets Henko to 1, so the next Kakinaoshi rewrites
                        ' the file.
                        GoTo Kuria
                End Select

            End If

        Next

        '区切り文字チェック
        A = TextBox1.Text.IndexOf("|")
        If A > -1 Then
            MessageBox.Show("「|」の文字は使用出来ません", "  ", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        A = TextBox3.Text.IndexOf("|")
        If A > -1 Then
            MessageBox.Show("「|」の文字は使用出来ません", "  ", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        A = TextBox4.Text.IndexOf("|")
        If A > -1 Then
            MessageBox.Show("「|」の文字は使用出来ません", "  ", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        A = ComboBox1.Text.IndexOf("|")
        If A > -1 Then
            MessageBox.Show("「|」の文字は使用出来ません", "  ", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        'エラーが無ければ画面へセット
        ReDim Preserve Tango(ListSu + 200), Hinshi(ListSu + 200), Imi(ListSu + 200), Memo(ListSu + 200)
        Tango(ListSu) = TextBox1.Text
        Hinshi(ListSu) = ComboBox1.Text
        Imi(ListSu) = TextBox3.Text
        Memo(ListSu) = TextBox4.Text

        ListSu = ListSu + 1

        Call ListHyoji()

Kuria:
        TextBox1.Text = ""
        ComboBox1.Text = ""
        TextBox3.Text = ""
        TextBox4.Text = ""
        Label2.Text = "/" & ListSu

        Henko = 1 '書き替えチェック
        修正.Visible = False
        削除.Visible = False

    End Sub

    '*******************************************************************************************************
    '中止ボタンを押した時の（実際は反映意味の為に表示しています）

    Private Sub 中止_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 中止.Click

        Call Kakinaoshi()

    End Sub

    ''' <summary>
    ''' Overwrites the entry at KensakuNo; the button is only visible after a search or list
    ''' selection has set that index.
    ''' </summary>
    Private Sub 修正_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 修正.Click
        Dim A As Integer

        A = TextBox1.Text.IndexOf("|")
        If A > -1 Then
            MessageBox.Show("「|」の文字は使用出来ません", "  ", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        A = TextBox3.Text.IndexOf("|")
        If A > -1 Then
            MessageBox.Show("「|」の文字は使用出来ません", "  ", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        A = TextBox4.Text.IndexOf("|")
        If A > -1 Then
            MessageBox.Show("「|」の文字は使用出来ません", "  ", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        A = ComboBox1.Text.IndexOf("|")
        If A > -1 Then
            MessageBox.Show("「|」の文字は使用出来ません", "  ", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If


        ' No duplicate check is made here, so a word can be renamed to match another entry.
        Tango(KensakuNo) = TextBox1.Text
        Hinshi(KensakuNo) = ComboBox1.Text
        Imi(KensakuNo) = TextBox3.Text
        Memo(KensakuNo) = TextBox4.Text

        TextBox1.Text = ""
        ComboBox1.Text = ""
        TextBox3.Text = ""
        ' TextBox4 doubles as a status line after the change.
        TextBox4.Text = "修正　完了"
        修正.Visible = False
        削除.Visible = False

        Henko = 1 '書き替えチェック

        Call ListHyoji() '一覧更新

    End Sub

    Private Sub 削除_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 削除.Click
        Dim qRet As Windows.Forms.DialogResult

        qRet = MessageBox.Show("この単語を削除します", "  ", MessageBoxButtons.OKCancel, MessageBoxIcon.Information)

        Select Case qRet
            Case System.Windows.Forms.DialogResult.OK
                Dim i As Integer
                ' Each entry after KensakuNo moves down one slot. Example: ListSu 5, KensakuNo 1:
                ' i runs from 1 to 5, entries 2 to 5 move to 1 to 4, and ListSu becomes 4. Reading
                ' i + 1 up to ListSu + 1 stays inside the arrays thanks to the spare slots.
                For i = KensakuNo To ListSu
                    Tango(i) = Tango(i + 1)
                    Hinshi(i) = Hinshi(i + 1)
                    Imi(i) = Imi(i + 1)
                    Memo(i) = Memo(i + 1)
                Next
                ListSu = ListSu - 1
                Label2.Text = "/" & ListSu
                Henko = 1 '書き替えチェック
                TextBox4.Text = "削除　完了"
            Case System.Windows.Forms.DialogResult.Cancel
                TextBox4.Text = ""
        End Select

        TextBox1.Text = ""
        ComboBox1.Text = ""
        TextBox3.Text = ""
        Label2.Text = "/" & ListSu
        修正.Visible = False
        削除.Visible = False


        Call ListHyoji() '一覧更新

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim i As Integer

        If TextBox1.Text = "" Then
            MessageBox.Show("検索する単語か" + vbCr + "Data No.を" + vbCr + "を入力して下さい", "  ", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' Compares TextBox1 only against the words, as an exact case-sensitive match; the first
        ' match from index 0 wins.
        For i = 0 To ListSu - 1
            If Tango(i) = TextBox1.Text Then
                '一致した時の処理
                ComboBox1.Text = Hinshi(i)
                TextBox3.Text = Imi(i)
                TextBox4.Text = Memo(i)
                ' The displayed Data No. is 1-based, so array index i shows as i + 1.
                TextBox2.Text = i + 1
                Label2.Text = (i + 1) & "/" & ListSu

                KensakuNo = i

                修正.Visible = True
                削除.Visible = True
                Exit Sub

            End If

        Next
        MessageBox.Show("この単語はありません", "  ", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

    Private Sub Kakinaoshi()

        'データの書き替え
        If Henko = 1 Then
            ' Append is False, so the whole file is replaced by one line per entry in index order,
            ' with CrLf turned back into "@@" as the reverse of loading.
            Dim file As New StreamWriter(MyFileName, False, System.Text.Encoding.UTF8)
            Dim n As Integer
            For n = 0 To ListSu - 1

                Dim imiOut As String = Replace(Imi(n), vbCrLf, "@@")
                Dim memoOut As String = Replace(Memo(n), vbCrLf, "@@")

                file.WriteLine(Tango(n) + "|" + Hinshi(n) + "|" + imiOut + "|" + memoOut)

            Next
            file.Close()
            Henko = 0 '書き替えチェック解除
        End If
        ' Runs whether or not anything was saved, so every caller ends on a cleared, hidden
        ' screen.
        Call HyoujiKesu()

    End Sub

    Private Sub TextBox5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ListBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox2.SelectedIndexChanged
        Dim i As Integer

        TextBox1.Text = ListBox2.SelectedItem
        ComboBox1.Text = ""
        TextBox3.Text = ""
        TextBox4.Text = ""

        ' The lookup goes by word text, so with duplicate words the lowest-index entry is loaded,
        ' whichever list line was clicked.
        For i = 0 To ListSu - 1
            If Tango(i) = TextBox1.Text Then
                '一致した時の処理
                ComboBox1.Text = Hinshi(i)
                TextBox3.Text = Imi(i)
                TextBox4.Text = Memo(i)
                TextBox2.Text = i + 1
                Label2.Text = (i + 1) & "/" & ListSu

                KensakuNo = i

                修正.Visible = True
                削除.Visible = True
                Exit Sub
            End If
        Next

    End Sub

    Private Sub ListHyoji()

        Dim i As Integer

        ListBox2.Items.Clear()

        'ここに検索用リストの読み込み処理
        For i = ListSu - 1 To 0 Step -1
            ListBox2.Items.Add(Tango(i))
        Next

        Label2.Text = "/" & ListSu

    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click

        HyoujiKesu()

    End Sub

    Private Sub テスト_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles テスト.Click

        Call HyoujiKesu() 'とりあえず消しておく

        TextBox1.Visible = True
        ComboBox1.Visible = True
        TextBox3.Visible = True
        TextBox4.Visible = True
        Label2.Visible = True
        Label1.Visible = True

        Button4.Visible = True
        Button5.Visible = True

        ' Shows the word and answer fields plus Button4 and Button5, then draws the first
        ' question.
        Call TestKaishi()

    End Sub

    ''' <summary>
    ''' Clears the inputs and hides every optional control; the 単語編集 and テスト handlers re-show only
    ''' their own set afterwards.
    ''' </summary>
    Private Sub HyoujiKesu()

        '画面へのデータ出力その２
        TextBox1.Text = ""
        ComboBox1.Text = ""
        TextBox3.Text = ""
        TextBox4.Text = ""


        TextBox1.Visible = False
        ComboBox1.Visible = False
        TextBox3.Visible = False
        TextBox4.Visible = False
        Label2.Visible = False
        Label1.Visible = False

        ListBox2.Visible = False

        Button2.Visible = False

        Button1.Visible = False

        Button3.Visible = False
        Button4.Visible = False
        Button5.Visible = False

        修正.Visible = False
        追加.Visible = False
        削除.Visible = False
        中止.Visible = False


    End Sub

    Private Sub TestKaishi()

        TextBox1.Text = ""
        TextBox3.Text = ""
        TextBox4.Text = ""
        ComboBox1.Text = ""

        ' A new Random seeded from the clock is made for each question.
        Dim rnd As New System.Random()
        ' Next(0, ListSu) returns 0 to ListSu - 1; with ListSu 0 it returns 0.
        MyRansu = rnd.Next(0, ListSu)

        TextBox1.Text = Tango(MyRansu)

        Label2.Text = (MyRansu + 1) & "/" & ListSu

    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        ' Reveals the answer for MyRansu and swaps Button4 for Button3, the next-question button.
        TextBox3.Text = Imi(MyRansu)
        TextBox4.Text = Memo(MyRansu)
        ComboBox1.Text = Hinshi(MyRansu)

        Button4.Visible = False
        Button3.Visible = True

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        Button4.Visible = True
        Button3.Visible = False

        ' Button3 restores Button4 and draws a fresh random word.
        Call TestKaishi()

    End Sub

    Private Sub Form1_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        ' This also covers closing through the window frame, so unsaved edits are written in
        ' either case.
        Call Kakinaoshi()

    End Sub

End Class
