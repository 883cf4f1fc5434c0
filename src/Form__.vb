''' <summary>
''' Holds a text box of working text taken from the clipboard and turns all of it, or the selection,
''' into converted text or HTML fragments for br, p, li and table markup. Each conversion reads
''' through GetText, which normalizes line ends. It writes back through DispSet, which replaces the
''' same span and also puts the result on the clipboard. The br, p, li and table sub forms are
''' opened one at a time after CloseOtherForm, tracked by their isOpen flags, and kept below this
''' form on every move or resize. The table data form is kept to the right. 規定処理 picks which open
''' sub form 結果表示 refreshes. SubForm実行中 is raised by FormShowDialog so clipboard pulls in Text更新
''' wait while a modal dialog is up.
''' </summary>
Public Class Form作業
#Region "クラスの定義と初期化の変数"
#Region "クラス定数"
    ''' <summary>
    ''' Job codes that C行別処理.処理 switches on. Any other value leaves each line empty, so the result
    ''' is one bare CrLf per input line.
    ''' </summary>
    Private Const job行番号付加 As Integer = 1
    Private Const job行頭空白挿入 As Integer = 2
#End Region
    ''' <summary>
    ''' Runs one per-line job over CrLf text. The numbering job keeps its format, separator and
    ''' running number in fields between lines. That is why the public 行番号付加 overload must set them
    ''' before it calls 処理.
    ''' </summary>
    Public Class C行別処理
        Dim GnFormat As String
        Dim Gn区切り As String
        ''' <summary>
        ''' Advances by one for each numbered line, so it ends one past the last number written.
        ''' </summary>
        Dim Gn行番号 As Integer
        Public Function 処理(ByVal text As String, _
                             ByVal 実行種別 As Integer) As String
            ' A trailing CrLf is removed before splitting so it does not become an extra empty
            ' line that would get a number or a leading space. The loop's CrLf after the last
            ' line stands for it.
            If Strings.Right(text, 2) = vbCrLf Then
                text = Strings.Left(text, Len(text) - 2)
            End If
            Dim sb As New System.Text.StringBuilder
            ' Only CrLf separates lines here, so a lone LF stays inside a line; callers pass text
            ' already normalized by GetText.
            Dim lines() As String = Split(text, vbCrLf)
            For Each line As String In lines
                Dim L As String = ""
                Select Case 実行種別
                    Case job行番号付加
                        L = 行番号付加(line)
                    Case job行頭空白挿入
                        L = 行頭空白挿入(line)
                End Select
                sb.Append(L & vbCrLf)
            Next
            Return sb.ToString
        End Function
#Region "行番号付加"
        ''' <summary>
        ''' Sets the numbering state, then runs the shared loop. For example, start 1, format "00"
        ''' and separator ": " on "a" CrLf "b" give "01: a" CrLf "02: b" CrLf.
        ''' </summary>
        Public Function 行番号付加(ByVal text As String, ByVal 開始番号 As Integer, ByVal format As String, ByVal 区切り As String) As String
            GnFormat = format
            Gn区切り = 区切り
            Gn行番号 = 開始番号
            Return 処理(text, job行番号付加)
        End Function

        ''' <summary>
        ''' This overload is chosen by its single argument and is called once per line, in order.
        ''' Line order therefore matches number order.
        ''' </summary>
        Private Function 行番号付加(ByVal line As String) As String
            Dim N As String = Format(Gn行番号, GnFormat) & Gn区切り & line
            Gn行番号 += 1
            Return N
        End Function
#End Region
#Region "行頭空白挿入"
        Public Function A行頭空白挿入(ByVal Text As String) As String
            Return 処理(Text, job行頭空白挿入)
        End Function
        Private Function 行頭空白挿入(ByVal line As String) As String
            Return "　" & line.TrimStart
        End Function
#End Region

    End Class

#Region "テーブルデータ用の保有変数"
    Public FormTable As Form_table
    ''' <summary>
    ''' The isOpen flags, not the form references, decide whether a sub form is placed, closed or
    ''' merely activated. They are public and are set True here when a form is created.
    ''' </summary>
    Public FormTableisOpen As Boolean = False
    Private FormTableData As FormTableData
    Public IsOpenFormTableData As Boolean = False
#End Region
#Region "br用の保有変数"
    Private FormBR As Form_BR
    Public FormBRisOpen As Boolean = False
#End Region
#Region "li用の保有変数"
    Private FormLI As Form_LI
    Public FormLIisOpen As Boolean = False
#End Region
#Region "p用の保有変数"
    Private FormP As Form_p
    Public FormPisOpen As Boolean = False
