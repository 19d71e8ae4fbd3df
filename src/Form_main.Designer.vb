<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_main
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox_word = New System.Windows.Forms.TextBox()
        Me.Button_help = New System.Windows.Forms.Button()
        Me.ButtonEXE = New System.Windows.Forms.Button()
        Me.Button_ZIP = New System.Windows.Forms.Button()
        Me.Button_ADDRESS = New System.Windows.Forms.Button()
        Me.Button_ZIPANDADDRES = New System.Windows.Forms.Button()
        Me.Button_END = New System.Windows.Forms.Button()
        Me.ListBox_FIND = New System.Windows.Forms.ListBox()
        Me.Label_count = New System.Windows.Forms.Label()
        Me.Labelcount2 = New System.Windows.Forms.Label()
        Me.ButtonClear = New System.Windows.Forms.Button()
        Me.ButtonDirectory = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBox_decWord = New System.Windows.Forms.TextBox()
        Me.ButtonDec_clear = New System.Windows.Forms.Button()
        Me.Label_Zip = New System.Windows.Forms.Label()
        Me.Label_address = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(105, 22)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "検索ワード"
        '
        'TextBox_word
        '
        Me.TextBox_word.Font = New System.Drawing.Font("MS UI Gothic", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox_word.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TextBox_word.Location = New System.Drawing.Point(131, 12)
        Me.TextBox_word.Name = "TextBox_word"
        Me.TextBox_word.Size = New System.Drawing.Size(586, 29)
        Me.TextBox_word.TabIndex = 1
        Me.TextBox_word.Text = "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Button_help
        '
        Me.Button_help.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button_help.Location = New System.Drawing.Point(851, 13)
        Me.Button_help.Name = "Button_help"
        Me.Button_help.Size = New System.Drawing.Size(79, 28)
        Me.Button_help.TabIndex = 0
        Me.Button_help.TabStop = False
        Me.Button_help.Text = "about"
        Me.Button_help.UseVisualStyleBackColor = True
        '
        'ButtonEXE
        '
        Me.ButtonEXE.Font = New System.Drawing.Font("MS UI Gothic", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ButtonEXE.Location = New System.Drawing.Point(12, 99)
        Me.ButtonEXE.Name = "ButtonEXE"
        Me.ButtonEXE.Size = New System.Drawing.Size(139, 61)
        Me.ButtonEXE.TabIndex = 2
        Me.ButtonEXE.Text = "検索開始"
        Me.ButtonEXE.UseVisualStyleBackColor = True
        '
        'Button_ZIP
        '
        Me.Button_ZIP.Font = New System.Drawing.Font("MS UI Gothic", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button_ZIP.Location = New System.Drawing.Point(172, 99)
        Me.Button_ZIP.Name = "Button_ZIP"
        Me.Button_ZIP.Size = New System.Drawing.Size(157, 61)
        Me.Button_ZIP.TabIndex = 3
        Me.Button_ZIP.Text = "郵便番号" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "コピー"
        Me.Button_ZIP.UseVisualStyleBackColor = True
        '
        'Button_ADDRESS
        '
        Me.Button_ADDRESS.Font = New System.Drawing.Font("MS UI Gothic", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button_ADDRESS.Location = New System.Drawing.Point(335, 99)
        Me.Button_ADDRESS.Name = "Button_ADDRESS"
        Me.Button_ADDRESS.Size = New System.Drawing.Size(157, 61)
        Me.Button_ADDRESS.TabIndex = 4
        Me.Button_ADDRESS.Text = "住所" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "コピー"
        Me.Button_ADDRESS.UseVisualStyleBackColor = True
        '
        'Button_ZIPANDADDRES
        '
        Me.Button_ZIPANDADDRES.Font = New System.Drawing.Font("MS UI Gothic", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button_ZIPANDADDRES.Location = New System.Drawing.Point(498, 99)
        Me.Button_ZIPANDADDRES.Name = "Button_ZIPANDADDRES"
        Me.Button_ZIPANDADDRES.Size = New System.Drawing.Size(213, 61)
        Me.Button_ZIPANDADDRES.TabIndex = 5
        Me.Button_ZIPANDADDRES.Text = "郵便番号＆住所" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "コピー"
        Me.Button_ZIPANDADDRES.UseVisualStyleBackColor = True
        '
        'Button_END
        '
        Me.Button_END.Font = New System.Drawing.Font("MS UI Gothic", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button_END.Location = New System.Drawing.Point(845, 99)
        Me.Button_END.Name = "Button_END"
        Me.Button_END.Size = New System.Drawing.Size(79, 61)
        Me.Button_END.TabIndex = 0
        Me.Button_END.TabStop = False
        Me.Button_END.Text = "終了"
        Me.Button_END.UseVisualStyleBackColor = True
        '
        'ListBox_FIND
        '
        Me.ListBox_FIND.Font = New System.Drawing.Font("MS UI Gothic", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ListBox_FIND.FormattingEnabled = True
        Me.ListBox_FIND.HorizontalScrollbar = True
        Me.ListBox_FIND.ItemHeight = 22
        Me.ListBox_FIND.Location = New System.Drawing.Point(16, 204)
        Me.ListBox_FIND.Name = "ListBox_FIND"
        Me.ListBox_FIND.Size = New System.Drawing.Size(912, 488)
        Me.ListBox_FIND.TabIndex = 0
        Me.ListBox_FIND.TabStop = False
        '
        'Label_count
        '
        Me.Label_count.Location = New System.Drawing.Point(18, 172)
        Me.Label_count.Name = "Label_count"
        Me.Label_count.Size = New System.Drawing.Size(98, 18)
        Me.Label_count.TabIndex = 0
        Me.Label_count.Text = "検索結果"
        '
        'Labelcount2
        '
        Me.Labelcount2.AutoSize = True
        Me.Labelcount2.Location = New System.Drawing.Point(122, 172)
        Me.Labelcount2.Name = "Labelcount2"
        Me.Labelcount2.Size = New System.Drawing.Size(38, 18)
        Me.Labelcount2.TabIndex = 0
        Me.Labelcount2.Text = "　件"
        '
        'ButtonClear
        '
        Me.ButtonClear.AutoSize = True
        Me.ButtonClear.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ButtonClear.Location = New System.Drawing.Point(723, 14)
        Me.ButtonClear.Name = "ButtonClear"
        Me.ButtonClear.Size = New System.Drawing.Size(62, 28)
        Me.ButtonClear.TabIndex = 0
        Me.ButtonClear.TabStop = False
        Me.ButtonClear.Text = "消去"
        Me.ButtonClear.UseVisualStyleBackColor = True
        '
        'ButtonDirectory
        '
        Me.ButtonDirectory.Font = New System.Drawing.Font("MS UI Gothic", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ButtonDirectory.Location = New System.Drawing.Point(735, 99)
        Me.ButtonDirectory.Name = "ButtonDirectory"
        Me.ButtonDirectory.Size = New System.Drawing.Size(104, 61)
        Me.ButtonDirectory.TabIndex = 0
        Me.ButtonDirectory.TabStop = False
        Me.ButtonDirectory.Text = "ツリー表"
        Me.ButtonDirectory.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(105, 22)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "除外ワード"
        '
        'TextBox_decWord
        '
        Me.TextBox_decWord.Font = New System.Drawing.Font("MS UI Gothic", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox_decWord.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TextBox_decWord.Location = New System.Drawing.Point(131, 47)
        Me.TextBox_decWord.Name = "TextBox_decWord"
        Me.TextBox_decWord.Size = New System.Drawing.Size(586, 29)
        Me.TextBox_decWord.TabIndex = 1
        Me.TextBox_decWord.Text = "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'ButtonDec_clear
        '
        Me.ButtonDec_clear.AutoSize = True
        Me.ButtonDec_clear.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ButtonDec_clear.Location = New System.Drawing.Point(723, 49)
        Me.ButtonDec_clear.Name = "ButtonDec_clear"
        Me.ButtonDec_clear.Size = New System.Drawing.Size(62, 28)
        Me.ButtonDec_clear.TabIndex = 0
        Me.ButtonDec_clear.TabStop = False
        Me.ButtonDec_clear.Text = "消去"
        Me.ButtonDec_clear.UseVisualStyleBackColor = True
        '
        'Label_Zip
        '
        Me.Label_Zip.Location = New System.Drawing.Point(206, 172)
        Me.Label_Zip.Name = "Label_Zip"
        Me.Label_Zip.Size = New System.Drawing.Size(80, 18)
        Me.Label_Zip.TabIndex = 0
        '
        'Label_address
        '
        Me.Label_address.Location = New System.Drawing.Point(292, 172)
        Me.Label_address.Name = "Label_address"
        Me.Label_address.Size = New System.Drawing.Size(632, 18)
        Me.Label_address.TabIndex = 0
        '
        'Form_main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(942, 704)
        Me.Controls.Add(Me.Label_address)
        Me.Controls.Add(Me.Label_Zip)
        Me.Controls.Add(Me.Labelcount2)
        Me.Controls.Add(Me.Label_count)
        Me.Controls.Add(Me.ListBox_FIND)
        Me.Controls.Add(Me.ButtonDirectory)
        Me.Controls.Add(Me.Button_END)
        Me.Controls.Add(Me.Button_ZIPANDADDRES)
        Me.Controls.Add(Me.Button_ADDRESS)
        Me.Controls.Add(Me.Button_ZIP)
        Me.Controls.Add(Me.ButtonEXE)
        Me.Controls.Add(Me.ButtonDec_clear)
        Me.Controls.Add(Me.ButtonClear)
        Me.Controls.Add(Me.Button_help)
        Me.Controls.Add(Me.TextBox_decWord)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TextBox_word)
        Me.Controls.Add(Me.Label1)
        Me.Name = "Form_main"
        Me.Text = "郵便番号、住所、事業所検索"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox_word As System.Windows.Forms.TextBox
    Friend WithEvents Button_help As System.Windows.Forms.Button
    Friend WithEvents ButtonEXE As System.Windows.Forms.Button
    Friend WithEvents Button_ZIP As System.Windows.Forms.Button
    Friend WithEvents Button_ADDRESS As System.Windows.Forms.Button
    Friend WithEvents Button_ZIPANDADDRES As System.Windows.Forms.Button
    Friend WithEvents Button_END As System.Windows.Forms.Button
    Friend WithEvents ListBox_FIND As System.Windows.Forms.ListBox
    Friend WithEvents Label_count As System.Windows.Forms.Label
    Friend WithEvents Labelcount2 As System.Windows.Forms.Label
    Friend WithEvents ButtonClear As System.Windows.Forms.Button
    Friend WithEvents ButtonDirectory As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBox_decWord As System.Windows.Forms.TextBox
    Friend WithEvents ButtonDec_clear As System.Windows.Forms.Button
    Friend WithEvents Label_Zip As System.Windows.Forms.Label
    Friend WithEvents Label_address As System.Windows.Forms.Label

End Class
