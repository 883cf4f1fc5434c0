''' <summary>
''' Exercises saving, loading, overwriting, deleting and listing presets through the program's own
''' windows and through Module設定.設定保存. Each test runs on the window thread via UI.Run and starts
''' from the reset state UI.Main gives. Modal windows are answered by arming UI.Answer before the
''' click or call that shows them, because that click only returns once the window closes. A preset
''' is a file named after the preset with the .htmlclip extension in Module設定.Folder_settings. The
''' tests check its line count, the value at the cn_td index and My.Settings.設定名.
''' </summary>
Public Class PresetTests
    Private Shared Function PresetPath(ByVal name As String) As String
        ' "t1" maps to t1.htmlclip inside Folder_settings, so the folder must exist first, which
        ' UI.Main ensures through Folder_settings確保.
        Return IO.Path.Combine(Module設定.Folder_settings, name & ".htmlclip")
    End Function

    ''' <summary>Opens the preset list from the table window and picks the named preset.</summary>
    Private Shared Sub Load(ByVal table As Form_table, ByVal name As String)
        ' The reply is armed first because clicking the table window's button shows the list
        ' modally; the timer reply then fires inside that modal loop.
        UI.Answer(Of Form_設定呼出)(Sub(list)
                                         list.ListBox1.SelectedItem = name
                                         list.Button設定呼出.PerformClick()
                                     End Sub)
        ' Returns only after the list has been answered, so callers can assert on the loaded
        ' settings straight away.
        table.Button設定呼出.PerformClick()
    End Sub

    <Fact>
    Public Sub SaveUnderANameAndLoadItBack()
        UI.Run(Sub()
                   Dim fm As Form作業 = UI.Main()
                   fm.Button_table.PerformClick()
                   Dim table As Form_table = UI.Open(Of Form_table)()
                   ' A recognisable value, so the saved file can be checked at the cn_td slot.
                   My.Settings.cn_td = "cell"
                   UI.Answer(Of Form_保存fileName入力)(Sub(d)
                                                        d.TextBox1.Text = "t1"
                                                        d.ButtonOK.PerformClick()
                                                    End Sub)
                   ' No overwrite question is expected here because UI.Main emptied the preset
                   ' folder.
                   table.Button設定保存.PerformClick()
                   Dim saved() As String = IO.File.ReadAllLines(PresetPath("t1"))
                   ' A saved preset is expected to hold exactly 20 lines, indexed by
                   ' Module設定.設定番号.
                   Assert.Equal(20, saved.Length)
                   Assert.Equal("cell", saved(Module設定.設定番号.cn_td))
                   Assert.Equal("t1", My.Settings.設定名)

                   ' Both values are changed so that the load has to restore them; cn_td is also
                   ' checked on the table window's text box.
                   My.Settings.cn_td = "changed"
                   My.Settings.設定名 = "other"
                   Load(table, "t1")
                   Assert.Equal("cell", My.Settings.cn_td)
                   Assert.Equal("cell", table.TextBox_td.Text)
                   Assert.Equal("t1", My.Settings.設定名)
               End Sub)
    End Sub

    <Fact>
    Public Sub SavingOverAnotherPresetAsksFirst()
        UI.Run(Sub()
                   Dim fm As Form作業 = UI.Main()
                   ' A one-line file makes the save meet an existing preset; the later line count
                   ' tells the outcome: 1 means it was kept, 20 means it was replaced.
                   IO.File.WriteAllText(PresetPath("t2"), "old")
                   ' The current name differs from t2, so saving under t2 is saving over another
                   ' preset and the question is expected.
                   My.Settings.設定名 = "other"
                   ' Cancel runs first; a confirmed save would replace the one-line file before
                   ' the cancel case could be checked.
                   For Each yes As Boolean In {False, True}
                       UI.Answer(Of Form_保存fileName入力)(Sub(d)
                                                            d.TextBox1.Text = "t2"
                                                            d.ButtonOK.PerformClick()
                                                        End Sub)
                       ' Both replies are armed before 設定保存; the message box reply waits until
                       ' that box is visible, after the name dialog is answered.
                       UI.Answer(Of Form_MsgBox)(Sub(m) Call If(yes, m.ButtonOK, m.ButtonCancel).PerformClick())
                       Module設定.設定保存()
                       Assert.Equal(If(yes, 20, 1), IO.File.ReadAllLines(PresetPath("t2")).Length)
                   Next
                   Assert.Equal("t2", My.Settings.設定名)
               End Sub)
    End Sub

    <Fact>
    Public Sub APresetWithTooFewLinesShowsItsMessageAndKeepsTheName()
        UI.Run(Sub()
                   Dim fm As Form作業 = UI.Main()
                   fm.Button_table.PerformClick()
                   ' Two lines, far fewer than the 20 a saved preset has.
                   IO.File.WriteAllText(PresetPath("short"), "True" & vbCrLf & "x" & vbCrLf)
                   My.Settings.設定名 = "before"
                   Dim shown As Boolean = False
                   ' Records that the message appeared and dismisses it; without the OK click,
                   ' Load would stay blocked.
                   UI.Answer(Of Form_MsgBox)(Sub(m)
                                                 shown = True
                                                 m.ButtonOK.PerformClick()
                                             End Sub)
                   Load(UI.Open(Of Form_table)(), "short")
                   Assert.True(shown)
                   Assert.Equal("before", My.Settings.設定名)
               End Sub)
    End Sub

    <Fact>
    Public Sub DeletingAPresetFromTheListRemovesItsFile()
        UI.Run(Sub()
                   Dim fm As Form作業 = UI.Main()
                   fm.Button_table.PerformClick()
                   ' Only the file's presence matters for listing, not its content.
                   IO.File.WriteAllText(PresetPath("gone"), "x")
                   Dim listed As Boolean = True
                   UI.Answer(Of Form_設定呼出)(Sub(list)
                                                    list.ListBox1.SelectedItem = "gone"
                                                    ' Armed inside the list's reply, so it catches the
                                                    ' question that Button削除 raises while the list is
                                                    ' up.
                                                    UI.Answer(Of Form_MsgBox)(Sub(m) m.ButtonOK.PerformClick())
                                                    list.Button削除.PerformClick()
                                                    ' Read before Close, while the list still holds its
                                                    ' items.
                                                    listed = list.ListBox1.Items.Contains("gone")
                                                    list.Close()
                                                End Sub)
                   UI.Open(Of Form_table)().Button設定呼出.PerformClick()
                   Assert.False(listed)
                   Assert.False(IO.File.Exists(PresetPath("gone")))
               End Sub)
    End Sub

    <Fact>
    Public Sub TypingAnotherFolderListsItsPresetsToLoad()
        UI.Run(Sub()
                   Dim fm As Form作業 = UI.Main()
                   fm.Button_table.PerformClick()
                   ' CreateDirectory returns the existing folder when an earlier run left it, so
                   ' reruns work.
                   Dim other As String = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), "cliphtml-other")).FullName
                   My.Settings.cn_td = "far"
                   UI.Answer(Of Form_保存fileName入力)(Sub(d)
                                                        d.TextBox1.Text = "far"
                                                        d.ButtonOK.PerformClick()
                                                    End Sub)
                   Module設定.設定保存()
                   ' Overwrite is allowed so that a copy left by an earlier run does not fail the
                   ' test.
                   IO.File.Copy(PresetPath("far"), IO.Path.Combine(other, "far.htmlclip"), True)
                   IO.File.Delete(PresetPath("far"))
                   ' A preset in the default folder must not be listed once the other folder is
                   ' typed.
                   IO.File.WriteAllText(PresetPath("near"), "x")
                   My.Settings.cn_td = "changed"
                   Dim listed() As Object = Nothing
                   UI.Answer(Of Form_設定呼出)(Sub(list)
                                                    list.TextBoxフォルダ.Text = other
                                                    ' Items are read right after the folder text
                                                    ' changes, so the list must refresh on that change
                                                    ' alone.
                                                    listed = list.ListBox1.Items.Cast(Of Object)().ToArray()
                                                    list.ListBox1.SelectedItem = "far"
                                                    list.Button設定呼出.PerformClick()
                                                    ' Loading may already have closed the list.
                                                    If list.Visible Then list.Close()
                                                End Sub)
                   UI.Open(Of Form_table)().Button設定呼出.PerformClick()
                   Assert.Equal({"far"}, listed)
                   Assert.Equal("far", My.Settings.cn_td)
               End Sub)
    End Sub

    <Fact>
    Public Sub MessageBoxGivesABlankLineItsHeight()
        UI.Run(Sub()
                   UI.Main()
                   Dim heights As New List(Of Integer)
                   ' Both messages have three lines, the second with an empty middle line; equal
                   ' heights mean the blank line takes a full line's height.
                   For Each msg As String In {"a" & vbCrLf & "b" & vbCrLf & "c", "a" & vbCrLf & vbCrLf & "c"}
                       UI.Answer(Of Form_MsgBox)(Sub(m)
                                                     heights.Add(m.Height)
                                                     m.ButtonOK.PerformClick()
                                                 End Sub)
                       Module1.MsgOK(msg, "t")
                   Next
                   Assert.Equal(heights(0), heights(1))
               End Sub)
    End Sub
End Class
