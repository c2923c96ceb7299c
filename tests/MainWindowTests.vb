Imports Subjects

Public Class MainWindowTests

    ''' <summary>
    ''' Fires Timer2's tick by hand and returns the Last Name column. In the filter test it is
    ''' called after each checkbox change to get the list the filters leave.
    ''' </summary>
    Private Shared Function Search(f As frmMain) As String()
        Invoke(f, "Timer2_Tick")
        Return Column(f, "Last Name")
    End Function

    Private Shared Function ClipboardLines() As String()
        ' Splits on CR and LF with empty pieces dropped and each line trimmed, so the clipboard's
        ' line ends and padding don't affect the comparison.
        Return Clipboard.GetText().Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries).Select(Function(l) l.Trim()).ToArray()
    End Function

    <Fact>
    Public Sub OptionsAreReadOnStartAndWrittenOnClose()
        RunUI(Sub()
                  Dim db = NewDatabase()
                  ' The options file stores line breaks in the search text as tabs, and booleans
                  ' as -1 and 0.
                  Dim f = Start(db, "Show NH=0", "Show CI=-1", "Show HI=0", "Font Size=10.5", "Remember Search=-1", "Search String=Graz" & vbTab & "Jane", "CSV Separator=;")
                  Assert.Equal({False, True, False}, {f.ckbShowNH.Checked, f.ckbShowCI.Checked, f.ckbShowHI.Checked})
                  Assert.Equal(10.5F, f.dgvAllSubjects.Font.Size)
                  ' The tab in the stored search string becomes CRLF in the box.
                  Assert.Equal("Graz" & vbCrLf & "Jane", f.txtSearch.Text)
                  ' Among the shown CI subjects, only Doe matches both Graz and Jane.
                  Assert.Equal({"Doe"}, Column(f, "Last Name"))
                  f.ckbShowHI.Checked = True
                  f.txtSearch.Text = "Linz" & vbLf & "Rick"
                  ' Closing writes the options, and the LF in the search box is saved as a tab.
                  f.Close()
                  Assert.Contains("Search String=Linz" & vbTab & "Rick", File.ReadAllLines(OptionsFile()))

                  ' The second window is made by Main() with no option strings given. Its
                  ' database, HI box, search text and separator all match what the first window
                  ' wrote on closing.
                  f = Main()
                  f.Show()
                  Application.DoEvents()
                  Assert.Equal({db, "True", "Linz" & vbCrLf & "Rick", ";"}, {f.DbFile, CStr(f.ckbShowHI.Checked), f.txtSearch.Text, Options.gszSeparator})
              End Sub)
    End Sub

    <Fact>
    Public Sub SearchListsTheSubjectsThatMatchEveryWordAndEscClearsIt()
        RunUI(Sub()
                  Dim f = Start(NewDatabase(), "Show NH=-1", "Show CI=-1", "Show HI=-1", "Show Inactive=0")
                  ' Lower-case words still find Graz and Jane, and the list keeps only subjects
                  ' that match both.
                  f.txtSearch.Text = "graz" & vbLf & "jane"
                  Invoke(f, "btnSearch_Click")
                  Assert.Equal({"Doe"}, Column(f, "Last Name"))
                  ' Escape empties the search box, and the list returns to all three active
                  ' subjects.
                  Invoke(f, "txtSearch_KeyDown", f.txtSearch, New KeyEventArgs(Keys.Escape))
                  Assert.Equal("", f.txtSearch.Text)
                  Assert.Equal(3, f.dgvAllSubjects.RowCount)
              End Sub)
    End Sub

    <Fact>
    Public Sub FiltersNarrowTheList()
        RunUI(Sub()
                  Dim db = NewDatabase()
                  ' Gone is invalid, so it shows up only once admin mode is on and deleted
                  ' subjects are included, at the end of the test.
                  Sql(db, "INSERT INTO subjects (type, typeid, lastname, firstname, valid, status, gender) VALUES ('NH', 2, 'Gone', 'Greg', 0, 'active', 1)")
                  Dim f = Start(db, "Show NH=-1", "Show CI=0", "Show HI=0", "Show Inactive=0")
                  ' Each step changes one box and reruns the search through Search. With only NH
                  ' subjects shown, the list holds Smith.
                  Assert.Equal({"Smith"}, Search(f))
                  f.ckbShowCI.Checked = True
                  Assert.Equal({"Doe", "Poe", "Smith"}, Search(f))
                  f.ckbBiLat.Checked = True
                  ' ckbBiLat drops Poe. Checking ckbUniLat as well gives Poe and Smith, so Smith
                  ' is listed in both cases.
                  Assert.Equal({"Doe", "Smith"}, Search(f))
                  f.ckbUniLat.Checked = True
                  Assert.Equal({"Poe", "Smith"}, Search(f))
                  f.ckbUniLat.Checked = False
                  f.ckbShowHI.Checked = True
                  f.ckbInactive.Checked = True
                  ' With HI and inactive subjects shown, Roe joins the list.
                  Assert.Equal({"Doe", "Poe", "Roe", "Smith"}, Search(f))
                  f.ckbF.Checked = True
                  Assert.Equal({"Doe", "Poe"}, Search(f))
                  f.ckbM.Checked = True
                  ' With ckbF still set, checking ckbM lists Roe and Smith instead of Doe and Poe.
                  Assert.Equal({"Roe", "Smith"}, Search(f))
                  f.ckbM.Checked = False
                  f.ckbPhonetics.Checked = True
                  Assert.Equal({"Doe"}, Search(f))
                  f.ckbPhonetics.Checked = False
                  f.ckbNewsletter.Checked = True
                  Assert.Equal({"Smith"}, Search(f))
                  f.ckbNewsletter.Checked = False
                  f.ckbAdminMode.Checked = True
                  f.ckbIncludeDeletedSubjects.Checked = True
                  ' Admin mode plus deleted subjects brings back the invalid Gone. The empty
                  ' Messages shows that no step raised a message.
                  Assert.Contains("Gone", Search(f))
                  Assert.Empty(Messages)
              End Sub)
    End Sub

    <Fact>
    Public Sub DeleteUndeleteAndCleanDatabase()
        RunUI(Sub()
                  Dim db = NewDatabase()
                  Dim f = Start(db, "Show NH=-1", "Show CI=-1", "Show HI=-1", "Show Inactive=0")
                  SelectSubject(f, "Smith")
                  Answers.Enqueue(DialogResult.Yes)
                  ' After the queued Yes, delete sets valid to 0 and leaves the row in the table.
                  Invoke(f, "btnDeleteSubject_Click")
                  Assert.Equal({"Doe", "Poe"}, Column(f, "Last Name"))
                  Assert.Equal(0L, Sql(db, "SELECT valid FROM subjects WHERE lastname = 'Smith'"))

                  f.ckbAdminMode.Checked = True
                  f.ckbIncludeDeletedSubjects.Checked = True
                  Invoke(f, "RefreshDataToolStripMenuItem_Click")
                  ' Deleted subjects are listed with "* " before their type.
                  Assert.Equal("* NH", Column(f, "Type")(Array.IndexOf(Column(f, "Last Name"), "Smith")))
                  SelectSubject(f, "Smith")
                  Invoke(f, "btnUndeleteSubject_Click")
                  Assert.Equal(1L, Sql(db, "SELECT valid FROM subjects WHERE lastname = 'Smith'"))

                  SelectSubject(f, "Poe")
                  Answers.Enqueue(DialogResult.Yes)
                  ' The Delete key in the grid deletes like the button, again after a Yes.
                  Invoke(f, "dgvAllSubjects_KeyDown", f.dgvAllSubjects, New KeyEventArgs(Keys.Delete))
                  Answers.Enqueue(DialogResult.Yes)
                  ' Clean database removes the rows with valid 0 for good, after its own Yes.
                  Invoke(f, "btnCleanDatabase_Click")
                  Assert.Equal(0L, Sql(db, "SELECT COUNT(*) FROM subjects WHERE lastname = 'Poe'"))
                  Assert.Equal({"Doe", "Smith"}, Column(f, "Last Name"))
              End Sub)
    End Sub

    <Fact>
    Public Sub AddDeleteAndMoveDevices()
        RunUI(Sub()
                  Dim db = NewDatabase()
                  Dim f = Start(db)
                  OnShown(Of frmDevice)(Sub(d)
                                            ' With two hearing aids listed, the add dialog offers
                                            ' sort id 3.
                                            Assert.Equal(3D, d.numSortID.Value)
                                            d.txtDeviceManufacturer.Text = "Oticon"
                                            d.txtDeviceModel.Text = "Xceed"
                                            d.btnAddDevice.PerformClick()
                                        End Sub)
                  Invoke(f, "btnAddHearingAid_Click")
                  Assert.Equal("Oticon", f.dgvHearingAids.Item(1, 2).Value)

                  ' a device that a subject uses stays; an unused one goes
                  f.ckbAdminMode.Checked = True
                  f.dgvHearingAids.CurrentCell = f.dgvHearingAids.Item(1, 1)
                  ' Phonak Naida is used by a subject, so deleting it is refused with a message
                  ' naming the count of linked subjects.
                  Invoke(f, "btnDeleteHearingAid_Click")
                  Assert.StartsWith("Sorry, this device (Phonak Naida) cannot be deleted! It is currently linked to 1 subject(s):", Messages.Last())
                  ' The selection is cleared first so that only row 2, Oticon, is chosen. After
                  ' the Yes the grid is back to two rows.
                  f.dgvHearingAids.ClearSelection()
                  f.dgvHearingAids.CurrentCell = f.dgvHearingAids.Item(1, 2)
                  Answers.Enqueue(DialogResult.Yes)
                  Invoke(f, "btnDeleteHearingAid_Click")
                  Assert.Equal(2, f.dgvHearingAids.RowCount)

                  f.dgvCIProcessors.CurrentCell = f.dgvCIProcessors.Item(1, 1)
                  ' Down swaps MED-EL with Cochlear below it, and the current row follows to index
                  ' 2.
                  Invoke(f, "btnCIProcessorArrowDown_Click")
                  Assert.Equal({"N/A", "MED-EL", "Cochlear"}, f.dgvCIProcessors.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(1).Value)))
                  Assert.Equal(2, f.dgvCIProcessors.CurrentRow.Index)

                  ' with the sort ids 1 to 99 all taken, a new implant is offered 99
                  Sql(db, "WITH RECURSIVE n(i) AS (SELECT 4 UNION ALL SELECT i + 1 FROM n WHERE i < 99) INSERT INTO implants (manufacturer, model, description, sortid) SELECT 'AB', 'HiRes', '', i FROM n")
                  OnShown(Of frmDevice)(Sub(d) Assert.Equal(99D, d.numSortID.Value))
                  Invoke(f, "btnAddCochlearImplant_Click")
              End Sub)
    End Sub

    <Fact>
    Public Sub CopyToClipboardWithAndWithoutHeaders()
        RunUI(Sub()
                  Dim f = Start(NewDatabase(), "Show CI=0")
                  ' With CI subjects hidden, the first row is Smith. Copying takes the current
                  ' cell.
                  f.dgvAllSubjects.CurrentCell = f.dgvAllSubjects.Item("Last Name", 0)
                  f.ckbIncludeHeadersInClipboard.Checked = True
                  Invoke(f, "CopyToClipboardToolStripMenuItem1_Click")
                  Assert.Equal({"Last Name", "Smith"}, ClipboardLines())
                  f.ckbIncludeHeadersInClipboard.Checked = False
                  ' Ctrl+C in the grid copies like the menu item, now without the header line.
                  Invoke(f, "dgvAllSubjects_KeyDown", f.dgvAllSubjects, New KeyEventArgs(Keys.Control Or Keys.C))
                  Assert.Equal({"Smith"}, ClipboardLines())
              End Sub)
    End Sub

    <Fact>
    Public Sub RefreshAndFontSize()
        RunUI(Sub()
                  Dim db = NewDatabase()
                  Dim f = Start(db, "Show NH=-1", "Show CI=0")
                  ' Adams is added straight to the database and appears only after Refresh.
                  Sql(db, "INSERT INTO subjects (type, typeid, lastname, firstname, valid, status) VALUES ('NH', 2, 'Adams', 'Amy', 1, 'active')")
                  Invoke(f, "RefreshDataToolStripMenuItem_Click")
                  Assert.Equal({"Adams", "Smith"}, Column(f, "Last Name"))
                  Dim size = f.dgvAllSubjects.Font.Size
                  ' Each step is 0.75 points: plus, then Ctrl+Add, then minus, ending 0.75 above
                  ' the start. The default cell style font is kept in step with the grid font.
                  Invoke(f, "btnFontPlus_Click")
                  Assert.Equal(size + 0.75F, f.dgvAllSubjects.Font.Size)
                  Assert.Equal(size + 0.75F, f.dgvAllSubjects.DefaultCellStyle.Font.Size)
                  Invoke(f, "dgvAllSubjects_KeyDown", f.dgvAllSubjects, New KeyEventArgs(Keys.Control Or Keys.Add))
                  Assert.Equal(size + 1.5F, f.dgvAllSubjects.Font.Size)
                  Invoke(f, "btnFontMinus_Click")
                  Assert.Equal(size + 0.75F, f.dgvAllSubjects.Font.Size)
              End Sub)
    End Sub

    <Fact>
    Public Sub HideEmptyColumnsAndSortableDates()
        RunUI(Sub()
                  Dim f = Start(NewDatabase(), "Hide Empty Columns=0")
                  ' With hiding off, the empty Fax column shows. Turning hiding on hides Fax but
                  ' keeps City, which has values.
                  Assert.True(f.dgvAllSubjects.Columns("Fax").Visible)
                  f.ckbHideEmptyCols.Checked = True
                  Assert.False(f.dgvAllSubjects.Columns("Fax").Visible)
                  Assert.True(f.dgvAllSubjects.Columns("City").Visible)
                  ' Sortable dates show as yyyy-MM-dd; otherwise they use the system short date
                  ' format.
                  f.ckbDatesSortable.Checked = True
                  Assert.Contains("1980-05-01", Column(f, "Birthday"))
                  f.ckbDatesSortable.Checked = False
                  Assert.Contains(Format(#5/1/1980#, "Short Date"), Column(f, "Birthday"))
              End Sub)
    End Sub

    <Fact>
    Public Sub AdministratorModeShowsTheAdminControlsAndKeys()
        RunUI(Sub()
                  Dim f = Start(NewDatabase(), "Show NH=-1")
                  f.tab_container.SelectTab(0)
                  Assert.False(f.btnCleanDatabase.Visible)
                  ' PerformClick toggles admin mode on, and the clean button shows only then. The
                  ' PK column and sort id column 4 each also need their own box checked.
                  f.ckbAdminMode.PerformClick()
                  Assert.True(f.ckbAdminMode.Checked)
                  Assert.True(f.btnCleanDatabase.Visible)
                  Assert.False(f.dgvAllSubjects.Columns("PK").Visible)
                  f.ckbShowPrimaryKeys.Checked = True
                  Assert.True(f.dgvAllSubjects.Columns("PK").Visible)
                  f.ckbShowSortIDs.Checked = True
                  Assert.True(f.dgvHearingAids.Columns(4).Visible)
                  ' Turning admin mode off hides the clean button and the PK column again, even
                  ' with the primary key box still checked.
                  f.ckbAdminMode.PerformClick()
                  Assert.False(f.btnCleanDatabase.Visible)
                  Assert.False(f.dgvAllSubjects.Columns("PK").Visible)
              End Sub)
    End Sub

    <Fact>
    Public Sub SaveDatabaseVersionsLowersTheRequiredBelowTheRecommended()
        RunUI(Sub()
                  Dim db = NewDatabase()
                  Dim f = Start(db)
                  f.txtVerRecommendedMajor.Text = "2" : f.txtVerRecommendedMinor.Text = "1" : f.txtVerRecommendedBuild.Text = "0" : f.txtVerRecommendedRevision.Text = "0"
                  f.txtVerRequiredMajor.Text = "3" : f.txtVerRequiredMinor.Text = "0" : f.txtVerRequiredBuild.Text = "0" : f.txtVerRequiredRevision.Text = "0"
                  Invoke(f, "btnSetDBVersions_Click")
                  Assert.Equal("recommended 2.1.0.0, required 2.0.0.0", Sql(db, "SELECT group_concat(description || ' ' || major || '.' || minor || '.' || build || '.' || revision, ', ') FROM version"))
              End Sub)
    End Sub

    <Fact>
    Public Sub SqlBoxExecutesAndFillsItsStatements()
        RunUI(Sub()
                  Dim db = NewDatabase()
                  Dim f = Start(db)
                  f.txtSQLCommands.Text = "UPDATE subjects SET city = 'Wels' WHERE lastname = 'Smith'"
                  ' btnSQLExecure_Click runs the statements in the box against the open database.
                  Invoke(f, "btnSQLExecure_Click")
                  Assert.Equal("Wels", Sql(db, "SELECT city FROM subjects WHERE lastname = 'Smith'"))
                  ' Null2Empty fills the box with update statements, starting with setting a NULL
                  ' status to active. Running them raises no message.
                  Invoke(f, "btnNull2Empty_Click")
                  Assert.StartsWith("UPDATE subjects SET status='active' WHERE status IS NULL;", f.txtSQLCommands.Text)
                  Invoke(f, "btnSQLExecure_Click")
                  Assert.Empty(Messages)
                  f.txtSQLCommands.Text = ""
                  ' A double click on the empty box fills it with statements ending in adding the
                  ' language column.
                  Invoke(f, "txtSQLCommands_MouseDoubleClick", f.txtSQLCommands, New MouseEventArgs(MouseButtons.Left, 2, 1, 1, 0))
                  Assert.EndsWith("ALTER TABLE subjects ADD language DEFAULT '' NOT NULL;", f.txtSQLCommands.Text)
              End Sub)
    End Sub

    <Fact>
    Public Sub CreateNewDatabaseMakesTheSixTablesAndTheDefaultRows()
        RunUI(Sub()
                  Dim f = Start(NewDatabase())
                  Dim db = Path.Combine(TempDir, "new.db3")
                  Answers.Enqueue(db)
                  Invoke(f, "CreateNewDatabaseToolStripMenuItem_Click")
                  ' The name list leaves out sqlite_sequence, so exactly these six tables are
                  ' counted.
                  Assert.Equal("hearingaids, implants, preferences, processors, subjects, version", Sql(db, "SELECT group_concat(name, ', ') FROM (SELECT name FROM sqlite_master WHERE type = 'table' AND name <> 'sqlite_sequence' ORDER BY name)"))
                  ' Each device table starts with one N/A row, which is the only row each grid
                  ' then shows.
                  Assert.Equal("N/A N/A N/A", Sql(db, "SELECT (SELECT manufacturer FROM hearingaids) || ' ' || (SELECT manufacturer FROM implants) || ' ' || (SELECT manufacturer FROM processors)"))
                  Assert.Equal(2L, Sql(db, "SELECT COUNT(*) FROM version"))
                  ' The new database has two version rows and three preference keys, one for each
                  ' folder path.
                  Assert.Equal("dirmainexperiments, dirmainexperimentsid, dirupdatesoftware", Sql(db, "SELECT group_concat(key, ', ') FROM preferences"))
                  Assert.Equal({"1", "1", "1"}, {CStr(f.dgvHearingAids.RowCount), CStr(f.dgvCochlearImplants.RowCount), CStr(f.dgvCIProcessors.RowCount)})
                  Assert.Equal(0, f.dgvAllSubjects.RowCount)
              End Sub)
    End Sub

End Class
