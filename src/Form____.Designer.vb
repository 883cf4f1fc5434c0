<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form結果表示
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form結果表示))
        Me.Buttonブラウザ表示 = New System.Windows.Forms.Button()
        Me.Button_style = New System.Windows.Forms.Button()
        Me.Buttonコピー = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'Buttonブラウザ表示
        '
        resources.ApplyResources(Me.Buttonブラウザ表示, "Buttonブラウザ表示")
        Me.Buttonブラウザ表示.Name = "Buttonブラウザ表示"
        Me.Buttonブラウザ表示.UseVisualStyleBackColor = True
        '
        'Button_style
        '
        resources.ApplyResources(Me.Button_style, "Button_style")
        Me.Button_style.Name = "Button_style"
        Me.Button_style.UseVisualStyleBackColor = True
        '
        'Buttonコピー
        '
        resources.ApplyResources(Me.Buttonコピー, "Buttonコピー")
        Me.Buttonコピー.Name = "Buttonコピー"
        Me.Buttonコピー.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.AcceptsReturn = True
        Me.TextBox1.AcceptsTab = True
        resources.ApplyResources(Me.TextBox1, "TextBox1")
        Me.TextBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox1.DataBindings.Add(New System.Windows.Forms.Binding("Font", My.MySettings.Default, "TextFont", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TextBox1.Font = My.MySettings.Default.TextFont
        Me.TextBox1.ForeColor = System.Drawing.Color.Blue
        Me.TextBox1.Name = "TextBox1"
        '
        'Form結果表示
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.Controls.Add(Me.Buttonコピー)
        Me.Controls.Add(Me.Button_style)
        Me.Controls.Add(Me.Buttonブラウザ表示)
        Me.Controls.Add(Me.TextBox1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form結果表示"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Buttonブラウザ表示 As System.Windows.Forms.Button
    Friend WithEvents Button_style As System.Windows.Forms.Button
    Friend WithEvents Buttonコピー As System.Windows.Forms.Button
End Class