#End Region

    ''' <summary>
    ''' Guards Clip自動処理 so a second request does not open another automatic clipboard form.
    ''' </summary>
    Public isOpen自動処理 As Boolean = False
    Private html処理済 As Boolean = False
#End Region

#Region "form自体の挙動"

#Region "再配置"
    Private Sub Form作業_Move(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Move
        再配置()
    End Sub
    Private Sub Form作業_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        再配置()
    End Sub
    ''' <summary>
    ''' Runs on every move and resize. Each open sub form is put under this form and the table data
    ''' form to its right, so they follow this window.
    ''' </summary>
    Private Sub 再配置()
        If FormTableisOpen Then
            新Formを下に配置(Me, FormTable)
        End If
        If FormBRisOpen Then
            新Formを下に配置(Me, FormBR)
        End If
        If FormLIisOpen Then
            新Formを下に配置(Me, FormLI)
        End If
        If FormPisOpen Then
            新Formを下に配置(Me, FormP)
        End If
        If IsOpenFormTableData Then
            新Formを右に配置(Me, FormTableData)
        End If
    End Sub
#End Region

#Region "終了時"
#Region "Load"
    Private Sub Form作業_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The saved size and settings folder come back from My.Settings. A blank or no longer
        ' existing folder is replaced through Folder_settings確保 before the form is used.
        Me.Size = My.Settings.size
        Module設定.Folder_settings = My.Settings.設定フォルダ
        If Module設定.Folder_settings = "" OrElse IO.Directory.Exists(Module設定.Folder_settings) = False Then
            Module設定.Folder_settings確保()
        End If
        ' Mono gives a text box a context menu of its own, which would stand in front of ContextMenuStrip1.
        TextBox1.ContextMenu = Nothing
        Button_BR.Select() 'テキストボックスのフォーカスは、せめて外しておきたい
    End Sub
#End Region
    Private Sub Form作業_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Size is written only when it changed, while the settings folder is always written back.
        If Me.Size <> My.Settings.size Then My.Settings.size = Me.Size
        My.Settings.設定フォルダ = Module設定.Folder_settings
    End Sub
    Private Sub Form作業_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        Module1.WhenDeactive()
    End Sub
    Private Sub Form作業_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Back from another program: take up the text it put on the clipboard.
        If Module1.外部actived Then
            ' The flag is cleared first, so a later activation without a new outside switch does
            ' not reload the clipboard again.
            Module1.外部actived = False
            Text更新()
        End If
    End Sub
#End Region
#End Region

    ''' <summary>
    ''' form変化時の対象を得て、基点になるtext
    ''' submenuのform稼働中に、親formが更新されることを抑止している
    ''' </summary>
    Private SubForm実行中 As Boolean = False
    Public Sub Text更新()
        ' Nothing is taken while a modal dialog runs or while the clipboard holds no text.
        If SubForm実行中 OrElse Not Clipboard.ContainsText Then Exit Sub

        Dim ClipText As String = Module1.ClipGetText
        ' The text is taken only when it differs from Module1.MyClipedStr and from the box itself.
        ' Unlike Clip貼り付け, this neither refreshes the table data nor asks for results.
        If ClipText <> Module1.MyClipedStr _
           AndAlso ClipText <> TextBox1.Text Then
            TextBox1.Text = ClipText
        End If
    End Sub


    Private Sub Clip貼り付け()
        ' Replaces the whole box with the clipboard text, then refreshes the table data and the
        ' current sub form's result, in that order. That way the table job reads the new rows.
        If Clipboard.ContainsText Then
            Dim ClipText As String = Module1.ClipGetText
            If ClipText <> Module1.MyClipedStr Then
                TextBox1.Text = ClipText
                TableData更新()
                結果表示()
            End If
        End If
    End Sub
    Private Sub Clip追加貼り付け()
        If Clipboard.ContainsText Then
            Dim ClipText As String = Module1.ClipGetText
            If ClipText <> Module1.MyClipedStr Then
                ' Same as Clip貼り付け but appends with no separator, so the pasted text joins the
                ' last line unless it already ended with a line break.
                TextBox1.Text &= ClipText
                TableData更新()
                結果表示()
            End If
        End If
    End Sub
    Private Sub TableData更新()
        ' Only the table job feeds the table data form here, while 適用 refreshes it for any job.
        If 規定処理 = 規定form.table AndAlso IsOpenFormTableData Then
            ' The data form gets CrLf-normalized text before Read表 parses it.
            Me.FormTableData.TsvText = GetCrLfText(TextBox1.Text)
            Me.FormTableData.Read表()
        End If
    End Sub


    Private Sub 結果要請()
        ' 規定処理 picks the target sub form. Other values do nothing, as does a closed target form.
        Select Case 規定処理
            Case 規定form.br
                If FormBRisOpen Then Me.FormBR.結果要請(50)
            Case 規定form.p
                If FormPisOpen Then Me.FormP.結果要請(50)
            Case 規定form.li
                If FormLIisOpen Then Me.FormLI.結果要請(50)
            Case 規定form.table
                If FormTableisOpen Then Me.FormTable.結果要請(50)
        End Select
    End Sub
    ''' <summary>
    ''' Same dispatch as 結果要請 without an argument. A job whose sub form is closed, or any other 規定処理
    ''' value, shows nothing.
    ''' </summary>
    Public Sub 結果表示()
        Select Case 規定処理
            Case 規定form.br
                If FormBRisOpen Then Me.FormBR.結果表示()
            Case 規定form.p
                If FormPisOpen Then Me.FormP.結果表示()
            Case 規定form.li
                If FormLIisOpen Then Me.FormLI.結果表示()
            Case 規定form.table
                If FormTableisOpen Then Me.FormTable.結果表示()
        End Select
    End Sub
#Region "LookFor"
    Private Sub TextBox1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.DoubleClick
        Clip貼り付け()
    End Sub
    Private Sub TextBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ' The apply button appears only while the box has focus, as when the user types. Text set
        ' by code while another control has focus keeps it hidden.
        If TextBox1.Focused Then Button適用.Visible = True
        ' Every change, typed or set by code, refreshes the character and line count in the title.
        Disp文字数勘定()
    End Sub
#End Region

#Region "MenuItem SubRuty 起動"
#Region "文字列変換"
    ''' <summary>
    ''' Each conversion entry reads the text or selection with GetText and writes its result back
    ''' with DispSet.
    ''' </summary>
    Private Sub 数字抽出ToolStripMenuItem1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 数字抽出ToolStripMenuItem1.Click
        数字抽出()
    End Sub
    Private Sub カナ全角ToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles カナ全角ToolStripMenuItem.Click
        カナ全角()
    End Sub
    Private Sub カタカナToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles カタカナToolStripMenuItem.Click
        カタカナ()
    End Sub
    Private Sub ひらがなToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ひらがなToolStripMenuItem.Click
        ひらがな()
    End Sub
    Private Sub 小文字化ToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 小文字化ToolStripMenuItem.Click
        小文字化()
    End Sub
    Private Sub 大文字化abcToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 大文字化abcToolStripMenuItem.Click
        大文字化()
    End Sub
    'ProprCaseは複合語を考慮には向かない 
    Private Sub 全角化ToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 全角化ToolStripMenuItem.Click
        全角化()
    End Sub
    Private Sub 半角化ToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 半角化ToolStripMenuItem.Click
        半角化()
    End Sub
    Private Sub 英数半角化ToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 英数半角化ToolStripMenuItem.Click
        英数半角化()
    End Sub
#End Region
#Region "Table"
    Private Sub BR_ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BR_ToolStripMenuItem.Click
        Open_br()
    End Sub
    Private Sub Table_ToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Table_ToolStripMenuItem.Click
        Open_Table()
    End Sub
    Private Sub Li_ToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Li_ToolStripMenuItem.Click
        Open_li()
    End Sub
    Private Sub ToolStripMenuItem_P_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles P_ToolStripMenuItem.Click
        Open_p()
    End Sub
#End Region

    Private Sub 行連結ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles E_行連結ToolStripMenuItem.Click
        行連結()
    End Sub
    Private Sub 行頭空白挿入ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles S_行頭空白挿入ToolStripMenuItem.Click
        行頭空白挿入()
    End Sub
    Private Sub 数字抽出ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        数字抽出()
    End Sub
    Private Sub 行番号付加ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles G_行番号付加ToolStripMenuItem.Click
        行番号付加()
    End Sub
    Private Sub QuitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QuitToolStripMenuItem.Click
        Me.Close()
    End Sub
    Private Sub 設定ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles O_設定ToolStripMenuItem.Click
        Dim FM設定 As New Form設定
        ' Opened through FormShowDialog, so clipboard pulls stay held off while the settings
        ' dialog is up.
        FormShowDialog(FM設定)
    End Sub


    Private Sub ToolStripMenuItem貼り付け_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles V_ToolStripMenuItem貼り付け.Click
        Clip貼り付け()
    End Sub
    Private Sub クリップ単語収集ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles R_自動Clip処理ToolStripMenuItem.Click
        Clip自動処理()
    End Sub
    Private Sub 追加貼付ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles A_追加貼付ToolStripMenuItem1.Click
        Clip追加貼り付け()
    End Sub
    Private Sub 消去ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C_消去ToolStripMenuItem1.Click
        ' The menu item only empties the box, while 消去 behind the button also refreshes the table
        ' data form.
        TextBox1.Text = ""
    End Sub
#End Region

#Region "Buttons"
    Private Sub Button_BR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_BR.Click
        Open_br()
    End Sub
    Private Sub Button_p_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_p.Click
        Open_p()
    End Sub
    Private Sub Button_table_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_table.Click
        Open_Table()
    End Sub
    Private Sub Button_LI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_LI.Click
        Open_li()
    End Sub

    Private Sub ButtonClip貼り付け_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClip貼り付け.Click
        Clip貼り付け()
    End Sub
    Private Sub Button追加貼付_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button追加貼付.Click
        Clip追加貼り付け()
    End Sub
    Private Sub Button消去_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button消去.Click
        消去()
    End Sub
#End Region
    Private Sub 消去()
        TextBox1.Text = ""
        TableData更新()
    End Sub

#Region "文字列変換"
    ''' <summary>
    ''' Each of these passes the text or selection through StrConv whole and writes it back. 半角化 and
    ''' 全角化 therefore also change kana, unlike カナ全角 and 英数半角化.
    ''' </summary>
    Private Sub 半角化()
        DispSet(StrConv(GetText, vbNarrow))
    End Sub
    Private Sub 全角化()
        DispSet(StrConv(GetText, vbWide))
    End Sub
    Private Sub 大文字化()
        DispSet(StrConv(GetText, vbUpperCase))
    End Sub
    Private Sub 頭大文字()
        DispSet(StrConv(GetText, vbProperCase))
    End Sub
    Private Sub 小文字化()
        DispSet(StrConv(GetText, vbLowerCase))
    End Sub

    Private Sub ひらがな()
        DispSet(StrConv(GetText, vbHiragana))
    End Sub
    Private Sub カタカナ()
        DispSet(StrConv(GetText, vbKatakana))
    End Sub
    ''' <summary>
    ''' Keeps each character that IsNumeric accepts on its own. Letters, spaces and line breaks are
    ''' dropped, so "a1 b2" CrLf "3" gives "123".
    ''' </summary>
    Private Sub 数字抽出()
        Dim sb As New System.Text.StringBuilder
        Dim Str As String = GetText()
        Dim c As Char
        For i As Integer = 1 To Len(Str)
            c = Mid(Str, i, 1)
            If IsNumeric(c) Then
                sb.Append(c)
            End If
        Next
        Str = sb.ToString
        DispSet(Str)
    End Sub

    ''' <summary>
    ''' Walks the text in runs: Nxt is where the pending run starts and FlgNarrow tells whether it
    ''' is half-width kana. At each switch the pending run is flushed, widened if it was kana,
    ''' copied as is otherwise. For "ｶﾞ漢", i=1 starts a kana run at 1, i=3 ends it, so "ｶﾞ" is
    ''' widened as one string and "漢" is appended unchanged after the loop.
    ''' </summary>
    Private Sub カナ全角()
        '全部変換だと漢字を落としてしまう
        Dim sb As New System.Text.StringBuilder
        Dim Str As String
        Dim i, カナ下限, カナ上限, n, Nxt As Integer
        Dim hantei, FlgNarrow As Boolean
        Nxt = 1
        FlgNarrow = False
        カナ下限 = &HFF61 'strconv(半角カナ)と同じだが、ﾞ、ﾟも全角に修正してしまう
        カナ上限 = &HFF9F 'それではと文字コードによるチェック、(入力時にはパスされず注意)
        Str = GetText()
        For i = 1 To Len(Str)
            n = AscW(Mid(Str, i, 1))
            hantei = n >= カナ下限 And n <= カナ上限
            If FlgNarrow Then
                If hantei = False Then
                    sb.Append(StrConv(Mid(Str, Nxt, i - Nxt), vbWide))
                    FlgNarrow = False
                    Nxt = i
                End If
            ElseIf hantei Then
                sb.Append(Mid(Str, Nxt, i - Nxt))
                FlgNarrow = True
                Nxt = i
            End If
        Next
        ' The last pending run has no following switch, so it is flushed here by the same rule.
        If FlgNarrow Then
            sb.Append(StrConv(Mid(Str, Nxt), vbWide))
        Else
            sb.Append(Mid(Str, Nxt))
        End If
        Str = sb.ToString
        DispSet(Str)
    End Sub
    Private Sub 英数半角化()
        Dim sb As New System.Text.StringBuilder
        Dim Str As String
        Dim i, Code As Integer
        Dim c As Char
        Str = GetText()
        For i = 1 To Len(Str)
            c = Mid(Str, i, 1)
            Code = AscW(c)
            ' The range runs from full-width "！" to "ｚ", so full-width letters, digits and most
            ' symbols become narrow. Full-width braces, tilde, kana and all other characters are
            ' kept. "ＡＢ１" becomes "AB1".
            If Code >= &HFF01 And Code <= &HFF5A Then c = StrConv(c, vbNarrow)
            sb.Append(c)
        Next
        Str = sb.ToString
        DispSet(Str)
    End Sub
#End Region
#Region "div,li,br"
    Private Sub 行連結()
        Dim sb As New System.Text.StringBuilder
        Dim a() As String = Split(GetText, vbCrLf)
        Dim last As Integer
        Dim b As String
        Dim c As String
        last = a.Length - 1
        For i As Integer = 0 To last - 1
            b = ""
            c = Mid(a(i + 1), 1, 1)
            If c = " " OrElse c = "　" OrElse c = vbTab Then
                b = vbCrLf
            ElseIf Strings.Right(a(i), 1) = "。" Then
                b = vbCrLf
            End If
            sb.Append(a(i) & b)
        Next
        If last >= 0 Then sb.Append(a(last))
        DispSet(sb.ToString)
    End Sub

    '先頭文字等を、空白文字に置換え
    Private Sub 行頭空白挿入()
        Dim txt As String = GetText()
        ' Uses the shared C行別処理 instance, so the result carries a CrLf after the last line too.
        txt = 行別処理.処理(txt, job行頭空白挿入)
        DispSet(txt)
    End Sub

    Private Sub 行番号付加()
        Dim FM行番号付加 As New Form行番号付加
        ' Only an OK result applies numbering. The separator comes from the dialog while the start
        ' number and format are read from My.Settings.
        If FormShowDialog(FM行番号付加) = Windows.Forms.DialogResult.OK Then
            Dim t_区切り As String = FM行番号付加.区切り文字
            Dim text As String = GetText()
            text = 行別処理.行番号付加(text, CInt(My.Settings.gn開始番号), My.Settings.gnFormat, t_区切り)
            DispSet(text)
        End If
    End Sub
#End Region

    ''' <summary>
    ''' One instance shared by every job here, so its numbering fields persist between calls.
    ''' </summary>
    Dim 行別処理 As New C行別処理

