' Fills the subject edit dialog frmSubject with one subject row from the SQLite database named by
' DbFile. It opens a connection and loads the hearingaids, implants and processors tables into the
' device combo boxes. For each table it also records every row's column-4 value in read order. It
' then reads the subjects row whose dbid matches the key and copies its columns one by one into
' text boxes, date pickers, check boxes and radio buttons. The stored device columns hold 1-based
' row positions that are translated into combo indices through the recorded values, so the combo
' fill must finish before the subject row is read. Columns are addressed by a running counter, so
' the form mapping depends on the exact column order of the subjects table.
Imports System.Data.SQLite

Partial Public Class frmMain

    ''' <summary>
    ''' Takes the subjects dbid to load. Nothing is returned; every result is written straight into
    ''' the controls of frmSubject. The method expects that form to exist already and to be in its
    ''' default state, because most check boxes below are only ever set to True and never cleared
    ''' here.
    ''' </summary>
    Private Sub EditSubjectFillData(lPrimaryKey As Integer)
        ' Taken out of the Edit Subject function because of readability
        ' This fills the data of the subject into the form if opened
        ' as edit dialog
        Dim iHAL() As String, iFI() As Integer, iFP() As String, sEntryTxt As String
        Dim sConnection As String
        ' With no database file name set, the method does nothing and the dialog keeps whatever
        ' its controls already show.
        If DbFile <> String.Empty Then
            Dim SQLiteConn As SQLiteConnection, SQLiteCommand As SQLiteCommand
            Dim SQLiteDataReader As SQLiteDataReader
            Dim i As Integer

            SQLiteConn = New SQLiteConnection()
            ' The connection string is just the file path from DbFile; no other options are set,
            ' so the provider's defaults apply.
            sConnection = "Data Source=" & DbFile & ";"
            SQLiteConn.ConnectionString = sConnection
            SQLiteConn.Open()

            ' Fill the combo boxes

            SQLiteCommand = SQLiteConn.CreateCommand()

            ' hearing aid loss combo box
            SQLiteCommand.CommandText = "SELECT * FROM hearingaids"
            ' This first reader serves the i = 0 pass of the loop below; the later passes open
            ' their own readers on the same command object.
            SQLiteDataReader = SQLiteCommand.ExecuteReader()

            With frmSubject
                ' Three passes, one per device table: 0 fills the hearing-aid combos, 1 the
                ' implant combos, 2 the processor combos. Each pass ends by closing its reader, so
                ' the next pass can run a new query on the same command.
                For i = 0 To 2
                    If i = 0 Then
                        ' hearing aids
                        .cmbHAL.Items.Clear()
                        .cmbHAR.Items.Clear()
                        ' iIndex counts rows read from hearingaids and is the next free slot in
                        ' iHAL, which grows by one element per row.
                        Dim iIndex As Integer = 0
                        While SQLiteDataReader.Read()
                            ' Val treats an empty or non-numeric column 4 as 0, so such rows also
                            ' take this branch. The leading space makes a one-digit number as wide
                            ' as a two-digit one, e.g. " 7: ..." beside "12: ...". Only columns 4,
                            ' 1 and 2 appear in the text; arguments 0 and 3 are passed to
                            ' String.Format but not used by the pattern.
                            If Val(SQLiteDataReader(4)) < 10 Then
                                ' if the field contains a location string: Shorten it
                                .cmbHAL.Items.Add(String.Format(" {4}: {1} {2}", SQLiteDataReader(0), SQLiteDataReader(1), SQLiteDataReader(2), SQLiteDataReader(3), SQLiteDataReader(4)))
                                .cmbHAR.Items.Add(String.Format(" {4}: {1} {2}", SQLiteDataReader(0), SQLiteDataReader(1), SQLiteDataReader(2), SQLiteDataReader(3), SQLiteDataReader(4)))
                            Else
                                .cmbHAL.Items.Add(String.Format("{4}: {1} {2}", SQLiteDataReader(0), SQLiteDataReader(1), SQLiteDataReader(2), SQLiteDataReader(3), SQLiteDataReader(4)))
                                .cmbHAR.Items.Add(String.Format("{4}: {1} {2}", SQLiteDataReader(0), SQLiteDataReader(1), SQLiteDataReader(2), SQLiteDataReader(3), SQLiteDataReader(4)))
                            End If
                            ' iHAL(k) keeps column 4 of the (k+1)-th row read. iHAL is declared as
                            ' a String array, so the number from Val is stored as text and turned
                            ' back into a number when used in arithmetic further down.
                            ReDim Preserve iHAL(iIndex)
                            iHAL(iIndex) = Val(SQLiteDataReader(4))
                            iIndex += 1
                        End While
                        ' Selects the first entry as the default. If the table has no rows the
                        ' list is empty, and setting index 0 throws before the subject is read.
                        .cmbHAL.SelectedIndex = 0
                        .cmbHAR.SelectedIndex = 0
                    ElseIf i = 1 Then
                        ' implants
                        .cmbFIL.Items.Clear()
                        .cmbCIL.Items.Clear()
                        .cmbFIR.Items.Clear()
                        .cmbCIR.Items.Clear()

                        ' Switching the command text is allowed here because the hearingaids
                        ' reader was closed at the end of the previous pass.
                        SQLiteCommand.CommandText = "SELECT * FROM implants"
                        SQLiteDataReader = SQLiteCommand.ExecuteReader()
                        Dim iIndex As Integer = 0
                        While SQLiteDataReader.Read()
                            ' Same display rule as for hearing aids: values below 10 get one
                            ' leading space. All four implant combos receive identical item lists,
                            ' so a stored position means the same row in each of them.
                            If Val(SQLiteDataReader(4)) < 10 Then
                                ' if the field contains a location string: Shorten it
                                .cmbFIL.Items.Add(String.Format(" {4}: {1} {2}", SQLiteDataReader(0), SQLiteDataReader(1), SQLiteDataReader(2), SQLiteDataReader(3), SQLiteDataReader(4)))
                                .cmbCIL.Items.Add(String.Format(" {4}: {1} {2}", SQLiteDataReader(0), SQLiteDataReader(1), SQLiteDataReader(2), SQLiteDataReader(3), SQLiteDataReader(4)))
                                .cmbFIR.Items.Add(String.Format(" {4}: {1} {2}", SQLiteDataReader(0), SQLiteDataReader(1), SQLiteDataReader(2), SQLiteDataReader(3), SQLiteDataReader(4)))
                                .cmbCIR.Items.Add(String.Format(" {4}: {1} {2}", SQLiteDataReader(0), SQLiteDataReader(1), SQLiteDataReader(2), SQLiteDataReader(3), SQLiteDataReader(4)))
                            Else
                                .cmbFIL.Items.Add(String.Format("{4}: {1} {2}", SQLiteDataReader(0), SQLiteDataReader(1), SQLiteDataReader(2), SQLiteDataReader(3), SQLiteDataReader(4)))
                                .cmbCIL.Items.Add(String.Format("{4}: {1} {2}", SQLiteDataReader(0), SQLiteDataReader(1), SQLiteDataReader(2), SQLiteDataReader(3), SQLiteDataReader(4)))
                                .cmbFIR.Items.Add(String.Format("{4}: {1} {2}", SQLiteDataReader(0), SQLiteDataReader(1), SQLiteDataReader(2), SQLiteDataReader(3), SQLiteDataReader(4)))
                                .cmbCIR.Items.Add(String.Format("{4}: {1} {2}", SQLiteDataReader(0), SQLiteDataReader(1), SQLiteDataReader(2), SQLiteDataReader(3), SQLiteDataReader(4)))
                            End If
                            ' iFI maps the 1-based row position of an implant row to its column-4
                            ' value. The same array is used later for the left and right implant
                            ' columns.
                            ReDim Preserve iFI(iIndex)
                            iFI(iIndex) = Val(SQLiteDataReader(4))
                            iIndex += 1
                        End While
                        .cmbFIL.SelectedIndex = 0
                        .cmbCIL.SelectedIndex = 0
                        .cmbFIR.SelectedIndex = 0
                        .cmbCIR.SelectedIndex = 0
                    ElseIf i = 2 Then
                        ' processors
                        .cmbFPL.Items.Clear()
                        .cmbCPL.Items.Clear()
                        .cmbFPR.Items.Clear()
                        .cmbCPR.Items.Clear()

                        ' Processors come last, so their reader is still the one closed at the end
                        ' of the loop.
                        SQLiteCommand.CommandText = "SELECT * FROM processors"
                        SQLiteDataReader = SQLiteCommand.ExecuteReader()
                        Dim iIndex As Integer = 0
                        While SQLiteDataReader.Read()
                            ' Items are added in the order FPL, FPR, CPL, CPR, but the lists stay
                            ' identical, so the order has no effect on the indices.
                            If Val(SQLiteDataReader(4)) < 10 Then
                                ' if the field contains a location string: Shorten it
                                .cmbFPL.Items.Add(String.Format(" {4}: {1} {2}", SQLiteDataReader(0), SQLiteDataReader(1), SQLiteDataReader(2), SQLiteDataReader(3), SQLiteDataReader(4)))
                                .cmbFPR.Items.Add(String.Format(" {4}: {1} {2}", SQLiteDataReader(0), SQLiteDataReader(1), SQLiteDataReader(2), SQLiteDataReader(3), SQLiteDataReader(4)))
                                .cmbCPL.Items.Add(String.Format(" {4}: {1} {2}", SQLiteDataReader(0), SQLiteDataReader(1), SQLiteDataReader(2), SQLiteDataReader(3), SQLiteDataReader(4)))
                                .cmbCPR.Items.Add(String.Format(" {4}: {1} {2}", SQLiteDataReader(0), SQLiteDataReader(1), SQLiteDataReader(2), SQLiteDataReader(3), SQLiteDataReader(4)))
                            Else
                                .cmbFPL.Items.Add(String.Format("{4}: {1} {2}", SQLiteDataReader(0), SQLiteDataReader(1), SQLiteDataReader(2), SQLiteDataReader(3), SQLiteDataReader(4)))
                                .cmbFPR.Items.Add(String.Format("{4}: {1} {2}", SQLiteDataReader(0), SQLiteDataReader(1), SQLiteDataReader(2), SQLiteDataReader(3), SQLiteDataReader(4)))
                                .cmbCPL.Items.Add(String.Format("{4}: {1} {2}", SQLiteDataReader(0), SQLiteDataReader(1), SQLiteDataReader(2), SQLiteDataReader(3), SQLiteDataReader(4)))
                                .cmbCPR.Items.Add(String.Format("{4}: {1} {2}", SQLiteDataReader(0), SQLiteDataReader(1), SQLiteDataReader(2), SQLiteDataReader(3), SQLiteDataReader(4)))
                            End If
                            ' iFP plays the same role for processors, translating stored row
                            ' positions into column-4 values.
                            ReDim Preserve iFP(iIndex)
                            iFP(iIndex) = Val(SQLiteDataReader(4))
                            iIndex += 1
                        End While
                        .cmbFPL.SelectedIndex = 0
                        .cmbFPR.SelectedIndex = 0
                        .cmbCPL.SelectedIndex = 0
                        .cmbCPR.SelectedIndex = 0
                    End If
                    ' Closes the reader opened for the current pass, whether it came from before
                    ' the loop or from inside the branch.
                    SQLiteDataReader.Close()
                Next i

                ' Shows the key being edited on the dialog, using the same TStr text that is
                ' placed into the query below.
                frmSubject.lblPrimaryKey.Text = "PK: " & TStr(lPrimaryKey)

                ' Read the subject
                SQLiteCommand.CommandText = "SELECT * FROM subjects WHERE dbid = " & TStr(lPrimaryKey) & ";"
                SQLiteDataReader = SQLiteCommand.ExecuteReader()
                Dim iCol As Integer
                ' Any exception during the column mapping, such as a column index past the end of
                ' the row or a CInt on non-numeric text, skips straight to the message box.
                ' Controls filled before the failing column keep their new values.
                Try
                    ' If several rows share the dbid, each is mapped in turn and the last one read
                    ' ends up in the controls.
                    While SQLiteDataReader.Read()
                        ' Revision 0.12.0.4: Save as strings to being backwards compatible
                        iCol = 1 'Assumes: Always starts with column with index 1
                        ' Column 0 is not read. The displayed ID is the text of columns 1 and 2
                        ' joined together, and its first two characters choose the hearing-status
                        ' radio button. Any other prefix leaves all three radio buttons unchanged.
                        sEntryTxt = SQLiteDataReader(1).ToString() + SQLiteDataReader(2).ToString()
                        If Microsoft.VisualBasic.Left(sEntryTxt, 2) = "NH" Then
                            .rdbHearingNH.Checked = True
                        ElseIf Microsoft.VisualBasic.Left(sEntryTxt, 2) = "CI" Then
                            .rdbHearingCI.Checked = True
                        ElseIf Microsoft.VisualBasic.Left(sEntryTxt, 2) = "HI" Then
                            .rdbHearingHI.Checked = True
                        End If
                        .txtID.Text = sEntryTxt

                        ' From here on the counter walks the subjects columns in table order: 3
                        ' last name, 4 first name, 5 birthday, 6 to 18 personal and contact
                        ' fields.
                        iCol = 3
                        .txtLastName.Text = SQLiteDataReader(iCol).ToString()

                        iCol += 1
                        .txtFirstName.Text = SQLiteDataReader(iCol).ToString()

                        iCol += 1
                        ' A birthday is accepted only when its text is exactly 10 characters long
                        ' and is not the sentinel 1900-01-01. For example, "1985-3-7" has 8
                        ' characters and marks the birthday as unknown instead of setting the
                        ' picker.
                        If Len(SQLiteDataReader(iCol).ToString()) <> 10 Or SQLiteDataReader(iCol).ToString() = "1900-01-01" Then
                            .ckbUnknownBirthday.Checked = True
                        Else
                            .dtpBirthday.Text = SQLiteDataReader(iCol).ToString()
                        End If

                        iCol += 1
                        .txtNationality.Text = SQLiteDataReader(iCol).ToString()

                        iCol += 1
                        .txtHowRecruited.Text = SQLiteDataReader(iCol).ToString()

                        iCol += 1
                        .txtAddress.Text = SQLiteDataReader(iCol).ToString()
                        iCol += 1
                        .txtCity.Text = SQLiteDataReader(iCol).ToString()
                        iCol += 1
                        .txtPostalCode.Text = SQLiteDataReader(iCol).ToString()
                        iCol += 1
                        .txtCountry.Text = SQLiteDataReader(iCol).ToString()
                        iCol += 1
                        .txtPhonePriv1.Text = SQLiteDataReader(iCol).ToString()
                        iCol += 1
                        .txtPhonePriv2.Text = SQLiteDataReader(iCol).ToString()
                        iCol += 1
                        .txtPhoneOff1.Text = SQLiteDataReader(iCol).ToString()
                        iCol += 1
                        .txtPhoneOff2.Text = SQLiteDataReader(iCol).ToString()
                        iCol += 1
                        .txtFax1.Text = SQLiteDataReader(iCol).ToString()
                        iCol += 1
                        .txtFax2.Text = SQLiteDataReader(iCol).ToString()
                        iCol += 1
                        .txtEmailAddress.Text = SQLiteDataReader(iCol).ToString()

                        iCol += 1
                        ' Column 19 holds a 1-based position in the hearingaids row order.
                        ' Example: stored "3" reads iHAL(2), the column-4 value of the third row
                        ' read; if that value is 3, the combo gets index 2. An empty value selects
                        ' the first entry. IsDBNull is applied to the ToString result, so only the
                        ' empty-string test decides here.
                        If Not IsDBNull(SQLiteDataReader(iCol).ToString()) AndAlso SQLiteDataReader(iCol).ToString() <> String.Empty Then
                            .cmbHAL.SelectedIndex = iHAL(CInt(SQLiteDataReader(iCol).ToString()) - 1) - 1
                        Else
                            .cmbHAL.SelectedIndex = 0
                        End If
                        iCol += 1
                        ' Columns 20 and 22 are dates. An empty text or the 1900-01-01 sentinel
                        ' sets the matching unknown check box; anything else is passed to the
                        ' picker as text.
                        If SQLiteDataReader(iCol).ToString() = String.Empty Or SQLiteDataReader(iCol).ToString() = "1900-01-01" Then
                            .ckbUnknownHAL.Checked = True
                        Else
                            .dtpHAL.Text = SQLiteDataReader(iCol).ToString()
                        End If
                        iCol += 1
                        ' Column 21 is the right hearing aid and uses the same iHAL translation as
                        ' the left one.
                        If Not IsDBNull(SQLiteDataReader(iCol).ToString()) AndAlso SQLiteDataReader(iCol).ToString() <> String.Empty Then
                            .cmbHAR.SelectedIndex = iHAL(CInt(SQLiteDataReader(iCol).ToString()) - 1) - 1
                        Else
                            .cmbHAR.SelectedIndex = 0
                        End If
                        iCol += 1
                        If SQLiteDataReader(iCol).ToString() = String.Empty Or SQLiteDataReader(iCol).ToString() = "1900-01-01" Then
                            .ckbUnknownHAR.Checked = True
                        Else
                            .dtpHAR.Text = SQLiteDataReader(iCol).ToString()
                        End If

                        ' Columns 23 to 27 cover the left ear: a deafness date, then two
                        ' date-plus-text pairs. Each date follows the same empty-or-sentinel rule.
                        iCol += 1
                        If SQLiteDataReader(iCol).ToString() = String.Empty Or SQLiteDataReader(iCol).ToString() = "1900-01-01" Then
                            .ckbUnknownDeL.Checked = True
                        Else
                            .dtpDeafL.Text = SQLiteDataReader(iCol).ToString()
                        End If

                        iCol += 1
                        If SQLiteDataReader(iCol).ToString() = String.Empty Or SQLiteDataReader(iCol).ToString() = "1900-01-01" Then
                            .ckbUnknownFOL.Checked = True
                        Else
                            .dtpFOPL.Text = SQLiteDataReader(iCol).ToString()
                        End If
                        iCol += 1
                        .txtFOPL.Text = SQLiteDataReader(iCol).ToString()

                        iCol += 1
                        If SQLiteDataReader(iCol).ToString() = String.Empty Or SQLiteDataReader(iCol).ToString() = "1900-01-01" Then
                            .ckbUnknownLOL.Checked = True
                        Else
                            .dtpLOPL.Text = SQLiteDataReader(iCol).ToString()
                        End If
                        iCol += 1
                        .txtLOPL.Text = SQLiteDataReader(iCol).ToString()

                        iCol += 1
                        ' Columns 28 and 29 are the two left implant selections, both translated
                        ' through iFI. A stored position larger than the number of implant rows
                        ' indexes past the end of iFI and ends in the Catch block.
                        If Not IsDBNull(SQLiteDataReader(iCol).ToString()) AndAlso SQLiteDataReader(iCol).ToString() <> String.Empty Then
                            .cmbFIL.SelectedIndex = iFI(CInt(SQLiteDataReader(iCol).ToString()) - 1) - 1
                        Else
                            .cmbFIL.SelectedIndex = 0
                        End If
                        iCol += 1
                        If Not IsDBNull(SQLiteDataReader(iCol).ToString()) AndAlso SQLiteDataReader(iCol).ToString() <> String.Empty Then
                            .cmbCIL.SelectedIndex = iFI(CInt(SQLiteDataReader(iCol).ToString()) - 1) - 1
                        Else
                            .cmbCIL.SelectedIndex = 0
                        End If

                        iCol += 1
                        ' Columns 30 and 31 are the left processor selections, translated through
                        ' iFP in the same way.
                        If Not IsDBNull(SQLiteDataReader(iCol).ToString()) AndAlso SQLiteDataReader(iCol).ToString() <> String.Empty Then
                            .cmbFPL.SelectedIndex = iFP(CInt(SQLiteDataReader(iCol).ToString()) - 1) - 1
                        Else
                            .cmbFPL.SelectedIndex = 0
                        End If
                        iCol += 1
                        If Not IsDBNull(SQLiteDataReader(iCol).ToString()) AndAlso SQLiteDataReader(iCol).ToString() <> String.Empty Then
                            .cmbCPL.SelectedIndex = iFP(CInt(SQLiteDataReader(iCol).ToString()) - 1) - 1
                        Else
                            .cmbCPL.SelectedIndex = 0
                        End If

                        ' Columns 32 to 40 repeat the left-ear layout for the right ear: deafness
                        ' date, two date-plus-text pairs, two implant and two processor
                        ' selections.
                        iCol += 1
                        If SQLiteDataReader(iCol).ToString() = String.Empty Or SQLiteDataReader(iCol).ToString() = "1900-01-01" Then
                            .ckbUnknownDeR.Checked = True
                        Else
                            .dtpDeafR.Text = SQLiteDataReader(iCol).ToString()
                        End If

                        iCol += 1
                        If SQLiteDataReader(iCol).ToString() = String.Empty Or SQLiteDataReader(iCol).ToString() = "1900-01-01" Then
                            .ckbUnknownFOR.Checked = True
                        Else
                            .dtpFOPR.Text = SQLiteDataReader(iCol).ToString()
                        End If
                        iCol += 1
                        .txtFOPR.Text = SQLiteDataReader(iCol).ToString()

                        iCol += 1
                        If SQLiteDataReader(iCol).ToString() = String.Empty Or SQLiteDataReader(iCol).ToString() = "1900-01-01" Then
                            .ckbUnknownLOR.Checked = True
                        Else
                            .dtpLOPR.Text = SQLiteDataReader(iCol).ToString()
                        End If
                        iCol += 1
                        .txtLOPR.Text = SQLiteDataReader(iCol).ToString()

                        iCol += 1
                        If Not IsDBNull(SQLiteDataReader(iCol).ToString()) AndAlso SQLiteDataReader(iCol).ToString() <> String.Empty Then
                            .cmbFIR.SelectedIndex = iFI(CInt(SQLiteDataReader(iCol).ToString()) - 1) - 1
                        Else
                            .cmbFIR.SelectedIndex = 0
                        End If
                        iCol += 1
                        If Not IsDBNull(SQLiteDataReader(iCol).ToString()) AndAlso SQLiteDataReader(iCol).ToString() <> String.Empty Then
                            .cmbCIR.SelectedIndex = iFI(CInt(SQLiteDataReader(iCol).ToString()) - 1) - 1
                        Else
                            .cmbCIR.SelectedIndex = 0
                        End If

                        iCol += 1
                        If Not IsDBNull(SQLiteDataReader(iCol).ToString()) AndAlso SQLiteDataReader(iCol).ToString() <> String.Empty Then
                            .cmbFPR.SelectedIndex = iFP(CInt(SQLiteDataReader(iCol).ToString()) - 1) - 1
                        Else
                            .cmbFPR.SelectedIndex = 0
                        End If
                        iCol += 1
                        If Not IsDBNull(SQLiteDataReader(iCol).ToString()) AndAlso SQLiteDataReader(iCol).ToString() <> String.Empty Then
                            .cmbCPR.SelectedIndex = iFP(CInt(SQLiteDataReader(iCol).ToString()) - 1) - 1
                        Else
                            .cmbCPR.SelectedIndex = 0
                        End If

                        ' Columns 41 to 52 follow: etiology, the last date for the Agra fields
                        ' with its own unknown box, then free-text fields.
                        iCol += 1
                        .txtEtiology.Text = SQLiteDataReader(iCol).ToString()

                        iCol += 1
                        If SQLiteDataReader(iCol).ToString() = String.Empty Or SQLiteDataReader(iCol).ToString() = "1900-01-01" Then
                            .ckbNoAgra.Checked = True
                        Else
                            .dtpLastAgra.Text = SQLiteDataReader(iCol).ToString()
                        End If
                        iCol += 1
                        .txtAgraL.Text = SQLiteDataReader(iCol).ToString()
                        iCol += 1
                        .txtAgraR.Text = SQLiteDataReader(iCol).ToString()
                        iCol += 1
                        .txtOtherImpairments.Text = SQLiteDataReader(iCol).ToString()
                        iCol += 1
                        .txtExtStudies.Text = SQLiteDataReader(iCol).ToString()
                        iCol += 1
                        .txtAriStudies.Text = SQLiteDataReader(iCol).ToString()
                        iCol += 1
                        .txtComments.Text = SQLiteDataReader(iCol).ToString()
                        iCol += 1
                        .txtConfidentalComments.Text = SQLiteDataReader(iCol).ToString()

                        iCol += 1
                        .txtCarLicense.Text = SQLiteDataReader(iCol).ToString()

                        iCol += 1
                        .txtBankNr.Text = SQLiteDataReader(iCol).ToString()
                        iCol += 1
                        .txtAccountNr.Text = SQLiteDataReader(iCol).ToString()

                        ' This mapping is done since certain variables have been obsoleted
                        iCol += 2
                        .txtPhoneticsID.Text = SQLiteDataReader(iCol).ToString()

                        iCol += 1
                        .txtEducation.Text = SQLiteDataReader(iCol).ToString()
                        iCol += 1
                        .txtMatlabParameters.Text = SQLiteDataReader(iCol).ToString()

                        ' Column 57 is a text of keywords. InStr returns the match position, and
                        ' any position above 0 counts as true. "inactive" anywhere in the text
                        ' checks the inactive box. The newsletter box is checked unless
                        ' "nonewsletter" appears.
                        iCol += 1
                        If InStr(SQLiteDataReader(iCol).ToString(), "inactive") Then .ckbInactive.Checked = True
                        If InStr(SQLiteDataReader(iCol).ToString(), "nonewsletter") Then
                            .ckbNewsletter.Checked = False
                        Else
                            .ckbNewsletter.Checked = True
                        End If

                        ' Columns 58 and 59 build one label. When the creation value is empty the
                        ' label starts blank, and LTrim then strips the six leading spaces before
                        ' "Last Modification".
                        iCol += 1
                        If SQLiteDataReader(iCol).ToString() <> String.Empty Then
                            .lblCreatedModifiedDate.Text = "Subject Entered: " & Format(String.Format("{0}", SQLiteDataReader(iCol)), "Short Date")
                        Else
                            .lblCreatedModifiedDate.Text = ""
                        End If
                        iCol += 1
                        If SQLiteDataReader(iCol).ToString() <> String.Empty Then
                            .lblCreatedModifiedDate.Text = LTrim(.lblCreatedModifiedDate.Text & "      Last Modification: " & Format(String.Format("{0}", SQLiteDataReader(iCol)), "Short Date"))
                        Else
                            .lblCreatedModifiedDate.Text = .lblCreatedModifiedDate.Text & ""
                        End If

                        ' Column 60 is a gender code: 1 and 2 pick the two specific buttons.
                        ' Everything else, including an empty value (Val gives 0), picks the NA
                        ' button.
                        iCol += 1
                        Select Case Val(SQLiteDataReader(iCol).ToString())
                            Case 1
                                .rdbGenMa.Checked = True
                            Case 2
                                .rdbGenFe.Checked = True
                            Case Else
                                .rdbGenNA.Checked = True
                        End Select
                        iCol += 1
                        .txtRecordsDates.Text = SQLiteDataReader(iCol).ToString()

                        iCol += 1
                        ' The dtpRec1 picker is always set to today's date, whatever is stored.
                        ' Column 62 fills the age-at-records text.
                        .dtpRec1.Value = Today()
                        .txtAgeRecords.Text = SQLiteDataReader(iCol).ToString()

                        iCol += 1
                        .txtBirtphplace.Text = SQLiteDataReader(iCol).ToString()
                        iCol += 1
                        .txtSmoker.Text = SQLiteDataReader(iCol).ToString()

                        ' Column 65 is a bit mask, with one bit per phonetics experiment check
                        ' box. Example: 37 = 32 + 4 + 1 checks ckbLPV, ckbLUnfaelle and
                        ' ckbNachsprechen. Bits are tested one at a time, so their order here does
                        ' not matter. Cleared bits leave the boxes as they were.
                        iCol += 1
                        ' Read the phonetics flag that contains the Matlab experiments
                        If (CLng(Val(SQLiteDataReader(iCol).ToString())) And 1) = 1 Then .ckbNachsprechen.Checked = True
                        If (CLng(Val(SQLiteDataReader(iCol).ToString())) And 2) = 2 Then .ckbLEberhard.Checked = True
                        If (CLng(Val(SQLiteDataReader(iCol).ToString())) And 4) = 4 Then .ckbLUnfaelle.Checked = True
                        If (CLng(Val(SQLiteDataReader(iCol).ToString())) And 8) = 8 Then .ckbLNordwind.Checked = True
                        If (CLng(Val(SQLiteDataReader(iCol).ToString())) And 16) = 16 Then .ckbLGeisterfahrer.Checked = True
                        If (CLng(Val(SQLiteDataReader(iCol).ToString())) And 32) = 32 Then .ckbLPV.Checked = True
                        If (CLng(Val(SQLiteDataReader(iCol).ToString())) And 256) = 256 Then .ckbSpontansprache.Checked = True
                        If (CLng(Val(SQLiteDataReader(iCol).ToString())) And 512) = 512 Then .ckbBilderbuch.Checked = True
                        If (CLng(Val(SQLiteDataReader(iCol).ToString())) And 64) = 64 Then .ckbEGG.Checked = True
                        If (CLng(Val(SQLiteDataReader(iCol).ToString())) And 128) = 128 Then .ckbNorthwind.Checked = True
                        If (CLng(Val(SQLiteDataReader(iCol).ToString())) And 1024) = 1024 Then .ckbBerlin.Checked = True
                        If (CLng(Val(SQLiteDataReader(iCol).ToString())) And 2048) = 2048 Then .ckbKarawane.Checked = True
                        If (CLng(Val(SQLiteDataReader(iCol).ToString())) And 4096) = 4096 Then .ckbA.Checked = True
                        ' The raw stored flag text is shown unchanged next to the decoded check
                        ' boxes.
                        frmSubject.lblPhFlags.Text = "Phonetics Flags: " & SQLiteDataReader(iCol).ToString()

                        iCol += 1
                        .txtPhProject.Text = SQLiteDataReader(iCol).ToString()
                        iCol += 1
                        .txtAdditionalSessions.Text = SQLiteDataReader(iCol).ToString()
                        iCol += 1
                        .txtPhoneticscomments.Text = SQLiteDataReader(iCol).ToString()
                        iCol += 1
                        .txtRelatives.Text = SQLiteDataReader(iCol).ToString()
                        iCol += 1
                        ' Column 70 is compared as a whole number, not as a bit mask: only exactly
                        ' 1, 2, 4 or 8 select a specific education button. A combined value such
                        ' as 3 falls to the NA button.
                        Select Case Val(SQLiteDataReader(iCol).ToString())
                            Case 1
                                .rdbEdAcademic.Checked = True
                            Case 2
                                .rdbEdALevels.Checked = True
                            Case 4
                                .rdbEdApprenticeship.Checked = True
                            Case 8
                                .rdbEdCompulsorySchool.Checked = True
                            Case Else
                                .rdbEdNA.Checked = True
                        End Select

                        iCol += 1
                        .txtLanguage.Text = SQLiteDataReader(iCol).ToString()

                        iCol += 1
                        ' Column 72 is the last column read. The increment after it only moves the
                        ' counter past the end and is not used again.
                        .txtExplorerPostfix.Text = SQLiteDataReader(iCol).ToString()

                        iCol += 1
                    End While
                Catch
                    ' Something wrong in DB? Subject not found or so
                    MsgBox("Error when reading subject's details. Please check database!", MsgBoxStyle.Critical, "Edit Subject")
                End Try

                ' The reader, command and connection are released after the Try block, so they are
                ' closed both after a normal read and after the error message.
                SQLiteDataReader.Close()
                SQLiteCommand.Dispose()
                SQLiteConn.Close()
            End With
        End If
    End Sub

End Class
