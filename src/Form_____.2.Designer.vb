<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form行番号付加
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form行番号付加))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Button_cancel = New System.Windows.Forms.Button()
        Me.ButtonOK = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ComboBox区切り文字 = New System.Windows.Forms.ComboBox()
        Me.ComboBox数字フォーマット = New System.Windows.Forms.ComboBox()
        Me.NumericUpDown_開始番号 = New System.Windows.Forms.NumericUpDown()
        CType(Me.NumericUpDown_開始番号, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'Button_cancel
        '
        resources.ApplyResources(Me.Button_cancel, "Button_cancel")
        Me.Button_cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button_cancel.Name = "Button_cancel"
        Me.Button_cancel.UseVisualStyleBackColor = True
        '
        'ButtonOK
        '
        resources.ApplyResources(Me.ButtonOK, "ButtonOK")
        Me.ButtonOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.UseVisualStyleBackColor = True
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.ForeColor = System.Drawing.Color.Teal
        Me.Label4.Name = "Label4"
        '
        'ComboBox区切り文字
        '
        resources.ApplyResources(Me.ComboBox区切り文字, "ComboBox区切り文字")
        Me.ComboBox区切り文字.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "gn区切文字", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ComboBox区切り文字.FormattingEnabled = True
        Me.ComboBox区切り文字.Items.AddRange(New Object() {resources.GetString("ComboBox区切り文字.Items"), resources.GetString("ComboBox区切り文字.Items1"), resources.GetString("ComboBox区切り文字.Items2"), resources.GetString("ComboBox区切り文字.Items3"), resources.GetString("ComboBox区切り文字.Items4"), resources.GetString("ComboBox区切り文字.Items5")})
        Me.ComboBox区切り文字.Name = "ComboBox区切り文字"
        Me.ComboBox区切り文字.Text = My.MySettings.Default.gn区切文字
        '
        'ComboBox数字フォーマット
        '
        resources.ApplyResources(Me.ComboBox数字フォーマット, "ComboBox数字フォーマット")
        Me.ComboBox数字フォーマット.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "gnFormat", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ComboBox数字フォーマット.FormattingEnabled = True
        Me.ComboBox数字フォーマット.Items.AddRange(New Object() {resources.GetString("ComboBox数字フォーマット.Items"), resources.GetString("ComboBox数字フォーマット.Items1"), resources.GetString("ComboBox数字フォーマット.Items2"), resources.GetString("ComboBox数字フォーマット.Items3")})
        Me.ComboBox数字フォーマット.Name = "ComboBox数字フォーマット"
        Me.ComboBox数字フォーマット.Text = My.MySettings.Default.gnFormat
        '
        'NumericUpDown_開始番号
        '
        resources.ApplyResources(Me.NumericUpDown_開始番号, "NumericUpDown_開始番号")
        Me.NumericUpDown_開始番号.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "gn開始番号", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.NumericUpDown_開始番号.Maximum = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.NumericUpDown_開始番号.Name = "NumericUpDown_開始番号"
        Me.NumericUpDown_開始番号.Value = My.MySettings.Default.gn開始番号
        '
        'Form行番号付加
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ControlBox = False
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Button_cancel)
        Me.Controls.Add(Me.ButtonOK)
        Me.Controls.Add(Me.ComboBox区切り文字)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ComboBox数字フォーマット)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.NumericUpDown_開始番号)
        Me.Name = "Form行番号付加"
        Me.ShowInTaskbar = False
        CType(Me.NumericUpDown_開始番号, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents NumericUpDown_開始番号 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ComboBox数字フォーマット As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ComboBox区切り文字 As System.Windows.Forms.ComboBox
    Friend WithEvents Button_cancel As System.Windows.Forms.Button
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
