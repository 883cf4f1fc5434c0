''' <summary>
''' Checks the HTML table markup built from tab-separated text, both through the table and result
''' windows and by calling Form作業.MakeHtmlTable directly. Tests put text into the main window's
''' TextBox1, set My.Settings options, and compare with expected markup built by Lines. In that
''' markup "|" is a tab and each line ends in CRLF, so the nesting depth is the count of leading
''' tabs. Window tests wait for the result window and the clipboard through UI.AssertResult. Direct
''' tests compare the string MakeHtmlTable returns.
''' </summary>
Public Class TableTests
    ''' <summary>Joins lines with CRLF after each; "|" stands for a tab.</summary>
    Private Shared Function Lines(ByVal ParamArray texts() As String) As String
        ' Lines("<table>", "|<tr>") gives "<table>" CRLF, then a tab, "<tr>" and CRLF.
        Return String.Concat(texts.Select(Function(t) t.Replace("|", vbTab) & vbCrLf))
    End Function

    Private Shared Function Table(ByVal fm As Form作業, ByVal text As String) As String
        ' The same "|" to tab mapping as Lines, so test inputs can be written inline.
        fm.TextBox1.Text = text.Replace("|", vbTab)
        Return fm.MakeHtmlTable()
    End Function

    <Fact>
    Public Sub TableWindowShowsTheMarkupAndRefreshesOnAnOption()
        UI.Run(Sub()
                   Dim fm As Form作業 = UI.Main()
                   fm.TextBox1.Text = "名前" & vbTab & "点" & vbCrLf & "山田" & vbTab & "a<b"
                   ' Raised through reflection as a Ctrl+T press would be. The expected markup has
                   ' the left column as th under the default settings and "<" escaped as &lt;.
                   UI.Raise(fm, "OnKeyDown", New KeyEventArgs(Keys.Control Or Keys.T))
                   Dim html As String = Lines("<table>", "|<tr>", "||<th>名前</th>", "||<td>点</td>", "|</tr>",
                                              "|<tr>", "||<th>山田</th>", "||<td>a&lt;b</td>", "|</tr>", "</table>")
                   UI.AssertResult(html)
                   Assert.Equal(7, UI.Open(Of Form_table)().ComboBox縦連結.Items.Count)

                   ' Ticking the box alone must regenerate the result; only 点 changes, because 名前
                   ' is already a th as the left column.
                   UI.Open(Of Form_table)().CheckBox先頭行はth.Checked = True
                   html = html.Replace("<td>点</td>", "<th>点</th>")
                   UI.AssertResult(html)
               End Sub)
    End Sub

    <Fact>
    Public Sub TickedClassBoxesShowOnTheWindowAndGoIntoTheMarkup()
        UI.Run(Sub()
                   Dim fm As Form作業 = UI.Main()
                   fm.TextBox1.Text = "a" & vbTab & "b" & vbCrLf & "c" & vbTab & "d"
                   fm.Button_table.PerformClick()
                   Dim t As Form_table = UI.Open(Of Form_table)()
                   For Each tick As CheckBox In {t.CheckBox_tr, t.CheckBox先頭行はth, t.CheckBox_th, t.CheckBox_td}
                       tick.Checked = True
                   Next
                   ' Each box shows on the window where the layout puts it, as the table's own box does.
                   Dim onScreen = Function(c As Control) New Drawing.Size(c.PointToScreen(Drawing.Point.Empty))
                   For Each box As TextBox In {t.TextBox_tr, t.TextBox_th0, t.TextBox_th, t.TextBox_td}
                       Assert.True(box.Visible)
                       ' Offsets from TextBox_table are compared, not absolute positions, so the
                       ' check holds wherever the window sits; a box on a different surface would
                       ' give an unequal screen offset.
                       Assert.Equal(New Drawing.Size(box.Location - New Drawing.Size(t.TextBox_table.Location)), onScreen(box) - onScreen(t.TextBox_table))
                   Next
                   t.TextBox_tr.Text = "row" : t.TextBox_th0.Text = "head" : t.TextBox_th.Text = "left" : t.TextBox_td.Text = "cell"
                   ' The first row takes TextBox_th0's class on every cell, later rows take
                   ' TextBox_th's class on the left cell and TextBox_td's on the rest.
                   Dim html As String = Lines("<table>", "|<tr class=""row"">", "||<th class=""head"">a</th>", "||<th class=""head"">b</th>", "|</tr>",
                                              "|<tr class=""row"">", "||<th class=""left"">c</th>", "||<td class=""cell"">d</td>", "|</tr>", "</table>")
                   UI.AssertResult(html)
               End Sub)
    End Sub

    <Fact>
    Public Sub HeaderRowLeftColumnClassesAndNumbering()
        UI.Run(Sub()
                   Dim fm As Form作業 = UI.Main()
                   With My.Settings
                       .先頭行はth = True : .cn_th0 = "h" : .th0_連番化 = True
                       .th_Class名 = True : .cn_th = "L"
                       .td_Class名 = True : .cn_td = "c" : .td_連番化 = True
                       .tr_Class名 = True : .cn_tr = "r" : .tr_連番化 = True
                       .cn_table = "t"
                   End With
                   ' Traced: the blank line yields no row, so " c |d|e" becomes row r2. The rows
                   ' are padded to the widest width of 3, giving the empty h3 cell. " c " is
                   ' trimmed to c. Header and td classes take the column number (h1..h3, c2, c3),
                   ' while the left th keeps plain L.
                   Assert.Equal(Lines("<table class=""t"">",
                                      "|<tr class=""r1"">", "||<th class=""h1"">a</th>", "||<th class=""h2"">b</th>", "||<th class=""h3""></th>", "|</tr>",
                                      "|<tr class=""r2"">", "||<th class=""L"">c</th>", "||<td class=""c2"">d</td>", "||<td class=""c3"">e</td>", "|</tr>",
                                      "</table>"),
                                Table(fm, "a|b" & vbCrLf & vbCrLf & " c |d|e"))

                   ' Options off: no class attributes, td only, and one line a row with tr一行化.
                   With My.Settings
                       ' table_Class名 off drops class="t" even though cn_table is still set.
                       .先頭行はth = False : .td_左端はth = False : .td_Class名 = False : .tr_Class名 = False
                       .table_Class名 = False : .tr一行化 = True
                   End With
                   Assert.Equal(Lines("<table>", "|<tr><td>a</td><td>b</td></tr>", "</table>"), Table(fm, "a|b"))
               End Sub)
    End Sub

    <Fact>
    Public Sub EmptyCellsMergeIntoRowspanAndColspan()
        UI.Run(Sub()
                   Dim fm As Form作業 = UI.Main()
                   ' With the left column as td, every cell in these cases is a td.
                   My.Settings.td_左端はth = False
                   ' The empty cell under A merges up, so A gets rowspan 2 and the second row
                   ' keeps only <td>2</td>.
                   Assert.Equal(Lines("<table>", "|<tr>", "||<td rowspan=""2"">A</td>", "||<td>1</td>", "|</tr>",
                                      "|<tr>", "||<td>2</td>", "|</tr>", "</table>"),
                                Table(fm, "A|1" & vbCrLf & "|2"))

                   ' Only the listed columns merge down.
                   My.Settings.縦連結列指示 = "1"
                   ' With "1" only the second column merges down; the first column's empty cell
                   ' stays its own <td></td>.
                   Assert.Equal(Lines("<table>", "|<tr>", "||<td>A</td>", "||<td rowspan=""2"">1</td>", "|</tr>",
                                      "|<tr>", "||<td></td>", "|</tr>", "</table>"),
                                Table(fm, "A|1" & vbCrLf & "|"))

                   My.Settings.縦連結 = False
                   My.Settings.横連結 = True
                   ' The empty middle cell merges into A on its left, giving colspan 2.
                   Assert.Equal(Lines("<table>", "|<tr>", "||<td colspan=""2"">A</td>", "||<td>B</td>", "|</tr>", "</table>"),
                                Table(fm, "A||B"))

                   ' Both on: a wide cell does not grow down, and no cell spans over a covered one.
                   My.Settings.縦連結 = True
                   My.Settings.縦連結列指示 = "*"
                   ' Traced: in row 2, the empty cells under the wide A do not extend it down;
                   ' they join each other as one colspan 3 cell. In row 4, the empty cells merge
                   ' into E and F as rowspan 2, while the empty cell under the wide G joins H on
                   ' its left instead.
                   Assert.Equal(Lines("<table>",
                                      "|<tr>", "||<td colspan=""2"">A</td>", "||<td>B</td>", "||<td>C</td>", "|</tr>",
                                      "|<tr>", "||<td colspan=""3""></td>", "||<td>D</td>", "|</tr>",
                                      "|<tr>", "||<td rowspan=""2"">E</td>", "||<td rowspan=""2"">F</td>", "||<td colspan=""2"">G</td>", "|</tr>",
                                      "|<tr>", "||<td colspan=""2"">H</td>", "|</tr>", "</table>"),
                                Table(fm, "A||B|C" & vbCrLf & "|||D" & vbCrLf & "E|F|G|" & vbCrLf & "||H|"))
               End Sub)
    End Sub
End Class
