Imports BalloonCS
Public Module General
    'Collection object, which contains all company features, will be exposed as global object
    Public CompanyFeatures As PayRollCompanyFeatures
    Public sCurrentDateFormat As String

    'For Compatibility with old code
    Friend Const NewCode As Boolean = True
    Friend Const MaxLength As Integer = 65
    Friend InvalidChar As String
    Friend invalidCharForAddress As String
    Friend invalidCharForNumbers As String


    Public PayRollPluginManager As PluginManager

    Friend Sub Notify(ByVal title As String, ByVal message As String, ByVal ctl As Control, Optional ByVal ico As BalloonIcon = BalloonIcon.Info, Optional ByVal timeout As Integer = 3000)

    End Sub

    ''' <summary>Standard set-up of a payroll form: its own shortcut keys see each key first.</summary>
    Friend Sub frmSetup(ByVal frm As Form)
        frm.KeyPreview = True
    End Sub

    ''' <summary>Shows message to the user as an error.</summary>
    Friend Sub MessageError(ByVal message As String)
        MessageBox.Show(message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    ''' <summary>Fills an "under" type box with its two choices: under a group, or a member.</summary>
    Friend Sub FillNodesNew(ByVal combo As TreeComboBox)
        combo.Nodes.Add("Group").Tag = TPId.IDGroup
        combo.Nodes.Add("Member").Tag = TPId.IDMember
    End Sub

    ''' <summary>Widens the last column of a grid to fill the width the other columns leave.</summary>
    Friend Sub MarkLastColumnFill(ByVal grid As GridExtensions.GridFacade)
        If grid.ColCount < 1 Then Return
        Dim used As Integer = 0
        For c As Integer = 0 To grid.ColCount - 1
            used += grid.Col(c).ColWidth
        Next
        grid.Col(grid.ColCount).ColWidth = Math.Max(0, grid.Parent.ClientSize.Width - used)
    End Sub

    ''' <summary>Empties the text boxes inside container, also in its inner panels.</summary>
    Friend Sub ResetTextBox(ByVal container As Control)
        For Each c As Control In container.Controls
            If TypeOf c Is TextBoxBase Then c.Text = "" Else ResetTextBox(c)
        Next
    End Sub

    ''' <summary>Removes every appointment from the scheduler's storage.</summary>
    Friend Sub ClearScheduler(ByVal scheduler As DevExpress.XtraScheduler.SchedulerControl)
        scheduler.Storage.Appointments.Clear()
    End Sub

    ''' <summary>Lists the rows of view in combo: the text from displayMember, the value from valueMember.</summary>
    Friend Sub FillComboFromView(ByVal combo As ComboBox, ByVal view As BaseView, ByVal displayMember As String, ByVal valueMember As String)
        combo.DisplayMember = displayMember
        combo.ValueMember = valueMember
        combo.DataSource = view.DataView
    End Sub

    ''' <summary>The value (not the text) of the item chosen in combo; Nothing when none is chosen.</summary>
    Friend Function ReadFromComboValue(ByVal combo As ComboBox) As Object
        Return combo.SelectedValue
    End Function

    ''' <summary>What the user entered in an input control: a check box gives its checked state, any
    ''' other control its text.</summary>
    Friend Function ReadFromTextBoxValue(ByVal input As Control) As Object
        Dim check As CheckBox = TryCast(input, CheckBox)
        If check IsNot Nothing Then Return check.Checked
        Return input.Text
    End Function

    Friend Function ReturnInteger(ByVal bValue As Boolean) As Short
        'Function to convert boolean to integer

    End Function

    ''' <summary>
    ''' The high bit of the returned Short is set while the key is held, so a negative result means
    ''' pressed.
    ''' </summary>
    Public Declare Function GetAsyncKeyState Lib "user32" (ByVal vKey As Integer) As Short
    ''' <summary>
    ''' Only one window can be locked at a time; passing 0 releases the lock.
    ''' </summary>
    Public Declare Function LockWindowUpdate Lib "user32" (ByVal hwndLock As Integer) As Integer
    ''' <summary>
    ''' The ANSI call writes into lpLCData, so pass a string already padded to cchData characters.
    ''' </summary>
    Declare Function GetLocaleInfo Lib "kernel32" Alias "GetLocaleInfoA" (ByVal Locale As Integer, ByVal LCType As Integer, ByVal lpLCData As String, ByVal cchData As Integer) As Integer

    Friend Function gbKeyIsPressed(ByVal nVirtKeyCode As Keys) As Boolean

    End Function

    ''' <summary>
    ''' ByRef lets these date routines change the caller's variables; pass copies where the
    ''' originals must stay unchanged.
    ''' </summary>
    Friend Function DaysInMonth(ByRef iMonth As Short, ByRef iYear As Short) As Short
    End Function
    Friend Function FindDay(ByRef iFindDay As Short, ByRef iMonth As Short, ByRef iYear As Short) As Short
    End Function
    Friend Function FindDaysInMonth(ByRef iDayId As Short, ByRef iCurrentMonth As Short, ByRef iCurrentYear As Short, ByRef iMaxDays As Short) As Short
    End Function

    Friend Function IsBlank(ByVal strTextString As String, ByVal sMessage As String, Optional ByRef bVari As Boolean = False) As Boolean


    End Function

    Friend Sub SetDateFormat()

    End Sub

    Friend Function strComparison(ByRef str_Renamed As String) As String

    End Function

    Friend Function RecordsPresent(ByVal tableName As String, ByVal condition As String) As Boolean

    End Function

    Friend Function ErrorString(ByVal val As Integer) As String

    End Function

    Friend Function AllErrors(ByVal ErrorMessages As ArrayList) As String

    End Function
    Friend Function AllErrors(ByVal ErrorMessages As List(Of String)) As String

    End Function
End Module