#Region "OpenForm"
    ''' <summary>
    ''' Closes the other job forms first so only one of br, p, li and table is up. It creates the p
    ''' form when its flag is False, else activates it, then puts it below this form either way.
    ''' Open_li and Open_br follow the same steps.
    ''' </summary>
    Sub Open_p()
        CloseOtherForm()
        If FormPisOpen = False Then
            FormP = New Form_p
            FormPisOpen = True
            FormP.Show()
        Else
            FormP.Activate()
        End If
        新Formを下に配置(Me, FormP)
    End Sub
    Sub Open_li()
        CloseOtherForm()
        If FormLIisOpen = False Then
            FormLI = New Form_LI
            FormLIisOpen = True
            FormLI.Show()
        Else
            FormLI.Activate()
        End If
        新Formを下に配置(Me, FormLI)
    End Sub
    ''' <summary>
    ''' Escapes the text, wraps each line in li tags, and when li付加 is set wraps the whole in that
    ''' tag. The class name goes on that outer tag, not on each li. With 付加 "ul" and no class, "a"
    ''' CrLf "b" gives "&lt;ul&gt;" CrLf "&lt;li&gt;a&lt;/li&gt;" CrLf "&lt;li&gt;b&lt;/li&gt;" CrLf
    ''' "&lt;/ul&gt;" CrLf.
    ''' </summary>
    Public Function MakeHtml_Li() As String
        Dim txt As String = GetText()
        txt = 文字参照変換(txt)
        Dim Li_Class有り As Boolean = My.Settings.liクラス名有り
        Dim Str付加 As String = My.Settings.li付加
        Dim liClass As String = ""
        If Li_Class有り Then liClass = My.Settings.cn_li
        txt = 各行サンドイッチ(txt, "li", "")
        If Str付加 <> "" Then txt = 上下付加(txt, Str付加, liClass)
        Return txt
    End Function
    ''' <summary>
    ''' Builds the table from CRLF rows of tab-separated cells with the table window's options. An
    ''' empty cell is folded into the nearest written cell on its left with 横連結 (colspan), else
    ''' into the written cell above it in a 縦連結 column (rowspan).
    ''' </summary>
    Public Function MakeHtmlTable() As String
        ' Cells are escaped before parsing, so the cell text below is written as is.
        Dim txt As String = 文字参照変換(GetText())
        Dim 表 As New ClassDATA
        表.Read参照表(txt, Global.ClipHtml.FormTableData.列数算出(txt))
        Dim 行数 As Integer = 表.行数
        Dim 列数 As Integer = 表.列数
        ' All False unless vertical joining is on, in which case 縦連結列set picks the columns.
        Dim 縦連結列(列数 - 1) As Boolean
        If My.Settings.縦連結 Then 縦連結列set(縦連結列)
        ' 0 marks a covered cell, which is not written.
        Dim colspan(行数 - 1, 列数 - 1) As Integer
        Dim rowspan(行数 - 1, 列数 - 1) As Integer
        ' The row of the written cell that a vertical run in each column extends, or -1.
        Dim 縦起点(列数 - 1) As Integer
        For c As Integer = 0 To 列数 - 1
            縦起点(c) = -1
        Next
        ' For example, with 横連結 on, the row "a" tab "" tab "b" gives colspan 2 on "a", so "<td
        ' colspan="2">a</td><td>b</td>" is written. With only column 0 joining vertically, rows
        ' "a" and "" give "a" rowspan 2 and no cell in the second row.
        For r As Integer = 0 To 行数 - 1
            Dim 左 As Integer = -1
            For c As Integer = 0 To 列数 - 1
                Dim 空 As Boolean = 表.Item(r, c) = ""
                ' Horizontal joining wins over vertical. A leading empty cell has no written cell
                ' to its left, so it can only join upward or be written empty.
                If 空 AndAlso My.Settings.横連結 AndAlso 左 >= 0 Then
                    ' The covered cell clears its column's vertical origin, so no run below it can
                    ' grow from there.
                    colspan(r, 左) += 1
                    縦起点(c) = -1
                ElseIf 空 AndAlso 縦連結列(c) AndAlso r > 0 AndAlso 縦起点(c) >= 0 AndAlso colspan(縦起点(c), c) = 1 Then
                    ' Only a single-column cell grows down, and no cell on the right spans over this one.
                    rowspan(縦起点(c), c) += 1
                    左 = -1
                Else
                    ' A filled cell, or an empty one that cannot join, is written on its own and
                    ' becomes both the left neighbour and the new vertical origin.
                    colspan(r, c) = 1
                    rowspan(r, c) = 1
                    左 = c
                    縦起点(c) = r
                End If
            Next
        Next

        Dim os As New HtmlTag
        ' The table class is written only when table_Class名 is on.
        os.TagClass("table", If(My.Settings.table_Class名, My.Settings.cn_table, ""))
        os.CrLf()
        For r As Integer = 0 To 行数 - 1
            Dim trClass As String = ""
            If My.Settings.tr_Class名 Then
                trClass = My.Settings.cn_tr
                ' Row numbering starts at 1, so a base name "row" gives "row1", "row2" and so on.
                If My.Settings.tr_連番化 Then trClass &= (r + 1)
            End If
            os.Tab()
            os.TagClass("tr", trClass)
            ' With tr一行化 the cells of a row stay on the row's line with no indents or breaks.
            If Not My.Settings.tr一行化 Then os.CrLf()
            For c As Integer = 0 To 列数 - 1
                ' Covered cells were folded into a span and are skipped.
                If colspan(r, c) = 0 Then Continue For
                Dim tag As String = "td"
                Dim cellClass As String = ""
                ' The first-row th rule is checked before the left-column one, so the top-left
                ' cell takes the th0 class. Only th0 and td classes carry the column number,
                ' counted from 1.
                If r = 0 AndAlso My.Settings.先頭行はth Then
                    tag = "th"
                    If My.Settings.th0_Class名 Then
                        cellClass = My.Settings.cn_th0
                        If My.Settings.th0_連番化 Then cellClass &= (c + 1)
                    End If
                ElseIf c = 0 AndAlso My.Settings.td_左端はth Then
                    tag = "th"
                    If My.Settings.th_Class名 Then cellClass = My.Settings.cn_th
                ElseIf My.Settings.td_Class名 Then
                    cellClass = My.Settings.cn_td
                    If My.Settings.td_連番化 Then cellClass &= (c + 1)
                End If
                Dim span As String = ""
                ' Each span attribute starts with a space, since TagClass puts it right after the
                ' tag name or class.
                If colspan(r, c) > 1 Then span &= " colspan=""" & colspan(r, c) & """"
                If rowspan(r, c) > 1 Then span &= " rowspan=""" & rowspan(r, c) & """"
                If Not My.Settings.tr一行化 Then os.Tab(2)
                os.TagClass(tag, cellClass, span)
                os.Add(表.Item(r, c))
                os.Tag("/" & tag)
                If Not My.Settings.tr一行化 Then os.CrLf()
            Next
            If Not My.Settings.tr一行化 Then os.Tab()
            os.Tag("/tr")
            os.CrLf()
        Next
        os.Tag("/table")
        os.CrLf()
        Return os.ToString
    End Function

    Sub Open_br()
        CloseOtherForm()
        If FormBRisOpen = False Then
            FormBR = New Form_BR
            FormBRisOpen = True
            FormBR.Show()
        Else
            FormBR.Activate()
        End If

        新Formを下に配置(Me, FormBR)
    End Sub
    ''' <summary>
    ''' The table data form is opened or raised first, then the table form. The table form is also
    ''' made an owned form of this one, so it minimizes and closes with it.
    ''' </summary>
    Private Sub Open_Table()
        CloseOtherForm()
        OpenTableData画面()
        If FormTableisOpen = False Then
            FormTable = New Form_table
            FormTableisOpen = True
            FormTable.Show()
            Me.AddOwnedForm(FormTable)
        Else
            FormTable.Activate()
        End If
        新Formを下に配置(Me, FormTable)
    End Sub
    ''' <summary>
    ''' The data form is given the current text only when first created. Later text changes reach it
    ''' through TableData更新 or 適用.
    ''' </summary>
    Private Sub OpenTableData画面()
        If Not IsOpenFormTableData Then
            IsOpenFormTableData = True
            FormTableData = New FormTableData
            With FormTableData
                .TsvText = GetCrLfText(Me.TextBox1.Text)
                .Show()
            End With
        Else
            Me.FormTableData.Activate()
        End If
        新Formを右に配置(Me, Me.FormTableData)
    End Sub

    ''' <summary>
    ''' Closes each open job form. The table data form stays up and is closed only through
    ''' CloseFormTableData.
    ''' </summary>
    Private Sub CloseOtherForm()
        If FormBRisOpen Then FormBR.Close()
        If FormLIisOpen Then FormLI.Close()
        If FormPisOpen Then FormP.Close()
        If FormTableisOpen Then FormTable.Close()
    End Sub

    Public Sub CloseFormTableData()
        If IsOpenFormTableData Then FormTableData.Close()
    End Sub
#End Region
    ''' <summary>
    ''' Escapes, optionally puts a full-width space at each line start, then puts br種別 before every
    ''' line end. When br付加 names a tag, everything is wrapped in it. A class is used only when br付加
    ''' is "div" or "p" and br_Class名 is on. "a" CrLf "b" with "&lt;br&gt;" and no wrapper gives
    ''' "a&lt;br&gt;" CrLf "b&lt;br&gt;".
    ''' </summary>
    Public Function MakeHtml_br() As String
        Dim txt As String = GetText()
        txt = 文字参照変換(txt)
        If My.Settings.br_行頭空白化 Then
            txt = 行別処理.処理(txt, job行頭空白挿入)
        End If
        Dim classInDiv As String = ""
        Dim str付加 As String = My.Settings.br付加
        Select Case str付加
            Case "div"
                classInDiv = My.Settings.cn_div
            Case "p"
                classInDiv = My.Settings.cn_p
        End Select
        If Not My.Settings.br_Class名 Then classInDiv = ""
        Dim 種別 As String = My.Settings.br種別
        txt = 各行文末文字付加(txt, 種別)
        If str付加 <> "" Then txt = 上下付加(txt, str付加, classInDiv)
        Return txt
    End Function

    ''' <summary>
    ''' Each line becomes a p element, an empty line giving "&lt;p&gt;&lt;/p&gt;". When p_Class is
    ''' on they are wrapped in a div whose class is p_Class名.
    ''' </summary>
    Public Function Makehtml_p() As String
        Dim ClassName As String = My.Settings.p_Class名
        Dim txt As String = GetText()
        txt = 文字参照変換(txt)
        txt = 各行サンドイッチ(txt, "p", "")
        If My.Settings.p_Class Then
            txt = 上下付加(txt, "div", ClassName)
        End If
        Return txt

    End Function
    ''' <summary>
    ''' "*" or a blank setting marks every column. Otherwise the comma list holds column indexes
    ''' counted from 0, read with Val. With 4 columns, "0, 2" marks columns 0 and 2 and "7" marks
    ''' nothing. An item Val reads as no number gives 0 and marks the first column.
    ''' </summary>
    Private Sub 縦連結列set(ByRef 縦連結列() As Boolean)
        Dim txt As String = My.Settings.縦連結列指示.Trim
        Dim last As Integer
        Dim a() As String
        Dim b As Integer
        Dim n As Integer
        If txt = "*" OrElse txt = "" Then
            last = 縦連結列.Length - 1
            For n = 0 To last
                縦連結列(n) = True
            Next
            Exit Sub
        End If
        a = Split(txt, ",")
        last = 縦連結列.Length - 1
        For n = 0 To last
            縦連結列(n) = False
        Next
        last = a.Length - 1
        For n = 0 To last
            b = Val(a(n))
            If b >= 0 AndAlso b < 縦連結列.Length Then
                縦連結列(b) = True
            End If
        Next
    End Sub
    Private Function 上下付加(ByVal txt As String, ByVal tag As String, ByVal Class名 As String) As String
        Dim os As New HtmlTag
        ' A CrLf is ensured before the closing tag so it lands on its own line. "x" with "div" and
        ' "c" gives "<div class="c">" CrLf "x" CrLf "</div>" CrLf.
        If Strings.Right(txt, 2) <> vbCrLf Then txt &= vbCrLf
        os.TagClass(tag, Class名)
        os.CrLf()
        os.Add(txt)
        os.Tag("/" & tag)
        os.CrLf()
        Return os.ToString
    End Function
    '各行タグ付加
    Private Function 各行サンドイッチ(ByVal txt As String, ByVal tag As String, ByVal class名 As String) As String
        ' When given, the class goes into every opening tag. Every call here passes "", so the
        ' tags carry no class.
        Dim viewClassName As String = ""
        If class名 <> "" Then viewClassName = " class=""" & class名 & """"
        txt = 各行先頭文字付加(txt, "<" & tag & viewClassName & ">")
        txt = 各行文末文字付加(txt, "</" & tag & ">")
        Return txt
    End Function
    '各行tab付加
    Private Function 各行tab付加(ByVal s As String) As String
        Return 各行先頭文字付加(s, vbTab)
    End Function
    '各行先頭文字付加
    Private Function 各行先頭文字付加(ByVal s As String, ByVal 文字 As String) As String
        ' Example with a tab: "a" CrLf "b" becomes tab "a" CrLf tab "b".
        ' A trailing CrLf starts no line, so the 文字 put after it is taken off again.
        s = 文字 & Replace(s, vbCrLf, vbCrLf & 文字)
        If Strings.Right(s, Len(文字) + 2) = vbCrLf & 文字 Then s = Strings.Left(s, Len(s) - Len(文字))
        Return s
    End Function
    '各行文末文字付加
    Private Function 各行文末文字付加(ByVal s As String, ByVal 文字 As String) As String
        ' The closer goes before each CrLf, and at the end only when the text does not end in
        ' CrLf. Empty text therefore returns just 文字, and "a" CrLf gives "a" + 文字 + CrLf.
        s = Replace(s, vbCrLf, 文字 & vbCrLf)
        If Strings.Right(s, 2) <> vbCrLf Then
            s &= 文字
        End If
        Return s
    End Function

    '======文字参照変換==============================================
    '   変換しているものでも、自動でスルーしてくれるか、
    '   二度変換されないか心配だ。
    '
    '詳しくは
    '   JIS X 0208-1997-pdf
    '   wikiの文字参照コードや文字一覧
    '   w3schoolのHTML，アスキーコードリファレンス
    '===============================================================
    Public Function 文字参照変換(ByVal text As String) As String
        ' Escapes quote, ampersand and angle brackets, and turns the listed characters into
        ' decimal references. Others pass unchanged, so "<①" gives "&lt;&#9312;". Because "&" is
        ' always escaped, running it twice turns "&amp;" into "&amp;amp;".
        Dim os As New System.Text.StringBuilder
        Dim h As String
        Dim CH As String
        h = ""
        For i As Integer = 0 To Len(text) - 1
            CH = text.Substring(i, 1)
            h = CH
            Select Case CH
                Case """" : h = "&quot;"
                Case "&" : h = "&amp;"
                Case "<" : h = "&lt;"
                Case ">" : h = "&gt;"
                Case "①" To "⑳"
                    h = 機種依存文字置換(CH)
                Case "ⅰ" To "ⅹ"
                    h = 機種依存文字置換(CH)
                Case "Ⅰ" To "Ⅹ"
                    h = 機種依存文字置換(CH)
                Case Else
                    If "㍉㌔㌢㍍㌘㌧㌃㌶㍑㍗㌍㌦㌣㌫㍊㌻㎜㎝㎞㎎㎏㏄㎡㍻〝〟№㏍℡㊤㊥㊦㊧㊨㈱㈲㈹㍾㍽㍼≒≡∫∮∑√⊥∠∟⊿∵∩∪".IndexOf(CH) >= 0 Then
                        h = 機種依存文字置換(CH)
                    End If
            End Select
            os.Append(h)
        Next
        Return os.ToString
    End Function
    ''' <summary>
    ''' Writes the UTF-16 code of the character's first code unit as a decimal reference, so "①"
    ''' gives "&amp;#9312;".
    ''' </summary>
    Public Function 機種依存文字置換(ByVal 対象文字 As String) As String
        Dim i As Integer = AscW(対象文字)
        If i < 0 Then i += 2 ^ 16
        Return "&#" & i & ";"
    End Function

