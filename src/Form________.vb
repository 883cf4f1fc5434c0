''' <summary>
''' Watches the clipboard on a timer and sends each newly copied text to Form作業. The text either
''' replaces TextBox1 or, when add mode is checked, goes to AddText with the separator chosen in the
''' combo box. Loading the form clears the clipboard and starts the timer. Closing it stops the
''' timer and resets Form作業.isOpen自動処理.
''' </summary>
Public Class Formクリップ自動処理
    Private 追加モード As Boolean = False
    Private Sub Formクリップ単語収集_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Clearing first keeps text copied before the form opened from being taken on the first
        ' tick.
        Clipboard.Clear()
        Timer1.Start()
    End Sub

    Private Sub Formクリップ単語収集_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Timer1.Stop()
        Form作業.isOpen自動処理 = False
    End Sub

    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub Buttonクリア_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Form作業.TextBox1.Text = ""
        Clipboard.Clear()
    End Sub

    Private Sub 監視開始()
        Timer1.Start()
    End Sub

    Private Sub 監視終了()
        Timer1.Stop()
    End Sub

    Private Sub ComboBox区切り文字_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox区切り文字.SelectedIndexChanged
    End Sub

    Private Sub CheckBox追加モード_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox追加モード.CheckedChanged
        Dim isChk As Boolean = CheckBox追加モード.Checked
        ' The separator controls only matter in add mode, so they are hidden otherwise.
        Label区切り文字.Visible = isChk
        ComboBox区切り文字.Visible = isChk

    End Sub

    Private Sub Button_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_cancel.Click
        Me.Close()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        timer処理_連続()
    End Sub

    Private Sub timer処理_連続()
        If Clipboard.ContainsText Then
            Dim str As String = ClipGetText()
            ' Text equal to MyClipedStr is skipped and left on the clipboard.
            If str = MyClipedStr Then
                Exit Sub
            End If
            If CheckBox追加モード.Checked Then
                Form作業.AddText(str, get区切り)
            Else
                '変更
                Form作業.TextBox1.Text = str
            End If
            ' Once the clipboard is cleared, later ticks find no text until something new is
            ' copied, so each copy is taken once.
            Clipboard.Clear()
        End If
    End Sub
    Private Function get区切り() As String
        ' Matching is case-insensitive, so "TAB" gives vbTab, while other text such as "; " is
        ' returned unchanged and used as written.
        Dim str As String = ComboBox区切り文字.Text.ToLower
        Select Case str
            Case ""
                Return ""
            Case "tab"
                Return vbTab
            Case "crlf"
                Return vbCrLf
            Case "space"
                Return " "
            Case Else
                Return ComboBox区切り文字.Text
        End Select
    End Function

End Class
