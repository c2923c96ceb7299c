Partial Public Class frmSubject

    Private Sub ExplorerPostfixUpdate()
        Dim szLblDirExp As String = Nothing
        Dim szLblDirExpID As String = Nothing

        ' The paths are built only when there is an ID and at least one name. With an empty first
        ' name, Left gives an empty initial, so ID 4712 and last name Smith give ...\47\Smith\.
        If txtID.Text <> "" AndAlso (txtLastName.Text <> "" Or txtFirstName.Text <> "") Then

            If txtExplorerPostfix.Text = "" Then
                ' Example: ID 4712, John Smith gives ...\47\JSmith\. Left returns the whole string
                ' when it is shorter than the count.
                szLblDirExp = "Experimental Data (Name): " & vbTab _
                            & frmMain.gszDirMainExperiments _
                            & "\" & Microsoft.VisualBasic.Left(txtID.Text, 2) _
                            & "\" & Microsoft.VisualBasic.Left(txtFirstName.Text, 1) _
                            & txtLastName.Text _
                            & "\"

            Else
                ' With suffix Jr the folder becomes JSmith (Jr)\.
                szLblDirExp = "Experimental Data (Name): " & vbTab _
                            & frmMain.gszDirMainExperiments _
                            & "\" & Microsoft.VisualBasic.Left(txtID.Text, 2) _
                            & "\" & Microsoft.VisualBasic.Left(txtFirstName.Text, 1) _
                            & txtLastName.Text _
                            & " (" & txtExplorerPostfix.Text & ")\"

            End If

            ' Example: ID 4712 gives ...\47\4712\.
            szLblDirExpID = "Experimental Data (ID):   " & vbTab _
                        & frmMain.gszDirMainExperimentsID _
                        & "\" & Microsoft.VisualBasic.Left(txtID.Text, 2) _
                        & "\" & txtID.Text _
                        & "\"

        End If

        ' When there is no ID or no name, both strings are still Nothing, which & treats as empty,
        ' so the label is cleared to a bare line break.
        txtLblExplorerPostfix.Text = szLblDirExp & vbCrLf & szLblDirExpID

    End Sub

    ''' <summary>
    ''' New Device beside a device list: the device window opens for that kind of device. Adding
    ''' refreshes the main window, which refills the device lists here, so the choices made before
    ''' are kept in mlIndices and set again.
    ''' </summary>
    Private Sub btnNewDevice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddDeviceS1.Click, btnAddDeviceS2.Click, btnNewDeviceS3.Click, btnNewDeviceS4.Click, btnNewDeviceS5.Click, btnNewDeviceS6.Click
        ' mlIndices is resized to these ten boxes, and index i pairs with cmbDevices(i) in both
        ' loops, so this array order is what links each saved index to its box.
        Dim cmbDevices() As ComboBox = {cmbHAL, cmbHAR, cmbFIL, cmbCIL, cmbFIR, cmbCIR, cmbFPL, cmbCPL, cmbFPR, cmbCPR}
        Dim i As Integer
        ReDim mlIndices(cmbDevices.Length - 1)
        For i = 0 To cmbDevices.Length - 1
            mlIndices(i) = cmbDevices(i).SelectedIndex
        Next

        ' S1 and S2 open the hearing-aid choice, S3 and S5 the implant choice, and any other
        ' sender (S4, S6) the processor choice.
        If sender Is btnAddDeviceS1 Or sender Is btnAddDeviceS2 Then
            frmDevice.rbAddHearingAid.Select()
        ElseIf sender Is btnNewDeviceS3 Or sender Is btnNewDeviceS5 Then
            frmDevice.rbAddCochlearImplant.Select()
        Else
            frmDevice.rbAddCIProcessor.Select()
        End If
        frmDevice.btnAddDevice.BringToFront()
        frmDevice.lblDeviceID.Text = ""
        ' The radio button and labels are set on the default frmDevice instance before it is
        ' shown; disposing it after the dialog makes the next use start from a new form.
        frmDevice.ShowDialog()
        frmDevice.Dispose()

        ' Selections are restored by position, not by device, so they hold only while the refilled
        ' lists keep the earlier entries at the same indexes.
        For i = 0 To cmbDevices.Length - 1
            cmbDevices(i).SelectedIndex = mlIndices(i)
        Next
    End Sub

    Private Sub btnCountry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAustria1.Click, btnGermany1.Click, btnAustria2.Click, btnGermany2.Click
        ' The buttons numbered 1 fill the nationality field and those numbered 2 fill the country
        ' field, each with Austria or Germany.
        Dim szCountry As String = If(sender Is btnAustria1 Or sender Is btnAustria2, "Austria", "Germany")
        If sender Is btnAustria1 Or sender Is btnGermany1 Then
            txtNationality.Text = szCountry
        Else
            txtCountry.Text = szCountry
        End If
    End Sub

    Private Sub btnAddDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddDate.Click
        ' The date from dtpRec1 is formatted as yyyy-MM-dd before the main form's AppendToString
        ' adds it to the records dates.
        frmMain.AppendToString(txtRecordsDates.Text, Format(dtpRec1.Value, "yyyy-MM-dd"))
    End Sub

    Private Sub btnAddAge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddAge.Click
        ' Mid from position Len("Age:") + 1, which is 5, drops the prefix, so "Age: 42" becomes "
        ' 42" and Trim leaves "42".
        frmMain.AppendToString(txtAgeRecords.Text, Trim(Mid(lblAge.Text, Len("Age:") + 1)))
    End Sub

    ''' <summary>
    ''' The current age in whole years; "Age:" alone while the birthday is unknown (1900-01-01).
    ''' </summary>
    Private Sub UpdateAge() Handles dtpBirthday.ValueChanged
        ' 1900-01-01 marks an unknown birthday, and only the date part is compared, so the time of
        ' the picker does not matter.
        If dtpBirthday.Value.Date = New Date(1900, 1, 1) Then
            lblAge.Text = "Age:"
        Else
            ' The year difference is one too high until this year's birthday is reached. For
            ' example, born in June, with today in March 24 years later: lAge starts at 24, and
            ' Today.AddYears(-24) falls in March of the birth year, before the birthday, so the
            ' result is 23.
            Dim lAge As Integer = Today.Year - dtpBirthday.Value.Year
            If dtpBirthday.Value.Date > Today.AddYears(-lAge) Then lAge -= 1
            lblAge.Text = "Age: " & TStr(lAge)
        End If
    End Sub

    Private Sub lblAge_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblAge.TextChanged
        ' Adding an age is possible only once the age is known, and the phonetics tab shows the
        ' same age text as this label.
        btnAddAge.Enabled = (lblAge.Text <> "Age:")
        lblAgePhonetics.Text = lblAge.Text
    End Sub

    Private Sub btnAssignPhoneticsID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAssignPhoneticsID.Click
        ' The "000" format pads to at least three digits, so free ID 7 gives p007, while 1234
        ' gives p1234.
        txtPhoneticsID.Text = "p" & frmMain.GetNextFreeId("p").ToString("000")
    End Sub

    Private Sub txtRecordsDates_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtRecordsDates.MouseDoubleClick
        ' A double-click makes the records dates field editable by hand; nothing here makes it
        ' read-only again.
        txtRecordsDates.ReadOnly = False
    End Sub

    Private Sub txtExplorerPostfix_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtExplorerPostfix.TextChanged
        ExplorerPostfixUpdate()
    End Sub

    ''' <summary>
    ''' Ctrl+A selects all text in whichever of these boxes has the key; the sender is cast to
    ''' TextBox.
    ''' </summary>
    Private Sub txtSelectAll_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAccountNr.KeyDown, txtAdditionalSessions.KeyDown, txtAgraL.KeyDown, txtAgraR.KeyDown, txtAriStudies.KeyDown, txtBankNr.KeyDown, txtCarLicense.KeyDown, txtComments.KeyDown, txtConfidentalComments.KeyDown, txtEducation.KeyDown, txtEtiology.KeyDown, txtLOPL.KeyDown, txtLOPR.KeyDown, txtMatlabParameters.KeyDown, txtOtherImpairments.KeyDown, txtPhoneticscomments.KeyDown
        Select Case e.KeyCode
            Case Windows.Forms.Keys.A
                If e.Control Then CType(sender, TextBox).SelectAll()
        End Select
    End Sub

    ''' <summary>
    ''' Checked boxes are bold; the phonetics boxes also show the flags that UpdateSubject stores.
    ''' </summary>
    Private Sub ckbFlags_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckbNachsprechen.CheckedChanged, ckbLEberhard.CheckedChanged, ckbLUnfaelle.CheckedChanged, ckbLNordwind.CheckedChanged, ckbLGeisterfahrer.CheckedChanged, ckbLPV.CheckedChanged, ckbEGG.CheckedChanged, ckbNorthwind.CheckedChanged, ckbSpontansprache.CheckedChanged, ckbBilderbuch.CheckedChanged, ckbBerlin.CheckedChanged, ckbKarawane.CheckedChanged, ckbA.CheckedChanged, ckbInactive.CheckedChanged
        Dim ckb As CheckBox = sender
        If ckb.Checked Then
            ckb.Font = New Font(ckb.Font, FontStyle.Bold)
        Else
            ckb.Font = New Font(ckb.Font, FontStyle.Regular)
        End If
        ' Inactive only gets the bold style and takes no part in the phonetics flags.
        If ckb Is ckbInactive Then Exit Sub

        ' Each box has its own bit, from 1 for Nachsprechen to 4096 for A
        Dim lFlags As Integer = 0
        ' lBit doubles for each box in this list order, so with Nachsprechen (1) and LNordwind (8)
        ' checked, the flags are 9.
        Dim lBit As Integer = 1
        For Each ckbPhonetics As CheckBox In {ckbNachsprechen, ckbLEberhard, ckbLUnfaelle, ckbLNordwind, ckbLGeisterfahrer, ckbLPV, ckbEGG, ckbNorthwind, ckbSpontansprache, ckbBilderbuch, ckbBerlin, ckbKarawane, ckbA}
            If ckbPhonetics.Checked Then lFlags += lBit
            lBit *= 2
        Next
        lblPhFlags.Text = "Phonetics Flags: " & TStr(lFlags)
    End Sub

    Private Sub btnNotOffered_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHrtf.Click, btnHrtfLas.Click, btnImportAgra.Click
        ' These buttons share one handler that only shows the not-allowed message.
        Sackgasse()
    End Sub

End Class