#Region "内部function"
    ''' <summary>
    ''' Jobs read the selection when there is one, else all the text. DispText uses the same test,
    ''' so a result replaces the span that was read.
    ''' </summary>
    Public Function GetText() As String
        With TextBox1
            If .SelectionLength = 0 Then
                Return GetCrLfText(.Text)
            Else
                Return GetCrLfText(.SelectedText)
            End If
        End With
    End Function
    ''' <summary>
    ''' The jobs read CrLf lines, but Mono's text box and the programs of this desktop end lines with
    ''' LF alone, so a lone LF is read as CrLf.
    ''' </summary>
    Private Shared Function GetCrLfText(ByVal txt As String) As String
        ' CrLf is first folded to LF so the second step cannot make Cr Cr Lf. "a" CrLf "b" LF "c"
        ' gives "a" CrLf "b" CrLf "c", and a lone CR is left alone.
        Return txt.Replace(vbCrLf, vbLf).Replace(vbLf, vbCrLf)
    End Function
    Private Overloads Sub DispText(ByVal txt As String)
        With TextBox1
            If .SelectionLength = 0 Then
                .Text = txt
            Else
                ' Setting SelectedText replaces only the selection and keeps the rest of the box.
                .SelectedText = txt
            End If
        End With
    End Sub
    Private Overloads Sub DispSet(ByVal txt As String)
        DispText(txt)
        ' Every job result also goes to the clipboard through Module1.ClipSetText.
        Module1.ClipSetText(txt)
    End Sub

    Public Sub Disp文字数勘定()
        ' Counted on normalized text, so each line break adds two characters to the count.
        Dim txt As String = GetCrLfText(TextBox1.Text)
        Me.Text = "ClipHtml - " & txt.Length & " " & My.Resources.文字 & "   " & 行数勘定(txt) & " " & My.Resources.行
    End Sub
    ''' <summary>
    ''' Counts CrLf-separated segments, but a trailing CrLf starts no new line. "" gives 0, "a" CrLf
    ''' gives 1 and "a" CrLf "b" gives 2.
    ''' </summary>
    Public Function 行数勘定(ByVal txt As String) As Integer
        Dim i1 As Integer = 0
        Dim i_ret As Integer = 0
        Dim i2 As Integer
        While txt.Length > i1
            i2 = txt.IndexOf(vbCrLf, i1)
            i_ret += 1
            If i2 < 0 Then Exit While
            i1 = i2 + 2
        End While
        Return i_ret
    End Function

    Public Sub AddText(ByVal addText As String, ByVal cw区切文字 As String)
        Dim txt As String = TextBox1.Text
        ' The separator is added only between non-empty text and the new part, and not when the
        ' text already ends with it. With CrLf, "a" plus "b" gives "a" CrLf "b".
        If txt <> "" And Strings.Right(txt, Len(cw区切文字)) <> cw区切文字 Then txt &= cw区切文字
        txt &= addText
        TextBox1.Text = txt
        スクロール最後()
    End Sub
    Private Sub スクロール最後()
        ' Caret to the end, then focus, then scroll, so the end of the new text is shown.
        Me.TextBox1.SelectionStart = Me.TextBox1.Text.Length
        'テキストボックスにフォーカスを設定する
        Me.TextBox1.Focus()
        'スクロールしてキャレットを表示する
        Me.TextBox1.ScrollToCaret()
    End Sub

