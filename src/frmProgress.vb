Public Class frmProgress
    ''' <summary>
    ''' Only set by the Cancel button; the export must poll it.
    ''' </summary>
    Public cancel As Boolean = False

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        cancel = True
    End Sub

    Public Sub New()

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.

        Me.Left = frmMain.Left + 100
        Me.Top = frmMain.Top + 50

    End Sub

End Class
