' Stand-in for what .NET's data binding does and Mono's does not: Mono's bindings do not follow a
' setting that changes in code (a preset loaded, a font chosen, the settings reset), so the controls
' bound to it would go on showing, and writing back, the old value. This part of My.MySettings reads
' the new value into every bound control of the open windows that does not show it yet; the control
' whose own edit wrote the value is left alone, as .NET does (under Mono, reading a list item into
' the combo box being typed in would select its text, and the next key would replace it).
Namespace My
    Partial Friend NotInheritable Class MySettings
        Private Sub BoundControlsRead(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs) Handles Me.PropertyChanged
            For Each fm As Form In Application.OpenForms
                BoundControlsRead(fm, e.PropertyName)
            Next
        End Sub

        Private Sub BoundControlsRead(ByVal c As Control, ByVal name As String)
            For Each b As Binding In c.DataBindings
                If b.DataSource Is Me AndAlso b.BindingMemberInfo.BindingField = name AndAlso
                   Not Equals(CallByName(b.Control, b.PropertyName, CallType.Get), Me(name)) Then b.ReadValue()
            Next
            For Each child As Control In c.Controls
                BoundControlsRead(child, name)
            Next
        End Sub
    End Class
End Namespace