#End Region

#Region "起動"
    Private Sub Clip自動処理()
        ' Opens the automatic clipboard form once. This form is added as owned by it, the reverse
        ' of the table form's owner link.
        If Not isOpen自動処理 Then
            isOpen自動処理 = True
            Dim fm As New Formクリップ自動処理
            fm.AddOwnedForm(Me)
            fm.Show()
            新Formを下に配置(Me, fm)
        End If
    End Sub

    Public Function FormShowDialog(ByVal fm As Form) As Windows.Forms.DialogResult
        ' Raised for the whole modal run so Text更新 does not overwrite the box when activation
        ' events fire. It is lowered once ShowDialog returns.
        SubForm実行中 = True
        LocateForm(fm)
        FormShowDialog = fm.ShowDialog
        SubForm実行中 = False
    End Function

    ''' <summary>
    ''' Centres the form on the mouse, then clamps it into the working area of the screen holding
    ''' this form. The area is shrunk by the form's size so it stays inside. A 200×100 form with the
    ''' cursor at (50,40) on an area at (0,0) lands at (0,0).
    ''' </summary>
    Public Sub LocateForm(ByVal fm As Form)
        With fm
            Dim p As New Point
            p.X = .Width * 0.5
            p.Y = .Height * 0.5

            Dim p0 As Point
            p0.X = Cursor.Position.X - p.X
            p0.Y = Cursor.Position.Y - p.Y

            Dim bound As Rectangle = _
               Screen.GetWorkingArea(Me)
            bound.Size -= .Size
            p0.X = Math.Max(p0.X, bound.X)
            p0.X = Math.Min(p0.X, bound.X + bound.Width)
            p0.Y = Math.Max(p0.Y, bound.Y)
            p0.Y = Math.Min(p0.Y, bound.Y + bound.Height)
            .StartPosition = FormStartPosition.Manual
            .Location = p0
        End With
    End Sub


#Region "OpenMenu"
    Private Sub OpenMenu()
        Dim FM As New FormMenu
        Formをマウス位置に配置(FM, FM.V)
        FM.Show()
    End Sub
    ''' <summary>
    ''' Commands from FormMenu: "V" pastes and "A" appends; any other command does nothing.
    ''' </summary>
    Public Sub FormMenu(ByVal cmd As String)
        Select Case cmd
            Case "V"
                Clip貼り付け()
            Case "A"
                Clip追加貼り付け()
        End Select
    End Sub
