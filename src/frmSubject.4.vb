Partial Public Class frmSubject
    Inherits System.Windows.Forms.Form

    Private Sub ExplorerPostfixUpdate()
        Dim szLblDirExp As String = Nothing
        Dim szLblDirExpID As String = Nothing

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
End Class
