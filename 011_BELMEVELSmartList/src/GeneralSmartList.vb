' Guards smart list windows with a security check and builds the number format used for
' base-currency amounts. VerifySecurity takes a window ID and, for the IDs it tests, requires full
' access to "ZED"; a refusal goes to AccessDenied, which reads a setting row to choose how the
' message is shown. GetBaseCurrencyFormatString reads the base currency's Decimals from the
' Currency table and turns it into a pattern of zeros.
Imports System.data.oledb
Imports System.Text
Imports BELMEVEL.BulkTools.SmartListClass
Imports BELMEVEL.BulkTools.SmartListControl
Imports WCLcs
Imports DevExpress
Imports DevExpress.XtraReports
Imports DevExpress.XtraGrid
Imports DevExpress.Utils.Frames
Imports DevExpress.XtraEditors
Imports DevExpress.XtraTabbedMdi
Imports DevExpress.Summary

Module GeneralSmartList
    Friend CurrencyDecimalFormat As New Dictionary(Of String, String)
    Function VerifySecurity(ByVal sWID As String) As Boolean
        ' Only Z00100 and Z00210 are tested, and both are tested the same way. Any other ID falls
        ' through to Return True. In getData these two IDs select the currency query and the stock
        ' group query.
        Select Case sWID
            Case "Z00100"
                If CheckWindowSecurity(gSecurity, "ZED", True) = SecurityType.FullAccess Then

                Else
                    AccessDenied()
                    Return False
                End If
            Case "Z00210"
                If CheckWindowSecurity(gSecurity, "ZED", True) = SecurityType.FullAccess Then

                Else
                    AccessDenied()
                    Return False
                End If
        End Select
        Return True
    End Function

    Private Sub AccessDenied()
        Dim sSQL As String
        sSQL = "select  [Show] from [Window Details] where [Window ID] = 'Z00000'"
        ExecuteScalarSQL(sSQL, gTDSConnection)
        ' The [Show] value of window Z00000 decides the kind of refusal: a modal DlgAccessDenied
        ' when the value converts to True, otherwise a plain error box.
        If CBool(ExecuteScalarSQL(sSQL, gTDSConnection)) = True Then
            Dim frm As New UI.DlgAccessDenied
            frm.ShowDialog()
        Else
            ErrorBox("Access denied")
        End If
    End Sub

    ''' <summary>
    ''' Builds a format string with one zero per decimal of the base currency. For example, Decimals
    ''' 2 gives "0.00" and 0 gives "0". Single quotes in BaseCurrency are doubled so the SQL literal
    ''' stays intact.
    ''' </summary>
    Friend Function GetBaseCurrencyFormatString()
        'rounded off to Decimal of base currency
                Dim numberFormat As New StringBuilder
                numberFormat.Append("0")
                If Val(ExecuteScalarSQL("Select Decimals from Currency where Symbol = '" & Replace(BaseCurrency, "'", "''") & "'", gTDSConnection)) > 0 Then
                    numberFormat.Append(".")
                    Dim count As Integer = 0
                    ' Decimals is read again on every pass. For 3 the loop appends a zero at count
                    ' 0, 1 and 2, which gives "0.000".
                    While True
                        If count >= Val(ExecuteScalarSQL("Select Decimals from Currency where Symbol = '" & Replace(BaseCurrency, "'", "''") & "'", gTDSConnection)) Then
                            Exit While
                        End If
                        numberFormat.Append("0")
                        count += 1
                    End While
                End If
        Return numberFormat.ToString
    End Function
End Module
