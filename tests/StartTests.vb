''' <summary>
''' Starts the main window on the sample database with every subject type and inactive subjects
''' shown. It checks that the window lists all four subjects, fills the three device grids and
''' raises no message.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub StartListsTheSubjectsAndDevicesOfTheDatabase()
        RunUI(Sub()
                  Dim f = Start(NewDatabase(), "Show NH=-1", "Show CI=-1", "Show HI=-1", "Show Inactive=-1")
                  Assert.Equal({"Doe", "Poe", "Roe", "Smith"}, Column(f, "Last Name"))
                  Assert.Equal({"N/A", "Phonak"}, f.dgvHearingAids.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(1).Value)))
                  Assert.Equal(3, f.dgvCochlearImplants.RowCount)
                  Assert.Equal(3, f.dgvCIProcessors.RowCount)
                  Assert.Empty(Messages)
              End Sub)
    End Sub

End Class
