''' <summary>
''' Lets the user choose whether list items are wrapped in ul, in ol, or left as bare li, and shows
''' the resulting markup through a delayed refresh. Every option change restarts Timer1 instead of
''' rendering at once, so a burst of changes produces a single render. When the timer fires, 結果表示
''' records the choice in 付加 and My.Settings, asks Form作業.MakeHtml_Li for the markup and passes it
''' to Form結果open. Activation makes this form the 規定処理 target, and closing clears
''' Form作業.FormLIisOpen.
''' </summary>
Public Class Form_LI

    Public 付加 As String

    Private Sub Form_LI_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        Dim str As String
        str = My.Settings.li付加

        ' Only "ul" and "ol" select their radio buttons; any other stored value, including an
        ' empty one, falls back to li only.
        Select Case str
            Case Is = "ul"
                RadioButton_ul.Checked = True
            Case Is = "ol"
                RadioButton_ol.Checked = True
            Case Else
                RadioButton_lionly.Checked = True
        End Select

        結果要請()

    End Sub

    Private Sub Form_LI_Activated(sender As Object, e As System.EventArgs) Handles MyBase.Activated
        規定処理 = 規定form.li
    End Sub

    Private Sub Form_LI_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Form作業.FormLIisOpen = False
    End Sub

    Private Sub CheckTo付加()
        If RadioButton_ul.Checked Then
            付加 = "ul"
        ElseIf RadioButton_ol.Checked Then
            付加 = "ol"
        Else
            付加 = ""
        End If

        ' Saving the choice here lets the next Load restore the same radio button.
        My.Settings.li付加 = 付加
    End Sub

    Private Sub Button_cancel_Click(sender As System.Object, e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub ButtonOK_Click(sender As System.Object, e As System.EventArgs)
        結果表示()
    End Sub

    Public Sub 結果表示()

        ' Runs before MakeHtml_Li so that 付加 and the saved setting match the radio buttons as they
        ' are now.
        CheckTo付加()

        Dim res As String

        res = Form作業.MakeHtml_Li

        Form結果open(Me, res, "li")

    End Sub

    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        Me.Timer1.Stop()
        結果表示()
    End Sub

    ''' <summary>
    ''' Stopping before resetting Interval restarts the countdown, so each call pushes the render
    ''' back. Three keystrokes typed 100 ms apart give one render, 500 ms after the last one.
    ''' </summary>
    Public Sub 結果要請(Optional inter As Integer = 50)
        Timer1.Stop()
        Timer1.Interval = inter
        Timer1.Start()
    End Sub

    Private Sub TextBox_Class名_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox_Class名.TextChanged
        結果要請(500)
    End Sub

    Private Sub 表示設定()
        Dim bool As Boolean

        ' The class-name checkbox appears only for ul or ol. The textbox needs that checkbox to be
        ' both visible and checked.
        bool = Not RadioButton_lionly.Checked
        CheckBox_liクラス名有り.Visible = bool
        TextBox_Class名.Visible = CheckBox_liクラス名有り.Checked And bool
        結果要請()

    End Sub


    Private Sub RadioButton_ul_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton_ul.CheckedChanged
        表示設定()
    End Sub

    Private Sub RadioButton_ol_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton_ol.CheckedChanged
        表示設定()
    End Sub

    Private Sub RadioButton_lionly_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton_lionly.CheckedChanged
        表示設定()
    End Sub

    Private Sub CheckBox_liクラス名有り_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox_liクラス名有り.CheckedChanged
        表示設定()
    End Sub

    Private Sub Form_LI_Move(sender As Object, e As System.EventArgs) Handles Me.Move
        Form結果再配置(Me)
    End Sub
End Class
