' Each test starts Form1 in a temporary folder holding its own Tangocho.ini, 品詞.csv and word list,
' clicks its buttons as a user would and reads the window and the files it writes.
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' A random folder name per test instance keeps each test's files apart from every other
    ''' test's.
    ''' </summary>
    Private ReadOnly dir As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    ''' <summary>
    ''' The order matches what Form2 reads: a font name, its size, a second font name, its size,
    ''' then the word-list file name.
    ''' </summary>
    Private ReadOnly ini As String() = {"Noto Sans CJK JP", "15", "Noto Serif CJK JP", "11", "words.txt"}
    Private form As Form1

    Public Sub New()
        Directory.CreateDirectory(dir)
        File.WriteAllLines(Path.Combine(dir, "Tangocho.ini"), ini)
        File.WriteAllLines(Path.Combine(dir, "品詞.csv"), {"名詞", "動詞"})
        ' cat's line leaves out the empty notes field and its bar.
        File.WriteAllLines(Path.Combine(dir, "words.txt"), {"apple|名詞|りんご|a@@b", "run|動詞|走る|", "cat|名詞|ねこ"})
        ' Form2 opens Tangocho.ini by relative path, and these tests expect Form1 to find its
        ' files the same way, so the working folder must be set before New Form1().
        Directory.SetCurrentDirectory(dir)
        form = New Form1()
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
        ' Windows will not delete the current directory, so the process moves out of the folder
        ' first.
        Directory.SetCurrentDirectory(Path.GetTempPath())
        Directory.Delete(dir, True)
    End Sub

    ' Clicks a button and hands the dialog it opens to act; False when no dialog opened.
    Private Function Answer(button As Button, act As Action(Of Form)) As Boolean
        Dim answered = False
        ' Tick belongs to the Windows Forms timer, which runs on the UI thread and only while
        ' messages are being pumped.
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   ' A modal dialog runs its own message loop, so this handler
                                   ' fires while PerformClick below is still blocked, and the only
                                   ' other visible form is that dialog.
                                   For Each f As Form In Application.OpenForms
                                       If f IsNot form AndAlso f.Visible Then
                                           ' Stopping before act keeps a second tick from firing
                                           ' while act's own clicks pump messages.
                                           timer.Stop()
                                           answered = True
                                           act(f)
                                           Exit For
                                       End If
                                   Next
                               End Sub
        timer.Start()
        button.PerformClick()
        ' When the click opened no modal loop, no tick had a chance to run, so stopping here
        ' leaves answered False.
        timer.Stop()
        Return answered
    End Function

    Private Function Answer(button As Button, result As DialogResult) As Boolean
        ' Setting DialogResult on a modal form closes it, which lets the blocked PerformClick in
        ' the other overload return.
        Return Answer(button, Sub(f) f.DialogResult = result)
    End Function

    ' Opens a new Form1, as starting the program again does.
    Private Sub Reopen()
        ' Also used after a test has already closed the form; Dispose on a disposed form throws
        ' nothing.
        form.Dispose()
        form = New Form1()
        form.Show()
    End Sub

    Private Function Words() As String()
        Return form.ListBox2.Items.Cast(Of String).ToArray()
    End Function

    Private Function Saved() As String()
        Return File.ReadAllLines(Path.Combine(dir, "words.txt"))
    End Function

    ''' <summary>
    ''' 単語編集 switches Form1 into edit mode before the fields are filled; the defaults make a noun
    ''' with empty meaning and notes, which saves as "dog|名詞||".
    ''' </summary>
    Private Sub Edit(word As String, Optional hinshi As String = "名詞", Optional imi As String = "", Optional memo As String = "")
        form.単語編集.PerformClick()
        form.TextBox1.Text = word
        form.ComboBox1.Text = hinshi
        form.TextBox3.Text = imi
        form.TextBox4.Text = memo
    End Sub

    <Fact>
    Public Sub StartListsWordsNewestFirstWithFontsAndPartsOfSpeech()
        ' The file holds apple, run, cat, so newest-first reverses them; with nothing picked,
        ' Label2 shows only the slash and the count.
        Assert.Equal({"cat", "run", "apple"}, Words())
        Assert.Equal("/3", form.Label2.Text)
        Assert.Equal({"名詞", "動詞"}, form.ComboBox1.Items.Cast(Of String).ToArray())
        ' The first font pair is expected on TextBox1 and the second on TextBox3 and TextBox4.
        Assert.Equal("Noto Sans CJK JP", form.TextBox1.Font.Name)
        Assert.Equal(15, form.TextBox1.Font.Size)
        Assert.Equal("Noto Serif CJK JP", form.TextBox4.Font.Name)
        Assert.Equal(11, form.TextBox3.Font.Size)
    End Sub

    <Fact>
    Public Sub AddShowsTheWordFirstAndRefusesEmptyOrBarredInput()
        Edit("")
        Assert.True(Answer(form.追加, DialogResult.OK))
        ' A bar separates the fields in words.txt, so a meaning that contains one must be refused
        ' with a message.
        Edit("dog", imi:="a|b")
        Assert.True(Answer(form.追加, DialogResult.OK))
        Assert.Equal("/3", form.Label2.Text)
        Edit("dog", imi:="いぬ")
        ' Answer is False here because a valid new word is added without any dialog.
        Assert.False(Answer(form.追加, DialogResult.OK))
        Assert.Equal({"dog", "cat", "run", "apple"}, Words())
        Assert.Equal("/4", form.Label2.Text)
        ' Starting without words.txt must give an empty list that still accepts adds.
        File.Delete(Path.Combine(dir, "words.txt"))
        Reopen()
        form.単語編集.PerformClick()
        ' BeginUpdate only spares drawing the list after each of the 202 adds.
        form.ListBox2.BeginUpdate()
        ' The count must reach 202, so adding may not stop at any smaller limit.
        For n = 1 To 202
            form.TextBox1.Text = "w" & n
            form.追加.PerformClick()
        Next
        Assert.Equal("/202", form.Label2.Text)
    End Sub

    <Fact>
    Public Sub AddAgainAWordAlreadyThereOnlyOnYes()
        Edit("cat")
        ' A word already listed asks Yes or No; No leaves the count at 3.
        Assert.True(Answer(form.追加, DialogResult.No))
        Assert.Equal("/3", form.Label2.Text)
        Edit("cat")
        Assert.True(Answer(form.追加, DialogResult.Yes))
        Assert.Equal({"cat", "cat", "run", "apple"}, Words())
    End Sub

    <Fact>
    Public Sub QuizAsksAWordAndShowsItsAnswer()
        ' Notes stored with @@ come back with a line break in its place; run's empty last field
        ' and cat's missing one both give empty notes.
        Dim answers As New Dictionary(Of String, String()) From {
            {"apple", {"名詞", "りんご", "a" & vbCrLf & "b"}}, {"run", {"動詞", "走る", ""}}, {"cat", {"名詞", "ねこ", ""}}}
        form.テスト.PerformClick()
        Dim word = form.TextBox1.Text
        ' The test cannot know which word is asked, so it derives the position from it in file
        ' order: apple gives 1/3, run 2/3, cat 3/3.
        Assert.Equal(Array.IndexOf({"apple", "run", "cat"}, word) + 1 & "/3", form.Label2.Text)
        form.Button4.PerformClick()
        Assert.Equal(answers(word), {form.ComboBox1.Text, form.TextBox3.Text, form.TextBox4.Text})
        Assert.False(form.Button4.Visible)
        ' Button3 moves to the next word, clearing the answer fields and showing Button4 again.
        form.Button3.PerformClick()
        Assert.True(form.Button4.Visible)
        Assert.Equal("", form.TextBox3.Text)
        Assert.Contains(form.TextBox1.Text, answers.Keys)
        form.Button5.PerformClick()
        Assert.False(form.TextBox1.Visible)
        Assert.False(form.Button4.Visible)
        ' A quiz with no words must still open and reveal empty answers instead of failing.
        File.Delete(Path.Combine(dir, "words.txt"))
        Reopen()
        form.テスト.PerformClick()
        form.Button4.PerformClick()
        Assert.Equal("", form.TextBox3.Text)
    End Sub

    <Fact>
    Public Sub SearchShowsTheEntry()
        Edit("apple")
        form.Button1.PerformClick()
        ' Positions count from the file's first line, so apple is 1/3 even though the list shows
        ' it last.
        Assert.Equal({"名詞", "りんご", "a" & vbCrLf & "b", "1/3"}, {form.ComboBox1.Text, form.TextBox3.Text, form.TextBox4.Text, form.Label2.Text})
        Assert.True(form.修正.Visible And form.削除.Visible)
    End Sub

    <Fact>
    Public Sub SearchReportsAnUnknownWordOrAnEmptyBox()
        Edit("")
        Assert.True(Answer(form.Button1, DialogResult.OK))
        Edit("dog")
        Assert.True(Answer(form.Button1, DialogResult.OK))
        ' Neither failed search picks an entry, so modify and delete stay hidden.
        Assert.False(form.修正.Visible Or form.削除.Visible)
    End Sub

    <Fact>
    Public Sub PickFromTheListShowsTheEntry()
        form.単語編集.PerformClick()
        ' Setting SelectedItem raises the selection change, which fills the fields just as a
        ' search does.
        form.ListBox2.SelectedItem = "run"
        Assert.Equal({"run", "動詞", "走る", "2/3"}, {form.TextBox1.Text, form.ComboBox1.Text, form.TextBox3.Text, form.Label2.Text})
        Assert.True(form.修正.Visible And form.削除.Visible)
    End Sub

    <Fact>
    Public Sub ModifyOverwritesThePickedEntryAndRefusesABar()
        form.単語編集.PerformClick()
        form.ListBox2.SelectedItem = "run"
        form.TextBox3.Text = "走|る"
        Assert.True(Answer(form.修正, DialogResult.OK))
        ' After the refusal the entry is still picked, so the user can correct the meaning and
        ' modify again.
        Assert.True(form.修正.Visible)
        form.TextBox3.Text = "駆ける"
        form.修正.PerformClick()
        Assert.Equal("修正　完了", form.TextBox4.Text)
        ' 中止 saves oldest first, the reverse of the list, and ends every line with the notes
        ' field, so cat gains the bar its source line lacked.
        form.中止.PerformClick()
        Assert.Equal({"apple|名詞|りんご|a@@b", "run|動詞|駆ける|", "cat|名詞|ねこ|"}, Saved())
    End Sub

    <Fact>
    Public Sub DeleteOnOkMovesTheRestUpAndKeepsTheEntryOnCancel()
        Edit("run")
        form.Button1.PerformClick()
        Assert.True(Answer(form.削除, DialogResult.Cancel))
        Assert.Equal("/3", form.Label2.Text)
        Edit("run")
        form.Button1.PerformClick()
        Assert.True(Answer(form.削除, DialogResult.OK))
        Assert.Equal({"cat", "apple"}, Words())
        ' The count drops to 2 and the notes box reports completion.
        Assert.Equal({"/2", "削除　完了"}, {form.Label2.Text, form.TextBox4.Text})
        form.中止.PerformClick()
        Assert.Equal({"apple|名詞|りんご|a@@b", "cat|名詞|ねこ|"}, Saved())
    End Sub

    <Fact>
    Public Sub SaveWritesLineBreaksAsAtAtAndHidesTheEditControls()
        Edit("dog", "名詞", "いぬ" & vbCrLf & "犬", "x")
        form.追加.PerformClick()
        form.中止.PerformClick()
        Assert.Equal("dog|名詞|いぬ@@犬|x", Saved().Last())
        ' After saving, the edit controls are hidden.
        Assert.False(form.TextBox1.Visible Or form.ListBox2.Visible Or form.追加.Visible)
        Reopen()
        ' Reopening reads @@ back as a line break.
        Edit("dog")
        form.Button1.PerformClick()
        Assert.Equal("いぬ" & vbCrLf & "犬", form.TextBox3.Text)
    End Sub

    <Fact>
    Public Sub SaveWritesNothingWhenNothingChanged()
        ' The file is rewritten after Form1 has loaded the old words, so it stays as written only
        ' if 中止 writes nothing when nothing was changed.
        File.WriteAllText(Path.Combine(dir, "words.txt"), "kept|名詞|そのまま|")
        form.単語編集.PerformClick()
        form.中止.PerformClick()
        Assert.Equal({"kept|名詞|そのまま|"}, Saved())
    End Sub

    <Fact>
    Public Sub SettingsShowsAndSavesTheFiveValuesAndFormReloads()
        File.WriteAllLines(Path.Combine(dir, "other.txt"), {"zebra|名詞|しまうま|"})
        Dim shown As String() = Nothing
        Assert.True(Answer(form.設定, Sub(f)
                                        Dim settings = CType(f, Form2)
                                        ' The values are read before any change, to check that
                                        ' Form2 shows exactly the five lines of the file.
                                        shown = {settings.TextBox1.Text, settings.NumericUpDown1.Value, settings.TextBox2.Text, settings.NumericUpDown2.Value, settings.TextBox3.Text}
                                        settings.NumericUpDown1.Value = 20
                                        settings.TextBox3.Text = "other.txt"
                                        settings.保存.PerformClick()
                                    End Sub))
        Assert.Equal(ini, shown)
        Assert.Equal({"Noto Sans CJK JP", "20", "Noto Serif CJK JP", "11", "other.txt"}, File.ReadAllLines("Tangocho.ini"))
        ' Once the dialog closes, Form1 applies the new size and loads the word list named in the
        ' saved file.
        Assert.Equal(20, form.TextBox1.Font.Size)
        Assert.Equal({"zebra"}, Words())
    End Sub

    <Fact>
    Public Sub SettingsCancelLeavesTangochoIniAsItWasAndKeepsUnsavedWords()
        Edit("dog")
        form.追加.PerformClick()
        Assert.True(Answer(form.設定, Sub(f)
                                        Dim settings = CType(f, Form2)
                                        settings.TextBox3.Text = "other.txt"
                                        settings.キャンセル.PerformClick()
                                    End Sub))
        ' Cancelling writes no settings, and the dog added but not yet saved stays listed, so
        ' Form1 does not reload its words.
        Assert.Equal(ini, File.ReadAllLines("Tangocho.ini"))
        Assert.Equal({"dog", "cat", "run", "apple"}, Words())
    End Sub

    <Fact>
    Public Sub QuitOrClosingTheWindowSavesPendingChanges()
        Edit("dog")
        form.追加.PerformClick()
        form.ButtonEnd.PerformClick()
        ' ButtonEnd closes and disposes the form and writes the pending add first.
        Assert.True(form.IsDisposed)
        Assert.Equal("dog|名詞||", Saved().Last())
        Reopen()
        Edit("emu")
        form.追加.PerformClick()
        ' Closing the window by other means must save just as ButtonEnd does.
        form.Close()
        Assert.Equal("emu|名詞||", Saved().Last())
    End Sub

End Class
