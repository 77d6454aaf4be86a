Namespace DAL
    ''' <summary>
    ''' Data of the project screens: creates, saves and lists projects and project statuses. The
    ''' records it creates stay in its views until saved; CancelEntry drops what was not saved.
    ''' </summary>
    Public Module primeData
        Private projects As New BELMEVEL.Masters.ProjectView()
        Private statuses As New BELMEVEL.Masters.ProjectStatusView()

        Public Function CreateProject() As BELMEVEL.IProject
            Return projects.CreateProject()
        End Function

        ''' <summary>The saved project of key id, read afresh from the company (Nothing when there is none).</summary>
        Public Function GetProject(ByVal id As Integer) As BELMEVEL.IProject
            Return CType(New BELMEVEL.Masters.ProjectView().GetByPrimaryKey(id), BELMEVEL.IProject)
        End Function

        Public Sub SaveProject(ByVal prj As BELMEVEL.IProject)
            prj.Save()
        End Sub

        Public Function CreateProjectStatus() As BELMEVEL.IProjectStatus
            Return statuses.CreateProjectStatus()
        End Function

        ''' <summary>The statuses (ID, Status, Description), read afresh from the company.</summary>
        Public Function GetAllProjectStatusDS() As DataSet
            Dim ds As New DataSet
            Dim dt As DataTable = New BELMEVEL.DBMisc().GetDataTableSQL("SELECT ID, Status, Description FROM ProjectStatus ORDER BY Status")
            dt.TableName = "ProjectStatus"
            ds.Tables.Add(dt)
            Return ds
        End Function

        ''' <summary>Writes the added, changed and deleted rows of the statuses table (ID, Status, Description).</summary>
        Public Sub SaveProjectStatus(ByVal dt As DataTable)
            Dim db As New BELMEVEL.DBMisc
            For Each r As DataRow In dt.Rows
                Select Case r.RowState
                    Case DataRowState.Added
                        db.ExecSQLQuery("INSERT INTO ProjectStatus (Status, Description) VALUES (@p0, @p1)", r("Status"), ColumnOrNull(r, "Description"))
                    Case DataRowState.Modified
                        db.ExecSQLQuery("UPDATE ProjectStatus SET Status = @p0, Description = @p1 WHERE ID = @p2", r("Status"), ColumnOrNull(r, "Description"), r("ID"))
                    Case DataRowState.Deleted
                        db.ExecSQLQuery("DELETE FROM ProjectStatus WHERE ID = @p0", r("ID", DataRowVersion.Original))
                End Select
            Next
            dt.AcceptChanges()
        End Sub

        Private Function ColumnOrNull(ByVal r As DataRow, ByVal column As String) As Object
            Return If(r.Table.Columns.Contains(column), r(column), DBNull.Value)
        End Function

        ''' <summary>Drops the projects and statuses created or changed and not saved.</summary>
        Public Sub CancelEntry()
            projects = New BELMEVEL.Masters.ProjectView()
            statuses = New BELMEVEL.Masters.ProjectStatusView()
        End Sub
    End Module
End Namespace
