Namespace UI
    ''' <summary>
    ''' The main window's container of the masters gallery (ledgers, groups, stock items, voucher types...): one shared window, or a new one per screen when
    ''' ShowMultipleWindow is set (Window > Open in Multiple Windows).
    ''' </summary>
    Public Class MasterForm
        Inherits Form

        Private Shared m_DefInstance As MasterForm

        ''' <summary>Open each screen in its own window instead of reusing this one.</summary>
        Public ShowMultipleWindow As Boolean

        Private WithEvents lvMasters As New ListView With {.Dock = DockStyle.Fill, .View = View.List, .MultiSelect = False, .Sorting = SortOrder.Ascending}

        ''' <summary>Lists every master screen the masters part opens (MasterFactory), by its window ID in WID.Masters, the Excel import/export
        ''' screens (WID.Others) and the master tools that have no window ID, by their name.</summary>
        Public Sub New()
            Text = "Masters"
            Controls.Add(lvMasters)
            For Each group As Type In GetType(WID.Masters.Accounts).Assembly.GetTypes()
                If group.Namespace Is Nothing OrElse Not group.Namespace.StartsWith("BELMEVEL.WID.Masters") Then Continue For
                For Each field As Reflection.FieldInfo In group.GetFields()
                    Dim sWID As String = TryCast(field.GetValue(Nothing), String)
                    If field.IsLiteral AndAlso sWID IsNot Nothing AndAlso BELMEVEL.Masters.MasterFactory.GetFormType(sWID) IsNot Nothing Then
                        lvMasters.Items.Add(New ListViewItem(group.Name & ": " & field.Name) With {.Tag = sWID})
                    End If
                Next
            Next
            lvMasters.Items.Add(New ListViewItem("Others: Import") With {.Tag = WID.Others.Import})
            lvMasters.Items.Add(New ListViewItem("Others: Export") With {.Tag = WID.Others.Export})
            lvMasters.Items.Add(New ListViewItem("Others: Export all masters to XML") With {.Tag = "XMLExport"})
            lvMasters.Items.Add(New ListViewItem("Others: Import masters from XML") With {.Tag = "XMLImport"})
            For Each t As Type In New Type() {GetType(BELMEVEL.Masters.frmEditMasters), GetType(BELMEVEL.Masters.FrmAutoLedger), GetType(BELMEVEL.Masters.FrmAutoUnitOfMeasurement)}
                lvMasters.Items.Add(New ListViewItem(t.Name) With {.Tag = t})
            Next
        End Sub

        ''' <summary>Opens the chosen master screen (double click or Enter).</summary>
        Private Sub lvMasters_ItemActivate(ByVal sender As Object, ByVal e As EventArgs) Handles lvMasters.ItemActivate
            If lvMasters.SelectedItems.Count = 0 Then Exit Sub
            Dim t As Type = TryCast(lvMasters.SelectedItems(0).Tag, Type)
            If t IsNot Nothing Then
                Dim f As Form = CType(Activator.CreateInstance(t), Form)
                f.MdiParent = MdiParent
                f.Show()
                Exit Sub
            End If
            If TypeOf lvMasters.SelectedItems(0).Tag Is String AndAlso CStr(lvMasters.SelectedItems(0).Tag).StartsWith("XML") Then
                Dim export As Boolean = CStr(lvMasters.SelectedItems(0).Tag) = "XMLExport"
                Using d As FileDialog = If(export, CType(New SaveFileDialog, FileDialog), New OpenFileDialog)
                    d.Filter = "XML Files (*.xml)|*.xml"
                    If d.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
                    ' The export reads the company the masters' XML is connected to: the open one.
                    If export Then BELMEVEL.Masters.CompanyConnect.connect(GetDatabase()) : Call New BELMEVEL.Masters.MasterXML().Export(BELMEVEL.Masters.eMaster.AllMasters, d.FileName) Else Call New BELMEVEL.Masters.MasterXML().ImportAllMasters(GetDatabase(), IO.File.ReadAllText(d.FileName))
                End Using
                Exit Sub
            End If
            Call New BELMEVEL.Masters.MasterFactory().Show(CStr(lvMasters.SelectedItems(0).Tag))
        End Sub

        Public Shared Property DefInstance() As MasterForm
            Get
                If m_DefInstance Is Nothing OrElse m_DefInstance.IsDisposed Then m_DefInstance = New MasterForm
                Return m_DefInstance
            End Get
            Set(ByVal value As MasterForm)
                m_DefInstance = value
            End Set
        End Property
    End Class
End Namespace
