''' <summary>
''' On load, positions the form using Formをマウス位置に配置 with ButtonOK.
''' </summary>
Public Class Form_保存fileName入力
    Private Sub Form保存fileName入力_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Formをマウス位置に配置(Me, ButtonOK)
    End Sub
End Class
