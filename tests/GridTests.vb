''' <summary>
''' Drives the table window from the main window and checks that grid edits reach the grid and,
''' through Apply, the main text. Cells split on tabs and rows on line breaks, and the blank line in
''' the input does not become a row, as the first assertion shows. Later steps cover the
''' column-width toggle, Ctrl+S refilling the grid from the text, and the table class used directly
''' without the grid.
''' </summary>
Public Class GridTests
    <Fact>
    Public Sub GridEditsRowsAndColumnsAndAppliesBackToTheText()
        UI.Run(Sub()
                   Dim fm As Form作業 = UI.Main()
                   fm.TextBox1.Text = "a" & vbTab & "b" & vbCrLf & vbCrLf & "c" & vbTab & "d"
                   fm.Button_table.PerformClick()
                   Dim grid As FormTableData = UI.Open(Of FormTableData)()
                   Dim cell = Function(r As Integer, c As Integer) CStr(grid.DataGridView1.Rows(r).Cells(c).Value)
                   Assert.Equal({"a", "b", "c", "d"}, {cell(0, 0), cell(0, 1), cell(1, 0), cell(1, 1)})

                   ' Under Mono a right-click leaves the clicked cell current and open for editing.
                   Dim rightClick = Sub(r As Integer)
                                        grid.DataGridView1.CurrentCell = grid.DataGridView1.Rows(r).Cells(0)
                                        grid.DataGridView1.BeginEdit(True)
                                    End Sub
                   rightClick(1)
                   grid.行挿入AToolStripMenuItem.PerformClick()
                   ' Inserting at row 1 pushes c down to row 2 and leaves row 1 empty.
                   Assert.Equal({"a", "", "c"}, {cell(0, 0), cell(1, 0), cell(2, 0)})
                   rightClick(0)
                   grid.行削除DToolStripMenuItem.PerformClick()
                   Assert.Equal({"", "c"}, {cell(0, 0), cell(1, 0)})
                   grid.列数NumericUpDown1.Value = 3
                   grid.Button列数変更.PerformClick()
                   Assert.Equal(3, grid.DataGridView1.Columns.Count)
                   grid.Button適用.PerformClick()
                   ' Each row is written as tab-joined cells ending in CRLF: the first row's cells
                   ' are all empty and give two tabs, and the c,d row gets a trailing tab for its
                   ' empty third cell.
                   Assert.Equal(vbTab & vbTab & vbCrLf & "c" & vbTab & "d" & vbTab & vbCrLf, fm.TextBox1.Text)

                   ' The column width item switches between its two modes.
                   grid.列幅解除ToolStripMenuItem.PerformClick()
                   Assert.Equal(DataGridViewAutoSizeColumnsMode.None, grid.DataGridView1.AutoSizeColumnsMode)
                   grid.列幅解除ToolStripMenuItem.PerformClick()
                   Assert.Equal(DataGridViewAutoSizeColumnsMode.AllCells, grid.DataGridView1.AutoSizeColumnsMode)

                   ' Ctrl+S on the main window reads the edited text into the grid.
                   fm.TextBox1.Text = "w" & vbTab & "x" & vbTab & "y" & vbTab & "z"
                   UI.Raise(fm, "OnKeyDown", New KeyEventArgs(Keys.Control Or Keys.S))
                   ' Four tab-separated values widen the grid from three columns to four.
                   Assert.Equal(4, grid.DataGridView1.Columns.Count)
                   Assert.Equal("z", cell(0, 3))

                   ' The table behind the grid counts the rows it inserts and deletes.
                   Dim 表 As New ClassDATA
                   表.Read参照表("a" & vbCrLf & "b", 1)
                   表.挿入(0)
                   ' Inserting at 0 moves b from index 1 to 2; deleting at 0 moves it back and
                   ' leaves index 2 as an empty string rather than dropping it.
                   Assert.Equal("b", 表.Item(2, 0))
                   表.削除(0)
                   Assert.Equal({"b", ""}, {表.Item(1, 0), 表.Item(2, 0)})
               End Sub)
    End Sub
End Class
