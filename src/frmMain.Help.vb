' Menu handlers that find the documentation folder next to the running program and open either
' that folder or its history.txt with the shell. Both handlers build the folder path the same way:
' a trailing "\bin" or "\obj" is cut off the application directory before "\doc" is added, and any
' other directory just gets "\doc" appended.
Imports System.IO

Partial Public Class frmMain

    Private Sub OpenDocumentationFolderToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenDocumentationFolderToolStripMenuItem.Click
        ' Example: "C:\app\bin" becomes "C:\app\doc"; "C:\app" becomes "C:\app\doc".
        If Strings.Right(My.Application.Info.DirectoryPath, Len("\bin")) = "\bin" Then
            ' For Debug/Release
            Const cDocPath As String = "\doc"

            ' The folder is opened without checking that it exists first.
            Process.Start(Strings.Left(My.Application.Info.DirectoryPath, Len(My.Application.Info.DirectoryPath) - Len("\bin")) & cDocPath)

        ElseIf Strings.Right(My.Application.Info.DirectoryPath, Len("\obj")) = "\obj" Then
            ' For Installer
            Const cDocPath As String = "\doc"

            Process.Start(Strings.Left(My.Application.Info.DirectoryPath, Len(My.Application.Info.DirectoryPath) - Len("\obj")) & cDocPath)

        Else
            Const cDocPath As String = "\doc"

            Process.Start(My.Application.Info.DirectoryPath & cDocPath)
        End If
    End Sub

    Private Sub HistoryOfSubjectsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HistoryOfSubjectsToolStripMenuItem.Click
        Dim strFilePath As String
        Dim strDocPath As String
        If Strings.Right(My.Application.Info.DirectoryPath, Len("\bin")) = "\bin" Then
            ' For Debug/Release
            strDocPath = Strings.Left(My.Application.Info.DirectoryPath, Len(My.Application.Info.DirectoryPath) - Len("\bin")) & "\doc"

        ElseIf Strings.Right(My.Application.Info.DirectoryPath, Len("\obj")) = "\obj" Then
            ' For Installer
            strDocPath = Strings.Left(My.Application.Info.DirectoryPath, Len(My.Application.Info.DirectoryPath) - Len("\obj")) & "\doc"

        Else
            strDocPath = My.Application.Info.DirectoryPath & "\doc"
        End If

        strFilePath = strDocPath & "\history.txt"
        ' A missing history file gets a message box instead of a Process.Start call.
        If File.Exists(strFilePath) Then
            Process.Start(strFilePath)
        Else
            MsgBox("File not existing:" & vbCrLf & strFilePath, MsgBoxStyle.Exclamation, "Show History")
        End If
    End Sub

End Class
