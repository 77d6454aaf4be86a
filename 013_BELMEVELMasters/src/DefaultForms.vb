''' <summary>The forms the master screens reach by name: the program's main window and default instances.</summary>
Public Module DefaultForms
    ''' <summary>The program's MDI main window (Nothing when none is open).</summary>
    Public ReadOnly Property TPPMDI() As Form
        Get
            For Each f As Form In Application.OpenForms
                If f.IsMdiContainer Then Return f
            Next
            Return Nothing
        End Get
    End Property

    ''' <summary>The item master's MRP entry, made anew once the last one was closed.</summary>
    Public ReadOnly Property frmItemMasterNew() As ItemMasterNew
        Get
            If mItemMasterNew Is Nothing OrElse mItemMasterNew.IsDisposed Then mItemMasterNew = New ItemMasterNew()
            Return mItemMasterNew
        End Get
    End Property
    Private mItemMasterNew As ItemMasterNew
End Module
