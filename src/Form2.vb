''' <summary>
''' Shows the five lines of Tangocho.ini in two text-and-number pairs and a last text box; 保存 writes
''' them back in the same order, replacing the file, then closes. Loading and saving must keep that
''' line order in step.
''' </summary>
Public Class Form2

    '*******************************************************************************************************
    '設定画面を開いた時の（Tangocho.ini の5行を表示する）

    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim file As New System.IO.StreamReader("Tangocho.ini", System.Text.Encoding.Default) '指定のファイルを読み込む

        TextBox1.Text = file.ReadLine
        ' Setting Value outside the control's Minimum to Maximum range throws, so sizes in the
        ' file must fit the control.
        NumericUpDown1.Value = CInt(file.ReadLine)
        TextBox2.Text = file.ReadLine
        NumericUpDown2.Value = CInt(file.ReadLine)
        TextBox3.Text = file.ReadLine

        file.Close()

    End Sub

    '*******************************************************************************************************
    '保存ボタンを押した時の（大きさは整数で書き込む）

    Private Sub 保存_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 保存.Click

        Dim file As New System.IO.StreamWriter("Tangocho.ini", False, System.Text.Encoding.Default)

        file.WriteLine(TextBox1.Text)
        ' CInt rounds half to even, so 14.5 is saved as 14 and 15.5 as 16; the file only ever
        ' holds whole sizes.
        file.WriteLine(CInt(NumericUpDown1.Value))
        file.WriteLine(TextBox2.Text)
        file.WriteLine(CInt(NumericUpDown2.Value))
        file.WriteLine(TextBox3.Text)

        file.Close()

        Me.Close()

    End Sub

End Class
