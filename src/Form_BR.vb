' Lets the user pick how line breaks are wrapped (div, p or bare br) with an optional class name,
' and refreshes a result preview whenever an option changes. Each change handler calls 結果要請, which
' restarts Timer1 so that a burst of changes produces one tick. The tick calls 結果表示, which saves
' the choices to My.Settings and then shows the HTML built by Form作業.MakeHtml_br. Typing waits 500
' ms and other changes wait 50 ms.
Option Explicit On
Public Class Form_BR
    Private Sub Form_BR_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any stored value other than "div" or "p", including an empty one, falls back to bare br.
        Select Case My.Settings.br付加
            Case "div"
                RadioButton_div付加.Checked = True
                TextBox_Class名.Text = My.Settings.cn_div
            Case "p"
                RadioButton_p付加.Checked = True
                TextBox_Class名.Text = My.Settings.cn_p
            Case Else
                RadioButton_bronly.Checked = True
        End Select
        結果要請(50)
    End Sub

    Private Sub Form_BR_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
    End Sub

    Private Sub Form_BR_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
        規定処理 = 規定form.br
    End Sub

    Private Sub Form_BR_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Clears the flag that Form作業 keeps for this form.
        My.Forms.Form作業.FormBRisOpen = False
    End Sub

    Private Sub RadioButton_bronly_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_bronly.CheckedChanged
        ' The textbox is shown only when a wrapper is chosen and the checkbox is ticked. For
        ' example, with div chosen and the checkbox unticked, the checkbox shows and the textbox
        ' stays hidden.
        Dim t As Boolean = Not RadioButton_bronly.Checked
        CheckBox_Class名.Visible = t
        If CheckBox_Class名.Checked = False Then
            t = False
        End If
        TextBox_Class名.Visible = t
    End Sub

    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        結果表示()
    End Sub

    Public Sub 結果表示()
        ' When the form cannot take focus, nothing is saved and no preview is shown.
        If Me.CanFocus Then
            setting付加()
            Dim a As String = My.Forms.Form作業.MakeHtml_br()
            Form結果open(Me, a, "br")
        End If
    End Sub

    ''' <summary>
    ''' Each wrapper kind keeps its own class name, so switching between div and p restores the name
    ''' last saved for that kind.
    ''' </summary>
    Private Sub setting付加()
        If RadioButton_div付加.Checked = True Then
            My.Settings.br付加 = "div"
            My.Settings.cn_div = TextBox_Class名.Text
        ElseIf RadioButton_p付加.Checked = True Then
            My.Settings.br付加 = "p"
            My.Settings.cn_p = TextBox_Class名.Text
        Else
            ' In br-only mode, both stored class names are left unchanged.
            My.Settings.br付加 = ""
        End If
    End Sub

    Private Sub Button_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub CheckBox_Class名_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_Class名.CheckedChanged
        Dim t As Boolean = CheckBox_Class名.Checked
        TextBox_Class名.Visible = t
        結果要請(50)
    End Sub

    Private Sub RadioButton_div付加_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_div付加.CheckedChanged
        結果要請(50)
    End Sub

    Private Sub RadioButton_p付加_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_p付加.CheckedChanged
        結果要請(50)
    End Sub

    Private Sub TextBox_Class名_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_Class名.TextChanged
        結果要請(500)
    End Sub

    Private Sub ComboBox_BR種別_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_BR種別.SelectedIndexChanged
        結果要請(50)
    End Sub

    Private Sub CheckBox_先頭空白_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_先頭空白.CheckedChanged
        結果要請(50)
    End Sub

    Public Sub 結果要請(Optional ByVal inter As Integer = 50)
        ' Stopping before restarting resets the countdown, so each call inside the interval
        ' postpones the preview, and the interval from the last call wins.
        Timer1.Stop()
        Timer1.Interval = inter
        Timer1.Start()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Stopping here makes each request fire only once.
        Timer1.Stop()
        結果表示()
    End Sub

    Private Sub Form_BR_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Move
        Form結果再配置(Me)
    End Sub

    ''' <summary>
    ''' Typing in the combo box uses the longer delay, while picking an item uses 50 ms.
    ''' </summary>
    Private Sub ComboBox_BR種別_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_BR種別.TextChanged
        結果要請(500)
    End Sub
End Class
