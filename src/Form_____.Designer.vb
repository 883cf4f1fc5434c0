<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_設定呼出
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_設定呼出))
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem_ショートカット作成 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem_設定削除 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem_設定呼出し = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem_閉じる = New System.Windows.Forms.ToolStripMenuItem()
        Me.Button設定呼出 = New System.Windows.Forms.Button()
        Me.Button削除 = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TextBoxフォルダ = New System.Windows.Forms.TextBox()
        Me.Button設定ﾌｫﾙﾀﾞ = New System.Windows.Forms.Button()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.Button設定追加 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ListBox1
        '
        resources.ApplyResources(Me.ListBox1, "ListBox1")
        Me.ListBox1.AllowDrop = True
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Name = "ListBox1"
        '
        'ContextMenuStrip1
        '
        resources.ApplyResources(Me.ContextMenuStrip1, "ContextMenuStrip1")
        Me.ContextMenuStrip1.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem_ショートカット作成, Me.ToolStripMenuItem_設定削除, Me.ToolStripMenuItem_設定呼出し, Me.ToolStripMenuItem_閉じる})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        '
        'ToolStripMenuItem_ショートカット作成
        '
        resources.ApplyResources(Me.ToolStripMenuItem_ショートカット作成, "ToolStripMenuItem_ショートカット作成")
        Me.ToolStripMenuItem_ショートカット作成.Name = "ToolStripMenuItem_ショートカット作成"
        '
        'ToolStripMenuItem_設定削除
        '
        resources.ApplyResources(Me.ToolStripMenuItem_設定削除, "ToolStripMenuItem_設定削除")
        Me.ToolStripMenuItem_設定削除.Name = "ToolStripMenuItem_設定削除"
        '
        'ToolStripMenuItem_設定呼出し
        '
        resources.ApplyResources(Me.ToolStripMenuItem_設定呼出し, "ToolStripMenuItem_設定呼出し")
        Me.ToolStripMenuItem_設定呼出し.Name = "ToolStripMenuItem_設定呼出し"
        '
        'ToolStripMenuItem_閉じる
        '
        resources.ApplyResources(Me.ToolStripMenuItem_閉じる, "ToolStripMenuItem_閉じる")
        Me.ToolStripMenuItem_閉じる.Name = "ToolStripMenuItem_閉じる"
        '
        'Button設定呼出
        '
        resources.ApplyResources(Me.Button設定呼出, "Button設定呼出")
        Me.Button設定呼出.Name = "Button設定呼出"
        Me.Button設定呼出.UseVisualStyleBackColor = True
        '
        'Button削除
        '
        resources.ApplyResources(Me.Button削除, "Button削除")
        Me.Button削除.Name = "Button削除"
        Me.Button削除.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Controls.Add(Me.ListBox1)
        Me.Panel1.Name = "Panel1"
        '
        'TextBoxフォルダ
        '
        resources.ApplyResources(Me.TextBoxフォルダ, "TextBoxフォルダ")
        Me.TextBoxフォルダ.AllowDrop = True
        Me.TextBoxフォルダ.Name = "TextBoxフォルダ"
        '
        'Button設定ﾌｫﾙﾀﾞ
        '
        resources.ApplyResources(Me.Button設定ﾌｫﾙﾀﾞ, "Button設定ﾌｫﾙﾀﾞ")
        Me.Button設定ﾌｫﾙﾀﾞ.Name = "Button設定ﾌｫﾙﾀﾞ"
        Me.Button設定ﾌｫﾙﾀﾞ.UseVisualStyleBackColor = True
        '
        'FolderBrowserDialog1
        '
        resources.ApplyResources(Me.FolderBrowserDialog1, "FolderBrowserDialog1")
        '
        'Button設定追加
        '
        resources.ApplyResources(Me.Button設定追加, "Button設定追加")
        Me.Button設定追加.Name = "Button設定追加"
        Me.Button設定追加.UseVisualStyleBackColor = True
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label1.Name = "Label1"
        '
        'Form_設定呼出
        '
        resources.ApplyResources(Me, "$this")
        Me.AllowDrop = True
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button設定追加)
        Me.Controls.Add(Me.Button設定ﾌｫﾙﾀﾞ)
        Me.Controls.Add(Me.TextBoxフォルダ)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Button削除)
        Me.Controls.Add(Me.Button設定呼出)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_設定呼出"
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Button設定呼出 As System.Windows.Forms.Button
    Friend WithEvents Button削除 As System.Windows.Forms.Button
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem_ショートカット作成 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_設定削除 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_設定呼出し As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_閉じる As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TextBoxフォルダ As System.Windows.Forms.TextBox
    Friend WithEvents Button設定ﾌｫﾙﾀﾞ As System.Windows.Forms.Button
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents Button設定追加 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
