' Defines a data-entry form for a production units register that implements IDataEntry. Code
' holding only an IDataEntry reference can call its new, save, cancel, delete, print and sync
' members. DevExpress.XtraEditors is imported for its editor controls.
Imports DevExpress.XtraEditors
Friend Class frmProductionUnitsRegister
    Implements IDataEntry

    ''' <summary>
    ''' Base construction runs first, then InitializeComponent builds the designer controls, so they
    ''' exist before Load fires.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'Designer Procedure call
        InitializeComponent()
    End Sub

    Private Sub frmProductionUnitsRegister_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

    End Sub

    Private Sub FillAllCombos()

    End Sub

    Private Sub ValidateData()

    End Sub

    Public Sub CancelEntry() Implements IDataEntry.CancelEntry

    End Sub
    Public Sub CreateNew() Implements IDataEntry.CreateNew

    End Sub
    Public Sub DeleteEntry() Implements IDataEntry.DeleteEntry

    End Sub
    Public Sub PrintDirect() Implements IDataEntry.PrintDirect

    End Sub
    Public Sub PrintPreview() Implements IDataEntry.PrintPreview

    End Sub
    ''' <summary>
    ''' Save and SaveAs report their outcome to the IDataEntry caller as a Boolean.
    ''' </summary>
    Public Function Save() As Boolean Implements IDataEntry.Save

    End Function
    Public Function SaveAs() As Boolean Implements IDataEntry.SaveAs

    End Function
    Public Sub SynchronizeData() Implements IDataEntry.SynchronizeData

    End Sub
    Public Sub FeaturesChanged() Implements IDataEntry.FeaturesChanged

    End Sub
End Class
