Imports System.Data.SQLite
Imports System.IO

''' <summary>
''' Reads and writes the CSV files of the Import/Export functions and writes the MATLAB structure
''' script. Separator and quote are the settings gszSeparator and gszQuota of the Options tab. Each
''' function returns "" on success, otherwise an error text.
''' </summary>
Public Class CSVParser

    ''' <summary>
    ''' Reads a CSV file into szArr(row, column): row r holds line r of the file, so row 0 stays
    ''' empty, and columns count from 0. The array is as wide as the widest line.
    ''' </summary>
    Public Function ReadArr(ByVal szFileName As String, ByRef szArr(,) As String, ByVal frmProg As frmProgress) As String
        Dim szLines() As String
        Try
            szLines = File.ReadAllLines(szFileName)
        Catch ex As Exception
            Return "Error when reading file " & szFileName & ":" & vbCrLf & ex.Message
        End Try

        Dim lRows As New List(Of List(Of String))
        Dim lCols As Integer = 1
        For Each szLine As String In szLines
            lRows.Add(SplitLine(szLine))
            lCols = Math.Max(lCols, lRows(lRows.Count - 1).Count)
        Next

        ReDim szArr(lRows.Count, lCols - 1)
        For i As Integer = 0 To lRows.Count - 1
            For j As Integer = 0 To lRows(i).Count - 1
                szArr(i + 1, j) = lRows(i)(j)
            Next
        Next
        Return ""
    End Function

    ''' <summary>
    ''' Splits one line at the separator outside quotes. Within quotes a doubled quote stands for one.
    ''' </summary>
    Private Function SplitLine(ByVal szLine As String) As List(Of String)
        Dim lFields As New List(Of String)
        Dim szField As String = ""
        Dim bQuoted As Boolean = False
        Dim i As Integer = 1
        While i <= Len(szLine)
            If gszQuota <> "" AndAlso Mid(szLine, i, Len(gszQuota)) = gszQuota Then
                If bQuoted AndAlso Mid(szLine, i + Len(gszQuota), Len(gszQuota)) = gszQuota Then
                    szField &= gszQuota
                    i += Len(gszQuota)
                Else
                    bQuoted = Not bQuoted
                End If
                i += Len(gszQuota)
            ElseIf Not bQuoted AndAlso gszSeparator <> "" AndAlso Mid(szLine, i, Len(gszSeparator)) = gszSeparator Then
                lFields.Add(szField)
                szField = ""
                i += Len(gszSeparator)
            Else
                szField &= Mid(szLine, i, 1)
                i += 1
            End If
        End While
        lFields.Add(szField)
        Return lFields
    End Function

    ''' <summary>
    ''' Writes the visible columns of the grid: one header line, then one line per row.
    ''' </summary>
    Public Function WriteDGV(ByVal szFileName As String, ByVal dgv As DataGridView, ByVal frmProg As frmProgress) As String
        Dim lCols As New List(Of DataGridViewColumn)
        Dim szFields As New List(Of String)
        For Each col As DataGridViewColumn In dgv.Columns
            If col.Visible Then
                lCols.Add(col)
                szFields.Add(QuoteField(col.HeaderText))
            End If
        Next
        Dim szLines As New List(Of String) From {String.Join(gszSeparator, szFields)}

        For Each row As DataGridViewRow In dgv.Rows
            If Not Progress(frmProg, row.Index, dgv.RowCount) Then Return "Export cancelled."
            szFields.Clear()
            For Each col As DataGridViewColumn In lCols
                szFields.Add(QuoteField(If(row.Cells(col.Index).Value, "").ToString))
            Next
            szLines.Add(String.Join(gszSeparator, szFields))
        Next

        Try
            File.WriteAllText(szFileName, String.Join(vbCrLf, szLines) & vbCrLf, System.Text.Encoding.UTF8)
        Catch ex As Exception
            Return "Error when writing file " & szFileName & ":" & vbCrLf & ex.Message
        End Try
        Return ""
    End Function

    Private Function QuoteField(ByVal szValue As String) As String
        Return gszQuota & Replace(szValue, gszQuota, gszQuota & gszQuota) & gszQuota
    End Function

    ''' <summary>
    ''' Writes a MATLAB script that builds the struct array "subjects" from the subjects of the
    ''' database that are not deleted. Each line "field;value" of the subject's Matlab Parameters adds
    ''' that field.
    ''' </summary>
    Public Function WriteM(ByVal szFileName As String, ByVal frmProg As frmProgress) As String
        Dim szLines As New List(Of String) From {"% Subjects structure of " & frmMain.DbFile & ", created " & Format(Now, "yyyy-MM-dd HH:mm"), "subjects = struct([]);"}
        Dim tRows As New DataTable
        Try
            If Not File.Exists(frmMain.DbFile) Then Return "Database file not found: " & frmMain.DbFile
            Using con As New SQLiteConnection("Data Source=" & frmMain.DbFile & ";")
                con.Open()
                Dim cmd As SQLiteCommand = con.CreateCommand
                cmd.CommandText = "SELECT type, typeid, lastname, firstname, birthday, gender, matlabparameters FROM subjects WHERE valid <> 0 ORDER BY type, typeid;"
                tRows.Load(cmd.ExecuteReader())
            End Using
        Catch ex As Exception
            Return "Error when reading database " & frmMain.DbFile & ":" & vbCrLf & ex.Message
        End Try

        For k As Integer = 1 To tRows.Rows.Count
            If Not Progress(frmProg, k - 1, tRows.Rows.Count) Then Return "Export cancelled."
            Dim r As DataRow = tRows.Rows(k - 1)
            Dim szElement As String = "subjects(" & TStr(k) & ")."
            szLines.Add(szElement & "id = " & MString(r("type").ToString & r("typeid").ToString) & ";")
            szLines.Add(szElement & "lastname = " & MString(r("lastname").ToString) & ";")
            szLines.Add(szElement & "firstname = " & MString(r("firstname").ToString) & ";")
            szLines.Add(szElement & "birthday = " & MString(r("birthday").ToString) & ";")
            szLines.Add(szElement & "gender = " & MValue(r("gender").ToString) & ";")
            For Each szLine As String In Split(Replace(r("matlabparameters").ToString, vbCr, ""), vbLf)
                Dim i As Integer = InStr(szLine, ";")
                If i > 1 Then szLines.Add(szElement & Trim(Strings.Left(szLine, i - 1)) & " = " & MValue(Trim(Mid(szLine, i + 1))) & ";")
            Next
        Next

        Try
            File.WriteAllText(szFileName, String.Join(vbCrLf, szLines) & vbCrLf)
        Catch ex As Exception
            Return "Error when writing file " & szFileName & ":" & vbCrLf & ex.Message
        End Try
        Return ""
    End Function

    ''' <summary>
    ''' A number stays a number, any other value becomes a MATLAB string.
    ''' </summary>
    Private Function MValue(ByVal szValue As String) As String
        Dim d As Double
        If Double.TryParse(szValue, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, d) Then Return szValue
        Return MString(szValue)
    End Function

    Private Function MString(ByVal szValue As String) As String
        Return "'" & Replace(szValue, "'", "''") & "'"
    End Function

    ''' <summary>
    ''' Moves the progress bar of the progress window, if one is given, and returns False once its
    ''' Cancel button was pressed.
    ''' </summary>
    Private Function Progress(ByVal frmProg As frmProgress, ByVal lDone As Integer, ByVal lTotal As Integer) As Boolean
        If frmProg Is Nothing Then Return True
        frmProg.Progress.Maximum = Math.Max(lTotal, 1)
        frmProg.Progress.Value = lDone
        Application.DoEvents()
        Return Not frmProg.cancel
    End Function

End Class