#End Region

#End Region
    Private Sub Button適用_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button適用.Click
        適用()
    End Sub
    Private Sub 適用()
        ' Refreshes the table data form for any job, then the current sub form, and hides the
        ' button until the next typed edit.
        If IsOpenFormTableData Then
            Me.FormTableData.TsvText = GetCrLfText(TextBox1.Text)
            Me.FormTableData.Read表()
        End If
        結果表示()
        Button適用.Visible = False
    End Sub

    Private Sub Button_Help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Help.Click
        Help("help")
    End Sub
    Private 処理済 As Boolean
    Private Sub Form作業_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        処理済 = True
        ' Handled is set only for the listed shortcuts. 処理済 carries that result to KeyPress, so
        ' the same key's character is not typed into the box.
        Select Case e.KeyData
            Case Keys.Control Or Keys.S
                適用()
            Case Keys.Control Or Keys.B
                Open_br()
            Case Keys.Control Or Keys.T
                Open_Table()
            Case Keys.Control Or Keys.P
                Open_p()
            Case Keys.Control Or Keys.L
                Open_li()
            Case Keys.Control Or Keys.W
                空白除去してタブ挿入()
            Case Else
                処理済 = False
        End Select
        e.Handled = 処理済
    End Sub
    Private Sub Form作業_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        e.Handled = 処理済
    End Sub
    Private Sub ContextMenuStrip1_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening

    End Sub

    Private Sub カーソル位置のスペースをタブにToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 空白除去してタブ挿入ToolStripMenuItem1.Click
        空白除去してタブ挿入()
    End Sub
    Public Sub 空白除去してタブ挿入()
        Dim 現SelectionAt As Integer = TextBox1.SelectionStart
        Dim text As String = TextBox1.Text
        Dim e1 As Integer
        Dim chk As String

        ' Walks left from the caret over spaces, full-width spaces and tabs, then right over the
        ' same. The whole blank run around the caret is replaced by one tab. "ab␣␣cd" with the
        ' caret between the spaces becomes "ab" tab "cd". Any selection length is ignored.
        For i As Integer = 現SelectionAt - 1 To 0 Step -1
            chk = text.Substring(i, 1)
            If chk = " " OrElse chk = "　" OrElse chk = vbTab Then 現SelectionAt = i Else Exit For
        Next
        ' Blanks that run to the end of the text are removed up to the end.
        e1 = text.Length
        For i As Integer = 現SelectionAt To text.Length - 1
            chk = text.Substring(i, 1)
            If chk = " " OrElse chk = "　" OrElse chk = vbTab Then Continue For
            e1 = i : Exit For
        Next
        If 現SelectionAt <> e1 Then text = text.Remove(現SelectionAt, e1 - 現SelectionAt)
        text = text.Insert(現SelectionAt, vbTab)
        TextBox1.Text = text
        適用()
    End Sub

