Namespace UI
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.DAFeatures = New System.Data.OleDb.OleDbDataAdapter
        Me.DASecurityDetails = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand
        '
        'DAFeatures
        '
        Me.DAFeatures.DeleteCommand = Me.OleDbDeleteCommand1
        Me.DAFeatures.InsertCommand = Me.OleDbInsertCommand1
        Me.DAFeatures.SelectCommand = Me.OleDbSelectCommand1
        Me.DAFeatures.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'DASecurityDetails
        '
        Me.DASecurityDetails.DeleteCommand = Me.OleDbDeleteCommand2
        Me.DASecurityDetails.InsertCommand = Me.OleDbInsertCommand2
        Me.DASecurityDetails.SelectCommand = Me.OleDbSelectCommand2
        Me.DASecurityDetails.UpdateCommand = Me.OleDbUpdateCommand2
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Password=""""; User ID=Admin;Data Source=F:\Safe" & _
            "\SoftNet.mdb;" & "Jet OLEDB:System database="""";Jet OLEDB:Database Pass" & _
            "word="""";Jet OLEDB:Engine Type=5;Jet OLEDB:Global Bulk Transactions=1;Jet OLEDB:Crea" & _
            "te System Database=False;Jet OLEDB:Encrypt Database=False"
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT Caption, FeatureID, ImageIndex, ProductID, [Desc] FROM Features"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO Features(Caption, FeatureID, ImageIndex, ProductID, [Desc]) VALUES (?" & _
            ", ?, ?, ?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Caption", System.Data.OleDb.OleDbType.VarWChar, 50, "Caption"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("FeatureID", System.Data.OleDb.OleDbType.BigInt, 19, "FeatureID"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("ImageIndex", System.Data.OleDb.OleDbType.BigInt, 19, "ImageIndex"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("ProductID", System.Data.OleDb.OleDbType.BigInt, 19, "ProductID"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Desc", System.Data.OleDb.OleDbType.VarWChar, 50, "Desc"))
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = "UPDATE Features SET Caption = ?, FeatureID = ?, ImageIndex = ?, ProductID = ?, [D" & _
            "esc] = ? WHERE (FeatureID = ?)"
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Caption", System.Data.OleDb.OleDbType.VarWChar, 50, "Caption"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("FeatureID", System.Data.OleDb.OleDbType.BigInt, 19, "FeatureID"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("ImageIndex", System.Data.OleDb.OleDbType.BigInt, 19, "ImageIndex"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("ProductID", System.Data.OleDb.OleDbType.BigInt, 19, "ProductID"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Desc", System.Data.OleDb.OleDbType.VarWChar, 50, "Desc"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_FeatureID", System.Data.OleDb.OleDbType.BigInt, 19, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "FeatureID", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM Features WHERE (FeatureID = ?)"
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_FeatureID", System.Data.OleDb.OleDbType.BigInt, 19, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "FeatureID", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = "SELECT SecID, FeatureID, ProductID FROM SecurityDetails"
        Me.OleDbSelectCommand2.Connection = Me.OleDbConnection1
        '
        'OleDbInsertCommand2
        '
        Me.OleDbInsertCommand2.CommandText = "INSERT INTO SecurityDetails(SecID, FeatureID, ProductID) VALUES (?, ?, ?)"
        Me.OleDbInsertCommand2.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("SecID", System.Data.OleDb.OleDbType.BigInt, 19, "SecID"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("FeatureID", System.Data.OleDb.OleDbType.BigInt, 19, "FeatureID"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("ProductID", System.Data.OleDb.OleDbType.BigInt, 19, "ProductID"))
        '
        'OleDbUpdateCommand2
        '
        Me.OleDbUpdateCommand2.CommandText = "UPDATE SecurityDetails SET SecID = ?, FeatureID = ?, ProductID = ? WHERE (SecID =" & _
            " ?)"
        Me.OleDbUpdateCommand2.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("SecID", System.Data.OleDb.OleDbType.BigInt, 19, "SecID"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("FeatureID", System.Data.OleDb.OleDbType.BigInt, 19, "FeatureID"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("ProductID", System.Data.OleDb.OleDbType.BigInt, 19, "ProductID"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SecID", System.Data.OleDb.OleDbType.BigInt, 19, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SecID", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbDeleteCommand2
        '
        Me.OleDbDeleteCommand2.CommandText = "DELETE FROM SecurityDetails WHERE (SecID = ?)"
        Me.OleDbDeleteCommand2.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SecID", System.Data.OleDb.OleDbType.BigInt, 19, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SecID", System.Data.DataRowVersion.Original, Nothing))
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(552, 278)
        Me.Name = "Form1"
        Me.Text = "Form1"

    End Sub
    Friend WithEvents DAFeatures As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents DASecurityDetails As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand2 As System.Data.OleDb.OleDbCommand
End Class
End Namespace
