Imports System.Reflection

Public Class StartTests
    <Fact>
    Public Sub StartOpensTheMainWindowWithThePresetFolder()
        UI.Run(Sub()
                   Dim app As My.MyApplication = My.Application
                   Dim flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
                   GetType(My.MyApplication).GetMethod("OnCreateMainForm", flags).Invoke(app, Nothing)
                   Dim fm As Form = GetType(My.MyApplication).GetProperty("MainForm", flags).GetValue(app)
                   Assert.Same(My.Forms.Form作業, fm)
                   Assert.True(app.SaveMySettingsOnExit)
                   fm.Show()
                   Assert.Equal(My.Settings.size, fm.Size)
                   Assert.Equal(IO.Path.Combine(My.Application.Info.DirectoryPath, "settings"), Module設定.Folder_settings)
                   Assert.True(IO.Directory.Exists(Module設定.Folder_settings))
               End Sub)
    End Sub
End Class
