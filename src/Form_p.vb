''' <summary>
''' Previews paragraph markup built by Form作業.Makehtml_p, refreshing after a short timer delay, and
''' shows it through Form結果open. Toggling the div checkbox shows or hides the class-name textbox and
''' schedules a refresh.
''' </summary>
Public Class Form_p

    Private Sub Form_p_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        Visible設定()
        結果要請()

    End Sub

    Private Sub Form_p_Activated(sender As Object, e As System.EventArgs) Handles MyBase.Activated

        規定処理 = 規定form.p

    End Sub

    Private Sub Form_p_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Form作業.FormPisOpen = False
    End Sub

    Private Sub TextBox_Class名_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox_Class名.TextChanged

        結果要請(500)

    End Sub

    Public Sub 結果表示()

        Dim res As String
        res = Form作業.Makehtml_p()

        Form結果open(Me, res, "p")

    End Sub

    ''' <summary>
    ''' Restarting the timer on every call means only the last request renders. Text edits wait 500
    ''' ms; other changes wait the 50 ms default.
    ''' </summary>
    Public Sub 結果要請(Optional inter As Integer = 50)
        Timer1.Stop()
        Timer1.Interval = inter
        Timer1.Start()
    End Sub

    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        Me.Timer1.Stop()
        結果表示()
    End Sub

    Private Sub CheckBox_div付加_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox_div付加.CheckedChanged

        Visible設定()
        結果要請()

    End Sub

    Private Sub Visible設定()

        ' The class name is only editable while div wrapping is checked.
        TextBox_Class名.Visible = CheckBox_div付加.Checked

    End Sub

    Private Sub Form_p_Move(sender As Object, e As System.EventArgs) Handles Me.Move
        Form結果再配置(Me)
    End Sub

End Class
