Partial Public Class frmMain

    ' Variables
    ''' <summary>
    ''' Starts False until code sets it, as every Boolean field here does.
    ''' </summary>
    Public gbVersionCheckDone As Boolean
    Public gszLog As String
    Public AppResourcesDirectory As String

    ''' <summary>
    ''' A separate field from the private mDbFile; assigning one leaves the other unchanged, and
    ''' both start as Nothing.
    ''' </summary>
    Public DbFile As String

    Private mDbFile As String

End Class
