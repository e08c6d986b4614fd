' Each test starts Form1 in a temporary folder holding its own Tangocho.ini, 品詞.csv and word list,
' clicks its buttons as a user would and reads the window and the files it writes.
Public Class Form1Tests
    Implements IDisposable

    Private ReadOnly dir As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly ini As String() = {"Noto Sans CJK JP", "15", "Noto Serif CJK JP", "11", "words.txt"}
    Private form As Form1

    Public Sub New()
        Directory.CreateDirectory(dir)
        File.WriteAllLines(Path.Combine(dir, "Tangocho.ini"), ini)
        File.WriteAllLines(Path.Combine(dir, "品詞.csv"), {"名詞", "動詞"})
        File.WriteAllLines(Path.Combine(dir, "words.txt"), {"apple|名詞|りんご|a@@b", "run|動詞|走る|", "cat|名詞|ねこ|"})
        Directory.SetCurrentDirectory(dir)
        form = New Form1()
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
        Directory.SetCurrentDirectory(Path.GetTempPath())
        Directory.Delete(dir, True)
    End Sub

    Private Function Words() As String()
        Return form.ListBox2.Items.Cast(Of String).ToArray()
    End Function

    <Fact>
    Public Sub StartListsWordsNewestFirstWithFontsAndPartsOfSpeech()
        Assert.Equal({"cat", "run", "apple"}, Words())
        Assert.Equal("/3", form.Label2.Text)
        Assert.Equal({"名詞", "動詞"}, form.ComboBox1.Items.Cast(Of String).ToArray())
        Assert.Equal("Noto Sans CJK JP", form.TextBox1.Font.Name)
        Assert.Equal(15, form.TextBox1.Font.Size)
        Assert.Equal("Noto Serif CJK JP", form.TextBox4.Font.Name)
        Assert.Equal(11, form.TextBox3.Font.Size)
    End Sub

End Class
