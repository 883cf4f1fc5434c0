''' <summary>
''' Shows and edits the style text for the category in 種別, with its window size restored from and
''' saved back to My.Settings.st_size. The update button appears only after an edit made while
''' TextBox1 has focus, so setting the text from code does not show it. Pressing it passes 種別 and
''' the text to StyleWrite. Form結果表示 must be assigned before closing, because closing clears its
''' IsOpenFormStyle flag.
''' </summary>
Public Class FormStyle

    Public 種別 As String
    Public Form結果表示 As Form結果表示

    Private Sub FormStyle_Load(sender As Object, e As EventArgs) Handles Me.Load

        Me.Size = My.Settings.st_size
        Me.Text = "Style - " & 種別
        Button閉じる.Select()

    End Sub

    Private Sub FormStyle_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

        If Me.Size <> My.Settings.st_size Then
            My.Settings.st_size = Me.Size
        End If
        Form結果表示.IsOpenFormStyle = False

    End Sub

    Private Sub Button_Copy_Click(sender As Object, e As EventArgs) Handles Button_Copy.Click
        ClipSetText(TextBox1.Text)
    End Sub

    Private Sub Button閉じる_Click(sender As Object, e As EventArgs) Handles Button閉じる.Click
        Me.Close()
    End Sub

    Private Sub Button更新_Click(sender As Object, e As EventArgs) Handles Button更新.Click
        StyleWrite(種別, TextBox1.Text)
        Button更新.Visible = False
    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        If TextBox1.Focused Then Button更新.Visible = True
    End Sub
End Class
