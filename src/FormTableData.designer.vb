<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormTableData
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormTableData))
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.行削除DToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.行挿入AToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.列幅解除ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Button列数変更 = New System.Windows.Forms.Button()
        Me.列数NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.Button適用 = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.列数NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ContextMenuStrip1
        '
        resources.ApplyResources(Me.ContextMenuStrip1, "ContextMenuStrip1")
        Me.ContextMenuStrip1.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.行削除DToolStripMenuItem, Me.行挿入AToolStripMenuItem, Me.列幅解除ToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        '
        '行削除DToolStripMenuItem
        '
        resources.ApplyResources(Me.行削除DToolStripMenuItem, "行削除DToolStripMenuItem")
        Me.行削除DToolStripMenuItem.Name = "行削除DToolStripMenuItem"
        '
        '行挿入AToolStripMenuItem
        '
        resources.ApplyResources(Me.行挿入AToolStripMenuItem, "行挿入AToolStripMenuItem")
        Me.行挿入AToolStripMenuItem.Name = "行挿入AToolStripMenuItem"
        '
        '列幅解除ToolStripMenuItem
        '
        resources.ApplyResources(Me.列幅解除ToolStripMenuItem, "列幅解除ToolStripMenuItem")
        Me.列幅解除ToolStripMenuItem.Name = "列幅解除ToolStripMenuItem"
        '
        'Button列数変更
        '
        resources.ApplyResources(Me.Button列数変更, "Button列数変更")
        Me.Button列数変更.Name = "Button列数変更"
        Me.Button列数変更.UseVisualStyleBackColor = True
        '
        '列数NumericUpDown1
        '
        resources.ApplyResources(Me.列数NumericUpDown1, "列数NumericUpDown1")
        Me.列数NumericUpDown1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.列数NumericUpDown1.Name = "列数NumericUpDown1"
        Me.列数NumericUpDown1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Button適用
        '
        resources.ApplyResources(Me.Button適用, "Button適用")
        Me.Button適用.Name = "Button適用"
        Me.Button適用.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        resources.ApplyResources(Me.DataGridView1, "DataGridView1")
        Me.DataGridView1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.DataGridView1.DataBindings.Add(New System.Windows.Forms.Binding("Font", My.MySettings.Default, "TextFont", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.DataGridView1.Font = My.MySettings.Default.TextFont
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowTemplate.Height = 24
        '
        'FormTableData
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Button適用)
        Me.Controls.Add(Me.列数NumericUpDown1)
        Me.Controls.Add(Me.Button列数変更)
        Me.Controls.Add(Me.DataGridView1)
        Me.Name = "FormTableData"
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.列数NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents 行削除DToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 行挿入AToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 列幅解除ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Button列数変更 As Button
    Friend WithEvents 列数NumericUpDown1 As NumericUpDown
    Friend WithEvents Button適用 As Button
End Class
