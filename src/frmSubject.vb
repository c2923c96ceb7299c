' Declares the controls of a Windows Forms dialog for entering a subject's record, spread over tab
' pages for name and birthday, address and phone numbers, hearing type, education and recording
' sessions. The DesignerGenerated attribute marks the class as maintained by the form designer.
' Because the class is Partial, its event handlers and logic can live in another part of the same
' class. Every control field is Friend WithEvents, so any method in the class with a Handles
' clause is wired to whichever control object that field holds at the time. The three private
' fields at the end hold per-instance scratch values that are not tied to any control.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmSubject
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The TabPage fields below appear in this control only once they are added to its TabPages
    ''' collection, so their order here does not set the order of the tabs.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents btnAddSubject As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    ''' <summary>
    ''' Typed as DatePicker rather than a standard WinForms control, so the events and value members
    ''' that handlers use are whatever that type defines; dtpRec1 uses the same type.
    ''' </summary>
    Friend WithEvents dtpBirthday As DatePicker
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtFirstName As System.Windows.Forms.TextBox
    Friend WithEvents txtLastName As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents txtEmailAddress As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    ''' <summary>
    ''' These three hearing buttons exclude each other only if they share one parent container,
    ''' because WinForms groups radio buttons by container. Reading the hearing type means testing
    ''' which one has Checked set, and all three can be unchecked unless one starts checked.
    ''' </summary>
    Friend WithEvents rdbHearingHI As System.Windows.Forms.RadioButton
    Friend WithEvents rdbHearingCI As System.Windows.Forms.RadioButton
    Friend WithEvents rdbHearingNH As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtID As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtNationality As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents txtCity As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    ''' <summary>
    ''' RadioButton4 to RadioButton6 follow the same rule: their mutual exclusion comes from sharing
    ''' a container, not from being declared together.
    ''' </summary>
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtCountry As System.Windows.Forms.TextBox
    Friend WithEvents txtPostalCode As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents txtPhonePriv2 As System.Windows.Forms.TextBox
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents txtFax2 As System.Windows.Forms.TextBox
    Friend WithEvents txtFax1 As System.Windows.Forms.TextBox
    Friend WithEvents txtPhoneOff1 As System.Windows.Forms.TextBox
    Friend WithEvents txtPhonePriv1 As System.Windows.Forms.TextBox
    Friend WithEvents txtPhoneOff2 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents txtHowRecruited As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtIDForm As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents txtExtStudies As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents btnAssignPhoneticsID As System.Windows.Forms.Button
    Friend WithEvents txtSmoker As System.Windows.Forms.TextBox
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents txtBirtphplace As System.Windows.Forms.TextBox
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents txtAgeRecords As System.Windows.Forms.TextBox
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Checkboxes are independent, so any combination of these recording flags can be set at once,
    ''' from none of them to all of them; code saving them has to read each Checked value
    ''' separately.
    ''' </summary>
    Friend WithEvents ckbLPV As System.Windows.Forms.CheckBox
    Friend WithEvents ckbLGeisterfahrer As System.Windows.Forms.CheckBox
    Friend WithEvents ckbLNordwind As System.Windows.Forms.CheckBox
    Friend WithEvents ckbLUnfaelle As System.Windows.Forms.CheckBox
    Friend WithEvents ckbLEberhard As System.Windows.Forms.CheckBox
    Friend WithEvents ckbNachsprechen As System.Windows.Forms.CheckBox
    Friend WithEvents txtRelatives As System.Windows.Forms.TextBox
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents txtEducation As System.Windows.Forms.TextBox
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents txtPhoneticscomments As System.Windows.Forms.TextBox
    Friend WithEvents lblAdditionalSessions As System.Windows.Forms.Label
    Friend WithEvents txtAdditionalSessions As System.Windows.Forms.TextBox
    Friend WithEvents ckbSpontansprache As System.Windows.Forms.CheckBox
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents txtPhProject As System.Windows.Forms.TextBox
    Friend WithEvents txtLanguage As System.Windows.Forms.TextBox
    Friend WithEvents Label64 As System.Windows.Forms.Label
    ''' <summary>
    ''' Declared as a Label even though its name starts with txt. It shows text the user cannot edit
    ''' and has none of the TextBox members.
    ''' </summary>
    Friend WithEvents txtHearingTypeReminder As System.Windows.Forms.Label
    Friend WithEvents dtpRec1 As DatePicker
    Friend WithEvents ckbBilderbuch As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' The five education buttons form one choice only if they sit in one container. rdbEdNA is a
    ''' button like the others, so recording "not available" still means checking a button rather
    ''' than leaving all five unchecked.
    ''' </summary>
    Friend WithEvents rdbEdCompulsorySchool As System.Windows.Forms.RadioButton
    Friend WithEvents rdbEdApprenticeship As System.Windows.Forms.RadioButton
    Friend WithEvents rdbEdNA As System.Windows.Forms.RadioButton
    Friend WithEvents rdbEdALevels As System.Windows.Forms.RadioButton
    Friend WithEvents rdbEdAcademic As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Like btnAddAge, this button sits next to a multi-line-style text field (txtRecordsDates,
    ''' txtAgeRecords), and its Click handler is what adds entries there.
    ''' </summary>
    Friend WithEvents btnAddDate As System.Windows.Forms.Button
    Friend WithEvents txtRecordsDates As System.Windows.Forms.TextBox
    Friend WithEvents lblPhFlags As System.Windows.Forms.Label
    Friend WithEvents ckbNewsletter As System.Windows.Forms.CheckBox
    Friend WithEvents btnGermany1 As System.Windows.Forms.Button
    Friend WithEvents btnGermany2 As System.Windows.Forms.Button
    Friend WithEvents ckbKarawane As System.Windows.Forms.CheckBox
    Friend WithEvents ckbBerlin As System.Windows.Forms.CheckBox
    Friend WithEvents ckbNorthwind As System.Windows.Forms.CheckBox
    Friend WithEvents ckbA As System.Windows.Forms.CheckBox
    Friend WithEvents ckbEGG As System.Windows.Forms.CheckBox
    Friend WithEvents btnAddAge As System.Windows.Forms.Button
    Friend WithEvents lblAgePhonetics As System.Windows.Forms.Label
    Friend WithEvents btnHrtfLas As System.Windows.Forms.Button
    Friend WithEvents btnHrtf As System.Windows.Forms.Button
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents txtExplorerPostfix As System.Windows.Forms.TextBox
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents txtLblExplorerPostfix As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A String field starts as Nothing until it is assigned, so code that reads it first must
    ''' allow for Nothing.
    ''' </summary>
    Private mszTempText As String
    ''' <summary>
    ''' An Integer field starts at 0, so a read before any assignment gives 0 rather than failing.
    ''' </summary>
    Private mlTempInteger As Integer
    ''' <summary>
    ''' Declared with no bounds, so it is Nothing until a ReDim or an array assignment. Reading its
    ''' Length or an element before then throws a NullReferenceException. ReDim mlIndices(4) gives
    ''' five zeroed elements, indices 0 to 4, and ReDim without Preserve throws away any earlier
    ''' contents.
    ''' </summary>
    Private mlIndices() As Integer

#End Region

End Class
