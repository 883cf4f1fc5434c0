' Saves and loads named presets of option values held in My.Settings as plain text files in a
' settings folder beside the executable. A preset file has one line per 設定番号 value in enum order,
' so the enum is the file layout shared by 設定保存 and 設定load. Folder_settings確保 must run before
' either, because Get設定filePath combines with Folder_settings. The current preset name is kept in
' My.Settings.設定名 and changes only after a successful write or a complete load.
Imports System.IO

Module Module設定
    ''' <summary>
    ''' Gives each option's line position in a preset file; count must stay last because it sizes
    ''' the arrays, and reordering members would misread files already saved.
    ''' </summary>
    Public Enum 設定番号
        table_Class名
        cn_table
        tr_Class名
        cn_tr
        縦連結
        tr_連番化
        先頭行はth
        th0_Class名
        cn_th0
        th0_連番化
        td_左端はth
        th_Class名
        cn_th
        td_Class名
        cn_td
        横連結
        td_連番化
        tb_併合
        縦連結列指示
        tr一行化
        count
    End Enum

    Public Folder_settings As String
    Public Const 設定拡張子 As String = ".htmlclip"
    ''' <summary>
    ''' Until this runs, Folder_settings is Nothing and Path.Combine in Get設定filePath throws.
    ''' </summary>
    Public Sub Folder_settings確保()
        Folder_settings = Path.Combine(My.Application.Info.DirectoryPath, "settings")
        If Not Directory.Exists(Folder_settings) Then
            Directory.CreateDirectory(Folder_settings)
        End If
    End Sub

    Public Sub 設定保存()
        Dim fm As New Form_保存fileName入力
        fm.TextBox1.Text = My.Settings.設定名
        If fm.ShowDialog = DialogResult.OK Then
            設定保存(fm.TextBox1.Text)
        End If
    End Sub

    Private Sub 設定保存(ByVal 保存名 As String)
        ' One slot per 設定番号 before count.
        Dim s(設定番号.count - 1) As String
        s(設定番号.table_Class名) = My.Settings.table_Class名
        s(設定番号.cn_table) = My.Settings.cn_table
        s(設定番号.tr_Class名) = My.Settings.tr_Class名
        s(設定番号.cn_tr) = My.Settings.cn_tr
        s(設定番号.縦連結) = My.Settings.縦連結
        s(設定番号.tr_連番化) = My.Settings.tr_連番化
        s(設定番号.先頭行はth) = My.Settings.先頭行はth
        s(設定番号.th0_Class名) = My.Settings.th0_Class名
        s(設定番号.cn_th0) = My.Settings.cn_th0
        s(設定番号.th0_連番化) = My.Settings.th0_連番化
        s(設定番号.td_左端はth) = My.Settings.td_左端はth
        s(設定番号.th_Class名) = My.Settings.th_Class名
        s(設定番号.cn_th) = My.Settings.cn_th
        s(設定番号.cn_td) = My.Settings.cn_td
        s(設定番号.td_Class名) = My.Settings.td_Class名
        s(設定番号.横連結) = My.Settings.横連結
        s(設定番号.td_連番化) = My.Settings.td_連番化
        s(設定番号.tb_併合) = My.Settings.tb_併合
        s(設定番号.縦連結列指示) = My.Settings.縦連結列指示
        s(設定番号.tr一行化) = My.Settings.tr一行化

        Dim saveObj As New Save設定
        ' The lines are written in index order, so the order of the assignments above does not
        ' matter.
        For i As Integer = 0 To 設定番号.count - 1
            saveObj.Add(s(i))
        Next

        ' An empty name saves as default.htmlclip.
        If 保存名 = "" Then 保存名 = "default"
        Dim savePath As String = Get設定filePath(保存名)
        ' The prompt appears only when another preset's file already exists.
        If My.Settings.設定名 = 保存名 OrElse Not File.Exists(savePath) OrElse MsgIsYes(保存名 & vbCrLf & My.Resources.設定が既にあります上書きしますか, My.Resources.設定保存確認) Then
            ' 設定名 changes only when TextWrite succeeded; on failure TextWrite has already shown
            ' the error.
            If saveObj.Write(savePath) Then
                My.Settings.設定名 = 保存名
            End If
        End If
    End Sub

    ''' <summary>
    ''' Accumulates one line per Add, each followed by CRLF, and writes everything in a single
    ''' overwrite.
    ''' </summary>
    Public Class Save設定
        Private os As New Text.StringBuilder()
        Public Sub Add(ByVal s As String)
            os.Append(s & vbCrLf)
        End Sub

        Public Function Write(ByVal writePath As String) As Boolean
            Return TextWrite(writePath, os.ToString)
        End Function
    End Class

    ''' <summary>
    ''' For example, "default" gives settings\default.htmlclip.
    ''' </summary>
    Public Function Get設定filePath(ByVal 設定名 As String) As String
        Return Path.Combine(Folder_settings, 設定名 & 設定拡張子)
    End Function

    Public Sub 設定呼出()
        Dim fm As New Form_設定呼出
        fm.ShowDialog()
        If fm.ok Then
            設定load(fm.選択設定名)
        End If
    End Sub

    Private Sub 設定load(ByVal 設定名 As String)
        Dim settingFile As String = ""
        ' A second character of ":" marks a full path such as C:\x.htmlclip, which is used as it
        ' is; anything else is a preset name in the settings folder. With a path, 設定名 later stores
        ' the whole path.
        If Mid(設定名, 2, 1) = ":" Then
            settingFile = 設定名
        Else
            settingFile = Get設定filePath(設定名)
        End If

        Dim s As String = TextRead(settingFile)
        ' Missing, unreadable or empty files are ignored silently, and nothing changes.
        If s = "" Then
            Exit Sub
        End If

        Dim os() As String = Split(s, vbCrLf)
        ' A file with fewer than 20 lines throws on the last line, read first: at its missing index,
        ' or on the empty text that ends the file. The message is shown and every setting and
        ' 設定名 keep their old values.
        Try
            Dim tr一行化 As Boolean = os(設定番号.tr一行化)
            With My.Settings
                .table_Class名 = os(設定番号.table_Class名)
                .cn_table = os(設定番号.cn_table)
                .tr_Class名 = os(設定番号.tr_Class名)
                .cn_tr = os(設定番号.cn_tr)
                .縦連結 = os(設定番号.縦連結)
                .tr_連番化 = os(設定番号.tr_連番化)
                .先頭行はth = os(設定番号.先頭行はth)
                .th0_Class名 = os(設定番号.th0_Class名)
                .cn_th0 = os(設定番号.cn_th0)
                .th0_連番化 = os(設定番号.th0_連番化)
                .td_左端はth = os(設定番号.td_左端はth)
                .th_Class名 = os(設定番号.th_Class名)
                .cn_th = os(設定番号.cn_th)
                .td_Class名 = os(設定番号.td_Class名)
                .cn_td = os(設定番号.cn_td)
                .横連結 = os(設定番号.横連結)
                .td_連番化 = os(設定番号.td_連番化)
                .tb_併合 = os(設定番号.tb_併合)
                .縦連結列指示 = os(設定番号.縦連結列指示)
                .tr一行化 = tr一行化
            End With
        Catch ex As Exception
            MsgOK(ex.Message, "Settings Load:" & 設定名)
            Exit Sub
        End Try
        My.Settings.設定名 = 設定名
    End Sub
End Module
