Imports System.IO
Imports System.Windows.Forms
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test drives the real form through its dialogs. Tests run one at a time, as the assembly
''' attribute requires, because ClickThrough watches the process-wide Application.OpenForms list and
''' would pick up another test's windows.
''' </summary>
Public Class MainFormTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test gets its own empty random temp
    ''' folder, and Dispose removes it with all the files the test wrote.
    ''' </summary>
    Private ReadOnly folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(folder, True)
    End Sub

    ' Runs click while a timer hands each window that opens meanwhile to the next step, and returns
    ' how many windows were handed on. A window beyond the steps, or a failing step, closes every
    ' window the click opened and fails the click.
    Private Shared Function ClickThrough(click As Action, ParamArray steps As Action(Of Form)()) As Integer
        ' Windows open before the click are marked as seen, so only windows the click opens count.
        ' The list only grows, including windows later closed.
        Dim seen As List(Of Form) = Application.OpenForms.Cast(Of Form)().ToList()
        Dim before As Integer = seen.Count
        Dim failure As Exception = Nothing
        ' A Windows Forms timer ticks on the UI thread only while messages are pumped, which
        ' happens inside the modal dialogs the click shows. That is how steps run before click
        ' returns.
        Using timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick, Sub()
                                       ' Each tick hands on at most one new window, so two windows
                                       ' opening together are handled on consecutive ticks.
                                       Dim window As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) Not seen.Contains(f))
                                       If window Is Nothing Then Return
                                       seen.Add(window)
                                       Try
                                           ' With the main form already open, before is 1; the
                                           ' first new window makes seen.Count 2, so index 0 picks
                                           ' the first step.
                                           Dim index As Integer = seen.Count - before - 1
                                           If index = steps.Length Then Throw New InvalidOperationException("Unexpected window: " & window.Text)
                                           steps(index)(window)
                                       Catch ex As Exception
                                           failure = ex
                                           ' Windows close newest first, so the innermost modal
                                           ' loop ends before the one that opened it, and click
                                           ' can return.
                                           For Each opened In seen.Skip(before).Reverse().ToList()
                                               opened.Close()
                                           Next
                                       End Try
                                   End Sub
            timer.Start()
            click()
        End Using
        ' Rethrown after the timer is disposed, so no further tick runs while the test fails.
        If failure IsNot Nothing Then Throw failure
        Return seen.Count - before
    End Function

    Private Shared Function AllControls(parent As Control) As IEnumerable(Of Control)
        ' Searches depth-first, parent before children, so buttons nested inside panels or other
        ' containers are found.
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(AllControls(c)))
    End Function

    ' Presses the window's button; the click is posted, so that a window it opens reaches the timer's next tick.
    Private Shared Function Press(text As String) As Action(Of Form)
        ' First throws when no button has that text; ClickThrough then catches it and fails the
        ' click.
        Return Sub(window) window.BeginInvoke(New MethodInvoker(AddressOf AllControls(window).OfType(Of Button)().First(Function(b) b.Text = text).PerformClick))
    End Function

    ' Types the names into the open dialog's File name box, as a user picking several files would, and opens them.
    Private Shared Function Choose(ParamArray names As String()) As Action(Of Form)
        Return Sub(dialog)
                   ' Relies on the focused control being the file name box. Each name is quoted
                   ' and joined with spaces, for example "match.txt" "other.txt".
                   dialog.ActiveControl.Text = String.Join(" ", names.Select(Function(n) """" & n & """"))
                   Press("Open")(dialog)
               End Sub
    End Function

    Private Function OpenMainForm() As MainForm
        Dim form As New MainForm()
        ' The dialog opens in the test folder, so bare file names resolve there.
        form.OpenFileDialog1.InitialDirectory = folder
        form.Show()
        Return form
    End Function

    <Fact>
    Public Sub TheStartOpensMainFormAsTheMainWindow()
        Dim opened As Form = Nothing
        ' Closing the single window ends the run that Main started, so Main returns.
        Assert.Equal(1, ClickThrough(Sub() Global.QReplace.My.MyApplication.Main(New String() {}),
                                     Sub(window)
                                         opened = window
                                         window.Close()
                                     End Sub))
        Assert.IsType(Of MainForm)(opened)
    End Sub

    <Fact>
    Public Sub ButtonReplacesEveryMatchInTheChosenFilesAndLogsEachFile()
        Dim match As String = Path.Combine(folder, "match.txt")
        Dim other As String = Path.Combine(folder, "other.txt")
        File.WriteAllText(match, "hello world, hello again")
        Dim otherBytes As Byte() = {&H63, &H61, &H66, &HE9}
        File.WriteAllBytes(other, otherBytes)
        Using form As MainForm = OpenMainForm()
            form.FindTextBox.Text = "hello"
            form.ReplaceTextBox.Text = "bye"
            ' Only the file dialog opens; no message box appears when the find text is set.
            Assert.Equal(1, ClickThrough(AddressOf form.Button1.PerformClick, Choose("match.txt", "other.txt")))
            Assert.Equal("bye world, bye again", File.ReadAllText(match))
            ' The file has no match, and a byte-for-byte comparison shows it was not rewritten.
            Assert.Equal(otherBytes, File.ReadAllBytes(other))
            Assert.Contains("Success! File " & match & ": hello located and replaced with bye", form.LogBox.Text)
            Assert.Contains("Fail: Text could not be located in " & other, form.LogBox.Text)
        End Using
    End Sub

    <Fact>
    Public Sub EmptyFindBoxShowsAMessageAndChangesNothing()
        Dim match As String = Path.Combine(folder, "match.txt")
        File.WriteAllText(match, "hello")
        Using form As MainForm = OpenMainForm()
            form.ReplaceTextBox.Text = "bye"
            ' With an empty find box, a message box follows the file dialog and must be dismissed
            ' with OK.
            Assert.Equal(2, ClickThrough(AddressOf form.Button1.PerformClick, Choose("match.txt"), Press("OK")))
            Assert.Equal("hello", File.ReadAllText(match))
            Assert.Equal("", form.LogBox.Text)
        End Using
    End Sub

    <Fact>
    Public Sub HelpAndAboutEachShowAMessage()
        Using form As MainForm = OpenMainForm()
            Assert.Equal(1, ClickThrough(AddressOf form.HelpToolStripMenuItem1.PerformClick, Press("OK")))
            Assert.Equal(1, ClickThrough(AddressOf form.AboutToolStripMenuItem.PerformClick, Press("OK")))
        End Using
    End Sub

    <Fact>
    Public Sub ReadingAMissingFileGivesNothing()
        ' A missing path gives Nothing rather than an exception.
        Assert.Null(readwrite.ReadTextFromFile(Path.Combine(folder, "missing.txt")))
    End Sub
End Class
