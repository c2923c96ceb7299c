Imports Subjects

Public Class CsvTests

    <Fact>
    Public Sub ExportAsCsvWritesTheListThatReadsBack()
        RunUI(Sub()
                  Dim db = NewDatabase()
                  ' The city gets a comma and embedded quotes, so the export must quote and escape
                  ' the field for the read-back below to return it unchanged.
                  Sql(db, "UPDATE subjects SET city = 'Graz, ""Styria""' WHERE lastname = 'Doe'")
                  ' Options use -1 and 0 as the VB True and False values. With inactive subjects
                  ' hidden, the export holds only Doe, Poe and Smith.
                  Dim f = Start(db, "Show NH=-1", "Show CI=-1", "Show HI=-1", "Show Inactive=0")
                  Dim csv = Path.Combine(TempDir, "export.csv")
                  ' The queued answer supplies a path ending in .csv. The same export command is
                  ' checked here for its CSV output and in the next test for a db3 copy.
                  Answers.Enqueue(csv)
                  Invoke(f, "ExportDatabaseTodb3ToolStripMenuItem_Click")
                  Dim rows(,) As String = Nothing
                  ' ReadArr returns an empty string on success. Rows are indexed from 1, with row
                  ' 1 holding the header, and columns from 0.
                  Assert.Equal("", New CSVParser().ReadArr(csv, rows, Nothing))
                  ' UBound 4 means rows 1 to 4: the header plus three subjects.
                  Assert.Equal(4, UBound(rows))
                  ' Columns are looked up by their header name, so the checks don't depend on the
                  ' export's column order.
                  Dim header = Enumerable.Range(0, UBound(rows, 2) + 1).Select(Function(c) rows(1, c)).ToList()
                  Assert.Equal({"Doe", "Poe", "Smith"}, {rows(2, header.IndexOf("Last Name")), rows(3, header.IndexOf("Last Name")), rows(4, header.IndexOf("Last Name"))})
                  Assert.Equal("Graz, ""Styria""", rows(2, header.IndexOf("City")))
                  ' The raw first line shows that each header field is written wrapped in quotes.
                  Assert.StartsWith("""Type"",""Type ID"",", File.ReadAllLines(csv)(0))
              End Sub)
    End Sub

    <Fact>
    Public Sub ExportAsDb3CopiesTheDatabase()
        RunUI(Sub()
                  Dim f = Start(NewDatabase())
                  ' copy.db3 already exists, so a second answer, OK, is queued after the path.
                  ' Four subjects in the copy show that it replaced the empty file.
                  File.WriteAllText(Path.Combine(TempDir, "copy.db3"), "")
                  Answers.Enqueue(Path.Combine(TempDir, "copy.db3"))
                  Answers.Enqueue(DialogResult.OK)
                  Invoke(f, "ExportDatabaseTodb3ToolStripMenuItem_Click")
                  Assert.Equal(4L, Sql(Path.Combine(TempDir, "copy.db3"), "SELECT COUNT(*) FROM subjects"))
              End Sub)
    End Sub

    <Fact>
    Public Sub MatlabScriptHasAnElementPerSubjectAndItsParameterFields()
        RunUI(Sub()
                  Dim db = NewDatabase()
                  ' Poe is marked invalid, and the expected script has no element for it.
                  Sql(db, "UPDATE subjects SET valid = 0 WHERE lastname = 'Poe'")
                  ' char(13, 10) joins the parameter lines with CRLF. In SQL a doubled apostrophe
                  ' is one apostrophe, so Smith's site is stored as Vienna's lab.
                  Sql(db, "UPDATE subjects SET matlabparameters = 'age;44' || char(13, 10) || 'site;Vienna''s lab' || char(13, 10) || 'no parameter' || char(13, 10) || 'gain; -3.5' WHERE lastname = 'Smith'")
                  Dim f = Start(db)
                  Dim m = Path.Combine(TempDir, "subjects.m")
                  Answers.Enqueue(m)
                  Invoke(f, "CreateMATLABStructureScriptMenuItem_Click")
                  Dim script = File.ReadAllLines(m)
                  ' Elements are numbered from 1 in the order of their ids CI1, HI1 and NH1.
                  Assert.Equal({"subjects(1).id = 'CI1';", "subjects(2).id = 'HI1';", "subjects(3).id = 'NH1';"}, script.Where(Function(l) l.Contains(".id = ")))
                  ' Smith's parameters follow his fixed fields. Numbers such as 44 and the trimmed
                  ' -3.5 are written bare. Text is quoted with its apostrophe doubled. The line
                  ' without a semicolon yields no field.
                  Assert.Equal({"subjects(3).lastname = 'Smith';", "subjects(3).firstname = 'John';", "subjects(3).birthday = '1980-05-01';", "subjects(3).gender = 1;",
                                "subjects(3).age = 44;", "subjects(3).site = 'Vienna''s lab';", "subjects(3).gain = -3.5;"}, script.SkipWhile(Function(l) l <> "subjects(3).id = 'NH1';").Skip(1))
              End Sub)
    End Sub

    <Fact>
    Public Sub ImportCsvMakesInsertStatementsAndCheckListsTheNamesAlreadyThere()
        RunUI(Sub()
                  Dim db = NewDatabase()
                  Dim f = Start(db)
                  ' The import splits each line at the separator in this box, here a semicolon.
                  ' The quoted city keeps the semicolon inside it.
                  f.txtCSVSeparator.Text = ";"
                  Dim csv = Path.Combine(TempDir, "import.csv")
                  File.WriteAllLines(csv, {"phoneticsid;comments;firstname;lastname;gender;nachsprechen;egg;city", "p499;;John;Smith;m;;;Vienna", "p500;;Eva;Berg;w;x;x;""Linz; Upper Austria""", "p501;;Tom;Kahn;m;;;"})
                  Answers.Enqueue(csv)
                  Invoke(f, "btnImportCSV_Click")
                  Dim today = Format(Date.Today, "yyyy-MM-dd")
                  ' p499 Smith John is already in the database and gets no statement. The other
                  ' two get the next type ids, 2 and 3. Gender m becomes 1 and w becomes 2. Empty
                  ' fields, such as Tom's city, are left out of the column list. The final empty
                  ' string is the line after the last newline.
                  Assert.Equal({"INSERT INTO subjects (type,typeid,""phoneticsid"", ""firstname"", ""lastname"", gender, ""city"", phoneticsflags, status, valid, createddate, modifieddate) VALUES ('NH', 2, 'p500', 'Eva', 'Berg', 2, 'Linz; Upper Austria', 65, 'active', 1,'" & today & "', '" & today & "');",
                                "INSERT INTO subjects (type,typeid,""phoneticsid"", ""firstname"", ""lastname"", gender, status, valid, createddate, modifieddate) VALUES ('NH', 3, 'p501', 'Tom', 'Kahn', 1, 'active', 1,'" & today & "', '" & today & "');", ""}, f.txtSQLCommands.Lines)
                  ' No handle on the database file may stay open once the import is done.
                  Assert.Equal(0, OpenHandles(db))

                  Answers.Enqueue(csv)
                  ' The check reads the same file again. It lists only the row that matches a
                  ' subject already present, with its id, phonetics id and name.
                  Invoke(f, "btnCheckCsvForExistingSubjects_Click")
                  Assert.Contains("NH1 -- " & vbTab & "p499 -- " & vbTab & "Smith, John", f.txtSQLCommands.Text)
                  Assert.DoesNotContain("Berg", f.txtSQLCommands.Text)
              End Sub)
    End Sub

    <Fact>
    Public Sub ReadArrSplitsAtTheSeparatorOutsideQuotesAndReadsDoubledQuotes()
        RunUI(Sub()
                  Dim f = Start(NewDatabase())
                  Dim csv = Path.Combine(TempDir, "fields.csv")
                  File.WriteAllLines(csv, {"a,""b,c"",d", """say """"hi"""""",", "one"})
                  Dim rows(,) As String = Nothing
                  ' Three lines give rows 1 to 3, and the widest line, with three fields, gives
                  ' columns 0 to 2.
                  Assert.Equal("", New CSVParser().ReadArr(csv, rows, Nothing))
                  Assert.Equal({3, 2}, {UBound(rows), UBound(rows, 2)})
                  ' The second line is "say ""hi""" followed by an empty field. The outer quotes
                  ' are removed and doubled quotes become one. Its third cell, absent on that
                  ' line, stays Nothing.
                  Assert.Equal({"a", "b,c", "d", "say ""hi""", "", Nothing, "one"}, {rows(1, 0), rows(1, 1), rows(1, 2), rows(2, 0), rows(2, 1), rows(2, 2), rows(3, 0)})
                  ' A missing file gives back a message string rather than raising.
                  Assert.StartsWith("Error when reading file", New CSVParser().ReadArr(Path.Combine(TempDir, "missing.csv"), rows, Nothing))
              End Sub)
    End Sub

End Class
