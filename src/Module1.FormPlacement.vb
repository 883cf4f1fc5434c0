' Keeps a single result window beside the form that opened it, and places forms and the mouse
' cursor relative to one another. Every placement path ends in 枠を画面内に収める, which clamps a rectangle
' into the working area of the screen showing the reference form. Form_結果 and Form_結果isOpen are
' shared state: Form結果open creates the window once and reuses it, and Form結果再配置 moves it only
' while the flag is set.
Partial Module Module1
    Public Form_結果 As Form結果表示
    Public Form_結果isOpen As Boolean = False

    Public Sub Form結果open(ByVal fm As Form, ByVal html As String, ByVal tagName As String)
        ' Mono does not close an owned form along with its owner, so a window left behind by a
        ' closed option window is closed here.
        If Form_結果isOpen AndAlso Form_結果.Owner IsNot fm Then Form_結果.Close()
        ' A new window is created only when none is flagged open; being owned by fm keeps it above
        ' that form.
        If Not Form_結果isOpen Then
            Form_結果 = New Form結果表示
            Form_結果isOpen = True
            fm.AddOwnedForm(Form_結果)
        End If

        新Formを右に配置(fm, Form_結果)
        With Form_結果
            .TagName = tagName
            .TextBox1.Text = html
            .Show()
        End With

        ClipSetText(html)
    End Sub

    Public Sub Form結果再配置(ByVal fm As Form)
        If Not Form_結果isOpen Then Return
        新Formを右に配置(fm, Form_結果)
    End Sub

    Public Sub マウスカーソル位置指定(ByVal c As Control)
        Dim 位置 As Point
        With c
            位置.X = .Width / 2
            位置.Y = .Height / 2
            位置 = .PointToScreen(位置)
        End With
        マウスカーソル位置指定(位置)
    End Sub

    Public Sub マウスカーソル位置指定(ByVal c As Control, ByVal 相対位置 As Point)
        マウスカーソル位置指定(c.PointToScreen(相対位置))
    End Sub

    Public Sub マウスカーソル位置指定(ByVal 位置 As Point)
        Cursor.Hide()
        Cursor.Position = 位置
        Cursor.Show()
    End Sub

    Public Sub Formをマウス位置に配置(ByVal fm As Form, ByVal クライアント領域上端からのY As Integer)
        ' PointToClient of the window's own location gives the negated title-bar and border
        ' height, so y becomes an offset from the window's top edge; the cursor lands over the
        ' horizontal centre.
        Dim y As Integer = クライアント領域上端からのY - fm.PointToClient(fm.Location).Y
        Formをマウス位置に配置(fm, New Size(fm.Size.Width * 0.5, y))
    End Sub

    Public Sub Formをマウス位置に配置(ByVal fm As Form, ByVal c As Control)
        Dim 相対point As Point
        With c
            相対point = fm.PointToScreen(.Location + New Size(.Width * 0.5, .Height * 0.5)) - fm.Location
        End With
        ' Clamping can shift the form, so afterwards the cursor is moved onto the control's actual
        ' centre.
        Formをマウス位置に配置(fm, 相対point)
        マウスカーソル位置指定(c)
    End Sub

    Public Sub Formをマウス位置に配置(ByVal fm As Form, ByVal 相対point As Point)
        Dim pos As Point = Cursor.Position - 相対point
        fm.Location = pos
        Formを画面内に収める(fm)
    End Sub

    Public Sub 新Formを右に配置(ByVal myForm As Form, ByVal newForm As Form)
        新Formを配置(myForm, newForm, New Point(myForm.Width, 0))
    End Sub

    Public Sub 新Formを下に配置(ByVal myForm As Form, ByVal newForm As Form)
        新Formを配置(myForm, newForm, New Point(0, myForm.Height))
    End Sub

    Public Sub 新Formを配置(ByVal myForm As Form, ByVal newForm As Form, ByVal 相対位置 As Point)
        Dim rect As Rectangle
        rect.Location = myForm.Location + 相対位置
        rect.Size = newForm.Size
        枠を画面内に収める(myForm, rect)
        newForm.Location = rect.Location
    End Sub

    Public Sub Formを画面内に収める(ByVal fm As Form)
        Dim rect As New Rectangle
        rect.Location = fm.Location
        rect.Size = fm.Size
        枠を画面内に収める(fm, rect)
        fm.Location = rect.Location
    End Sub

    Public Sub 枠を画面内に収める(ByVal fm As Form, ByRef 枠 As Rectangle)
        Dim working As Rectangle = Screen.GetWorkingArea(fm)
        ' Shrinking the area by the frame size turns it into the allowed range for the top-left
        ' corner: with a 1920x1040 area at 0,0 and a 400x300 frame, X = 1700 becomes 1520. A frame
        ' wider than the area gets a negative range, and because Min runs last, the right edge is
        ' aligned instead.
        working.Size -= 枠.Size
        枠.X = Math.Max(枠.X, working.X)
        枠.X = Math.Min(枠.X, working.X + working.Width)
        枠.Y = Math.Max(枠.Y, working.Y)
        枠.Y = Math.Min(枠.Y, working.Y + working.Height)
    End Sub

    Public MyClipedStr As String
    Public Const StyleDir As String = "styles"
End Module
