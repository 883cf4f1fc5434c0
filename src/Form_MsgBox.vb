''' <summary>
''' Sizes a message dialog to fit its text and then places it at the mouse position. OKonley and
''' isYesNo are read once in Load, so they must be set before the form is shown.
''' </summary>
Public Class Form_MsgBox


    Public OKonley As Boolean = False
    Public isYesNo As Boolean = False

    Private Sub FormMsgBox_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        width計算()

        If isYesNo Then
            ' 文字列入れ替え
            Me.ButtonOK.Text = "Yes"
            Me.ButtonCancel.Text = "No"
        End If

        Formをマウス位置に配置(Me, ButtonOK)

    End Sub

    Private Sub width計算()
        'この中で順番気にして

        With TextboxMsg

            If OKonley Then
                ' Centres OK on the width before any widening. The later offset adds half of the
                ' extra width, which keeps OK centred.
                ButtonOK.Location = New Size(Me.Width * 0.5 - ButtonOK.Width * 0.5, ButtonOK.Location.Y)
                ButtonCancel.Visible = False
            End If

            Dim text As String = .Text
            Dim font As System.Drawing.Font = .Font

            Dim lines As String() = Split(text, vbCrLf)

            Dim maxwidth As Integer
            Dim sum_lineheight As Integer

            maxwidth = 0
            sum_lineheight = 0

            ' Each line's width and height are measured with a trailing full-width space. Because
            ' of that space, an empty line still adds one line of height.
            For Each line As String In lines
                ' 　は幅を取るための調整用スペース文字
                Dim width As Integer = TextRenderer.MeasureText(line & "　", font).Width
                ' 一行の高さを計算。空行も　で一行分の高さになる

                sum_lineheight += TextRenderer.MeasureText(line & "　", font).Height
                maxwidth = Math.Max(maxwidth, width)

            Next

            ' 16 px of margin is added. If the lines total 40 px and the box is 30 px high, the
            ' form grows by 26 px. A negative value shrinks the form.
            Dim addheight As Integer = sum_lineheight + 16 - .Height
            Dim addwidth As Integer = maxwidth - .Width

            ' Width only grows. Buttons move by half the growth so they stay in place relative to
            ' the centre.
            If addwidth > 0 Then
                Me.Width += addwidth
                Dim LocOffset As New Size(addwidth * 0.5, 0)
                ButtonCancel.Location += LocOffset
                ButtonOK.Location += LocOffset
            End If
            Me.Height += addheight

        End With


    End Sub

End Class
