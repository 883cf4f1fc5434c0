''' <summary>
''' Shows the tab-separated text in TsvText as an editable grid bound to a ClassDATA table. Editing,
''' inserting or deleting rows makes the apply button visible. Applying serializes the table back to
''' text and hands it to Form作業 for redisplay. Changing the column count round-trips through the
''' same text.
''' </summary>
Public Class FormTableData
    Public TsvText As String
    Dim 表 As New ClassDATA
    Private Sub FormTableData_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' A saved size is used only if it is larger than 100 pixels, so an unset or tiny setting
        ' keeps the designer size.
        If My.Settings.tb_size.Width > 100 Then Me.Width = My.Settings.tb_size.Width
        If My.Settings.tb_size.Height > 100 Then Me.Height = My.Settings.tb_size.Height
        DataGridView1.DataSource = 表.Dt
        Read表()
    End Sub

    Private Sub FormData_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' Clears the flag on Form作業 so that it knows this window is no longer open.
        Form作業.IsOpenFormTableData = False
        If My.Settings.tb_size <> Me.Size Then My.Settings.tb_size = Me.Size
    End Sub
    Public Sub Read表()
        ' The widest line sets the column count, and it is kept at least 1 so the table always has
        ' a column.
        Dim 列数 As Integer = 列数算出(TsvText)
        If 列数 = 0 Then 列数 = 1
        列数NumericUpDown1.Value = 列数
        表.Read参照表(TsvText, 列数)
        表結合()
        ' Hidden after rebinding because the grid's rows-added event, which shows this button, can
        ' fire while the grid is filled.
        Button適用.Visible = False
    End Sub

    ''' <summary>
    ''' This handler has no Handles clause, so it runs only if it is wired elsewhere.
    ''' </summary>
    Private Sub Button貼付_Click(sender As Object, e As EventArgs)
        If Clipboard.ContainsText Then
            TsvText = ClipGetText()
            Read表()
        End If
    End Sub

    Private Sub 行削除DToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 行削除DToolStripMenuItem.Click
        Try
            '削除位置
            Dim ix As Integer = DataGridView1.CurrentRow.Index
            ' Mono opens the right-clicked cell for editing; its text is put back before the rows move.
            DataGridView1.EndEdit()
            表.削除(ix)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub 行挿入AToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 行挿入AToolStripMenuItem.Click
        Try
            ' CurrentRow is Nothing when no row is current, and the resulting exception is shown
            ' by the Catch below.
            Dim ix As Integer = DataGridView1.CurrentRow.Index
            DataGridView1.EndEdit()
            表.挿入(ix)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub 列幅解除ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 列幅解除ToolStripMenuItem.Click
        ' The menu text doubles as the state: it names the mode the next click will switch to.
        If 列幅解除ToolStripMenuItem.Text = My.Resources.列幅自動 Then
            DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
            列幅解除ToolStripMenuItem.Text = My.Resources.列幅解除
        Else
            DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
            列幅解除ToolStripMenuItem.Text = My.Resources.列幅自動
        End If
    End Sub

    ''' <summary>
    ''' Serializes the table and reads it back with the new count. Extra columns are dropped and new
    ''' ones start empty, and the apply button is left as it was.
    ''' </summary>
    Private Sub Button列数変更_Click(sender As Object, e As EventArgs) Handles Button列数変更.Click
        TsvText = 表.保存()
        表.Read参照表(TsvText, 列数NumericUpDown1.Value)
        表結合()
    End Sub

    ''' <summary>
    ''' Binds the grid to the table anew. Under Mono the grid does not take up the columns that
    ''' Read参照表 makes, and binding fails while the columns size themselves to their cells; and the
    ''' new row that it starts on the new-row line while the table is re-filled would become a row.
    ''' </summary>
    Private Sub 表結合()
        Dim mode As DataGridViewAutoSizeColumnsMode = DataGridView1.AutoSizeColumnsMode
        DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        BindingContext(表.Dt).CancelCurrentEdit()
        DataGridView1.DataSource = Nothing
        DataGridView1.DataSource = 表.Dt
        DataGridView1.AutoSizeColumnsMode = mode
    End Sub

    ''' <summary>
    ''' Returns the largest number of tab-separated fields on any non-empty CRLF line, and 0 if
    ''' every line is empty.
    ''' </summary>
    Friend Shared Function 列数算出(txt As String) As Integer
        Dim lines() As String = Split(txt, vbCrLf)
        If lines.Length = 0 Then Return 0
        Dim max = 0
        For Each line As String In lines
            If line = "" Then Continue For
            Dim items() As String = Split(line, vbTab)
            max = Math.Max(max, items.Length)
        Next
        Return max

    End Function

    Private Sub Button適用_Click(sender As Object, e As EventArgs) Handles Button適用.Click
        ' Writes the edited table into Form作業's text box and asks it to show the result.
        TsvText = 表.保存()
        Form作業.TextBox1.Text = TsvText
        Form作業.結果表示()
        Button適用.Visible = False
    End Sub

    Private Sub FormTableData_Move(sender As Object, e As EventArgs) Handles Me.Move

    End Sub

    Private Sub FormTableData_Resize(sender As Object, e As EventArgs) Handles Me.Resize

    End Sub

    ''' <summary>
    ''' Any cell edit, row addition or row removal marks the table as having unapplied changes.
    ''' </summary>
    Private Sub DataGridView1_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged
        Button適用.Visible = True
    End Sub

    Private Sub DataGridView1_RowsAdded(sender As Object, e As DataGridViewRowsAddedEventArgs) Handles DataGridView1.RowsAdded
        Button適用.Visible = True
    End Sub

    Private Sub DataGridView1_RowsRemoved(sender As Object, e As DataGridViewRowsRemovedEventArgs) Handles DataGridView1.RowsRemoved
        Button適用.Visible = True
    End Sub

End Class
