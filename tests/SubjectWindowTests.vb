Imports Subjects

''' <summary>
''' Each test builds a fresh database with NewDatabase and starts the main window. It queues the
''' subject window's work with OnShown, then calls the handler that opens that window. The queue is
''' filled before the Invoke because a timer answers each modal window from it while the window is
''' shown.
''' </summary>
Public Class SubjectWindowTests

    <Fact>
    Public Sub AddSubjectStoresTheFormWithTheNextFreeIdOfItsHearingType()
        RunUI(Sub()
                  Dim db = NewDatabase()
                  ' The options are written into the ini file before the main window loads. Here
                  ' all three hearing types and inactive subjects are listed.
                  Dim f = Start(db, "Show NH=-1", "Show CI=-1", "Show HI=-1", "Show Inactive=-1")
                  OnShown(Of frmSubject)(Sub(s)
                                             s.txtLastName.Text = "Moe"
                                             s.txtFirstName.Text = "Max"
                                             ' No hearing type is chosen yet, so this click must
                                             ' leave the window open.
                                             s.btnAddSubject.PerformClick()
                                             Assert.True(s.Visible)
                                             ' Key presses go straight to the form's KeyDown
                                             ' handler by name. After two F12 presses the CI
                                             ' button must still be usable.
                                             Invoke(s, "frmSubject_KeyDown", s, New KeyEventArgs(Keys.F12))
                                             Invoke(s, "frmSubject_KeyDown", s, New KeyEventArgs(Keys.F12))
                                             Assert.True(s.rdbHearingCI.Enabled)
                                             s.rdbHearingCI.Checked = True
                                             ' The seeded subjects already hold CI1 (Doe) and CI2
                                             ' (Poe), so the next free CI number is 3.
                                             Assert.Equal("CI3", s.txtID.Text)
                                             s.btnAddSubject.PerformClick()
                                         End Sub)
                  ' With no arguments, Invoke passes Nothing and EventArgs.Empty to the
                  ' two-parameter handler. It returns only once the window has closed, so the row
                  ' is stored by the next line.
                  Invoke(f, "btnAddSubject_Click")
                  ' The type and number are joined into one ID. The creation date is expected to
                  ' be today, as yyyy-MM-dd text.
                  Assert.Equal("CI3 " & Format(Today, "yyyy-MM-dd"), Sql(db, "SELECT type || typeid || ' ' || createddate FROM subjects WHERE lastname = 'Moe'"))
                  Assert.Contains("Moe", Column(f, "Last Name"))

                  ' the same name again: asked first, and No adds nothing
                  OnShown(Of frmSubject)(Sub(s)
                                             s.rdbHearingNH.Checked = True
                                             s.txtLastName.Text = "Moe"
                                             s.txtFirstName.Text = "Max"
                                             s.btnAddSubject.PerformClick()
                                             Assert.True(s.Visible)
                                         End Sub)
                  ' The queue holds the window's action first and then No. The No answers the
                  ' question that the click inside the action opens, because a nested timer
                  ' answers windows opened while the action runs.
                  Answers.Enqueue(DialogResult.No)
                  ' The window stays open after its action, so the next tick closes it with Cancel
                  ' and the call returns.
                  Invoke(f, "btnAddSubject_Click")
                  Assert.Equal(1L, Sql(db, "SELECT COUNT(*) FROM subjects WHERE lastname = 'Moe'"))
                  ' Messages(0) and Messages(1) are the two subject windows, so Messages(2) is the
                  ' duplicate-name question.
                  Assert.StartsWith("A subject named Max Moe is already stored.", Messages(2))
              End Sub)
    End Sub

    <Fact>
    Public Sub EditSubjectSavesWithCtrlSKeepsTheIdAndRewritesTheMatlabFile()
        RunUI(Sub()
                  Dim db = NewDatabase()
                  ' empty gender, flags and education read as N/A and none, and the fields after them are filled
                  Sql(db, "UPDATE subjects SET gender = NULL, phoneticsflags = NULL, education2 = NULL, explorerpostfix = 'lab' WHERE lastname = 'Smith'")
                  ' The ini turns empty-column hiding off here, while the seeded row has had
                  ' several fields cleared.
                  Dim f = Start(db, "Show NH=-1", "Show CI=-1", "Show HI=-1", "Hide Empty Columns=0")
                  SelectSubject(f, "Smith")
                  ' The current cell is a Studies cell. The window is then expected to open on tab
                  ' index 3.
                  f.dgvAllSubjects.CurrentCell = f.dgvAllSubjects.Item("Studies at CALMEVIA", f.dgvAllSubjects.CurrentRow.Index)
                  OnShown(Of frmSubject)(Sub(s)
                                             Assert.Equal("NH1", s.txtID.Text)
                                             ' The cleared gender and education read as the N/A
                                             ' choices, and the field set after them still loads.
                                             Assert.Equal({True, True, "lab"}, {s.rdbGenNA.Checked, s.rdbEdNA.Checked, s.txtExplorerPostfix.Text})
                                             Assert.Equal(3, s.TabControl1.SelectedIndex)
                                             s.TabControl1.SelectedTab = s.TabPage6
                                             Assert.False(s.gbConfidentalComments.Visible)
                                             Invoke(s, "frmSubject_KeyDown", s, New KeyEventArgs(Keys.F12))
                                             ' On TabPage6 the confidential comments stay hidden
                                             ' until F12.
                                             Assert.True(s.gbConfidentalComments.Visible)
                                             s.txtCity.Text = "Salzburg"
                                             ' Control and S are combined into one key value, as a
                                             ' Ctrl+S press reports it. Saving this way is
                                             ' expected to close the window.
                                             Invoke(s, "frmSubject_KeyDown", s, New KeyEventArgs(Keys.Control Or Keys.S))
                                             Assert.False(s.Visible)
                                         End Sub)
                  Invoke(f, "btnEditSubject_Click")
                  ' Rows can move, so Smith's row is found through the Last Name column before the
                  ' City column is read.
                  Assert.Equal("Salzburg", Column(f, "City")(Array.IndexOf(Column(f, "Last Name"), "Smith")))
                  Assert.Equal("NH1", Sql(db, "SELECT type || typeid FROM subjects WHERE lastname = 'Smith'"))
                  ' The MATLAB data file is read back from TempDir and must hold Smith's last
                  ' name.
                  Assert.Contains("subjects(4).lastname = 'Smith';", File.ReadAllText(Path.Combine(TempDir, "Subjects_Data.m")))
              End Sub)
    End Sub

    <Fact>
    Public Sub HearingTypeGivesTheNextFreeIdAndEnablesItsGroups()
        RunUI(Sub()
                  Dim f = Start(NewDatabase())
                  OnShown(Of frmSubject)(Sub(s)
                                             ' Adding stays disabled until a hearing type is
                                             ' picked.
                                             Assert.False(s.btnAddSubject.Enabled)
                                             s.rdbHearingNH.Checked = True
                                             ' Smith already holds NH1, so NH gives NH2. Normal
                                             ' hearing enables none of the hearing aid, implant or
                                             ' etiology groups.
                                             Assert.Equal("NH2 False False False", String.Join(" ", s.txtID.Text, s.gbHA.Enabled, s.gbCI.Enabled, s.gbEtiology.Enabled))
                                             s.rdbHearingHI.Checked = True
                                             ' Roe holds HI1, so HI gives HI2, with the hearing
                                             ' aid and etiology groups enabled.
                                             Assert.Equal("HI2 True False True", String.Join(" ", s.txtID.Text, s.gbHA.Enabled, s.gbCI.Enabled, s.gbEtiology.Enabled))
                                             s.rdbHearingCI.Checked = True
                                             Assert.Equal("CI3 True True True", String.Join(" ", s.txtID.Text, s.gbHA.Enabled, s.gbCI.Enabled, s.gbEtiology.Enabled))
                                             Assert.True(s.btnAddSubject.Enabled)
                                             Assert.Equal("", s.txtHearingTypeReminder.Text)
                                             ' These bounds must come back when the next subject
                                             ' window opens.
                                             s.SetBounds(120, 80, 900, 650)
                                             s.Close()
                                         End Sub)
                  Invoke(f, "btnAddSubject_Click")

                  ' an edited subject keeps its ID, and the window comes back where it was closed
                  SelectSubject(f, "Poe")
                  OnShown(Of frmSubject)(Sub(s)
                                             ' Poe was stored as CI 2. Editing keeps that ID
                                             ' instead of taking the next free one.
                                             Assert.Equal("CI2", s.txtID.Text)
                                             Assert.True(s.rdbHearingCI.Checked)
                                             Assert.Equal(New Drawing.Rectangle(120, 80, 900, 650), s.Bounds)
                                         End Sub)
                  Invoke(f, "btnEditSubject_Click")
              End Sub)
    End Sub

    <Fact>
    Public Sub UnknownDatesAndTheFirstOperationFillingTheLastOne()
        RunUI(Sub()
                  Dim db = NewDatabase()
                  ' Only CI subjects are shown, which still includes Poe.
                  Dim f = Start(db, "Show CI=-1")
                  SelectSubject(f, "Poe")
                  OnShown(Of frmSubject)(Sub(s)
                                             s.TabControl1.SelectedTab = s.TabPage3
                                             ' Marking the left deafness date unknown is expected
                                             ' to set 1900-01-01 and lock the picker.
                                             s.ckbUnknownDeL.Checked = True
                                             Assert.Equal(New Date(1900, 1, 1), s.dtpDeafL.Value)
                                             Assert.False(s.dtpDeafL.Enabled)
                                             s.ckbUnknownLOL.Checked = True
                                             ' Setting Value alone does not move focus, so the
                                             ' focus handlers are called around it. With the
                                             ' last-operation date marked unknown, leaving the
                                             ' first-operation picker copies its date across.
                                             Invoke(s, "dtpFOPL_GotFocus")
                                             s.dtpFOPL.Value = #3/4/2015#
                                             Invoke(s, "dtpFOPL_LostFocus")
                                             Assert.Equal(#3/4/2015#, s.dtpLOPL.Value)
                                             s.btnUpdateSubject.PerformClick()
                                         End Sub)
                  Invoke(f, "btnEditSubject_Click")
                  ' The three dates are stored as yyyy-MM-dd text and joined here for one
                  ' comparison.
                  Assert.Equal("1900-01-01 2015-03-04 2015-03-04", Sql(db, "SELECT deafldate || ' ' || firstopldate || ' ' || lastopldate FROM subjects WHERE lastname = 'Poe'"))
              End Sub)
    End Sub

End Class
