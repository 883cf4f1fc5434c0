''' <summary>
''' Shows a small menu whose V and A buttons pass their own control name to Form作業.FormMenu and then
''' close the menu. The menu also closes itself as soon as it loses activation.
''' </summary>
Public Class FormMenu


    Private Sub FormMenu_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub

    Private Sub FormMenu_Deactivate(sender As Object, e As EventArgs) Handles Me.Deactivate
        Me.Close()
    End Sub

    Private Sub V_Click(sender As Object, e As EventArgs) Handles V.Click
        Cllicked(sender.name)
    End Sub

    Private Sub A_Click(sender As Object, e As EventArgs) Handles A.Click
        Cllicked(sender.name)
    End Sub

    Private Sub Cllicked(nm As String)
        Form作業.FormMenu(nm)
        Me.Close()
    End Sub


End Class