#Region "HTML処理"
    ''' <summary>
    ''' Small HTML builder over one StringBuilder. TagClass leaves out the class attribute when the
    ''' name is empty, and the extra text goes right after the class, so it must start with a space.
    ''' TagClass("td", "c", " colspan=""2""") writes &lt;td class="c" colspan="2"&gt;.
    ''' </summary>
    Public Class HtmlTag
        Dim os As New System.Text.StringBuilder
        Sub Add(ByVal data As String)
            os.Append(data)
        End Sub
        Sub Tag(ByVal タグ名 As String)
            Tag(タグ名, "")
        End Sub
        Sub Tag(ByVal タグ名 As String, ByVal 付加 As String)
            os.Append("<" & タグ名 & 付加 & ">")
        End Sub
        Sub TagClass(ByVal タグ名 As String, ByVal クラス名 As String)
            TagClass(タグ名, クラス名, "")
        End Sub
        Sub TagClass(ByVal タグ名 As String, ByVal クラス名 As String, ByVal 付加 As String)

            If クラス名 = "" Then
                Tag(タグ名, 付加)
                Exit Sub
            End If
            os.Append("<" & タグ名 & " class=""" & クラス名 & """" & 付加 & ">")
        End Sub
        Sub CrLf()
            os.Append(vbCrLf)
        End Sub
        Sub Tab()
            os.Append(vbTab)
        End Sub
        Sub Tab(ByVal n As Integer)
            os.Append(StrDup(n, vbTab))
        End Sub
        Overrides Function ToString() As String
            Return os.ToString
        End Function
    End Class
#End Region
End Class
