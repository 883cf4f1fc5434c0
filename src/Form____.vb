''' <summary>
''' Shows an HTML text for the tag in TagName, restoring and saving its window size through
''' My.Settings.kh_size. A browser preview passes the text box and the style that StyleRead returns
''' for TagName to MakeSample. At most one FormStyle companion opens at a time, tracked by
''' IsOpenFormStyle and loaded with that tag's style. The companion sits to the right of this
''' window, follows it on every move or resize, and closes with it.
''' </summary>
Public Class Form結果表示


    ''' <summary>
    ''' Must be set before the form loads, because the title, preview and style lookups all read it.
    ''' </summary>
    Public TagName As String

    Private FormStyle As FormStyle

#Region "フォーム読込"
    Private Sub Form結果表示_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Me.Size = My.Settings.kh_size

        Me.Text = "Html - " & TagName
    End Sub


#End Region


    Private Sub Form結果表示_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Resets the external open flag for this window when it closes.
        Form_結果isOpen = False

        ' Writes the setting only when the size changed, so the next Load restores the last size.
        If Me.Size <> My.Settings.kh_size Then
            My.Settings.kh_size = Me.Size
        End If
        CloseFormStyle()
    End Sub

#Region "ブラウザ表示処理"

    Private Sub Buttonブラウザ表示_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buttonブラウザ表示.Click
        Dim strスタイル As String
        strスタイル = getStyleText()

        MakeSample(TextBox1.Text, strスタイル, TagName)


    End Sub
    Function getStyleText() As String
        getStyleText = StyleRead(TagName)
    End Function

#End Region

#Region "Buttonスタイル"
    Private Sub Button_style_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_style.Click
        OpenStyleForm()
    End Sub

    Private Sub OpenStyleForm()

        ' The flag is set before the form is built, so a second click while it is open does
        ' nothing.
        If IsOpenFormStyle = False Then

            '二重開きキャンセル
            IsOpenFormStyle = True

            FormStyle = New FormStyle

            新Formを右に配置(Me, FormStyle)

            With FormStyle
                ' Gives the style form a reference back to this window.
                .Form結果表示 = Me

                .TextBox1.Text = StyleRead(TagName)
                .種別 = TagName

                .Show()
            End With
        End If
    End Sub
    Public IsOpenFormStyle As Boolean = False

#End Region

    Private Sub CloseFormStyle()
        ' FormStyle only holds a live form while the flag is True, so the flag guards the Close
        ' call.
        If IsOpenFormStyle Then
            FormStyle.Close()

            IsOpenFormStyle = False
        End If
    End Sub

    Private Sub Form結果表示_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move
        再配置()
    End Sub

    Private Sub Form結果表示_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        再配置()
    End Sub

    ''' <summary>
    ''' Move and Resize can fire before any style form exists; the flag check skips placement then.
    ''' </summary>
    Private Sub 再配置()
        If IsOpenFormStyle Then
            新Formを右に配置(Me, FormStyle)
        End If

    End Sub

    Private Sub Buttonコピー_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buttonコピー.Click
        System.Windows.Forms.Clipboard.SetText(TextBox1.Text)
    End Sub
End Class
