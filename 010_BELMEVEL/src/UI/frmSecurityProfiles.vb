Namespace UI
    ''' <summary>
    ''' Tools > Security: the security level of each window of the open company (gemSecurity, as
    ''' CompanyAccount.LoadSecurityDetailsDataTable reads it). The windows are those 019 WID names;
    ''' one without a row has every right (level 3). Save writes the levels to gemSecurity.
    ''' </summary>
    Friend Class frmSecurityProfiles
        Inherits Form

        Private ReadOnly grd As New DataGridView With {.Dock = DockStyle.Fill, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .AutoGenerateColumns = False, .RowHeadersVisible = False}
        Private WithEvents btnSave As New Button With {.Text = "&Save", .Dock = DockStyle.Right}
        Private WithEvents btnClose As New Button With {.Text = "&Close", .Dock = DockStyle.Right}
        Private ReadOnly table As DataTable

        Public Sub New(ByVal company As CompanyAccount)
            Text = "Security Profiles"
            Size = New Size(620, 480)
            table = company.LoadSecurityDetailsDataTable()
            table.PrimaryKey = New DataColumn() {table.Columns("WindowID")}
            For Each t As Type In GetType(WID.Others).Assembly.GetTypes()
                If t.Namespace Is Nothing OrElse Not (t.Namespace & ".").StartsWith("BELMEVEL.WID.") Then Continue For
                For Each f As Reflection.FieldInfo In t.GetFields(Reflection.BindingFlags.Public Or Reflection.BindingFlags.Static)
                    If Not f.IsLiteral OrElse f.FieldType IsNot GetType(String) OrElse table.Rows.Find(f.GetValue(Nothing)) IsNot Nothing Then Continue For
                    table.Rows.Add(f.GetValue(Nothing), (t.Namespace.Substring("BELMEVEL.WID".Length).TrimStart("."c) & " " & t.Name).Trim() & ": " & f.Name, t.FullName, 3, Nothing, 0)
                Next
            Next
            table.DefaultView.Sort = "WindowText"
            grd.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = "WindowText", .HeaderText = "Window", .ReadOnly = True, .AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill})
            Dim level As New DataGridViewComboBoxColumn With {.CellTemplate = New LevelCell, .DataPropertyName = "SecurityLevel", .HeaderText = "Security level", .Width = 200, .ValueMember = "Key", .DisplayMember = "Value"}
            level.DataSource = New List(Of KeyValuePair(Of Integer, String)) From {
                New KeyValuePair(Of Integer, String)(0, "0 No access"), New KeyValuePair(Of Integer, String)(1, "1 Display and print"),
                New KeyValuePair(Of Integer, String)(2, "2 Also create and alter"), New KeyValuePair(Of Integer, String)(3, "3 Also delete")}
            grd.Columns.Add(level)
            grd.DataSource = table.DefaultView
            Dim buttons As New Panel With {.Dock = DockStyle.Bottom, .Height = 28}
            buttons.Controls.AddRange(New Control() {btnSave, btnClose})
            Controls.Add(grd)
            Controls.Add(buttons)
        End Sub

        ''' <summary>
        ''' A level cell that starts its combo at the row's level and gives back the level chosen
        ''' (Mono's combo cell does neither: it starts at the first item and gives back the text).
        ''' </summary>
        Private Class LevelCell
            Inherits DataGridViewComboBoxCell

            Public Overrides Sub InitializeEditingControl(ByVal rowIndex As Integer, ByVal initialFormattedValue As Object, ByVal dataGridViewCellStyle As DataGridViewCellStyle)
                MyBase.InitializeEditingControl(rowIndex, initialFormattedValue, dataGridViewCellStyle)
                CType(DataGridView.EditingControl, ComboBox).SelectedValue = GetValue(rowIndex)
            End Sub

            ''' <summary>The level is the number the chosen text ("0 No access" ...) begins with.</summary>
            Public Overrides Function ParseFormattedValue(ByVal formattedValue As Object, ByVal cellStyle As DataGridViewCellStyle, ByVal formattedValueTypeConverter As System.ComponentModel.TypeConverter, ByVal valueTypeConverter As System.ComponentModel.TypeConverter) As Object
                Return CInt(Val(formattedValue))
            End Function
        End Class

        ''' <summary>Writes the windows whose level was changed to gemSecurity.</summary>
        Private Sub btnSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSave.Click
            grd.EndEdit()
            ' The edited row's change reaches its DataRow only when the row's edit ends.
            BindingContext(grd.DataSource).EndCurrentEdit()
            For Each row As DataRow In table.Rows
                If row.RowState = DataRowState.Modified Then
                    cDBMisc.ExecSQLQuery("UPDATE gemSecurity SET SecurityLevel = @p0 WHERE WindowID = @p1", row("SecurityLevel"), row("WindowID"))
                ElseIf row.RowState = DataRowState.Added AndAlso CInt(row("SecurityLevel")) <> 3 Then
                    cDBMisc.ExecSQLQuery("INSERT INTO gemSecurity (WindowID, WindowText, ParentWindowID, SecurityLevel) VALUES (@p0, @p1, @p2, @p3)", row("WindowID"), row("WindowText"), row("ParentWindowID"), row("SecurityLevel"))
                Else
                    Continue For
                End If
                row.AcceptChanges()
            Next
        End Sub

        Private Sub btnClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClose.Click
            Close()
        End Sub
    End Class
End Namespace
