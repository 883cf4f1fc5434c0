Imports System.Collections.Concurrent
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's forms on one thread, as the program does: My.Forms keeps a default instance
''' per thread, so every test reaches the same Form作業.
''' </summary>
Public Module UI
    Private ReadOnly work As New BlockingCollection(Of Action)
    Private uiThread As Thread

    Public Sub Run(ByVal job As Action)
        If uiThread Is Nothing Then
            uiThread = New Thread(Sub()
                                      For Each a As Action In work.GetConsumingEnumerable()
                                          a()
                                      Next
                                  End Sub)
            uiThread.IsBackground = True
            uiThread.SetApartmentState(ApartmentState.STA)
            uiThread.Start()
        End If
        Dim failure As Exception = Nothing
        Dim done As New ManualResetEventSlim
        work.Add(Sub()
                     Try
                         job()
                     Catch ex As Exception
                         failure = ex
                     Finally
                         done.Set()
                     End Try
                 End Sub)
        If Not done.Wait(TimeSpan.FromMinutes(2)) Then Throw New TimeoutException("the program's window thread is stuck")
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ''' <summary>Processes window messages and timers until the condition holds or 5 s pass.</summary>
    Public Function WaitFor(ByVal condition As Func(Of Boolean)) As Boolean
        Dim sw As Diagnostics.Stopwatch = Diagnostics.Stopwatch.StartNew()
        Do
            Application.DoEvents()
            If condition() Then Return True
            Thread.Sleep(10)
        Loop While sw.ElapsedMilliseconds < 5000
        Return False
    End Function

    ''' <summary>Waits for the result window to show the given markup, then checks the clipboard.</summary>
    Public Sub AssertResult(ByVal html As String)
        Assert.True(WaitFor(Function() Module1.Form_結果isOpen AndAlso Module1.Form_結果.TextBox1.Text = html),
                    If(Module1.Form_結果isOpen, Module1.Form_結果.TextBox1.Text, "no result window"))
        Assert.Equal(html, Clipboard.GetText())
    End Sub

    ''' <summary>Answers the next modal window of type T, as a user would, once it is up.</summary>
    Public Sub Answer(Of T As Form)(ByVal reply As Action(Of T))
        Answer(Function(f) TypeOf f Is T, Sub(f) reply(DirectCast(f, T)))
    End Sub

    Public Sub Answer(ByVal isIt As Func(Of Form, Boolean), ByVal reply As Action(Of Form))
        Dim timer As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms
                                       If isIt(f) AndAlso f.Visible Then
                                           timer.Stop()
                                           reply(f)
                                           Exit For
                                       End If
                                   Next
                               End Sub
        timer.Start()
    End Sub

    ''' <summary>
    ''' The main window, shown alone, with an empty text, no clipboard text, no own copy, no presets
    ''' and the settings at their defaults.
    ''' </summary>
    Public Function Main() As Form作業
        Dim fm As Form作業 = My.Forms.Form作業
        If Not fm.Visible Then fm.Show()
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If f IsNot fm Then f.Close()
        Next
        Application.DoEvents()
        My.Settings.Reset()
        Module設定.Folder_settings確保()
        ' A preset left by a failed test would bring up an unanswered overwrite question.
        For Each f As String In IO.Directory.GetFiles(Module設定.Folder_settings)
            IO.File.Delete(f)
        Next
        Module1.MyClipedStr = Nothing
        Clipboard.Clear()
        fm.TextBox1.Text = ""
        Return fm
    End Function

    ''' <summary>
    ''' Puts a test's xdg-open first on PATH, which writes down the file that the program hands it
    ''' instead of opening it, and returns the path of that record.
    ''' </summary>
    Public Function OpenerRecord() As String
        Dim dir As String = IO.Path.Combine(IO.Path.GetTempPath(), "cliphtml-tests")
        Dim record As String = IO.Path.Combine(dir, "opened.txt")
        If Not Environment.GetEnvironmentVariable("PATH").StartsWith(dir & ":") Then
            IO.Directory.CreateDirectory(dir)
            IO.File.WriteAllText(IO.Path.Combine(dir, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$1"" > """ & record & """" & vbLf)
            Diagnostics.Process.Start("chmod", "+x " & IO.Path.Combine(dir, "xdg-open")).WaitForExit()
            Environment.SetEnvironmentVariable("PATH", dir & ":" & Environment.GetEnvironmentVariable("PATH"))
        End If
        IO.File.Delete(record)
        Return record
    End Function

    Private Declare Function XOpenDisplay Lib "libX11.so.6" (ByVal name As IntPtr) As IntPtr
    Private Declare Function XSetInputFocus Lib "libX11.so.6" (ByVal display As IntPtr, ByVal focus As IntPtr, ByVal revertTo As Integer, ByVal time As IntPtr) As Integer
    Private Declare Function XCloseDisplay Lib "libX11.so.6" (ByVal display As IntPtr) As Integer

    ''' <summary>Moves the X input focus away from the program, as switching to another program does.</summary>
    Public Sub FocusAway()
        Dim display As IntPtr = XOpenDisplay(IntPtr.Zero)
        XSetInputFocus(display, New IntPtr(1), 1, IntPtr.Zero)
        XCloseDisplay(display)
        Assert.True(WaitFor(Function() Form.ActiveForm Is Nothing), "the program kept the focus")
    End Sub

    ''' <summary>The open window of type T.</summary>
    Public Function Open(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().Single()
    End Function

    ''' <summary>Raises a protected event method of a control, as Windows does for a user.</summary>
    Public Sub Raise(ByVal c As Control, ByVal method As String, ByVal e As EventArgs)
        c.GetType().GetMethod(method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance,
                              Nothing, {e.GetType()}, Nothing).Invoke(c, {e})
    End Sub
End Module
