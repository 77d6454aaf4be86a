Namespace Cache.DMLCache

    ''' <summary>
    ''' The record a master screen is saving now (SetMasterMapping hands it over for the screen's
    ''' save): its master panel, whose DataID is the record's key (Nothing while it is new), and the
    ''' screen's inputs by the column each is stored in (the input's Tag).
    ''' </summary>
    Public Module SavingRecord
        Public Property Panel As MasterPanel
        Public Property Fields As New Dictionary(Of String, Control)

        ''' <summary>Takes the inputs of form (and of its containers) that name a column in their Tag.</summary>
        Friend Sub Take(ByVal form As MasterBaseNew)
            Panel = form.m_pnlMaster
            Fields = New Dictionary(Of String, Control)
            AddFields(form)
        End Sub

        Private Sub AddFields(ByVal container As Control)
            For Each ctl As Control In container.Controls
                If TypeOf ctl.Tag Is String AndAlso CStr(ctl.Tag) <> "" Then Fields(CStr(ctl.Tag)) = ctl Else AddFields(ctl)
            Next
        End Sub

        ''' <summary>
        ''' What input ctl holds, as stored: a lookup list its value, a list the position chosen, a
        ''' check box its state, a date its date (while enabled and once entered), other inputs their
        ''' text; DBNull for nothing entered.
        ''' </summary>
        Friend Function ValueOf(ByVal ctl As Control) As Object
            If TypeOf ctl Is Landevel.UI.XpDateTimePicker2 AndAlso Not CType(ctl, Landevel.UI.XpDateTimePicker2).IsDirty Then Return DBNull.Value
            If TypeOf ctl Is Landevel.UI.XpLookUpComboBox Then
                Dim v As Object = CType(ctl, Landevel.UI.XpLookUpComboBox).EditValue
                Return If(v Is Nothing OrElse IsDBNull(v) OrElse CStr(v) = "" OrElse CStr(v) = "0", DBNull.Value, v)
            ElseIf TypeOf ctl Is DevExpress.XtraEditors.DateEdit Then
                Return If(ctl.Enabled, CType(ctl, DevExpress.XtraEditors.DateEdit).DateTime.Date, DBNull.Value)
            ElseIf TypeOf ctl Is ComboBox Then
                Return If(CType(ctl, ComboBox).SelectedIndex < 0, DBNull.Value, CType(ctl, ComboBox).SelectedIndex)
            ElseIf TypeOf ctl Is CheckBox Then
                Return CType(ctl, CheckBox).Checked
            End If
            Return If(ctl.Text.Trim() = "", DBNull.Value, ctl.Text.Trim())
        End Function
    End Module

End Namespace
