<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form作業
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form作業))
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.V_ToolStripMenuItem貼り付け = New System.Windows.Forms.ToolStripMenuItem
        Me.A_追加貼付ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.R_自動Clip処理ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.C_消去ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.Table_ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BR_ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Li_ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.P_ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.F_文字列変換ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.数字抽出ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.カナ全角ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.カタカナToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ひらがなToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.小文字化ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.大文字化abcToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.全角化ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.半角化ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.英数半角化ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.E_行連結ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.S_行頭空白挿入ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.G_行番号付加ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.空白除去してタブ挿入ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.O_設定ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.QuitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Button_table = New System.Windows.Forms.Button
        Me.Button_LI = New System.Windows.Forms.Button
        Me.Button_BR = New System.Windows.Forms.Button
        Me.Button_p = New System.Windows.Forms.Button
        Me.ButtonClip貼り付け = New System.Windows.Forms.Button
        Me.Button追加貼付 = New System.Windows.Forms.Button
        Me.Button消去 = New System.Windows.Forms.Button
        Me.Button適用 = New System.Windows.Forms.Button
        Me.Button_Help = New System.Windows.Forms.Button
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ContextMenuStrip1
        '
        resources.ApplyResources(Me.ContextMenuStrip1, "ContextMenuStrip1")
        Me.ContextMenuStrip1.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.V_ToolStripMenuItem貼り付け, Me.A_追加貼付ToolStripMenuItem1, Me.R_自動Clip処理ToolStripMenuItem, Me.C_消去ToolStripMenuItem1, Me.ToolStripSeparator2, Me.Table_ToolStripMenuItem, Me.BR_ToolStripMenuItem, Me.Li_ToolStripMenuItem, Me.P_ToolStripMenuItem, Me.ToolStripSeparator1, Me.F_文字列変換ToolStripMenuItem, Me.E_行連結ToolStripMenuItem, Me.S_行頭空白挿入ToolStripMenuItem, Me.G_行番号付加ToolStripMenuItem, Me.空白除去してタブ挿入ToolStripMenuItem1, Me.ToolStripSeparator3, Me.O_設定ToolStripMenuItem, Me.QuitToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        '
        'V_ToolStripMenuItem貼り付け
        '
        Me.V_ToolStripMenuItem貼り付け.Name = "V_ToolStripMenuItem貼り付け"
        resources.ApplyResources(Me.V_ToolStripMenuItem貼り付け, "V_ToolStripMenuItem貼り付け")
        '
        'A_追加貼付ToolStripMenuItem1
        '
        Me.A_追加貼付ToolStripMenuItem1.Name = "A_追加貼付ToolStripMenuItem1"
        resources.ApplyResources(Me.A_追加貼付ToolStripMenuItem1, "A_追加貼付ToolStripMenuItem1")
        '
        'R_自動Clip処理ToolStripMenuItem
        '
        Me.R_自動Clip処理ToolStripMenuItem.Name = "R_自動Clip処理ToolStripMenuItem"
        resources.ApplyResources(Me.R_自動Clip処理ToolStripMenuItem, "R_自動Clip処理ToolStripMenuItem")
        '
        'C_消去ToolStripMenuItem1
        '
        Me.C_消去ToolStripMenuItem1.Name = "C_消去ToolStripMenuItem1"
        resources.ApplyResources(Me.C_消去ToolStripMenuItem1, "C_消去ToolStripMenuItem1")
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        resources.ApplyResources(Me.ToolStripSeparator2, "ToolStripSeparator2")
        '
        'Table_ToolStripMenuItem
        '
        Me.Table_ToolStripMenuItem.Name = "Table_ToolStripMenuItem"
        resources.ApplyResources(Me.Table_ToolStripMenuItem, "Table_ToolStripMenuItem")
        '
        'BR_ToolStripMenuItem
        '
        Me.BR_ToolStripMenuItem.Name = "BR_ToolStripMenuItem"
        resources.ApplyResources(Me.BR_ToolStripMenuItem, "BR_ToolStripMenuItem")
        '
        'Li_ToolStripMenuItem
        '
        Me.Li_ToolStripMenuItem.Name = "Li_ToolStripMenuItem"
        resources.ApplyResources(Me.Li_ToolStripMenuItem, "Li_ToolStripMenuItem")
        '
        'P_ToolStripMenuItem
        '
        Me.P_ToolStripMenuItem.Name = "P_ToolStripMenuItem"
        resources.ApplyResources(Me.P_ToolStripMenuItem, "P_ToolStripMenuItem")
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        resources.ApplyResources(Me.ToolStripSeparator1, "ToolStripSeparator1")
        '
        'F_文字列変換ToolStripMenuItem
        '
        Me.F_文字列変換ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.数字抽出ToolStripMenuItem1, Me.カナ全角ToolStripMenuItem, Me.カタカナToolStripMenuItem, Me.ひらがなToolStripMenuItem, Me.小文字化ToolStripMenuItem, Me.大文字化abcToolStripMenuItem, Me.全角化ToolStripMenuItem, Me.半角化ToolStripMenuItem, Me.英数半角化ToolStripMenuItem})
        Me.F_文字列変換ToolStripMenuItem.Name = "F_文字列変換ToolStripMenuItem"
        resources.ApplyResources(Me.F_文字列変換ToolStripMenuItem, "F_文字列変換ToolStripMenuItem")
        '
        '数字抽出ToolStripMenuItem1
        '
        Me.数字抽出ToolStripMenuItem1.Name = "数字抽出ToolStripMenuItem1"
        resources.ApplyResources(Me.数字抽出ToolStripMenuItem1, "数字抽出ToolStripMenuItem1")
        '
        'カナ全角ToolStripMenuItem
        '
        Me.カナ全角ToolStripMenuItem.Name = "カナ全角ToolStripMenuItem"
        resources.ApplyResources(Me.カナ全角ToolStripMenuItem, "カナ全角ToolStripMenuItem")
        '
        'カタカナToolStripMenuItem
        '
        Me.カタカナToolStripMenuItem.Name = "カタカナToolStripMenuItem"
        resources.ApplyResources(Me.カタカナToolStripMenuItem, "カタカナToolStripMenuItem")
        '
        'ひらがなToolStripMenuItem
        '
        Me.ひらがなToolStripMenuItem.Name = "ひらがなToolStripMenuItem"
        resources.ApplyResources(Me.ひらがなToolStripMenuItem, "ひらがなToolStripMenuItem")
        '
        '小文字化ToolStripMenuItem
        '
        Me.小文字化ToolStripMenuItem.Name = "小文字化ToolStripMenuItem"
        resources.ApplyResources(Me.小文字化ToolStripMenuItem, "小文字化ToolStripMenuItem")
        '
        '大文字化abcToolStripMenuItem
        '
        Me.大文字化abcToolStripMenuItem.Name = "大文字化abcToolStripMenuItem"
        resources.ApplyResources(Me.大文字化abcToolStripMenuItem, "大文字化abcToolStripMenuItem")
        '
        '全角化ToolStripMenuItem
        '
        Me.全角化ToolStripMenuItem.Name = "全角化ToolStripMenuItem"
        resources.ApplyResources(Me.全角化ToolStripMenuItem, "全角化ToolStripMenuItem")
        '
        '半角化ToolStripMenuItem
        '
        Me.半角化ToolStripMenuItem.Name = "半角化ToolStripMenuItem"
        resources.ApplyResources(Me.半角化ToolStripMenuItem, "半角化ToolStripMenuItem")
        '
        '英数半角化ToolStripMenuItem
        '
        Me.英数半角化ToolStripMenuItem.Name = "英数半角化ToolStripMenuItem"
        resources.ApplyResources(Me.英数半角化ToolStripMenuItem, "英数半角化ToolStripMenuItem")
        '
        'E_行連結ToolStripMenuItem
        '
        Me.E_行連結ToolStripMenuItem.Name = "E_行連結ToolStripMenuItem"
        resources.ApplyResources(Me.E_行連結ToolStripMenuItem, "E_行連結ToolStripMenuItem")
        '
        'S_行頭空白挿入ToolStripMenuItem
        '
        Me.S_行頭空白挿入ToolStripMenuItem.Name = "S_行頭空白挿入ToolStripMenuItem"
        resources.ApplyResources(Me.S_行頭空白挿入ToolStripMenuItem, "S_行頭空白挿入ToolStripMenuItem")
        '
        'G_行番号付加ToolStripMenuItem
        '
        Me.G_行番号付加ToolStripMenuItem.Name = "G_行番号付加ToolStripMenuItem"
        resources.ApplyResources(Me.G_行番号付加ToolStripMenuItem, "G_行番号付加ToolStripMenuItem")
        '
        '空白除去してタブ挿入ToolStripMenuItem1
        '
        Me.空白除去してタブ挿入ToolStripMenuItem1.Name = "空白除去してタブ挿入ToolStripMenuItem1"
        resources.ApplyResources(Me.空白除去してタブ挿入ToolStripMenuItem1, "空白除去してタブ挿入ToolStripMenuItem1")
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        resources.ApplyResources(Me.ToolStripSeparator3, "ToolStripSeparator3")
        '
        'O_設定ToolStripMenuItem
        '
        Me.O_設定ToolStripMenuItem.Name = "O_設定ToolStripMenuItem"
        resources.ApplyResources(Me.O_設定ToolStripMenuItem, "O_設定ToolStripMenuItem")
        '
        'QuitToolStripMenuItem
        '
        Me.QuitToolStripMenuItem.Name = "QuitToolStripMenuItem"
        resources.ApplyResources(Me.QuitToolStripMenuItem, "QuitToolStripMenuItem")
        '
        'Button_table
        '
        resources.ApplyResources(Me.Button_table, "Button_table")
        Me.Button_table.Name = "Button_table"
        Me.Button_table.UseVisualStyleBackColor = True
        '
        'Button_LI
        '
        resources.ApplyResources(Me.Button_LI, "Button_LI")
        Me.Button_LI.Name = "Button_LI"
        Me.Button_LI.UseVisualStyleBackColor = True
        '
        'Button_BR
        '
        resources.ApplyResources(Me.Button_BR, "Button_BR")
        Me.Button_BR.Name = "Button_BR"
        Me.Button_BR.UseVisualStyleBackColor = True
        '
        'Button_p
        '
        resources.ApplyResources(Me.Button_p, "Button_p")
        Me.Button_p.Name = "Button_p"
        Me.Button_p.UseVisualStyleBackColor = True
        '
        'ButtonClip貼り付け
        '
        resources.ApplyResources(Me.ButtonClip貼り付け, "ButtonClip貼り付け")
        Me.ButtonClip貼り付け.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ButtonClip貼り付け.Name = "ButtonClip貼り付け"
        Me.ButtonClip貼り付け.UseVisualStyleBackColor = True
        '
        'Button追加貼付
        '
        resources.ApplyResources(Me.Button追加貼付, "Button追加貼付")
        Me.Button追加貼付.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button追加貼付.Name = "Button追加貼付"
        Me.Button追加貼付.UseVisualStyleBackColor = True
        '
        'Button消去
        '
        resources.ApplyResources(Me.Button消去, "Button消去")
        Me.Button消去.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button消去.Name = "Button消去"
        Me.Button消去.UseVisualStyleBackColor = True
        '
        'Button適用
        '
        resources.ApplyResources(Me.Button適用, "Button適用")
        Me.Button適用.ForeColor = System.Drawing.Color.Red
        Me.Button適用.Name = "Button適用"
        Me.Button適用.UseVisualStyleBackColor = True
        '
        'Button_Help
        '
        resources.ApplyResources(Me.Button_Help, "Button_Help")
        Me.Button_Help.FlatAppearance.BorderSize = 0
        Me.Button_Help.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DodgerBlue
        Me.Button_Help.Image = My.Resources.Resources.Help_24x24
        Me.Button_Help.Name = "Button_Help"
        Me.Button_Help.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.AcceptsReturn = True
        Me.TextBox1.AcceptsTab = True
        resources.ApplyResources(Me.TextBox1, "TextBox1")
        Me.TextBox1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.TextBox1.DataBindings.Add(New System.Windows.Forms.Binding("Font", My.MySettings.Default, "TextFont", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TextBox1.Font = My.MySettings.Default.TextFont
        Me.TextBox1.Name = "TextBox1"
        '
        'Form作業
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Button適用)
        Me.Controls.Add(Me.Button_Help)
        Me.Controls.Add(Me.Button消去)
        Me.Controls.Add(Me.Button追加貼付)
        Me.Controls.Add(Me.ButtonClip貼り付け)
        Me.Controls.Add(Me.Button_BR)
        Me.Controls.Add(Me.Button_p)
        Me.Controls.Add(Me.Button_table)
        Me.Controls.Add(Me.Button_LI)
        Me.KeyPreview = True
        Me.Name = "Form作業"
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents E_行連結ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents S_行頭空白挿入ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button_BR As System.Windows.Forms.Button
    Friend WithEvents Button_table As System.Windows.Forms.Button
    Friend WithEvents QuitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents O_設定ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button_LI As System.Windows.Forms.Button
    Friend WithEvents G_行番号付加ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents R_自動Clip処理ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BR_ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Table_ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Li_ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents F_文字列変換ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 数字抽出ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents カナ全角ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents カタカナToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ひらがなToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 小文字化ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 大文字化abcToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 全角化ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 半角化ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 英数半角化ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button_p As System.Windows.Forms.Button
    Friend WithEvents P_ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ButtonClip貼り付け As System.Windows.Forms.Button
    Friend WithEvents Button追加貼付 As System.Windows.Forms.Button
    Friend WithEvents Button消去 As System.Windows.Forms.Button
    Friend WithEvents V_ToolStripMenuItem貼り付け As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents A_追加貼付ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents C_消去ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Button適用 As System.Windows.Forms.Button
    Friend WithEvents Button_Help As System.Windows.Forms.Button
    Friend WithEvents 空白除去してタブ挿入ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
End Class
