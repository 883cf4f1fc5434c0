''' <summary>
''' Collects options for an HTML table (class text for table, tr, th and td, a header row and a left
''' th column, numbering, vertical and horizontal joining) and keeps a result form showing the
''' markup up to date. Nearly every control change calls 結果要請, which restarts Timer1 as a debounce:
''' 50 ms for checkboxes and list picks, 500 ms for typing. When the timer ticks it stops and calls
''' 結果表示, which gets a string from Form作業.MakeHtmlTable and hands it to Form結果open. Visible表示 keeps
''' each class text box shown only while its checkbox, and any parent checkbox, is checked. Moving
''' or resizing keeps the result form placed to the right, and closing also closes it.
''' </summary>
Public Class Form_table

    Private Sub Form_table_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        Call WhenDeactive()
    End Sub

    Private Sub Form_table_Load(sender As Object, e As EventArgs) Handles Me.Load
        Call Visible表示()
        ' Visible表示 does nothing before the handle exists, so Load runs it again here, then
        ' schedules the first result at the default 50 ms.
        Call 結果要請()
    End Sub

    Private Sub Form_table_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        規定処理 = 規定form.table
    End Sub

    Private Sub Form_table_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Clears the open flag and closes the result form too, so no result window is left behind
        ' this one.
        Form作業.FormTableisOpen = False
        Form作業.CloseFormTableData()
        If Form_結果isOpen Then
            Form_結果.Close()
        End If

    End Sub

    Private Sub Button複写_Click(sender As Object, e As EventArgs)

        ' Copies the table class into the tr, td, th and th0 boxes; each TextChanged restarts the
        ' timer, so the four writes still give a single refresh 500 ms later.
        Dim inclass As String = TextBox_table.Text
        TextBox_tr.Text = inclass
        TextBox_td.Text = inclass
        TextBox_th.Text = inclass
        TextBox_th0.Text = inclass
    End Sub

    Private Sub TextBox_table_TextChanged(sender As Object, e As EventArgs) Handles TextBox_table.TextChanged
        Call 結果要請(500)
    End Sub

    Private Sub CheckBox左端はth_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox左端はth.CheckedChanged
        Call Visible表示()
        Call 結果要請()
    End Sub

    Private Sub ButtonOK_Click(sender As Object, e As EventArgs)
        Call 結果表示()
    End Sub

    Sub 結果表示()
        ' The combo text goes into settings on every refresh, not only when the save button is
        ' pressed.
        My.Settings.縦連結列指示 = ComboBox縦連結.Text
        Dim stb As String = Form作業.MakeHtmlTable()
        Form結果open(Me, stb, "table")

    End Sub

    Private Sub Button_cancel_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Private Sub Visible表示()
        ' The checkboxes set in InitializeComponent call this before the boxes are on the form, and
        ' Mono gives a box made visible then a window of its own outside the form; Load calls it.
        If Not IsHandleCreated Then Exit Sub
        Dim vi As Boolean = CheckBox_table.Checked
        If vi Then
            ' The caption reads as the end of the opening tag: class=" while a class value is in
            ' use, > when the tag has no class.
            CheckBox_table.Text = "class="""
        Else
            CheckBox_table.Text = ">"
        End If
        TextBox_table.Visible = vi
        Label_table.Visible = vi

        vi = CheckBox先頭行はth.Checked
        Label_先頭はth.Visible = vi
        CheckBox_th0.Visible = vi
        ' The th0 class box needs both the header row option and its own checkbox; with the header
        ' row off it stays hidden even if CheckBox_th0 is checked.
        vi = CheckBox_th0.Checked And vi
        If vi Then
            CheckBox_th0.Text = "class="""
        Else
            CheckBox_th0.Text = ">"
        End If
        TextBox_th0.Visible = vi
        Label_th0.Visible = vi
        CheckBox_th0連番化.Visible = vi

        vi = CheckBox_tr.Checked
        If vi Then
            CheckBox_tr.Text = "class="""
        Else
            CheckBox_tr.Text = ">"
        End If
        TextBox_tr.Visible = vi
        Label_tr.Visible = vi

        ' Numbering for rows is offered only while the tr class box is shown.
        CheckBox_tr連番化.Visible = vi

        vi = CheckBox左端はth.Checked
        CheckBox_th.Visible = vi
        ' As with th0, the left column class shows only when CheckBox左端はth and CheckBox_th are
        ' both checked.
        vi = CheckBox_th.Checked And vi
        If vi Then
            CheckBox_th.Text = "class="""
        Else
            CheckBox_th.Text = ">"
        End If
        TextBox_th.Visible = vi
        Label_th.Visible = vi

        vi = CheckBox_td.Checked
        If vi Then
            CheckBox_td.Text = "class="""
        Else
            CheckBox_td.Text = ">"
        End If
        TextBox_td.Visible = vi
        Label_td.Visible = vi
        CheckBox_td連番化.Visible = vi

    End Sub

    ''' <summary>
    ''' Stopping before setting Interval restarts the countdown, so keystrokes 100 ms apart at 500
    ''' ms give one refresh, 500 ms after the last key.
    ''' </summary>
    Sub 結果要請(Optional ByVal inter As Integer = 50)
        Timer1.Stop()
        Timer1.Interval = inter
        Timer1.Start()
    End Sub

    Private Sub CheckBox_table_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_table.CheckedChanged
        Call Visible表示()
        Call 結果要請()
    End Sub

    Private Sub CheckBox_tr_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_tr.CheckedChanged
        Call Visible表示()
        Call 結果要請()
    End Sub

    Private Sub CheckBox_th_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_th.CheckedChanged
        Call Visible表示()
        Call 結果要請()
    End Sub

    Private Sub CheckBox_td_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_td.CheckedChanged
        Call Visible表示()
        Call 結果要請()
    End Sub

    Private Sub CheckBox_tr連番化_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_tr連番化.CheckedChanged
        Call 結果要請()
    End Sub

    Private Sub CheckBox_縦連結_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_縦連結.CheckedChanged
        ' While the form cannot take focus, for instance when it is hidden, a change leaves the
        ' label and combo box as they are and schedules no refresh.
        If Me.CanFocus Then
            Dim vi As Boolean = CheckBox_縦連結.Checked
            Label対象列.Visible = vi
            ComboBox縦連結.Visible = vi

            Call 結果要請()
        End If
    End Sub

    Private Sub CheckBox_td連番化_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_td連番化.CheckedChanged
        Call 結果要請()
    End Sub

    Private Sub CheckBox_横連結_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_横連結.CheckedChanged
        Call 結果要請()
    End Sub

    Private Sub TextBox_tr_TextChanged(sender As Object, e As EventArgs) Handles TextBox_tr.TextChanged
        Call 結果要請(500)
    End Sub

    Private Sub TextBox_th_TextChanged(sender As Object, e As EventArgs) Handles TextBox_th.TextChanged
        Call 結果要請(500)
    End Sub

    Private Sub TextBox_td_TextChanged(sender As Object, e As EventArgs) Handles TextBox_td.TextChanged
        Call 結果要請(500)

    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Stops first so each request fires once, not every interval.
        Timer1.Stop()
        Call 結果表示()
    End Sub

    Private Sub CheckBox先頭行はth_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox先頭行はth.CheckedChanged
        Call Visible表示()
        Call 結果要請()

    End Sub

    Private Sub CheckBox_th0_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_th0.CheckedChanged
        Call Visible表示()
        Call 結果要請()

    End Sub

    Private Sub TextBox_th0_TextChanged(sender As Object, e As EventArgs) Handles TextBox_th0.TextChanged
        Call 結果要請(500)

    End Sub

    Private Sub CheckBox_th0連番化_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_th0連番化.CheckedChanged
        Call 結果要請()

    End Sub

    Private Sub Button設定保存_Click(sender As Object, e As EventArgs) Handles Button設定保存.Click
        Call 設定保存()
    End Sub

    Private Sub Button設定呼出_Click(sender As Object, e As EventArgs) Handles Button設定呼出.Click
        Call 設定呼出()
    End Sub

    Private Sub Form_table_Move(sender As Object, e As EventArgs) Handles Me.Move
        ' Both Move and Resize re-place the result form, so it follows this one.
        Call 再配置()
    End Sub

    Private Sub Form_table_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        Call 再配置()
    End Sub
    Private Sub 再配置()
        If Form_結果isOpen Then
            Call 新Formを右に配置(Me, Form_結果)
        End If

    End Sub

    ''' <summary>
    ''' Typing in the combo box waits 500 ms; picking from the list refreshes after 50 ms.
    ''' </summary>
    Private Sub ComboBox縦連結_TextChanged(sender As Object, e As EventArgs) Handles ComboBox縦連結.TextChanged
        Call 結果要請(500)

    End Sub

    Private Sub ComboBox縦連結_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox縦連結.SelectedIndexChanged
        Call 結果要請()
    End Sub

    Private Sub Button更新_Click(sender As Object, e As EventArgs) Handles Button更新.Click
        Call 結果表示()

    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        Call 結果要請()

    End Sub

    Private Sub ComboBox縦連結_DropDownClosed(sender As Object, e As EventArgs) Handles ComboBox縦連結.DropDownClosed

    End Sub
End Class
