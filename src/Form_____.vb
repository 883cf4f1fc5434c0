''' <summary>
''' Lists the setting files with extension 設定拡張子 found directly in the settings folder, then lets
''' the user pick one to load or send one to the recycle bin. The folder can be changed by typing a
''' path, by browsing, or by dragging a folder or a setting file onto the list or the text box.
''' Module設定.Folder_settings is shared state: every folder change writes it first, and ListUp設定 then
''' rescans it. The chosen name is returned through 選択設定名, with ok set True, for the caller to read
''' after the form closes. visible設定 keeps the load and delete buttons enabled only while an item is
''' selected.
''' </summary>
Public Class Form_設定呼出
    Public 選択設定名 As String = ""
    Public ok As Boolean = False

    Private Sub Form設定呼出_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Assigning the text fires TextChanged, but CanFocus is still False during Load, so that
        ' handler skips its rescan and ListUp設定 below does the listing.
        TextBoxフォルダ.Text = Module設定.Folder_settings
        Formをマウス位置に配置(Me, Button設定呼出)
        ListUp設定()
        ' Setting a name that is not in the list leaves nothing selected, so visible設定 then
        ' disables both buttons.
        ListBox1.SelectedItem = My.Settings.設定名
        Button設定呼出.Select()
        visible設定()
    End Sub

    Private Sub Form設定呼出_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                '画面を閉じる
                Close()
            Case Keys.Delete
                '削除
                削除()
        End Select
    End Sub
    Private Sub visible設定()
        ' SelectedIndex is -1 when nothing is selected, which includes an empty list.
        Dim b As Boolean = ListBox1.SelectedIndex >= 0
        Button削除.Enabled = b
        Button設定呼出.Enabled = b
    End Sub
    Private Sub ListUp設定()
        ' The search is not recursive, so files in subfolders are never listed.
        Dim filename() As String = System.IO.Directory.GetFiles(Module設定.Folder_settings, "*" & 設定拡張子)
        ListBox1.Items.Clear()
        For Each f As String In filename
            ' Items hold the name without the extension; 削除 adds 設定拡張子 back to rebuild the
            ' path.
            ListBox1.Items.Add(IO.Path.GetFileNameWithoutExtension(f))
        Next
    End Sub

    Private Sub ListBox1_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles ListBox1.MouseClick

    End Sub

    Private Sub ButtonCancel_Click(sender As System.Object, e As System.EventArgs)
        Close()
    End Sub

    Private Sub Button削除_Click(sender As System.Object, e As System.EventArgs) Handles Button削除.Click
        削除()
    End Sub
    Private Sub 削除()
        Dim settingname As String = ListBox1.SelectedItem
        Dim mes As String = My.Resources.設定削除 & ":" & settingname
        If MsgIsOk(mes, My.Resources.設定削除) = True Then
            Dim filename As String = Get設定filePath(settingname)
            Try
                ' Errors are caught and reported here so that the list refresh below still runs
                ' after a failed delete.
                My.Computer.FileSystem.DeleteFile(filename, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.SendToRecycleBin)
            Catch ex As Exception
                MsgOK(ex.Message, "delete")
            End Try
            ListUp設定()
            ' Selects the first remaining item so the buttons stay usable; if the list is now
            ' empty, nothing is selected and visible設定 disables them.
            If ListBox1.Items.Count > 0 Then ListBox1.SelectedIndex = 0
            visible設定()

        End If
    End Sub

    Private Sub ButtonOK_Click(sender As System.Object, e As System.EventArgs) Handles Button設定呼出.Click
        設定呼出し()
    End Sub

    Private Sub ListBox1_DoubleClick(sender As Object, e As System.EventArgs) Handles ListBox1.DoubleClick
        設定呼出し()
    End Sub
    Private Sub 設定呼出し()
        ' In VB, Nothing compares equal to "", so with no selection this does nothing and ok stays
        ' False.
        If ListBox1.SelectedItem <> "" Then
            選択設定名 = ListBox1.SelectedItem
            ' ok tells the caller that 選択設定名 holds a real choice; closing by any other path leaves
            ' it False.
            ok = True
            Close()
        End If
    End Sub

    Private Sub Button_Help_Click(sender As System.Object, e As System.EventArgs)
        Help("settingload")
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As System.EventArgs)

    End Sub

    Private Sub ToolStripMenuItem_設定削除_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem_設定削除.Click
        削除()
    End Sub

    Private Sub ToolStripMenuItem_設定呼出し_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem_設定呼出し.Click
        設定呼出し()
    End Sub

    Private Sub ToolStripMenuItem_閉じる_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem_閉じる.Click
        Close()
    End Sub

    Private Sub ListBox1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListBox1.MouseDoubleClick
        設定呼出し()
    End Sub

    Private Sub ListBox1_SelectedIndexChanged_1(sender As Object, e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        visible設定()
    End Sub

    Private Sub TextBoxフォルダ_TextChanged(sender As Object, e As System.EventArgs) Handles TextBoxフォルダ.TextChanged
        ' CanFocus is False until the form is shown, which keeps the Load-time assignment from
        ' triggering a rescan.
        If Me.CanFocus Then
            Dim p As String = TextBoxフォルダ.Text
            ' Only an existing directory is accepted, so a partly typed path is ignored until it
            ' resolves.
            If System.IO.Directory.Exists(p) Then
                Module設定.Folder_settings = p
                ListUp設定()
            End If
        End If
    End Sub

    Private Sub Button設定ﾌｫﾙﾀﾞ_Click(sender As System.Object, e As System.EventArgs) Handles Button設定ﾌｫﾙﾀﾞ.Click
        With FolderBrowserDialog1
            .SelectedPath = Module設定.Folder_settings
            If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                Module設定.Folder_settings = .SelectedPath
                TextBoxフォルダ.Text = Module設定.Folder_settings
                ListUp設定()
            End If
        End With
    End Sub

    Private Sub Button設定追加_Click(sender As System.Object, e As System.EventArgs) Handles Button設定追加.Click
        設定保存()
        ListUp設定()
    End Sub

    Private Sub ListBox1_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles ListBox1.DragEnter
        DragEnterSub(e)
    End Sub
    Private Sub ListBox1_DragDrop(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles ListBox1.DragDrop
        DragDroped(e)
    End Sub

    Private Sub TextBoxフォルダ_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles TextBoxフォルダ.DragEnter
        DragEnterSub(e)
    End Sub

    Private Sub TextBoxフォルダ_DragDrop(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles TextBoxフォルダ.DragDrop
        DragDroped(e)
    End Sub
    Private Sub DragDroped(e As System.Windows.Forms.DragEventArgs)
        Dim folder As String = ""
        Dim settingname As String = ""

        Dim d As String = DragDropGetPath(e)
        ' The extension is lower-cased before it is compared with 設定拡張子. A folder such as
        ' "D:\conf" gives "" and is used if it exists, while a folder named "a.b" gets ".b" and
        ' falls to Case Else.
        Dim ext As String = IO.Path.GetExtension(d).ToLower
        Select Case ext
            Case 設定拡張子
                folder = IO.Path.GetDirectoryName(d)
                settingname = IO.Path.GetFileNameWithoutExtension(d)
            Case ""
                If IO.Directory.Exists(d) Then folder = d
            Case Else
                'do nothing
        End Select
        If folder <> "" Then
            Module設定.Folder_settings = folder
            TextBoxフォルダ.Text = folder
            ListUp設定()
            ' For a dropped folder, settingname is "", which matches no item, so nothing is
            ' selected.
            ListBox1.SelectedItem = settingname
        End If
    End Sub
End Class
