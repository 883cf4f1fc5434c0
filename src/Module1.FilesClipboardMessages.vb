' Shared helpers for the rest of the module: text file reading and writing in the system default
' encoding, launching files, style-file paths under the application's styles folder, drag-and-drop
' and clipboard access, and a custom message dialog. Most helpers report failure through an empty
' string, False or a message box rather than by throwing, so callers such as the settings loader
' test those results. MakeSample chains TextRead, GetStylePath, TextWrite and ProcessStart to
' build and open a preview page.
Imports System.IO
Imports System.Text
Imports System.IO.Path
Imports System.Runtime.InteropServices

Partial Module Module1
    Public Enum 規定form
        No
        br
        p
        li
        table
    End Enum
    Public 規定処理 As 規定form = 規定form.No

    ''' <summary>
    ''' Set to True by WhenDeactive when focus leaves every form of this application; no code here
    ''' sets it back to False.
    ''' </summary>
    Public 外部actived As Boolean

    <DllImport("user32.dll", EntryPoint:="GetWindowThreadProcessId")>
    Public Function GetWindowThreadProcessId(ByVal hwnd As IntPtr, ByRef lpdwProcessId As Integer) As Integer
    End Function

    ''' <summary>
    ''' Any failure, such as a missing or locked file, yields an empty string, so an empty file and
    ''' an unreadable one look the same to callers.
    ''' </summary>
    Public Function TextRead(ByVal filepath As String) As String
        Dim s As String = ""
        Try
            Using sr As New StreamReader(filepath, Encoding.Default)
                s = sr.ReadToEnd()
            End Using
        Catch ex As Exception
            s = ""
        End Try
        Return s
    End Function

    Public Function TextWrite(ByVal writeFilePath As String, ByVal 内容 As String) As Boolean
        Return TextWrite(writeFilePath, 内容, Encoding.Default)
    End Function

    ''' <summary>
    ''' Overwrites the file rather than appending; on error it shows the message and returns False
    ''' instead of throwing.
    ''' </summary>
    Public Function TextWrite(ByVal writeFilePath As String, ByVal 内容 As String, ByVal encodin As Encoding) As Boolean
        Try
            Using sw As New StreamWriter(writeFilePath, False, encodin)
                sw.Write(内容)
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message, "write file error", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Return False
        End Try
        Return True
    End Function

    Public Sub ProcessStart(ByVal exePath As String)
        Try
            Process.Start(exePath)
        Catch ex As Exception
            MsgBox(exePath & vbCrLf & ex.Message)
        End Try
    End Sub

    Public Sub CreateDir(ByVal dirPath As String)
        Try
            Directory.CreateDirectory(dirPath)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' [%style] receives the style text as it is, and only afterwards is an escaped copy put into
    ''' [%pre_style], so "&lt;b&gt;" appears there as "&amp;lt;b&amp;gt;" and shows as text;
    ''' escaping earlier would also escape the applied style.
    ''' </summary>
    Public Sub MakeSample(ByVal main As String, ByVal style As String, ByVal title As String)
        Dim s As String = TextRead(GetStylePath("!model.html"))
        s = Replace(s, "[%title]", title)
        s = Replace(s, "[%main]", main)
        s = Replace(s, "[%style]", style)
        style = Replace(style, "<", "&lt;")
        style = Replace(style, ">", "&gt;")
        s = Replace(s, "[%pre_style]", style)
        Dim samplePath As String = GetStylePath("sample.html")
        TextWrite(samplePath, s)
        ProcessStart(samplePath)
    End Sub

    Public Function StyleRead(ByVal タグ種別 As String) As String
        Return TextRead(StyleGetPath(タグ種別))
    End Function

    Public Sub StyleWrite(ByVal タグ種別 As String, ByVal text As String)
        TextWrite(StyleGetPath(タグ種別), text)
    End Sub

    ''' <summary>
    ''' For example, a tag kind of "td" maps to styles\td.txt in the application folder.
    ''' </summary>
    Public Function StyleGetPath(ByVal タグ種別 As String) As String
        Return GetStylePath(タグ種別 & ".txt")
    End Function

    Public Function GetStylePath(ByVal file As String) As String
        Return Combine(My.Application.Info.DirectoryPath, StyleDir & "\" & file)
    End Function

    ''' <summary>
    ''' Allows a copy only for a file drop whose first path, lower-cased, ends in the settings
    ''' extension or has no extension, such as a folder; an empty file list also gives an empty
    ''' extension and is accepted, while dropped text is refused.
    ''' </summary>
    Public Sub DragEnterSub(ByVal e As DragEventArgs)
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            Dim ext As String = GetExtension(DragDropGetPath(e)).ToLower
            If ext = 設定拡張子 OrElse ext = "" Then
                e.Effect = DragDropEffects.Copy
                Exit Sub
            End If
        End If
        e.Effect = DragDropEffects.None
    End Sub

    ''' <summary>
    ''' Only the first dropped file counts; without files it falls back to dropped text, and
    ''' otherwise it returns an empty string.
    ''' </summary>
    Public Function DragDropGetPath(ByVal e As DragEventArgs) As String
        Dim s As String
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            Dim files() As String = CType(e.Data.GetData("FileDrop", False), String())
            If files.Length > 0 Then
                s = files(0)
            Else
                s = ""
            End If
        ElseIf e.Data.GetDataPresent(DataFormats.Text, True) Then
            s = CStr(e.Data.GetData(DataFormats.Text, False))
        Else
            s = ""
        End If
        Return s
    End Function

    Public Function ClipGetText() As String
        Try
            Return Clipboard.GetText()
        Catch ex As Exception
        End Try
        Return ""
    End Function

    Public Sub ClipSetText(ByVal str As String)
        ' Clipboard.SetText rejects an empty string, so empty text is skipped and MyClipedStr
        ' keeps its previous value.
        If str <> "" Then
            Clipboard.SetText(str)
            MyClipedStr = str
        End If
    End Sub

    Public Sub WhenDeactive()
        ' ActiveForm is Nothing when none of this application's forms has focus, meaning another
        ' application was activated.
        If Form.ActiveForm Is Nothing Then
            外部actived = True
        End If
    End Sub

    Public Function MsgIsOk(ByVal msg As String, ByVal title As String) As Boolean
        Return MsgShow(msg, title)
    End Function

    Public Sub MsgOK(ByVal msg As String, ByVal title As String)
        MsgShow(msg, title, True)
    End Sub

    Public Function MsgIsYes(ByVal msg As String, ByVal title As String) As Boolean
        Return MsgShow(msg, title, , True)
    End Function

    ''' <summary>
    ''' MsgIsOk passes neither flag, MsgOK sets OKonley and MsgIsYes sets isYesNo. Only
    ''' DialogResult.OK counts as True, so closing the dialog any other way reads as a refusal; the
    ''' form is disposed when Using ends.
    ''' </summary>
    Private Function MsgShow(ByVal msg As String, ByVal title As String, Optional ByVal okonly As Boolean = False, Optional ByVal isYesNo As Boolean = False) As Boolean
        Using fm As New Form_MsgBox
            With fm
                .OKonley = okonly
                .isYesNo = isYesNo
                .Text = title
                .TextboxMsg.Text = msg
                If .ShowDialog = DialogResult.OK Then
                    Return True
                Else
                    Return False
                End If
            End With
        End Using
    End Function

    Public Sub Help(ByVal htmlFile_WishoutExtention As String)
        Dim path As String = Combine(Combine(My.Application.Info.DirectoryPath, "doc"), htmlFile_WishoutExtention & ".html")
        ProcessStart(path)
    End Sub

    Public Class Split2
        Private s0 As String
        Private s1 As String

        ''' <summary>
        ''' Splits at the first occurrence only. Without a match it returns False, with the whole
        ''' text as the first half and an empty second half; an empty separator matches at 0, giving
        ''' an empty first half.
        ''' </summary>
        Public Function 分割(ByVal text As String, ByVal 区切記号 As String) As Boolean
            Dim n As Integer = text.IndexOf(区切記号)
            If n >= 0 Then
                s0 = text.Substring(0, n)
                ' The whole separator is skipped. "a=b=c" split on "=" gives "a" and "b=c".
                s1 = text.Substring(n + 区切記号.Length)
                Return True
            Else
                s0 = text
                s1 = ""
                Return False
            End If
        End Function
        Public Function 前半() As String
            Return s0
        End Function

        Public Function 後半() As String
            Return s1
        End Function
    End Class

End Module
