Namespace Global.BELMEVEL
    ''' <summary>
    ''' A scenario master (a row of tblScenario): its name, whether it includes or excludes all
    ''' voucher types, and whether it is tracked. The voucher types it includes or excludes are
    ''' rows of tblScenario_Include / tblScenario_Exclude keyed on its ID.
    ''' </summary>
    <Serializable()> _
    Public Class Scenario
        Inherits Masters.BaseMasterEntity
        Implements IScenario, ICloneable

        Public Sub New(ByVal _view As ScenarioView, ByVal row As DataRow)
            MyBase.New(_view, row)
        End Sub

        Public Sub New()
            MyBase.New(New ScenarioView())
        End Sub

        Public Shadows ReadOnly Property View() As IScenarioView Implements IScenario.View
            Get
                Return CType(m_view, IScenarioView)
            End Get
        End Property

        ''' <summary>The scenario's key; -1 until it is saved.</summary>
        Public Property ID() As Integer Implements IScenario.ID
            Get
                Dim key As Integer = PrimaryKey
                Return If(key = 0, -1, key)
            End Get
            Set(ByVal value As Integer)
                SetColumnValue("PkScenarioID", value)
            End Set
        End Property

        ''' <summary>The scenario's identity across companies; "Scenario/" and its ID unless given.</summary>
        Public Property logicalID() As String Implements IScenario.logicalID
            Get
                If mLogicalID Is Nothing Then Return "Scenario/" & ID
                Return mLogicalID
            End Get
            Set(ByVal value As String)
                mLogicalID = value
            End Set
        End Property
        Private mLogicalID As String

        Public Overrides ReadOnly Property RemoteID() As String Implements IScenario.RemoteID
            Get
                Return logicalID
            End Get
        End Property

        Public Property ScenarioName() As String Implements IScenario.ScenarioName
            Get
                Return Name
            End Get
            Set(ByVal value As String)
                Name = value
            End Set
        End Property

        Public Property UseActuals() As Boolean Implements IScenario.UseActuals
            Get
                Return CBool(GetColumnValue("UseActuals", False))
            End Get
            Set(ByVal value As Boolean)
                SetColumnValue("UseActuals", value)
            End Set
        End Property

        Public Property ExcludeForex() As Boolean Implements IScenario.ExcludeForex
            Get
                Return CBool(GetColumnValue("ExcludeForex", False))
            End Get
            Set(ByVal value As Boolean)
                SetColumnValue("ExcludeForex", value)
            End Set
        End Property

        Public Property ExcludeTracking() As Boolean Implements IScenario.ExcludeTracking
            Get
                Return CBool(GetColumnValue("ExcludeTracking", False))
            End Get
            Set(ByVal value As Boolean)
                SetColumnValue("ExcludeTracking", value)
            End Set
        End Property

        ''' <summary>Writes the scenario's row (a new one is inserted and takes its key).</summary>
        Public Overrides Sub Save()
            CType(m_view, ScenarioView).UpdateBaseView(Me)
        End Sub

        ''' <summary>Saves the header: name, Include All, Exclude All and Scenario Tracking.</summary>
        Public Overloads Sub Save(ByVal newName As String, ByVal includeAll As Boolean, ByVal excludeAll As Boolean, ByVal tracking As Boolean) Implements IScenario.Save
            Name = newName
            SetColumnValue("IncludeAll", includeAll)
            SetColumnValue("ExcludeAll", excludeAll)
            SetColumnValue("Tracking", tracking)
            Save()
        End Sub

        ''' <summary>Saves this copy of scenario sourceID under newName as a new record.</summary>
        Public Overloads Sub Save(ByVal newName As String, ByVal sourceID As Integer) Implements IScenario.Save
            OldPrimaryKey = sourceID
            Name = newName
            Save()
        End Sub

        Public Overrides Sub SaveAs(ByVal newName As String) Implements IScenario.SaveAs
            MyBase.SaveAs(newName)
        End Sub

        ''' <summary>Deletes the scenario and the voucher types it includes and excludes.</summary>
        Public Overrides Sub Delete()
            Dim key As Integer = ID
            If key = -1 Then Return
            Dim db As New DBMisc
            db.ExecSQLQuery("DELETE FROM tblScenario_Include WHERE fkScenarioID = @p0", key)
            db.ExecSQLQuery("DELETE FROM tblScenario_Exclude WHERE fkScenarioID = @p0", key)
            Row.Delete()
            CType(m_view, ScenarioView).UpdateBaseView(Me)
        End Sub

        ''' <summary>A new, unsaved scenario with this one's values.</summary>
        Public Function Clone() As Object Implements ICloneable.Clone
            Dim copy As New Scenario(CType(m_view, ScenarioView), Nothing)
            If Row IsNot Nothing Then
                For Each c As DataColumn In Row.Table.Columns
                    If c.ColumnName <> "PkScenarioID" AndAlso Not IsDBNull(Row(c)) Then copy.SetColumnValue(c.ColumnName, Row(c))
                Next
            End If
            copy.mLogicalID = mLogicalID
            Return copy
        End Function

        ''' <summary>The voucher-type rows are kept by the scenario screen in tblScenario_Include/_Exclude.</summary>
        Public Function CreateScenariosVoucherType() As IScenariosVoucherType Implements IScenario.CreateScenariosVoucherType
            Return Nothing
        End Function

        Public ReadOnly Property ScenariosVoucherTypeLists() As IScenariosVoucherTypeView Implements IScenario.ScenariosVoucherTypeLists
            Get
                Return Nothing
            End Get
        End Property

        Protected Overrides Function GetView() As IBaseView
            Return m_view
        End Function
    End Class
End Namespace
