''' <summary>
''' The date pickers of the subject window. Their format is Custom without a custom format, which
''' Windows shows as the short date, and the code sets their Text both to short dates and to dates
''' written as the program stores them (yyyy-MM-dd). Mono's DateTimePicker reads Text only in its own
''' format, so this one shows the short date and reads any date text, as the Windows control does.
''' </summary>
Public Class DatePicker
    Inherits System.Windows.Forms.DateTimePicker

    Public Sub New()
        CustomFormat = Globalization.CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern
    End Sub

    Public Overrides Property Text As String
        Get
            Return MyBase.Text
        End Get
        Set(value As String)
            If value = "" Then MyBase.Text = value Else Me.Value = CDate(value)
        End Set
    End Property

End Class
