<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_LI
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_LI))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RadioButton_lionly = New System.Windows.Forms.RadioButton()
        Me.RadioButton_ul = New System.Windows.Forms.RadioButton()
        Me.RadioButton_ol = New System.Windows.Forms.RadioButton()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.TextBox_Class名 = New System.Windows.Forms.TextBox()
        Me.CheckBox_liクラス名有り = New System.Windows.Forms.CheckBox()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RadioButton_lionly)
        Me.GroupBox1.Controls.Add(Me.RadioButton_ul)
        Me.GroupBox1.Controls.Add(Me.RadioButton_ol)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'RadioButton_lionly
        '
        resources.ApplyResources(Me.RadioButton_lionly, "RadioButton_lionly")
        Me.RadioButton_lionly.Name = "RadioButton_lionly"
        Me.RadioButton_lionly.TabStop = True
        Me.RadioButton_lionly.UseVisualStyleBackColor = True
        '
        'RadioButton_ul
        '
        resources.ApplyResources(Me.RadioButton_ul, "RadioButton_ul")
        Me.RadioButton_ul.Name = "RadioButton_ul"
        Me.RadioButton_ul.TabStop = True
        Me.RadioButton_ul.UseVisualStyleBackColor = True
        '
        'RadioButton_ol
        '
        resources.ApplyResources(Me.RadioButton_ol, "RadioButton_ol")
        Me.RadioButton_ol.Name = "RadioButton_ol"
        Me.RadioButton_ol.TabStop = True
        Me.RadioButton_ol.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Interval = 50
        '
        'TextBox_Class名
        '
        resources.ApplyResources(Me.TextBox_Class名, "TextBox_Class名")
        Me.TextBox_Class名.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "cn_li", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TextBox_Class名.Name = "TextBox_Class名"
        Me.TextBox_Class名.Text = My.MySettings.Default.cn_li
        '
        'CheckBox_liクラス名有り
        '
        resources.ApplyResources(Me.CheckBox_liクラス名有り, "CheckBox_liクラス名有り")
        Me.CheckBox_liクラス名有り.Checked = My.MySettings.Default.liクラス名有り
        Me.CheckBox_liクラス名有り.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_liクラス名有り.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "liクラス名有り", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBox_liクラス名有り.Name = "CheckBox_liクラス名有り"
        Me.CheckBox_liクラス名有り.UseVisualStyleBackColor = True
        '
        'Form_LI
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.Controls.Add(Me.TextBox_Class名)
        Me.Controls.Add(Me.CheckBox_liクラス名有り)
        Me.Controls.Add(Me.GroupBox1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_LI"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBox_Class名 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton_lionly As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_ul As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_ol As System.Windows.Forms.RadioButton
    Friend WithEvents CheckBox_liクラス名有り As System.Windows.Forms.CheckBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
