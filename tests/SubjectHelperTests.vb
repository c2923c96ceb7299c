Imports Subjects

Public Class SubjectHelperTests

    <Fact>
    Public Sub NewDeviceBesideTheRightImplantAddsItAndKeepsTheChoicesMade()
        RunUI(Sub()
                  Dim f = Start(NewDatabase())
                  ' The selected subject is the one the edit handler opens at the end.
                  SelectSubject(f, "Smith")
                  ' This runs inside the subject window. It sets two combos, opens the device
                  ' dialog through the button beside the right implant combo, and checks the
                  ' outcome before the window is left.
                  OnShown(Of frmSubject)(Sub(s)
                                             s.cmbHAL.SelectedIndex = 1
                                             s.cmbFIR.SelectedIndex = 2
                                             OnShown(Of frmDevice)(Sub(d)
                                                                       ' Opened from that button, the dialog starts with
                                                                       ' the implant choice set.
                                                                       Assert.True(d.rbAddCochlearImplant.Checked)
                                                                       d.txtDeviceManufacturer.Text = "Advanced Bionics"
                                                                       d.txtDeviceModel.Text = "HiRes"
                                                                       d.btnAddDevice.PerformClick()
                                                                   End Sub)
                                             Invoke(s, "btnNewDevice_Click", s.btnNewDeviceS5, EventArgs.Empty)
                                             ' The new implant becomes number 4 in cmbCIR, at
                                             ' index 3. The choices made earlier in cmbHAL and
                                             ' cmbFIR survive the reload of the combos.
                                             Assert.Equal(" 4: Advanced Bionics HiRes", s.cmbCIR.Items(3))
                                             Assert.Equal({1, 2}, {s.cmbHAL.SelectedIndex, s.cmbFIR.SelectedIndex})
                                         End Sub)
                  Invoke(f, "btnEditSubject_Click")
                  ' The main window's implant grid also shows the fourth implant.
                  Assert.Equal(4, f.dgvCochlearImplants.RowCount)
              End Sub)
    End Sub

    <Fact>
    Public Sub HelperButtonsFillTheirBoxes()
        RunUI(Sub()
                  Dim f = Start(NewDatabase())
                  SelectSubject(f, "Smith")
                  OnShown(Of frmSubject)(Sub(s)
                                             ' Buttons ending in 1 fill the nationality box and
                                             ' those ending in 2 fill the country box. A later
                                             ' click replaces the earlier text.
                                             Invoke(s, "btnCountry_Click", s.btnAustria1, EventArgs.Empty)
                                             Invoke(s, "btnCountry_Click", s.btnGermany2, EventArgs.Empty)
                                             Assert.Equal("Austria Germany", s.txtNationality.Text & " " & s.txtCountry.Text)
                                             Invoke(s, "btnCountry_Click", s.btnGermany1, EventArgs.Empty)
                                             Invoke(s, "btnCountry_Click", s.btnAustria2, EventArgs.Empty)
                                             Assert.Equal("Germany Austria", s.txtNationality.Text & " " & s.txtCountry.Text)

                                             ' DateDiff counts only calendar years. Before this
                                             ' year's birthday the comparison is True, which VB
                                             ' turns into -1, so one year comes off. Otherwise it
                                             ' adds 0.
                                             Dim age = DateDiff(DateInterval.Year, #5/1/1980#, Today) + (Today < New Date(Today.Year, 5, 1))
                                             Assert.Equal("Age: " & age, s.lblAge.Text)
                                             Invoke(s, "btnAddAge_Click")
                                             ' The age button writes the bare number into the
                                             ' records box.
                                             Assert.Equal(CStr(age), s.txtAgeRecords.Text)
                                             ' The box is cleared first, so the two dates are its
                                             ' only content. Each date is added as yyyy-MM-dd, and
                                             ' they are joined with a comma and a space.
                                             s.txtRecordsDates.Text = ""
                                             s.dtpRec1.Value = #3/5/2024#
                                             Invoke(s, "btnAddDate_Click")
                                             s.dtpRec1.Value = #4/6/2025#
                                             Invoke(s, "btnAddDate_Click")
                                             Assert.Equal("2024-03-05, 2025-04-06", s.txtRecordsDates.Text)
                                             ' Marking the birthday unknown empties the age label
                                             ' and disables the age button.
                                             s.ckbUnknownBirthday.Checked = True
                                             Assert.Equal("Age:", s.lblAge.Text)
                                             Assert.False(s.btnAddAge.Enabled)

                                             Invoke(s, "btnAssignPhoneticsID_Click")
                                             ' p439 is the id the button assigns on the sample
                                             ' database.
                                             Assert.Equal("p439", s.txtPhoneticsID.Text)
                                             Invoke(s, "txtRecordsDates_MouseDoubleClick", s.txtRecordsDates, New MouseEventArgs(MouseButtons.Left, 2, 1, 1, 0))
                                             ' A double click unlocks the records dates box for
                                             ' typing.
                                             Assert.False(s.txtRecordsDates.ReadOnly)
                                         End Sub)
                  Invoke(f, "btnEditSubject_Click")
              End Sub)
    End Sub

    <Fact>
    Public Sub PhoneticsBoxesShowAndStoreTheirFlags()
        RunUI(Sub()
                  Dim db = NewDatabase()
                  Dim f = Start(db, "Show NH=-1")
                  f.ckbAdminMode.Checked = True
                  SelectSubject(f, "Smith")
                  OnShown(Of frmSubject)(Sub(s)
                                             ' With these two boxes checked, the label shows the
                                             ' flags value 72, and a checked box is shown in bold.
                                             s.ckbLNordwind.Checked = True
                                             s.ckbEGG.Checked = True
                                             Assert.Equal("Phonetics Flags: 72", s.lblPhFlags.Text)
                                             Assert.True(s.ckbEGG.Font.Bold)
                                             ' The inactive box follows the same rule: bold when
                                             ' checked, normal when cleared.
                                             s.ckbInactive.Checked = True
                                             Assert.True(s.ckbInactive.Font.Bold)
                                             s.ckbInactive.Checked = False
                                             Assert.False(s.ckbInactive.Font.Bold)
                                             s.btnUpdateSubject.PerformClick()
                                         End Sub)
                  Invoke(f, "btnEditSubject_Click")
                  ' Update writes the same 72 to the subject's row.
                  Assert.Equal(72L, Sql(db, "SELECT phoneticsflags FROM subjects WHERE lastname = 'Smith'"))
              End Sub)
    End Sub

    <Fact>
    Public Sub HrtfAndAudiogramImportAreNotOffered()
        RunUI(Sub()
                  Dim f = Start(NewDatabase())
                  OnShown(Of frmSubject)(Sub(s)
                                             ' The HRTF button goes through the not-offered
                                             ' handler, and its message is the second entry in
                                             ' Messages.
                                             Invoke(s, "btnNotOffered_Click", s.btnHrtf, EventArgs.Empty)
                                             s.Close()
                                         End Sub)
                  ' The add handler opens a subject window, which the handler above closes.
                  Invoke(f, "btnAddSubject_Click")
                  Assert.Equal("Not allowed in this version.", Messages(1))
              End Sub)
    End Sub

    <Fact>
    Public Sub ExplorerPostfixShowsInTheFolderPreviewAndCtrlASelectsAll()
        RunUI(Sub()
                  Dim db = NewDatabase()
                  ' The stored path uses forward slashes, and the preview appends
                  ' backslash-separated folders to it as they are.
                  Sql(db, "UPDATE preferences SET value = '/data/exp' WHERE key = 'dirmainexperiments'")
                  Dim f = Start(db)
                  SelectSubject(f, "Smith")
                  OnShown(Of frmSubject)(Sub(s)
                                             s.txtExplorerPostfix.Text = "Jr"
                                             ' The postfix appears in parentheses after the name
                                             ' folder NH\JSmith in the preview.
                                             Assert.StartsWith("Experimental Data (Name): " & vbTab & "/data/exp\NH\JSmith (Jr)\", s.txtLblExplorerPostfix.Text)
                                             s.txtComments.Text = "two words"
                                             Invoke(s, "txtSelectAll_KeyDown", s.txtComments, New KeyEventArgs(Keys.Control Or Keys.A))
                                             ' Ctrl+A selects all nine characters of "two words".
                                             Assert.Equal(9, s.txtComments.SelectionLength)
                                         End Sub)
                  Invoke(f, "btnEditSubject_Click")
              End Sub)
    End Sub

End Class
