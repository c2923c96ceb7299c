Imports Subjects

Public Class HelpTests

    <Fact>
    Public Sub AboutShowsTitleAndVersionAndOkClosesIt()
        RunUI(Sub()
                  Dim f = Start(NewDatabase())
                  ' The dialog is opened twice to show it can be shown again after OK has closed
                  ' it. Each showing adds "About Subjects" to Messages.
                  For i = 1 To 2
                      OnShown(Of frmAbout)(Sub(a)
                                               Assert.Equal("Subjects", a.lblTitle.Text)
                                               ' The expected version text comes from the assembly
                                               ' version of the main form's assembly.
                                               Assert.Equal("Version " & GetType(frmMain).Assembly.GetName().Version.ToString(), a.lblVersion.Text)
                                               a.btnOK.PerformClick()
                                               Assert.Equal(DialogResult.OK, a.DialogResult)
                                           End Sub)
                      Invoke(f, "AboutToolStripMenuItem_Click")
                  Next
                  Assert.Equal({"About Subjects", "About Subjects"}, Messages)
              End Sub)
    End Sub

    <Fact>
    Public Sub HistoryOpensTheShippedFileOrSaysItIsMissing()
        RunUI(Sub()
                  Dim f = Start(NewDatabase())
                  Dim history = Path.Combine(Path.GetDirectoryName(GetType(frmMain).Assembly.Location), "doc", "history.txt")
                  Try
                      Invoke(f, "HistoryOfSubjectsToolStripMenuItem_Click")
                  Catch ex As ComponentModel.Win32Exception
                      ' handed to the desktop, which is not here
                  End Try
                  ' With the shipped doc\history.txt in place, no message appears.
                  Assert.Empty(Messages)
                  ' Moving the file away makes the handler report it missing. The Finally block
                  ' moves it back so later tests still find it.
                  File.Move(history, history & ".away")
                  Try
                      Invoke(f, "HistoryOfSubjectsToolStripMenuItem_Click")
                  Finally
                      File.Move(history & ".away", history)
                  End Try
                  Assert.StartsWith("File not existing:", Messages.Single())
              End Sub)
    End Sub

    <Fact>
    Public Sub CheckForUpdatesComparesTheVersionInTheUpdateFolder()
        RunUI(Sub()
                  Dim f = Start(NewDatabase())
                  Dim updates = Directory.CreateDirectory(Path.Combine(TempDir, "updates")).FullName
                  ' The update folder gets a copy of the shipped history, so its version equals
                  ' the running one.
                  File.Copy(Path.Combine(Path.GetDirectoryName(GetType(frmMain).Assembly.Location), "doc", "history.txt"), Path.Combine(updates, "history.txt"))
                  f.txtUpdatePath.Text = updates
                  Invoke(f, "btnPathsSave_Click")
                  Invoke(f, "CheckForUpdatesToolStripMenuItem_Click")
                  Assert.StartsWith("Your version is up-to-date!", Messages.Last())

                  File.WriteAllText(Path.Combine(updates, "history.txt"), "*** v9.0.0.0" & vbCrLf & "- a later version" & vbCrLf & File.ReadAllText(Path.Combine(updates, "history.txt")))
                  Answers.Enqueue(DialogResult.No)
                  Invoke(f, "CheckForUpdatesToolStripMenuItem_Click")
                  Assert.StartsWith("A new version is available:", Messages.Last())
                  Assert.Contains("- a later version", Messages.Last())
              End Sub)
    End Sub

End Class
