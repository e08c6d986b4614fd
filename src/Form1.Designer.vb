<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.テスト = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.中止 = New System.Windows.Forms.Button()
        Me.削除 = New System.Windows.Forms.Button()
        Me.修正 = New System.Windows.Forms.Button()
        Me.追加 = New System.Windows.Forms.Button()
        Me.ButtonEnd = New System.Windows.Forms.Button()
        Me.設定 = New System.Windows.Forms.Button()
        Me.単語編集 = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ListBox2 = New System.Windows.Forms.ListBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.TextBox1.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox1.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBox1.Location = New System.Drawing.Point(163, 37)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(346, 22)
        Me.TextBox1.TabIndex = 4
        Me.TextBox1.Visible = False
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.TextBox3.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox3.Location = New System.Drawing.Point(163, 125)
        Me.TextBox3.Multiline = True
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(346, 70)
        Me.TextBox3.TabIndex = 6
        Me.TextBox3.Visible = False
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.TextBox4.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox4.Location = New System.Drawing.Point(163, 217)
        Me.TextBox4.Multiline = True
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(346, 95)
        Me.TextBox4.TabIndex = 7
        Me.TextBox4.Visible = False
        '
        'ComboBox1
        '
        Me.ComboBox1.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.ComboBox1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.ComboBox1.Location = New System.Drawing.Point(163, 89)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(95, 21)
        Me.ComboBox1.TabIndex = 5
        Me.ComboBox1.Visible = False
        '
        'テスト
        '
        Me.テスト.BackgroundImage = CType(resources.GetObject("テスト.BackgroundImage"), System.Drawing.Image)
        Me.テスト.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.テスト.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.テスト.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.テスト.Location = New System.Drawing.Point(34, 144)
        Me.テスト.Name = "テスト"
        Me.テスト.Size = New System.Drawing.Size(70, 30)
        Me.テスト.TabIndex = 0
        Me.テスト.Text = "テ ス ト"
        Me.テスト.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.BackgroundImage = CType(resources.GetObject("Button1.BackgroundImage"), System.Drawing.Image)
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button1.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Button1.Location = New System.Drawing.Point(449, 79)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(60, 30)
        Me.Button1.TabIndex = 9
        Me.Button1.Text = "検 索"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        '中止
        '
        Me.中止.BackgroundImage = CType(resources.GetObject("中止.BackgroundImage"), System.Drawing.Image)
        Me.中止.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.中止.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.中止.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.中止.Location = New System.Drawing.Point(432, 336)
        Me.中止.Name = "中止"
        Me.中止.Size = New System.Drawing.Size(77, 30)
        Me.中止.TabIndex = 13
        Me.中止.Text = "編集終了"
        Me.中止.UseVisualStyleBackColor = True
        Me.中止.Visible = False
        '
        '削除
        '
        Me.削除.BackgroundImage = CType(resources.GetObject("削除.BackgroundImage"), System.Drawing.Image)
        Me.削除.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.削除.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.削除.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.削除.Location = New System.Drawing.Point(343, 336)
        Me.削除.Name = "削除"
        Me.削除.Size = New System.Drawing.Size(60, 30)
        Me.削除.TabIndex = 12
        Me.削除.Text = "削 除"
        Me.削除.UseVisualStyleBackColor = True
        Me.削除.Visible = False
        '
        '修正
        '
        Me.修正.BackgroundImage = CType(resources.GetObject("修正.BackgroundImage"), System.Drawing.Image)
        Me.修正.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.修正.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.修正.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.修正.Location = New System.Drawing.Point(254, 336)
        Me.修正.Name = "修正"
        Me.修正.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.修正.Size = New System.Drawing.Size(60, 30)
        Me.修正.TabIndex = 11
        Me.修正.Text = "修 正"
        Me.修正.UseVisualStyleBackColor = True
        Me.修正.Visible = False
        '
        '追加
        '
        Me.追加.BackgroundImage = CType(resources.GetObject("追加.BackgroundImage"), System.Drawing.Image)
        Me.追加.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.追加.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.追加.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.追加.Location = New System.Drawing.Point(165, 336)
        Me.追加.Name = "追加"
        Me.追加.Size = New System.Drawing.Size(60, 30)
        Me.追加.TabIndex = 10
        Me.追加.Text = "追 加"
        Me.追加.UseVisualStyleBackColor = True
        Me.追加.Visible = False
        '
        'ButtonEnd
        '
        Me.ButtonEnd.BackgroundImage = CType(resources.GetObject("ButtonEnd.BackgroundImage"), System.Drawing.Image)
        Me.ButtonEnd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonEnd.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ButtonEnd.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.ButtonEnd.Location = New System.Drawing.Point(34, 336)
        Me.ButtonEnd.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonEnd.Name = "ButtonEnd"
        Me.ButtonEnd.Size = New System.Drawing.Size(70, 30)
        Me.ButtonEnd.TabIndex = 3
        Me.ButtonEnd.Text = "終　了"
        Me.ButtonEnd.UseVisualStyleBackColor = True
        '
        '設定
        '
        Me.設定.BackgroundImage = CType(resources.GetObject("設定.BackgroundImage"), System.Drawing.Image)
        Me.設定.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.設定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.設定.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.設定.Location = New System.Drawing.Point(34, 272)
        Me.設定.Name = "設定"
        Me.設定.Size = New System.Drawing.Size(70, 30)
        Me.設定.TabIndex = 2
        Me.設定.Text = "設　　定"
        Me.設定.UseVisualStyleBackColor = True
        '
        '単語編集
        '
        Me.単語編集.BackgroundImage = CType(resources.GetObject("単語編集.BackgroundImage"), System.Drawing.Image)
        Me.単語編集.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.単語編集.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.単語編集.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.単語編集.Location = New System.Drawing.Point(34, 208)
        Me.単語編集.Name = "単語編集"
        Me.単語編集.Size = New System.Drawing.Size(70, 30)
        Me.単語編集.TabIndex = 1
        Me.単語編集.Text = "単語編集"
        Me.単語編集.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.タイトル2
        Me.PictureBox1.Location = New System.Drawing.Point(26, 29)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(86, 60)
        Me.PictureBox1.TabIndex = 56
        Me.PictureBox1.TabStop = False
        '
        'ListBox2
        '
        Me.ListBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ListBox2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.ItemHeight = 16
        Me.ListBox2.Location = New System.Drawing.Point(556, 58)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.Size = New System.Drawing.Size(174, 260)
        Me.ListBox2.TabIndex = 15
        Me.ListBox2.Visible = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Gray
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(556, 34)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(174, 25)
        Me.Button2.TabIndex = 58
        Me.Button2.TabStop = False
        Me.Button2.Text = "登 録 単 語 一 覧"
        Me.Button2.UseVisualStyleBackColor = False
        Me.Button2.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(589, 335)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(49, 12)
        Me.Label1.TabIndex = 59
        Me.Label1.Text = "Data No."
        Me.Label1.Visible = False
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(598, 368)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(77, 19)
        Me.TextBox2.TabIndex = 60
        Me.TextBox2.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(674, 335)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(38, 12)
        Me.Label2.TabIndex = 61
        Me.Label2.Text = "Label2"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label2.Visible = False
        '
        'Button3
        '
        Me.Button3.BackgroundImage = CType(resources.GetObject("Button3.BackgroundImage"), System.Drawing.Image)
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button3.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Button3.Location = New System.Drawing.Point(283, 79)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(60, 30)
        Me.Button3.TabIndex = 62
        Me.Button3.Text = "次 へ"
        Me.Button3.UseVisualStyleBackColor = True
        Me.Button3.Visible = False
        '
        'Button4
        '
        Me.Button4.BackgroundImage = CType(resources.GetObject("Button4.BackgroundImage"), System.Drawing.Image)
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button4.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Button4.Location = New System.Drawing.Point(283, 79)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(60, 30)
        Me.Button4.TabIndex = 8
        Me.Button4.Text = "解 答"
        Me.Button4.UseVisualStyleBackColor = True
        Me.Button4.Visible = False
        '
        'Button5
        '
        Me.Button5.BackgroundImage = CType(resources.GetObject("Button5.BackgroundImage"), System.Drawing.Image)
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button5.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Button5.Location = New System.Drawing.Point(449, 335)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(60, 30)
        Me.Button5.TabIndex = 14
        Me.Button5.Text = "中 止"
        Me.Button5.UseVisualStyleBackColor = True
        Me.Button5.Visible = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(752, 391)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.ListBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.テスト)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.中止)
        Me.Controls.Add(Me.削除)
        Me.Controls.Add(Me.修正)
        Me.Controls.Add(Me.追加)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.ButtonEnd)
        Me.Controls.Add(Me.設定)
        Me.Controls.Add(Me.単語編集)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.Text = "Oh! 単語帳"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents 単語編集 As System.Windows.Forms.Button
    Friend WithEvents 設定 As System.Windows.Forms.Button
    Friend WithEvents ButtonEnd As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents 追加 As System.Windows.Forms.Button
    Friend WithEvents 修正 As System.Windows.Forms.Button
    Friend WithEvents 削除 As System.Windows.Forms.Button
    Friend WithEvents 中止 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents テスト As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button

End Class
