Imports Subjects

Public Class DeviceTests

    <Fact>
    Public Sub EditDeviceOfEachKindShowsTheChangeInTheListsOfBothWindows()
        RunUI(Sub()
                  Dim f = Start(NewDatabase())
                  ' Each tuple gives a device grid, the handler that edits the grid's current row,
                  ' and a model shown in column 2 of that grid.
                  For Each kind In {(f.dgvHearingAids, "EditHearingAid", "Naida"), (f.dgvCochlearImplants, "EditCochlearImplant", "Synchrony"), (f.dgvCIProcessors, "EditCIProcessor", "Sonnet")}
                      Dim grid As DataGridView = kind.Item1
                      ' The current cell goes in column 1 of the row whose model matches, which
                      ' picks the device the edit handler opens.
                      grid.CurrentCell = grid.Item(1, grid.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(2).Value) = kind.Item3).Index)
                      ' The handler set up before Invoke runs on the device dialog. It checks that
                      ' the dialog loaded the selected model, renames the model with a trailing "
                      ' 2" and presses Update.
                      OnShown(Of frmDevice)(Sub(d)
                                                Assert.Equal(kind.Item3, d.txtDeviceModel.Text)
                                                d.txtDeviceModel.Text = kind.Item3 & " 2"
                                                d.btnUpdateDevice.PerformClick()
                                            End Sub)
                      Invoke(f, kind.Item2)
                      ' The grid is read again after the dialog closes, so the rename must already
                      ' be reloaded into it.
                      Assert.Contains(kind.Item3 & " 2", grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(2).Value)))
                  Next
                  ' The subject window's combos list each device as its index followed by
                  ' manufacturer and model, so the renamed models appear there too.
                  Assert.Contains(" 2: Phonak Naida 2", SubjectForm().cmbHAR.Items.Cast(Of String))
                  Assert.Contains(" 3: MED-EL Synchrony 2", SubjectForm().cmbCIL.Items.Cast(Of String))
                  Assert.Contains(" 3: MED-EL Sonnet 2", SubjectForm().cmbCPR.Items.Cast(Of String))
              End Sub)
    End Sub

    <Fact>
    Public Sub HearingAidUpSwapsItWithTheOneAboveAndTheCursorFollows()
        RunUI(Sub()
                  Dim db = NewDatabase()
                  ' With sort id 3, Oticon lands in row 2, below N/A and Phonak.
                  Sql(db, "INSERT INTO hearingaids (manufacturer, model, description, sortid) VALUES ('Oticon', 'Xceed', '', 3)")
                  Dim f = Start(db)
                  f.dgvHearingAids.CurrentCell = f.dgvHearingAids.Item(1, 2)
                  ' Up swaps the sort ids of Oticon and Phonak, giving Oticon 2 and Phonak 3. The
                  ' current row moves with it from 2 to 1.
                  Invoke(f, "btnHAArrowUp_Click")
                  Assert.Equal({"N/A", "Oticon", "Phonak"}, f.dgvHearingAids.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(1).Value)))
                  Assert.Equal(1, f.dgvHearingAids.CurrentRow.Index)
                  Assert.Equal("Oticon 2, Phonak 3", Sql(db, "SELECT group_concat(manufacturer || ' ' || sortid, ', ') FROM (SELECT * FROM hearingaids WHERE sortid > 1 ORDER BY sortid)"))

                  ' up on the first does nothing
                  f.dgvHearingAids.CurrentCell = f.dgvHearingAids.Item(1, 0)
                  Invoke(f, "btnHAArrowUp_Click")
                  Assert.Equal({"N/A", "Oticon", "Phonak"}, f.dgvHearingAids.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(1).Value)))
              End Sub)
    End Sub

    <Fact>
    Public Sub PathsSavedOnANewDatabaseStayAcrossARestartAndShowInExplorerUsesThem()
        RunUI(Sub()
                  Dim f = Start(NewDatabase())
                  Dim db = Path.Combine(TempDir, "new.db3")
                  Answers.Enqueue(db)
                  ' The new database at the queued path becomes the open one.
                  Invoke(f, "CreateNewDatabaseToolStripMenuItem_Click")
                  Assert.Equal(db, f.DbFile)
                  f.txtDirMainExperiments.Text = Path.Combine(TempDir, "byname")
                  f.txtDirMainExperimentsID.Text = Path.Combine(TempDir, "byid")
                  f.txtUpdatePath.Text = Path.Combine(TempDir, "updates")
                  ' The three paths are saved into the new database. Subject NH 7, John Smith, is
                  ' then added before the window closes.
                  Invoke(f, "btnPathsSave_Click")
                  Sql(db, "INSERT INTO subjects (type, typeid, lastname, firstname, valid, status) VALUES ('NH', 7, 'Smith', 'John', 1, 'active')")
                  f.Close()

                  ' A fresh start on the same file shows the saved paths again.
                  f = Start(db, "Show NH=-1")
                  Assert.Equal({Path.Combine(TempDir, "byname"), Path.Combine(TempDir, "byid"), Path.Combine(TempDir, "updates")}, {f.txtDirMainExperiments.Text, f.txtDirMainExperimentsID.Text, f.txtUpdatePath.Text})
                  Dim log = Explorer()
                  Directory.CreateDirectory(Path.Combine(TempDir, "byname", "NH", "JSmith"))
                  ' False opens the by-name folder NH\JSmith, which exists. True opens the by-id
                  ' folder NH\NH7, which does not exist yet; a Yes is queued for it, and the
                  ' folder exists afterwards.
                  Invoke(f, "ShowInExplorer", False)
                  Answers.Enqueue(DialogResult.Yes)
                  Invoke(f, "ShowInExplorer", True)
                  ' Opened gives the two paths handed to the explorer, in order.
                  Assert.Equal({Path.Combine(TempDir, "byname") & "\NH\JSmith", Path.Combine(TempDir, "byid") & "\NH\NH7"}, Opened(log, 2))
                  Assert.True(Directory.Exists(Path.Combine(TempDir, "byid", "NH", "NH7")))
              End Sub)
    End Sub

End Class
