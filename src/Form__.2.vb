''' <summary>
''' Picks a font through a dialog seeded with the button's current font, applies the result to the
''' button, then labels the button with that font's name and size.
''' </summary>
Public Class Form設定

    Private Sub Button_TextFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_TextFont.Click
        FontDialog1.Font = Button_TextFont.Font
        FontDialog1.ShowDialog()

        Button_TextFont.Font = FontDialog1.Font

        setButton_TextFont()

        br設定()
    End Sub

    Private Sub setButton_TextFont()
        With Button_TextFont
            ' Name and size are joined with a comma, so a font named X at 9 points shows as "X,9".
            .Text = .Font.Name & "," & .Font.Size
        End With
    End Sub
    Private Sub br設定()
    End Sub
End Class
