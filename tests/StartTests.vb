Imports System.Reflection

''' <summary>
''' Plays the program's own startup step and its Quit command, then checks what they leave in the
''' window and in My.Settings.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub StartOpensTheMainWindowWithThePresetFolder()
        UI.Run(Sub()
                   My.Settings.Reset()
                   Dim app As My.MyApplication = My.Application
                   Dim flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
                   ' OnCreateMainForm and MainForm are non-public, so reflection runs the startup
                   ' step without starting a message loop.
                   GetType(My.MyApplication).GetMethod("OnCreateMainForm", flags).Invoke(app, Nothing)
                   Dim fm As Form = GetType(My.MyApplication).GetProperty("MainForm", flags).GetValue(app)
                   ' The main form must be the My.Forms default instance, the same one UI.Main
                   ' returns.
                   Assert.Same(My.Forms.Form作業, fm)
                   Assert.True(app.SaveMySettingsOnExit)
                   fm.Show()
                   Assert.Equal(My.Settings.size, fm.Size)
                   Assert.Equal(IO.Path.Combine(My.Application.Info.DirectoryPath, "settings"), Module設定.Folder_settings)
                   Assert.True(IO.Directory.Exists(Module設定.Folder_settings))
               End Sub)
    End Sub

    <Fact>
    Public Sub QuitKeepsTheSizeAndThePresetFolder()
        UI.Run(Sub()
                   Dim fm As Form作業 = UI.Main()
                   Dim folder As String = Module設定.Folder_settings
                   fm.Size = New Drawing.Size(640, 320)
                   Module設定.Folder_settings = IO.Path.GetTempPath()
                   fm.QuitToolStripMenuItem.PerformClick()
                   Assert.False(fm.Visible)
                   Assert.Equal(New Drawing.Size(640, 320), My.Settings.size)
                   Assert.Equal(IO.Path.GetTempPath(), My.Settings.設定フォルダ)
                   Module設定.Folder_settings = folder
               End Sub)
    End Sub
End Class
