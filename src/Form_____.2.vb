''' <summary>
''' Lets the user choose the separator placed after line numbers. OK maps the combo box labels to
''' actual characters and stores the result in the public field 区切り文字 for the calling code to read.
''' </summary>
Public Class Form行番号付加
    Public 区切り文字 As String


    Private Sub ButtonOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonOK.Click
        Dim strResult As String
        strResult = ComboBox区切り文字.Text
        Select Case strResult
            Case "無し"
                区切り文字 = ""
            Case "TAB記号"

                区切り文字 = vbTab
            Case "スペース"
                区切り文字 = " "
            ' Any other entry is used as typed, so entering ":" gives ":".
            Case Else
                区切り文字 = ComboBox区切り文字.Text
        End Select

    End Sub

    Private Sub Form行番号付加_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        マウスカーソル位置指定(ButtonOK)
    End Sub
End Class
