Imports BELMEVEL.UI

''' <summary>Leave Types and Weekly Off (Tools > Payroll > Masters): Alt+C after picking a record that is not the first leaves the fields empty (as the screen opens).</summary>
<Collection("Company")>
Public Class PayrollAltCEmptyTests
    ''' <summary>In master caption: saves two records named first and second (fill types the rest), picks second, Alt+C; what read gives then.</summary>
    Private Shared Function AfterAltC(ByVal caption As String, ByVal nameBox As String, ByVal first As String, ByVal second As String, ByVal fill As Action(Of Form), ByVal read As Func(Of Form, String)) As String
        Dim shown As String = Nothing
        PayrollGalleryTests.InMain(Sub(main)
                                       Dim f As Form = PayrollGalleryTests.OpenFromGallery(main, "Masters", caption)
                                       Dim list As ComboBox = CType(Field(f, "cmbUnderView"), ComboBox)
                                       For Each name As String In {first, second}
                                           Press(f, Keys.Alt Or Keys.C)
                                           CType(Field(f, nameBox), Control).Text = name
                                           fill(f)
                                           Press(f, Keys.Control Or Keys.A)
                                       Next
                                       list.SelectedIndex = list.FindStringExact(second)
                                       Press(f, Keys.Alt Or Keys.C)
                                       shown = read(f)
                                       f.Close()
                                   End Sub)
        Return shown
    End Function

    <Fact>
    Public Sub AltCOnLeaveTypesLeavesTheFieldsEmpty()
        Assert.Equal("|0", AfterAltC("Leave Types", "TxtLeaveName", "Annual Leave", "Paternity Leave",
            Sub(f) CType(Field(f, "TxtMin"), Control).Text = "10",
            Function(f) CType(Field(f, "TxtLeaveName"), Control).Text & "|" & CType(Field(f, "TxtMin"), Control).Text))
    End Sub

    <Fact>
    Public Sub AltCOnWeeklyOffLeavesTheFieldsEmpty()
        Assert.Equal("|", AfterAltC("Weekly Off", "TxtName", "Friday Off", "Monday Off",
            Sub(f)
                Dim days As CheckedListBox = CType(Field(f, "ChkListDays"), CheckedListBox)
                days.SetItemChecked(days.FindStringExact("Friday"), True)
            End Sub,
            Function(f) CType(Field(f, "TxtName"), Control).Text & "|" & String.Join(",", CType(Field(f, "ChkListDays"), CheckedListBox).CheckedItems.Cast(Of Object)())))
    End Sub
End Class
