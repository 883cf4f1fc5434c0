<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_p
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_p))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.CheckBox_div付加 = New System.Windows.Forms.CheckBox()
        Me.TextBox_Class名 = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Interval = 50
        '
        'CheckBox_div付加
        '
        resources.ApplyResources(Me.CheckBox_div付加, "CheckBox_div付加")
        Me.CheckBox_div付加.Checked = My.MySettings.Default.p_Class
        Me.CheckBox_div付加.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "p_Class", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBox_div付加.Name = "CheckBox_div付加"
        Me.CheckBox_div付加.UseVisualStyleBackColor = True
        '
        'TextBox_Class名
        '
        resources.ApplyResources(Me.TextBox_Class名, "TextBox_Class名")
        Me.TextBox_Class名.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "p_Class名", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TextBox_Class名.Name = "TextBox_Class名"
        Me.TextBox_Class名.Text = My.MySettings.Default.p_Class名
        '
        'Form_p
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.Controls.Add(Me.CheckBox_div付加)
        Me.Controls.Add(Me.TextBox_Class名)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_p"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBox_Class名 As System.Windows.Forms.TextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents CheckBox_div付加 As System.Windows.Forms.CheckBox
End Class
