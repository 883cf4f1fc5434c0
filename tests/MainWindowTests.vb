''' <summary>
''' Exercises the main window: paste and append-paste from buttons, menu and double-click, the
''' title's character and line counts, help, the font setting, text conversions, line tools, and
''' taking up clipboard text both on return from another program and by automatic capture. Several
''' steps rely on Module1.ClipSetText recording MyClipedStr, because text the program copied itself
''' is not pasted back. Dialogs are answered through UI.Answer, set up before the click that opens
''' them.
''' </summary>
Public Class MainWindowTests
    <Fact>
    Public Sub PasteAppendAndClearFromButtonsMenuAndDoubleClick()
        UI.Run(Sub()
                   Dim fm As Form作業 = UI.Main()
                   Clipboard.SetText("a" & vbCrLf & "bc")
                   fm.ButtonClip貼り付け.PerformClick()
                   Assert.Equal("a" & vbCrLf & "bc", fm.TextBox1.Text)
                   ' Five characters means the CRLF counts as two.
                   Assert.Equal("ClipHtml - 5 文字   2 行", fm.Text)
                   Clipboard.SetText("d")
                   fm.Button追加貼付.PerformClick()
                   fm.A_追加貼付ToolStripMenuItem1.PerformClick()
                   ' Append-paste runs twice, from the button and from the menu item, each adding
                   ' d with no separator.
                   Assert.Equal("a" & vbCrLf & "bcdd", fm.TextBox1.Text)
                   fm.Button消去.PerformClick()
                   ' An empty text counts as 0 lines.
                   Assert.Equal("ClipHtml - 0 文字   0 行", fm.Text)
                   ' A right-click on the text opens the program's menu.
                   Dim rightClick As Message = Message.Create(fm.TextBox1.Handle, &H7B, fm.TextBox1.Handle, IntPtr.Zero)
                   GetType(TextBox).GetMethod("WndProc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(fm.TextBox1, {rightClick})
                   Assert.True(fm.ContextMenuStrip1.Visible)
                   fm.V_ToolStripMenuItem貼り付け.PerformClick()
                   ' Menu paste replaces the text rather than appending to it.
                   Assert.Equal("d", fm.TextBox1.Text)
                   fm.C_消去ToolStripMenuItem1.PerformClick()
                   Assert.Equal("", fm.TextBox1.Text)
                   UI.Raise(fm.TextBox1, "OnDoubleClick", EventArgs.Empty)
                   ' Double-click pastes d, which is still on the clipboard after the menu clear.
                   Assert.Equal("d", fm.TextBox1.Text)

                   ' An empty clipboard, or the program's own copy, leaves the text as it is.
                   Clipboard.Clear()
                   fm.ButtonClip貼り付け.PerformClick()
                   fm.Button追加貼付.PerformClick()
                   Module1.ClipSetText("own")
                   fm.ButtonClip貼り付け.PerformClick()
                   ' All three pastes leave d: the first two find an empty clipboard, and the last
                   ' finds own, which equals MyClipedStr.
                   Assert.Equal("d", fm.TextBox1.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub HelpButtonOpensTheHelpPage()
        UI.Run(Sub()
                   Dim fm As Form作業 = UI.Main()
                   Dim record As String = UI.OpenerRecord()
                   fm.Button_Help.PerformClick()
                   Assert.True(UI.WaitFor(Function() IO.File.Exists(record)))
                   Dim page As String = IO.File.ReadAllText(record).TrimEnd()
                   ' The button's path matches the one Module1.Help builds for help: program
                   ' folder, doc, then the name plus .html.
                   Assert.Equal(IO.Path.Combine(My.Application.Info.DirectoryPath, "doc", "help.html"), page)
                   Assert.Contains("Ctrl+T", IO.File.ReadAllText(page))
               End Sub)
    End Sub

    <Fact>
    Public Sub FontSettingChangesTheTextBoxFont()
        UI.Run(Sub()
                   Dim fm As Form作業 = UI.Main()
                   ' The font dialog's answer is set up inside the settings dialog's answer,
                   ' before the button that opens it is clicked.
                   UI.Answer(Of Form設定)(Sub(d)
                                             ' The font dialog is answered with a 14 pt font.
                                             UI.Answer(Function(f) f.GetType().Name = "DialogForm",
                                                       Sub(f)
                                                           d.FontDialog1.Font = New Drawing.Font(Drawing.FontFamily.GenericSerif, 14)
                                                           f.DialogResult = DialogResult.OK
                                                       End Sub)
                                             d.Button_TextFont.PerformClick()
                                             ' The font button's caption shows the chosen name and
                                             ' the size 14.
                                             Assert.Equal(d.FontDialog1.Font.Name & ",14", d.Button_TextFont.Text)
                                             d.Button_OK.PerformClick()
                                         End Sub)
                   fm.O_設定ToolStripMenuItem.PerformClick()
                   ' OK passes the chosen font on to the main textbox.
                   Assert.Equal(14, fm.TextBox1.Font.Size)
               End Sub)
    End Sub

    <Fact>
    Public Sub TextConversionsReplaceTheSelectionOrTheWholeTextAndCopyIt()
        UI.Run(Sub()
                   Dim fm As Form作業 = UI.Main()
                   Dim convert = Function(item As ToolStripMenuItem, text As String) As String
                                     fm.TextBox1.Text = text
                                     item.PerformClick()
                                     ' Each conversion also copies its result, so the clipboard
                                     ' must equal the new text.
                                     Assert.Equal(fm.TextBox1.Text, Clipboard.GetText())
                                     Return fm.TextBox1.Text
                                 End Function
                   ' Digit extraction drops letters, spaces and line breaks.
                   Assert.Equal("1234", convert(fm.数字抽出ToolStripMenuItem1, "12a 3" & vbCrLf & "4"))
                   Assert.Equal("ガパ漢字ア", convert(fm.カナ全角ToolStripMenuItem, "ｶﾞﾊﾟ漢字ｱ"))
                   Assert.Equal("カタカナ", convert(fm.カタカナToolStripMenuItem, "かたカな"))
                   Assert.Equal("ひらがな", convert(fm.ひらがなToolStripMenuItem, "ヒラガな"))
                   Assert.Equal("abc", convert(fm.小文字化ToolStripMenuItem, "AbC"))
                   Assert.Equal("ABC", convert(fm.大文字化abcToolStripMenuItem, "aBc"))
                   ' ASCII letters and digits, the space and halfwidth kana all become full-width.
                   Assert.Equal("ａ１　ア", convert(fm.全角化ToolStripMenuItem, "a1 ｱ"))
                   Assert.Equal("a1 ｱ", convert(fm.半角化ToolStripMenuItem, "ａ１　ア"))
                   ' Only letters, digits and ASCII symbols turn half-width; the full-width space,
                   ' katakana and wave dash stay.
                   Assert.Equal("a1!z　ア～", convert(fm.英数半角化ToolStripMenuItem, "ａ１！ｚ　ア～"))

                   ' Only the selected part changes; the clipboard gets that part.
                   fm.TextBox1.Text = "abc def"
                   fm.TextBox1.Select(4, 3)
                   fm.大文字化abcToolStripMenuItem.PerformClick()
                   ' Select(4, 3) covers def, so only that part is uppercased.
                   Assert.Equal("abc DEF", fm.TextBox1.Text)
                   Assert.Equal("DEF", Clipboard.GetText())
               End Sub)
    End Sub

    <Fact>
    Public Sub JoinIndentNumberAndTabLines()
        UI.Run(Sub()
                   Dim fm As Form作業 = UI.Main()
                   ' A line ending in 。 and a line starting with a blank keep their breaks.
                   fm.TextBox1.Text = "ab" & vbCrLf & "cd。" & vbCrLf & "ef" & vbCrLf & " gh" & vbCrLf & "ij"
                   fm.E_行連結ToolStripMenuItem.PerformClick()
                   ' ab and cd。 join; the break after 。 stays; the break before the blank-led gh
                   ' stays; gh and ij join.
                   Assert.Equal("abcd。" & vbCrLf & "ef" & vbCrLf & " ghij", fm.TextBox1.Text)

                   fm.TextBox1.Text = "a" & vbCrLf & "  b" & vbCrLf
                   fm.S_行頭空白挿入ToolStripMenuItem.PerformClick()
                   ' Two leading ASCII spaces become one full-width space, a gains one, and the
                   ' trailing line break adds no line.
                   Assert.Equal("　a" & vbCrLf & "　b" & vbCrLf, fm.TextBox1.Text)

                   ' The dialog's defaults number from 1 with 000 and a tab.
                   fm.TextBox1.Text = "a" & vbCrLf & "b"
                   UI.Answer(Of Form行番号付加)(Sub(d) d.ButtonOK.PerformClick())
                   fm.G_行番号付加ToolStripMenuItem.PerformClick()
                   Assert.Equal("001" & vbTab & "a" & vbCrLf & "002" & vbTab & "b" & vbCrLf, fm.TextBox1.Text)

                   fm.TextBox1.Text = "x" & vbCrLf & "y"
                   UI.Answer(Of Form行番号付加)(Sub(d)
                                                  ' The separator list holds six choices.
                                                  Assert.Equal(6, d.ComboBox区切り文字.Items.Count)
                                                  d.NumericUpDown_開始番号.Value = 9
                                                  ' Typed key by key; the first key matches a list item.
                                                  d.ComboBox数字フォーマット.Text = ""
                                                  d.ComboBox数字フォーマット.SelectedText = "0"
                                                  d.ComboBox数字フォーマット.SelectedText = "0"
                                                  d.ComboBox区切り文字.Text = "スペース"
                                                  d.ButtonOK.PerformClick()
                                              End Sub)
                   fm.G_行番号付加ToolStripMenuItem.PerformClick()
                   ' Format 00 pads 9 to 09, and スペース becomes a single space.
                   Assert.Equal("09 x" & vbCrLf & "10 y" & vbCrLf, fm.TextBox1.Text)

                   ' Ctrl+W: the blanks around the caret become one tab.
                   fm.TextBox1.Text = "abc 　" & vbTab & " def"
                   fm.TextBox1.SelectionStart = 5
                   UI.Raise(fm, "OnKeyDown", New KeyEventArgs(Keys.Control Or Keys.W))
                   ' The caret at 5 sits inside the run of space, full-width space, tab and space,
                   ' and the whole run becomes one tab.
                   Assert.Equal("abc" & vbTab & "def", fm.TextBox1.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub BackFromAnotherProgramTakesUpNewClipboardText()
        UI.Run(Sub()
                   Dim fm As Form作業 = UI.Main()
                   fm.TextBox1.Text = "old"
                   UI.FocusAway()
                   ' FocusAway leaves no active form, so WhenDeactive sets 外部actived, and the next
                   ' activation pastes the new clipboard text.
                   UI.Raise(fm, "OnDeactivate", EventArgs.Empty)
                   Clipboard.SetText("new")
                   UI.Raise(fm, "OnActivated", EventArgs.Empty)
                   Assert.Equal("new", fm.TextBox1.Text)

                   ' A conversion's own copy does not come back.
                   fm.大文字化abcToolStripMenuItem.PerformClick()
                   fm.TextBox1.Text = "kept"
                   UI.FocusAway()
                   UI.Raise(fm, "OnDeactivate", EventArgs.Empty)
                   UI.Raise(fm, "OnActivated", EventArgs.Empty)
                   ' The conversion copied NEW into the clipboard and MyClipedStr, so the return
                   ' finds the program's own text and kept stays.
                   Assert.Equal("kept", fm.TextBox1.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub AutomaticCaptureReplacesOrAppendsNewClipboardText()
        UI.Run(Sub()
                   Dim fm As Form作業 = UI.Main()
                   fm.R_自動Clip処理ToolStripMenuItem.PerformClick()
                   Dim auto As Formクリップ自動処理 = UI.Open(Of Formクリップ自動処理)()
                   Clipboard.SetText("x")
                   ' Capture happens in the background, so the test waits for the text to change.
                   Assert.True(UI.WaitFor(Function() fm.TextBox1.Text = "x"))
                   auto.CheckBox追加モード.Checked = True
                   auto.ComboBox区切り文字.Text = "Tab"
                   Clipboard.SetText("y")
                   ' Append mode joins the new text with the chosen separator.
                   Assert.True(UI.WaitFor(Function() fm.TextBox1.Text = "x" & vbTab & "y"))
                   Module1.ClipSetText("own")
                   ' WaitFor is expected to time out, because the program's own copy is not
                   ' captured.
                   Assert.False(UI.WaitFor(Function() fm.TextBox1.Text <> "x" & vbTab & "y"))
                   auto.Button_cancel.PerformClick()
                   ' Cancel ends automatic capture and clears isOpen自動処理.
                   Assert.False(fm.isOpen自動処理)
               End Sub)
    End Sub
End Class
