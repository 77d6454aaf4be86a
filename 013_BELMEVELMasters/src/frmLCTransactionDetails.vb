' Fills the currency and bank ledger drop-downs from services, then copies the first row of
' LC.GetTransactionDetails into the form's editors. The form's Load event runs this through
' GetData. The lists are filled before any values are set. Any exception along the way goes to
' HandleException.
Imports UtilityLibrary.Common

Public Class frmLCTransactionDetails
    ''' <summary>
    ''' SetData reads this field during Load, so it has to be assigned before the form is shown.
    ''' Otherwise the null access is caught by HandleException and no fields are filled.
    ''' </summary>
    Public LC As ILCMaster
    Private Sub frmLCTransactionDetails_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            GetData()
        Catch ex As Exception
            HandleException(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Being public, this can be called again to refill both lists and reload every value.
    ''' </summary>
    Public Sub GetData()
        Try
            ' The combo boxes are populated before SetData so that the EditValue assignments for
            ' currency and opening bank can match an existing item.
            FillCurrency()
            FillBankLedger()
            SetData()
        Catch ex As Exception
            HandleException(ex)
        End Try
    End Sub
    Private Sub FillCurrency()
        Dim s As ICurrencyRateService
        ServiceManager.GetService(s)
        cmbLocalCurrency.Populate(s.GetCurrency())
    End Sub
    Private Sub FillBankLedger()
        Dim s As ILedgerService
        ServiceManager.GetService(s)
        cmbLCOpeningBank.Populate(s.GetBankLedgers(-1, -1, True), "Ledger", , True)
    End Sub
    Private Sub SetData()
        Dim dt As DataTable = LC.GetTransactionDetails()
        ' A Nothing or empty table leaves every editor as it was. Only the first row is used, even
        ' when more rows come back.
        If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
            With dt.Rows(0)
                ' When LC's currency equals the licensed base currency, the base transaction
                ' amount is shown; otherwise the foreign currency amount is shown.
                If LC.CurrencyName = License.BaseCurrency Then
                    txtLCAmount.EditValue = .Item("po_transaction_amount")
                Else
                    txtLCAmount.EditValue = .Item("po_transaction_currency_amount")
                End If
                dtETAFactoryDate.EditValue = .Item("ETAFactoryDate")
                dtETAPortDate.EditValue = .Item("ETAPortDate")
                dtETDDate.EditValue = .Item("ETDDate")
                txtTransShipment.Text = .Item("TransShipment")
                txtHSCode.Text = .Item("HSCode")
                txtPartShipment.Text = .Item("PartShipment")
                txtTransportationMode.Text = .Item("TransportationMode")
                txtCountryOfOrigin.Text = .Item("CountryOfSuppliers")
                txtLCOpeningBranch.Text = .Item("po_lc_opening_branch")
                txtModeOfPurchase.Text = .Item("po_mode_of_purchase")
                txtLCApplicantName.Text = .Item("po_lc_applicant_name")
                txtInsuranceCompany.Text = .Item("PolicyCoverNoteNumber")
                txtAdvisingBranch.Text = .Item("po_advising_branch")
                txtAdvThroughBank.Text = .Item("AdvisingThroughBank")
                txtAdvThroughBranch.Text = .Item("po_advising_through_branch")
                txtDraftDrawnAt.Text = .Item("po_draft_drawn_at")
                cmbLocalCurrency.EditValue = .Item("OtherCurrency")
                dtLCExpiryDate.EditValue = .Item("po_lc_expiry_date")
                dtLastDateOfShipment.EditValue = .Item("po_last_date_of_shipment")
                txtLCANumber.Text = .Item("LCANumber")
                txtPortOfDestination.Text = .Item("PortOfDestination")
                cmbLCOpeningBank.EditValue = .Item("po_lc_opening_bank")
                txtAdvisingBank.Text = .Item("AdvisingBank")
            End With

        End If
    End Sub

    Private Sub txtLCAmount_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtLCAmount.Validating
        ' In VB an empty string compares equal to Nothing, so a cleared box is reset to "0.00"
        ' rather than left blank.
        If txtLCAmount.Text = Nothing Then
            txtLCAmount.Text = "0.00"
        End If
    End Sub
End Class
