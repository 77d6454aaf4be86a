' Lets a user enter goods-receiving, shipping, customs and invoice details for the LC record held
' in the public LC field, then saves that record. When the form loads, it fills the local-currency
' combo from the currency table. GetData copies the controls into LC through SetData, calls
' LC.Save, and reports the outcome in a message box.
Imports BELMEVEL.BE
Imports System.ComponentModel

Public Class frmLCMaterialReceivingDetails
    ''' <summary>
    ''' The caller must assign this before calling GetData. While it is Nothing, GetData neither
    ''' saves nor shows a message.
    ''' </summary>
    Public LC As ILCMaster

    Private Sub frmLCMaterialReceivingDetails_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        FillCurrency()
    End Sub

    Public Sub GetData()
        Try
            If LC IsNot Nothing Then
                SetData()
                LC.Save()
                MessageBoxEx.Show("LC Material Receiving Details Saved Successsfully.", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            MessageBoxEx.Show("Error while Saving Details.", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub SetData()
        LC.GoodReceivedQty = txtGoodsReceivedQty.Text
        ' Each date is copied only when its picker's IsDirty is set, so a date the user never
        ' touched keeps the LC's existing value. Text fields, by contrast, are always overwritten.
        If dtGoodsReceivedDate.IsDirty Then
            LC.DateOfGoodsReceived = dtGoodsReceivedDate.DateValue()
        End If
        If dtDocSendToPort.IsDirty Then
            LC.DateDocSendToPort = dtDocSendToPort.DateValue()
        End If
        If dtCurrencyFixingDate.IsDirty Then
            LC.CurrencyFixingDate = dtCurrencyFixingDate.DateValue()
        End If
        LC.CurrencyRate = txtCurrencyRate.Text
        ' When the placeholder row is selected, this value is -1, which FillCurrency inserts.
        LC.LocalCurrency = cmbLocalCurrency.SelectedValue
        LC.CommInvoiceQty = txtCommInvoiceQty.Text
        LC.CommInvoiceValue = txtCommInvoiceValue.Text
        LC.CustomInvoiceValue = txtCustomInvoiceValue.Text
        If dtBillOfEntryDate.IsDirty Then
            LC.BillOfEntryDate = dtBillOfEntryDate.DateValue()
        End If
        LC.BillOfEntryNo = txtBillOfEntryNo.Text
        If dtClearingDate.IsDirty Then
            LC.ClearingDate = dtClearingDate.DateValue()
        End If
        LC.InvCoverNoteNo = txtInvCoverNoteNo.Text
        If dtBLAWBCNDate.IsDirty Then
            LC.BLAWBCNDate = dtBLAWBCNDate.DateValue()
        End If
        LC.BLAWBCNNo = txtBLAWBCNNo.Text
        LC.PortOfLoading = txtPortOfLoading.Text
        LC.CFCompany = txtCFCompany.Text
        LC.VesselName = txtVesselName.Text
        LC.VoyageNo = txtVoyageNo.Text
        LC.CustomInvoiceValue = txtInsuranceAmount.Text
        LC.CommercialInvNo = txtCommercialInvNo.Text
        If dtCommercialInvDate.IsDirty Then
            LC.CommercialInvDate = dtCommercialInvDate.DateValue()
        End If
    End Sub

    Private Sub FillCurrency()
        Dim dtCurrency As DataTable = GetDataTable("SELECT distinct iCurrencyId,sCurrencyCode,sCurrencyName FROM tblCurrency")
        Dim drNewRow As DataRow = dtCurrency.NewRow

        ' The placeholder row goes in at index 0 with id -1 so the combo opens on "--Select--".
        ' Its name column is left empty.
        drNewRow.Item(dtCurrency.Columns(0)) = -1
        drNewRow.Item(dtCurrency.Columns(1)) = "--Select--"
        dtCurrency.Rows.InsertAt(drNewRow, 0)

        cmbLocalCurrency.Provider = New DBMisc()
        cmbLocalCurrency.DisplayMember = dtCurrency.Columns(1).ColumnName
        cmbLocalCurrency.ValueMember = dtCurrency.Columns(0).ColumnName
        cmbLocalCurrency.DataSource = dtCurrency
    End Sub

    Private Sub TextBox_Validating(ByVal sender As Object, ByVal e As CancelEventArgs)
    End Sub


End Class
