''' <summary>
''' Performs case-sensitive find-and-replace on text files chosen through a shared OpenFileDialog,
''' reading the search and replacement text from FindTextBox and ReplaceTextBox and appending a
''' running log to LogBox. Each file handler reads the whole file with readwrite.ReadTextFromFile
''' and checks for the search text with InStr. It writes back with readwrite.WriteTextToFile only
''' when a match is found, so files without a match are left untouched. The Find box is checked only
''' after the dialog closes, so an empty entry stops the run with a message. The menu handlers show
''' help or about text, or end the program.
''' </summary>
Public Class MainForm

    ' Read Form: Find and Replace in readwrite.vb

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' This single-file variant rewrites the chosen file in place and keeps no backup copy.
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            If FindTextBox.Text = "" Then
                MsgBox("You have to put something in the Find box.")
            Else
                Dim Load As String
                Dim FoundTheString As Integer

                Load = OpenFileDialog1.FileName
                LogBox.Text &= Load & " loaded."
                Dim ReadIn As String = readwrite.ReadTextFromFile(Load)
                FoundTheString = 0
                ' InStr is 1-based and returns 0 when the text is absent; for example, finding
                ' "cat" in "a cat" gives 3, which leads to the replace branch.
                FoundTheString = InStr(ReadIn, FindTextBox.Text)

                If FoundTheString = 0 Then
                    LogBox.Text &= vbCrLf & " Text could not be located in the file." & vbCrLf & "====================" & vbCrLf
                    MsgBox("Cannot locate the text in the file.")
                Else
                    ' Replace swaps every occurrence, not just the first, so "cat cat" with "dog"
                    ' becomes "dog dog".
                    ReadIn = Replace(ReadIn, FindTextBox.Text, ReplaceTextBox.Text)
                    LogBox.Text = LogBox.Text & vbCrLf & FindTextBox.Text & " located and replaced with " & ReplaceTextBox.Text & vbCrLf & "====================" & vbCrLf
                    readwrite.WriteTextToFile(Load, ReadIn)
                    MsgBox("Completed successfully!")
                End If
            End If
        End If
    End Sub

    ' Help
    Private Sub HelpToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripMenuItem1.Click
        MsgBox("QREPLACE" & vbCr & vbCr & "QReplace is a simple but effective method to Find and Replace something in a text file." & vbCr & "It's useful if you have to replace the same text in a number of text files." & vbCr & vbCr & "Enter the text you want to change into `Find` box and the new text into the `Replace with` box." & vbCr & "(QReplace is sensitive to casing and spaces so use with care)." & vbCr & vbCr & "Select the `Choose files and replace text` button to browse to your files." & vbCr & "QReplace creates a log file of your progress in a textbox.")
    End Sub

    ' About
    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        MsgBox("QREPLACE : Jane Doe 2008-2009" & vbCr & vbCr & "QReplace is a tool for replacing text in a file." & vbCr & "Use with care, backup important files first." & vbCr & "* QReplace is without warranty *" & vbCr & vbCr & "Freeware software licence:" & vbCr & "Distribution without charge is permitted." & vbCr & "If you find QReplace useful, consider donating to Example Software:" & vbCr & "www.examplesoft.example")
    End Sub

    ' Exit
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        End
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Multiselect is set before the dialog opens so that FileNames holds every chosen path;
        ' the setting stays on for later uses of the same dialog.
        OpenFileDialog1.Multiselect = True
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            If FindTextBox.Text = "" Then
                MsgBox("You have to put something in the Find box.")
            Else
                ' Prepare String() array for multiple selection
                Dim Files() As String = OpenFileDialog1.FileNames
                Dim FileIndex As Integer = 0
                Dim FoundTheString As Integer
                ' Process multiple selection
                Dim file As String
                ' FileIndex advances once per pass, so Files(FileIndex) always refers to the same
                ' path as the loop variable file.
                For Each file In Files
                    LogBox.Text &= "Loaded: " & Files(FileIndex)

                    Dim ReadIn As String = readwrite.ReadTextFromFile(Files(FileIndex))
                    FoundTheString = 0
                    FoundTheString = InStr(ReadIn, FindTextBox.Text)

                    ' A miss is only logged, with no message box, so a run over many files is not
                    ' interrupted for each file without a match.
                    If FoundTheString = 0 Then
                        LogBox.Text &= vbCrLf & "Fail: Text could not be located in " & Files(FileIndex) & vbCrLf & "====================" & vbCrLf
                    Else
                        ReadIn = Replace(ReadIn, FindTextBox.Text, ReplaceTextBox.Text)
                        LogBox.Text &= vbCrLf & "Success! File " & Files(FileIndex) & ": " & FindTextBox.Text & " located and replaced with " & ReplaceTextBox.Text & vbCrLf & "====================" & vbCrLf
                        ' The new text overwrites the original at the same path.
                        readwrite.WriteTextToFile(Files(FileIndex), ReadIn)
                    End If
                    FileIndex += 1
                Next file
            End If
        End If
    End Sub
End Class
