<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormStyle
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormStyle))
        Me.Button_Copy = New System.Windows.Forms.Button()
        Me.Button閉じる = New System.Windows.Forms.Button()
        Me.Button更新 = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'Button_Copy
        '
        resources.ApplyResources(Me.Button_Copy, "Button_Copy")
        Me.Button_Copy.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Button_Copy.Name = "Button_Copy"
        Me.Button_Copy.UseVisualStyleBackColor = False
        '
        'Button閉じる
        '
        resources.ApplyResources(Me.Button閉じる, "Button閉じる")
        Me.Button閉じる.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Button閉じる.Name = "Button閉じる"
        Me.Button閉じる.UseVisualStyleBackColor = False
        '
        'Button更新
        '
        resources.ApplyResources(Me.Button更新, "Button更新")
        Me.Button更新.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Button更新.Name = "Button更新"
        Me.Button更新.UseVisualStyleBackColor = False
        '
        'TextBox1
        '
        Me.TextBox1.AcceptsReturn = True
        Me.TextBox1.AcceptsTab = True
        resources.ApplyResources(Me.TextBox1, "TextBox1")
        Me.TextBox1.BackColor = System.Drawing.Color.White
        Me.TextBox1.DataBindings.Add(New System.Windows.Forms.Binding("Font", My.MySettings.Default, "TextFont", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TextBox1.Font = My.MySettings.Default.TextFont
        Me.TextBox1.ForeColor = System.Drawing.Color.Black
        Me.TextBox1.Name = "TextBox1"
        '
        'FormStyle
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Controls.Add(Me.Button更新)
        Me.Controls.Add(Me.Button閉じる)
        Me.Controls.Add(Me.Button_Copy)
        Me.Controls.Add(Me.TextBox1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormStyle"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents Button_Copy As Button
    Friend WithEvents Button閉じる As Button
    Friend WithEvents Button更新 As Button
End Class
