''' <summary>
''' Holds a tab-separated text table as a DataTable of string columns named like spreadsheet columns
''' (A, B, … Z, AA, AB …). Read参照表 rebuilds the table from text, 保存 writes it back, and 挿入 and 削除
''' edit rows. 行数 and 列数 are kept by hand beside the table, so rows must be changed through these
''' methods for Item and 欄文字数勘定 to stay in range.
''' </summary>
Public Class ClassDATA
    Dim Ds As New DataSet("DATA")
    Public Dt As DataTable = Ds.Tables.Add("参照表")
    Public 列数 As Integer
    Public 行数 As Integer
    Dim PrimaryColumn As DataColumn
    Dim 最大長文字() As String
    ''' <summary>
    ''' Returns an empty string instead of throwing when either index falls outside 行数 or 列数.
    ''' </summary>
    Public Function Item(row As Integer, col As Integer) As String
        If row >= 0 AndAlso row < 行数 AndAlso col >= 0 AndAlso col < 列数 Then
            Return Me.Dt.Rows(row)(col)
        Else
            Return ""
        End If
    End Function
    Public Sub Read参照表(txt As String, i列数 As Integer)
        Dim lines() As String = Split(txt, vbCrLf)
        列数 = i列数
        NewTable(列数)
        行数 = 0
        For Each line As String In lines
            ' Blank lines, including the empty piece after a trailing CRLF, make no row.
            If line = "" Then Continue For
            Dim items As String() = Split(line, vbTab)
            Dim Row As DataRow = Me.Dt.NewRow()
            For i = 0 To 列数 - 1
                ' Short lines are padded with empty cells, and fields beyond 列数 are dropped.
                If i < items.Length Then
                    Row(i) = Trim(items(i))
                Else
                    Row(i) = ""
                End If
            Next
            Me.Dt.Rows.Add(Row)
            行数 += 1
        Next
        Me.Ds.AcceptChanges()

    End Sub
    ''' <summary>
    ''' Keeps the longest text seen in each column; Len of a still-empty slot is 0, so the first
    ''' value always replaces it.
    ''' </summary>
    Public Sub 欄文字数勘定()
        ReDim 最大長文字(列数 - 1)
        For row As Integer = 0 To 行数 - 1
            Dim rowData As DataRow = Me.Dt.Rows(row)
            For col As Integer = 0 To 列数 - 1
                Dim txt As String = rowData(col)
                If Len(最大長文字(col)) < Len(txt) Then 最大長文字(col) = txt
            Next
        Next
    End Sub

    Public Sub NewTable(列数 As Integer)
        Me.Dt.Clear()
        Me.Dt.Columns.Clear()
        For i = 0 To 列数 - 1
            Dim colName = NtoAA(i)
            Me.Dt.Columns.Add(colName, GetType(String))
        Next
    End Sub

    Public Sub DelTable()
        Me.Ds.Tables.Remove("参照表")
    End Sub
    Public Function 保存() As String
        Dim txtLine As New System.Text.StringBuilder
        Dim ncol As Integer = Me.Dt.Columns.Count - 1
        Me.Dt.AcceptChanges()
        For Each Row As DataRow In Me.Dt.Rows
            ' Every column but the last is followed by a tab, and the last ends the line with
            ' CRLF.
            For i As Integer = 0 To ncol - 1
                txtLine.Append(Row(i) & vbTab)
            Next
            txtLine.Append(Row(ncol) & vbCrLf)
        Next
        Return txtLine.ToString
    End Function

    ''' <summary>
    ''' Rows are not moved in the DataTable. Instead, a blank row is appended and the cell values
    ''' are shifted down by one from ix. For example, rows a,b,c with ix=1 become a,"",b,c.
    ''' </summary>
    Public Sub 挿入(ix As Integer)
        Dim Row As DataRow = Me.Dt.NewRow
        Me.Dt.Rows.Add(Row)
        行数 += 1
        For irow As Integer = Me.Dt.Rows.Count - 2 To ix Step -1
            For icol As Integer = 0 To 列数 - 1
                Me.Dt.Rows(irow + 1).Item(icol) = Me.Dt.Rows(irow).Item(icol)
            Next
        Next
        For icol As Integer = 0 To 列数 - 1
            Me.Dt.Rows(ix).Item(icol) = ""
        Next
    End Sub

    Public Sub 削除(ix As Integer)
        ' AcceptChanges removes the deleted row at once, so later row indices stay in step with
        ' 行数.
        Me.Dt.Rows(ix).Delete()
        Me.Dt.AcceptChanges()
        行数 -= 1
    End Sub


    ''' <summary>
    ''' Index 0 gives A and 25 gives Z. For 26 and up, the count of 26s is added to "@" to make a
    ''' leading letter, so 26 gives AA and 27 gives AB.
    ''' </summary>
    Public Function NtoAA(n As Integer) As String
        Dim ix As Integer = n Mod 26
        Dim cnt As Integer = n \ 26
        Dim AA As String = Chr(Asc("A"c) + ix)
        If n >= 26 Then
            AA = Chr(Asc("@"c) + cnt) & AA
        End If
        Return AA
    End Function


End Class
