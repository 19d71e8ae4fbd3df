<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_directory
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
        Me.Label_pr = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ListBox_pre = New System.Windows.Forms.ListBox()
        Me.ListBox_sity = New System.Windows.Forms.ListBox()
        Me.ListBox_town = New System.Windows.Forms.ListBox()
        Me.SuspendLayout()
        '
        'Label_pr
        '
        Me.Label_pr.AutoSize = True
        Me.Label_pr.Font = New System.Drawing.Font("MS UI Gothic", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label_pr.Location = New System.Drawing.Point(17, 13)
        Me.Label_pr.Name = "Label_pr"
        Me.Label_pr.Size = New System.Drawing.Size(120, 22)
        Me.Label_pr.TabIndex = 0
        Me.Label_pr.Text = "都道府県名"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(167, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(98, 22)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "市町村名"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(423, 13)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(54, 22)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "以下"
        '
        'ListBox_pre
        '
        Me.ListBox_pre.Font = New System.Drawing.Font("MS UI Gothic", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ListBox_pre.FormattingEnabled = True
        Me.ListBox_pre.ItemHeight = 22
        Me.ListBox_pre.Location = New System.Drawing.Point(21, 47)
        Me.ListBox_pre.Name = "ListBox_pre"
        Me.ListBox_pre.Size = New System.Drawing.Size(140, 620)
        Me.ListBox_pre.TabIndex = 1
        '
        'ListBox_sity
        '
        Me.ListBox_sity.Font = New System.Drawing.Font("MS UI Gothic", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ListBox_sity.FormattingEnabled = True
        Me.ListBox_sity.ItemHeight = 22
        Me.ListBox_sity.Location = New System.Drawing.Point(167, 47)
        Me.ListBox_sity.Name = "ListBox_sity"
        Me.ListBox_sity.Size = New System.Drawing.Size(242, 620)
        Me.ListBox_sity.TabIndex = 1
        '
        'ListBox_town
        '
        Me.ListBox_town.Font = New System.Drawing.Font("MS UI Gothic", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ListBox_town.FormattingEnabled = True
        Me.ListBox_town.HorizontalScrollbar = True
        Me.ListBox_town.ItemHeight = 22
        Me.ListBox_town.Location = New System.Drawing.Point(415, 47)
        Me.ListBox_town.Name = "ListBox_town"
        Me.ListBox_town.Size = New System.Drawing.Size(816, 620)
        Me.ListBox_town.TabIndex = 1
        '
        'Form_directory
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1243, 674)
        Me.Controls.Add(Me.ListBox_town)
        Me.Controls.Add(Me.ListBox_sity)
        Me.Controls.Add(Me.ListBox_pre)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label_pr)
        Me.Name = "Form_directory"
        Me.Text = "ツリー表"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label_pr As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ListBox_pre As System.Windows.Forms.ListBox
    Friend WithEvents ListBox_sity As System.Windows.Forms.ListBox
    Friend WithEvents ListBox_town As System.Windows.Forms.ListBox
End Class
