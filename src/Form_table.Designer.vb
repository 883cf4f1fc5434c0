<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_table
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_table))
        Me.Label_td = New System.Windows.Forms.Label()
        Me.Label_table = New System.Windows.Forms.Label()
        Me.Label_tr = New System.Windows.Forms.Label()
        Me.Label_th = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label_th0 = New System.Windows.Forms.Label()
        Me.Button設定保存 = New System.Windows.Forms.Button()
        Me.Button設定呼出 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label_先頭はth = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Button更新 = New System.Windows.Forms.Button()
        Me.Label対象列 = New System.Windows.Forms.Label()
        Me.TextBox_th = New System.Windows.Forms.TextBox()
        Me.CheckBox_th = New System.Windows.Forms.CheckBox()
        Me.TextBox_th0 = New System.Windows.Forms.TextBox()
        Me.TextBox_td = New System.Windows.Forms.TextBox()
        Me.TextBox_tr = New System.Windows.Forms.TextBox()
        Me.TextBox_table = New System.Windows.Forms.TextBox()
        Me.CheckBox_table = New System.Windows.Forms.CheckBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.ComboBox縦連結 = New System.Windows.Forms.ComboBox()
        Me.CheckBox併合 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_th0 = New System.Windows.Forms.CheckBox()
        Me.CheckBox左端はth = New System.Windows.Forms.CheckBox()
        Me.CheckBox_縦連結 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_横連結 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_tr連番化 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_tr = New System.Windows.Forms.CheckBox()
        Me.CheckBox_td = New System.Windows.Forms.CheckBox()
        Me.CheckBox先頭行はth = New System.Windows.Forms.CheckBox()
        Me.CheckBox_td連番化 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_th0連番化 = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'Label_td
        '
        resources.ApplyResources(Me.Label_td, "Label_td")
        Me.Label_td.Name = "Label_td"
        '
        'Label_table
        '
        resources.ApplyResources(Me.Label_table, "Label_table")
        Me.Label_table.Name = "Label_table"
        '
        'Label_tr
        '
        resources.ApplyResources(Me.Label_tr, "Label_tr")
        Me.Label_tr.Name = "Label_tr"
        '
        'Label_th
        '
        resources.ApplyResources(Me.Label_th, "Label_th")
        Me.Label_th.Name = "Label_th"
        '
        'Timer1
        '
        Me.Timer1.Interval = 50
        '
        'Label_th0
        '
        resources.ApplyResources(Me.Label_th0, "Label_th0")
        Me.Label_th0.Name = "Label_th0"
        '
        'Button設定保存
        '
        resources.ApplyResources(Me.Button設定保存, "Button設定保存")
        Me.Button設定保存.Name = "Button設定保存"
        Me.Button設定保存.UseVisualStyleBackColor = True
        '
        'Button設定呼出
        '
        resources.ApplyResources(Me.Button設定呼出, "Button設定呼出")
        Me.Button設定呼出.Name = "Button設定呼出"
        Me.Button設定呼出.UseVisualStyleBackColor = True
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
        'Label_先頭はth
        '
        resources.ApplyResources(Me.Label_先頭はth, "Label_先頭はth")
        Me.Label_先頭はth.Name = "Label_先頭はth"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        '
        'Button更新
        '
        resources.ApplyResources(Me.Button更新, "Button更新")
        Me.Button更新.Name = "Button更新"
        Me.Button更新.UseVisualStyleBackColor = True
        '
        'Label対象列
        '
        resources.ApplyResources(Me.Label対象列, "Label対象列")
        Me.Label対象列.Name = "Label対象列"
        '
        'TextBox_th
        '
        resources.ApplyResources(Me.TextBox_th, "TextBox_th")
        Me.TextBox_th.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "cn_th", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TextBox_th.Name = "TextBox_th"
        Me.TextBox_th.Text = My.MySettings.Default.cn_th
        '
        'CheckBox_th
        '
        resources.ApplyResources(Me.CheckBox_th, "CheckBox_th")
        Me.CheckBox_th.Checked = My.MySettings.Default.th_Class名
        Me.CheckBox_th.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_th.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "th_Class名", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBox_th.Name = "CheckBox_th"
        Me.CheckBox_th.UseVisualStyleBackColor = True
        '
        'TextBox_th0
        '
        resources.ApplyResources(Me.TextBox_th0, "TextBox_th0")
        Me.TextBox_th0.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "cn_th0", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TextBox_th0.Name = "TextBox_th0"
        Me.TextBox_th0.Text = My.MySettings.Default.cn_th0
        '
        'TextBox_td
        '
        resources.ApplyResources(Me.TextBox_td, "TextBox_td")
        Me.TextBox_td.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "cn_td", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TextBox_td.Name = "TextBox_td"
        Me.TextBox_td.Text = My.MySettings.Default.cn_td
        '
        'TextBox_tr
        '
        resources.ApplyResources(Me.TextBox_tr, "TextBox_tr")
        Me.TextBox_tr.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "cn_tr", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TextBox_tr.Name = "TextBox_tr"
        Me.TextBox_tr.Text = My.MySettings.Default.cn_tr
        '
        'TextBox_table
        '
        resources.ApplyResources(Me.TextBox_table, "TextBox_table")
        Me.TextBox_table.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "cn_table", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TextBox_table.Name = "TextBox_table"
        Me.TextBox_table.Text = My.MySettings.Default.cn_table
        '
        'CheckBox_table
        '
        resources.ApplyResources(Me.CheckBox_table, "CheckBox_table")
        Me.CheckBox_table.Checked = My.MySettings.Default.table_Class名
        Me.CheckBox_table.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_table.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "table_Class名", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBox_table.Name = "CheckBox_table"
        Me.CheckBox_table.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        resources.ApplyResources(Me.CheckBox1, "CheckBox1")
        Me.CheckBox1.Checked = My.MySettings.Default.tr一行化
        Me.CheckBox1.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "tr一行化", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'ComboBox縦連結
        '
        Me.ComboBox縦連結.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "縦連結列指示", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ComboBox縦連結.FormattingEnabled = True
        Me.ComboBox縦連結.Items.AddRange(New Object() {resources.GetString("ComboBox縦連結.Items"), resources.GetString("ComboBox縦連結.Items1"), resources.GetString("ComboBox縦連結.Items2"), resources.GetString("ComboBox縦連結.Items3"), resources.GetString("ComboBox縦連結.Items4"), resources.GetString("ComboBox縦連結.Items5"), resources.GetString("ComboBox縦連結.Items6")})
        resources.ApplyResources(Me.ComboBox縦連結, "ComboBox縦連結")
        Me.ComboBox縦連結.Name = "ComboBox縦連結"
        Me.ComboBox縦連結.Text = My.MySettings.Default.縦連結列指示
        '
        'CheckBox併合
        '
        resources.ApplyResources(Me.CheckBox併合, "CheckBox併合")
        Me.CheckBox併合.Checked = My.MySettings.Default.tb_併合
        Me.CheckBox併合.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox併合.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "tb_併合", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBox併合.Name = "CheckBox併合"
        Me.CheckBox併合.UseVisualStyleBackColor = True
        '
        'CheckBox_th0
        '
        resources.ApplyResources(Me.CheckBox_th0, "CheckBox_th0")
        Me.CheckBox_th0.Checked = My.MySettings.Default.th0_Class名
        Me.CheckBox_th0.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_th0.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "th0_Class名", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBox_th0.Name = "CheckBox_th0"
        Me.CheckBox_th0.UseVisualStyleBackColor = True
        '
        'CheckBox左端はth
        '
        resources.ApplyResources(Me.CheckBox左端はth, "CheckBox左端はth")
        Me.CheckBox左端はth.Checked = My.MySettings.Default.td_左端はth
        Me.CheckBox左端はth.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox左端はth.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "td_左端はth", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBox左端はth.Name = "CheckBox左端はth"
        Me.CheckBox左端はth.UseVisualStyleBackColor = True
        '
        'CheckBox_縦連結
        '
        resources.ApplyResources(Me.CheckBox_縦連結, "CheckBox_縦連結")
        Me.CheckBox_縦連結.Checked = My.MySettings.Default.縦連結
        Me.CheckBox_縦連結.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_縦連結.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "縦連結", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBox_縦連結.Name = "CheckBox_縦連結"
        Me.CheckBox_縦連結.UseVisualStyleBackColor = True
        '
        'CheckBox_横連結
        '
        resources.ApplyResources(Me.CheckBox_横連結, "CheckBox_横連結")
        Me.CheckBox_横連結.Checked = My.MySettings.Default.横連結
        Me.CheckBox_横連結.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_横連結.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "横連結", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBox_横連結.Name = "CheckBox_横連結"
        Me.CheckBox_横連結.UseVisualStyleBackColor = True
        '
        'CheckBox_tr連番化
        '
        resources.ApplyResources(Me.CheckBox_tr連番化, "CheckBox_tr連番化")
        Me.CheckBox_tr連番化.Checked = My.MySettings.Default.tr_連番化
        Me.CheckBox_tr連番化.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "tr_連番化", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBox_tr連番化.Name = "CheckBox_tr連番化"
        Me.CheckBox_tr連番化.UseVisualStyleBackColor = True
        '
        'CheckBox_tr
        '
        resources.ApplyResources(Me.CheckBox_tr, "CheckBox_tr")
        Me.CheckBox_tr.Checked = My.MySettings.Default.tr_Class名
        Me.CheckBox_tr.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_tr.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "tr_Class名", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBox_tr.Name = "CheckBox_tr"
        Me.CheckBox_tr.UseVisualStyleBackColor = True
        '
        'CheckBox_td
        '
        resources.ApplyResources(Me.CheckBox_td, "CheckBox_td")
        Me.CheckBox_td.Checked = My.MySettings.Default.td_Class名
        Me.CheckBox_td.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_td.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "td_Class名", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBox_td.Name = "CheckBox_td"
        Me.CheckBox_td.UseVisualStyleBackColor = True
        '
        'CheckBox先頭行はth
        '
        resources.ApplyResources(Me.CheckBox先頭行はth, "CheckBox先頭行はth")
        Me.CheckBox先頭行はth.Checked = My.MySettings.Default.先頭行はth
        Me.CheckBox先頭行はth.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox先頭行はth.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "先頭行はth", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBox先頭行はth.Name = "CheckBox先頭行はth"
        Me.CheckBox先頭行はth.UseVisualStyleBackColor = True
        '
        'CheckBox_td連番化
        '
        resources.ApplyResources(Me.CheckBox_td連番化, "CheckBox_td連番化")
        Me.CheckBox_td連番化.Checked = My.MySettings.Default.td_連番化
        Me.CheckBox_td連番化.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_td連番化.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "td_連番化", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBox_td連番化.Name = "CheckBox_td連番化"
        Me.CheckBox_td連番化.UseVisualStyleBackColor = True
        '
        'CheckBox_th0連番化
        '
        resources.ApplyResources(Me.CheckBox_th0連番化, "CheckBox_th0連番化")
        Me.CheckBox_th0連番化.Checked = My.MySettings.Default.th0_連番化
        Me.CheckBox_th0連番化.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_th0連番化.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "th0_連番化", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBox_th0連番化.Name = "CheckBox_th0連番化"
        Me.CheckBox_th0連番化.UseVisualStyleBackColor = True
        '
        'Form_table
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.Controls.Add(Me.Label対象列)
        Me.Controls.Add(Me.TextBox_th)
        Me.Controls.Add(Me.CheckBox_th)
        Me.Controls.Add(Me.TextBox_th0)
        Me.Controls.Add(Me.TextBox_td)
        Me.Controls.Add(Me.TextBox_tr)
        Me.Controls.Add(Me.TextBox_table)
        Me.Controls.Add(Me.CheckBox_table)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Button更新)
        Me.Controls.Add(Me.ComboBox縦連結)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Button設定呼出)
        Me.Controls.Add(Me.Button設定保存)
        Me.Controls.Add(Me.CheckBox併合)
        Me.Controls.Add(Me.Label_th0)
        Me.Controls.Add(Me.CheckBox_th0)
        Me.Controls.Add(Me.Label_th)
        Me.Controls.Add(Me.CheckBox左端はth)
        Me.Controls.Add(Me.CheckBox_縦連結)
        Me.Controls.Add(Me.CheckBox_横連結)
        Me.Controls.Add(Me.Label_tr)
        Me.Controls.Add(Me.CheckBox_tr連番化)
        Me.Controls.Add(Me.Label_table)
        Me.Controls.Add(Me.Label_td)
        Me.Controls.Add(Me.CheckBox_tr)
        Me.Controls.Add(Me.CheckBox_td)
        Me.Controls.Add(Me.CheckBox先頭行はth)
        Me.Controls.Add(Me.CheckBox_td連番化)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label_先頭はth)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.CheckBox_th0連番化)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_table"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBox_table As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox_td連番化 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox_td As System.Windows.Forms.TextBox
    Friend WithEvents Label_td As System.Windows.Forms.Label
    Friend WithEvents Label_table As System.Windows.Forms.Label
    Friend WithEvents TextBox_tr As System.Windows.Forms.TextBox
    Friend WithEvents Label_tr As System.Windows.Forms.Label
    Friend WithEvents CheckBox_tr連番化 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_横連結 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_縦連結 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox左端はth As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox_th As System.Windows.Forms.TextBox
    Friend WithEvents Label_th As System.Windows.Forms.Label
    Friend WithEvents CheckBox_table As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_tr As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_th As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_td As System.Windows.Forms.CheckBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents CheckBox先頭行はth As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox_th0 As System.Windows.Forms.TextBox
    Friend WithEvents Label_th0 As System.Windows.Forms.Label
    Friend WithEvents CheckBox_th0 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_th0連番化 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox併合 As System.Windows.Forms.CheckBox
    Friend WithEvents Button設定保存 As System.Windows.Forms.Button
    Friend WithEvents Button設定呼出 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label_先頭はth As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ComboBox縦連結 As System.Windows.Forms.ComboBox
    Friend WithEvents Button更新 As System.Windows.Forms.Button
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label対象列 As System.Windows.Forms.Label
End Class
