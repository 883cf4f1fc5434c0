''' <summary>
''' Checks the markup made by the BR, p and li buttons and their option windows, where each option
''' change rebuilds the result that UI.AssertResult reads. Escaping covers the ampersand, quotes and
''' angle brackets, and gives the circled digit as a numeric reference. The last test joins the
''' result window's copy, style editor and browser view: the saved style reaches MakeSample's page
''' raw in its style element and escaped in its pre element, and the path handed to xdg-open is read
''' back from the opener record.
''' </summary>
Public Class HtmlTests
    <Fact>
    Public Sub BrWithWrapperClassLineStartAndTag()
        UI.Run(Sub()
                   Dim fm As Form作業 = UI.Main()
                   fm.TextBox1.Text = "a" & vbCrLf & " b"
                   fm.Button_BR.PerformClick()
                   ' The default output adds <br> before each line break with no final CRLF and
                   ' keeps the leading ASCII space.
                   UI.AssertResult("a<br>" & vbCrLf & " b<br>")
                   Dim br As Form_BR = UI.Open(Of Form_BR)()
                   Assert.Equal(2, br.ComboBox_BR種別.Items.Count)
                   br.RadioButton_div付加.Checked = True
                   br.TextBox_Class名.Text = "c"
                   br.CheckBox_先頭空白.Checked = True
                   br.ComboBox_BR種別.SelectedIndex = 1
                   ' The line-start option gives each line one full-width space, replacing the
                   ' ASCII space before b, and every wrapper line, the closing tag included, ends
                   ' in CRLF.
                   UI.AssertResult("<div class=""c"">" & vbCrLf & "　a<br />" & vbCrLf & "　b<br />" & vbCrLf & "</div>" & vbCrLf)
                   br.CheckBox_Class名.Checked = False
                   br.RadioButton_p付加.Checked = True
                   ' Unchecking the class option drops the attribute even though TextBox_Class名
                   ' still holds c.
                   UI.AssertResult("<p>" & vbCrLf & "　a<br />" & vbCrLf & "　b<br />" & vbCrLf & "</p>" & vbCrLf)
               End Sub)
    End Sub

    <Fact>
    Public Sub LinesEndedByLfAloneAreLines()
        UI.Run(Sub()
                   Dim fm As Form作業 = UI.Main()
                   Clipboard.SetText("a" & vbLf & "b")
                   fm.ButtonClip貼り付け.PerformClick()
                   ' Three pasted characters are counted as 4, so the lone LF became CRLF on
                   ' paste, and the text has 2 lines.
                   Assert.Equal("ClipHtml - 4 文字   2 行", fm.Text)
                   fm.Button_BR.PerformClick()
                   UI.AssertResult("a<br>" & vbCrLf & "b<br>")
               End Sub)
    End Sub

    <Fact>
    Public Sub PAndLiWithClassesAndEscaping()
        UI.Run(Sub()
                   Dim fm As Form作業 = UI.Main()
                   fm.TextBox1.Text = "a&b" & vbCrLf & """<c>""①"
                   UI.Raise(fm, "OnKeyDown", New KeyEventArgs(Keys.Control Or Keys.P))
                   ' Ctrl+P gives the p markup straight away, with ① written as &#9312;.
                   UI.AssertResult("<p>a&amp;b</p>" & vbCrLf & "<p>&quot;&lt;c&gt;&quot;&#9312;</p>")
                   Dim p As Form_p = UI.Open(Of Form_p)()
                   p.CheckBox_div付加.Checked = True
                   p.TextBox_Class名.Text = "c"
                   UI.AssertResult("<div class=""c"">" & vbCrLf & "<p>a&amp;b</p>" & vbCrLf & "<p>&quot;&lt;c&gt;&quot;&#9312;</p>" & vbCrLf & "</div>" & vbCrLf)

                   fm.TextBox1.Text = "x" & vbCrLf & "y"
                   fm.Button_LI.PerformClick()
                   ' Opening the li window closes the p window.
                   Assert.Empty(Application.OpenForms.OfType(Of Form_p)())
                   UI.AssertResult("<li>x</li>" & vbCrLf & "<li>y</li>")
                   Dim li As Form_LI = UI.Open(Of Form_LI)()
                   ' The result window belongs to the open option window, not to the closed one.
                   Assert.Same(li, Module1.Form_結果.Owner)
                   li.RadioButton_ol.Checked = True
                   li.TextBox_Class名.Text = "n"
                   UI.AssertResult("<ol class=""n"">" & vbCrLf & "<li>x</li>" & vbCrLf & "<li>y</li>" & vbCrLf & "</ol>" & vbCrLf)
                   li.CheckBox_liクラス名有り.Checked = False
                   li.RadioButton_ul.Checked = True
                   UI.AssertResult("<ul>" & vbCrLf & "<li>x</li>" & vbCrLf & "<li>y</li>" & vbCrLf & "</ul>" & vbCrLf)
                   ' A text that ends in a line break gives no empty item.
                   fm.TextBox1.Text = "z" & vbCrLf
                   ' A changed option rebuilds from the current main text, so the new text z is
                   ' used here.
                   li.RadioButton_ol.Checked = True
                   UI.AssertResult("<ol>" & vbCrLf & "<li>z</li>" & vbCrLf & "</ol>" & vbCrLf)
               End Sub)
    End Sub

    <Fact>
    Public Sub ResultWindowCopiesBrowsesAndSavesTheStyle()
        UI.Run(Sub()
                   Dim fm As Form作業 = UI.Main()
                   fm.TextBox1.Text = "a"
                   fm.Button_BR.PerformClick()
                   UI.AssertResult("a<br>")
                   Dim result As Form結果表示 = Module1.Form_結果
                   Clipboard.SetText("other")
                   result.Buttonコピー.PerformClick()
                   ' Copy puts the result back on the clipboard over other text.
                   Assert.Equal("a<br>", Clipboard.GetText())

                   ' The style editor saves styles/br.txt, which the browser view puts in its page.
                   result.Button_style.PerformClick()
                   Dim style As FormStyle = UI.Open(Of FormStyle)()
                   style.Activate()
                   style.TextBox1.Focus()
                   Assert.True(UI.WaitFor(Function() style.TextBox1.Focused))
                   style.TextBox1.Text = "p>br{color:red}"
                   style.Button更新.PerformClick()
                   ' Button更新 writes the textbox unchanged to styles/br.txt and then hides itself.
                   Assert.Equal("p>br{color:red}", IO.File.ReadAllText(Module1.StyleGetPath("br")))
                   Assert.False(style.Button更新.Visible)

                   Dim record As String = UI.OpenerRecord()
                   result.Buttonブラウザ表示.PerformClick()
                   Assert.True(UI.WaitFor(Function() IO.File.Exists(record)))
                   ' xdg-open gets a path of this desktop, which MONO_IOMAP does not map for it.
                   Dim handed As String = IO.File.ReadAllText(record).TrimEnd()
                   ' Process.Start turns the backslash after StyleDir into a slash, so the
                   ' recorded path matches the Combine result.
                   Assert.Equal(IO.Path.Combine(My.Application.Info.DirectoryPath, "styles", "sample.html"), handed)
                   Dim page As String = IO.File.ReadAllText(handed)
                   Assert.Contains("<title>br</title>", page)
                   ' The title is the tag name, and the raw style follows an LF after the opening
                   ' style tag.
                   Assert.Contains("<style>" & vbLf & "p>br{color:red}", page)
                   Assert.Contains("a<br>", page)
                   ' The visible copy has > escaped as &gt;.
                   Assert.Contains("<pre>p&gt;br{color:red}</pre>", page)
                   ' The style file is deleted so that later runs start without a saved br style.
                   IO.File.Delete(Module1.StyleGetPath("br"))
               End Sub)
    End Sub
End Class
