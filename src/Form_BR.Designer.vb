<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_BR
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_BR))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.RadioButton_bronly = New System.Windows.Forms.RadioButton
        Me.RadioButton_p付加 = New System.Windows.Forms.RadioButton
        Me.RadioButton_div付加 = New System.Windows.Forms.RadioButton
        Me.Label_br種別 = New System.Windows.Forms.Label
        Me.TextBox_Class名 = New System.Windows.Forms.TextBox
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.CheckBox_先頭空白 = New System.Windows.Forms.CheckBox
        Me.CheckBox_Class名 = New System.Windows.Forms.CheckBox
        Me.ComboBox_BR種別 = New System.Windows.Forms.ComboBox
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Controls.Add(Me.RadioButton_bronly)
        Me.GroupBox1.Controls.Add(Me.RadioButton_p付加)
        Me.GroupBox1.Controls.Add(Me.RadioButton_div付加)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'RadioButton_bronly
        '
        resources.ApplyResources(Me.RadioButton_bronly, "RadioButton_bronly")
        Me.RadioButton_bronly.Name = "RadioButton_bronly"
        Me.RadioButton_bronly.TabStop = True
        Me.RadioButton_bronly.UseVisualStyleBackColor = True
        '
        'RadioButton_p付加
        '
        resources.ApplyResources(Me.RadioButton_p付加, "RadioButton_p付加")
        Me.RadioButton_p付加.Name = "RadioButton_p付加"
        Me.RadioButton_p付加.TabStop = True
        Me.RadioButton_p付加.UseVisualStyleBackColor = True
        '
        'RadioButton_div付加
        '
        resources.ApplyResources(Me.RadioButton_div付加, "RadioButton_div付加")
        Me.RadioButton_div付加.Name = "RadioButton_div付加"
        Me.RadioButton_div付加.TabStop = True
        Me.RadioButton_div付加.UseVisualStyleBackColor = True
        '
        'Label_br種別
        '
        resources.ApplyResources(Me.Label_br種別, "Label_br種別")
        Me.Label_br種別.Name = "Label_br種別"
        '
        'TextBox_Class名
        '
        resources.ApplyResources(Me.TextBox_Class名, "TextBox_Class名")
        Me.TextBox_Class名.Name = "TextBox_Class名"
        '
        'Timer1
        '
        Me.Timer1.Interval = 50
        '
        'CheckBox_先頭空白
        '
        resources.ApplyResources(Me.CheckBox_先頭空白, "CheckBox_先頭空白")
        Me.CheckBox_先頭空白.Checked = My.MySettings.Default.br_行頭空白化
        Me.CheckBox_先頭空白.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_先頭空白.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "br_行頭空白化", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBox_先頭空白.Name = "CheckBox_先頭空白"
        Me.CheckBox_先頭空白.UseVisualStyleBackColor = True
        '
        'CheckBox_Class名
        '
        resources.ApplyResources(Me.CheckBox_Class名, "CheckBox_Class名")
        Me.CheckBox_Class名.Checked = My.MySettings.Default.br_Class名
        Me.CheckBox_Class名.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_Class名.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "br_Class名", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBox_Class名.Name = "CheckBox_Class名"
        Me.CheckBox_Class名.UseVisualStyleBackColor = True
        '
        'ComboBox_BR種別
        '
        resources.ApplyResources(Me.ComboBox_BR種別, "ComboBox_BR種別")
        Me.ComboBox_BR種別.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "br種別", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ComboBox_BR種別.FormattingEnabled = True
        Me.ComboBox_BR種別.Items.AddRange(New Object() {resources.GetString("ComboBox_BR種別.Items"), resources.GetString("ComboBox_BR種別.Items1")})
        Me.ComboBox_BR種別.Name = "ComboBox_BR種別"
        Me.ComboBox_BR種別.Text = My.MySettings.Default.br種別
        '
        'Form_BR
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.Controls.Add(Me.TextBox_Class名)
        Me.Controls.Add(Me.CheckBox_先頭空白)
        Me.Controls.Add(Me.CheckBox_Class名)
        Me.Controls.Add(Me.ComboBox_BR種別)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label_br種別)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_BR"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton_bronly As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_p付加 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_div付加 As System.Windows.Forms.RadioButton
    Friend WithEvents TextBox_Class名 As System.Windows.Forms.TextBox
    Friend WithEvents Label_br種別 As System.Windows.Forms.Label
    Friend WithEvents ComboBox_BR種別 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox_Class名 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_先頭空白 As System.Windows.Forms.CheckBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
