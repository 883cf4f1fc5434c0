<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Formクリップ自動処理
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Formクリップ自動処理))
        Me.Button_cancel = New System.Windows.Forms.Button()
        Me.Label区切り文字 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.CheckBox追加モード = New System.Windows.Forms.CheckBox()
        Me.ComboBox区切り文字 = New System.Windows.Forms.ComboBox()
        Me.SuspendLayout()
        '
        'Button_cancel
        '
        resources.ApplyResources(Me.Button_cancel, "Button_cancel")
        Me.Button_cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button_cancel.Name = "Button_cancel"
        Me.Button_cancel.UseVisualStyleBackColor = True
        '
        'Label区切り文字
        '
        resources.ApplyResources(Me.Label区切り文字, "Label区切り文字")
        Me.Label区切り文字.Name = "Label区切り文字"
        '
        'Timer1
        '
        Me.Timer1.Interval = 200
        '
        'CheckBox追加モード
        '
        resources.ApplyResources(Me.CheckBox追加モード, "CheckBox追加モード")
        Me.CheckBox追加モード.Checked = My.MySettings.Default.追加モード
        Me.CheckBox追加モード.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "追加モード", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBox追加モード.Name = "CheckBox追加モード"
        Me.CheckBox追加モード.UseVisualStyleBackColor = True
        '
        'ComboBox区切り文字
        '
        resources.ApplyResources(Me.ComboBox区切り文字, "ComboBox区切り文字")
        Me.ComboBox区切り文字.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "cw区切文字", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ComboBox区切り文字.FormattingEnabled = True
        Me.ComboBox区切り文字.Items.AddRange(New Object() {resources.GetString("ComboBox区切り文字.Items"), resources.GetString("ComboBox区切り文字.Items1"), resources.GetString("ComboBox区切り文字.Items2"), resources.GetString("ComboBox区切り文字.Items3"), resources.GetString("ComboBox区切り文字.Items4")})
        Me.ComboBox区切り文字.Name = "ComboBox区切り文字"
        Me.ComboBox区切り文字.Text = My.MySettings.Default.cw区切文字
        '
        'Formクリップ自動処理
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ControlBox = False
        Me.Controls.Add(Me.CheckBox追加モード)
        Me.Controls.Add(Me.ComboBox区切り文字)
        Me.Controls.Add(Me.Label区切り文字)
        Me.Controls.Add(Me.Button_cancel)
        Me.Name = "Formクリップ自動処理"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button_cancel As System.Windows.Forms.Button
    Friend WithEvents ComboBox区切り文字 As System.Windows.Forms.ComboBox
    Friend WithEvents Label区切り文字 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents CheckBox追加モード As System.Windows.Forms.CheckBox
End Class
